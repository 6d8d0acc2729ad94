' Loads a text resource embedded in the assembly into TextBox1, and lets the user drag the window
' by pressing and moving over that text box. A timer started with the form clears the text
' selection on every tick and closes the form once End is pressed; the timer is stopped and
' disposed after the form closes.
Imports System.IO
Imports System.Text

Public Class Form2
    Dim x As Integer
    Dim Y As Integer
    ''' <summary>
    ''' Enabled at construction with a 1 ms interval, so polling begins as soon as the form exists.
    ''' </summary>
    Private WithEvents KeyLogger As New Timer With {.Interval = 1, .Enabled = True}

    Private Declare Function GetAsyncKeyState Lib "user32" (ByVal vKey As Integer) As Short

    Private Sub Form2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim st As IO.Stream = System.Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream("White_Theme_Sample.dEViATED.nfo")

        If st IsNot Nothing Then
            Dim sr As New IO.StreamReader(st, Encoding.GetEncoding("Cp437"))
            Dim fileContent As String
            fileContent = sr.ReadToEnd()
            TextBox1.Text = fileContent

            sr.Close()
        End If
        TextBox1.SelectionStart = 0
    End Sub

    Private Sub Form2_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        KeyLogger.Stop()
        KeyLogger.Dispose()
    End Sub

    Private Sub KeyLogger_Tick() Handles KeyLogger.Tick
        TextBox1.Select(0, 0)
        ' GetAsyncKeyState reads the key system-wide, so pressing End in any application closes
        ' this window.
        If GetAsyncKeyState(Keys.End) Then
            Me.Close()
        End If
    End Sub

    Private Sub TextBox1_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles TextBox1.MouseDown
        ' Records the cursor's offset from the form's top-left corner at press time, so dragging
        ' keeps that point under the cursor.
        x = MousePosition.X - Me.Location.X
        Y = MousePosition.Y - Me.Location.Y
    End Sub

    Private Sub TextBox1_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles TextBox1.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left = True Then
            Dim Position As New Point
            Position = System.Windows.Forms.Control.MousePosition
            ' For example, pressed at 30,20 inside the form, a cursor at screen 500,400 moves the
            ' form to 470,380.
            Position.X = Position.X - x
            Position.Y = Position.Y - Y
            Me.Location = Position
        End If
    End Sub
End Class
