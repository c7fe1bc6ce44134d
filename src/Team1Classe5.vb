' A Windows form that switches which weapon-category controls are visible when the primary or
' secondary list selection changes. It also has a helper that replaces one line of a text file by
' rereading and rewriting the whole file.
Partial Public Class Team1Classe5
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads every line into memory, replaces one by its 1-based number, then rewrites the file in
    ''' full. A line number of 0 or past the end still rewrites the file unchanged.
    ''' </summary>
    Private Sub ChangeLine( _
ByVal file As String, _
ByVal lineNumber As UInteger, _
ByVal newvalue As String)
        Dim reader As New System.IO.StreamReader(file)
        Dim lines As New System.Collections.Generic.List(Of String)
        While Not reader.EndOfStream
            lines.Add(reader.ReadLine())
        End While
        ' The reader must be closed before a writer opens the same path, or the open would fail on
        ' the still-held file.
        reader.Close()

        ' For example, lineNumber 3 on a five-line file replaces lines(2); the 0 check keeps the
        ' index conversion from going negative.
        If lineNumber > 0 AndAlso lines.Count >= lineNumber Then
            lines(CInt(lineNumber) - 1) = newvalue
        End If

        ' This constructor truncates the existing file, so the lines list is the only copy of the
        ' content until it is written out.
        Dim writer As New System.IO.StreamWriter(file)
        For Each line As String In lines
            writer.WriteLine(line)
        Next
        writer.Flush()
        writer.Close()

    End Sub

    ''' <summary>
    ''' Each matching category shows exactly one of the five panels and hides the rest. "Riot
    ''' Shield" hides all five, and an unmatched item leaves the previous visibility untouched.
    ''' </summary>
    Private Sub ListPrim_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListPrim.SelectedIndexChanged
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
    ''' SecPerk stays visible for both pistol categories but is hidden when Launchers is chosen.
    ''' </summary>
    Private Sub ListSecin_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListSecin.SelectedIndexChanged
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
