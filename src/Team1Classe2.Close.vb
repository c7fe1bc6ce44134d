' Closes the form whenever the MButton1 control raises its Click event.
Partial Public Class Team1Classe2
    Inherits System.Windows.Forms.Form

    Private Sub MButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MButton1.Click
        Me.Close()
    End Sub
End Class
