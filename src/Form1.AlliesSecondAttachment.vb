Imports System.IO.Directory
Imports System.IO.Path
Imports System.Text.Encoding

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rewrites one attachment line of the settings text in srcFFA for the class named by lblCCA1,
    ''' then shows the chosen attachment's picture. The tests are separate Ifs rather than ElseIf,
    ''' so all of them are checked on each change. The label and the item can each equal only one
    ''' literal, so at most one line is rewritten per change.
    ''' </summary>
    Private Sub PriPerk21_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PriPerk21.SelectedIndexChanged
        ' The label text picks the class slot. CustomClass5 maps to allies.[4], CustomClass4 to
        ' [3], and so on down to CustomClass1 at [0]. Any other label text rewrites nothing, but
        ' the picture below is still updated.
        If lblCCA1.Text = "CustomClass5" Then
            ' Within a class block, each item test compares the selected item with one literal.
            ' When nothing is selected, SelectedItem is Nothing and matches none of the literals,
            ' so such a change alters neither srcFFA nor the picture.
            If PriPerk21.SelectedItem = "Red Dot Sight" Then
                ' The array holds a single key, so the loop below runs once. Any key added here
                ' would be searched for and replaced the same way.
                Dim sSearchStrings() = {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].attachment.[1]"}
                ' sString takes the single key. The key names slot allies.[4], setup [0] and
                ' attachment [1]. Across all five class blocks only the allies index changes,
                ' while setup [0] and attachment [1] stay fixed.
                For Each sString As String In sSearchStrings
                    ' Find returns the start index of the first match or -1. A key at the very
                    ' start of the text (index 0) therefore still counts as found. Only the first
                    ' occurrence is ever rewritten, and later copies of the same line stay as they
                    ' are.
                    If (srcFFA.Find(sString, RichTextBoxFinds.MatchCase) <> -1) Then
                        ' The selection covers only the key's own characters, 71 for this key, and
                        ' not the whole line. Whatever follows the key on that line stays in place
                        ' after the new text.
                        srcFFA.Select(srcFFA.Find(sString), sString.Length)
                        ' Assigning SelectedText replaces exactly the selected characters with the
                        ' full string. Example: a key found at index 200 fills 200 to 270. The
                        ' added " reflex // [" is 12 characters longer, so all text after it moves
                        ' 12 places further on.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].attachment.[1] reflex // ["
                    End If
                Next
            End If
            ' The combo item text must equal this literal exactly for the branch to run. The word
            ' written to the settings is the separate lower-case code inside the replacement.
            If PriPerk21.SelectedItem = "ACOG Scope" Then
                ' This is the same key as in the Red Dot Sight branch. Both branches write at the
                ' same spot, so whichever item was picked last decides which code sits directly
                ' after the key.
                Dim sSearchStrings() = {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].attachment.[1]"}
                For Each sString As String In sSearchStrings
                    ' MatchCase makes this test case-sensitive. A line spelled with other letter
                    ' case, such as GameOpt or Allies, does not count as a match, and nothing is
                    ' written for it.
                    If (srcFFA.Find(sString, RichTextBoxFinds.MatchCase) <> -1) Then
                        ' Find is called again here to get the start index for Select. The length
                        ' passed is the key's own length, not the length of the line it sits on.
                        srcFFA.Select(srcFFA.Find(sString), sString.Length)
                        ' The replacement begins with the same key that was searched for. The key
                        ' is therefore still in the text afterwards, and a later pick for this
                        ' class finds the same line again.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].attachment.[1] acog // ["
                    End If
                Next
            End If
            ' Silencer, Grip and Thermal are the only items whose code is simply their label in
            ' lower case. Every other item writes a code that differs from its label.
            If PriPerk21.SelectedItem = "Silencer" Then
                ' The key ends with the closing bracket after the 1. A line for attachment.[10] or
                ' attachment.[12] therefore cannot match, because a digit follows the 1 there
                ' instead of a bracket.
                Dim sSearchStrings() = {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].attachment.[1]"}
                For Each sString As String In sSearchStrings
                    ' Find looks for the key anywhere in the text, not only at the start of a
                    ' line. A match may therefore sit inside a longer line, and only those 71
                    ' characters are replaced.
                    If (srcFFA.Find(sString, RichTextBoxFinds.MatchCase) <> -1) Then
                        ' This selection replaces whatever range the user had selected in srcFFA,
                        ' so the user's own selection is not kept after a rewrite.
                        srcFFA.Select(srcFFA.Find(sString), sString.Length)
                        ' The written text is 85 characters long, 14 more than the key, so every
                        ' character after it in srcFFA moves 14 places further on.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].attachment.[1] silencer // ["
                    End If
                Next
            End If
            ' Grip writes grip. The picture tests at the end of the handler test Grip twice, and
            ' both load the same resource.
            If PriPerk21.SelectedItem = "Grip" Then
                Dim sSearchStrings() = {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].attachment.[1]"}
                For Each sString As String In sSearchStrings
                    ' When the key is absent, this branch does nothing and raises no error. The
                    ' only visible effect of the pick is then the picture update at the end of the
                    ' handler.
                    If (srcFFA.Find(sString, RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(sString), sString.Length)
                        ' Here 81 characters take the place of 71, so text after the key moves 10
                        ' places. Changing the text of srcFFA this way raises its TextChanged
                        ' event.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].attachment.[1] grip // ["
                    End If
                Next
            End If
            ' Heartbeat Sensor is written as heartbeat, so the second word of the label never
            ' reaches the settings text.
            If PriPerk21.SelectedItem = "Heartbeat Sensor" Then
                Dim sSearchStrings() = {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].attachment.[1]"}
                For Each sString As String In sSearchStrings
                    If (srcFFA.Find(sString, RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(sString), sString.Length)
                        ' The replacement is 86 characters: the 71-character key plus the
                        ' 15-character suffix " heartbeat // [".
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].attachment.[1] heartbeat // ["
                    End If
                Next
            End If
            ' The shown name and the written code need not match. In every class block, Grenade
            ' Launcher is stored as m320, Extended Mags as xmags, HAMR Scope as hamrhybrid,
            ' Holographic Sight as eotech and Rapid Fire as rof.
            If PriPerk21.SelectedItem = "Grenade Launcher" Then
                ' The key array is rebuilt inside every branch. Each one lives only in its own If
                ' block, so the same names can be declared again in the next branch without a
                ' clash.
                Dim sSearchStrings() = {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].attachment.[1]"}
                For Each sString As String In sSearchStrings
                    If (srcFFA.Find(sString, RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(sString), sString.Length)
                        ' The text written for m320 is 81 characters long, the same length as for
                        ' acog and grip, so all three shift the rest of the text by 10.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].attachment.[1] m320 // ["
                    End If
                Next

            End If
            ' The item literal Shoutgun2 is matched exactly as it stands. An item reading Shotgun
            ' equals none of the literals in this handler, so picking it would change neither the
            ' text nor the picture.
            If PriPerk21.SelectedItem = "Shoutgun2" Then
                Dim sSearchStrings() = {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].attachment.[1]"}
                For Each sString As String In sSearchStrings
                    If (srcFFA.Find(sString, RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(sString), sString.Length)
                        ' The code written for Shoutgun2 is shotgun. The replacement is 84
                        ' characters, 13 more than the key.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].attachment.[1] shotgun // ["
                    End If
                Next
            End If
            ' Hybrid Sight writes hybrid and HAMR Scope writes hamrhybrid. These are separate
            ' codes, even though the second one ends with the first.
            If PriPerk21.SelectedItem = "Hybrid Sight" Then
                Dim sSearchStrings() = {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].attachment.[1]"}
                For Each sString As String In sSearchStrings
                    If (srcFFA.Find(sString, RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(sString), sString.Length)
                        ' Here 83 characters replace the 71-character key. That is the same length
                        ' as for reflex and eotech, so these three each move the following text by
                        ' 12.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].attachment.[1] hybrid // ["
                    End If
                Next

            End If
            ' The label test and this item test must both hold. The same item picked while the
            ' label reads CustomClass4 goes to the [3] block instead and leaves this slot
            ' untouched.
            If PriPerk21.SelectedItem = "Extended Mags" Then
                Dim sSearchStrings() = {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].attachment.[1]"}
                For Each sString As String In sSearchStrings
                    If (srcFFA.Find(sString, RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(sString), sString.Length)
                        ' The suffix " xmags // [" is 11 characters, so 82 characters are written
                        ' here.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].attachment.[1] xmags // ["
                    End If
                Next
            End If
            ' Thermal keeps its label word, in lower case, as the code.
            If PriPerk21.SelectedItem = "Thermal" Then
                Dim sSearchStrings() = {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].attachment.[1]"}
                For Each sString As String In sSearchStrings
                    If (srcFFA.Find(sString, RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(sString), sString.Length)
                        ' The replacement is 84 characters, the same as the shotgun line, so the
                        ' text after the key shifts by 13.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].attachment.[1] thermal // ["
                    End If
                Next
            End If
            ' hamrhybrid is the longest code written by any item in this handler.
            If PriPerk21.SelectedItem = "HAMR Scope" Then
                Dim sSearchStrings() = {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].attachment.[1]"}
                For Each sString As String In sSearchStrings
                    If (srcFFA.Find(sString, RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(sString), sString.Length)
                        ' The replacement is 87 characters: the key plus the 16-character suffix "
                        ' hamrhybrid // [". This is the largest shift among the thirteen items.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].attachment.[1] hamrhybrid // ["
                    End If
                Next
            End If
            ' Each class block tests the same thirteen item literals in the same order, and the
            ' picture part at the end covers those same thirteen items.
            If PriPerk21.SelectedItem = "Holographic Sight" Then
                Dim sSearchStrings() = {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].attachment.[1]"}
                For Each sString As String In sSearchStrings
                    If (srcFFA.Find(sString, RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(sString), sString.Length)
                        ' eotech also gives an 83-character replacement, so the shift is 12.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].attachment.[1] eotech // ["
                    End If
                Next
            End If
            ' Rapid Fire writes rof, the shortest code in the handler.
            If PriPerk21.SelectedItem = "Rapid Fire" Then
                Dim sSearchStrings() = {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].attachment.[1]"}
                For Each sString As String In sSearchStrings
                    If (srcFFA.Find(sString, RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(sString), sString.Length)
                        ' The replacement is 80 characters, only 9 past the key, which is the
                        ' smallest shift among the items.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].attachment.[1] rof // ["
                    End If
                Next
            End If
        End If
        ' Same items and codes as the CustomClass5 block, with slot index [3]. A change to an
        ' attachment code has to be repeated in all five class blocks to stay consistent.
        If lblCCA1.Text = "CustomClass4" Then

            ' Keys in this block carry allies.[3]. Since [3] and [4] are both a single digit, the
            ' key is still 71 characters long, and the lengths worked out in the CustomClass5
            ' block hold here unchanged.
            If PriPerk21.SelectedItem = "Red Dot Sight" Then
                ' A key for slot [3] cannot match a slot [4] line, because the two differ at the
                ' index digit.
                Dim sSearchStrings() = {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].attachment.[1]"}
                For Each sString As String In sSearchStrings
                    ' While the label names CustomClass4, only the slot [3] line can change. A
                    ' slot [4] line written by earlier picks stays exactly as it was.
                    If (srcFFA.Find(sString, RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(sString), sString.Length)
                        ' reflex gives an 83-character replacement here as well, 12 past the key.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].attachment.[1] reflex // ["
                    End If
                Next
            End If
            ' ACOG Scope writes acog. The same item in every block writes the same code, so only
            ' the index inside the brackets tells the blocks' lines apart.
            If PriPerk21.SelectedItem = "ACOG Scope" Then
                Dim sSearchStrings() = {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].attachment.[1]"}
                For Each sString As String In sSearchStrings
                    If (srcFFA.Find(sString, RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(sString), sString.Length)
                        ' The replacement is 81 characters, a shift of 10.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].attachment.[1] acog // ["
                    End If
                Next
            End If
            ' This branch rewrites only when the slot [3] key is present in srcFFA. Otherwise the
            ' handler goes straight on to the remaining tests.
            If PriPerk21.SelectedItem = "Silencer" Then
                Dim sSearchStrings() = {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].attachment.[1]"}
                For Each sString As String In sSearchStrings
                    If (srcFFA.Find(sString, RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(sString), sString.Length)
                        ' The replacement is 85 characters, a shift of 14, as in the [4] block.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].attachment.[1] silencer // ["
                    End If
                Next
            End If
            ' sSearchStrings and sString are scoped to this If and its loop. No value carries over
            ' from one branch to the next, and each branch searches from scratch.
            If PriPerk21.SelectedItem = "Grip" Then
                Dim sSearchStrings() = {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].attachment.[1]"}
                For Each sString As String In sSearchStrings
                    If (srcFFA.Find(sString, RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(sString), sString.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].attachment.[1] grip // ["
                    End If
                Next
            End If
            ' Every branch here differs from its [4] counterpart only in the index, which appears
            ' in both the key and the replacement. The two literals must be changed together.
            If PriPerk21.SelectedItem = "Heartbeat Sensor" Then
                Dim sSearchStrings() = {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].attachment.[1]"}
                For Each sString As String In sSearchStrings
                    If (srcFFA.Find(sString, RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(sString), sString.Length)
                        ' heartbeat again adds 15 characters after the key.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].attachment.[1] heartbeat // ["
                    End If
                Next
            End If
            ' Grenade Launcher writes m320 for slot [3].
            If PriPerk21.SelectedItem = "Grenade Launcher" Then
                Dim sSearchStrings() = {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].attachment.[1]"}
                For Each sString As String In sSearchStrings
                    If (srcFFA.Find(sString, RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(sString), sString.Length)
                        ' The replacement is 81 characters, 10 more than the key.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].attachment.[1] m320 // ["
                    End If
                Next

            End If
            ' Shoutgun2 again maps to the code shotgun.
            If PriPerk21.SelectedItem = "Shoutgun2" Then
                Dim sSearchStrings() = {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].attachment.[1]"}
                For Each sString As String In sSearchStrings
                    If (srcFFA.Find(sString, RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(sString), sString.Length)
                        ' The replacement is 84 characters, a shift of 13.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].attachment.[1] shotgun // ["
                    End If
                Next
            End If
            ' Hybrid Sight for slot [3] writes hybrid, while HAMR Scope two branches later writes
            ' hamrhybrid.
            If PriPerk21.SelectedItem = "Hybrid Sight" Then
                Dim sSearchStrings() = {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].attachment.[1]"}
                For Each sString As String In sSearchStrings
                    If (srcFFA.Find(sString, RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(sString), sString.Length)
                        ' If the replacement named a different index than the key, the key would
                        ' vanish from the text. The next pick for this class would then find
                        ' nothing to rewrite.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].attachment.[1] hybrid // ["
                    End If
                Next

            End If
            ' Extended Mags for slot [3].
            If PriPerk21.SelectedItem = "Extended Mags" Then
                Dim sSearchStrings() = {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].attachment.[1]"}
                For Each sString As String In sSearchStrings
                    If (srcFFA.Find(sString, RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(sString), sString.Length)
                        ' The replacement is 82 characters, a shift of 11.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].attachment.[1] xmags // ["
                    End If
                Next
            End If
            ' Thermal for slot [3].
            If PriPerk21.SelectedItem = "Thermal" Then
                Dim sSearchStrings() = {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].attachment.[1]"}
                For Each sString As String In sSearchStrings
                    If (srcFFA.Find(sString, RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(sString), sString.Length)
                        ' The replacement is 84 characters, a shift of 13.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].attachment.[1] thermal // ["
                    End If
                Next
            End If
            ' HAMR Scope for slot [3].
            If PriPerk21.SelectedItem = "HAMR Scope" Then
                Dim sSearchStrings() = {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].attachment.[1]"}
                For Each sString As String In sSearchStrings
                    If (srcFFA.Find(sString, RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(sString), sString.Length)
                        ' The replacement is 87 characters, a shift of 16.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].attachment.[1] hamrhybrid // ["
                    End If
                Next
            End If
            ' Holographic Sight for slot [3].
            If PriPerk21.SelectedItem = "Holographic Sight" Then
                Dim sSearchStrings() = {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].attachment.[1]"}
                For Each sString As String In sSearchStrings
                    If (srcFFA.Find(sString, RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(sString), sString.Length)
                        ' The replacement is 83 characters, a shift of 12.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].attachment.[1] eotech // ["
                    End If
                Next
            End If
            ' Rapid Fire for slot [3].
            If PriPerk21.SelectedItem = "Rapid Fire" Then
                Dim sSearchStrings() = {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].attachment.[1]"}
                For Each sString As String In sSearchStrings
                    If (srcFFA.Find(sString, RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(sString), sString.Length)
                        ' The replacement is 80 characters, a shift of 9.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].attachment.[1] rof // ["
                    End If
                Next
            End If
        End If
        ' Same items and codes as above, with slot index [2].
        If lblCCA1.Text = "CustomClass3" Then
            ' The label text must equal CustomClass3 exactly. Any other text, including an empty
            ' label, skips this whole block.
            If PriPerk21.SelectedItem = "Red Dot Sight" Then
                ' Key for slot [2]. It is 71 characters like the others, because the index is one
                ' digit.
                Dim sSearchStrings() = {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].attachment.[1]"}
                For Each sString As String In sSearchStrings
                    ' If the text holds several lines that start with this key, only the first one
                    ' found is rewritten.
                    If (srcFFA.Find(sString, RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(sString), sString.Length)
                        ' The replacement is 83 characters. A key found at index 1000 fills 1000
                        ' to 1082 afterwards.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].attachment.[1] reflex // ["
                    End If
                Next

            End If
            ' ACOG Scope for slot [2].
            If PriPerk21.SelectedItem = "ACOG Scope" Then
                Dim sSearchStrings() = {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].attachment.[1]"}
                For Each sString As String In sSearchStrings
                    If (srcFFA.Find(sString, RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(sString), sString.Length)
                        ' The replacement is 81 characters, so text after the key moves 10 places.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].attachment.[1] acog // ["
                    End If
                Next

            End If
            ' Silencer for slot [2].
            If PriPerk21.SelectedItem = "Silencer" Then
                Dim sSearchStrings() = {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].attachment.[1]"}
                For Each sString As String In sSearchStrings
                    If (srcFFA.Find(sString, RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(sString), sString.Length)
                        ' The replacement is 85 characters, so text after the key moves 14 places.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].attachment.[1] silencer // ["
                    End If
                Next

            End If
            ' Grip for slot [2].
            If PriPerk21.SelectedItem = "Grip" Then
                Dim sSearchStrings() = {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].attachment.[1]"}
                For Each sString As String In sSearchStrings
                    If (srcFFA.Find(sString, RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(sString), sString.Length)
                        ' The replacement is 81 characters, a shift of 10.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].attachment.[1] grip // ["
                    End If
                Next

            End If
            ' Heartbeat Sensor for slot [2].
            If PriPerk21.SelectedItem = "Heartbeat Sensor" Then
                Dim sSearchStrings() = {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].attachment.[1]"}
                For Each sString As String In sSearchStrings
                    If (srcFFA.Find(sString, RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(sString), sString.Length)
                        ' The replacement is 86 characters, a shift of 15.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].attachment.[1] heartbeat // ["
                    End If
                Next

            End If
            ' Grenade Launcher for slot [2] writes m320.
            If PriPerk21.SelectedItem = "Grenade Launcher" Then
                Dim sSearchStrings() = {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].attachment.[1]"}
                For Each sString As String In sSearchStrings
                    If (srcFFA.Find(sString, RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(sString), sString.Length)
                        ' The replacement is 81 characters, a shift of 10.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].attachment.[1] m320 // ["
                    End If
                Next

            End If
            ' Shoutgun2 for slot [2] writes shotgun.
            If PriPerk21.SelectedItem = "Shoutgun2" Then
                Dim sSearchStrings() = {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].attachment.[1]"}
                For Each sString As String In sSearchStrings
                    If (srcFFA.Find(sString, RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(sString), sString.Length)
                        ' The replacement is 84 characters, a shift of 13.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].attachment.[1] shotgun // ["
                    End If
                Next
            End If
            ' Hybrid Sight for slot [2].
            If PriPerk21.SelectedItem = "Hybrid Sight" Then
                Dim sSearchStrings() = {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].attachment.[1]"}
                For Each sString As String In sSearchStrings
                    If (srcFFA.Find(sString, RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(sString), sString.Length)
                        ' The replacement is 83 characters, a shift of 12.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].attachment.[1] hybrid // ["
                    End If
                Next

            End If
            ' Extended Mags for slot [2] writes xmags.
            If PriPerk21.SelectedItem = "Extended Mags" Then
                Dim sSearchStrings() = {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].attachment.[1]"}
                For Each sString As String In sSearchStrings
                    If (srcFFA.Find(sString, RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(sString), sString.Length)
                        ' The replacement is 82 characters, a shift of 11.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].attachment.[1] xmags // ["
                    End If
                Next
            End If
            ' Thermal for slot [2].
            If PriPerk21.SelectedItem = "Thermal" Then
                Dim sSearchStrings() = {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].attachment.[1]"}
                For Each sString As String In sSearchStrings
                    If (srcFFA.Find(sString, RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(sString), sString.Length)
                        ' The replacement is 84 characters, a shift of 13.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].attachment.[1] thermal // ["
                    End If
                Next
            End If
            ' HAMR Scope for slot [2] writes hamrhybrid.
            If PriPerk21.SelectedItem = "HAMR Scope" Then
                Dim sSearchStrings() = {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].attachment.[1]"}
                For Each sString As String In sSearchStrings
                    If (srcFFA.Find(sString, RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(sString), sString.Length)
                        ' The replacement is 87 characters, a shift of 16.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].attachment.[1] hamrhybrid // ["
                    End If
                Next
            End If
            ' Holographic Sight for slot [2] writes eotech.
            If PriPerk21.SelectedItem = "Holographic Sight" Then
                Dim sSearchStrings() = {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].attachment.[1]"}
                For Each sString As String In sSearchStrings
                    If (srcFFA.Find(sString, RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(sString), sString.Length)
                        ' The replacement is 83 characters, a shift of 12.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].attachment.[1] eotech // ["
                    End If
                Next
            End If
            ' Rapid Fire for slot [2] writes rof.
            If PriPerk21.SelectedItem = "Rapid Fire" Then
                Dim sSearchStrings() = {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].attachment.[1]"}
                For Each sString As String In sSearchStrings
                    If (srcFFA.Find(sString, RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(sString), sString.Length)
                        ' The replacement is 80 characters, a shift of 9.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].attachment.[1] rof // ["
                    End If
                Next
            End If
        End If
        ' Same items and codes as above, with slot index [1].
        If lblCCA1.Text = "CustomClass2" Then
            ' The block for CustomClass2 works on slot [1]. A rewrite here leaves the lines of the
            ' other four slots untouched.
            If PriPerk21.SelectedItem = "Red Dot Sight" Then
                ' A key for slot [1] cannot match a line for slot [10] or above, because the
                ' closing bracket must follow the 1 directly.
                Dim sSearchStrings() = {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].attachment.[1]"}
                For Each sString As String In sSearchStrings
                    ' A match anywhere in the text counts, even inside a longer line, as long as
                    ' the letter case is exactly as written.
                    If (srcFFA.Find(sString, RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(sString), sString.Length)
                        ' The replacement is 83 characters, a shift of 12.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].attachment.[1] reflex // ["
                    End If
                Next

            End If
            ' ACOG Scope for slot [1].
            If PriPerk21.SelectedItem = "ACOG Scope" Then
                Dim sSearchStrings() = {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].attachment.[1]"}
                For Each sString As String In sSearchStrings
                    If (srcFFA.Find(sString, RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(sString), sString.Length)
                        ' The replacement is 81 characters, a shift of 10.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].attachment.[1] acog // ["
                    End If
                Next

            End If
            ' Silencer for slot [1].
            If PriPerk21.SelectedItem = "Silencer" Then
                Dim sSearchStrings() = {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].attachment.[1]"}
                For Each sString As String In sSearchStrings
                    If (srcFFA.Find(sString, RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(sString), sString.Length)
                        ' The replacement is 85 characters, a shift of 14.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].attachment.[1] silencer // ["
                    End If
                Next

            End If
            ' Grip for slot [1].
            If PriPerk21.SelectedItem = "Grip" Then
                Dim sSearchStrings() = {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].attachment.[1]"}
                For Each sString As String In sSearchStrings
                    If (srcFFA.Find(sString, RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(sString), sString.Length)
                        ' The replacement is 81 characters, a shift of 10.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].attachment.[1] grip // ["
                    End If
                Next

            End If
            ' Heartbeat Sensor for slot [1].
            If PriPerk21.SelectedItem = "Heartbeat Sensor" Then
                Dim sSearchStrings() = {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].attachment.[1]"}
                For Each sString As String In sSearchStrings
                    If (srcFFA.Find(sString, RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(sString), sString.Length)
                        ' The replacement is 86 characters, a shift of 15.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].attachment.[1] heartbeat // ["
                    End If
                Next

            End If
            ' Grenade Launcher for slot [1] writes m320.
            If PriPerk21.SelectedItem = "Grenade Launcher" Then
                Dim sSearchStrings() = {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].attachment.[1]"}
                For Each sString As String In sSearchStrings
                    If (srcFFA.Find(sString, RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(sString), sString.Length)
                        ' The replacement is 81 characters, a shift of 10.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].attachment.[1] m320 // ["
                    End If
                Next

            End If
            ' Shoutgun2 for slot [1] writes shotgun.
            If PriPerk21.SelectedItem = "Shoutgun2" Then
                Dim sSearchStrings() = {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].attachment.[1]"}
                For Each sString As String In sSearchStrings
                    If (srcFFA.Find(sString, RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(sString), sString.Length)
                        ' The replacement is 84 characters, a shift of 13.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].attachment.[1] shotgun // ["
                    End If
                Next
            End If
            ' Hybrid Sight for slot [1].
            If PriPerk21.SelectedItem = "Hybrid Sight" Then
                Dim sSearchStrings() = {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].attachment.[1]"}
                For Each sString As String In sSearchStrings
                    If (srcFFA.Find(sString, RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(sString), sString.Length)
                        ' The replacement is 83 characters, a shift of 12.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].attachment.[1] hybrid // ["
                    End If
                Next

            End If
            ' Extended Mags for slot [1] writes xmags.
            If PriPerk21.SelectedItem = "Extended Mags" Then
                Dim sSearchStrings() = {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].attachment.[1]"}
                For Each sString As String In sSearchStrings
                    If (srcFFA.Find(sString, RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(sString), sString.Length)
                        ' The replacement is 82 characters, a shift of 11.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].attachment.[1] xmags // ["
                    End If
                Next

            End If
            ' Thermal for slot [1].
            If PriPerk21.SelectedItem = "Thermal" Then
                Dim sSearchStrings() = {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].attachment.[1]"}
                For Each sString As String In sSearchStrings
                    If (srcFFA.Find(sString, RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(sString), sString.Length)
                        ' The replacement is 84 characters, a shift of 13.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].attachment.[1] thermal // ["
                    End If
                Next

            End If
            ' HAMR Scope for slot [1] writes hamrhybrid.
            If PriPerk21.SelectedItem = "HAMR Scope" Then
                Dim sSearchStrings() = {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].attachment.[1]"}
                For Each sString As String In sSearchStrings
                    If (srcFFA.Find(sString, RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(sString), sString.Length)
                        ' The replacement is 87 characters, a shift of 16.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].attachment.[1] hamrhybrid // ["
                    End If
                Next

            End If
            ' Holographic Sight for slot [1] writes eotech.
            If PriPerk21.SelectedItem = "Holographic Sight" Then
                Dim sSearchStrings() = {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].attachment.[1]"}
                For Each sString As String In sSearchStrings
                    If (srcFFA.Find(sString, RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(sString), sString.Length)
                        ' The replacement is 83 characters, a shift of 12.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].attachment.[1] eotech // ["
                    End If
                Next

            End If
            ' Rapid Fire for slot [1] writes rof.
            If PriPerk21.SelectedItem = "Rapid Fire" Then
                Dim sSearchStrings() = {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].attachment.[1]"}
                For Each sString As String In sSearchStrings
                    If (srcFFA.Find(sString, RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(sString), sString.Length)
                        ' The replacement is 80 characters, a shift of 9.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].attachment.[1] rof // ["
                    End If
                Next

            End If
        End If
        ' Same items and codes as above, with slot index [0], the first custom class.
        If lblCCA1.Text = "CustomClass1" Then
            ' The CustomClass1 block is the last of the five label tests. After it the handler
            ' always goes on to the picture part, whichever block ran.
            If PriPerk21.SelectedItem = "Red Dot Sight" Then
                ' Key for slot [0]. Here the first allies index and the fixed setup index are both
                ' [0].
                Dim sSearchStrings() = {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[1]"}
                For Each sString As String In sSearchStrings
                    ' As in every block, a key in the wrong letter case or a key that is missing
                    ' leaves srcFFA unchanged.
                    If (srcFFA.Find(sString, RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(sString), sString.Length)
                        ' The replacement is 83 characters, a shift of 12.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[1] reflex // ["
                    End If
                Next
            End If
            ' ACOG Scope for slot [0].
            If PriPerk21.SelectedItem = "ACOG Scope" Then
                Dim sSearchStrings() = {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[1]"}
                For Each sString As String In sSearchStrings
                    If (srcFFA.Find(sString, RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(sString), sString.Length)
                        ' The replacement is 81 characters, a shift of 10.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[1] acog // ["
                    End If
                Next
            End If
            ' Silencer for slot [0].
            If PriPerk21.SelectedItem = "Silencer" Then
                Dim sSearchStrings() = {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[1]"}
                For Each sString As String In sSearchStrings
                    If (srcFFA.Find(sString, RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(sString), sString.Length)
                        ' The replacement is 85 characters, a shift of 14.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[1] silencer // ["
                    End If
                Next

            End If
            ' Grip for slot [0].
            If PriPerk21.SelectedItem = "Grip" Then
                Dim sSearchStrings() = {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[1]"}
                For Each sString As String In sSearchStrings
                    If (srcFFA.Find(sString, RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(sString), sString.Length)
                        ' The replacement is 81 characters, a shift of 10.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[1] grip // ["
                    End If
                Next

            End If
            ' Heartbeat Sensor for slot [0].
            If PriPerk21.SelectedItem = "Heartbeat Sensor" Then
                Dim sSearchStrings() = {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[1]"}
                For Each sString As String In sSearchStrings
                    If (srcFFA.Find(sString, RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(sString), sString.Length)
                        ' The replacement is 86 characters, a shift of 15.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[1] heartbeat // ["
                    End If
                Next

            End If
            ' Grenade Launcher for slot [0] writes m320.
            If PriPerk21.SelectedItem = "Grenade Launcher" Then
                Dim sSearchStrings() = {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[1]"}
                For Each sString As String In sSearchStrings
                    If (srcFFA.Find(sString, RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(sString), sString.Length)
                        ' The replacement is 81 characters, a shift of 10.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[1] m320 // ["
                    End If
                Next

            End If
            ' Shoutgun2 for slot [0] writes shotgun.
            If PriPerk21.SelectedItem = "Shoutgun2" Then
                Dim sSearchStrings() = {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[1]"}
                For Each sString As String In sSearchStrings
                    If (srcFFA.Find(sString, RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(sString), sString.Length)
                        ' The replacement is 84 characters, a shift of 13.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[1] shotgun // ["
                    End If
                Next
            End If
            ' Hybrid Sight for slot [0].
            If PriPerk21.SelectedItem = "Hybrid Sight" Then
                Dim sSearchStrings() = {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[1]"}
                For Each sString As String In sSearchStrings
                    If (srcFFA.Find(sString, RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(sString), sString.Length)
                        ' The replacement is 83 characters, a shift of 12.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[1] hybrid // ["
                    End If
                Next

            End If
            ' Extended Mags for slot [0] writes xmags.
            If PriPerk21.SelectedItem = "Extended Mags" Then
                Dim sSearchStrings() = {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[1]"}
                For Each sString As String In sSearchStrings
                    If (srcFFA.Find(sString, RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(sString), sString.Length)
                        ' The replacement is 82 characters, a shift of 11.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[1] xmags // ["
                    End If
                Next

            End If
            ' Thermal for slot [0].
            If PriPerk21.SelectedItem = "Thermal" Then
                Dim sSearchStrings() = {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[1]"}
                For Each sString As String In sSearchStrings
                    If (srcFFA.Find(sString, RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(sString), sString.Length)
                        ' The replacement is 84 characters, a shift of 13.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[1] thermal // ["
                    End If
                Next

            End If
            ' HAMR Scope for slot [0] writes hamrhybrid.
            If PriPerk21.SelectedItem = "HAMR Scope" Then
                Dim sSearchStrings() = {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[1]"}
                For Each sString As String In sSearchStrings
                    If (srcFFA.Find(sString, RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(sString), sString.Length)
                        ' The replacement is 87 characters, a shift of 16.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[1] hamrhybrid // ["
                    End If
                Next
            End If
            ' Holographic Sight for slot [0] writes eotech.
            If PriPerk21.SelectedItem = "Holographic Sight" Then
                Dim sSearchStrings() = {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[1]"}
                For Each sString As String In sSearchStrings
                    If (srcFFA.Find(sString, RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(sString), sString.Length)
                        ' The replacement is 83 characters, a shift of 12.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[1] eotech // ["
                    End If
                Next
            End If
            ' Rapid Fire for slot [0] writes rof.
            If PriPerk21.SelectedItem = "Rapid Fire" Then
                Dim sSearchStrings() = {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[1]"}
                For Each sString As String In sSearchStrings
                    If (srcFFA.Find(sString, RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(sString), sString.Length)
                        ' The replacement is 80 characters, a shift of 9.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].attachment.[1] rof // ["
                    End If
                Next
            End If
        End If
        ' The picture part runs on every change, whatever class the label names and whether or not
        ' a key was found. Every class shows its picture in the same box, Team1Class1.ImgAuf2, so
        ' it always reflects the latest pick only.
        If PriPerk21.SelectedItem = "HAMR Scope" Then
            ' HAMR Scope shows the resource hamr. My.Resources exposes each image as a typed
            ' property, so renaming or removing a resource stops the matching line from compiling.
            Team1Class1.ImgAuf2.Image = My.Resources.hamr
        End If
        If PriPerk21.SelectedItem = "Red Dot Sight" Then
            ' The order of these picture tests does not change the result. One selected item
            ' equals at most one literal, and the two Grip tests set the same image.
            Team1Class1.ImgAuf2.Image = My.Resources.reddot
        End If
        If PriPerk21.SelectedItem = "Grip" Then
            ' Grip loads griff, the same resource that the later Grip test loads.
            Team1Class1.ImgAuf2.Image = My.Resources.griff
        End If
        If PriPerk21.SelectedItem = "Silencer" Then
            ' Resource names differ from the item labels in wording and case, such as Silencer
            ' here and granad below. Each one must match its resource name exactly.
            Team1Class1.ImgAuf2.Image = My.Resources.Silencer
        End If
        If PriPerk21.SelectedItem = "Grip" Then
            ' This second Grip test assigns griff again, so when Grip is picked the box ends up
            ' showing that same image.
            Team1Class1.ImgAuf2.Image = My.Resources.griff
        End If
        If PriPerk21.SelectedItem = "Grenade Launcher" Then
            ' Grenade Launcher shows granad, while the settings text gets m320. The picture and
            ' the code are chosen by separate tests on the same item.
            Team1Class1.ImgAuf2.Image = My.Resources.granad
        End If
        If PriPerk21.SelectedItem = "ACOG Scope" Then
            ' ACOG Scope shows acog, the one item whose resource name matches its written code.
            Team1Class1.ImgAuf2.Image = My.Resources.acog
        End If

        If PriPerk21.SelectedItem = "Heartbeat Sensor" Then
            ' Heartbeat Sensor shows Heartbeat.
            Team1Class1.ImgAuf2.Image = My.Resources.Heartbeat
        End If
        If PriPerk21.SelectedItem = "Holographic Sight" Then
            ' Holographic Sight shows Holographic, although its written code is eotech.
            Team1Class1.ImgAuf2.Image = My.Resources.Holographic
        End If
        If PriPerk21.SelectedItem = "Shoutgun2" Then
            ' Shoutgun2 shows MW3_Shotgun_attachment.
            Team1Class1.ImgAuf2.Image = My.Resources.MW3_Shotgun_attachment
        End If
        If PriPerk21.SelectedItem = "Hybrid Sight" Then
            ' Hybrid Sight shows Hybrid, while HAMR Scope shows hamr.
            Team1Class1.ImgAuf2.Image = My.Resources.Hybrid
        End If
        If PriPerk21.SelectedItem = "Extended Mags" Then
            ' Extended Mags shows Mags, while the code written for it is xmags.
            Team1Class1.ImgAuf2.Image = My.Resources.Mags
        End If
        If PriPerk21.SelectedItem = "Thermal" Then
            ' Thermal shows Thermal.
            Team1Class1.ImgAuf2.Image = My.Resources.Thermal
        End If
        ' An item that matches none of these tests leaves the previous picture showing, because
        ' nothing here clears the box.
        If PriPerk21.SelectedItem = "Rapid Fire" Then
            ' Rapid Fire shows Rapid. This is the last test, and nothing else is changed before
            ' the handler returns.
            Team1Class1.ImgAuf2.Image = My.Resources.Rapid
        End If
    End Sub
End Class
