' Clicking MButton1 closes this form through its Click event handler.
Partial Public Class Team2Classe2
    Inherits System.Windows.Forms.Form

    Private Sub MButton1_Click(sender As Object, e As EventArgs) Handles MButton1.Click
        Me.Close()
    End Sub
End Class
