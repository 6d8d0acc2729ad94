' Keeps the configuration text held in the srcFFA rich text box in step with several list boxes on
' the form. Each SelectedIndexChanged handler compares the chosen item to fixed labels and
' rewrites one matching option line in srcFFA. Each rewrite works the same way: Find locates a
' literal line, Select highlights exactly that span, and assigning SelectedText overwrites it. All
' handlers share srcFFA's text and selection, so every edit moves the selection. Within a handler
' the steps run top to bottom. Each Find searches the text as the earlier steps left it.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Has five groups of five blocks, one group for each label ("Off", "5 Sec.", "10 Sec.", "15
    ''' Sec.", "30 Sec."). Within a group, each block looks for one of the known delays 0, 5, 10, 15
    ''' and 30 and writes the label's delay in its place. For example, if the text holds
    ''' "waveRespawnDelay 15.0000" and "10 Sec." is picked, the blocks for 0, 5 and 10 find nothing
    ''' in turn. The 15 block then writes 10.0000, and the 30 block finds nothing.
    ''' </summary>
    Private Sub ListWaveRespawn_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListWaveRespawn.SelectedIndexChanged
        ' Wave Respawn for FFA
        If ListWaveRespawn.SelectedItem = "Off" Then
            ' The space before the number keeps this search from matching inside "10.0000" or
            ' "30.0000". "Delay 0.0000" is not a substring of "Delay 10.0000", so each block only
            ' hits the delay it names.
            Dim fndMe As String() = {"gameOpt commonOption.waveRespawnDelay 0.0000"}
            Dim x As Integer
            ' The array holds one string, so the loop body runs once. The loop form is the same in
            ' every block of this file.
            For x = 0 To fndMe.Length - 1
                ' Find returns -1 when the string is absent, and the block then changes nothing.
                ' Otherwise it reports the position of the first occurrence only, so each block
                ' rewrites at most one line.
                If srcFFA.Find(fndMe(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    ' The selection spans exactly the searched text, so assigning SelectedText
                    ' replaces only those characters. Anything after the number on the same line
                    ' stays where it was.
                    srcFFA.Select(srcFFA.Find(fndMe(x)), fndMe(x).Length)
                    ' The "Off" group writes 0.0000 from every block. The first block finds 0.0000
                    ' and writes the same characters back, so the text is unchanged when the delay
                    ' is already zero.
                    srcFFA.SelectedText = "gameOpt commonOption.waveRespawnDelay 0.0000"
                End If
            Next
        End If
        ' This block runs after the first. A line that read 5.0000 becomes 0.0000 here. Any 0.0000
        ' written by the first block is not matched, because this search looks only for 5.0000.
        If ListWaveRespawn.SelectedItem = "Off" Then
            Dim fndMe As String() = {"gameOpt commonOption.waveRespawnDelay 5.0000"}
            Dim x As Integer
            For x = 0 To fndMe.Length - 1
                If srcFFA.Find(fndMe(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(fndMe(x)), fndMe(x).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.waveRespawnDelay 0.0000"
                End If
            Next
        End If
        If ListWaveRespawn.SelectedItem = "Off" Then
            Dim fndMe As String() = {"gameOpt commonOption.waveRespawnDelay 10.0000"}
            Dim x As Integer
            For x = 0 To fndMe.Length - 1
                If srcFFA.Find(fndMe(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(fndMe(x)), fndMe(x).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.waveRespawnDelay 0.0000"
                End If
            Next
        End If
        If ListWaveRespawn.SelectedItem = "Off" Then
            Dim fndMe As String() = {"gameOpt commonOption.waveRespawnDelay 15.0000"}
            Dim x As Integer
            For x = 0 To fndMe.Length - 1
                If srcFFA.Find(fndMe(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(fndMe(x)), fndMe(x).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.waveRespawnDelay 0.0000"
                End If
            Next
        End If
        If ListWaveRespawn.SelectedItem = "Off" Then
            Dim fndMe As String() = {"gameOpt commonOption.waveRespawnDelay 30.0000"}
            Dim x As Integer
            For x = 0 To fndMe.Length - 1
                If srcFFA.Find(fndMe(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(fndMe(x)), fndMe(x).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.waveRespawnDelay 0.0000"
                End If
            Next
        End If

        ' 5 SECOND
        If ListWaveRespawn.SelectedItem = "5 Sec." Then
            ' Worked case for "5 Sec.": a line reading 0.0000 is rewritten here to 5.0000. The
            ' next block then finds that 5.0000 and writes the same characters back, so the result
            ' stays 5.0000.
            Dim fndMe As String() = {"gameOpt commonOption.waveRespawnDelay 0.0000"}
            Dim x As Integer
            For x = 0 To fndMe.Length - 1
                If srcFFA.Find(fndMe(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(fndMe(x)), fndMe(x).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.waveRespawnDelay 5.0000"
                End If
            Next
        End If
        If ListWaveRespawn.SelectedItem = "5 Sec." Then
            Dim fndMe As String() = {"gameOpt commonOption.waveRespawnDelay 5.0000"}
            Dim x As Integer
            For x = 0 To fndMe.Length - 1
                If srcFFA.Find(fndMe(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(fndMe(x)), fndMe(x).Length)
                    ' When the text already reads 5.0000, this is the only block in the group that
                    ' matches. It rewrites the line with identical text.
                    srcFFA.SelectedText = "gameOpt commonOption.waveRespawnDelay 5.0000"
                End If
            Next
        End If
        If ListWaveRespawn.SelectedItem = "5 Sec." Then
            Dim fndMe As String() = {"gameOpt commonOption.waveRespawnDelay 10.0000"}
            Dim x As Integer
            For x = 0 To fndMe.Length - 1
                If srcFFA.Find(fndMe(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(fndMe(x)), fndMe(x).Length)
                    ' The replacement is one character shorter than "10.0000", which shifts later
                    ' text left by one. Each later block calls Find again, so no stored position
                    ' goes stale.
                    srcFFA.SelectedText = "gameOpt commonOption.waveRespawnDelay 5.0000"
                End If
            Next
        End If
        If ListWaveRespawn.SelectedItem = "5 Sec." Then
            Dim fndMe As String() = {"gameOpt commonOption.waveRespawnDelay 15.0000"}
            Dim x As Integer
            For x = 0 To fndMe.Length - 1
                If srcFFA.Find(fndMe(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(fndMe(x)), fndMe(x).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.waveRespawnDelay 5.0000"
                End If
            Next
        End If
        If ListWaveRespawn.SelectedItem = "5 Sec." Then
            Dim fndMe As String() = {"gameOpt commonOption.waveRespawnDelay 30.0000"}
            Dim x As Integer
            For x = 0 To fndMe.Length - 1
                If srcFFA.Find(fndMe(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(fndMe(x)), fndMe(x).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.waveRespawnDelay 5.0000"
                End If
            Next
        End If

        ' 10 SEC.
        If ListWaveRespawn.SelectedItem = "10 Sec." Then
            Dim fndMe As String() = {"gameOpt commonOption.waveRespawnDelay 0.0000"}
            Dim x As Integer
            For x = 0 To fndMe.Length - 1
                If srcFFA.Find(fndMe(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(fndMe(x)), fndMe(x).Length)
                    ' "10.0000" is one character longer than "0.0000", so the text after the line
                    ' shifts right by one. The next Find searches the whole updated text.
                    srcFFA.SelectedText = "gameOpt commonOption.waveRespawnDelay 10.0000"
                End If
            Next
        End If
        If ListWaveRespawn.SelectedItem = "10 Sec." Then
            Dim fndMe As String() = {"gameOpt commonOption.waveRespawnDelay 5.0000"}
            Dim x As Integer
            For x = 0 To fndMe.Length - 1
                If srcFFA.Find(fndMe(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(fndMe(x)), fndMe(x).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.waveRespawnDelay 10.0000"
                End If
            Next
        End If
        If ListWaveRespawn.SelectedItem = "10 Sec." Then
            Dim fndMe As String() = {"gameOpt commonOption.waveRespawnDelay 10.0000"}
            Dim x As Integer
            For x = 0 To fndMe.Length - 1
                If srcFFA.Find(fndMe(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(fndMe(x)), fndMe(x).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.waveRespawnDelay 10.0000"
                End If
            Next
        End If
        If ListWaveRespawn.SelectedItem = "10 Sec." Then
            Dim fndMe As String() = {"gameOpt commonOption.waveRespawnDelay 15.0000"}
            Dim x As Integer
            For x = 0 To fndMe.Length - 1
                If srcFFA.Find(fndMe(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(fndMe(x)), fndMe(x).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.waveRespawnDelay 10.0000"
                End If
            Next
        End If
        If ListWaveRespawn.SelectedItem = "10 Sec." Then
            Dim fndMe As String() = {"gameOpt commonOption.waveRespawnDelay 30.0000"}
            Dim x As Integer
            For x = 0 To fndMe.Length - 1
                If srcFFA.Find(fndMe(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(fndMe(x)), fndMe(x).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.waveRespawnDelay 10.0000"
                End If
            Next
        End If


        ' 15 SEC.
        If ListWaveRespawn.SelectedItem = "15 Sec." Then
            ' The "15 Sec." group follows the same pattern. A 0, 5, 10 or 30 delay found in the
            ' text is rewritten as 15.0000.
            Dim fndMe As String() = {"gameOpt commonOption.waveRespawnDelay 0.0000"}
            Dim x As Integer
            For x = 0 To fndMe.Length - 1
                If srcFFA.Find(fndMe(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(fndMe(x)), fndMe(x).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.waveRespawnDelay 15.0000"
                End If
            Next
        End If
        If ListWaveRespawn.SelectedItem = "15 Sec." Then
            Dim fndMe As String() = {"gameOpt commonOption.waveRespawnDelay 5.0000"}
            Dim x As Integer
            For x = 0 To fndMe.Length - 1
                If srcFFA.Find(fndMe(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(fndMe(x)), fndMe(x).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.waveRespawnDelay 15.0000"
                End If
            Next
        End If
        If ListWaveRespawn.SelectedItem = "15 Sec." Then
            Dim fndMe As String() = {"gameOpt commonOption.waveRespawnDelay 10.0000"}
            Dim x As Integer
            For x = 0 To fndMe.Length - 1
                If srcFFA.Find(fndMe(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(fndMe(x)), fndMe(x).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.waveRespawnDelay 15.0000"
                End If
            Next
        End If
        If ListRespawn.SelectedItem = "15 Sec." Then
            Dim fndMe As String() = {"gameOpt commonOption.waveRespawnDelay 15.0000"}
            Dim x As Integer
            For x = 0 To fndMe.Length - 1
                If srcFFA.Find(fndMe(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(fndMe(x)), fndMe(x).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.waveRespawnDelay 15.0000"
                End If
            Next
        End If
        ' The last block of this group catches a 30.0000 delay. A line reading 30.0000 becomes
        ' 15.0000.
        If ListWaveRespawn.SelectedItem = "15 Sec." Then
            Dim fndMe As String() = {"gameOpt commonOption.waveRespawnDelay 30.0000"}
            Dim x As Integer
            For x = 0 To fndMe.Length - 1
                If srcFFA.Find(fndMe(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(fndMe(x)), fndMe(x).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.waveRespawnDelay 15.0000"
                End If
            Next
        End If

        ' 30 SEC.
        If ListWaveRespawn.SelectedItem = "30 Sec." Then
            ' The "30 Sec." group also runs its five searches in the order 0, 5, 10, 15, 30. A
            ' delay outside those five values, such as 20.0000, matches no block and stays as it
            ' was.
            Dim fndMe As String() = {"gameOpt commonOption.waveRespawnDelay 0.0000"}
            Dim x As Integer
            For x = 0 To fndMe.Length - 1
                If srcFFA.Find(fndMe(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(fndMe(x)), fndMe(x).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.waveRespawnDelay 30.0000"
                End If
            Next
        End If
        If ListWaveRespawn.SelectedItem = "30 Sec." Then
            Dim fndMe As String() = {"gameOpt commonOption.waveRespawnDelay 5.0000"}
            Dim x As Integer
            For x = 0 To fndMe.Length - 1
                If srcFFA.Find(fndMe(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(fndMe(x)), fndMe(x).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.waveRespawnDelay 30.0000"
                End If
            Next
        End If
        If ListWaveRespawn.SelectedItem = "30 Sec." Then
            Dim fndMe As String() = {"gameOpt commonOption.waveRespawnDelay 10.0000"}
            Dim x As Integer
            For x = 0 To fndMe.Length - 1
                If srcFFA.Find(fndMe(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(fndMe(x)), fndMe(x).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.waveRespawnDelay 30.0000"
                End If
            Next
        End If
        If ListWaveRespawn.SelectedItem = "30 Sec." Then
            Dim fndMe As String() = {"gameOpt commonOption.waveRespawnDelay 15.0000"}
            Dim x As Integer
            For x = 0 To fndMe.Length - 1
                If srcFFA.Find(fndMe(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(fndMe(x)), fndMe(x).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.waveRespawnDelay 30.0000"
                End If
            Next
        End If
        If ListWaveRespawn.SelectedItem = "30 Sec." Then
            Dim fndMe As String() = {"gameOpt commonOption.waveRespawnDelay 30.0000"}
            Dim x As Integer
            For x = 0 To fndMe.Length - 1
                If srcFFA.Find(fndMe(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(fndMe(x)), fndMe(x).Length)
                    ' This block runs last. When the line already read 30.0000, or an earlier
                    ' block in this group just wrote it, it finds 30.0000 and writes the same text
                    ' back.
                    srcFFA.SelectedText = "gameOpt commonOption.waveRespawnDelay 30.0000"
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' The four steps run in this order. The first two run for "Off" and the last two for "On", so
    ''' the first forceRespawn line ends at 0 or 1 whether it read 0 or 1. Any other item leaves
    ''' the text untouched.
    ''' </summary>
    Private Sub ListForceSpawn_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListForceSpawn.SelectedIndexChanged
        If ListForceSpawn.SelectedItem = "Off" Then
            ' The search includes the value digit, so the "1" line and the "0" line are told apart
            ' by their text alone. MatchCase makes "gameOpt" and "commonOption" match only with
            ' this exact capitalisation.
            Dim fndMe As String() = {"gameOpt commonOption.forceRespawn 1"}
            Dim x As Integer
            For x = 0 To fndMe.Length - 1
                If srcFFA.Find(fndMe(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(fndMe(x)), fndMe(x).Length)
                    ' The second step then finds this 0 and writes the same characters back.
                    srcFFA.SelectedText = "gameOpt commonOption.forceRespawn 0"
                End If
            Next
        End If
        If ListForceSpawn.SelectedItem = "Off" Then
            Dim fndMe As String() = {"gameOpt commonOption.forceRespawn 0"}
            Dim x As Integer
            For x = 0 To fndMe.Length - 1
                If srcFFA.Find(fndMe(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(fndMe(x)), fndMe(x).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.forceRespawn 0"
                End If
            Next
        End If
        ' The "On" steps mirror the "Off" steps. Only the value written differs.
        If ListForceSpawn.SelectedItem = "On" Then
            Dim fndMe As String() = {"gameOpt commonOption.forceRespawn 1"}
            Dim x As Integer
            For x = 0 To fndMe.Length - 1
                If srcFFA.Find(fndMe(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(fndMe(x)), fndMe(x).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.forceRespawn 1"
                End If
            Next
        End If
        If ListForceSpawn.SelectedItem = "On" Then
            Dim fndMe As String() = {"gameOpt commonOption.forceRespawn 0"}
            Dim x As Integer
            For x = 0 To fndMe.Length - 1
                If srcFFA.Find(fndMe(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(fndMe(x)), fndMe(x).Length)
                    ' A line reading 0 becomes 1 here. Because this step comes after the step that
                    ' searches for 1, the step before it does not touch the newly written 1.
                    srcFFA.SelectedText = "gameOpt commonOption.forceRespawn 1"
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Same four-step order as the forceRespawn handler. For "On" the first friendlyFire line ends
    ''' at 1, and for "Off" at 0, whether it read 0 or 1. Any other item leaves the text untouched.
    ''' </summary>
    Private Sub ListFF_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListFF.SelectedIndexChanged
        ' The search text carries the value, so a friendlyFire line with any value other than 0 or
        ' 1 is not matched by either step.
        If ListFF.SelectedItem = "Off" Then
            Dim fndMe As String() = {"gameOpt commonOption.friendlyFire 1"}
            Dim x As Integer
            For x = 0 To fndMe.Length - 1
                If srcFFA.Find(fndMe(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(fndMe(x)), fndMe(x).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.friendlyFire 0"
                End If
            Next
        End If
        If ListFF.SelectedItem = "Off" Then
            Dim fndMe As String() = {"gameOpt commonOption.friendlyFire 0"}
            Dim x As Integer
            For x = 0 To fndMe.Length - 1
                If srcFFA.Find(fndMe(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(fndMe(x)), fndMe(x).Length)
                    ' This step finds the 0 left by the step before, or an existing 0, and writes
                    ' the same characters back.
                    srcFFA.SelectedText = "gameOpt commonOption.friendlyFire 0"
                End If
            Next
        End If
        If ListFF.SelectedItem = "On" Then
            Dim fndMe As String() = {"gameOpt commonOption.friendlyFire 1"}
            Dim x As Integer
            For x = 0 To fndMe.Length - 1
                If srcFFA.Find(fndMe(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(fndMe(x)), fndMe(x).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.friendlyFire 1"
                End If
            Next
        End If
        If ListFF.SelectedItem = "On" Then
            Dim fndMe As String() = {"gameOpt commonOption.friendlyFire 0"}
            Dim x As Integer
            For x = 0 To fndMe.Length - 1
                If srcFFA.Find(fndMe(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(fndMe(x)), fndMe(x).Length)
                    ' For "On", a line reading 0 is rewritten to 1 here. A line that already read
                    ' 1 was rewritten unchanged by the step before.
                    srcFFA.SelectedText = "gameOpt commonOption.friendlyFire 1"
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Unlike the handlers above, this one searches for the option name alone, without a value. It
    ''' matches the first allowPerks line whatever value follows it.
    ''' </summary>
    Private Sub ListCustomPerks_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListCustomPerks.SelectedIndexChanged
        If ListCustomPerks.SelectedItem = "Off" Then
            Dim fndMe As String() = {"gameOpt commonOption.allowPerks"}
            Dim x As Integer
            For x = 0 To fndMe.Length - 1
                If srcFFA.Find(fndMe(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(fndMe(x)), fndMe(x).Length)
                    ' Only the option name is selected, so the inserted value and "//[" go in
                    ' front of whatever followed the name. For example, "gameOpt
                    ' commonOption.allowPerks 1" becomes "gameOpt commonOption.allowPerks 0 //[
                    ' 1". Choosing again inserts another value and marker ahead of the earlier
                    ' ones.
                    srcFFA.SelectedText = "gameOpt commonOption.allowPerks 0 //["
                End If
            Next
        End If
        ' The "On" branch uses the same name-only search as "Off". A selection other than "On" or
        ' "Off" leaves the text untouched.
        If ListCustomPerks.SelectedItem = "On" Then
            Dim fndMe As String() = {"gameOpt commonOption.allowPerks"}
            Dim x As Integer
            For x = 0 To fndMe.Length - 1
                If srcFFA.Find(fndMe(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(fndMe(x)), fndMe(x).Length)
                    ' As with "Off", the text after the option name is kept and now follows "1
                    ' //[".
                    srcFFA.SelectedText = "gameOpt commonOption.allowPerks 1 //["
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' This handler searches for the option name only, like the allowPerks handler. It rewrites the
    ''' first hardcoreModeOn line with the chosen value.
    ''' </summary>
    Private Sub ListHardcore_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListHardcore.SelectedIndexChanged
        If ListHardcore.SelectedItem = "On" Then
            Dim fndMe As String() = {"gameOpt commonOption.hardcoreModeOn"}
            Dim x As Integer
            For x = 0 To fndMe.Length - 1
                If srcFFA.Find(fndMe(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(fndMe(x)), fndMe(x).Length)
                    ' Inserts "1 //[" after the name. Whatever value the line had before stays
                    ' after the inserted text.
                    srcFFA.SelectedText = "gameOpt commonOption.hardcoreModeOn 1 //["
                End If
            Next
        End If
        ' Only "On" and "Off" are handled. Any other item, including one added to the list later,
        ' changes nothing.
        If ListHardcore.SelectedItem = "Off" Then
            Dim fndMe As String() = {"gameOpt commonOption.hardcoreModeOn"}
            Dim x As Integer
            For x = 0 To fndMe.Length - 1
                If srcFFA.Find(fndMe(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(fndMe(x)), fndMe(x).Length)
                    ' The "0 //[" insertion works like the "On" case. The same name-only search is
                    ' used, so repeated selections stack further insertions at the front of the
                    ' rest of the line.
                    srcFFA.SelectedText = "gameOpt commonOption.hardcoreModeOn 0 //["
                End If
            Next
        End If
    End Sub
End Class
