' Keeps the form's weapon-choice controls in sync with two list boxes and offers a helper that
' replaces one line of a text file. ChangeLine loads the whole file into memory, swaps one line,
' then writes every line back. The two selection handlers each compare the chosen item's text and
' set the Visible flag of a fixed group of controls, so which controls appear depends only on the
' last matching selection.
Imports System.IO

Partial Public Class Team2Classe3
    Inherits System.Windows.Forms.Form

    Private Sub ChangeLine(ByVal file As String, ByVal lineNumber As UInteger, _
        ByVal newvalue As String)
        Dim newlines As System.Collections.Generic.List(Of String)
        Dim reader As New System.IO.StreamReader(file)
        newlines = New System.Collections.Generic.List(Of String)
        While Not reader.EndOfStream
            newlines.Add(reader.ReadLine)
        End While
        ' The reader must be closed before the StreamWriter reopens the same path, or opening it
        ' for writing fails while the file is still held.
        reader.Close()
        ' lineNumber is 1-based: for a three-line file, 2 replaces index 1, while 0 or 4 skip the
        ' replacement, yet the file is still rewritten below.
        If lineNumber > 0 AndAlso newlines.Count >= lineNumber Then
            newlines(lineNumber - 1) = newvalue
        End If
        ' This constructor truncates and overwrites the file rather than appending to it.
        Dim writer As New System.IO.StreamWriter(file)
        For Each Zeile As String In newlines
            writer.WriteLine(Zeile)
        Next
        writer.Flush()
        writer.Close()
    End Sub

    Private Sub ListPrim_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListPrim.SelectedIndexChanged
        If Me.ListPrim.SelectedItem = "Assault Rifles" Then
            Me.Shoutgun.Visible = False
            Me.SuBMA.Visible = False
            Me.lightMa.Visible = False
            Me.Sniper.Visible = False
            Me.Assault.Visible = True
        End If
        If Me.ListPrim.SelectedItem = "Sub Machine Guns" Then
            Me.Shoutgun.Visible = False
            Me.SuBMA.Visible = True
            Me.lightMa.Visible = False
            Me.Sniper.Visible = False
            Me.Assault.Visible = False
        End If
        If Me.ListPrim.SelectedItem = "Light Machine Guns" Then
            Me.Shoutgun.Visible = False
            Me.SuBMA.Visible = False
            Me.lightMa.Visible = True
            Me.Sniper.Visible = False
            Me.Assault.Visible = False
        End If
        If Me.ListPrim.SelectedItem = "Sniper Rifles" Then
            Me.Shoutgun.Visible = False
            Me.SuBMA.Visible = False
            Me.lightMa.Visible = False
            Me.Sniper.Visible = True
            Me.Assault.Visible = False
        End If
        If Me.ListPrim.SelectedItem = "Shoutguns" Then

            Me.Shoutgun.Visible = True
            Me.SuBMA.Visible = False
            Me.lightMa.Visible = False
            Me.Sniper.Visible = False
            Me.Assault.Visible = False
        End If
        ' Riot Shield hides all five groups; an item matching no branch leaves visibility as it
        ' was.
        If Me.ListPrim.SelectedItem = "Riot Shield" Then

            Me.Shoutgun.Visible = False
            Me.SuBMA.Visible = False
            Me.lightMa.Visible = False
            Me.Sniper.Visible = False
            Me.Assault.Visible = False
        End If

    End Sub
    Private Sub ListSecin_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListSecin.SelectedIndexChanged

        If Me.ListSecin.SelectedItem = "Machine Pistols" Then

            Me.SecPerk.Visible = True
            Me.MachinePistols.Visible = True
            Me.HandGun.Visible = False
            Me.Launchers.Visible = False

        End If
        If Me.ListSecin.SelectedItem = "Hand Guns" Then

            Me.SecPerk.Visible = True
            Me.MachinePistols.Visible = False
            Me.HandGun.Visible = True
            Me.Launchers.Visible = False
        End If
        ' Only Launchers hides SecPerk; both pistol choices show it.
        If ListSecin.SelectedItem = "Launchers" Then
            SecPerk.Visible = False
            MachinePistols.Visible = False
            HandGun.Visible = False
            Launchers.Visible = True
        End If

    End Sub

End Class
