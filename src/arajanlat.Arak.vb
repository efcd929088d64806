' Turns the quote form's cost, surface and VAT fields into prices. The twelve cost fields are
' summed into labour and other costs, which are shown net and gross. Each selected film's unit
' price is then combined with the total surface and the cost sum into net, gross and
' per-square-metre prices, which are stored in a working table. Editing any of these fields
' reduces its text to digits and reruns arosszeg, which ends by calling Atnezarak. The osszkoltseg
' field is written by arosszeg and read by Atnezarak, so a direct call to Atnezarak, as after a
' delete, uses the last stored sum.
Imports MySql.Data.MySqlClient

Partial Public Class arajanlat
    Inherits System.Windows.Forms.Form

    Private Sub Atnezarak()
        ' The price table is emptied first and rebuilt from scratch, so if the read below fails
        ' the table stays empty.
        Dim sql As String = "delete from foliak_arak_t;"
        osztalyok.MysqlUtasit(sql)
        Dim count As Integer = 0
        Dim foliaid() As Integer
        Dim folia_kivalasztott_id() As Integer
        Dim foliar() As Integer
        ' VAT is applied as a percentage multiplier: a VAT of 27 gives 127, and amounts are
        ' multiplied by it and then divided by 100.
        Dim afaszorzo As Integer = 100 + CInt(AfaT.Text)
        Try
            ' Closing before opening keeps Open from failing on a connection that is still open
            ' from an earlier call.
            LocalhostMysql.Close()
            LocalhostMysql.Open()
            Dim command As New MySqlCommand
            With command
                .Connection = LocalhostMysql
                .CommandText = "Select folia_kivalasztott_t.id, folia_kivalasztott_t.foliaid, foliak_arak.ar as ar from folia_kivalasztott_t LEFT JOIN foliak_arak ON foliak_arak.id = folia_kivalasztott_t.foliaid order by folia_kivalasztott_t.id;"
            End With
            Dim dr = command.ExecuteReader()
            While dr.Read()
                ' The counter is raised before each resize, so the three arrays are 1-based and
                ' slot 0 is never filled; their upper bound equals the number of rows read.
                count += 1
                ReDim Preserve folia_kivalasztott_id(count)
                ReDim Preserve foliaid(count)
                ReDim Preserve foliar(count)
                folia_kivalasztott_id(count) = dr("id")
                foliaid(count) = dr("foliaid")
                foliar(count) = dr("ar")
            End While
            LocalhostMysql.Close()
        Catch ex As Exception
            MsgBox("AR1 HIBA: Hiba az adatbáziskezelőben. " & ex.Message)
        Finally
            LocalhostMysql.Close()
        End Try
        ' The arrays are allocated only when at least one row was read, so with no selected film
        ' the insert loop is skipped and only the refresh below runs.
        If folia_kivalasztott_id Is Nothing = False Then
            Dim folia_elemszam As Integer = UBound(foliaid, 1)
            ' Each film's fitted price carries the whole cost sum, not a share of it, so with two
            ' films both rows include the full osszkoltseg.
            For i = 1 To folia_elemszam
                Try
                    ' Worked example with surface 10, film price 2000, osszkoltseg 5000 and
                    ' afaszorzo 127: net 20000, gross 25400, fitted net 25000, net per m2 2500,
                    ' fitted gross 31750, gross per m2 3175. Because "/" gives a Double, the gross
                    ' and per-m2 values can carry fractions.
                    sql = "Insert into foliak_arak_t(folia_kivalasztott_id, ar_netto, ar_brutto, kivitelezes_ara_netto, ar_m2_netto, kivitelezes_ara_brutto, ar_m2_brutto) values('" & folia_kivalasztott_id(i).ToString & "', '" & (CInt(OsszesfeluletT.Text) * foliar(i)).ToString & "', '" & ((CInt(OsszesfeluletT.Text) * foliar(i) * afaszorzo) / 100).ToString & "', '" & ((CInt(OsszesfeluletT.Text) * foliar(i) + osszkoltseg)).ToString & "', '" & ((CInt(OsszesfeluletT.Text) * foliar(i) + osszkoltseg) / CInt(OsszesfeluletT.Text)).ToString & "', '" & (((CInt(OsszesfeluletT.Text) * foliar(i) + osszkoltseg) * afaszorzo) / 100).ToString & "', '" & (((((CInt(OsszesfeluletT.Text) * foliar(i) + osszkoltseg) / CInt(OsszesfeluletT.Text)) * afaszorzo) / 100)).ToString & "' );"
                    osztalyok.MysqlUtasit(sql)
                Catch ex As Exception
                    MsgBox("AR2 HIBA: Hiba az adatbáziskezelőben. " & ex.Message)
                    ' Leaving here skips the refresh call, and rows inserted before the failure
                    ' stay in the table.
                    Exit Sub
                End Try
                LocalhostMysql.Close()
                LocalhostMysql.Open()
            Next
        End If
        feltolt_foliak_ideig()
    End Sub
    Private Sub HozzaadG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HozzaadG.Click
        ' The totals are recomputed after tetelADD, and through Atnezarak the price rows are
        ' rebuilt.
        tetelADD()
        arosszeg()
    End Sub
    Private Sub arosszeg()
        ' Both flags must be False, otherwise nothing is recomputed.
        If letolt = False Then
            If feltolt = False Then
                ' Until all thirteen fields hold text, no total is recomputed and the labels keep
                ' their old values.
                If EltavolitasT.Text <> String.Empty And RagasztasT.Text <> String.Empty And ElzarasT.Text <> String.Empty And EjszakaT.Text <> String.Empty And FeluletT.Text <> String.Empty And AlpinT.Text <> String.Empty And HetvegeT.Text <> String.Empty And EgyebT.Text <> String.Empty And EszkozT.Text <> String.Empty And AllvanyT.Text <> String.Empty And ElzaroanyagT.Text <> String.Empty And KiszallasT.Text <> String.Empty And AfaT.Text <> String.Empty Then
                    ' The total is the sum of the labour and other costs computed on the next two
                    ' lines; it is kept in a field because Atnezarak reads it.
                    osszkoltseg = CInt(EltavolitasT.Text) + CInt(RagasztasT.Text) + CInt(ElzarasT.Text) + CInt(EjszakaT.Text) + CInt(FeluletT.Text) + CInt(AlpinT.Text) + CInt(HetvegeT.Text) + CInt(EgyebT.Text) + CInt(EszkozT.Text) + CInt(AllvanyT.Text) + CInt(ElzaroanyagT.Text) + CInt(KiszallasT.Text)
                    munkakoltseg = CInt(EltavolitasT.Text) + CInt(RagasztasT.Text) + CInt(ElzarasT.Text) + CInt(EjszakaT.Text) + CInt(FeluletT.Text) + CInt(AlpinT.Text) + CInt(HetvegeT.Text) + CInt(EgyebT.Text)
                    egyebkoltseg = CInt(EszkozT.Text) + CInt(AllvanyT.Text) + CInt(ElzaroanyagT.Text) + CInt(KiszallasT.Text)
                    NettoL.Text = (munkakoltseg).ToString & " Ft"
                    ' The gross figure is rounded to a whole number by CInt: labour 1001 at VAT 27
                    ' gives 1001 + 270.27 = 1271.27, shown as 1271 Ft.
                    Dim munkakoltsegbrutto As Integer = CInt(munkakoltseg + ((munkakoltseg * CInt(AfaT.Text)) / 100))
                    BruttoL.Text = (munkakoltsegbrutto).ToString & " Ft"
                    EgyebnettoL.Text = (egyebkoltseg).ToString & " Ft"
                    Dim egyebkoltsegbrutto As Integer = CInt(egyebkoltseg + ((egyebkoltseg * CInt(AfaT.Text)) / 100))
                    EgyebbruttoL.Text = (egyebkoltsegbrutto).ToString & " Ft"
                    ' The price table is rebuilt on every successful recomputation, so each
                    ' keystroke in a cost field rewrites it.
                    Atnezarak()
                End If
            End If
        End If
    End Sub

    Private Sub OsszesfeluletT_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OsszesfeluletT.TextChanged
        ' Text that IsNumeric rejects is reduced to its digits, so "12a" becomes "12". Assigning
        ' Text raises this handler again, so arosszeg can run twice for one edit.
        If Not IsNumeric(OsszesfeluletT.Text) Then OsszesfeluletT.Text = System.Text.RegularExpressions.Regex.Replace(OsszesfeluletT.Text, "[^0-9]", "")
        ' An emptied field becomes "0", which keeps the emptiness check in arosszeg passing and
        ' gives CInt a number.
        If OsszesfeluletT.Text = String.Empty Then OsszesfeluletT.Text = "0"
        arosszeg()
    End Sub
    Private Sub AfaT_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AfaT.TextChanged
        ' The VAT field feeds both the gross labels here and the multiplier in Atnezarak, so both
        ' are refreshed through arosszeg.
        If Not IsNumeric(AfaT.Text) Then AfaT.Text = System.Text.RegularExpressions.Regex.Replace(AfaT.Text, "[^0-9]", "")
        If AfaT.Text = String.Empty Then AfaT.Text = "0"
        arosszeg()
    End Sub
    ''' <summary>
    ''' The twelve cost handlers below all follow the pattern of the surface handler: strip
    ''' non-digits, default to "0", then recompute.
    ''' </summary>
    Private Sub EltavolitasT_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EltavolitasT.TextChanged
        If Not IsNumeric(EltavolitasT.Text) Then EltavolitasT.Text = System.Text.RegularExpressions.Regex.Replace(EltavolitasT.Text, "[^0-9]", "")
        If EltavolitasT.Text = String.Empty Then EltavolitasT.Text = "0"
        arosszeg()
    End Sub
    Private Sub RagasztasT_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RagasztasT.TextChanged
        If Not IsNumeric(RagasztasT.Text) Then RagasztasT.Text = System.Text.RegularExpressions.Regex.Replace(RagasztasT.Text, "[^0-9]", "")
        If RagasztasT.Text = String.Empty Then RagasztasT.Text = "0"
        arosszeg()
    End Sub
    Private Sub ElzarasT_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ElzarasT.TextChanged
        If Not IsNumeric(ElzarasT.Text) Then ElzarasT.Text = System.Text.RegularExpressions.Regex.Replace(ElzarasT.Text, "[^0-9]", "")
        If ElzarasT.Text = String.Empty Then ElzarasT.Text = "0"
        arosszeg()
    End Sub
    Private Sub EjszakaT_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EjszakaT.TextChanged
        If Not IsNumeric(EjszakaT.Text) Then EjszakaT.Text = System.Text.RegularExpressions.Regex.Replace(EjszakaT.Text, "[^0-9]", "")
        If EjszakaT.Text = String.Empty Then EjszakaT.Text = "0"
        arosszeg()
    End Sub
    Private Sub FeluletT_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FeluletT.TextChanged
        If Not IsNumeric(FeluletT.Text) Then FeluletT.Text = System.Text.RegularExpressions.Regex.Replace(FeluletT.Text, "[^0-9]", "")
        If FeluletT.Text = String.Empty Then FeluletT.Text = "0"
        arosszeg()
    End Sub
    Private Sub AlpinT_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlpinT.TextChanged
        If Not IsNumeric(AlpinT.Text) Then AlpinT.Text = System.Text.RegularExpressions.Regex.Replace(AlpinT.Text, "[^0-9]", "")
        If AlpinT.Text = String.Empty Then AlpinT.Text = "0"
        arosszeg()
    End Sub
    Private Sub HetvegeT_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HetvegeT.TextChanged
        If Not IsNumeric(HetvegeT.Text) Then HetvegeT.Text = System.Text.RegularExpressions.Regex.Replace(HetvegeT.Text, "[^0-9]", "")
        If HetvegeT.Text = String.Empty Then HetvegeT.Text = "0"
        arosszeg()
    End Sub
    Private Sub EgyebT_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EgyebT.TextChanged
        If Not IsNumeric(EgyebT.Text) Then EgyebT.Text = System.Text.RegularExpressions.Regex.Replace(EgyebT.Text, "[^0-9]", "")
        If EgyebT.Text = String.Empty Then EgyebT.Text = "0"
        arosszeg()
    End Sub
    Private Sub EszkozT_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EszkozT.TextChanged
        If Not IsNumeric(EszkozT.Text) Then EszkozT.Text = System.Text.RegularExpressions.Regex.Replace(EszkozT.Text, "[^0-9]", "")
        If EszkozT.Text = String.Empty Then EszkozT.Text = "0"
        arosszeg()
    End Sub
    Private Sub AllvanyT_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllvanyT.TextChanged
        If Not IsNumeric(AllvanyT.Text) Then AllvanyT.Text = System.Text.RegularExpressions.Regex.Replace(AllvanyT.Text, "[^0-9]", "")
        If AllvanyT.Text = String.Empty Then AllvanyT.Text = "0"
        arosszeg()
    End Sub
    Private Sub ElzaroanyagT_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ElzaroanyagT.TextChanged
        If Not IsNumeric(ElzaroanyagT.Text) Then ElzaroanyagT.Text = System.Text.RegularExpressions.Regex.Replace(ElzaroanyagT.Text, "[^0-9]", "")
        If ElzaroanyagT.Text = String.Empty Then ElzaroanyagT.Text = "0"
        arosszeg()
    End Sub
    Private Sub KiszallasT_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KiszallasT.TextChanged
        If Not IsNumeric(KiszallasT.Text) Then KiszallasT.Text = System.Text.RegularExpressions.Regex.Replace(KiszallasT.Text, "[^0-9]", "")
        If KiszallasT.Text = String.Empty Then KiszallasT.Text = "0"
        arosszeg()
    End Sub


    ''' <summary>
    ''' Takes the selected film off the quote, then recomputes the prices of the rest from the last
    ''' stored cost sum without rereading the cost fields.
    ''' </summary>
    Private Sub TorlesG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TorlesG.Click
        Try
            LocalhostMysql.Close()
            LocalhostMysql.Open()
            Dim torles As New MySqlCommand("delete from folia_kivalasztott_t where id = @id;", LocalhostMysql)
            ' The row id is read from cell 8 of the current grid row; when no row is current, the
            ' resulting exception is reported as T1.
            torles.Parameters.AddWithValue("@id", FoliarakideigD.CurrentRow.Cells(8).Value)
            torles.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox("T1 HIBA: Hiba az adatbáziskezelőben. " & ex.Message)
        Finally
            LocalhostMysql.Close()
        End Try
        ' The rebuild runs even if the delete failed, so the price table always reflects whatever
        ' selection remains.
        Atnezarak()
    End Sub

    Private Sub NyomtatasB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NyomtatasB.Click
        ' The page counter is reset before every print, so a repeated print starts again from
        ' the beginning.
        oldalszam = 2
        ' These settings are applied before the dialog opens, so they act as the defaults the user
        ' sees and may still change.
        pd.DefaultPageSettings.Landscape = False
        pd.PrinterSettings.Copies = 1
        pdg.Document = pd
        ' Printing starts only when the dialog returns OK; cancelling leaves everything unchanged
        ' apart from the reset page counter.
        If pdg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            pd.Print()
        End If
    End Sub
End Class
