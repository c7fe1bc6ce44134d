Imports System.Threading

Public Class Form1
   

    Public Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim x As Double = 0

        ' Steps of 0.1 in floating point end just under 1.1, so the body runs about 12 times,
        ' roughly 300 ms. Opacity clamps the values above 1.
        Do
            Me.Opacity = x
            ' Sleep blocks the UI thread, so Refresh is needed to paint each step.
            Me.Refresh()
            Thread.Sleep(25)
            x = x + 0.1
        Loop Until x > 1.1

    End Sub


    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Integer percent avoids float drift. The values run 60, 55, ... 10, so opacity falls from
        ' 0.6 to 0.1 in 11 steps of 25 ms before the form closes.
        Dim x As Integer = 60
        Do

            Me.Opacity = x / 100
            Me.Refresh()
            Thread.Sleep(25)

            x = x - 5
        Loop Until x < 10
    End Sub

    Private Sub MButton1_Click(sender As Object, e As EventArgs) Handles MButton1.Click
        Me.Close()
    End Sub

    Private Sub MButton2_Click(sender As Object, e As EventArgs) Handles MButton2.Click
        Form2.Show()
    End Sub

    Private Sub MButton3_Click(sender As Object, e As EventArgs) Handles MButton3.Click
        ' This is a case-sensitive substring test on the whole path, not an extension check.
        ' ".DSR" fails, and any path containing ".dsr" passes. All ten editor buttons use the same
        ' rule.
        If saveunder.Text.Contains(".dsr") Then
            Team1Classe1.Show()
        Else : MsgBox("Choose First ure .dsr File!!!")
        End If
    End Sub

    Private Sub MButton4_Click(sender As Object, e As EventArgs) Handles MButton4.Click
        If saveunder.Text.Contains(".dsr") Then
            Team1Classe2.Show()
        Else : MsgBox("Choose First ure .dsr File!!!")
        End If
    End Sub

    Private Sub MButton5_Click(sender As Object, e As EventArgs) Handles MButton5.Click
        If saveunder.Text.Contains(".dsr") Then
            Team1Classe3.Show()
        Else : MsgBox("Choose First ure .dsr File!!!")
        End If
    End Sub

    Private Sub MButton6_Click(sender As Object, e As EventArgs) Handles MButton6.Click
        If saveunder.Text.Contains(".dsr") Then
            Team1Classe4.Show()
        Else : MsgBox("Choose First ure .dsr File!!!")
        End If
    End Sub

    Private Sub MButton7_Click(sender As Object, e As EventArgs) Handles MButton7.Click
        If saveunder.Text.Contains(".dsr") Then
            Team1Classe5.Show()
        Else : MsgBox("Choose First ure .dsr File!!!")
        End If
    End Sub

    Private Sub MButton12_Click(sender As Object, e As EventArgs) Handles MButton12.Click
        If saveunder.Text.Contains(".dsr") Then
            Team2Classe1.Show()
        Else : MsgBox("Choose First ure .dsr File!!!")
        End If
    End Sub

    Private Sub MButton11_Click(sender As Object, e As EventArgs) Handles MButton11.Click
        If saveunder.Text.Contains(".dsr") Then
            Team2Classe2.Show()
        Else : MsgBox("Choose First ure .dsr File!!!")
        End If
    End Sub

    Private Sub MButton8_Click(sender As Object, e As EventArgs) Handles MButton8.Click
        If saveunder.Text.Contains(".dsr") Then
            Team2Classe5.Show()
        Else : MsgBox("Choose First ure .dsr File!!!")
        End If
    End Sub

    Private Sub MButton9_Click(sender As Object, e As EventArgs) Handles MButton9.Click
        If saveunder.Text.Contains(".dsr") Then
            Team2Classe4.Show()
        Else : MsgBox("Choose First ure .dsr File!!!")
        End If
    End Sub

    Private Sub MButton10_Click(sender As Object, e As EventArgs) Handles MButton10.Click
        If saveunder.Text.Contains(".dsr") Then
            Team2Classe3.Show()
        Else : MsgBox("Choose First ure .dsr File!!!")
        End If
    End Sub


    Private Sub MButton13_Click(sender As Object, e As EventArgs) Handles MButton13.Click

        ' The dialog result is ignored. On cancel, FileName keeps its old value. Before any pick
        ' that value is the designer's "OpenFileDialog1", so the editor buttons stay blocked.
        OpenFileDialog1.ShowDialog()
        saveunder.Text = OpenFileDialog1.FileName

    End Sub


End Class
