' Closes this form when MButton1 is clicked, through the Click handler.
Partial Public Class Team1Classe5
    Inherits System.Windows.Forms.Form

    Private Sub MButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MButton1.Click
        Me.Close()
    End Sub
End Class
