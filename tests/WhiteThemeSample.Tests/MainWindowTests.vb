Module MainWindowTests

    ' The start makes Form1 the main form and shows it; its X fades it out and ends.
    Public Sub StartShowsTheMainWindowAndXEndsTheProgram()
        Dim Started As Form = Nothing
        Dim Probe As New Timer With {.Interval = 200}
        AddHandler Probe.Tick, Sub()
                                   Dim Main As Form = Global.White_Theme_Sample.My.MyProject.Application.ApplicationContext.MainForm
                                   If Main Is Nothing OrElse Not Main.Visible Then Return
                                   Probe.Stop()
                                   Started = Main
                                   Check(Main Is Forms.Form1 AndAlso Main.Text = "MW3 Class" AndAlso Main.Opacity = 1, "Form1 is the shown main form")
                                   ' No events are handled here: the end of the program is left to Run.
                                   Press(Forms.Form1.MButton1, Settle:=False)
                               End Sub
        Probe.Start()
        Global.White_Theme_Sample.My.MyProject.Application.Run(New String() {})
        Probe.Stop()
        Check(Started IsNot Nothing, "the start showed a main form")
        Check(Started.IsDisposed AndAlso Application.OpenForms.Count = 0, "X closed the main window and the program ended")
    End Sub

    ' "..." opens the file dialog; the file chosen there shows in saveunder.
    Public Sub TheFileChosenInTheDialogShowsInTheBox()
        Dim Recipe As String = SampleCopy()
        ChooseFile(Recipe)
        Check(Forms.Form1.saveunder.Text = Recipe, "saveunder holds the chosen path, not '" & Forms.Form1.saveunder.Text & "'")
    End Sub

    ' Without ".dsr" in the path no editor opens and the message shows.
    Public Sub AnEditorButtonWithoutADsrPathOnlyWarns()
        Forms.Form1.Show()
        Pump()
        Dim Seen As List(Of String) = Messages(Sub() Press(Forms.Form1.MButton3))
        Check(Seen.SequenceEqual({"Choose First ure .dsr File!!!"}), "the warning shows once")
        Check(OpenForm(GetType(Team1Classe1)) Is Nothing, "no editor opens")
    End Sub

    ' Each button opens the editor of its team whose title it names.
    Public Sub EachEditorButtonOpensTheEditorItNames()
        ChooseFile(SampleCopy())
        For Each Pair In {(Forms.Form1.MButton3, GetType(Team1Classe1)), (Forms.Form1.MButton4, GetType(Team1Classe2)),
                          (Forms.Form1.MButton5, GetType(Team1Classe3)), (Forms.Form1.MButton6, GetType(Team1Classe4)),
                          (Forms.Form1.MButton7, GetType(Team1Classe5)), (Forms.Form1.MButton12, GetType(Team2Classe1)),
                          (Forms.Form1.MButton11, GetType(Team2Classe2)), (Forms.Form1.MButton10, GetType(Team2Classe3)),
                          (Forms.Form1.MButton9, GetType(Team2Classe4)), (Forms.Form1.MButton8, GetType(Team2Classe5))}
            Press(Pair.Item1)
            Dim Editor As Form = OpenForm(Pair.Item2)
            Check(Editor IsNot Nothing, Pair.Item1.Name & " opens " & Pair.Item2.Name)
            Check(Editor.Controls("MTheme1").Text = Pair.Item1.Text.Replace(" ", "") & " Editor.", Pair.Item1.Name & " opens the editor it names")
            Editor.Close()
            Pump()
        Next
    End Sub

    ' Info opens Form2; its X closes it.
    Public Sub InfoOpensTheInfoWindowAndItsXClosesIt()
        Forms.Form1.Show()
        Pump()
        Press(Forms.Form1.MButton2)
        Dim Info As Form = OpenForm(GetType(Form2))
        Check(Info IsNot Nothing AndAlso Info.Controls("MTheme1").Text = "Info", "Info opens Form2")
        Press(Info.Controls("MButton1"))
        Check(Info.IsDisposed, "X closes Form2")
    End Sub

End Module
