Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the chosen equipment into the class slot named by lblCCA, then sets the preview
    ''' picture. The six item texts compared here must match the combo's items exactly. A renamed
    ''' item leaves both the configuration and the picture unchanged.
    ''' </summary>
    Private Sub ListLet_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListLet.SelectedIndexChanged
        ' The label text chooses the class slot. CustomClass1 writes slot [0], and each higher
        ' number writes one slot higher, up to CustomClass5 at [4]. Only the axis entries are
        ' written. Label text matching none of the five writes nothing.
        If Me.lblCCA.Text = "CustomClass5" Then
            ' Each combo text maps to one configuration name. "Frag" becomes frag_grenade_mp. The
            ' others become the lowercased name with spaces removed and _mp appended, so "Bouncing
            ' Betty" gives bouncingbetty_mp.
            If Me.ListLet.SelectedItem = "Frag" Then
                ' The array holds a single key, so the loop runs once. Only the first match in the
                ' text is replaced, never later duplicates of the same key.
                Dim stringsToSearch As String() = New String() {"gameOpt defaultClasses.axis.[4].class.perks.[0]"}
                ' index is declared outside the loop, so it outlives it, and after the single pass
                ' it holds 1. Nothing later reads it. Each sibling block can reuse the names
                ' index, stringsToSearch and startPos because a Dim inside an If is scoped to that
                ' If.
                Dim index As Integer

                ' The SelectedText literal below does not depend on index. Any further key added
                ' to this array would therefore also be overwritten with the fixed slot [4] text,
                ' not with text built from that key.
                For index = 0 To stringsToSearch.Length - 1
                    ' Find returns -1 when the exact-case key is absent. In that case the
                    ' configuration text is left untouched, but the picture further down still
                    ' changes.
                    If (Me.srcFFA.Find(stringsToSearch(index), RichTextBoxFinds.MatchCase) <> -1) Then

                        ' The case-sensitive test above has already found the key, so the
                        ' case-insensitive Find that follows cannot return -1. Select therefore
                        ' always receives a start of 0 or more.
                        Dim startPos As Integer
                        ' This second Find passes no options, so it matches regardless of case,
                        ' while the test above is case-sensitive. If a differently cased copy of
                        ' the key sits earlier in the text, the returned position is that copy's,
                        ' and that copy is what gets replaced.
                        startPos = Me.srcFFA.Find(stringsToSearch(index))
                        ' Find has already selected its match. Selecting again by start and key
                        ' length fixes the replaced range to exactly the key's characters.
                        Me.srcFFA.Select(startPos, stringsToSearch(index).Length)
                        ' The selection covers only the search key. This line replaces the key
                        ' with itself followed by the equipment name and " // [". Whatever already
                        ' followed the key on that line is kept and now sits after that marker
                        ' instead of being removed. Example: with the key at position 120,
                        ' characters 120 to 166 (the 47-character key) are replaced, and the old
                        ' rest of the line moves right by 20, the length of " frag_grenade_mp //
                        ' [". Each later pick for the same class inserts again at the same spot,
                        ' so the line keeps growing.
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.perks.[0] frag_grenade_mp // ["
                    End If
                Next
            End If

            ' Each item test is a separate If, not an ElseIf, so all six comparisons run on every
            ' change. Because the six texts differ, at most one block writes. Picking C4 runs five
            ' failing tests before the last block in this slot writes.
            If Me.ListLet.SelectedItem = "Semtex" Then
                ' The key is built as a fresh one-element array on each run. It is the same in
                ' every item block of this slot, and only the inserted name differs.
                Dim stringsToSearch As String() = New String() {"gameOpt defaultClasses.axis.[4].class.perks.[0]"}
                Dim index As Integer

                For index = 0 To stringsToSearch.Length - 1
                    ' Find with a string searches the control's whole text from its first
                    ' character. The position found therefore does not depend on the caret or
                    ' selection left by an earlier pick.
                    If (Me.srcFFA.Find(stringsToSearch(index), RichTextBoxFinds.MatchCase) <> -1) Then

                        Dim startPos As Integer
                        ' When the key occurs only once and with this exact case, both Find calls
                        ' return the same position.
                        startPos = Me.srcFFA.Find(stringsToSearch(index))
                        ' The selected range runs from startPos to startPos + 46, which always
                        ' lies inside the text, because a match of the whole key begins at
                        ' startPos.
                        Me.srcFFA.Select(startPos, stringsToSearch(index).Length)
                        ' The 47-character key becomes a 62-character string: the key, a space,
                        ' the 9 characters of semtex_mp and the five-character separator. Text
                        ' that followed the key moves right by 15.
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.perks.[0] semtex_mp // ["
                    End If
                Next
            End If

            ' This item text contains a space, while the written name throwingknife_mp has none.
            ' The two are tied together only by these literals, so both must change together.
            If Me.ListLet.SelectedItem = "Throwing Knife" Then
                Dim stringsToSearch As String() = New String() {"gameOpt defaultClasses.axis.[4].class.perks.[0]"}
                Dim index As Integer

                For index = 0 To stringsToSearch.Length - 1
                    If (Me.srcFFA.Find(stringsToSearch(index), RichTextBoxFinds.MatchCase) <> -1) Then

                        Dim startPos As Integer
                        startPos = Me.srcFFA.Find(stringsToSearch(index))
                        Me.srcFFA.Select(startPos, stringsToSearch(index).Length)
                        ' throwingknife_mp is 16 characters. With the leading space and the
                        ' separator, the text after the key moves right by 22, and the replacement
                        ' string is 69 characters long.
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.perks.[0] throwingknife_mp // ["
                    End If
                Next
            End If

            ' Bouncing Betty is the other two-word item. As with Throwing Knife, the comparison
            ' needs exactly one space between the words.
            If Me.ListLet.SelectedItem = "Bouncing Betty" Then
                Dim stringsToSearch As String() = New String() {"gameOpt defaultClasses.axis.[4].class.perks.[0]"}
                Dim index As Integer

                For index = 0 To stringsToSearch.Length - 1
                    If (Me.srcFFA.Find(stringsToSearch(index), RichTextBoxFinds.MatchCase) <> -1) Then

                        Dim startPos As Integer
                        startPos = Me.srcFFA.Find(stringsToSearch(index))
                        Me.srcFFA.Select(startPos, stringsToSearch(index).Length)
                        ' bouncingbetty_mp is also 16 characters, so this insert shifts the rest
                        ' of the line by 22, the same as a Throwing Knife pick.
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.perks.[0] bouncingbetty_mp // ["
                    End If
                Next
            End If

            If Me.ListLet.SelectedItem = "Claymore" Then
                Dim stringsToSearch As String() = New String() {"gameOpt defaultClasses.axis.[4].class.perks.[0]"}
                Dim index As Integer

                For index = 0 To stringsToSearch.Length - 1
                    ' The test is case-sensitive, so a line whose key reads Gameopt with a
                    ' lowercase o counts as absent, and a Claymore pick leaves the text alone.
                    If (Me.srcFFA.Find(stringsToSearch(index), RichTextBoxFinds.MatchCase) <> -1) Then

                        Dim startPos As Integer
                        startPos = Me.srcFFA.Find(stringsToSearch(index))
                        Me.srcFFA.Select(startPos, stringsToSearch(index).Length)
                        ' claymore_mp is 11 characters, so the inserted text after the key is 17
                        ' characters and the whole replacement is 64.
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.perks.[0] claymore_mp // ["
                    End If
                Next
            End If

            ' The item text uses a capital C, while the name written below is lowercase c4_mp. The
            ' comparison is made against the combo text, never against the written name.
            If Me.ListLet.SelectedItem = "C4" Then
                Dim stringsToSearch As String() = New String() {"gameOpt defaultClasses.axis.[4].class.perks.[0]"}
                Dim index As Integer

                For index = 0 To stringsToSearch.Length - 1
                    If (Me.srcFFA.Find(stringsToSearch(index), RichTextBoxFinds.MatchCase) <> -1) Then

                        Dim startPos As Integer
                        startPos = Me.srcFFA.Find(stringsToSearch(index))
                        Me.srcFFA.Select(startPos, stringsToSearch(index).Length)
                        ' c4_mp is the shortest name at 5 characters, so the insert is 11
                        ' characters and the replacement 58.
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.perks.[0] c4_mp // ["
                    End If
                Next
            End If
        End If

        ' Slot [3]. Every class block below repeats the same six steps with only the slot number
        ' changed. A change to a key or value string has to be made in all five blocks, or the
        ' classes will disagree.
        If Me.lblCCA.Text = "CustomClass4" Then
            If Me.ListLet.SelectedItem = "Frag" Then
                ' The slot [3] key differs from slot [4]'s only in the bracketed digit, so it is
                ' also 47 characters, and every length worked out in the blocks above holds here
                ' too.
                Dim stringsToSearch As String() = New String() {"gameOpt defaultClasses.axis.[3].class.perks.[0]"}
                Dim index As Integer

                For index = 0 To stringsToSearch.Length - 1
                    ' The bracketed digit is part of the key, so this search cannot match another
                    ' slot's key. A CustomClass4 pick only ever touches the [3] entry.
                    If (Me.srcFFA.Find(stringsToSearch(index), RichTextBoxFinds.MatchCase) <> -1) Then

                        Dim startPos As Integer
                        startPos = Me.srcFFA.Find(stringsToSearch(index))
                        Me.srcFFA.Select(startPos, stringsToSearch(index).Length)
                        ' Two picks for this class, Frag and then C4, leave the line as the key,
                        ' then c4_mp with its separator, then frag_grenade_mp with its separator,
                        ' then the original rest. Each insert goes straight after the key and
                        ' pushes earlier inserts to the right.
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.perks.[0] frag_grenade_mp // ["
                    End If
                Next
            End If

            If Me.ListLet.SelectedItem = "Semtex" Then
                Dim stringsToSearch As String() = New String() {"gameOpt defaultClasses.axis.[3].class.perks.[0]"}
                Dim index As Integer

                For index = 0 To stringsToSearch.Length - 1
                    If (Me.srcFFA.Find(stringsToSearch(index), RichTextBoxFinds.MatchCase) <> -1) Then

                        Dim startPos As Integer
                        startPos = Me.srcFFA.Find(stringsToSearch(index))
                        Me.srcFFA.Select(startPos, stringsToSearch(index).Length)
                        ' With the key at position 0, a Semtex pick replaces characters 0 through
                        ' 46, and the character that was at 47 ends up at 62.
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.perks.[0] semtex_mp // ["
                    End If
                Next
            End If

            If Me.ListLet.SelectedItem = "Throwing Knife" Then
                Dim stringsToSearch As String() = New String() {"gameOpt defaultClasses.axis.[3].class.perks.[0]"}
                Dim index As Integer

                For index = 0 To stringsToSearch.Length - 1
                    If (Me.srcFFA.Find(stringsToSearch(index), RichTextBoxFinds.MatchCase) <> -1) Then

                        Dim startPos As Integer
                        startPos = Me.srcFFA.Find(stringsToSearch(index))
                        Me.srcFFA.Select(startPos, stringsToSearch(index).Length)
                        ' A Throwing Knife pick after an earlier Semtex pick puts throwingknife_mp
                        ' first and semtex_mp second on this line, since the newest name always
                        ' lands directly after the key.
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.perks.[0] throwingknife_mp // ["
                    End If
                Next
            End If

            If Me.ListLet.SelectedItem = "Bouncing Betty" Then
                Dim stringsToSearch As String() = New String() {"gameOpt defaultClasses.axis.[3].class.perks.[0]"}
                Dim index As Integer

                For index = 0 To stringsToSearch.Length - 1
                    If (Me.srcFFA.Find(stringsToSearch(index), RichTextBoxFinds.MatchCase) <> -1) Then

                        Dim startPos As Integer
                        startPos = Me.srcFFA.Find(stringsToSearch(index))
                        Me.srcFFA.Select(startPos, stringsToSearch(index).Length)
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.perks.[0] bouncingbetty_mp // ["
                    End If
                Next
            End If

            If Me.ListLet.SelectedItem = "Claymore" Then
                Dim stringsToSearch As String() = New String() {"gameOpt defaultClasses.axis.[3].class.perks.[0]"}
                Dim index As Integer

                For index = 0 To stringsToSearch.Length - 1
                    If (Me.srcFFA.Find(stringsToSearch(index), RichTextBoxFinds.MatchCase) <> -1) Then

                        Dim startPos As Integer
                        startPos = Me.srcFFA.Find(stringsToSearch(index))
                        Me.srcFFA.Select(startPos, stringsToSearch(index).Length)
                        ' A Claymore pick on this slot, with the key at position 0, moves the old
                        ' character 47 to position 64.
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.perks.[0] claymore_mp // ["
                    End If
                Next
            End If

            If Me.ListLet.SelectedItem = "C4" Then
                Dim stringsToSearch As String() = New String() {"gameOpt defaultClasses.axis.[3].class.perks.[0]"}
                Dim index As Integer

                For index = 0 To stringsToSearch.Length - 1
                    If (Me.srcFFA.Find(stringsToSearch(index), RichTextBoxFinds.MatchCase) <> -1) Then

                        Dim startPos As Integer
                        startPos = Me.srcFFA.Find(stringsToSearch(index))
                        Me.srcFFA.Select(startPos, stringsToSearch(index).Length)
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.perks.[0] c4_mp // ["
                    End If
                Next
            End If
        End If

        ' Slot [2], same steps as the blocks above.
        If Me.lblCCA.Text = "CustomClass3" Then
            If Me.ListLet.SelectedItem = "Frag" Then
                Dim stringsToSearch As String() = New String() {"gameOpt defaultClasses.axis.[2].class.perks.[0]"}
                Dim index As Integer

                For index = 0 To stringsToSearch.Length - 1
                    ' The key must already be in srcFFA for this slot to change. The handler never
                    ' adds a missing line; it only extends one that already holds the key.
                    If (Me.srcFFA.Find(stringsToSearch(index), RichTextBoxFinds.MatchCase) <> -1) Then

                        Dim startPos As Integer
                        startPos = Me.srcFFA.Find(stringsToSearch(index))
                        Me.srcFFA.Select(startPos, stringsToSearch(index).Length)
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.perks.[0] frag_grenade_mp // ["
                    End If
                Next
            End If

            If Me.ListLet.SelectedItem = "Semtex" Then
                Dim stringsToSearch As String() = New String() {"gameOpt defaultClasses.axis.[2].class.perks.[0]"}
                Dim index As Integer

                For index = 0 To stringsToSearch.Length - 1
                    If (Me.srcFFA.Find(stringsToSearch(index), RichTextBoxFinds.MatchCase) <> -1) Then

                        Dim startPos As Integer
                        startPos = Me.srcFFA.Find(stringsToSearch(index))
                        Me.srcFFA.Select(startPos, stringsToSearch(index).Length)
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.perks.[0] semtex_mp // ["
                    End If
                Next
            End If

            If Me.ListLet.SelectedItem = "Throwing Knife" Then
                Dim stringsToSearch As String() = New String() {"gameOpt defaultClasses.axis.[2].class.perks.[0]"}
                Dim index As Integer

                For index = 0 To stringsToSearch.Length - 1
                    If (Me.srcFFA.Find(stringsToSearch(index), RichTextBoxFinds.MatchCase) <> -1) Then

                        Dim startPos As Integer
                        startPos = Me.srcFFA.Find(stringsToSearch(index))
                        Me.srcFFA.Select(startPos, stringsToSearch(index).Length)
                        ' The inserted text starts with the unchanged key, so the CustomClass3
                        ' line stays findable for the next pick on this slot.
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.perks.[0] throwingknife_mp // ["
                    End If
                Next
            End If

            If Me.ListLet.SelectedItem = "Bouncing Betty" Then
                Dim stringsToSearch As String() = New String() {"gameOpt defaultClasses.axis.[2].class.perks.[0]"}
                Dim index As Integer

                For index = 0 To stringsToSearch.Length - 1
                    If (Me.srcFFA.Find(stringsToSearch(index), RichTextBoxFinds.MatchCase) <> -1) Then

                        Dim startPos As Integer
                        startPos = Me.srcFFA.Find(stringsToSearch(index))
                        Me.srcFFA.Select(startPos, stringsToSearch(index).Length)
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.perks.[0] bouncingbetty_mp // ["
                    End If
                Next
            End If

            If Me.ListLet.SelectedItem = "Claymore" Then
                Dim stringsToSearch As String() = New String() {"gameOpt defaultClasses.axis.[2].class.perks.[0]"}
                Dim index As Integer

                For index = 0 To stringsToSearch.Length - 1
                    If (Me.srcFFA.Find(stringsToSearch(index), RichTextBoxFinds.MatchCase) <> -1) Then

                        Dim startPos As Integer
                        startPos = Me.srcFFA.Find(stringsToSearch(index))
                        Me.srcFFA.Select(startPos, stringsToSearch(index).Length)
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.perks.[0] claymore_mp // ["
                    End If
                Next
            End If

            If Me.ListLet.SelectedItem = "C4" Then
                Dim stringsToSearch As String() = New String() {"gameOpt defaultClasses.axis.[2].class.perks.[0]"}
                Dim index As Integer

                For index = 0 To stringsToSearch.Length - 1
                    If (Me.srcFFA.Find(stringsToSearch(index), RichTextBoxFinds.MatchCase) <> -1) Then

                        Dim startPos As Integer
                        startPos = Me.srcFFA.Find(stringsToSearch(index))
                        Me.srcFFA.Select(startPos, stringsToSearch(index).Length)
                        ' Because every replacement begins with the key itself, the key is never
                        ' removed. A later pick for this slot still passes the case-sensitive test
                        ' and inserts again at the same position.
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.perks.[0] c4_mp // ["
                    End If
                Next
            End If
        End If

        ' Slot [1], same steps as the blocks above.
        If Me.lblCCA.Text = "CustomClass2" Then
            If Me.ListLet.SelectedItem = "Frag" Then
                Dim stringsToSearch As String() = New String() {"gameOpt defaultClasses.axis.[1].class.perks.[0]"}
                Dim index As Integer

                For index = 0 To stringsToSearch.Length - 1
                    ' The slot [1] key is searched in full, including the trailing perks.[0], so
                    ' text for a different perks index on the same class is never matched.
                    If (Me.srcFFA.Find(stringsToSearch(index), RichTextBoxFinds.MatchCase) <> -1) Then

                        Dim startPos As Integer
                        startPos = Me.srcFFA.Find(stringsToSearch(index))
                        Me.srcFFA.Select(startPos, stringsToSearch(index).Length)
                        ' Setting SelectedText leaves the caret just after the inserted text, and
                        ' nothing here moves it back. After a pick, the caret sits inside the
                        ' edited line.
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.perks.[0] frag_grenade_mp // ["
                    End If
                Next
            End If

            If Me.ListLet.SelectedItem = "Semtex" Then
                Dim stringsToSearch As String() = New String() {"gameOpt defaultClasses.axis.[1].class.perks.[0]"}
                Dim index As Integer

                For index = 0 To stringsToSearch.Length - 1
                    If (Me.srcFFA.Find(stringsToSearch(index), RichTextBoxFinds.MatchCase) <> -1) Then

                        Dim startPos As Integer
                        startPos = Me.srcFFA.Find(stringsToSearch(index))
                        Me.srcFFA.Select(startPos, stringsToSearch(index).Length)
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.perks.[0] semtex_mp // ["
                    End If
                Next
            End If

            If Me.ListLet.SelectedItem = "Throwing Knife" Then
                Dim stringsToSearch As String() = New String() {"gameOpt defaultClasses.axis.[1].class.perks.[0]"}
                Dim index As Integer

                For index = 0 To stringsToSearch.Length - 1
                    If (Me.srcFFA.Find(stringsToSearch(index), RichTextBoxFinds.MatchCase) <> -1) Then

                        Dim startPos As Integer
                        startPos = Me.srcFFA.Find(stringsToSearch(index))
                        Me.srcFFA.Select(startPos, stringsToSearch(index).Length)
                        ' Slot [1] follows the same lengths as the other slots: the 47-character
                        ' key plus 22 inserted characters for this item.
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.perks.[0] throwingknife_mp // ["
                    End If
                Next
            End If

            If Me.ListLet.SelectedItem = "Bouncing Betty" Then
                Dim stringsToSearch As String() = New String() {"gameOpt defaultClasses.axis.[1].class.perks.[0]"}
                Dim index As Integer

                For index = 0 To stringsToSearch.Length - 1
                    If (Me.srcFFA.Find(stringsToSearch(index), RichTextBoxFinds.MatchCase) <> -1) Then

                        Dim startPos As Integer
                        startPos = Me.srcFFA.Find(stringsToSearch(index))
                        Me.srcFFA.Select(startPos, stringsToSearch(index).Length)
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.perks.[0] bouncingbetty_mp // ["
                    End If
                Next
            End If

            If Me.ListLet.SelectedItem = "Claymore" Then
                Dim stringsToSearch As String() = New String() {"gameOpt defaultClasses.axis.[1].class.perks.[0]"}
                Dim index As Integer

                For index = 0 To stringsToSearch.Length - 1
                    If (Me.srcFFA.Find(stringsToSearch(index), RichTextBoxFinds.MatchCase) <> -1) Then

                        Dim startPos As Integer
                        startPos = Me.srcFFA.Find(stringsToSearch(index))
                        Me.srcFFA.Select(startPos, stringsToSearch(index).Length)
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.perks.[0] claymore_mp // ["
                    End If
                Next
            End If

            If Me.ListLet.SelectedItem = "C4" Then
                Dim stringsToSearch As String() = New String() {"gameOpt defaultClasses.axis.[1].class.perks.[0]"}
                Dim index As Integer

                For index = 0 To stringsToSearch.Length - 1
                    If (Me.srcFFA.Find(stringsToSearch(index), RichTextBoxFinds.MatchCase) <> -1) Then

                        Dim startPos As Integer
                        startPos = Me.srcFFA.Find(stringsToSearch(index))
                        Me.srcFFA.Select(startPos, stringsToSearch(index).Length)
                        ' This is the C4 write for CustomClass2. Like every block, it runs only
                        ' when both the label text and the combo text match their literals.
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.perks.[0] c4_mp // ["
                    End If
                Next
            End If
        End If

        ' Slot [0], same steps as the blocks above.
        If Me.lblCCA.Text = "CustomClass1" Then
            If Me.ListLet.SelectedItem = "Frag" Then
                ' Slot [0] is the lowest index written. No label text reaches an index below [0]
                ' or above [4].
                Dim stringsToSearch As String() = New String() {"gameOpt defaultClasses.axis.[0].class.perks.[0]"}
                Dim index As Integer

                For index = 0 To stringsToSearch.Length - 1
                    If (Me.srcFFA.Find(stringsToSearch(index), RichTextBoxFinds.MatchCase) <> -1) Then

                        Dim startPos As Integer
                        startPos = Me.srcFFA.Find(stringsToSearch(index))
                        Me.srcFFA.Select(startPos, stringsToSearch(index).Length)
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.perks.[0] frag_grenade_mp // ["
                    End If
                Next
            End If

            If Me.ListLet.SelectedItem = "Semtex" Then
                Dim stringsToSearch As String() = New String() {"gameOpt defaultClasses.axis.[0].class.perks.[0]"}
                Dim index As Integer

                For index = 0 To stringsToSearch.Length - 1
                    If (Me.srcFFA.Find(stringsToSearch(index), RichTextBoxFinds.MatchCase) <> -1) Then

                        Dim startPos As Integer
                        startPos = Me.srcFFA.Find(stringsToSearch(index))
                        Me.srcFFA.Select(startPos, stringsToSearch(index).Length)
                        ' For slot [0] the replacement literal again starts with the exact search
                        ' key. If the two ever differ, the next pick's search would no longer find
                        ' what this write left behind.
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.perks.[0] semtex_mp // ["
                    End If
                Next
            End If

            If Me.ListLet.SelectedItem = "Throwing Knife" Then
                Dim stringsToSearch As String() = New String() {"gameOpt defaultClasses.axis.[0].class.perks.[0]"}
                Dim index As Integer

                For index = 0 To stringsToSearch.Length - 1
                    If (Me.srcFFA.Find(stringsToSearch(index), RichTextBoxFinds.MatchCase) <> -1) Then

                        Dim startPos As Integer
                        startPos = Me.srcFFA.Find(stringsToSearch(index))
                        Me.srcFFA.Select(startPos, stringsToSearch(index).Length)
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.perks.[0] throwingknife_mp // ["
                    End If
                Next
            End If

            If Me.ListLet.SelectedItem = "Bouncing Betty" Then
                Dim stringsToSearch As String() = New String() {"gameOpt defaultClasses.axis.[0].class.perks.[0]"}
                Dim index As Integer

                For index = 0 To stringsToSearch.Length - 1
                    If (Me.srcFFA.Find(stringsToSearch(index), RichTextBoxFinds.MatchCase) <> -1) Then

                        Dim startPos As Integer
                        startPos = Me.srcFFA.Find(stringsToSearch(index))
                        Me.srcFFA.Select(startPos, stringsToSearch(index).Length)
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.perks.[0] bouncingbetty_mp // ["
                    End If
                Next
            End If

            If Me.ListLet.SelectedItem = "Claymore" Then
                Dim stringsToSearch As String() = New String() {"gameOpt defaultClasses.axis.[0].class.perks.[0]"}
                Dim index As Integer

                For index = 0 To stringsToSearch.Length - 1
                    If (Me.srcFFA.Find(stringsToSearch(index), RichTextBoxFinds.MatchCase) <> -1) Then

                        Dim startPos As Integer
                        startPos = Me.srcFFA.Find(stringsToSearch(index))
                        Me.srcFFA.Select(startPos, stringsToSearch(index).Length)
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.perks.[0] claymore_mp // ["
                    End If
                Next
            End If

            If Me.ListLet.SelectedItem = "C4" Then
                Dim stringsToSearch As String() = New String() {"gameOpt defaultClasses.axis.[0].class.perks.[0]"}
                Dim index As Integer

                For index = 0 To stringsToSearch.Length - 1
                    If (Me.srcFFA.Find(stringsToSearch(index), RichTextBoxFinds.MatchCase) <> -1) Then

                        Dim startPos As Integer
                        startPos = Me.srcFFA.Find(stringsToSearch(index))
                        Me.srcFFA.Select(startPos, stringsToSearch(index).Length)
                        ' This is the last text write. The picture update below follows whether or
                        ' not any text block ran.
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.perks.[0] c4_mp // ["
                    End If
                Next
            End If
        End If

        ' This part runs for every label text, including text that matched no slot. The picture
        ' always goes to Team1Class1, whichever class is selected. The resource names must exist
        ' at build time, so renaming an image resource breaks the build rather than this check.
        If Me.ListLet.SelectedItem = "Frag" Then
            ' Reading My.Forms.Team1Class1 returns that form's default instance and creates it if
            ' none exists yet, so the picture is set even before that form has been shown.
            My.Forms.Team1Class1.ImgLet.Image = My.Resources.frag
        End If

        If Me.ListLet.SelectedItem = "Semtex" Then
            ' The resource property names follow no single pattern: Semtex is capitalized, frag is
            ' not, and two-word items use an underscore. Each one has to be written exactly as the
            ' resource is named.
            My.Forms.Team1Class1.ImgLet.Image = My.Resources.Semtex
        End If

        If Me.ListLet.SelectedItem = "Throwing Knife" Then
            ' Throwing_Knife is the resource for the combo text Throwing Knife. The space in the
            ' item text becomes an underscore only in this property name.
            My.Forms.Team1Class1.ImgLet.Image = My.Resources.Throwing_Knife
        End If

        If Me.ListLet.SelectedItem = "Bouncing Betty" Then
            ' Like the text writes, each picture test is a separate If. Only the block whose
            ' literal equals the item text assigns an image.
            My.Forms.Team1Class1.ImgLet.Image = My.Resources.Bouncing_Betty
        End If

        If Me.ListLet.SelectedItem = "Claymore" Then
            My.Forms.Team1Class1.ImgLet.Image = My.Resources.Claymore
        End If

        If Me.ListLet.SelectedItem = "C4" Then
            ' An item text outside these six leaves ImgLet showing whatever image an earlier pick
            ' set.
            My.Forms.Team1Class1.ImgLet.Image = My.Resources.C4
        End If
    End Sub

End Class
