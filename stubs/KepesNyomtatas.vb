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

    Public Overrides Sub OnStartPrint(ByVal document As PrintDocument, ByVal e As PrintEventArgs)
        nyomtato.OnStartPrint(document, e)
    End Sub

    Public Overrides Function OnStartPage(ByVal document As PrintDocument, ByVal e As PrintPageEventArgs) As Graphics
        papir = nyomtato.OnStartPage(document, e)
        lap = New Bitmap(e.PageBounds.Width, e.PageBounds.Height)
        ' One pixel of a 100 dpi bitmap is 1/100 inch, the printer's unit. The page is drawn
        ' unscaled: under a scale transform Mono gives the empty lines of a text less than their
        ' height.
        lap.SetResolution(100, 100)
        rajz = Graphics.FromImage(lap)
        rajz.Clear(Color.White)
        rajz.PageUnit = GraphicsUnit.Pixel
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
