' Rewrites one line of a text file and switches which weapon-category controls are visible, based
' on two list selections. ChangeLine reads the whole file into a list, replaces one line counted
' from 1, and writes every line back. Each SelectedIndexChanged handler compares the chosen item's
' text with fixed captions. Only the matching branch sets visibility, and the two handlers touch
' separate controls.
Imports System.IO

Partial Public Class Team2Classe5
    Inherits System.Windows.Forms.Form

    Private Sub ChangeLine(ByVal file As String, ByVal lineNumber As UInt32, ByVal newvalue As String)
        Dim lines As List(Of String)
        Dim reader As New StreamReader(file)
        lines = New List(Of String)
        Do Until reader.EndOfStream
            lines.Add(reader.ReadLine)
        Loop
        ' The reader has to be closed before the writer below opens the same path. Otherwise the
        ' file is still held open for reading and opening it for writing fails.
        reader.Close()
        ' Line numbers start at 1, so lineNumber 3 replaces lines(2). Zero, or a number past the
        ' last line, leaves the list unchanged, but the file is still rewritten.
        If lines.Count >= lineNumber AndAlso lineNumber > 0 Then
            lines.Item(CInt(lineNumber) - 1) = newvalue
        End If
        ' This constructor overwrites the file. Because every line goes out through WriteLine, the
        ' result always ends with a newline.
        Dim writer As New StreamWriter(file)
        For Each line As String In lines
            writer.WriteLine(line)
        Next
        writer.Flush()
        writer.Close()
    End Sub
    Private Sub ListPrim_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListPrim.SelectedIndexChanged
        ' Captions must match exactly. A selection that matches no caption leaves all five
        ' controls as they were.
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

        ' A riot shield selection hides all five category controls.
        If ListPrim.SelectedItem = "Riot Shield" Then

            Shoutgun.Visible = False
            SuBMA.Visible = False
            lightMa.Visible = False
            Sniper.Visible = False
            Assault.Visible = False

        End If
    End Sub

    Private Sub ListSecin_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListSecin.SelectedIndexChanged
        ' SecPerk is shown with machine pistols and hand guns but hidden for launchers.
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
