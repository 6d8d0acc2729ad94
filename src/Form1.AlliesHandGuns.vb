Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when the first handgun box changes. It works in two independent stages. The first
    ''' rewrites the weapon line of the loadout named in lblCCA1. The second updates the picture and
    ''' the attachment list, and it does not look at lblCCA1 at all.
    ''' </summary>
    Private Sub HandGun1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles HandGun1.SelectedIndexChanged
        ' The label text picks the loadout. Label CustomClassN writes allies.[N-1], so
        ' CustomClass5 maps to index [4]. The text must match exactly; any other label skips the
        ' text rewrite entirely. Every block writes weaponSetups.[1], the slot this box controls.
        If lblCCA1.Text = "CustomClass5" Then
            ' HandGun 1
            If HandGun1.SelectedItem = "USP .45 Taktik" Then
                ' Both variables are declared inside this If block, so their scope ends at its End
                ' If. That is why every later block can declare the same names again without a
                ' duplicate-declaration error; moving these Dims to the top of the Sub would need
                ' all the repeated ones removed.
                Dim OldSetting1(), OldSetting As String
                Dim intLoopCounter As Integer
                ' The one-entry array holds the key text to search for, so the loop runs exactly
                ' once. Only the key is searched, never a key-plus-value pair, so the edit works
                ' whatever weapon currently follows it.
                OldSetting1 = New String() {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[1].weapon"}
                ' The replacement text below is a fixed literal and is not built from
                ' OldSetting1(intLoopCounter). Any key placed in this array must therefore be the
                ' exact start of that literal, or later picks would search for a key that the
                ' inserted text no longer contains.
                For intLoopCounter = 0 To OldSetting1.Length - 1
                    ' Find returns -1 when the key is absent. In that case the text is left as it
                    ' is, and no new line is added. Only the first occurrence in the box is ever
                    ' edited; any later copy of the same key stays untouched.
                    If srcFFA.Find(OldSetting1(intLoopCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                        ' The selection spans only the key's own length, not the whole line.
                        ' Whatever followed the key on that line stays in place, directly after
                        ' the inserted text.
                        srcFFA.Select(srcFFA.Find(OldSetting1(intLoopCounter)), OldSetting1(intLoopCounter).Length)
                        ' Example: with CustomClass3 and P99, "...allies.[2]...weapon X" becomes
                        ' "...weapon iw5_p99 // [ X". The replacement starts with the same key, so
                        ' the next pick finds it again. Picking USP .45 Taktik afterwards gives
                        ' "...weapon iw5_usp45 // [ iw5_p99 // [ X". Each pick prefixes a new code
                        ' and never removes earlier ones.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[1].weapon iw5_usp45 // ["
                    End If
                Next intLoopCounter
            End If
            ' Each weapon block repeats the same steps; only the inserted weapon code differs. The
            ' display names compared here must match HandGun1's items exactly, or nothing is
            ' written for that choice.
            If HandGun1.SelectedItem = "P99" Then
                ' In this declaration only OldSetting1 carries the array suffix, so OldSetting1 is
                ' the String array and OldSetting is a single String, the same types as in the USP
                ' .45 Taktik block despite the swapped order.
                Dim OldSetting, OldSetting1() As String
                Dim intLoopCounter As Integer
                ' The key ends at the word weapon with no trailing space or value. A line whose
                ' key is followed by a space and any code still matches, as long as the key
                ' characters themselves are intact.
                OldSetting1 = New String() {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[1].weapon"}
                For intLoopCounter = 0 To OldSetting1.Length - 1
                    ' MatchCase makes this test exact in letter case. A line written as gameopt
                    ' defaultclasses.allies.[4]... counts as absent, and the text is left as it
                    ' is.
                    If srcFFA.Find(OldSetting1(intLoopCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                        ' The start index comes from a second Find on the same key. When the text
                        ' holds just the one exact-case copy, it returns the same position that
                        ' the check above found.
                        srcFFA.Select(srcFFA.Find(OldSetting1(intLoopCounter)), OldSetting1(intLoopCounter).Length)
                        ' The inserted text is longer than the selected key. Text after the key
                        ' shifts right, and the caret ends up just after the inserted iw5_p99 // [
                        ' rather than where the user left it.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[1].weapon iw5_p99 // ["
                    End If
                Next intLoopCounter
            End If
            ' Each weapon test is its own If, not ElseIf. SelectedItem holds one value, so at most
            ' one of the six tests in a label section is true, yet every test is still evaluated.
            If HandGun1.SelectedItem = "MP412" Then
                Dim OldSetting, OldSetting1() As String
                Dim intLoopCounter As Integer
                ' All six blocks in this section search the same key, so the order of the blocks
                ' does not change which line is edited. Only the inserted weapon code differs
                ' between them.
                OldSetting1 = New String() {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[1].weapon"}
                For intLoopCounter = 0 To OldSetting1.Length - 1
                    If srcFFA.Find(OldSetting1(intLoopCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                        ' A successful Find also selects the text it finds, so the key is already
                        ' selected before this call. Select then sets the same range again, from
                        ' the start index through the key's length.
                        srcFFA.Select(srcFFA.Find(OldSetting1(intLoopCounter)), OldSetting1(intLoopCounter).Length)
                        ' MP412 is written as iw5_mp412, while the picture stage below loads the
                        ' resource mp412rex for the same choice. The code and the resource name
                        ' live in separate literals and must be changed separately.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[1].weapon iw5_mp412 // ["
                    End If
                Next intLoopCounter
            End If
            ' The display name starts with a dot. An item stored with different text, such as 44
            ' Magnum without the dot, matches none of the tests, so neither stage reacts to it.
            If HandGun1.SelectedItem = ".44 Magnum" Then
                Dim OldSetting, OldSetting1() As String
                Dim intLoopCounter As Integer
                OldSetting1 = New String() {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[1].weapon"}
                For intLoopCounter = 0 To OldSetting1.Length - 1
                    If srcFFA.Find(OldSetting1(intLoopCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(OldSetting1(intLoopCounter)), OldSetting1(intLoopCounter).Length)
                        ' For CustomClass5, a line holding ...allies.[4]...weapon iw5_mp412
                        ' becomes ...allies.[4]...weapon iw5_44magnum // [ iw5_mp412 after this
                        ' assignment.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[1].weapon iw5_44magnum // ["
                    End If
                Next intLoopCounter
            End If
            ' Five-Seven is matched with its hyphen. The code written for it, iw5_fnfiveseven,
            ' contains letters that do not appear in the display name, so the code can't be
            ' derived from the name.
            If HandGun1.SelectedItem = "Five-Seven" Then
                Dim OldSetting, OldSetting1() As String
                Dim intLoopCounter As Integer
                OldSetting1 = New String() {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[1].weapon"}
                For intLoopCounter = 0 To OldSetting1.Length - 1
                    If srcFFA.Find(OldSetting1(intLoopCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(OldSetting1(intLoopCounter)), OldSetting1(intLoopCounter).Length)
                        ' The same five-character key prefix, gameOpt, starts both the search key
                        ' and the replacement, which keeps the edited line recognisable to the
                        ' next search.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[1].weapon iw5_fnfiveseven // ["
                    End If
                Next intLoopCounter
            End If
            ' Desert Eagle is the last weapon test in each label section. The picture stage runs
            ' only after all five label sections, so the text edit for any pick is finished before
            ' its image is loaded.
            If HandGun1.SelectedItem = "Desert Eagle" Then
                Dim OldSetting, OldSetting1() As String
                Dim intLoopCounter As Integer
                OldSetting1 = New String() {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[1].weapon"}
                For intLoopCounter = 0 To OldSetting1.Length - 1
                    If srcFFA.Find(OldSetting1(intLoopCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(OldSetting1(intLoopCounter)), OldSetting1(intLoopCounter).Length)
                        ' The key at the start of the inserted text is unchanged. A later pick of
                        ' MP412 for CustomClass5 therefore finds this line again and places
                        ' iw5_mp412 // [ in front of iw5_deserteagle // [.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[1].weapon iw5_deserteagle // ["
                    End If
                Next intLoopCounter
            End If
        End If
        ' CustomClass4 writes loadout index [3]. Its weapon blocks and codes mirror the
        ' CustomClass5 section.
        If lblCCA1.Text = "CustomClass4" Then
            ' HandGun 1
            If HandGun1.SelectedItem = "USP .45 Taktik" Then
                ' The CustomClass4 blocks differ from the CustomClass5 ones only in the loadout
                ' index. In each block, the search key and the replacement must carry the same
                ' index, or the inserted line would name a different loadout than the one that was
                ' found.
                Dim OldSetting1(), OldSetting As String
                Dim intLoopCounter As Integer
                ' With lblCCA1 reading CustomClass4, only allies.[3] is searched. If the text
                ' lacks loadout [3] but has [4], nothing is changed, because the search never
                ' falls back to another index.
                OldSetting1 = New String() {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[1].weapon"}
                For intLoopCounter = 0 To OldSetting1.Length - 1
                    If srcFFA.Find(OldSetting1(intLoopCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(OldSetting1(intLoopCounter)), OldSetting1(intLoopCounter).Length)
                        ' Picking USP .45 Taktik while the text holds ...allies.[3]...weapon
                        ' iw5_p99 gives ...allies.[3]...weapon iw5_usp45 // [ iw5_p99.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[1].weapon iw5_usp45 // ["
                    End If
                Next intLoopCounter
            End If
            ' Only the slot [1] line of loadout [3] is affected. The weaponSetups.[0] line of the
            ' same loadout never matches this key, because the characters after weaponSetups.[
            ' differ.
            If HandGun1.SelectedItem = "P99" Then
                Dim OldSetting, OldSetting1() As String
                Dim intLoopCounter As Integer
                OldSetting1 = New String() {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[1].weapon"}
                For intLoopCounter = 0 To OldSetting1.Length - 1
                    If srcFFA.Find(OldSetting1(intLoopCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(OldSetting1(intLoopCounter)), OldSetting1(intLoopCounter).Length)
                        ' Loadouts [4] and [3] can hold different weapons at once. Each label
                        ' section edits only its own key, so an edit made here leaves the [4] line
                        ' as it was.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[1].weapon iw5_p99 // ["
                    End If
                Next intLoopCounter
            End If
            If HandGun1.SelectedItem = "MP412" Then
                Dim OldSetting, OldSetting1() As String
                Dim intLoopCounter As Integer
                OldSetting1 = New String() {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[1].weapon"}
                For intLoopCounter = 0 To OldSetting1.Length - 1
                    If srcFFA.Find(OldSetting1(intLoopCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(OldSetting1(intLoopCounter)), OldSetting1(intLoopCounter).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[1].weapon iw5_mp412 // ["
                    End If
                Next intLoopCounter
            End If
            If HandGun1.SelectedItem = ".44 Magnum" Then
                Dim OldSetting, OldSetting1() As String
                Dim intLoopCounter As Integer
                OldSetting1 = New String() {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[1].weapon"}
                For intLoopCounter = 0 To OldSetting1.Length - 1
                    If srcFFA.Find(OldSetting1(intLoopCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(OldSetting1(intLoopCounter)), OldSetting1(intLoopCounter).Length)
                        ' For CustomClass4 and .44 Magnum, ...allies.[3]...weapon iw5_deserteagle
                        ' becomes ...allies.[3]...weapon iw5_44magnum // [ iw5_deserteagle.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[1].weapon iw5_44magnum // ["
                    End If
                Next intLoopCounter
            End If
            If HandGun1.SelectedItem = "Five-Seven" Then
                Dim OldSetting, OldSetting1() As String
                Dim intLoopCounter As Integer
                OldSetting1 = New String() {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[1].weapon"}
                For intLoopCounter = 0 To OldSetting1.Length - 1
                    If srcFFA.Find(OldSetting1(intLoopCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(OldSetting1(intLoopCounter)), OldSetting1(intLoopCounter).Length)
                        ' Five-Seven uses the same code, iw5_fnfiveseven, in every label section;
                        ' only the bracketed loadout index changes from section to section.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[1].weapon iw5_fnfiveseven // ["
                    End If
                Next intLoopCounter
            End If
            If HandGun1.SelectedItem = "Desert Eagle" Then
                Dim OldSetting, OldSetting1() As String
                Dim intLoopCounter As Integer
                OldSetting1 = New String() {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[1].weapon"}
                For intLoopCounter = 0 To OldSetting1.Length - 1
                    If srcFFA.Find(OldSetting1(intLoopCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(OldSetting1(intLoopCounter)), OldSetting1(intLoopCounter).Length)
                        ' If this key appears twice in the text, only the copy nearer the start
                        ' gets iw5_deserteagle, and the second copy keeps whatever it held.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[1].weapon iw5_deserteagle // ["
                    End If
                Next intLoopCounter
            End If
        End If
        ' CustomClass3 writes loadout index [2]. Its weapon blocks and codes mirror the
        ' CustomClass5 section.
        If lblCCA1.Text = "CustomClass3" Then
            ' HandGun 1
            If HandGun1.SelectedItem = "USP .45 Taktik" Then
                ' The five label sections are separate If statements tested one after another.
                ' lblCCA1.Text has only one value, so at most one of them runs on any call.
                Dim OldSetting1(), OldSetting As String
                Dim intLoopCounter As Integer
                ' The brackets make each loadout key distinct. Searching allies.[2] can't land
                ' inside a key such as allies.[12], because the character after allies.[ is 2 in
                ' one and 1 in the other.
                OldSetting1 = New String() {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[1].weapon"}
                For intLoopCounter = 0 To OldSetting1.Length - 1
                    If srcFFA.Find(OldSetting1(intLoopCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(OldSetting1(intLoopCounter)), OldSetting1(intLoopCounter).Length)
                        ' For CustomClass3 with USP .45 Taktik, ...allies.[2]...weapon X becomes
                        ' ...allies.[2]...weapon iw5_usp45 // [ X.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[1].weapon iw5_usp45 // ["
                    End If
                Next intLoopCounter
            End If
            If HandGun1.SelectedItem = "P99" Then
                Dim OldSetting, OldSetting1() As String
                Dim intLoopCounter As Integer
                OldSetting1 = New String() {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[1].weapon"}
                For intLoopCounter = 0 To OldSetting1.Length - 1
                    If srcFFA.Find(OldSetting1(intLoopCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(OldSetting1(intLoopCounter)), OldSetting1(intLoopCounter).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[1].weapon iw5_p99 // ["
                    End If
                Next intLoopCounter
            End If
            If HandGun1.SelectedItem = "MP412" Then
                Dim OldSetting, OldSetting1() As String
                Dim intLoopCounter As Integer
                OldSetting1 = New String() {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[1].weapon"}
                For intLoopCounter = 0 To OldSetting1.Length - 1
                    If srcFFA.Find(OldSetting1(intLoopCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(OldSetting1(intLoopCounter)), OldSetting1(intLoopCounter).Length)
                        ' The edit goes through the selection, so it leaves srcFFA's selection and
                        ' caret at this line rather than where the user was working in the box.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[1].weapon iw5_mp412 // ["
                    End If
                Next intLoopCounter
            End If
            If HandGun1.SelectedItem = ".44 Magnum" Then
                Dim OldSetting, OldSetting1() As String
                Dim intLoopCounter As Integer
                OldSetting1 = New String() {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[1].weapon"}
                For intLoopCounter = 0 To OldSetting1.Length - 1
                    If srcFFA.Find(OldSetting1(intLoopCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(OldSetting1(intLoopCounter)), OldSetting1(intLoopCounter).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[1].weapon iw5_44magnum // ["
                    End If
                Next intLoopCounter
            End If
            If HandGun1.SelectedItem = "Five-Seven" Then
                Dim OldSetting, OldSetting1() As String
                Dim intLoopCounter As Integer
                OldSetting1 = New String() {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[1].weapon"}
                For intLoopCounter = 0 To OldSetting1.Length - 1
                    If srcFFA.Find(OldSetting1(intLoopCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(OldSetting1(intLoopCounter)), OldSetting1(intLoopCounter).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[1].weapon iw5_fnfiveseven // ["
                    End If
                Next intLoopCounter
            End If
            If HandGun1.SelectedItem = "Desert Eagle" Then
                Dim OldSetting, OldSetting1() As String
                Dim intLoopCounter As Integer
                OldSetting1 = New String() {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[1].weapon"}
                For intLoopCounter = 0 To OldSetting1.Length - 1
                    If srcFFA.Find(OldSetting1(intLoopCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(OldSetting1(intLoopCounter)), OldSetting1(intLoopCounter).Length)
                        ' The selection replaced here is exactly the key's length, so whatever
                        ' follows the key on this line, including earlier // [ prefixes, survives
                        ' this edit.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[1].weapon iw5_deserteagle // ["
                    End If
                Next intLoopCounter
            End If
        End If
        ' CustomClass2 writes loadout index [1]. Its weapon blocks and codes mirror the
        ' CustomClass5 section.
        If lblCCA1.Text = "CustomClass2" Then
            ' HandGun 1
            If HandGun1.SelectedItem = "USP .45 Taktik" Then
                ' Here the loadout index and the slot index are both 1, giving
                ' allies.[1].class.weaponSetups.[1]. The two numbers have separate meanings; only
                ' the first changes between label sections.
                Dim OldSetting1(), OldSetting As String
                Dim intLoopCounter As Integer
                ' When lblCCA1 reads CustomClass2 but the text holds no allies.[1] slot [1] key,
                ' this pick changes no text. The picture and attachment stage below still runs.
                OldSetting1 = New String() {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[1].weapon"}
                For intLoopCounter = 0 To OldSetting1.Length - 1
                    If srcFFA.Find(OldSetting1(intLoopCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(OldSetting1(intLoopCounter)), OldSetting1(intLoopCounter).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[1].weapon iw5_usp45 // ["
                    End If
                Next intLoopCounter
            End If
            If HandGun1.SelectedItem = "P99" Then
                Dim OldSetting, OldSetting1() As String
                Dim intLoopCounter As Integer
                OldSetting1 = New String() {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[1].weapon"}
                For intLoopCounter = 0 To OldSetting1.Length - 1
                    If srcFFA.Find(OldSetting1(intLoopCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(OldSetting1(intLoopCounter)), OldSetting1(intLoopCounter).Length)
                        ' With CustomClass2, a line holding ...allies.[1]...weapon iw5_fnfiveseven
                        ' becomes ...allies.[1]...weapon iw5_p99 // [ iw5_fnfiveseven.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[1].weapon iw5_p99 // ["
                    End If
                Next intLoopCounter
            End If
            If HandGun1.SelectedItem = "MP412" Then
                Dim OldSetting, OldSetting1() As String
                Dim intLoopCounter As Integer
                OldSetting1 = New String() {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[1].weapon"}
                For intLoopCounter = 0 To OldSetting1.Length - 1
                    If srcFFA.Find(OldSetting1(intLoopCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(OldSetting1(intLoopCounter)), OldSetting1(intLoopCounter).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[1].weapon iw5_mp412 // ["
                    End If
                Next intLoopCounter
            End If
            If HandGun1.SelectedItem = ".44 Magnum" Then
                Dim OldSetting, OldSetting1() As String
                Dim intLoopCounter As Integer
                OldSetting1 = New String() {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[1].weapon"}
                For intLoopCounter = 0 To OldSetting1.Length - 1
                    If srcFFA.Find(OldSetting1(intLoopCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(OldSetting1(intLoopCounter)), OldSetting1(intLoopCounter).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[1].weapon iw5_44magnum // ["
                    End If
                Next intLoopCounter
            End If
            If HandGun1.SelectedItem = "Five-Seven" Then
                Dim OldSetting, OldSetting1() As String
                Dim intLoopCounter As Integer
                OldSetting1 = New String() {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[1].weapon"}
                For intLoopCounter = 0 To OldSetting1.Length - 1
                    If srcFFA.Find(OldSetting1(intLoopCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(OldSetting1(intLoopCounter)), OldSetting1(intLoopCounter).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[1].weapon iw5_fnfiveseven // ["
                    End If
                Next intLoopCounter
            End If
            If HandGun1.SelectedItem = "Desert Eagle" Then
                Dim OldSetting, OldSetting1() As String
                Dim intLoopCounter As Integer
                OldSetting1 = New String() {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[1].weapon"}
                For intLoopCounter = 0 To OldSetting1.Length - 1
                    If srcFFA.Find(OldSetting1(intLoopCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(OldSetting1(intLoopCounter)), OldSetting1(intLoopCounter).Length)
                        ' Picking Desert Eagle twice in a row without another pick in between
                        ' raises no change event, so the prefix is not doubled. Alternating picks
                        ' each add one prefix.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[1].weapon iw5_deserteagle // ["
                    End If
                Next intLoopCounter
            End If
        End If
        ' CustomClass1 writes loadout index [0], the lowest index. Its weapon blocks and codes
        ' mirror the CustomClass5 section.
        If lblCCA1.Text = "CustomClass1" Then
            ' HandGun 1
            If HandGun1.SelectedItem = "USP .45 Taktik" Then
                ' CustomClass1 maps to loadout index [0]; this is the final label section, and its
                ' blocks repeat the same Find, Select and SelectedText steps.
                Dim OldSetting1(), OldSetting As String
                Dim intLoopCounter As Integer
                ' Index [0] is searched as the literal text [0], so the key must appear in the
                ' text in exactly this bracketed form.
                OldSetting1 = New String() {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].weapon"}
                For intLoopCounter = 0 To OldSetting1.Length - 1
                    If srcFFA.Find(OldSetting1(intLoopCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(OldSetting1(intLoopCounter)), OldSetting1(intLoopCounter).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].weapon iw5_usp45 // ["
                    End If
                Next intLoopCounter
            End If
            If HandGun1.SelectedItem = "P99" Then
                Dim OldSetting, OldSetting1() As String
                Dim intLoopCounter As Integer
                OldSetting1 = New String() {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].weapon"}
                For intLoopCounter = 0 To OldSetting1.Length - 1
                    If srcFFA.Find(OldSetting1(intLoopCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(OldSetting1(intLoopCounter)), OldSetting1(intLoopCounter).Length)
                        ' For CustomClass1 and P99, ...allies.[0]...weapon X becomes
                        ' ...allies.[0]...weapon iw5_p99 // [ X.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].weapon iw5_p99 // ["
                    End If
                Next intLoopCounter
            End If
            If HandGun1.SelectedItem = "MP412" Then
                Dim OldSetting, OldSetting1() As String
                Dim intLoopCounter As Integer
                OldSetting1 = New String() {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].weapon"}
                For intLoopCounter = 0 To OldSetting1.Length - 1
                    If srcFFA.Find(OldSetting1(intLoopCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(OldSetting1(intLoopCounter)), OldSetting1(intLoopCounter).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].weapon iw5_mp412 // ["
                    End If
                Next intLoopCounter
            End If
            If HandGun1.SelectedItem = ".44 Magnum" Then
                Dim OldSetting, OldSetting1() As String
                Dim intLoopCounter As Integer
                OldSetting1 = New String() {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].weapon"}
                For intLoopCounter = 0 To OldSetting1.Length - 1
                    If srcFFA.Find(OldSetting1(intLoopCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(OldSetting1(intLoopCounter)), OldSetting1(intLoopCounter).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].weapon iw5_44magnum // ["
                    End If
                Next intLoopCounter
            End If
            If HandGun1.SelectedItem = "Five-Seven" Then
                Dim OldSetting, OldSetting1() As String
                Dim intLoopCounter As Integer
                OldSetting1 = New String() {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].weapon"}
                For intLoopCounter = 0 To OldSetting1.Length - 1
                    If srcFFA.Find(OldSetting1(intLoopCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(OldSetting1(intLoopCounter)), OldSetting1(intLoopCounter).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].weapon iw5_fnfiveseven // ["
                    End If
                Next intLoopCounter
            End If
            If HandGun1.SelectedItem = "Desert Eagle" Then
                Dim OldSetting, OldSetting1() As String
                Dim intLoopCounter As Integer
                OldSetting1 = New String() {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].weapon"}
                For intLoopCounter = 0 To OldSetting1.Length - 1
                    If srcFFA.Find(OldSetting1(intLoopCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(OldSetting1(intLoopCounter)), OldSetting1(intLoopCounter).Length)
                        ' This is the last text edit in the handler. Everything after it depends
                        ' only on HandGun1's selection.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].weapon iw5_deserteagle // ["
                    End If
                Next intLoopCounter
            End If
        End If
        ' This stage runs for every label value. The picture and attachments follow the selected
        ' weapon even when the text edit above found no key or matched no loadout. A weapon name
        ' not listed here changes neither the picture nor the list.
        If HandGun1.SelectedItem = "USP .45 Taktik" Then
            ' Resource names differ from display names, for example usp and mp412rex. My.Resources
            ' members are generated properties, so renaming a resource breaks this line at compile
            ' time.
            Team1Class1.ImgSec.Image = My.Resources.usp
            ' Clearing first keeps lists from piling up when the user switches weapons. Clearing
            ' also drops whatever attachment was selected before.
            SecPerk1.Items.Clear()
            ' Items are added in display order, so for this weapon index 0 is Finish, 1 Silencer,
            ' 2 Akimbo, 3 Tactical Knife and 4 Extended Mags.
            SecPerk1.Items.Add("Finish")
            SecPerk1.Items.Add("Silencer")
            ' Akimbo is index 2 here but index 1 in the three-item lists for MP412, .44 Magnum and
            ' Desert Eagle. Only the item text names the same attachment across weapons.
            SecPerk1.Items.Add("Akimbo")
            SecPerk1.Items.Add("Tactical Knife")
            SecPerk1.Items.Add("Extended Mags")
            ' "Finish" is the first entry in every list, so each weapon starts on the same
            ' default. Setting SelectedItem raises SecPerk1's SelectedIndexChanged on every weapon
            ' pick.
            SecPerk1.SelectedItem = "Finish"
        End If
        If HandGun1.SelectedItem = "P99" Then
            ' P99 loads the resource p99 and rebuilds the same five attachments, in the same
            ' order, as USP .45 Taktik.
            Team1Class1.ImgSec.Image = My.Resources.p99
            SecPerk1.Items.Clear()
            SecPerk1.Items.Add("Finish")
            SecPerk1.Items.Add("Silencer")
            SecPerk1.Items.Add("Akimbo")
            SecPerk1.Items.Add("Tactical Knife")
            SecPerk1.Items.Add("Extended Mags")
            ' Finish was just added as the first item, so this assignment always finds it and
            ' leaves SecPerk1 at index 0.
            SecPerk1.SelectedItem = "Finish"
        End If
        ' MP412, .44 Magnum and Desert Eagle offer only three attachments, with no Silencer or
        ' Extended Mags. After Clear, an earlier choice of either one is not carried over.
        If HandGun1.SelectedItem = "MP412" Then
            ' The resource mp412rex differs from both the display name MP412 and the written code
            ' iw5_mp412, so all three must stay in step by hand.
            Team1Class1.ImgSec.Image = My.Resources.mp412rex
            SecPerk1.Items.Clear()
            SecPerk1.Items.Add("Finish")
            ' In this three-item list, Akimbo is index 1 and Tactical Knife index 2.
            SecPerk1.Items.Add("Akimbo")
            SecPerk1.Items.Add("Tactical Knife")
            SecPerk1.SelectedItem = "Finish"
        End If
        If HandGun1.SelectedItem = ".44 Magnum" Then
            ' The resource for .44 Magnum is named magnum, with no digits, because generated
            ' resource names must be valid identifiers.
            Team1Class1.ImgSec.Image = My.Resources.magnum
            SecPerk1.Items.Clear()
            SecPerk1.Items.Add("Finish")
            SecPerk1.Items.Add("Akimbo")
            SecPerk1.Items.Add("Tactical Knife")
            SecPerk1.SelectedItem = "Finish"
        End If
        If HandGun1.SelectedItem = "Five-Seven" Then
            ' Five-Seven gets the full five-item list, the same as USP .45 Taktik and P99.
            Team1Class1.ImgSec.Image = My.Resources.fiveseven
            SecPerk1.Items.Clear()
            SecPerk1.Items.Add("Finish")
            SecPerk1.Items.Add("Silencer")
            SecPerk1.Items.Add("Akimbo")
            SecPerk1.Items.Add("Tactical Knife")
            SecPerk1.Items.Add("Extended Mags")
            ' Like every branch here, this one rebuilds the list before selecting, so Finish is
            ' the only choice carried from one weapon to the next.
            SecPerk1.SelectedItem = "Finish"
        End If
        If HandGun1.SelectedItem = "Desert Eagle" Then
            ' The resource for Desert Eagle is named desert. Its three-item list is the same as
            ' those for MP412 and .44 Magnum.
            Team1Class1.ImgSec.Image = My.Resources.desert
            SecPerk1.Items.Clear()
            SecPerk1.Items.Add("Finish")
            SecPerk1.Items.Add("Akimbo")
            SecPerk1.Items.Add("Tactical Knife")
            ' A weapon added to HandGun1 needs a text block in each of the five label sections and
            ' a block in this stage. Without all of them, the new pick updates only part of the
            ' form.
            SecPerk1.SelectedItem = "Finish"
        End If
    End Sub

End Class
