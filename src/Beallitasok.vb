''' <summary>
''' Settings window: every key the program reads from the private settings file, each in the text
''' box named after it with a T at the end.
''' </summary>
Public Class Beallitasok

    Dim beallito As New ClassBeallitasok(ClassBeallitasok.Config.PrivateFile)
    Dim kulcsok() As String = {"SzerverLokal", "AdatbazisLokal", "FelhasznaloLokal", "JelszoLokal",
                               "SzerverTavoli", "AdatbazisTavoli", "FelhasznaloTavoli", "JelszoTavoli",
                               "CegNev", "CegIrsz", "CegVaros", "CegUtca", "CegAdoszam", "CegCegjegyzekszam",
                               "Kapcsolattarto", "Email", "Telefonszam", "Fax", "Nyelv"}

    Private Sub Beallitasok_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        For Each kulcs As String In kulcsok
            Controls(kulcs & "T").Text = beallito.GetSetting(kulcs)
        Next
    End Sub

    Private Sub MentesG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MentesG.Click
        For Each kulcs As String In kulcsok
            beallito.SaveSetting(kulcs, Controls(kulcs & "T").Text)
        Next

        ' Both logins are opened again, so a corrected one works without a restart.
        osztalyok.Localhost(SzerverLokalT.Text, AdatbazisLokalT.Text, FelhasznaloLokalT.Text, JelszoLokalT.Text)
        osztalyok.Tavoli(SzerverTavoliT.Text, AdatbazisTavoliT.Text, FelhasznaloTavoliT.Text, JelszoTavoliT.Text)
        MsgBox("Mentés sikeres!", MsgBoxStyle.Information, "Üzenet")
    End Sub
End Class
