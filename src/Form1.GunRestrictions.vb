' Keeps the gameOpt text in the srcFFA rich text box in step with a set of weapon-restriction
' check boxes. Each CheckedChanged handler first paints its box red when checked or white when
' unchecked, then reads that colour back to choose the value. Red rewrites the first case-matched
' occurrence of its gameOpt commonOption.weaponRestricted key as the key followed by " 1 //[", and
' white rewrites it with " 0 //[" instead. The handlers share no state beyond srcFFA and its
' selection, and each only rewrites text that begins with its own key, so they can fire in any
' order.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs whenever ResM16A4.Checked changes, whether the user clicks it or code sets Checked. The
    ''' colour is set first and then used as the state for the text edit, so the two steps must stay
    ''' in this order. If the colour tests came first, they would read the colour left by the
    ''' previous change: a box that had just become checked would still be white and would write 0.
    ''' </summary>
    Private Sub ResM16A4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResM16A4.CheckedChanged
        ' Checked maps to Red and unchecked to White. Those are the only two colours the tests
        ' below look for, so any other colour set here would skip both edits and leave the text
        ' unchanged.
        If ResM16A4.Checked = True Then
            ResM16A4.ForeColor = Color.Red
        Else
            ResM16A4.ForeColor = Color.White
        End If
        ' Red means restricted, and this block writes the value 1 after the key.
        If ResM16A4.ForeColor = Color.Red Then
            ' A one-element array, so the loop runs exactly once. Any extra string added here
            ' would also be searched, but it would be replaced by this same literal iw5_m16 line.
            Dim dump1 As String() = {"gameOpt commonOption.weaponRestricted.iw5_m16"}
            For i As Integer = 0 To dump1.Length - 1
                ' Find searches the whole text from the start and returns the index of the first
                ' match or -1. A missing key therefore leaves the text untouched, and only the
                ' first of several matching lines is ever changed.
                If srcFFA.Find(dump1(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    ' The selection covers only the key itself, which is 45 characters long. If
                    ' Find returns 120, the span is 120 to 164, and whatever followed the key on
                    ' that line stays in place after the new text.
                    srcFFA.Select(srcFFA.Find(dump1(i)), dump1(i).Length)
                    ' Assigning SelectedText replaces the selected span with the key plus " 1
                    ' //[". The rewritten text still begins with the key, so the next toggle finds
                    ' the same spot again.
                    srcFFA.SelectedText = "gameOpt commonOption.weaponRestricted.iw5_m16 1 //["
                End If
            Next
        End If
        ' White means not restricted; this block mirrors the red one but writes 0. The two tests
        ' are separate Ifs rather than an Else, yet only one can hold, because the colour was just
        ' set to exactly one of the two.
        If ResM16A4.ForeColor = Color.White Then
            Dim dump2 As String() = {"gameOpt commonOption.weaponRestricted.iw5_m16"}
            For i As Integer = 0 To dump2.Length - 1
                If srcFFA.Find(dump2(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(dump2(i)), dump2(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.weaponRestricted.iw5_m16 0 //["
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Follows the same colour-then-text steps as ResM16A4_CheckedChanged for the iw5_scar key.
    ''' Only the key and the two replacement strings differ, so a change to the shared logic has to
    ''' be repeated by hand in every handler.
    ''' </summary>
    Private Sub ResSCAR_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResSCAR.CheckedChanged
        If ResSCAR.Checked = True Then
            ResSCAR.ForeColor = Color.Red
        Else
            ResSCAR.ForeColor = Color.White
        End If

        If ResSCAR.ForeColor = Color.Red Then
            Dim dump1 As String() = {"gameOpt commonOption.weaponRestricted.iw5_scar"}
            For i As Integer = 0 To dump1.Length - 1
                If srcFFA.Find(dump1(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    ' The key here is 46 characters, so only those 46 are replaced, and anything
                    ' after them is kept behind the new " 1 //[" text.
                    srcFFA.Select(srcFFA.Find(dump1(i)), dump1(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.weaponRestricted.iw5_scar 1 //["
                End If
            Next
        End If
        ' Reached only when the box was just unchecked, because the colour was set to White a few
        ' lines above.
        If ResSCAR.ForeColor = Color.White Then
            Dim dump2 As String() = {"gameOpt commonOption.weaponRestricted.iw5_scar"}
            For i As Integer = 0 To dump2.Length - 1
                If srcFFA.Find(dump2(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(dump2(i)), dump2(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.weaponRestricted.iw5_scar 0 //["
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Same steps for the iw5_type95 key. The string searched for is this literal key, not anything
    ''' built from the control's name.
    ''' </summary>
    Private Sub ResTYP95_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResTYP95.CheckedChanged
        If ResTYP95.Checked = True Then
            ResTYP95.ForeColor = Color.Red
        Else
            ResTYP95.ForeColor = Color.White
        End If

        If ResTYP95.ForeColor = Color.Red Then
            Dim dump1 As String() = {"gameOpt commonOption.weaponRestricted.iw5_type95"}
            For i As Integer = 0 To dump1.Length - 1
                If srcFFA.Find(dump1(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    ' With the 48-character key found at index 0, characters 0 to 47 are swapped
                    ' for the key plus " 1 //[", which lengthens the text by 6.
                    srcFFA.Select(srcFFA.Find(dump1(i)), dump1(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.weaponRestricted.iw5_type95 1 //["
                End If
            Next
        End If
        If ResTYP95.ForeColor = Color.White Then
            Dim dump2 As String() = {"gameOpt commonOption.weaponRestricted.iw5_type95"}
            For i As Integer = 0 To dump2.Length - 1
                If srcFFA.Find(dump2(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(dump2(i)), dump2(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.weaponRestricted.iw5_type95 0 //["
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Handles the iw5_mp5 key with the shared steps. When the key is absent, only the box's colour
    ''' changes, since both text blocks are guarded by Find returning something other than -1.
    ''' </summary>
    Private Sub ResMP5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResMP5.CheckedChanged
        If ResMP5.Checked = True Then
            ResMP5.ForeColor = Color.Red
        Else
            ResMP5.ForeColor = Color.White
        End If

        If ResMP5.ForeColor = Color.Red Then
            Dim dump1 As String() = {"gameOpt commonOption.weaponRestricted.iw5_mp5"}
            For i As Integer = 0 To dump1.Length - 1
                If srcFFA.Find(dump1(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(dump1(i)), dump1(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.weaponRestricted.iw5_mp5 1 //["
                End If
            Next
        End If
        If ResMP5.ForeColor = Color.White Then
            Dim dump2 As String() = {"gameOpt commonOption.weaponRestricted.iw5_mp5"}
            For i As Integer = 0 To dump2.Length - 1
                ' Find matches the key as a plain substring. Any longer text that begins with the
                ' same 45 characters is also a match, and it would be the one rewritten if it came
                ' first.
                If srcFFA.Find(dump2(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(dump2(i)), dump2(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.weaponRestricted.iw5_mp5 0 //["
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Handles the iw5_mp7 key. Setting Checked from code raises this handler too, so setting a box
    ''' during form setup rewrites srcFFA just as a user's click would.
    ''' </summary>
    Private Sub ResMP7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResMP7.CheckedChanged
        If ResMP7.Checked = True Then
            ResMP7.ForeColor = Color.Red
        Else
            ResMP7.ForeColor = Color.White
        End If

        If ResMP7.ForeColor = Color.Red Then
            Dim dump1 As String() = {"gameOpt commonOption.weaponRestricted.iw5_mp7"}
            For i As Integer = 0 To dump1.Length - 1
                If srcFFA.Find(dump1(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    ' Select moves the selection of srcFFA to the matched key as a side effect, so
                    ' after the handler runs the text box's selection is no longer where the user
                    ' left it.
                    srcFFA.Select(srcFFA.Find(dump1(i)), dump1(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.weaponRestricted.iw5_mp7 1 //["
                End If
            Next
        End If
        If ResMP7.ForeColor = Color.White Then
            Dim dump2 As String() = {"gameOpt commonOption.weaponRestricted.iw5_mp7"}
            For i As Integer = 0 To dump2.Length - 1
                If srcFFA.Find(dump2(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(dump2(i)), dump2(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.weaponRestricted.iw5_mp7 0 //["
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Handles the iw5_pp90m1 key with the shared colour-then-text steps.
    ''' </summary>
    Private Sub ResPP90M1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResPP90M1.CheckedChanged
        If ResPP90M1.Checked = True Then
            ResPP90M1.ForeColor = Color.Red
        Else
            ResPP90M1.ForeColor = Color.White
        End If

        If ResPP90M1.ForeColor = Color.Red Then
            Dim dump1 As String() = {"gameOpt commonOption.weaponRestricted.iw5_pp90m1"}
            For i As Integer = 0 To dump1.Length - 1
                If srcFFA.Find(dump1(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    ' The key is 48 characters, so a 48-character span is replaced by 54
                    ' characters of key plus " 1 //[".
                    srcFFA.Select(srcFFA.Find(dump1(i)), dump1(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.weaponRestricted.iw5_pp90m1 1 //["
                End If
            Next
        End If
        ' Unchecking writes 0 through the same single-pass loop.
        If ResPP90M1.ForeColor = Color.White Then
            Dim dump2 As String() = {"gameOpt commonOption.weaponRestricted.iw5_pp90m1"}
            For i As Integer = 0 To dump2.Length - 1
                If srcFFA.Find(dump2(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(dump2(i)), dump2(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.weaponRestricted.iw5_pp90m1 0 //["
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Handles the iw5_p90 key. Neither this key nor the iw5_pp90m1 key is a prefix of the other,
    ''' so these two handlers never select each other's text.
    ''' </summary>
    Private Sub ResP90_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResP90.CheckedChanged
        If ResP90.Checked = True Then
            ResP90.ForeColor = Color.Red
        Else
            ResP90.ForeColor = Color.White
        End If

        If ResP90.ForeColor = Color.Red Then
            Dim dump1 As String() = {"gameOpt commonOption.weaponRestricted.iw5_p90"}
            For i As Integer = 0 To dump1.Length - 1
                If srcFFA.Find(dump1(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(dump1(i)), dump1(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.weaponRestricted.iw5_p90 1 //["
                End If
            Next
        End If
        ' The unchecked path replaces the same first match, so alternating check and uncheck keeps
        ' rewriting one spot in the text.
        If ResP90.ForeColor = Color.White Then
            Dim dump2 As String() = {"gameOpt commonOption.weaponRestricted.iw5_p90"}
            For i As Integer = 0 To dump2.Length - 1
                If srcFFA.Find(dump2(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(dump2(i)), dump2(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.weaponRestricted.iw5_p90 0 //["
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Same steps as ResM16A4_CheckedChanged, for the iw5_m9 key.
    ''' </summary>
    Private Sub ResPM9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResPM9.CheckedChanged
        ' The colour set here is the only state carried to the blocks below; the Checked value
        ' itself is not stored anywhere.
        If ResPM9.Checked = True Then
            ResPM9.ForeColor = Color.Red
        Else
            ResPM9.ForeColor = Color.White
        End If

        If ResPM9.ForeColor = Color.Red Then
            Dim dump1 As String() = {"gameOpt commonOption.weaponRestricted.iw5_m9"}
            For i As Integer = 0 To dump1.Length - 1
                If srcFFA.Find(dump1(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    ' Select takes its start from Find and its length from the key, 44 characters
                    ' here, so text after the key is not part of the span.
                    srcFFA.Select(srcFFA.Find(dump1(i)), dump1(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.weaponRestricted.iw5_m9 1 //["
                End If
            Next
        End If
        If ResPM9.ForeColor = Color.White Then
            Dim dump2 As String() = {"gameOpt commonOption.weaponRestricted.iw5_m9"}
            For i As Integer = 0 To dump2.Length - 1
                If srcFFA.Find(dump2(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(dump2(i)), dump2(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.weaponRestricted.iw5_m9 0 //["
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Handles the iw5_ump45 key. A check followed by an uncheck rewrites the same first match
    ''' twice, and the second rewrite leaves the value at 0.
    ''' </summary>
    Private Sub ResUMP45_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResUMP45.CheckedChanged
        If ResUMP45.Checked = True Then
            ResUMP45.ForeColor = Color.Red
        Else
            ResUMP45.ForeColor = Color.White
        End If

        If ResUMP45.ForeColor = Color.Red Then
            Dim dump1 As String() = {"gameOpt commonOption.weaponRestricted.iw5_ump45"}
            For i As Integer = 0 To dump1.Length - 1
                If srcFFA.Find(dump1(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    ' The span selected for this key is 47 characters.
                    srcFFA.Select(srcFFA.Find(dump1(i)), dump1(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.weaponRestricted.iw5_ump45 1 //["
                End If
            Next
        End If
        If ResUMP45.ForeColor = Color.White Then
            Dim dump2 As String() = {"gameOpt commonOption.weaponRestricted.iw5_ump45"}
            For i As Integer = 0 To dump2.Length - 1
                If srcFFA.Find(dump2(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(dump2(i)), dump2(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.weaponRestricted.iw5_ump45 0 //["
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Handles the iw5_mg36 key with the shared steps.
    ''' </summary>
    Private Sub ResMG36_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResMG36.CheckedChanged
        If ResMG36.Checked = True Then
            ResMG36.ForeColor = Color.Red
        Else
            ResMG36.ForeColor = Color.White
        End If

        ' Red here can only come from the assignment just above, because the handler sets the
        ' colour before every test.
        If ResMG36.ForeColor = Color.Red Then
            Dim dump1 As String() = {"gameOpt commonOption.weaponRestricted.iw5_mg36"}
            For i As Integer = 0 To dump1.Length - 1
                If srcFFA.Find(dump1(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(dump1(i)), dump1(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.weaponRestricted.iw5_mg36 1 //["
                End If
            Next
        End If
        If ResMG36.ForeColor = Color.White Then
            Dim dump2 As String() = {"gameOpt commonOption.weaponRestricted.iw5_mg36"}
            For i As Integer = 0 To dump2.Length - 1
                If srcFFA.Find(dump2(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(dump2(i)), dump2(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.weaponRestricted.iw5_mg36 0 //["
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Handles the iw5_mk46 key with the shared steps.
    ''' </summary>
    Private Sub ResMK46_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResMK46.CheckedChanged
        If ResMK46.Checked = True Then
            ResMK46.ForeColor = Color.Red
        Else
            ResMK46.ForeColor = Color.White
        End If

        If ResMK46.ForeColor = Color.Red Then
            Dim dump1 As String() = {"gameOpt commonOption.weaponRestricted.iw5_mk46"}
            For i As Integer = 0 To dump1.Length - 1
                ' An empty srcFFA contains no match, so Find yields -1 and no Select or
                ' replacement takes place.
                If srcFFA.Find(dump1(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(dump1(i)), dump1(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.weaponRestricted.iw5_mk46 1 //["
                End If
            Next
        End If
        If ResMK46.ForeColor = Color.White Then
            Dim dump2 As String() = {"gameOpt commonOption.weaponRestricted.iw5_mk46"}
            For i As Integer = 0 To dump2.Length - 1
                If srcFFA.Find(dump2(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(dump2(i)), dump2(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.weaponRestricted.iw5_mk46 0 //["
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Handles the iw5_m60 key for this box. Find looks for the key text, not for anything built
    ''' from the control name.
    ''' </summary>
    Private Sub ResM60E4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResM60E4.CheckedChanged
        If ResM60E4.Checked = True Then
            ResM60E4.ForeColor = Color.Red
        Else
            ResM60E4.ForeColor = Color.White
        End If

        If ResM60E4.ForeColor = Color.Red Then
            Dim dump1 As String() = {"gameOpt commonOption.weaponRestricted.iw5_m60"}
            For i As Integer = 0 To dump1.Length - 1
                If srcFFA.Find(dump1(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(dump1(i)), dump1(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.weaponRestricted.iw5_m60 1 //["
                End If
            Next
        End If
        ' Unchecking writes 0 in place of 1, using the same 45-character span.
        If ResM60E4.ForeColor = Color.White Then
            Dim dump2 As String() = {"gameOpt commonOption.weaponRestricted.iw5_m60"}
            For i As Integer = 0 To dump2.Length - 1
                If srcFFA.Find(dump2(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(dump2(i)), dump2(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.weaponRestricted.iw5_m60 0 //["
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Handles the iw5_pecheneg key, which at 50 characters ties for the longest key in these
    ''' handlers.
    ''' </summary>
    Private Sub ResPKPPECHNEG_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResPKPPECHNEG.CheckedChanged
        If ResPKPPECHNEG.Checked = True Then
            ResPKPPECHNEG.ForeColor = Color.Red
        Else
            ResPKPPECHNEG.ForeColor = Color.White
        End If

        If ResPKPPECHNEG.ForeColor = Color.Red Then
            Dim dump1 As String() = {"gameOpt commonOption.weaponRestricted.iw5_pecheneg"}
            For i As Integer = 0 To dump1.Length - 1
                If srcFFA.Find(dump1(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    ' A 50-character span is replaced by 56 characters: the key plus " 1 //[".
                    srcFFA.Select(srcFFA.Find(dump1(i)), dump1(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.weaponRestricted.iw5_pecheneg 1 //["
                End If
            Next
        End If
        If ResPKPPECHNEG.ForeColor = Color.White Then
            Dim dump2 As String() = {"gameOpt commonOption.weaponRestricted.iw5_pecheneg"}
            For i As Integer = 0 To dump2.Length - 1
                If srcFFA.Find(dump2(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(dump2(i)), dump2(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.weaponRestricted.iw5_pecheneg 0 //["
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Handles the iw5_as50 key with the same colour-then-text steps.
    ''' </summary>
    Private Sub ResAS50_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResAS50.CheckedChanged
        If ResAS50.Checked = True Then
            ResAS50.ForeColor = Color.Red
        Else
            ResAS50.ForeColor = Color.White
        End If

        If ResAS50.ForeColor = Color.Red Then
            Dim dump1 As String() = {"gameOpt commonOption.weaponRestricted.iw5_as50"}
            For i As Integer = 0 To dump1.Length - 1
                If srcFFA.Find(dump1(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    ' The 46-character key is selected at the index Find returns and overwritten
                    ' with the key and the value 1.
                    srcFFA.Select(srcFFA.Find(dump1(i)), dump1(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.weaponRestricted.iw5_as50 1 //["
                End If
            Next
        End If
        If ResAS50.ForeColor = Color.White Then
            Dim dump2 As String() = {"gameOpt commonOption.weaponRestricted.iw5_as50"}
            For i As Integer = 0 To dump2.Length - 1
                If srcFFA.Find(dump2(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(dump2(i)), dump2(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.weaponRestricted.iw5_as50 0 //["
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Handles the iw5_barrett key. The key string is written out separately from the control name,
    ''' so renaming either one leaves the other unchanged.
    ''' </summary>
    Private Sub ResBARETTKAL_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResBARETTKAL.CheckedChanged
        If ResBARETTKAL.Checked = True Then
            ResBARETTKAL.ForeColor = Color.Red
        Else
            ResBARETTKAL.ForeColor = Color.White
        End If

        If ResBARETTKAL.ForeColor = Color.Red Then
            Dim dump1 As String() = {"gameOpt commonOption.weaponRestricted.iw5_barrett"}
            For i As Integer = 0 To dump1.Length - 1
                If srcFFA.Find(dump1(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(dump1(i)), dump1(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.weaponRestricted.iw5_barrett 1 //["
                End If
            Next
        End If
        If ResBARETTKAL.ForeColor = Color.White Then
            Dim dump2 As String() = {"gameOpt commonOption.weaponRestricted.iw5_barrett"}
            For i As Integer = 0 To dump2.Length - 1
                If srcFFA.Find(dump2(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(dump2(i)), dump2(i).Length)
                    ' The unchecked state writes 0 over the same 49-character key span.
                    srcFFA.SelectedText = "gameOpt commonOption.weaponRestricted.iw5_barrett 0 //["
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Handles the iw5_dragunov key, the other 50-character key.
    ''' </summary>
    Private Sub ResDRAGUNOW_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResDRAGUNOW.CheckedChanged
        If ResDRAGUNOW.Checked = True Then
            ResDRAGUNOW.ForeColor = Color.Red
        Else
            ResDRAGUNOW.ForeColor = Color.White
        End If

        If ResDRAGUNOW.ForeColor = Color.Red Then
            Dim dump1 As String() = {"gameOpt commonOption.weaponRestricted.iw5_dragunov"}
            For i As Integer = 0 To dump1.Length - 1
                If srcFFA.Find(dump1(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(dump1(i)), dump1(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.weaponRestricted.iw5_dragunov 1 //["
                End If
            Next
        End If
        If ResDRAGUNOW.ForeColor = Color.White Then
            Dim dump2 As String() = {"gameOpt commonOption.weaponRestricted.iw5_dragunov"}
            For i As Integer = 0 To dump2.Length - 1
                If srcFFA.Find(dump2(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(dump2(i)), dump2(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.weaponRestricted.iw5_dragunov 0 //["
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Handles the iw5_l96a1 key for the ResL118A box, using the shared steps.
    ''' </summary>
    Private Sub ResL118A_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResL118A.CheckedChanged
        If ResL118A.Checked = True Then
            ResL118A.ForeColor = Color.Red
        Else
            ResL118A.ForeColor = Color.White
        End If

        If ResL118A.ForeColor = Color.Red Then
            Dim dump1 As String() = {"gameOpt commonOption.weaponRestricted.iw5_l96a1"}
            For i As Integer = 0 To dump1.Length - 1
                If srcFFA.Find(dump1(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(dump1(i)), dump1(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.weaponRestricted.iw5_l96a1 1 //["
                End If
            Next
        End If
        If ResL118A.ForeColor = Color.White Then
            Dim dump2 As String() = {"gameOpt commonOption.weaponRestricted.iw5_l96a1"}
            For i As Integer = 0 To dump2.Length - 1
                If srcFFA.Find(dump2(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    ' The 47-character key is selected and replaced with the key plus " 0 //[".
                    srcFFA.Select(srcFFA.Find(dump2(i)), dump2(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.weaponRestricted.iw5_l96a1 0 //["
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Handles the iw5_msr key. Each box drives only its own key and nothing is shared in a helper,
    ''' so adding a weapon means copying a whole handler with a new control, key and replacement
    ''' strings.
    ''' </summary>
    Private Sub ResMSR_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResMSR.CheckedChanged
        If ResMSR.Checked = True Then
            ResMSR.ForeColor = Color.Red
        Else
            ResMSR.ForeColor = Color.White
        End If

        If ResMSR.ForeColor = Color.Red Then
            Dim dump1 As String() = {"gameOpt commonOption.weaponRestricted.iw5_msr"}
            For i As Integer = 0 To dump1.Length - 1
                If srcFFA.Find(dump1(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    ' The 45-character key span is overwritten with the key and the value 1,
                    ' keeping any text that followed it.
                    srcFFA.Select(srcFFA.Find(dump1(i)), dump1(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.weaponRestricted.iw5_msr 1 //["
                End If
            Next
        End If
        If ResMSR.ForeColor = Color.White Then
            Dim dump2 As String() = {"gameOpt commonOption.weaponRestricted.iw5_msr"}
            For i As Integer = 0 To dump2.Length - 1
                If srcFFA.Find(dump2(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(dump2(i)), dump2(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.weaponRestricted.iw5_msr 0 //["
                End If
            Next
        End If
    End Sub
End Class
