''' <summary>
''' Checks the theme's title-bar drag and a real click on an MButton with the X pointer through
''' Mouse. A drag starting inside or below the title bar must move Form1 by the pointer's offset or
''' leave it in place.
''' </summary>
Module ThemeTests

    ' Dragging the title bar with the real mouse moves the borderless window.
    Public Sub DraggingTheTitleBarMovesTheWindow()
        Forms.Form1.Show()
        Pump()
        Dim Before As Point = Forms.Form1.Location
        Dim Grip As Point = Forms.Form1.PointToScreen(New Point(100, 10))
        Mouse(String.Format("mousemove {0} {1} mousedown 1 mousemove {2} {3} mouseup 1", Grip.X, Grip.Y, Grip.X + 40, Grip.Y + 30))
        ' Each move adds the pointer's offset from DragStart, so a 40, 30 drag must move the form
        ' by exactly 40, 30.
        Check(Forms.Form1.Location = New Point(Before.X + 40, Before.Y + 30), "the window followed the mouse: " & Forms.Form1.Location.ToString())
    End Sub

    Public Sub DraggingBelowTheTitleBarLeavesTheWindow()
        Forms.Form1.Show()
        Pump()
        Dim Before As Point = Forms.Form1.Location
        Dim Grip As Point = Forms.Form1.PointToScreen(New Point(200, 40))
        Mouse(String.Format("mousemove {0} {1} mousedown 1 mousemove {2} {3} mouseup 1", Grip.X, Grip.Y, Grip.X + 40, Grip.Y + 30))
        ' A press at y 40 lies below the default TitleHeight of 25, so Dragging never starts.
        Check(Forms.Form1.Location = Before, "the window stayed: " & Forms.Form1.Location.ToString())
    End Sub

    ' A real click on an MButton runs its Click handler: the editor's X closes the editor.
    Public Sub AClickOnAnMButtonRunsItsHandler()
        ChooseFile(SampleCopy())
        Press(Forms.Form1.MButton3)
        Dim Editor As Form = OpenForm(GetType(Team1Classe1))
        Dim X As Control = Editor.Controls("MButton1")
        Dim Spot As Point = X.PointToScreen(New Point(X.Width \ 2, X.Height \ 2))
        ' Unlike Press, this click reaches the button through its real mouse handling.
        Mouse(String.Format("mousemove {0} {1} click 1", Spot.X, Spot.Y))
        Check(Editor.IsDisposed, "X closed the editor")
    End Sub

End Module
