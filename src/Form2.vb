''' <summary>
''' Closes the form when MButton1 is clicked, through a single click handler.
''' </summary>
Public Class Form2

    Private Sub MButton1_Click(sender As Object, e As EventArgs) Handles MButton1.Click
        Me.Close()
    End Sub

End Class
