' Part of a form that closes itself when MButton1 is clicked.
Partial Public Class Team1Classe1
    Inherits System.Windows.Forms.Form

    Private Sub MButton1_Click(sender As Object, e As EventArgs) Handles MButton1.Click
        Close()
    End Sub

End Class
