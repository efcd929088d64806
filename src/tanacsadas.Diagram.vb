' Draws a bar chart into a new bitmap and starts printing from a button. DrawBarGraph scales each
' Y value against the largest, draws each bar upward from a baseline at pixel 80, and writes its
' label and value below it. The button handler resets oldalszam to 4, then prints only if the
' dialog returns OK.
Partial Public Class tanacsadas
    Inherits System.Windows.Forms.Form


    Public Function DrawBarGraph(ByVal aX As ArrayList, ByVal aY As ArrayList)
        ' Each bar takes an 85-pixel slot after a 25-pixel left margin, so three bars give a width
        ' of 280.
        Dim vsz As Int32 = (85 * aX.Count) + 25
        Dim mag As Int32 = 0
        Dim mag2 As Int32 = 160
        Dim i As Int32
        Dim bar_height As Int32
        Dim bitMap As New Bitmap(vsz, mag2)
        bitMap.MakeTransparent(bitMap.GetPixel(1, 1))
        Dim graphic As Graphics = Graphics.FromImage(bitMap)
        Dim brush As Drawing2D.LinearGradientBrush
        i = 0
        Dim y As Int32 = 0
        Dim k As Int32 = 8
        ' Draws eleven gridlines 8 pixels apart, from 0 to 80, and the last one is the bars'
        ' baseline.
        While i < 11
            graphic.FillRectangle(New SolidBrush(Color.FromArgb(209, 209, 209)), 0, y, vsz, 1)
            y = y + k
            i = i + 1
        End While


        ' If no value is above zero, mag stays 0 and RemoveZeros divides by 1 instead.
        For Each v As Integer In aY
            If v > mag Then mag = v
        Next

        Dim posX As Int32 = 25
        Dim rect As Rectangle

        For i = 0 To aX.Count - 1
            ' The largest value gets a 55-pixel bar; with a maximum of 200, a value of 100 gives
            ' 27.5, which becomes 28 when stored as Int32.
            bar_height = Convert.ToDouble(aY(i)) / Convert.ToDouble(RemoveZeros(mag)) * 55
            rect = New Rectangle(posX, 80 - bar_height, 60, bar_height)

            ' A bar of no height has nothing to fill, and the brush takes no empty rectangle.
            If bar_height > 0 Then
                brush = New Drawing2D.LinearGradientBrush(rect, Color.FromArgb((68), (200), (245)), Color.FromArgb((255), (255), (255)), Drawing2D.LinearGradientMode.Vertical)

                graphic.FillRectangle(brush, rect)
                brush.Dispose()
            End If


            graphic.DrawString(aX(i), New System.Drawing.Font("Calibri", 12, FontStyle.Bold), New SolidBrush(Color.Black), posX, 80)
            ' With the "#,###" format, a zero value prints as only "%".
            graphic.DrawString(Format(aY(i), "#,###") & "%", New System.Drawing.Font("Calibri", 12, FontStyle.Bold), New SolidBrush(Color.Black), posX, 100)
            posX = posX + 85
        Next

        graphic.Dispose()
        Return bitMap
    End Function

    Private Sub NyomtatasB_Click(ByVal sender As Object, ByVal e As EventArgs) Handles NyomtatasB.Click
        ' The page counter is reset here so each print run starts from the beginning.
        oldalszam = 4
        pd.DefaultPageSettings.Landscape = False
        pd.PrinterSettings.Copies = 1
        pdg.Document = pd
        If pdg.ShowDialog() = DialogResult.OK Then pd.Print()
    End Sub

End Class
