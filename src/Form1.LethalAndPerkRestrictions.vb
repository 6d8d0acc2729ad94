' Keeps a set of lethal-equipment and perk restriction checkboxes in step with the settings text
' held in the srcFFA rich text box. Each CheckedChanged handler first recolours its own checkbox,
' red when checked and white when not, and then uses that colour to choose the value it writes: 1
' for red, 0 for white. For each key it owns, a handler finds the first case-sensitive match of
' the key in srcFFA, selects only the key's characters and overwrites them with the key, the new
' value and a "//[" marker, so whatever followed the key on that line ends up after the marker.
' The handlers share no state beyond srcFFA's text and selection, so they can fire in any order,
' and a key that is absent from the text leaves the text unchanged.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Raised on every change of Checked, including changes made from code, so setting this
    ''' checkbox programmatically also rewrites the text in srcFFA.
    ''' </summary>
    Private Sub ResJuiced_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResJuiced.CheckedChanged
        ' The colour set here is the real switch for the edits below. Those branches test
        ' ForeColor rather than Checked, so Red means write 1 and White means write 0, and the two
        ' must stay paired if either colour is changed.
        If ResJuiced.Checked Then
            ResJuiced.ForeColor = Color.Red
        Else
            ResJuiced.ForeColor = Color.White
        End If

        ' strings holds the key to search for. Each array in this file has a single element, so
        ' each For loop body runs exactly once.
        Dim strings() As String
        Dim i As Integer
        If (ResJuiced.ForeColor = Color.Red) Then
            strings = New String() {"gameOpt commonOption.perkRestricted.specialty_juiced"}
            For i = 0 To strings.Length - 1
                ' Find returns -1 when the key is absent, and in that case nothing is inserted.
                ' Because of MatchCase, the key must appear in srcFFA with exactly this casing to
                ' be touched.
                If (srcFFA.Find(strings(i), RichTextBoxFinds.MatchCase) <> -1) Then
                    ' Only the key's characters are selected, not the rest of the line. The key is
                    ' 52 characters long, so if it starts at index 120, Select(120, 52) covers
                    ' exactly the key. The start index comes from a second Find call made with
                    ' default options.
                    srcFFA.Select(srcFFA.Find(strings(i)), strings(i).Length)
                    ' The replacement is the key plus " 1 //[", which is 6 characters longer than
                    ' the selection. A line reading "gameOpt
                    ' commonOption.perkRestricted.specialty_juiced 0" therefore becomes "...
                    ' specialty_juiced 1 //[ 0", with the old " 0" kept after the new marker.
                    srcFFA.SelectedText = "gameOpt commonOption.perkRestricted.specialty_juiced 1 //["
                End If
            Next
        End If

        ' Runs after the Red block rather than as an Else. ForeColor was just set to exactly Red
        ' or White, so only one of the two blocks ever does any work.
        If (ResJuiced.ForeColor = Color.White) Then
            strings = New String() {"gameOpt commonOption.perkRestricted.specialty_juiced"}
            For i = 0 To strings.Length - 1
                If (srcFFA.Find(strings(i), RichTextBoxFinds.MatchCase) <> -1) Then
                    srcFFA.Select(srcFFA.Find(strings(i)), strings(i).Length)
                    ' Repeated toggles stack values, because each pass matches the first
                    ' occurrence of the key, at the start of the line, and inserts in front of the
                    ' earlier text. Starting from "key 0", checking and then unchecking gives "key
                    ' 0 //[ 1 //[ 0", and the text grows by 6 characters each time.
                    srcFFA.SelectedText = "gameOpt commonOption.perkRestricted.specialty_juiced 0 //["
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Same search-and-overwrite routine, driving the single key specialty_grenadepulldeath under
    ''' perkRestricted from this checkbox.
    ''' </summary>
    Private Sub ResMartyrium_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResMartyrium.CheckedChanged
        If ResMartyrium.Checked Then
            ResMartyrium.ForeColor = Color.Red
        Else
            ResMartyrium.ForeColor = Color.White
        End If

        Dim strings() As String
        Dim i As Integer
        If (ResMartyrium.ForeColor = Color.Red) Then
            ' The search text and the replacement must spell the key identically. The replacement
            ' re-inserts the key it overwrote, so a spelling mismatch between them would rename
            ' the key in srcFFA.
            strings = New String() {"gameOpt commonOption.perkRestricted.specialty_grenadepulldeath"}
            For i = 0 To strings.Length - 1
                If (srcFFA.Find(strings(i), RichTextBoxFinds.MatchCase) <> -1) Then
                    srcFFA.Select(srcFFA.Find(strings(i)), strings(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.perkRestricted.specialty_grenadepulldeath 1 //["
                End If
            Next
        End If

        ' Unchecking writes 0 through the same path. If the key was never present in srcFFA, this
        ' does nothing and no line is added.
        If (ResMartyrium.ForeColor = Color.White) Then
            strings = New String() {"gameOpt commonOption.perkRestricted.specialty_grenadepulldeath"}
            For i = 0 To strings.Length - 1
                If (srcFFA.Find(strings(i), RichTextBoxFinds.MatchCase) <> -1) Then
                    srcFFA.Select(srcFFA.Find(strings(i)), strings(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.perkRestricted.specialty_grenadepulldeath 0 //["
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Writes only specialty_revenge under perkRestricted. This checkbox touches no
    ''' killstreakRestricted key, unlike the handlers further down that set a perk and its _ks
    ''' companion together.
    ''' </summary>
    Private Sub ResRevenge_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResRevenge.CheckedChanged
        If ResRevenge.Checked Then
            ResRevenge.ForeColor = Color.Red
        Else
            ResRevenge.ForeColor = Color.White
        End If

        Dim strings() As String
        Dim i As Integer
        ' Checked, and therefore Red, writes " 1 //[" immediately after the first exact match of
        ' the key.
        If (ResRevenge.ForeColor = Color.Red) Then
            strings = New String() {"gameOpt commonOption.perkRestricted.specialty_revenge"}
            For i = 0 To strings.Length - 1
                If (srcFFA.Find(strings(i), RichTextBoxFinds.MatchCase) <> -1) Then
                    srcFFA.Select(srcFFA.Find(strings(i)), strings(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.perkRestricted.specialty_revenge 1 //["
                End If
            Next
        End If

        If (ResRevenge.ForeColor = Color.White) Then
            strings = New String() {"gameOpt commonOption.perkRestricted.specialty_revenge"}
            For i = 0 To strings.Length - 1
                If (srcFFA.Find(strings(i), RichTextBoxFinds.MatchCase) <> -1) Then
                    srcFFA.Select(srcFFA.Find(strings(i)), strings(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.perkRestricted.specialty_revenge 0 //["
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' The lethal-item keys handled from here on end in _mp but still sit under perkRestricted, so
    ''' the same routine serves them unchanged.
    ''' </summary>
    Private Sub ResBouncingBetty_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResBouncingBetty.CheckedChanged
        If ResBouncingBetty.Checked Then
            ResBouncingBetty.ForeColor = Color.Red
        Else
            ResBouncingBetty.ForeColor = Color.White
        End If

        Dim strings() As String
        Dim i As Integer
        If (ResBouncingBetty.ForeColor = Color.Red) Then
            ' Only the first match is rewritten. A second line containing the same key further
            ' down srcFFA keeps its old value.
            strings = New String() {"gameOpt commonOption.perkRestricted.bouncingbetty_mp"}
            For i = 0 To strings.Length - 1
                If (srcFFA.Find(strings(i), RichTextBoxFinds.MatchCase) <> -1) Then
                    srcFFA.Select(srcFFA.Find(strings(i)), strings(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.perkRestricted.bouncingbetty_mp 1 //["
                End If
            Next
        End If

        If (ResBouncingBetty.ForeColor = Color.White) Then
            strings = New String() {"gameOpt commonOption.perkRestricted.bouncingbetty_mp"}
            For i = 0 To strings.Length - 1
                If (srcFFA.Find(strings(i), RichTextBoxFinds.MatchCase) <> -1) Then
                    srcFFA.Select(srcFFA.Find(strings(i)), strings(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.perkRestricted.bouncingbetty_mp 0 //["
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Claymore checkbox mapped to claymore_mp under perkRestricted, using one key and one value
    ''' per click.
    ''' </summary>
    Private Sub ResClaymore_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResClaymore.CheckedChanged
        If ResClaymore.Checked Then
            ResClaymore.ForeColor = Color.Red
        Else
            ResClaymore.ForeColor = Color.White
        End If

        Dim strings() As String
        Dim i As Integer
        ' When checked, the first match of the claymore_mp key gets 1 written after it, and the
        ' previous value is pushed behind the "//[" marker.
        If (ResClaymore.ForeColor = Color.Red) Then
            strings = New String() {"gameOpt commonOption.perkRestricted.claymore_mp"}
            For i = 0 To strings.Length - 1
                If (srcFFA.Find(strings(i), RichTextBoxFinds.MatchCase) <> -1) Then
                    srcFFA.Select(srcFFA.Find(strings(i)), strings(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.perkRestricted.claymore_mp 1 //["
                End If
            Next
        End If

        If (ResClaymore.ForeColor = Color.White) Then
            strings = New String() {"gameOpt commonOption.perkRestricted.claymore_mp"}
            For i = 0 To strings.Length - 1
                If (srcFFA.Find(strings(i), RichTextBoxFinds.MatchCase) <> -1) Then
                    srcFFA.Select(srcFFA.Find(strings(i)), strings(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.perkRestricted.claymore_mp 0 //["
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' C4 checkbox mapped to c4_mp under perkRestricted. The key is short, but the full "gameOpt
    ''' commonOption.perkRestricted." prefix is part of the search text, so only that setting's line
    ''' can match.
    ''' </summary>
    Private Sub ResC4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResC4.CheckedChanged
        If ResC4.Checked Then
            ResC4.ForeColor = Color.Red
        Else
            ResC4.ForeColor = Color.White
        End If

        Dim strings() As String
        Dim i As Integer
        If (ResC4.ForeColor = Color.Red) Then
            strings = New String() {"gameOpt commonOption.perkRestricted.c4_mp"}
            For i = 0 To strings.Length - 1
                If (srcFFA.Find(strings(i), RichTextBoxFinds.MatchCase) <> -1) Then
                    srcFFA.Select(srcFFA.Find(strings(i)), strings(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.perkRestricted.c4_mp 1 //["
                End If
            Next
        End If

        ' Unchecking writes 0. The selection left in srcFFA after this edit is wherever
        ' SelectedText placed it, since nothing here restores the user's previous selection.
        If (ResC4.ForeColor = Color.White) Then
            strings = New String() {"gameOpt commonOption.perkRestricted.c4_mp"}
            For i = 0 To strings.Length - 1
                If (srcFFA.Find(strings(i), RichTextBoxFinds.MatchCase) <> -1) Then
                    srcFFA.Select(srcFFA.Find(strings(i)), strings(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.perkRestricted.c4_mp 0 //["
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Semtex checkbox mapped to semtex_mp under perkRestricted.
    ''' </summary>
    Private Sub ResSemtex_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResSemtex.CheckedChanged
        If ResSemtex.Checked Then
            ResSemtex.ForeColor = Color.Red
        Else
            ResSemtex.ForeColor = Color.White
        End If

        Dim strings() As String
        Dim i As Integer
        ' Writes 1 when checked. As in every handler here, srcFFA is edited only if the exact key
        ' text is already present.
        If (ResSemtex.ForeColor = Color.Red) Then
            strings = New String() {"gameOpt commonOption.perkRestricted.semtex_mp"}
            For i = 0 To strings.Length - 1
                If (srcFFA.Find(strings(i), RichTextBoxFinds.MatchCase) <> -1) Then
                    srcFFA.Select(srcFFA.Find(strings(i)), strings(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.perkRestricted.semtex_mp 1 //["
                End If
            Next
        End If

        If (ResSemtex.ForeColor = Color.White) Then
            strings = New String() {"gameOpt commonOption.perkRestricted.semtex_mp"}
            For i = 0 To strings.Length - 1
                If (srcFFA.Find(strings(i), RichTextBoxFinds.MatchCase) <> -1) Then
                    srcFFA.Select(srcFFA.Find(strings(i)), strings(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.perkRestricted.semtex_mp 0 //["
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Throwing knife checkbox mapped to throwingknife_mp under perkRestricted.
    ''' </summary>
    Private Sub ResThrowingKnife_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResThrowingKnife.CheckedChanged
        If ResThrowingKnife.Checked Then
            ResThrowingKnife.ForeColor = Color.Red
        Else
            ResThrowingKnife.ForeColor = Color.White
        End If

        Dim strings() As String
        Dim i As Integer
        If (ResThrowingKnife.ForeColor = Color.Red) Then
            strings = New String() {"gameOpt commonOption.perkRestricted.throwingknife_mp"}
            For i = 0 To strings.Length - 1
                If (srcFFA.Find(strings(i), RichTextBoxFinds.MatchCase) <> -1) Then
                    srcFFA.Select(srcFFA.Find(strings(i)), strings(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.perkRestricted.throwingknife_mp 1 //["
                End If
            Next
        End If

        ' Writes 0 when unchecked, by overwriting the key with itself followed by " 0 //[".
        If (ResThrowingKnife.ForeColor = Color.White) Then
            strings = New String() {"gameOpt commonOption.perkRestricted.throwingknife_mp"}
            For i = 0 To strings.Length - 1
                If (srcFFA.Find(strings(i), RichTextBoxFinds.MatchCase) <> -1) Then
                    srcFFA.Select(srcFFA.Find(strings(i)), strings(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.perkRestricted.throwingknife_mp 0 //["
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Drives two keys from one checkbox: specialty_coldblooded under perkRestricted and
    ''' specialty_coldblooded_ks under killstreakRestricted, both set to the same value.
    ''' </summary>
    Private Sub ResAssassin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResAssassin.CheckedChanged
        If ResAssassin.Checked Then
            ResAssassin.ForeColor = Color.Red
        Else
            ResAssassin.ForeColor = Color.White
        End If

        Dim strings() As String
        Dim i As Integer
        If (ResAssassin.ForeColor = Color.Red) Then
            strings = New String() {"gameOpt commonOption.perkRestricted.specialty_coldblooded"}
            For i = 0 To strings.Length - 1
                If (srcFFA.Find(strings(i), RichTextBoxFinds.MatchCase) <> -1) Then
                    srcFFA.Select(srcFFA.Find(strings(i)), strings(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.perkRestricted.specialty_coldblooded 1 //["
                End If
            Next
        End If
        ' A separate block handles the killstreak key. Its search text contains
        ' killstreakRestricted, so the perkRestricted search above cannot match it, and each key
        ' is found and rewritten on its own.
        If (ResAssassin.ForeColor = Color.Red) Then
            strings = New String() {"gameOpt commonOption.killstreakRestricted.specialty_coldblooded_ks"}
            For i = 0 To strings.Length - 1
                If (srcFFA.Find(strings(i), RichTextBoxFinds.MatchCase) <> -1) Then
                    srcFFA.Select(srcFFA.Find(strings(i)), strings(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.killstreakRestricted.specialty_coldblooded_ks 1 //["
                End If
            Next
        End If

        ' Clearing the box resets both keys to 0 in the same order, perk first and then
        ' killstreak. If either key is missing from srcFFA, only the other one changes.
        If (ResAssassin.ForeColor = Color.White) Then
            strings = New String() {"gameOpt commonOption.perkRestricted.specialty_coldblooded"}
            For i = 0 To strings.Length - 1
                If (srcFFA.Find(strings(i), RichTextBoxFinds.MatchCase) <> -1) Then
                    srcFFA.Select(srcFFA.Find(strings(i)), strings(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.perkRestricted.specialty_coldblooded 0 //["
                End If
            Next
        End If

        ' Rewrites the _ks key with 0. The earlier edits shifted text positions, so this block
        ' runs its own Find rather than reusing an earlier index.
        If (ResAssassin.ForeColor = Color.White) Then
            strings = New String() {"gameOpt commonOption.killstreakRestricted.specialty_coldblooded_ks"}
            For i = 0 To strings.Length - 1
                If (srcFFA.Find(strings(i), RichTextBoxFinds.MatchCase) <> -1) Then
                    srcFFA.Select(srcFFA.Find(strings(i)), strings(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.killstreakRestricted.specialty_coldblooded_ks 0 //["
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Pairs specialty_blindeye under perkRestricted with specialty_blindeye_ks under
    ''' killstreakRestricted, following the same four-block pattern as the handler above.
    ''' </summary>
    Private Sub ResBlindEye_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResBlindEye.CheckedChanged
        If ResBlindEye.Checked Then
            ResBlindEye.ForeColor = Color.Red
        Else
            ResBlindEye.ForeColor = Color.White
        End If

        Dim strings() As String
        Dim i As Integer
        If (ResBlindEye.ForeColor = Color.Red) Then
            strings = New String() {"gameOpt commonOption.perkRestricted.specialty_blindeye"}
            For i = 0 To strings.Length - 1
                If (srcFFA.Find(strings(i), RichTextBoxFinds.MatchCase) <> -1) Then
                    srcFFA.Select(srcFFA.Find(strings(i)), strings(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.perkRestricted.specialty_blindeye 1 //["
                End If
            Next
        End If

        ' Second Red block for the killstreak companion key, which receives the same value 1 as
        ' the perk key.
        If (ResBlindEye.ForeColor = Color.Red) Then
            strings = New String() {"gameOpt commonOption.killstreakRestricted.specialty_blindeye_ks"}
            For i = 0 To strings.Length - 1
                If (srcFFA.Find(strings(i), RichTextBoxFinds.MatchCase) <> -1) Then
                    srcFFA.Select(srcFFA.Find(strings(i)), strings(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.killstreakRestricted.specialty_blindeye_ks 1 //["
                End If
            Next
        End If

        ' White branch for the perk key. Both White blocks run in sequence when the box is
        ' cleared.
        If (ResBlindEye.ForeColor = Color.White) Then
            strings = New String() {"gameOpt commonOption.perkRestricted.specialty_blindeye"}
            For i = 0 To strings.Length - 1
                If (srcFFA.Find(strings(i), RichTextBoxFinds.MatchCase) <> -1) Then
                    srcFFA.Select(srcFFA.Find(strings(i)), strings(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.perkRestricted.specialty_blindeye 0 //["
                End If
            Next
        End If

        ' Writes 0 to the killstreak key. If only the perk key exists in srcFFA, this block finds
        ' nothing and leaves the text alone.
        If (ResBlindEye.ForeColor = Color.White) Then
            strings = New String() {"gameOpt commonOption.killstreakRestricted.specialty_blindeye_ks"}
            For i = 0 To strings.Length - 1
                If (srcFFA.Find(strings(i), RichTextBoxFinds.MatchCase) <> -1) Then
                    srcFFA.Select(srcFFA.Find(strings(i)), strings(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.killstreakRestricted.specialty_blindeye_ks 0 //["
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' A single-key handler for the blast shield checkbox.
    ''' </summary>
    Private Sub ResBlastShield_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResBlastShield.CheckedChanged
        If ResBlastShield.Checked Then
            ResBlastShield.ForeColor = Color.Red
        Else
            ResBlastShield.ForeColor = Color.White
        End If

        Dim strings() As String
        Dim i As Integer
        If (ResBlastShield.ForeColor = Color.Red) Then
            ' The key is searched with a leading underscore, _specialty_blastshield, exactly as
            ' written here. Because the search is literal and case-sensitive, text in srcFFA
            ' spelled any other way is not found and stays unchanged.
            strings = New String() {"gameOpt commonOption.perkRestricted._specialty_blastshield"}
            For i = 0 To strings.Length - 1
                If (srcFFA.Find(strings(i), RichTextBoxFinds.MatchCase) <> -1) Then
                    srcFFA.Select(srcFFA.Find(strings(i)), strings(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.perkRestricted._specialty_blastshield 1 //["
                End If
            Next
        End If

        ' Unchecking writes 0 to the same underscore-prefixed key, so the search and the
        ' replacement must keep matching spellings.
        If (ResBlastShield.ForeColor = Color.White) Then
            strings = New String() {"gameOpt commonOption.perkRestricted._specialty_blastshield"}
            For i = 0 To strings.Length - 1
                If (srcFFA.Find(strings(i), RichTextBoxFinds.MatchCase) <> -1) Then
                    srcFFA.Select(srcFFA.Find(strings(i)), strings(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.perkRestricted._specialty_blastshield 0 //["
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Pairs specialty_longersprint under perkRestricted with specialty_longersprint_ks under
    ''' killstreakRestricted. Both keys receive the same value on each click.
    ''' </summary>
    Private Sub ResExtremeConditioning_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResExtremeConditioning.CheckedChanged
        If ResExtremeConditioning.Checked Then
            ResExtremeConditioning.ForeColor = Color.Red
        Else
            ResExtremeConditioning.ForeColor = Color.White
        End If

        Dim strings() As String
        Dim i As Integer
        If (ResExtremeConditioning.ForeColor = Color.Red) Then
            strings = New String() {"gameOpt commonOption.perkRestricted.specialty_longersprint"}
            For i = 0 To strings.Length - 1
                If (srcFFA.Find(strings(i), RichTextBoxFinds.MatchCase) <> -1) Then
                    srcFFA.Select(srcFFA.Find(strings(i)), strings(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.perkRestricted.specialty_longersprint 1 //["
                End If
            Next
        End If
        ' Killstreak companion key set to 1 alongside the perk key above.
        If (ResExtremeConditioning.ForeColor = Color.Red) Then
            strings = New String() {"gameOpt commonOption.killstreakRestricted.specialty_longersprint_ks"}
            For i = 0 To strings.Length - 1
                If (srcFFA.Find(strings(i), RichTextBoxFinds.MatchCase) <> -1) Then
                    srcFFA.Select(srcFFA.Find(strings(i)), strings(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.killstreakRestricted.specialty_longersprint_ks 1 //["
                End If
            Next
        End If

        If (ResExtremeConditioning.ForeColor = Color.White) Then
            strings = New String() {"gameOpt commonOption.perkRestricted.specialty_longersprint"}
            For i = 0 To strings.Length - 1
                If (srcFFA.Find(strings(i), RichTextBoxFinds.MatchCase) <> -1) Then
                    srcFFA.Select(srcFFA.Find(strings(i)), strings(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.perkRestricted.specialty_longersprint 0 //["
                End If
            Next
        End If

        ' Resets the killstreak companion to 0 after the perk key, so both lines stay in
        ' agreement.
        If (ResExtremeConditioning.ForeColor = Color.White) Then
            strings = New String() {"gameOpt commonOption.killstreakRestricted.specialty_longersprint_ks"}
            For i = 0 To strings.Length - 1
                If (srcFFA.Find(strings(i), RichTextBoxFinds.MatchCase) <> -1) Then
                    srcFFA.Select(srcFFA.Find(strings(i)), strings(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.killstreakRestricted.specialty_longersprint_ks 0 //["
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Pairs specialty_hardline under perkRestricted with specialty_hardline_ks under
    ''' killstreakRestricted, using the same colour-driven value choice as the other paired
    ''' handlers.
    ''' </summary>
    Private Sub ResHardline_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResHardline.CheckedChanged
        If ResHardline.Checked Then
            ResHardline.ForeColor = Color.Red
        Else
            ResHardline.ForeColor = Color.White
        End If

        Dim strings() As String
        Dim i As Integer
        If (ResHardline.ForeColor = Color.Red) Then
            strings = New String() {"gameOpt commonOption.perkRestricted.specialty_hardline"}
            For i = 0 To strings.Length - 1
                If (srcFFA.Find(strings(i), RichTextBoxFinds.MatchCase) <> -1) Then
                    srcFFA.Select(srcFFA.Find(strings(i)), strings(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.perkRestricted.specialty_hardline 1 //["
                End If
            Next
        End If
        ' Sets the _ks key to 1. Its search text differs from the perk key's in the
        ' killstreakRestricted segment, so the two Find calls never hit each other's lines.
        If (ResHardline.ForeColor = Color.Red) Then
            strings = New String() {"gameOpt commonOption.killstreakRestricted.specialty_hardline_ks"}
            For i = 0 To strings.Length - 1
                If (srcFFA.Find(strings(i), RichTextBoxFinds.MatchCase) <> -1) Then
                    srcFFA.Select(srcFFA.Find(strings(i)), strings(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.killstreakRestricted.specialty_hardline_ks 1 //["
                End If
            Next
        End If

        If (ResHardline.ForeColor = Color.White) Then
            strings = New String() {"gameOpt commonOption.perkRestricted.specialty_hardline"}
            For i = 0 To strings.Length - 1
                If (srcFFA.Find(strings(i), RichTextBoxFinds.MatchCase) <> -1) Then
                    srcFFA.Select(srcFFA.Find(strings(i)), strings(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.perkRestricted.specialty_hardline 0 //["
                End If
            Next
        End If

        ' Writes 0 to the killstreak key. Each toggle adds another " 0 //[" or " 1 //[" ahead of
        ' the older text on that line.
        If (ResHardline.ForeColor = Color.White) Then
            strings = New String() {"gameOpt commonOption.killstreakRestricted.specialty_hardline_ks"}
            For i = 0 To strings.Length - 1
                If (srcFFA.Find(strings(i), RichTextBoxFinds.MatchCase) <> -1) Then
                    srcFFA.Select(srcFFA.Find(strings(i)), strings(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.killstreakRestricted.specialty_hardline_ks 0 //["
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Pairs specialty_marksman under perkRestricted with specialty_marksman_ks under
    ''' killstreakRestricted.
    ''' </summary>
    Private Sub ResMarksman_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResMarksman.CheckedChanged
        If ResMarksman.Checked Then
            ResMarksman.ForeColor = Color.Red
        Else
            ResMarksman.ForeColor = Color.White
        End If

        Dim strings() As String
        Dim i As Integer
        If (ResMarksman.ForeColor = Color.Red) Then
            strings = New String() {"gameOpt commonOption.perkRestricted.specialty_marksman"}
            For i = 0 To strings.Length - 1
                If (srcFFA.Find(strings(i), RichTextBoxFinds.MatchCase) <> -1) Then
                    srcFFA.Select(srcFFA.Find(strings(i)), strings(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.perkRestricted.specialty_marksman 1 //["
                End If
            Next
        End If
        ' Killstreak companion key set to 1 when the box turns red.
        If (ResMarksman.ForeColor = Color.Red) Then
            strings = New String() {"gameOpt commonOption.killstreakRestricted.specialty_marksman_ks"}
            For i = 0 To strings.Length - 1
                If (srcFFA.Find(strings(i), RichTextBoxFinds.MatchCase) <> -1) Then
                    srcFFA.Select(srcFFA.Find(strings(i)), strings(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.killstreakRestricted.specialty_marksman_ks 1 //["
                End If
            Next
        End If

        ' White branch for the perk key. It edits only the first case-sensitive occurrence of the
        ' key in srcFFA.
        If (ResMarksman.ForeColor = Color.White) Then
            strings = New String() {"gameOpt commonOption.perkRestricted.specialty_marksman"}
            For i = 0 To strings.Length - 1
                If (srcFFA.Find(strings(i), RichTextBoxFinds.MatchCase) <> -1) Then
                    srcFFA.Select(srcFFA.Find(strings(i)), strings(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.perkRestricted.specialty_marksman 0 //["
                End If
            Next
        End If

        ' The last block resets the killstreak key to 0, which completes the pairing for this
        ' checkbox.
        If (ResMarksman.ForeColor = Color.White) Then
            strings = New String() {"gameOpt commonOption.killstreakRestricted.specialty_marksman_ks"}
            For i = 0 To strings.Length - 1
                If (srcFFA.Find(strings(i), RichTextBoxFinds.MatchCase) <> -1) Then
                    srcFFA.Select(srcFFA.Find(strings(i)), strings(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.killstreakRestricted.specialty_marksman_ks 0 //["
                End If
            Next
        End If
    End Sub
End Class
