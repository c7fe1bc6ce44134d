' Closes this form when MButton1 raises its Click event.
Partial Public Class Team2Classe4
    Inherits System.Windows.Forms.Form

    Private Sub MButton1_Click(sender As Object, e As System.EventArgs) Handles MButton1.Click
        Me.Close()
    End Sub
End Class
