' Keeps the text in srcFFA and the primary-weapon controls in step with the choice made in the
' Sniper2 list. When the selection changes, the handler first works out which allies class slot
' lblCCA1 names and rewrites that slot's weapon line in srcFFA. It then, separately, sets the
' preview image on the Team1Class1 form and refills PriFertig1, PriPerk11 and PriPerk21 with their
' fixed choices. The label text, the list entries and the search keys must keep exactly the
' spelling used here, because every branch is chosen by string equality.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every change of Sniper2's selected index. The first half edits srcFFA only when
    ''' lblCCA1 holds one of CustomClass1 to CustomClass5, and the second half updates the image and
    ''' lists whatever the label says. Every test is a separate If rather than ElseIf. Even so, at
    ''' most one label branch and one weapon branch can match per call, because each compares
    ''' against a different string.
    ''' </summary>
    Private Sub Sniper2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sniper2.SelectedIndexChanged
        ' CustomClass5 maps to the allies index [4]; the label number minus one gives the
        ' bracketed index, so CustomClass1 through CustomClass5 cover [0] through [4]. Any other
        ' label text skips all the text edits.
        If lblCCA1.Text = "CustomClass5" Then
            ' SelectedItem is an Object compared late-bound with a String. When nothing is
            ' selected it is Nothing, which compares as an empty string, so no branch matches and
            ' srcFFA is left untouched. BARETTKAL.50 writes the token iw5_barrett.
            If Sniper2.SelectedItem = "BARETTKAL.50" Then
                ' The key is the whole setting name up to and including "weapon", 63 characters
                ' long, with no value part. It therefore matches the start of that line whatever
                ' weapon the line currently holds.
                Dim searchString1() As String = {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].weapon"}
                Dim count1 As Integer
                ' The array has exactly one element, so this loop body runs once; it is written as
                ' a loop but behaves as a single search-and-replace.
                For count1 = 0 To searchString1.Length - 1
                    ' Find searches the whole text from the start and returns the index of the
                    ' first case-sensitive match, or -1 when the key is absent. In that case
                    ' srcFFA is left unchanged and no error is raised.
                    If Me.srcFFA.Find(searchString1(count1), RichTextBoxFinds.MatchCase) <> -1 Then
                        ' The start index comes from a second Find call without options, which
                        ' matches regardless of case; when the text holds the key only in this
                        ' exact case, both calls return the same index. Only the first occurrence
                        ' is selected, so a repeated line further down keeps its old value.
                        Me.srcFFA.Select((Me.srcFFA.Find(searchString1(count1))), searchString1(count1).Length)
                        ' Replacing the selection swaps just the 63 matched characters for the key
                        ' plus the weapon token and " // [". Anything that followed the key on
                        ' that line, such as the previous value, stays in place after the inserted
                        ' text. Example: the key found at index 100 becomes the key followed by "
                        ' iw5_barrett // [", so the text grows by 17 characters.
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].weapon iw5_barrett // ["
                    End If
                Next
            End If
            ' The list entry L118A writes the token iw5_l96a1. The display name and the written
            ' token differ, so if either one changes, both must be changed together.
            If Sniper2.SelectedItem = "L118A" Then
                Dim searchString1() As String = {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].weapon"}
                Dim count1 As Integer
                For count1 = 0 To searchString1.Length - 1
                    If Me.srcFFA.Find(searchString1(count1), RichTextBoxFinds.MatchCase) <> -1 Then
                        Me.srcFFA.Select((Me.srcFFA.Find(searchString1(count1))), searchString1(count1).Length)
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].weapon iw5_l96a1 // ["
                    End If
                Next
            End If
            ' DRAGUNOW writes iw5_dragunov. Each weapon branch builds its own copy of the same
            ' key; only the token after the key differs.
            If Sniper2.SelectedItem = "DRAGUNOW" Then
                Dim searchString1() As String = {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].weapon"}
                Dim count1 As Integer
                For count1 = 0 To searchString1.Length - 1
                    If Me.srcFFA.Find(searchString1(count1), RichTextBoxFinds.MatchCase) <> -1 Then
                        Me.srcFFA.Select((Me.srcFFA.Find(searchString1(count1))), searchString1(count1).Length)
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].weapon iw5_dragunov // ["
                    End If
                Next
            End If
            ' AS50 writes iw5_as50, which inserts 14 characters after the 63-character key.
            If Sniper2.SelectedItem = "AS50" Then
                Dim searchString1() As String = {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].weapon"}
                Dim count1 As Integer
                For count1 = 0 To searchString1.Length - 1
                    If Me.srcFFA.Find(searchString1(count1), RichTextBoxFinds.MatchCase) <> -1 Then
                        Me.srcFFA.Select((Me.srcFFA.Find(searchString1(count1))), searchString1(count1).Length)
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].weapon iw5_as50 // ["
                    End If
                Next
            End If
            ' RSASS writes iw5_rsass; the key and the start of the replacement are identical, so
            ' the setting name keeps its place in the text.
            If Sniper2.SelectedItem = "RSASS" Then
                Dim searchString1() As String = {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].weapon"}
                Dim count1 As Integer
                For count1 = 0 To searchString1.Length - 1
                    If Me.srcFFA.Find(searchString1(count1), RichTextBoxFinds.MatchCase) <> -1 Then
                        Me.srcFFA.Select((Me.srcFFA.Find(searchString1(count1))), searchString1(count1).Length)
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].weapon iw5_rsass // ["
                    End If
                Next
            End If
            ' MSR writes iw5_msr. The six weapon names tested here are the same six handled in the
            ' image and list part below, so a new weapon needs a branch in each label block and
            ' one there.
            If Sniper2.SelectedItem = "MSR" Then
                Dim searchString1() As String = {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].weapon"}
                Dim count1 As Integer
                For count1 = 0 To searchString1.Length - 1
                    If Me.srcFFA.Find(searchString1(count1), RichTextBoxFinds.MatchCase) <> -1 Then
                        Me.srcFFA.Select((Me.srcFFA.Find(searchString1(count1))), searchString1(count1).Length)
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].weapon iw5_msr // ["
                    End If
                Next
            End If
        End If
        ' CustomClass4 targets allies.[3]; the six weapon branches below repeat the class-5 block
        ' with [3] in both the search key and the replacement text. The index in the key and the
        ' index in the replacement must agree, or the edit would rename the setting to another
        ' slot.
        If lblCCA1.Text = "CustomClass4" Then
            If Sniper2.SelectedItem = "BARETTKAL.50" Then
                ' Every key in this block carries [3]; a key with a different index would search
                ' for another class's line instead.
                Dim searchString1() As String = {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].weapon"}
                Dim count1 As Integer
                For count1 = 0 To searchString1.Length - 1
                    If Me.srcFFA.Find(searchString1(count1), RichTextBoxFinds.MatchCase) <> -1 Then
                        Me.srcFFA.Select((Me.srcFFA.Find(searchString1(count1))), searchString1(count1).Length)
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].weapon iw5_barrett // ["
                    End If
                Next
            End If
            If Sniper2.SelectedItem = "L118A" Then
                Dim searchString1() As String = {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].weapon"}
                Dim count1 As Integer
                For count1 = 0 To searchString1.Length - 1
                    If Me.srcFFA.Find(searchString1(count1), RichTextBoxFinds.MatchCase) <> -1 Then
                        Me.srcFFA.Select((Me.srcFFA.Find(searchString1(count1))), searchString1(count1).Length)
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].weapon iw5_l96a1 // ["
                    End If
                Next
            End If
            If Sniper2.SelectedItem = "DRAGUNOW" Then
                Dim searchString1() As String = {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].weapon"}
                Dim count1 As Integer
                For count1 = 0 To searchString1.Length - 1
                    If Me.srcFFA.Find(searchString1(count1), RichTextBoxFinds.MatchCase) <> -1 Then
                        Me.srcFFA.Select((Me.srcFFA.Find(searchString1(count1))), searchString1(count1).Length)
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].weapon iw5_dragunov // ["
                    End If
                Next
            End If
            If Sniper2.SelectedItem = "AS50" Then
                Dim searchString1() As String = {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].weapon"}
                Dim count1 As Integer
                For count1 = 0 To searchString1.Length - 1
                    If Me.srcFFA.Find(searchString1(count1), RichTextBoxFinds.MatchCase) <> -1 Then
                        Me.srcFFA.Select((Me.srcFFA.Find(searchString1(count1))), searchString1(count1).Length)
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].weapon iw5_as50 // ["
                    End If
                Next
            End If
            If Sniper2.SelectedItem = "RSASS" Then
                Dim searchString1() As String = {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].weapon"}
                Dim count1 As Integer
                For count1 = 0 To searchString1.Length - 1
                    If Me.srcFFA.Find(searchString1(count1), RichTextBoxFinds.MatchCase) <> -1 Then
                        Me.srcFFA.Select((Me.srcFFA.Find(searchString1(count1))), searchString1(count1).Length)
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].weapon iw5_rsass // ["
                    End If
                Next
            End If
            If Sniper2.SelectedItem = "MSR" Then
                Dim searchString1() As String = {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].weapon"}
                Dim count1 As Integer
                For count1 = 0 To searchString1.Length - 1
                    If Me.srcFFA.Find(searchString1(count1), RichTextBoxFinds.MatchCase) <> -1 Then
                        Me.srcFFA.Select((Me.srcFFA.Find(searchString1(count1))), searchString1(count1).Length)
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].weapon iw5_msr // ["
                    End If
                Next
            End If
        End If

        ' CustomClass3 targets allies.[2]. Worked example: with AS50 selected, the key ending in
        ' allies.[2].class.weaponSetups.[0].weapon is found, say at index 40. Characters 40 to 102
        ' are then selected and replaced by the same key followed by " iw5_as50 // [".
        If lblCCA1.Text = "CustomClass3" Then
            If Sniper2.SelectedItem = "BARETTKAL.50" Then
                Dim searchString1() As String = {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].weapon"}
                Dim count1 As Integer
                For count1 = 0 To searchString1.Length - 1
                    If Me.srcFFA.Find(searchString1(count1), RichTextBoxFinds.MatchCase) <> -1 Then
                        Me.srcFFA.Select((Me.srcFFA.Find(searchString1(count1))), searchString1(count1).Length)
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].weapon iw5_barrett // ["
                    End If
                Next
            End If
            If Sniper2.SelectedItem = "L118A" Then
                Dim searchString1() As String = {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].weapon"}
                Dim count1 As Integer
                For count1 = 0 To searchString1.Length - 1
                    If Me.srcFFA.Find(searchString1(count1), RichTextBoxFinds.MatchCase) <> -1 Then
                        Me.srcFFA.Select((Me.srcFFA.Find(searchString1(count1))), searchString1(count1).Length)
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].weapon iw5_l96a1 // ["
                    End If
                Next
            End If
            If Sniper2.SelectedItem = "DRAGUNOW" Then
                Dim searchString1() As String = {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].weapon"}
                Dim count1 As Integer
                For count1 = 0 To searchString1.Length - 1
                    If Me.srcFFA.Find(searchString1(count1), RichTextBoxFinds.MatchCase) <> -1 Then
                        Me.srcFFA.Select((Me.srcFFA.Find(searchString1(count1))), searchString1(count1).Length)
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].weapon iw5_dragunov // ["
                    End If
                Next
            End If
            If Sniper2.SelectedItem = "AS50" Then
                Dim searchString1() As String = {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].weapon"}
                Dim count1 As Integer
                For count1 = 0 To searchString1.Length - 1
                    If Me.srcFFA.Find(searchString1(count1), RichTextBoxFinds.MatchCase) <> -1 Then
                        Me.srcFFA.Select((Me.srcFFA.Find(searchString1(count1))), searchString1(count1).Length)
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].weapon iw5_as50 // ["
                    End If
                Next
            End If
            If Sniper2.SelectedItem = "RSASS" Then
                Dim searchString1() As String = {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].weapon"}
                Dim count1 As Integer
                For count1 = 0 To searchString1.Length - 1
                    If Me.srcFFA.Find(searchString1(count1), RichTextBoxFinds.MatchCase) <> -1 Then
                        Me.srcFFA.Select((Me.srcFFA.Find(searchString1(count1))), searchString1(count1).Length)
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].weapon iw5_rsass // ["
                    End If
                Next
            End If
            If Sniper2.SelectedItem = "MSR" Then
                Dim searchString1() As String = {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].weapon"}
                Dim count1 As Integer
                For count1 = 0 To searchString1.Length - 1
                    If Me.srcFFA.Find(searchString1(count1), RichTextBoxFinds.MatchCase) <> -1 Then
                        Me.srcFFA.Select((Me.srcFFA.Find(searchString1(count1))), searchString1(count1).Length)
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].weapon iw5_msr // ["
                    End If
                Next
            End If
        End If
        ' CustomClass2 targets allies.[1]. Every key keeps weaponSetups.[0], so this handler only
        ' ever edits the first weapon setup of a class.
        If lblCCA1.Text = "CustomClass2" Then
            If Sniper2.SelectedItem = "BARETTKAL.50" Then
                Dim searchString1() As String = {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].weapon"}
                Dim count1 As Integer
                For count1 = 0 To searchString1.Length - 1
                    If Me.srcFFA.Find(searchString1(count1), RichTextBoxFinds.MatchCase) <> -1 Then
                        Me.srcFFA.Select((Me.srcFFA.Find(searchString1(count1))), searchString1(count1).Length)
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].weapon iw5_barrett // ["
                    End If
                Next
            End If
            If Sniper2.SelectedItem = "L118A" Then
                Dim searchString1() As String = {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].weapon"}
                Dim count1 As Integer
                For count1 = 0 To searchString1.Length - 1
                    If Me.srcFFA.Find(searchString1(count1), RichTextBoxFinds.MatchCase) <> -1 Then
                        Me.srcFFA.Select((Me.srcFFA.Find(searchString1(count1))), searchString1(count1).Length)
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].weapon iw5_l96a1 // ["
                    End If
                Next
            End If
            If Sniper2.SelectedItem = "DRAGUNOW" Then
                Dim searchString1() As String = {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].weapon"}
                Dim count1 As Integer
                For count1 = 0 To searchString1.Length - 1
                    If Me.srcFFA.Find(searchString1(count1), RichTextBoxFinds.MatchCase) <> -1 Then
                        Me.srcFFA.Select((Me.srcFFA.Find(searchString1(count1))), searchString1(count1).Length)
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].weapon iw5_dragunov // ["
                    End If
                Next
            End If
            If Sniper2.SelectedItem = "AS50" Then
                Dim searchString1() As String = {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].weapon"}
                Dim count1 As Integer
                For count1 = 0 To searchString1.Length - 1
                    If Me.srcFFA.Find(searchString1(count1), RichTextBoxFinds.MatchCase) <> -1 Then
                        Me.srcFFA.Select((Me.srcFFA.Find(searchString1(count1))), searchString1(count1).Length)
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].weapon iw5_as50 // ["
                    End If
                Next
            End If
            If Sniper2.SelectedItem = "RSASS" Then
                Dim searchString1() As String = {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].weapon"}
                Dim count1 As Integer
                For count1 = 0 To searchString1.Length - 1
                    If Me.srcFFA.Find(searchString1(count1), RichTextBoxFinds.MatchCase) <> -1 Then
                        Me.srcFFA.Select((Me.srcFFA.Find(searchString1(count1))), searchString1(count1).Length)
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].weapon iw5_rsass // ["
                    End If
                Next
            End If
            If Sniper2.SelectedItem = "MSR" Then
                Dim searchString1() As String = {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].weapon"}
                Dim count1 As Integer
                For count1 = 0 To searchString1.Length - 1
                    If Me.srcFFA.Find(searchString1(count1), RichTextBoxFinds.MatchCase) <> -1 Then
                        Me.srcFFA.Select((Me.srcFFA.Find(searchString1(count1))), searchString1(count1).Length)
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].weapon iw5_msr // ["
                    End If
                Next
            End If
        End If
        ' CustomClass1 targets allies.[0], the lowest index. The label blocks run from class 5
        ' down to class 1, but because only one label text can match, their order does not change
        ' the result.
        If lblCCA1.Text = "CustomClass1" Then
            If Sniper2.SelectedItem = "BARETTKAL.50" Then
                Dim searchString1() As String = {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon"}
                Dim count1 As Integer
                For count1 = 0 To searchString1.Length - 1
                    If Me.srcFFA.Find(searchString1(count1), RichTextBoxFinds.MatchCase) <> -1 Then
                        Me.srcFFA.Select((Me.srcFFA.Find(searchString1(count1))), searchString1(count1).Length)
                        ' For class 1 the replacement text begins with the same allies.[0] key, so
                        ' the setting name is unchanged and only the value after it is written.
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_barrett // ["
                    End If
                Next
            End If
            If Sniper2.SelectedItem = "L118A" Then
                Dim searchString1() As String = {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon"}
                Dim count1 As Integer
                For count1 = 0 To searchString1.Length - 1
                    If Me.srcFFA.Find(searchString1(count1), RichTextBoxFinds.MatchCase) <> -1 Then
                        Me.srcFFA.Select((Me.srcFFA.Find(searchString1(count1))), searchString1(count1).Length)
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_l96a1 // ["
                    End If
                Next
            End If
            If Sniper2.SelectedItem = "DRAGUNOW" Then
                Dim searchString1() As String = {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon"}
                Dim count1 As Integer
                For count1 = 0 To searchString1.Length - 1
                    If Me.srcFFA.Find(searchString1(count1), RichTextBoxFinds.MatchCase) <> -1 Then
                        Me.srcFFA.Select((Me.srcFFA.Find(searchString1(count1))), searchString1(count1).Length)
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_dragunov // ["
                    End If
                Next
            End If
            If Sniper2.SelectedItem = "AS50" Then
                Dim searchString1() As String = {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon"}
                Dim count1 As Integer
                For count1 = 0 To searchString1.Length - 1
                    If Me.srcFFA.Find(searchString1(count1), RichTextBoxFinds.MatchCase) <> -1 Then
                        Me.srcFFA.Select((Me.srcFFA.Find(searchString1(count1))), searchString1(count1).Length)
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_as50 // ["
                    End If
                Next
            End If
            If Sniper2.SelectedItem = "RSASS" Then
                Dim searchString1() As String = {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon"}
                Dim count1 As Integer
                For count1 = 0 To searchString1.Length - 1
                    If Me.srcFFA.Find(searchString1(count1), RichTextBoxFinds.MatchCase) <> -1 Then
                        Me.srcFFA.Select((Me.srcFFA.Find(searchString1(count1))), searchString1(count1).Length)
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_rsass // ["
                    End If
                Next
            End If
            If Sniper2.SelectedItem = "MSR" Then
                Dim searchString1() As String = {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon"}
                Dim count1 As Integer
                For count1 = 0 To searchString1.Length - 1
                    If Me.srcFFA.Find(searchString1(count1), RichTextBoxFinds.MatchCase) <> -1 Then
                        Me.srcFFA.Select((Me.srcFFA.Find(searchString1(count1))), searchString1(count1).Length)
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_msr // ["
                    End If
                Next
            End If
        End If

        ' From here the code no longer looks at lblCCA1. The image and lists are updated for any
        ' label text, including when no srcFFA edit was made because the label or the key did not
        ' match.
        If Sniper2.SelectedItem = "BARETTKAL.50" Then
            ' My.Forms.Team1Class1 is the project's default instance of that form, so the image
            ' goes to that shared instance, which is created on first access if it does not exist
            ' yet.
            My.Forms.Team1Class1.ImgPri.Image = My.Resources.m82
            ' Clearing first keeps the list from growing by eight entries on every selection
            ' change. The entries come back in this order, which is the order the list shows them.
            PriFertig1.Items.Clear()
            PriFertig1.Items.Add("Finish")
            PriFertig1.Items.Add("Kick")
            PriFertig1.Items.Add("Impact")
            PriFertig1.Items.Add("Attachment")
            PriFertig1.Items.Add("Focus")
            PriFertig1.Items.Add("Speed")
            PriFertig1.Items.Add("Damage")
            PriFertig1.Items.Add("Stability")
            ' Selecting Stability after the refill makes it the shown choice. Setting SelectedItem
            ' raises PriFertig1's selection-changed event, so any handler on it runs now, before
            ' the two perk lists below are refilled and while they still hold their previous
            ' entries.
            PriFertig1.SelectedItem = "Stability"
            ' The first perk list is cleared and refilled with five attachments. Unlike
            ' PriFertig1, no entry is selected afterwards, so it shows no choice until the user
            ' picks one.
            PriPerk11.Items.Clear()
            PriPerk11.Items.Add("ACOG Scope")
            PriPerk11.Items.Add("Silencer")
            PriPerk11.Items.Add("Heartbeat Sensor")
            PriPerk11.Items.Add("Extended Mags")
            PriPerk11.Items.Add("Thermal")
            ' PriPerk21 receives the identical five entries in the same order, so both perk slots
            ' offer the same attachments and the same one can be picked in both.
            PriPerk21.Items.Clear()
            PriPerk21.Items.Add("ACOG Scope")
            PriPerk21.Items.Add("Silencer")
            PriPerk21.Items.Add("Heartbeat Sensor")
            PriPerk21.Items.Add("Extended Mags")
            PriPerk21.Items.Add("Thermal")
        End If

        ' L118A uses the l118a image resource. The lists are rebuilt exactly as for BARETTKAL.50,
        ' so every sniper ends with the same eight PriFertig1 entries and Stability selected.
        If Sniper2.SelectedItem = "L118A" Then
            My.Forms.Team1Class1.ImgPri.Image = My.Resources.l118a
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
            PriPerk11.Items.Add("ACOG Scope")
            PriPerk11.Items.Add("Silencer")
            PriPerk11.Items.Add("Heartbeat Sensor")
            PriPerk11.Items.Add("Extended Mags")
            PriPerk11.Items.Add("Thermal")
            PriPerk21.Items.Clear()
            PriPerk21.Items.Add("ACOG Scope")
            PriPerk21.Items.Add("Silencer")
            PriPerk21.Items.Add("Heartbeat Sensor")
            PriPerk21.Items.Add("Extended Mags")
            PriPerk21.Items.Add("Thermal")
        End If

        ' DRAGUNOW shows the dragunov resource. Each weapon block repeats the refill in full, so a
        ' change to the offered entries must be made in all six blocks to keep them identical.
        If Sniper2.SelectedItem = "DRAGUNOW" Then
            My.Forms.Team1Class1.ImgPri.Image = My.Resources.dragunov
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
            PriPerk11.Items.Add("ACOG Scope")
            PriPerk11.Items.Add("Silencer")
            PriPerk11.Items.Add("Heartbeat Sensor")
            PriPerk11.Items.Add("Extended Mags")
            PriPerk11.Items.Add("Thermal")
            PriPerk21.Items.Clear()
            PriPerk21.Items.Add("ACOG Scope")
            PriPerk21.Items.Add("Silencer")
            PriPerk21.Items.Add("Heartbeat Sensor")
            PriPerk21.Items.Add("Extended Mags")
            PriPerk21.Items.Add("Thermal")
        End If

        ' AS50 shows the as50 resource; nothing else differs from the blocks above.
        If Sniper2.SelectedItem = "AS50" Then
            My.Forms.Team1Class1.ImgPri.Image = My.Resources.as50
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
            PriPerk11.Items.Add("ACOG Scope")
            PriPerk11.Items.Add("Silencer")
            PriPerk11.Items.Add("Heartbeat Sensor")
            PriPerk11.Items.Add("Extended Mags")
            PriPerk11.Items.Add("Thermal")
            PriPerk21.Items.Clear()
            PriPerk21.Items.Add("ACOG Scope")
            PriPerk21.Items.Add("Silencer")
            PriPerk21.Items.Add("Heartbeat Sensor")
            PriPerk21.Items.Add("Extended Mags")
            PriPerk21.Items.Add("Thermal")
        End If
        ' RSASS shows the rsass resource, with the same eight finishing entries and five
        ' attachments per perk list.
        If Sniper2.SelectedItem = "RSASS" Then
            My.Forms.Team1Class1.ImgPri.Image = My.Resources.rsass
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
            PriPerk11.Items.Add("ACOG Scope")
            PriPerk11.Items.Add("Silencer")
            PriPerk11.Items.Add("Heartbeat Sensor")
            PriPerk11.Items.Add("Extended Mags")
            PriPerk11.Items.Add("Thermal")
            PriPerk21.Items.Clear()
            PriPerk21.Items.Add("ACOG Scope")
            PriPerk21.Items.Add("Silencer")
            PriPerk21.Items.Add("Heartbeat Sensor")
            PriPerk21.Items.Add("Extended Mags")
            PriPerk21.Items.Add("Thermal")
        End If

        ' MSR shows the msr resource. If the selected item is none of the six names, no block here
        ' runs, and the image and lists keep whatever the previous selection left.
        If Sniper2.SelectedItem = "MSR" Then
            My.Forms.Team1Class1.ImgPri.Image = My.Resources.msr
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
            PriPerk11.Items.Add("ACOG Scope")
            PriPerk11.Items.Add("Silencer")
            PriPerk11.Items.Add("Heartbeat Sensor")
            PriPerk11.Items.Add("Extended Mags")
            PriPerk11.Items.Add("Thermal")
            ' As in every block, the second perk list is cleared before refilling, so repeated
            ' selections of MSR leave exactly five entries rather than adding five more each time.
            PriPerk21.Items.Clear()
            PriPerk21.Items.Add("ACOG Scope")
            PriPerk21.Items.Add("Silencer")
            PriPerk21.Items.Add("Heartbeat Sensor")
            PriPerk21.Items.Add("Extended Mags")
            PriPerk21.Items.Add("Thermal")
        End If

    End Sub
End Class
