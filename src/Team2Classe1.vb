' Shows or hides weapon panels on this Windows Forms form according to the category chosen in two
' list boxes, and can overwrite one line of a text file. Each selection handler compares the
' selected text against fixed category strings and sets the matching panels' visibility. The file
' helper reads the whole file into memory, replaces one line, then writes every line back.
Imports System.IO

Partial Public Class Team2Classe1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' lineNumber is 1-based. Zero, or a number past the last line, changes nothing, but the file
    ''' is still rewritten in full.
    ''' </summary>
    Private Sub ChangeLine(ByVal file As String, ByVal lineNumber As UInt32, ByVal newvalue As String)

        Dim reader As New StreamReader(file)
        Dim content As New List(Of String)()

        ' The whole file must be read before the writer opens, because StreamWriter(path)
        ' truncates the file on open.
        While (reader.EndOfStream = False)
            content.Add(reader.ReadLine())
        End While

        reader.Close()

        ' With three lines, lineNumber 3 replaces index 2, while lineNumber 4 fails the count
        ' check and is skipped.
        If (lineNumber > 0 AndAlso content.Count >= lineNumber) Then
            content(lineNumber - 1) = newvalue
        End If


        Dim writer As New StreamWriter(file)

        ' WriteLine ends every line with a newline, including the last one.
        For Each line As String In content
            writer.WriteLine(line)
        Next

        writer.Flush()
        writer.Close()

    End Sub

    Private Sub ListPrim_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListPrim.SelectedIndexChanged
        ' "Riot Shield" hides all five panels. A selection matching no string leaves visibility as
        ' it was.
        If (ListPrim.SelectedItem = "Assault Rifles") Then
            Shoutgun.Visible = False
            SuBMA.Visible = False
            lightMa.Visible = False
            Sniper.Visible = False
            Assault.Visible = True
        End If
        If (ListPrim.SelectedItem = "Sub Machine Guns") Then
            Shoutgun.Visible = False
            SuBMA.Visible = True
            lightMa.Visible = False
            Sniper.Visible = False
            Assault.Visible = False
        End If
        If (ListPrim.SelectedItem = "Light Machine Guns") Then
            Shoutgun.Visible = False
            SuBMA.Visible = False
            lightMa.Visible = True
            Sniper.Visible = False
            Assault.Visible = False
        End If
        If (ListPrim.SelectedItem = "Sniper Rifles") Then
            Shoutgun.Visible = False
            SuBMA.Visible = False
            lightMa.Visible = False
            Sniper.Visible = True
            Assault.Visible = False
        End If
        If (ListPrim.SelectedItem = "Shoutguns") Then
            Shoutgun.Visible = True
            SuBMA.Visible = False
            lightMa.Visible = False
            Sniper.Visible = False
            Assault.Visible = False
        End If
        If (ListPrim.SelectedItem = "Riot Shield") Then
            Shoutgun.Visible = False
            SuBMA.Visible = False
            lightMa.Visible = False
            Sniper.Visible = False
            Assault.Visible = False
        End If
    End Sub

    Private Sub ListSecin_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListSecin.SelectedIndexChanged
        ' SecPerk stays visible for both pistol categories but is hidden for "Launchers".
        If (ListSecin.SelectedItem = "Machine Pistols") Then
            SecPerk.Visible = True
            MachinePistols.Visible = True
            HandGun.Visible = False
            Launchers.Visible = False
        End If
        If (ListSecin.SelectedItem = "Hand Guns") Then
            SecPerk.Visible = True
            MachinePistols.Visible = False
            HandGun.Visible = True
            Launchers.Visible = False
        End If
        If (ListSecin.SelectedItem = "Launchers") Then
            SecPerk.Visible = False
            MachinePistols.Visible = False
            HandGun.Visible = False
            Launchers.Visible = True
        End If
    End Sub

End Class
