Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "ComboBoxes"

    ''' <summary>
    ''' Rewrites the deathstreak line of the custom class named in lblCCA to match the chosen item,
    ''' then shows that item's picture. Items are compared by exact text, so an entry whose spelling
    ''' or case differs from these six names changes neither the text nor the picture.
    ''' </summary>
    Private Sub ListDeath_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListDeath.SelectedIndexChanged
        ' The class label maps to a zero-based slot in the key: CustomClass5 edits axis.[4],
        ' CustomClass4 axis.[3], and so on down to CustomClass1 at axis.[0]. Any other label text
        ' leaves srcFFA unchanged, but the picture below is still updated.
        If lblCCA.Text = "CustomClass5" Then
            ' Each of the six item checks is its own If rather than an ElseIf, so the chosen entry
            ' is tested against every label. The labels all differ, so at most one branch runs per
            ' event. The event fires only when the index really changes, whether the user picks an
            ' entry or code sets SelectedIndex, so choosing the entry that is already selected
            ' writes nothing more to srcFFA.
            If ListDeath.SelectedItem = "Juiced" Then
                ' The array holds a single key, so the loop runs once. Only the first occurrence
                ' of the key in srcFFA is ever edited.
                For Each searchText In New String() {"gameOpt defaultClasses.axis.[4].class.deathstreak"}
                    ' Find returns -1 when the key is absent, for example after the line was
                    ' deleted or retyped with different case. In that case nothing is written for
                    ' this item.
                    If srcFFA.Find(searchText, RichTextBoxFinds.MatchCase) <> -1 Then
                        ' The selection covers only the key, which is 49 characters for "gameOpt
                        ' defaultClasses.axis.[4].class.deathstreak", not the whole line. The old
                        ' value and anything after it stay in place.
                        srcFFA.Select(srcFFA.Find(searchText), searchText.Length)
                        ' The new text starts with the same key, so a later pick finds this line
                        ' again. Whatever followed the key now sits after the inserted "// [". For
                        ' example, picking Juiced and then Revenge on "KEY old" gives "KEY
                        ' specialty_revenge // [ specialty_juiced // [ old". Setting SelectedText
                        ' leaves the caret just after the inserted text.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.deathstreak specialty_juiced // ["
                    End If
                Next
            End If
            ' "Revenge" is tested even right after the Juiced branch has run. One SelectedItem
            ' cannot equal both strings, so the two edits never both happen in one event.
            If ListDeath.SelectedItem = "Revenge" Then
                For Each searchText In New String() {"gameOpt defaultClasses.axis.[4].class.deathstreak"}
                    ' Find with MatchCase tests for the key and, on a hit, already moves the
                    ' selection onto the match. The Select call below then sets the selection
                    ' explicitly from a second search before the text is replaced.
                    If srcFFA.Find(searchText, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(searchText), searchText.Length)
                        ' The 49-character key becomes 72 characters here, so srcFFA grows by 23
                        ' characters on each Revenge pick. With the key at offset 100, the caret
                        ' ends at offset 172.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.deathstreak specialty_revenge // ["
                    End If
                Next
            End If
            ' The label "Final Stand" has a space and two capitals, while the written token
            ' specialty_finalstand has neither, so each branch spells out its token rather than
            ' deriving it from the label.
            If ListDeath.SelectedItem = "Final Stand" Then
                For Each searchText In New String() {"gameOpt defaultClasses.axis.[4].class.deathstreak"}
                    If srcFFA.Find(searchText, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(searchText), searchText.Length)
                        ' This write replaces 49 characters with 75, so the text grows by 26
                        ' characters for each Final Stand pick.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.deathstreak specialty_finalstand // ["
                    End If
                Next
            End If
            ' The list label and the written token differ here: "Martyrium" writes
            ' specialty_grenadepulldeath.
            If ListDeath.SelectedItem = "Martyrium" Then
                ' The search key is the same in all six branches for this slot; only the token
                ' written after it differs.
                For Each searchText In New String() {"gameOpt defaultClasses.axis.[4].class.deathstreak"}
                    If srcFFA.Find(searchText, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(searchText), searchText.Length)
                        ' Here 49 characters become 81, the longest of the six writes, so the line
                        ' grows by 32 characters each time Martyrium is picked.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.deathstreak specialty_grenadepulldeath // ["
                    End If
                Next
            End If
            ' "Deadman's hand" writes specialty_c4death. The lower-case h must match the list
            ' entry exactly.
            If ListDeath.SelectedItem = "Deadman's hand" Then
                ' The apostrophe is part of the compared string, so an entry typed with a
                ' different apostrophe character matches none of the branches.
                For Each searchText In New String() {"gameOpt defaultClasses.axis.[4].class.deathstreak"}
                    If srcFFA.Find(searchText, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(searchText), searchText.Length)
                        ' The 49 characters become 72, the same growth of 23 as Revenge, because
                        ' specialty_c4death and specialty_revenge are both 17 characters.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.deathstreak specialty_c4death // ["
                    End If
                Next
            End If
            ' "Hollow Points" writes specialty_stopping_power.
            If ListDeath.SelectedItem = "Hollow Points" Then
                For Each searchText In New String() {"gameOpt defaultClasses.axis.[4].class.deathstreak"}
                    If srcFFA.Find(searchText, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(searchText), searchText.Length)
                        ' The 49 characters become 79 here, a growth of 30 per Hollow Points pick.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.deathstreak specialty_stopping_power // ["
                    End If
                Next
            End If
        End If
        ' Same six label-to-token pairs as above, written to slot axis.[3]. The search key and the
        ' replacement prefix must name the same slot, or a pick would move the line's key to
        ' another class.
        If lblCCA.Text = "CustomClass4" Then
            ' This test runs even after the CustomClass5 block has finished. lblCCA.Text holds one
            ' value at a time, so only one class block's branches can fire in a single event.
            If ListDeath.SelectedItem = "Juiced" Then
                ' "axis.[3]" has a single digit like every other slot here, so this key is also 49
                ' characters. Each item therefore grows the text by the same amount in every slot.
                For Each searchText In New String() {"gameOpt defaultClasses.axis.[3].class.deathstreak"}
                    If srcFFA.Find(searchText, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(searchText), searchText.Length)
                        ' For Juiced the 49-character key becomes 71 characters, a growth of 22,
                        ' the smallest of the six.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.deathstreak specialty_juiced // ["
                    End If
                Next
            End If
            ' Only a line whose key text starts with axis.[3] is touched. A line for another slot
            ' stays as it is, even if it holds the same deathstreak.
            If ListDeath.SelectedItem = "Revenge" Then
                For Each searchText In New String() {"gameOpt defaultClasses.axis.[3].class.deathstreak"}
                    If srcFFA.Find(searchText, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(searchText), searchText.Length)
                        ' A Revenge pick on a line that already reads "KEY specialty_juiced // [
                        ' old" gives "KEY specialty_revenge // [ specialty_juiced // [ old", 23
                        ' characters longer.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.deathstreak specialty_revenge // ["
                    End If
                Next
            End If
            If ListDeath.SelectedItem = "Final Stand" Then
                For Each searchText In New String() {"gameOpt defaultClasses.axis.[3].class.deathstreak"}
                    If srcFFA.Find(searchText, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(searchText), searchText.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.deathstreak specialty_finalstand // ["
                    End If
                Next
            End If
            ' As in the axis.[4] block, Martyrium writes specialty_grenadepulldeath. The list
            ' label never appears in the edited text.
            If ListDeath.SelectedItem = "Martyrium" Then
                For Each searchText In New String() {"gameOpt defaultClasses.axis.[3].class.deathstreak"}
                    If srcFFA.Find(searchText, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(searchText), searchText.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.deathstreak specialty_grenadepulldeath // ["
                    End If
                Next
            End If
            ' If srcFFA holds no axis.[3] deathstreak key, this branch does nothing. The picture
            ' at the end of the handler still changes.
            If ListDeath.SelectedItem = "Deadman's hand" Then
                For Each searchText In New String() {"gameOpt defaultClasses.axis.[3].class.deathstreak"}
                    If srcFFA.Find(searchText, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(searchText), searchText.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.deathstreak specialty_c4death // ["
                    End If
                Next
            End If
            ' The same label-to-token pairing as for the other slots, so a change to one token
            ' must be made in all five class blocks to keep them alike.
            If ListDeath.SelectedItem = "Hollow Points" Then
                For Each searchText In New String() {"gameOpt defaultClasses.axis.[3].class.deathstreak"}
                    If srcFFA.Find(searchText, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(searchText), searchText.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.deathstreak specialty_stopping_power // ["
                    End If
                Next
            End If
        End If
        ' Same six pairs, written to slot axis.[2].
        If lblCCA.Text = "CustomClass3" Then
            ' Changing lblCCA.Text does not raise this event. If the label is switched while the
            ' list keeps its selection, the newly named slot is not written until a different
            ' entry is chosen.
            If ListDeath.SelectedItem = "Juiced" Then
                ' The key names slot axis.[2], which matches the 3 in CustomClass3.
                For Each searchText In New String() {"gameOpt defaultClasses.axis.[2].class.deathstreak"}
                    If srcFFA.Find(searchText, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(searchText), searchText.Length)
                        ' After the insert the caret sits right after "// [", 71 characters past
                        ' where the key started.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.deathstreak specialty_juiced // ["
                    End If
                Next
            End If
            If ListDeath.SelectedItem = "Revenge" Then
                For Each searchText In New String() {"gameOpt defaultClasses.axis.[2].class.deathstreak"}
                    If srcFFA.Find(searchText, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(searchText), searchText.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.deathstreak specialty_revenge // ["
                    End If
                Next
            End If
            ' Each branch repeats the same search. Only the slot digit in the key and the token in
            ' the written text set one branch apart from the others.
            If ListDeath.SelectedItem = "Final Stand" Then
                For Each searchText In New String() {"gameOpt defaultClasses.axis.[2].class.deathstreak"}
                    If srcFFA.Find(searchText, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(searchText), searchText.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.deathstreak specialty_finalstand // ["
                    End If
                Next
            End If
            If ListDeath.SelectedItem = "Martyrium" Then
                For Each searchText In New String() {"gameOpt defaultClasses.axis.[2].class.deathstreak"}
                    If srcFFA.Find(searchText, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(searchText), searchText.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.deathstreak specialty_grenadepulldeath // ["
                    End If
                Next
            End If
            ' For CustomClass3 this writes specialty_c4death, the same token as for every other
            ' slot.
            If ListDeath.SelectedItem = "Deadman's hand" Then
                For Each searchText In New String() {"gameOpt defaultClasses.axis.[2].class.deathstreak"}
                    If srcFFA.Find(searchText, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(searchText), searchText.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.deathstreak specialty_c4death // ["
                    End If
                Next
            End If
            If ListDeath.SelectedItem = "Hollow Points" Then
                For Each searchText In New String() {"gameOpt defaultClasses.axis.[2].class.deathstreak"}
                    If srcFFA.Find(searchText, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(searchText), searchText.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.deathstreak specialty_stopping_power // ["
                    End If
                Next
            End If
        End If
        ' Same six pairs, written to slot axis.[1].
        If lblCCA.Text = "CustomClass2" Then
            ' After three picks on the axis.[1] line, for example Juiced, then Revenge, then
            ' Hollow Points, the line holds three "// [" markers and is 22 + 23 + 30 = 75
            ' characters longer than before.
            If ListDeath.SelectedItem = "Juiced" Then
                ' The key names slot axis.[1], which matches the 2 in CustomClass2.
                For Each searchText In New String() {"gameOpt defaultClasses.axis.[1].class.deathstreak"}
                    If srcFFA.Find(searchText, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(searchText), searchText.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.deathstreak specialty_juiced // ["
                    End If
                Next
            End If
            If ListDeath.SelectedItem = "Revenge" Then
                For Each searchText In New String() {"gameOpt defaultClasses.axis.[1].class.deathstreak"}
                    If srcFFA.Find(searchText, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(searchText), searchText.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.deathstreak specialty_revenge // ["
                    End If
                Next
            End If
            ' Only the first case-matching occurrence of the axis.[1] key is tested, so a second
            ' copy of the same line further down is never changed.
            If ListDeath.SelectedItem = "Final Stand" Then
                For Each searchText In New String() {"gameOpt defaultClasses.axis.[1].class.deathstreak"}
                    If srcFFA.Find(searchText, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(searchText), searchText.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.deathstreak specialty_finalstand // ["
                    End If
                Next
            End If
            If ListDeath.SelectedItem = "Martyrium" Then
                For Each searchText In New String() {"gameOpt defaultClasses.axis.[1].class.deathstreak"}
                    If srcFFA.Find(searchText, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(searchText), searchText.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.deathstreak specialty_grenadepulldeath // ["
                    End If
                Next
            End If
            If ListDeath.SelectedItem = "Deadman's hand" Then
                For Each searchText In New String() {"gameOpt defaultClasses.axis.[1].class.deathstreak"}
                    If srcFFA.Find(searchText, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(searchText), searchText.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.deathstreak specialty_c4death // ["
                    End If
                Next
            End If
            ' This is the last item for this slot. An entry outside these six labels falls through
            ' every branch and leaves srcFFA as it was.
            If ListDeath.SelectedItem = "Hollow Points" Then
                For Each searchText In New String() {"gameOpt defaultClasses.axis.[1].class.deathstreak"}
                    If srcFFA.Find(searchText, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(searchText), searchText.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.deathstreak specialty_stopping_power // ["
                    End If
                Next
            End If
        End If
        ' Slot axis.[0]. In every block the class number is one more than the bracketed index.
        If lblCCA.Text = "CustomClass1" Then
            ' CustomClass1 is the lowest class the handler handles. Labels such as "CustomClass0"
            ' or "CustomClass6" match no block.
            If ListDeath.SelectedItem = "Juiced" Then
                ' The key names slot axis.[0], the lowest bracketed index written by this handler.
                For Each searchText In New String() {"gameOpt defaultClasses.axis.[0].class.deathstreak"}
                    If srcFFA.Find(searchText, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(searchText), searchText.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.deathstreak specialty_juiced // ["
                    End If
                Next
            End If
            If ListDeath.SelectedItem = "Revenge" Then
                For Each searchText In New String() {"gameOpt defaultClasses.axis.[0].class.deathstreak"}
                    If srcFFA.Find(searchText, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(searchText), searchText.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.deathstreak specialty_revenge // ["
                    End If
                Next
            End If
            If ListDeath.SelectedItem = "Final Stand" Then
                For Each searchText In New String() {"gameOpt defaultClasses.axis.[0].class.deathstreak"}
                    If srcFFA.Find(searchText, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(searchText), searchText.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.deathstreak specialty_finalstand // ["
                    End If
                Next
            End If
            ' With the axis.[0] key at offset 0, a Martyrium write leaves the caret at offset 81.
            If ListDeath.SelectedItem = "Martyrium" Then
                For Each searchText In New String() {"gameOpt defaultClasses.axis.[0].class.deathstreak"}
                    If srcFFA.Find(searchText, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(searchText), searchText.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.deathstreak specialty_grenadepulldeath // ["
                    End If
                Next
            End If
            If ListDeath.SelectedItem = "Deadman's hand" Then
                For Each searchText In New String() {"gameOpt defaultClasses.axis.[0].class.deathstreak"}
                    If srcFFA.Find(searchText, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(searchText), searchText.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.deathstreak specialty_c4death // ["
                    End If
                Next
            End If
            ' The last item test for the last slot. After it, only the picture remains to be set.
            If ListDeath.SelectedItem = "Hollow Points" Then
                For Each searchText In New String() {"gameOpt defaultClasses.axis.[0].class.deathstreak"}
                    If srcFFA.Find(searchText, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(searchText), searchText.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.deathstreak specialty_stopping_power // ["
                    End If
                Next
            End If
        End If
        ' The picture is always set on Team1Class1, whichever class lblCCA names and whether or
        ' not a key was found in srcFFA. Resource names differ from the list labels, so "Deadman's
        ' hand" uses My.Resources.Deadman and "Final Stand" uses My.Resources.Final_Stand.
        If ListDeath.SelectedItem = "Juiced" Then
            ' When the selected item matches none of the six labels, for example when no entry is
            ' selected, none of these tests is true. ImgDeath then keeps whatever image it already
            ' showed, because nothing clears it.
            Team1Class1.ImgDeath.Image = My.Resources.Juiced
        End If
        ' Like the text edits, the picture tests are separate Ifs, so only the one matching label
        ' sets ImgDeath.
        If ListDeath.SelectedItem = "Revenge" Then
            Team1Class1.ImgDeath.Image = My.Resources.Revenge
        End If
        If ListDeath.SelectedItem = "Final Stand" Then
            ' The resource name carries an underscore where the label has a space.
            Team1Class1.ImgDeath.Image = My.Resources.Final_Stand
        End If
        If ListDeath.SelectedItem = "Martyrium" Then
            ' Here the label and the resource name are the same, even though the written token is
            ' specialty_grenadepulldeath.
            Team1Class1.ImgDeath.Image = My.Resources.Martyrium
        End If
        If ListDeath.SelectedItem = "Deadman's hand" Then
            ' The resource name is shorter than the label and drops the "'s hand" part.
            Team1Class1.ImgDeath.Image = My.Resources.Deadman
        End If
        If ListDeath.SelectedItem = "Hollow Points" Then
            ' The label's space becomes an underscore in the resource name.
            Team1Class1.ImgDeath.Image = My.Resources.Hollow_Points
        End If
    End Sub

#End Region
End Class
