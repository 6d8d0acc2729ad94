Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs whenever ListLet1's selection changes. Items are compared as literal strings, so
    ''' renaming a list entry such as "Bouncing Betty" stops both the text rewrite and the picture
    ''' change for it. Each of the five class blocks below checks the same six names.
    ''' </summary>
    Private Sub ListLet1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListLet1.SelectedIndexChanged
        ' The label text must equal "CustomClass5" exactly, or this block is skipped. Class N
        ' writes to allies index N-1, so CustomClass5 maps to [4]. Only allies entries are edited,
        ' and only slot perks.[0].
        If lblCCA1.Text = "CustomClass5" = True Then
            If ListLet1.SelectedItem = "Frag" Then
                ' The search key is the setting name alone, without a value, so it matches
                ' whatever equipment is currently on the line.
                Dim strArray() As String = {"gameOpt defaultClasses.allies.[4].class.perks.[0]"}
                ' The array holds a single key, so this loop body runs once.
                For Each strMatch2 As String In strArray
                    ' Find returns -1 when the exact-case key is absent. In that case the text is
                    ' left untouched, but the preview picture is still changed further down. Only
                    ' the first occurrence of the key in the box is rewritten.
                    If srcFFA.Find(strMatch2, RichTextBoxFinds.MatchCase) <> -1 Then
                        ' Only the key itself is selected, so whatever followed it on that line
                        ' stays and now trails the inserted "// [". For example, choosing Semtex
                        ' on a line reading "K frag_grenade_mp // [ x" gives "K semtex_mp // [
                        ' frag_grenade_mp // [ x". The line grows with each change while the key
                        ' stays at its start, so later searches still find it.
                        srcFFA.Select(srcFFA.Find(strMatch2), strMatch2.Length)
                        ' The key is written back in front of the new value so the line still
                        ' starts with it. After this write the caret sits just after the inserted
                        ' text, so any earlier selection in the box is lost.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.perks.[0] frag_grenade_mp // ["
                    End If
                Next
            End If
            ' Semtex writes semtex_mp, which adds 15 characters per pick. The loop variable
            ' strMatch3 here does not clash with the same name in other blocks, because each For
            ' Each variable is scoped to its own loop.
            If ListLet1.SelectedItem = "Semtex" Then
                Dim strArray() As String = {"gameOpt defaultClasses.allies.[4].class.perks.[0]"}
                For Each strMatch3 As String In strArray
                    If srcFFA.Find(strMatch3, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(strMatch3), strMatch3.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.perks.[0] semtex_mp // ["
                    End If
                Next
            End If
            ' Throwing Knife writes throwingknife_mp and adds 22 characters. The list text
            ' contains a space, but the id written to the line has none, so only the item text
            ' checked here has to match the list entry.
            If ListLet1.SelectedItem = "Throwing Knife" Then
                Dim strArray() As String = {"gameOpt defaultClasses.allies.[4].class.perks.[0]"}
                For Each strMatch4 As String In strArray
                    If srcFFA.Find(strMatch4, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(strMatch4), strMatch4.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.perks.[0] throwingknife_mp // ["
                    End If
                Next
            End If
            ' Bouncing Betty writes bouncingbetty_mp, which also adds 22 characters per pick.
            If ListLet1.SelectedItem = "Bouncing Betty" Then
                Dim strArray() As String = {"gameOpt defaultClasses.allies.[4].class.perks.[0]"}
                For Each strMatch5 As String In strArray
                    If srcFFA.Find(strMatch5, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(strMatch5), strMatch5.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.perks.[0] bouncingbetty_mp // ["
                    End If
                Next
            End If
            ' Claymore writes claymore_mp and adds 17 characters. Worked case on a bare
            ' 49-character key line: Frag makes it 70 characters, and a later Claymore pick makes
            ' it 49 + 21 + 17 = 87 characters.
            If ListLet1.SelectedItem = "Claymore" Then
                Dim strArray() As String = {"gameOpt defaultClasses.allies.[4].class.perks.[0]"}
                For Each strMatch5 As String In strArray
                    If srcFFA.Find(strMatch5, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(strMatch5), strMatch5.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.perks.[0] claymore_mp // ["
                    End If
                Next
            End If
            ' C4 writes c4_mp, the shortest id, and adds 11 characters. SelectedIndexChanged fires
            ' only when the index actually changes, so clicking the item that is already selected
            ' does not run this handler and does not lengthen the line again.
            If ListLet1.SelectedItem = "C4" Then
                Dim strArray() As String = {"gameOpt defaultClasses.allies.[4].class.perks.[0]"}
                For Each strMatch5 As String In strArray
                    If srcFFA.Find(strMatch5, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(strMatch5), strMatch5.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.perks.[0] c4_mp // ["
                    End If
                Next
            End If


        End If
        ' CustomClass4 maps to allies index [3]. The label checks are separate Ifs, but a given
        ' label text can match only one of them.
        If lblCCA1.Text = "CustomClass4" = True Then
            ' In this block the key carries [3] instead of [4]. Both keys are 49 characters and
            ' differ in that one digit, so a search for this key cannot land on the CustomClass5
            ' line.
            If ListLet1.SelectedItem = "Frag" Then
                Dim strArray() As String = {"gameOpt defaultClasses.allies.[3].class.perks.[0]"}
                For Each strMatch3 As String In strArray
                    If srcFFA.Find(strMatch3, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(strMatch3), strMatch3.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.perks.[0] frag_grenade_mp // ["
                    End If
                Next
            End If
            ' The Semtex pick for allies.[3] adds the same 15 characters as in the CustomClass5
            ' block, because only the index digit differs.
            If ListLet1.SelectedItem = "Semtex" Then
                Dim strArray() As String = {"gameOpt defaultClasses.allies.[3].class.perks.[0]"}
                For Each strMatch4 As String In strArray
                    If srcFFA.Find(strMatch4, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(strMatch4), strMatch4.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.perks.[0] semtex_mp // ["
                    End If
                Next
            End If
            If ListLet1.SelectedItem = "Throwing Knife" Then
                Dim strArray() As String = {"gameOpt defaultClasses.allies.[3].class.perks.[0]"}
                For Each strMatch5 As String In strArray
                    If srcFFA.Find(strMatch5, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(strMatch5), strMatch5.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.perks.[0] throwingknife_mp // ["
                    End If
                Next
            End If
            If ListLet1.SelectedItem = "Bouncing Betty" Then
                Dim strArray() As String = {"gameOpt defaultClasses.allies.[3].class.perks.[0]"}
                For Each strMatch6 As String In strArray
                    If srcFFA.Find(strMatch6, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(strMatch6), strMatch6.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.perks.[0] bouncingbetty_mp // ["
                    End If
                Next
            End If
            If ListLet1.SelectedItem = "Claymore" Then
                Dim strArray() As String = {"gameOpt defaultClasses.allies.[3].class.perks.[0]"}
                For Each strMatch7 As String In strArray
                    If srcFFA.Find(strMatch7, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(strMatch7), strMatch7.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.perks.[0] claymore_mp // ["
                    End If
                Next
            End If
            ' C4 for allies.[3] adds 11 characters, as in every class block.
            If ListLet1.SelectedItem = "C4" Then
                Dim strArray() As String = {"gameOpt defaultClasses.allies.[3].class.perks.[0]"}
                For Each strMatch5 As String In strArray
                    If srcFFA.Find(strMatch5, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(strMatch5), strMatch5.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.perks.[0] c4_mp // ["
                    End If
                Next
            End If
        End If
        ' CustomClass3 maps to allies index [2].
        If lblCCA1.Text = "CustomClass3" = True Then
            ' For allies.[2], the search key and the key at the start of the replacement must
            ' carry the same index. If they differed, the line found for one class would be
            ' rewritten under another class's slot.
            If ListLet1.SelectedItem = "Frag" Then
                Dim strArray() As String = {"gameOpt defaultClasses.allies.[2].class.perks.[0]"}
                For Each strMatch3 As String In strArray
                    If srcFFA.Find(strMatch3, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(strMatch3), strMatch3.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.perks.[0] frag_grenade_mp // ["
                    End If
                Next
            End If
            If ListLet1.SelectedItem = "Semtex" Then
                Dim strArray() As String = {"gameOpt defaultClasses.allies.[2].class.perks.[0]"}
                For Each strMatch4 As String In strArray
                    If srcFFA.Find(strMatch4, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(strMatch4), strMatch4.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.perks.[0] semtex_mp // ["
                    End If
                Next
            End If
            ' Throwing Knife for allies.[2] adds the same 22 characters as in the other class
            ' blocks.
            If ListLet1.SelectedItem = "Throwing Knife" Then
                Dim strArray() As String = {"gameOpt defaultClasses.allies.[2].class.perks.[0]"}
                For Each strMatch5 As String In strArray
                    If srcFFA.Find(strMatch5, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(strMatch5), strMatch5.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.perks.[0] throwingknife_mp // ["
                    End If
                Next
            End If
            If ListLet1.SelectedItem = "Bouncing Betty" Then
                Dim strArray() As String = {"gameOpt defaultClasses.allies.[2].class.perks.[0]"}
                For Each strMatch6 As String In strArray
                    If srcFFA.Find(strMatch6, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(strMatch6), strMatch6.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.perks.[0] bouncingbetty_mp // ["
                    End If
                Next
            End If
            If ListLet1.SelectedItem = "Claymore" Then
                Dim strArray() As String = {"gameOpt defaultClasses.allies.[2].class.perks.[0]"}
                For Each strMatch7 As String In strArray
                    If srcFFA.Find(strMatch7, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(strMatch7), strMatch7.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.perks.[0] claymore_mp // ["
                    End If
                Next
            End If
            If ListLet1.SelectedItem = "C4" Then
                Dim strArray() As String = {"gameOpt defaultClasses.allies.[2].class.perks.[0]"}
                For Each strMatch5 As String In strArray
                    If srcFFA.Find(strMatch5, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(strMatch5), strMatch5.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.perks.[0] c4_mp // ["
                    End If
                Next
            End If
        End If
        ' CustomClass2 maps to allies index [1].
        If lblCCA1.Text = "CustomClass2" = True Then
            ' If lblCCA1 shows any text other than the five CustomClass names, all five blocks are
            ' skipped and only the picture change at the end takes effect.
            If ListLet1.SelectedItem = "Frag" Then
                Dim strArray() As String = {"gameOpt defaultClasses.allies.[1].class.perks.[0]"}
                For Each strMatch3 As String In strArray
                    If srcFFA.Find(strMatch3, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(strMatch3), strMatch3.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.perks.[0] frag_grenade_mp // ["
                    End If
                Next
            End If
            If ListLet1.SelectedItem = "Semtex" Then
                Dim strArray() As String = {"gameOpt defaultClasses.allies.[1].class.perks.[0]"}
                For Each strMatch4 As String In strArray
                    If srcFFA.Find(strMatch4, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(strMatch4), strMatch4.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.perks.[0] semtex_mp // ["
                    End If
                Next
            End If
            If ListLet1.SelectedItem = "Throwing Knife" Then
                Dim strArray() As String = {"gameOpt defaultClasses.allies.[1].class.perks.[0]"}
                For Each strMatch5 As String In strArray
                    If srcFFA.Find(strMatch5, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(strMatch5), strMatch5.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.perks.[0] throwingknife_mp // ["
                    End If
                Next
            End If
            If ListLet1.SelectedItem = "Bouncing Betty" Then
                Dim strArray() As String = {"gameOpt defaultClasses.allies.[1].class.perks.[0]"}
                For Each strMatch6 As String In strArray
                    If srcFFA.Find(strMatch6, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(strMatch6), strMatch6.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.perks.[0] bouncingbetty_mp // ["
                    End If
                Next
            End If
            If ListLet1.SelectedItem = "Claymore" Then
                Dim strArray() As String = {"gameOpt defaultClasses.allies.[1].class.perks.[0]"}
                For Each strMatch7 As String In strArray
                    If srcFFA.Find(strMatch7, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(strMatch7), strMatch7.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.perks.[0] claymore_mp // ["
                    End If
                Next
            End If
            ' C4 for allies.[1] writes c4_mp, as it does for every class.
            If ListLet1.SelectedItem = "C4" Then
                Dim strArray() As String = {"gameOpt defaultClasses.allies.[1].class.perks.[0]"}
                For Each strMatch5 As String In strArray
                    If srcFFA.Find(strMatch5, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(strMatch5), strMatch5.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.perks.[0] c4_mp // ["
                    End If
                Next
            End If
        End If
        ' CustomClass1 maps to allies index [0], the first class entry.
        If lblCCA1.Text = "CustomClass1" = True Then
            ' Worked case for allies.[0]: a line holding only "gameOpt
            ' defaultClasses.allies.[0].class.perks.[0]" becomes that key followed by "
            ' frag_grenade_mp // [", 70 characters in all.
            If ListLet1.SelectedItem = "Frag" Then
                Dim strArray() As String = {"gameOpt defaultClasses.allies.[0].class.perks.[0]"}
                For Each strMatch3 As String In strArray
                    If srcFFA.Find(strMatch3, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(strMatch3), strMatch3.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.perks.[0] frag_grenade_mp // ["
                    End If
                Next
            End If
            If ListLet1.SelectedItem = "Semtex" Then
                Dim strArray() As String = {"gameOpt defaultClasses.allies.[0].class.perks.[0]"}
                For Each strMatch4 As String In strArray
                    If srcFFA.Find(strMatch4, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(strMatch4), strMatch4.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.perks.[0] semtex_mp // ["
                    End If
                Next
            End If
            If ListLet1.SelectedItem = "Throwing Knife" Then
                Dim strArray() As String = {"gameOpt defaultClasses.allies.[0].class.perks.[0]"}
                For Each strMatch5 As String In strArray
                    If srcFFA.Find(strMatch5, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(strMatch5), strMatch5.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.perks.[0] throwingknife_mp // ["
                    End If
                Next
            End If
            ' Bouncing Betty for allies.[0] adds 22 characters, the same as in the other blocks.
            If ListLet1.SelectedItem = "Bouncing Betty" Then
                Dim strArray() As String = {"gameOpt defaultClasses.allies.[0].class.perks.[0]"}
                For Each strMatch6 As String In strArray
                    If srcFFA.Find(strMatch6, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(strMatch6), strMatch6.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.perks.[0] bouncingbetty_mp // ["
                    End If
                Next
            End If
            If ListLet1.SelectedItem = "Claymore" Then
                Dim strArray() As String = {"gameOpt defaultClasses.allies.[0].class.perks.[0]"}
                For Each strMatch7 As String In strArray
                    If srcFFA.Find(strMatch7, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(strMatch7), strMatch7.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.perks.[0] claymore_mp // ["
                    End If
                Next
            End If
            ' This is the last text edit. Nothing after it reads srcFFA, so a missing key here
            ' affects only the text and not the picture.
            If ListLet1.SelectedItem = "C4" Then
                Dim strArray() As String = {"gameOpt defaultClasses.allies.[0].class.perks.[0]"}
                For Each strMatch5 As String In strArray
                    If srcFFA.Find(strMatch5, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(strMatch5), strMatch5.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.perks.[0] c4_mp // ["
                    End If
                Next
            End If
        End If


        ' This runs after the text edit whatever the label says, and it always sets the same
        ' picture box on Team1Class1, for all five classes. An item with any other text keeps the
        ' current picture.
        If ListLet1.SelectedItem = "Frag" Then
            ' When no item is selected, SelectedItem is Nothing, which VB compares as an empty
            ' string. None of these six checks then match, and the picture stays as it was.
            Team1Class1.ImgLet.Image = My.Resources.frag
        End If


        If ListLet1.SelectedItem = "Semtex" Then
            Team1Class1.ImgLet.Image = My.Resources.Semtex
        End If

        ' The resource names follow the item texts with spaces turned into underscores, for
        ' example Throwing Knife becomes Throwing_Knife and Bouncing Betty becomes Bouncing_Betty.
        ' frag is the only one written in lowercase.
        If ListLet1.SelectedItem = "Throwing Knife" Then
            Team1Class1.ImgLet.Image = My.Resources.Throwing_Knife
        End If
        If ListLet1.SelectedItem = "Bouncing Betty" Then
            Team1Class1.ImgLet.Image = My.Resources.Bouncing_Betty
        End If
        If ListLet1.SelectedItem = "Claymore" Then
            Team1Class1.ImgLet.Image = My.Resources.Claymore
        End If
        ' The picture checks are separate Ifs, so all six are tested on every event, even after
        ' one has already matched.
        If ListLet1.SelectedItem = "C4" Then
            Team1Class1.ImgLet.Image = My.Resources.C4
        End If

    End Sub

End Class
