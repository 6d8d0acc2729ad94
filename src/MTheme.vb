''' <summary>
''' The form's background: a dark surface with a title bar that shows Text, aligned by TitleAlign.
''' The form has no border, so dragging the title bar moves the form.
''' </summary>
Public Class MTheme
    Inherits Control

    ''' <summary>
    ''' Read only by OnPaint; Left needs no text flag, because left alignment is the TextFormatFlags
    ''' default.
    ''' </summary>
    Private _TitleAlign As HorizontalAlignment = HorizontalAlignment.Left
    ''' <summary>
    ''' Shared by OnPaint, which draws the bar this tall, and OnMouseDown, which accepts drags only
    ''' above it, so changing it moves both together.
    ''' </summary>
    Private _TitleHeight As Integer = 25
    ''' <summary>
    ''' The press point in client coordinates; OnMouseMove measures the cursor's drift from it.
    ''' </summary>
    Private DragStart As Point
    Private Dragging As Boolean

    Public Sub New()
        ' With UserPaint and AllPaintingInWmPaint, OnPaint draws everything and no separate
        ' background erase happens; ResizeRedraw repaints the whole control on resize, so the
        ' border follows the new size.
        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
        BackColor = Color.FromArgb(41, 41, 41)
        ForeColor = Color.White
    End Sub

    Public Property TitleAlign() As HorizontalAlignment
        Get
            Return _TitleAlign
        End Get
        Set(ByVal value As HorizontalAlignment)
            _TitleAlign = value
            Invalidate()
        End Set
    End Property

    Public Property TitleHeight() As Integer
        Get
            Return _TitleHeight
        End Get
        Set(ByVal value As Integer)
            _TitleHeight = value
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
        MyBase.OnTextChanged(e)
        Invalidate()
    End Sub

    ' As the background, it stays behind the form's other controls. Under Mono its window can
    ' end up above theirs, so once every window exists the others are raised again, last first.
    Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
        MyBase.OnHandleCreated(e)
        ' Deferred through the message queue, so Restack runs only after this handle creation has
        ' finished.
        BeginInvoke(New MethodInvoker(AddressOf Restack))
    End Sub

    Private Sub Restack()
        If Parent Is Nothing Then Return
        ' Works on a copy, because BringToFront reorders Parent.Controls and would disturb a loop
        ' over the live collection; Parent holds Me, so Count is at least 1.
        Dim Siblings(Parent.Controls.Count - 1) As Control
        Parent.Controls.CopyTo(Siblings, 0)
        ' Raising from last to first keeps the others' order and leaves Me at the back: [A, Me, B]
        ' becomes [B, A, Me] after B, then [A, B, Me] after A.
        For i As Integer = Siblings.Length - 1 To 0 Step -1
            If Siblings(i) IsNot Me Then Siblings(i).BringToFront()
        Next
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        ' Clearing first matters because no background erase precedes OnPaint.
        e.Graphics.Clear(BackColor)
        Dim Title As New Rectangle(0, 0, Width, _TitleHeight)
        Using Bar As New SolidBrush(Color.FromArgb(29, 29, 29))
            e.Graphics.FillRectangle(Bar, Title)
        End Using
        ' A title too wide for the bar is cut with an ellipsis on one line, never wrapped.
        Dim Flags As TextFormatFlags = TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine Or TextFormatFlags.EndEllipsis
        Select Case _TitleAlign
            Case HorizontalAlignment.Center : Flags = Flags Or TextFormatFlags.HorizontalCenter
            Case HorizontalAlignment.Right : Flags = Flags Or TextFormatFlags.Right
        End Select
        ' Pulls the text 6 px in from each side, so at Width 300 it is laid out from x = 6 across
        ' 288 px.
        Title.Inflate(-6, 0)
        TextRenderer.DrawText(e.Graphics, Text, Font, Title, ForeColor, Flags)
        Using Edge As New Pen(Color.FromArgb(60, 60, 60))
            ' One less than the size keeps the right and bottom edges of a 1 px outline inside the
            ' control.
            e.Graphics.DrawRectangle(Edge, 0, 0, Width - 1, Height - 1)
        End Using
    End Sub

    Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
        MyBase.OnMouseDown(e)
        ' With the default height of 25, only presses at Y 0 to 24 start a drag.
        If e.Button = MouseButtons.Left AndAlso e.Y < _TitleHeight Then
            Dragging = True
            DragStart = e.Location
        End If
    End Sub

    Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
        MyBase.OnMouseMove(e)
        Dim Host As Form = FindForm()
        If Dragging AndAlso Host IsNot Nothing Then
            ' Shifts the form by the cursor's drift from the press point. A press at (100, 10)
            ' followed by a move to (105, 12) moves the form by (5, 2), which puts (100, 10) under
            ' the cursor again.
            Host.Location = New Point(Host.Left + e.X - DragStart.X, Host.Top + e.Y - DragStart.Y)
        End If
    End Sub

    Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
        MyBase.OnMouseUp(e)
        ' Any button release ends the drag, not just the left one.
        Dragging = False
    End Sub
End Class

''' <summary>
''' A flat button in the theme's colours: BackColor fills it, lighter while the mouse is over it
''' and darker while pressed, and Text is drawn centred in ForeColor.
''' </summary>
Public Class MButton
    Inherits Control

    ''' <summary>
    ''' Pressed wins over Hover when OnPaint picks the fill colour.
    ''' </summary>
    Private Hover As Boolean
    Private Pressed As Boolean

    Public Sub New()
        SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
        BackColor = Color.FromArgb(41, 41, 41)
        ForeColor = Color.White
        Size = New Size(75, 23)
    End Sub

    Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
        MyBase.OnTextChanged(e)
        Invalidate()
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Dim Fill As Color = BackColor
        If Pressed Then
            ' Darkens by 0.1 when pressed and lightens by 0.3 when hovered; the unchanged
            ' BackColor is used otherwise.
            Fill = ControlPaint.Dark(BackColor, 0.1F)
        ElseIf Hover Then
            Fill = ControlPaint.Light(BackColor, 0.3F)
        End If
        e.Graphics.Clear(Fill)
        Using Edge As New Pen(Color.FromArgb(70, 70, 70))
            e.Graphics.DrawRectangle(Edge, 0, 0, Width - 1, Height - 1)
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
        ' Leaving also clears Pressed, so a press dragged off the button no longer shows as
        ' pressed and is not restored on re-entry.
        Pressed = False
        Invalidate()
    End Sub

    Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
        MyBase.OnMouseDown(e)
        ' Any mouse button shows the pressed look.
        Pressed = True
        Invalidate()
    End Sub

    Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
        MyBase.OnMouseUp(e)
        Pressed = False
        Invalidate()
    End Sub
End Class
