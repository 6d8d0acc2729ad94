' Rewrites one weapon line in the srcFFA text and refreshes the primary-weapon picture and the
' proficiency and attachment lists whenever a submachine gun is picked in SuBMA. The handler works
' in two stages in a fixed order. First, lblCCA.Text picks which of five axis class slots to edit,
' and the picked gun picks the weapon ID written into that slot's line. Then, whatever the label
' says, the picked gun sets the picture on Team1Class1.ImgPri and refills PriFertig, PriPerk1 and
' PriPerk2. The only shared state is these controls, so the handler depends on srcFFA already
' holding the config text and on lblCCA naming the class being edited.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every selection change in SuBMA. Each block is a separate If rather than ElseIf, but
    ''' the label text and the selected item each hold one value, so at most one text edit and one
    ''' list refresh happen per call. A label text outside CustomClass1 to CustomClass5 skips the
    ''' text edit but still refreshes the picture and lists. A selection outside the six guns does
    ''' neither.
    ''' </summary>
    Private Sub SuBMA_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SuBMA.SelectedIndexChanged
        ' CustomClass5 maps to slot [4] in the key. The slot index is always the class number
        ' minus one, e.g. CustomClass5 gives 5 - 1 = 4. The label text is compared with the
        ' literal, so a trailing space or a different spelling edits nothing.
        If lblCCA.Text = "CustomClass5" Then
            ' The MP5 entry writes iw5_mp5. The six gun checks in this block repeat the same
            ' search and replace and differ only in the ID written after the key.
            If SuBMA.SelectedItem = "MP5" Then
                ' A one-element array, so the loop below runs exactly once. Any further keys added
                ' here would each be replaced by the same fixed slot-[4] line written below,
                ' whatever the key.
                Dim stringsFFA() As String = {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To stringsFFA.Length - 1
                    ' RichTextBox.Find returns the character index of the first match or -1, so a
                    ' missing key leaves srcFFA unchanged with no error. MatchCase means a key
                    ' written with other casing is treated as absent.
                    If srcFFA.Find(stringsFFA(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        ' Only the key's own characters are selected, from its start for exactly
                        ' its length, so the text that follows the key on that line is not part of
                        ' the selection.
                        srcFFA.Select(srcFFA.Find(stringsFFA(i)), stringsFFA(i).Length)
                        ' Assigning SelectedText replaces just the selected key. Worked example:
                        ' if the line reads the key followed by text T, it now reads the key, then
                        ' " iw5_mp5 // [", then T. Because the new text starts with the key
                        ' itself, a later pick finds this same first occurrence again and inserts
                        ' at the same spot.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].weapon iw5_mp5 // ["
                    End If
                Next i
            End If
            ' UMP45 writes iw5_ump45 into the same slot-[4] line. The search part is identical to
            ' the MP5 branch.
            If SuBMA.SelectedItem = "UMP45" Then
                Dim stringsFFA() As String = {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To stringsFFA.Length - 1
                    If srcFFA.Find(stringsFFA(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(stringsFFA(i)), stringsFFA(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].weapon iw5_ump45 // ["
                    End If
                Next i
            End If
            ' PP90M1 writes iw5_pp90m1. The list text and the ID differ only in case and the iw5_
            ' prefix, e.g. "PP90M1" becomes "iw5_pp90m1".
            If SuBMA.SelectedItem = "PP90M1" Then
                Dim stringsFFA() As String = {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To stringsFFA.Length - 1
                    If srcFFA.Find(stringsFFA(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(stringsFFA(i)), stringsFFA(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].weapon iw5_pp90m1 // ["
                    End If
                Next i
            End If
            ' P90 writes iw5_p90. Because the comparison is on the whole list text, "P90" and
            ' "PP90M1" never both match.
            If SuBMA.SelectedItem = "P90" Then
                Dim stringsFFA() As String = {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To stringsFFA.Length - 1
                    If srcFFA.Find(stringsFFA(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(stringsFFA(i)), stringsFFA(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].weapon iw5_p90 // ["
                    End If
                Next i
            End If
            ' The list entry "PM-9" writes the ID iw5_m9, so here the list text and the config
            ' ID differ. Matching is always on the list text, so renaming the list entry means
            ' changing this comparison too.
            If SuBMA.SelectedItem = "PM-9" Then
                Dim stringsFFA() As String = {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To stringsFFA.Length - 1
                    If srcFFA.Find(stringsFFA(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(stringsFFA(i)), stringsFFA(i).Length)
                        ' As in every branch, the inserted text ends with " // [", so whatever
                        ' followed the key on the original line is left in place after it.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].weapon iw5_m9 // ["
                    End If
                Next i
            End If
            ' MP7 is the last of the six guns. A SuBMA item not named in these six checks changes
            ' nothing in srcFFA.
            If SuBMA.SelectedItem = "MP7" Then
                Dim stringsFFA() As String = {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To stringsFFA.Length - 1
                    If srcFFA.Find(stringsFFA(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(stringsFFA(i)), stringsFFA(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].weapon iw5_mp7 // ["
                    End If
                Next i
            End If
        End If
        ' CustomClass4 targets slot [3] (4 - 1 = 3). The six gun branches below match those for
        ' CustomClass5, with only the slot index changed. Both the key and the replacement carry
        ' [3]; if they disagreed, a pick would turn this slot's line into another slot's key.
        If lblCCA.Text = "CustomClass4" Then
            If SuBMA.SelectedItem = "MP5" Then
                Dim stringsFFA() As String = {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To stringsFFA.Length - 1
                    ' Searches only for the slot-[3] key, so lines for other slots such as [4]
                    ' never match here, even though they differ by a single digit.
                    If srcFFA.Find(stringsFFA(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(stringsFFA(i)), stringsFFA(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].weapon iw5_mp5 // ["
                    End If
                Next i
            End If
            If SuBMA.SelectedItem = "UMP45" Then
                Dim stringsFFA() As String = {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To stringsFFA.Length - 1
                    If srcFFA.Find(stringsFFA(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(stringsFFA(i)), stringsFFA(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].weapon iw5_ump45 // ["
                    End If
                Next i
            End If
            If SuBMA.SelectedItem = "PP90M1" Then
                Dim stringsFFA() As String = {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To stringsFFA.Length - 1
                    If srcFFA.Find(stringsFFA(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(stringsFFA(i)), stringsFFA(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].weapon iw5_pp90m1 // ["
                    End If
                Next i
            End If
            If SuBMA.SelectedItem = "P90" Then
                Dim stringsFFA() As String = {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To stringsFFA.Length - 1
                    If srcFFA.Find(stringsFFA(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(stringsFFA(i)), stringsFFA(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].weapon iw5_p90 // ["
                    End If
                Next i
            End If
            If SuBMA.SelectedItem = "PM-9" Then
                Dim stringsFFA() As String = {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To stringsFFA.Length - 1
                    ' A match anywhere in srcFFA counts, including inside a longer line, since
                    ' Find here does a plain text search rather than a whole-word one.
                    If srcFFA.Find(stringsFFA(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(stringsFFA(i)), stringsFFA(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].weapon iw5_m9 // ["
                    End If
                Next i
            End If
            If SuBMA.SelectedItem = "MP7" Then
                Dim stringsFFA() As String = {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To stringsFFA.Length - 1
                    If srcFFA.Find(stringsFFA(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(stringsFFA(i)), stringsFFA(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].weapon iw5_mp7 // ["
                    End If
                Next i
            End If
        End If
        ' CustomClass3 targets slot [2] (3 - 1 = 2), with the same six gun branches as the blocks
        ' above.
        If lblCCA.Text = "CustomClass3" Then
            If SuBMA.SelectedItem = "MP5" Then
                Dim stringsFFA() As String = {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To stringsFFA.Length - 1
                    If srcFFA.Find(stringsFFA(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(stringsFFA(i)), stringsFFA(i).Length)
                        ' The replacement begins with the slot-[2] key exactly, which keeps the
                        ' key findable for the next pick in this class.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].weapon iw5_mp5 // ["
                    End If
                Next i
            End If
            If SuBMA.SelectedItem = "UMP45" Then
                Dim stringsFFA() As String = {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To stringsFFA.Length - 1
                    If srcFFA.Find(stringsFFA(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(stringsFFA(i)), stringsFFA(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].weapon iw5_ump45 // ["
                    End If
                Next i
            End If
            If SuBMA.SelectedItem = "PP90M1" Then
                Dim stringsFFA() As String = {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To stringsFFA.Length - 1
                    If srcFFA.Find(stringsFFA(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(stringsFFA(i)), stringsFFA(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].weapon iw5_pp90m1 // ["
                    End If
                Next i
            End If
            If SuBMA.SelectedItem = "P90" Then
                Dim stringsFFA() As String = {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To stringsFFA.Length - 1
                    If srcFFA.Find(stringsFFA(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(stringsFFA(i)), stringsFFA(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].weapon iw5_p90 // ["
                    End If
                Next i
            End If
            If SuBMA.SelectedItem = "PM-9" Then
                Dim stringsFFA() As String = {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To stringsFFA.Length - 1
                    If srcFFA.Find(stringsFFA(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(stringsFFA(i)), stringsFFA(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].weapon iw5_m9 // ["
                    End If
                Next i
            End If
            If SuBMA.SelectedItem = "MP7" Then
                Dim stringsFFA() As String = {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To stringsFFA.Length - 1
                    ' Only the first occurrence is ever replaced. If the key appears twice in
                    ' srcFFA, later copies keep their old weapon ID.
                    If srcFFA.Find(stringsFFA(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(stringsFFA(i)), stringsFFA(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].weapon iw5_mp7 // ["
                    End If
                Next i
            End If
        End If
        ' CustomClass2 targets slot [1] (2 - 1 = 1), with the same six gun branches.
        If lblCCA.Text = "CustomClass2" Then
            If SuBMA.SelectedItem = "MP5" Then
                Dim stringsFFA() As String = {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To stringsFFA.Length - 1
                    If srcFFA.Find(stringsFFA(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(stringsFFA(i)), stringsFFA(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].weapon iw5_mp5 // ["
                    End If
                Next i
            End If
            If SuBMA.SelectedItem = "UMP45" Then
                Dim stringsFFA() As String = {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To stringsFFA.Length - 1
                    If srcFFA.Find(stringsFFA(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(stringsFFA(i)), stringsFFA(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].weapon iw5_ump45 // ["
                    End If
                Next i
            End If
            If SuBMA.SelectedItem = "PP90M1" Then
                Dim stringsFFA() As String = {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To stringsFFA.Length - 1
                    If srcFFA.Find(stringsFFA(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(stringsFFA(i)), stringsFFA(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].weapon iw5_pp90m1 // ["
                    End If
                Next i
            End If
            If SuBMA.SelectedItem = "P90" Then
                Dim stringsFFA() As String = {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To stringsFFA.Length - 1
                    If srcFFA.Find(stringsFFA(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(stringsFFA(i)), stringsFFA(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].weapon iw5_p90 // ["
                    End If
                Next i
            End If
            If SuBMA.SelectedItem = "PM-9" Then
                Dim stringsFFA() As String = {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To stringsFFA.Length - 1
                    If srcFFA.Find(stringsFFA(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(stringsFFA(i)), stringsFFA(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].weapon iw5_m9 // ["
                    End If
                Next i
            End If
            ' With CustomClass2 shown, an MP7 pick writes iw5_mp7 into the slot-[1] line and
            ' changes nothing else in srcFFA.
            If SuBMA.SelectedItem = "MP7" Then
                Dim stringsFFA() As String = {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To stringsFFA.Length - 1
                    If srcFFA.Find(stringsFFA(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(stringsFFA(i)), stringsFFA(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].weapon iw5_mp7 // ["
                    End If
                Next i
            End If
        End If
        ' CustomClass1 targets slot [0], the first slot (1 - 1 = 0).
        If lblCCA.Text = "CustomClass1" Then
            If SuBMA.SelectedItem = "MP5" Then
                Dim stringsFFA() As String = {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To stringsFFA.Length - 1
                    If srcFFA.Find(stringsFFA(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(stringsFFA(i)), stringsFFA(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].weapon iw5_mp5 // ["
                    End If
                Next i
            End If
            If SuBMA.SelectedItem = "UMP45" Then
                Dim stringsFFA() As String = {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To stringsFFA.Length - 1
                    If srcFFA.Find(stringsFFA(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(stringsFFA(i)), stringsFFA(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].weapon iw5_ump45 // ["
                    End If
                Next i
            End If
            If SuBMA.SelectedItem = "PP90M1" Then
                Dim stringsFFA() As String = {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To stringsFFA.Length - 1
                    If srcFFA.Find(stringsFFA(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(stringsFFA(i)), stringsFFA(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].weapon iw5_pp90m1 // ["
                    End If
                Next i
            End If
            If SuBMA.SelectedItem = "P90" Then
                Dim stringsFFA() As String = {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To stringsFFA.Length - 1
                    If srcFFA.Find(stringsFFA(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(stringsFFA(i)), stringsFFA(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].weapon iw5_p90 // ["
                    End If
                Next i
            End If
            ' PM-9 again writes iw5_m9, here into slot [0].
            If SuBMA.SelectedItem = "PM-9" Then
                Dim stringsFFA() As String = {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To stringsFFA.Length - 1
                    If srcFFA.Find(stringsFFA(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(stringsFFA(i)), stringsFFA(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].weapon iw5_m9 // ["
                    End If
                Next i
            End If
            If SuBMA.SelectedItem = "MP7" Then
                Dim stringsFFA() As String = {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To stringsFFA.Length - 1
                    If srcFFA.Find(stringsFFA(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(stringsFFA(i)), stringsFFA(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].weapon iw5_mp7 // ["
                    End If
                Next i
            End If
        End If
        ' Second stage, reached whether or not any text was changed above. It runs for any label
        ' text and depends only on the picked gun. It replaces the picture and rebuilds all three
        ' lists, so any proficiency or attachment picked before is dropped on every gun change.
        If SuBMA.SelectedItem = "MP5" Then
            ' The picture comes from the project resource mp5 and is shown on Team1Class1's
            ' ImgPri.
            Team1Class1.ImgPri.Image = My.Resources.mp5
            ' Clearing first keeps the list at exactly seven entries on repeated picks; without
            ' it, each change would append another seven. Clear also drops the current selection.
            PriFertig.Items.Clear()
            ' The seven proficiencies are added in a fixed order, so an index into this list always
            ' means the same proficiency for every submachine gun.
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Range")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Melee")
            PriFertig.Items.Add("Stability")
            ' Preselects Stability, the seventh entry (index 6), so PriFertig is not left without
            ' a selection after a gun change.
            PriFertig.SelectedItem = "Stability"
            ' PriPerk1 is refilled with nine attachments, and no item is selected afterwards.
            ' Clear resets the selection, and unlike PriFertig nothing sets a new one here.
            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Rapid Fire")
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("HAMR Scope")
            PriPerk1.Items.Add("Hybrid Sight")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")
            ' PriPerk2 gets the same nine entries in the same order as PriPerk1, so an index means
            ' the same attachment in both lists.
            PriPerk2.Items.Clear()
            PriPerk2.Items.Add("Red Dot Sight")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Rapid Fire")
            PriPerk2.Items.Add("ACOG Scope")
            PriPerk2.Items.Add("Holographic Sight")
            PriPerk2.Items.Add("HAMR Scope")
            PriPerk2.Items.Add("Hybrid Sight")
            PriPerk2.Items.Add("Extended Mags")
            PriPerk2.Items.Add("Thermal")
        End If
        ' UMP45 refresh: only the picture resource differs; the three lists are filled exactly as
        ' for MP5.
        If SuBMA.SelectedItem = "UMP45" Then
            Team1Class1.ImgPri.Image = My.Resources.ump45
            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Range")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Melee")
            PriFertig.Items.Add("Stability")
            ' Same default as every gun, Stability, the last of the seven entries.
            PriFertig.SelectedItem = "Stability"
            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Rapid Fire")
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("HAMR Scope")
            PriPerk1.Items.Add("Hybrid Sight")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")
            PriPerk2.Items.Clear()
            PriPerk2.Items.Add("Red Dot Sight")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Rapid Fire")
            PriPerk2.Items.Add("ACOG Scope")
            PriPerk2.Items.Add("Holographic Sight")
            PriPerk2.Items.Add("HAMR Scope")
            PriPerk2.Items.Add("Hybrid Sight")
            PriPerk2.Items.Add("Extended Mags")
            PriPerk2.Items.Add("Thermal")
        End If
        ' PP90M1 refresh uses the pp90m1 picture and the same three lists.
        If SuBMA.SelectedItem = "PP90M1" Then
            Team1Class1.ImgPri.Image = My.Resources.pp90m1
            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Range")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Melee")
            PriFertig.Items.Add("Stability")
            PriFertig.SelectedItem = "Stability"
            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Rapid Fire")
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("HAMR Scope")
            PriPerk1.Items.Add("Hybrid Sight")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")
            PriPerk2.Items.Clear()
            PriPerk2.Items.Add("Red Dot Sight")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Rapid Fire")
            PriPerk2.Items.Add("ACOG Scope")
            PriPerk2.Items.Add("Holographic Sight")
            PriPerk2.Items.Add("HAMR Scope")
            PriPerk2.Items.Add("Hybrid Sight")
            PriPerk2.Items.Add("Extended Mags")
            PriPerk2.Items.Add("Thermal")
        End If
        ' P90 refresh uses the p90 picture and the same three lists.
        If SuBMA.SelectedItem = "P90" Then
            Team1Class1.ImgPri.Image = My.Resources.p90
            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Range")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Melee")
            PriFertig.Items.Add("Stability")
            PriFertig.SelectedItem = "Stability"
            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Rapid Fire")
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("HAMR Scope")
            PriPerk1.Items.Add("Hybrid Sight")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")
            PriPerk2.Items.Clear()
            PriPerk2.Items.Add("Red Dot Sight")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Rapid Fire")
            PriPerk2.Items.Add("ACOG Scope")
            PriPerk2.Items.Add("Holographic Sight")
            PriPerk2.Items.Add("HAMR Scope")
            PriPerk2.Items.Add("Hybrid Sight")
            PriPerk2.Items.Add("Extended Mags")
            PriPerk2.Items.Add("Thermal")
        End If
        ' The picture resource is named pm9, while the config line above writes iw5_m9. The
        ' resource name follows the list text, not the config ID.
        If SuBMA.SelectedItem = "PM-9" Then
            ' Apart from the picture, the PM-9 lists match every other gun's, entry for entry.
            Team1Class1.ImgPri.Image = My.Resources.pm9
            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Range")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Melee")
            PriFertig.Items.Add("Stability")
            PriFertig.SelectedItem = "Stability"
            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Rapid Fire")
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("HAMR Scope")
            PriPerk1.Items.Add("Hybrid Sight")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")
            PriPerk2.Items.Clear()
            PriPerk2.Items.Add("Red Dot Sight")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Rapid Fire")
            PriPerk2.Items.Add("ACOG Scope")
            PriPerk2.Items.Add("Holographic Sight")
            PriPerk2.Items.Add("HAMR Scope")
            PriPerk2.Items.Add("Hybrid Sight")
            PriPerk2.Items.Add("Extended Mags")
            PriPerk2.Items.Add("Thermal")
        End If
        ' MP7 refresh, the last branch. A SuBMA item not among the six names leaves the picture
        ' and all three lists as they were.
        If SuBMA.SelectedItem = "MP7" Then
            Team1Class1.ImgPri.Image = My.Resources.mp7
            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Range")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Melee")
            PriFertig.Items.Add("Stability")
            PriFertig.SelectedItem = "Stability"
            ' Rebuilt here as in every branch, so MP7 offers the same nine attachments as the
            ' other five guns.
            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Rapid Fire")
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("HAMR Scope")
            PriPerk1.Items.Add("Hybrid Sight")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")
            PriPerk2.Items.Clear()
            PriPerk2.Items.Add("Red Dot Sight")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Rapid Fire")
            PriPerk2.Items.Add("ACOG Scope")
            PriPerk2.Items.Add("Holographic Sight")
            PriPerk2.Items.Add("HAMR Scope")
            PriPerk2.Items.Add("Hybrid Sight")
            PriPerk2.Items.Add("Extended Mags")
            PriPerk2.Items.Add("Thermal")
        End If
    End Sub
End Class
