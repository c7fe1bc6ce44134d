Imports System.IO
Partial Public Class Team1Classe2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Replaces the content of a specified line in a file
    ''' </summary>
    ''' <param name="file">The path to the file to edit</param>
    ''' <param name="lineNumber">The number of the line to change</param>
    ''' <param name="newvalue">The new line to replace the old value with</param>
    Private Sub ChangeLine(ByVal file As String, ByVal lineNumber As UInteger, ByVal newvalue As String)
        'create a file reader
        Dim sr As New StreamReader(file)

        'I don't think a stringbuilder or some such would help here because we have to insert the line somewhere
        'in the middle (and remove the line that's there), so simply use a list which is good at these things
        Dim contents As New List(Of String)

        'write the whole content into the list
        While sr.EndOfStream = False
            ' ReadLine strips the line terminators. WriteLine below adds them back.
            contents.Add(sr.ReadLine())
        End While

        'close the stream to prevend file locks and such
        'also so the file can be written to if the original file is used as output file
        sr.Close()

        'now change your line, assuming the line is actually in the file (if the file isn't as long as the line you're searching for)
        If contents.Count >= lineNumber Then
            ' Line numbers are 1-based, so lineNumber = 3 replaces contents(2), the third line of
            ' the file.
            contents(CInt(lineNumber) - 1) = newvalue
        End If

        'write the contents to the file, if you wanted to use another file just provide another parameter and use its path
        Dim sw As New StreamWriter(file)

        ' Every line, including the last, is written with a line terminator, so a file that had no
        ' trailing newline ends with one after this rewrite.
        For Each line As String In contents
            sw.WriteLine(line)
        Next

        'make sure everything's written to the file and release the filehandle (close the file)
        sw.Flush()
        sw.Close()
    End Sub


    ''' <summary>
    ''' Each known category sets all five weapon lists, so at most one stays visible whatever was
    ''' shown before. Text that matches no branch leaves the visibility as it was.
    ''' </summary>
    Private Sub ListPrim_SelectedIndexChanged(sender As System.Object, _
                                              ByVal e As System.EventArgs) _
                                              Handles ListPrim.SelectedIndexChanged
        ' The match is on the exact item text, so a renamed item in ListPrim must be renamed here
        ' too, spelling included.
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

        ' Riot Shield has no weapon list, so every list is hidden.
        If ListPrim.SelectedItem = "Riot Shield" Then
            Shoutgun.Visible = False
            SuBMA.Visible = False
            lightMa.Visible = False
            Sniper.Visible = False
            Assault.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Each branch sets all four controls, so the previous category's list never stays visible.
    ''' Text that matches no branch leaves everything unchanged.
    ''' </summary>
    Private Sub ListSecin_SelectedIndexChanged(sender As System.Object, _
                                               ByVal e As System.EventArgs) _
                                               Handles ListSecin.SelectedIndexChanged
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

        ' SecPerk is hidden only for Launchers and shown for the two pistol categories.
        If ListSecin.SelectedItem = "Launchers" Then
            SecPerk.Visible = False
            MachinePistols.Visible = False
            HandGun.Visible = False
            Launchers.Visible = True

        End If

    End Sub

End Class
