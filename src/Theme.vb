''' <summary>
''' Paints a borderless window: a dark face with a title bar that shows Text. Dragging the title
''' bar with the left mouse button moves the form. The theme paints and drags through its form
''' and keeps no window of its own, so it always lies behind the other controls (under Mono a
''' window of its own may be stacked above them).
''' </summary>
Public Class MTheme
    Inherits Control

    Private Dragging As Boolean
    Private DragStart As Point
    Private Window As Control

    Public Sub New()
        BackColor = Color.FromArgb(41, 41, 41)
        ForeColor = Color.White
        Visible = False
    End Sub

    Public Property TitleHeight As Integer = 25

    Public Property TitleAlign As HorizontalAlignment = HorizontalAlignment.Left

    Protected Overrides Sub OnParentChanged(ByVal e As EventArgs)
        MyBase.OnParentChanged(e)
        Window = Parent
        If Window IsNot Nothing Then
            AddHandler Window.Paint, AddressOf PaintWindow
            AddHandler Window.MouseDown, AddressOf WindowMouseDown
            AddHandler Window.MouseMove, AddressOf WindowMouseMove
            AddHandler Window.MouseUp, AddressOf WindowMouseUp
        End If
    End Sub

    Private Sub PaintWindow(ByVal sender As Object, ByVal e As PaintEventArgs)
        Dim G As Graphics = e.Graphics
        Dim Face As Rectangle = Window.ClientRectangle
        G.Clear(BackColor)
        Dim Title As New Rectangle(0, 0, Face.Width, TitleHeight)
        Using Bar As New SolidBrush(Color.FromArgb(25, 25, 25))
            G.FillRectangle(Bar, Title)
        End Using
        Dim Flags As TextFormatFlags = TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine
        Select Case TitleAlign
            Case HorizontalAlignment.Center : Flags = Flags Or TextFormatFlags.HorizontalCenter
            Case HorizontalAlignment.Right : Flags = Flags Or TextFormatFlags.Right
        End Select
        Title.Inflate(-6, 0)
        TextRenderer.DrawText(G, Text, Font, Title, ForeColor, Flags)
        Using Border As New Pen(Color.FromArgb(70, 70, 70))
            G.DrawRectangle(Border, 0, 0, Face.Width - 1, Face.Height - 1)
        End Using
    End Sub

    Private Sub WindowMouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        If e.Button = MouseButtons.Left AndAlso e.Y < TitleHeight Then
            Dragging = True
            DragStart = e.Location
        End If
    End Sub

    Private Sub WindowMouseMove(ByVal sender As Object, ByVal e As MouseEventArgs)
        If Dragging Then
            Dim Form As Form = Window.FindForm()
            Form.Location = New Point(Form.Left + e.X - DragStart.X, Form.Top + e.Y - DragStart.Y)
        End If
    End Sub

    Private Sub WindowMouseUp(ByVal sender As Object, ByVal e As MouseEventArgs)
        Dragging = False
    End Sub
End Class

''' <summary>
''' A painted button: Text centred in ForeColor on a dark face that lightens under the mouse and
''' darkens while pressed. Click is the control's own event.
''' </summary>
Public Class MButton
    Inherits Control

    Private Hover As Boolean
    Private Pressed As Boolean

    Public Sub New()
        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
        BackColor = Color.FromArgb(41, 41, 41)
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Dim Face As Color = Color.FromArgb(55, 55, 55)
        If Pressed Then
            Face = Color.FromArgb(25, 25, 25)
        ElseIf Hover Then
            Face = Color.FromArgb(80, 80, 80)
        End If
        e.Graphics.Clear(Face)
        Using Border As New Pen(Color.FromArgb(90, 90, 90))
            e.Graphics.DrawRectangle(Border, 0, 0, Width - 1, Height - 1)
        End Using
        TextRenderer.DrawText(e.Graphics, Text, Font, ClientRectangle, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine)
    End Sub

    Protected Overrides Sub OnMouseEnter(ByVal e As EventArgs)
        MyBase.OnMouseEnter(e)
        Hover = True
        Invalidate()
    End Sub

    Protected Overrides Sub OnMouseLeave(ByVal e As EventArgs)
        MyBase.OnMouseLeave(e)
        Hover = False
        Invalidate()
    End Sub

    Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
        MyBase.OnMouseDown(e)
        Pressed = e.Button = MouseButtons.Left
        Invalidate()
    End Sub

    Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
        MyBase.OnMouseUp(e)
        Pressed = False
        Invalidate()
    End Sub
End Class
