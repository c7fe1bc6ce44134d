' Closes this form when MButton1 is clicked.
Imports System.Drawing.Drawing2D

Partial Public Class Team1Classe4
    Inherits System.Windows.Forms.Form

    Private Sub MButton1_Click(sender As Object, e As EventArgs) Handles MButton1.Click
        ' FormClosing handlers can cancel this close.
        Me.Close()
    End Sub
End Class
