Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Class 1 Settings"
    ''' <summary>
    ''' Runs when SecPerk1 changes. lblCCA1.Text picks the class line to edit: CustomClassN maps to
    ''' allies.[N-1], so CustomClass5 edits allies.[4] and CustomClass1 edits allies.[0]. Any other
    ''' label text leaves srcFFA untouched, but the preview picture below is still updated. The
    ''' branches test exact, case-sensitive strings, so at most one class block and one attachment
    ''' branch do any work per call.
    ''' </summary>
    Private Sub SecPerk1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SecPerk1.SelectedIndexChanged
        'Gewehr 2 -Aufmunition 1
        If lblCCA1.Text = "CustomClass5" Then
            ' When no item is selected, SelectedItem is Nothing and none of the attachment
            ' branches match, so the text is left as it was.
            If SecPerk1.SelectedItem = "Red Dot Sight" Then
                ' The array holds a single key, so the loop body runs exactly once.
                Dim findclass(0) As String
                ' The key addresses attachment slot [0] of weaponSetups.[1] in allies class [4].
                ' Every branch of this block targets that same slot and differs only in the token
                ' it writes after the key.
                findclass(0) = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[1].attachment.[0]"
                ' Because the key sits in an array, the same find-and-replace could run over more
                ' keys by adding elements. With one element, h3 only ever takes the value 0.
                For h3 As Integer = 0 To findclass.Length - 1
                    ' Find returns -1 when the key is absent. A configuration without this line is
                    ' therefore left unchanged, with no error or message.
                    If srcFFA.Find(findclass(h3), RichTextBoxFinds.MatchCase) <> -1 Then
                        ' Find returns only the first occurrence, so only that one is replaced.
                        ' Only the key itself is selected, so the rest of the old line is kept
                        ' after the inserted text. For example, "...attachment.[0] none" becomes
                        ' "...attachment.[0] reflex // [ none".
                        srcFFA.Select(srcFFA.Find(findclass(h3)), findclass(h3).Length)
                        ' The new text starts with the same key it replaces, so a later change of
                        ' selection finds the line again.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[1].attachment.[0] reflex // ["
                    End If
                Next
            End If
            ' The attachment tests are separate If statements rather than ElseIf. SelectedItem can
            ' equal at most one of these strings, so at most one replacement runs per call.
            If SecPerk1.SelectedItem = "Silencer" Then
                Dim findclass(0) As String
                findclass(0) = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[1].attachment.[0]"
                For h3 As Integer = 0 To findclass.Length - 1
                    ' The MatchCase search only decides whether to edit. When it returns -1,
                    ' nothing in this branch selects or changes the text.
                    If srcFFA.Find(findclass(h3), RichTextBoxFinds.MatchCase) <> -1 Then
                        ' Find is called again to get the start position for Select. The selection
                        ' then spans exactly the key's length, so whatever followed the key stays
                        ' outside it and survives the replacement.
                        srcFFA.Select(srcFFA.Find(findclass(h3)), findclass(h3).Length)
                        ' The replacement begins with the key, so repeated choices stack on the
                        ' same line. Choosing Red Dot Sight and then Silencer turns
                        ' "...attachment.[0] none" into "...attachment.[0] reflex // [ none" and
                        ' then into "...attachment.[0] silencer // [ reflex // [ none".
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[1].attachment.[0] silencer // ["
                    End If
                Next
            End If
            ' The combo text Holographic Sight is written into the configuration as the token
            ' eotech.
            If SecPerk1.SelectedItem = "Holographic Sight" Then
                Dim findclass(0) As String
                findclass(0) = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[1].attachment.[0]"
                For h3 As Integer = 0 To findclass.Length - 1
                    If srcFFA.Find(findclass(h3), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(findclass(h3)), findclass(h3).Length)
                        ' Only the token between the key and " // [" differs from the other
                        ' branches in this block.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[1].attachment.[0] eotech // ["
                    End If
                Next
            End If
            ' The combo text Tactical Knife is written as the token tactical.
            If SecPerk1.SelectedItem = "Tactical Knife" Then
                Dim findclass(0) As String
                findclass(0) = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[1].attachment.[0]"
                For h3 As Integer = 0 To findclass.Length - 1
                    If srcFFA.Find(findclass(h3), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(findclass(h3)), findclass(h3).Length)
                        ' Each edit grows the text by one space, the token and the five characters
                        ' " // [". Here that is 1 + 8 + 5 = 14 characters per selection.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[1].attachment.[0] tactical // ["
                    End If
                Next
            End If
            ' Extended Mags is written as the token xmags.
            If SecPerk1.SelectedItem = "Extended Mags" Then
                Dim findclass(0) As String
                findclass(0) = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[1].attachment.[0]"
                For h3 As Integer = 0 To findclass.Length - 1
                    If srcFFA.Find(findclass(h3), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(findclass(h3)), findclass(h3).Length)
                        ' The xmags edit adds 1 + 5 + 5 = 11 characters, because the key itself is
                        ' replaced by an identical copy.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[1].attachment.[0] xmags // ["
                    End If
                Next
            End If
            ' Akimbo is written as the token akimbo.
            If SecPerk1.SelectedItem = "Akimbo" Then
                Dim findclass(0) As String
                findclass(0) = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[1].attachment.[0]"
                For h3 As Integer = 0 To findclass.Length - 1
                    If srcFFA.Find(findclass(h3), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(findclass(h3)), findclass(h3).Length)
                        ' The akimbo edit adds 1 + 6 + 5 = 12 characters to srcFFA each time this
                        ' branch runs.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[1].attachment.[0] akimbo // ["
                    End If
                Next
            End If
        End If
        'ALLIES 4
        'Gewehr 2 -Aufmunition 1
        If lblCCA1.Text = "CustomClass4" Then
            ' This block follows the CustomClass5 pattern, but for CustomClass4 and allies.[3].
            If SecPerk1.SelectedItem = "Red Dot Sight" Then
                Dim findclass(0) As String
                ' Only the class index differs from the CustomClass5 block. It is allies.[3] here,
                ' while weapon setup [1] and attachment slot [0] stay the same.
                findclass(0) = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[1].attachment.[0]"
                For h3 As Integer = 0 To findclass.Length - 1
                    ' The label blocks are sequential If statements, but lblCCA1.Text holds one
                    ' value. When it is CustomClass4, the CustomClass5 block above has already
                    ' been skipped and the later blocks will be too.
                    If srcFFA.Find(findclass(h3), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(findclass(h3)), findclass(h3).Length)
                        ' A line keyed for allies.[4] never matches this key, because the index
                        ' inside the key differs. Editing this class leaves the other four class
                        ' lines alone.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[1].attachment.[0] reflex // ["
                    End If
                Next
            End If
            If SecPerk1.SelectedItem = "Silencer" Then
                Dim findclass(0) As String
                findclass(0) = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[1].attachment.[0]"
                For h3 As Integer = 0 To findclass.Length - 1
                    If srcFFA.Find(findclass(h3), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(findclass(h3)), findclass(h3).Length)
                        ' Example: "...allies.[3].class.weaponSetups.[1].attachment.[0] none"
                        ' becomes "...allies.[3].class.weaponSetups.[1].attachment.[0] silencer //
                        ' [ none".
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[1].attachment.[0] silencer // ["
                    End If
                Next
            End If
            If SecPerk1.SelectedItem = "Holographic Sight" Then
                Dim findclass(0) As String
                findclass(0) = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[1].attachment.[0]"
                For h3 As Integer = 0 To findclass.Length - 1
                    If srcFFA.Find(findclass(h3), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(findclass(h3)), findclass(h3).Length)
                        ' The eotech edit adds 1 + 6 + 5 = 12 characters to the text.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[1].attachment.[0] eotech // ["
                    End If
                Next
            End If
            If SecPerk1.SelectedItem = "Tactical Knife" Then
                Dim findclass(0) As String
                findclass(0) = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[1].attachment.[0]"
                For h3 As Integer = 0 To findclass.Length - 1
                    If srcFFA.Find(findclass(h3), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(findclass(h3)), findclass(h3).Length)
                        ' The selection length is the key's length, so the replaced span ends
                        ' right after "attachment.[0]", whatever token followed it before.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[1].attachment.[0] tactical // ["
                    End If
                Next
            End If
            If SecPerk1.SelectedItem = "Extended Mags" Then
                Dim findclass(0) As String
                findclass(0) = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[1].attachment.[0]"
                For h3 As Integer = 0 To findclass.Length - 1
                    If srcFFA.Find(findclass(h3), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(findclass(h3)), findclass(h3).Length)
                        ' As with every branch, a missing key leaves srcFFA unchanged, but the
                        ' picture update after the class blocks still runs.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[1].attachment.[0] xmags // ["
                    End If
                Next
            End If
            If SecPerk1.SelectedItem = "Akimbo" Then
                Dim findclass(0) As String
                findclass(0) = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[1].attachment.[0]"
                For h3 As Integer = 0 To findclass.Length - 1
                    If srcFFA.Find(findclass(h3), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(findclass(h3)), findclass(h3).Length)
                        ' Both the key and the inserted text use allies.[3]. Changing the index in
                        ' only one of them would write a line for a different class than the one
                        ' searched for.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[1].attachment.[0] akimbo // ["
                    End If
                Next
            End If
        End If
        'ALLIES 3
        'Gewehr 2 -Aufmunition 1
        If lblCCA1.Text = "CustomClass3" Then
            ' This block follows the same pattern for CustomClass3 and allies.[2].
            If SecPerk1.SelectedItem = "Red Dot Sight" Then
                Dim findclass(0) As String
                ' This block uses index [2] for CustomClass3, in the key and in every replacement
                ' string.
                findclass(0) = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[1].attachment.[0]"
                For h3 As Integer = 0 To findclass.Length - 1
                    ' Find with these options searches the whole text, so the position of this
                    ' class's line within the configuration does not matter.
                    If srcFFA.Find(findclass(h3), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(findclass(h3)), findclass(h3).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[1].attachment.[0] reflex // ["
                    End If
                Next
            End If
            If SecPerk1.SelectedItem = "Silencer" Then
                Dim findclass(0) As String
                findclass(0) = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[1].attachment.[0]"
                For h3 As Integer = 0 To findclass.Length - 1
                    If srcFFA.Find(findclass(h3), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(findclass(h3)), findclass(h3).Length)
                        ' After this replacement, the old token stays on the line after " // [",
                        ' so earlier choices for this slot remain visible in the text.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[1].attachment.[0] silencer // ["
                    End If
                Next
            End If
            If SecPerk1.SelectedItem = "Holographic Sight" Then
                Dim findclass(0) As String
                findclass(0) = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[1].attachment.[0]"
                For h3 As Integer = 0 To findclass.Length - 1
                    If srcFFA.Find(findclass(h3), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(findclass(h3)), findclass(h3).Length)
                        ' The Holographic Sight choice for CustomClass3 writes eotech into
                        ' allies.[2] only.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[1].attachment.[0] eotech // ["
                    End If
                Next
            End If
            If SecPerk1.SelectedItem = "Tactical Knife" Then
                Dim findclass(0) As String
                findclass(0) = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[1].attachment.[0]"
                For h3 As Integer = 0 To findclass.Length - 1
                    If srcFFA.Find(findclass(h3), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(findclass(h3)), findclass(h3).Length)
                        ' Only the first occurrence of the key is rewritten. A second line with
                        ' the same key further down keeps its value.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[1].attachment.[0] tactical // ["
                    End If
                Next
            End If
            If SecPerk1.SelectedItem = "Extended Mags" Then
                Dim findclass(0) As String
                findclass(0) = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[1].attachment.[0]"
                For h3 As Integer = 0 To findclass.Length - 1
                    If srcFFA.Find(findclass(h3), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(findclass(h3)), findclass(h3).Length)
                        ' The xmags token is written for the combo text Extended Mags, as in the
                        ' other class blocks.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[1].attachment.[0] xmags // ["
                    End If
                Next
            End If
            If SecPerk1.SelectedItem = "Akimbo" Then
                Dim findclass(0) As String
                findclass(0) = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[1].attachment.[0]"
                For h3 As Integer = 0 To findclass.Length - 1
                    If srcFFA.Find(findclass(h3), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(findclass(h3)), findclass(h3).Length)
                        ' The akimbo token for CustomClass3 goes into allies.[2], slot [0] of
                        ' weapon setup [1].
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[1].attachment.[0] akimbo // ["
                    End If
                Next
            End If
        End If
        'ALLIES 2
        'Gewehr 2 -Aufmunition 1
        If lblCCA1.Text = "CustomClass2" Then
            ' This block follows the same pattern for CustomClass2 and allies.[1].
            If SecPerk1.SelectedItem = "Red Dot Sight" Then
                Dim findclass(0) As String
                ' This block uses index [1] for CustomClass2, one below the label's number.
                findclass(0) = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[1].attachment.[0]"
                For h3 As Integer = 0 To findclass.Length - 1
                    If srcFFA.Find(findclass(h3), RichTextBoxFinds.MatchCase) <> -1 Then
                        ' The selection covers only the key, so the replacement string must keep
                        ' the same prefix for the next Find to locate this line again.
                        srcFFA.Select(srcFFA.Find(findclass(h3)), findclass(h3).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[1].attachment.[0] reflex // ["
                    End If
                Next
            End If
            If SecPerk1.SelectedItem = "Silencer" Then
                Dim findclass(0) As String
                findclass(0) = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[1].attachment.[0]"
                For h3 As Integer = 0 To findclass.Length - 1
                    If srcFFA.Find(findclass(h3), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(findclass(h3)), findclass(h3).Length)
                        ' Example: "...allies.[1].class.weaponSetups.[1].attachment.[0] reflex //
                        ' [ none" becomes "...allies.[1]...attachment.[0] silencer // [ reflex //
                        ' [ none" when Silencer is chosen next.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[1].attachment.[0] silencer // ["
                    End If
                Next
            End If
            If SecPerk1.SelectedItem = "Holographic Sight" Then
                Dim findclass(0) As String
                findclass(0) = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[1].attachment.[0]"
                For h3 As Integer = 0 To findclass.Length - 1
                    If srcFFA.Find(findclass(h3), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(findclass(h3)), findclass(h3).Length)
                        ' The eotech token written here belongs to allies.[1], so the CustomClass2
                        ' line changes and no other.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[1].attachment.[0] eotech // ["
                    End If
                Next
            End If
            If SecPerk1.SelectedItem = "Tactical Knife" Then
                Dim findclass(0) As String
                findclass(0) = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[1].attachment.[0]"
                For h3 As Integer = 0 To findclass.Length - 1
                    If srcFFA.Find(findclass(h3), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(findclass(h3)), findclass(h3).Length)
                        ' The tactical token is written only when the allies.[1] key is present in
                        ' srcFFA.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[1].attachment.[0] tactical // ["
                    End If
                Next
            End If
            If SecPerk1.SelectedItem = "Extended Mags" Then
                Dim findclass(0) As String
                findclass(0) = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[1].attachment.[0]"
                For h3 As Integer = 0 To findclass.Length - 1
                    If srcFFA.Find(findclass(h3), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(findclass(h3)), findclass(h3).Length)
                        ' The xmags edit for CustomClass2 changes the text length by 11
                        ' characters, as in the other blocks.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[1].attachment.[0] xmags // ["
                    End If
                Next
            End If
            If SecPerk1.SelectedItem = "Akimbo" Then
                Dim findclass(0) As String
                findclass(0) = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[1].attachment.[0]"
                For h3 As Integer = 0 To findclass.Length - 1
                    If srcFFA.Find(findclass(h3), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(findclass(h3)), findclass(h3).Length)
                        ' The akimbo token is written into allies.[1] and nowhere else.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[1].attachment.[0] akimbo // ["
                    End If
                Next
            End If
        End If
        'ALLIES 1
        'Gewehr 2 -Aufmunition 1
        If lblCCA1.Text = "CustomClass1" Then
            ' This block follows the same pattern for CustomClass1 and allies.[0].
            If SecPerk1.SelectedItem = "Red Dot Sight" Then
                Dim findclass(0) As String
                ' This block uses index [0] for CustomClass1, which ends the label-to-index
                ' mapping.
                findclass(0) = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].attachment.[0]"
                For h3 As Integer = 0 To findclass.Length - 1
                    If srcFFA.Find(findclass(h3), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(findclass(h3)), findclass(h3).Length)
                        ' This is the last class block, so the preview picture update below runs
                        ' right after any edit made here.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].attachment.[0] reflex // ["
                    End If
                Next
            End If
            If SecPerk1.SelectedItem = "Silencer" Then
                Dim findclass(0) As String
                findclass(0) = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].attachment.[0]"
                For h3 As Integer = 0 To findclass.Length - 1
                    If srcFFA.Find(findclass(h3), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(findclass(h3)), findclass(h3).Length)
                        ' The silencer token is written after the allies.[0] key, and the previous
                        ' token is kept behind " // [".
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].attachment.[0] silencer // ["
                    End If
                Next
            End If
            If SecPerk1.SelectedItem = "Holographic Sight" Then
                Dim findclass(0) As String
                findclass(0) = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].attachment.[0]"
                For h3 As Integer = 0 To findclass.Length - 1
                    If srcFFA.Find(findclass(h3), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(findclass(h3)), findclass(h3).Length)
                        ' The eotech edit for CustomClass1 adds 12 characters, like the other
                        ' eotech branches.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].attachment.[0] eotech // ["
                    End If
                Next
            End If
            If SecPerk1.SelectedItem = "Tactical Knife" Then
                Dim findclass(0) As String
                findclass(0) = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].attachment.[0]"
                For h3 As Integer = 0 To findclass.Length - 1
                    If srcFFA.Find(findclass(h3), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(findclass(h3)), findclass(h3).Length)
                        ' The tactical token is written into slot [0] of weapon setup [1] for
                        ' allies.[0].
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].attachment.[0] tactical // ["
                    End If
                Next
            End If
            If SecPerk1.SelectedItem = "Extended Mags" Then
                Dim findclass(0) As String
                findclass(0) = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].attachment.[0]"
                For h3 As Integer = 0 To findclass.Length - 1
                    If srcFFA.Find(findclass(h3), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(findclass(h3)), findclass(h3).Length)
                        ' The xmags edit is the same as in the other blocks, apart from the class
                        ' index [0].
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].attachment.[0] xmags // ["
                    End If
                Next
            End If
            If SecPerk1.SelectedItem = "Akimbo" Then
                Dim findclass(0) As String
                findclass(0) = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].attachment.[0]"
                For h3 As Integer = 0 To findclass.Length - 1
                    If srcFFA.Find(findclass(h3), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(findclass(h3)), findclass(h3).Length)
                        ' The akimbo edit for CustomClass1 nests the old value behind " // [" in
                        ' the same way as the other classes.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].attachment.[0] akimbo // ["
                    End If
                Next
            End If
        End If
        ' The preview picture follows SecPerk1's selection, whether or not a key was found in the
        ' text. With no match here, the previous image stays in place.
        If SecPerk1.SelectedItem = "Red Dot Sight" Then
            ' The image depends only on SecPerk1's selection, not on lblCCA1. The same picture is
            ' shown whichever class is being edited.
            Team1Class1.ImgSecAuf.Image = My.Resources.reddot
        End If
        If SecPerk1.SelectedItem = "Silencer" Then
            ' The picture is assigned to ImgSecAuf on Team1Class1, not to a control on this form.
            Team1Class1.ImgSecAuf.Image = My.Resources.Silencer
        End If
        If SecPerk1.SelectedItem = "Holographic Sight" Then
            ' Holographic Sight maps to the Holographic resource. The text edit above uses the
            ' token eotech for the same choice.
            Team1Class1.ImgSecAuf.Image = My.Resources.Holographic
        End If
        If SecPerk1.SelectedItem = "Extended Mags" Then
            ' Extended Mags maps to the Mags resource, while the text edit writes xmags.
            Team1Class1.ImgSecAuf.Image = My.Resources.Mags
        End If
        If SecPerk1.SelectedItem = "Akimbo" Then
            ' Akimbo maps to the Akimbo resource. This test runs after all the text edits, so the
            ' picture changes only after srcFFA has been updated.
            Team1Class1.ImgSecAuf.Image = My.Resources.Akimbo
        End If
    End Sub
    ''' <summary>
    ''' Writes the typed class name onto the name line of the class chosen by lblCCA1.Text, using
    ''' the same label-to-index mapping as the attachment handler. Only the key is selected, so any
    ''' existing name stays after the inserted text. Only the first matching line is touched, and a
    ''' missing key changes nothing.
    ''' </summary>
    Private Sub btnSetTC1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetTC1.Click
        ' The button repeats the label test of the attachment handler. Unless lblCCA1 holds one of
        ' the five exact strings, a click does nothing.
        If lblCCA1.Text = "CustomClass5" Then
            Dim findclass(0) As String
            ' The key stops at "class.name" without a trailing space, and the replacement adds one
            ' space before the typed name.
            findclass(0) = "gameOpt defaultClasses.allies.[4].class.name"
            For h3 As Integer = 0 To findclass.Length - 1
                If srcFFA.Find(findclass(h3), RichTextBoxFinds.MatchCase) <> -1 Then
                    ' The start position for the selection comes from a fresh Find call, and the
                    ' selection is exactly as long as the key.
                    srcFFA.Select(srcFFA.Find(findclass(h3)), findclass(h3).Length)
                    ' txtTC2Name.Text follows the key after a space, as typed, and the old value
                    ' is commented out behind it.
                    srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.name " + txtTC2Name.Text + " // ["
                End If
            Next
        End If
        ' CustomClass4 writes its name line under allies.[3], matching the index used by the
        ' attachment handler.
        If lblCCA1.Text = "CustomClass4" Then
            Dim findclass(0) As String
            findclass(0) = "gameOpt defaultClasses.allies.[3].class.name"
            ' The loop variable is named h5 here, and h6, h2 and h in other blocks. Each is local
            ' to its For loop, and each loop runs once over its single key.
            For h5 As Integer = 0 To findclass.Length - 1
                If srcFFA.Find(findclass(h5), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(findclass(h5)), findclass(h5).Length)
                    ' With an empty txtTC2Name, the line becomes "...class.name  // [" with two
                    ' spaces, followed by the old value. The typed text is inserted as is, with no
                    ' trimming or quoting.
                    srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.name " + txtTC2Name.Text + " // ["
                End If
            Next
        End If
        ' CustomClass3 writes its name under allies.[2].
        If lblCCA1.Text = "CustomClass3" Then
            Dim findclass(0) As String
            findclass(0) = "gameOpt defaultClasses.allies.[2].class.name"
            For h6 As Integer = 0 To findclass.Length - 1
                If srcFFA.Find(findclass(h6), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(findclass(h6)), findclass(h6).Length)
                    ' Clicking twice stacks names like the attachments do. After typing A and then
                    ' B, "...class.name Assault" ends as "...class.name B // [ A // [ Assault".
                    srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.name " + txtTC2Name.Text + " // ["
                End If
            Next
        End If
        ' CustomClass2 writes its name under allies.[1].
        If lblCCA1.Text = "CustomClass2" Then
            Dim findclass(0) As String
            findclass(0) = "gameOpt defaultClasses.allies.[1].class.name"
            For h2 As Integer = 0 To findclass.Length - 1
                If srcFFA.Find(findclass(h2), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(findclass(h2)), findclass(h2).Length)
                    ' Only the first occurrence of the name key is rewritten. If the key is
                    ' missing, the click leaves srcFFA unchanged without any message.
                    srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.name " + txtTC2Name.Text + " // ["
                End If
            Next
        End If
        ' CustomClass1 writes to allies.[0], the lowest index of the five classes.
        If lblCCA1.Text = "CustomClass1" Then
            ' The single-key array follows the same pattern as the other blocks, so the loop body
            ' runs once.
            Dim findclass(0) As String
            findclass(0) = "gameOpt defaultClasses.allies.[0].class.name"
            For h As Integer = 0 To findclass.Length - 1
                If srcFFA.Find(findclass(h), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(findclass(h)), findclass(h).Length)
                    ' The same txtTC2Name text is used whichever label value selected the block,
                    ' so the box holds the name for whichever class lblCCA1 currently names.
                    srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.name " + txtTC2Name.Text + " // ["
                End If
            Next
        End If

    End Sub

#End Region

End Class
