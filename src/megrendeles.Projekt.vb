' Loads, saves and deletes projects and their orders on the megrendeles form: picking a project
' fills the controls from its mentes row and the megrendeles row it links to, saving writes them
' back, and deleting removes both rows. A mentes row points at its order through megrendelesid,
' which a form-level field carries between load, save and delete. ProjektC and ProjektidC are
' parallel lists of project names and ids, each with a blank first entry that stands for a new
' project. Three flags coordinate the handlers: frissites silences project selection entirely,
' feltolt lets the selection change without reloading, and letolt stops the payment and VAT
' handlers from overwriting loaded values. The gross amount is derived from net and VAT whenever
' either changes or a project loads.
Imports MySql.Data.MySqlClient

Partial Public Class megrendeles
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs whenever ProjektC's selection changes, including when code sets it. Choosing the blank
    ''' entry clears every project and order field. Choosing a project reads its mentes row, then
    ''' the megrendeles row it links to, and fills the controls. In both cases the instalment fields
    ''' are then enabled to match the payment mode.
    ''' </summary>
    Private Sub ProjektC_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ProjektC.SelectedIndexChanged
        ' While frissites is set, the handler does nothing. While feltolt is set, as during a
        ' save's refill of the lists, it skips loading but still sets up the instalment fields
        ' below.
        If frissites = False Then
            If feltolt = False Then
                ' letolt holds off the KifizetesC, NettoT and AfaT handlers while fields are
                ' filled. Loaded instalment amounts are therefore not replaced with "0", and the
                ' gross is computed here instead.
                letolt = True
                ' Both lists are filled by the same query ordered by id, each after one blank
                ' entry, so the same index names the same project in each.
                ProjektidC.SelectedIndex = ProjektC.SelectedIndex
                If ProjektC.SelectedIndex = 0 Then
                    ProjektC.SelectedIndex = 0
                    UgyfelC.SelectedIndex = 0
                    EpuletT.Text = ""
                    EpuletCimT.Text = ""
                    LeirasT.Text = ""
                    ProjektceljaT.Text = ""
                    MegjegyzesT.Text = ""
                    FoliaC.SelectedIndex = 0
                    HivatkozasC.SelectedIndex = 0
                    KezdesD.Value = Date.Now
                    BefejezesD.Value = Date.Now
                    NettoT.Text = ""
                    AfaT.Text = ""
                    KifizetesC.SelectedIndex = 0
                    ModC.SelectedIndex = 0
                    Reszlet1T.Text = ""
                    Reszlet2T.Text = ""
                    Reszlet3T.Text = ""
                    Reszlet1D.Value = Date.Now
                    Reszlet2D.Value = Date.Now
                    Reszlet3D.Value = Date.Now
                    MegrendeloT.Text = ""
                    VallalkozoT.Text = ""
                    AtvetelC.SelectedIndex = 0
                    SzavatosságT.Text = ""
                    HelyszinT.Text = ""
                    DatumD.Value = Date.Now
                    ' No order is loaded, so a delete or save cannot reach the last one.
                    megrendelesid = 0
                Else
                    Dim Ugyfelid As Integer

                    Try
                        ' Close on a closed connection does nothing, so closing first keeps Open
                        ' from failing if an earlier step left the connection open.
                        LocalhostMysql.Close()
                        LocalhostMysql.Open()
                        With New MySqlCommand
                            .Connection = LocalhostMysql
                            ' The id text is escaped and quoted, and limit 1 returns at most one
                            ' row, so the loop body runs once or not at all.
                            .CommandText = "Select * from mentes where id = '" & MySqlHelper.EscapeString(ProjektidC.SelectedItem.ToString) & "' limit 1;"
                            Dim dr As MySqlDataReader = .ExecuteReader()
                            While dr.Read()
                                ' The stored customer id is looked up in UgyfelidC below.
                                Ugyfelid = dr("ugyfel").ToString
                                EpuletT.Text = dr("epulet").ToString
                                EpuletCimT.Text = dr("cim").ToString
                                LeirasT.Text = dr("leiras").ToString
                                ProjektceljaT.Text = dr("projektcelja").ToString
                                MegjegyzesT.Text = dr("megjegyzes").ToString
                                ' This order id selects the megrendeles row in the next query and
                                ' is kept for later saves and deletes; it changes only if a mentes
                                ' row is read.
                                megrendelesid = dr("megrendelesid").ToString
                            End While

                        End With
                    Catch ex As Exception
                        ' The error is reported and loading carries on, so the order query below
                        ' still runs.
                        MsgBox("M1 HIBA: Hiba az adatbáziskezelőben. " & ex.Message)
                    Finally
                        LocalhostMysql.Close()
                    End Try

                    Try
                        LocalhostMysql.Close()
                        LocalhostMysql.Open()
                        With New MySqlCommand
                            .Connection = LocalhostMysql
                            .CommandText = "Select * from megrendeles where megrendelesid = '" & megrendelesid.ToString & "' limit 1;"
                            Dim dr As MySqlDataReader = .ExecuteReader()
                            While dr.Read()
                                ' Combo choices are stored as item positions, since saving writes
                                ' SelectedIndex; the items must keep the same order for a stored
                                ' row to mean the same choice.
                                FoliaC.SelectedIndex = dr("foliaid").ToString
                                HivatkozasC.SelectedIndex = dr("hivatkozas").ToString
                                ' Dates are stored as the text that Value.ToString wrote on save
                                ' and are converted back implicitly here, so reading them depends
                                ' on that same format.
                                KezdesD.Value = dr("kezdes").ToString
                                BefejezesD.Value = dr("befejezes").ToString
                                NettoT.Text = dr("netto").ToString
                                AfaT.Text = dr("afa").ToString
                                KifizetesC.SelectedIndex = dr("kifizetes").ToString
                                ModC.SelectedIndex = dr("mod").ToString
                                Reszlet1T.Text = dr("reszlet1").ToString
                                Reszlet2T.Text = dr("reszlet2").ToString
                                Reszlet3T.Text = dr("reszlet3").ToString
                                Reszlet1D.Value = dr("reszlet1d").ToString
                                Reszlet2D.Value = dr("reszlet2d").ToString
                                Reszlet3D.Value = dr("reszlet3d").ToString
                                MegrendeloT.Text = dr("megrendelo").ToString
                                VallalkozoT.Text = dr("vallakozo").ToString
                                AtvetelC.SelectedIndex = dr("atvetel").ToString
                                SzavatosságT.Text = dr("szavatossag").ToString
                                HelyszinT.Text = dr("helyszin").ToString
                                DatumD.Value = dr("datum").ToString

                            End While
                        End With
                    Catch ex As Exception
                        MsgBox("M1 HIBA: Hiba az adatbáziskezelőben. " & ex.Message)
                    Finally
                        LocalhostMysql.Close()
                    End Try

                    ' A project with no order (megrendelesid 0) matches no megrendeles row, so the
                    ' order fields still showing the previous project's values are cleared here.
                    If megrendelesid = 0 Then
                        FoliaC.SelectedIndex = 0
                        HivatkozasC.SelectedIndex = 0
                        KezdesD.Value = Date.Now
                        BefejezesD.Value = Date.Now
                        NettoT.Text = ""
                        AfaT.Text = ""
                        KifizetesC.SelectedIndex = 0
                        ModC.SelectedIndex = 0
                        Reszlet1T.Text = ""
                        Reszlet2T.Text = ""
                        Reszlet3T.Text = ""
                        Reszlet1D.Value = Date.Now
                        Reszlet2D.Value = Date.Now
                        Reszlet3D.Value = Date.Now
                        MegrendeloT.Text = ""
                        VallalkozoT.Text = ""
                        AtvetelC.SelectedIndex = 0
                        SzavatosságT.Text = ""
                        HelyszinT.Text = ""
                        DatumD.Value = Date.Now

                    ElseIf IsNumeric(NettoT.Text) AndAlso IsNumeric(AfaT.Text) Then
                        ' Gross is net plus net × VAT% / 100, rounded to an Integer with banker's
                        ' rounding. For example, 10000 at 27 gives 12700, and 50 at 5 gives 52.5,
                        ' which becomes 52. As in the TextChanged handlers, both fields must be
                        ' numeric.
                        Dim brutto As Integer = CInt(NettoT.Text) + CInt(NettoT.Text) * CInt(AfaT.Text) / 100

                        BruttoT.Text = brutto.ToString

                    End If

                    ' UgyfelC and UgyfelidC are used as parallel lists: the position of the stored
                    ' customer id in UgyfelidC becomes UgyfelC's index. IndexOf gives -1 when the
                    ' id is absent, and Math.Max turns that into 0. For example, an id at position
                    ' 3 selects item 3.
                    UgyfelC.SelectedIndex = Math.Max(0, UgyfelidC.Items.IndexOf(Ugyfelid))

                End If
                ' Cleared so that edits made by the user trigger the payment and VAT handlers
                ' again.
                letolt = False
            End If

            ' Enables the instalment fields that the payment mode uses: 0 uses none, 1 uses the
            ' first two and 2 uses all three. The amounts of the fields in use are kept.
            If KifizetesC.SelectedIndex = 0 Then
                Reszlet1T.Enabled = False
                Reszlet1T.Text = ""
                Reszlet1D.Enabled = False
                Reszlet2T.Enabled = False
                Reszlet2T.Text = ""
                Reszlet2D.Enabled = False
                Reszlet3T.Enabled = False
                Reszlet3T.Text = ""
                Reszlet3D.Enabled = False
            ElseIf KifizetesC.SelectedIndex = 1 Then
                Reszlet1T.Enabled = True
                Reszlet1D.Enabled = True
                Reszlet2T.Enabled = True
                Reszlet2D.Enabled = True
                Reszlet3T.Enabled = False
                Reszlet3T.Text = ""
                Reszlet3D.Enabled = False
            ElseIf KifizetesC.SelectedIndex = 2 Then
                Reszlet1T.Enabled = True
                Reszlet1D.Enabled = True
                Reszlet2T.Enabled = True
                Reszlet2D.Enabled = True
                Reszlet3T.Enabled = True
                Reszlet3D.Enabled = True

            End If
        End If

    End Sub

    ''' <summary>
    ''' Saves the project under the name in ProjektC. With the blank entry selected, or with an
    ''' empty mentes table, it inserts a new order and a new project row linked to it. Otherwise it
    ''' updates the selected project's mentes row and its order, first creating an empty order if
    ''' the project has none.
    ''' </summary>
    Private Sub MentesG_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MentesG.Click
        If ProjektC.Text <> String.Empty Then
            ' Stays 0 if mentes has no rows, and then the insert path is taken.
            Dim utolso As Integer = 0
            ' feltolt stays set while the lists are cleared and refilled below, so the selection
            ' changes they raise do not reload the fields being saved.
            feltolt = True
            Try
                LocalhostMysql.Close()
                LocalhostMysql.Open()
                With New MySqlCommand
                    .Connection = LocalhostMysql
                    ' The highest id is only used to tell whether mentes has any rows.
                    .CommandText = "Select * from mentes order by id desc limit 1;"
                    Dim dr As MySqlDataReader = .ExecuteReader()
                    While dr.Read()
                        utolso = dr("id")
                    End While

                End With
                LocalhostMysql.Close()
            Catch ex As Exception
                MsgBox("M1 HIBA: Hiba az adatbáziskezelőben. " & ex.Message)
                ' Without it an existing project would be saved again as a new one.
                feltolt = False
                Exit Sub
            Finally
                LocalhostMysql.Close()
            End Try

            ' A selected existing project is updated even if its name was edited, which renames
            ' it; only the blank entry makes a new project.
            If ProjektidC.SelectedIndex = 0 Or utolso = 0 Then
                ' Combo boxes are stored by SelectedIndex and dates as Value.ToString text, the
                ' forms that ProjektC_SelectedIndexChanged reads back; free-text fields are
                ' escaped.
                sqlu = "insert into megrendeles(`hivatkozas`, `foliaid`, `kezdes`, `befejezes`, `netto`, `afa`, `kifizetes`, `mod`, `reszlet1`, `reszlet1d`, `reszlet2`, `reszlet2d`, `reszlet3`, `reszlet3d`, `megrendelo`, `vallakozo`, `atvetel`, `szavatossag`, `helyszin`, `datum`) values('" & HivatkozasC.SelectedIndex.ToString & "','" & FoliaC.SelectedIndex.ToString & "', '" & KezdesD.Value.ToString & "', '" & BefejezesD.Value.ToString & "', '" & MySqlHelper.EscapeString(NettoT.Text) & "', '" & MySqlHelper.EscapeString(AfaT.Text) & "', '" & KifizetesC.SelectedIndex.ToString & "', '" & ModC.SelectedIndex.ToString & "', '" & MySqlHelper.EscapeString(Reszlet1T.Text) & "', '" & Reszlet1D.Value.ToString & "','" & MySqlHelper.EscapeString(Reszlet2T.Text) & "', '" & Reszlet2D.Value.ToString & "','" & MySqlHelper.EscapeString(Reszlet3T.Text) & "', '" & Reszlet3D.Value.ToString & "','" & MySqlHelper.EscapeString(MegrendeloT.Text) & "', '" & MySqlHelper.EscapeString(VallalkozoT.Text) & "', '" & AtvetelC.SelectedIndex.ToString & "', '" & MySqlHelper.EscapeString(SzavatosságT.Text) & "', '" & MySqlHelper.EscapeString(HelyszinT.Text) & "','" & DatumD.Value.ToString & "');"
                MysqlUtasit(sqlu)

                Try
                    LocalhostMysql.Close()
                    LocalhostMysql.Open()
                    With New MySqlCommand
                        .Connection = LocalhostMysql
                        ' The highest megrendelesid is taken as the id of the order inserted just
                        ' above.
                        .CommandText = "Select * from megrendeles order by megrendelesid desc limit 1;"
                        Dim dr As MySqlDataReader = .ExecuteReader()
                        While dr.Read()
                            megrendelesid = dr("megrendelesid")
                        End While
                    End With
                Catch ex As Exception
                    MsgBox("M3 HIBA: Hiba az adatbáziskezelőben. " & ex.Message)
                    ' Without the new order's id the project would link to another order.
                    feltolt = False
                    Exit Sub
                Finally
                    LocalhostMysql.Close()
                End Try
                ' The new project's order is written first; its mentes row links to the megrendelesid
                ' the database gave that order, which later saves update.
                sqlu = "insert into mentes(nev, ugyfel, epulet, cim, leiras, projektcelja, megjegyzes, megrendelesid) values('" & MySqlHelper.EscapeString(ProjektC.Text) & "','" & Val(UgyfelidC.SelectedItem).ToString & "', '" & MySqlHelper.EscapeString(EpuletT.Text) & "', '" & MySqlHelper.EscapeString(EpuletCimT.Text) & "', '" & MySqlHelper.EscapeString(LeirasT.Text) & "', '" & MySqlHelper.EscapeString(ProjektceljaT.Text) & "', '" & MySqlHelper.EscapeString(MegjegyzesT.Text) & "', '" & megrendelesid.ToString & "' );"
                MysqlUtasit(sqlu)

                ' Both lists are rebuilt the same way, a blank entry followed by one item per
                ' mentes row ordered by id, which keeps their indexes aligned.
                ProjektidC.Items.Clear()
                ProjektC.Items.Clear()
                ProjektidC.Items.Add("")
                ProjektC.Items.Add("")

                ComboboxToltC("select * from mentes order by id;", ProjektC, "nev")
                ComboboxToltC("select * from mentes order by id;", ProjektidC, "id")

                ' The new project has the highest id, so it is the last item. Selecting it while
                ' feltolt is set does not reload the fields from the database.
                ProjektC.SelectedIndex = ProjektC.Items.Count - 1
                ProjektidC.SelectedIndex = ProjektC.SelectedIndex

                Dim utolsoid As Integer

                Try
                    LocalhostMysql.Close()
                    LocalhostMysql.Open()
                    With New MySqlCommand
                        .Connection = LocalhostMysql
                        .CommandText = "Select * from mentes order by id desc limit 1;"
                        Dim dr As MySqlDataReader = .ExecuteReader()
                        While dr.Read()
                            utolsoid = dr("id")
                        End While

                    End With
                    LocalhostMysql.Close()
                Catch ex As Exception
                    MsgBox("M2 HIBA: Hiba az adatbáziskezelőben. " & ex.Message)
                Finally
                    LocalhostMysql.Close()
                End Try

            Else
                ' While frissites is set, ProjektC_SelectedIndexChanged ignores any selection
                ' change.
                frissites = True

                ' megrendelesid is left out here; the project's link to an order is only changed
                ' by the block below, and only when there was none.
                sqlu = "update mentes set nev = '" & MySqlHelper.EscapeString(ProjektC.Text) & "', ugyfel = '" & Val(UgyfelidC.SelectedItem).ToString & "', epulet = '" & MySqlHelper.EscapeString(EpuletT.Text) & "', cim = '" & MySqlHelper.EscapeString(EpuletCimT.Text) & "', leiras = '" & MySqlHelper.EscapeString(LeirasT.Text) & "', projektcelja = '" & MySqlHelper.EscapeString(ProjektceljaT.Text) & "', megjegyzes = '" & MySqlHelper.EscapeString(MegjegyzesT.Text) & "'   where id = '" & MySqlHelper.EscapeString(ProjektidC.SelectedItem.ToString) & "';"
                MysqlUtasit(sqlu)

                ' A project first saved on another screen has no order yet (megrendelesid 0). An
                ' empty one is written for the update below to fill, and the project links to it.
                If megrendelesid = 0 Then
                    MysqlUtasit("insert into megrendeles() values();")
                    ' Open needs LocalhostMysql to be closed at this point, because opening an
                    ' open connection throws.
                    LocalhostMysql.Open()
                    With New MySqlCommand("Select megrendelesid from megrendeles order by megrendelesid desc limit 1;", LocalhostMysql)
                        ' ExecuteScalar returns the first column of the first row, here the newest
                        ' order's id. The same command is then reused with new text and parameters
                        ' to store that id in the project's row.
                        megrendelesid = .ExecuteScalar()
                        .CommandText = "update mentes set megrendelesid = @megrendelesid where id = @id;"
                        .Parameters.AddWithValue("@megrendelesid", megrendelesid)
                        .Parameters.AddWithValue("@id", ProjektidC.SelectedItem.ToString)
                        .ExecuteNonQuery()
                    End With
                    LocalhostMysql.Close()
                End If

                ' Updates the order found by megrendelesid, which comes from the last project load
                ' or from the block above.
                sqlu = "update megrendeles set `hivatkozas` = '" & HivatkozasC.SelectedIndex.ToString & "', `foliaid` = '" & FoliaC.SelectedIndex.ToString & "', `kezdes` = '" & KezdesD.Value.ToString & "', `befejezes`  = '" & BefejezesD.Value.ToString & "', `netto`  = '" & MySqlHelper.EscapeString(NettoT.Text) & "', `afa`  = '" & MySqlHelper.EscapeString(AfaT.Text) & "', `kifizetes` = '" & KifizetesC.SelectedIndex.ToString & "', `mod`  = '" & ModC.SelectedIndex.ToString & "', `reszlet1` = '" & MySqlHelper.EscapeString(Reszlet1T.Text) & "', `reszlet1d` = '" & Reszlet1D.Value.ToString & "', `reszlet2`  = '" & MySqlHelper.EscapeString(Reszlet2T.Text) & "', `reszlet2d` = '" & Reszlet2D.Value.ToString & "', `reszlet3` = '" & MySqlHelper.EscapeString(Reszlet3T.Text) & "', `reszlet3d` = '" & Reszlet3D.Value.ToString & "', `megrendelo` = '" & MySqlHelper.EscapeString(MegrendeloT.Text) & "', `vallakozo` = '" & MySqlHelper.EscapeString(VallalkozoT.Text) & "', `atvetel` = '" & AtvetelC.SelectedIndex.ToString & "', `szavatossag` = '" & MySqlHelper.EscapeString(SzavatosságT.Text) & "', `helyszin` = '" & MySqlHelper.EscapeString(HelyszinT.Text) & "', `datum`  = '" & DatumD.Value.ToString & "' where megrendelesid = '" & megrendelesid.ToString & "'"
                MysqlUtasit(sqlu)
                frissites = False

            End If
            ' Once feltolt is cleared, selecting a project loads its values again.
            feltolt = False
            MsgBox("Mentés sikeres!", MsgBoxStyle.Information, "Üzenet")
        Else
            MsgBox("Projektnév nem lehet üres!", MsgBoxStyle.Information, "Hiba")
            ProjektC.Focus()
        End If

    End Sub

    ''' <summary>
    ''' After confirmation, deletes the order linked to the loaded project and then the selected
    ''' mentes row. It then rebuilds both project lists and returns the form to the blank entry.
    ''' </summary>
    Private Sub ProjekttorleseB_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ProjekttorleseB.Click
        If MessageBox.Show("Biztosan törölni akarod a projektet?", "Üzenet", MessageBoxButtons.OKCancel, MessageBoxIcon.None, MessageBoxDefaultButton.Button1) = DialogResult.OK Then
            Try

                ' megrendelesid belongs to the project last loaded or saved; selecting the blank
                ' entry sets it to 0.
                sqlu = "delete from megrendeles where megrendelesid = '" & megrendelesid.ToString & "';"
                MysqlUtasit(sqlu)

                sqlu = "delete from mentes where id = '" & MySqlHelper.EscapeString(ProjektidC.SelectedItem.ToString) & "';"
                MysqlUtasit(sqlu)

                ProjektC.Items.Clear()
                ProjektidC.Items.Clear()
                ProjektC.Items.Add("")
                ProjektidC.Items.Add("")

                ComboboxToltC("select * from mentes order by id;", ProjektC, "nev")
                ComboboxToltC("select * from mentes order by id;", ProjektidC, "id")
                ' Selecting the blank entry runs ProjektC_SelectedIndexChanged, which resets the
                ' remaining fields unless frissites is set.
                ProjektC.SelectedIndex = 0
                ' These reset fields the selection handler leaves alone, such as CimT and
                ' UgyfelidC, along with some that it also clears.
                UgyfelidC.SelectedIndex = 0
                EpuletT.Text = ""
                CimT.Text = ""
                LeirasT.Text = ""
                ProjektceljaT.Text = ""
                MegjegyzesT.Text = ""
            Catch ex As Exception
                ' A failure stops the remaining steps, so any delete already done stays done.
                MsgBox("HIBA: Hiba az adatbáziskezelőben. " & ex.Message)
                Exit Sub
            End Try

        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Runs when the user changes the payment mode. Every instalment amount is reset to "0", even
    ''' those that stay enabled, and the fields that the mode uses are enabled. For example,
    ''' switching from mode 2 to mode 1 sets all three amounts to "0" and disables the third.
    ''' </summary>
    Private Sub KifizetesC_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles KifizetesC.SelectedIndexChanged

        ' Skipped while a project loads, so the stored amounts are kept;
        ' ProjektC_SelectedIndexChanged sets the enabled state itself in that case.
        If letolt <> True Then
            If KifizetesC.SelectedIndex = 0 Then
                Reszlet1T.Enabled = False
                Reszlet1T.Text = "0"
                Reszlet1D.Enabled = False
                Reszlet2T.Enabled = False
                Reszlet2T.Text = "0"
                Reszlet2D.Enabled = False
                Reszlet3T.Enabled = False
                Reszlet3T.Text = "0"
                Reszlet3D.Enabled = False
            ElseIf KifizetesC.SelectedIndex = 1 Then
                Reszlet1T.Enabled = True
                Reszlet1T.Text = "0"
                Reszlet1D.Enabled = True
                Reszlet2T.Enabled = True
                Reszlet2T.Text = "0"
                Reszlet2D.Enabled = True
                Reszlet3T.Enabled = False
                Reszlet3T.Text = "0"
                Reszlet3D.Enabled = False
            ElseIf KifizetesC.SelectedIndex = 2 Then
                Reszlet1T.Enabled = True
                Reszlet1T.Text = "0"
                Reszlet1D.Enabled = True
                Reszlet2T.Enabled = True
                Reszlet2T.Text = "0"
                Reszlet2D.Enabled = True
                Reszlet3T.Enabled = True
                Reszlet3T.Text = "0"
                Reszlet3D.Enabled = True

            End If
        End If


    End Sub


    ''' <summary>
    ''' Recomputes the gross whenever the net changes, by the same formula used when a project
    ''' loads. CInt rounds a fractional net to a whole number first (98.5 becomes 98, 99.5 becomes
    ''' 100). If either box is not numeric, BruttoT keeps its previous value, and a value beyond the
    ''' Integer range makes CInt throw OverflowException.
    ''' </summary>
    Private Sub NettoT_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NettoT.TextChanged
        If letolt <> True AndAlso IsNumeric(NettoT.Text) AndAlso IsNumeric(AfaT.Text) Then
            Dim brutto As Integer = CInt(NettoT.Text) + CInt(NettoT.Text) * CInt(AfaT.Text) / 100

            BruttoT.Text = brutto.ToString
        End If

    End Sub

    ''' <summary>
    ''' Does the same as NettoT_TextChanged, but runs when the VAT rate changes. For example, 1234
    ''' at 27 gives 1234 + 333.18 = 1567.18, which is stored as 1567.
    ''' </summary>
    Private Sub AfaT_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles AfaT.TextChanged
        If letolt <> True AndAlso IsNumeric(NettoT.Text) AndAlso IsNumeric(AfaT.Text) Then
            Dim brutto As Integer = CInt(NettoT.Text) + CInt(NettoT.Text) * CInt(AfaT.Text) / 100

            BruttoT.Text = brutto.ToString
        End If

    End Sub

    ''' <summary>
    ''' Prints through the shared PrintDocument pd after the user confirms the PrintDialog pdg;
    ''' cancelling the dialog prints nothing.
    ''' </summary>
    Private Sub NyomtatasB_Click(ByVal sender As Object, ByVal e As EventArgs) Handles NyomtatasB.Click

        ' The page counter is reset on every button press, so repeated prints start from the same
        ' page.
        oldalszam = 5

        ' Portrait and one copy are set before the dialog opens, so they are its starting choices
        ' and the user can still change them.
        pd.DefaultPageSettings.Landscape = False
        pd.PrinterSettings.Copies = 1

        ' Linking the dialog to pd makes the printer and copy choices made in it apply to pd's
        ' settings.
        pdg.Document = pd
        If pdg.ShowDialog = Windows.Forms.DialogResult.OK Then
            pd.Print()
        End If
    End Sub

End Class
