' Lets the user pick, create, edit and delete customers, and shows the company's own details taken
' from settings. The customer name and id combo boxes each start with a blank item at index 0 and
' are then filled by the same query ordered by id, so one index refers to the same customer in
' both boxes. The handlers rely on this: selecting a name moves the id box to the same index, and
' that id drives the lookup, update and delete. Loading also empties the two temporary film tables
' and fills the film price grid. feltolt_foliak_ideig shows the selected films with their
' temporary prices.
Imports MySql.Data.MySqlClient

Partial Public Class arajanlat
    Inherits System.Windows.Forms.Form

    Private WithEvents frm_arszerk As arszerk
    Private Sub arajanlat_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The stored window state comes back as a string and is converted implicitly to
        ' FormWindowState, so the setting must hold a value that converts.
        Me.WindowState = GetSetting("tstate")

        ' The blank first item means "no selection" and keeps index n in each name box pointing at
        ' the same row as index n in its id box.
        UgyfelidC.Items.Add("")
        UgyfelC.Items.Add("")
        ProjektidC.Items.Add("")
        ProjektC.Items.Add("")
        osztalyok.ComboboxToltC("select * from mentes order by id;", ProjektC, "nev")
        osztalyok.ComboboxToltC("select * from mentes order by id;", ProjektidC, "id")
        osztalyok.ComboboxToltC("select * from ugyfelek order by id;", UgyfelC, "nev")
        osztalyok.ComboboxToltC("select * from ugyfelek order by id;", UgyfelidC, "id")

        ProjektC.SelectedIndex = 0
        ProjektidC.SelectedIndex = 0
        UgyfelidC.SelectedIndex = 0
        ' Setting the name box last raises its SelectedIndexChanged handler, which clears the
        ' customer fields because the index is 0.
        UgyfelC.SelectedIndex = 0

        CegnevL.Text = GetSetting("CegNev")
        CimL.Text = GetSetting("CegIrsz") & " " & GetSetting("CegVaros") & " " & GetSetting("CegUtca")
        AdoszamL.Text = GetSetting("CegAdoszam")
        CégjegyzékL.Text = GetSetting("CegCegjegyzekszam")
        KapcsolatL.Text = GetSetting("Kapcsolattarto")
        EmailL.Text = GetSetting("Email")
        TelefonL.Text = GetSetting("Telefonszam")
        FaxL.Text = GetSetting("Fax")
        feltolt_foliak()
        feltolt = False
        letolt = False

        Dim sql As String
        ' Both temporary tables are emptied on every load, so the selected-films grid starts with
        ' no rows left over from an earlier session.
        sql = "delete from foliak_arak_t;"
        osztalyok.MysqlUtasit(sql)
        sql = "delete from folia_kivalasztott_t;"
        osztalyok.MysqlUtasit(sql)
    End Sub

    Private Sub feltolt_foliak()
        Dim sql As String
        sql = "Select * from foliak_arak order by id desc;"
        osztalyok.MysqlDGV(sql, FoliaarakD)
        ' The query uses select *, so the headers and the hidden id column are set by position and
        ' depend on the table's column order.
        FoliaarakD.Columns(0).Visible = False
        FoliaarakD.Columns(1).HeaderText = "Fólia neve"
        FoliaarakD.Columns(2).HeaderText = "Egységár nettó (Ft/m²)"

    End Sub

    Private Sub feltolt_foliak_ideig()
        Dim sql As String
        ' Because the joins start from folia_kivalasztott_t, a selected film with no row in
        ' foliak_arak_t still appears, with empty price columns. The last column, the selection
        ' id, is hidden.
        sql = "Select foliak_arak.nev, foliak_arak.ar, foliak_arak_t.ar_netto, foliak_arak_t.ar_brutto,foliak_arak_t.kivitelezes_ara_netto,foliak_arak_t.ar_m2_netto,foliak_arak_t.kivitelezes_ara_brutto,foliak_arak_t.ar_m2_brutto, folia_kivalasztott_t.id " & _
        "From folia_kivalasztott_t " & _
        "Left join foliak_arak On foliak_arak.id = folia_kivalasztott_t.foliaid " & _
        "Left join foliak_arak_t On foliak_arak_t.folia_kivalasztott_id = folia_kivalasztott_t.id;"
        osztalyok.MysqlDGV(sql, FoliarakideigD)
        FoliarakideigD.Columns(0).HeaderText = "Fólia neve"
        FoliarakideigD.Columns(1).HeaderText = "Egységár (Ft/m²)"
        FoliarakideigD.Columns(2).HeaderText = "Ár nettó (Ft)"
        FoliarakideigD.Columns(3).HeaderText = "Ár bruttó (Ft)"
        FoliarakideigD.Columns(4).HeaderText = "Kivitelezés ára nettó (Ft)"
        FoliarakideigD.Columns(5).HeaderText = "Ár / m² nettó (Ft)"
        FoliarakideigD.Columns(6).HeaderText = "Kivitelezés ára bruttó (Ft)"
        FoliarakideigD.Columns(7).HeaderText = "Ár / m² bruttó (Ft)"
        FoliarakideigD.Columns(8).Visible = False

    End Sub
    Private Sub UgyfelC_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles UgyfelC.SelectedIndexChanged
        ' Keeps the id box on the same row as the chosen name, so its item is the id used below.
        UgyfelidC.SelectedIndex = UgyfelC.SelectedIndex
        If UgyfelC.SelectedIndex <> 0 Then
            Dim komm As MySqlCommand
            Dim reader As MySqlDataReader
            Try
                ' Closing first means Open does not fail if the shared connection was left open
                ' elsewhere.
                LocalhostMysql.Close()
                LocalhostMysql.Open()
                komm = New MySqlCommand
                With komm
                    .Connection = LocalhostMysql
                    .CommandText = "Select * from ugyfelek where id = @id;"
                    .Parameters.AddWithValue("@id", UgyfelidC.SelectedItem.ToString)
                End With
                reader = komm.ExecuteReader
                ' If no row matches, the text boxes keep their previous contents.
                While reader.Read
                    CimT.Text = reader("cim").ToString
                    AdoszamT.Text = reader("adoszam").ToString
                    CegjegyzekT.Text = reader("cegjegyzek").ToString
                    KapcsolatT.Text = reader("kapcsolat").ToString
                    EmailT.Text = reader("email").ToString
                    TelefonT.Text = reader("telefon").ToString
                    FaxT.Text = reader("fax").ToString
                End While
                LocalhostMysql.Close()
            Catch ex As Exception
                MsgBox("U1 HIBA: Hiba az adatbáziskezelőben. " & ex.Message)
            Finally
                ' Closing in Finally releases the connection even when the query throws.
                LocalhostMysql.Close()
            End Try
        Else
            CimT.Text = ""
            AdoszamT.Text = ""
            CegjegyzekT.Text = ""
            KapcsolatT.Text = ""
            EmailT.Text = ""
            TelefonT.Text = ""
            FaxT.Text = ""
        End If

    End Sub

    Private Sub UgyfelmentesG_Click(sender As System.Object, e As System.EventArgs) Handles UgyfelmentesG.Click
        ' Index 0 (blank) or -1 means no existing customer is selected, so the typed name becomes
        ' a new row.
        If UgyfelidC.SelectedIndex <= 0 Then
            sqlu = "insert into ugyfelek(nev, cim, adoszam, cegjegyzek, kapcsolat, email, telefon, fax) " & _
            "values('" & MySqlHelper.EscapeString(UgyfelC.Text) & "', '" & MySqlHelper.EscapeString(CimT.Text) & "', '" & MySqlHelper.EscapeString(AdoszamT.Text) & "', '" & MySqlHelper.EscapeString(CegjegyzekT.Text) & "', '" & MySqlHelper.EscapeString(KapcsolatT.Text) & "', '" & MySqlHelper.EscapeString(EmailT.Text) & "', '" & MySqlHelper.EscapeString(TelefonT.Text) & "', '" & MySqlHelper.EscapeString(FaxT.Text) & "');"
            osztalyok.MysqlUtasit(sqlu)
            ' Both lists are rebuilt so the new row and its database id appear in step.
            UgyfelidC.Items.Clear()
            UgyfelC.Items.Clear()
            UgyfelidC.Items.Add("")
            UgyfelC.Items.Add("")
            osztalyok.ComboboxToltC("select * from ugyfelek order by id;", UgyfelC, "nev")
            osztalyok.ComboboxToltC("select * from ugyfelek order by id;", UgyfelidC, "id")
            ' Picks the last item, which has the highest id. This fires the change handler, which
            ' reloads the fields from the database.
            UgyfelC.SelectedIndex = UgyfelC.Items.Count - 1
        Else
            sqlu = "update ugyfelek set nev = '" & MySqlHelper.EscapeString(UgyfelC.Text) & "', " & _
            "cim = '" & MySqlHelper.EscapeString(CimT.Text) & "', adoszam = '" & MySqlHelper.EscapeString(AdoszamT.Text) & "', " & _
            "cegjegyzek = '" & MySqlHelper.EscapeString(CegjegyzekT.Text) & "', " & _
            "kapcsolat = '" & MySqlHelper.EscapeString(KapcsolatT.Text) & "', " & _
            "email = '" & MySqlHelper.EscapeString(EmailT.Text) & "', " & _
            "telefon = '" & MySqlHelper.EscapeString(TelefonT.Text) & "', " & _
            "fax = '" & MySqlHelper.EscapeString(FaxT.Text) & "' where id = '" & MySqlHelper.EscapeString(UgyfelidC.SelectedItem.ToString) & "';"
            osztalyok.MysqlUtasit(sqlu)
            ' The ids are unchanged, so only the name item is replaced in place and both lists
            ' stay aligned.
            UgyfelC.Items(UgyfelidC.SelectedIndex) = UgyfelC.Text
        End If
    End Sub


    Private Sub UgyfeltorlesG_Click(sender As System.Object, e As System.EventArgs) Handles UgyfeltorlesG.Click
        Try
            ' Deletes by the id at the selected index. Any database error is reported in the
            ' message box below.
            sqlu = "delete from ugyfelek where id = '" & MySqlHelper.EscapeString(UgyfelidC.SelectedItem.ToString) & "';"
            osztalyok.MysqlUtasit(sqlu)
            UgyfelidC.Items.Clear()
            UgyfelC.Items.Clear()
            UgyfelidC.Items.Add("")
            UgyfelC.Items.Add("")
            osztalyok.ComboboxToltC("select * from ugyfelek order by id;", UgyfelC, "nev")
            osztalyok.ComboboxToltC("select * from ugyfelek order by id;", UgyfelidC, "id")
            ' If the index is already 0, no change event fires, so the fields are also cleared
            ' explicitly below.
            UgyfelC.SelectedIndex = 0
            CimT.Text = ""
            AdoszamT.Text = ""
            CegjegyzekT.Text = ""
            KapcsolatT.Text = ""
            EmailT.Text = ""
            TelefonT.Text = ""
            FaxT.Text = ""
        Catch ex As Exception
            MsgBox("UT1 HIBA: Hiba az adatbáziskezelőben. " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reads a key of the private settings file that the settings window and the other forms share.
    ''' </summary>
    Private Function GetSetting(ByVal key As String) As String
        Return beallitasok.GetSetting(key)
    End Function
End Class
