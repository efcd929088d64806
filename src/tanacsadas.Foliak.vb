Imports MySql.Data.MySqlClient

Partial Public Class tanacsadas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the film list each time a search criterion changes: every row of foliak is copied
    ''' into foliak_t with a score, and the rows for the chosen glass system are shown in FoliakD,
    ''' best score first. The criterion boxes' change handlers call feltolt_foliak, and the grid's
    ''' formatting handler then colours each cell that matches a selected criterion. Films are
    ''' picked from FoliakD into foliak_kivalasztott through tetelADD, with foliaszam shared as the
    ''' running count that caps the picks and locks the glass system box. The customer handlers keep
    ''' UgyfelC and UgyfelidC at matching positions, and the energy handler stores summer and winter
    ''' rows for one orientation and tilt. Inserts with values go through parameteresUtasit.
    ''' </summary>
    Private Sub feltolt_foliak()

        Dim fenyszures, megjelenes, belatasvedelem, biztonsag, energiavedelem As String
        Dim nev, energiaszures As String()
        Dim id, uvegrendszer, telepithetoseg, fenyszures_s, pontszam, energiavedelem_s, megjelenes_s, belatasvedelem_s, biztonsag_s As Integer()
        ' foliak_t is emptied first, so each call replaces the scored list instead of adding a
        ' second copy of every film.
        sqlu = "delete from foliak_t;"
        MysqlUtasit(sqlu)
        ' These are the numbers each film is scored against. megjelenes and biztonsag use the list
        ' index plus 1, while fenyszures, belatasvedelem and energiavedelem use the raw index.
        fenyszures = FenyszuresC.SelectedIndex
        megjelenes = MegjelenesC.SelectedIndex + 1
        belatasvedelem = BelatasvedelemC.SelectedIndex
        biztonsag = BiztonsagC.SelectedIndex + 1
        energiavedelem = EnergiavedelemC.SelectedIndex


        Dim darab As Integer = 0

        Dim readerfoliak As MySqlDataReader
        Dim command As MySqlCommand

        Try
            LocalhostMysql.Close()
            LocalhostMysql.Open()
            command = New MySqlCommand
            With command
                .Connection = LocalhostMysql
                .CommandText = "Select * from foliak order by id;"
                readerfoliak = .ExecuteReader
            End With

            ' darab counts rows read and also serves as the array index. Slot 0 is never filled,
            ' so the film data lives in slots 1 to darab.
            Do While readerfoliak.Read
                darab = darab + 1
                ' Each row grows all eleven arrays by one slot while keeping earlier values. After
                ' three rows every array has indexes 0 to 3.
                ReDim Preserve id(darab), uvegrendszer(darab), nev(darab), telepithetoseg(darab), fenyszures_s(darab), energiavedelem_s(darab), megjelenes_s(darab), belatasvedelem_s(darab), biztonsag_s(darab), energiaszures(darab), pontszam(darab)

                ' The score is the number of the five criteria this film matches, from 0 to 5. A
                ' film matching only fenyszures and biztonsag scores 2.
                pontszam(darab) = 0
                id(darab) = readerfoliak.Item("id")
                uvegrendszer(darab) = readerfoliak.Item("uvegrendszer")
                nev(darab) = readerfoliak.Item("folia_neve").ToString
                telepithetoseg(darab) = readerfoliak.Item("telepithetoseg")

                fenyszures_s(darab) = readerfoliak.Item("fenyszures")
                If fenyszures = fenyszures_s(darab) Then
                    pontszam(darab) += 1
                End If

                energiavedelem_s(darab) = readerfoliak.Item("energiavedelem")
                If energiavedelem = energiavedelem_s(darab) Then
                    pontszam(darab) += 1
                End If

                belatasvedelem_s(darab) = readerfoliak.Item("belatasvedelem")
                If belatasvedelem = belatasvedelem_s(darab) Then
                    pontszam(darab) += 1
                End If

                biztonsag_s(darab) = readerfoliak.Item("biztonsag")
                If biztonsag = biztonsag_s(darab) Then
                    pontszam(darab) += 1
                End If

                megjelenes_s(darab) = readerfoliak.Item("megjelenes")
                If megjelenes = megjelenes_s(darab) Then
                    pontszam(darab) += 1
                End If

                energiaszures(darab) = readerfoliak.Item("energiaszures").ToString

            Loop
            LocalhostMysql.Close()

        Catch ex As Exception
            MsgBox("L1 HIBA: Hiba az adatbáziskezelőben. " & ex.Message)
        Finally
            LocalhostMysql.Close()
        End Try

        ' With no rows darab is 0, so nothing is inserted and the grid below comes back empty.
        For sorszam = 1 To darab
            Try

                ' The values are bound by position, @p0 to @p10, so the argument order below must
                ' follow this column list.
                sqlu = "insert into foliak_t(id, uvegrendszer, folia_neve, telepithetoseg, fenyszures, energiavedelem, megjelenes, belatasvedelem, biztonsag, energiaszures, pontszam) values(@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10);"
                ' parameteresUtasit shows its own message on a database error and does not
                ' rethrow, so one failed insert does not stop the loop.
                parameteresUtasit(sqlu, id(sorszam), uvegrendszer(sorszam), nev(sorszam), telepithetoseg(sorszam), fenyszures_s(sorszam), energiavedelem_s(sorszam), megjelenes_s(sorszam), belatasvedelem_s(sorszam), biztonsag_s(sorszam), energiaszures(sorszam), pontszam(sorszam))

            Catch ex As Exception
                MsgBox("L2 HIBA: Hiba az adatbáziskezelőben. " & ex.Message)
                Exit Sub
            End Try

            LocalhostMysql.Close()
            LocalhostMysql.Open()
        Next

        ' The glass system filter is the list index plus 1. The first entry filters on
        ' uvegrendszer 1, the second on 2.
        Dim uvegrendszer_ As String = UvegrendszerC.SelectedIndex + 1

        ' Sorting by pontszam descending puts the films that match the most criteria at the top.
        ' The LEFT JOINs keep a film whose lookup is missing, and that cell comes back empty. The
        ' column indexes set below follow this select list.
        Dim sql As String = "Select foliak_t.id, foliak_t.uvegrendszer, foliak_t.folia_neve, nyelv_telepithetoseg.nev, nyelv_fenyszures.nev, nyelv_energiavedelem.nev, nyelv_megjelenes.nev, nyelv_belatasvedelem.nev, nyelv_biztonsag.nev, foliak_t.energiaszures FROM foliak_t LEFT JOIN nyelv_telepithetoseg ON nyelv_telepithetoseg.id = foliak_t.telepithetoseg LEFT JOIN nyelv_fenyszures ON foliak_t.fenyszures =  nyelv_fenyszures.id LEFT JOIN nyelv_energiavedelem ON nyelv_energiavedelem.id = foliak_t.energiavedelem LEFT JOIN nyelv_megjelenes ON  nyelv_megjelenes.id = foliak_t.megjelenes LEFT JOIN nyelv_belatasvedelem ON nyelv_belatasvedelem.id = foliak_t.belatasvedelem LEFT JOIN nyelv_biztonsag ON nyelv_biztonsag.id = foliak_t.biztonsag WHERE foliak_t.uvegrendszer = '" & uvegrendszer_.ToString & "' order by pontszam desc;"
        MysqlDGV(sql, Me.FoliakD)

        ' Column 0 holds foliak_t.id, which tetelADD reads from Cells(0) of the current row, so it
        ' stays in the grid while hidden.
        FoliakD.Columns(0).Visible = False
        FoliakD.Columns(1).Visible = False


        FoliakD.Columns.Item(2).HeaderText = "Fólia neve"
        FoliakD.Columns.Item(3).HeaderText = "Telepíthetőség"
        FoliakD.Columns.Item(4).HeaderText = "Fényszűrés"
        FoliakD.Columns.Item(5).HeaderText = "Energiavédelem"
        FoliakD.Columns.Item(6).HeaderText = "Megjelenés"
        FoliakD.Columns.Item(7).HeaderText = "Belátásvédelem"
        FoliakD.Columns.Item(8).HeaderText = "Biztonság"
        FoliakD.Columns(9).Visible = False


    End Sub

    ''' <summary>
    ''' A cell turns light green when its text equals the selected item of the matching criterion
    ''' box. The comparison uses the displayed text, not ids. Cells whose value is Nothing are left
    ''' as they are.
    ''' </summary>
    Private Sub FoliakD_CellFormatting(sender As System.Object, e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles FoliakD.CellFormatting
        If FoliakD.Columns(e.ColumnIndex).Name = "nev1" Then
            If Not e.Value Is Nothing Then
                If e.Value.ToString = FenyszuresC.SelectedItem Then
                    e.CellStyle.BackColor = Color.FromArgb(219, 255, 228)

                End If
            End If
        End If

        If FoliakD.Columns(e.ColumnIndex).Name = "nev2" Then
            If Not e.Value Is Nothing Then
                If e.Value.ToString = EnergiavedelemC.SelectedItem Then
                    e.CellStyle.BackColor = Color.FromArgb(219, 255, 228)

                End If
            End If
        End If

        If FoliakD.Columns(e.ColumnIndex).Name = "nev3" Then
            If Not e.Value Is Nothing Then
                If e.Value.ToString = MegjelenesC.SelectedItem Then
                    e.CellStyle.BackColor = Color.FromArgb(219, 255, 228)

                End If
            End If
        End If

        If FoliakD.Columns(e.ColumnIndex).Name = "nev4" Then
            If Not e.Value Is Nothing Then
                If e.Value.ToString = BelatasvedelemC.SelectedItem Then
                    e.CellStyle.BackColor = Color.FromArgb(219, 255, 228)

                End If
            End If
        End If

        If FoliakD.Columns(e.ColumnIndex).Name = "nev5" Then
            If Not e.Value Is Nothing Then
                If e.Value.ToString = BiztonsagC.SelectedItem Then
                    e.CellStyle.BackColor = Color.FromArgb(219, 255, 228)

                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Each criterion change rebuilds foliak_t and the grid from the start, so the scores always
    ''' follow the current selections. Setting SelectedIndex in Load also raises these events.
    ''' </summary>
    Private Sub UvegrendszerC_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles UvegrendszerC.SelectedIndexChanged
        feltolt_foliak()

    End Sub

    Private Sub FenyszuresC_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles FenyszuresC.SelectedIndexChanged
        feltolt_foliak()
    End Sub

    Private Sub MegjelenesC_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles MegjelenesC.SelectedIndexChanged
        feltolt_foliak()
    End Sub

    Private Sub BelatasvedelemC_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles BelatasvedelemC.SelectedIndexChanged
        feltolt_foliak()
    End Sub

    Private Sub EnergiavedelemC_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles EnergiavedelemC.SelectedIndexChanged
        feltolt_foliak()
    End Sub

    Private Sub BiztonsagC_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles BiztonsagC.SelectedIndexChanged
        feltolt_foliak()
    End Sub

    ''' <summary>
    ''' foliaszam grows only when tetelADD actually inserts a film, so at most six films can be
    ''' selected. UvegrendszerC is disabled here and enabled again only when TorlesG brings the
    ''' count back to 0.
    ''' </summary>
    Private Sub HozzaadG_Click(sender As System.Object, e As System.EventArgs) Handles HozzaadG.Click
        If foliaszam < 6 Then
            UvegrendszerC.Enabled = False
            tetelADD()
        Else
            MsgBox("Nem adható hozzá több fólia!")
        End If
    End Sub

    Private Sub TorlesG_Click(sender As System.Object, e As System.EventArgs) Handles TorlesG.Click
        If foliaszam > 0 Then
            Try
                ' Cells(0) of the selected grid is foliak_kivalasztott.id, not the film id, so
                ' only this one selection row is removed. If no row is current, the exception is
                ' caught and shown below.
                sqlu = "delete from foliak_kivalasztott where id = '" & KivalasztottfoliakD.CurrentRow.Cells(0).Value.ToString & "';"
                MysqlUtasit(sqlu)

                foliaszam = foliaszam - 1
                If foliaszam = 0 Then
                    UvegrendszerC.Enabled = True
                End If

                feltolt_kivalasztottfoliak()

            Catch ex As Exception
                MsgBox("HIBA: Hiba az adatbáziskezelőben. " & ex.Message)
            End Try
        End If

    End Sub

    Private Sub UgyfelmentesG_Click(sender As System.Object, e As System.EventArgs) Handles UgyfelmentesG.Click
        ' Index 0 is the blank entry and -1 means nothing is selected. Either case inserts a new
        ' customer, and any other index updates the customer whose id sits at that position.
        If UgyfelidC.SelectedIndex <= 0 Then
            sqlu = "insert into ugyfelek(nev, cim, adoszam, cegjegyzek, kapcsolat, email, telefon, fax) values('" & MySqlHelper.EscapeString(UgyfelC.Text) & "', '" & MySqlHelper.EscapeString(CimT.Text) & "', '" & MySqlHelper.EscapeString(AdoszamT.Text) & "', '" & MySqlHelper.EscapeString(CegjegyzekT.Text) & "', '" & MySqlHelper.EscapeString(KapcsolatT.Text) & "', '" & MySqlHelper.EscapeString(EmailT.Text) & "', '" & MySqlHelper.EscapeString(TelefonT.Text) & "', '" & MySqlHelper.EscapeString(FaxT.Text) & "');"
            MysqlUtasit(sqlu)

            ' Both lists are rebuilt with the blank entry first and from the same ordered query,
            ' so position i still pairs a name with its id.
            UgyfelidC.Items.Clear()
            UgyfelC.Items.Clear()
            UgyfelidC.Items.Add("")
            UgyfelC.Items.Add("")

            ComboboxToltC("select * from ugyfelek order by id;", UgyfelC, "nev")
            ComboboxToltC("select * from ugyfelek order by id;", UgyfelidC, "id")


            ' The last entry is the customer with the highest id. Selecting it runs
            ' UgyfelC_SelectedIndexChanged, which moves UgyfelidC to the same position and reloads
            ' the text fields.
            UgyfelC.SelectedIndex = UgyfelC.Items.Count - 1
        Else
            sqlu = "update ugyfelek set nev = '" & MySqlHelper.EscapeString(UgyfelC.Text) & "', cim = '" & MySqlHelper.EscapeString(CimT.Text) & "', adoszam = '" & MySqlHelper.EscapeString(AdoszamT.Text) & "', cegjegyzek = '" & MySqlHelper.EscapeString(CegjegyzekT.Text) & "', kapcsolat = '" & MySqlHelper.EscapeString(KapcsolatT.Text) & "', email = '" & MySqlHelper.EscapeString(EmailT.Text) & "', telefon = '" & MySqlHelper.EscapeString(TelefonT.Text) & "', fax = '" & MySqlHelper.EscapeString(FaxT.Text) & "' where id = '" & UgyfelidC.SelectedItem.ToString & "';"
            MysqlUtasit(sqlu)
            ' Only the name at this position is replaced, so the list shows the new name without a
            ' reload and the pairing with UgyfelidC is kept.
            UgyfelC.Items(UgyfelidC.SelectedIndex) = UgyfelC.Text
        End If
    End Sub

    Private Sub UgyfelC_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles UgyfelC.SelectedIndexChanged
        ' UgyfelidC is kept at the same position, so its SelectedItem is this customer's id, which
        ' the query and the other handlers read.
        UgyfelidC.SelectedIndex = UgyfelC.SelectedIndex

        ' Index 0 is the blank entry, so instead of a lookup the fields are cleared.
        If Not UgyfelC.SelectedIndex = 0 Then

            Dim readerugyfel As MySqlDataReader
            Dim command As MySqlCommand
            Try
                LocalhostMysql.Close()
                LocalhostMysql.Open()
                command = New MySqlCommand
                With command
                    .Connection = LocalhostMysql
                    .CommandText = "Select * from ugyfelek where id = '" & UgyfelidC.SelectedItem.ToString & "';"
                    readerugyfel = .ExecuteReader
                End With

                Do While readerugyfel.Read
                    CimT.Text = readerugyfel.Item("cim").ToString
                    AdoszamT.Text = readerugyfel.Item("adoszam").ToString
                    CegjegyzekT.Text = readerugyfel.Item("cegjegyzek").ToString
                    KapcsolatT.Text = readerugyfel.Item("kapcsolat").ToString
                    EmailT.Text = readerugyfel.Item("email").ToString
                    TelefonT.Text = readerugyfel.Item("telefon").ToString
                    FaxT.Text = readerugyfel.Item("fax").ToString
                Loop
                LocalhostMysql.Close()

            Catch ex As Exception
                MsgBox("U1 HIBA: Hiba az adatbáziskezelőben. " & ex.Message)
            Finally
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

    Private Sub UgyfeltorlesG_Click(sender As System.Object, e As System.EventArgs) Handles UgyfeltorlesG.Click
        Try

            ' The customer is deleted by the id at UgyfelidC's current position. Both lists are
            ' then rebuilt in pairs and set back to the blank entry.
            sqlu = "delete from ugyfelek where id = '" & UgyfelidC.SelectedItem.ToString & "';"
            MysqlUtasit(sqlu)

            UgyfelidC.Items.Clear()
            UgyfelC.Items.Clear()
            UgyfelidC.Items.Add("")
            UgyfelC.Items.Add("")

            ComboboxToltC("select * from ugyfelek order by id;", UgyfelC, "nev")
            ComboboxToltC("select * from ugyfelek order by id;", UgyfelidC, "id")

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

    Private Sub HozzaadEnergiaG_Click(sender As System.Object, e As System.EventArgs) Handles HozzaadEnergiaG.Click

        Dim energiamennyiseg, energiamennyiseg_k, besugarzottV As Integer
        Dim command_1, command_2, command_3 As MySqlCommand
        Dim readerenergiamennyiseg_t, readerenergiamennyiseg_tk, readerbesugarzottfelulet As MySqlDataReader

        ' IsNumeric guards the multiplications below, which convert FeluletT.Text to a number.
        If IsNumeric(FeluletT.Text) Then

            Try
                LocalhostMysql.Close()
                LocalhostMysql.Open()
                command_1 = New MySqlCommand
                With command_1
                    .Connection = LocalhostMysql
                    ' Indexes 0 and 1 read the rows with that idotartam. Index 2 ("Éves vegyes")
                    ' falls back to the idotartam 0 rows here, and its own idotartam 2 rows are
                    ' read for the winter value below.
                    If IdotartamC.SelectedIndex = 0 Or IdotartamC.SelectedIndex = 1 Then
                        .CommandText = "Select * from besugarzott_energiamennyisegek where idotartam = '" & IdotartamC.SelectedIndex.ToString & "' and fok = '" & DolesszogC.SelectedItem.ToString & "';"
                    Else
                        .CommandText = "Select * from besugarzott_energiamennyisegek where idotartam = 0 and fok = '" & DolesszogC.SelectedItem.ToString & "';"

                    End If
                    readerenergiamennyiseg_t = .ExecuteReader
                End With

                Do While readerenergiamennyiseg_t.Read
                    ' The value is taken from the column named after the chosen orientation, for
                    ' example "SE". If no row matches, energiamennyiseg stays 0.
                    energiamennyiseg = readerenergiamennyiseg_t.Item(TajolasC.SelectedItem).ToString
                Loop
                LocalhostMysql.Close()

            Catch ex As Exception
                MsgBox("BF1 HIBA: Hiba az adatbáziskezelőben. " & ex.Message)
                Exit Sub
            Finally
                LocalhostMysql.Close()
            End Try

            Try
                LocalhostMysql.Close()
                LocalhostMysql.Open()
                command_3 = New MySqlCommand
                With command_3
                    .Connection = LocalhostMysql
                    ' This is always the idotartam 2 row, whatever the period box shows, and its
                    ' value goes to the winter table.
                    .CommandText = "Select * from besugarzott_energiamennyisegek where idotartam = 2 and fok = '" & DolesszogC.SelectedItem.ToString & "';"
                    readerenergiamennyiseg_tk = .ExecuteReader
                End With

                Do While readerenergiamennyiseg_tk.Read
                    energiamennyiseg_k = readerenergiamennyiseg_tk.Item(TajolasC.SelectedItem).ToString
                Loop
                LocalhostMysql.Close()

            Catch ex As Exception
                MsgBox("BF1 HIBA: Hiba az adatbáziskezelőben. " & ex.Message)
                Exit Sub
            Finally
                LocalhostMysql.Close()
            End Try

            besugarzottV = 0
            Dim besugarzott As Double

            Try
                besugarzottV = 0
                LocalhostMysql.Close()
                LocalhostMysql.Open()
                command_2 = New MySqlCommand
                With command_2
                    .Connection = LocalhostMysql
                    .CommandText = "Select * from besugarzott_feluletek;"
                    readerbesugarzottfelulet = .ExecuteReader
                End With

                Do While readerbesugarzottfelulet.Read
                    ' One existing surface with the same orientation and tilt is enough to block
                    ' the insert. Unlike the two reads above, a failure here does not leave the
                    ' method, so besugarzottV stays 0 and the insert goes ahead.
                    If readerbesugarzottfelulet.Item("tajolas") = TajolasC.SelectedItem.ToString And readerbesugarzottfelulet.Item("dolesszog") = DolesszogC.SelectedItem.ToString Then
                        besugarzottV = 1
                    End If
                Loop
                LocalhostMysql.Close()

            Catch ex As Exception
                MsgBox("A1 HIBA: Hiba az adatbáziskezelőben. " & ex.Message)
            Finally
                LocalhostMysql.Close()
            End Try

            If besugarzottV = 0 Then
                Dim energia As Integer
                Dim felulet As String
                ' energia is an Integer, so the product is rounded. A value of 120 and an area of
                ' 2.5 give 300.
                energia = energiamennyiseg * FeluletT.Text
                ' The stored area has a decimal comma turned into a point, so "2,5" is saved as
                ' "2.5".
                felulet = FeluletT.Text.Replace(",", ".")
                sqlu = "Insert into besugarzott_feluletek(tajolas, dolesszog, felulet, energia) values(@p0, @p1, @p2, @p3);"
                parameteresUtasit(sqlu, TajolasC.SelectedItem.ToString, DolesszogC.SelectedItem.ToString, felulet, energia.ToString)

                ' besugarzott is a Double, so unlike the summer energy the winter product keeps
                ' its fraction.
                besugarzott = energiamennyiseg_k * FeluletT.Text
                besugarzottotel.Text = CDbl(besugarzottotel.Text) + besugarzott
                sqlu = "Insert into besugarzott_feluletek_teli(tajolas, dolesszog, felulet, energia) values(@p0, @p1, @p2, @p3);"
                parameteresUtasit(sqlu, TajolasC.SelectedItem.ToString, DolesszogC.SelectedItem.ToString, felulet, besugarzott.ToString)

                ' feltolt_energia reloads the grid and recomputes both totals from the tables, so
                ' the winter label set above is overwritten with the summed value.
                feltolt_energia()
            Else

                MsgBox("Az adott irányban már szerepel adat!", MsgBoxStyle.Information, "Üzenet")
            End If

        Else
            MsgBox("Felület nem lehet üres!", MsgBoxStyle.Information, "Hiba")
            FeluletT.Focus()
        End If
    End Sub

    Private Sub parameteresUtasit(ByVal sql As String, ByVal ParamArray ertekek() As Object)
        Try
            LocalhostMysql.Close()
            LocalhostMysql.Open()
            Using command As New MySqlCommand(sql, LocalhostMysql)
                For i As Integer = 0 To ertekek.Length - 1
                    command.Parameters.AddWithValue("@p" & i.ToString, ertekek(i))
                Next
                command.ExecuteNonQuery()
            End Using
        Catch ex As Exception
            MsgBox("Hiba az adatbáziskezelőben. " & ex.Message)
        Finally
            LocalhostMysql.Close()
        End Try
    End Sub

End Class
