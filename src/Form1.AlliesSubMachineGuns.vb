Imports System.Math
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every change of the submachine gun choice and does two separate jobs. First it
    ''' rewrites the primary weapon line of the loadout named by lblCCA1. Then it refreshes the
    ''' picture and option lists for the chosen weapon. The second job does not depend on the first,
    ''' so the lists still refresh when no config line was found or the label names no custom class.
    ''' </summary>
    Private Sub SuBMA2_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles SuBMA2.SelectedIndexChanged
        ' The label text picks the loadout: "CustomClassN" maps to allies.[N-1], so CustomClass5
        ' edits index [4] and CustomClass1 edits index [0]. This is an exact string match, and any
        ' other label text skips the config edit entirely.
        If lblCCA1.Text = ("CustomClass5") Then
            ' Each weapon block compares the selected item's text exactly, so list items must be
            ' spelled as they are here, including the hyphen in "PM-9". At most one of the six
            ' blocks inside a class block runs per event.
            If SuBMA2.SelectedItem = ("MP5") Then
                ' The searched key stops at "weapon", before any value, so the line is found
                ' whatever weapon it currently holds. It is 63 characters long, and that length is
                ' the span selected below.
                Dim lines As String() = New String() {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].weapon"}
                ' The array holds a single key, so the loop body runs once, with index 0. If a
                ' second key were added to the array, the same body would search for it too, but
                ' it would get the same fixed replacement text below, because that text is written
                ' out in full rather than built from the key.
                For index As Integer = 0 To lines.Length - 1
                    ' A result of -1 means the key is absent. The config text is then left
                    ' unchanged and no message is shown.
                    If srcFFA.Find(lines(index), RichTextBoxFinds.MatchCase) <> -1 Then

                        ' Find returns the start of the first match only, so if the config repeats
                        ' this key, only its first copy is rewritten. For example, a key found at
                        ' offset 1200 selects characters 1200 through 1262.
                        srcFFA.[Select](srcFFA.Find(lines(index)), lines(index).Length)
                        ' Assigning SelectedText replaces the 63 selected characters with the key
                        ' followed by the weapon value and " // [". The inserted text begins with
                        ' the same key, so the next change of weapon finds this line again. For
                        ' MP5 the insert is 76 characters, 13 more than the selection it replaces.
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].weapon iw5_mp5 // [")
                    End If
                Next
            End If
            ' Weapon checks are separate If statements, not ElseIf, so all six comparisons run on
            ' every event even after one has matched. When nothing is selected, SelectedItem is
            ' Nothing, which compares as empty text, so no block matches and srcFFA keeps its text
            ' unchanged. The same holds for any item text outside these six.
            If SuBMA2.SelectedItem = ("UMP45") Then
                ' The key is built into a new array on each event. Because "[4]" includes its
                ' closing bracket, the key cannot match a longer index such as "[40]". In the same
                ' way, "weaponSetups.[0]" keeps lines for setup [1] out of reach.
                Dim lines As String() = New String() {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].weapon"}
                ' Find searches srcFFA's whole text from its first character, so the offset it
                ' returns does not depend on where an earlier edit left the caret or the
                ' selection.
                For index As Integer = 0 To lines.Length - 1
                    ' With MatchCase, the key counts only when its capitalization is exactly this.
                    ' A line written as "GameOpt ..." or with "defaultclasses" counts as absent
                    ' and is left alone.
                    If srcFFA.Find(lines(index), RichTextBoxFinds.MatchCase) <> -1 Then

                        ' The start offset comes from a second Find call that passes no options,
                        ' so that call ignores case. When the config holds only an exact-case copy
                        ' of the key, both calls return the same offset. The selected span is
                        ' always the key's length, 63 characters, counted from that offset.
                        srcFFA.[Select](srcFFA.Find(lines(index)), lines(index).Length)
                        ' The old value is not part of the selection, so it stays in the text
                        ' right after the inserted "// [". For example, "...weapon iw5_mp5"
                        ' becomes "...weapon iw5_ump45 // [ iw5_mp5" after choosing UMP45.
                        ' Choosing P90 next then gives "...weapon iw5_p90 // [ iw5_ump45 // [
                        ' iw5_mp5", so each change adds one more value to the line.
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].weapon iw5_ump45 // [")
                    End If
                Next
            End If
            ' PP90M1 is written as iw5_pp90m1, which is the item text in lower case after the iw5_
            ' prefix. MP5, UMP45, P90 and MP7 follow the same pattern. Only PM-9 departs from it.
            If SuBMA2.SelectedItem = ("PP90M1") Then
                Dim lines As String() = New String() {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].weapon"}
                For index As Integer = 0 To lines.Length - 1
                    If srcFFA.Find(lines(index), RichTextBoxFinds.MatchCase) <> -1 Then

                        ' Worked length for this weapon: the 63-character key is replaced by the
                        ' key plus " iw5_pp90m1 // [" (16 characters), 79 characters in all. Every
                        ' offset in srcFFA after the key therefore shifts by 16.
                        srcFFA.[Select](srcFFA.Find(lines(index)), lines(index).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].weapon iw5_pp90m1 // [")
                    End If
                Next
            End If
            ' The P90 insert is 13 characters longer than the key it replaces, the same as MP5 and
            ' MP7, because all three values are seven characters long. UMP45 adds 15 characters
            ' and PM-9 adds 12, since each insert is the key plus one space, the value and the
            ' five characters " // [".
            If SuBMA2.SelectedItem = ("P90") Then
                Dim lines As String() = New String() {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].weapon"}
                For index As Integer = 0 To lines.Length - 1
                    If srcFFA.Find(lines(index), RichTextBoxFinds.MatchCase) <> -1 Then

                        srcFFA.[Select](srcFFA.Find(lines(index)), lines(index).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].weapon iw5_p90 // [")
                    End If
                Next
            End If
            ' Only the list item text decides which block runs. The written value is never
            ' compared back, so if the item were respelled "PM9" in SuBMA2, both this block and
            ' the PM-9 picture block further down would be skipped.
            If SuBMA2.SelectedItem = ("PM-9") Then
                Dim lines As String() = New String() {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].weapon"}
                For index As Integer = 0 To lines.Length - 1
                    If srcFFA.Find(lines(index), RichTextBoxFinds.MatchCase) <> -1 Then

                        srcFFA.[Select](srcFFA.Find(lines(index)), lines(index).Length)
                        ' The list item "PM-9" is written to the config as iw5_m9, which is not
                        ' built from the item text. The picture resource used further down is pm9,
                        ' so these three names have to be kept in step by hand.
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].weapon iw5_m9 // [")
                    End If
                Next
            End If
            ' MP7 is the last of the six checks and nothing follows it as a fallback. A seventh
            ' weapon added to SuBMA2 without its own block here writes nothing to the config.
            If SuBMA2.SelectedItem = ("MP7") Then
                Dim lines As String() = New String() {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].weapon"}
                For index As Integer = 0 To lines.Length - 1
                    If srcFFA.Find(lines(index), RichTextBoxFinds.MatchCase) <> -1 Then

                        srcFFA.[Select](srcFFA.Find(lines(index)), lines(index).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].weapon iw5_mp7 // [")
                    End If
                Next
            End If
        End If
        ' This is the same edit for index [3]. The five class blocks differ only in this index, so
        ' adding or renaming a weapon means changing all five, plus the picture block below.
        If lblCCA1.Text = ("CustomClass4") Then
            ' Inside the CustomClass4 block, the searched key and the inserted text must carry the
            ' same index, [3]. If the inserted text named another index, the next search for the
            ' [3] key would no longer find the line.
            If SuBMA2.SelectedItem = ("MP5") Then
                Dim lines As String() = New String() {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].weapon"}
                For index As Integer = 0 To lines.Length - 1
                    ' The [3] key differs from the [4] key only in the index digit. When the
                    ' config holds lines for several loadouts, each event can rewrite at most one
                    ' of them, the one whose index matches the label shown.
                    If srcFFA.Find(lines(index), RichTextBoxFinds.MatchCase) <> -1 Then

                        srcFFA.[Select](srcFFA.Find(lines(index)), lines(index).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].weapon iw5_mp5 // [")
                    End If
                Next
            End If
            If SuBMA2.SelectedItem = ("UMP45") Then
                Dim lines As String() = New String() {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].weapon"}
                For index As Integer = 0 To lines.Length - 1
                    If srcFFA.Find(lines(index), RichTextBoxFinds.MatchCase) <> -1 Then

                        srcFFA.[Select](srcFFA.Find(lines(index)), lines(index).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].weapon iw5_ump45 // [")
                    End If
                Next
            End If
            If SuBMA2.SelectedItem = ("PP90M1") Then
                Dim lines As String() = New String() {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].weapon"}
                For index As Integer = 0 To lines.Length - 1
                    If srcFFA.Find(lines(index), RichTextBoxFinds.MatchCase) <> -1 Then

                        srcFFA.[Select](srcFFA.Find(lines(index)), lines(index).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].weapon iw5_pp90m1 // [")
                    End If
                Next
            End If
            If SuBMA2.SelectedItem = ("P90") Then
                Dim lines As String() = New String() {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].weapon"}
                For index As Integer = 0 To lines.Length - 1
                    If srcFFA.Find(lines(index), RichTextBoxFinds.MatchCase) <> -1 Then

                        srcFFA.[Select](srcFFA.Find(lines(index)), lines(index).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].weapon iw5_p90 // [")
                    End If
                Next
            End If
            ' Here too PM-9 writes iw5_m9, now under index [3]. The 75-character insert replaces
            ' the 63-character key, so the line grows by 12 characters.
            If SuBMA2.SelectedItem = ("PM-9") Then
                Dim lines As String() = New String() {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].weapon"}
                For index As Integer = 0 To lines.Length - 1
                    If srcFFA.Find(lines(index), RichTextBoxFinds.MatchCase) <> -1 Then

                        srcFFA.[Select](srcFFA.Find(lines(index)), lines(index).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].weapon iw5_m9 // [")
                    End If
                Next
            End If
            If SuBMA2.SelectedItem = ("MP7") Then
                Dim lines As String() = New String() {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].weapon"}
                For index As Integer = 0 To lines.Length - 1
                    If srcFFA.Find(lines(index), RichTextBoxFinds.MatchCase) <> -1 Then

                        srcFFA.[Select](srcFFA.Find(lines(index)), lines(index).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].weapon iw5_mp7 // [")
                    End If
                Next
            End If
        End If
        ' The label checks are also separate If statements, tested from CustomClass5 down to
        ' CustomClass1. The label text can equal only one of them, so their order does not matter,
        ' and at most one class block edits srcFFA per event.
        If lblCCA1.Text = ("CustomClass3") Then
            If SuBMA2.SelectedItem = ("MP5") Then
                Dim lines As String() = New String() {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].weapon"}
                For index As Integer = 0 To lines.Length - 1
                    If srcFFA.Find(lines(index), RichTextBoxFinds.MatchCase) <> -1 Then

                        srcFFA.[Select](srcFFA.Find(lines(index)), lines(index).Length)
                        ' Example: with "CustomClass3" shown and MP5 chosen, the search looks for
                        ' the key ending "allies.[2].class.weaponSetups.[0].weapon", and its first
                        ' copy gains " iw5_mp5 // [" directly after it.
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].weapon iw5_mp5 // [")
                    End If
                Next
            End If
            If SuBMA2.SelectedItem = ("UMP45") Then
                Dim lines As String() = New String() {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].weapon"}
                For index As Integer = 0 To lines.Length - 1
                    If srcFFA.Find(lines(index), RichTextBoxFinds.MatchCase) <> -1 Then

                        srcFFA.[Select](srcFFA.Find(lines(index)), lines(index).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].weapon iw5_ump45 // [")
                    End If
                Next
            End If
            If SuBMA2.SelectedItem = ("PP90M1") Then
                Dim lines As String() = New String() {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].weapon"}
                For index As Integer = 0 To lines.Length - 1
                    If srcFFA.Find(lines(index), RichTextBoxFinds.MatchCase) <> -1 Then

                        srcFFA.[Select](srcFFA.Find(lines(index)), lines(index).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].weapon iw5_pp90m1 // [")
                    End If
                Next
            End If
            If SuBMA2.SelectedItem = ("P90") Then
                Dim lines As String() = New String() {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].weapon"}
                For index As Integer = 0 To lines.Length - 1
                    If srcFFA.Find(lines(index), RichTextBoxFinds.MatchCase) <> -1 Then

                        srcFFA.[Select](srcFFA.Find(lines(index)), lines(index).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].weapon iw5_p90 // [")
                    End If
                Next
            End If
            If SuBMA2.SelectedItem = ("PM-9") Then
                Dim lines As String() = New String() {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].weapon"}
                For index As Integer = 0 To lines.Length - 1
                    If srcFFA.Find(lines(index), RichTextBoxFinds.MatchCase) <> -1 Then

                        srcFFA.[Select](srcFFA.Find(lines(index)), lines(index).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].weapon iw5_m9 // [")
                    End If
                Next
            End If
            If SuBMA2.SelectedItem = ("MP7") Then
                Dim lines As String() = New String() {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].weapon"}
                For index As Integer = 0 To lines.Length - 1
                    If srcFFA.Find(lines(index), RichTextBoxFinds.MatchCase) <> -1 Then

                        srcFFA.[Select](srcFFA.Find(lines(index)), lines(index).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].weapon iw5_mp7 // [")
                    End If
                Next
            End If
        End If
        ' This handler is wired only to SuBMA2.SelectedIndexChanged. Changing lblCCA1 afterwards
        ' does not move the current weapon to the new loadout. The new loadout is written only
        ' when a different weapon is chosen while that label is shown.
        If lblCCA1.Text = ("CustomClass2") Then
            If SuBMA2.SelectedItem = ("MP5") Then
                Dim lines As String() = New String() {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].weapon"}
                For index As Integer = 0 To lines.Length - 1
                    If srcFFA.Find(lines(index), RichTextBoxFinds.MatchCase) <> -1 Then

                        srcFFA.[Select](srcFFA.Find(lines(index)), lines(index).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].weapon iw5_mp5 // [")
                    End If
                Next
            End If
            If SuBMA2.SelectedItem = ("UMP45") Then
                Dim lines As String() = New String() {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].weapon"}
                For index As Integer = 0 To lines.Length - 1
                    If srcFFA.Find(lines(index), RichTextBoxFinds.MatchCase) <> -1 Then

                        srcFFA.[Select](srcFFA.Find(lines(index)), lines(index).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].weapon iw5_ump45 // [")
                    End If
                Next
            End If
            If SuBMA2.SelectedItem = ("PP90M1") Then
                Dim lines As String() = New String() {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].weapon"}
                For index As Integer = 0 To lines.Length - 1
                    If srcFFA.Find(lines(index), RichTextBoxFinds.MatchCase) <> -1 Then

                        srcFFA.[Select](srcFFA.Find(lines(index)), lines(index).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].weapon iw5_pp90m1 // [")
                    End If
                Next
            End If
            If SuBMA2.SelectedItem = ("P90") Then
                Dim lines As String() = New String() {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].weapon"}
                For index As Integer = 0 To lines.Length - 1
                    If srcFFA.Find(lines(index), RichTextBoxFinds.MatchCase) <> -1 Then

                        srcFFA.[Select](srcFFA.Find(lines(index)), lines(index).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].weapon iw5_p90 // [")
                    End If
                Next
            End If
            If SuBMA2.SelectedItem = ("PM-9") Then
                Dim lines As String() = New String() {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].weapon"}
                For index As Integer = 0 To lines.Length - 1
                    If srcFFA.Find(lines(index), RichTextBoxFinds.MatchCase) <> -1 Then

                        srcFFA.[Select](srcFFA.Find(lines(index)), lines(index).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].weapon iw5_m9 // [")
                    End If
                Next
            End If
            If SuBMA2.SelectedItem = ("MP7") Then
                Dim lines As String() = New String() {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].weapon"}
                For index As Integer = 0 To lines.Length - 1
                    If srcFFA.Find(lines(index), RichTextBoxFinds.MatchCase) <> -1 Then

                        srcFFA.[Select](srcFFA.Find(lines(index)), lines(index).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].weapon iw5_mp7 // [")
                    End If
                Next
            End If
        End If
        ' The labels count loadouts from one, while the config indexes them from zero, so
        ' CustomClass1 writes index [0].
        If lblCCA1.Text = ("CustomClass1") Then
            ' For CustomClass1, both the key and the inserted text use allies.[0]. With P90
            ' chosen, "...allies.[0]...weapon" becomes "...allies.[0]...weapon iw5_p90 // [", and
            ' the lines for [1] through [4] are left untouched.
            If SuBMA2.SelectedItem = ("MP5") Then
                Dim lines As String() = New String() {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon"}
                For index As Integer = 0 To lines.Length - 1
                    If srcFFA.Find(lines(index), RichTextBoxFinds.MatchCase) <> -1 Then

                        srcFFA.[Select](srcFFA.Find(lines(index)), lines(index).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_mp5 // [")
                    End If
                Next
            End If
            If SuBMA2.SelectedItem = ("UMP45") Then
                Dim lines As String() = New String() {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon"}
                For index As Integer = 0 To lines.Length - 1
                    If srcFFA.Find(lines(index), RichTextBoxFinds.MatchCase) <> -1 Then

                        srcFFA.[Select](srcFFA.Find(lines(index)), lines(index).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_ump45 // [")
                    End If
                Next
            End If
            If SuBMA2.SelectedItem = ("PP90M1") Then
                Dim lines As String() = New String() {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon"}
                For index As Integer = 0 To lines.Length - 1
                    If srcFFA.Find(lines(index), RichTextBoxFinds.MatchCase) <> -1 Then

                        srcFFA.[Select](srcFFA.Find(lines(index)), lines(index).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_pp90m1 // [")
                    End If
                Next
            End If
            If SuBMA2.SelectedItem = ("P90") Then
                Dim lines As String() = New String() {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon"}
                For index As Integer = 0 To lines.Length - 1
                    If srcFFA.Find(lines(index), RichTextBoxFinds.MatchCase) <> -1 Then

                        srcFFA.[Select](srcFFA.Find(lines(index)), lines(index).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_p90 // [")
                    End If
                Next
            End If
            If SuBMA2.SelectedItem = ("PM-9") Then
                Dim lines As String() = New String() {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon"}
                For index As Integer = 0 To lines.Length - 1
                    If srcFFA.Find(lines(index), RichTextBoxFinds.MatchCase) <> -1 Then

                        srcFFA.[Select](srcFFA.Find(lines(index)), lines(index).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_m9 // [")
                    End If
                Next
            End If
            ' After the last class block, srcFFA holds at most one edit from this event. Nothing
            ' in this handler stores srcFFA's text anywhere else, so the change lives in the
            ' control's text.
            If SuBMA2.SelectedItem = ("MP7") Then
                Dim lines As String() = New String() {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon"}
                For index As Integer = 0 To lines.Length - 1
                    If srcFFA.Find(lines(index), RichTextBoxFinds.MatchCase) <> -1 Then

                        srcFFA.[Select](srcFFA.Find(lines(index)), lines(index).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_mp7 // [")
                    End If
                Next
            End If
        End If
        ' From here on the work depends only on the weapon, not on the loadout label. All six
        ' weapons currently fill identical lists, and only the picture differs between them.
        If SuBMA2.SelectedItem = ("MP5") Then
            ' The picture always goes to ImgPri on the Team1Class1 default form instance,
            ' whichever loadout label is shown. Reading My.Forms.Team1Class1 creates that instance
            ' if it does not exist yet.
            My.Forms.Team1Class1.ImgPri.Image = My.Resources.mp5
            ' Clearing before adding keeps repeated selections from stacking duplicate entries. It
            ' also clears whatever was selected in this list.
            PriFertig1.Items.Clear()
            ' The seven entries are added in a fixed order, so "Finish" sits at index 0 and
            ' "Stability" at index 6.
            PriFertig1.Items.Add("Finish")
            PriFertig1.Items.Add("Kick")
            PriFertig1.Items.Add("Range")
            PriFertig1.Items.Add("Attachment")
            PriFertig1.Items.Add("Focus")
            PriFertig1.Items.Add("Melee")
            PriFertig1.Items.Add("Stability")
            ' Selecting "Stability" by value works because it was added just above. It becomes the
            ' selected entry at index 6, so after every weapon change this list shows "Stability"
            ' instead of being left with no selection by the Clear.
            PriFertig1.SelectedItem = ("Stability")
            ' Both attachment lists get the same nine entries in the same order, so each index
            ' means the same entry in PriPerk11 and PriPerk21.
            PriPerk11.Items.Clear()
            ' The Clear above also removed PriPerk11's selection, and unlike PriFertig1 no new
            ' selection is set here. Both attachment lists therefore begin each weapon change with
            ' nothing chosen.
            PriPerk11.Items.Add("Red Dot Sight")
            PriPerk11.Items.Add("Silencer")
            PriPerk11.Items.Add("Rapid Fire")
            PriPerk11.Items.Add("ACOG Scope")
            PriPerk11.Items.Add("Holographic Sight")
            PriPerk11.Items.Add("HAMR Scope")
            PriPerk11.Items.Add("Hybrid Sight")
            PriPerk11.Items.Add("Extended Mags")
            PriPerk11.Items.Add("Thermal")
            PriPerk21.Items.Clear()
            PriPerk21.Items.Add("Red Dot Sight")
            PriPerk21.Items.Add("Silencer")
            PriPerk21.Items.Add("Rapid Fire")
            PriPerk21.Items.Add("ACOG Scope")
            PriPerk21.Items.Add("Holographic Sight")
            PriPerk21.Items.Add("HAMR Scope")
            PriPerk21.Items.Add("Hybrid Sight")
            PriPerk21.Items.Add("Extended Mags")
            PriPerk21.Items.Add("Thermal")
        End If
        ' The UMP45 picture block runs whether or not any config line was rewritten above. Each
        ' picture block tests SuBMA2.SelectedItem again instead of reusing the earlier match.
        If SuBMA2.SelectedItem = ("UMP45") Then
            ' The resource names follow the list items in lower case (mp5, ump45, pp90m1, p90,
            ' mp7), and pm9 drops the hyphen. My.Resources exposes each resource as a typed
            ' property, so a misspelled name here fails at compile time rather than at run time.
            My.Forms.Team1Class1.ImgPri.Image = My.Resources.ump45
            PriFertig1.Items.Clear()
            PriFertig1.Items.Add("Finish")
            PriFertig1.Items.Add("Kick")
            PriFertig1.Items.Add("Range")
            PriFertig1.Items.Add("Attachment")
            PriFertig1.Items.Add("Focus")
            PriFertig1.Items.Add("Melee")
            ' PriFertig1 is rebuilt in full even when it already holds these entries. The
            ' Clear-then-Add sequence resets it to exactly these seven, whatever it held before.
            PriFertig1.Items.Add("Stability")
            PriFertig1.SelectedItem = ("Stability")
            PriPerk11.Items.Clear()
            PriPerk11.Items.Add("Red Dot Sight")
            PriPerk11.Items.Add("Silencer")
            PriPerk11.Items.Add("Rapid Fire")
            PriPerk11.Items.Add("ACOG Scope")
            PriPerk11.Items.Add("Holographic Sight")
            PriPerk11.Items.Add("HAMR Scope")
            PriPerk11.Items.Add("Hybrid Sight")
            PriPerk11.Items.Add("Extended Mags")
            PriPerk11.Items.Add("Thermal")
            PriPerk21.Items.Clear()
            PriPerk21.Items.Add("Red Dot Sight")
            PriPerk21.Items.Add("Silencer")
            PriPerk21.Items.Add("Rapid Fire")
            PriPerk21.Items.Add("ACOG Scope")
            PriPerk21.Items.Add("Holographic Sight")
            PriPerk21.Items.Add("HAMR Scope")
            PriPerk21.Items.Add("Hybrid Sight")
            PriPerk21.Items.Add("Extended Mags")
            PriPerk21.Items.Add("Thermal")
        End If
        ' Every weapon block rebuilds the three lists in the same order: PriFertig1, then
        ' PriPerk11, then PriPerk21. Each list is cleared before its entries are added.
        If SuBMA2.SelectedItem = ("PP90M1") Then
            My.Forms.Team1Class1.ImgPri.Image = My.Resources.pp90m1
            PriFertig1.Items.Clear()
            PriFertig1.Items.Add("Finish")
            PriFertig1.Items.Add("Kick")
            PriFertig1.Items.Add("Range")
            PriFertig1.Items.Add("Attachment")
            PriFertig1.Items.Add("Focus")
            PriFertig1.Items.Add("Melee")
            PriFertig1.Items.Add("Stability")
            PriFertig1.SelectedItem = ("Stability")
            PriPerk11.Items.Clear()
            PriPerk11.Items.Add("Red Dot Sight")
            PriPerk11.Items.Add("Silencer")
            PriPerk11.Items.Add("Rapid Fire")
            PriPerk11.Items.Add("ACOG Scope")
            PriPerk11.Items.Add("Holographic Sight")
            PriPerk11.Items.Add("HAMR Scope")
            PriPerk11.Items.Add("Hybrid Sight")
            PriPerk11.Items.Add("Extended Mags")
            PriPerk11.Items.Add("Thermal")
            ' PriPerk21 receives exactly the entries given to PriPerk11, so "Red Dot Sight" is at
            ' index 0 and "Thermal" at index 8 in both.
            PriPerk21.Items.Clear()
            PriPerk21.Items.Add("Red Dot Sight")
            PriPerk21.Items.Add("Silencer")
            PriPerk21.Items.Add("Rapid Fire")
            PriPerk21.Items.Add("ACOG Scope")
            PriPerk21.Items.Add("Holographic Sight")
            PriPerk21.Items.Add("HAMR Scope")
            PriPerk21.Items.Add("Hybrid Sight")
            PriPerk21.Items.Add("Extended Mags")
            PriPerk21.Items.Add("Thermal")
        End If
        ' Choosing P90 after MP5 swaps the picture and rebuilds lists with the same text, since
        ' every block adds identical entries. The visible change in the lists is that earlier
        ' attachment choices are cleared and PriFertig1 returns to "Stability".
        If SuBMA2.SelectedItem = ("P90") Then
            My.Forms.Team1Class1.ImgPri.Image = My.Resources.p90
            PriFertig1.Items.Clear()
            PriFertig1.Items.Add("Finish")
            PriFertig1.Items.Add("Kick")
            PriFertig1.Items.Add("Range")
            PriFertig1.Items.Add("Attachment")
            PriFertig1.Items.Add("Focus")
            PriFertig1.Items.Add("Melee")
            PriFertig1.Items.Add("Stability")
            PriFertig1.SelectedItem = ("Stability")
            PriPerk11.Items.Clear()
            PriPerk11.Items.Add("Red Dot Sight")
            PriPerk11.Items.Add("Silencer")
            PriPerk11.Items.Add("Rapid Fire")
            PriPerk11.Items.Add("ACOG Scope")
            PriPerk11.Items.Add("Holographic Sight")
            PriPerk11.Items.Add("HAMR Scope")
            PriPerk11.Items.Add("Hybrid Sight")
            PriPerk11.Items.Add("Extended Mags")
            PriPerk11.Items.Add("Thermal")
            PriPerk21.Items.Clear()
            PriPerk21.Items.Add("Red Dot Sight")
            PriPerk21.Items.Add("Silencer")
            PriPerk21.Items.Add("Rapid Fire")
            PriPerk21.Items.Add("ACOG Scope")
            PriPerk21.Items.Add("Holographic Sight")
            PriPerk21.Items.Add("HAMR Scope")
            PriPerk21.Items.Add("Hybrid Sight")
            PriPerk21.Items.Add("Extended Mags")
            PriPerk21.Items.Add("Thermal")
        End If
        ' The "PM-9" spelling tested here is the same as in each class block above, so the config
        ' line and the picture change together when that item is picked.
        If SuBMA2.SelectedItem = ("PM-9") Then
            ' The resource name pm9 follows the list item "PM-9", while the config value written
            ' above is iw5_m9.
            My.Forms.Team1Class1.ImgPri.Image = My.Resources.pm9
            PriFertig1.Items.Clear()
            PriFertig1.Items.Add("Finish")
            PriFertig1.Items.Add("Kick")
            PriFertig1.Items.Add("Range")
            PriFertig1.Items.Add("Attachment")
            PriFertig1.Items.Add("Focus")
            PriFertig1.Items.Add("Melee")
            PriFertig1.Items.Add("Stability")
            PriFertig1.SelectedItem = ("Stability")
            PriPerk11.Items.Clear()
            PriPerk11.Items.Add("Red Dot Sight")
            PriPerk11.Items.Add("Silencer")
            PriPerk11.Items.Add("Rapid Fire")
            PriPerk11.Items.Add("ACOG Scope")
            PriPerk11.Items.Add("Holographic Sight")
            PriPerk11.Items.Add("HAMR Scope")
            PriPerk11.Items.Add("Hybrid Sight")
            PriPerk11.Items.Add("Extended Mags")
            PriPerk11.Items.Add("Thermal")
            PriPerk21.Items.Clear()
            PriPerk21.Items.Add("Red Dot Sight")
            PriPerk21.Items.Add("Silencer")
            PriPerk21.Items.Add("Rapid Fire")
            PriPerk21.Items.Add("ACOG Scope")
            PriPerk21.Items.Add("Holographic Sight")
            PriPerk21.Items.Add("HAMR Scope")
            PriPerk21.Items.Add("Hybrid Sight")
            PriPerk21.Items.Add("Extended Mags")
            PriPerk21.Items.Add("Thermal")
        End If
        ' When no picture block matches, for example when SuBMA2 holds an item outside these six,
        ' the picture and all three lists keep whatever an earlier selection put there.
        If SuBMA2.SelectedItem = ("MP7") Then
            ' MP7 closes the chain of six picture blocks. As with the others, its image goes to
            ' the Team1Class1 instance's ImgPri, whichever loadout label is shown.
            My.Forms.Team1Class1.ImgPri.Image = My.Resources.mp7
            PriFertig1.Items.Clear()
            PriFertig1.Items.Add("Finish")
            PriFertig1.Items.Add("Kick")
            PriFertig1.Items.Add("Range")
            PriFertig1.Items.Add("Attachment")
            PriFertig1.Items.Add("Focus")
            PriFertig1.Items.Add("Melee")
            PriFertig1.Items.Add("Stability")
            PriFertig1.SelectedItem = ("Stability")
            PriPerk11.Items.Clear()
            PriPerk11.Items.Add("Red Dot Sight")
            PriPerk11.Items.Add("Silencer")
            PriPerk11.Items.Add("Rapid Fire")
            PriPerk11.Items.Add("ACOG Scope")
            PriPerk11.Items.Add("Holographic Sight")
            PriPerk11.Items.Add("HAMR Scope")
            PriPerk11.Items.Add("Hybrid Sight")
            PriPerk11.Items.Add("Extended Mags")
            PriPerk11.Items.Add("Thermal")
            PriPerk21.Items.Clear()
            PriPerk21.Items.Add("Red Dot Sight")
            PriPerk21.Items.Add("Silencer")
            PriPerk21.Items.Add("Rapid Fire")
            PriPerk21.Items.Add("ACOG Scope")
            PriPerk21.Items.Add("Holographic Sight")
            PriPerk21.Items.Add("HAMR Scope")
            PriPerk21.Items.Add("Hybrid Sight")
            PriPerk21.Items.Add("Extended Mags")
            PriPerk21.Items.Add("Thermal")
        End If
    End Sub
End Class
