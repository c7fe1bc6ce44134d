' Lets the user pick a primary and a secondary weapon category, showing only the group of controls
' that matches each choice, and also rewrites one line of a text file. ChangeLine reads the whole
' file into memory, replaces the line at a 1-based position, then writes every line back over the
' file. The two list handlers are independent and share no state.
Imports System
Imports System.IO

Partial Public Class Team1Classe4
    Inherits System.Windows.Forms.Form

    Private Sub ChangeLine(ByVal file As String, ByVal lineNumber As UInteger, ByVal newvalue As String)
        Dim reader As New StreamReader(file)
        Dim lines As New List(Of String)()
        While reader.EndOfStream = False
            lines.Add(reader.ReadLine())
        End While
        reader.Close()
        ' lineNumber is 1-based, so for a three-line file a value of 3 replaces lines(2); a value
        ' of 0 or one past the end changes nothing, yet the file is still rewritten below.
        If lineNumber > 0 AndAlso lines.Count >= lineNumber Then
            lines(CInt(lineNumber) - 1) = newvalue
        End If
        ' Opening a StreamWriter on the path overwrites the file, and WriteLine ends every line
        ' with a terminator, so the last line gains one even if it had none.
        Dim writer As New StreamWriter(file)
        For Each line As String In lines
            writer.WriteLine(line)
        Next
        writer.Flush()
        writer.Close()
    End Sub

    ''' <summary>
    ''' Each matching branch shows at most one of the five groups and hides the rest; "Riot Shield"
    ''' hides all five, and an item matching no branch leaves visibility unchanged.
    ''' </summary>
    Private Sub ListPrim_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListPrim.SelectedIndexChanged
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

        If ListPrim.SelectedItem = "Riot Shield" Then
            Shoutgun.Visible = False
            SuBMA.Visible = False
            lightMa.Visible = False
            Sniper.Visible = False
            Assault.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Only "Launchers" hides SecPerk; the other two categories show it alongside their own group.
    ''' </summary>
    Private Sub ListSecin_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListSecin.SelectedIndexChanged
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
