' Closes this form as soon as MButton1 is clicked.
Partial Public Class Team2Classe1
    Inherits Form

    Private Sub MButton1_Click(sender As System.Object, e As System.EventArgs) Handles MButton1.Click
        Close()
    End Sub
End Class
