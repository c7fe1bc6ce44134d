' Works through a form that rewrites one line of a text file in place and switches which weapon
' panels are visible based on the category picked in two list boxes. The file helper reads every
' line into memory, replaces one entry, then writes the whole list back. Each list-box handler
' compares the selected text against fixed category names and sets the visibility of a group of
' panels.
Imports System.IO
Partial Public Class Team1Classe1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Replaces one line of a text file. lineNumber is 1-based and must be at least 1. A number
    ''' past the last line changes nothing, but the file is still rewritten.
    ''' </summary>
    Private Sub ChangeLine(ByVal file As String, ByVal lineNumber As UInt32, ByVal newvalue As String)
        ' The whole file is read and the reader closed before the writer opens, because opening a
        ' StreamWriter on the same path empties the file.
        Dim reader As New StreamReader(file)
        Dim FileContents As New List(Of String)

        Do While reader.EndOfStream = False
            FileContents.Add(reader.ReadLine)
        Loop
        reader.Close()

        ' With three lines, lineNumber 2 replaces index 1, while lineNumber 5 fails this test and
        ' leaves the list unchanged.
        If FileContents.Count >= lineNumber Then
            FileContents.Item(CInt(lineNumber) - 1) = newvalue
        End If

        Dim writer As StreamWriter
        ' Each line is written back with WriteLine, so the rewritten file always ends with a line
        ' break, whether or not the original did.
        writer = New StreamWriter(file)

        For Each line As String In FileContents
            writer.WriteLine(line)
        Next

        writer.Flush()
        writer.Close()
    End Sub

    Private Sub ListPrim_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListPrim.SelectedIndexChanged
        ' Each branch sets all five primary panels, so at most one is visible afterwards. "Riot
        ' Shield" hides them all, and any other text leaves them as they were.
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


    Private Sub ListSecin_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListSecin.SelectedIndexChanged

        ' SecPerk is shown for both pistol categories but hidden for "Launchers", alongside the
        ' single matching weapon panel.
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
