Imports System
Imports System.Drawing.Drawing2D
Imports System.Windows
Imports System.Windows.Forms
Imports Microsoft.Win32
Imports System.Xml.XPath

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rewrites the respawn delay line in srcFFA to match the chosen list entry. Each block below
    ''' looks for one of the six known delay values (0, 5, 7.5, 10, 15 and 30) and replaces it with
    ''' the value for the selected entry. A value outside those six, an empty text box or an
    ''' unlisted selection leaves the text unchanged.
    ''' </summary>
    Private Sub ListRespawn_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ListRespawn.SelectedIndexChanged

        ' Each block handles one pair: the selected entry and one source value. The blocks run in
        ' order, so the result depends on what earlier blocks already rewrote.
        If ListRespawn.SelectedItem = "Off" Then
            ' The pattern keeps the space before the number, so "respawnDelay 0.0000" cannot match
            ' inside "respawnDelay 10.0000" or "respawnDelay 30.0000". The first block of each entry
            ' also looks for 7.5000, so its loop runs twice; every other loop runs once.
            Dim check() As String = {"gameOpt commonOption.respawnDelay 0.0000", "gameOpt commonOption.respawnDelay 7.5000"}
            ' i takes 0 and then 1, so a 0.0000 line is handled before a 7.5000 line; when the
            ' text holds both, this one loop rewrites each of them to 0.0000.
            For i As Integer = 0 To check.Length - 1
                ' With MatchCase, a line that differs only in letter case is not found. Find
                ' returns -1 when there is no match, and then the text is left untouched.
                If srcFFA.Find(check(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    ' Only the first occurrence is selected and replaced. If two lines carry the
                    ' same value, the second one keeps its old value.
                    srcFFA.Select(srcFFA.Find(check(i)), check(i).Length)
                    ' Assigning SelectedText replaces just the selected span, so the text around
                    ' the delay line is kept as it was.
                    srcFFA.SelectedText = "gameOpt commonOption.respawnDelay 0.0000"
                End If
            Next
        End If

        ' For "Off", this block and the next three rewrite any 5, 10, 15 or 30 delay line to
        ' 0.0000. The block above only rewrites 0.0000 to itself.
        If ListRespawn.SelectedItem = "Off" Then
            ' A "gameOpt commonOption.respawnDelay" pattern never occurs inside a "gameOpt
            ' commonOption.waveRespawnDelay" line, since the characters right after
            ' "commonOption." differ, so none of these blocks touch the wave delay setting in
            ' srcFFA.
            Dim check() As String = {"gameOpt commonOption.respawnDelay 5.0000"}
            For i As Integer = 0 To check.Length - 1
                If srcFFA.Find(check(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    ' The selected span starts at the setting name and covers the whole search
                    ' text, name and number together, so exactly that run is swapped and anything
                    ' after the fourth decimal place on the line stays where it was.
                    srcFFA.Select(srcFFA.Find(check(i)), check(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.respawnDelay 0.0000"
                End If
            Next
        End If

        ' Example for "Off": the text holds "respawnDelay 10.0000". The 0/7.5 loop and the 5.0000
        ' block find nothing, this block writes 0.0000, and the 15 and 30 blocks then find
        ' nothing, since neither of their patterns occurs in the new line.
        If ListRespawn.SelectedItem = "Off" Then
            Dim check() As String = {"gameOpt commonOption.respawnDelay 10.0000"}
            For i As Integer = 0 To check.Length - 1
                If srcFFA.Find(check(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(check(i)), check(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.respawnDelay 0.0000"
                End If
            Next
        End If

        ' Each group is a run of separate If statements, not ElseIf, so every condition in the
        ' handler is tested on each change and SelectedItem is read again for each block.
        If ListRespawn.SelectedItem = "Off" Then
            Dim check() As String = {"gameOpt commonOption.respawnDelay 15.0000"}
            For i As Integer = 0 To check.Length - 1
                If srcFFA.Find(check(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(check(i)), check(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.respawnDelay 0.0000"
                End If
            Next
        End If

        ' A 30.0000 line reaches this block untouched for "Off", because no earlier "Off" pattern
        ' occurs in it, and it becomes 0.0000 here as the last step of the group.
        If ListRespawn.SelectedItem = "Off" Then
            Dim check() As String = {"gameOpt commonOption.respawnDelay 30.0000"}
            For i As Integer = 0 To check.Length - 1
                If srcFFA.Find(check(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(check(i)), check(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.respawnDelay 0.0000"
                End If
            Next
        End If

        ' Example: the text holds "respawnDelay 15.0000" and "5 Sec." is picked. The 0, 5 and 10
        ' blocks find nothing. The 15 block rewrites the line to 5.0000, and the 30 block then
        ' finds nothing. If the text held both a 0.0000 line and a 15.0000 line, both would become
        ' 5.0000.
        If ListRespawn.SelectedItem = "5 Sec." Then
            ' The 7.5000 pattern is the second array item, so a line reading 7.5000 becomes 5.0000
            ' here; the next block then finds that line and writes the same text back.
            Dim check() As String = {"gameOpt commonOption.respawnDelay 0.0000", "gameOpt commonOption.respawnDelay 7.5000"}
            For i As Integer = 0 To check.Length - 1
                If srcFFA.Find(check(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(check(i)), check(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.respawnDelay 5.0000"
                End If
            Next
        End If

        ' If the block above has just turned a 0.0000 line into 5.0000, this block finds that line
        ' and writes the same text back, so nothing changes.
        If ListRespawn.SelectedItem = "5 Sec." Then
            Dim check() As String = {"gameOpt commonOption.respawnDelay 5.0000"}
            For i As Integer = 0 To check.Length - 1
                If srcFFA.Find(check(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(check(i)), check(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.respawnDelay 5.0000"
                End If
            Next
        End If

        ' For "5 Sec.", a 10.0000 line passes the two blocks above unchanged, because " 0.0000", "
        ' 7.5000" and " 5.0000" with their leading space do not occur in " 10.0000", and it is
        ' rewritten here.
        If ListRespawn.SelectedItem = "5 Sec." Then
            Dim check() As String = {"gameOpt commonOption.respawnDelay 10.0000"}
            For i As Integer = 0 To check.Length - 1
                If srcFFA.Find(check(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(check(i)), check(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.respawnDelay 5.0000"
                End If
            Next
        End If

        ' Find with a string searches the whole text of the box, not just the current selection,
        ' so a 15.0000 line anywhere in srcFFA is found even after earlier blocks moved the
        ' selection.
        If ListRespawn.SelectedItem = "5 Sec." Then
            Dim check() As String = {"gameOpt commonOption.respawnDelay 15.0000"}
            For i As Integer = 0 To check.Length - 1
                If srcFFA.Find(check(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(check(i)), check(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.respawnDelay 5.0000"
                End If
            Next
        End If

        ' After this block, a first line that started at 0, 5, 7.5, 10, 15 or 30 reads 5.0000, and
        ' a line with any other number keeps the number it had.
        If ListRespawn.SelectedItem = "5 Sec." Then
            Dim check() As String = {"gameOpt commonOption.respawnDelay 30.0000"}
            For i As Integer = 0 To check.Length - 1
                If srcFFA.Find(check(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(check(i)), check(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.respawnDelay 5.0000"
                End If
            Next
        End If

        ' These blocks run only when the selected item is exactly "7,5 Sec.", written with a
        ' comma, while the value they write uses a period, "7.5000". An item spelled "7.5 Sec."
        ' would match no group in this handler.
        If ListRespawn.SelectedItem = "7,5 Sec." Then
            Dim check() As String = {"gameOpt commonOption.respawnDelay 0.0000"}
            For i As Integer = 0 To check.Length - 1
                If srcFFA.Find(check(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(check(i)), check(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.respawnDelay 7.5000"
                End If
            Next
        End If

        ' The 7.5 group has no block that searches for 7.5000, so a line already at 7.5000 passes
        ' through all five blocks unchanged, and picking this entry again leaves the text as it
        ' is.
        If ListRespawn.SelectedItem = "7,5 Sec." Then
            Dim check() As String = {"gameOpt commonOption.respawnDelay 5.0000"}
            For i As Integer = 0 To check.Length - 1
                If srcFFA.Find(check(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(check(i)), check(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.respawnDelay 7.5000"
                End If
            Next
        End If

        ' Example: the text holds "respawnDelay 30.0000" and "7,5 Sec." is picked. The 0, 5, 10
        ' and 15 blocks find nothing, and the last block of this group rewrites the line to
        ' 7.5000.
        If ListRespawn.SelectedItem = "7,5 Sec." Then
            Dim check() As String = {"gameOpt commonOption.respawnDelay 10.0000"}
            For i As Integer = 0 To check.Length - 1
                If srcFFA.Find(check(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(check(i)), check(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.respawnDelay 7.5000"
                End If
            Next
        End If

        ' A 7.5000 value written by an earlier block of this group cannot be matched here, because
        ' " 15.0000" and " 7.5000" differ right after the space.
        If ListRespawn.SelectedItem = "7,5 Sec." Then
            Dim check() As String = {"gameOpt commonOption.respawnDelay 15.0000"}
            For i As Integer = 0 To check.Length - 1
                If srcFFA.Find(check(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(check(i)), check(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.respawnDelay 7.5000"
                End If
            Next
        End If

        If ListRespawn.SelectedItem = "7,5 Sec." Then
            Dim check() As String = {"gameOpt commonOption.respawnDelay 30.0000"}
            For i As Integer = 0 To check.Length - 1
                If srcFFA.Find(check(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(check(i)), check(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.respawnDelay 7.5000"
                End If
            Next
        End If

        ' The target value must differ from every source value a later block searches for.
        ' Otherwise the text written here would be matched again further down.
        If ListRespawn.SelectedItem = "10 Sec." Then
            ' Example: the text holds "respawnDelay 7.5000" and "10 Sec." is picked. With i = 0
            ' nothing is found, with i = 1 the line becomes 10.0000, the 5.0000 block finds
            ' nothing, and the next block writes 10.0000 over itself.
            Dim check() As String = {"gameOpt commonOption.respawnDelay 0.0000", "gameOpt commonOption.respawnDelay 7.5000"}
            For i As Integer = 0 To check.Length - 1
                If srcFFA.Find(check(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(check(i)), check(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.respawnDelay 10.0000"
                End If
            Next
        End If

        If ListRespawn.SelectedItem = "10 Sec." Then
            Dim check() As String = {"gameOpt commonOption.respawnDelay 5.0000"}
            For i As Integer = 0 To check.Length - 1
                If srcFFA.Find(check(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(check(i)), check(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.respawnDelay 10.0000"
                End If
            Next
        End If

        ' This block matches the value it writes, so a 10.0000 line keeps the same characters, but
        ' the selection and caret in srcFFA still move to that line.
        If ListRespawn.SelectedItem = "10 Sec." Then
            Dim check() As String = {"gameOpt commonOption.respawnDelay 10.0000"}
            For i As Integer = 0 To check.Length - 1
                If srcFFA.Find(check(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(check(i)), check(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.respawnDelay 10.0000"
                End If
            Next
        End If

        ' A 15.0000 line is left alone by every earlier "10 Sec." block, since none of their
        ' patterns occurs in it, and becomes 10.0000 here.
        If ListRespawn.SelectedItem = "10 Sec." Then
            Dim check() As String = {"gameOpt commonOption.respawnDelay 15.0000"}
            For i As Integer = 0 To check.Length - 1
                If srcFFA.Find(check(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(check(i)), check(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.respawnDelay 10.0000"
                End If
            Next
        End If

        If ListRespawn.SelectedItem = "10 Sec." Then
            Dim check() As String = {"gameOpt commonOption.respawnDelay 30.0000"}
            For i As Integer = 0 To check.Length - 1
                If srcFFA.Find(check(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(check(i)), check(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.respawnDelay 10.0000"
                End If
            Next
        End If

        ' As in the other groups, this first block handles both 0.0000 and 7.5000 lines; both
        ' become 15.0000, and no later block of this group searches for those values, so they keep
        ' it.
        If ListRespawn.SelectedItem = "15 Sec." Then
            Dim check() As String = {"gameOpt commonOption.respawnDelay 0.0000", "gameOpt commonOption.respawnDelay 7.5000"}
            For i As Integer = 0 To check.Length - 1
                If srcFFA.Find(check(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(check(i)), check(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.respawnDelay 15.0000"
                End If
            Next
        End If

        If ListRespawn.SelectedItem = "15 Sec." Then
            Dim check() As String = {"gameOpt commonOption.respawnDelay 5.0000"}
            For i As Integer = 0 To check.Length - 1
                If srcFFA.Find(check(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(check(i)), check(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.respawnDelay 15.0000"
                End If
            Next
        End If

        ' Example for "15 Sec.": a 10.0000 line is rewritten here, the following block writes
        ' 15.0000 over itself, and the 30.0000 block then finds nothing.
        If ListRespawn.SelectedItem = "15 Sec." Then
            Dim check() As String = {"gameOpt commonOption.respawnDelay 10.0000"}
            For i As Integer = 0 To check.Length - 1
                If srcFFA.Find(check(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(check(i)), check(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.respawnDelay 15.0000"
                End If
            Next
        End If

        If ListRespawn.SelectedItem = "15 Sec." Then
            Dim check() As String = {"gameOpt commonOption.respawnDelay 15.0000"}
            For i As Integer = 0 To check.Length - 1
                If srcFFA.Find(check(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(check(i)), check(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.respawnDelay 15.0000"
                End If
            Next
        End If

        ' A 30.0000 line keeps its value through the 0/7.5, 5, 10 and 15 blocks of this group and
        ' is turned into 15.0000 only here.
        If ListRespawn.SelectedItem = "15 Sec." Then
            Dim check() As String = {"gameOpt commonOption.respawnDelay 30.0000"}
            For i As Integer = 0 To check.Length - 1
                If srcFFA.Find(check(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(check(i)), check(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.respawnDelay 15.0000"
                End If
            Next
        End If

        ' The 30-second blocks come last, so no later block can rewrite the 30.0000 value they
        ' write.
        If ListRespawn.SelectedItem = "30 Sec." Then
            ' For "30 Sec.", each of the first four blocks moves its own source values to 30.0000,
            ' and the block at the end of the handler then finds the first 30.0000 line and writes
            ' it back unchanged.
            Dim check() As String = {"gameOpt commonOption.respawnDelay 0.0000", "gameOpt commonOption.respawnDelay 7.5000"}
            For i As Integer = 0 To check.Length - 1
                If srcFFA.Find(check(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(check(i)), check(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.respawnDelay 30.0000"
                End If
            Next
        End If

        If ListRespawn.SelectedItem = "30 Sec." Then
            Dim check() As String = {"gameOpt commonOption.respawnDelay 5.0000"}
            For i As Integer = 0 To check.Length - 1
                If srcFFA.Find(check(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(check(i)), check(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.respawnDelay 30.0000"
                End If
            Next
        End If

        ' With several delay lines, say one at 5.0000 and one at 10.0000, the 5.0000 block and
        ' this block each rewrite their own line, so both end at 30.0000.
        If ListRespawn.SelectedItem = "30 Sec." Then
            Dim check() As String = {"gameOpt commonOption.respawnDelay 10.0000"}
            For i As Integer = 0 To check.Length - 1
                If srcFFA.Find(check(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(check(i)), check(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.respawnDelay 30.0000"
                End If
            Next
        End If

        If ListRespawn.SelectedItem = "30 Sec." Then
            Dim check() As String = {"gameOpt commonOption.respawnDelay 15.0000"}
            For i As Integer = 0 To check.Length - 1
                If srcFFA.Find(check(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(check(i)), check(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.respawnDelay 30.0000"
                End If
            Next
        End If

        ' This block matches only 30.0000, so it is the one step of the group that can find text
        ' the earlier blocks just wrote; it writes the same characters, so the text ends as they
        ' left it.
        If ListRespawn.SelectedItem = "30 Sec." Then
            Dim check() As String = {"gameOpt commonOption.respawnDelay 30.0000"}
            For i As Integer = 0 To check.Length - 1
                If srcFFA.Find(check(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(check(i)), check(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.respawnDelay 30.0000"
                End If
            Next
        End If
    End Sub

End Class
