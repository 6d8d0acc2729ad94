Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles a new attachment choice for the second slot. lblCCA picks which of the five axis
    ''' custom classes to change in srcFFA. The choice also sets the picture on Team1Class1.ImgAuf2.
    ''' The text edit and the picture are separate steps: the picture is updated even when no class
    ''' matches or the key line is missing.
    ''' </summary>
    Private Sub PriPerk2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PriPerk2.SelectedIndexChanged
        ' lblCCA.Text must equal "CustomClass1" to "CustomClass5" exactly. ClassN writes axis
        ' index N-1, so "CustomClass5" writes axis.[4]. For any other label text, all five blocks
        ' are skipped and srcFFA is left untouched.
        If lblCCA.Text = "CustomClass5" Then
            ' The Ifs are separate tests rather than ElseIf, so every name is checked on each
            ' call. Only one can match because the names differ. Each string must equal the combo
            ' item text character for character, or that item edits nothing.
            If PriPerk2.SelectedItem = "Red Dot Sight" Then
                ' TastenContent is declared inside this If, so each branch below can declare its
                ' own array with the same name without a clash. The array holds a single key, so
                ' the loop that follows runs exactly once, with x = 0.
                Dim TastenContent() As String
                ' The key names the first weapon setup ([0]) and attachment index [1] of axis
                ' class [4]. It is 69 characters long, which is the span selected below. Only this
                ' key is replaced, not the value after it.
                TastenContent = New String() {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].attachment.[1]"}
                ' The loop bound is TastenContent.Length - 1, which is 0 here. If more keys were
                ' added to the array, the find-and-replace would run once per key, and each pass
                ' would search the text as already changed by the passes before it.
                For x As Integer = 0 To TastenContent.Length - 1
                    ' RichTextBox.Find returns -1 when the key is absent. In that case no
                    ' selection is made and the settings text stays as it was. With MatchCase, a
                    ' key that differs only in letter case does not count as present.
                    If (srcFFA.Find(TastenContent(x), RichTextBoxFinds.MatchCase) <> -1) Then
                        ' The selection starts at the first occurrence of the key. If the key
                        ' appears more than once, only the first one is rewritten.
                        srcFFA.Select(srcFFA.Find(TastenContent(x)), TastenContent(x).Length())
                        ' Replacing just the key leaves the old value where it was, now after the
                        ' inserted "// [". For example, "KEY acog" becomes "KEY reflex // [ acog".
                        ' Picking again finds the same first key and stacks another value, giving
                        ' "KEY acog // [ reflex // [ acog". The whole line therefore grows with
                        ' each change.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].attachment.[1] reflex // ["
                    End If
                Next
            End If
            ' Writes the token "acog". The inserted text is the 69-character key, a space, the
            ' 4-character token and the 5 characters of " // [", 79 in all. It replaces 69
            ' characters, so each successful run of this branch makes the text 10 characters
            ' longer.
            If PriPerk2.SelectedItem = "ACOG Scope" Then
                Dim TastenContent() As String
                TastenContent = New String() {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].attachment.[1]"}
                For x As Integer = 0 To TastenContent.Length - 1
                    If (srcFFA.Find(TastenContent(x), RichTextBoxFinds.MatchCase) <> -1) Then
                        ' The length passed is the key's own length, 69. The selection therefore
                        ' covers exactly the key, ends just before the space and old value that
                        ' follow it, and never spans into the next line.
                        srcFFA.Select(srcFFA.Find(TastenContent(x)), TastenContent(x).Length())
                        ' The inserted text begins with the same key, so a later call finds the
                        ' key again at the same start position. The next choice for this class
                        ' edits this same line, not some other line.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].attachment.[1] acog // ["
                    End If
                Next
            End If
            ' Writes "silencer", an 8-character token. The replacement is 69 + 1 + 8 + 5 = 83
            ' characters where 69 stood, a gain of 14 characters for each call that finds the key.
            If PriPerk2.SelectedItem = "Silencer" Then
                Dim TastenContent() As String
                TastenContent = New String() {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].attachment.[1]"}
                For x As Integer = 0 To TastenContent.Length - 1
                    If (srcFFA.Find(TastenContent(x), RichTextBoxFinds.MatchCase) <> -1) Then
                        ' Find matches the key as plain text anywhere in srcFFA, including inside
                        ' a longer line where the key runs on past "[1]". The first such
                        ' occurrence is the one selected and rewritten.
                        srcFFA.Select(srcFFA.Find(TastenContent(x)), TastenContent(x).Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].attachment.[1] silencer // ["
                    End If
                Next
            End If
            ' Writes "grip": 69 + 1 + 4 + 5 = 79 characters in place of 69, so the text grows by
            ' 10. The picture for this item is set further down in the method.
            If PriPerk2.SelectedItem = "Grip" Then
                Dim TastenContent() As String
                TastenContent = New String() {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].attachment.[1]"}
                For x As Integer = 0 To TastenContent.Length - 1
                    If (srcFFA.Find(TastenContent(x), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(TastenContent(x)), TastenContent(x).Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].attachment.[1] grip // ["
                    End If
                Next
            End If
            ' The combo item "Heartbeat Sensor" is written as "heartbeat", 9 characters. The
            ' replacement is 84 characters, a growth of 15 for each call that finds the key.
            If PriPerk2.SelectedItem = "Heartbeat Sensor" Then
                Dim TastenContent() As String
                TastenContent = New String() {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].attachment.[1]"}
                For x As Integer = 0 To TastenContent.Length - 1
                    If (srcFFA.Find(TastenContent(x), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(TastenContent(x)), TastenContent(x).Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].attachment.[1] heartbeat // ["
                    End If
                Next
            End If
            ' The combo item "Grenade Launcher" is written to the settings text as "m320".
            If PriPerk2.SelectedItem = "Grenade Launcher" Then
                Dim TastenContent() As String
                TastenContent = New String() {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].attachment.[1]"}
                For x As Integer = 0 To TastenContent.Length - 1
                    If (srcFFA.Find(TastenContent(x), RichTextBoxFinds.MatchCase) <> -1) Then
                        ' "m320" has 4 characters, so this replacement is 79 characters long and
                        ' adds 10 to the text. That is the same growth as "acog" and "grip".
                        srcFFA.Select(srcFFA.Find(TastenContent(x)), TastenContent(x).Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].attachment.[1] m320 // ["
                    End If
                Next
            End If
            ' The item is matched as "Shoutgun", while the text written is "shotgun". Both
            ' spellings must stay as they are so that this branch lines up with the combo item and
            ' with the settings token.
            If PriPerk2.SelectedItem = "Shoutgun" Then
                ' Of all the branches in this class block, this is the only one whose combo text
                ' and settings token differ in spelling, not just in wording or letter case.
                Dim TastenContent() As String
                TastenContent = New String() {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].attachment.[1]"}
                For x As Integer = 0 To TastenContent.Length - 1
                    If (srcFFA.Find(TastenContent(x), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(TastenContent(x)), TastenContent(x).Length())
                        ' "shotgun" has 7 characters, so the inserted text is 82 characters and
                        ' the text grows by 13. For example, choosing this item after an earlier
                        ' "silencer" pick gives "KEY shotgun // [ silencer // [ old".
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].attachment.[1] shotgun // ["
                    End If
                Next
            End If
            ' "Hybrid Sight" writes "hybrid", while "HAMR Scope" further down writes "hamrhybrid".
            ' Both tokens start with "hybrid"-like text, so keep them distinct when adding items.
            If PriPerk2.SelectedItem = "Hybrid Sight" Then
                ' Each key search looks only for the key, never for a token. The similar "hybrid"
                ' and "hamrhybrid" tokens therefore never change which line is found. They only
                ' decide what is inserted after the key.
                Dim TastenContent() As String
                TastenContent = New String() {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].attachment.[1]"}
                For x As Integer = 0 To TastenContent.Length - 1
                    If (srcFFA.Find(TastenContent(x), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(TastenContent(x)), TastenContent(x).Length())
                        ' "hybrid" has 6 characters, so the inserted text is 81 characters and the
                        ' text grows by 12 characters per call.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].attachment.[1] hybrid // ["
                    End If
                Next
            End If
            ' The combo item "Extended Mags" is written to the settings text as "xmags".
            If PriPerk2.SelectedItem = "Extended Mags" Then
                Dim TastenContent() As String
                TastenContent = New String() {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].attachment.[1]"}
                For x As Integer = 0 To TastenContent.Length - 1
                    If (srcFFA.Find(TastenContent(x), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(TastenContent(x)), TastenContent(x).Length())
                        ' "xmags" has 5 characters: 69 + 1 + 5 + 5 = 80 inserted characters, a net
                        ' growth of 11.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].attachment.[1] xmags // ["
                    End If
                Next
            End If
            ' The combo item "Thermal" is written as the lower-case "thermal". Because of
            ' MatchCase, only the key's letter case matters in the search; the token's case is not
            ' checked anywhere.
            If PriPerk2.SelectedItem = "Thermal" Then
                Dim TastenContent() As String
                TastenContent = New String() {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].attachment.[1]"}
                For x As Integer = 0 To TastenContent.Length - 1
                    If (srcFFA.Find(TastenContent(x), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(TastenContent(x)), TastenContent(x).Length())
                        ' The inserted text is 82 characters, 13 more than the selected key.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].attachment.[1] thermal // ["
                    End If
                Next
            End If
            ' The combo item "HAMR Scope" is written to the settings text as "hamrhybrid".
            If PriPerk2.SelectedItem = "HAMR Scope" Then
                ' This branch writes the longest token in the block. The inserted text is 69 + 1 +
                ' 10 + 5 = 85 characters, so each call adds 16 characters.
                Dim TastenContent() As String
                TastenContent = New String() {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].attachment.[1]"}
                For x As Integer = 0 To TastenContent.Length - 1
                    If (srcFFA.Find(TastenContent(x), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(TastenContent(x)), TastenContent(x).Length())
                        ' The text after "[1] " is "hamrhybrid", not "hybrid". Replacing one with
                        ' the other here would make this item write the same value as "Hybrid
                        ' Sight".
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].attachment.[1] hamrhybrid // ["
                    End If
                Next
            End If
            ' The combo item "Holographic Sight" is written to the settings text as "eotech". The
            ' picture for it is chosen separately, further down in the method.
            If PriPerk2.SelectedItem = "Holographic Sight" Then
                Dim TastenContent() As String
                TastenContent = New String() {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].attachment.[1]"}
                For x As Integer = 0 To TastenContent.Length - 1
                    If (srcFFA.Find(TastenContent(x), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(TastenContent(x)), TastenContent(x).Length())
                        ' "eotech" has 6 characters: 81 inserted characters, a growth of 12.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].attachment.[1] eotech // ["
                    End If
                Next
            End If
            ' "Rapid Fire" is written as "rof", the shortest token. The replacement is 78
            ' characters, so the text grows by 9 per call.
            If PriPerk2.SelectedItem = "Rapid Fire" Then
                Dim TastenContent() As String
                TastenContent = New String() {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].attachment.[1]"}
                For x As Integer = 0 To TastenContent.Length - 1
                    If (srcFFA.Find(TastenContent(x), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(TastenContent(x)), TastenContent(x).Length())
                        ' After this assignment the selection collapses to the end of the inserted
                        ' text. The caret ends up just after " // [", in front of the old value.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].attachment.[1] rof // ["
                    End If
                Next
            End If
        End If
        ' This block matches the CustomClass5 block in every way except the index: it targets axis
        ' class [3]. Names and tokens must be kept the same across all five blocks.
        If lblCCA.Text = "CustomClass4" Then
            ' The search key contains "axis.[3]", so it cannot match a line whose key holds "[4]"
            ' or any other index. Edits in this block touch only the fourth class's line.
            If PriPerk2.SelectedItem = "Red Dot Sight" Then
                Dim TastenContent() As String
                ' Only the digit in the first pair of brackets differs from the CustomClass5 key.
                ' The key is still 69 characters long, so the selection length is the same in
                ' every block.
                TastenContent = New String() {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].attachment.[1]"}
                For x As Integer = 0 To TastenContent.Length - 1
                    If (srcFFA.Find(TastenContent(x), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(TastenContent(x)), TastenContent(x).Length())
                        ' The replacement must begin with the same "[3]" key as the search.
                        ' Otherwise the rewritten line would carry another class's key, and later
                        ' searches for "[3]" would no longer find it.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].attachment.[1] reflex // ["
                    End If
                Next
            End If
            ' Example: with CustomClass4 and "ACOG Scope", a line "KEY old" with KEY ending in
            ' "axis.[3]...attachment.[1]" becomes "KEY acog // [ old", 10 characters longer.
            If PriPerk2.SelectedItem = "ACOG Scope" Then
                Dim TastenContent() As String
                TastenContent = New String() {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].attachment.[1]"}
                For x As Integer = 0 To TastenContent.Length - 1
                    If (srcFFA.Find(TastenContent(x), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(TastenContent(x)), TastenContent(x).Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].attachment.[1] acog // ["
                    End If
                Next
            End If
            ' Only one of the five class blocks can run in a call, and only one item name can
            ' match. So each call rewrites at most one key occurrence in srcFFA.
            If PriPerk2.SelectedItem = "Silencer" Then
                Dim TastenContent() As String
                TastenContent = New String() {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].attachment.[1]"}
                For x As Integer = 0 To TastenContent.Length - 1
                    If (srcFFA.Find(TastenContent(x), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(TastenContent(x)), TastenContent(x).Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].attachment.[1] silencer // ["
                    End If
                Next
            End If
            ' Same "grip" token as the other class blocks. Only the axis index in the key and in
            ' the replacement distinguishes this branch from its counterparts.
            If PriPerk2.SelectedItem = "Grip" Then
                Dim TastenContent() As String
                TastenContent = New String() {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].attachment.[1]"}
                For x As Integer = 0 To TastenContent.Length - 1
                    If (srcFFA.Find(TastenContent(x), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(TastenContent(x)), TastenContent(x).Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].attachment.[1] grip // ["
                    End If
                Next
            End If
            ' "Heartbeat Sensor" writes "heartbeat" here as in every class block, adding 15
            ' characters to the fourth class's line on each call.
            If PriPerk2.SelectedItem = "Heartbeat Sensor" Then
                Dim TastenContent() As String
                TastenContent = New String() {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].attachment.[1]"}
                For x As Integer = 0 To TastenContent.Length - 1
                    If (srcFFA.Find(TastenContent(x), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(TastenContent(x)), TastenContent(x).Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].attachment.[1] heartbeat // ["
                    End If
                Next
            End If
            ' Writes "m320" for the fourth class. If the "[3]" key is absent, Find returns -1, the
            ' If fails and the text is not touched, but the picture further down is still set.
            If PriPerk2.SelectedItem = "Grenade Launcher" Then
                Dim TastenContent() As String
                TastenContent = New String() {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].attachment.[1]"}
                For x As Integer = 0 To TastenContent.Length - 1
                    If (srcFFA.Find(TastenContent(x), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(TastenContent(x)), TastenContent(x).Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].attachment.[1] m320 // ["
                    End If
                Next
            End If
            ' The "Shoutgun" spelling is matched here too. The combo item text must keep this
            ' spelling for the fourth class to get the "shotgun" token.
            If PriPerk2.SelectedItem = "Shoutgun" Then
                Dim TastenContent() As String
                TastenContent = New String() {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].attachment.[1]"}
                For x As Integer = 0 To TastenContent.Length - 1
                    If (srcFFA.Find(TastenContent(x), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(TastenContent(x)), TastenContent(x).Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].attachment.[1] shotgun // ["
                    End If
                Next
            End If
            ' Writes "hybrid" to the fourth class's first key occurrence. Any later duplicates of
            ' the same key in srcFFA keep their old values.
            If PriPerk2.SelectedItem = "Hybrid Sight" Then
                Dim TastenContent() As String
                TastenContent = New String() {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].attachment.[1]"}
                For x As Integer = 0 To TastenContent.Length - 1
                    If (srcFFA.Find(TastenContent(x), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(TastenContent(x)), TastenContent(x).Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].attachment.[1] hybrid // ["
                    End If
                Next
            End If
            ' "Extended Mags" writes "xmags" for the fourth class, a growth of 11 characters per
            ' call.
            If PriPerk2.SelectedItem = "Extended Mags" Then
                Dim TastenContent() As String
                TastenContent = New String() {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].attachment.[1]"}
                For x As Integer = 0 To TastenContent.Length - 1
                    If (srcFFA.Find(TastenContent(x), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(TastenContent(x)), TastenContent(x).Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].attachment.[1] xmags // ["
                    End If
                Next
            End If
            ' Writes "thermal" for class index [3]. A pair of calls that choose "Thermal" twice
            ' gives "KEY thermal // [ thermal // [ old".
            If PriPerk2.SelectedItem = "Thermal" Then
                Dim TastenContent() As String
                TastenContent = New String() {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].attachment.[1]"}
                For x As Integer = 0 To TastenContent.Length - 1
                    If (srcFFA.Find(TastenContent(x), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(TastenContent(x)), TastenContent(x).Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].attachment.[1] thermal // ["
                    End If
                Next
            End If
            ' Writes "hamrhybrid" for the fourth class, the largest growth at 16 characters per
            ' call.
            If PriPerk2.SelectedItem = "HAMR Scope" Then
                Dim TastenContent() As String
                TastenContent = New String() {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].attachment.[1]"}
                For x As Integer = 0 To TastenContent.Length - 1
                    If (srcFFA.Find(TastenContent(x), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(TastenContent(x)), TastenContent(x).Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].attachment.[1] hamrhybrid // ["
                    End If
                Next
            End If
            ' Writes "eotech" for the fourth class, 12 characters added per call.
            If PriPerk2.SelectedItem = "Holographic Sight" Then
                Dim TastenContent() As String
                TastenContent = New String() {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].attachment.[1]"}
                For x As Integer = 0 To TastenContent.Length - 1
                    If (srcFFA.Find(TastenContent(x), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(TastenContent(x)), TastenContent(x).Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].attachment.[1] eotech // ["
                    End If
                Next
            End If
            ' Writes "rof" for the fourth class, 9 characters added per call.
            If PriPerk2.SelectedItem = "Rapid Fire" Then
                Dim TastenContent() As String
                TastenContent = New String() {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].attachment.[1]"}
                For x As Integer = 0 To TastenContent.Length - 1
                    If (srcFFA.Find(TastenContent(x), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(TastenContent(x)), TastenContent(x).Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].attachment.[1] rof // ["
                    End If
                Next
            End If
        End If
        ' CustomClass3 targets axis class [2]. The branches and the settings tokens match the
        ' other class blocks.
        If lblCCA.Text = "CustomClass3" Then
            ' The key now contains "axis.[2]". Because the index sits inside brackets, "[2]"
            ' cannot be confused with "[3]" or any other single-digit index.
            If PriPerk2.SelectedItem = "Red Dot Sight" Then
                Dim TastenContent() As String
                ' The Find and Select below both use this same array element, so the searched key
                ' and the selected span always agree in length: 69 characters.
                TastenContent = New String() {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].attachment.[1]"}
                For x As Integer = 0 To TastenContent.Length - 1
                    If (srcFFA.Find(TastenContent(x), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(TastenContent(x)), TastenContent(x).Length())
                        ' Example for CustomClass3: picking "Silencer" and then "Grip" turns "KEY
                        ' old" into "KEY silencer // [ old" and then into "KEY grip // [ silencer
                        ' // [ old", adding 14 and then 10 characters.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].attachment.[1] reflex // ["
                    End If
                Next
            End If
            ' Writes "acog" for the third class. The branch needs both the exact label
            ' "CustomClass3" and the exact item text to run.
            If PriPerk2.SelectedItem = "ACOG Scope" Then
                Dim TastenContent() As String
                TastenContent = New String() {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].attachment.[1]"}
                For x As Integer = 0 To TastenContent.Length - 1
                    If (srcFFA.Find(TastenContent(x), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(TastenContent(x)), TastenContent(x).Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].attachment.[1] acog // ["
                    End If
                Next
            End If
            ' Writes "silencer" for the third class, 14 characters added per call.
            If PriPerk2.SelectedItem = "Silencer" Then
                Dim TastenContent() As String
                TastenContent = New String() {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].attachment.[1]"}
                For x As Integer = 0 To TastenContent.Length - 1
                    If (srcFFA.Find(TastenContent(x), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(TastenContent(x)), TastenContent(x).Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].attachment.[1] silencer // ["
                    End If
                Next
            End If
            ' Writes "grip" for the third class, 10 characters added per call.
            If PriPerk2.SelectedItem = "Grip" Then
                Dim TastenContent() As String
                TastenContent = New String() {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].attachment.[1]"}
                For x As Integer = 0 To TastenContent.Length - 1
                    If (srcFFA.Find(TastenContent(x), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(TastenContent(x)), TastenContent(x).Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].attachment.[1] grip // ["
                    End If
                Next
            End If
            ' Writes "heartbeat" for the third class, 15 characters added per call.
            If PriPerk2.SelectedItem = "Heartbeat Sensor" Then
                Dim TastenContent() As String
                TastenContent = New String() {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].attachment.[1]"}
                For x As Integer = 0 To TastenContent.Length - 1
                    If (srcFFA.Find(TastenContent(x), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(TastenContent(x)), TastenContent(x).Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].attachment.[1] heartbeat // ["
                    End If
                Next
            End If
            ' "Grenade Launcher" writes "m320" for the third class, the same token as in every
            ' class block.
            If PriPerk2.SelectedItem = "Grenade Launcher" Then
                Dim TastenContent() As String
                TastenContent = New String() {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].attachment.[1]"}
                For x As Integer = 0 To TastenContent.Length - 1
                    If (srcFFA.Find(TastenContent(x), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(TastenContent(x)), TastenContent(x).Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].attachment.[1] m320 // ["
                    End If
                Next
            End If

            ' Writes "shotgun" for the third class. The combo item must read "Shoutgun" for this
            ' branch to run.
            If PriPerk2.SelectedItem = "Shoutgun" Then
                Dim TastenContent() As String
                TastenContent = New String() {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].attachment.[1]"}
                For x As Integer = 0 To TastenContent.Length - 1
                    If (srcFFA.Find(TastenContent(x), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(TastenContent(x)), TastenContent(x).Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].attachment.[1] shotgun // ["
                    End If
                Next
            End If
            ' Writes "hybrid" for the third class, 12 characters added per call.
            If PriPerk2.SelectedItem = "Hybrid Sight" Then
                Dim TastenContent() As String
                TastenContent = New String() {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].attachment.[1]"}
                For x As Integer = 0 To TastenContent.Length - 1
                    If (srcFFA.Find(TastenContent(x), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(TastenContent(x)), TastenContent(x).Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].attachment.[1] hybrid // ["
                    End If
                Next
            End If
            ' Writes "xmags" for the third class, 11 characters added per call.
            If PriPerk2.SelectedItem = "Extended Mags" Then
                Dim TastenContent() As String
                TastenContent = New String() {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].attachment.[1]"}
                For x As Integer = 0 To TastenContent.Length - 1
                    If (srcFFA.Find(TastenContent(x), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(TastenContent(x)), TastenContent(x).Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].attachment.[1] xmags // ["
                    End If
                Next
            End If
            ' Writes "thermal" for the third class, 13 characters added per call.
            If PriPerk2.SelectedItem = "Thermal" Then
                Dim TastenContent() As String
                TastenContent = New String() {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].attachment.[1]"}
                For x As Integer = 0 To TastenContent.Length - 1
                    If (srcFFA.Find(TastenContent(x), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(TastenContent(x)), TastenContent(x).Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].attachment.[1] thermal // ["
                    End If
                Next
            End If
            ' Writes "hamrhybrid" for the third class, 16 characters added per call.
            If PriPerk2.SelectedItem = "HAMR Scope" Then
                Dim TastenContent() As String
                TastenContent = New String() {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].attachment.[1]"}
                For x As Integer = 0 To TastenContent.Length - 1
                    If (srcFFA.Find(TastenContent(x), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(TastenContent(x)), TastenContent(x).Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].attachment.[1] hamrhybrid // ["
                    End If
                Next
            End If
            ' Writes "eotech" for the third class, 12 characters added per call.
            If PriPerk2.SelectedItem = "Holographic Sight" Then
                Dim TastenContent() As String
                TastenContent = New String() {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].attachment.[1]"}
                For x As Integer = 0 To TastenContent.Length - 1
                    If (srcFFA.Find(TastenContent(x), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(TastenContent(x)), TastenContent(x).Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].attachment.[1] eotech // ["
                    End If
                Next
            End If
            ' Writes "rof" for the third class, 9 characters added per call.
            If PriPerk2.SelectedItem = "Rapid Fire" Then
                Dim TastenContent() As String
                TastenContent = New String() {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].attachment.[1]"}
                For x As Integer = 0 To TastenContent.Length - 1
                    If (srcFFA.Find(TastenContent(x), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(TastenContent(x)), TastenContent(x).Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].attachment.[1] rof // ["
                    End If
                Next
            End If
        End If
        ' CustomClass2 targets axis class [1]. The branches and the settings tokens match the
        ' other class blocks.
        If lblCCA.Text = "CustomClass2" Then
            ' The key now contains "axis.[1]". Further along, the same key also contains
            ' "attachment.[1]", but the full key is searched as one string, so only lines with
            ' both indices match.
            If PriPerk2.SelectedItem = "Red Dot Sight" Then
                Dim TastenContent() As String
                TastenContent = New String() {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].attachment.[1]"}
                For x As Integer = 0 To TastenContent.Length - 1
                    If (srcFFA.Find(TastenContent(x), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(TastenContent(x)), TastenContent(x).Length())
                        ' The replacement keeps the 69-character key unchanged, followed by "
                        ' reflex // [", 81 characters in all, a growth of 12.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].attachment.[1] reflex // ["
                    End If
                Next
            End If
            ' Writes "acog" for the second class. When lblCCA holds any other text, this whole
            ' block is skipped.
            If PriPerk2.SelectedItem = "ACOG Scope" Then
                Dim TastenContent() As String
                TastenContent = New String() {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].attachment.[1]"}
                For x As Integer = 0 To TastenContent.Length - 1
                    If (srcFFA.Find(TastenContent(x), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(TastenContent(x)), TastenContent(x).Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].attachment.[1] acog // ["
                    End If
                Next
            End If
            ' Writes "silencer" for the second class, 14 characters added per call.
            If PriPerk2.SelectedItem = "Silencer" Then
                Dim TastenContent() As String
                TastenContent = New String() {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].attachment.[1]"}
                For x As Integer = 0 To TastenContent.Length - 1
                    If (srcFFA.Find(TastenContent(x), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(TastenContent(x)), TastenContent(x).Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].attachment.[1] silencer // ["
                    End If
                Next
            End If
            ' Writes "grip" for the second class, 10 characters added per call.
            If PriPerk2.SelectedItem = "Grip" Then
                Dim TastenContent() As String
                TastenContent = New String() {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].attachment.[1]"}
                For x As Integer = 0 To TastenContent.Length - 1
                    If (srcFFA.Find(TastenContent(x), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(TastenContent(x)), TastenContent(x).Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].attachment.[1] grip // ["
                    End If
                Next
            End If
            ' Writes "heartbeat" for the second class, 15 characters added per call.
            If PriPerk2.SelectedItem = "Heartbeat Sensor" Then
                Dim TastenContent() As String
                TastenContent = New String() {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].attachment.[1]"}
                For x As Integer = 0 To TastenContent.Length - 1
                    If (srcFFA.Find(TastenContent(x), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(TastenContent(x)), TastenContent(x).Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].attachment.[1] heartbeat // ["
                    End If
                Next
            End If
            ' Writes "m320" for the second class, 10 characters added per call.
            If PriPerk2.SelectedItem = "Grenade Launcher" Then
                Dim TastenContent() As String
                TastenContent = New String() {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].attachment.[1]"}
                For x As Integer = 0 To TastenContent.Length - 1
                    If (srcFFA.Find(TastenContent(x), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(TastenContent(x)), TastenContent(x).Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].attachment.[1] m320 // ["
                    End If
                Next
            End If

            ' Writes "shotgun" for the second class. The combo item must read "Shoutgun" for this
            ' branch to run.
            If PriPerk2.SelectedItem = "Shoutgun" Then
                Dim TastenContent() As String
                TastenContent = New String() {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].attachment.[1]"}
                For x As Integer = 0 To TastenContent.Length - 1
                    If (srcFFA.Find(TastenContent(x), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(TastenContent(x)), TastenContent(x).Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].attachment.[1] shotgun // ["
                    End If
                Next
            End If
            ' Writes "hybrid" for the second class, 12 characters added per call.
            If PriPerk2.SelectedItem = "Hybrid Sight" Then
                Dim TastenContent() As String
                TastenContent = New String() {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].attachment.[1]"}
                For x As Integer = 0 To TastenContent.Length - 1
                    If (srcFFA.Find(TastenContent(x), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(TastenContent(x)), TastenContent(x).Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].attachment.[1] hybrid // ["
                    End If
                Next
            End If
            ' Writes "xmags" for the second class, 11 characters added per call.
            If PriPerk2.SelectedItem = "Extended Mags" Then
                Dim TastenContent() As String
                TastenContent = New String() {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].attachment.[1]"}
                For x As Integer = 0 To TastenContent.Length - 1
                    If (srcFFA.Find(TastenContent(x), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(TastenContent(x)), TastenContent(x).Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].attachment.[1] xmags // ["
                    End If
                Next
            End If
            ' Writes "thermal" for the second class, 13 characters added per call.
            If PriPerk2.SelectedItem = "Thermal" Then
                Dim TastenContent() As String
                TastenContent = New String() {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].attachment.[1]"}
                For x As Integer = 0 To TastenContent.Length - 1
                    If (srcFFA.Find(TastenContent(x), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(TastenContent(x)), TastenContent(x).Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].attachment.[1] thermal // ["
                    End If
                Next
            End If
            ' Writes "hamrhybrid" for the second class, 16 characters added per call.
            If PriPerk2.SelectedItem = "HAMR Scope" Then
                Dim TastenContent() As String
                TastenContent = New String() {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].attachment.[1]"}
                For x As Integer = 0 To TastenContent.Length - 1
                    If (srcFFA.Find(TastenContent(x), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(TastenContent(x)), TastenContent(x).Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].attachment.[1] hamrhybrid // ["
                    End If
                Next
            End If
            ' Writes "eotech" for the second class, 12 characters added per call.
            If PriPerk2.SelectedItem = "Holographic Sight" Then
                Dim TastenContent() As String
                TastenContent = New String() {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].attachment.[1]"}
                For x As Integer = 0 To TastenContent.Length - 1
                    If (srcFFA.Find(TastenContent(x), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(TastenContent(x)), TastenContent(x).Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].attachment.[1] eotech // ["
                    End If
                Next
            End If
            ' Writes "rof" for the second class, 9 characters added per call.
            If PriPerk2.SelectedItem = "Rapid Fire" Then
                Dim TastenContent() As String
                TastenContent = New String() {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].attachment.[1]"}
                For x As Integer = 0 To TastenContent.Length - 1
                    If (srcFFA.Find(TastenContent(x), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(TastenContent(x)), TastenContent(x).Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].attachment.[1] rof // ["
                    End If
                Next
            End If
        End If
        ' CustomClass1 targets axis class [0], the lowest index written by this handler.
        If lblCCA.Text = "CustomClass1" Then
            ' Example for CustomClass1: with "Red Dot Sight", "KEY old" becomes "KEY reflex // [
            ' old", where KEY ends in "axis.[0]...attachment.[1]". The line grows by 12
            ' characters.
            If PriPerk2.SelectedItem = "Red Dot Sight" Then
                Dim TastenContent() As String
                TastenContent = New String() {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].attachment.[1]"}
                For x As Integer = 0 To TastenContent.Length - 1
                    If (srcFFA.Find(TastenContent(x), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(TastenContent(x)), TastenContent(x).Length())
                        ' The replacement starts with the "[0]" key, so the first class's line
                        ' stays findable by this block on the next call.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].attachment.[1] reflex // ["
                    End If
                Next
            End If
            ' Writes "acog" for the first class, 10 characters added per call.
            If PriPerk2.SelectedItem = "ACOG Scope" Then
                Dim TastenContent() As String
                TastenContent = New String() {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].attachment.[1]"}
                For x As Integer = 0 To TastenContent.Length - 1
                    If (srcFFA.Find(TastenContent(x), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(TastenContent(x)), TastenContent(x).Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].attachment.[1] acog // ["
                    End If
                Next
            End If
            ' Writes "silencer" for the first class, 14 characters added per call.
            If PriPerk2.SelectedItem = "Silencer" Then
                Dim TastenContent() As String
                TastenContent = New String() {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].attachment.[1]"}
                For x As Integer = 0 To TastenContent.Length - 1
                    If (srcFFA.Find(TastenContent(x), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(TastenContent(x)), TastenContent(x).Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].attachment.[1] silencer // ["
                    End If
                Next
            End If
            ' Writes "grip" for the first class, 10 characters added per call.
            If PriPerk2.SelectedItem = "Grip" Then
                Dim TastenContent() As String
                TastenContent = New String() {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].attachment.[1]"}
                For x As Integer = 0 To TastenContent.Length - 1
                    If (srcFFA.Find(TastenContent(x), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(TastenContent(x)), TastenContent(x).Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].attachment.[1] grip // ["
                    End If
                Next
            End If
            ' Writes "heartbeat" for the first class, 15 characters added per call.
            If PriPerk2.SelectedItem = "Heartbeat Sensor" Then
                Dim TastenContent() As String
                TastenContent = New String() {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].attachment.[1]"}
                For x As Integer = 0 To TastenContent.Length - 1
                    If (srcFFA.Find(TastenContent(x), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(TastenContent(x)), TastenContent(x).Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].attachment.[1] heartbeat // ["
                    End If
                Next
            End If
            ' Writes "m320" for the first class, 10 characters added per call.
            If PriPerk2.SelectedItem = "Grenade Launcher" Then
                Dim TastenContent() As String
                TastenContent = New String() {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].attachment.[1]"}
                For x As Integer = 0 To TastenContent.Length - 1
                    If (srcFFA.Find(TastenContent(x), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(TastenContent(x)), TastenContent(x).Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].attachment.[1] m320 // ["
                    End If
                Next
            End If

            ' Writes "shotgun" for the first class. The combo item must read "Shoutgun" for this
            ' branch to run.
            If PriPerk2.SelectedItem = "Shoutgun" Then
                Dim TastenContent() As String
                TastenContent = New String() {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].attachment.[1]"}
                For x As Integer = 0 To TastenContent.Length - 1
                    If (srcFFA.Find(TastenContent(x), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(TastenContent(x)), TastenContent(x).Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].attachment.[1] shotgun // ["
                    End If
                Next
            End If
            ' Writes "hybrid" for the first class, 12 characters added per call.
            If PriPerk2.SelectedItem = "Hybrid Sight" Then
                Dim TastenContent() As String
                TastenContent = New String() {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].attachment.[1]"}
                For x As Integer = 0 To TastenContent.Length - 1
                    If (srcFFA.Find(TastenContent(x), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(TastenContent(x)), TastenContent(x).Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].attachment.[1] hybrid // ["
                    End If
                Next
            End If
            ' Writes "xmags" for the first class, 11 characters added per call.
            If PriPerk2.SelectedItem = "Extended Mags" Then
                Dim TastenContent() As String
                TastenContent = New String() {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].attachment.[1]"}
                For x As Integer = 0 To TastenContent.Length - 1
                    If (srcFFA.Find(TastenContent(x), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(TastenContent(x)), TastenContent(x).Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].attachment.[1] xmags // ["
                    End If
                Next
            End If
            ' Writes "thermal" for the first class, 13 characters added per call.
            If PriPerk2.SelectedItem = "Thermal" Then
                Dim TastenContent() As String
                TastenContent = New String() {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].attachment.[1]"}
                For x As Integer = 0 To TastenContent.Length - 1
                    If (srcFFA.Find(TastenContent(x), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(TastenContent(x)), TastenContent(x).Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].attachment.[1] thermal // ["
                    End If
                Next
            End If
            ' Writes "hamrhybrid" for the first class, 16 characters added per call.
            If PriPerk2.SelectedItem = "HAMR Scope" Then
                Dim TastenContent() As String
                TastenContent = New String() {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].attachment.[1]"}
                For x As Integer = 0 To TastenContent.Length - 1
                    If (srcFFA.Find(TastenContent(x), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(TastenContent(x)), TastenContent(x).Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].attachment.[1] hamrhybrid // ["
                    End If
                Next
            End If
            ' Writes "eotech" for the first class, 12 characters added per call.
            If PriPerk2.SelectedItem = "Holographic Sight" Then
                Dim TastenContent() As String
                TastenContent = New String() {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].attachment.[1]"}
                For x As Integer = 0 To TastenContent.Length - 1
                    If (srcFFA.Find(TastenContent(x), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(TastenContent(x)), TastenContent(x).Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].attachment.[1] eotech // ["
                    End If
                Next
            End If
            ' "Rapid Fire" is the last text branch. After this block the method moves on to the
            ' picture tests, whatever happened to srcFFA.
            If PriPerk2.SelectedItem = "Rapid Fire" Then
                Dim TastenContent() As String
                TastenContent = New String() {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].attachment.[1]"}
                For x As Integer = 0 To TastenContent.Length - 1
                    If (srcFFA.Find(TastenContent(x), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(TastenContent(x)), TastenContent(x).Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].attachment.[1] rof // ["
                    End If
                Next
            End If
        End If


        ' From here on, only the preview picture changes, and srcFFA is not read. These tests run
        ' for every call, whatever lblCCA says. If the selected item matches none of the names
        ' below, ImgAuf2 keeps its previous image.
        If PriPerk2.SelectedItem = "HAMR Scope" Then
            ' "HAMR Scope" shows the hamr image, while "Hybrid Sight" below uses the Hybrid image.
            ' The two items stay apart in the picture just as their "hamrhybrid" and "hybrid"
            ' tokens do in the text.
            Team1Class1.ImgAuf2.Image = My.Resources.hamr
        End If
        If PriPerk2.SelectedItem = "Red Dot Sight" Then
            ' The picture and the settings token are picked independently, each by the combo text
            ' alone. Here "Red Dot Sight" shows reddot, while the text branches wrote "reflex".
            Team1Class1.ImgAuf2.Image = My.Resources.reddot
        End If
        If PriPerk2.SelectedItem = "Grip" Then
            ' "Grip" shows the griff image. It is set here and again by the repeated test below.
            Team1Class1.ImgAuf2.Image = My.Resources.griff
        End If
        If PriPerk2.SelectedItem = "Silencer" Then
            ' Each picture test is a separate If, and the 13 names differ, so at most one distinct
            ' image is assigned per call. The order of these tests does not change the result.
            Team1Class1.ImgAuf2.Image = My.Resources.Silencer
        End If
        ' This repeats the "Grip" test above and sets the same image, so the result for "Grip" is
        ' the same either way.
        If PriPerk2.SelectedItem = "Grip" Then
            Team1Class1.ImgAuf2.Image = My.Resources.griff
        End If
        If PriPerk2.SelectedItem = "Grenade Launcher" Then
            ' "Grenade Launcher" shows granad, while the text branches wrote "m320".
            Team1Class1.ImgAuf2.Image = My.Resources.granad
        End If
        If PriPerk2.SelectedItem = "ACOG Scope" Then
            ' "ACOG Scope" shows the acog image.
            Team1Class1.ImgAuf2.Image = My.Resources.acog
        End If
        If PriPerk2.SelectedItem = "Heartbeat Sensor" Then
            ' "Heartbeat Sensor" shows the Heartbeat image.
            Team1Class1.ImgAuf2.Image = My.Resources.Heartbeat
        End If
        If PriPerk2.SelectedItem = "Holographic Sight" Then
            ' "Holographic Sight" shows the Holographic image, while its settings token is
            ' "eotech".
            Team1Class1.ImgAuf2.Image = My.Resources.Holographic
        End If
        ' The same "Shoutgun" spelling as in the text branches is needed here, or the picture will
        ' not follow that choice.
        If PriPerk2.SelectedItem = "Shoutgun" Then
            ' "Shoutgun" shows the shotgun attachment resource.
            Team1Class1.ImgAuf2.Image = My.Resources.MW3_Shotgun_attachment
        End If
        If PriPerk2.SelectedItem = "Hybrid Sight" Then
            ' "Hybrid Sight" shows the Hybrid image.
            Team1Class1.ImgAuf2.Image = My.Resources.Hybrid
        End If
        If PriPerk2.SelectedItem = "Extended Mags" Then
            ' "Extended Mags" shows the Mags image, while the text branches wrote "xmags".
            Team1Class1.ImgAuf2.Image = My.Resources.Mags
        End If
        If PriPerk2.SelectedItem = "Thermal" Then
            ' "Thermal" shows the Thermal image.
            Team1Class1.ImgAuf2.Image = My.Resources.Thermal
        End If
        If PriPerk2.SelectedItem = "Rapid Fire" Then
            ' "Rapid Fire" shows the Rapid image, while the text branches wrote "rof". Each of the
            ' 13 names tested in the text branches also has a picture test here.
            Team1Class1.ImgAuf2.Image = My.Resources.Rapid
        End If
    End Sub

End Class
