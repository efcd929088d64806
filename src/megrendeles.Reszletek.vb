Partial Public Class megrendeles
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs only when the second payment option is selected. Val reads an empty or non-numeric
    ''' box as 0 (or its leading number). Net 10000, first 4000 gives 6000.
    ''' </summary>
    Private Sub Reszlet1T_TextChanged(sender As System.Object, e As System.EventArgs) Handles Reszlet1T.TextChanged
        If KifizetesC.SelectedIndex = 1 Then
            Reszlet2T.Text = Val(NettoT.Text) - Val(Reszlet1T.Text)
        End If
    End Sub

    ''' <summary>
    ''' Setting the second instalment above raises this event too, but nothing is recomputed unless
    ''' the third option is selected. Net 10000, 3000 and 4000 gives 3000.
    ''' </summary>
    Private Sub Reszlet2T_TextChanged(sender As System.Object, e As System.EventArgs) Handles Reszlet2T.TextChanged
        If KifizetesC.SelectedIndex = 2 Then
            Reszlet3T.Text = Val(NettoT.Text) - Val(Reszlet1T.Text) - Val(Reszlet2T.Text)
        End If
    End Sub

    Private Sub ExportalasB_Click(sender As System.Object, e As System.EventArgs) Handles ExportalasB.Click
        ' These fields are set before Print, so every run starts from the same values.
        oldalszam = 5
        pd.DefaultPageSettings.Landscape = False
        pd.PrinterSettings.Copies = 1
        pd.PrinterSettings.PrinterName = "CutePDF Writer"
        ' Print blocks until all pages are sent. If the named printer is not installed, it throws
        ' InvalidPrinterException.
        pd.Print()
    End Sub


End Class
