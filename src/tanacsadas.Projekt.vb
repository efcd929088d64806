' Loads, deletes and exports saved projects, and limits three energy text boxes to digits. Picking
' an entry in ProjektC copies its index to the parallel id list ProjektidC and reads that
' project's mentes row into the form. It then empties the working tables besugarzott_feluletek,
' besugarzott_feluletek_teli and foliak_kivalasztott and refills them from the matching mentes_
' tables. Index 0 in both combos is a blank entry that clears those tables and fields instead. The
' shared field foliaszam counts the restored or added films, caps additions at six and locks
' UvegrendszerC while films are present.
Partial Public Class tanacsadas
    Inherits System.Windows.Forms.Form

    Private Sub ProjektC_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ProjektC.SelectedIndexChanged
        ' Nothing happens while frissites or feltolt is True, so the selection can change without
        ' touching the database.
        If frissites = False Then
            If feltolt = False Then

                ' ProjektC shows names and ProjektidC holds ids in the same order, so copying the
                ' index picks the id of the chosen project; later queries read the id from
                ' ProjektidC.
                ProjektidC.SelectedIndex = ProjektC.SelectedIndex
                ' Index 0 is the blank entry put at the top of both lists, so any other index is a
                ' saved project to load.
                If ProjektC.SelectedIndex <> 0 Then

                    Dim sql As String
                    Dim Reader As MySql.Data.MySqlClient.MySqlDataReader
                    Dim Command As MySql.Data.MySqlClient.MySqlCommand
                    ' These locals start at 0 and are applied to the combos after the Try block,
                    ' so a missing row or a read error leaves those combos on index 0.
                    Dim uvegrend As Integer
                    Dim belat As Integer
                    Dim fenyszur As Integer
                    Dim energved As Integer
                    Dim megjel As Integer
                    Dim bizt As Integer
                    Dim ugyfel As Integer
                    Try
                        ' Closing first lets Open succeed whatever state the shared connection was
                        ' left in by an earlier call.
                        osztalyok.LocalhostMysql.Close()
                        osztalyok.LocalhostMysql.Open()
                        Command = New MySql.Data.MySqlClient.MySqlCommand
                        With Command
                            .Connection = osztalyok.LocalhostMysql
                            .CommandText = "Select * from mentes where id = @id limit 1;"
                            .Parameters.AddWithValue("@id", ProjektidC.SelectedItem.ToString)

                            Reader = .ExecuteReader
                        End With
                        ' The query has limit 1, so this loop body runs once when the row exists
                        ' and not at all when it does not, leaving every field as it was.
                        While Reader.Read
                            ' The column text is converted to Integer on assignment; a value that
                            ' is not a number throws, is caught below and shows the B1 message.
                            uvegrend = Reader("uvegrendszer").ToString
                            belat = Reader("belatasvedelem").ToString
                            fenyszur = Reader("fenyszures").ToString
                            energved = Reader("energiavedelem").ToString
                            megjel = Reader("megjelenes").ToString
                            bizt = Reader("biztonsag").ToString
                            ugyfel = Reader("ugyfel").ToString
                            EpuletT.Text = Reader("epulet").ToString
                            EpuletCimT.Text = Reader("cim").ToString
                            LeirasT.Text = Reader("leiras").ToString
                            ProjektceljaT.Text = Reader("projektcelja").ToString
                            MegjegyzesT.Text = Reader("megjegyzes").ToString
                            IdotartamC.SelectedIndex = Reader("idotartam").ToString
                            HutoenergiaT.Text = Reader("hutoteljesitmeny").ToString
                            FelvettenergiaT.Text = Reader("felvettenergia").ToString
                            AramaraT.Text = Reader("aramara").ToString

                        End While
                    Catch ex As Exception
                        MsgBox("B1 HIBA: Hiba az adatbáziskezelőben. " & ex.Message)
                    Finally
                        osztalyok.LocalhostMysql.Close()
                    End Try
                    ' Run after Finally, so these assignments happen even when the read failed,
                    ' using whatever values were read before the error.
                    UvegrendszerC.SelectedIndex = uvegrend
                    BelatasvedelemC.SelectedIndex = belat
                    FenyszuresC.SelectedIndex = fenyszur
                    EnergiavedelemC.SelectedIndex = energved
                    MegjelenesC.SelectedIndex = megjel
                    BiztonsagC.SelectedIndex = bizt
                    ' UgyfelidC holds client ids parallel to UgyfelC; IndexOf gives -1 when the
                    ' saved id is not listed, and Math.Max turns that into 0, the blank entry.
                    UgyfelC.SelectedIndex = Math.Max(0, UgyfelidC.Items.IndexOf(ugyfel))

                    ' The working tables are emptied first, so the refill below does not add rows
                    ' to those of the previously loaded project.
                    sql = "delete from besugarzott_feluletek;"
                    osztalyok.MysqlUtasit(sql)
                    sql = "delete from besugarzott_feluletek_teli;"
                    osztalyok.MysqlUtasit(sql)
                    sql = "delete from foliak_kivalasztott;"
                    osztalyok.MysqlUtasit(sql)

                    '========Fóliák visszatöltése

                    Dim sorszam As Integer
                    ' Arrays are used from index 1; index 0 stays unused. ReDim Preserve grows
                    ' them by one per row, so three saved films give arrays of length 4 filled at
                    ' 1 to 3.
                    Dim kivalasztott() As Integer
                    Dim kivalasztott_foliaid() As Integer

                    sorszam = 0
                    Try
                        osztalyok.LocalhostMysql.Close()
                        osztalyok.LocalhostMysql.Open()
                        Command = New MySql.Data.MySqlClient.MySqlCommand
                        With Command
                            .Connection = osztalyok.LocalhostMysql
                            .CommandText = "Select * from mentes_kivalasztott_foliak where mentes_id = @id order by id;"
                            .Parameters.AddWithValue("@id", ProjektidC.SelectedItem.ToString)

                            Reader = .ExecuteReader
                        End With

                        While Reader.Read
                            sorszam = sorszam + 1
                            ReDim Preserve kivalasztott(sorszam)
                            ReDim Preserve kivalasztott_foliaid(sorszam)
                            kivalasztott(sorszam) = Reader("id")
                            kivalasztott_foliaid(sorszam) = Reader("foliaid")
                        End While
                        osztalyok.LocalhostMysql.Close()
                    Catch ex As Exception
                        MsgBox("2HIBA: Hiba az adatbáziskezelőben. " & ex.Message)
                    Finally
                        osztalyok.LocalhostMysql.Close()
                    End Try

                    ' foliaszam carries the restored film count to FoliakD_CellDoubleClick, which
                    ' allows additions only while it is below 6.
                    foliaszam = sorszam
                    ' While any films are restored, UvegrendszerC is locked, the same as after
                    ' adding a film by double-click.
                    If foliaszam > 0 Then
                        UvegrendszerC.Enabled = False
                    Else
                        UvegrendszerC.Enabled = True
                        foliaszam = 0
                    End If

                    ' With no saved rows sorszam is 0 and this loop does not run, so the
                    ' unallocated arrays are never read.
                    For sor As Integer = 1 To sorszam
                        ' foliaid was read into an Integer array, so the value placed inside the
                        ' quotes holds only digits.
                        sql = "insert into foliak_kivalasztott(foliaid) values('" & kivalasztott_foliaid(sor).ToString & "');"
                        osztalyok.MysqlUtasit(sql)
                        ' The selected-film display is refreshed after each insert, not once after
                        ' the loop.
                        feltolt_kivalasztottfoliak()
                    Next

                    '=============Opcionális terület betöltése
                    sorszam = 0
                    Dim tajolas() As String
                    Dim dolesszog() As Integer
                    Dim felulet() As Double
                    Dim energia() As Integer

                    Try
                        osztalyok.LocalhostMysql.Close()
                        osztalyok.LocalhostMysql.Open()
                        Command = New MySql.Data.MySqlClient.MySqlCommand
                        With Command
                            .Connection = osztalyok.LocalhostMysql
                            .CommandText = "Select * from mentes_besugarzott_feluletek where mentes_id = @id order by id;"
                            .Parameters.AddWithValue("@id", ProjektidC.SelectedItem.ToString)

                            Reader = .ExecuteReader
                        End With

                        While Reader.Read
                            sorszam = sorszam + 1
                            ReDim Preserve tajolas(sorszam)
                            ReDim Preserve dolesszog(sorszam)
                            ReDim Preserve felulet(sorszam)
                            ReDim Preserve energia(sorszam)
                            tajolas(sorszam) = Reader("tajolas")
                            dolesszog(sorszam) = Reader("dolesszog")
                            felulet(sorszam) = Reader("felulet")
                            energia(sorszam) = Reader("energia")
                        End While
                        osztalyok.LocalhostMysql.Close()
                    Catch ex As Exception
                        MsgBox("4HIBA: Hiba az adatbáziskezelőben. " & ex.Message)
                    Finally
                        osztalyok.LocalhostMysql.Close()
                    End Try


                    ' The summer surfaces read above are copied into besugarzott_feluletek, and
                    ' feltolt_energia runs after each row.
                    For sor As Integer = 1 To sorszam
                        ' Only tajolas is text and needs escaping; the other three values are
                        ' numbers and cannot carry quotes.
                        sql = "insert into besugarzott_feluletek(tajolas,dolesszog,felulet,energia) values('" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(tajolas(sor).ToString) & "', '" & dolesszog(sor).ToString & "', '" & felulet(sor).ToString & "', '" & energia(sor).ToString & "');"
                        osztalyok.MysqlUtasit(sql)
                        feltolt_energia()
                    Next

                    ' The counter is reset so the winter rows are stored again from index 1 into
                    ' the same arrays.
                    sorszam = 0
                    Try
                        osztalyok.LocalhostMysql.Close()
                        osztalyok.LocalhostMysql.Open()
                        Command = New MySql.Data.MySqlClient.MySqlCommand
                        With Command
                            .Connection = osztalyok.LocalhostMysql
                            .CommandText = "Select * from mentes_besugarzott_feluletek_teli where mentes_id = @id order by id;"
                            .Parameters.AddWithValue("@id", ProjektidC.SelectedItem.ToString)

                            Reader = .ExecuteReader
                        End With

                        While Reader.Read
                            sorszam = sorszam + 1
                            ' The summer arrays are reused; ReDim Preserve overwrites entries from
                            ' index 1 up. Older entries beyond the winter count are ignored,
                            ' because the loop below stops at sorszam.
                            ReDim Preserve tajolas(sorszam)
                            ReDim Preserve dolesszog(sorszam)
                            ReDim Preserve felulet(sorszam)
                            ReDim Preserve energia(sorszam)
                            tajolas(sorszam) = Reader("tajolas")
                            dolesszog(sorszam) = Reader("dolesszog")
                            felulet(sorszam) = Reader("felulet")
                            energia(sorszam) = Reader("energia")
                        End While
                        osztalyok.LocalhostMysql.Close()
                    Catch ex As Exception
                        MsgBox("4HIBA: Hiba az adatbáziskezelőben. " & ex.Message)
                    Finally
                        osztalyok.LocalhostMysql.Close()
                    End Try


                    ' Uses the winter count, so only the rows just read from the _teli table are
                    ' inserted into besugarzott_feluletek_teli.
                    For sor As Integer = 1 To sorszam
                        sql = "insert into besugarzott_feluletek_teli(tajolas,dolesszog,felulet,energia) values('" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(tajolas(sor).ToString) & "', '" & dolesszog(sor).ToString & "', '" & felulet(sor).ToString & "', '" & energia(sor).ToString & "');"
                        osztalyok.MysqlUtasit(sql)
                        feltolt_energia()
                    Next

                Else
                    ' Blank entry chosen: the working tables are emptied, the grids are refreshed
                    ' and every project field is returned to blank or index 0, so the form starts
                    ' with no project.
                    Dim sql As String
                    sql = "delete from besugarzott_feluletek;"
                    osztalyok.MysqlUtasit(sql)
                    sql = "delete from besugarzott_feluletek_teli;"
                    osztalyok.MysqlUtasit(sql)
                    feltolt_energia()

                    sql = "delete from foliak_kivalasztott;"
                    osztalyok.MysqlUtasit(sql)
                    feltolt_kivalasztottfoliak()

                    ProjektC.SelectedIndex = 0
                    UvegrendszerC.SelectedIndex = 0
                    BelatasvedelemC.SelectedIndex = 0
                    FenyszuresC.SelectedIndex = 0
                    EnergiavedelemC.SelectedIndex = 0
                    MegjelenesC.SelectedIndex = 0
                    BiztonsagC.SelectedIndex = 0
                    UgyfelC.SelectedIndex = 0
                    EpuletT.Text = ""
                    EpuletCimT.Text = ""
                    LeirasT.Text = ""
                    ProjektceljaT.Text = ""
                    MegjegyzesT.Text = ""
                    IdotartamC.SelectedIndex = 0
                    HutoenergiaT.Text = ""
                    FelvettenergiaT.Text = ""
                    AramaraT.Text = ""
                    ' With no films selected, the glazing choice is unlocked and foliaszam is
                    ' reset, so six films can be added again.
                    UvegrendszerC.Enabled = True
                    foliaszam = 0
                End If
            End If
        End If
    End Sub

    Private Sub ProjekttorleseB_Click(sender As System.Object, e As System.EventArgs) Handles ProjekttorleseB.Click
        ' Nothing is deleted unless the user presses OK.
        If MessageBox.Show("Biztosan törölni akarod a projektet?", "Üzenet", MessageBoxButtons.OKCancel, MessageBoxIcon.None, MessageBoxDefaultButton.Button1) = DialogResult.OK Then
            Try
                ' The child rows in the three mentes_ tables are deleted before the mentes row
                ' itself, all keyed by the id chosen through ProjektidC.
                sqlu = "delete from mentes_besugarzott_feluletek where mentes_id = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(ProjektidC.SelectedItem.ToString) & "';"
                osztalyok.MysqlUtasit(sqlu)
                sqlu = "delete from mentes_besugarzott_feluletek_teli where mentes_id = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(ProjektidC.SelectedItem.ToString) & "';"
                osztalyok.MysqlUtasit(sqlu)
                sqlu = "delete from mentes_kivalasztott_foliak where mentes_id = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(ProjektidC.SelectedItem.ToString) & "';"
                osztalyok.MysqlUtasit(sqlu)
                sqlu = "delete from mentes where id = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(ProjektidC.SelectedItem.ToString) & "';"
                osztalyok.MysqlUtasit(sqlu)

                ' Both lists are rebuilt with a blank entry at index 0, then filled from the same
                ' ordered query, so names and ids keep matching by index.
                ProjektC.Items.Clear()
                ProjektidC.Items.Clear()
                ProjektC.Items.Add("")
                ProjektidC.Items.Add("")

                osztalyok.ComboboxToltC("select * from mentes order by id;", ProjektC, "nev")
                osztalyok.ComboboxToltC("select * from mentes order by id;", ProjektidC, "id")

                ' Setting index 0 here raises ProjektC_SelectedIndexChanged, which runs its
                ' blank-entry branch and empties the surface and selected film tables too,
                ' unless frissites or feltolt is True.
                ProjektC.SelectedIndex = 0
                UvegrendszerC.SelectedIndex = 0
                BelatasvedelemC.SelectedIndex = 0
                FenyszuresC.SelectedIndex = 0
                EnergiavedelemC.SelectedIndex = 0
                MegjelenesC.SelectedIndex = 0
                BiztonsagC.SelectedIndex = 0
                UgyfelidC.SelectedIndex = 0
                EpuletT.Text = ""
                CimT.Text = ""
                LeirasT.Text = ""
                ProjektceljaT.Text = ""
                MegjegyzesT.Text = ""
                IdotartamC.SelectedIndex = 0
                HutoenergiaT.Text = ""
                FelvettenergiaT.Text = ""
                AramaraT.Text = ""


            Catch ex As Exception
                MsgBox("HIBA: Hiba az adatbáziskezelőben. " & ex.Message)
                ' Any database error stops the handler after the message, so the lists and fields
                ' may stay as they were before the failure.
                Exit Sub
            End Try
        End If
    End Sub

    'Csak számot lehet beírni
    Private Sub HutoenergiaT_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles HutoenergiaT.KeyPress

        ' Control characters such as Backspace pass through; every other key must be a digit. A
        ' decimal point or minus sign is refused, so "12.5" cannot be typed.
        If Not Char.IsControl(e.KeyChar) Then
            ' Ha nem control key akkor szamjegy -e
            If Not Char.IsDigit(e.KeyChar) Then
                ' Ha nem szam akkor ne engedje beirni
                e.Handled = True
                ' Setting Handled to True drops the character before the message is shown, and
                ' focus returns to the box.
                MsgBox("Csak szám lehet!", MsgBoxStyle.Information, "Hiba")
                HutoenergiaT.Focus()
            End If
        End If

    End Sub
    'Csak számot lehet beírni
    Private Sub FelvettenergiaT_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles FelvettenergiaT.KeyPress

        ' Same digit-only rule as HutoenergiaT: control keys pass, and any other non-digit is
        ' dropped with a message.
        If Not Char.IsControl(e.KeyChar) Then
            ' Ha nem control key akkor szamjegy -e
            If Not Char.IsDigit(e.KeyChar) Then
                ' Ha nem szam akkor ne engedje beirni
                e.Handled = True
                MsgBox("Csak szám lehet!", MsgBoxStyle.Information, "Hiba")
                FelvettenergiaT.Focus()
            End If
        End If

    End Sub
    'Csak számot lehet beírni
    Private Sub AramaraT_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles AramaraT.KeyPress

        ' Same digit-only rule for AramaraT; pasted text does not go through KeyPress.
        If Not Char.IsControl(e.KeyChar) Then
            ' Ha nem control key akkor szamjegy -e
            If Not Char.IsDigit(e.KeyChar) Then
                ' Ha nem szam akkor ne engedje beirni
                e.Handled = True
                MsgBox("Csak szám lehet!", MsgBoxStyle.Information, "Hiba")
                AramaraT.Focus()
            End If
        End If

    End Sub

    Private Sub ExportalasB_Click(sender As System.Object, e As System.EventArgs) Handles ExportalasB.Click
        ' The page counter is reset on every export, so a value left from an earlier print does
        ' not carry over.
        oldalszam = 4
        ' The document is printed in portrait, one copy, to a printer fixed by name, and pd.Print
        ' starts the job with these settings.
        pd.DefaultPageSettings.Landscape = False
        pd.PrinterSettings.Copies = 1
        pd.PrinterSettings.PrinterName = "CutePDF Writer"
        pd.Print()
    End Sub

    Private Sub FoliakD_CellDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles FoliakD.CellDoubleClick
        ' foliaszam must be 0 through 5 for tetelADD to be called, and the glazing combo is locked
        ' as soon as a film is added.
        If foliaszam < 6 Then
            UvegrendszerC.Enabled = False
            Call tetelADD()
        Else
            ' At six films, further double-clicks only show this message.
            MsgBox("Nem adható hozzá több fólia!")
        End If
    End Sub

    ''' <summary>
    ''' An empty handler, so text changes in FeluletT run no code here.
    ''' </summary>
    Private Sub FeluletT_TextChanged(sender As System.Object, e As System.EventArgs) Handles FeluletT.TextChanged

    End Sub

    ''' <summary>
    ''' An empty handler; the index changes that ProjektC's handler makes on ProjektidC run no code
    ''' here.
    ''' </summary>
    Private Sub ProjektidC_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ProjektidC.SelectedIndexChanged

    End Sub
End Class
