''' <summary>
''' Edits one price: on load it takes the name and price from shared SolvaLor.Alap fields, clears
''' non-numeric input, then saves with an update keyed by arszerkid and raises ValtozasMentese
''' before closing.
''' </summary>
Public Class arszerk
    Public Event ValtozasMentese()

    Private Sub arszerk_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FoliaL.Text = SolvaLor.Alap.arszerknev
        ArT.Text = SolvaLor.Alap.arszerkar
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Close()
    End Sub

    Private Sub MentesG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MentesG.Click
        ' An emptied price is not saved: the quote screen prices every film with it.
        If ArT.Text = String.Empty Then
            MsgBox("Csak szám lehet!", MsgBoxStyle.Information, "Hiba")
            Exit Sub
        End If
        ' The price text is escaped and quoted, while the id is joined unquoted.
        Dim utasitas As String = "Update foliak_arak set ar = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(ArT.Text) & "' where id = " & SolvaLor.Alap.arszerkid & ";"
        SolvaLor.osztalyok.MysqlUtasit(utasitas)
        ' Raised only after the update call, so listeners reload after the write.
        RaiseEvent ValtozasMentese()
        Me.Close()
    End Sub

    Private Sub ArT_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ArT.TextChanged
        ' Any non-numeric edit wipes the whole box, leaving it empty; MentesG_Click then refuses
        ' to save.
        If Not IsNumeric(ArT.Text) Then ArT.Text = ""
    End Sub

End Class
