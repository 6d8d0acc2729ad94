' Keeps Team1Class1 docked at the form's right edge and slides its width open or shut on a
' background worker, while the form fades in on load and out on close. Load shows Team1Class1 at
' zero width. bgw is started with a Boolean argument, reports each new width, and ProgressChanged
' applies it on the UI thread. Closing cancels any running sweep, and one button saves the srcFFA
' text to a .dsr file.
Imports System.Threading
Imports System.ComponentModel

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Form1_LocationChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        Team1Class1.Location = New System.Drawing.Point(Me.Right, Me.Top)
    End Sub

    Private Sub bgw_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgw.DoWork
        ' True widens from 0 to 449 and False narrows back, one pixel every 20 ms, so a full sweep
        ' takes about nine seconds; cancellation is checked before each step.
        Select Case e.Argument
            Case True
                For i As Integer = 0 To 449
                    If bgw.CancellationPending Then
                        e.Cancel = True
                        Exit For
                    End If
                    bgw.ReportProgress(i, i)
                    Thread.Sleep(20)
                Next
            Case False
                For i As Integer = 449 To 0 Step -1
                    If bgw.CancellationPending Then
                        e.Cancel = True
                        Exit For
                    End If
                    bgw.ReportProgress(i, i)
                    Thread.Sleep(20)
                Next
        End Select
    End Sub

    Private Sub bgw_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgw.ProgressChanged
        ' UserState carries the width, and the height follows the form.
        Team1Class1.Size = New Size(CInt(e.UserState), Me.Height)
    End Sub

    Public Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        For d As Double = 0 To 1.1 Step 0.1
            Me.Opacity = d
            Me.Refresh()
            Thread.Sleep(25)
        Next
        ' Both flags must be set before RunWorkerAsync, or ReportProgress and CancelAsync throw
        ' InvalidOperationException.
        bgw.WorkerReportsProgress = True
        bgw.WorkerSupportsCancellation = True
        Team1Class1.Show()
        Team1Class1.Size = New Size(0, Me.Height)
        Team1Class1.Location = New System.Drawing.Point(Me.Right, Me.Top)
        Me.ListFlood.SelectedItem = "Yes"
        Me.ListDeadChat.SelectedItem = "No"
        Me.ListVote.SelectedItem = "Yes"
        Me.ListVoice.SelectedItem = "Voice Off"
    End Sub

    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Opacity steps from 0.60 down to 0.10 by 0.05, which is eleven steps that block the UI
        ' thread for about 275 ms.
        For d As Integer = 60 To 10 Step -5
            Me.Opacity = d / 100
            Me.Refresh()
            Thread.Sleep(25)
        Next
        If bgw.IsBusy = True Then
            bgw.CancelAsync()
        End If
    End Sub

    Private Sub MButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MButton3.Click
        Save.Filter = "dsr(*.dsr)| *.dsr"
        If Save.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
        If (Save.FileName <> "") Then
            ' Opening for Output and then closing creates or empties the file before WriteAllText
            ' overwrites it.
            FileOpen(1, Save.FileName, OpenMode.Output)
            FileClose(1)
            My.Computer.FileSystem.WriteAllText(Save.FileName, srcFFA.Text, False)
        End If
    End Sub

    Private Sub MButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MButton2.Click
        Form2.Show()
    End Sub

    Private Sub MButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MButton1.Click
        Me.Close()
    End Sub
End Class
