Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every HandGun pick. It first rewrites the weapon key of the custom class named in
    ''' lblCCA, then sets the picture and the attachment list. Both halves match on the exact
    ''' display text of the pick, so renaming an item in HandGun without changing every matching
    ''' string here leaves the config, the picture and SecPerk unchanged.
    ''' </summary>
    Private Sub HandGun_SelectedIndexChanged(sender As Object, e As EventArgs) Handles HandGun.SelectedIndexChanged
        ' The label counts classes from 1 but the config key counts from 0, so CustomClass5 edits
        ' axis.[4] and CustomClass1 edits axis.[0]. Any other label text skips the config edit,
        ' but the picture and attachments below are still updated.
        If lblCCA.Text = "CustomClass5" Then
            ' The six weapon checks are separate Ifs, not ElseIf. Only one can match because
            ' SelectedItem holds a single value. A pick that matches none of them leaves the text
            ' untouched.
            If HandGun.SelectedItem = "USP .45 Taktik" Then
                ' Only the axis entry at weaponSetups.[1] is edited. This is the line treated as
                ' the sidearm, and no other team or setup index is touched.
                Dim textss3() As String = _
                        {
                           "gameOpt defaultClasses.axis.[4].class.weaponSetups.[1].weapon"
                        }

                ' Declaring i and textss3 inside the If block scopes them to this branch. That is
                ' why the other branches can each use the same two names without a conflict.
                Dim i As Integer
                ' The array holds one key, so this loop runs once. Adding more keys would repeat
                ' the find-and-replace for each one in order.
                For i = 0 To textss3.Length - 1
                    ' Find returns -1 when the key is absent, for example before any file is
                    ' loaded or when the text is empty. In that case nothing is edited and no
                    ' message is shown. MatchCase requires the exact casing of "gameOpt" and the
                    ' rest of the key.
                    If srcFFA.Find(textss3(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        ' The selection starts at the first match and spans only the key's own
                        ' length. Only the first occurrence in the text is affected, even if the
                        ' key appears more than once.
                        srcFFA.Select(srcFFA.Find(textss3(i)), textss3(i).Length)
                        ' Assigning SelectedText replaces the selection in place. The replacement
                        ' starts with the same key, so the next pick for this class can still find
                        ' it. Example: picking "P99" under CustomClass2 writes "gameOpt
                        ' defaultClasses.axis.[1].class.weaponSetups.[1].weapon iw5_p99 // [".
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[1].weapon iw5_usp45 // ["
                    End If
                Next
            End If
            ' The six weapon tests run in order even after one has matched. Once the USP branch
            ' has rewritten the text, this test still runs against the same SelectedItem, so it
            ' fails and writes nothing more.
            If HandGun.SelectedItem = "P99" Then
                ' This key is character for character the same as the one in the USP branch. Only
                ' the weapon id written after it differs between the six branches of one class.
                Dim textss3() As String = _
                        {
                           "gameOpt defaultClasses.axis.[4].class.weaponSetups.[1].weapon"
                        }

                ' The loop counter is reset to 0 by the For statement. Its value from any earlier
                ' branch does not matter.
                Dim i As Integer
                For i = 0 To textss3.Length - 1
                    ' Find searches the whole text from the start each time, not from the caret or
                    ' the current selection. Where the user last clicked in srcFFA has no effect
                    ' on which occurrence is edited.
                    If srcFFA.Find(textss3(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        ' The start position comes from a second Find call rather than a stored
                        ' result. The selection length comes from the key alone, so nothing that
                        ' follows the key on that line is included in the selection.
                        srcFFA.Select(srcFFA.Find(textss3(i)), textss3(i).Length)
                        ' The text that followed the key stays in place after the inserted text.
                        ' For example, if the line read "KEY iw5_usp45 // [x]", it becomes "KEY
                        ' iw5_p99 // [ iw5_usp45 // [x]". Each pick pushes the earlier tail
                        ' further along the line.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[1].weapon iw5_p99 // ["
                    End If
                Next
            End If
            ' The MP412 branch writes the id iw5_mp412. Its key and its loop are the same as in
            ' the branches above.
            If HandGun.SelectedItem = "MP412" Then
                Dim textss3() As String = _
                        {
                           "gameOpt defaultClasses.axis.[4].class.weaponSetups.[1].weapon"
                        }

                Dim i As Integer
                For i = 0 To textss3.Length - 1
                    If srcFFA.Find(textss3(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(textss3(i)), textss3(i).Length)
                        ' This replacement also starts with the full axis.[4] key, so a later pick
                        ' of any handgun under CustomClass5 still finds this line.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[1].weapon iw5_mp412 // ["
                    End If
                Next
            End If
            ' The display text begins with a dot and a space. The test compares the whole string,
            ' so an item entered as "44 Magnum" would match no branch and leave the config, the
            ' picture and SecPerk as they were.
            If HandGun.SelectedItem = ".44 Magnum" Then
                Dim textss3() As String = _
                        {
                           "gameOpt defaultClasses.axis.[4].class.weaponSetups.[1].weapon"
                        }

                Dim i As Integer
                For i = 0 To textss3.Length - 1
                    If srcFFA.Find(textss3(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(textss3(i)), textss3(i).Length)
                        ' The id here is iw5_44magnum. The display text and the id differ in more
                        ' than a prefix, so neither can be built from the other by simple string
                        ' operations.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[1].weapon iw5_44magnum // ["
                    End If
                Next
            End If
            ' The hyphen in "Five-Seven" is part of the match. The id written is iw5_fnfiveseven,
            ' which contains letters that do not appear in the display text.
            If HandGun.SelectedItem = "Five-Seven" Then
                Dim textss3() As String = _
                        {
                           "gameOpt defaultClasses.axis.[4].class.weaponSetups.[1].weapon"
                        }

                Dim i As Integer
                For i = 0 To textss3.Length - 1
                    If srcFFA.Find(textss3(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(textss3(i)), textss3(i).Length)
                        ' As in the other branches, the inserted text ends with " // [". What
                        ' followed the key before the edit now comes after this marker on the same
                        ' line.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[1].weapon iw5_fnfiveseven // ["
                    End If
                Next
            End If
            ' Desert Eagle is the last of the six tests for CustomClass5. After it, control moves
            ' on to the CustomClass4 test, which fails when the label reads CustomClass5.
            If HandGun.SelectedItem = "Desert Eagle" Then
                Dim textss3() As String = _
                        {
                           "gameOpt defaultClasses.axis.[4].class.weaponSetups.[1].weapon"
                        }

                Dim i As Integer
                For i = 0 To textss3.Length - 1
                    If srcFFA.Find(textss3(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(textss3(i)), textss3(i).Length)
                        ' The id written is iw5_deserteagle.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[1].weapon iw5_deserteagle // ["
                    End If
                Next
            End If
        End If
        ' CustomClass4 maps to axis.[3]. Each weapon branch below uses the same key and differs
        ' only in the weapon id that follows it.
        If lblCCA.Text = "CustomClass4" Then
            ' The index [3] appears twice in each CustomClass4 branch, once in the search key and
            ' once in the replacement. If only one of them were changed, the edit would move the
            ' line to another class's key, and the next pick for CustomClass4 would not find it.
            If HandGun.SelectedItem = "USP .45 Taktik" Then
                Dim textss3() As String = _
                        {
                           "gameOpt defaultClasses.axis.[3].class.weaponSetups.[1].weapon"
                        }

                Dim i As Integer
                For i = 0 To textss3.Length - 1
                    If srcFFA.Find(textss3(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        ' This is the same two-step edit as in CustomClass5: Select sets the range
                        ' from the first match and the key length, and the SelectedText assignment
                        ' on the next line overwrites that range.
                        srcFFA.Select(srcFFA.Find(textss3(i)), textss3(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[1].weapon iw5_usp45 // ["
                    End If
                Next
            End If
            ' The P99 branch for axis.[3] differs from its CustomClass5 counterpart only in the
            ' index.
            If HandGun.SelectedItem = "P99" Then
                Dim textss3() As String = _
                        {
                           "gameOpt defaultClasses.axis.[3].class.weaponSetups.[1].weapon"
                        }

                Dim i As Integer
                For i = 0 To textss3.Length - 1
                    If srcFFA.Find(textss3(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(textss3(i)), textss3(i).Length)
                        ' After this replacement, the text contains exactly one more " // ["
                        ' marker on this line than before.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[1].weapon iw5_p99 // ["
                    End If
                Next
            End If
            ' MP412 under CustomClass4 writes iw5_mp412 into the axis.[3] line.
            If HandGun.SelectedItem = "MP412" Then
                Dim textss3() As String = _
                        {
                           "gameOpt defaultClasses.axis.[3].class.weaponSetups.[1].weapon"
                        }

                Dim i As Integer
                For i = 0 To textss3.Length - 1
                    If srcFFA.Find(textss3(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(textss3(i)), textss3(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[1].weapon iw5_mp412 // ["
                    End If
                Next
            End If
            ' This test, like the others, compares SelectedItem with the display text, not with
            ' SelectedIndex. Reordering the items in HandGun does not change which branch runs.
            If HandGun.SelectedItem = ".44 Magnum" Then
                Dim textss3() As String = _
                        {
                           "gameOpt defaultClasses.axis.[3].class.weaponSetups.[1].weapon"
                        }

                Dim i As Integer
                For i = 0 To textss3.Length - 1
                    If srcFFA.Find(textss3(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(textss3(i)), textss3(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[1].weapon iw5_44magnum // ["
                    End If
                Next
            End If
            ' Five-Seven under CustomClass4 writes iw5_fnfiveseven.
            If HandGun.SelectedItem = "Five-Seven" Then
                Dim textss3() As String = _
                        {
                           "gameOpt defaultClasses.axis.[3].class.weaponSetups.[1].weapon"
                        }

                Dim i As Integer
                For i = 0 To textss3.Length - 1
                    If srcFFA.Find(textss3(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(textss3(i)), textss3(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[1].weapon iw5_fnfiveseven // ["
                    End If
                Next
            End If
            ' Desert Eagle under CustomClass4 writes iw5_deserteagle. If the axis.[3] key is
            ' absent from srcFFA, this step does nothing and the code moves on.
            If HandGun.SelectedItem = "Desert Eagle" Then
                Dim textss3() As String = _
                        {
                           "gameOpt defaultClasses.axis.[3].class.weaponSetups.[1].weapon"
                        }

                Dim i As Integer
                For i = 0 To textss3.Length - 1
                    If srcFFA.Find(textss3(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(textss3(i)), textss3(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[1].weapon iw5_deserteagle // ["
                    End If
                Next
            End If
        End If
        ' CustomClass3 maps to axis.[2].
        If lblCCA.Text = "CustomClass3" Then
            ' The CustomClass3 block edits axis.[2]. Only the class index distinguishes it from
            ' the blocks above, and the weapon ids are the same.
            If HandGun.SelectedItem = "USP .45 Taktik" Then
                Dim textss3() As String = _
                        {
                           "gameOpt defaultClasses.axis.[2].class.weaponSetups.[1].weapon"
                        }

                Dim i As Integer
                For i = 0 To textss3.Length - 1
                    If srcFFA.Find(textss3(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(textss3(i)), textss3(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[1].weapon iw5_usp45 // ["
                    End If
                Next
            End If
            ' The P99 branch for axis.[2]. A MatchCase search for "gameOpt
            ' defaultClasses.axis.[2]..." does not match a line written with different casing.
            If HandGun.SelectedItem = "P99" Then
                Dim textss3() As String = _
                        {
                           "gameOpt defaultClasses.axis.[2].class.weaponSetups.[1].weapon"
                        }

                Dim i As Integer
                For i = 0 To textss3.Length - 1
                    If srcFFA.Find(textss3(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(textss3(i)), textss3(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[1].weapon iw5_p99 // ["
                    End If
                Next
            End If
            ' MP412 under CustomClass3. The branch structure is unchanged: declare the key, loop
            ' once, find, select, replace.
            If HandGun.SelectedItem = "MP412" Then
                Dim textss3() As String = _
                        {
                           "gameOpt defaultClasses.axis.[2].class.weaponSetups.[1].weapon"
                        }

                Dim i As Integer
                For i = 0 To textss3.Length - 1
                    If srcFFA.Find(textss3(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(textss3(i)), textss3(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[1].weapon iw5_mp412 // ["
                    End If
                Next
            End If
            ' .44 Magnum under CustomClass3 writes iw5_44magnum into the axis.[2] line.
            If HandGun.SelectedItem = ".44 Magnum" Then
                Dim textss3() As String = _
                        {
                           "gameOpt defaultClasses.axis.[2].class.weaponSetups.[1].weapon"
                        }

                Dim i As Integer
                For i = 0 To textss3.Length - 1
                    If srcFFA.Find(textss3(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(textss3(i)), textss3(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[1].weapon iw5_44magnum // ["
                    End If
                Next
            End If
            ' Five-Seven under CustomClass3.
            If HandGun.SelectedItem = "Five-Seven" Then
                Dim textss3() As String = _
                        {
                           "gameOpt defaultClasses.axis.[2].class.weaponSetups.[1].weapon"
                        }

                Dim i As Integer
                For i = 0 To textss3.Length - 1
                    If srcFFA.Find(textss3(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(textss3(i)), textss3(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[1].weapon iw5_fnfiveseven // ["
                    End If
                Next
            End If
            ' Desert Eagle under CustomClass3. This is the last weapon test before the
            ' CustomClass2 block.
            If HandGun.SelectedItem = "Desert Eagle" Then
                Dim textss3() As String = _
                        {
                           "gameOpt defaultClasses.axis.[2].class.weaponSetups.[1].weapon"
                        }

                Dim i As Integer
                For i = 0 To textss3.Length - 1
                    If srcFFA.Find(textss3(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(textss3(i)), textss3(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[1].weapon iw5_deserteagle // ["
                    End If
                Next
            End If
        End If
        ' CustomClass2 maps to axis.[1].
        If lblCCA.Text = "CustomClass2" Then
            ' The CustomClass2 block edits axis.[1]. The existing worked example for P99 comes
            ' from this block.
            If HandGun.SelectedItem = "USP .45 Taktik" Then
                Dim textss3() As String = _
                        {
                           "gameOpt defaultClasses.axis.[1].class.weaponSetups.[1].weapon"
                        }

                Dim i As Integer
                For i = 0 To textss3.Length - 1
                    If srcFFA.Find(textss3(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(textss3(i)), textss3(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[1].weapon iw5_usp45 // ["
                    End If
                Next
            End If
            ' Writes iw5_p99 for CustomClass2. This is the case traced in the example above the
            ' first SelectedText assignment.
            If HandGun.SelectedItem = "P99" Then
                Dim textss3() As String = _
                        {
                           "gameOpt defaultClasses.axis.[1].class.weaponSetups.[1].weapon"
                        }

                Dim i As Integer
                For i = 0 To textss3.Length - 1
                    If srcFFA.Find(textss3(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(textss3(i)), textss3(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[1].weapon iw5_p99 // ["
                    End If
                Next
            End If
            ' MP412 under CustomClass2.
            If HandGun.SelectedItem = "MP412" Then
                Dim textss3() As String = _
                        {
                           "gameOpt defaultClasses.axis.[1].class.weaponSetups.[1].weapon"
                        }

                Dim i As Integer
                For i = 0 To textss3.Length - 1
                    If srcFFA.Find(textss3(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(textss3(i)), textss3(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[1].weapon iw5_mp412 // ["
                    End If
                Next
            End If
            ' .44 Magnum under CustomClass2.
            If HandGun.SelectedItem = ".44 Magnum" Then
                Dim textss3() As String = _
                        {
                           "gameOpt defaultClasses.axis.[1].class.weaponSetups.[1].weapon"
                        }

                Dim i As Integer
                For i = 0 To textss3.Length - 1
                    If srcFFA.Find(textss3(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(textss3(i)), textss3(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[1].weapon iw5_44magnum // ["
                    End If
                Next
            End If
            ' Five-Seven under CustomClass2.
            If HandGun.SelectedItem = "Five-Seven" Then
                Dim textss3() As String = _
                        {
                           "gameOpt defaultClasses.axis.[1].class.weaponSetups.[1].weapon"
                        }

                Dim i As Integer
                For i = 0 To textss3.Length - 1
                    If srcFFA.Find(textss3(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(textss3(i)), textss3(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[1].weapon iw5_fnfiveseven // ["
                    End If
                Next
            End If
            ' Desert Eagle under CustomClass2.
            If HandGun.SelectedItem = "Desert Eagle" Then
                Dim textss3() As String = _
                        {
                           "gameOpt defaultClasses.axis.[1].class.weaponSetups.[1].weapon"
                        }

                Dim i As Integer
                For i = 0 To textss3.Length - 1
                    If srcFFA.Find(textss3(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(textss3(i)), textss3(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[1].weapon iw5_deserteagle // ["
                    End If
                Next
            End If
        End If
        ' CustomClass1 maps to axis.[0], the first class in the config.
        If lblCCA.Text = "CustomClass1" Then
            ' The CustomClass1 block edits axis.[0]. With the other blocks above, it covers labels
            ' CustomClass1 through CustomClass5. No other label value leads to a config edit.
            If HandGun.SelectedItem = "USP .45 Taktik" Then
                Dim textss3() As String = _
                        {
                           "gameOpt defaultClasses.axis.[0].class.weaponSetups.[1].weapon"
                        }

                Dim i As Integer
                For i = 0 To textss3.Length - 1
                    If srcFFA.Find(textss3(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(textss3(i)), textss3(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[1].weapon iw5_usp45 // ["
                    End If
                Next
            End If
            ' The P99 branch for axis.[0].
            If HandGun.SelectedItem = "P99" Then
                Dim textss3() As String = _
                        {
                           "gameOpt defaultClasses.axis.[0].class.weaponSetups.[1].weapon"
                        }

                Dim i As Integer
                For i = 0 To textss3.Length - 1
                    If srcFFA.Find(textss3(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(textss3(i)), textss3(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[1].weapon iw5_p99 // ["
                    End If
                Next
            End If
            ' MP412 under CustomClass1.
            If HandGun.SelectedItem = "MP412" Then
                Dim textss3() As String = _
                        {
                           "gameOpt defaultClasses.axis.[0].class.weaponSetups.[1].weapon"
                        }

                Dim i As Integer
                For i = 0 To textss3.Length - 1
                    If srcFFA.Find(textss3(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(textss3(i)), textss3(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[1].weapon iw5_mp412 // ["
                    End If
                Next
            End If
            ' .44 Magnum under CustomClass1.
            If HandGun.SelectedItem = ".44 Magnum" Then
                Dim textss3() As String = _
                        {
                           "gameOpt defaultClasses.axis.[0].class.weaponSetups.[1].weapon"
                        }

                Dim i As Integer
                For i = 0 To textss3.Length - 1
                    If srcFFA.Find(textss3(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(textss3(i)), textss3(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[1].weapon iw5_44magnum // ["
                    End If
                Next
            End If
            ' Five-Seven under CustomClass1.
            If HandGun.SelectedItem = "Five-Seven" Then
                Dim textss3() As String = _
                        {
                         "gameOpt defaultClasses.axis.[0].class.weaponSetups.[1].weapon"
                        }

                Dim i As Integer
                For i = 0 To textss3.Length - 1
                    If srcFFA.Find(textss3(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(textss3(i)), textss3(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[1].weapon iw5_fnfiveseven // ["
                    End If
                Next
            End If
            ' Desert Eagle under CustomClass1. This is the last config edit in the method.
            ' Everything after it depends only on the handgun pick.
            If HandGun.SelectedItem = "Desert Eagle" Then
                Dim textss3() As String = _
                        {
                         "gameOpt defaultClasses.axis.[0].class.weaponSetups.[1].weapon"
                        }

                Dim i As Integer
                For i = 0 To textss3.Length - 1
                    If srcFFA.Find(textss3(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(textss3(i)), textss3(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[1].weapon iw5_deserteagle // ["
                    End If
                Next
            End If
        End If
        ' From here on the code runs whatever lblCCA says. The picture and attachment list follow
        ' the weapon only, not the class.
        If HandGun.SelectedItem = "USP .45 Taktik" Then
            ' The picture goes to ImgSec on Team1Class1, not to a control on this form, whichever
            ' custom class is being edited.
            Team1Class1.ImgSec.Image = My.Resources.usp
            ' Clearing first stops attachments from the previous weapon from staying in the list.
            SecPerk.Items.Clear()
            ' The order of these Adds fixes each attachment's index: Finish 0, Silencer 1, Akimbo
            ' 2, Tactical Knife 3, Extended Mags 4.
            SecPerk.Items.Add("Finish")
            SecPerk.Items.Add("Silencer")
            ' Akimbo sits at index 2 in the five-item list but at index 1 in the three-item list,
            ' so the same SelectedIndex stands for different attachments depending on the weapon.
            SecPerk.Items.Add("Akimbo")
            SecPerk.Items.Add("Tactical Knife")
            SecPerk.Items.Add("Extended Mags")
            ' "Finish" is always added first, so this selects index 0. The selection changes from
            ' none to an item, which raises SecPerk's SelectedIndexChanged after the list is
            ' complete.
            SecPerk.SelectedItem = "Finish"
        End If
        ' P99 offers the same five attachments as the USP and the Five-Seven, including Silencer
        ' and Extended Mags.
        If HandGun.SelectedItem = "P99" Then
            ' The P99 picture comes from the p99 resource.
            Team1Class1.ImgSec.Image = My.Resources.p99
            SecPerk.Items.Clear()
            SecPerk.Items.Add("Finish")
            SecPerk.Items.Add("Silencer")
            SecPerk.Items.Add("Akimbo")
            SecPerk.Items.Add("Tactical Knife")
            SecPerk.Items.Add("Extended Mags")
            ' The SecPerk event this raises runs before this handler returns. By then the picture
            ' and the attachment list for P99 are already in place.
            SecPerk.SelectedItem = "Finish"
        End If
        ' MP412 offers only three attachments: Finish, Akimbo and Tactical Knife. Silencer and
        ' Extended Mags are not listed for it.
        If HandGun.SelectedItem = "MP412" Then
            ' For MP412, the picture comes from the mp412rex resource. The resource names do not
            ' all match the display text, so each one has to be looked up here.
            Team1Class1.ImgSec.Image = My.Resources.mp412rex
            SecPerk.Items.Clear()
            SecPerk.Items.Add("Finish")
            ' In this three-item list Akimbo is index 1 and Tactical Knife is index 2.
            SecPerk.Items.Add("Akimbo")
            SecPerk.Items.Add("Tactical Knife")
            SecPerk.SelectedItem = "Finish"
        End If
        ' .44 Magnum uses the same three-item list as MP412.
        If HandGun.SelectedItem = ".44 Magnum" Then
            ' For .44 Magnum, the picture comes from the magnum resource.
            Team1Class1.ImgSec.Image = My.Resources.magnum
            SecPerk.Items.Clear()
            SecPerk.Items.Add("Finish")
            SecPerk.Items.Add("Akimbo")
            SecPerk.Items.Add("Tactical Knife")
            ' As in every weapon branch, "Finish" is selected last, after all the Adds.
            SecPerk.SelectedItem = "Finish"
        End If
        ' Five-Seven uses the five-item list.
        If HandGun.SelectedItem = "Five-Seven" Then
            ' For Five-Seven, the picture comes from the fiveseven resource.
            Team1Class1.ImgSec.Image = My.Resources.fiveseven
            SecPerk.Items.Clear()
            SecPerk.Items.Add("Finish")
            SecPerk.Items.Add("Silencer")
            SecPerk.Items.Add("Akimbo")
            SecPerk.Items.Add("Tactical Knife")
            ' Extended Mags is the fifth and last item, at index 4. It appears only in the lists
            ' for USP, P99 and Five-Seven.
            SecPerk.Items.Add("Extended Mags")
            SecPerk.SelectedItem = "Finish"
        End If
        ' Desert Eagle uses the three-item list, with no Silencer or Extended Mags.
        If HandGun.SelectedItem = "Desert Eagle" Then
            ' For Desert Eagle, the picture comes from the desert resource.
            Team1Class1.ImgSec.Image = My.Resources.desert
            SecPerk.Items.Clear()
            SecPerk.Items.Add("Finish")
            SecPerk.Items.Add("Akimbo")
            SecPerk.Items.Add("Tactical Knife")
            ' When this runs, SecPerk shows "Finish" and the picture shows the Desert Eagle.
            SecPerk.SelectedItem = "Finish"
        End If
    End Sub

End Class
