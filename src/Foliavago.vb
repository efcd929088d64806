' Lays out rectangular panes on a roll of a given width and keeps named lists of pane sizes in
' MySQL. The stripes button turns each grid row (width, height, count) into one "WxH" line per
' pane, margin added, in tt. RunAlgorithm parses those lines into rectangles, the stripe algorithm
' sets their positions in place, and DisplayResults draws them and reports total area and used
' length. Printing and export scale that drawing onto a page. Two combo boxes hold project names
' and ids at matching indexes, blank at index 0, and the flags feltolt and frissites stop the
' selection handler from reloading the grid while the form loads or a save moves the selection.
Imports MySql.Data.MySqlClient
Public Class Foliavago
    Private sqlu As String
    ''' <summary>
    ''' True only while a save updates an existing project, so selection changes made meanwhile load
    ''' nothing.
    ''' </summary>
    Dim frissites As Boolean = False
    ''' <summary>
    ''' Starts True so the SelectedIndex assignments in Load do not load a project; a save sets it
    ''' True and clears it again on each of its exit paths.
    ''' </summary>
    Dim feltolt As Boolean = True
    Dim letolt As Boolean = True

    Private Sub Foliavago_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        tt.Select(0, 0)
        If Type.GetType("Mono.Runtime") IsNot Nothing Then KepesNyomtatas.NyomtathatoTerulet(PrintDialog1.PrinterSettings)
        ' Both lists get a blank first entry and are filled from the same ordered query, so index
        ' n names and identifies the same project.
        ProjektC.Items.Add("")
        ProjektidC.Items.Add("")
        ComboboxToltC("select * from mentes order by id;", ProjektC, "nev")
        ComboboxToltC("select * from mentes order by id;", ProjektidC, "id")
        ProjektC.SelectedIndex = 0
        ProjektidC.SelectedIndex = 0
        ' Cleared only after the initial selection, so that selection is ignored by the handler.
        feltolt = False
        letolt = False
    End Sub
#Region "Default"
    Private Sub btnFillByStripes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFillByStripes.Click
        Dim sordarab, w1, h1, darab, hossz As Integer
        darab = 0
        ' RunAlgorithm reads the roll width from txtBinW, so the roll width is copied there first.
        txtBinW.Text = Tekercsszelesseg.Text

        tt.Text = ""
        hossz = uvegmeretekD.Rows.Count
        ' Stops before the grid's last row, which is taken to be the empty new-row line; without
        ' that line the last real row would be skipped.
        For i = 0 To hossz - 2
            sordarab = uvegmeretekD.Rows(i).Cells(2).Value()

            For ii = 1 To sordarab
                ' Each piece is enlarged by the margin on both sides of the sum, e.g. a row 100,
                ' 50, 2 with margin 2 adds "102x52" twice.
                w1 = uvegmeretekD.Rows(i).Cells(0).Value + CInt(rahagy.Text)
                h1 = uvegmeretekD.Rows(i).Cells(1).Value + CInt(rahagy.Text)

                darab = darab + 1

                tt.Text = tt.Text & w1 & "x" & h1 & vbNewLine
            Next
            uvegekszama.Text = darab
            ' Runs once per grid row, each time over all lines gathered so far, so after the last
            ' row the count and drawing cover every pane.
            RunAlgorithm(AddressOf AlgFillByStripes)
        Next
    End Sub
#End Region
    Private Delegate Sub Algorithm(ByVal bin_width As Integer, ByVal rects() As Rectangle)

    Private Sub RunAlgorithm(ByVal alg As Algorithm)
        Me.Cursor = Cursors.WaitCursor
        Me.Refresh()

        Dim bin_wid As Integer
        ' Val reads the leading number of the width text and gives 0 when there is none; with
        ' width 0 every pane gets its own stripe.
        Dim rects() As Rectangle = LoadData()

        ' Run the algorithm.
        bin_wid = CInt(Val(txtBinW.Text))
        Dim start_time As DateTime = Now
        ' Rectangle is a structure, so the algorithm sets the positions inside this array's
        ' elements, and DisplayResults then reads the same array.
        alg(bin_wid, rects)
        Dim end_time As DateTime = Now

        ' Display the results graphically.
        DisplayResults(bin_wid, rects)

        Dim elapsed_time As TimeSpan = end_time.Subtract(start_time)
        Debug.WriteLine("Time: " & elapsed_time.TotalSeconds.ToString("0.00") & " seconds")

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' One rectangle at the origin for each "WxH" line of tt; the algorithm gives them their places.
    ''' </summary>
    Private Function LoadData() As Rectangle()
        Dim rects As New List(Of Rectangle)
        For Each sor As String In tt.Lines
            If sor.Contains("x") Then
                Dim meret() As String = sor.Split("x"c)
                ' CInt throws when either side of the x is not an integer, such as "10x" or "axb";
                ' parts after a second x are ignored.
                rects.Add(New Rectangle(0, 0, CInt(meret(0)), CInt(meret(1))))
            End If
        Next
        Return rects.ToArray()
    End Function

    ''' <summary>
    ''' Stripes one under the other across the roll, each as high as its tallest pane. The panes,
    ''' tallest first, go side by side from the left into the current stripe while they fit its width;
    ''' a pane wider than the roll gets a stripe of its own.
    ''' </summary>
    Private Sub AlgFillByStripes(ByVal bin_width As Integer, ByVal rects() As Rectangle)
        ' OrderByDescending is stable, so panes of equal height keep the order in which tt lists
        ' them.
        Dim sorrend() As Integer = Enumerable.Range(0, rects.Length).OrderByDescending(Function(i) rects(i).Height).ToArray()
        Dim elhelyezett(rects.Length - 1) As Boolean
        Dim y As Integer = 0
        For Each elso As Integer In sorrend
            If Not elhelyezett(elso) Then
                ' The tallest pane still free opens the stripe at the left edge and sets its height.
                Dim x As Integer = 0
                For Each i As Integer In sorrend
                    ' The inner scan looks at every unplaced pane, not just the next one, so a
                    ' narrower pane can fill a gap a wider one left; width 100 with 60x50, 50x40,
                    ' 40x30 puts 60x50 at (0,0) and 40x30 at (60,0), then 50x40 at (0,50).
                    If Not elhelyezett(i) AndAlso (x = 0 OrElse x + rects(i).Width <= bin_width) Then
                        rects(i).Location = New Point(x, y)
                        x += rects(i).Width
                        elhelyezett(i) = True
                    End If
                Next
                ' The stripe height is that of elso, the first pane placed in it, which is the
                ' tallest because of the descending order.
                y += rects(elso).Height
            End If
        Next
    End Sub
    Friend Sub DisplayResults(ByVal bin_wid As Integer, ByVal rects() As Rectangle, _
        Optional ByVal show_graphically _
        As Boolean = True, Optional ByVal show_textually As Boolean = False)
        ' Find the bounding box.
        Dim bin_hgt As Integer = 0
        Dim area, graph_hgt, graph_wid, i As Integer
        Dim bm As Bitmap
        Dim gr As Graphics
        Dim scale As Single
        Dim ypos, xpos As Integer
        Dim pnHighlight, pnNormal As Pen

        ' The used length is the lowest bottom edge; 0 when nothing was placed.
        For i = 0 To rects.Length - 1
            If bin_hgt < rects(i).Bottom Then bin_hgt = rects(i).Bottom
        Next i


        ' Get the efficiency.
        Dim total_area As Integer = 0
        Dim min_area As Integer
        ' Reading rects(0) means the array must hold at least one pane, or this throws.
        min_area = rects(0).Width * rects(0).Height
        For i = 0 To rects.Length - 1
            area = rects(i).Width * rects(i).Height
            If min_area > area Then
                min_area = area
            End If
            total_area = total_area + area
        Next i
        ' Total area counts the panes themselves, margin included, not the roll length times its
        ' width.
        osszesfoliaterulet.Text = total_area

        ' Display the results graphically.
        If show_graphically Then
            ' Create the bitmap.
            graph_hgt = CInt((bin_hgt + 1.5) * 20)
            ' Twenty pixels per unit, plus 1.5 units of height for the length label, e.g. width 10
            ' and length 7 give a 205 x 170 bitmap.
            graph_wid = bin_wid * 20 + 5
            bm = New Bitmap(graph_wid, graph_hgt)
            gr = Graphics.FromImage(bm)
            gr.Clear(picResult.BackColor)
            gr.ScaleTransform(20, 20)
            ' The bitmap height in units, about bin_hgt plus 1.5, sets how far the vertical grid
            ' lines reach.
            scale = CSng(bm.Height / 20)

            ' Draw squares on the background.
            pnNormal = New Pen(Color.White, 0)
            For xpos = 1 To bin_wid
                gr.DrawLine(pnNormal, xpos, 0, xpos, scale)
            Next xpos
            For ypos = 1 To scale
                gr.DrawLine(pnNormal, 0, ypos, bin_wid, ypos)
            Next ypos
            pnNormal.Dispose()

            ' Draw the rectangles.
            pnHighlight = New Pen(Color.Blue, 0)
            For i = 0 To rects.Length - 1
                gr.DrawRectangle(pnHighlight, rects(i))
                ' The two diagonals cross each pane so it reads as used area.
                gr.DrawLine(pnHighlight, rects(i).Left, rects(i).Top, rects(i).Right, rects(i).Bottom)
                gr.DrawLine(pnHighlight, rects(i).Right, rects(i).Top, rects(i).Left, rects(i).Bottom)
            Next i

            ' Cross the middle of the cutting stock
            pnHighlight.Dispose()
            pnHighlight = New Pen(Color.Gray, 0)
            ' With the scale transform still set, these coordinates are in units, not pixels.
            gr.DrawLine(pnHighlight, CSng(bin_wid / 2), 0, CSng(bin_wid / 2), CSng(bin_hgt))

            ' Draw line across the bottom of the bounding box.
            pnHighlight.Dispose()
            pnHighlight = New Pen(Color.Red, 0)
            gr.DrawLine(pnHighlight, 0, bin_hgt, bin_wid, bin_hgt)
            ' The used length is set only when the layout is drawn.
            osszesfoliahossz.Text = bin_hgt
            ' Show textual results.
            gr.ResetTransform()
            ' After the reset, text is placed in pixels, so unit positions are multiplied by 20 by
            ' hand and the font is not enlarged 20 times.
            gr.DrawString(bin_hgt.ToString(), Me.Font, _
                Brushes.Red, 0, bin_hgt * 20)
            For i = 0 To rects.Length - 1
                gr.DrawString(rects(i).Width & "x" _
                    & rects(i).Height, Me.Font, Brushes.Blue, _
                    20 * rects(i).Left, 20 * rects(i).Top)

            Next i

            ' Display the result, releasing the previous one.
            If picResult.Image IsNot Nothing Then picResult.Image.Dispose()
            picResult.Image = bm

            ' Clean up.
            pnHighlight.Dispose()
            gr.Dispose()
        End If


    End Sub
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim scaleWidth As Single
        Dim scaleHeight As Single
        ' Taking the smaller of the two factors keeps the aspect ratio, e.g. printable 800 x 1050
        ' for a 400 x 300 box gives factors 2 and 3.5, so the image prints at 800 x 600.
        scaleWidth = PrintDialog1.PrinterSettings.DefaultPageSettings.PrintableArea.Width / picResult.Size.Width
        scaleHeight = PrintDialog1.PrinterSettings.DefaultPageSettings.PrintableArea.Height / picResult.Size.Height
        Dim scale As Single
        If (scaleHeight < scaleWidth) Then
            scale = scaleHeight
        Else
            scale = scaleWidth
        End If
        Dim s As Size
        s.Height = picResult.Size.Height * scale
        ' Apply the scale to the bitmap
        s.Width = picResult.Size.Width * scale

        ' The box size, not the bitmap size, sets the printed size, and a layout must have been
        ' drawn first, since DrawImage does not accept Nothing.
        e.Graphics.DrawImage(picResult.Image, 0, 0, s.Width, s.Height)
    End Sub

    Private Sub NyomtatasB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NyomtatasB.Click
        Dim dr As DialogResult = PrintDialog1.ShowDialog()
        If dr = DialogResult.OK Then
            ' PrintPage reads the printable area from PrintDialog1, so the chosen settings are the
            ' ones used for scaling as well.
            PrintDocument1.PrinterSettings = PrintDialog1.PrinterSettings
            PrintDocument1.Print()
        End If
    End Sub

    Private Sub ExportalasB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportalasB.Click
        ' Prints straight to a fixed printer name with no dialog, while PrintPage still scales by
        ' PrintDialog1's printable area.
        PrintDocument1.PrinterSettings.PrinterName = "CutePDF Writer"
        PrintDocument1.Print()
    End Sub

    Private Function SqlSzoveg(ByVal ertek As String) As String
        ' Backslashes are doubled and single quotes repeated, so a'b\c becomes a''b\\c and can sit
        ' inside a single-quoted MySQL string.
        Return Replace(Replace(ertek, "\", "\\"), "'", "''")
    End Function

    Private Sub ProjekttorleseB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProjekttorleseB.Click
        If MessageBox.Show("Biztosan törölni akarod a projektet?", "Üzenet", MessageBoxButtons.OKCancel, MessageBoxIcon.None, MessageBoxDefaultButton.Button1) = DialogResult.OK Then
            Try
                ' With nothing selected, SelectedItem is Nothing and the resulting exception is
                ' shown by the Catch below.
                sqlu = "delete from mentes where id = '" & SqlSzoveg(ProjektidC.SelectedItem.ToString) & "';"
                MysqlUtasit(sqlu)
                ProjektC.Items.Clear()
                ProjektidC.Items.Clear()
                ProjektC.Items.Add("")
                ProjektidC.Items.Add("")
                ' Both lists are rebuilt from the same query so their indexes stay aligned after
                ' the deletion.
                ComboboxToltC("select * from mentes order by id;", ProjektC, "nev")
                ComboboxToltC("select * from mentes order by id;", ProjektidC, "id")
                ProjektC.SelectedIndex = 0

            Catch ex As Exception
                Dim hiba As String = "HIBA: Hiba az adatbáziskezelőben. " & ex.Message
                MsgBox(hiba)

            End Try

        End If
    End Sub

    Private Sub MentesG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MentesG.Click

        ' The typed name decides: empty stops here before anything is read or written.
        If ProjektC.Text <> String.Empty Then
            Dim utolsoidMentes, ujidMentes, i As Integer
            utolsoidMentes = 0
            ' Set before any selection change below, so the handler does not reload the grid from
            ' the database mid-save.
            feltolt = True
            Try
                LocalhostMysql.Close()
                ' Closing first lets Open succeed even if the shared connection was left open.
                LocalhostMysql.Open()
                Dim mc As New MySqlCommand
                With mc
                    .Connection = LocalhostMysql
                    .CommandText = "Select * from mentes order by id desc limit 1;"
                    Dim dr As MySqlDataReader = .ExecuteReader
                    ' Only one row comes back, the highest id; on an empty table the value stays
                    ' 0.
                    Do While dr.Read
                        utolsoidMentes = CInt(dr("id"))
                    Loop
                    LocalhostMysql.Close()
                End With
            Catch ex As Exception
                Dim hiba As String = "M1 HIBA: Hiba az adatbáziskezelőben. " & ex.Message
                MsgBox(hiba)
                ' Without it an existing project would be saved again as a new one.
                feltolt = False
                Exit Sub
            Finally
                LocalhostMysql.Close()
            End Try

            ' Every size must be a number, or the save would stop halfway, after the project's
            ' saved sizes were deleted.
            For Each sor As DataGridViewRow In uvegmeretekD.Rows
                If Not sor.IsNewRow AndAlso Not (IsNumeric(sor.Cells(0).Value) And IsNumeric(sor.Cells(1).Value) And IsNumeric(sor.Cells(2).Value)) Then
                    feltolt = False
                    MsgBox("Csak szám lehet!", MsgBoxStyle.Information, "Hiba")
                    Exit Sub
                End If
            Next

            ' The blank entry, or an empty table, means a new project row is inserted; otherwise
            ' the selected project is overwritten.
            If (ProjektidC.SelectedIndex = 0) Or (utolsoidMentes = 0) Then
                'kijelölt projekt új
                sqlu = "insert into mentes(nev) values('" & SqlSzoveg(ProjektC.Text) & "');"
                MysqlUtasit(sqlu)
                ProjektidC.Items.Clear()
                ProjektC.Items.Clear()
                ProjektidC.Items.Add("")
                ProjektC.Items.Add("")
                ComboboxToltC("select * from mentes order by id;", ProjektC, "nev")
                ComboboxToltC("select * from mentes order by id;", ProjektidC, "id")
                ' The list is ordered by id, so its last entry is the newest project, taken to be
                ' the one just inserted.
                ProjektC.SelectedIndex = ProjektC.Items.Count - 1
                ' The handler is blocked by feltolt, so the id list is moved to the same index
                ' here.
                ProjektidC.SelectedIndex = ProjektC.SelectedIndex
                Try
                    LocalhostMysql.Close()
                    LocalhostMysql.Open()
                    Dim mc As New MySqlCommand
                    With mc
                        .Connection = LocalhostMysql
                        .CommandText = "Select * from mentes order by id desc limit 1;"
                        Dim dr As MySqlDataReader = .ExecuteReader
                        Do While dr.Read
                            ' The new project's id is read back as the highest id, the same way as
                            ' before the insert.
                            ujidMentes = CInt(dr("id"))
                        Loop
                        LocalhostMysql.Close()
                    End With
                Catch ex As Exception
                    Dim hiba As String = "M2 HIBA: Hiba az adatbáziskezelőben. " & ex.Message
                    MsgBox(hiba)
                    ' Without the new id the sizes would be saved to no project.
                    feltolt = False
                    Exit Sub
                Finally
                    LocalhostMysql.Close()
                End Try
                i = utolsoidMentes + 1
                For Each sor As DataGridViewRow In uvegmeretekD.Rows
                    If Not sor.IsNewRow Then
                        ' Width, height and count are filled (checked above); an empty note is
                        ' saved as an empty note.
                        sqlu = "insert into mentes_optimizalas(szelesseg, hosszusag, darabszam, info, mentesid) values('" & SqlSzoveg(sor.Cells(0).Value.ToString) & "', '" & SqlSzoveg(sor.Cells(1).Value.ToString) & "', '" & SqlSzoveg(sor.Cells(2).Value.ToString) & "', '" & SqlSzoveg(Convert.ToString(sor.Cells(3).Value)) & "', '" & ujidMentes & "');"
                        MysqlUtasit(sqlu)
                    End If
                Next
            Else
                ' Both this flag and feltolt block the handler while the existing project is
                ' rewritten.
                frissites = True
                sqlu = "update mentes set nev = '" & SqlSzoveg(ProjektC.Text) & "' where id = '" & SqlSzoveg(ProjektidC.SelectedItem.ToString) & "';"
                MysqlUtasit(sqlu)
                ' The project's saved sizes are all deleted and then written again from the grid,
                ' so the grid becomes the full list.
                sqlu = "delete from mentes_optimizalas where mentesid = '" & SqlSzoveg(ProjektidC.SelectedItem.ToString) & "';"
                MysqlUtasit(sqlu)

                For Each sor As DataGridViewRow In uvegmeretekD.Rows
                    If Not sor.IsNewRow Then
                        Dim szelesseg, hosszusag, darabszam As Integer
                        Dim info As String
                        ' Here the values pass through Integer, so a numeric entry with a fraction
                        ' is rounded before saving, unlike the new-project branch, which saves the
                        ' text.
                        szelesseg = sor.Cells(0).Value
                        hosszusag = sor.Cells(1).Value
                        darabszam = sor.Cells(2).Value
                        info = Convert.ToString(sor.Cells(3).Value)
                        sqlu = "insert into mentes_optimizalas(szelesseg, hosszusag, darabszam, info, mentesid) values('" & szelesseg.ToString & "', '" & hosszusag.ToString & "', '" & darabszam.ToString & "', '" & SqlSzoveg(info) & "', '" & SqlSzoveg(ProjektidC.SelectedItem.ToString) & "');"
                        MysqlUtasit(sqlu)
                    End If
                Next
            End If
            ' Clearing both flags lets later user selections load projects again.
            feltolt = False
            frissites = False
            MsgBox("Mentés sikeres!", MsgBoxStyle.Information, "Üzenet")
        Else
            MsgBox("Projektnév nem lehet üres!", MsgBoxStyle.Information, "Hiba")
            ProjektC.Focus()
        End If
    End Sub

    Private Sub ProjektC_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProjektC.SelectedIndexChanged
        ' Either flag set means the selection was changed by the form's own code, and nothing is
        ' loaded.
        If frissites = False Then
            If Not feltolt Then
                ' The id list follows the name list by index, which works because the two are
                ' filled in the same order.
                ProjektidC.SelectedIndex = ProjektC.SelectedIndex
                If ProjektC.SelectedIndex <> 0 Then
                    ' The columns come back in grid order: width, height, count, note.
                    sqlu = "Select mentes_optimizalas.szelesseg, mentes_optimizalas.hosszusag, mentes_optimizalas.darabszam, mentes_optimizalas.info from mentes_optimizalas where mentesid = '" & SqlSzoveg(ProjektidC.SelectedItem.ToString) & "' ;"
                    MysqlDGV(sqlu, uvegmeretekD)
                    ' Mono's DataGridView throws when a user adds a row to a grid bound to a table,
                    ' so the loaded sizes are copied into the grid's own rows.
                    Dim meretek As DataTable = uvegmeretekD.DataSource
                    If meretek IsNot Nothing Then
                        uvegmeretekD.DataSource = Nothing
                        For Each meret As DataRow In meretek.Rows
                            ' Rows.Add places each value by column position, so the query's column
                            ' order must match the grid's.
                            uvegmeretekD.Rows.Add(meret.ItemArray)
                        Next
                    End If

                Else
                    ' Index 0 is the blank entry; the grid keeps whatever rows it holds.
                    ProjektC.SelectedIndex = 0
                End If
            End If
        End If
    End Sub

    Private Sub uvegmeretekD_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles uvegmeretekD.CellContentClick

    End Sub
End Class
