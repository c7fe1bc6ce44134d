''' <summary>
''' Paints a borderless window: a dark face with a title bar that shows Text. Dragging the title
''' bar with the left mouse button moves the form.
''' </summary>
Public Class MTheme
    Inherits Control

    Private _TitleHeight As Integer = 25
    Private _TitleAlign As HorizontalAlignment = HorizontalAlignment.Left
    Private Dragging As Boolean
    Private DragStart As Point

    Public Sub New()
        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
        BackColor = Color.FromArgb(41, 41, 41)
        ForeColor = Color.White
    End Sub

    Public Property TitleHeight() As Integer
        Get
            Return _TitleHeight
        End Get
        Set(ByVal value As Integer)
            _TitleHeight = value
            Invalidate()
        End Set
    End Property

    Public Property TitleAlign() As HorizontalAlignment
        Get
            Return _TitleAlign
        End Get
        Set(ByVal value As HorizontalAlignment)
            _TitleAlign = value
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
        MyBase.OnTextChanged(e)
        Invalidate()
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Dim G As Graphics = e.Graphics
        G.Clear(BackColor)
        Dim Title As New Rectangle(0, 0, Width, _TitleHeight)
        Using Bar As New SolidBrush(Color.FromArgb(25, 25, 25))
            G.FillRectangle(Bar, Title)
        End Using
        Dim Flags As TextFormatFlags = TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine
        Select Case _TitleAlign
            Case HorizontalAlignment.Center : Flags = Flags Or TextFormatFlags.HorizontalCenter
            Case HorizontalAlignment.Right : Flags = Flags Or TextFormatFlags.Right
        End Select
        Title.Inflate(-6, 0)
        TextRenderer.DrawText(G, Text, Font, Title, ForeColor, Flags)
        Using Border As New Pen(Color.FromArgb(70, 70, 70))
            G.DrawRectangle(Border, 0, 0, Width - 1, Height - 1)
        End Using
    End Sub

    Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
        MyBase.OnMouseDown(e)
        If e.Button = MouseButtons.Left AndAlso e.Y < _TitleHeight Then
            Dragging = True
            DragStart = e.Location
        End If
    End Sub

    Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
        MyBase.OnMouseMove(e)
        If Dragging Then
            Dim Window As Form = FindForm()
            Window.Location = New Point(Window.Left + e.X - DragStart.X, Window.Top + e.Y - DragStart.Y)
        End If
    End Sub

    Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
        MyBase.OnMouseUp(e)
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

    Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
        MyBase.OnTextChanged(e)
        Invalidate()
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
