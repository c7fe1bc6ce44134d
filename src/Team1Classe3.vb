' Lets the user pick primary and secondary weapon categories and shows only the matching group of
' controls, and offers a helper that rewrites one line of a text file. Each list's selection
' handler sets the visibility of all of that list's groups at once, so after a recognised choice
' only one group per list is shown. ChangeLine loads the whole file into memory, replaces one
' line, then writes every line back.
Partial Public Class Team1Classe3
    Inherits System.Windows.Forms.Form

    Private Sub ChangeLine(ByVal file As String, _
                           ByVal lineNumber As UInteger, _
                           ByVal newvalue As String)

        ' The whole file is read and the reader closed before the StreamWriter below opens the
        ' same path, because that writer truncates the file on opening.
        Dim Reader As New IO.StreamReader(file)
        Dim AllLines As New List(Of String)
        Do Until Reader.EndOfStream
            AllLines.Add(Reader.ReadLine)
        Loop
        Reader.Close()

        ' lineNumber is 1-based. With 3 lines, lineNumber 3 replaces index 2, while lineNumber 4
        ' changes nothing but the file is still rewritten.
        If AllLines.Count >= lineNumber Then
            AllLines(CInt(lineNumber) - 1) = newvalue
        End If

        Dim Writer As New IO.StreamWriter(file)
        For Each sline As String In AllLines
            Writer.WriteLine(sline)
        Next
        Writer.Flush()
        Writer.Close()

    End Sub

    Private Sub ListPrim_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListPrim.SelectedIndexChanged

        ' SelectedItem is compared as text, so a selection matching none of the six strings leaves
        ' every panel as it was.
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

        ' "Riot Shield" hides all five panels, so no weapon group is shown.
        If ListPrim.SelectedItem = "Riot Shield" Then

            Shoutgun.Visible = False
            SuBMA.Visible = False
            lightMa.Visible = False
            Sniper.Visible = False
            Assault.Visible = False
        End If

    End Sub

    Private Sub ListSecin_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListSecin.SelectedIndexChanged

        ' SecPerk is shown for both pistol categories and is hidden only when Launchers is chosen.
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
