' Handles saved projects (offers) for the arajanlat form: loading one into the text boxes and the
' working film list, saving it as a new or updated row, deleting it, opening the price editor, and
' adding a priced film item. Projects live in mentes and their films in foliak_arak_mentes, while
' folia_kivalasztott_t holds the films being edited; loading copies saved films into it, and
' saving copies it back. ProjektC (names) and ProjektidC (ids) are filled in parallel from the
' same id-ordered query, each with a blank entry at index 0, so one index selects both. The
' frissites and feltolt flags let the save code refill those lists without the selection handler
' reloading anything. SQL text passes through the shared sqlu field to MysqlUtasit, and readers
' share the LocalhostMysql connection.
Imports MySql.Data.MySqlClient

Partial Public Class arajanlat
    Inherits System.Windows.Forms.Form

#Region "comboboxok"
    ''' <summary>
    ''' This handler runs only when neither frissites nor feltolt is set, so saving can clear,
    ''' refill and reselect the lists without triggering a reload.
    ''' </summary>
    Private Sub ProjektC_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ProjektC.SelectedIndexChanged

        ' frissites is set only by the update path of MentesG_Click; feltolt is set for the whole
        ' of MentesG_Click.
        If frissites = False Then
            If feltolt = False Then 'feltöltés lekérdezés közben ne legyen automata SelectedIndexChanged rész
                ' letolt is True for every text box assignment below and is cleared just before
                ' arosszeg runs, on both branches.
                letolt = True
                ' Keeps the id list on the same row as the name list; the lists line up because
                ' both are filled by the same "order by id" query after a blank first entry.
                ProjektidC.SelectedIndex = ProjektC.SelectedIndex

                ' Index 0 is the blank entry, which goes to the else branch and resets the form to
                ' an empty project.
                If ProjektC.SelectedIndex <> 0 Then
                    'ugyfel data lekerdezés
                    Dim projektreader As MySqlDataReader
                    Dim projektcommand As MySqlCommand
                    Dim ugyfel As Integer
                    Try
                        LocalhostMysql.Close()
                        LocalhostMysql.Open()

                        projektcommand = New MySqlCommand()
                        With projektcommand
                            .Connection = LocalhostMysql
                            .CommandText = "Select * from mentes where id = @id limit 1;"
                            .Parameters.AddWithValue("@id", ProjektidC.SelectedItem.ToString)
                            projektreader = .ExecuteReader
                        End With

                        ' The query has limit 1, so this loop fills the text boxes at most once;
                        ' with no matching row they keep their previous contents and ugyfel stays
                        ' 0.
                        Do While projektreader.Read
                            ugyfel = projektreader("ugyfel").ToString
                            EpuletT.Text = projektreader("epulet").ToString
                            EpuletCimT.Text = projektreader("cim").ToString
                            LeirasT.Text = projektreader("leiras").ToString
                            ProjektceljaT.Text = projektreader("projektcelja").ToString
                            MegjegyzesT.Text = projektreader("megjegyzes").ToString
                            OsszesfeluletT.Text = projektreader("osszes_felulet").ToString
                            AfaT.Text = projektreader("afa").ToString
                            EltavolitasT.Text = projektreader("folia_eltavolitasa").ToString
                            RagasztasT.Text = projektreader("folia_ragasztasa").ToString
                            ElzarasT.Text = projektreader("elzaras").ToString
                            EjszakaT.Text = projektreader("ejszakai_munkavegzes").ToString
                            FeluletT.Text = projektreader("felulet_tisztitas").ToString
                            AlpinT.Text = projektreader("alpintechnika").ToString
                            HetvegeT.Text = projektreader("hetvegi_munkavegzes").ToString
                            EgyebT.Text = projektreader("egyeb_koltsegek").ToString
                            EszkozT.Text = projektreader("eszkozok").ToString
                            AllvanyT.Text = projektreader("allvanyozas").ToString
                            KiszallasT.Text = projektreader("kiszallasi_dij").ToString
                            ElzaroanyagT.Text = projektreader("elzaro_anyag").ToString
                        Loop
                    Catch ex As Exception
                        MsgBox("M1 HIBA: Hiba az adatbáziskezelőben. " & ex.Message)
                    Finally
                        LocalhostMysql.Close()
                    End Try

                    ' The customer is restored by its id; if the read above failed or the customer
                    ' is gone, the blank customer is selected.
                    UgyfelC.SelectedIndex = Math.Max(0, UgyfelidC.Items.IndexOf(ugyfel))

                    ' The working list is emptied before the saved films are copied in, so it ends
                    ' up holding only the selected project's films.
                    sqlu = "delete from folia_kivalasztott_t;"
                    MysqlUtasit(sqlu)
                    'adatlekérdezés a projekthez mentett fóliákról
                    Dim szamlalo As Integer = 0
                    Dim foliaid() As Integer
                    Dim foliaarid() As Integer
                    Try
                        LocalhostMysql.Close()
                        LocalhostMysql.Open()

                        Dim foliacommand As New MySqlCommand()
                        Dim foliaid_reader As MySqlDataReader
                        With foliacommand
                            .Connection = LocalhostMysql
                            .CommandText = "Select * from foliak_arak_mentes where foliak_mentes_id = @id order by id;"
                            .Parameters.AddWithValue("@id", ProjektidC.SelectedItem.ToString)
                            foliaid_reader = .ExecuteReader
                        End With

                        ' The arrays are 1-based: each row raises szamlalo first and then grows
                        ' both arrays, leaving element 0 unused; with no rows they stay Nothing,
                        ' and the For loop below does not run.
                        Do While foliaid_reader.Read
                            szamlalo = szamlalo + 1
                            ReDim Preserve foliaarid(szamlalo)
                            ReDim Preserve foliaid(szamlalo)
                            foliaarid(szamlalo) = foliaid_reader("id")
                            foliaid(szamlalo) = foliaid_reader("folia_id")
                        Loop

                        LocalhostMysql.Close()

                    Catch ex As Exception
                        MsgBox("2HIBA: Hiba az adatbáziskezelőben. " & ex.Message)
                    Finally
                        LocalhostMysql.Close()
                    End Try
                    'folia_kivalasztott_t feltöltés a fóliákkal
                    For i = 1 To szamlalo
                        sqlu = "insert into folia_kivalasztott_t(foliaid) values('" & foliaid(i).ToString & "');"
                        MysqlUtasit(sqlu)
                    Next
                    letolt = False
                    arosszeg()
                Else
                    ' Blank project: working films are cleared, free text fields are set to empty
                    ' and the numeric fields to "0" before the totals and the film list are
                    ' recalculated.
                    sqlu = "delete from folia_kivalasztott_t;"
                    MysqlUtasit(sqlu)
                    ProjektC.SelectedIndex = 0
                    UgyfelC.SelectedIndex = 0
                    EpuletT.Text = ""
                    EpuletCimT.Text = ""
                    LeirasT.Text = ""
                    ProjektceljaT.Text = ""
                    MegjegyzesT.Text = ""
                    OsszesfeluletT.Text = "0"
                    AfaT.Text = "0"
                    EltavolitasT.Text = "0"
                    RagasztasT.Text = "0"
                    ElzarasT.Text = "0"
                    EjszakaT.Text = "0"
                    FeluletT.Text = "0"
                    AlpinT.Text = "0"
                    HetvegeT.Text = "0"
                    EgyebT.Text = "0"
                    EszkozT.Text = "0"
                    AllvanyT.Text = "0"
                    KiszallasT.Text = "0"
                    ElzaroanyagT.Text = "0"
                    letolt = False
                    arosszeg()
                    feltolt_foliak_ideig()
                End If
            End If
        End If
    End Sub
#End Region

    Private Sub MentesG_Click(sender As System.Object, e As System.EventArgs) Handles MentesG.Click
        ' A project needs a name, whether it is new or already saved.
        If ProjektC.Text <> String.Empty Then
            Dim utolso As Integer = 0
            Dim foliaid() As Integer
            Dim foliaarid() As Integer

            ' Keeps the selection handler inactive while the lists are cleared, refilled and
            ' reselected below; each Exit Sub in this method resets it first, as does the end of
            ' both save paths.
            feltolt = True

            'utolsó mentés index lekérdezés
            Try
                LocalhostMysql.Close()
                LocalhostMysql.Open()

                Dim utolsocommand As New MySqlCommand()
                Dim utolsoreader As MySqlDataReader
                With utolsocommand
                    .Connection = LocalhostMysql
                    .CommandText = "Select * from mentes order by id desc limit 1;"
                    utolsoreader = .ExecuteReader
                End With

                ' utolso stays 0 when mentes has no rows. Either zero here or
                ' the blank entry at index 0 sends the save down the insert path.
                Do While utolsoreader.Read
                    utolso = utolsoreader("id")
                Loop

                LocalhostMysql.Close()

            Catch ex As Exception
                MsgBox("M1 HIBA: Hiba az adatbáziskezelőben. " & ex.Message)
                ' Without it an existing project would be saved again as a new one.
                feltolt = False
                Exit Sub
            Finally
                LocalhostMysql.Close()
            End Try

            'mentés
            If ProjektidC.SelectedIndex = 0 Or utolso = 0 Then
                'mentés tábla rekord hozzáadás
                sqlu = "insert into mentes(nev, ugyfel, epulet, cim, leiras, projektcelja, megjegyzes, osszes_felulet,	afa,	folia_eltavolitasa,	folia_ragasztasa, elzaras, ejszakai_munkavegzes, felulet_tisztitas, alpintechnika, hetvegi_munkavegzes, egyeb_koltsegek, eszkozok, allvanyozas, kiszallasi_dij, elzaro_anyag) values('" & MySqlHelper.EscapeString(ProjektC.Text) & "','" & Val(UgyfelidC.SelectedItem).ToString & "', '" & MySqlHelper.EscapeString(EpuletT.Text) & "', '" & MySqlHelper.EscapeString(EpuletCimT.Text) & "', '" & MySqlHelper.EscapeString(LeirasT.Text) & "', '" & MySqlHelper.EscapeString(ProjektceljaT.Text) & "', '" & MySqlHelper.EscapeString(MegjegyzesT.Text) & "', '" & MySqlHelper.EscapeString(OsszesfeluletT.Text) & "', '" & MySqlHelper.EscapeString(AfaT.Text) & "', '" & MySqlHelper.EscapeString(EltavolitasT.Text) & "', '" & MySqlHelper.EscapeString(RagasztasT.Text) & "', '" & MySqlHelper.EscapeString(ElzarasT.Text) & "', '" & MySqlHelper.EscapeString(EjszakaT.Text) & "', '" & MySqlHelper.EscapeString(FeluletT.Text) & "', '" & MySqlHelper.EscapeString(AlpinT.Text) & "', '" & MySqlHelper.EscapeString(HetvegeT.Text) & "','" & MySqlHelper.EscapeString(EgyebT.Text) & "', '" & MySqlHelper.EscapeString(EszkozT.Text) & "', '" & MySqlHelper.EscapeString(AllvanyT.Text) & "', '" & MySqlHelper.EscapeString(KiszallasT.Text) & "', '" & MySqlHelper.EscapeString(ElzaroanyagT.Text) & "');"
                MysqlUtasit(sqlu)
                ProjektidC.Items.Clear()
                ProjektC.Items.Clear()

                ProjektidC.Items.Add("")
                ProjektC.Items.Add("")

                ' Both lists are rebuilt from the same id-ordered query after their blank entries,
                ' keeping their indexes paired.
                ComboboxToltC("select * from mentes order by id;", ProjektC, "nev")
                ComboboxToltC("select * from mentes order by id;", ProjektidC, "id")

                ' With the list ordered by id, the last item is the row with the highest id, which
                ' is the one just inserted.
                ProjektC.SelectedIndex = ProjektC.Items.Count - 1
                ProjektidC.SelectedIndex = ProjektC.SelectedIndex

                'mentés id lekérdezés
                Dim projektidreader As MySqlDataReader
                Dim projektidcommand As MySqlCommand
                Dim projektid As Integer
                Try
                    LocalhostMysql.Close()
                    LocalhostMysql.Open()

                    projektidcommand = New MySqlCommand()
                    With projektidcommand
                        .Connection = LocalhostMysql
                        ' Same query as before the insert, now returning the new row's id, which
                        ' becomes foliak_mentes_id for the films saved below.
                        .CommandText = "Select * from mentes order by id desc limit 1;"
                        projektidreader = .ExecuteReader
                    End With

                    Do While projektidreader.Read
                        projektid = projektidreader("id")
                    Loop

                    LocalhostMysql.Close()

                Catch ex As Exception
                    MsgBox("M2 HIBA: Hiba az adatbáziskezelőben. " & ex.Message)
                    ' Without the new id the films would be saved to no project.
                    feltolt = False
                    Exit Sub
                Finally
                    LocalhostMysql.Close()
                End Try

                'folia_kivalasztott_t data lekerdezés
                Dim szamlalo As Integer = 0

                Try
                    LocalhostMysql.Close()
                    LocalhostMysql.Open()

                    Dim foliacommand As New MySqlCommand()
                    Dim foliaid_reader As MySqlDataReader
                    With foliacommand
                        .Connection = LocalhostMysql
                        ' The working list is read in id order; each row's id and foliaid go into
                        ' the 1-based arrays at the same index.
                        .CommandText = "Select * from folia_kivalasztott_t order by id;"
                        foliaid_reader = .ExecuteReader
                    End With

                    Do While foliaid_reader.Read
                        szamlalo = szamlalo + 1
                        ReDim Preserve foliaarid(szamlalo)
                        ReDim Preserve foliaid(szamlalo)
                        foliaarid(szamlalo) = foliaid_reader("id")
                        foliaid(szamlalo) = foliaid_reader("foliaid")
                    Loop

                    LocalhostMysql.Close()

                Catch ex As Exception
                    MsgBox("M3 HIBA: Hiba az adatbáziskezelőben. " & ex.Message)
                    frissites = False
                    feltolt = False
                    Exit Sub
                Finally
                    LocalhostMysql.Close()
                End Try

                For i = 1 To szamlalo
                    Try
                        ' The working row's id is reused as the saved row's id. For example,
                        ' working rows (5, film 12) and (6, film 3) for new project 40 become
                        ' saved rows (5, 40, 12) and (6, 40, 3).
                        sqlu = "insert into foliak_arak_mentes(id, foliak_mentes_id, folia_id) values('" & foliaarid(i).ToString & "', '" & projektid.ToString & "', '" & foliaid(i).ToString & "');"
                        MysqlUtasit(sqlu)
                    Catch ex As Exception
                        MsgBox("M4 HIBA: Hiba az adatbáziskezelőben. " & ex.Message)
                        feltolt = False
                        Exit Sub
                    End Try
                    LocalhostMysql.Close()
                    LocalhostMysql.Open()
                Next
            Else
                'mentés tábla update
                frissites = True
                'mentés tábla update
                sqlu = "update mentes set nev = '" & MySqlHelper.EscapeString(ProjektC.Text) & "', ugyfel = '" & Val(UgyfelidC.SelectedItem).ToString & "', epulet = '" & MySqlHelper.EscapeString(EpuletT.Text) & "', cim = '" & MySqlHelper.EscapeString(EpuletCimT.Text) & "', leiras = '" & MySqlHelper.EscapeString(LeirasT.Text) & "', projektcelja = '" & MySqlHelper.EscapeString(ProjektceljaT.Text) & "', megjegyzes = '" & MySqlHelper.EscapeString(MegjegyzesT.Text) & "', osszes_felulet = '" & MySqlHelper.EscapeString(OsszesfeluletT.Text) & "', afa =  '" & MySqlHelper.EscapeString(AfaT.Text) & "', folia_eltavolitasa = '" & MySqlHelper.EscapeString(EltavolitasT.Text) & "', folia_ragasztasa = '" & MySqlHelper.EscapeString(RagasztasT.Text) & "', elzaras =  '" & MySqlHelper.EscapeString(ElzarasT.Text) & "', ejszakai_munkavegzes = '" & MySqlHelper.EscapeString(EjszakaT.Text) & "', felulet_tisztitas =  '" & MySqlHelper.EscapeString(FeluletT.Text) & "', alpintechnika = '" & MySqlHelper.EscapeString(AlpinT.Text) & "', hetvegi_munkavegzes = '" & MySqlHelper.EscapeString(HetvegeT.Text) & "', egyeb_koltsegek = '" & MySqlHelper.EscapeString(EgyebT.Text) & "', eszkozok = '" & MySqlHelper.EscapeString(EszkozT.Text) & "', allvanyozas = '" & MySqlHelper.EscapeString(AllvanyT.Text) & "', kiszallasi_dij = '" & MySqlHelper.EscapeString(KiszallasT.Text) & "', elzaro_anyag = '" & MySqlHelper.EscapeString(ElzaroanyagT.Text) & "'  where id = '" & ProjektidC.SelectedItem.ToString & "';"
                MysqlUtasit(sqlu)
                'folia_kivalasztott_t rekordok lekérdezése
                Dim szamlalo As Integer = 0
                ' Reading the working list before the delete means a failed read exits with the
                ' project's saved films untouched.
                Try
                    LocalhostMysql.Close()
                    LocalhostMysql.Open()

                    Dim foliacommand As New MySqlCommand()
                    Dim foliaid_reader As MySqlDataReader
                    With foliacommand
                        .Connection = LocalhostMysql
                        .CommandText = "Select * from folia_kivalasztott_t order by id;"
                        foliaid_reader = .ExecuteReader
                    End With

                    Do While foliaid_reader.Read
                        szamlalo = szamlalo + 1
                        ReDim Preserve foliaarid(szamlalo)
                        ReDim Preserve foliaid(szamlalo)
                        foliaarid(szamlalo) = foliaid_reader("id")
                        foliaid(szamlalo) = foliaid_reader("foliaid")
                    Loop

                    LocalhostMysql.Close()

                Catch ex As Exception
                    MsgBox("M3 HIBA: Hiba az adatbáziskezelőben. " & ex.Message)
                    frissites = False
                    feltolt = False
                    Exit Sub
                Finally
                    LocalhostMysql.Close()
                End Try
                'folia_arak_mentés tábla rekordok törlése a projekttől
                sqlu = "delete from foliak_arak_mentes where foliak_mentes_id =  '" & ProjektidC.SelectedItem.ToString & "';"
                ' Saved films are replaced wholesale once the working list is read: every row of
                ' this project is deleted, then the current contents of folia_kivalasztott_t are
                ' written back.
                MysqlUtasit(sqlu)

                For i = 1 To szamlalo
                    Try
                        ' Same id reuse as in the insert path, but keyed to the existing project's
                        ' id from ProjektidC.
                        sqlu = "insert into foliak_arak_mentes(id, foliak_mentes_id, folia_id) values('" & foliaarid(i).ToString & "', '" & ProjektidC.SelectedItem.ToString & "', '" & foliaid(i).ToString & "');"
                        MysqlUtasit(sqlu)
                    Catch ex As Exception
                        MsgBox("M4 HIBA: Hiba az adatbáziskezelőben. " & ex.Message)
                        frissites = False
                        feltolt = False
                        Exit Sub
                    End Try
                    LocalhostMysql.Close()
                    LocalhostMysql.Open()
                Next
                ' This clears the frissites flag that kept the selection handler inactive while the
                ' project row and its films were rewritten.
                frissites = False
            End If
            feltolt = False
            MsgBox("Mentés sikeres!", MsgBoxStyle.Information, "Üzenet")
        Else
            MsgBox("Projektnév nem lehet üres!", MsgBoxStyle.Information, "Hiba")
            ProjektC.Focus()
        End If

    End Sub

#Region "projekt törlés"
    Private Sub ProjekttorleseB_Click(sender As System.Object, e As System.EventArgs) Handles ProjekttorleseB.Click
        ' The delete runs only after OK; Cancel leaves everything as it was.
        Dim projektV As Integer = MessageBox.Show("Biztosan törölni akarod a projektet?", "Üzenet", MessageBoxButtons.OKCancel, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
        If projektV = DialogResult.OK Then
            Try
                ' Saved films are deleted before their project row, so no film rows are left
                ' pointing at a missing project.
                sqlu = "delete from foliak_arak_mentes where foliak_mentes_id = '" & ProjektidC.SelectedItem.ToString & "';"
                MysqlUtasit(sqlu)
                sqlu = "delete from mentes where id = '" & ProjektidC.SelectedItem.ToString & "';"
                MysqlUtasit(sqlu)

                ' The lists are rebuilt the same way as after an insert, so the deleted project no
                ' longer appears and the name and id indexes stay paired.
                ProjektC.Items.Clear()
                ProjektidC.Items.Clear()

                ProjektC.Items.Add("")
                ProjektidC.Items.Add("")

                ComboboxToltC("select * from mentes order by id;", ProjektC, "nev")
                ComboboxToltC("select * from mentes order by id;", ProjektidC, "id")

                ' Index 0 is the blank entry added above, leaving no project selected; the fields
                ' are then set to the same empty and zero defaults the selection handler uses for
                ' the blank entry.
                ProjektC.SelectedIndex = 0
                UgyfelidC.SelectedIndex = 0
                EpuletT.Text = ""
                CimT.Text = ""
                LeirasT.Text = ""
                ProjektceljaT.Text = ""
                MegjegyzesT.Text = ""
                OsszesfeluletT.Text = "0"
                AfaT.Text = "0"
                EltavolitasT.Text = "0"
                RagasztasT.Text = "0"
                ElzarasT.Text = "0"
                EjszakaT.Text = "0"
                FeluletT.Text = "0"
                AlpinT.Text = "0"
                HetvegeT.Text = "0"
                EgyebT.Text = "0"
                EszkozT.Text = "0"
                AllvanyT.Text = "0"
                KiszallasT.Text = "0"
                ElzaroanyagT.Text = "0"

            Catch ex As Exception
                MsgBox("HIBA: Hiba az adatbáziskezelőben. " & ex.Message)
                Exit Sub
            End Try
        End If
    End Sub
#End Region

    ''' <summary>
    ''' When the price editor raises ValtozasMentese, the film list is reloaded through
    ''' feltolt_foliak so edited prices show up.
    ''' </summary>
    Private Sub frm_arszerk_ValtozasMentese() Handles frm_arszerk.ValtozasMentese
        feltolt_foliak()
    End Sub

    Private Sub ArakszergeszteseB_Click(sender As System.Object, e As System.EventArgs) Handles ArakszergeszteseB.Click
        ' The grid's current row supplies the editor's values: cell 0 goes to arszerkid, cell 1 to
        ' arszerknev and cell 2 to arszerkar. They are set before the form is created, so they are
        ' in place when it opens.
        arszerknev = FoliaarakD.CurrentRow.Cells(1).Value.ToString
        arszerkid = FoliaarakD.CurrentRow.Cells(0).Value.ToString
        arszerkar = FoliaarakD.CurrentRow.Cells(2).Value.ToString
        arszerk.WindowState = FormWindowState.Normal
        ' A new editor instance is made on each click; because the field is handled with Handles,
        ' assigning the new instance moves the ValtozasMentese handler to it.
        frm_arszerk = New arszerk()
        frm_arszerk.Owner = Me
        frm_arszerk.Show()
    End Sub

#Region "tetelADD"
    ''' <summary>
    ''' Adds the grid's current film to the working list, then stores a price row for it in
    ''' foliak_arak_t. The price row is linked to the new working row through that row's id.
    ''' </summary>
    Private Sub tetelADD()
        Dim maxid As Integer
        sqlu = "Insert into folia_kivalasztott_t(foliaid) values('" & FoliaarakD.CurrentRow.Cells(0).Value.ToString & "');"
        MysqlUtasit(sqlu)

        Try
            LocalhostMysql.Close()
            LocalhostMysql.Open()

            Dim sqlfoliacommand As New MySqlCommand()
            Dim sqlfoliareader As MySqlDataReader
            With sqlfoliacommand
                .Connection = LocalhostMysql
                .CommandText = "Select * from folia_kivalasztott_t order by id;"
                sqlfoliareader = .ExecuteReader
            End With

            ' The loop keeps the id of the last row read; with "order by id" that is the highest
            ' id, taken as the row just inserted. If the read fails, maxid stays 0.
            Do While sqlfoliareader.Read
                maxid = sqlfoliareader("id")
            Loop

            LocalhostMysql.Close()

        Catch ex As Exception
            MsgBox("A1 HIBA: Hiba az adatbáziskezelőben. " & ex.Message)
        Finally
            LocalhostMysql.Close()
        End Try

        ' The VAT percentage becomes a multiplier over 100, e.g. AfaT "27" gives 127, so dividing
        ' by 100 adds 27%.
        Dim afaszorzo As Integer = 100 + CInt(AfaT.Text)

        ' With surface 50, unit price (cell 2) 2000, osszkoltseg 30000 and VAT 27: net 100000,
        ' gross 127000, net execution 130000, net per m2 2600, gross execution 165100, gross per
        ' m2 3302. "/" is floating division, so these values can carry decimals, and a zero
        ' surface gives Infinity or NaN per m2 instead of an error.
        sqlu = "Insert into foliak_arak_t(folia_kivalasztott_id, ar_netto, ar_brutto, kivitelezes_ara_netto, ar_m2_netto, kivitelezes_ara_brutto, ar_m2_brutto) values('" & maxid.ToString & "', '" & (CInt(OsszesfeluletT.Text) * CInt(FoliaarakD.CurrentRow.Cells(2).Value)).ToString & "', '" & (CInt(OsszesfeluletT.Text) * CInt(FoliaarakD.CurrentRow.Cells(2).Value) * afaszorzo / 100).ToString & "', '" & (CInt(OsszesfeluletT.Text) * CInt(FoliaarakD.CurrentRow.Cells(2).Value) + osszkoltseg).ToString & "', '" & ((CInt(OsszesfeluletT.Text) * CInt(FoliaarakD.CurrentRow.Cells(2).Value) + osszkoltseg) / CInt(OsszesfeluletT.Text)).ToString & "', '" & ((CInt(OsszesfeluletT.Text) * CInt(FoliaarakD.CurrentRow.Cells(2).Value) + osszkoltseg) * afaszorzo / 100).ToString & "', '" & ((CInt(OsszesfeluletT.Text) * CInt(FoliaarakD.CurrentRow.Cells(2).Value) + osszkoltseg) / CInt(OsszesfeluletT.Text) * afaszorzo / 100).ToString & "' );"
        MysqlUtasit(sqlu)

    End Sub
#End Region

End Class
