' Prints the quote in portrait, one copy, to a fixed named printer, setting oldalszam to 2 before
' the print starts.
Partial Public Class arajanlat
    Inherits System.Windows.Forms.Form

    Private Sub ExportalasB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportalasB.Click

        oldalszam = 2
        pd.DefaultPageSettings.Landscape = False
        pd.PrinterSettings.Copies = 1
        pd.PrinterSettings.PrinterName = "CutePDF Writer"
        pd.Print()

    End Sub

End Class
