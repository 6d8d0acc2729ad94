' Rewrites one weapon line in the srcFFA rich text box whenever a new item is picked in Shoutgun2,
' then refreshes the primary-weapon controls to match. The text shown in lblCCA1 picks the class
' slot: "CustomClass1" through "CustomClass5" map to allies indices [0] through [4]. Within that
' slot, the selected item picks the iw5_ token that is written after the weapon key. The edit
' finds the key with a case-sensitive search, selects exactly its characters and overwrites them
' with the key, the token and " // [". The second half runs whatever the label says: it sets the
' picture on the default Team1Class1 form instance and refills PriFertig1, PriPerk11 and
' PriPerk21, so a new shotgun or class needs its own copy of both the text edit and the UI block.
Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Runs on every SelectedIndexChanged of Shoutgun2, which WinForms raises both for user picks
    ''' and for code that changes the selection, so setting Shoutgun2 from code also rewrites
    ''' srcFFA. Neither sender nor e is read. The only inputs are Shoutgun2.SelectedItem,
    ''' lblCCA1.Text and the current text of srcFFA.
    ''' </summary>
    Private Sub Shoutgun2_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles Shoutgun2.SelectedIndexChanged

        'CustomClass5
        If lblCCA1.Text = "CustomClass5" Then
            ' Slot CustomClass5 addresses allies entry [4]. Across the five groups the index is
            ' the label number minus one, so "CustomClass5" gives 5 - 1 = 4 and "CustomClass1"
            ' gives 0.
            If Shoutgun2.SelectedItem = "USAS12" Then
                ' The array holds a single key, so the loop below does one pass. The replacement
                ' written inside the loop is a fixed literal, not built from the loop variable, so
                ' any key added here would be overwritten with this same literal.
                Dim texttoCheck As String() = {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].weapon"}

                ' With a one-element array the bound Length - 1 is 0, so i takes only the value 0.
                For i As Integer = 0 To texttoCheck.Length - 1
                    Dim text4 As String = texttoCheck(i)
                    ' RichTextBox.Find returns the start index of the first case-sensitive match
                    ' in the whole text, or -1 when the key is absent. A key that differs only in
                    ' letter case is not matched, and the text is left as it is.
                    Dim istext4 = srcFFA.Find(text4, RichTextBoxFinds.MatchCase)
                    If (Not istext4 = -1) Then
                        ' The text is found
                        srcFFA.Select(srcFFA.Find(text4), text4.Length)
                        ' Assigning SelectedText replaces the selection and leaves the caret after
                        ' the new text. The key grows by " iw5_usas12 // [", which is 1 + 10 + 1 +
                        ' 2 + 1 + 1 = 16 characters.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].weapon iw5_usas12 // ["
                    End If
                Next
            End If

            ' Each weapon test is a separate If rather than ElseIf, so every test is evaluated.
            ' SelectedItem can equal only one literal, though, so at most one branch edits the
            ' text per event.
            If Shoutgun2.SelectedItem = "KSG12" Then
                Dim texttoCheck As String() = {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].weapon"}

                For i As Integer = 0 To texttoCheck.Length - 1
                    Dim text0 As String = texttoCheck(i)
                    ' The search starts at the beginning of srcFFA each time. If the key occurs
                    ' more than once, only its first occurrence is rewritten.
                    Dim istext0 = srcFFA.Find(text0, RichTextBoxFinds.MatchCase)
                    If (Not istext0 = -1) Then
                        ' The text is found
                        srcFFA.Select(srcFFA.Find(text0), text0.Length)
                        ' For the KSG12 item the token written is iw5_ksg. The mapping from list
                        ' label to token exists only in these literals, so both sides must be kept
                        ' in step by hand.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].weapon iw5_ksg // ["
                    End If
                Next
            End If
            ' The list label "SPAS-12" has a hyphen while the token is iw5_spas12. The comparison
            ' is against this exact literal, so the item text in Shoutgun2 must match it character
            ' for character.
            If Shoutgun2.SelectedItem = "SPAS-12" Then
                Dim texttoCheck As String() = {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].weapon"}

                For i As Integer = 0 To texttoCheck.Length - 1
                    Dim text1 As String = texttoCheck(i)
                    Dim istext1 = srcFFA.Find(text1, RichTextBoxFinds.MatchCase)
                    If (Not istext1 = -1) Then
                        ' The text is found
                        srcFFA.Select(srcFFA.Find(text1), text1.Length)
                        ' Example: with CustomClass5 and SPAS-12, the key
                        ' "...allies.[4].class.weaponSetups.[0].weapon" becomes the same key
                        ' followed by " iw5_spas12 // [".
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].weapon iw5_spas12 // ["
                    End If
                Next
            End If
            ' The AA-12 item maps to the token iw5_aa12, again with the hyphen dropped from the
            ' label.
            If Shoutgun2.SelectedItem = "AA-12" Then
                Dim texttoCheck As String() = {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].weapon"}

                For i As Integer = 0 To texttoCheck.Length - 1
                    Dim text2 As String = texttoCheck(i)
                    Dim istext2 = srcFFA.Find(text2, RichTextBoxFinds.MatchCase)
                    If (Not istext2 = -1) Then
                        ' The text is found
                        srcFFA.Select(srcFFA.Find(text2), text2.Length)
                        ' The key grows here by " iw5_aa12 // [", which is 1 + 8 + 1 + 2 + 1 + 1 =
                        ' 14 characters.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].weapon iw5_aa12 // ["
                    End If
                Next
            End If
            ' STRIKER is matched in upper case exactly as listed. A list item spelled "Striker"
            ' would fall through every branch and change nothing.
            If Shoutgun2.SelectedItem = "STRIKER" Then
                Dim texttoCheck As String() = {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].weapon"}

                For i As Integer = 0 To texttoCheck.Length - 1
                    Dim text3 As String = texttoCheck(i)
                    Dim istext3 = srcFFA.Find(text3, RichTextBoxFinds.MatchCase)
                    If (Not istext3 = -1) Then
                        ' The text is found
                        srcFFA.Select(srcFFA.Find(text3), text3.Length)
                        ' The token for this item is iw5_striker. Only the first match of the [4]
                        ' key is touched.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].weapon iw5_striker // ["
                    End If
                Next
            End If
            ' The list label "MODELL1887" maps to the shorter token iw5_1887.
            If Shoutgun2.SelectedItem = "MODELL1887" Then
                Dim texttoCheck As String() = {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].weapon"}

                For i As Integer = 0 To texttoCheck.Length - 1
                    Dim text5 As String = texttoCheck(i)
                    Dim istext5 = srcFFA.Find(text5, RichTextBoxFinds.MatchCase)
                    If (Not istext5 = -1) Then
                        ' The text is found
                        srcFFA.Select(srcFFA.Find(text5), text5.Length)
                        ' If srcFFA does not contain the [4] key, Find returned -1 above and this
                        ' line is skipped without any message.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].weapon iw5_1887 // ["
                    End If
                Next
            End If
        End If
        'CustomClass4
        If lblCCA1.Text = "CustomClass4" Then
            ' CustomClass4 writes to allies entry [3]. Its six weapon branches mirror the
            ' CustomClass5 ones with only the index changed, so a change to one slot's literals
            ' must be copied to all five groups.
            If Shoutgun2.SelectedItem = "USAS12" Then
                Dim texttoCheck As String() = {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].weapon"}

                For i As Integer = 0 To texttoCheck.Length - 1
                    Dim text4 As String = texttoCheck(i)
                    ' A -1 result, for example when srcFFA is still empty, skips the edit
                    ' silently. The picture and list refresh at the end still run.
                    Dim istext4 = srcFFA.Find(text4, RichTextBoxFinds.MatchCase)
                    If (Not istext4 = -1) Then
                        ' The text is found
                        srcFFA.Select(srcFFA.Find(text4), text4.Length)
                        ' Example: with CustomClass4 and USAS12, the key ending
                        ' "allies.[3].class.weaponSetups.[0].weapon" becomes that key followed by
                        ' " iw5_usas12 // [".
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].weapon iw5_usas12 // ["
                    End If
                Next
            End If

            ' The search key differs from the CustomClass5 one only in the [3] index, so a match
            ' here cannot hit the [4] line.
            If Shoutgun2.SelectedItem = "KSG12" Then
                Dim texttoCheck As String() = {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].weapon"}

                For i As Integer = 0 To texttoCheck.Length - 1
                    Dim text0 As String = texttoCheck(i)
                    Dim istext0 = srcFFA.Find(text0, RichTextBoxFinds.MatchCase)
                    If (Not istext0 = -1) Then
                        ' The text is found
                        srcFFA.Select(srcFFA.Find(text0), text0.Length)
                        ' The replacement text repeats the key in full, so the key and this
                        ' literal must stay identical for the line to keep its original prefix.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].weapon iw5_ksg // ["
                    End If
                Next
            End If
            ' SelectedItem is compared with a string literal, so the comparison works on the
            ' item's text. Items that are not plain strings would need their displayed text to
            ' equal "SPAS-12".
            If Shoutgun2.SelectedItem = "SPAS-12" Then
                Dim texttoCheck As String() = {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].weapon"}

                For i As Integer = 0 To texttoCheck.Length - 1
                    Dim text1 As String = texttoCheck(i)
                    Dim istext1 = srcFFA.Find(text1, RichTextBoxFinds.MatchCase)
                    If (Not istext1 = -1) Then
                        ' The text is found
                        srcFFA.Select(srcFFA.Find(text1), text1.Length)
                        ' The token written for this slot is iw5_spas12, at index [3].
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].weapon iw5_spas12 // ["
                    End If
                Next
            End If
            ' The AA-12 branch for slot [3] follows the same search, select and overwrite sequence
            ' as the other branches.
            If Shoutgun2.SelectedItem = "AA-12" Then
                Dim texttoCheck As String() = {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].weapon"}

                For i As Integer = 0 To texttoCheck.Length - 1
                    Dim text2 As String = texttoCheck(i)
                    Dim istext2 = srcFFA.Find(text2, RichTextBoxFinds.MatchCase)
                    If (Not istext2 = -1) Then
                        ' The text is found
                        srcFFA.Select(srcFFA.Find(text2), text2.Length)
                        ' After this assignment the [3] key is followed by " iw5_aa12 // [" and
                        ' then by whatever text already followed the key.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].weapon iw5_aa12 // ["
                    End If
                Next
            End If
            ' The STRIKER branch for slot [3] writes iw5_striker.
            If Shoutgun2.SelectedItem = "STRIKER" Then
                Dim texttoCheck As String() = {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].weapon"}

                For i As Integer = 0 To texttoCheck.Length - 1
                    Dim text3 As String = texttoCheck(i)
                    Dim istext3 = srcFFA.Find(text3, RichTextBoxFinds.MatchCase)
                    If (Not istext3 = -1) Then
                        ' The text is found
                        srcFFA.Select(srcFFA.Find(text3), text3.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].weapon iw5_striker // ["
                    End If
                Next
            End If
            ' The MODELL1887 branch for slot [3] writes iw5_1887.
            If Shoutgun2.SelectedItem = "MODELL1887" Then
                Dim texttoCheck As String() = {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].weapon"}

                For i As Integer = 0 To texttoCheck.Length - 1
                    Dim text5 As String = texttoCheck(i)
                    Dim istext5 = srcFFA.Find(text5, RichTextBoxFinds.MatchCase)
                    If (Not istext5 = -1) Then
                        ' The text is found
                        srcFFA.Select(srcFFA.Find(text5), text5.Length)
                        ' Selection and replacement happen in one step on the same match, so the
                        ' start found just above is still valid when SelectedText is set.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].weapon iw5_1887 // ["
                    End If
                Next
            End If
        End If
        'CustomClass3
        If lblCCA1.Text = "CustomClass3" Then
            ' CustomClass3 maps to allies entry [2]. The label is compared exactly, so extra
            ' spaces or different case in lblCCA1.Text match no group, and only the UI refresh
            ' below runs.
            If Shoutgun2.SelectedItem = "USAS12" Then
                Dim texttoCheck As String() = {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].weapon"}

                For i As Integer = 0 To texttoCheck.Length - 1
                    Dim text4 As String = texttoCheck(i)
                    ' The case-sensitive search for the [2] key runs over the whole current text.
                    ' This includes any text already inserted by earlier selection changes.
                    Dim istext4 = srcFFA.Find(text4, RichTextBoxFinds.MatchCase)
                    If (Not istext4 = -1) Then
                        ' The text is found
                        srcFFA.Select(srcFFA.Find(text4), text4.Length)
                        ' Example: with CustomClass3 and USAS12, index [2] gets " iw5_usas12 // ["
                        ' inserted right after its key.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].weapon iw5_usas12 // ["
                    End If
                Next
            End If

            ' The KSG12 branch for slot [2] writes iw5_ksg.
            If Shoutgun2.SelectedItem = "KSG12" Then
                Dim texttoCheck As String() = {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].weapon"}

                For i As Integer = 0 To texttoCheck.Length - 1
                    Dim text0 As String = texttoCheck(i)
                    Dim istext0 = srcFFA.Find(text0, RichTextBoxFinds.MatchCase)
                    If (Not istext0 = -1) Then
                        ' The text is found
                        srcFFA.Select(srcFFA.Find(text0), text0.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].weapon iw5_ksg // ["
                    End If
                Next
            End If
            ' The SPAS-12 branch for slot [2] writes iw5_spas12.
            If Shoutgun2.SelectedItem = "SPAS-12" Then
                Dim texttoCheck As String() = {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].weapon"}

                For i As Integer = 0 To texttoCheck.Length - 1
                    Dim text1 As String = texttoCheck(i)
                    Dim istext1 = srcFFA.Find(text1, RichTextBoxFinds.MatchCase)
                    If (Not istext1 = -1) Then
                        ' The text is found
                        srcFFA.Select(srcFFA.Find(text1), text1.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].weapon iw5_spas12 // ["
                    End If
                Next
            End If
            ' The AA-12 branch for slot [2] writes iw5_aa12.
            If Shoutgun2.SelectedItem = "AA-12" Then
                Dim texttoCheck As String() = {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].weapon"}

                For i As Integer = 0 To texttoCheck.Length - 1
                    Dim text2 As String = texttoCheck(i)
                    Dim istext2 = srcFFA.Find(text2, RichTextBoxFinds.MatchCase)
                    If (Not istext2 = -1) Then
                        ' The text is found
                        srcFFA.Select(srcFFA.Find(text2), text2.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].weapon iw5_aa12 // ["
                    End If
                Next
            End If
            ' The STRIKER branch for slot [2] writes iw5_striker.
            If Shoutgun2.SelectedItem = "STRIKER" Then
                Dim texttoCheck As String() = {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].weapon"}

                For i As Integer = 0 To texttoCheck.Length - 1
                    Dim text3 As String = texttoCheck(i)
                    Dim istext3 = srcFFA.Find(text3, RichTextBoxFinds.MatchCase)
                    If (Not istext3 = -1) Then
                        ' The text is found
                        srcFFA.Select(srcFFA.Find(text3), text3.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].weapon iw5_striker // ["
                    End If
                Next
            End If
            ' The MODELL1887 branch for slot [2] writes iw5_1887.
            If Shoutgun2.SelectedItem = "MODELL1887" Then
                Dim texttoCheck As String() = {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].weapon"}

                For i As Integer = 0 To texttoCheck.Length - 1
                    Dim text5 As String = texttoCheck(i)
                    Dim istext5 = srcFFA.Find(text5, RichTextBoxFinds.MatchCase)
                    If (Not istext5 = -1) Then
                        ' The text is found
                        srcFFA.Select(srcFFA.Find(text5), text5.Length)
                        ' Only one of the six branches in this group can run per event, because
                        ' SelectedItem has a single value while the handler executes.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].weapon iw5_1887 // ["
                    End If
                Next
            End If
        End If
        'CustomClass2
        If lblCCA1.Text = "CustomClass2" Then
            ' CustomClass2 maps to allies entry [1].
            If Shoutgun2.SelectedItem = "USAS12" Then
                Dim texttoCheck As String() = {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].weapon"}

                For i As Integer = 0 To texttoCheck.Length - 1
                    Dim text4 As String = texttoCheck(i)
                    Dim istext4 = srcFFA.Find(text4, RichTextBoxFinds.MatchCase)
                    If (Not istext4 = -1) Then
                        ' The text is found
                        srcFFA.Select(srcFFA.Find(text4), text4.Length)
                        ' Example: with CustomClass2 and USAS12, "...allies.[1]...weapon" becomes
                        ' "...allies.[1]...weapon iw5_usas12 // [".
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].weapon iw5_usas12 // ["
                    End If
                Next
            End If

            ' The KSG12 branch for slot [1] writes iw5_ksg.
            If Shoutgun2.SelectedItem = "KSG12" Then
                Dim texttoCheck As String() = {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].weapon"}

                For i As Integer = 0 To texttoCheck.Length - 1
                    Dim text0 As String = texttoCheck(i)
                    Dim istext0 = srcFFA.Find(text0, RichTextBoxFinds.MatchCase)
                    If (Not istext0 = -1) Then
                        ' The text is found
                        srcFFA.Select(srcFFA.Find(text0), text0.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].weapon iw5_ksg // ["
                    End If
                Next
            End If
            ' The SPAS-12 branch for slot [1] writes iw5_spas12.
            If Shoutgun2.SelectedItem = "SPAS-12" Then
                Dim texttoCheck As String() = {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].weapon"}

                For i As Integer = 0 To texttoCheck.Length - 1
                    Dim text1 As String = texttoCheck(i)
                    Dim istext1 = srcFFA.Find(text1, RichTextBoxFinds.MatchCase)
                    If (Not istext1 = -1) Then
                        ' The text is found
                        srcFFA.Select(srcFFA.Find(text1), text1.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].weapon iw5_spas12 // ["
                    End If
                Next
            End If
            ' The AA-12 branch for slot [1] writes iw5_aa12.
            If Shoutgun2.SelectedItem = "AA-12" Then
                Dim texttoCheck As String() = {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].weapon"}

                For i As Integer = 0 To texttoCheck.Length - 1
                    Dim text2 As String = texttoCheck(i)
                    Dim istext2 = srcFFA.Find(text2, RichTextBoxFinds.MatchCase)
                    If (Not istext2 = -1) Then
                        ' The text is found
                        srcFFA.Select(srcFFA.Find(text2), text2.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].weapon iw5_aa12 // ["
                    End If
                Next
            End If
            ' The STRIKER branch for slot [1] writes iw5_striker.
            If Shoutgun2.SelectedItem = "STRIKER" Then
                Dim texttoCheck As String() = {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].weapon"}

                For i As Integer = 0 To texttoCheck.Length - 1
                    Dim text3 As String = texttoCheck(i)
                    Dim istext3 = srcFFA.Find(text3, RichTextBoxFinds.MatchCase)
                    If (Not istext3 = -1) Then
                        ' The text is found
                        srcFFA.Select(srcFFA.Find(text3), text3.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].weapon iw5_striker // ["
                    End If
                Next
            End If
            ' The MODELL1887 branch for slot [1] writes iw5_1887.
            If Shoutgun2.SelectedItem = "MODELL1887" Then
                Dim texttoCheck As String() = {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].weapon"}

                For i As Integer = 0 To texttoCheck.Length - 1
                    Dim text5 As String = texttoCheck(i)
                    Dim istext5 = srcFFA.Find(text5, RichTextBoxFinds.MatchCase)
                    If (Not istext5 = -1) Then
                        ' The text is found
                        srcFFA.Select(srcFFA.Find(text5), text5.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].weapon iw5_1887 // ["
                    End If
                Next
            End If
        End If
        'CustomClass1
        If lblCCA1.Text = "CustomClass1" Then
            ' CustomClass1 maps to allies entry [0], the lowest index used by this handler.
            If Shoutgun2.SelectedItem = "USAS12" Then
                Dim texttoCheck As String() = {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon"}

                For i As Integer = 0 To texttoCheck.Length - 1
                    Dim text4 As String = texttoCheck(i)
                    Dim istext4 = srcFFA.Find(text4, RichTextBoxFinds.MatchCase)
                    If (Not istext4 = -1) Then
                        ' The text is found
                        srcFFA.Select(srcFFA.Find(text4), text4.Length)
                        ' Example: with CustomClass1 and USAS12, the [0] key gains " iw5_usas12 //
                        ' [" after it, 16 extra characters.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_usas12 // ["
                    End If
                Next
            End If

            ' The KSG12 branch for slot [0] writes iw5_ksg.
            If Shoutgun2.SelectedItem = "KSG12" Then
                Dim texttoCheck As String() = {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon"}

                For i As Integer = 0 To texttoCheck.Length - 1
                    Dim text0 As String = texttoCheck(i)
                    Dim istext0 = srcFFA.Find(text0, RichTextBoxFinds.MatchCase)
                    If (Not istext0 = -1) Then
                        ' The text is found
                        srcFFA.Select(srcFFA.Find(text0), text0.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_ksg // ["
                    End If
                Next
            End If
            ' The SPAS-12 branch for slot [0] writes iw5_spas12.
            If Shoutgun2.SelectedItem = "SPAS-12" Then
                Dim texttoCheck As String() = {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon"}

                For i As Integer = 0 To texttoCheck.Length - 1
                    Dim text1 As String = texttoCheck(i)
                    Dim istext1 = srcFFA.Find(text1, RichTextBoxFinds.MatchCase)
                    If (Not istext1 = -1) Then
                        ' The text is found
                        srcFFA.Select(srcFFA.Find(text1), text1.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_spas12 // ["
                    End If
                Next
            End If
            ' The AA-12 branch for slot [0] writes iw5_aa12.
            If Shoutgun2.SelectedItem = "AA-12" Then
                Dim texttoCheck As String() = {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon"}

                For i As Integer = 0 To texttoCheck.Length - 1
                    Dim text2 As String = texttoCheck(i)
                    Dim istext2 = srcFFA.Find(text2, RichTextBoxFinds.MatchCase)
                    If (Not istext2 = -1) Then
                        ' The text is found
                        srcFFA.Select(srcFFA.Find(text2), text2.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_aa12 // ["
                    End If
                Next
            End If
            ' The STRIKER branch for slot [0] writes iw5_striker.
            If Shoutgun2.SelectedItem = "STRIKER" Then
                Dim texttoCheck As String() = {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon"}

                For i As Integer = 0 To texttoCheck.Length - 1
                    Dim text3 As String = texttoCheck(i)
                    Dim istext3 = srcFFA.Find(text3, RichTextBoxFinds.MatchCase)
                    If (Not istext3 = -1) Then
                        ' The text is found
                        srcFFA.Select(srcFFA.Find(text3), text3.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_striker // ["
                    End If
                Next
            End If
            ' The MODELL1887 branch for slot [0] writes iw5_1887.
            If Shoutgun2.SelectedItem = "MODELL1887" Then
                Dim texttoCheck As String() = {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon"}

                For i As Integer = 0 To texttoCheck.Length - 1
                    Dim text5 As String = texttoCheck(i)
                    Dim istext5 = srcFFA.Find(text5, RichTextBoxFinds.MatchCase)
                    If (Not istext5 = -1) Then
                        ' The text is found
                        srcFFA.Select(srcFFA.Find(text5), text5.Length)
                        ' This is the last text edit. From here on the handler only updates
                        ' controls and no longer reads or writes srcFFA.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_1887 // ["
                    End If
                Next
            End If
        End If

        ' This UI part sits outside the class checks. It runs even when lblCCA1 shows none of the
        ' five slot names, and even when the key was not found in srcFFA.
        If Shoutgun2.SelectedItem = "USAS12" Then
            ' My.Forms.Team1Class1 is the VB default instance of that form. Reading it creates the
            ' instance if none exists yet, so the picture is set even before the form is shown.
            My.Forms.Team1Class1.ImgPri.Image = My.Resources.usas12
            ' Clear runs before the adds so that repeated picks do not stack duplicate entries.
            ' The list ends with exactly seven entries.
            PriFertig1.Items.Clear()
            PriFertig1.Items.Add("Finish")
            PriFertig1.Items.Add("Kick")
            PriFertig1.Items.Add("Focis")
            PriFertig1.Items.Add("Attachment")
            PriFertig1.Items.Add("Melee")
            PriFertig1.Items.Add("Range")
            PriFertig1.Items.Add("Damage")
            ' Selecting "Finish" after the refill gives PriFertig1 a defined choice, since Clear
            ' left it with no selected item.
            PriFertig1.SelectedItem = "Finish"

            ' Both perk lists receive the same five entries in the same order. Unlike PriFertig1,
            ' neither gets a selection set here, so both are left with nothing selected after
            ' Clear.
            PriPerk11.Items.Clear()
            PriPerk11.Items.Add("Grip")
            PriPerk11.Items.Add("Silencer")
            PriPerk11.Items.Add("Red Dot Sight")
            PriPerk11.Items.Add("Holographic Sight")
            PriPerk11.Items.Add("Extended Mags")
            PriPerk21.Items.Clear()
            PriPerk21.Items.Add("Grip")
            PriPerk21.Items.Add("Silencer")
            PriPerk21.Items.Add("Red Dot Sight")
            PriPerk21.Items.Add("Holographic Sight")
            PriPerk21.Items.Add("Extended Mags")
        End If
        ' The KSG12 pick shows the ksg resource image. The lists are refilled with the same
        ' entries used for every other shotgun in this handler.
        If Shoutgun2.SelectedItem = "KSG12" Then
            My.Forms.Team1Class1.ImgPri.Image = My.Resources.ksg
            PriFertig1.Items.Clear()
            PriFertig1.Items.Add("Finish")
            PriFertig1.Items.Add("Kick")
            PriFertig1.Items.Add("Focis")
            PriFertig1.Items.Add("Attachment")
            PriFertig1.Items.Add("Melee")
            PriFertig1.Items.Add("Range")
            PriFertig1.Items.Add("Damage")
            PriFertig1.SelectedItem = "Finish"

            PriPerk11.Items.Clear()
            PriPerk11.Items.Add("Grip")
            PriPerk11.Items.Add("Silencer")
            PriPerk11.Items.Add("Red Dot Sight")
            PriPerk11.Items.Add("Holographic Sight")
            PriPerk11.Items.Add("Extended Mags")
            PriPerk21.Items.Clear()
            PriPerk21.Items.Add("Grip")
            PriPerk21.Items.Add("Silencer")
            PriPerk21.Items.Add("Red Dot Sight")
            PriPerk21.Items.Add("Holographic Sight")
            PriPerk21.Items.Add("Extended Mags")
        End If
        ' The SPAS-12 pick shows the spas12 resource image. As with the other shotguns, the
        ' previous contents of the three lists are discarded first.
        If Shoutgun2.SelectedItem = "SPAS-12" Then
            My.Forms.Team1Class1.ImgPri.Image = My.Resources.spas12
            PriFertig1.Items.Clear()
            PriFertig1.Items.Add("Finish")
            PriFertig1.Items.Add("Kick")
            PriFertig1.Items.Add("Focis")
            PriFertig1.Items.Add("Attachment")
            PriFertig1.Items.Add("Melee")
            PriFertig1.Items.Add("Range")
            PriFertig1.Items.Add("Damage")
            PriFertig1.SelectedItem = "Finish"

            PriPerk11.Items.Clear()
            PriPerk11.Items.Add("Grip")
            PriPerk11.Items.Add("Silencer")
            PriPerk11.Items.Add("Red Dot Sight")
            PriPerk11.Items.Add("Holographic Sight")
            PriPerk11.Items.Add("Extended Mags")
            PriPerk21.Items.Clear()
            PriPerk21.Items.Add("Grip")
            PriPerk21.Items.Add("Silencer")
            PriPerk21.Items.Add("Red Dot Sight")
            PriPerk21.Items.Add("Holographic Sight")
            PriPerk21.Items.Add("Extended Mags")
        End If
        ' The AA-12 pick shows the aa12 resource image. The attachment lists are identical to the
        ' ones the other shotgun picks build.
        If Shoutgun2.SelectedItem = "AA-12" Then
            My.Forms.Team1Class1.ImgPri.Image = My.Resources.aa12
            PriFertig1.Items.Clear()
            PriFertig1.Items.Add("Finish")
            PriFertig1.Items.Add("Kick")
            PriFertig1.Items.Add("Focis")
            PriFertig1.Items.Add("Attachment")
            PriFertig1.Items.Add("Melee")
            PriFertig1.Items.Add("Range")
            PriFertig1.Items.Add("Damage")
            PriFertig1.SelectedItem = "Finish"

            PriPerk11.Items.Clear()
            PriPerk11.Items.Add("Grip")
            PriPerk11.Items.Add("Silencer")
            PriPerk11.Items.Add("Red Dot Sight")
            PriPerk11.Items.Add("Holographic Sight")
            PriPerk11.Items.Add("Extended Mags")
            PriPerk21.Items.Clear()
            PriPerk21.Items.Add("Grip")
            PriPerk21.Items.Add("Silencer")
            PriPerk21.Items.Add("Red Dot Sight")
            PriPerk21.Items.Add("Holographic Sight")
            PriPerk21.Items.Add("Extended Mags")
        End If
        ' The STRIKER pick shows the striker resource image. PriFertig1 again ends with "Finish"
        ' selected out of seven entries.
        If Shoutgun2.SelectedItem = "STRIKER" Then
            My.Forms.Team1Class1.ImgPri.Image = My.Resources.striker
            PriFertig1.Items.Clear()
            PriFertig1.Items.Add("Finish")
            PriFertig1.Items.Add("Kick")
            PriFertig1.Items.Add("Focis")
            PriFertig1.Items.Add("Attachment")
            PriFertig1.Items.Add("Melee")
            PriFertig1.Items.Add("Range")
            PriFertig1.Items.Add("Damage")
            PriFertig1.SelectedItem = "Finish"

            PriPerk11.Items.Clear()
            PriPerk11.Items.Add("Grip")
            PriPerk11.Items.Add("Silencer")
            PriPerk11.Items.Add("Red Dot Sight")
            PriPerk11.Items.Add("Holographic Sight")
            PriPerk11.Items.Add("Extended Mags")
            PriPerk21.Items.Clear()
            PriPerk21.Items.Add("Grip")
            PriPerk21.Items.Add("Silencer")
            PriPerk21.Items.Add("Red Dot Sight")
            PriPerk21.Items.Add("Holographic Sight")
            PriPerk21.Items.Add("Extended Mags")
        End If
        If Shoutgun2.SelectedItem = "MODELL1887" Then
            ' My.Resources._1187 is the image used for this item. Generated resource properties
            ' get a leading underscore when the resource name starts with a digit, so the name is
            ' kept as it stands.
            My.Forms.Team1Class1.ImgPri.Image = My.Resources._1187
            PriFertig1.Items.Clear()
            PriFertig1.Items.Add("Finish")
            PriFertig1.Items.Add("Kick")
            PriFertig1.Items.Add("Focis")
            PriFertig1.Items.Add("Attachment")
            PriFertig1.Items.Add("Melee")
            PriFertig1.Items.Add("Range")
            PriFertig1.Items.Add("Damage")
            ' Setting SelectedItem to a value that is in the list, such as "Finish" just added
            ' above, selects that entry. The entries and order match the other five shotgun
            ' blocks.
            PriFertig1.SelectedItem = "Finish"

            PriPerk11.Items.Clear()
            PriPerk11.Items.Add("Grip")
            PriPerk11.Items.Add("Silencer")
            PriPerk11.Items.Add("Red Dot Sight")
            PriPerk11.Items.Add("Holographic Sight")
            PriPerk11.Items.Add("Extended Mags")
            ' This is the last refill in the handler. After it, PriPerk21 holds the five entries,
            ' the same as PriPerk11, and nothing further runs.
            PriPerk21.Items.Clear()
            PriPerk21.Items.Add("Grip")
            PriPerk21.Items.Add("Silencer")
            PriPerk21.Items.Add("Red Dot Sight")
            PriPerk21.Items.Add("Holographic Sight")
            PriPerk21.Items.Add("Extended Mags")
        End If
    End Sub
End Class
