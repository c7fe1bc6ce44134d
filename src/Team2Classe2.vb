' A Windows form that can rewrite one line of a text file and that shows or hides weapon panels
' according to two list selections. ChangeLine reads the whole file into memory, replaces one line
' counted from 1, then writes every line back. The two selection handlers compare the chosen text
' with fixed category names, show the panel for that category and hide the others.
Imports System
Imports System.IO
Partial Public Class Team2Classe2
    Inherits System.Windows.Forms.Form

    Private Sub ChangeLine(ByVal file As String, ByVal lineNumber As UInteger, ByVal newvalue As String)
        Dim oldtext As List(Of String)
        Dim reader As StreamReader = New StreamReader(file)
        oldtext = New List(Of String) 'LISTE DYNAMIQUE

        While Not reader.EndOfStream

            oldtext.Add(reader.ReadLine())

        End While

        reader.Close()

        ' The line number counts from 1. A value of 0, or one past the last line, changes nothing,
        ' but the file is still rewritten. For example, a 3-line file with lineNumber 5 is written
        ' back unchanged.
        If (oldtext.Count >= lineNumber AndAlso lineNumber > 0) Then

            oldtext.Item(CInt(lineNumber) - 1) = newvalue

        End If

        ' This writer replaces the file's contents. Each line is written with a line break, so the
        ' rewritten file always ends with a newline.
        Dim writer As StreamWriter = New StreamWriter(file)

        For Each item As String In oldtext

            writer.WriteLine(item)

        Next

        writer.Flush()

        writer.Close()

    End Sub

    Private Sub ListPrim_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ListPrim.SelectedIndexChanged
        ' Each category is tested separately. A selected item that matches none of these texts
        ' leaves every panel as it was.
        If ListPrim.SelectedItem = "Assault Rifles" Then
            Shoutgun.Visible = False
            SuBMA.Visible = False
            lightMa.Visible = False
            Sniper.Visible = False
            Assault.Visible = True
        End If

        If ListPrim.SelectedItem = "Sub Machine Guns" Then
            Shoutgun.Visible = False
            SuBMA.Visible = True
            lightMa.Visible = False
            Sniper.Visible = False
            Assault.Visible = False
        End If

        If ListPrim.SelectedItem = "Light Machine Guns" Then
            Shoutgun.Visible = False
            SuBMA.Visible = False
            lightMa.Visible = True
            Sniper.Visible = False
            Assault.Visible = False
        End If

        If ListPrim.SelectedItem = "Sniper Rifles" Then
            Shoutgun.Visible = False
            SuBMA.Visible = False
            lightMa.Visible = False
            Sniper.Visible = True
            Assault.Visible = False
        End If

        If ListPrim.SelectedItem = "Shoutguns" Then
            Shoutgun.Visible = True
            SuBMA.Visible = False
            lightMa.Visible = False
            Sniper.Visible = False
            Assault.Visible = False
        End If

        ' Riot Shield hides all five panels and shows none.
        If ListPrim.SelectedItem = "Riot Shield" Then
            Shoutgun.Visible = False
            SuBMA.Visible = False
            lightMa.Visible = False
            Sniper.Visible = False
            Assault.Visible = False
        End If

    End Sub

    Private Sub ListSecin_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ListSecin.SelectedIndexChanged
        ' SecPerk is visible for Machine Pistols and Hand Guns only. Launchers hides it.
        If ListSecin.SelectedItem = "Machine Pistols" Then
            SecPerk.Visible = True
            MachinePistols.Visible = True
            HandGun.Visible = False
            Launchers.Visible = False

        End If

        If ListSecin.SelectedItem = "Hand Guns" Then
            SecPerk.Visible = True
            MachinePistols.Visible = False
            HandGun.Visible = True
            Launchers.Visible = False

        End If

        If ListSecin.SelectedItem = "Launchers" Then
            SecPerk.Visible = False
            MachinePistols.Visible = False
            HandGun.Visible = False
            Launchers.Visible = True

        End If

    End Sub


End Class
