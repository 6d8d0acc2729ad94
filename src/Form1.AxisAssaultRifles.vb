Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs whenever Assault's selection changes, including changes made from code. It first
    ''' rewrites one line in srcFFA for the class named by lblCCA. Then, regardless of the class, it
    ''' swaps the picture and refills the proficiency and attachment lists. Both halves test the
    ''' same weapon labels, so a label added to Assault needs a branch in each of the five class
    ''' blocks and one in the lower half, or only part of the update happens.
    ''' </summary>
    Private Sub Assault_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Assault.SelectedIndexChanged
        ' The label text selects the config index: CustomClassN writes defaultClasses.axis.[N-1],
        ' so CustomClass5 maps to [4] and CustomClass1 to [0]. The match is on the whole label
        ' text. Any other text skips every config edit below, while the picture and lists are
        ' still refreshed. Only axis entries are written by this handler.
        If lblCCA.Text = "CustomClass5" Then
            ' SelectedItem is typed Object, so this = against a String literal is a late-bound
            ' comparison and depends on Option Strict being Off. Each label here must be spelled
            ' exactly as the item in Assault, hyphens and dots included.
            If Assault.SelectedItem = "M4A1" Then
                ' The array holds one key, so the loop body runs once, and an empty array would
                ' skip the edit entirely. The replacement text below is a fixed literal, not built
                ' from names(i). Any extra key added here would receive this same text, so the key
                ' and the replacement have to be edited together.
                Dim names() As String = {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].weapon"}
                ' i is declared inside this If body, like names just above it, so each weapon
                ' branch owns its own pair. The identical declarations in the sibling branches
                ' compile only because every If body is a separate block scope.
                Dim i As Integer
                ' The upper bound names.Length - 1 is evaluated once, when the loop starts. With
                ' the single key it is 0, so i takes only the value 0 and names(i) is always
                ' names(0).
                For i = 0 To names.Length - 1
                    ' Assigning SelectedText leaves the caret in srcFFA just after the inserted
                    ' text. The user's own selection or cursor position in that box is lost on
                    ' every weapon change.
                    With srcFFA
                        ' Find returns -1 when the key is absent, and this check is
                        ' case-sensitive. A config that lacks this class's line, or spells it in
                        ' other letter case, is left unchanged and no error is raised. Only the
                        ' first occurrence in the text is touched, so a later duplicate line keeps
                        ' its old weapon.
                        If .Find(names(i), RichTextBoxFinds.MatchCase) <> -1 Then
                            ' The selection covers exactly the key, 61 characters here, and
                            ' nothing after it. The old weapon value and the rest of the line
                            ' therefore stay in place behind the inserted text.
                            .Select(.Find(names(i)), names(i).Length)
                            ' Worked example: the line "...weapon iw5_ak47 // [x]" becomes
                            ' "...weapon iw5_m4 // [ iw5_ak47 // [x]". Only the 61-character key
                            ' is replaced, and the 73-character literal takes its place. The
                            ' previous value ends up after the new "//", and each pick lengthens
                            ' the line by 12 characters. The literal must start with the same key,
                            ' character for character, or the next pick for this class would no
                            ' longer find the line.
                            .SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].weapon iw5_m4 // ["
                        End If
                    End With
                Next 'Loop
            End If
            ' Each weapon test is a separate If rather than ElseIf. Because the labels are
            ' distinct, at most one branch runs per class block, but all ten conditions are
            ' evaluated on every change.
            If Assault.SelectedItem = "M16A4" Then
                ' M16A4 for class [4] searches for the same 61-character key as the M4A1 branch
                ' above. Only the token in the replacement differs: iw5_m16 makes the literal 74
                ' characters, so each M16A4 pick adds 13 characters to the line.
                Dim names() As String = {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To names.Length - 1
                    ' With evaluates srcFFA once for the whole block, and the leading dots in
                    ' .Find, .Select and .SelectedText all refer to that same control.
                    With srcFFA
                        ' Find with MatchCase scans the whole text from its start and, on a hit,
                        ' already selects the match. The next line selects again using the index
                        ' from a second Find call, so each pick searches the text twice.
                        If .Find(names(i), RichTextBoxFinds.MatchCase) <> -1 Then
                            .Select(.Find(names(i)), names(i).Length)
                            ' Worked example: after an earlier M4A1 pick the line reads "...weapon
                            ' iw5_m4 // [ ...". An M16A4 pick turns it into "...weapon iw5_m16 //
                            ' [ iw5_m4 // [ ...", so the newest token always sits directly after
                            ' the key and older ones trail behind it.
                            .SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].weapon iw5_m16 // ["
                        End If
                    End With
                Next 'Loop
            End If
            ' SCAR-L writes the token iw5_scar. The literal is 75 characters, 14 more than the
            ' key, and that difference is how much the line grows per SCAR-L pick.
            If Assault.SelectedItem = "SCAR-L" Then
                Dim names() As String = {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To names.Length - 1
                    With srcFFA
                        If .Find(names(i), RichTextBoxFinds.MatchCase) <> -1 Then
                            ' The search matches the key text wherever it occurs, not only at the
                            ' start of a line. If the same text appeared earlier inside some other
                            ' line, that earlier spot is where the replacement lands.
                            .Select(.Find(names(i)), names(i).Length)
                            ' The key's start index does not move with this edit, so everything
                            ' before it in srcFFA keeps its character positions. Only the text
                            ' after the key shifts right, here by 14 characters.
                            .SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].weapon iw5_scar // ["
                        End If
                    End With
                Next 'Loop
            End If
            ' CM901 writes iw5_cm901. Its 76-character literal adds 15 characters per pick.
            If Assault.SelectedItem = "CM901" Then
                Dim names() As String = {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To names.Length - 1
                    With srcFFA
                        If .Find(names(i), RichTextBoxFinds.MatchCase) <> -1 Then
                            .Select(.Find(names(i)), names(i).Length)
                            ' Worked caret example: if the key starts at index 200, the caret ends
                            ' at 200 + 76 = 276 after this assignment, just after the "[" that
                            ' closes the inserted text.
                            .SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].weapon iw5_cm901 // ["
                        End If
                    End With
                Next 'Loop
            End If
            ' TYP95 is written as iw5_type95, the longest token in the handler. The literal is 77
            ' characters, and each pick adds 16.
            If Assault.SelectedItem = "TYP95" Then
                Dim names() As String = {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To names.Length - 1
                    With srcFFA
                        If .Find(names(i), RichTextBoxFinds.MatchCase) <> -1 Then
                            .Select(.Find(names(i)), names(i).Length)
                            ' Worked example: start from a line ending "...weapon iw5_ak47" and
                            ' pick M4A1, then TYP95, then M4A1 again. The line becomes "...weapon
                            ' iw5_m4 // [ iw5_type95 // [ iw5_m4 // [ iw5_ak47", which is 12 + 16
                            ' + 12 = 40 characters longer.
                            .SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].weapon iw5_type95 // ["
                        End If
                    End With
                Next 'Loop
            End If
            ' G36C writes iw5_g36c. The literal is 75 characters, 14 more than the key.
            If Assault.SelectedItem = "G36C" Then
                Dim names() As String = {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To names.Length - 1
                    With srcFFA
                        If .Find(names(i), RichTextBoxFinds.MatchCase) <> -1 Then
                            .Select(.Find(names(i)), names(i).Length)
                            ' The G36C token is iw5_g36c in all five class blocks. Keep it
                            ' identical in each so every class writes the same value for the same
                            ' pick.
                            .SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].weapon iw5_g36c // ["
                        End If
                    End With
                Next 'Loop
            End If
            ' "ACR6.8" is compared as plain text; the dot has no special meaning in this
            ' comparison.
            If Assault.SelectedItem = "ACR6.8" Then
                ' ACR6.8 writes iw5_acr. The literal is 74 characters and adds 13 per pick.
                Dim names() As String = {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To names.Length - 1
                    With srcFFA
                        If .Find(names(i), RichTextBoxFinds.MatchCase) <> -1 Then
                            .Select(.Find(names(i)), names(i).Length)
                            .SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].weapon iw5_acr // ["
                        End If
                    End With
                Next 'Loop
            End If
            ' MK14 writes iw5_mk14. Its literal is 75 characters, so the line gains 14 per pick.
            If Assault.SelectedItem = "MK14" Then
                Dim names() As String = {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To names.Length - 1
                    With srcFFA
                        If .Find(names(i), RichTextBoxFinds.MatchCase) <> -1 Then
                            .Select(.Find(names(i)), names(i).Length)
                            .SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].weapon iw5_mk14 // ["
                        End If
                    End With
                Next 'Loop
            End If
            ' AK-47 writes iw5_ak47. The hyphen belongs to the list label only and does not appear
            ' in the token. The literal adds 14 characters per pick.
            If Assault.SelectedItem = "AK-47" Then
                Dim names() As String = {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To names.Length - 1
                    With srcFFA
                        If .Find(names(i), RichTextBoxFinds.MatchCase) <> -1 Then
                            .Select(.Find(names(i)), names(i).Length)
                            .SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].weapon iw5_ak47 // ["
                        End If
                    End With
                Next 'Loop
            End If
            ' FAD is the last weapon tested in every class block. It writes iw5_fad, a
            ' 74-character literal that adds 13 characters per pick.
            If Assault.SelectedItem = "FAD" Then
                Dim names() As String = {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To names.Length - 1
                    With srcFFA
                        If .Find(names(i), RichTextBoxFinds.MatchCase) <> -1 Then
                            .Select(.Find(names(i)), names(i).Length)
                            .SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].weapon iw5_fad // ["
                        End If
                    End With
                Next 'Loop
            End If
        End If


        ' CustomClass4 writes index [3]. The index occurs twice per weapon branch, in the key and
        ' in the replacement literal. Both must agree, or the line is found but rewritten under
        ' another class's key.
        If lblCCA.Text = "CustomClass4" Then
            ' Only one of the five class blocks can run for a given change, because lblCCA.Text
            ' holds a single value, yet all five label tests run in the order 5, 4, 3, 2, 1. When
            ' Assault has no selection, SelectedItem is Nothing and the late-bound = treats it
            ' like an empty string, so no weapon branch matches in any block.
            If Assault.SelectedItem = "M4A1" Then
                ' The class [3] key is also 61 characters, since the index is a single digit. The
                ' per-token growth figures given for class [4] therefore hold unchanged in every
                ' class block.
                Dim names() As String = {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To names.Length - 1
                    With srcFFA
                        ' The keys of the five classes differ only in the digit inside the first
                        ' brackets. This search cannot land on another class's line unless that
                        ' line contains this exact key text.
                        If .Find(names(i), RichTextBoxFinds.MatchCase) <> -1 Then
                            .Select(.Find(names(i)), names(i).Length)
                            ' Worked example: "...axis.[3]...weapon iw5_fad" becomes
                            ' "...axis.[3]...weapon iw5_m4 // [ iw5_fad", 12 characters longer.
                            ' The lines for classes [0] to [2] and [4] stay as they were.
                            .SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].weapon iw5_m4 // ["
                        End If
                    End With
                Next 'Loop
            End If
            If Assault.SelectedItem = "M16A4" Then
                Dim names() As String = {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To names.Length - 1
                    With srcFFA
                        If .Find(names(i), RichTextBoxFinds.MatchCase) <> -1 Then
                            .Select(.Find(names(i)), names(i).Length)
                            ' M16A4 for class [3] writes iw5_m16, adding 13 characters per pick,
                            ' the same as in every other class.
                            .SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].weapon iw5_m16 // ["
                        End If
                    End With
                Next 'Loop
            End If
            If Assault.SelectedItem = "SCAR-L" Then
                Dim names() As String = {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To names.Length - 1
                    With srcFFA
                        If .Find(names(i), RichTextBoxFinds.MatchCase) <> -1 Then
                            ' The start index here comes from a fresh Find call instead of the
                            ' value tested just above, so the text is scanned again from its
                            ' beginning.
                            .Select(.Find(names(i)), names(i).Length)
                            ' Worked example: with the line "...axis.[3]...weapon iw5_m16 // [ x",
                            ' a SCAR-L pick gives "...weapon iw5_scar // [ iw5_m16 // [ x", which
                            ' is 14 characters longer.
                            .SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].weapon iw5_scar // ["
                        End If
                    End With
                Next 'Loop
            End If
            If Assault.SelectedItem = "CM901" Then
                Dim names() As String = {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To names.Length - 1
                    With srcFFA
                        If .Find(names(i), RichTextBoxFinds.MatchCase) <> -1 Then
                            .Select(.Find(names(i)), names(i).Length)
                            ' Assigning SelectedText changes srcFFA's contents. If srcFFA handles
                            ' TextChanged, that handler runs from inside this one, once per pick.
                            .SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].weapon iw5_cm901 // ["
                        End If
                    End With
                Next 'Loop
            End If
            If Assault.SelectedItem = "TYP95" Then
                Dim names() As String = {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To names.Length - 1
                    With srcFFA
                        If .Find(names(i), RichTextBoxFinds.MatchCase) <> -1 Then
                            .Select(.Find(names(i)), names(i).Length)
                            ' TYP95 for class [3] uses the 77-character literal, so this is the
                            ' largest single growth in the block, 16 characters.
                            .SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].weapon iw5_type95 // ["
                        End If
                    End With
                Next 'Loop
            End If
            If Assault.SelectedItem = "G36C" Then
                Dim names() As String = {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To names.Length - 1
                    With srcFFA
                        If .Find(names(i), RichTextBoxFinds.MatchCase) <> -1 Then
                            .Select(.Find(names(i)), names(i).Length)
                            .SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].weapon iw5_g36c // ["
                        End If
                    End With
                Next 'Loop
            End If
            If Assault.SelectedItem = "ACR6.8" Then
                Dim names() As String = {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To names.Length - 1
                    With srcFFA
                        If .Find(names(i), RichTextBoxFinds.MatchCase) <> -1 Then
                            .Select(.Find(names(i)), names(i).Length)
                            ' ACR6.8 for class [3] writes iw5_acr and adds 13 characters per pick.
                            .SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].weapon iw5_acr // ["
                        End If
                    End With
                Next 'Loop
            End If
            If Assault.SelectedItem = "MK14" Then
                Dim names() As String = {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To names.Length - 1
                    With srcFFA
                        If .Find(names(i), RichTextBoxFinds.MatchCase) <> -1 Then
                            .Select(.Find(names(i)), names(i).Length)
                            ' MK14 for class [3] writes iw5_mk14 and adds 14 characters per pick.
                            .SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].weapon iw5_mk14 // ["
                        End If
                    End With
                Next 'Loop
            End If
            If Assault.SelectedItem = "AK-47" Then
                Dim names() As String = {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To names.Length - 1
                    With srcFFA
                        If .Find(names(i), RichTextBoxFinds.MatchCase) <> -1 Then
                            .Select(.Find(names(i)), names(i).Length)
                            ' AK-47 for class [3] writes iw5_ak47 and adds 14 characters per pick.
                            .SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].weapon iw5_ak47 // ["
                        End If
                    End With
                Next 'Loop
            End If
            If Assault.SelectedItem = "FAD" Then
                Dim names() As String = {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To names.Length - 1
                    With srcFFA
                        If .Find(names(i), RichTextBoxFinds.MatchCase) <> -1 Then
                            .Select(.Find(names(i)), names(i).Length)
                            ' FAD closes the class [3] block and adds 13 characters. The
                            ' CustomClass3 label test below still runs even though this block
                            ' matched; it simply fails.
                            .SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].weapon iw5_fad // ["
                        End If
                    End With
                Next 'Loop
            End If
        End If

        ' CustomClass3 writes index [2]; the key and the replacement literal must carry the same
        ' index.
        If lblCCA.Text = "CustomClass3" Then
            ' Class [2] repeats the same ten weapon branches, with [2] in both the key and each
            ' literal. A new rifle must be added here as well, using the same token as in the
            ' other blocks.
            If Assault.SelectedItem = "M4A1" Then
                ' The second bracket pair, weaponSetups.[0], is fixed in every branch of every
                ' class block. This handler therefore only ever rewrites the weaponSetups.[0]
                ' entry of a class.
                Dim names() As String = {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To names.Length - 1
                    With srcFFA
                        ' If the class [2] line is missing from srcFFA, this check fails and the
                        ' edit is skipped. The handler still goes on to refresh the picture and
                        ' lists further down.
                        If .Find(names(i), RichTextBoxFinds.MatchCase) <> -1 Then
                            .Select(.Find(names(i)), names(i).Length)
                            ' Worked caret example: with the class [2] key found at index 0, the
                            ' caret lands at 73 after this M4A1 assignment. It sits between the
                            ' inserted "[" and the space that preceded the old token.
                            .SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].weapon iw5_m4 // ["
                        End If
                    End With
                Next 'Loop
            End If
            If Assault.SelectedItem = "M16A4" Then
                Dim names() As String = {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To names.Length - 1
                    With srcFFA
                        If .Find(names(i), RichTextBoxFinds.MatchCase) <> -1 Then
                            .Select(.Find(names(i)), names(i).Length)
                            ' M16A4 for class [2] writes iw5_m16, 74 characters in all.
                            .SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].weapon iw5_m16 // ["
                        End If
                    End With
                Next 'Loop
            End If
            If Assault.SelectedItem = "SCAR-L" Then
                Dim names() As String = {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To names.Length - 1
                    With srcFFA
                        If .Find(names(i), RichTextBoxFinds.MatchCase) <> -1 Then
                            .Select(.Find(names(i)), names(i).Length)
                            ' SCAR-L for class [2] writes iw5_scar. A pick here followed by a G36C
                            ' pick adds 14 + 14 = 28 characters.
                            .SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].weapon iw5_scar // ["
                        End If
                    End With
                Next 'Loop
            End If
            If Assault.SelectedItem = "CM901" Then
                Dim names() As String = {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To names.Length - 1
                    With srcFFA
                        If .Find(names(i), RichTextBoxFinds.MatchCase) <> -1 Then
                            .Select(.Find(names(i)), names(i).Length)
                            ' CM901 for class [2] writes iw5_cm901 and adds 15 characters, one
                            ' more than the four-character-model tokens such as iw5_scar.
                            .SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].weapon iw5_cm901 // ["
                        End If
                    End With
                Next 'Loop
            End If
            If Assault.SelectedItem = "TYP95" Then
                Dim names() As String = {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To names.Length - 1
                    With srcFFA
                        If .Find(names(i), RichTextBoxFinds.MatchCase) <> -1 Then
                            .Select(.Find(names(i)), names(i).Length)
                            ' TYP95 for class [2] writes iw5_type95 and adds 16 characters per
                            ' pick.
                            .SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].weapon iw5_type95 // ["
                        End If
                    End With
                Next 'Loop
            End If
            If Assault.SelectedItem = "G36C" Then
                Dim names() As String = {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To names.Length - 1
                    With srcFFA
                        If .Find(names(i), RichTextBoxFinds.MatchCase) <> -1 Then
                            .Select(.Find(names(i)), names(i).Length)
                            .SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].weapon iw5_g36c // ["
                        End If
                    End With
                Next 'Loop
            End If
            If Assault.SelectedItem = "ACR6.8" Then
                Dim names() As String = {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To names.Length - 1
                    With srcFFA
                        If .Find(names(i), RichTextBoxFinds.MatchCase) <> -1 Then
                            .Select(.Find(names(i)), names(i).Length)
                            ' ACR6.8 for class [2] writes iw5_acr. The extra characters per pick,
                            ' 13, equal those of M16A4 and FAD.
                            .SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].weapon iw5_acr // ["
                        End If
                    End With
                Next 'Loop
            End If
            If Assault.SelectedItem = "MK14" Then
                Dim names() As String = {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To names.Length - 1
                    With srcFFA
                        If .Find(names(i), RichTextBoxFinds.MatchCase) <> -1 Then
                            .Select(.Find(names(i)), names(i).Length)
                            .SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].weapon iw5_mk14 // ["
                        End If
                    End With
                Next 'Loop
            End If
            If Assault.SelectedItem = "AK-47" Then
                Dim names() As String = {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To names.Length - 1
                    With srcFFA
                        If .Find(names(i), RichTextBoxFinds.MatchCase) <> -1 Then
                            .Select(.Find(names(i)), names(i).Length)
                            ' AK-47 for class [2] writes iw5_ak47 and adds 14 characters.
                            .SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].weapon iw5_ak47 // ["
                        End If
                    End With
                Next 'Loop
            End If
            If Assault.SelectedItem = "FAD" Then
                Dim names() As String = {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To names.Length - 1
                    With srcFFA
                        If .Find(names(i), RichTextBoxFinds.MatchCase) <> -1 Then
                            .Select(.Find(names(i)), names(i).Length)
                            ' FAD for class [2] writes iw5_fad and adds 13 characters, the last
                            ' edit this block can make.
                            .SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].weapon iw5_fad // ["
                        End If
                    End With
                Next 'Loop
            End If
        End If

        ' CustomClass2 writes index [1]; the key and the replacement literal must carry the same
        ' index.
        If lblCCA.Text = "CustomClass2" Then
            ' Class [1] mirrors the blocks above, with [1] in the key and in every literal.
            ' Because every block is guarded by its own label test, a single change never edits
            ' more than one of them.
            If Assault.SelectedItem = "M4A1" Then
                Dim names() As String = {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To names.Length - 1
                    With srcFFA
                        ' MatchCase affects only letter case. The key is still matched as a
                        ' substring, so the key followed directly by other characters, such as a
                        ' longer word starting with "weapon", would also be found.
                        If .Find(names(i), RichTextBoxFinds.MatchCase) <> -1 Then
                            .Select(.Find(names(i)), names(i).Length)
                            .SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].weapon iw5_m4 // ["
                        End If
                    End With
                Next 'Loop
            End If
            If Assault.SelectedItem = "M16A4" Then
                Dim names() As String = {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To names.Length - 1
                    With srcFFA
                        If .Find(names(i), RichTextBoxFinds.MatchCase) <> -1 Then
                            .Select(.Find(names(i)), names(i).Length)
                            ' Worked example for class [1]: picking M4A1 and then M16A4 adds 12
                            ' and then 13 characters, so an 80-character line grows to 105.
                            .SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].weapon iw5_m16 // ["
                        End If
                    End With
                Next 'Loop
            End If
            If Assault.SelectedItem = "SCAR-L" Then
                Dim names() As String = {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To names.Length - 1
                    With srcFFA
                        If .Find(names(i), RichTextBoxFinds.MatchCase) <> -1 Then
                            .Select(.Find(names(i)), names(i).Length)
                            ' SCAR-L for class [1] writes iw5_scar and adds 14 characters.
                            .SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].weapon iw5_scar // ["
                        End If
                    End With
                Next 'Loop
            End If
            If Assault.SelectedItem = "CM901" Then
                Dim names() As String = {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To names.Length - 1
                    With srcFFA
                        If .Find(names(i), RichTextBoxFinds.MatchCase) <> -1 Then
                            .Select(.Find(names(i)), names(i).Length)
                            ' CM901 for class [1] writes iw5_cm901 and adds 15 characters.
                            .SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].weapon iw5_cm901 // ["
                        End If
                    End With
                Next 'Loop
            End If
            If Assault.SelectedItem = "TYP95" Then
                Dim names() As String = {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To names.Length - 1
                    With srcFFA
                        If .Find(names(i), RichTextBoxFinds.MatchCase) <> -1 Then
                            .Select(.Find(names(i)), names(i).Length)
                            ' TYP95 for class [1] writes iw5_type95 and adds 16 characters.
                            .SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].weapon iw5_type95 // ["
                        End If
                    End With
                Next 'Loop
            End If
            If Assault.SelectedItem = "G36C" Then
                Dim names() As String = {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To names.Length - 1
                    With srcFFA
                        If .Find(names(i), RichTextBoxFinds.MatchCase) <> -1 Then
                            .Select(.Find(names(i)), names(i).Length)
                            ' G36C for class [1] writes iw5_g36c, a 75-character literal.
                            .SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].weapon iw5_g36c // ["
                        End If
                    End With
                Next 'Loop
            End If
            If Assault.SelectedItem = "ACR6.8" Then
                Dim names() As String = {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To names.Length - 1
                    With srcFFA
                        If .Find(names(i), RichTextBoxFinds.MatchCase) <> -1 Then
                            .Select(.Find(names(i)), names(i).Length)
                            ' ACR6.8 for class [1] writes iw5_acr and adds 13 characters.
                            .SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].weapon iw5_acr // ["
                        End If
                    End With
                Next 'Loop
            End If
            If Assault.SelectedItem = "MK14" Then
                Dim names() As String = {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To names.Length - 1
                    With srcFFA
                        If .Find(names(i), RichTextBoxFinds.MatchCase) <> -1 Then
                            .Select(.Find(names(i)), names(i).Length)
                            ' MK14 for class [1] writes iw5_mk14 and adds 14 characters.
                            .SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].weapon iw5_mk14 // ["
                        End If
                    End With
                Next 'Loop
            End If
            If Assault.SelectedItem = "AK-47" Then
                Dim names() As String = {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To names.Length - 1
                    With srcFFA
                        If .Find(names(i), RichTextBoxFinds.MatchCase) <> -1 Then
                            .Select(.Find(names(i)), names(i).Length)
                            ' AK-47 for class [1] writes iw5_ak47 and adds 14 characters.
                            .SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].weapon iw5_ak47 // ["
                        End If
                    End With
                Next 'Loop
            End If
            If Assault.SelectedItem = "FAD" Then
                Dim names() As String = {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To names.Length - 1
                    With srcFFA
                        If .Find(names(i), RichTextBoxFinds.MatchCase) <> -1 Then
                            .Select(.Find(names(i)), names(i).Length)
                            ' FAD for class [1] writes iw5_fad and adds 13 characters.
                            .SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].weapon iw5_fad // ["
                        End If
                    End With
                Next 'Loop
            End If
        End If

        ' CustomClass1 writes index [0], the lowest class index written by this handler.
        If lblCCA.Text = "CustomClass1" Then
            ' Class [0] is the last class block. After it, control always reaches the picture and
            ' list refresh, whichever class label matched, or none.
            If Assault.SelectedItem = "M4A1" Then
                ' In this key both bracket pairs are [0]. When copying a branch from another
                ' class, only the first pair changes, and the weaponSetups.[0] pair stays as it
                ' is.
                Dim names() As String = {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To names.Length - 1
                    With srcFFA
                        If .Find(names(i), RichTextBoxFinds.MatchCase) <> -1 Then
                            .Select(.Find(names(i)), names(i).Length)
                            ' Worked example: "...axis.[0]...weapon iw5_mk14" becomes
                            ' "...axis.[0]...weapon iw5_m4 // [ iw5_mk14", 12 characters longer.
                            .SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].weapon iw5_m4 // ["
                        End If
                    End With
                Next 'Loop
            End If
            If Assault.SelectedItem = "M16A4" Then
                Dim names() As String = {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To names.Length - 1
                    With srcFFA
                        If .Find(names(i), RichTextBoxFinds.MatchCase) <> -1 Then
                            .Select(.Find(names(i)), names(i).Length)
                            ' M16A4 for class [0] writes iw5_m16 and adds 13 characters.
                            .SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].weapon iw5_m16 // ["
                        End If
                    End With
                Next 'Loop
            End If
            If Assault.SelectedItem = "SCAR-L" Then
                Dim names() As String = {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To names.Length - 1
                    With srcFFA
                        If .Find(names(i), RichTextBoxFinds.MatchCase) <> -1 Then
                            .Select(.Find(names(i)), names(i).Length)
                            ' SCAR-L for class [0] writes iw5_scar and adds 14 characters.
                            .SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].weapon iw5_scar // ["
                        End If
                    End With
                Next 'Loop
            End If
            If Assault.SelectedItem = "CM901" Then
                Dim names() As String = {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To names.Length - 1
                    With srcFFA
                        If .Find(names(i), RichTextBoxFinds.MatchCase) <> -1 Then
                            .Select(.Find(names(i)), names(i).Length)
                            ' CM901 for class [0] writes iw5_cm901 and adds 15 characters.
                            .SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].weapon iw5_cm901 // ["
                        End If
                    End With
                Next 'Loop
            End If
            If Assault.SelectedItem = "TYP95" Then
                Dim names() As String = {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To names.Length - 1
                    With srcFFA
                        If .Find(names(i), RichTextBoxFinds.MatchCase) <> -1 Then
                            .Select(.Find(names(i)), names(i).Length)
                            ' TYP95 for class [0] writes iw5_type95 and adds 16 characters.
                            .SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].weapon iw5_type95 // ["
                        End If
                    End With
                Next 'Loop
            End If
            If Assault.SelectedItem = "G36C" Then
                Dim names() As String = {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To names.Length - 1
                    With srcFFA
                        If .Find(names(i), RichTextBoxFinds.MatchCase) <> -1 Then
                            .Select(.Find(names(i)), names(i).Length)
                            ' G36C for class [0] writes iw5_g36c and adds 14 characters.
                            .SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].weapon iw5_g36c // ["
                        End If
                    End With
                Next 'Loop
            End If
            If Assault.SelectedItem = "ACR6.8" Then
                Dim names() As String = {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To names.Length - 1
                    With srcFFA
                        If .Find(names(i), RichTextBoxFinds.MatchCase) <> -1 Then
                            .Select(.Find(names(i)), names(i).Length)
                            ' ACR6.8 for class [0] writes iw5_acr and adds 13 characters.
                            .SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].weapon iw5_acr // ["
                        End If
                    End With
                Next 'Loop
            End If
            If Assault.SelectedItem = "MK14" Then
                Dim names() As String = {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To names.Length - 1
                    With srcFFA
                        If .Find(names(i), RichTextBoxFinds.MatchCase) <> -1 Then
                            .Select(.Find(names(i)), names(i).Length)
                            ' MK14 for class [0] writes iw5_mk14 and adds 14 characters.
                            .SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].weapon iw5_mk14 // ["
                        End If
                    End With
                Next 'Loop
            End If
            If Assault.SelectedItem = "AK-47" Then
                Dim names() As String = {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To names.Length - 1
                    With srcFFA
                        If .Find(names(i), RichTextBoxFinds.MatchCase) <> -1 Then
                            .Select(.Find(names(i)), names(i).Length)
                            ' AK-47 for class [0] writes iw5_ak47 and adds 14 characters.
                            .SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].weapon iw5_ak47 // ["
                        End If
                    End With
                Next 'Loop
            End If
            If Assault.SelectedItem = "FAD" Then
                Dim names() As String = {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To names.Length - 1
                    With srcFFA
                        If .Find(names(i), RichTextBoxFinds.MatchCase) <> -1 Then
                            .Select(.Find(names(i)), names(i).Length)
                            ' FAD for class [0] is the final config edit. The Ifs below test the
                            ' same Assault.SelectedItem value again.
                            .SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].weapon iw5_fad // ["
                        End If
                    End With
                Next 'Loop
            End If
        End If

        ' From here on lblCCA is not consulted. The picture always goes to Team1Class1.ImgPri, and
        ' the three lists are shared whichever custom class is being edited. If no label below
        ' matches, the picture and lists keep their previous contents.
        If Assault.SelectedItem = "M4A1" Then
            ' My.Resources exposes each image as a generated property, so renaming or removing the
            ' m4a1 resource breaks the build rather than failing at run time.
            Team1Class1.ImgPri.Image = My.Resources.m4a1
            ' Clearing first keeps entries from piling up when the user switches rifles. It also
            ' drops whatever proficiency was chosen before, so a weapon change always resets this
            ' choice.
            PriFertig.Items.Clear()
            ' Every rifle in this handler gets the same seven proficiency entries in the same order.
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Impact")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Breath")
            PriFertig.Items.Add("Stability")
            ' Setting SelectedItem to "Stability" selects index 6, the last of the seven entries.
            ' It has to come after the Add calls, because the item must already be in the list for
            ' the selection to take. If PriFertig handles its own selection change, that handler
            ' runs here, before the attachment lists are rebuilt.
            PriFertig.SelectedItem = "Stability"
            ' The attachment lists are rebuilt from scratch for the same reason, so previous
            ' attachment picks are gone after any rifle change.
            PriPerk1.Items.Clear()
            ' PriPerk1 gets no default selection after the refill, so its SelectedIndex stays -1
            ' until the user picks. Only PriFertig is preselected.
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Grenade Launcher")
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Heartbeat Sensor")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("Shoutgun")
            PriPerk1.Items.Add("Hybrid Sight")
            PriPerk1.Items.Add("Extended Mags")
            ' Thermal is the tenth entry, index 9, in the 10-entry lists.
            PriPerk1.Items.Add("Thermal")
            ' PriPerk2 receives exactly the same entries as PriPerk1, so the same attachment can
            ' be chosen in both slots; nothing in this handler prevents that.
            PriPerk2.Items.Clear()
            ' Clearing PriPerk2 also drops its selection, so this slot too shows no attachment
            ' until the user picks one.
            PriPerk2.Items.Add("Red Dot Sight")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Grenade Launcher")
            PriPerk2.Items.Add("ACOG Scope")
            PriPerk2.Items.Add("Heartbeat Sensor")
            PriPerk2.Items.Add("Holographic Sight")
            PriPerk2.Items.Add("Shoutgun")
            PriPerk2.Items.Add("Hybrid Sight")
            PriPerk2.Items.Add("Extended Mags")
            PriPerk2.Items.Add("Thermal")
        End If
        ' This block differs from the M4A1 block only in the picture and in the extra attachment
        ' entry below.
        If Assault.SelectedItem = "M16A4" Then
            ' M16A4 shows the m16a4 resource. Its proficiency part is the same seven entries and
            ' preselection as for M4A1.
            Team1Class1.ImgPri.Image = My.Resources.m16a4
            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Impact")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Breath")
            PriFertig.Items.Add("Stability")
            ' Stability is preselected on every rifle change, so an earlier proficiency pick is
            ' replaced by index 6 each time. This happens even when switching between two rifles
            ' whose lists are identical.
            PriFertig.SelectedItem = "Stability"
            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Grenade Launcher")
            PriPerk1.Items.Add("ACOG Scope")
            ' M16A4, TYP95 and MK14 are the only rifles here whose attachment lists include "Rapid
            ' Fire", giving 11 entries instead of 10. It sits at index 4, so from "Heartbeat
            ' Sensor" onward every item is one index higher than for the other rifles. For
            ' example, "Thermal" is at 10 here and at 9 for M4A1. Code that reads these lists by
            ' index rather than by text must allow for that shift.
            PriPerk1.Items.Add("Rapid Fire")
            ' With "Rapid Fire" at index 4, "Heartbeat Sensor" moves to 5 and the list ends at
            ' index 10.
            PriPerk1.Items.Add("Heartbeat Sensor")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("Shoutgun")
            PriPerk1.Items.Add("Hybrid Sight")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")
            PriPerk2.Items.Clear()
            PriPerk2.Items.Add("Red Dot Sight")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Grenade Launcher")
            PriPerk2.Items.Add("ACOG Scope")
            ' PriPerk2 needs the extra entry too, at the same position, so both slots expose the
            ' same indexes for the same attachments.
            PriPerk2.Items.Add("Rapid Fire")
            PriPerk2.Items.Add("Heartbeat Sensor")
            PriPerk2.Items.Add("Holographic Sight")
            PriPerk2.Items.Add("Shoutgun")
            PriPerk2.Items.Add("Hybrid Sight")
            PriPerk2.Items.Add("Extended Mags")
            PriPerk2.Items.Add("Thermal")
        End If
        ' SCAR-L, CM901, G36C, ACR6.8, AK-47 and FAD share the 10-entry attachment list used for
        ' M4A1; only the picture differs between them.
        If Assault.SelectedItem = "SCAR-L" Then
            ' The resource is scarl rather than the label text. A hyphen cannot appear in a Visual
            ' Basic identifier, so the label and the property name can never be identical here.
            Team1Class1.ImgPri.Image = My.Resources.scarl
            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Impact")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Breath")
            PriFertig.Items.Add("Stability")
            PriFertig.SelectedItem = "Stability"
            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Grenade Launcher")
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Heartbeat Sensor")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("Shoutgun")
            PriPerk1.Items.Add("Hybrid Sight")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")
            PriPerk2.Items.Clear()
            PriPerk2.Items.Add("Red Dot Sight")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Grenade Launcher")
            PriPerk2.Items.Add("ACOG Scope")
            PriPerk2.Items.Add("Heartbeat Sensor")
            PriPerk2.Items.Add("Holographic Sight")
            PriPerk2.Items.Add("Shoutgun")
            PriPerk2.Items.Add("Hybrid Sight")
            PriPerk2.Items.Add("Extended Mags")
            PriPerk2.Items.Add("Thermal")
        End If
        If Assault.SelectedItem = "CM901" Then
            ' Visual Basic identifiers are case-insensitive, so the upper-case CM901 refers to the
            ' same resource property whichever case is typed.
            Team1Class1.ImgPri.Image = My.Resources.CM901
            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Impact")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Breath")
            PriFertig.Items.Add("Stability")
            PriFertig.SelectedItem = "Stability"
            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Grenade Launcher")
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Heartbeat Sensor")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("Shoutgun")
            PriPerk1.Items.Add("Hybrid Sight")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")
            PriPerk2.Items.Clear()
            PriPerk2.Items.Add("Red Dot Sight")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Grenade Launcher")
            PriPerk2.Items.Add("ACOG Scope")
            PriPerk2.Items.Add("Heartbeat Sensor")
            PriPerk2.Items.Add("Holographic Sight")
            PriPerk2.Items.Add("Shoutgun")
            PriPerk2.Items.Add("Hybrid Sight")
            PriPerk2.Items.Add("Extended Mags")
            PriPerk2.Items.Add("Thermal")
        End If
        If Assault.SelectedItem = "TYP95" Then
            ' The TYP95 label shows the type95 resource. The label text and the resource name are
            ' paired only by this branch.
            Team1Class1.ImgPri.Image = My.Resources.type95
            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Impact")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Breath")
            PriFertig.Items.Add("Stability")
            PriFertig.SelectedItem = "Stability"
            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Grenade Launcher")
            PriPerk1.Items.Add("ACOG Scope")
            ' Same extra "Rapid Fire" entry as for M16A4, so TYP95's attachment lists also hold 11
            ' items.
            PriPerk1.Items.Add("Rapid Fire")
            PriPerk1.Items.Add("Heartbeat Sensor")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("Shoutgun")
            PriPerk1.Items.Add("Hybrid Sight")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")
            PriPerk2.Items.Clear()
            PriPerk2.Items.Add("Red Dot Sight")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Grenade Launcher")
            PriPerk2.Items.Add("ACOG Scope")
            ' Rapid Fire sits at index 4 in PriPerk2 too, matching PriPerk1 for TYP95.
            PriPerk2.Items.Add("Rapid Fire")
            PriPerk2.Items.Add("Heartbeat Sensor")
            PriPerk2.Items.Add("Holographic Sight")
            PriPerk2.Items.Add("Shoutgun")
            PriPerk2.Items.Add("Hybrid Sight")
            PriPerk2.Items.Add("Extended Mags")
            PriPerk2.Items.Add("Thermal")
        End If
        If Assault.SelectedItem = "G36C" Then
            ' G36C shows the g36c resource and uses the 10-entry attachment lists.
            Team1Class1.ImgPri.Image = My.Resources.g36c
            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Impact")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Breath")
            PriFertig.Items.Add("Stability")
            PriFertig.SelectedItem = "Stability"
            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Grenade Launcher")
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Heartbeat Sensor")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("Shoutgun")
            PriPerk1.Items.Add("Hybrid Sight")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")
            PriPerk2.Items.Clear()
            PriPerk2.Items.Add("Red Dot Sight")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Grenade Launcher")
            PriPerk2.Items.Add("ACOG Scope")
            PriPerk2.Items.Add("Heartbeat Sensor")
            PriPerk2.Items.Add("Holographic Sight")
            PriPerk2.Items.Add("Shoutgun")
            PriPerk2.Items.Add("Hybrid Sight")
            PriPerk2.Items.Add("Extended Mags")
            PriPerk2.Items.Add("Thermal")
        End If
        If Assault.SelectedItem = "ACR6.8" Then
            ' acr68 drops the dot from the label ACR6.8. A dot cannot be part of an identifier, so
            ' the property name has to differ from the label.
            Team1Class1.ImgPri.Image = My.Resources.acr68
            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Impact")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Breath")
            PriFertig.Items.Add("Stability")
            PriFertig.SelectedItem = "Stability"
            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Grenade Launcher")
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Heartbeat Sensor")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("Shoutgun")
            PriPerk1.Items.Add("Hybrid Sight")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")
            PriPerk2.Items.Clear()
            PriPerk2.Items.Add("Red Dot Sight")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Grenade Launcher")
            PriPerk2.Items.Add("ACOG Scope")
            PriPerk2.Items.Add("Heartbeat Sensor")
            PriPerk2.Items.Add("Holographic Sight")
            PriPerk2.Items.Add("Shoutgun")
            PriPerk2.Items.Add("Hybrid Sight")
            PriPerk2.Items.Add("Extended Mags")
            PriPerk2.Items.Add("Thermal")
        End If
        If Assault.SelectedItem = "MK14" Then
            ' MK14 shows the mk14 resource and is the third of the three 11-entry rifles in this
            ' handler.
            Team1Class1.ImgPri.Image = My.Resources.mk14
            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Impact")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Breath")
            PriFertig.Items.Add("Stability")
            PriFertig.SelectedItem = "Stability"
            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Grenade Launcher")
            PriPerk1.Items.Add("ACOG Scope")
            ' MK14 is the third rifle with "Rapid Fire"; keep PriPerk1 and PriPerk2 in step when
            ' changing it.
            PriPerk1.Items.Add("Rapid Fire")
            PriPerk1.Items.Add("Heartbeat Sensor")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("Shoutgun")
            PriPerk1.Items.Add("Hybrid Sight")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")
            PriPerk2.Items.Clear()
            PriPerk2.Items.Add("Red Dot Sight")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Grenade Launcher")
            PriPerk2.Items.Add("ACOG Scope")
            PriPerk2.Items.Add("Rapid Fire")
            PriPerk2.Items.Add("Heartbeat Sensor")
            PriPerk2.Items.Add("Holographic Sight")
            PriPerk2.Items.Add("Shoutgun")
            PriPerk2.Items.Add("Hybrid Sight")
            PriPerk2.Items.Add("Extended Mags")
            PriPerk2.Items.Add("Thermal")
        End If
        If Assault.SelectedItem = "AK-47" Then
            ' AK-47 shows the ak47 resource. As with scarl, the label's hyphen cannot appear in
            ' the property name.
            Team1Class1.ImgPri.Image = My.Resources.ak47
            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Impact")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Breath")
            PriFertig.Items.Add("Stability")
            PriFertig.SelectedItem = "Stability"
            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Grenade Launcher")
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Heartbeat Sensor")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("Shoutgun")
            PriPerk1.Items.Add("Hybrid Sight")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")
            PriPerk2.Items.Clear()
            PriPerk2.Items.Add("Red Dot Sight")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Grenade Launcher")
            PriPerk2.Items.Add("ACOG Scope")
            PriPerk2.Items.Add("Heartbeat Sensor")
            PriPerk2.Items.Add("Holographic Sight")
            PriPerk2.Items.Add("Shoutgun")
            PriPerk2.Items.Add("Hybrid Sight")
            PriPerk2.Items.Add("Extended Mags")
            PriPerk2.Items.Add("Thermal")
        End If
        If Assault.SelectedItem = "FAD" Then
            ' FAD shows the fad resource. Like the other 10-entry rifles, it leaves Thermal at
            ' index 9 in both attachment lists.
            Team1Class1.ImgPri.Image = My.Resources.fad
            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Impact")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Breath")
            PriFertig.Items.Add("Stability")
            ' Stability is selected by text, so reordering the seven entries would change only its
            ' index, not which proficiency is preselected.
            PriFertig.SelectedItem = "Stability"
            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Grenade Launcher")
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Heartbeat Sensor")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("Shoutgun")
            PriPerk1.Items.Add("Hybrid Sight")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")
            PriPerk2.Items.Clear()
            PriPerk2.Items.Add("Red Dot Sight")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Grenade Launcher")
            PriPerk2.Items.Add("ACOG Scope")
            PriPerk2.Items.Add("Heartbeat Sensor")
            PriPerk2.Items.Add("Holographic Sight")
            PriPerk2.Items.Add("Shoutgun")
            PriPerk2.Items.Add("Hybrid Sight")
            PriPerk2.Items.Add("Extended Mags")
            ' After this last Add, PriFertig shows Stability, and both attachment lists hold ten
            ' entries with no selection. This is the same end state as for M4A1.
            PriPerk2.Items.Add("Thermal")
        End If
    End Sub
End Class
