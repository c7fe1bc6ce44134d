' Shows the panel that matches the category picked in each list. A choice in ListPrim shows one of
' the Assault, SuBMA, lightMa, Sniper or Shoutgun panels and hides the rest. A choice in ListSecin
' shows one of the MachinePistols, HandGun or Launchers panels and sets whether SecPerk is
' visible. ChangeLine replaces one line of a text file by reading the whole file into memory and
' then writing it back.
Partial Public Class Team2Classe4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' lineNumber counts from 1, so a lineNumber of 3 replaces text(2), which is the third line.
    ''' </summary>
    Private Sub ChangeLine(ByVal file As String, ByVal lineNumber As UInteger, ByVal newvalue As String)

        Dim sr As New System.IO.StreamReader(file)
        Dim text As New List(Of String)()
        While Not sr.EndOfStream
            text.Add(sr.ReadLine())
        End While
        ' The reader is closed before the writer opens the same path, because constructing a
        ' StreamWriter on a path truncates the existing file.
        sr.Close()
        ' A line is replaced only when the file has at least lineNumber lines; otherwise the file is
        ' written back unchanged.
        If text.Count >= lineNumber Then
            text(CInt(lineNumber) - 1) = newvalue
        End If
        ' Each line is written with WriteLine, so the rewritten file always ends with a line
        ' terminator, even if the original did not.
        Dim sw As New System.IO.StreamWriter(file)
        For Each L As String In text
            sw.WriteLine(L)
        Next
        sw.Flush()
        sw.Close()

    End Sub

    Private Sub ListPrim_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ListPrim.SelectedIndexChanged

        ' Each category is checked in its own If, so an item that matches none of these strings
        ' leaves every panel's visibility as it was.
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
        ' Riot Shield hides all five primary panels.
        If ListPrim.SelectedItem = "Riot Shield" Then
            Shoutgun.Visible = False
            SuBMA.Visible = False
            lightMa.Visible = False
            Sniper.Visible = False
            Assault.Visible = False
        End If
    End Sub


    Private Sub ListSecin_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ListSecin.SelectedIndexChanged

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
            ' SecPerk stays visible for both pistol categories and is hidden only for Launchers.
            SecPerk.Visible = False
            MachinePistols.Visible = False
            HandGun.Visible = False
            Launchers.Visible = True
        End If
    End Sub

End Class
