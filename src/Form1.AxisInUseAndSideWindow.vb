' Rewrites one axis class's inUse setting in the text held in srcFFA when CheckBox1 changes, and
' opens or closes a side window through the background worker bgw when either of two buttons is
' clicked. The checkbox handler picks the slot from the class name shown in lblCCA, stores the
' box's state as its ForeColor, and then replaces the first matching key in srcFFA with the key
' plus the new value. The button handler passes bgw the negation of ausfahren and then flips
' ausfahren, so the argument each run receives matches the flag stored afterwards.
Imports Microsoft.Win32

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Five blocks repeat the same steps with a different name and index, from CustomClass1 editing
    ''' axis.[0] up to CustomClass5 editing axis.[4]. At most one block runs per change. If the
    ''' label text is none of these five, neither the checkbox colour nor srcFFA changes.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged


        If lblCCA.Text = "CustomClass5" Then
            ' ForeColor also serves as the state that the two tests below read. Checked gives
            ' White and writes 1, and cleared gives Red and writes 0. Exactly one of the two
            ' blocks runs, because the colour was just set to one of those two values.
            If CheckBox1.Checked = True Then CheckBox1.ForeColor = Color.White Else CheckBox1.ForeColor = Color.Red


            If CheckBox1.ForeColor = Color.Red Then

                ' The array holds a single key, so the loop below runs once.
                Dim matches2() As String = New String() {"gameOpt defaultClasses.axis.[4].class.inUse"}

                For i As Integer = 0 To matches2.Length - 1
                    ' Only the first case-sensitive match changes, and srcFFA stays as it is when
                    ' the key is absent. The selection spans just the key, so whatever followed it
                    ' stays. For example, a line holding the key then " 1" becomes the key, then "
                    ' 0 //[", then " 1", which leaves the previous value after "//[".
                    If srcFFA.Find(matches2(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(matches2(i)), matches2(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.inUse 0 //["
                    End If
                Next i
            End If
            If CheckBox1.ForeColor = Color.White Then

                Dim matches2() As String = New String() {"gameOpt defaultClasses.axis.[4].class.inUse"}

                For i As Integer = 0 To matches2.Length - 1
                    If srcFFA.Find(matches2(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(matches2(i)), matches2(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.inUse 1 //["
                    End If
                Next i
            End If
        End If

        If lblCCA.Text = "CustomClass4" Then

            If CheckBox1.Checked = True Then CheckBox1.ForeColor = Color.White Else CheckBox1.ForeColor = Color.Red


            If CheckBox1.ForeColor = Color.Red Then

                Dim matches2() As String = New String() {"gameOpt defaultClasses.axis.[3].class.inUse"}

                For i As Integer = 0 To matches2.Length - 1
                    If srcFFA.Find(matches2(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(matches2(i)), matches2(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.inUse 0 //["
                    End If
                Next i
            End If
            If CheckBox1.ForeColor = Color.White Then

                Dim matches2() As String = New String() {"gameOpt defaultClasses.axis.[3].class.inUse"}

                For i As Integer = 0 To matches2.Length - 1
                    If srcFFA.Find(matches2(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(matches2(i)), matches2(i).Length)
                        ' Ticking the box again turns the axis.[3] key followed by " 0 //[ 1" into
                        ' the key followed by " 1 //[ 0 //[ 1". Each rewrite puts its own value
                        ' and "//[" in front of whatever text was already there.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.inUse 1 //["
                    End If
                Next i
            End If
        End If

        If lblCCA.Text = "CustomClass3" Then

            If CheckBox1.Checked = True Then CheckBox1.ForeColor = Color.White Else CheckBox1.ForeColor = Color.Red


            If CheckBox1.ForeColor = Color.Red Then

                Dim matches2() As String = New String() {"gameOpt defaultClasses.axis.[2].class.inUse"}

                For i As Integer = 0 To matches2.Length - 1
                    If srcFFA.Find(matches2(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(matches2(i)), matches2(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.inUse 0 //["
                    End If
                Next i
            End If
            If CheckBox1.ForeColor = Color.White Then

                Dim matches2() As String = New String() {"gameOpt defaultClasses.axis.[2].class.inUse"}

                For i As Integer = 0 To matches2.Length - 1
                    If srcFFA.Find(matches2(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(matches2(i)), matches2(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.inUse 1 //["
                    End If
                Next i
            End If
        End If

        If lblCCA.Text = "CustomClass2" Then

            If CheckBox1.Checked = True Then CheckBox1.ForeColor = Color.White Else CheckBox1.ForeColor = Color.Red


            If CheckBox1.ForeColor = Color.Red Then

                Dim matches2() As String = New String() {"gameOpt defaultClasses.axis.[1].class.inUse"}

                For i As Integer = 0 To matches2.Length - 1
                    If srcFFA.Find(matches2(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(matches2(i)), matches2(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.inUse 0 //["
                    End If
                Next i
            End If
            If CheckBox1.ForeColor = Color.White Then

                Dim matches2() As String = New String() {"gameOpt defaultClasses.axis.[1].class.inUse"}

                For i As Integer = 0 To matches2.Length - 1
                    If srcFFA.Find(matches2(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(matches2(i)), matches2(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.inUse 1 //["
                    End If
                Next i
            End If
        End If

        ' This is the last block. The five names are distinct, so when this one matches, none of
        ' the four blocks above changed anything.
        If lblCCA.Text = "CustomClass1" Then

            If CheckBox1.Checked = True Then CheckBox1.ForeColor = Color.White Else CheckBox1.ForeColor = Color.Red


            If CheckBox1.ForeColor = Color.Red Then

                Dim matches2() As String = New String() {"gameOpt defaultClasses.axis.[0].class.inUse"}

                For i As Integer = 0 To matches2.Length - 1
                    If srcFFA.Find(matches2(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(matches2(i)), matches2(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.inUse 0 //["
                    End If
                Next i
            End If
            If CheckBox1.ForeColor = Color.White Then

                Dim matches2() As String = New String() {"gameOpt defaultClasses.axis.[0].class.inUse"}

                For i As Integer = 0 To matches2.Length - 1
                    If srcFFA.Find(matches2(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(matches2(i)), matches2(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.inUse 1 //["
                    End If
                Next i
            End If
        End If

    End Sub

    ''' <summary>
    ''' Both buttons share this handler, so a click on either one flips the same ausfahren flag and
    ''' starts the same worker.
    ''' </summary>
    Private Sub btnShowTC1_Click(sender As Object, e As EventArgs) Handles btnShowTC1.Click, MButton22.Click

        ' The worker gets the value that the flip below gives, so the first click passes True and
        ' widens the side window. RunWorkerAsync throws InvalidOperationException while a previous
        ' run is still busy, and then neither the flag nor the caption changes.
        bgw.RunWorkerAsync(Not ausfahren)
        If ausfahren = True Then ausfahren = False Else ausfahren = True

        ' The caption toggles on its own text, not on ausfahren. Any caption other than ">>"
        ' becomes ">>". Team 2's copy (MButton22) keeps the same caption.
        If btnShowTC1.Text = ">>" Then btnShowTC1.Text = "<<" Else btnShowTC1.Text = ">>"
        MButton22.Text = btnShowTC1.Text

    End Sub

End Class
