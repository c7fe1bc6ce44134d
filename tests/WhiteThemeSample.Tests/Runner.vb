''' <summary>
''' Runs every public Sub of the *Tests modules on the UI thread, with the program's own default
''' forms, and prints the closing line "N passed, N failed".
''' </summary>
Module Runner
    Private Passed As Integer
    Private Failed As Integer

    <STAThread()>
    Function Main() As Integer
        For Each Group As Type In {GetType(MainWindowTests), GetType(ThemeTests), GetType(EditorTests)}
            For Each Test As MethodInfo In Group.GetMethods(BindingFlags.Public Or BindingFlags.Static Or BindingFlags.DeclaredOnly).OrderBy(Function(M) M.MetadataToken)
                Try
                    Test.Invoke(Nothing, Nothing)
                    Passed += 1
                    Console.WriteLine("pass  " & Group.Name & "." & Test.Name)
                Catch Ex As TargetInvocationException
                    Failed += 1
                    Console.WriteLine("FAIL  " & Group.Name & "." & Test.Name & ": " & Ex.GetBaseException().Message)
                End Try
                CloseAll()
            Next
        Next
        Console.WriteLine(Passed & " passed, " & Failed & " failed")
        Return If(Failed = 0, 0, 1)
    End Function

    ''' <summary>The program's default form instances, as its own code reaches them.</summary>
    Friend ReadOnly Property Forms As Global.White_Theme_Sample.My.MyProject.MyForms
        Get
            Return Global.White_Theme_Sample.My.MyProject.Forms
        End Get
    End Property

    Friend Sub Check(ByVal Condition As Boolean, ByVal What As String)
        If Not Condition Then Throw New Exception(What)
    End Sub

    Friend Sub Pump()
        For I As Integer = 1 To 5
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Next
    End Sub

    Friend Function OpenForm(ByVal Kind As Type) As Form
        Return Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(F) F.GetType() Is Kind AndAlso F.Visible)
    End Function

    Private Sub CloseAll()
        For Each Open As Form In Application.OpenForms.Cast(Of Form)().ToList()
            Open.Close()
        Next
        Pump()
    End Sub

    ''' <summary>Raises a click on the control the way its own mouse handling does.</summary>
    Friend Sub Press(ByVal Target As Control, Optional ByVal Settle As Boolean = True)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Target, {EventArgs.Empty})
        If Settle Then Pump()
    End Sub

    ''' <summary>Moves and clicks the real X pointer with xdotool, then lets the program handle it.</summary>
    Friend Sub Mouse(ByVal Arguments As String)
        Using Tool As Process = Process.Start(New ProcessStartInfo("xdotool", Arguments) With {.UseShellExecute = False})
            Tool.WaitForExit()
        End Using
        Pump()
    End Sub

    ''' <summary>
    ''' Runs Action while a timer answers each message box that it opens; returns their texts.
    ''' </summary>
    Friend Function Messages(ByVal Action As Action) As List(Of String)
        Dim Seen As New List(Of String)
        Dim Answer As New Timer With {.Interval = 100}
        AddHandler Answer.Tick, Sub()
                                    For Each Box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(F) F.GetType().Name = "MessageBoxForm").ToList()
                                        Seen.Add(CStr(Box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Box)))
                                        Box.Close()
                                    Next
                                End Sub
        Answer.Start()
        Try
            Action()
            Pump()
        Finally
            Answer.Stop()
        End Try
        Return Seen
    End Function

    ''' <summary>A fresh copy of stubs/sample.dsr in a temp folder.</summary>
    Friend Function SampleCopy() As String
        Dim Folder As String = AppDomain.CurrentDomain.BaseDirectory
        Do Until File.Exists(Path.Combine(Folder, "stubs", "sample.dsr"))
            Folder = Path.GetDirectoryName(Folder.TrimEnd(Path.DirectorySeparatorChar))
        Loop
        Dim Copy As String = Path.Combine(Path.GetTempPath(), "WhiteThemeSample.Tests", Guid.NewGuid().ToString("N"), "recipe.dsr")
        Directory.CreateDirectory(Path.GetDirectoryName(Copy))
        File.Copy(Path.Combine(Folder, "stubs", "sample.dsr"), Copy)
        Return Copy
    End Function

    ''' <summary>
    ''' Shows the main window and picks FileName with "...": types it into Mono's file dialog and
    ''' presses its Open button, as a user would.
    ''' </summary>
    Friend Sub ChooseFile(ByVal FileName As String)
        Forms.Form1.Show()
        Pump()
        Dim Fill As New Timer With {.Interval = 200}
        AddHandler Fill.Tick, Sub()
                                  Dim Dialog As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(F) F.GetType().Name = "DialogForm")
                                  If Dialog Is Nothing Then Return
                                  Fill.Stop()
                                  Dim Controls As List(Of Control) = Dialog.Controls.Cast(Of Control)().ToList()
                                  Dim NameLabel As Label = Controls.OfType(Of Label)().First(Function(L) L.Text = "File name:")
                                  Controls.OfType(Of ComboBox)().OrderBy(Function(C) Math.Abs(C.Top - NameLabel.Top)).First().Text = FileName
                                  Controls.OfType(Of Button)().First(Function(B) B.Text = "Open").PerformClick()
                              End Sub
        Fill.Start()
        Press(Forms.Form1.MButton13)
        Fill.Stop()
    End Sub
End Module
