' Loads the form by restoring its window state and filling the lookup combo boxes with rows for
' the configured language. It also fills the customer and project lists, shows the company details
' from the settings and empties the working tables besugarzott_feluletek,
' besugarzott_feluletek_teli and foliak_kivalasztott. tetelADD adds the film in the current row of
' FoliakD to foliak_kivalasztott at most once. feltolt_kivalasztottfoliak then rereads that table,
' joined with its lookup names, into KivalasztottfoliakD. The window state is saved on closing and
' read back on the next load through the wrappers at the end.
Imports MySql.Data.MySqlClient

Partial Public Class tanacsadas
    Inherits System.Windows.Forms.Form

    Private Sub tanacsadas_FormClosing(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.FormClosing
        ' WindowState is stored as text under "tstate" and converted back to the enum in
        ' tanacsadas_Load.
        SaveSetting("tstate", WindowState)
    End Sub


    Private Sub tanacsadas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.WindowState = GetSetting("tstate")
        ' Appending "" turns a missing setting into an empty string before escaping, so the quoted
        ' value placed in each query below is never Nothing.
        Dim NyelvVar As String = MySqlHelper.EscapeString(GetSetting("Nyelv") & "")
        ComboboxTolt("select * from nyelv_uvegrendszerek where nyelv = '" & NyelvVar & "' order by id;", UvegrendszerC, "nev")
        ComboboxTolt("select * from nyelv_fenyszures where nyelv = '" & NyelvVar & "' order by id;", FenyszuresC, "nev")
        ComboboxTolt("select * from nyelv_megjelenes where nyelv = '" & NyelvVar & "' order by id;", MegjelenesC, "nev")
        ComboboxTolt("select * from nyelv_belatasvedelem where nyelv = '" & NyelvVar & "' order by id;", BelatasvedelemC, "nev")
        ComboboxTolt("select * from nyelv_energiavedelem where nyelv = '" & NyelvVar & "' order by id;", EnergiavedelemC, "nev")
        ComboboxTolt("select * from nyelv_biztonsag where nyelv = '" & NyelvVar & "' order by id;", BiztonsagC, "nev")
        ' A blank first item goes into each of these four lists. Project name and id are then
        ' filled from the same ordered query, and so are customer name and id. As a result, index
        ' i in a name list matches index i in its id list, and index 0 means nothing is chosen.
        UgyfelidC.Items.Add("")
        UgyfelC.Items.Add("")
        ProjektidC.Items.Add("")
        ProjektC.Items.Add("")
        ComboboxToltC("select * from mentes order by id;", ProjektC, "nev")
        ComboboxToltC("select * from mentes order by id;", ProjektidC, "id")
        ComboboxToltC("select * from ugyfelek order by id;", UgyfelC, "nev")
        ComboboxToltC("select * from ugyfelek order by id;", UgyfelidC, "id")
        ' Setting SelectedIndex to 0 needs at least one item. The lookup lists below therefore
        ' need at least one row for the current language in their table.
        ProjektC.SelectedIndex = 0
        ProjektidC.SelectedIndex = 0
        UgyfelidC.SelectedIndex = 0
        UgyfelC.SelectedIndex = 0
        UvegrendszerC.SelectedIndex = 0
        FenyszuresC.SelectedIndex = 0
        MegjelenesC.SelectedIndex = 0
        BelatasvedelemC.SelectedIndex = 0
        BiztonsagC.SelectedIndex = 0
        EnergiavedelemC.SelectedIndex = 0

        feltolt_foliak()
        CegnevL.Text = GetSetting("CegNev")
        CimL.Text = GetSetting("CegIrsz") & " " &
                  GetSetting("CegVaros") & " " &
                  GetSetting("CegUtca")
        AdoszamL.Text = GetSetting("CegAdoszam")
        CégjegyzékL.Text = GetSetting("CegCegjegyzekszam")
        KapcsolatL.Text = GetSetting("Kapcsolattarto")
        EmailL.Text = GetSetting("Email")
        TelefonL.Text = GetSetting("Telefonszam")
        FaxL.Text = GetSetting("Fax")

        Dim sqlu As String
        ' The working tables are emptied on every load, so surfaces and selected films from an
        ' earlier session do not carry over into the new one.
        sqlu = "delete from besugarzott_feluletek;"
        MysqlUtasit(sqlu)

        sqlu = "delete from besugarzott_feluletek_teli;"
        MysqlUtasit(sqlu)

        sqlu = "delete from foliak_kivalasztott;"
        MysqlUtasit(sqlu)

        IdotartamC.Items.Add("Nyári időszak")
        IdotartamC.Items.Add("Éves besugárzott")
        IdotartamC.Items.Add("Éves vegyes")
        IdotartamC.SelectedIndex = 0
        TajolasC.Items.Add("N")
        TajolasC.Items.Add("NE")
        TajolasC.Items.Add("E")
        TajolasC.Items.Add("SE")
        TajolasC.Items.Add("S")
        TajolasC.Items.Add("SW")
        TajolasC.Items.Add("W")
        TajolasC.Items.Add("NW")
        TajolasC.SelectedIndex = 0
        DolesszogC.Items.Add("0")
        DolesszogC.Items.Add("30")
        DolesszogC.Items.Add("45")
        DolesszogC.Items.Add("90")
        DolesszogC.SelectedIndex = 0
        feltolt_energia()

        feltolt = False
        Fokepernyo.toltes.Visible = False

    End Sub
    Private Sub tetelADD()
        ' A row whose first cell is "nincs" is treated as no film and is skipped.
        szerkeszteni = FoliakD.CurrentRow.Cells(0).Value.ToString()
        If Not szerkeszteni = "nincs" Then
            Dim marvan As Integer = 0

            Try
                marvan = 0
                ' The shared connection is closed first because calling Open on an already open
                ' connection throws.
                LocalhostMysql.Close()
                LocalhostMysql.Open()
                Dim olvas As MySqlDataReader
                Dim cmd1 = New MySqlCommand
                With cmd1
                    .Connection = LocalhostMysql
                    .CommandText = "Select * from foliak_kivalasztott order by foliaid;"
                    olvas = .ExecuteReader
                End With

                ' Scans all selected films. marvan becomes 1 if any foliaid equals the current
                ' row's id.
                While olvas.Read()
                    ' The database value is compared with the text of the grid cell, not with a
                    ' number.
                    If olvas("foliaid") = FoliakD.CurrentRow.Cells(0).Value.ToString() Then
                        marvan = 1
                    End If
                End While
                LocalhostMysql.Close()
            Catch ex As Exception
                MsgBox("A1 HIBA: Hiba az adatbáziskezelőben. " & ex.Message())
                Exit Sub
            Finally
                ' This also runs after the Exit Sub in the Catch block, so the connection is left
                ' closed on both paths.
                LocalhostMysql.Close()
            End Try

            ' Inserting only when no match was found keeps each foliaid at most once in
            ' foliak_kivalasztott, as long as every insert goes through this check.
            If marvan = 0 Then
                ' The id is escaped because it is placed inside a quoted SQL literal.
                sqlu = "Insert into foliak_kivalasztott(foliaid) values('" & MySqlHelper.EscapeString(FoliakD.CurrentRow.Cells(0).Value.ToString()) & "');"
                MysqlUtasit(sqlu)
                ' foliaszam counts only the films actually inserted here, not the duplicates that
                ' were rejected.
                foliaszam += 1
                feltolt_kivalasztottfoliak()
            End If
        End If
    End Sub
    Private Sub feltolt_kivalasztottfoliak()
        ' The column order of this select fixes the grid indexes used below. For example, index 3
        ' is folia_neve and index 10 is energiaszures, so reordering the select list moves the
        ' headers and the hidden columns.
        sqlu = "Select foliak_kivalasztott.id, foliak.id, nyelv_uvegrendszerek.nev, foliak.folia_neve, " &
       "nyelv_telepithetoseg.nev, nyelv_fenyszures.nev, nyelv_energiavedelem.nev, nyelv_megjelenes.nev, " &
       "nyelv_belatasvedelem.nev, nyelv_biztonsag.nev, foliak.energiaszures " &
       "FROM foliak_kivalasztott " &
       "LEFT JOIN foliak ON foliak.id = foliak_kivalasztott.foliaid " &
       "LEFT JOIN nyelv_telepithetoseg ON nyelv_telepithetoseg.id = foliak.telepithetoseg " &
       "LEFT JOIN nyelv_uvegrendszerek ON nyelv_uvegrendszerek.id = foliak.uvegrendszer " &
       "LEFT JOIN nyelv_fenyszures ON foliak.fenyszures =  nyelv_fenyszures.id " &
       "LEFT JOIN nyelv_energiavedelem ON nyelv_energiavedelem.id = foliak.energiavedelem " &
       "LEFT JOIN nyelv_megjelenes ON  nyelv_megjelenes.id = foliak.megjelenes " &
       "LEFT JOIN nyelv_belatasvedelem ON nyelv_belatasvedelem.id = foliak.belatasvedelem " &
       "LEFT JOIN nyelv_biztonsag ON nyelv_biztonsag.id = foliak.biztonsag " &
       "order by foliak_kivalasztott.id;"

        MysqlDGV(sqlu, KivalasztottfoliakD)
        ' The two ids, the glass system, the installability and the energy-filter value stay in
        ' the grid data but are hidden from view.
        KivalasztottfoliakD.Columns(0).Visible = False
        KivalasztottfoliakD.Columns(1).Visible = False
        KivalasztottfoliakD.Columns(2).Visible = False
        KivalasztottfoliakD.Columns(3).HeaderText = "Fólia neve"
        KivalasztottfoliakD.Columns(4).Visible = False
        KivalasztottfoliakD.Columns(5).HeaderText = "Fényszűrés"
        KivalasztottfoliakD.Columns(6).HeaderText = "Energiavédelem"
        KivalasztottfoliakD.Columns(7).HeaderText = "Megjelenés"
        KivalasztottfoliakD.Columns(8).HeaderText = "Belátásvédelem"
        KivalasztottfoliakD.Columns(9).HeaderText = "Biztonság"
        KivalasztottfoliakD.Columns(10).Visible = False
    End Sub

    ''' <summary>
    ''' Reads a key of the private settings file that the settings window and the other forms share.
    ''' </summary>
    Private Function GetSetting(ByVal key As String) As String
        Return beallitasok.GetSetting(key)
    End Function

    Private Sub SaveSetting(ByVal key As String, ByVal value As String)
        beallitasok.SaveSetting(key, value)
    End Sub
End Class
