' Part of a form class; clicking MButton1 closes the form.
Partial Public Class Team2Classe5
    Inherits System.Windows.Forms.Form

    Private Sub MButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MButton1.Click
        Me.Close()
    End Sub
End Class
