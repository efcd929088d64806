' Saves the consultation project shown on the form to MySQL when the save button is clicked. A
' project whose id list shows the blank entry, or a save into an empty mentes table, becomes a new
' mentes row; otherwise the row whose id is selected in ProjektidC is updated. After the main row
' is written, every row of foliak_kivalasztott, besugarzott_feluletek and
' besugarzott_feluletek_teli is copied into the matching mentes_ table under the project's id, so
' the saved project keeps its own copy of those tables. All steps share the LocalhostMysql
' connection, and the class-level feltolt flag is held True while the save runs, with frissites
' also held True during an update.
Imports MySql.Data.MySqlClient 'Mysql engedélyezés

Partial Public Class tanacsadas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles the save button in four stages: check the name, read the highest mentes id, write
    ''' the main row, then copy the three tables one after another. Each read and copy sits in its
    ''' own Try, and a failure shows a numbered message and leaves the method at once. Writes that
    ''' already ran are not undone here, so an aborted save can leave the main row written but some
    ''' lists not copied.
    ''' </summary>
    Private Sub MentesG_Click(sender As Object, e As EventArgs) Handles MentesG.Click

        ' Only a truly empty text is rejected, so a name made of spaces passes this test and is
        ' saved.
        If Not (ProjektC.Text = String.Empty) Then
            Dim mentesid As Integer
            mentesid = 0

            'Csak az id-ra van szükség, ezért nincs szükség teljes beolvasásra
            feltolt = True
            Try
                ' Close comes before Open because opening a connection that is already open
                ' throws. The copy loops further down leave LocalhostMysql open when they end, so
                ' every block starts by closing it.
                LocalhostMysql.Close()
                LocalhostMysql.Open()
                Dim mysqlpara As New MySqlCommand
                With mysqlpara
                    .Connection = LocalhostMysql
                    ' This only finds out whether the mentes table has any rows. mentesid stays 0
                    ' when the table is empty, and 0 forces the insert branch below.
                    .CommandText = "Select * from mentes order by id desc limit 1;"
                    Dim mysqlserv As MySqlDataReader
                    mysqlserv = .ExecuteReader

                    ' With desc and limit 1 the loop runs at most once, so mentesid ends as the
                    ' highest id. For example, rows with ids 3, 7 and 9 give 9.
                    While mysqlserv.Read
                        mentesid = mysqlserv.Item("id")
                    End While

                    LocalhostMysql.Close()
                End With

            Catch ex As Exception
                MsgBox("M1 HIBA: Hiba az adatbáziskezelőben. " & ex.Message)
                ' feltolt is cleared before leaving, so the flag set at the start does not stay
                ' True after an aborted save. Every later Catch does the same.
                feltolt = False
                Exit Sub
            Finally
                ' Finally also runs when the Catch leaves with Exit Sub, so the connection is
                ' closed on both paths.
                LocalhostMysql.Close()
            End Try


            'Adatok beküldése mysql-be
            If ProjektidC.SelectedIndex() = 0 Or mentesid = 0 Then
                ' Combobox choices are stored as their SelectedIndex, so an unselected box saves
                ' -1; the customer is stored as its id. Free-text fields are escaped. The column
                ' list and the value list must stay in the same order.
                sqlu = "insert into mentes(nev, uvegrendszer, belatasvedelem, fenyszures, energiavedelem, megjelenes, biztonsag, ugyfel, epulet, cim, leiras, projektcelja, megjegyzes, idotartam, hutoteljesitmeny, felvettenergia, aramara) values('" & MySqlHelper.EscapeString(ProjektC.Text) & "', '" & UvegrendszerC.SelectedIndex.ToString() & "', '" & BelatasvedelemC.SelectedIndex.ToString() & "', '" & FenyszuresC.SelectedIndex.ToString & "', '" & EnergiavedelemC.SelectedIndex.ToString & "', '" & MegjelenesC.SelectedIndex.ToString() & "', '" & BiztonsagC.SelectedIndex.ToString() & "', '" & Val(UgyfelidC.SelectedItem).ToString() & "', '" & MySqlHelper.EscapeString(EpuletT.Text) & "', '" & MySqlHelper.EscapeString(EpuletCimT.Text) & "', '" & MySqlHelper.EscapeString(LeirasT.Text) & "', '" & MySqlHelper.EscapeString(ProjektceljaT.Text) & "', '" & MySqlHelper.EscapeString(MegjegyzesT.Text) & "', '" & IdotartamC.SelectedIndex.ToString() & "', '" & MySqlHelper.EscapeString(HutoenergiaT.Text) & "', '" & MySqlHelper.EscapeString(FelvettenergiaT.Text) & "', '" & MySqlHelper.EscapeString(AramaraT.Text) & "');"
                ' The insert branch is taken when the id list shows its blank first entry or when
                ' mentes read as empty above. The new row is written before the lists are
                ' refilled, so the refill below already holds it.
                MysqlUtasit(sqlu)

                ' Both lists are emptied and then refilled in the same way. This keeps an item's
                ' index in ProjektC equal to the index of its id in ProjektidC.
                ProjektidC.Items.Clear()
                ProjektC.Items.Clear()
                ' The blank entry at index 0 stands for a project that is not yet saved. Having it
                ' selected in ProjektidC is what sends a save down the insert branch.
                ProjektidC.Items.Add("")
                ProjektC.Items.Add("")
                ' Both calls pass the same query ordered by id and differ only in the column
                ' taken. The names and ids therefore come out in the same row order, one column
                ' each.
                ComboboxToltC("select * from mentes order by id;", ProjektC, "nev")
                ComboboxToltC("select * from mentes order by id;", ProjektidC, "id")

                ' With three earlier projects, the list holds the blank entry plus four rows, so
                ' Count is 5 and index 4 is chosen. That is the last row in id order, which is the
                ' new project when ids grow with each insert.
                ProjektC.SelectedIndex = ProjektC.Items.Count() - 1
                ' The id list follows the name list's index, so the new project's id is selected.
                ' A second click therefore takes the update branch instead of inserting again.
                ProjektidC.SelectedIndex = ProjektC.SelectedIndex

                ' The id is read again after the insert so the copied rows below are tied to the
                ' new project. It stays 0 if the read returns no row.
                Dim ujmentesid As Integer

                'Csak az id-ra van szükség, ezért nincs szükség teljes beolvasásra
                Try
                    LocalhostMysql.Close()
                    LocalhostMysql.Open()
                    Dim mysqlpara As New MySqlCommand
                    With mysqlpara
                        .Connection = LocalhostMysql
                        .CommandText = "Select * from mentes order by id desc limit 1;"
                        Dim mysqlserv As MySqlDataReader
                        mysqlserv = .ExecuteReader

                        While mysqlserv.Read
                            ujmentesid = mysqlserv.Item("id")
                        End While

                        LocalhostMysql.Close()
                    End With

                Catch ex As Exception
                    MsgBox("M2 HIBA: Hiba az adatbáziskezelőben. " & ex.Message)
                    feltolt = False
                    Exit Sub
                Finally
                    LocalhostMysql.Close()
                End Try

                ' Both counters work from 1, and index 0 of every array below is never filled or
                ' read.
                Dim i As Integer 'i ciklus növelésre
                Dim j As Integer = 0 'j ciklus futása, ez mutatja az összes elemet
                Dim foliak_kivalasztott_id() As Integer 'Primary Key
                Dim foliak_kivalasztott_foliaid() As Integer 'Foliaid

                'Lekérdezett adatok kiírása tömbbe
                Try
                    LocalhostMysql.Close()
                    LocalhostMysql.Open()
                    Dim mysqlpara As New MySqlCommand
                    With mysqlpara
                        .Connection = LocalhostMysql
                        ' The whole table is read, not a filtered part, so the project's saved
                        ' list becomes a copy of everything foliak_kivalasztott holds now.
                        .CommandText = "Select * from foliak_kivalasztott order by id;"
                        Dim mysqlserv As MySqlDataReader
                        mysqlserv = .ExecuteReader

                        ' Each row grows both arrays by one and keeps them parallel. For example,
                        ' two rows give j = 2 and arrays bounded 0..2, with elements 1 and 2
                        ' filled. An empty table leaves j at 0 and the arrays unallocated, and the
                        ' copy loop then runs zero times, so they are never touched.
                        While mysqlserv.Read
                            j = j + 1
                            ReDim Preserve foliak_kivalasztott_id(j)
                            ReDim Preserve foliak_kivalasztott_foliaid(j)
                            foliak_kivalasztott_id(j) = mysqlserv.Item("id")
                            foliak_kivalasztott_foliaid(j) = mysqlserv.Item("foliaid")
                        End While

                        LocalhostMysql.Close()
                    End With

                Catch ex As Exception
                    MsgBox("M3 HIBA: Hiba az adatbáziskezelőben. " & ex.Message)
                    feltolt = False
                    Exit Sub
                Finally
                    LocalhostMysql.Close()
                End Try

                ' Each row is copied with its own id kept as the id column and with mentes_id set
                ' to the newly read project id.
                For i = 1 To j
                    Try
                        sqlu = "insert into mentes_kivalasztott_foliak(id, mentes_id, foliaid) values('" & foliak_kivalasztott_id(i).ToString() & "', '" & ujmentesid.ToString() & "', '" & foliak_kivalasztott_foliaid(i).ToString() & "');"
                        MysqlUtasit(sqlu)
                    Catch ex As Exception
                        ' A failed insert stops the method: the rows copied so far stay, and the
                        ' remaining rows and tables are not copied.
                        MsgBox("M4 HIBA: Hiba az adatbáziskezelőben. " & ex.Message)
                        feltolt = False
                        Exit Sub
                        Exit Sub
                    End Try
                    ' Reopening after every insert leaves the connection open when the loop ends,
                    ' which is why the next read block closes it first.
                    LocalhostMysql.Close()
                    LocalhostMysql.Open()
                Next

                ' j is reset so the row count for the next table starts from zero instead of
                ' adding to the previous count.
                j = 0
                Dim besugarzott_feluletek_id() As Integer 'Primary Key
                Dim besugarzott_feluletek_tajolas() As String 'Tajolás
                Dim besugarzott_feluletek_dolesszog() As Integer 'Dőlésszög
                Dim besugarzott_feluletek_felulet() As Double 'Felület
                Dim besugarzott_feluletek_energia() As Integer 'Energia

                'Lekérdezett adatok kiírása tömbbe
                Try
                    LocalhostMysql.Close()
                    LocalhostMysql.Open()
                    Dim mysqlpara As New MySqlCommand
                    With mysqlpara
                        .Connection = LocalhostMysql
                        .CommandText = "Select * from besugarzott_feluletek order by id;"
                        Dim mysqlserv As MySqlDataReader
                        mysqlserv = .ExecuteReader

                        ' The reader's Object values are assigned to typed arrays by implicit
                        ' conversion. A NULL or non-numeric value in a numeric column therefore
                        ' raises an error, which the Catch below reports.
                        While mysqlserv.Read
                            j = j + 1
                            ReDim Preserve besugarzott_feluletek_id(j)
                            ReDim Preserve besugarzott_feluletek_tajolas(j)
                            ReDim Preserve besugarzott_feluletek_dolesszog(j)
                            ReDim Preserve besugarzott_feluletek_felulet(j)
                            ReDim Preserve besugarzott_feluletek_energia(j)
                            besugarzott_feluletek_id(j) = mysqlserv.Item("id")
                            besugarzott_feluletek_tajolas(j) = mysqlserv.Item("tajolas")
                            besugarzott_feluletek_dolesszog(j) = mysqlserv.Item("dolesszog")
                            besugarzott_feluletek_felulet(j) = mysqlserv.Item("felulet")
                            besugarzott_feluletek_energia(j) = mysqlserv.Item("energia")
                        End While

                        LocalhostMysql.Close()
                    End With

                Catch ex As Exception
                    MsgBox("M5 HIBA: Hiba az adatbáziskezelőben. " & ex.Message)
                    feltolt = False
                    Exit Sub
                Finally
                    LocalhostMysql.Close()
                End Try

                ' tajolas is a string column, so it is escaped. The other values are numbers and
                ' go in through ToString.
                For i = 1 To j
                    Try
                        sqlu = "insert into mentes_besugarzott_feluletek(id,mentes_id,tajolas,dolesszog,felulet,energia) values('" & besugarzott_feluletek_id(i).ToString() & "', '" & ujmentesid.ToString() & "', '" & MySqlHelper.EscapeString(besugarzott_feluletek_tajolas(i).ToString()) & "', '" & besugarzott_feluletek_dolesszog(i).ToString() & "', '" & besugarzott_feluletek_felulet(i).ToString() & "', '" & besugarzott_feluletek_energia(i).ToString() & "');"
                        MysqlUtasit(sqlu)
                    Catch ex As Exception
                        MsgBox("M6 HIBA: Hiba az adatbáziskezelőben. " & ex.Message)
                        feltolt = False
                        Exit Sub
                    End Try
                    LocalhostMysql.Close()
                    LocalhostMysql.Open()
                Next

                ' The same arrays are reused here. With j back at 0, ReDim Preserve resizes them
                ' to this table's row count, and elements 1..j are overwritten before the loop
                ' below reads them.
                j = 0
                'Lekérdezett adatok kiírása tömbbe
                Try
                    LocalhostMysql.Close()
                    LocalhostMysql.Open()
                    Dim mysqlpara As New MySqlCommand
                    With mysqlpara
                        .Connection = LocalhostMysql
                        .CommandText = "Select * from besugarzott_feluletek_teli order by id;"
                        Dim mysqlserv As MySqlDataReader
                        mysqlserv = .ExecuteReader

                        While mysqlserv.Read
                            j = j + 1
                            ReDim Preserve besugarzott_feluletek_id(j)
                            ReDim Preserve besugarzott_feluletek_tajolas(j)
                            ReDim Preserve besugarzott_feluletek_dolesszog(j)
                            ReDim Preserve besugarzott_feluletek_felulet(j)
                            ReDim Preserve besugarzott_feluletek_energia(j)
                            besugarzott_feluletek_id(j) = mysqlserv.Item("id")
                            besugarzott_feluletek_tajolas(j) = mysqlserv.Item("tajolas")
                            besugarzott_feluletek_dolesszog(j) = mysqlserv.Item("dolesszog")
                            besugarzott_feluletek_felulet(j) = mysqlserv.Item("felulet")
                            besugarzott_feluletek_energia(j) = mysqlserv.Item("energia")
                        End While

                        LocalhostMysql.Close()
                    End With

                Catch ex As Exception
                    MsgBox("M5 HIBA: Hiba az adatbáziskezelőben. " & ex.Message)
                    feltolt = False
                    Exit Sub
                Finally
                    LocalhostMysql.Close()
                End Try

                ' Rows go into mentes_besugarzott_feluletek_teli in the same way the loop above
                ' fills mentes_besugarzott_feluletek, again under the new project's id.
                For i = 1 To j
                    Try
                        sqlu = "insert into mentes_besugarzott_feluletek_teli(id,mentes_id,tajolas,dolesszog,felulet,energia) values('" & besugarzott_feluletek_id(i).ToString() & "', '" & ujmentesid.ToString() & "', '" & MySqlHelper.EscapeString(besugarzott_feluletek_tajolas(i).ToString()) & "', '" & besugarzott_feluletek_dolesszog(i).ToString() & "', '" & besugarzott_feluletek_felulet(i).ToString() & "', '" & besugarzott_feluletek_energia(i).ToString() & "');"
                        MysqlUtasit(sqlu)
                    Catch ex As Exception
                        MsgBox("M6 HIBA: Hiba az adatbáziskezelőben. " & ex.Message)
                        feltolt = False
                        Exit Sub
                    End Try
                    LocalhostMysql.Close()
                    LocalhostMysql.Open()
                Next

            Else 'Update-es folyamat (Tehát van ID szám a cím mellett, azaz a projekt létezik)
                ' The flag is cleared again at the end of this branch or at an early Exit Sub.
                frissites = True

                ' The row to update is chosen by the id selected in ProjektidC, not by the name.
                ' Changing the text in ProjektC therefore renames the same row instead of creating
                ' another.
                sqlu = "update mentes set nev = '" & MySqlHelper.EscapeString(ProjektC.Text) & "', uvegrendszer='" & UvegrendszerC.SelectedIndex.ToString() & "', belatasvedelem='" & BelatasvedelemC.SelectedIndex.ToString() & "', fenyszures= '" & FenyszuresC.SelectedIndex.ToString() & "', energiavedelem='" & EnergiavedelemC.SelectedIndex.ToString() & "', megjelenes='" & MegjelenesC.SelectedIndex.ToString() & "', biztonsag='" & BiztonsagC.SelectedIndex.ToString() & "', ugyfel='" & Val(UgyfelidC.SelectedItem).ToString() & "', epulet='" & MySqlHelper.EscapeString(EpuletT.Text) & "', cim='" & MySqlHelper.EscapeString(EpuletCimT.Text) & "', leiras='" & MySqlHelper.EscapeString(LeirasT.Text) & "', projektcelja='" & MySqlHelper.EscapeString(ProjektceljaT.Text) & "', megjegyzes='" & MySqlHelper.EscapeString(MegjegyzesT.Text) & "', idotartam='" & IdotartamC.SelectedIndex.ToString() & "', hutoteljesitmeny='" & MySqlHelper.EscapeString(HutoenergiaT.Text) & "', felvettenergia='" & MySqlHelper.EscapeString(FelvettenergiaT.Text) & "', aramara='" & MySqlHelper.EscapeString(AramaraT.Text) & "' where id = '" & ProjektidC.SelectedItem.ToString() & "';"
                MysqlUtasit(sqlu)

                Dim i As Integer 'i ciklus növelésre
                Dim j As Integer = 0 'j ciklus futása, ez mutatja az összes elemet
                Dim foliak_kivalasztott_id() As Integer 'Primary Key
                Dim foliak_kivalasztott_foliaid() As Integer 'Foliaid

                'Lekérdezett adatok kiírása tömbbe
                Try
                    LocalhostMysql.Close()
                    LocalhostMysql.Open()
                    Dim mysqlpara As New MySqlCommand
                    With mysqlpara
                        .Connection = LocalhostMysql
                        ' As in the insert branch, the whole table is read, so the project's saved
                        ' list is rebuilt from its current contents.
                        .CommandText = "Select * from foliak_kivalasztott order by id;"
                        Dim mysqlserv As MySqlDataReader
                        mysqlserv = .ExecuteReader

                        While mysqlserv.Read
                            j = j + 1
                            ReDim Preserve foliak_kivalasztott_id(j)
                            ReDim Preserve foliak_kivalasztott_foliaid(j)
                            foliak_kivalasztott_id(j) = mysqlserv.Item("id")
                            foliak_kivalasztott_foliaid(j) = mysqlserv.Item("foliaid")
                        End While

                        LocalhostMysql.Close()
                    End With

                Catch ex As Exception
                    MsgBox("M6 HIBA: Hiba az adatbáziskezelőben. " & ex.Message)
                    frissites = False
                    feltolt = False
                    Exit Sub
                Finally
                    LocalhostMysql.Close()
                End Try
                ' Each list of the project's saved rows is deleted once the current table is read,
                ' and then replaced by the current table contents, not added to.
                sqlu = "delete from mentes_kivalasztott_foliak where mentes_id =  '" & ProjektidC.SelectedItem.ToString() & "';"
                ' The delete runs only after the read succeeded, so a failed read leaves the
                ' previously saved list intact. A failure during the inserts below, however,
                ' leaves the list only partly rebuilt.
                MysqlUtasit(sqlu)

                ' Rows are reinserted under the selected project's id, and each source row keeps
                ' its own id.
                For i = 1 To j
                    Try
                        sqlu = "insert into mentes_kivalasztott_foliak(id, mentes_id, foliaid) values('" & foliak_kivalasztott_id(i).ToString() & "', '" & ProjektidC.SelectedItem.ToString() & "', '" & foliak_kivalasztott_foliaid(i).ToString() & "');"
                        MysqlUtasit(sqlu)
                    Catch ex As Exception
                        MsgBox("M7 HIBA: Hiba az adatbáziskezelőben. " & ex.Message)
                        frissites = False
                        feltolt = False
                        Exit Sub
                    End Try
                    LocalhostMysql.Close()
                    LocalhostMysql.Open()
                Next

                j = 0
                Dim besugarzott_feluletek_id() As Integer 'Primary Key
                Dim besugarzott_feluletek_mentes_id() As Integer
                Dim besugarzott_feluletek_tajolas() As String 'Tajolás
                Dim besugarzott_feluletek_dolesszog() As Integer 'Dőlésszög
                Dim besugarzott_feluletek_felulet() As Double 'Felület
                Dim besugarzott_feluletek_energia() As Integer 'Energia

                'Lekérdezett adatok kiírása tömbbe
                Try
                    LocalhostMysql.Close()
                    LocalhostMysql.Open()
                    Dim mysqlpara As New MySqlCommand
                    With mysqlpara
                        .Connection = LocalhostMysql
                        .CommandText = "Select * from besugarzott_feluletek order by id;"
                        Dim mysqlserv As MySqlDataReader
                        mysqlserv = .ExecuteReader

                        While mysqlserv.Read
                            j = j + 1
                            ReDim Preserve besugarzott_feluletek_id(j)
                            ReDim Preserve besugarzott_feluletek_mentes_id(j)
                            ReDim Preserve besugarzott_feluletek_tajolas(j)
                            ReDim Preserve besugarzott_feluletek_dolesszog(j)
                            ReDim Preserve besugarzott_feluletek_felulet(j)
                            ReDim Preserve besugarzott_feluletek_energia(j)
                            besugarzott_feluletek_id(j) = mysqlserv.Item("id")
                            besugarzott_feluletek_tajolas(j) = mysqlserv.Item("tajolas")
                            besugarzott_feluletek_dolesszog(j) = mysqlserv.Item("dolesszog")
                            besugarzott_feluletek_felulet(j) = mysqlserv.Item("felulet")
                            besugarzott_feluletek_energia(j) = mysqlserv.Item("energia")
                        End While

                        LocalhostMysql.Close()
                    End With

                Catch ex As Exception
                    MsgBox("M8 HIBA: Hiba az adatbáziskezelőben. " & ex.Message)
                    frissites = False
                    feltolt = False
                    Exit Sub
                Finally
                    LocalhostMysql.Close()
                End Try
                ' For example, if the project had five saved rows and besugarzott_feluletek now
                ' holds three, the delete removes all five and the loop writes three.
                sqlu = "delete from mentes_besugarzott_feluletek where mentes_id =  '" & ProjektidC.SelectedItem.ToString() & "';"
                MysqlUtasit(sqlu)

                For i = 1 To j
                    Try
                        ' mentes_id here is the id text selected in ProjektidC rather than an id
                        ' read back from the table, because the project row already exists.
                        sqlu = "insert into mentes_besugarzott_feluletek(id,mentes_id,tajolas,dolesszog,felulet,energia) values('" & besugarzott_feluletek_id(i).ToString() & "', '" & ProjektidC.SelectedItem.ToString() & "', '" & MySqlHelper.EscapeString(besugarzott_feluletek_tajolas(i).ToString()) & "', '" & besugarzott_feluletek_dolesszog(i).ToString() & "', '" & besugarzott_feluletek_felulet(i).ToString() & "', '" & besugarzott_feluletek_energia(i).ToString() & "');"
                        MysqlUtasit(sqlu)
                    Catch ex As Exception
                        MsgBox("M9 HIBA: Hiba az adatbáziskezelőben. " & ex.Message)
                        frissites = False
                        feltolt = False
                        Exit Sub
                    End Try
                    LocalhostMysql.Close()
                    LocalhostMysql.Open()
                Next

                j = 0
                'Lekérdezett adatok kiírása tömbbe
                Try
                    LocalhostMysql.Close()
                    LocalhostMysql.Open()
                    Dim mysqlpara As New MySqlCommand
                    With mysqlpara
                        .Connection = LocalhostMysql
                        .CommandText = "Select * from besugarzott_feluletek_teli order by id;"
                        Dim mysqlserv As MySqlDataReader
                        mysqlserv = .ExecuteReader

                        While mysqlserv.Read
                            j = j + 1
                            ReDim Preserve besugarzott_feluletek_id(j)
                            ReDim Preserve besugarzott_feluletek_tajolas(j)
                            ReDim Preserve besugarzott_feluletek_dolesszog(j)
                            ReDim Preserve besugarzott_feluletek_felulet(j)
                            ReDim Preserve besugarzott_feluletek_energia(j)
                            besugarzott_feluletek_id(j) = mysqlserv.Item("id")
                            besugarzott_feluletek_tajolas(j) = mysqlserv.Item("tajolas")
                            besugarzott_feluletek_dolesszog(j) = mysqlserv.Item("dolesszog")
                            besugarzott_feluletek_felulet(j) = mysqlserv.Item("felulet")
                            besugarzott_feluletek_energia(j) = mysqlserv.Item("energia")
                        End While

                        LocalhostMysql.Close()
                    End With

                Catch ex As Exception
                    MsgBox("M5 HIBA: Hiba az adatbáziskezelőben. " & ex.Message)
                    frissites = False
                    feltolt = False
                    Exit Sub
                Finally
                    LocalhostMysql.Close()
                End Try
                ' The project's rows in mentes_besugarzott_feluletek_teli are removed only after
                ' besugarzott_feluletek_teli was read without error.
                sqlu = "delete from mentes_besugarzott_feluletek_teli where mentes_id =  '" & ProjektidC.SelectedItem.ToString() & "';"
                MysqlUtasit(sqlu)

                For i = 1 To j
                    Try
                        sqlu = "insert into mentes_besugarzott_feluletek_teli(id,mentes_id,tajolas,dolesszog,felulet,energia) values('" & besugarzott_feluletek_id(i).ToString() & "', '" & ProjektidC.SelectedItem.ToString() & "', '" & MySqlHelper.EscapeString(besugarzott_feluletek_tajolas(i).ToString()) & "', '" & besugarzott_feluletek_dolesszog(i).ToString() & "', '" & besugarzott_feluletek_felulet(i).ToString() & "', '" & besugarzott_feluletek_energia(i).ToString() & "');"
                        MysqlUtasit(sqlu)
                    Catch ex As Exception
                        MsgBox("M6 HIBA: Hiba az adatbáziskezelőben. " & ex.Message)
                        frissites = False
                        feltolt = False
                        Exit Sub
                    End Try
                    LocalhostMysql.Close()
                    LocalhostMysql.Open()
                Next


                frissites = False
            End If
            ' Reached only when every read and insert succeeded.
            feltolt = False
            MsgBox("Mentés sikeres!", MsgBoxStyle.Information, "Üzenet")
        Else
            ' When the name is blank, nothing is read or written and feltolt is left as it was.
            ' Focus goes back to the name box so the user can type a name.
            MsgBox("Projektnév nem lehet üres!", MsgBoxStyle.Information, "Hiba")
            ProjektC.Focus()
        End If
    End Sub

End Class
