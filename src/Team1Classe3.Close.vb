' Closes this form when MButton1 is clicked.
Imports System.Media
Imports System.Windows.Forms
Partial Public Class Team1Classe3
    Inherits System.Windows.Forms.Form

    Private Sub MButton1_Click(sender As System.Object, e As System.EventArgs) Handles MButton1.Click
        ' Close still raises FormClosing, whose handlers may cancel closing.
        Me.Close()

    End Sub
End Class
