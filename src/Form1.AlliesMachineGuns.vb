Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on a change to lightMa2; the weapon is read from lightMa2.SelectedItem and the class
    ''' from lblCCA1.Text. The handler first rewrites the weapon line of the class named in lblCCA1,
    ''' then refreshes the picture and the three choice lists. If lightMa2.SelectedItem matches none
    ''' of the five names, nothing changes.
    ''' </summary>
    Private Sub lightMa2_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles lightMa2.SelectedIndexChanged

        ' Each custom class label selects one allies slot, counted from zero: "CustomClass5" maps
        ' to allies.[4], and "CustomClass1" to allies.[0]. The five class blocks differ only in
        ' that index. A label text other than these five leaves the settings text untouched, but
        ' the picture and lists below are still updated.
        If lblCCA1.Text = "CustomClass5" Then
            ' Each weapon name writes a fixed id after the key. The five weapon blocks within a
            ' class differ only in that id.
            If lightMa2.SelectedItem = "L86LSW" Then
                ' The list holds a single key, so the loop body runs once. The key string must
                ' stay identical to the start of the replacement text for the Find in later runs
                ' to keep matching.
                Dim clist As String() = {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].weapon"}
                ' The loop bound comes from clist.Length, which is 1, so c only ever takes the
                ' value 0. The text written below is a fixed literal and is not built from
                ' clist(c), so a second key added to clist would also receive this slot [4] L86LSW
                ' line.
                For c = 0 To clist.Length - 1
                    ' Find returns -1 when the key is not in the loaded text. The class then keeps
                    ' its current weapon line and the edit is skipped without any message.
                    If srcFFA.Find(clist(c), RichTextBoxFinds.MatchCase) <> -1 Then
                        ' Find returns the first match only, so if the key appears more than once,
                        ' only its first occurrence is edited.
                        srcFFA.Select(srcFFA.Find(clist(c)), clist(c).Length)
                        ' Only the key's 63 characters are selected and replaced, so whatever
                        ' followed the key on that line stays in place after the inserted " // [".
                        ' Because the inserted text starts with the same key, a later selection
                        ' finds that key again and inserts in front of the earlier text rather
                        ' than replacing it.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].weapon iw5_sa80 // ["
                    End If
                Next c
            End If
            ' MG36 writes iw5_mg36 for slot [4]. Trace: if the slot [4] line reads 'gameOpt
            ' defaultClasses.allies.[4].class.weaponSetups.[0].weapon iw5_sa80', choosing MG36
            ' replaces only the 63-character key. The line then becomes '...weapon iw5_mg36 // [
            ' iw5_sa80'.
            If lightMa2.SelectedItem = "MG36" Then
                Dim clist As String() = {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].weapon"}
                For c = 0 To clist.Length - 1
                    ' The existence test passes MatchCase. The position given to Select on the
                    ' next line comes from a second Find with default options, which does not
                    ' compare letter case. Both calls search the whole text from its start.
                    If srcFFA.Find(clist(c), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(clist(c)), clist(c).Length)
                        ' The inserted text is the key, a space, the id and ' // ['. In place of
                        ' the 63-character key it therefore adds the id length plus 6: iw5_mg36
                        ' has 8 characters, so the line grows by 14.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].weapon iw5_mg36 // ["
                    End If
                Next c
            End If
            ' The selector text PKPPECHNEG and the written id iw5_pecheneg are spelled
            ' differently, so neither can be built from the other. Both literals have to be edited
            ' together if either changes.
            If lightMa2.SelectedItem = "PKPPECHNEG" Then
                Dim clist As String() = {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].weapon"}
                For c = 0 To clist.Length - 1
                    If srcFFA.Find(clist(c), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(clist(c)), clist(c).Length)
                        ' iw5_pecheneg has 12 characters, so this pick lengthens the slot [4] line
                        ' by 18.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].weapon iw5_pecheneg // ["
                    End If
                Next c
            End If
            ' MK46 writes iw5_mk46 into slot [4]. SelectedItem holds one value, so at most one of
            ' the five weapon blocks inside this class block runs per event.
            If lightMa2.SelectedItem = "MK46" Then
                Dim clist As String() = {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].weapon"}
                For c = 0 To clist.Length - 1
                    If srcFFA.Find(clist(c), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(clist(c)), clist(c).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].weapon iw5_mk46 // ["
                    End If
                Next c
            End If
            ' M60E4 writes iw5_m60, the last of the five weapons checked for CustomClass5. With no
            ' selection at all, comparing Nothing with a string literal gives False, so every
            ' block here is skipped.
            If lightMa2.SelectedItem = "M60E4" Then
                Dim clist As String() = {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].weapon"}
                For c = 0 To clist.Length - 1
                    If srcFFA.Find(clist(c), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(clist(c)), clist(c).Length)
                        ' iw5_m60 is 7 characters, one shorter than the other ids except
                        ' iw5_pecheneg, so this pick adds 13 characters to the line.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].weapon iw5_m60 // ["
                    End If
                Next c
            End If
        End If
        ' Same edit as the CustomClass5 block, aimed at allies.[3].
        If lblCCA1.Text = "CustomClass4" Then
            ' In the slot [3] block, the key in clist and the start of each replacement both name
            ' [3]. If they named different slots, the slot [3] key would be replaced by another
            ' slot's key. Later picks for CustomClass4 would then find no line to edit.
            If lightMa2.SelectedItem = "L86LSW" Then
                Dim clist As String() = {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].weapon"}
                For c = 0 To clist.Length - 1
                    If srcFFA.Find(clist(c), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(clist(c)), clist(c).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].weapon iw5_sa80 // ["
                    End If
                Next c
            End If
            ' Trace for slot [3], where KEY is the 63-character slot [3] weapon key. Starting from
            ' 'KEY old', picking L86LSW gives 'KEY iw5_sa80 // [ old'. Picking MG36 next gives
            ' 'KEY iw5_mg36 // [ iw5_sa80 // [ old'. Each pick adds one more marker to the same
            ' line.
            If lightMa2.SelectedItem = "MG36" Then
                Dim clist As String() = {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].weapon"}
                For c = 0 To clist.Length - 1
                    If srcFFA.Find(clist(c), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(clist(c)), clist(c).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].weapon iw5_mg36 // ["
                    End If
                Next c
            End If
            ' PKPPECHNEG again maps to iw5_pecheneg. The id literal is identical in all five class
            ' blocks; only the slot index changes.
            If lightMa2.SelectedItem = "PKPPECHNEG" Then
                Dim clist As String() = {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].weapon"}
                For c = 0 To clist.Length - 1
                    If srcFFA.Find(clist(c), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(clist(c)), clist(c).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].weapon iw5_pecheneg // ["
                    End If
                Next c
            End If
            ' MK46 for slot [3]. The class index is the first bracket in the key; the second
            ' bracket, weaponSetups.[0], is the same in every block of this handler.
            If lightMa2.SelectedItem = "MK46" Then
                Dim clist As String() = {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].weapon"}
                For c = 0 To clist.Length - 1
                    If srcFFA.Find(clist(c), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(clist(c)), clist(c).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].weapon iw5_mk46 // ["
                    End If
                Next c
            End If
            ' M60E4 for slot [3] writes iw5_m60. lblCCA1.Text can equal at most one of the five
            ' labels, so once this class block has run no other class block can match.
            If lightMa2.SelectedItem = "M60E4" Then
                Dim clist As String() = {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].weapon"}
                For c = 0 To clist.Length - 1
                    If srcFFA.Find(clist(c), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(clist(c)), clist(c).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].weapon iw5_m60 // ["
                    End If
                Next c
            End If
        End If
        ' Same edit as the CustomClass5 block, aimed at allies.[2].
        If lblCCA1.Text = "CustomClass3" Then
            ' Slot [2] block for CustomClass3. If srcFFA is empty or holds no slot [2] weapon key,
            ' every Find here returns -1. Selecting a weapon for CustomClass3 then changes only
            ' the picture and the lists further down.
            If lightMa2.SelectedItem = "L86LSW" Then
                Dim clist As String() = {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].weapon"}
                For c = 0 To clist.Length - 1
                    If srcFFA.Find(clist(c), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(clist(c)), clist(c).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].weapon iw5_sa80 // ["
                    End If
                Next c
            End If
            ' MG36 for slot [2]: a line 'KEY iw5_m60' becomes 'KEY iw5_mg36 // [ iw5_m60'.
            If lightMa2.SelectedItem = "MG36" Then
                Dim clist As String() = {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].weapon"}
                For c = 0 To clist.Length - 1
                    If srcFFA.Find(clist(c), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(clist(c)), clist(c).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].weapon iw5_mg36 // ["
                    End If
                Next c
            End If
            ' PKPPECHNEG for slot [2]: a line 'KEY iw5_mk46' becomes 'KEY iw5_pecheneg // [
            ' iw5_mk46'.
            If lightMa2.SelectedItem = "PKPPECHNEG" Then
                Dim clist As String() = {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].weapon"}
                For c = 0 To clist.Length - 1
                    If srcFFA.Find(clist(c), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(clist(c)), clist(c).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].weapon iw5_pecheneg // ["
                    End If
                Next c
            End If
            ' MK46 for slot [2] writes iw5_mk46. Picking the weapon already in place still inserts
            ' again, giving 'KEY iw5_mk46 // [ iw5_mk46 // [ ...'. Duplicate picks are not
            ' collapsed.
            If lightMa2.SelectedItem = "MK46" Then
                Dim clist As String() = {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].weapon"}
                For c = 0 To clist.Length - 1
                    If srcFFA.Find(clist(c), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(clist(c)), clist(c).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].weapon iw5_mk46 // ["
                    End If
                Next c
            End If
            ' M60E4 for slot [2]. The key and the replacement here differ from the slot [3] block
            ' only in the first bracketed index.
            If lightMa2.SelectedItem = "M60E4" Then
                Dim clist As String() = {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].weapon"}
                For c = 0 To clist.Length - 1
                    If srcFFA.Find(clist(c), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(clist(c)), clist(c).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].weapon iw5_m60 // ["
                    End If
                Next c
            End If
        End If
        ' Same edit as the CustomClass5 block, aimed at allies.[1].
        If lblCCA1.Text = "CustomClass2" Then
            ' Slot [1] block for CustomClass2. Each Select moves srcFFA's selection and caret to
            ' the key being edited. Whatever the user had selected in that text is replaced by
            ' this selection after any weapon pick that finds its key.
            If lightMa2.SelectedItem = "L86LSW" Then
                Dim clist As String() = {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].weapon"}
                For c = 0 To clist.Length - 1
                    If srcFFA.Find(clist(c), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(clist(c)), clist(c).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].weapon iw5_sa80 // ["
                    End If
                Next c
            End If
            ' MG36 for slot [1]. The replacement still begins with the exact slot [1] key, which
            ' keeps the next Find for CustomClass2 pointed at the same line.
            If lightMa2.SelectedItem = "MG36" Then
                Dim clist As String() = {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].weapon"}
                For c = 0 To clist.Length - 1
                    If srcFFA.Find(clist(c), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(clist(c)), clist(c).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].weapon iw5_mg36 // ["
                    End If
                Next c
            End If
            ' PKPPECHNEG for slot [1]. The edit happens only when the key is found, so a missing
            ' slot [1] line is never created by this handler.
            If lightMa2.SelectedItem = "PKPPECHNEG" Then
                Dim clist As String() = {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].weapon"}
                For c = 0 To clist.Length - 1
                    If srcFFA.Find(clist(c), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(clist(c)), clist(c).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].weapon iw5_pecheneg // ["
                    End If
                Next c
            End If
            ' MK46 for slot [1] writes iw5_mk46 in front of the existing value.
            If lightMa2.SelectedItem = "MK46" Then
                Dim clist As String() = {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].weapon"}
                For c = 0 To clist.Length - 1
                    If srcFFA.Find(clist(c), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(clist(c)), clist(c).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].weapon iw5_mk46 // ["
                    End If
                Next c
            End If
            ' M60E4 for slot [1] writes iw5_m60 behind the slot [1] key.
            If lightMa2.SelectedItem = "M60E4" Then
                Dim clist As String() = {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].weapon"}
                For c = 0 To clist.Length - 1
                    If srcFFA.Find(clist(c), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(clist(c)), clist(c).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].weapon iw5_m60 // ["
                    End If
                Next c
            End If
        End If
        ' Same edit as the CustomClass5 block, aimed at allies.[0].
        If lblCCA1.Text = "CustomClass1" Then
            ' Slot [0] block for CustomClass1. Here the key contains [0] twice, as allies.[0] and
            ' weaponSetups.[0]. Only the first comes from the class label, so retargeting this
            ' block means changing only the allies bracket.
            If lightMa2.SelectedItem = "L86LSW" Then
                Dim clist As String() = {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon"}
                For c = 0 To clist.Length - 1
                    If srcFFA.Find(clist(c), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(clist(c)), clist(c).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_sa80 // ["
                    End If
                Next c
            End If
            ' MG36 for slot [0]: a line 'KEY iw5_pecheneg' becomes 'KEY iw5_mg36 // [
            ' iw5_pecheneg'.
            If lightMa2.SelectedItem = "MG36" Then
                Dim clist As String() = {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon"}
                For c = 0 To clist.Length - 1
                    If srcFFA.Find(clist(c), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(clist(c)), clist(c).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_mg36 // ["
                    End If
                Next c
            End If
            ' PKPPECHNEG for slot [0]. The literal in the condition is compared with
            ' lightMa2.SelectedItem, not with srcFFA's text.
            If lightMa2.SelectedItem = "PKPPECHNEG" Then
                Dim clist As String() = {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon"}
                For c = 0 To clist.Length - 1
                    If srcFFA.Find(clist(c), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(clist(c)), clist(c).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_pecheneg // ["
                    End If
                Next c
            End If
            If lightMa2.SelectedItem = "MK46" Then
                Dim clist As String() = {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon"}
                For c = 0 To clist.Length - 1
                    If srcFFA.Find(clist(c), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(clist(c)), clist(c).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_mk46 // ["
                    End If
                Next c
            End If
            ' M60E4 for slot [0] is the last config edit. From here on the handler only touches
            ' controls, whether or not an edit happened above.
            If lightMa2.SelectedItem = "M60E4" Then
                Dim clist As String() = {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon"}
                For c = 0 To clist.Length - 1
                    If srcFFA.Find(clist(c), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(clist(c)), clist(c).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_m60 // ["
                    End If
                Next c
            End If
        End If

        ' This half runs whatever lblCCA1 shows, and it always updates the controls of Team1Class1
        ' and the PriFertig1, PriPerk11 and PriPerk21 lists.
        If lightMa2.SelectedItem = "L86LSW" Then
            ' The picture resource is named lg6lsw while the selector reads L86LSW. Each weapon
            ' block names its own resource, so the two names need not match.
            Team1Class1.ImgPri.Image = My.Resources.lg6lsw

            ' Clearing Items also drops the current selection, so any proficiency picked for the
            ' previous weapon has to be chosen again.
            PriFertig1.Items.Clear()
            ' PriFertig1 is refilled in a fixed order, with Finish first and Stability last.
            ' Stability has to be among the items for the assignment at the end of this group to
            ' select it.
            PriFertig1.Items.Add("Finish")
            PriFertig1.Items.Add("Kick")
            PriFertig1.Items.Add("Impact")
            PriFertig1.Items.Add("Attachment")
            PriFertig1.Items.Add("Focus")
            PriFertig1.Items.Add("Speed")
            PriFertig1.Items.Add("Damage")
            PriFertig1.Items.Add("Stability")
            ' After Clear, the index is -1, so selecting Stability changes it and raises
            ' PriFertig1's SelectedIndexChanged. PriFertig1_SelectedIndexChanged therefore runs
            ' here, before the attachment lists are refilled. For the class in lblCCA1 it writes
            ' specialty_reducedsway behind that class's buff key, shows the Stability icon and
            ' hides PriPerk21. Each weapon pick thus also resets the class's proficiency line.
            PriFertig1.SelectedItem = "Stability"

            ' The first attachment list has 12 entries, including "Rapid Fire".
            PriPerk11.Items.Clear()
            ' PriPerk11 gets no selection after its refill, so after a weapon change the first
            ' attachment list starts with nothing chosen.
            PriPerk11.Items.Add("Red Dot Sight")
            PriPerk11.Items.Add("Silencer")
            PriPerk11.Items.Add("Grip")
            PriPerk11.Items.Add("Grenade Launcher")
            PriPerk11.Items.Add("ACOG Scope")
            ' Rapid Fire sits at index 5, so from there on PriPerk11 runs one place ahead of
            ' PriPerk21. Index 5 is Rapid Fire here but Heartbeat Sensor in PriPerk21, and Thermal
            ' is index 11 here but 10 there.
            PriPerk11.Items.Add("Rapid Fire")
            PriPerk11.Items.Add("Heartbeat Sensor")
            PriPerk11.Items.Add("Holographic Sight")
            ' The entry text is kept exactly as 'Shoutgun2'. Anything that compares against the
            ' selected attachment has to use this spelling.
            PriPerk11.Items.Add("Shoutgun2")
            PriPerk11.Items.Add("Hybrid Sight")
            PriPerk11.Items.Add("Extended Mags")
            PriPerk11.Items.Add("Thermal")

            ' The second attachment list has the same entries as PriPerk11 except "Rapid Fire",
            ' giving 11. Keep the two lists in step when adding or removing an attachment.
            PriPerk21.Items.Clear()
            ' By the time PriPerk21 is refilled, the Stability selection above has already hidden
            ' it through the proficiency handler. Its new items stay out of view until Attachment
            ' is chosen in PriFertig1.
            PriPerk21.Items.Add("Red Dot Sight")
            PriPerk21.Items.Add("Silencer")
            PriPerk21.Items.Add("Grip")
            PriPerk21.Items.Add("Grenade Launcher")
            PriPerk21.Items.Add("ACOG Scope")
            PriPerk21.Items.Add("Heartbeat Sensor")
            PriPerk21.Items.Add("Holographic Sight")
            PriPerk21.Items.Add("Shoutgun2")
            PriPerk21.Items.Add("Hybrid Sight")
            PriPerk21.Items.Add("Extended Mags")
            PriPerk21.Items.Add("Thermal")
        End If

        ' Same three lists as the L86LSW block; only the picture resource differs.
        If lightMa2.SelectedItem = "MG36" Then
            ' MG36 shows the mg36 resource in the same Team1Class1.ImgPri control that the other
            ' four weapons use.
            Team1Class1.ImgPri.Image = My.Resources.mg36

            ' Clearing and refilling happens even when the same items are already present. The
            ' proficiency the user had picked is discarded, whichever weapon was chosen before.
            PriFertig1.Items.Clear()
            PriFertig1.Items.Add("Finish")
            PriFertig1.Items.Add("Kick")
            PriFertig1.Items.Add("Impact")
            PriFertig1.Items.Add("Attachment")
            PriFertig1.Items.Add("Focus")
            PriFertig1.Items.Add("Speed")
            PriFertig1.Items.Add("Damage")
            PriFertig1.Items.Add("Stability")
            ' As in the L86LSW block, this assignment triggers the proficiency handler, which
            ' rewrites the current class's buff line with specialty_reducedsway.
            PriFertig1.SelectedItem = "Stability"

            ' The attachment lists for MG36 match the L86LSW lists item for item. An attachment
            ' added to one weapon block has to be added to all five.
            PriPerk11.Items.Clear()
            PriPerk11.Items.Add("Red Dot Sight")
            PriPerk11.Items.Add("Silencer")
            PriPerk11.Items.Add("Grip")
            PriPerk11.Items.Add("Grenade Launcher")
            PriPerk11.Items.Add("ACOG Scope")
            PriPerk11.Items.Add("Rapid Fire")
            PriPerk11.Items.Add("Heartbeat Sensor")
            PriPerk11.Items.Add("Holographic Sight")
            PriPerk11.Items.Add("Shoutgun2")
            PriPerk11.Items.Add("Hybrid Sight")
            PriPerk11.Items.Add("Extended Mags")
            PriPerk11.Items.Add("Thermal")

            PriPerk21.Items.Clear()
            PriPerk21.Items.Add("Red Dot Sight")
            PriPerk21.Items.Add("Silencer")
            PriPerk21.Items.Add("Grip")
            PriPerk21.Items.Add("Grenade Launcher")
            PriPerk21.Items.Add("ACOG Scope")
            PriPerk21.Items.Add("Heartbeat Sensor")
            PriPerk21.Items.Add("Holographic Sight")
            PriPerk21.Items.Add("Shoutgun2")
            PriPerk21.Items.Add("Hybrid Sight")
            PriPerk21.Items.Add("Extended Mags")
            PriPerk21.Items.Add("Thermal")
        End If
        ' Same three lists as the L86LSW block; only the picture resource differs.
        If lightMa2.SelectedItem = "PKPPECHNEG" Then
            ' PKPPECHNEG uses the pkp resource. The resource name, the selector text and the
            ' written id iw5_pecheneg are three different spellings.
            Team1Class1.ImgPri.Image = My.Resources.pkp

            PriFertig1.Items.Clear()
            PriFertig1.Items.Add("Finish")
            PriFertig1.Items.Add("Kick")
            PriFertig1.Items.Add("Impact")
            PriFertig1.Items.Add("Attachment")
            PriFertig1.Items.Add("Focus")
            PriFertig1.Items.Add("Speed")
            PriFertig1.Items.Add("Damage")
            PriFertig1.Items.Add("Stability")
            ' Selecting Stability here fires the proficiency handler before PriPerk11 and
            ' PriPerk21 are filled, just as in the blocks above.
            PriFertig1.SelectedItem = "Stability"

            PriPerk11.Items.Clear()
            PriPerk11.Items.Add("Red Dot Sight")
            PriPerk11.Items.Add("Silencer")
            PriPerk11.Items.Add("Grip")
            PriPerk11.Items.Add("Grenade Launcher")
            PriPerk11.Items.Add("ACOG Scope")
            PriPerk11.Items.Add("Rapid Fire")
            PriPerk11.Items.Add("Heartbeat Sensor")
            PriPerk11.Items.Add("Holographic Sight")
            PriPerk11.Items.Add("Shoutgun2")
            PriPerk11.Items.Add("Hybrid Sight")
            PriPerk11.Items.Add("Extended Mags")
            PriPerk11.Items.Add("Thermal")

            PriPerk21.Items.Clear()
            PriPerk21.Items.Add("Red Dot Sight")
            PriPerk21.Items.Add("Silencer")
            PriPerk21.Items.Add("Grip")
            PriPerk21.Items.Add("Grenade Launcher")
            PriPerk21.Items.Add("ACOG Scope")
            PriPerk21.Items.Add("Heartbeat Sensor")
            PriPerk21.Items.Add("Holographic Sight")
            PriPerk21.Items.Add("Shoutgun2")
            PriPerk21.Items.Add("Hybrid Sight")
            PriPerk21.Items.Add("Extended Mags")
            PriPerk21.Items.Add("Thermal")
        End If
        ' Same three lists as the L86LSW block; only the picture resource differs.
        If lightMa2.SelectedItem = "MK46" Then
            ' MK46 uses the mk46 resource and then rebuilds the same three lists.
            Team1Class1.ImgPri.Image = My.Resources.mk46

            PriFertig1.Items.Clear()
            PriFertig1.Items.Add("Finish")
            PriFertig1.Items.Add("Kick")
            PriFertig1.Items.Add("Impact")
            PriFertig1.Items.Add("Attachment")
            PriFertig1.Items.Add("Focus")
            PriFertig1.Items.Add("Speed")
            PriFertig1.Items.Add("Damage")
            PriFertig1.Items.Add("Stability")
            PriFertig1.SelectedItem = "Stability"

            PriPerk11.Items.Clear()
            PriPerk11.Items.Add("Red Dot Sight")
            PriPerk11.Items.Add("Silencer")
            PriPerk11.Items.Add("Grip")
            PriPerk11.Items.Add("Grenade Launcher")
            PriPerk11.Items.Add("ACOG Scope")
            PriPerk11.Items.Add("Rapid Fire")
            PriPerk11.Items.Add("Heartbeat Sensor")
            PriPerk11.Items.Add("Holographic Sight")
            PriPerk11.Items.Add("Shoutgun2")
            PriPerk11.Items.Add("Hybrid Sight")
            PriPerk11.Items.Add("Extended Mags")
            PriPerk11.Items.Add("Thermal")

            PriPerk21.Items.Clear()
            PriPerk21.Items.Add("Red Dot Sight")
            PriPerk21.Items.Add("Silencer")
            PriPerk21.Items.Add("Grip")
            PriPerk21.Items.Add("Grenade Launcher")
            PriPerk21.Items.Add("ACOG Scope")
            PriPerk21.Items.Add("Heartbeat Sensor")
            PriPerk21.Items.Add("Holographic Sight")
            PriPerk21.Items.Add("Shoutgun2")
            PriPerk21.Items.Add("Hybrid Sight")
            PriPerk21.Items.Add("Extended Mags")
            PriPerk21.Items.Add("Thermal")
        End If
        ' Same three lists as the L86LSW block; only the picture resource differs.
        If lightMa2.SelectedItem = "M60E4" Then
            ' M60E4 uses the m60 resource. This is the last weapon check, so an item outside the
            ' five names leaves the picture and all three lists unchanged.
            Team1Class1.ImgPri.Image = My.Resources.m60

            PriFertig1.Items.Clear()
            PriFertig1.Items.Add("Finish")
            PriFertig1.Items.Add("Kick")
            PriFertig1.Items.Add("Impact")
            PriFertig1.Items.Add("Attachment")
            PriFertig1.Items.Add("Focus")
            PriFertig1.Items.Add("Speed")
            PriFertig1.Items.Add("Damage")
            PriFertig1.Items.Add("Stability")
            ' This is the last point in the handler that triggers the proficiency handler. The two
            ' attachment refills that follow run after that handler has returned.
            PriFertig1.SelectedItem = "Stability"

            PriPerk11.Items.Clear()
            PriPerk11.Items.Add("Red Dot Sight")
            PriPerk11.Items.Add("Silencer")
            PriPerk11.Items.Add("Grip")
            PriPerk11.Items.Add("Grenade Launcher")
            PriPerk11.Items.Add("ACOG Scope")
            PriPerk11.Items.Add("Rapid Fire")
            PriPerk11.Items.Add("Heartbeat Sensor")
            PriPerk11.Items.Add("Holographic Sight")
            PriPerk11.Items.Add("Shoutgun2")
            PriPerk11.Items.Add("Hybrid Sight")
            PriPerk11.Items.Add("Extended Mags")
            PriPerk11.Items.Add("Thermal")

            PriPerk21.Items.Clear()
            PriPerk21.Items.Add("Red Dot Sight")
            PriPerk21.Items.Add("Silencer")
            PriPerk21.Items.Add("Grip")
            PriPerk21.Items.Add("Grenade Launcher")
            PriPerk21.Items.Add("ACOG Scope")
            PriPerk21.Items.Add("Heartbeat Sensor")
            PriPerk21.Items.Add("Holographic Sight")
            PriPerk21.Items.Add("Shoutgun2")
            PriPerk21.Items.Add("Hybrid Sight")
            PriPerk21.Items.Add("Extended Mags")
            PriPerk21.Items.Add("Thermal")
        End If
    End Sub

End Class
