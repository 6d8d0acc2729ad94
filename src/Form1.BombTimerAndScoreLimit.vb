Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rewrites the bomb timer line for the chosen item. Each branch writes the key again, then the
    ''' number of seconds, then " // [". Whatever stood after the key, including the old value, ends
    ''' up behind that marker on the same line. For example, "gameOpt sdData.bombTimer 45" becomes
    ''' "gameOpt sdData.bombTimer 5 // [ 45" when "5 Sec." is picked.
    ''' </summary>
    Private Sub ListBombTimer_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBombTimer.SelectedIndexChanged
        ' The item is compared as text, so the label must match exactly, including the trailing
        ' period. At most one branch can match, since every label differs.
        If ListBombTimer.SelectedItem = "5 Sec." Then
            Dim array9() As String = {"gameOpt sdData.bombTimer"}

            ' The array holds a single key, so the loop body runs once.
            For x = 0 To array9.Length - 1
                ' Find returns -1 when the key is not in the text. In that case the box is left
                ' unchanged and no line is added.
                If srcFFA.Find(array9(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    ' Only the first occurrence of the key is selected, and only the key itself,
                    ' not the rest of the line.
                    srcFFA.Select(srcFFA.Find(array9(x)), array9(x).Length)
                    ' Picking again finds the same key at the same place, so the markers stack.
                    ' After "5 Sec." and then "15 Sec.", the line reads "gameOpt sdData.bombTimer
                    ' 15 // [ 5 // [ 45".
                    srcFFA.SelectedText = "gameOpt sdData.bombTimer 5 // ["
                End If
            Next
        End If

        ' Each item is tested by its own If, not ElseIf, so all five comparisons run on every
        ' change of selection. When the selection is cleared, SelectedItem is Nothing, which
        ' equals none of the labels, so no branch writes.
        If ListBombTimer.SelectedItem = "15 Sec." Then
            Dim array9() As String = {"gameOpt sdData.bombTimer"}

            For x = 0 To array9.Length - 1
                ' The search covers the whole text of srcFFA from its start, so neither the caret
                ' position nor the user's current selection changes which line is found.
                If srcFFA.Find(array9(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    ' The key is 24 characters long, so a key found at index 100 selects indexes
                    ' 100 to 123, and the space before the old value, at index 124, stays where it
                    ' is.
                    srcFFA.Select(srcFFA.Find(array9(x)), array9(x).Length)
                    ' The replacement starts by retyping the key, so the key itself is unchanged
                    ' and the net edit inserts " 15 // [", eight characters, directly after it.
                    ' The line grows by eight characters on every pick of this item.
                    srcFFA.SelectedText = "gameOpt sdData.bombTimer 15 // ["
                End If
            Next
        End If

        ' SelectedItem is an Object, so this comparison is resolved at run time and compiles only
        ' with Option Strict Off. The text is matched under the Option Compare setting in effect.
        If ListBombTimer.SelectedItem = "30 Sec." Then
            Dim array9() As String = {"gameOpt sdData.bombTimer"}

            For x = 0 To array9.Length - 1
                ' Without the WholeWord option the key also matches where it starts a longer name,
                ' so the first such occurrence is rewritten even if an exact key line comes later.
                If srcFFA.Find(array9(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(array9(x)), array9(x).Length)
                    ' Setting SelectedText replaces the selection and leaves the caret just after
                    ' the inserted text with nothing selected, so any selection the user had in
                    ' srcFFA is lost.
                    srcFFA.SelectedText = "gameOpt sdData.bombTimer 30 // ["
                End If
            Next
        End If

        ' The handler never reads the current value, so picking the value already present still
        ' edits the line: "gameOpt sdData.bombTimer 45" becomes "gameOpt sdData.bombTimer 45 // [
        ' 45".
        If ListBombTimer.SelectedItem = "45 Sec." Then
            Dim array9() As String = {"gameOpt sdData.bombTimer"}

            For x = 0 To array9.Length - 1
                ' If the key stands at the end of a line with no value after it, the marker ends
                ' that line: "gameOpt sdData.bombTimer" becomes "gameOpt sdData.bombTimer 45 //
                ' [".
                If srcFFA.Find(array9(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(array9(x)), array9(x).Length)
                    srcFFA.SelectedText = "gameOpt sdData.bombTimer 45 // ["
                End If
            Next
        End If

        ' This label is in minutes, but the value written is in seconds. "1 Min." writes 60, in
        ' line with the 5, 15, 30 and 45 written by the "Sec." items.
        If ListBombTimer.SelectedItem = "1 Min." Then
            Dim array9() As String = {"gameOpt sdData.bombTimer"}

            For x = 0 To array9.Length - 1
                If srcFFA.Find(array9(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(array9(x)), array9(x).Length)
                    ' The label is never parsed for its number. The value written comes only from
                    ' this literal, so a change to units or range must be made in these strings.
                    srcFFA.SelectedText = "gameOpt sdData.bombTimer 60 // ["
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Rewrites the score limit line the same way as the bomb timer. The key "gameOpt
    ''' commonOption.scoreLimit" is replaced by the key, the chosen number and " // [", which pushes
    ''' the old value behind the marker. For example, "gameOpt commonOption.scoreLimit 500" becomes
    ''' "gameOpt commonOption.scoreLimit 1000 // [ 500" when "1000 Pkt." is picked.
    ''' </summary>
    Private Sub ListScore_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListScore.SelectedIndexChanged
        ' "Unlimeted" must be spelled exactly as in the list for this branch to run. It writes 0
        ' as the limit.
        If ListScore.SelectedItem = "Unlimeted" Then
            ' The score key is 31 characters long, so the selection covers exactly those
            ' characters, and the old limit that follows is pushed behind the inserted marker.
            Dim array9() As String = {"gameOpt commonOption.scoreLimit"}

            For x = 0 To array9.Length - 1
                ' When the text has no score limit key, nothing is inserted. The handler never
                ' adds a missing line.
                If srcFFA.Find(array9(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    ' Only the first occurrence of the key is selected. Any later line with the
                    ' same key keeps its value.
                    srcFFA.Select(srcFFA.Find(array9(x)), array9(x).Length)
                    ' A second pick finds the same key again, so each pick adds another number and
                    ' " // [" in front of the earlier ones on that line.
                    srcFFA.SelectedText = "gameOpt commonOption.scoreLimit 0 // ["
                End If
            Next
        End If

        ' The number written is the label's number without " Pkt.", and that link exists only in
        ' these literals. An item added to ListScore without a matching branch here changes
        ' nothing when it is picked.
        If ListScore.SelectedItem = "1000 Pkt." Then
            Dim array9() As String = {"gameOpt commonOption.scoreLimit"}

            For x = 0 To array9.Length - 1
                If srcFFA.Find(array9(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(array9(x)), array9(x).Length)
                    ' The net insertion after the key is " 1000 // [", ten characters, so "gameOpt
                    ' commonOption.scoreLimit 500" grows from 35 to 45 characters.
                    srcFFA.SelectedText = "gameOpt commonOption.scoreLimit 1000 // ["
                End If
            Next
        End If

        ' Every branch repeats the same search, select and replace steps and differs only in the
        ' label compared and the number written. A change to how the line is rewritten must
        ' therefore be made in each branch.
        If ListScore.SelectedItem = "1500 Pkt." Then
            Dim array9() As String = {"gameOpt commonOption.scoreLimit"}

            For x = 0 To array9.Length - 1
                If srcFFA.Find(array9(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(array9(x)), array9(x).Length)
                    ' Picking "1500 Pkt." after "1000 Pkt." turns "gameOpt commonOption.scoreLimit
                    ' 1000 // [ 500" into "gameOpt commonOption.scoreLimit 1500 // [ 1000 // [
                    ' 500". The newest value always sits right after the key.
                    srcFFA.SelectedText = "gameOpt commonOption.scoreLimit 1500 // ["
                End If
            Next
        End If

        ' These are separate If blocks, as in the bomb timer handler, so every comparison in this
        ' long chain runs on each change, even after one has matched.
        If ListScore.SelectedItem = "2500 Pkt." Then
            Dim array9() As String = {"gameOpt commonOption.scoreLimit"}

            For x = 0 To array9.Length - 1
                If srcFFA.Find(array9(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(array9(x)), array9(x).Length)
                    ' The case-sensitive search decides whether anything is written. A key typed
                    ' with different capitals counts as missing, and nothing is inserted.
                    srcFFA.SelectedText = "gameOpt commonOption.scoreLimit 2500 // ["
                End If
            Next
        End If

        If ListScore.SelectedItem = "3000 Pkt." Then
            Dim array9() As String = {"gameOpt commonOption.scoreLimit"}

            For x = 0 To array9.Length - 1
                If srcFFA.Find(array9(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(array9(x)), array9(x).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.scoreLimit 3000 // ["
                End If
            Next
        End If

        ' Both handlers edit srcFFA but look for different keys. A bomb timer pick and a score
        ' pick therefore change different text and can happen in either order.
        If ListScore.SelectedItem = "5000 Pkt." Then
            Dim array9() As String = {"gameOpt commonOption.scoreLimit"}

            For x = 0 To array9.Length - 1
                If srcFFA.Find(array9(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(array9(x)), array9(x).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.scoreLimit 5000 // ["
                End If
            Next
        End If

        ' "7000 Pkt." and "7500 Pkt." differ only in their digits. Because the whole label is
        ' compared, neither branch can run for the other's item.
        If ListScore.SelectedItem = "7000 Pkt." Then
            Dim array9() As String = {"gameOpt commonOption.scoreLimit"}

            For x = 0 To array9.Length - 1
                If srcFFA.Find(array9(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(array9(x)), array9(x).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.scoreLimit 7000 // ["
                End If
            Next
        End If

        If ListScore.SelectedItem = "7500 Pkt." Then
            Dim array9() As String = {"gameOpt commonOption.scoreLimit"}

            For x = 0 To array9.Length - 1
                If srcFFA.Find(array9(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(array9(x)), array9(x).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.scoreLimit 7500 // ["
                End If
            Next
        End If

        ' The values are written as plain digit literals with no thousands separator, so "10000
        ' Pkt." writes "10000" whatever number format the system uses.
        If ListScore.SelectedItem = "10000 Pkt." Then
            Dim array9() As String = {"gameOpt commonOption.scoreLimit"}

            For x = 0 To array9.Length - 1
                If srcFFA.Find(array9(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(array9(x)), array9(x).Length)
                    ' The inserted text " 10000 // [" is eleven characters long. Along with the
                    ' other five-digit values, it is the longest insertion in this handler.
                    srcFFA.SelectedText = "gameOpt commonOption.scoreLimit 10000 // ["
                End If
            Next
        End If

        If ListScore.SelectedItem = "15000 Pkt." Then
            Dim array9() As String = {"gameOpt commonOption.scoreLimit"}

            For x = 0 To array9.Length - 1
                If srcFFA.Find(array9(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(array9(x)), array9(x).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.scoreLimit 15000 // ["
                End If
            Next
        End If

        If ListScore.SelectedItem = "20000 Pkt." Then
            Dim array9() As String = {"gameOpt commonOption.scoreLimit"}

            For x = 0 To array9.Length - 1
                If srcFFA.Find(array9(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(array9(x)), array9(x).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.scoreLimit 20000 // ["
                End If
            Next
        End If

        ' "30000 Pkt." is the largest value here and "Unlimeted" writes 0, so the limits written
        ' across all branches range from 0 to 30000.
        If ListScore.SelectedItem = "30000 Pkt." Then
            Dim array9() As String = {"gameOpt commonOption.scoreLimit"}

            For x = 0 To array9.Length - 1
                If srcFFA.Find(array9(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(array9(x)), array9(x).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.scoreLimit 30000 // ["
                End If
            Next
        End If

        ' The order of these branches does not matter. Each label is distinct, so at most one
        ' branch writes for a given selection, and the small point values can sit after the large
        ' ones.
        If ListScore.SelectedItem = "3 Pkt." Then
            Dim array9() As String = {"gameOpt commonOption.scoreLimit"}

            For x = 0 To array9.Length - 1
                If srcFFA.Find(array9(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(array9(x)), array9(x).Length)
                    ' For a one-digit value the insertion is seven characters, " 3 // [", so
                    ' "gameOpt commonOption.scoreLimit 500" becomes "gameOpt
                    ' commonOption.scoreLimit 3 // [ 500", which is 42 characters.
                    srcFFA.SelectedText = "gameOpt commonOption.scoreLimit 3 // ["
                End If
            Next
        End If

        If ListScore.SelectedItem = "5 Pkt." Then
            Dim array9() As String = {"gameOpt commonOption.scoreLimit"}

            For x = 0 To array9.Length - 1
                If srcFFA.Find(array9(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(array9(x)), array9(x).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.scoreLimit 5 // ["
                End If
            Next
        End If

        ' "1 Pkt." is not a prefix match for "10 Pkt.", because equality needs the whole label to
        ' match. Testing "10 Pkt." before "1 Pkt." therefore has no effect.
        If ListScore.SelectedItem = "10 Pkt." Then
            Dim array9() As String = {"gameOpt commonOption.scoreLimit"}

            For x = 0 To array9.Length - 1
                If srcFFA.Find(array9(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    ' Find returns the index of the key's first character, and Select takes that
                    ' index and the key's length. The selection therefore ends on the key's last
                    ' character, whatever precedes the key on the line.
                    srcFFA.Select(srcFFA.Find(array9(x)), array9(x).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.scoreLimit 10 // ["
                End If
            Next
        End If

        If ListScore.SelectedItem = "15 Pkt." Then
            Dim array9() As String = {"gameOpt commonOption.scoreLimit"}

            For x = 0 To array9.Length - 1
                If srcFFA.Find(array9(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(array9(x)), array9(x).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.scoreLimit 15 // ["
                End If
            Next
        End If

        If ListScore.SelectedItem = "20 Pkt." Then
            Dim array9() As String = {"gameOpt commonOption.scoreLimit"}

            For x = 0 To array9.Length - 1
                If srcFFA.Find(array9(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(array9(x)), array9(x).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.scoreLimit 20 // ["
                End If
            Next
        End If

        If ListScore.SelectedItem = "1 Pkt." Then
            Dim array9() As String = {"gameOpt commonOption.scoreLimit"}

            For x = 0 To array9.Length - 1
                If srcFFA.Find(array9(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(array9(x)), array9(x).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.scoreLimit 1 // ["
                End If
            Next
        End If

        If ListScore.SelectedItem = "4 Pkt." Then
            Dim array9() As String = {"gameOpt commonOption.scoreLimit"}

            For x = 0 To array9.Length - 1
                If srcFFA.Find(array9(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(array9(x)), array9(x).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.scoreLimit 4 // ["
                End If
            Next
        End If

        If ListScore.SelectedItem = "8 Pkt." Then
            Dim array9() As String = {"gameOpt commonOption.scoreLimit"}

            For x = 0 To array9.Length - 1
                If srcFFA.Find(array9(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(array9(x)), array9(x).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.scoreLimit 8 // ["
                End If
            Next
        End If

        If ListScore.SelectedItem = "12 Pkt." Then
            Dim array9() As String = {"gameOpt commonOption.scoreLimit"}

            For x = 0 To array9.Length - 1
                If srcFFA.Find(array9(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(array9(x)), array9(x).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.scoreLimit 12 // ["
                End If
            Next
        End If

        If ListScore.SelectedItem = "24 Pkt." Then
            Dim array9() As String = {"gameOpt commonOption.scoreLimit"}

            For x = 0 To array9.Length - 1
                If srcFFA.Find(array9(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(array9(x)), array9(x).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.scoreLimit 24 // ["
                End If
            Next
        End If

        If ListScore.SelectedItem = "30 Pkt." Then
            Dim array9() As String = {"gameOpt commonOption.scoreLimit"}

            For x = 0 To array9.Length - 1
                ' The result of the first Find is only tested, not kept, so each write searches
                ' the text twice.
                If srcFFA.Find(array9(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(array9(x)), array9(x).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.scoreLimit 30 // ["
                End If
            Next
        End If

        If ListScore.SelectedItem = "50 Pkt." Then
            Dim array9() As String = {"gameOpt commonOption.scoreLimit"}

            For x = 0 To array9.Length - 1
                If srcFFA.Find(array9(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(array9(x)), array9(x).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.scoreLimit 50 // ["
                End If
            Next
        End If

        If ListScore.SelectedItem = "65 Pkt." Then
            Dim array9() As String = {"gameOpt commonOption.scoreLimit"}

            For x = 0 To array9.Length - 1
                If srcFFA.Find(array9(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(array9(x)), array9(x).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.scoreLimit 65 // ["
                End If
            Next
        End If

        If ListScore.SelectedItem = "80 Pkt." Then
            Dim array9() As String = {"gameOpt commonOption.scoreLimit"}

            For x = 0 To array9.Length - 1
                If srcFFA.Find(array9(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(array9(x)), array9(x).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.scoreLimit 80 // ["
                End If
            Next
        End If

        If ListScore.SelectedItem = "100 Pkt." Then
            Dim array9() As String = {"gameOpt commonOption.scoreLimit"}

            For x = 0 To array9.Length - 1
                If srcFFA.Find(array9(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(array9(x)), array9(x).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.scoreLimit 100 // ["
                End If
            Next
        End If

        If ListScore.SelectedItem = "200 Pkt." Then
            Dim array9() As String = {"gameOpt commonOption.scoreLimit"}

            For x = 0 To array9.Length - 1
                If srcFFA.Find(array9(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(array9(x)), array9(x).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.scoreLimit 200 // ["
                End If
            Next
        End If

        ' The old value and its marker stay in the text after a write. Later picks only add to the
        ' line, and nothing in either handler removes an earlier value.
        If ListScore.SelectedItem = "250 Pkt." Then
            Dim array9() As String = {"gameOpt commonOption.scoreLimit"}

            For x = 0 To array9.Length - 1
                If srcFFA.Find(array9(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(array9(x)), array9(x).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.scoreLimit 250 // ["
                End If
            Next
        End If

        If ListScore.SelectedItem = "500 Pkt." Then
            Dim array9() As String = {"gameOpt commonOption.scoreLimit"}

            For x = 0 To array9.Length - 1
                If srcFFA.Find(array9(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(array9(x)), array9(x).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.scoreLimit 500 // ["
                End If
            Next
        End If

        ' This is the last branch. When no label, including this one, equals the selected item,
        ' the handler ends without touching srcFFA.
        If ListScore.SelectedItem = "750 Pkt." Then
            Dim array9() As String = {"gameOpt commonOption.scoreLimit"}

            For x = 0 To array9.Length - 1
                If srcFFA.Find(array9(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(array9(x)), array9(x).Length)
                    ' Changing the key means changing it both in array9, which drives the search
                    ' and selection, and at the start of this literal. Otherwise the found key is
                    ' replaced by different text.
                    srcFFA.SelectedText = "gameOpt commonOption.scoreLimit 750 // ["
                End If
            Next
        End If
    End Sub
End Class
