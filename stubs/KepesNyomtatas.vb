Imports System.Drawing.Printing

''' <summary>
''' Stand-in for two members of Mono's printing that fail: its printer graphics places DrawString
''' text at the wrong position (its coordinates come out scaled by 100/72, so the text misses its
''' layout rectangle and is clipped away), and PageSettings.PrintableArea stays empty. Each page is
''' drawn on a bitmap instead, where text is placed right, and the bitmap is printed; the printable
''' area is given the whole paper. The forms use it only when they run under Mono.
''' </summary>
Friend Class KepesNyomtatas
    Inherits PrintController

    Private ReadOnly nyomtato As New StandardPrintController()
    Private papir As Graphics
    Private lap As Bitmap
    Private rajz As Graphics
    Private Const arany As Single = 0.956F

    Public Overrides Sub OnStartPrint(ByVal document As PrintDocument, ByVal e As PrintEventArgs)
        nyomtato.OnStartPrint(document, e)
    End Sub

    Public Overrides Function OnStartPage(ByVal document As PrintDocument, ByVal e As PrintPageEventArgs) As Graphics
        papir = nyomtato.OnStartPage(document, e)
        lap = New Bitmap(CInt(e.PageBounds.Width * arany), CInt(e.PageBounds.Height * arany))
        ' The printer's unit is 1/100 inch; the page is drawn at the scale arany on a bitmap as
        ' much smaller. Mono spaces the lines of a text by whole units, 20 for Calibri 12 (Windows:
        ' 20.35), but an empty line by that height divided by the scale, here 20.9: a page's mix of
        ' text and empty lines keeps Windows' spacing, so the items that the forms place at fixed
        ' positions fall into the blank lines left for them.
        lap.SetResolution(100 * arany, 100 * arany)
        rajz = Graphics.FromImage(lap)
        rajz.Clear(Color.White)
        rajz.PageUnit = GraphicsUnit.Pixel
        rajz.ScaleTransform(arany, arany)
        Return rajz
    End Function

    Public Overrides Sub OnEndPage(ByVal document As PrintDocument, ByVal e As PrintPageEventArgs)
        rajz.Dispose()
        papir.DrawImage(lap, 0, 0, e.PageBounds.Width, e.PageBounds.Height)
        lap.Dispose()
        nyomtato.OnEndPage(document, e)
    End Sub

    Public Shared Sub NyomtathatoTerulet(ByVal nyomtato As PrinterSettings)
        Dim oldal As PageSettings = nyomtato.DefaultPageSettings
        GetType(PageSettings).GetField("printableArea", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).SetValue(
            oldal, New RectangleF(0, 0, oldal.PaperSize.Width, oldal.PaperSize.Height))
    End Sub

    Public Overrides Sub OnEndPrint(ByVal document As PrintDocument, ByVal e As PrintEventArgs)
        nyomtato.OnEndPrint(document, e)
    End Sub
End Class
