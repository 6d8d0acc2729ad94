' Keeps one perk choice for the allies' custom classes matched between the text in srcFFA and the
' preview on Team1Class1. When ListPerk31 changes, lblCCA1 picks one of five class blocks. That
' block finds the fixed key line for its class index and overwrites only the key with the key, a
' perk token and a trailing marker. A separate chain then sets ImgPerk3 on the default Team1Class1
' instance, whichever class block ran. The edit relies on srcFFA already holding the key text and
' on lblCCA1 being set before the list selection changes.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rewrites perk slot 3 of one custom class in srcFFA, then shows the matching picture on
    ''' Team1Class1. The class comes from lblCCA1.Text and the perk from ListPerk31.SelectedItem. If
    ''' the label holds none of the five class names, only the picture changes. If no item is
    ''' selected, nothing changes at all, because none of the perk names match.
    ''' </summary>
    Private Sub ListPerk31_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListPerk31.SelectedIndexChanged
        ' The class checks are separate If statements, not ElseIf. The label can equal only one
        ' name at a time, so at most one class block edits srcFFA per event. Label CustomClassN
        ' maps to array index N-1, so CustomClass5 edits defaultClasses.allies.[4] and
        ' CustomClass1 edits defaultClasses.allies.[0].
        If lblCCA1.Text = "CustomClass5" Then
            ' The five perk tests inside each class block are also independent Ifs. SelectedItem
            ' is an Object compared against a string literal, so an item that equals none of the
            ' five names falls through every branch, and the class block then makes no edit.
            If ListPerk31.SelectedItem = "Marksman" Then
                ' The key array holds a single entry, so this loop runs exactly once. The key
                ' stops at perks.[3] and leaves out the value, so it matches whatever perk
                ' currently follows it on the line.
                Dim keys0 As String() = {"gameOpt defaultClasses.allies.[4].class.perks.[3]"}
                Dim i0 As Integer
                For i0 = 0 To keys0.Length - 1
                    ' Find returns the start index of the first match, or -1 when there is none.
                    ' This check keeps Select and the write from running when the key is absent;
                    ' in that case the event leaves srcFFA as it was. Only the first occurrence of
                    ' the key is ever rewritten.
                    If srcFFA.Find(keys0(i0), RichTextBoxFinds.MatchCase) <> -1 Then
                        ' The selection spans exactly the key's length, starting where the key was
                        ' found. Only the key text is replaced, and everything after it on the
                        ' line stays in place.
                        srcFFA.Select(srcFFA.Find(keys0(i0)), keys0(i0).Length)
                        ' Worked example: a line reading "KEY specialty_quieter" becomes "KEY
                        ' specialty_autospot // [ specialty_quieter", where KEY is the key string.
                        ' The replacement starts with the key itself, so the next change finds it
                        ' at the same index again. That change stacks another token and marker in
                        ' front of the earlier ones. Setting SelectedText also discards any
                        ' selection the user had in srcFFA.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.perks.[3] specialty_autospot" & " // ["
                    End If
                Next
            End If
            ' This follows the same pattern as the Marksman branch with the specialty_stalker
            ' token. Across the five perk branches of a class, only the inserted token differs.
            If ListPerk31.SelectedItem = "Stalker" Then
                Dim keys1 As String() = {"gameOpt defaultClasses.allies.[4].class.perks.[3]"}
                Dim i1 As Integer
                For i1 = 0 To keys1.Length - 1
                    If srcFFA.Find(keys1(i1), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(keys1(i1)), keys1(i1).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.perks.[3] specialty_stalker" & " // ["
                    End If
                Next
            End If
            ' Sitrep writes specialty_detectexplosive, a token whose wording differs from the list
            ' text. Mapping the list text to a token depends entirely on these literals.
            If ListPerk31.SelectedItem = "Sitrep" Then
                Dim keys2 As String() = {"gameOpt defaultClasses.allies.[4].class.perks.[3]"}
                Dim i2 As Integer
                For i2 = 0 To keys2.Length - 1
                    If srcFFA.Find(keys2(i2), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(keys2(i2)), keys2(i2).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.perks.[3] specialty_detectexplosive" & " // ["
                    End If
                Next
            End If
            ' Steady Aim writes specialty_bulletaccuracy. The list item must read exactly "Steady
            ' Aim", including the space, to reach this branch.
            If ListPerk31.SelectedItem = "Steady Aim" Then
                Dim keys3 As String() = {"gameOpt defaultClasses.allies.[4].class.perks.[3]"}
                Dim i3 As Integer
                For i3 = 0 To keys3.Length - 1
                    If srcFFA.Find(keys3(i3), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(keys3(i3)), keys3(i3).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.perks.[3] specialty_bulletaccuracy" & " // ["
                    End If
                Next
            End If
            ' Dead Silence writes specialty_quieter. This is the last perk branch, so a new perk
            ' would need a branch here in every class block and a new picture branch at the end.
            If ListPerk31.SelectedItem = "Dead Silence" Then
                Dim keys4 As String() = {"gameOpt defaultClasses.allies.[4].class.perks.[3]"}
                Dim i4 As Integer
                For i4 = 0 To keys4.Length - 1
                    If srcFFA.Find(keys4(i4), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(keys4(i4)), keys4(i4).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.perks.[3] specialty_quieter" & " // ["
                    End If
                Next
            End If
        End If

        ' CustomClass4 targets index [3]. Its branches and tokens repeat the CustomClass5 block
        ' exactly, so a change to one token must be made in all five class blocks to keep them
        ' consistent.
        If lblCCA1.Text = "CustomClass4" Then
            If ListPerk31.SelectedItem = "Marksman" Then
                ' Only the bracketed class index in the key and in the replacement changes from
                ' the block above. The two strings must keep the same index, or the rewritten line
                ' would name a different class than the one that was found.
                Dim keys10 As String() = {"gameOpt defaultClasses.allies.[3].class.perks.[3]"}
                Dim i10 As Integer
                For i10 = 0 To keys10.Length - 1
                    If srcFFA.Find(keys10(i10), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(keys10(i10)), keys10(i10).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.perks.[3] specialty_autospot" & " // ["
                    End If
                Next
            End If
            If ListPerk31.SelectedItem = "Stalker" Then
                Dim keys11 As String() = {"gameOpt defaultClasses.allies.[3].class.perks.[3]"}
                Dim i11 As Integer
                For i11 = 0 To keys11.Length - 1
                    If srcFFA.Find(keys11(i11), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(keys11(i11)), keys11(i11).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.perks.[3] specialty_stalker" & " // ["
                    End If
                Next
            End If
            If ListPerk31.SelectedItem = "Sitrep" Then
                Dim keys12 As String() = {"gameOpt defaultClasses.allies.[3].class.perks.[3]"}
                Dim i12 As Integer
                For i12 = 0 To keys12.Length - 1
                    If srcFFA.Find(keys12(i12), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(keys12(i12)), keys12(i12).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.perks.[3] specialty_detectexplosive" & " // ["
                    End If
                Next
            End If
            If ListPerk31.SelectedItem = "Steady Aim" Then
                Dim keys13 As String() = {"gameOpt defaultClasses.allies.[3].class.perks.[3]"}
                Dim i13 As Integer
                For i13 = 0 To keys13.Length - 1
                    If srcFFA.Find(keys13(i13), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(keys13(i13)), keys13(i13).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.perks.[3] specialty_bulletaccuracy" & " // ["
                    End If
                Next
            End If
            If ListPerk31.SelectedItem = "Dead Silence" Then
                Dim keys14 As String() = {"gameOpt defaultClasses.allies.[3].class.perks.[3]"}
                Dim i14 As Integer
                For i14 = 0 To keys14.Length - 1
                    If srcFFA.Find(keys14(i14), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(keys14(i14)), keys14(i14).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.perks.[3] specialty_quieter" & " // ["
                    End If
                Next
            End If
        End If

        ' CustomClass3 targets index [2]. The five perk branches behave the same way as in the
        ' blocks above.
        If lblCCA1.Text = "CustomClass3" Then
            If ListPerk31.SelectedItem = "Marksman" Then
                Dim keys20 As String() = {"gameOpt defaultClasses.allies.[2].class.perks.[3]"}
                Dim i20 As Integer
                For i20 = 0 To keys20.Length - 1
                    If srcFFA.Find(keys20(i20), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(keys20(i20)), keys20(i20).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.perks.[3] specialty_autospot" & " // ["
                    End If
                Next
            End If
            If ListPerk31.SelectedItem = "Stalker" Then
                Dim keys21 As String() = {"gameOpt defaultClasses.allies.[2].class.perks.[3]"}
                Dim i21 As Integer
                For i21 = 0 To keys21.Length - 1
                    If srcFFA.Find(keys21(i21), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(keys21(i21)), keys21(i21).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.perks.[3] specialty_stalker" & " // ["
                    End If
                Next
            End If
            If ListPerk31.SelectedItem = "Sitrep" Then
                Dim keys22 As String() = {"gameOpt defaultClasses.allies.[2].class.perks.[3]"}
                Dim i22 As Integer
                For i22 = 0 To keys22.Length - 1
                    If srcFFA.Find(keys22(i22), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(keys22(i22)), keys22(i22).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.perks.[3] specialty_detectexplosive" & " // ["
                    End If
                Next
            End If
            If ListPerk31.SelectedItem = "Steady Aim" Then
                Dim keys23 As String() = {"gameOpt defaultClasses.allies.[2].class.perks.[3]"}
                Dim i23 As Integer
                For i23 = 0 To keys23.Length - 1
                    If srcFFA.Find(keys23(i23), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(keys23(i23)), keys23(i23).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.perks.[3] specialty_bulletaccuracy" & " // ["
                    End If
                Next
            End If
            If ListPerk31.SelectedItem = "Dead Silence" Then
                Dim keys24 As String() = {"gameOpt defaultClasses.allies.[2].class.perks.[3]"}
                Dim i24 As Integer
                For i24 = 0 To keys24.Length - 1
                    If srcFFA.Find(keys24(i24), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(keys24(i24)), keys24(i24).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.perks.[3] specialty_quieter" & " // ["
                    End If
                Next
            End If
        End If

        ' CustomClass2 targets index [1]. The key and the replacement prefix must stay identical,
        ' because the following event searches for the prefix this write leaves behind.
        If lblCCA1.Text = "CustomClass2" Then
            If ListPerk31.SelectedItem = "Marksman" Then
                Dim keys30 As String() = {"gameOpt defaultClasses.allies.[1].class.perks.[3]"}
                Dim i30 As Integer
                For i30 = 0 To keys30.Length - 1
                    If srcFFA.Find(keys30(i30), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(keys30(i30)), keys30(i30).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.perks.[3] specialty_autospot" & " // ["
                    End If
                Next
            End If
            If ListPerk31.SelectedItem = "Stalker" Then
                Dim keys31 As String() = {"gameOpt defaultClasses.allies.[1].class.perks.[3]"}
                Dim i31 As Integer
                For i31 = 0 To keys31.Length - 1
                    If srcFFA.Find(keys31(i31), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(keys31(i31)), keys31(i31).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.perks.[3] specialty_stalker" & " // ["
                    End If
                Next
            End If
            If ListPerk31.SelectedItem = "Sitrep" Then
                Dim keys32 As String() = {"gameOpt defaultClasses.allies.[1].class.perks.[3]"}
                Dim i32 As Integer
                For i32 = 0 To keys32.Length - 1
                    If srcFFA.Find(keys32(i32), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(keys32(i32)), keys32(i32).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.perks.[3] specialty_detectexplosive" & " // ["
                    End If
                Next
            End If
            If ListPerk31.SelectedItem = "Steady Aim" Then
                Dim keys33 As String() = {"gameOpt defaultClasses.allies.[1].class.perks.[3]"}
                Dim i33 As Integer
                For i33 = 0 To keys33.Length - 1
                    If srcFFA.Find(keys33(i33), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(keys33(i33)), keys33(i33).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.perks.[3] specialty_bulletaccuracy" & " // ["
                    End If
                Next
            End If
            If ListPerk31.SelectedItem = "Dead Silence" Then
                Dim keys34 As String() = {"gameOpt defaultClasses.allies.[1].class.perks.[3]"}
                Dim i34 As Integer
                For i34 = 0 To keys34.Length - 1
                    If srcFFA.Find(keys34(i34), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(keys34(i34)), keys34(i34).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.perks.[3] specialty_quieter" & " // ["
                    End If
                Next
            End If
        End If

        ' CustomClass1 targets index [0], the lowest class slot that this handler edits.
        If lblCCA1.Text = "CustomClass1" Then
            If ListPerk31.SelectedItem = "Marksman" Then
                Dim keys40 As String() = {"gameOpt defaultClasses.allies.[0].class.perks.[3]"}
                Dim i40 As Integer
                For i40 = 0 To keys40.Length - 1
                    If srcFFA.Find(keys40(i40), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(keys40(i40)), keys40(i40).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.perks.[3] specialty_autospot" & " // ["
                    End If
                Next
            End If
            If ListPerk31.SelectedItem = "Stalker" Then
                Dim keys41 As String() = {"gameOpt defaultClasses.allies.[0].class.perks.[3]"}
                Dim i41 As Integer
                For i41 = 0 To keys41.Length - 1
                    If srcFFA.Find(keys41(i41), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(keys41(i41)), keys41(i41).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.perks.[3] specialty_stalker" & " // ["
                    End If
                Next
            End If
            If ListPerk31.SelectedItem = "Sitrep" Then
                Dim keys42 As String() = {"gameOpt defaultClasses.allies.[0].class.perks.[3]"}
                Dim i42 As Integer
                For i42 = 0 To keys42.Length - 1
                    If srcFFA.Find(keys42(i42), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(keys42(i42)), keys42(i42).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.perks.[3] specialty_detectexplosive" & " // ["
                    End If
                Next
            End If
            If ListPerk31.SelectedItem = "Steady Aim" Then
                Dim keys43 As String() = {"gameOpt defaultClasses.allies.[0].class.perks.[3]"}
                Dim i43 As Integer
                For i43 = 0 To keys43.Length - 1
                    If srcFFA.Find(keys43(i43), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(keys43(i43)), keys43(i43).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.perks.[3] specialty_bulletaccuracy" & " // ["
                    End If
                Next
            End If
            If ListPerk31.SelectedItem = "Dead Silence" Then
                Dim keys44 As String() = {"gameOpt defaultClasses.allies.[0].class.perks.[3]"}
                Dim i44 As Integer
                For i44 = 0 To keys44.Length - 1
                    If srcFFA.Find(keys44(i44), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(keys44(i44)), keys44(i44).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.perks.[3] specialty_quieter" & " // ["
                    End If
                Next
            End If
        End If

        ' The picture updates sit outside every class check. Team1Class1 therefore shows the new
        ' perk even when the text edit was skipped because the key was missing from srcFFA.
        ' My.Forms.Team1Class1 refers to the project's default instance of that form, which is
        ' created on first access.
        If ListPerk31.SelectedItem = "Marksman" Then
            My.Forms.Team1Class1.ImgPerk3.Image = My.Resources.marksman
        End If
        ' Like the text branches, each picture test compares SelectedItem with one literal, so no
        ' image is assigned when the selection matches none of them.
        If ListPerk31.SelectedItem = "Stalker" Then
            My.Forms.Team1Class1.ImgPerk3.Image = My.Resources.stalker
        End If
        If ListPerk31.SelectedItem = "Sitrep" Then
            My.Forms.Team1Class1.ImgPerk3.Image = My.Resources.sitrep
        End If
        If ListPerk31.SelectedItem = "Steady Aim" Then
            My.Forms.Team1Class1.ImgPerk3.Image = My.Resources.steadyaim
        End If
        ' Dead Silence uses the totenstille resource. The other four resource names are the perk's
        ' name in lower case, without spaces.
        If ListPerk31.SelectedItem = "Dead Silence" Then
            My.Forms.Team1Class1.ImgPerk3.Image = My.Resources.totenstille
        End If
    End Sub

End Class
