Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ' The entries this handler last removed from PriPerk21, and the entries it left there.
    Private pri21Removed As Object() = {}
    ''' <summary>
    ''' Both arrays start empty, so on the first change the restore step adds nothing back, and it
    ''' only runs then if PriPerk21 is itself empty. The handler reassigns both at its very end,
    ''' after every removal. Between calls they therefore describe only the most recent trim. Any
    ''' other change to PriPerk21 in between makes the list differ from pri21Left, and the restore
    ''' is skipped.
    ''' </summary>
    Private pri21Left As Object() = {}

    ''' <summary>
    ''' Runs on every change to PriPerk11's selection, including changes made from code. The first
    ''' part writes the chosen attachment into srcFFA for the class named in lblCCA1. The second
    ''' part updates the preview image and trims PriPerk21, whatever the label says.
    ''' </summary>
    Private Sub PriPerk11_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles PriPerk11.SelectedIndexChanged
        ' i and f are shared by every branch below. Each branch assigns a fresh one-element array
        ' to f before its loop, so the loop body runs exactly once per matching branch.
        Dim i As Integer
        ' Neither variable gets a starting value. f stays Nothing until a branch assigns it, and
        ' it is read only inside a branch after that assignment, so a selection that matches no
        ' branch never touches it. Neither i nor f is read after the last class block.
        Dim f() As String
        ' The label text picks the class slot: CustomClassN edits allies.[N-1], so CustomClass5
        ' edits allies.[4]. Text matching none of the five labels skips the settings write
        ' entirely, but the preview part further down still runs.
        If lblCCA1.Text = "CustomClass5" Then

            ' SelectedItem is an Object. Comparing it to a string with = relies on late binding.
            ' With no selection, SelectedItem is Nothing and no branch matches. The branches are
            ' separate Ifs rather than ElseIf, but a single item can equal only one of these
            ' strings, so at most one writes.
            If PriPerk11.SelectedItem = "Red Dot Sight" Then
                ' The search key is the setting name up to the value: the first weapon setup and
                ' its first attachment slot for this class. It must match the loaded text exactly,
                ' spacing and brackets included.
                f = New String() {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].attachment.[0]"}
                ' f.Length - 1 is 0, so i takes only the value 0 and f(i) is the one key. The
                ' replacement text is fixed inside the loop. If more keys were put in f, each one
                ' found would be overwritten with this same allies.[4] text.
                For i = 0 To f.Length - 1
                    ' The case-sensitive search only guards the edit. When the key is not in
                    ' srcFFA, nothing is written and no message is shown.
                    If Me.srcFFA.Find(f(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        ' Find returns the position of the first occurrence, so only the first
                        ' matching line is edited. The selection spans just the key's length, so
                        ' everything after the key on that line stays in place.
                        srcFFA.Select(srcFFA.Find(f(i)), f(i).Length)
                        ' The replacement starts with the exact key, so the next choice finds and
                        ' edits the same line again. The inserted " reflex // [" goes between the
                        ' key and whatever followed it. That earlier text ends up after the "//
                        ' [", so each new choice pushes the previous value further along the line.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].attachment.[0] reflex // ["
                    End If
                Next
            End If

            ' Same edit as the block above. Only the written token differs: "ACOG Scope" is
            ' written as acog.
            If PriPerk11.SelectedItem = "ACOG Scope" Then
                ' The key here is the same string as in the Red Dot Sight block, so both choices
                ' edit the same line. Whichever of them was chosen last is the token that directly
                ' follows the key.
                f = New String() {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].attachment.[0]"}
                For i = 0 To f.Length - 1
                    ' Find with MatchCase returns -1 when srcFFA is empty and also when the key
                    ' appears only with different letter case. In both cases this block leaves the
                    ' text unchanged.
                    If Me.srcFFA.Find(f(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        ' This second Find passes no options, so it ignores case. It lands on the
                        ' same position as the guard above unless a copy of the key that differs
                        ' only in letter case appears earlier in srcFFA. In that case the earlier
                        ' copy is the span selected and replaced.
                        srcFFA.Select(srcFFA.Find(f(i)), f(i).Length)
                        ' Take a line holding the key followed by " old". Choosing Red Dot Sight
                        ' gives key " reflex // [ old", and choosing ACOG Scope next gives key "
                        ' acog // [ reflex // [ old". Only the text between the key and the first
                        ' " // [" reflects the latest choice.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].attachment.[0] acog // ["
                    End If
                Next
            End If

            ' "Silencer" is written as silencer. Every block in this method follows the same find,
            ' select and replace pattern.
            If PriPerk11.SelectedItem = "Silencer" Then
                ' f is built anew on each call, so no search position or length carries over from
                ' an earlier change. The position is looked up again in the current text every
                ' time.
                f = New String() {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].attachment.[0]"}
                For i = 0 To f.Length - 1
                    ' The search covers the whole text of srcFFA from its start. Neither the caret
                    ' position nor an existing selection in srcFFA affects which occurrence is
                    ' found.
                    If Me.srcFFA.Find(f(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        ' Select takes a start index and a length. With the key's length, the
                        ' selection ends right after the closing bracket of attachment.[0], so the
                        ' old value after it lies outside the span and is kept.
                        srcFFA.Select(srcFFA.Find(f(i)), f(i).Length)
                        ' Assigning SelectedText replaces the selected span in place and leaves
                        ' the caret just after the inserted text. Whatever the user had selected
                        ' in srcFFA before the change is lost, and the change to the text raises
                        ' srcFFA's TextChanged event once per write.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].attachment.[0] silencer // ["
                    End If
                Next
            End If

            ' "Grip" is written as grip.
            If PriPerk11.SelectedItem = "Grip" Then
                ' The key for a slot is written out in each of the thirteen item blocks of its
                ' class: once in f and once at the start of the replacement. A change to the key
                ' therefore touches twenty-six strings per class.
                f = New String() {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].attachment.[0]"}
                For i = 0 To f.Length - 1
                    ' The closing bracket ends the key, so it cannot match attachment.[1] or
                    ' attachment.[01]. Any text may follow the key, though, so it matches wherever
                    ' attachment.[0] appears with this class and setup index.
                    If Me.srcFFA.Find(f(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(f(i)), f(i).Length)
                        ' " grip // [" is 10 characters: the token's 4 plus 6 for the leading
                        ' space and the fixed " // [". Each Grip choice for this class lengthens
                        ' the line by those 10 characters.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].attachment.[0] grip // ["
                    End If
                Next
            End If

            ' "Heartbeat Sensor" is written as heartbeat.
            If PriPerk11.SelectedItem = "Heartbeat Sensor" Then
                f = New String() {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].attachment.[0]"}
                For i = 0 To f.Length - 1
                    ' The key in f and the start of the replacement text must stay identical. If
                    ' they ever differ, the edited line no longer contains the key, and every
                    ' later choice for this class finds nothing and silently writes nothing.
                    If Me.srcFFA.Find(f(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(f(i)), f(i).Length)
                        ' Choosing the same item again still inserts another copy, giving for
                        ' example key " heartbeat // [ heartbeat // [" followed by the older text.
                        ' The block does not check what already follows the key.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].attachment.[0] heartbeat // ["
                    End If
                Next
            End If

            ' The displayed name and the written token differ here: "Grenade Launcher" is written
            ' as m320.
            If PriPerk11.SelectedItem = "Grenade Launcher" Then
                ' The display name, the token m320 and the preview image granad used further down
                ' are three separate strings. Changing one of them changes neither of the others.
                f = New String() {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].attachment.[0]"}
                For i = 0 To f.Length - 1
                    If Me.srcFFA.Find(f(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(f(i)), f(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].attachment.[0] m320 // ["
                    End If
                Next
            End If

            ' The list item text is "Shoutgun2", spelled exactly so; the token written is shotgun.
            ' Renaming the list item without changing this comparison stops both this write and
            ' the preview update below.
            If PriPerk11.SelectedItem = "Shoutgun2" Then
                f = New String() {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].attachment.[0]"}
                For i = 0 To f.Length - 1
                    ' As in every block, a missing key ends the block without writing anything.
                    ' The preview and PriPerk21 steps below still run for this item.
                    If Me.srcFFA.Find(f(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(f(i)), f(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].attachment.[0] shotgun // ["
                    End If
                Next
            End If

            ' "Hybrid Sight" is written as hybrid.
            If PriPerk11.SelectedItem = "Hybrid Sight" Then
                ' Hybrid Sight writes hybrid, a different token from the hamrhybrid written for
                ' HAMR Scope. Both blocks search for the same key, not for a token, so either
                ' token can end up directly after the key with the other pushed behind a " // [".
                f = New String() {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].attachment.[0]"}
                For i = 0 To f.Length - 1
                    If Me.srcFFA.Find(f(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(f(i)), f(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].attachment.[0] hybrid // ["
                    End If
                Next
            End If

            ' "Extended Mags" is written as xmags.
            If PriPerk11.SelectedItem = "Extended Mags" Then
                ' " xmags // [" is 11 characters, the token's 5 plus 6. Each time this choice is
                ' written, the line grows by 11.
                f = New String() {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].attachment.[0]"}
                For i = 0 To f.Length - 1
                    If Me.srcFFA.Find(f(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(f(i)), f(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].attachment.[0] xmags // ["
                    End If
                Next
            End If

            ' "Thermal" is written as thermal.
            If PriPerk11.SelectedItem = "Thermal" Then
                ' The written token is the display name in lower case. The comparison on
                ' SelectedItem still needs the capital T to match the list item.
                f = New String() {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].attachment.[0]"}
                For i = 0 To f.Length - 1
                    If Me.srcFFA.Find(f(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(f(i)), f(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].attachment.[0] thermal // ["
                    End If
                Next
            End If

            ' "HAMR Scope" is written as hamrhybrid, not hamr.
            If PriPerk11.SelectedItem = "HAMR Scope" Then
                f = New String() {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].attachment.[0]"}
                For i = 0 To f.Length - 1
                    If Me.srcFFA.Find(f(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(f(i)), f(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].attachment.[0] hamrhybrid // ["
                    End If
                Next
            End If
            ' "Holographic Sight" is written as eotech, a token that shares nothing with the
            ' display name.
            If PriPerk11.SelectedItem = "Holographic Sight" Then
                f = New String() {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].attachment.[0]"}
                For i = 0 To f.Length - 1
                    If Me.srcFFA.Find(f(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(f(i)), f(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].attachment.[0] eotech // ["
                    End If
                Next
            End If
            ' "Rapid Fire" is written as rof. It is the last of the thirteen item texts this class
            ' block knows; any other SelectedItem text writes nothing for CustomClass5.
            If PriPerk11.SelectedItem = "Rapid Fire" Then
                f = New String() {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].attachment.[0]"}
                For i = 0 To f.Length - 1
                    If Me.srcFFA.Find(f(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(f(i)), f(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].attachment.[0] rof // ["
                    End If
                Next
            End If
            
        End If
        ' CustomClass4 edits slot allies.[3]. This block repeats the CustomClass5 block with only
        ' the index changed, so any change to a display name or token has to be made in all five
        ' class blocks.
        If lblCCA1.Text = "CustomClass4" Then

            ' As above: the key is found case-sensitively, only the first occurrence is selected,
            ' and the replacement keeps the key at its start.
            If PriPerk11.SelectedItem = "Red Dot Sight" Then
                ' Only the digit after allies. differs from the CustomClass5 key. This search can
                ' never land on the allies.[4] line, so the two slots are edited independently.
                f = New String() {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].attachment.[0]"}
                For i = 0 To f.Length - 1
                    ' With CustomClass4 shown, a missing allies.[3] key means nothing is written,
                    ' even when the allies.[4] line exists. No block falls back to another slot.
                    If Me.srcFFA.Find(f(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(f(i)), f(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].attachment.[0] reflex // ["
                    End If
                Next
            End If

            ' The item text must match exactly. Under the default Option Compare Binary, letter
            ' case counts, so an item reading "Acog Scope" would match no block here or below.
            If PriPerk11.SelectedItem = "ACOG Scope" Then
                ' The digit has to agree between this key and the replacement below. If the
                ' replacement read allies.[4], the [3] line would become a second allies.[4] line,
                ' and CustomClass5 would then edit whichever of the two comes first.
                f = New String() {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].attachment.[0]"}
                For i = 0 To f.Length - 1
                    If Me.srcFFA.Find(f(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(f(i)), f(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].attachment.[0] acog // ["
                    End If
                Next
            End If

            ' With CustomClass4 shown and Silencer chosen, only the allies.[3] line changes. It
            ' gains " silencer // [", 14 characters: the token's 8 plus 6.
            If PriPerk11.SelectedItem = "Silencer" Then
                f = New String() {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].attachment.[0]"}
                For i = 0 To f.Length - 1
                    If Me.srcFFA.Find(f(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(f(i)), f(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].attachment.[0] silencer // ["
                    End If
                Next
            End If

            If PriPerk11.SelectedItem = "Grip" Then
                ' This part has one Grip block per class. The preview part further down has two
                ' Grip blocks, which does not affect what is written here.
                f = New String() {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].attachment.[0]"}
                For i = 0 To f.Length - 1
                    If Me.srcFFA.Find(f(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(f(i)), f(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].attachment.[0] grip // ["
                    End If
                Next
            End If

            ' Heartbeat Sensor writes heartbeat for this slot, the same token it writes for every
            ' other slot.
            If PriPerk11.SelectedItem = "Heartbeat Sensor" Then
                f = New String() {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].attachment.[0]"}
                For i = 0 To f.Length - 1
                    If Me.srcFFA.Find(f(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(f(i)), f(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].attachment.[0] heartbeat // ["
                    End If
                Next
            End If

            ' Grenade Launcher writes m320 here as well. Only the slot digit in the key separates
            ' this edit from the one made under CustomClass5.
            If PriPerk11.SelectedItem = "Grenade Launcher" Then
                f = New String() {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].attachment.[0]"}
                For i = 0 To f.Length - 1
                    If Me.srcFFA.Find(f(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(f(i)), f(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].attachment.[0] m320 // ["
                    End If
                Next
            End If

            ' The item text must be "Shoutgun2" exactly, as in the other class blocks; the token
            ' written is shotgun.
            If PriPerk11.SelectedItem = "Shoutgun2" Then
                f = New String() {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].attachment.[0]"}
                For i = 0 To f.Length - 1
                    If Me.srcFFA.Find(f(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(f(i)), f(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].attachment.[0] shotgun // ["
                    End If
                Next
            End If

            If PriPerk11.SelectedItem = "Hybrid Sight" Then
                f = New String() {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].attachment.[0]"}
                For i = 0 To f.Length - 1
                    If Me.srcFFA.Find(f(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(f(i)), f(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].attachment.[0] hybrid // ["
                    End If
                Next
            End If

            If PriPerk11.SelectedItem = "Extended Mags" Then
                f = New String() {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].attachment.[0]"}
                For i = 0 To f.Length - 1
                    If Me.srcFFA.Find(f(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(f(i)), f(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].attachment.[0] xmags // ["
                    End If
                Next
            End If

            If PriPerk11.SelectedItem = "Thermal" Then
                ' The written tokens are the same across all five class blocks. A token changed
                ' for one class and not the others makes the classes write different values for
                ' the same item.
                f = New String() {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].attachment.[0]"}
                For i = 0 To f.Length - 1
                    If Me.srcFFA.Find(f(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(f(i)), f(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].attachment.[0] thermal // ["
                    End If
                Next
            End If

            ' "HAMR Scope" is written as hamrhybrid here too.
            If PriPerk11.SelectedItem = "HAMR Scope" Then
                f = New String() {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].attachment.[0]"}
                For i = 0 To f.Length - 1
                    If Me.srcFFA.Find(f(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(f(i)), f(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].attachment.[0] hamrhybrid // ["
                    End If
                Next
            End If
            ' Holographic Sight writes eotech for allies.[3], as it does for allies.[4].
            If PriPerk11.SelectedItem = "Holographic Sight" Then
                f = New String() {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].attachment.[0]"}
                For i = 0 To f.Length - 1
                    If Me.srcFFA.Find(f(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(f(i)), f(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].attachment.[0] eotech // ["
                    End If
                Next
            End If
            ' This is the last item block for CustomClass4. The class tests that follow cannot
            ' also match, because lblCCA1 holds a single text at a time.
            If PriPerk11.SelectedItem = "Rapid Fire" Then
                f = New String() {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].attachment.[0]"}
                For i = 0 To f.Length - 1
                    If Me.srcFFA.Find(f(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(f(i)), f(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].attachment.[0] rof // ["
                    End If
                Next
            End If

        End If
        ' CustomClass3 edits slot allies.[2]. It uses the same display names and tokens as the
        ' other four class blocks.
        If lblCCA1.Text = "CustomClass3" Then

            ' Red Dot Sight writes reflex for allies.[2]. The token differs both from the display
            ' name and from the reddot image chosen in the preview part below.
            If PriPerk11.SelectedItem = "Red Dot Sight" Then
                f = New String() {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].attachment.[0]"}
                For i = 0 To f.Length - 1
                    If Me.srcFFA.Find(f(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(f(i)), f(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].attachment.[0] reflex // ["
                    End If
                Next
            End If

            ' With CustomClass3 shown and ACOG Scope chosen, the allies.[2] line gains " acog //
            ' [", which is 10 characters.
            If PriPerk11.SelectedItem = "ACOG Scope" Then
                f = New String() {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].attachment.[0]"}
                For i = 0 To f.Length - 1
                    If Me.srcFFA.Find(f(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(f(i)), f(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].attachment.[0] acog // ["
                    End If
                Next
            End If

            If PriPerk11.SelectedItem = "Silencer" Then
                f = New String() {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].attachment.[0]"}
                For i = 0 To f.Length - 1
                    If Me.srcFFA.Find(f(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(f(i)), f(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].attachment.[0] silencer // ["
                    End If
                Next
            End If

            If PriPerk11.SelectedItem = "Grip" Then
                f = New String() {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].attachment.[0]"}
                For i = 0 To f.Length - 1
                    If Me.srcFFA.Find(f(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(f(i)), f(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].attachment.[0] grip // ["
                    End If
                Next
            End If

            If PriPerk11.SelectedItem = "Heartbeat Sensor" Then
                f = New String() {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].attachment.[0]"}
                For i = 0 To f.Length - 1
                    If Me.srcFFA.Find(f(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(f(i)), f(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].attachment.[0] heartbeat // ["
                    End If
                Next
            End If

            ' Grenade Launcher writes m320 for allies.[2] as well.
            If PriPerk11.SelectedItem = "Grenade Launcher" Then
                f = New String() {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].attachment.[0]"}
                For i = 0 To f.Length - 1
                    If Me.srcFFA.Find(f(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(f(i)), f(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].attachment.[0] m320 // ["
                    End If
                Next
            End If

            ' "Shoutgun2" maps to shotgun, matching the other class blocks.
            If PriPerk11.SelectedItem = "Shoutgun2" Then
                f = New String() {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].attachment.[0]"}
                For i = 0 To f.Length - 1
                    If Me.srcFFA.Find(f(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(f(i)), f(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].attachment.[0] shotgun // ["
                    End If
                Next
            End If

            If PriPerk11.SelectedItem = "Hybrid Sight" Then
                f = New String() {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].attachment.[0]"}
                For i = 0 To f.Length - 1
                    If Me.srcFFA.Find(f(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(f(i)), f(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].attachment.[0] hybrid // ["
                    End If
                Next
            End If

            If PriPerk11.SelectedItem = "Extended Mags" Then
                f = New String() {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].attachment.[0]"}
                For i = 0 To f.Length - 1
                    If Me.srcFFA.Find(f(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(f(i)), f(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].attachment.[0] xmags // ["
                    End If
                Next
            End If

            If PriPerk11.SelectedItem = "Thermal" Then
                f = New String() {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].attachment.[0]"}
                For i = 0 To f.Length - 1
                    If Me.srcFFA.Find(f(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(f(i)), f(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].attachment.[0] thermal // ["
                    End If
                Next
            End If

            ' HAMR Scope writes hamrhybrid for allies.[2], the same token as in the other slots.
            If PriPerk11.SelectedItem = "HAMR Scope" Then
                f = New String() {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].attachment.[0]"}
                For i = 0 To f.Length - 1
                    If Me.srcFFA.Find(f(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(f(i)), f(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].attachment.[0] hamrhybrid // ["
                    End If
                Next
            End If
            ' Holographic Sight writes eotech for allies.[2].
            If PriPerk11.SelectedItem = "Holographic Sight" Then
                f = New String() {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].attachment.[0]"}
                For i = 0 To f.Length - 1
                    If Me.srcFFA.Find(f(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(f(i)), f(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].attachment.[0] eotech // ["
                    End If
                Next
            End If
            ' Rapid Fire writes rof for allies.[2]. This is the last item block for CustomClass3.
            If PriPerk11.SelectedItem = "Rapid Fire" Then
                f = New String() {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].attachment.[0]"}
                For i = 0 To f.Length - 1
                    If Me.srcFFA.Find(f(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(f(i)), f(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].attachment.[0] rof // ["
                    End If
                Next
            End If
        End If
        ' CustomClass2 edits slot allies.[1]. Like the others, it writes nothing when that key is
        ' absent from srcFFA.
        If lblCCA1.Text = "CustomClass2" Then

            ' Changing lblCCA1 between two choices sends later edits to a different slot. A choice
            ' made while CustomClass2 is shown changes only allies.[1], and the other slots keep
            ' whatever they last held.
            If PriPerk11.SelectedItem = "Red Dot Sight" Then
                f = New String() {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].attachment.[0]"}
                ' As in every block, the loop runs once and the key is searched for in the current
                ' text of srcFFA, including any edits made by earlier calls.
                For i = 0 To f.Length - 1
                    If Me.srcFFA.Find(f(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(f(i)), f(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].attachment.[0] reflex // ["
                    End If
                Next
            End If

            If PriPerk11.SelectedItem = "ACOG Scope" Then
                f = New String() {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].attachment.[0]"}
                For i = 0 To f.Length - 1
                    If Me.srcFFA.Find(f(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(f(i)), f(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].attachment.[0] acog // ["
                    End If
                Next
            End If

            If PriPerk11.SelectedItem = "Silencer" Then
                f = New String() {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].attachment.[0]"}
                For i = 0 To f.Length - 1
                    If Me.srcFFA.Find(f(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(f(i)), f(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].attachment.[0] silencer // ["
                    End If
                Next
            End If

            If PriPerk11.SelectedItem = "Grip" Then
                f = New String() {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].attachment.[0]"}
                For i = 0 To f.Length - 1
                    If Me.srcFFA.Find(f(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(f(i)), f(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].attachment.[0] grip // ["
                    End If
                Next
            End If

            If PriPerk11.SelectedItem = "Heartbeat Sensor" Then
                f = New String() {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].attachment.[0]"}
                For i = 0 To f.Length - 1
                    If Me.srcFFA.Find(f(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(f(i)), f(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].attachment.[0] heartbeat // ["
                    End If
                Next
            End If

            If PriPerk11.SelectedItem = "Grenade Launcher" Then
                f = New String() {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].attachment.[0]"}
                For i = 0 To f.Length - 1
                    If Me.srcFFA.Find(f(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(f(i)), f(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].attachment.[0] m320 // ["
                    End If
                Next
            End If

            ' "Shoutgun2" maps to shotgun, matching the other class blocks.
            If PriPerk11.SelectedItem = "Shoutgun2" Then
                f = New String() {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].attachment.[0]"}
                For i = 0 To f.Length - 1
                    If Me.srcFFA.Find(f(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(f(i)), f(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].attachment.[0] shotgun // ["
                    End If
                Next
            End If

            If PriPerk11.SelectedItem = "Hybrid Sight" Then
                f = New String() {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].attachment.[0]"}
                For i = 0 To f.Length - 1
                    If Me.srcFFA.Find(f(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(f(i)), f(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].attachment.[0] hybrid // ["
                    End If
                Next
            End If

            If PriPerk11.SelectedItem = "Extended Mags" Then
                f = New String() {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].attachment.[0]"}
                For i = 0 To f.Length - 1
                    If Me.srcFFA.Find(f(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(f(i)), f(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].attachment.[0] xmags // ["
                    End If
                Next
            End If

            If PriPerk11.SelectedItem = "Thermal" Then
                f = New String() {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].attachment.[0]"}
                For i = 0 To f.Length - 1
                    If Me.srcFFA.Find(f(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(f(i)), f(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].attachment.[0] thermal // ["
                    End If
                Next
            End If

            ' HAMR Scope writes hamrhybrid for allies.[1] too.
            If PriPerk11.SelectedItem = "HAMR Scope" Then
                f = New String() {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].attachment.[0]"}
                For i = 0 To f.Length - 1
                    If Me.srcFFA.Find(f(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(f(i)), f(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].attachment.[0] hamrhybrid // ["
                    End If
                Next
            End If
            ' Holographic Sight writes eotech for allies.[1].
            If PriPerk11.SelectedItem = "Holographic Sight" Then
                f = New String() {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].attachment.[0]"}
                For i = 0 To f.Length - 1
                    If Me.srcFFA.Find(f(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(f(i)), f(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].attachment.[0] eotech // ["
                    End If
                Next
            End If
            ' Rapid Fire writes rof for allies.[1]. This is the last item block for CustomClass2.
            If PriPerk11.SelectedItem = "Rapid Fire" Then
                f = New String() {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].attachment.[0]"}
                For i = 0 To f.Length - 1
                    If Me.srcFFA.Find(f(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(f(i)), f(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].attachment.[0] rof // ["
                    End If
                Next
            End If
        End If
        ' CustomClass1 edits slot allies.[0], the first class entry under allies.
        If lblCCA1.Text = "CustomClass1" Then

            ' The label test above is an exact String comparison. Text such as "customclass1", or
            ' "CustomClass1" with a trailing space, selects none of the five class blocks, and
            ' nothing is written.
            If PriPerk11.SelectedItem = "Red Dot Sight" Then
                f = New String() {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[0]"}
                For i = 0 To f.Length - 1
                    If Me.srcFFA.Find(f(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(f(i)), f(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[0] reflex // ["
                    End If
                Next
            End If

            If PriPerk11.SelectedItem = "ACOG Scope" Then
                f = New String() {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[0]"}
                For i = 0 To f.Length - 1
                    If Me.srcFFA.Find(f(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(f(i)), f(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[0] acog // ["
                    End If
                Next
            End If

            If PriPerk11.SelectedItem = "Silencer" Then
                f = New String() {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[0]"}
                For i = 0 To f.Length - 1
                    If Me.srcFFA.Find(f(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(f(i)), f(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[0] silencer // ["
                    End If
                Next
            End If

            If PriPerk11.SelectedItem = "Grip" Then
                f = New String() {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[0]"}
                For i = 0 To f.Length - 1
                    If Me.srcFFA.Find(f(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(f(i)), f(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[0] grip // ["
                    End If
                Next
            End If

            If PriPerk11.SelectedItem = "Heartbeat Sensor" Then
                f = New String() {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[0]"}
                For i = 0 To f.Length - 1
                    If Me.srcFFA.Find(f(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(f(i)), f(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[0] heartbeat // ["
                    End If
                Next
            End If

            ' Grenade Launcher writes m320 for allies.[0] as well.
            If PriPerk11.SelectedItem = "Grenade Launcher" Then
                f = New String() {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[0]"}
                For i = 0 To f.Length - 1
                    If Me.srcFFA.Find(f(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(f(i)), f(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[0] m320 // ["
                    End If
                Next
            End If

            ' "Shoutgun2" maps to shotgun, matching the other class blocks.
            If PriPerk11.SelectedItem = "Shoutgun2" Then
                f = New String() {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[0]"}
                For i = 0 To f.Length - 1
                    If Me.srcFFA.Find(f(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(f(i)), f(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[0] shotgun // ["
                    End If
                Next
            End If

            If PriPerk11.SelectedItem = "Hybrid Sight" Then
                f = New String() {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[0]"}
                For i = 0 To f.Length - 1
                    If Me.srcFFA.Find(f(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(f(i)), f(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[0] hybrid // ["
                    End If
                Next
            End If

            If PriPerk11.SelectedItem = "Extended Mags" Then
                f = New String() {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[0]"}
                For i = 0 To f.Length - 1
                    If Me.srcFFA.Find(f(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(f(i)), f(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[0] xmags // ["
                    End If
                Next
            End If

            If PriPerk11.SelectedItem = "Thermal" Then
                f = New String() {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[0]"}
                For i = 0 To f.Length - 1
                    If Me.srcFFA.Find(f(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(f(i)), f(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[0] thermal // ["
                    End If
                Next
            End If

            ' HAMR Scope writes hamrhybrid for allies.[0], as in the other four slots.
            If PriPerk11.SelectedItem = "HAMR Scope" Then
                f = New String() {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[0]"}
                For i = 0 To f.Length - 1
                    If Me.srcFFA.Find(f(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(f(i)), f(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[0] hamrhybrid // ["
                    End If
                Next
            End If
            ' Holographic Sight writes eotech for allies.[0].
            If PriPerk11.SelectedItem = "Holographic Sight" Then
                f = New String() {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[0]"}
                For i = 0 To f.Length - 1
                    If Me.srcFFA.Find(f(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(f(i)), f(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[0] eotech // ["
                    End If
                Next
            End If
            ' This Rapid Fire block is the last settings write in the handler. Everything after it
            ' runs for every selection, whatever the label shows.
            If PriPerk11.SelectedItem = "Rapid Fire" Then
                f = New String() {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[0]"}
                For i = 0 To f.Length - 1
                    If Me.srcFFA.Find(f(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(f(i)), f(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[0] rof // ["
                    End If
                Next
            End If
        End If

        ' From here on nothing depends on lblCCA1, so these steps run even when no settings line
        ' was written. The preview shown is always Team1Class1.ImgAuf. The entries removed on the
        ' last change come back at the end of PriPerk21, unless a weapon pick has refilled it
        ' since, before the new choice removes its own.
        If PriPerk21.Items.Cast(Of Object)().SequenceEqual(pri21Left) Then
            ' The restore happens only when the list matches, item for item and in the same order,
            ' what the previous call left. The entries go back at the end of the list, not at
            ' their old positions, so after a few changes the order in PriPerk21 can differ from
            ' its starting order.
            For Each item As Object In pri21Removed
                ' Take PriPerk21 holding A, Silencer and Grip, with Silencer chosen last time, so
                ' the last call left A and Grip and removed Silencer. Choosing Grip next finds A
                ' and Grip unchanged and appends Silencer, giving A, Grip, Silencer; Grip is then
                ' removed below.
                PriPerk21.Items.Add(item)
            Next
        End If
        ' The snapshot is taken after the restore and before any removal, so the pri21Removed
        ' computed at the end holds only what this call takes out. In the example above it is A,
        ' Grip, Silencer.
        Dim pri21Before As Object() = PriPerk21.Items.Cast(Of Object)().ToArray()
        ' The preview and removal blocks are independent Ifs testing the same SelectedItem. At
        ' most one item text matches, but Grip has two blocks. A selection that matches none,
        ' including no selection, leaves the image as it was and removes nothing, so any entries
        ' restored above stay in the list.
        If PriPerk11.SelectedItem = "Red Dot Sight" Then
            ' Each Remove below looks for an equal item and takes out the first one it finds. A
            ' list holding an entry twice would keep the second copy.
            Team1Class1.ImgAuf.Image = My.Resources.reddot
            ' The six sights are Red Dot Sight, HAMR Scope, ACOG Scope, Holographic Sight, Hybrid
            ' Sight and Thermal. Choosing any one of them removes all six, so the second list can
            ' no longer offer a second sight. Removing an item that is already absent from the
            ' list does nothing and raises no error, so repeated choices are harmless.
            PriPerk21.Items.Remove("Red Dot Sight")
            ' Suppose PriPerk21 holds Silencer, ACOG Scope, Thermal and Grip. Choosing Red Dot
            ' Sight leaves Silencer and Grip, and pri21Removed becomes ACOG Scope and Thermal, the
            ' only two of the six that were present.
            PriPerk21.Items.Remove("HAMR Scope")
            PriPerk21.Items.Remove("ACOG Scope")
            PriPerk21.Items.Remove("Holographic Sight")
            PriPerk21.Items.Remove("Hybrid Sight")
            ' Once all six are gone, PriPerk21 offers no sight at all until a later change
            ' restores them.
            PriPerk21.Items.Remove("Thermal")
        End If

        ' HAMR Scope is treated as a sight here and removes the same six entries as Red Dot Sight.
        If PriPerk11.SelectedItem = "HAMR Scope" Then
            ' hamr is the preview image, while the settings token written above for this item is
            ' hamrhybrid.
            Team1Class1.ImgAuf.Image = My.Resources.hamr
            ' The six sight blocks each list the same six names. A further sight added to the
            ' lists would need its name in all six removal blocks, and a block of its own, to be
            ' excluded with the others.
            PriPerk21.Items.Remove("Red Dot Sight")
            PriPerk21.Items.Remove("HAMR Scope")
            PriPerk21.Items.Remove("ACOG Scope")
            PriPerk21.Items.Remove("Holographic Sight")
            PriPerk21.Items.Remove("Hybrid Sight")
            PriPerk21.Items.Remove("Thermal")
        End If

        ' Attachments outside the sight group remove only their own entry from PriPerk21, so the
        ' same attachment cannot be picked twice. Every other entry stays available.
        If PriPerk11.SelectedItem = "Silencer" Then
            Team1Class1.ImgAuf.Image = My.Resources.Silencer
            ' Only Silencer leaves PriPerk21 here, so pri21Removed holds at most that one entry.
            ' The next change puts it back, provided PriPerk21 has not been altered in the
            ' meantime.
            PriPerk21.Items.Remove("Silencer")
        End If

        ' Grip removes only "Grip" from PriPerk21 and shows the grip preview.
        If PriPerk11.SelectedItem = "Grip" Then
            ' griff is the image shown for Grip. A second Grip block further down sets the same
            ' image again.
            Team1Class1.ImgAuf.Image = My.Resources.griff
            PriPerk21.Items.Remove("Grip")
        End If

        ' Grenade Launcher removes only its own entry from PriPerk21.
        If PriPerk11.SelectedItem = "Grenade Launcher" Then
            ' The preview image is granad, while the settings token written above for this item is
            ' m320.
            Team1Class1.ImgAuf.Image = My.Resources.granad
            PriPerk21.Items.Remove("Grenade Launcher")
        End If

        ' ACOG Scope removes the full set of six sights, as Red Dot Sight does.
        If PriPerk11.SelectedItem = "ACOG Scope" Then
            ' The preview image is acog, and the six sight names are removed as in the other sight
            ' blocks.
            Team1Class1.ImgAuf.Image = My.Resources.acog
            PriPerk21.Items.Remove("Red Dot Sight")
            PriPerk21.Items.Remove("HAMR Scope")
            PriPerk21.Items.Remove("ACOG Scope")
            PriPerk21.Items.Remove("Holographic Sight")
            PriPerk21.Items.Remove("Hybrid Sight")
            PriPerk21.Items.Remove("Thermal")
        End If

        ' Heartbeat Sensor is not in the sight group and removes only itself.
        If PriPerk11.SelectedItem = "Heartbeat Sensor" Then
            ' Heartbeat Sensor shows the Heartbeat image. All other entries, including every
            ' sight, stay available in PriPerk21.
            Team1Class1.ImgAuf.Image = My.Resources.Heartbeat
            PriPerk21.Items.Remove("Heartbeat Sensor")
        End If

        ' Holographic Sight belongs to the sight group and removes all six sights from PriPerk21.
        If PriPerk11.SelectedItem = "Holographic Sight" Then
            ' The preview image is Holographic, while the settings token written above for this
            ' item is eotech.
            Team1Class1.ImgAuf.Image = My.Resources.Holographic
            PriPerk21.Items.Remove("Red Dot Sight")
            PriPerk21.Items.Remove("HAMR Scope")
            PriPerk21.Items.Remove("ACOG Scope")
            PriPerk21.Items.Remove("Holographic Sight")
            PriPerk21.Items.Remove("Hybrid Sight")
            PriPerk21.Items.Remove("Thermal")
        End If

        ' Grip is tested a second time. The first Grip block has already removed the entry, so
        ' this Remove finds nothing and the only effect is setting the same image again.
        ' pri21Removed is unaffected, because it comes from the snapshot and the final list.
        If PriPerk11.SelectedItem = "Grip" Then
            Team1Class1.ImgAuf.Image = My.Resources.griff
            PriPerk21.Items.Remove("Grip")
        End If

        ' The same "Shoutgun2" item text is used here, so it has to stay in step with the text in
        ' the list and with the comparisons above.
        If PriPerk11.SelectedItem = "Shoutgun2" Then
            ' PriPerk21 must hold the same "Shoutgun2" text for this removal to take effect. A
            ' different spelling there leaves that entry in place, with no error.
            Team1Class1.ImgAuf.Image = My.Resources.MW3_Shotgun_attachment
            PriPerk21.Items.Remove("Shoutgun2")
        End If

        ' Hybrid Sight removes all six sights, the same set as the other sights.
        If PriPerk11.SelectedItem = "Hybrid Sight" Then
            ' The preview image is Hybrid, and the full sight set is removed as for the other five
            ' sights.
            Team1Class1.ImgAuf.Image = My.Resources.Hybrid
            PriPerk21.Items.Remove("Red Dot Sight")
            PriPerk21.Items.Remove("HAMR Scope")
            PriPerk21.Items.Remove("ACOG Scope")
            PriPerk21.Items.Remove("Holographic Sight")
            PriPerk21.Items.Remove("Hybrid Sight")
            PriPerk21.Items.Remove("Thermal")
        End If

        ' Extended Mags removes only its own entry from PriPerk21.
        If PriPerk11.SelectedItem = "Extended Mags" Then
            ' The preview image is Mags, while the settings token written above for this item is
            ' xmags.
            Team1Class1.ImgAuf.Image = My.Resources.Mags
            PriPerk21.Items.Remove("Extended Mags")
        End If

        ' Thermal counts as a sight here and removes all six sights, including itself.
        If PriPerk11.SelectedItem = "Thermal" Then
            ' The preview image is Thermal. Removing "Thermal" here also takes this item's own
            ' entry out of PriPerk21.
            Team1Class1.ImgAuf.Image = My.Resources.Thermal
            PriPerk21.Items.Remove("Red Dot Sight")
            PriPerk21.Items.Remove("HAMR Scope")
            PriPerk21.Items.Remove("ACOG Scope")
            PriPerk21.Items.Remove("Holographic Sight")
            PriPerk21.Items.Remove("Hybrid Sight")
            PriPerk21.Items.Remove("Thermal")
        End If

        ' Rapid Fire removes only its own entry from PriPerk21.
        If PriPerk11.SelectedItem = "Rapid Fire" Then
            ' The preview image is Rapid, while the settings token written above for this item is
            ' rof.
            Team1Class1.ImgAuf.Image = My.Resources.Rapid
            PriPerk21.Items.Remove("Rapid Fire")
        End If

        ' The next call compares the list against pri21Left, so pri21Left must be taken after
        ' every removal above. Taken earlier, it would not match the list the next call sees, and
        ' the restore would be skipped.
        pri21Left = PriPerk21.Items.Cast(Of Object)().ToArray()
        ' Except uses default equality and returns distinct items. If the snapshot held an entry
        ' twice and one copy remains in the list, that entry is not listed as removed at all. When
        ' nothing was removed the result is empty, and the next call restores nothing.
        pri21Removed = pri21Before.Except(pri21Left).ToArray()
    End Sub
End Class
