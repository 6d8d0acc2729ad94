' Keeps the second perk of an allied custom class in step across three controls: the ListPerk21
' list, the config text in the srcFFA rich text box, and the perk icon on Team1Class1. When the
' list selection changes, lblCCA1 picks which allies entry is edited: CustomClass1 to CustomClass5
' map to [0] to [4]. The chosen perk's value is then written after the matching perks.[2] key in
' srcFFA. After that, the ImgPerk2 picture is set to the icon for the same perk. No state is held
' in fields. lblCCA1 must already name the class before the list changes, and srcFFA must already
' contain the key text for the edit to land.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every selection change, including changes made from code. There are two independent
    ''' stages: the text edit depends on both lblCCA1 and the selected perk, and the icon update at
    ''' the end depends only on the perk. When SelectedItem is Nothing, every string comparison
    ''' below is False, so neither stage changes anything.
    ''' </summary>
    Private Sub ListPerk21_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListPerk21.SelectedIndexChanged
        ' CustomClass5 maps to allies index [4]. The four blocks below repeat the same pattern for
        ' CustomClass4 down to CustomClass1 with indexes [3] to [0]. The label is compared as
        ' exact text, so label text that matches none of the five leaves srcFFA untouched.
        If lblCCA1.Text = "CustomClass5" Then
            ' SelectedItem can equal only one of the five perk names, so at most one of these
            ' blocks runs and at most one replacement happens per event.
            If ListPerk21.SelectedItem = "Quickdraw" Then
                ' The array holds a single search key: the full key prefix with no value after it.
                ' The loop below therefore runs exactly once.
                Dim oldnewperk() As String = {"gameOpt defaultClasses.allies.[4].class.perks.[2]"}
                ' perkIndex is declared by the For statement itself and runs from 0 to Length - 1,
                ' here only 0.
                For perkIndex = 0 To oldnewperk.Length - 1
                    ' Find returns -1 when the key is absent. In that case srcFFA is left
                    ' unchanged and no message is shown.
                    If Me.srcFFA.Find(oldnewperk(perkIndex), RichTextBoxFinds.MatchCase) <> -1 Then
                        ' Only the characters of the key itself are selected, starting at its
                        ' first occurrence in the text. Any value that already follows the key on
                        ' that line stays where it is.
                        Me.srcFFA.Select(srcFFA.Find(oldnewperk(perkIndex)), oldnewperk(perkIndex).Length)
                        ' Assigning SelectedText replaces only the selected key with the key, the
                        ' value and " // [". Example: "gameOpt
                        ' defaultClasses.allies.[4].class.perks.[2] specialty_hardline" becomes
                        ' "... perks.[2] specialty_quickdraw // [ specialty_hardline", so the old
                        ' value ends up after the inserted marker. The new text still starts with
                        ' the key, so a later selection finds the same spot again and inserts
                        ' another value in front.
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.perks.[2] specialty_quickdraw // ["
                    End If
                Next
            End If

            ' Hardline writes specialty_hardline. The steps match the Quickdraw block and differ
            ' only in the inserted value.
            If ListPerk21.SelectedItem = "Hardline" Then
                Dim oldnewperk() As String = {"gameOpt defaultClasses.allies.[4].class.perks.[2]"}

                For perkIndex = 0 To oldnewperk.Length - 1
                    If Me.srcFFA.Find(oldnewperk(perkIndex), RichTextBoxFinds.MatchCase) <> -1 Then
                        Me.srcFFA.Select(srcFFA.Find(oldnewperk(perkIndex)), oldnewperk(perkIndex).Length)
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.perks.[2] specialty_hardline // ["
                    End If
                Next
            End If

            ' Blast Shield writes its value with a leading underscore, _specialty_blastshield,
            ' exactly as in the literal. The same spelling appears for every class index.
            If ListPerk21.SelectedItem = "Blast Shield" Then
                Dim oldnewperk() As String = {"gameOpt defaultClasses.allies.[4].class.perks.[2]"}
                For perkIndex = 0 To oldnewperk.Length - 1
                    If Me.srcFFA.Find(oldnewperk(perkIndex), RichTextBoxFinds.MatchCase) <> -1 Then
                        Me.srcFFA.Select(srcFFA.Find(oldnewperk(perkIndex)), oldnewperk(perkIndex).Length)
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.perks.[2] _specialty_blastshield // ["
                    End If
                Next
            End If

            ' The display name Assassin maps to specialty_coldblooded, so the list text and the
            ' written value differ here.
            If ListPerk21.SelectedItem = "Assassin" Then
                Dim oldnewperk() As String = {"gameOpt defaultClasses.allies.[4].class.perks.[2]"}
                For perkIndex = 0 To oldnewperk.Length - 1
                    If Me.srcFFA.Find(oldnewperk(perkIndex), RichTextBoxFinds.MatchCase) <> -1 Then
                        Me.srcFFA.Select(srcFFA.Find(oldnewperk(perkIndex)), oldnewperk(perkIndex).Length)
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.perks.[2] specialty_coldblooded // ["
                    End If
                Next
            End If

            ' Overkill maps to specialty_twoprimaries. It is the last perk handled, so any other
            ' selected value writes nothing for this class.
            If ListPerk21.SelectedItem = "Overkill" Then
                Dim oldnewperk() As String = {"gameOpt defaultClasses.allies.[4].class.perks.[2]"}

                For perkIndex = 0 To oldnewperk.Length - 1
                    If Me.srcFFA.Find(oldnewperk(perkIndex), RichTextBoxFinds.MatchCase) <> -1 Then
                        Me.srcFFA.Select(srcFFA.Find(oldnewperk(perkIndex)), oldnewperk(perkIndex).Length)
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.perks.[2] specialty_twoprimaries // ["
                    End If
                Next
            End If
        End If

        ' CustomClass4 edits allies index [3]. Its five perk blocks match the CustomClass5 ones
        ' except for the index. The index in the search key and in the replacement text must stay
        ' equal, or the next selection would no longer find the rewritten key.
        If lblCCA1.Text = "CustomClass4" Then
            If ListPerk21.SelectedItem = "Quickdraw" Then
                Dim oldnewperk() As String = {"gameOpt defaultClasses.allies.[3].class.perks.[2]"}
                For perkIndex = 0 To oldnewperk.Length - 1
                    If Me.srcFFA.Find(oldnewperk(perkIndex), RichTextBoxFinds.MatchCase) <> -1 Then
                        Me.srcFFA.Select(srcFFA.Find(oldnewperk(perkIndex)), oldnewperk(perkIndex).Length)
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.perks.[2] specialty_quickdraw // ["
                    End If
                Next
            End If

            If ListPerk21.SelectedItem = "Hardline" Then
                Dim oldnewperk() As String = {"gameOpt defaultClasses.allies.[3].class.perks.[2]"}

                For perkIndex = 0 To oldnewperk.Length - 1
                    If Me.srcFFA.Find(oldnewperk(perkIndex), RichTextBoxFinds.MatchCase) <> -1 Then
                        Me.srcFFA.Select(srcFFA.Find(oldnewperk(perkIndex)), oldnewperk(perkIndex).Length)
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.perks.[2] specialty_hardline // ["
                    End If
                Next
            End If

            If ListPerk21.SelectedItem = "Blast Shield" Then
                Dim oldnewperk() As String = {"gameOpt defaultClasses.allies.[3].class.perks.[2]"}
                For perkIndex = 0 To oldnewperk.Length - 1
                    If Me.srcFFA.Find(oldnewperk(perkIndex), RichTextBoxFinds.MatchCase) <> -1 Then
                        Me.srcFFA.Select(srcFFA.Find(oldnewperk(perkIndex)), oldnewperk(perkIndex).Length)
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.perks.[2] _specialty_blastshield // ["
                    End If
                Next
            End If

            If ListPerk21.SelectedItem = "Assassin" Then
                Dim oldnewperk() As String = {"gameOpt defaultClasses.allies.[3].class.perks.[2]"}
                For perkIndex = 0 To oldnewperk.Length - 1
                    If Me.srcFFA.Find(oldnewperk(perkIndex), RichTextBoxFinds.MatchCase) <> -1 Then
                        Me.srcFFA.Select(srcFFA.Find(oldnewperk(perkIndex)), oldnewperk(perkIndex).Length)
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.perks.[2] specialty_coldblooded // ["
                    End If
                Next
            End If

            If ListPerk21.SelectedItem = "Overkill" Then
                Dim oldnewperk() As String = {"gameOpt defaultClasses.allies.[3].class.perks.[2]"}

                For perkIndex = 0 To oldnewperk.Length - 1
                    If Me.srcFFA.Find(oldnewperk(perkIndex), RichTextBoxFinds.MatchCase) <> -1 Then
                        Me.srcFFA.Select(srcFFA.Find(oldnewperk(perkIndex)), oldnewperk(perkIndex).Length)
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.perks.[2] specialty_twoprimaries // ["
                    End If
                Next
            End If
        End If

        ' CustomClass3 edits allies index [2]. The trailing perks.[2] is fixed in every key across
        ' all classes; only the allies index changes from block to block.
        If lblCCA1.Text = "CustomClass3" Then
            If ListPerk21.SelectedItem = "Quickdraw" Then
                Dim oldnewperk() As String = {"gameOpt defaultClasses.allies.[2].class.perks.[2]"}
                For perkIndex = 0 To oldnewperk.Length - 1
                    If Me.srcFFA.Find(oldnewperk(perkIndex), RichTextBoxFinds.MatchCase) <> -1 Then
                        Me.srcFFA.Select(srcFFA.Find(oldnewperk(perkIndex)), oldnewperk(perkIndex).Length)
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.perks.[2] specialty_quickdraw // ["
                    End If
                Next
            End If

            If ListPerk21.SelectedItem = "Hardline" Then
                Dim oldnewperk() As String = {"gameOpt defaultClasses.allies.[2].class.perks.[2]"}

                For perkIndex = 0 To oldnewperk.Length - 1
                    If Me.srcFFA.Find(oldnewperk(perkIndex), RichTextBoxFinds.MatchCase) <> -1 Then
                        Me.srcFFA.Select(srcFFA.Find(oldnewperk(perkIndex)), oldnewperk(perkIndex).Length)
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.perks.[2] specialty_hardline // ["
                    End If
                Next
            End If

            If ListPerk21.SelectedItem = "Blast Shield" Then
                Dim oldnewperk() As String = {"gameOpt defaultClasses.allies.[2].class.perks.[2]"}
                For perkIndex = 0 To oldnewperk.Length - 1
                    If Me.srcFFA.Find(oldnewperk(perkIndex), RichTextBoxFinds.MatchCase) <> -1 Then
                        Me.srcFFA.Select(srcFFA.Find(oldnewperk(perkIndex)), oldnewperk(perkIndex).Length)
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.perks.[2] _specialty_blastshield // ["
                    End If
                Next
            End If

            If ListPerk21.SelectedItem = "Assassin" Then
                Dim oldnewperk() As String = {"gameOpt defaultClasses.allies.[2].class.perks.[2]"}
                For perkIndex = 0 To oldnewperk.Length - 1
                    If Me.srcFFA.Find(oldnewperk(perkIndex), RichTextBoxFinds.MatchCase) <> -1 Then
                        Me.srcFFA.Select(srcFFA.Find(oldnewperk(perkIndex)), oldnewperk(perkIndex).Length)
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.perks.[2] specialty_coldblooded // ["
                    End If
                Next
            End If

            If ListPerk21.SelectedItem = "Overkill" Then
                Dim oldnewperk() As String = {"gameOpt defaultClasses.allies.[2].class.perks.[2]"}

                For perkIndex = 0 To oldnewperk.Length - 1
                    If Me.srcFFA.Find(oldnewperk(perkIndex), RichTextBoxFinds.MatchCase) <> -1 Then
                        Me.srcFFA.Select(srcFFA.Find(oldnewperk(perkIndex)), oldnewperk(perkIndex).Length)
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.perks.[2] specialty_twoprimaries // ["
                    End If
                Next
            End If
        End If

        ' CustomClass2 edits allies index [1], following the same key and replacement pattern as
        ' the blocks above.
        If lblCCA1.Text = "CustomClass2" Then
            If ListPerk21.SelectedItem = "Quickdraw" Then
                Dim oldnewperk() As String = {"gameOpt defaultClasses.allies.[1].class.perks.[2]"}
                For perkIndex = 0 To oldnewperk.Length - 1
                    If Me.srcFFA.Find(oldnewperk(perkIndex), RichTextBoxFinds.MatchCase) <> -1 Then
                        Me.srcFFA.Select(srcFFA.Find(oldnewperk(perkIndex)), oldnewperk(perkIndex).Length)
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.perks.[2] specialty_quickdraw // ["
                    End If
                Next
            End If

            If ListPerk21.SelectedItem = "Hardline" Then
                Dim oldnewperk() As String = {"gameOpt defaultClasses.allies.[1].class.perks.[2]"}

                For perkIndex = 0 To oldnewperk.Length - 1
                    If Me.srcFFA.Find(oldnewperk(perkIndex), RichTextBoxFinds.MatchCase) <> -1 Then
                        Me.srcFFA.Select(srcFFA.Find(oldnewperk(perkIndex)), oldnewperk(perkIndex).Length)
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.perks.[2] specialty_hardline // ["
                    End If
                Next
            End If

            If ListPerk21.SelectedItem = "Blast Shield" Then
                Dim oldnewperk() As String = {"gameOpt defaultClasses.allies.[1].class.perks.[2]"}
                For perkIndex = 0 To oldnewperk.Length - 1
                    If Me.srcFFA.Find(oldnewperk(perkIndex), RichTextBoxFinds.MatchCase) <> -1 Then
                        Me.srcFFA.Select(srcFFA.Find(oldnewperk(perkIndex)), oldnewperk(perkIndex).Length)
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.perks.[2] _specialty_blastshield // ["
                    End If
                Next
            End If

            If ListPerk21.SelectedItem = "Assassin" Then
                Dim oldnewperk() As String = {"gameOpt defaultClasses.allies.[1].class.perks.[2]"}
                For perkIndex = 0 To oldnewperk.Length - 1
                    If Me.srcFFA.Find(oldnewperk(perkIndex), RichTextBoxFinds.MatchCase) <> -1 Then
                        Me.srcFFA.Select(srcFFA.Find(oldnewperk(perkIndex)), oldnewperk(perkIndex).Length)
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.perks.[2] specialty_coldblooded // ["
                    End If
                Next
            End If

            If ListPerk21.SelectedItem = "Overkill" Then
                Dim oldnewperk() As String = {"gameOpt defaultClasses.allies.[1].class.perks.[2]"}

                For perkIndex = 0 To oldnewperk.Length - 1
                    If Me.srcFFA.Find(oldnewperk(perkIndex), RichTextBoxFinds.MatchCase) <> -1 Then
                        Me.srcFFA.Select(srcFFA.Find(oldnewperk(perkIndex)), oldnewperk(perkIndex).Length)
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.perks.[2] specialty_twoprimaries // ["
                    End If
                Next
            End If
        End If

        ' CustomClass1 edits allies index [0], the first allies entry and the last class checked
        ' in this handler.
        If lblCCA1.Text = "CustomClass1" Then
            If ListPerk21.SelectedItem = "Quickdraw" Then
                Dim oldnewperk() As String = {"gameOpt defaultClasses.allies.[0].class.perks.[2]"}
                For perkIndex = 0 To oldnewperk.Length - 1
                    If Me.srcFFA.Find(oldnewperk(perkIndex), RichTextBoxFinds.MatchCase) <> -1 Then
                        Me.srcFFA.Select(srcFFA.Find(oldnewperk(perkIndex)), oldnewperk(perkIndex).Length)
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.perks.[2] specialty_quickdraw // ["
                    End If
                Next
            End If

            If ListPerk21.SelectedItem = "Hardline" Then
                Dim oldnewperk() As String = {"gameOpt defaultClasses.allies.[0].class.perks.[2]"}

                For perkIndex = 0 To oldnewperk.Length - 1
                    If Me.srcFFA.Find(oldnewperk(perkIndex), RichTextBoxFinds.MatchCase) <> -1 Then
                        Me.srcFFA.Select(srcFFA.Find(oldnewperk(perkIndex)), oldnewperk(perkIndex).Length)
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.perks.[2] specialty_hardline // ["
                    End If
                Next
            End If

            If ListPerk21.SelectedItem = "Blast Shield" Then
                Dim oldnewperk() As String = {"gameOpt defaultClasses.allies.[0].class.perks.[2]"}
                For perkIndex = 0 To oldnewperk.Length - 1
                    If Me.srcFFA.Find(oldnewperk(perkIndex), RichTextBoxFinds.MatchCase) <> -1 Then
                        Me.srcFFA.Select(srcFFA.Find(oldnewperk(perkIndex)), oldnewperk(perkIndex).Length)
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.perks.[2] _specialty_blastshield // ["
                    End If
                Next
            End If

            If ListPerk21.SelectedItem = "Assassin" Then
                Dim oldnewperk() As String = {"gameOpt defaultClasses.allies.[0].class.perks.[2]"}
                For perkIndex = 0 To oldnewperk.Length - 1
                    If Me.srcFFA.Find(oldnewperk(perkIndex), RichTextBoxFinds.MatchCase) <> -1 Then
                        Me.srcFFA.Select(srcFFA.Find(oldnewperk(perkIndex)), oldnewperk(perkIndex).Length)
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.perks.[2] specialty_coldblooded // ["
                    End If
                Next
            End If

            If ListPerk21.SelectedItem = "Overkill" Then
                Dim oldnewperk() As String = {"gameOpt defaultClasses.allies.[0].class.perks.[2]"}

                For perkIndex = 0 To oldnewperk.Length - 1
                    ' In every block, the Find in the If and the Find inside Select each scan
                    ' srcFFA from the start, so the key is located twice per replacement.
                    If Me.srcFFA.Find(oldnewperk(perkIndex), RichTextBoxFinds.MatchCase) <> -1 Then
                        Me.srcFFA.Select(srcFFA.Find(oldnewperk(perkIndex)), oldnewperk(perkIndex).Length)
                        Me.srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.perks.[2] specialty_twoprimaries // ["
                    End If
                Next
            End If
        End If

        ' The icon update sits outside every lblCCA1 check. It always targets
        ' Team1Class1.ImgPerk2, whichever class the label names, and it runs even when the key was
        ' not found in srcFFA.
        If ListPerk21.SelectedItem = "Quickdraw" Then
            ' Resource names are used as they stand in the project resources. Each of the five
            ' perk names maps to exactly one image.
            Team1Class1.ImgPerk2.Image = My.Resources.Resources.quickdra
        End If
        If ListPerk21.SelectedItem = "Blast Shield" Then
            Team1Class1.ImgPerk2.Image = My.Resources.Resources.blastsh
        End If
        If ListPerk21.SelectedItem = "Hardline" Then
            Team1Class1.ImgPerk2.Image = My.Resources.Resources.hardliner
        End If
        If ListPerk21.SelectedItem = "Assassin" Then
            Team1Class1.ImgPerk2.Image = My.Resources.Resources.assassin
        End If
        ' If the selection is none of the five names, ImgPerk2 keeps whatever image it showed
        ' before.
        If ListPerk21.SelectedItem = "Overkill" Then
            Team1Class1.ImgPerk2.Image = My.Resources.Resources.overkill
        End If
    End Sub

End Class
