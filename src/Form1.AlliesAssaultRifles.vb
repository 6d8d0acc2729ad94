Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs whenever Assault2's selection changes, including when code sets it. The work has two
    ''' separate phases. First, the weapon line of the class named by lblCCA1 is rewritten in
    ''' srcFFA. Then the picture and the choice lists are refilled. The second phase depends only on
    ''' Assault2, so it still runs when lblCCA1 holds none of the five class names. In that case the
    ''' config text is left untouched.
    ''' </summary>
    Private Sub Assault2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Assault2.SelectedIndexChanged
        ' The label text must equal one of "CustomClass1" to "CustomClass5" exactly. Class N
        ' writes to allies.[N-1], so CustomClass5 edits allies.[4]. Each label is tested in its
        ' own If, and at most one can match.
        If lblCCA1.Text = "CustomClass5" Then
            ' The weapon labels must equal Assault2's item text exactly. Each label maps to a
            ' fixed token: M4A1 to iw5_m4, M16A4 to iw5_m16, SCAR-L to iw5_scar, CM901 to
            ' iw5_cm901, TYP95 to iw5_type95, G36C to iw5_g36c, ACR6.8 to iw5_acr, MK14 to
            ' iw5_mk14, AK-47 to iw5_ak47, and FAD to iw5_fad. Renaming an item in Assault2 means
            ' changing it in all five class blocks and in the picture and list section below.
            If Assault2.SelectedItem = "M4A1" Then
                ' The key stops right after "weapon", with no trailing space. For allies.[4] it is
                ' 63 characters long. Only the bracketed class index differs between the five
                ' class blocks.
                Dim Wort() = New String() {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].weapon"}
                ' Wort holds a single key, so this loop body runs exactly once.
                For a = 0 To Wort.Length - 1
                    ' Find returns -1 when the key does not occur, for example when no config text
                    ' is loaded. The text then stays as it is, but the picture and lists below are
                    ' still refreshed. When the key does occur, only its first occurrence is
                    ' edited.
                    If srcFFA.Find(Wort(a), RichTextBoxFinds.MatchCase) <> -1 Then
                        ' Only the 63 key characters are selected. Whatever follows the key on
                        ' that line stays in place and ends up after the replacement text.
                        srcFFA.Select(srcFFA.Find(Wort(a)), Wort(a).Length)
                        ' The replacement begins with the key itself because the selection covered
                        ' only the key; leaving it out would delete the key. As a worked example,
                        ' take "...weaponSetups.[0].weapon iw5_scar" and pick M4A1. The line
                        ' becomes "...weaponSetups.[0].weapon iw5_m4 // [ iw5_scar". Each later
                        ' pick inserts in front again, so an AK-47 pick then gives "... iw5_ak47
                        ' // [ iw5_m4 // [ iw5_scar".
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].weapon iw5_m4 // ["
                    End If
                Next
            End If
            ' Same pattern as the block above, writing iw5_m16. Setting SelectedText also moves
            ' the caret and selection of srcFFA to the end of the inserted text.
            If Assault2.SelectedItem = "M16A4" Then
                ' Wort is declared with Dim inside this If block, so it lives only for that block.
                ' Each weapon block can declare its own Wort without a name clash, and nothing
                ' carries over from one block to the next.
                Dim Wort() = New String() {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].weapon"}
                ' The loop variable a takes its type, Integer, from the bounds and runs from 0 to
                ' 0. Adding a second key to Wort would make the body run once per key, each time
                ' with its own search and replacement.
                For a = 0 To Wort.Length - 1
                    ' RichTextBoxFinds.MatchCase makes this test case-sensitive. A line spelled
                    ' with different capitals, such as "GameOpt", is reported as missing and left
                    ' alone.
                    If srcFFA.Find(Wort(a), RichTextBoxFinds.MatchCase) <> -1 Then
                        ' Select takes a start index and a length. If the key is found at index
                        ' 1200, the selection covers indexes 1200 to 1262, which is the
                        ' 63-character key and nothing after it.
                        srcFFA.Select(srcFFA.Find(Wort(a)), Wort(a).Length)
                        ' The 63 selected characters become 76, because " iw5_m16 // [" adds 13.
                        ' With the key at index 1200, the caret ends at index 1276, right after
                        ' the opening bracket.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].weapon iw5_m16 // ["
                    End If
                Next
            End If
            ' Writes iw5_scar for the label "SCAR-L". The hyphen must stay in the label to match
            ' the Assault2 item.
            If Assault2.SelectedItem = "SCAR-L" Then
                ' The SCAR-L key is the same 63-character allies.[4] string used above. Within one
                ' class, only the token in the replacement differs between weapons. A mistyped key
                ' here would leave the class line untouched while the picture below still changes.
                Dim Wort() = New String() {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].weapon"}
                For a = 0 To Wort.Length - 1
                    If srcFFA.Find(Wort(a), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(Wort(a)), Wort(a).Length)
                        ' " iw5_scar // [" adds 14 characters. A line ending in "weapon iw5_m16"
                        ' becomes "weapon iw5_scar // [ iw5_m16", so the old token stays readable
                        ' after the new one.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].weapon iw5_scar // ["
                    End If
                Next
            End If
            ' Each weapon test is a separate If rather than an ElseIf. All ten tests are evaluated
            ' on every call, but only the one equal to the current item can pass.
            If Assault2.SelectedItem = "CM901" Then
                Dim Wort() = New String() {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].weapon"}
                For a = 0 To Wort.Length - 1
                    If srcFFA.Find(Wort(a), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(Wort(a)), Wort(a).Length)
                        ' " iw5_cm901 // [" adds 15 characters: 9 for the token plus 6 for the two
                        ' spaces, the separator and the bracket. That rule, token length plus 6,
                        ' gives the growth for every block in this method.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].weapon iw5_cm901 // ["
                    End If
                Next
            End If
            ' The label here is "TYP95", while the token written is iw5_type95. The two spellings
            ' are not derived from each other.
            If Assault2.SelectedItem = "TYP95" Then
                ' Going from a config line back to an Assault2 item cannot simply strip the iw5_
                ' prefix. That would give type95, which does not match the label TYP95.
                Dim Wort() = New String() {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].weapon"}
                For a = 0 To Wort.Length - 1
                    If srcFFA.Find(Wort(a), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(Wort(a)), Wort(a).Length)
                        ' iw5_type95 is the longest token here, at 10 characters. This replacement
                        ' is therefore 79 characters long and lengthens the text by 16.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].weapon iw5_type95 // ["
                    End If
                Next
            End If
            ' The label "G36C" writes iw5_g36c, the id that the G36C restriction uses too.
            If Assault2.SelectedItem = "G36C" Then
                Dim Wort() = New String() {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].weapon"}
                For a = 0 To Wort.Length - 1
                    If srcFFA.Find(Wort(a), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(Wort(a)), Wort(a).Length)
                        ' Assigning SelectedText changes srcFFA's text, which raises its
                        ' TextChanged event. Any handler on that event runs at this point, before
                        ' the rest of this method continues.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].weapon iw5_g36c // ["
                    End If
                Next
            End If
            ' The label "ACR6.8" writes iw5_acr. The ".8" is part of the label only.
            If Assault2.SelectedItem = "ACR6.8" Then
                ' An Assault2 item with no block of its own falls through all ten tests for the
                ' class and leaves srcFFA unchanged.
                Dim Wort() = New String() {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].weapon"}
                For a = 0 To Wort.Length - 1
                    If srcFFA.Find(Wort(a), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(Wort(a)), Wort(a).Length)
                        ' " iw5_acr // [" adds 13 characters, the same as iw5_fad, since both
                        ' tokens are 7 characters long.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].weapon iw5_acr // ["
                    End If
                Next
            End If
            ' MK14 appears here and in the eleven-entry attachment section below. The two places
            ' are linked only by the label text.
            If Assault2.SelectedItem = "MK14" Then
                Dim Wort() = New String() {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].weapon"}
                For a = 0 To Wort.Length - 1
                    If srcFFA.Find(Wort(a), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(Wort(a)), Wort(a).Length)
                        ' iw5_mk14 adds 14 characters. After two picks, first MK14 and then
                        ' ACR6.8, the line reads "...weapon iw5_acr // [ iw5_mk14 // [" followed
                        ' by whatever token was there before.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].weapon iw5_mk14 // ["
                    End If
                Next
            End If
            If Assault2.SelectedItem = "AK-47" Then
                Dim Wort() = New String() {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].weapon"}
                For a = 0 To Wort.Length - 1
                    If srcFFA.Find(Wort(a), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(Wort(a)), Wort(a).Length)
                        ' iw5_ak47 adds 14 characters, giving a 77-character replacement for the
                        ' 63-character key.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].weapon iw5_ak47 // ["
                    End If
                Next
            End If
            ' FAD closes the class-5 blocks. The later class tests still run, but each compares
            ' lblCCA1 with a different name, so they all fail when the label is CustomClass5.
            If Assault2.SelectedItem = "FAD" Then
                Dim Wort() = New String() {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].weapon"}
                For a = 0 To Wort.Length - 1
                    If srcFFA.Find(Wort(a), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(Wort(a)), Wort(a).Length)
                        ' iw5_fad adds 13 characters. This is the last write for class 5 in this
                        ' call; the next edit to this line happens on the next Assault2 change.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].weapon iw5_fad // ["
                    End If
                Next
            End If
        End If

        ' Same weapon blocks as CustomClass5, but targeting allies.[3]. A weapon added or changed
        ' in one class block has to be added or changed in all five.
        If lblCCA1.Text = "CustomClass4" Then
            ' The key for class 4 differs from the class-5 key only in "[3]". Its length is still
            ' 63, so every Select below covers the same number of characters.
            If Assault2.SelectedItem = "M4A1" Then
                Dim Wort() = New String() {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].weapon"}
                For a = 0 To Wort.Length - 1
                    If srcFFA.Find(Wort(a), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(Wort(a)), Wort(a).Length)
                        ' " iw5_m4 // [" adds 12 characters, the smallest growth of the ten
                        ' tokens, because iw5_m4 is 6 characters long.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].weapon iw5_m4 // ["
                    End If
                Next
            End If
            ' Apart from the index, these blocks repeat the class-5 token choices unchanged. A
            ' weapon therefore writes the same token whichever class it goes to.
            If Assault2.SelectedItem = "M16A4" Then
                Dim Wort() = New String() {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].weapon"}
                For a = 0 To Wort.Length - 1
                    If srcFFA.Find(Wort(a), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(Wort(a)), Wort(a).Length)
                        ' Worked case: the line "...[3].class.weaponSetups.[0].weapon iw5_fad"
                        ' becomes "...weapon iw5_m16 // [ iw5_fad" once M16A4 is picked while the
                        ' label reads CustomClass4.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].weapon iw5_m16 // ["
                    End If
                Next
            End If
            If Assault2.SelectedItem = "SCAR-L" Then
                Dim Wort() = New String() {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].weapon"}
                For a = 0 To Wort.Length - 1
                    If srcFFA.Find(Wort(a), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(Wort(a)), Wort(a).Length)
                        ' For allies.[3] with iw5_scar, 63 characters become 77. Every position in
                        ' srcFFA after this line moves 14 places to the right.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].weapon iw5_scar // ["
                    End If
                Next
            End If
            If Assault2.SelectedItem = "CM901" Then
                Dim Wort() = New String() {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].weapon"}
                For a = 0 To Wort.Length - 1
                    If srcFFA.Find(Wort(a), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(Wort(a)), Wort(a).Length)
                        ' With iw5_cm901 written to allies.[3], the replacement is 78 characters
                        ' long: 63 for the key plus 15.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].weapon iw5_cm901 // ["
                    End If
                Next
            End If
            If Assault2.SelectedItem = "TYP95" Then
                Dim Wort() = New String() {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].weapon"}
                For a = 0 To Wort.Length - 1
                    If srcFFA.Find(Wort(a), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(Wort(a)), Wort(a).Length)
                        ' Worked case: if the class-4 line reads "...weapon iw5_type95", picking
                        ' TYP95 again gives "...weapon iw5_type95 // [ iw5_type95". The edit
                        ' happens even though the token does not change.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].weapon iw5_type95 // ["
                    End If
                Next
            End If
            ' Suppose the config holds allies lines only for indexes [0] to [2]. Then a pick made
            ' under CustomClass4 finds no key, and only the picture and lists change.
            If Assault2.SelectedItem = "G36C" Then
                Dim Wort() = New String() {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].weapon"}
                For a = 0 To Wort.Length - 1
                    If srcFFA.Find(Wort(a), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(Wort(a)), Wort(a).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].weapon iw5_g36c // ["
                    End If
                Next
            End If
            If Assault2.SelectedItem = "ACR6.8" Then
                Dim Wort() = New String() {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].weapon"}
                For a = 0 To Wort.Length - 1
                    If srcFFA.Find(Wort(a), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(Wort(a)), Wort(a).Length)
                        ' iw5_acr on allies.[3] adds 13 characters. Text before the key is never
                        ' touched, so earlier lines keep their positions.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].weapon iw5_acr // ["
                    End If
                Next
            End If
            If Assault2.SelectedItem = "MK14" Then
                Dim Wort() = New String() {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].weapon"}
                For a = 0 To Wort.Length - 1
                    If srcFFA.Find(Wort(a), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(Wort(a)), Wort(a).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].weapon iw5_mk14 // ["
                    End If
                Next
            End If
            ' The checks run label first, then item, then Find. A missing key therefore costs one
            ' Find call and changes nothing in srcFFA.
            If Assault2.SelectedItem = "AK-47" Then
                Dim Wort() = New String() {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].weapon"}
                For a = 0 To Wort.Length - 1
                    If srcFFA.Find(Wort(a), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(Wort(a)), Wort(a).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].weapon iw5_ak47 // ["
                    End If
                Next
            End If
            ' FAD ends the class-4 blocks. After it, the label is compared with CustomClass3,
            ' CustomClass2 and CustomClass1 in turn.
            If Assault2.SelectedItem = "FAD" Then
                Dim Wort() = New String() {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].weapon"}
                For a = 0 To Wort.Length - 1
                    If srcFFA.Find(Wort(a), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(Wort(a)), Wort(a).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].weapon iw5_fad // ["
                    End If
                Next
            End If
        End If

        ' CustomClass3 writes to allies.[2]. Both the search key and the replacement carry the
        ' index, so the two must agree. A mismatch would move the line to a different class.
        If lblCCA1.Text = "CustomClass3" Then
            ' Picking the same weapon twice still edits the text. A second M4A1 pick on class 3
            ' gives "weapon iw5_m4 // [ iw5_m4 // [" followed by what came before.
            If Assault2.SelectedItem = "M4A1" Then
                Dim Wort() = New String() {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].weapon"}
                For a = 0 To Wort.Length - 1
                    If srcFFA.Find(Wort(a), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(Wort(a)), Wort(a).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].weapon iw5_m4 // ["
                    End If
                Next
            End If
            If Assault2.SelectedItem = "M16A4" Then
                Dim Wort() = New String() {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].weapon"}
                For a = 0 To Wort.Length - 1
                    If srcFFA.Find(Wort(a), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(Wort(a)), Wort(a).Length)
                        ' Writing iw5_m16 into allies.[2] puts a 76-character replacement where
                        ' the 63 key characters were.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].weapon iw5_m16 // ["
                    End If
                Next
            End If
            If Assault2.SelectedItem = "SCAR-L" Then
                Dim Wort() = New String() {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].weapon"}
                For a = 0 To Wort.Length - 1
                    If srcFFA.Find(Wort(a), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(Wort(a)), Wort(a).Length)
                        ' If the key is found at index 0, the selection spans 0 to 62, and the
                        ' text then starts with the 77-character replacement.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].weapon iw5_scar // ["
                    End If
                Next
            End If
            If Assault2.SelectedItem = "CM901" Then
                Dim Wort() = New String() {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].weapon"}
                For a = 0 To Wort.Length - 1
                    If srcFFA.Find(Wort(a), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(Wort(a)), Wort(a).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].weapon iw5_cm901 // ["
                    End If
                Next
            End If
            If Assault2.SelectedItem = "TYP95" Then
                Dim Wort() = New String() {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].weapon"}
                For a = 0 To Wort.Length - 1
                    If srcFFA.Find(Wort(a), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(Wort(a)), Wort(a).Length)
                        ' TYP95 on allies.[2] adds 16 characters, the largest growth any single
                        ' pick causes.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].weapon iw5_type95 // ["
                    End If
                Next
            End If

            ' Writes iw5_g36c for allies.[2]. This keeps the same token as the other class
            ' blocks.
            If Assault2.SelectedItem = "G36C" Then
                Dim Wort() = New String() {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].weapon"}
                For a = 0 To Wort.Length - 1
                    If srcFFA.Find(Wort(a), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(Wort(a)), Wort(a).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].weapon iw5_g36c // ["
                    End If
                Next
            End If

            If Assault2.SelectedItem = "ACR6.8" Then
                Dim Wort() = New String() {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].weapon"}
                For a = 0 To Wort.Length - 1
                    If srcFFA.Find(Wort(a), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(Wort(a)), Wort(a).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].weapon iw5_acr // ["
                    End If
                Next
            End If

            If Assault2.SelectedItem = "MK14" Then
                Dim Wort() = New String() {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].weapon"}
                For a = 0 To Wort.Length - 1
                    If srcFFA.Find(Wort(a), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(Wort(a)), Wort(a).Length)
                        ' iw5_mk14 on allies.[2] adds 14 characters, for a 77-character
                        ' replacement.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].weapon iw5_mk14 // ["
                    End If
                Next
            End If

            If Assault2.SelectedItem = "AK-47" Then
                Dim Wort() = New String() {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].weapon"}
                For a = 0 To Wort.Length - 1
                    If srcFFA.Find(Wort(a), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(Wort(a)), Wort(a).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].weapon iw5_ak47 // ["
                    End If
                Next
            End If
            If Assault2.SelectedItem = "FAD" Then
                Dim Wort() = New String() {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].weapon"}
                For a = 0 To Wort.Length - 1
                    If srcFFA.Find(Wort(a), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(Wort(a)), Wort(a).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].weapon iw5_fad // ["
                    End If
                Next
            End If
        End If

        ' CustomClass2 writes to allies.[1]. The weapon blocks and tokens are the same as in the
        ' other classes.
        If lblCCA1.Text = "CustomClass2" Then
            ' The key contains "[1]" with its closing bracket. Lines for two-digit indexes such as
            ' allies.[10] or allies.[11] therefore do not match this search.
            If Assault2.SelectedItem = "M4A1" Then
                Dim Wort() = New String() {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].weapon"}
                For a = 0 To Wort.Length - 1
                    If srcFFA.Find(Wort(a), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(Wort(a)), Wort(a).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].weapon iw5_m4 // ["
                    End If
                Next
            End If
            If Assault2.SelectedItem = "M16A4" Then
                Dim Wort() = New String() {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].weapon"}
                For a = 0 To Wort.Length - 1
                    If srcFFA.Find(Wort(a), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(Wort(a)), Wort(a).Length)
                        ' With iw5_m16 on class 2 and the key found at index 0, the caret ends at
                        ' index 76 after this line.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].weapon iw5_m16 // ["
                    End If
                Next
            End If
            If Assault2.SelectedItem = "SCAR-L" Then
                Dim Wort() = New String() {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].weapon"}
                For a = 0 To Wort.Length - 1
                    If srcFFA.Find(Wort(a), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(Wort(a)), Wort(a).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].weapon iw5_scar // ["
                    End If
                Next
            End If
            If Assault2.SelectedItem = "CM901" Then
                Dim Wort() = New String() {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].weapon"}
                For a = 0 To Wort.Length - 1
                    If srcFFA.Find(Wort(a), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(Wort(a)), Wort(a).Length)
                        ' Replacing with iw5_cm901 makes srcFFA exactly 15 characters longer than
                        ' it was before the pick.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].weapon iw5_cm901 // ["
                    End If
                Next
            End If
            If Assault2.SelectedItem = "TYP95" Then
                Dim Wort() = New String() {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].weapon"}
                For a = 0 To Wort.Length - 1
                    If srcFFA.Find(Wort(a), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(Wort(a)), Wort(a).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].weapon iw5_type95 // ["
                    End If
                Next
            End If

            If Assault2.SelectedItem = "G36C" Then
                Dim Wort() = New String() {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].weapon"}
                For a = 0 To Wort.Length - 1
                    If srcFFA.Find(Wort(a), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(Wort(a)), Wort(a).Length)
                        ' For allies.[1] the G36C write adds 14 characters. SCAR-L, MK14 and AK-47
                        ' add the same, since their tokens are also 8 characters long.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].weapon iw5_g36c // ["
                    End If
                Next
            End If

            If Assault2.SelectedItem = "ACR6.8" Then
                Dim Wort() = New String() {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].weapon"}
                For a = 0 To Wort.Length - 1
                    If srcFFA.Find(Wort(a), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(Wort(a)), Wort(a).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].weapon iw5_acr // ["
                    End If
                Next
            End If

            If Assault2.SelectedItem = "MK14" Then
                Dim Wort() = New String() {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].weapon"}
                For a = 0 To Wort.Length - 1
                    If srcFFA.Find(Wort(a), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(Wort(a)), Wort(a).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].weapon iw5_mk14 // ["
                    End If
                Next
            End If

            If Assault2.SelectedItem = "AK-47" Then
                Dim Wort() = New String() {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].weapon"}
                For a = 0 To Wort.Length - 1
                    If srcFFA.Find(Wort(a), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(Wort(a)), Wort(a).Length)
                        ' Two picks on class 2, FAD and then AK-47, leave "...weapon iw5_ak47 // [
                        ' iw5_fad // [" followed by the original token.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].weapon iw5_ak47 // ["
                    End If
                Next
            End If

            If Assault2.SelectedItem = "FAD" Then
                Dim Wort() = New String() {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].weapon"}
                For a = 0 To Wort.Length - 1
                    If srcFFA.Find(Wort(a), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(Wort(a)), Wort(a).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].weapon iw5_fad // ["
                    End If
                Next
            End If
        End If

        ' CustomClass1 writes to allies.[0], the first class entry.
        If lblCCA1.Text = "CustomClass1" Then
            ' The key also contains weaponSetups.[0], so only the first weapon setup of a class is
            ' edited. No other setup index is ever searched for.
            If Assault2.SelectedItem = "M4A1" Then
                Dim Wort() = New String() {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon"}
                For a = 0 To Wort.Length - 1
                    If srcFFA.Find(Wort(a), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(Wort(a)), Wort(a).Length)
                        ' Worked case for allies.[0]: "...weapon iw5_acr" followed by a line break
                        ' becomes "...weapon iw5_m4 // [ iw5_acr". The line break stays in place
                        ' because it lay outside the selection.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_m4 // ["
                    End If
                Next
            End If
            If Assault2.SelectedItem = "M16A4" Then
                Dim Wort() = New String() {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon"}
                For a = 0 To Wort.Length - 1
                    If srcFFA.Find(Wort(a), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(Wort(a)), Wort(a).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_m16 // ["
                    End If
                Next
            End If
            If Assault2.SelectedItem = "SCAR-L" Then
                Dim Wort() = New String() {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon"}
                For a = 0 To Wort.Length - 1
                    If srcFFA.Find(Wort(a), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(Wort(a)), Wort(a).Length)
                        ' SCAR-L on class 1 replaces 63 characters with 77.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_scar // ["
                    End If
                Next
            End If
            If Assault2.SelectedItem = "CM901" Then
                Dim Wort() = New String() {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon"}
                For a = 0 To Wort.Length - 1
                    If srcFFA.Find(Wort(a), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(Wort(a)), Wort(a).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_cm901 // ["
                    End If
                Next
            End If
            If Assault2.SelectedItem = "TYP95" Then
                Dim Wort() = New String() {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon"}
                For a = 0 To Wort.Length - 1
                    If srcFFA.Find(Wort(a), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(Wort(a)), Wort(a).Length)
                        ' With iw5_type95 on allies.[0] and the key at index 500, the text from
                        ' index 563 onward is pushed 16 places later.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_type95 // ["
                    End If
                Next
            End If

            If Assault2.SelectedItem = "G36C" Then
                Dim Wort() = New String() {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon"}
                For a = 0 To Wort.Length - 1
                    If srcFFA.Find(Wort(a), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(Wort(a)), Wort(a).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_g36c // ["
                    End If
                Next
            End If

            If Assault2.SelectedItem = "ACR6.8" Then
                Dim Wort() = New String() {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon"}
                For a = 0 To Wort.Length - 1
                    If srcFFA.Find(Wort(a), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(Wort(a)), Wort(a).Length)
                        ' ACR6.8 on class 1 writes iw5_acr in a 76-character replacement.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_acr // ["
                    End If
                Next
            End If

            If Assault2.SelectedItem = "MK14" Then
                Dim Wort() = New String() {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon"}
                For a = 0 To Wort.Length - 1
                    If srcFFA.Find(Wort(a), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(Wort(a)), Wort(a).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_mk14 // ["
                    End If
                Next
            End If

            If Assault2.SelectedItem = "AK-47" Then
                Dim Wort() = New String() {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon"}
                For a = 0 To Wort.Length - 1
                    If srcFFA.Find(Wort(a), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(Wort(a)), Wort(a).Length)
                        ' AK-47 on class 1 adds 14 characters, the same growth as MK14.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_ak47 // ["
                    End If
                Next
            End If

            If Assault2.SelectedItem = "FAD" Then
                Dim Wort() = New String() {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon"}
                For a = 0 To Wort.Length - 1
                    If srcFFA.Find(Wort(a), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(Wort(a)), Wort(a).Length)
                        ' This is the last write to srcFFA in the method. Everything after it
                        ' touches only the picture and the three lists.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].weapon iw5_fad // ["
                    End If
                Next
            End If
        End If


        ' From here on nothing depends on lblCCA1. The picture always goes to Team1Class1.ImgPri,
        ' whichever custom class the label names.
        If Assault2.SelectedItem = "M4A1" Then
            ' The picture comes from a project resource. Renaming or removing the resource breaks
            ' the build at this reference.
            Team1Class1.ImgPri.Image = My.Resources.m4a1
            ' Clearing first keeps repeated weapon picks from appending a second copy of the list.
            ' Clearing also drops the current selection.
            PriFertig1.Items.Clear()
            ' All ten rifles get the same seven proficiency entries in the same order.
            PriFertig1.Items.Add("Finish")
            ' Items.Add appends at the end. While the list is not sorted, the indexes are Finish
            ' 0, Kick 1, Impact 2, Attachment 3, Focus 4, Breath 5 and Stability 6.
            PriFertig1.Items.Add("Kick")
            PriFertig1.Items.Add("Impact")
            PriFertig1.Items.Add("Attachment")
            PriFertig1.Items.Add("Focus")
            PriFertig1.Items.Add("Breath")
            PriFertig1.Items.Add("Stability")
            ' Setting SelectedItem looks up the text among the items just added and selects index
            ' 6. This raises PriFertig1's SelectedIndexChanged event, so a handler on it, if any,
            ' runs before the attachment lists are refilled.
            PriFertig1.SelectedItem = "Stability"
            ' PriPerk11 and PriPerk21 receive identical lists. A change to one weapon's attachment
            ' list has to be made in both.
            PriPerk11.Items.Clear()
            ' This is the ten-entry attachment set. "Thermal" sits at index 9 here.
            PriPerk11.Items.Add("Red Dot Sight")
            ' Indexes in this set: Red Dot Sight 0, Silencer 1, Grenade Launcher 2, ACOG Scope 3,
            ' Heartbeat Sensor 4, Holographic Sight 5, Shoutgun2 6, Hybrid Sight 7 and Extended
            ' Mags 8.
            PriPerk11.Items.Add("Silencer")
            PriPerk11.Items.Add("Grenade Launcher")
            PriPerk11.Items.Add("ACOG Scope")
            PriPerk11.Items.Add("Heartbeat Sensor")
            PriPerk11.Items.Add("Holographic Sight")
            PriPerk11.Items.Add("Shoutgun2")
            PriPerk11.Items.Add("Hybrid Sight")
            PriPerk11.Items.Add("Extended Mags")
            PriPerk11.Items.Add("Thermal")
            ' The second attachment list mirrors the first, entry for entry. Clearing it also
            ' resets its selection, so a weapon change leaves both attachment choices empty.
            PriPerk21.Items.Clear()
            ' PriPerk21 gets no default selection after the refill, unlike PriFertig1, which is
            ' set to Stability above. It holds 10 entries, indexes 0 to 9.
            PriPerk21.Items.Add("Red Dot Sight")
            PriPerk21.Items.Add("Silencer")
            PriPerk21.Items.Add("Grenade Launcher")
            PriPerk21.Items.Add("ACOG Scope")
            PriPerk21.Items.Add("Heartbeat Sensor")
            PriPerk21.Items.Add("Holographic Sight")
            PriPerk21.Items.Add("Shoutgun2")
            PriPerk21.Items.Add("Hybrid Sight")
            PriPerk21.Items.Add("Extended Mags")
            PriPerk21.Items.Add("Thermal")
        End If

        ' M16A4 uses the eleven-entry attachment set, which includes "Rapid Fire".
        If Assault2.SelectedItem = "M16A4" Then
            ' Each read of a My.Resources image property builds a new Bitmap from the embedded
            ' resource, so every M16A4 pick gives ImgPri a fresh image object.
            Team1Class1.ImgPri.Image = My.Resources.m16a4
            PriFertig1.Items.Clear()
            PriFertig1.Items.Add("Finish")
            PriFertig1.Items.Add("Kick")
            PriFertig1.Items.Add("Impact")
            PriFertig1.Items.Add("Attachment")
            PriFertig1.Items.Add("Focus")
            PriFertig1.Items.Add("Breath")
            PriFertig1.Items.Add("Stability")
            ' Stability is index 6 in every weapon block. After any weapon change that reaches
            ' this section, PriFertig1 has index 6 selected.
            PriFertig1.SelectedItem = "Stability"
            PriPerk11.Items.Clear()
            PriPerk11.Items.Add("Red Dot Sight")
            PriPerk11.Items.Add("Silencer")
            PriPerk11.Items.Add("Grenade Launcher")
            PriPerk11.Items.Add("ACOG Scope")
            ' "Rapid Fire" is the fifth entry, and only M16A4, TYP95 and MK14 have it. Every later
            ' entry sits one position higher than for the other rifles, so "Thermal" is at index
            ' 10 instead of 9. Anything matching these choices should go by text, not by position.
            PriPerk11.Items.Add("Rapid Fire")
            ' From here on, the eleven-entry indexes are Heartbeat Sensor 5, Holographic Sight 6,
            ' Shoutgun2 7, Hybrid Sight 8, Extended Mags 9 and Thermal 10.
            PriPerk11.Items.Add("Heartbeat Sensor")
            PriPerk11.Items.Add("Holographic Sight")
            PriPerk11.Items.Add("Shoutgun2")
            PriPerk11.Items.Add("Hybrid Sight")
            PriPerk11.Items.Add("Extended Mags")
            PriPerk11.Items.Add("Thermal")
            ' A numeric index cannot carry over between weapons. Index 9 is Extended Mags for
            ' M16A4 but Thermal for SCAR-L, so a saved 9 would point at a different attachment
            ' after the switch.
            PriPerk21.Items.Clear()
            PriPerk21.Items.Add("Red Dot Sight")
            PriPerk21.Items.Add("Silencer")
            PriPerk21.Items.Add("Grenade Launcher")
            PriPerk21.Items.Add("ACOG Scope")
            ' Same insertion point as in PriPerk11, keeping both lists in the same order.
            PriPerk21.Items.Add("Rapid Fire")
            PriPerk21.Items.Add("Heartbeat Sensor")
            PriPerk21.Items.Add("Holographic Sight")
            PriPerk21.Items.Add("Shoutgun2")
            PriPerk21.Items.Add("Hybrid Sight")
            PriPerk21.Items.Add("Extended Mags")
            PriPerk21.Items.Add("Thermal")
        End If

        ' SCAR-L uses the ten-entry set without "Rapid Fire".
        If Assault2.SelectedItem = "SCAR-L" Then
            ' The picture resource is scarl, with no hyphen and in lower case. The compiler checks
            ' the resource name, but the label text is compared only at run time.
            Team1Class1.ImgPri.Image = My.Resources.scarl
            PriFertig1.Items.Clear()
            PriFertig1.Items.Add("Finish")
            PriFertig1.Items.Add("Kick")
            PriFertig1.Items.Add("Impact")
            PriFertig1.Items.Add("Attachment")
            PriFertig1.Items.Add("Focus")
            PriFertig1.Items.Add("Breath")
            PriFertig1.Items.Add("Stability")
            PriFertig1.SelectedItem = "Stability"
            PriPerk11.Items.Clear()
            PriPerk11.Items.Add("Red Dot Sight")
            PriPerk11.Items.Add("Silencer")
            PriPerk11.Items.Add("Grenade Launcher")
            PriPerk11.Items.Add("ACOG Scope")
            PriPerk11.Items.Add("Heartbeat Sensor")
            PriPerk11.Items.Add("Holographic Sight")
            PriPerk11.Items.Add("Shoutgun2")
            PriPerk11.Items.Add("Hybrid Sight")
            PriPerk11.Items.Add("Extended Mags")
            PriPerk11.Items.Add("Thermal")
            PriPerk21.Items.Clear()
            PriPerk21.Items.Add("Red Dot Sight")
            PriPerk21.Items.Add("Silencer")
            PriPerk21.Items.Add("Grenade Launcher")
            PriPerk21.Items.Add("ACOG Scope")
            PriPerk21.Items.Add("Heartbeat Sensor")
            PriPerk21.Items.Add("Holographic Sight")
            PriPerk21.Items.Add("Shoutgun2")
            PriPerk21.Items.Add("Hybrid Sight")
            PriPerk21.Items.Add("Extended Mags")
            PriPerk21.Items.Add("Thermal")
        End If

        ' CM901 uses the ten-entry set. Its resource name is in capitals, unlike most of the
        ' others.
        If Assault2.SelectedItem = "CM901" Then
            Team1Class1.ImgPri.Image = My.Resources.CM901
            PriFertig1.Items.Clear()
            PriFertig1.Items.Add("Finish")
            PriFertig1.Items.Add("Kick")
            PriFertig1.Items.Add("Impact")
            PriFertig1.Items.Add("Attachment")
            PriFertig1.Items.Add("Focus")
            PriFertig1.Items.Add("Breath")
            PriFertig1.Items.Add("Stability")
            PriFertig1.SelectedItem = "Stability"
            PriPerk11.Items.Clear()
            PriPerk11.Items.Add("Red Dot Sight")
            PriPerk11.Items.Add("Silencer")
            PriPerk11.Items.Add("Grenade Launcher")
            PriPerk11.Items.Add("ACOG Scope")
            PriPerk11.Items.Add("Heartbeat Sensor")
            PriPerk11.Items.Add("Holographic Sight")
            PriPerk11.Items.Add("Shoutgun2")
            PriPerk11.Items.Add("Hybrid Sight")
            PriPerk11.Items.Add("Extended Mags")
            PriPerk11.Items.Add("Thermal")
            PriPerk21.Items.Clear()
            PriPerk21.Items.Add("Red Dot Sight")
            PriPerk21.Items.Add("Silencer")
            PriPerk21.Items.Add("Grenade Launcher")
            PriPerk21.Items.Add("ACOG Scope")
            PriPerk21.Items.Add("Heartbeat Sensor")
            PriPerk21.Items.Add("Holographic Sight")
            PriPerk21.Items.Add("Shoutgun2")
            PriPerk21.Items.Add("Hybrid Sight")
            PriPerk21.Items.Add("Extended Mags")
            PriPerk21.Items.Add("Thermal")
        End If

        ' TYP95 uses the eleven-entry set with "Rapid Fire" in fifth place.
        If Assault2.SelectedItem = "TYP95" Then
            ' Each weapon has three names kept in step by hand: the label TYP95, the resource
            ' type95 and the config token iw5_type95.
            Team1Class1.ImgPri.Image = My.Resources.type95
            PriFertig1.Items.Clear()
            PriFertig1.Items.Add("Finish")
            PriFertig1.Items.Add("Kick")
            PriFertig1.Items.Add("Impact")
            PriFertig1.Items.Add("Attachment")
            PriFertig1.Items.Add("Focus")
            PriFertig1.Items.Add("Breath")
            PriFertig1.Items.Add("Stability")
            PriFertig1.SelectedItem = "Stability"
            PriPerk11.Items.Clear()
            PriPerk11.Items.Add("Red Dot Sight")
            PriPerk11.Items.Add("Silencer")
            PriPerk11.Items.Add("Grenade Launcher")
            PriPerk11.Items.Add("ACOG Scope")
            ' Rapid Fire sits at index 4 here, as it does for M16A4 and MK14, which moves
            ' Heartbeat Sensor from 4 to 5.
            PriPerk11.Items.Add("Rapid Fire")
            PriPerk11.Items.Add("Heartbeat Sensor")
            PriPerk11.Items.Add("Holographic Sight")
            PriPerk11.Items.Add("Shoutgun2")
            PriPerk11.Items.Add("Hybrid Sight")
            PriPerk11.Items.Add("Extended Mags")
            PriPerk11.Items.Add("Thermal")
            PriPerk21.Items.Clear()
            PriPerk21.Items.Add("Red Dot Sight")
            PriPerk21.Items.Add("Silencer")
            PriPerk21.Items.Add("Grenade Launcher")
            PriPerk21.Items.Add("ACOG Scope")
            PriPerk21.Items.Add("Rapid Fire")
            PriPerk21.Items.Add("Heartbeat Sensor")
            PriPerk21.Items.Add("Holographic Sight")
            PriPerk21.Items.Add("Shoutgun2")
            PriPerk21.Items.Add("Hybrid Sight")
            PriPerk21.Items.Add("Extended Mags")
            PriPerk21.Items.Add("Thermal")
        End If

        ' G36C uses the ten-entry set.
        If Assault2.SelectedItem = "G36C" Then
            ' G36C uses the ten-entry layout shared with M4A1, SCAR-L, CM901, ACR6.8, AK-47 and
            ' FAD. That makes seven rifles with ten attachments and three with eleven.
            Team1Class1.ImgPri.Image = My.Resources.g36c
            PriFertig1.Items.Clear()
            PriFertig1.Items.Add("Finish")
            PriFertig1.Items.Add("Kick")
            PriFertig1.Items.Add("Impact")
            PriFertig1.Items.Add("Attachment")
            PriFertig1.Items.Add("Focus")
            PriFertig1.Items.Add("Breath")
            PriFertig1.Items.Add("Stability")
            PriFertig1.SelectedItem = "Stability"
            PriPerk11.Items.Clear()
            PriPerk11.Items.Add("Red Dot Sight")
            PriPerk11.Items.Add("Silencer")
            PriPerk11.Items.Add("Grenade Launcher")
            PriPerk11.Items.Add("ACOG Scope")
            PriPerk11.Items.Add("Heartbeat Sensor")
            PriPerk11.Items.Add("Holographic Sight")
            PriPerk11.Items.Add("Shoutgun2")
            PriPerk11.Items.Add("Hybrid Sight")
            PriPerk11.Items.Add("Extended Mags")
            PriPerk11.Items.Add("Thermal")
            PriPerk21.Items.Clear()
            PriPerk21.Items.Add("Red Dot Sight")
            PriPerk21.Items.Add("Silencer")
            PriPerk21.Items.Add("Grenade Launcher")
            PriPerk21.Items.Add("ACOG Scope")
            PriPerk21.Items.Add("Heartbeat Sensor")
            PriPerk21.Items.Add("Holographic Sight")
            PriPerk21.Items.Add("Shoutgun2")
            PriPerk21.Items.Add("Hybrid Sight")
            PriPerk21.Items.Add("Extended Mags")
            PriPerk21.Items.Add("Thermal")
        End If

        ' ACR6.8 uses the ten-entry set. Its picture resource is acr68, without the dot.
        If Assault2.SelectedItem = "ACR6.8" Then
            Team1Class1.ImgPri.Image = My.Resources.acr68
            PriFertig1.Items.Clear()
            PriFertig1.Items.Add("Finish")
            PriFertig1.Items.Add("Kick")
            PriFertig1.Items.Add("Impact")
            PriFertig1.Items.Add("Attachment")
            PriFertig1.Items.Add("Focus")
            PriFertig1.Items.Add("Breath")
            PriFertig1.Items.Add("Stability")
            PriFertig1.SelectedItem = "Stability"
            PriPerk11.Items.Clear()
            PriPerk11.Items.Add("Red Dot Sight")
            PriPerk11.Items.Add("Silencer")
            PriPerk11.Items.Add("Grenade Launcher")
            PriPerk11.Items.Add("ACOG Scope")
            PriPerk11.Items.Add("Heartbeat Sensor")
            PriPerk11.Items.Add("Holographic Sight")
            PriPerk11.Items.Add("Shoutgun2")
            PriPerk11.Items.Add("Hybrid Sight")
            PriPerk11.Items.Add("Extended Mags")
            PriPerk11.Items.Add("Thermal")
            PriPerk21.Items.Clear()
            PriPerk21.Items.Add("Red Dot Sight")
            PriPerk21.Items.Add("Silencer")
            PriPerk21.Items.Add("Grenade Launcher")
            PriPerk21.Items.Add("ACOG Scope")
            PriPerk21.Items.Add("Heartbeat Sensor")
            PriPerk21.Items.Add("Holographic Sight")
            PriPerk21.Items.Add("Shoutgun2")
            PriPerk21.Items.Add("Hybrid Sight")
            PriPerk21.Items.Add("Extended Mags")
            PriPerk21.Items.Add("Thermal")
        End If

        ' MK14 uses the eleven-entry set with "Rapid Fire" in fifth place.
        If Assault2.SelectedItem = "MK14" Then
            Team1Class1.ImgPri.Image = My.Resources.mk14
            PriFertig1.Items.Clear()
            PriFertig1.Items.Add("Finish")
            PriFertig1.Items.Add("Kick")
            PriFertig1.Items.Add("Impact")
            PriFertig1.Items.Add("Attachment")
            PriFertig1.Items.Add("Focus")
            PriFertig1.Items.Add("Breath")
            PriFertig1.Items.Add("Stability")
            PriFertig1.SelectedItem = "Stability"
            PriPerk11.Items.Clear()
            PriPerk11.Items.Add("Red Dot Sight")
            PriPerk11.Items.Add("Silencer")
            PriPerk11.Items.Add("Grenade Launcher")
            PriPerk11.Items.Add("ACOG Scope")
            PriPerk11.Items.Add("Rapid Fire")
            PriPerk11.Items.Add("Heartbeat Sensor")
            PriPerk11.Items.Add("Holographic Sight")
            PriPerk11.Items.Add("Shoutgun2")
            PriPerk11.Items.Add("Hybrid Sight")
            PriPerk11.Items.Add("Extended Mags")
            PriPerk11.Items.Add("Thermal")
            PriPerk21.Items.Clear()
            PriPerk21.Items.Add("Red Dot Sight")
            PriPerk21.Items.Add("Silencer")
            PriPerk21.Items.Add("Grenade Launcher")
            PriPerk21.Items.Add("ACOG Scope")
            PriPerk21.Items.Add("Rapid Fire")
            PriPerk21.Items.Add("Heartbeat Sensor")
            PriPerk21.Items.Add("Holographic Sight")
            PriPerk21.Items.Add("Shoutgun2")
            PriPerk21.Items.Add("Hybrid Sight")
            PriPerk21.Items.Add("Extended Mags")
            ' After this block both attachment lists hold 11 entries, indexes 0 to 10, with no
            ' item selected.
            PriPerk21.Items.Add("Thermal")
        End If

        ' AK-47 uses the ten-entry set. Its picture resource is ak47, without the hyphen.
        If Assault2.SelectedItem = "AK-47" Then
            Team1Class1.ImgPri.Image = My.Resources.ak47
            PriFertig1.Items.Clear()
            PriFertig1.Items.Add("Finish")
            PriFertig1.Items.Add("Kick")
            PriFertig1.Items.Add("Impact")
            PriFertig1.Items.Add("Attachment")
            PriFertig1.Items.Add("Focus")
            PriFertig1.Items.Add("Breath")
            PriFertig1.Items.Add("Stability")
            PriFertig1.SelectedItem = "Stability"
            PriPerk11.Items.Clear()
            PriPerk11.Items.Add("Red Dot Sight")
            PriPerk11.Items.Add("Silencer")
            PriPerk11.Items.Add("Grenade Launcher")
            PriPerk11.Items.Add("ACOG Scope")
            PriPerk11.Items.Add("Heartbeat Sensor")
            PriPerk11.Items.Add("Holographic Sight")
            PriPerk11.Items.Add("Shoutgun2")
            PriPerk11.Items.Add("Hybrid Sight")
            PriPerk11.Items.Add("Extended Mags")
            ' For AK-47, the last PriPerk11 entry, Thermal, is at index 9. The same name is at
            ' index 10 for the three eleven-entry rifles.
            PriPerk11.Items.Add("Thermal")
            PriPerk21.Items.Clear()
            PriPerk21.Items.Add("Red Dot Sight")
            PriPerk21.Items.Add("Silencer")
            PriPerk21.Items.Add("Grenade Launcher")
            PriPerk21.Items.Add("ACOG Scope")
            PriPerk21.Items.Add("Heartbeat Sensor")
            PriPerk21.Items.Add("Holographic Sight")
            PriPerk21.Items.Add("Shoutgun2")
            PriPerk21.Items.Add("Hybrid Sight")
            PriPerk21.Items.Add("Extended Mags")
            PriPerk21.Items.Add("Thermal")
        End If

        ' FAD uses the ten-entry set. This is the last weapon block, so an Assault2 item that
        ' matches none of the labels leaves the picture and lists as they were.
        If Assault2.SelectedItem = "FAD" Then
            ' The picture is assigned first in every weapon block. A PriFertig1 handler triggered
            ' by the Stability selection below therefore already sees the new image in ImgPri.
            Team1Class1.ImgPri.Image = My.Resources.fad
            PriFertig1.Items.Clear()
            PriFertig1.Items.Add("Finish")
            PriFertig1.Items.Add("Kick")
            PriFertig1.Items.Add("Impact")
            PriFertig1.Items.Add("Attachment")
            PriFertig1.Items.Add("Focus")
            PriFertig1.Items.Add("Breath")
            PriFertig1.Items.Add("Stability")
            PriFertig1.SelectedItem = "Stability"
            PriPerk11.Items.Clear()
            PriPerk11.Items.Add("Red Dot Sight")
            PriPerk11.Items.Add("Silencer")
            PriPerk11.Items.Add("Grenade Launcher")
            PriPerk11.Items.Add("ACOG Scope")
            PriPerk11.Items.Add("Heartbeat Sensor")
            PriPerk11.Items.Add("Holographic Sight")
            PriPerk11.Items.Add("Shoutgun2")
            PriPerk11.Items.Add("Hybrid Sight")
            PriPerk11.Items.Add("Extended Mags")
            PriPerk11.Items.Add("Thermal")
            PriPerk21.Items.Clear()
            PriPerk21.Items.Add("Red Dot Sight")
            PriPerk21.Items.Add("Silencer")
            PriPerk21.Items.Add("Grenade Launcher")
            PriPerk21.Items.Add("ACOG Scope")
            PriPerk21.Items.Add("Heartbeat Sensor")
            PriPerk21.Items.Add("Holographic Sight")
            PriPerk21.Items.Add("Shoutgun2")
            PriPerk21.Items.Add("Hybrid Sight")
            PriPerk21.Items.Add("Extended Mags")
            ' Thermal closes both lists. After FAD, each attachment list holds 10 entries and the
            ' method ends.
            PriPerk21.Items.Add("Thermal")
        End If
    End Sub
End Class
