Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every change of SecPerk's selected index, including changes made from code, so
    ''' setting SecPerk.SelectedIndex programmatically also rewrites srcFFA. The work happens in two
    ''' independent stages. First comes the text edit chosen by lblCCA and the selected item, then
    ''' the picture update that reads only the selected item. The stages share no state, so the
    ''' picture still changes when the key was not found in srcFFA or the label named no class.
    ''' </summary>
    Private Sub SecPerk_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SecPerk.SelectedIndexChanged

        ' CustomClassN edits the zero-based slot defaultClasses.axis.[N-1], so CustomClass5 edits
        ' [4] and CustomClass1 edits [0]. The five label checks are separate Ifs, but the label
        ' holds one value, so at most one block runs.
        If lblCCA.Text = "CustomClass5" Then
            ' A selection that matches none of the five names, or no selection at all, leaves this
            ' class's line unchanged.
            If SecPerk.SelectedItem = "Red Dot Sight" Then
                ' Only the key prefix is searched, not the whole line, so the match succeeds
                ' whatever value follows it now. The array holds one key, so the loop body runs
                ' once. Any keys added to it would each get the same replacement.
                Dim srchTxtSight1() As String = {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[1].attachment.[0]"}
                ' The index i drives both the search and the selection length, so each key in the
                ' array is found and replaced by its own length. An empty array would give bounds
                ' 0 To -1, and the body would be skipped.
                For i As Integer = 0 To srchTxtSight1.Length - 1
                    ' Find returns -1 when the key is absent. The text is then left untouched and
                    ' no error is raised.
                    If srcFFA.Find(srchTxtSight1(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        ' The selection must be set before SelectedText is assigned, because the
                        ' assignment replaces whatever is selected. The span is exactly the key's
                        ' length, so only the key characters are replaced. Everything that
                        ' followed the key on that line stays after the inserted text.
                        srcFFA.Select(srcFFA.Find(srchTxtSight1(i)), srchTxtSight1(i).Length)
                        ' The replacement starts with the same key, so the line matches again on
                        ' the next pick, and Find always lands on the first occurrence. For
                        ' example, "key old" becomes "key reflex // [ old" after Red Dot Sight.
                        ' Picking Akimbo after that gives "key akimbo // [ reflex // [ old".
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[1].attachment.[0] reflex // ["
                    End If
                Next i
            End If
            ' Silencer writes the word silencer after the key. Each item check is its own If, and
            ' SelectedItem holds a single value, so at most one of the six text branches runs per
            ' event.
            If SecPerk.SelectedItem = "Silencer" Then
                ' The array is declared inside each If, so its scope ends with that block and the
                ' sibling branches can reuse the same name without a clash.
                Dim srchTxtSight1() As String = {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[1].attachment.[0]"}
                For i As Integer = 0 To srchTxtSight1.Length - 1
                    ' MatchCase makes this test exact on letter case, so a line spelled gameopt or
                    ' DefaultClasses would not be found and the branch would do nothing.
                    If srcFFA.Find(srchTxtSight1(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        ' Select takes a start index and a length. The start comes from a further
                        ' Find on the same key, and the length is the key's own length, so the
                        ' span covers the key and nothing after it.
                        srcFFA.Select(srcFFA.Find(srchTxtSight1(i)), srchTxtSight1(i).Length)
                        ' After this assignment the selection collapses to an empty caret just
                        ' past the inserted text, so no part of the edited line stays highlighted.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[1].attachment.[0] silencer // ["
                    End If
                Next
            End If

            ' The list entries must read exactly as these literals for a branch to run.
            ' Holographic Sight is written into srcFFA as eotech, so the list wording never
            ' appears in the edited text.
            If SecPerk.SelectedItem = "Holographic Sight" Then
                Dim srchTxtSight1() As String = {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[1].attachment.[0]"}
                For i As Integer = 0 To srchTxtSight1.Length - 1
                    If srcFFA.Find(srchTxtSight1(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(srchTxtSight1(i)), srchTxtSight1(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[1].attachment.[0] eotech // ["
                    End If
                Next

            End If
            ' Tactical Knife is written as tactical, with the same select-and-replace steps as the
            ' branches above.
            If SecPerk.SelectedItem = "Tactical Knife" Then
                Dim srchTxtSight1() As String = {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[1].attachment.[0]"}
                For i As Integer = 0 To srchTxtSight1.Length - 1
                    If srcFFA.Find(srchTxtSight1(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(srchTxtSight1(i)), srchTxtSight1(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[1].attachment.[0] tactical // ["
                    End If
                Next

            End If

            ' Extended Mags is written as xmags.
            If SecPerk.SelectedItem = "Extended Mags" Then
                Dim srchTxtSight1() As String = {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[1].attachment.[0]"}
                For i As Integer = 0 To srchTxtSight1.Length - 1
                    If srcFFA.Find(srchTxtSight1(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(srchTxtSight1(i)), srchTxtSight1(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[1].attachment.[0] xmags // ["
                    End If
                Next

            End If
            ' Akimbo is written as akimbo, the last of the six text branches for this class.
            If SecPerk.SelectedItem = "Akimbo" Then
                Dim srchTxtSight1() As String = {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[1].attachment.[0]"}
                For i As Integer = 0 To srchTxtSight1.Length - 1
                    If srcFFA.Find(srchTxtSight1(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(srchTxtSight1(i)), srchTxtSight1(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[1].attachment.[0] akimbo // ["
                    End If
                Next

            End If
        End If

        ' This is the same pattern as the CustomClass5 block, but it edits slot [3].
        If lblCCA.Text = "CustomClass4" Then
            ' For CustomClass4 every search key and replacement uses axis.[3].
            If SecPerk.SelectedItem = "Red Dot Sight" Then
                Dim srchTxtSight1() As String = {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[1].attachment.[0]"}
                For i As Integer = 0 To srchTxtSight1.Length - 1
                    If srcFFA.Find(srchTxtSight1(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(srchTxtSight1(i)), srchTxtSight1(i).Length)
                        ' The replacement begins with the exact search key from the array above.
                        ' If the two ever differ, for example a slot number changed in only one of
                        ' them, the next pick would search for text that is no longer there and
                        ' would silently do nothing.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[1].attachment.[0] reflex // ["
                    End If
                Next i
            End If
            ' Silencer for slot [3] follows the same steps as for slot [4].
            If SecPerk.SelectedItem = "Silencer" Then
                Dim srchTxtSight1() As String = {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[1].attachment.[0]"}
                For i As Integer = 0 To srchTxtSight1.Length - 1
                    ' Find matches the key anywhere in the text, not only at the start of a line.
                    ' An earlier line that merely contains this text, such as a copy after a
                    ' comment marker, would be the one edited.
                    If srcFFA.Find(srchTxtSight1(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(srchTxtSight1(i)), srchTxtSight1(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[1].attachment.[0] silencer // ["
                    End If
                Next
            End If

            ' Holographic Sight again maps to eotech for this slot.
            If SecPerk.SelectedItem = "Holographic Sight" Then
                Dim srchTxtSight1() As String = {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[1].attachment.[0]"}
                For i As Integer = 0 To srchTxtSight1.Length - 1
                    If srcFFA.Find(srchTxtSight1(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(srchTxtSight1(i)), srchTxtSight1(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[1].attachment.[0] eotech // ["
                    End If
                Next

            End If
            ' Tactical Knife maps to tactical for slot [3].
            If SecPerk.SelectedItem = "Tactical Knife" Then
                Dim srchTxtSight1() As String = {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[1].attachment.[0]"}
                For i As Integer = 0 To srchTxtSight1.Length - 1
                    If srcFFA.Find(srchTxtSight1(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(srchTxtSight1(i)), srchTxtSight1(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[1].attachment.[0] tactical // ["
                    End If
                Next

            End If

            ' Extended Mags maps to xmags for slot [3].
            If SecPerk.SelectedItem = "Extended Mags" Then
                Dim srchTxtSight1() As String = {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[1].attachment.[0]"}
                For i As Integer = 0 To srchTxtSight1.Length - 1
                    If srcFFA.Find(srchTxtSight1(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(srchTxtSight1(i)), srchTxtSight1(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[1].attachment.[0] xmags // ["
                    End If
                Next

            End If
            ' Akimbo maps to akimbo for slot [3].
            If SecPerk.SelectedItem = "Akimbo" Then
                Dim srchTxtSight1() As String = {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[1].attachment.[0]"}
                For i As Integer = 0 To srchTxtSight1.Length - 1
                    If srcFFA.Find(srchTxtSight1(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(srchTxtSight1(i)), srchTxtSight1(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[1].attachment.[0] akimbo // ["
                    End If
                Next

            End If
        End If

        ' This is the same pattern, but it edits slot [2].
        If lblCCA.Text = "CustomClass3" Then
            ' For CustomClass3 every search key and replacement uses axis.[2].
            If SecPerk.SelectedItem = "Red Dot Sight" Then
                Dim srchTxtSight1() As String = {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[1].attachment.[0]"}
                For i As Integer = 0 To srchTxtSight1.Length - 1
                    If srcFFA.Find(srchTxtSight1(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(srchTxtSight1(i)), srchTxtSight1(i).Length)
                        ' Worked example: if the key is found at index 120, the characters from
                        ' 120 for the key's length are replaced. The line's old value then shifts
                        ' right by the length of " reflex // [", which is 12 characters.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[1].attachment.[0] reflex // ["
                    End If
                Next i
            End If
            ' Silencer for slot [2] inserts " silencer // [", 14 characters, between the key and
            ' the old value.
            If SecPerk.SelectedItem = "Silencer" Then
                Dim srchTxtSight1() As String = {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[1].attachment.[0]"}
                For i As Integer = 0 To srchTxtSight1.Length - 1
                    ' Every pick runs a fresh Find, so text shifted by earlier edits elsewhere in
                    ' srcFFA never affects which span is selected.
                    If srcFFA.Find(srchTxtSight1(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(srchTxtSight1(i)), srchTxtSight1(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[1].attachment.[0] silencer // ["
                    End If
                Next
            End If

            ' Holographic Sight maps to eotech for slot [2].
            If SecPerk.SelectedItem = "Holographic Sight" Then
                Dim srchTxtSight1() As String = {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[1].attachment.[0]"}
                For i As Integer = 0 To srchTxtSight1.Length - 1
                    If srcFFA.Find(srchTxtSight1(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(srchTxtSight1(i)), srchTxtSight1(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[1].attachment.[0] eotech // ["
                    End If
                Next

            End If
            ' Tactical Knife maps to tactical for slot [2].
            If SecPerk.SelectedItem = "Tactical Knife" Then
                Dim srchTxtSight1() As String = {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[1].attachment.[0]"}
                For i As Integer = 0 To srchTxtSight1.Length - 1
                    If srcFFA.Find(srchTxtSight1(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(srchTxtSight1(i)), srchTxtSight1(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[1].attachment.[0] tactical // ["
                    End If
                Next

            End If

            ' Extended Mags maps to xmags for slot [2].
            If SecPerk.SelectedItem = "Extended Mags" Then
                Dim srchTxtSight1() As String = {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[1].attachment.[0]"}
                For i As Integer = 0 To srchTxtSight1.Length - 1
                    If srcFFA.Find(srchTxtSight1(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(srchTxtSight1(i)), srchTxtSight1(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[1].attachment.[0] xmags // ["
                    End If
                Next

            End If
            ' Akimbo maps to akimbo for slot [2].
            If SecPerk.SelectedItem = "Akimbo" Then
                Dim srchTxtSight1() As String = {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[1].attachment.[0]"}
                For i As Integer = 0 To srchTxtSight1.Length - 1
                    If srcFFA.Find(srchTxtSight1(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(srchTxtSight1(i)), srchTxtSight1(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[1].attachment.[0] akimbo // ["
                    End If
                Next

            End If
        End If

        ' This is the same pattern, but it edits slot [1].
        If lblCCA.Text = "CustomClass2" Then
            ' For CustomClass2 the slot is axis.[1], which happens to equal the weaponSetups.[1]
            ' index in the same key. Only the bracket after axis depends on the label, and the
            ' weaponSetups and attachment indexes are the same in every block.
            If SecPerk.SelectedItem = "Red Dot Sight" Then
                Dim srchTxtSight1() As String = {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[1].attachment.[0]"}
                For i As Integer = 0 To srchTxtSight1.Length - 1
                    If srcFFA.Find(srchTxtSight1(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(srchTxtSight1(i)), srchTxtSight1(i).Length)
                        ' Replacing only the key keeps a value already on the line. Picking Red
                        ' Dot Sight twice gives "key reflex // [ reflex // [ old".
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[1].attachment.[0] reflex // ["
                    End If
                Next i
            End If
            ' Silencer maps to silencer for slot [1].
            If SecPerk.SelectedItem = "Silencer" Then
                Dim srchTxtSight1() As String = {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[1].attachment.[0]"}
                For i As Integer = 0 To srchTxtSight1.Length - 1
                    If srcFFA.Find(srchTxtSight1(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(srchTxtSight1(i)), srchTxtSight1(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[1].attachment.[0] silencer // ["
                    End If
                Next
            End If

            ' Holographic Sight maps to eotech for slot [1].
            If SecPerk.SelectedItem = "Holographic Sight" Then
                Dim srchTxtSight1() As String = {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[1].attachment.[0]"}
                For i As Integer = 0 To srchTxtSight1.Length - 1
                    If srcFFA.Find(srchTxtSight1(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(srchTxtSight1(i)), srchTxtSight1(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[1].attachment.[0] eotech // ["
                    End If
                Next

            End If
            ' Tactical Knife maps to tactical for slot [1].
            If SecPerk.SelectedItem = "Tactical Knife" Then
                Dim srchTxtSight1() As String = {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[1].attachment.[0]"}
                For i As Integer = 0 To srchTxtSight1.Length - 1
                    If srcFFA.Find(srchTxtSight1(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(srchTxtSight1(i)), srchTxtSight1(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[1].attachment.[0] tactical // ["
                    End If
                Next

            End If

            ' Extended Mags maps to xmags for slot [1].
            If SecPerk.SelectedItem = "Extended Mags" Then
                Dim srchTxtSight1() As String = {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[1].attachment.[0]"}
                For i As Integer = 0 To srchTxtSight1.Length - 1
                    If srcFFA.Find(srchTxtSight1(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(srchTxtSight1(i)), srchTxtSight1(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[1].attachment.[0] xmags // ["
                    End If
                Next

            End If
            ' Akimbo maps to akimbo for slot [1].
            If SecPerk.SelectedItem = "Akimbo" Then
                Dim srchTxtSight1() As String = {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[1].attachment.[0]"}
                For i As Integer = 0 To srchTxtSight1.Length - 1
                    If srcFFA.Find(srchTxtSight1(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(srchTxtSight1(i)), srchTxtSight1(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[1].attachment.[0] akimbo // ["
                    End If
                Next

            End If
        End If

        ' This is the same pattern, but it edits slot [0].
        If lblCCA.Text = "CustomClass1" Then
            ' CustomClass1 maps to axis.[0], the lowest slot, so the five labels cover slots [0]
            ' through [4] and no label reaches beyond them.
            If SecPerk.SelectedItem = "Red Dot Sight" Then
                Dim srchTxtSight1() As String = {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[1].attachment.[0]"}
                For i As Integer = 0 To srchTxtSight1.Length - 1
                    If srcFFA.Find(srchTxtSight1(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(srchTxtSight1(i)), srchTxtSight1(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[1].attachment.[0] reflex // ["
                    End If
                Next i
            End If
            ' Silencer maps to silencer for slot [0].
            If SecPerk.SelectedItem = "Silencer" Then
                Dim srchTxtSight1() As String = {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[1].attachment.[0]"}
                For i As Integer = 0 To srchTxtSight1.Length - 1
                    If srcFFA.Find(srchTxtSight1(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(srchTxtSight1(i)), srchTxtSight1(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[1].attachment.[0] silencer // ["
                    End If
                Next
            End If

            ' Holographic Sight maps to eotech for slot [0].
            If SecPerk.SelectedItem = "Holographic Sight" Then
                Dim srchTxtSight1() As String = {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[1].attachment.[0]"}
                For i As Integer = 0 To srchTxtSight1.Length - 1
                    If srcFFA.Find(srchTxtSight1(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(srchTxtSight1(i)), srchTxtSight1(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[1].attachment.[0] eotech // ["
                    End If
                Next

            End If
            ' Tactical Knife maps to tactical for slot [0].
            If SecPerk.SelectedItem = "Tactical Knife" Then
                Dim srchTxtSight1() As String = {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[1].attachment.[0]"}
                For i As Integer = 0 To srchTxtSight1.Length - 1
                    If srcFFA.Find(srchTxtSight1(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(srchTxtSight1(i)), srchTxtSight1(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[1].attachment.[0] tactical // ["
                    End If
                Next

            End If

            ' Extended Mags maps to xmags for slot [0].
            If SecPerk.SelectedItem = "Extended Mags" Then
                Dim srchTxtSight1() As String = {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[1].attachment.[0]"}
                For i As Integer = 0 To srchTxtSight1.Length - 1
                    If srcFFA.Find(srchTxtSight1(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(srchTxtSight1(i)), srchTxtSight1(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[1].attachment.[0] xmags // ["
                    End If
                Next

            End If
            ' Akimbo maps to akimbo for slot [0], ending the text stage.
            If SecPerk.SelectedItem = "Akimbo" Then
                Dim srchTxtSight1() As String = {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[1].attachment.[0]"}
                For i As Integer = 0 To srchTxtSight1.Length - 1
                    If srcFFA.Find(srchTxtSight1(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(srchTxtSight1(i)), srchTxtSight1(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[1].attachment.[0] akimbo // ["
                    End If
                Next

            End If

        End If
        ' The picture update runs whatever the class label says, and it always targets
        ' Team1Class1.ImgSecAuf. An item outside these five names leaves the previous picture in
        ' place.
        If SecPerk.SelectedItem = "Red Dot Sight" Then
            ' My.Resources exposes each resource as a generated, strongly typed property. Renaming
            ' reddot in the project resources therefore breaks compilation here instead of failing
            ' at run time.
            Team1Class1.ImgSecAuf.Image = My.Resources.reddot
        End If
        ' Silencer uses the resource of the same name. Resource names and the words written into
        ' srcFFA are chosen independently.
        If SecPerk.SelectedItem = "Silencer" Then
            Team1Class1.ImgSecAuf.Image = My.Resources.Silencer
        End If
        ' Holographic Sight shows the Holographic resource, while its text branches write eotech.
        If SecPerk.SelectedItem = "Holographic Sight" Then
            Team1Class1.ImgSecAuf.Image = My.Resources.Holographic
        End If
        ' Extended Mags shows the Mags resource, while the text stage writes xmags.
        If SecPerk.SelectedItem = "Extended Mags" Then
            Team1Class1.ImgSecAuf.Image = My.Resources.Mags
        End If
        ' These checks are separate Ifs, as in the text stage. With one selected item at most one
        ' assignment runs, and the others leave the image alone.
        If SecPerk.SelectedItem = "Akimbo" Then
            Team1Class1.ImgSecAuf.Image = My.Resources.Akimbo
        End If

    End Sub

    ''' <summary>
    ''' Writes txtTC1Name.Text into the name line of the class named by lblCCA. It uses the same
    ''' slot mapping as the attachment handler, so CustomClassN edits axis.[N-1]. If the label text
    ''' matches no class, nothing is written.
    ''' </summary>
    Private Sub btnSetTC1Name_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetTC1Name.Click
        ' As in the attachment handler, the label checks are separate Ifs on one label value, so
        ' at most one class block runs per click. The name is read from txtTC1Name at the moment
        ' of the click.
        If lblCCA.Text = "CustomClass5" Then

            ' As with the attachments, only the key is matched and replaced, and the rest of the
            ' line stays after it. If the key is missing from srcFFA, the click changes nothing.
            Dim srchTxtCsName1() As String = {"gameOpt defaultClasses.axis.[4].class.name"}
            ' With one key in the array the loop body runs once, with i equal to 0.
            For i As Integer = 0 To srchTxtCsName1.Length - 1
                ' The name key ends at class.name, so Find also matches longer text that starts
                ' the same way. Whichever such text comes first in srcFFA is the span that gets
                ' replaced.
                If srcFFA.Find(srchTxtCsName1(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(srchTxtCsName1(i)), srchTxtCsName1(i).Length)
                    ' The text follows the key after a space, and the old value is commented
                    ' out as with the attachments. For example, "key Old" with the text box set
                    ' to "Sniper" becomes "key Sniper // [ Old". A second click inserts the new
                    ' text before the earlier one, because the key still matches at the same place.
                    srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.name " & txtTC1Name.Text & " // ["
                End If
            Next i
        End If

        ' CustomClass4 writes the name into slot [3].
        If lblCCA.Text = "CustomClass4" Then

            ' Worked example: with txtTC1Name set to Rush, the inserted text is the key, a space,
            ' the four letters, then " // [". The line grows by 10 characters.
            Dim srchTxtCsName1() As String = {"gameOpt defaultClasses.axis.[3].class.name"}
            For i As Integer = 0 To srchTxtCsName1.Length - 1
                If srcFFA.Find(srchTxtCsName1(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(srchTxtCsName1(i)), srchTxtCsName1(i).Length)
                    ' The name goes in exactly as typed. An empty text box yields two spaces, as
                    ' in "key  // [ Old", and the key still matches on the next click.
                    srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.name " & txtTC1Name.Text & " // ["
                End If
            Next i
        End If
        ' CustomClass3 writes the name into slot [2].
        If lblCCA.Text = "CustomClass3" Then

            Dim srchTxtCsName1() As String = {"gameOpt defaultClasses.axis.[2].class.name"}
            For i As Integer = 0 To srchTxtCsName1.Length - 1
                ' Each click runs a fresh Find, so edits made earlier by either handler never
                ' leave a stale position behind.
                If srcFFA.Find(srchTxtCsName1(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(srchTxtCsName1(i)), srchTxtCsName1(i).Length)
                    srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.name " & txtTC1Name.Text & " // ["
                End If
            Next i
        End If

        ' CustomClass2 writes the name into slot [1].
        If lblCCA.Text = "CustomClass2" Then

            Dim srchTxtCsName1() As String = {"gameOpt defaultClasses.axis.[1].class.name"}
            For i As Integer = 0 To srchTxtCsName1.Length - 1
                If srcFFA.Find(srchTxtCsName1(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(srchTxtCsName1(i)), srchTxtCsName1(i).Length)
                    ' Repeated clicks stack the values. After A and then B, "key Old" reads "key B
                    ' // [ A // [ Old", because the key stays at the front each time.
                    srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.name " & txtTC1Name.Text & " // ["
                End If
            Next i
        End If

        ' CustomClass1 writes the name into slot [0], the last of the five label checks.
        If lblCCA.Text = "CustomClass1" Then

            Dim srchTxtCsName1() As String = {"gameOpt defaultClasses.axis.[0].class.name"}
            For i As Integer = 0 To srchTxtCsName1.Length - 1
                If srcFFA.Find(srchTxtCsName1(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(srchTxtCsName1(i)), srchTxtCsName1(i).Length)
                    ' Text typed into the box, including spaces or its own " // [", is placed on
                    ' the line unchanged between the key and the marker.
                    srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.name " & txtTC1Name.Text & " // ["
                End If
            Next i
        End If

    End Sub


End Class
