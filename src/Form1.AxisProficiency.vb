' Keeps the primary-weapon proficiency choice for one custom class in step with a configuration
' script held in the srcFFA rich text box, and with a preview image. The handler reads lblCCA.Text
' to pick one of five class slots, CustomClass1 to CustomClass5 mapping to axis indices [0] to
' [4], and reads PriFertig.SelectedItem to pick a specialty token. It finds the first
' case-sensitive match of that slot's weaponSetups.[0].buff prefix in srcFFA. It replaces that
' prefix with the prefix plus the chosen token and a trailing // [ marker. Afterwards it toggles
' PriPerk2 and sets Team1Class1.ImgFert to match the choice, whatever the class.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs on every selection change of PriFertig, including changes made from code. The work is
    ''' in two independent stages: a text edit gated by lblCCA.Text, then a display update that
    ''' ignores the class label. Each class block tests lblCCA.Text for exact equality with its own
    ''' name, so at most one block edits the text. A label outside CustomClass1 to CustomClass5
    ''' skips the edit entirely, while the display stage still runs.
    ''' </summary>
    Private Sub PriFertig_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PriFertig.SelectedIndexChanged
        ' The CustomClass5 label maps to slot index [4]. Every block follows the same rule, label
        ' number minus one, so for example CustomClass2 edits axis.[1].
        If lblCCA.Text = "CustomClass5" Then
            ' Like every other choice, this writes a .buff value, not a .weapon key.
            ' Afterwards the edited line still starts with the buff prefix. A later pick for this
            ' class then edits the same line again.
            If PriFertig.SelectedItem = "Attachment" Then
                ' The array holds a single prefix, so the loop body runs exactly once. The loop
                ' variable only carries the search string into Find and Select, and supplies the
                ' length of the selection.
                For Each SuchIdS3_1 As String In {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].buff"} 'Class 5 Pri. Waffe 1
                    ' Find returns the character index of the first case-sensitive match in the
                    ' whole text, or -1 when the prefix is absent. In that case the text box is
                    ' left untouched and nothing is reported.
                    If srcFFA.Find(SuchIdS3_1, RichTextBoxFinds.MatchCase) <> -1 Then
                        ' The selection covers only the prefix itself, not the rest of the line,
                        ' so whatever followed the prefix survives the replacement. For example, a
                        ' line ending in .buff specialty_moredamage becomes .buff specialty_bling
                        ' // [ specialty_moredamage after choosing Attachment.
                        srcFFA.Select(srcFFA.Find(SuchIdS3_1), SuchIdS3_1.Length)
                        ' The inserted text starts with the same prefix it replaces, which is why
                        ' repeated picks stack. Picking Damage after the Attachment example above
                        ' yields .buff specialty_moredamage // [ specialty_bling // [
                        ' specialty_moredamage, each pick pushing the older tokens further right.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].buff specialty_bling // ["
                    End If
                Next
            End If
            ' Every choice is tested with its own If rather than ElseIf, but the item names
            ' differ, so at most one branch writes. The labels do not spell the written values.
            ' Impact writes specialty_bulletpenetration, Speed writes specialty_lightweight and
            ' Kick and Stability write specialty_reducedsway.
            If PriFertig.SelectedItem = "Impact" Then
                ' This branch and the ones below differ from the Attachment branch only in the
                ' token they write. The prefix, the search and the selection steps are identical.
                For Each SuchIdS3_1 As String In {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].buff"} 'Class 5 Pri. Waffe 1
                    If srcFFA.Find(SuchIdS3_1, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(SuchIdS3_1), SuchIdS3_1.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].buff specialty_bulletpenetration // ["
                    End If
                Next
            End If
            ' SelectedItem is an Object, so comparing it with a string literal uses late-bound
            ' equality. A branch fires only when the item text equals one of these literals
            ' exactly.
            If PriFertig.SelectedItem = "Damage" Then
                For Each SuchIdS3_1 As String In {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].buff"} 'Class 5 Pri. Waffe 1
                    If srcFFA.Find(SuchIdS3_1, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(SuchIdS3_1), SuchIdS3_1.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].buff specialty_moredamage // ["
                    End If
                Next
            End If
            ' No branch uses ElseIf. If two items ever shared the same text, both matching
            ' branches would run in order, and the second replacement would stack on the first as
            ' shown above.
            If PriFertig.SelectedItem = "Melee" Then
                For Each SuchIdS3_1 As String In {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].buff"} 'Class 5 Pri. Waffe 1
                    If srcFFA.Find(SuchIdS3_1, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(SuchIdS3_1), SuchIdS3_1.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].buff specialty_fastermelee // ["
                    End If
                Next
            End If
            If PriFertig.SelectedItem = "Focus" Then
                For Each SuchIdS3_1 As String In {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].buff"} 'Class 5 Pri. Waffe 1
                    If srcFFA.Find(SuchIdS3_1, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(SuchIdS3_1), SuchIdS3_1.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].buff specialty_sharp_focus // ["
                    End If
                Next
            End If
            ' An item whose text matches none of these literals leaves srcFFA unchanged for this
            ' class. The display stage at the end reacts only to the same set of names.
            If PriFertig.SelectedItem = "Range" Then
                For Each SuchIdS3_1 As String In {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].buff"} 'Class 5 Pri. Waffe 1
                    If srcFFA.Find(SuchIdS3_1, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(SuchIdS3_1), SuchIdS3_1.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].buff specialty_longerrange // ["
                    End If
                Next
            End If
            If PriFertig.SelectedItem = "Breath" Then
                For Each SuchIdS3_1 As String In {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].buff"} 'Class 5 Pri. Waffe 1
                    If srcFFA.Find(SuchIdS3_1, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(SuchIdS3_1), SuchIdS3_1.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].buff specialty_holdbreathwhileads // ["
                    End If
                Next
            End If
            If PriFertig.SelectedItem = "Speed" Then
                For Each SuchIdS3_1 As String In {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].buff"} 'Class 5 Pri. Waffe 1
                    If srcFFA.Find(SuchIdS3_1, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(SuchIdS3_1), SuchIdS3_1.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].buff specialty_lightweight // ["
                    End If
                Next
            End If
            ' Kick and Stability share one branch, so they produce identical script text, while
            ' the display stage below gives them different images. Or evaluates both comparisons,
            ' which has no side effect here.
            If PriFertig.SelectedItem = "Kick" Or PriFertig.SelectedItem = "Stability" Then
                For Each SuchIdS3_1 As String In {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].buff"} 'Class 5 Pri. Waffe 1
                    If srcFFA.Find(SuchIdS3_1, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(SuchIdS3_1), SuchIdS3_1.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].buff specialty_reducedsway // ["
                    End If
                Next
            End If
        End If
        '-------------------------------------------------------------------
        If lblCCA.Text = "CustomClass4" Then
            ' In the CustomClass4 block every search and replacement targets axis.[3]. Its choices
            ' and tokens match the CustomClass5 block one for one. A new choice therefore has to
            ' be added to all five blocks before it behaves the same for every class.
            If PriFertig.SelectedItem = "Attachment" Then
                For Each SuchIdS3_1 As String In {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].buff"} 'Class 4 Pri. Waffe 1
                    If srcFFA.Find(SuchIdS3_1, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(SuchIdS3_1), SuchIdS3_1.Length)
                        ' After this write, the buff prefix for axis.[3] still starts this line,
                        ' as in the CustomClass5 block.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].buff specialty_bling // ["
                    End If
                Next
            End If
            ' The search and the replacement both name axis.[3], so edits in this block never
            ' touch the lines of the other slots, whose prefixes differ in the bracketed index.
            If PriFertig.SelectedItem = "Impact" Then
                For Each SuchIdS3_1 As String In {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].buff"} 'Class 4 Pri. Waffe 1
                    If srcFFA.Find(SuchIdS3_1, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(SuchIdS3_1), SuchIdS3_1.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].buff specialty_bulletpenetration // ["
                    End If
                Next
            End If
            If PriFertig.SelectedItem = "Damage" Then
                For Each SuchIdS3_1 As String In {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].buff"} 'Class 4 Pri. Waffe 1
                    If srcFFA.Find(SuchIdS3_1, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(SuchIdS3_1), SuchIdS3_1.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].buff specialty_moredamage // ["
                    End If
                Next
            End If
            If PriFertig.SelectedItem = "Melee" Then
                For Each SuchIdS3_1 As String In {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].buff"} 'Class 4 Pri. Waffe 1
                    If srcFFA.Find(SuchIdS3_1, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(SuchIdS3_1), SuchIdS3_1.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].buff specialty_fastermelee // ["
                    End If
                Next
            End If
            If PriFertig.SelectedItem = "Focus" Then
                For Each SuchIdS3_1 As String In {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].buff"} 'Class 4 Pri. Waffe 1
                    If srcFFA.Find(SuchIdS3_1, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(SuchIdS3_1), SuchIdS3_1.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].buff specialty_sharp_focus // ["
                    End If
                Next
            End If
            If PriFertig.SelectedItem = "Range" Then
                For Each SuchIdS3_1 As String In {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].buff"} 'Class 4 Pri. Waffe 1
                    If srcFFA.Find(SuchIdS3_1, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(SuchIdS3_1), SuchIdS3_1.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].buff specialty_longerrange // ["
                    End If
                Next
            End If
            If PriFertig.SelectedItem = "Breath" Then
                For Each SuchIdS3_1 As String In {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].buff"} 'Class 4 Pri. Waffe 1
                    If srcFFA.Find(SuchIdS3_1, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(SuchIdS3_1), SuchIdS3_1.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].buff specialty_holdbreathwhileads // ["
                    End If
                Next
            End If
            If PriFertig.SelectedItem = "Speed" Then
                For Each SuchIdS3_1 As String In {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].buff"} 'Class 4 Pri. Waffe 1
                    If srcFFA.Find(SuchIdS3_1, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(SuchIdS3_1), SuchIdS3_1.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].buff specialty_lightweight // ["
                    End If
                Next
            End If
            If PriFertig.SelectedItem = "Kick" Or PriFertig.SelectedItem = "Stability" Then
                For Each SuchIdS3_1 As String In {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].buff"} 'Class 4 Pri. Waffe 1
                    If srcFFA.Find(SuchIdS3_1, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(SuchIdS3_1), SuchIdS3_1.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].buff specialty_reducedsway // ["
                    End If
                Next
            End If
        End If
        '-------------------------------------------------------------------
        If lblCCA.Text = "CustomClass3" Then
            ' CustomClass3 maps to axis.[2]. Choosing Range here, for example, rewrites the first
            ' axis.[2] weaponSetups.[0].buff prefix to end in specialty_longerrange // [.
            If PriFertig.SelectedItem = "Attachment" Then
                ' If the text holds no axis.[2] buff line, Find returns -1 and the branch does
                ' nothing. The slot's line must already exist in srcFFA for a choice to take
                ' effect; it is never created.
                For Each SuchIdS3_1 As String In {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].buff"} 'Class 3 Pri. Waffe 1
                    If srcFFA.Find(SuchIdS3_1, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(SuchIdS3_1), SuchIdS3_1.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].buff specialty_bling // ["
                    End If
                Next
            End If
            If PriFertig.SelectedItem = "Impact" Then
                For Each SuchIdS3_1 As String In {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].buff"} 'Class 3 Pri. Waffe 1
                    If srcFFA.Find(SuchIdS3_1, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(SuchIdS3_1), SuchIdS3_1.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].buff specialty_bulletpenetration // ["
                    End If
                Next
            End If
            If PriFertig.SelectedItem = "Damage" Then
                For Each SuchIdS3_1 As String In {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].buff"} 'Class 3 Pri. Waffe 1
                    If srcFFA.Find(SuchIdS3_1, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(SuchIdS3_1), SuchIdS3_1.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].buff specialty_moredamage // ["
                    End If
                Next
            End If
            If PriFertig.SelectedItem = "Melee" Then
                For Each SuchIdS3_1 As String In {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].buff"} 'Class 3 Pri. Waffe 1
                    If srcFFA.Find(SuchIdS3_1, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(SuchIdS3_1), SuchIdS3_1.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].buff specialty_fastermelee // ["
                    End If
                Next
            End If
            If PriFertig.SelectedItem = "Focus" Then
                For Each SuchIdS3_1 As String In {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].buff"} 'Class 3 Pri. Waffe 1
                    If srcFFA.Find(SuchIdS3_1, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(SuchIdS3_1), SuchIdS3_1.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].buff specialty_sharp_focus // ["
                    End If
                Next
            End If
            If PriFertig.SelectedItem = "Range" Then
                For Each SuchIdS3_1 As String In {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].buff"} 'Class 3 Pri. Waffe 1
                    If srcFFA.Find(SuchIdS3_1, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(SuchIdS3_1), SuchIdS3_1.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].buff specialty_longerrange // ["
                    End If
                Next
            End If
            If PriFertig.SelectedItem = "Breath" Then
                For Each SuchIdS3_1 As String In {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].buff"} 'Class 3 Pri. Waffe 1
                    If srcFFA.Find(SuchIdS3_1, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(SuchIdS3_1), SuchIdS3_1.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].buff specialty_holdbreathwhileads // ["
                    End If
                Next
            End If
            ' Speed writes the same token for this slot as for every other slot, so the script for
            ' a class depends only on the chosen item and the class index.
            If PriFertig.SelectedItem = "Speed" Then
                For Each SuchIdS3_1 As String In {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].buff"} 'Class 3 Pri. Waffe 1
                    If srcFFA.Find(SuchIdS3_1, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(SuchIdS3_1), SuchIdS3_1.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].buff specialty_lightweight // ["
                    End If
                Next
            End If
            If PriFertig.SelectedItem = "Kick" Or PriFertig.SelectedItem = "Stability" Then
                For Each SuchIdS3_1 As String In {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].buff"} 'Class 3 Pri. Waffe 1
                    If srcFFA.Find(SuchIdS3_1, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(SuchIdS3_1), SuchIdS3_1.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].buff specialty_reducedsway // ["
                    End If
                Next
            End If
        End If
        '-------------------------------------------------------------------
        If lblCCA.Text = "CustomClass2" Then
            ' CustomClass2 maps to axis.[1], the second slot in the script's zero-based class
            ' list.
            If PriFertig.SelectedItem = "Attachment" Then
                For Each SuchIdS3_1 As String In {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].buff"} 'Class 2 Pri. Waffe 1
                    If srcFFA.Find(SuchIdS3_1, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(SuchIdS3_1), SuchIdS3_1.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].buff specialty_bling // ["
                    End If
                Next
            End If
            If PriFertig.SelectedItem = "Impact" Then
                For Each SuchIdS3_1 As String In {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].buff"} 'Class 2 Pri. Waffe 1
                    If srcFFA.Find(SuchIdS3_1, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(SuchIdS3_1), SuchIdS3_1.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].buff specialty_bulletpenetration // ["
                    End If
                Next
            End If
            If PriFertig.SelectedItem = "Damage" Then
                For Each SuchIdS3_1 As String In {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].buff"} 'Class 2 Pri. Waffe 1
                    If srcFFA.Find(SuchIdS3_1, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(SuchIdS3_1), SuchIdS3_1.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].buff specialty_moredamage // ["
                    End If
                Next
            End If
            If PriFertig.SelectedItem = "Melee" Then
                For Each SuchIdS3_1 As String In {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].buff"} 'Class 2 Pri. Waffe 1
                    If srcFFA.Find(SuchIdS3_1, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(SuchIdS3_1), SuchIdS3_1.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].buff specialty_fastermelee // ["
                    End If
                Next
            End If
            If PriFertig.SelectedItem = "Focus" Then
                For Each SuchIdS3_1 As String In {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].buff"} 'Class 2 Pri. Waffe 1
                    If srcFFA.Find(SuchIdS3_1, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(SuchIdS3_1), SuchIdS3_1.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].buff specialty_sharp_focus // ["
                    End If
                Next
            End If
            If PriFertig.SelectedItem = "Range" Then
                For Each SuchIdS3_1 As String In {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].buff"} 'Class 2 Pri. Waffe 1
                    If srcFFA.Find(SuchIdS3_1, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(SuchIdS3_1), SuchIdS3_1.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].buff specialty_longerrange // ["
                    End If
                Next
            End If
            If PriFertig.SelectedItem = "Breath" Then
                For Each SuchIdS3_1 As String In {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].buff"} 'Class 2 Pri. Waffe 1
                    If srcFFA.Find(SuchIdS3_1, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(SuchIdS3_1), SuchIdS3_1.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].buff specialty_holdbreathwhileads // ["
                    End If
                Next
            End If
            If PriFertig.SelectedItem = "Speed" Then
                For Each SuchIdS3_1 As String In {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].buff"} 'Class 2 Pri. Waffe 1
                    If srcFFA.Find(SuchIdS3_1, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(SuchIdS3_1), SuchIdS3_1.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].buff specialty_lightweight // ["
                    End If
                Next
            End If
            ' As in the other blocks, Kick and Stability here write one shared token for axis.[1],
            ' so switching between those two items still adds another stacked entry to the line.
            If PriFertig.SelectedItem = "Kick" Or PriFertig.SelectedItem = "Stability" Then
                For Each SuchIdS3_1 As String In {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].buff"} 'Class 2 Pri. Waffe 1
                    If srcFFA.Find(SuchIdS3_1, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(SuchIdS3_1), SuchIdS3_1.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].buff specialty_reducedsway // ["
                    End If
                Next
            End If
        End If
        '-------------------------------------------------------------------
        If lblCCA.Text = "CustomClass1" Then
            ' CustomClass1 maps to axis.[0]. This is the last class block, and the display stage
            ' that follows runs even when none of the five labels matched.
            If PriFertig.SelectedItem = "Attachment" Then
                ' Find searches the whole text from the start. If this prefix appears more than
                ' once, only the first occurrence is rewritten, and later copies keep their old
                ' value.
                For Each SuchIdS3_1 As String In {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].buff"} 'Class 1 Pri. Waffe 1
                    If srcFFA.Find(SuchIdS3_1, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(SuchIdS3_1), SuchIdS3_1.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].buff specialty_bling // ["
                    End If
                Next
            End If
            If PriFertig.SelectedItem = "Impact" Then
                For Each SuchIdS3_1 As String In {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].buff"} 'Class 1 Pri. Waffe 1
                    If srcFFA.Find(SuchIdS3_1, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(SuchIdS3_1), SuchIdS3_1.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].buff specialty_bulletpenetration // ["
                    End If
                Next
            End If
            If PriFertig.SelectedItem = "Damage" Then
                For Each SuchIdS3_1 As String In {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].buff"} 'Class 1 Pri. Waffe 1
                    If srcFFA.Find(SuchIdS3_1, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(SuchIdS3_1), SuchIdS3_1.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].buff specialty_moredamage // ["
                    End If
                Next
            End If
            If PriFertig.SelectedItem = "Melee" Then
                For Each SuchIdS3_1 As String In {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].buff"} 'Class 1 Pri. Waffe 1
                    If srcFFA.Find(SuchIdS3_1, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(SuchIdS3_1), SuchIdS3_1.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].buff specialty_fastermelee // ["
                    End If
                Next
            End If
            If PriFertig.SelectedItem = "Focus" Then
                For Each SuchIdS3_1 As String In {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].buff"} 'Class 1 Pri. Waffe 1
                    If srcFFA.Find(SuchIdS3_1, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(SuchIdS3_1), SuchIdS3_1.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].buff specialty_sharp_focus // ["
                    End If
                Next
            End If
            If PriFertig.SelectedItem = "Range" Then
                For Each SuchIdS3_1 As String In {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].buff"} 'Class 1 Pri. Waffe 1
                    If srcFFA.Find(SuchIdS3_1, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(SuchIdS3_1), SuchIdS3_1.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].buff specialty_longerrange // ["
                    End If
                Next
            End If
            If PriFertig.SelectedItem = "Breath" Then
                For Each SuchIdS3_1 As String In {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].buff"} 'Class 1 Pri. Waffe 1
                    If srcFFA.Find(SuchIdS3_1, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(SuchIdS3_1), SuchIdS3_1.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].buff specialty_holdbreathwhileads // ["
                    End If
                Next
            End If
            If PriFertig.SelectedItem = "Speed" Then
                For Each SuchIdS3_1 As String In {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].buff"} 'Class 1 Pri. Waffe 1
                    If srcFFA.Find(SuchIdS3_1, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(SuchIdS3_1), SuchIdS3_1.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].buff specialty_lightweight // ["
                    End If
                Next
            End If
            If PriFertig.SelectedItem = "Kick" Or PriFertig.SelectedItem = "Stability" Then
                For Each SuchIdS3_1 As String In {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].buff"} 'Class 1 Pri. Waffe 1
                    If srcFFA.Find(SuchIdS3_1, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(SuchIdS3_1), SuchIdS3_1.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].buff specialty_reducedsway // ["
                    End If
                Next
            End If
        End If
        '-------------------------------------------------------------------
        If PriFertig.SelectedItem = "Attachment" Then PriPerk2.Visible = True
        ' The preview always goes to Team1Class1.ImgFert, whichever of the five classes was edited
        ' above. Attachment is the only choice that makes PriPerk2 visible on the line before;
        ' each other listed choice hides it.
        If PriFertig.SelectedItem = "Attachment" Then Team1Class1.ImgFert.Image = My.Resources.attachmensts

        ' Each choice sets visibility and image in two separate tests. A choice missing from this
        ' list leaves both PriPerk2 and the image as they were after the previous pick.
        If PriFertig.SelectedItem = "Breath" Then PriPerk2.Visible = False
        ' My.Resources members are strongly typed properties, so a renamed or removed image
        ' resource shows up as a compile error on these lines rather than at run time.
        If PriFertig.SelectedItem = "Breath" Then Team1Class1.ImgFert.Image = My.Resources.breat

        If PriFertig.SelectedItem = "Damage" Then PriPerk2.Visible = False
        If PriFertig.SelectedItem = "Damage" Then Team1Class1.ImgFert.Image = My.Resources.damage

        If PriFertig.SelectedItem = "Focus" Then PriPerk2.Visible = False
        If PriFertig.SelectedItem = "Focus" Then Team1Class1.ImgFert.Image = My.Resources.focus

        If PriFertig.SelectedItem = "Impact" Then PriPerk2.Visible = False
        If PriFertig.SelectedItem = "Impact" Then Team1Class1.ImgFert.Image = My.Resources.impact

        If PriFertig.SelectedItem = "Kick" Then PriPerk2.Visible = False
        ' Kick gets its own image, even though its script branch above wrote the same token as
        ' Stability.
        If PriFertig.SelectedItem = "Kick" Then Team1Class1.ImgFert.Image = My.Resources.Kick

        If PriFertig.SelectedItem = "Melee" Then PriPerk2.Visible = False
        If PriFertig.SelectedItem = "Melee" Then Team1Class1.ImgFert.Image = My.Resources.melee

        If PriFertig.SelectedItem = "Range" Then PriPerk2.Visible = False
        ' Range only changes the display here. The text edit for it already happened in whichever
        ' class block matched lblCCA.Text.
        If PriFertig.SelectedItem = "Range" Then Team1Class1.ImgFert.Image = My.Resources.Range

        If PriFertig.SelectedItem = "Speed" Then PriPerk2.Visible = False
        If PriFertig.SelectedItem = "Speed" Then Team1Class1.ImgFert.Image = My.Resources.speed

        ' Stability, like the others, hides PriPerk2 and changes the preview.
        If PriFertig.SelectedItem = "Stability" Then PriPerk2.Visible = False
        ' Stability wrote specialty_reducedsway above, the same token as Kick, so after the
        ' handler finishes only this image tells the two choices apart.
        If PriFertig.SelectedItem = "Stability" Then Team1Class1.ImgFert.Image = My.Resources.Stability
    End Sub

End Class
