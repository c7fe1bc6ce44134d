' Closes this form when MButton1 is clicked; the Handles clause wires the Click event to this
' handler.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging

Partial Public Class Team2Classe3
    Inherits System.Windows.Forms.Form

    Private Sub MButton1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MButton1.Click
        Me.Close()
    End Sub

End Class
