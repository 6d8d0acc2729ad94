' Turns list-box choices on the form into edits of the settings text held in the srcFFA rich text
' box. Each SelectedIndexChanged handler compares the chosen item's text with fixed labels. On a
' match, it looks up one or more gameOpt keys in srcFFA and overwrites the first occurrence of
' each with the key, a fixed value and a trailing " // [" marker. The handlers share no state
' besides srcFFA's text and selection, so they can fire in any order, and each touches only its
' own keys. A label or key that is not found leaves the text unchanged.
Imports System
Imports Microsoft.Win32
Imports System.Net.Sockets.Socket
Imports System.Linq
Imports System.Security.Cryptography
Imports System.Math
Imports System.Runtime.CompilerServices
Imports vb = Microsoft.VisualBasic

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only the "1 Sec." item is handled. It writes 1.0000 to plantTime under sdData, sabData and
    ''' demData, in that order; any other item leaves srcFFA unchanged. The three blocks are
    ''' independent, so a key missing from the text only skips its own block.
    ''' </summary>
    Private Sub ListPlant_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ListPlant.SelectedIndexChanged
        ' SelectedItem is an Object compared with a string, so the test is on the item's exact
        ' text and nothing else about the item is checked.
        If ListPlant.SelectedItem = "1 Sec." Then
            Dim arrsearchplantTime() As String
            ' Each search array holds one key, so the loop runs once. The replacement text spells
            ' the key out itself, so a second key added to this array would have its spot
            ' overwritten with this key's line.
            arrsearchplantTime = New String() {"gameOpt sdData.plantTime"}
            For intCounter As Integer = 0 To arrsearchplantTime.Length - 1
                ' Find with MatchCase returns the start of the first exact-case occurrence, or -1.
                ' It matches the key as a substring, so a longer key that begins with this text is
                ' also hit if it comes first.
                If srcFFA.Find(arrsearchplantTime(intCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                    ' The start index comes from a second Find with no options, which ignores
                    ' case, so it is the first occurrence in any casing. The length is the key's
                    ' own, so only the key text is selected, not the value behind it.
                    srcFFA.Select(srcFFA.Find(arrsearchplantTime(intCounter)), arrsearchplantTime(intCounter).Length)
                    ' Only the selected key is replaced, so whatever followed it stays after the
                    ' new " // [" marker. Example: "gameOpt sdData.plantTime 5.0000 // [x]"
                    ' becomes "gameOpt sdData.plantTime 1.0000 // [ 5.0000 // [x]". Because the
                    ' new text still starts with the key, choosing the item again finds the same
                    ' spot and stacks another value in front.
                    srcFFA.SelectedText = "gameOpt sdData.plantTime 1.0000 // ["
                End If

            Next
            ' Same replacement for the sabData key; it runs whether or not the sdData key was
            ' found.
            arrsearchplantTime = New String() {"gameOpt sabData.plantTime"}
            For intCounter As Integer = 0 To arrsearchplantTime.Length - 1
                If srcFFA.Find(arrsearchplantTime(intCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(arrsearchplantTime(intCounter)), arrsearchplantTime(intCounter).Length)
                    srcFFA.SelectedText = "gameOpt sabData.plantTime 1.0000 // ["
                End If

            Next
            ' demData comes last. With all three keys present, three separate edits are made in
            ' srcFFA, each selecting and replacing once.
            arrsearchplantTime = New String() {"gameOpt demData.plantTime"}
            For intCounter As Integer = 0 To arrsearchplantTime.Length - 1
                If srcFFA.Find(arrsearchplantTime(intCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(arrsearchplantTime(intCounter)), arrsearchplantTime(intCounter).Length)
                    srcFFA.SelectedText = "gameOpt demData.plantTime 1.0000 // ["
                End If

            Next

        End If
    End Sub
    ''' <summary>
    ''' "Yes" writes 1 and "No" writes 0 to multiBomb, and only under sdData; sabData and demData
    ''' are not touched by this handler. Other items write nothing.
    ''' </summary>
    Private Sub ListMultiBomb_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ListMultiBomb.SelectedIndexChanged
        ' An item whose text differs in any character, including case or spacing, falls through
        ' both tests.
        If ListMultiBomb.SelectedItem = "Yes" Then
            Dim arrsearchmultiBomb() As String
            arrsearchmultiBomb = New String() {"gameOpt sdData.multiBomb"}
            For intCounter As Integer = 0 To arrsearchmultiBomb.Length - 1
                If srcFFA.Find(arrsearchmultiBomb(intCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(arrsearchmultiBomb(intCounter)), arrsearchmultiBomb(intCounter).Length)
                    srcFFA.SelectedText = "gameOpt sdData.multiBomb 1 // ["
                End If

            Next

        End If
        ' This is a separate If rather than ElseIf, so both tests run on every change; since one
        ' item can equal only one label, at most one block writes.
        If ListMultiBomb.SelectedItem = "No" Then
            Dim arrsearchmultiBomb() As String
            arrsearchmultiBomb = New String() {"gameOpt sdData.multiBomb"}
            For intCounter As Integer = 0 To arrsearchmultiBomb.Length - 1
                If srcFFA.Find(arrsearchmultiBomb(intCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(arrsearchmultiBomb(intCounter)), arrsearchmultiBomb(intCounter).Length)
                    srcFFA.SelectedText = "gameOpt sdData.multiBomb 0 // ["
                End If

            Next

        End If
    End Sub
    ''' <summary>
    ''' Maps the round-switch labels to numbers and writes each to both sdData and demData: "Never"
    ''' 0, "Every" 1, "2 Round" 2, "3 Round" 3, "4 Round" 4. Each label has two separate If blocks,
    ''' one per key, and all ten tests run on every change.
    ''' </summary>
    Private Sub ListRoundS_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ListRoundS.SelectedIndexChanged
        If ListRoundS.SelectedItem = "Never" Then
            Dim arrsearchroundSwitch() As String
            arrsearchroundSwitch = New String() {"gameOpt sdData.roundSwitch"}
            For intCounter As Integer = 0 To arrsearchroundSwitch.Length - 1
                If srcFFA.Find(arrsearchroundSwitch(intCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(arrsearchroundSwitch(intCounter)), arrsearchroundSwitch(intCounter).Length)
                    srcFFA.SelectedText = "gameOpt sdData.roundSwitch 0 // ["
                End If

            Next

        End If
        ' This repeats the "Never" test for the demData key, so picking "Never" performs two
        ' independent edits; if only one of the keys exists in the text, only that one changes.
        If ListRoundS.SelectedItem = "Never" Then
            Dim arrsearchroundSwitch() As String
            arrsearchroundSwitch = New String() {"gameOpt demData.roundSwitch"}
            For intCounter As Integer = 0 To arrsearchroundSwitch.Length - 1
                If srcFFA.Find(arrsearchroundSwitch(intCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(arrsearchroundSwitch(intCounter)), arrsearchroundSwitch(intCounter).Length)
                    srcFFA.SelectedText = "gameOpt demData.roundSwitch 0 // ["
                End If

            Next

        End If
        ' "Every" writes 1. Picking it after "Never" replaces only the key again, so the line
        ' reads "1 // [ 0 // [" followed by the older remainder.
        If ListRoundS.SelectedItem = "Every" Then
            Dim arrsearchroundSwitch() As String
            arrsearchroundSwitch = New String() {"gameOpt sdData.roundSwitch"}
            For intCounter As Integer = 0 To arrsearchroundSwitch.Length - 1
                If srcFFA.Find(arrsearchroundSwitch(intCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(arrsearchroundSwitch(intCounter)), arrsearchroundSwitch(intCounter).Length)
                    srcFFA.SelectedText = "gameOpt sdData.roundSwitch 1 // ["
                End If

            Next

        End If


        If ListRoundS.SelectedItem = "Every" Then
            Dim arrsearchroundSwitch() As String
            arrsearchroundSwitch = New String() {"gameOpt demData.roundSwitch"}
            For intCounter As Integer = 0 To arrsearchroundSwitch.Length - 1
                If srcFFA.Find(arrsearchroundSwitch(intCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(arrsearchroundSwitch(intCounter)), arrsearchroundSwitch(intCounter).Length)
                    srcFFA.SelectedText = "gameOpt demData.roundSwitch 1 // ["
                End If

            Next

        End If
        ' Example: picking "2 Round" with "gameOpt demData.roundSwitch 0" in the text yields
        ' "gameOpt demData.roundSwitch 2 // [ 0", with the old 0 left after the marker.
        If ListRoundS.SelectedItem = "2 Round" Then
            Dim arrsearchroundSwitch() As String
            arrsearchroundSwitch = New String() {"gameOpt sdData.roundSwitch"}
            For intCounter As Integer = 0 To arrsearchroundSwitch.Length - 1
                If srcFFA.Find(arrsearchroundSwitch(intCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(arrsearchroundSwitch(intCounter)), arrsearchroundSwitch(intCounter).Length)
                    srcFFA.SelectedText = "gameOpt sdData.roundSwitch 2 // ["
                End If

            Next

        End If
        If ListRoundS.SelectedItem = "2 Round" Then
            Dim arrsearchroundSwitch() As String
            arrsearchroundSwitch = New String() {"gameOpt demData.roundSwitch"}
            For intCounter As Integer = 0 To arrsearchroundSwitch.Length - 1
                If srcFFA.Find(arrsearchroundSwitch(intCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(arrsearchroundSwitch(intCounter)), arrsearchroundSwitch(intCounter).Length)
                    srcFFA.SelectedText = "gameOpt demData.roundSwitch 2 // ["
                End If

            Next

        End If
        ' "3 Round" writes 3 to sdData; like every label here, the old number is not removed but
        ' pushed behind the marker.
        If ListRoundS.SelectedItem = "3 Round" Then
            Dim arrsearchroundSwitch() As String
            arrsearchroundSwitch = New String() {"gameOpt sdData.roundSwitch"}
            For intCounter As Integer = 0 To arrsearchroundSwitch.Length - 1
                If srcFFA.Find(arrsearchroundSwitch(intCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(arrsearchroundSwitch(intCounter)), arrsearchroundSwitch(intCounter).Length)
                    srcFFA.SelectedText = "gameOpt sdData.roundSwitch 3 // ["
                End If

            Next

        End If
        If ListRoundS.SelectedItem = "3 Round" Then
            Dim arrsearchroundSwitch() As String
            arrsearchroundSwitch = New String() {"gameOpt demData.roundSwitch"}
            For intCounter As Integer = 0 To arrsearchroundSwitch.Length - 1
                If srcFFA.Find(arrsearchroundSwitch(intCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(arrsearchroundSwitch(intCounter)), arrsearchroundSwitch(intCounter).Length)
                    srcFFA.SelectedText = "gameOpt demData.roundSwitch 3 // ["
                End If

            Next

        End If
        ' "4 Round" is the highest count this handler writes; any further label would need its own
        ' pair of blocks, one per key.
        If ListRoundS.SelectedItem = "4 Round" Then
            Dim arrsearchroundSwitch() As String
            arrsearchroundSwitch = New String() {"gameOpt sdData.roundSwitch"}
            For intCounter As Integer = 0 To arrsearchroundSwitch.Length - 1
                If srcFFA.Find(arrsearchroundSwitch(intCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(arrsearchroundSwitch(intCounter)), arrsearchroundSwitch(intCounter).Length)
                    srcFFA.SelectedText = "gameOpt sdData.roundSwitch 4 // ["
                End If

            Next

        End If
        If ListRoundS.SelectedItem = "4 Round" Then
            Dim arrsearchroundSwitch() As String
            arrsearchroundSwitch = New String() {"gameOpt demData.roundSwitch"}
            For intCounter As Integer = 0 To arrsearchroundSwitch.Length - 1
                If srcFFA.Find(arrsearchroundSwitch(intCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(arrsearchroundSwitch(intCounter)), arrsearchroundSwitch(intCounter).Length)
                    srcFFA.SelectedText = "gameOpt demData.roundSwitch 4 // ["
                End If

            Next

        End If
    End Sub
    ''' <summary>
    ''' "Yes" writes 1 and "No" writes 0 to juggData.showJuggRadarIcon, the only key this handler
    ''' edits.
    ''' </summary>
    Private Sub ListJuggerRadar_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ListJuggerRadar.SelectedIndexChanged
        If ListJuggerRadar.SelectedItem = "Yes" Then
            Dim arrsearchJuggerRadar() As String
            arrsearchJuggerRadar = New String() {"gameOpt juggData.showJuggRadarIcon"}
            For intCounter As Integer = 0 To arrsearchJuggerRadar.Length - 1
                If srcFFA.Find(arrsearchJuggerRadar(intCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(arrsearchJuggerRadar(intCounter)), arrsearchJuggerRadar(intCounter).Length)
                    srcFFA.SelectedText = "gameOpt juggData.showJuggRadarIcon 1 // ["
                End If

            Next

        End If
        ' "No" writes 0. Since the key is found again after any earlier edit, switching between
        ' "Yes" and "No" keeps adding value-and-marker pairs to that line.
        If ListJuggerRadar.SelectedItem = "No" Then
            Dim arrsearchJuggerRadar() As String
            arrsearchJuggerRadar = New String() {"gameOpt juggData.showJuggRadarIcon"}
            For intCounter As Integer = 0 To arrsearchJuggerRadar.Length - 1
                If srcFFA.Find(arrsearchJuggerRadar(intCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(arrsearchJuggerRadar(intCounter)), arrsearchJuggerRadar(intCounter).Length)
                    srcFFA.SelectedText = "gameOpt juggData.showJuggRadarIcon 0 // ["
                End If

            Next
        End If
    End Sub
    ''' <summary>
    ''' Writes one defuse time to sdData, sabData and demData, with three blocks per label and
    ''' twelve If tests on each change. The labels use a decimal comma while the written numbers use
    ''' a point: "2,5 Sec." writes 2.5000 and "7,5 Sec." writes 7.5000, while "1 Sec." and "5 Sec."
    ''' write 1.0000 and 5.0000.
    ''' </summary>
    Private Sub ListDefuse_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ListDefuse.SelectedIndexChanged
        If ListDefuse.SelectedItem = "1 Sec." Then
            Dim arrsearchdefuseTime() As String
            arrsearchdefuseTime = New String() {"gameOpt sdData.defuseTime"}
            For intCounter As Integer = 0 To arrsearchdefuseTime.Length - 1
                If srcFFA.Find(arrsearchdefuseTime(intCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(arrsearchdefuseTime(intCounter)), arrsearchdefuseTime(intCounter).Length)
                    srcFFA.SelectedText = "gameOpt sdData.defuseTime 1.0000 // ["
                End If

            Next
        End If
        ' Each label's three blocks run in the order sdData, sabData, demData; a failed Find in
        ' one does not stop the next.
        If ListDefuse.SelectedItem = "1 Sec." Then
            Dim arrsearchdefuseTime() As String
            arrsearchdefuseTime = New String() {"gameOpt sabData.defuseTime"}
            For intCounter As Integer = 0 To arrsearchdefuseTime.Length - 1
                If srcFFA.Find(arrsearchdefuseTime(intCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(arrsearchdefuseTime(intCounter)), arrsearchdefuseTime(intCounter).Length)
                    srcFFA.SelectedText = "gameOpt sabData.defuseTime 1.0000 // ["
                End If

            Next
        End If
        ' demData gets the same 1.0000; these three blocks share one label but each repeats the
        ' test.
        If ListDefuse.SelectedItem = "1 Sec." Then
            Dim arrsearchdefuseTime() As String
            arrsearchdefuseTime = New String() {"gameOpt demData.defuseTime"}
            For intCounter As Integer = 0 To arrsearchdefuseTime.Length - 1
                If srcFFA.Find(arrsearchdefuseTime(intCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(arrsearchdefuseTime(intCounter)), arrsearchdefuseTime(intCounter).Length)
                    srcFFA.SelectedText = "gameOpt demData.defuseTime 1.0000 // ["
                End If

            Next
        End If
        ' "5 Sec." writes 5.0000 to sdData; the sabData and demData blocks that follow use the
        ' same number.
        If ListDefuse.SelectedItem = "5 Sec." Then
            Dim arrsearchdefuseTime() As String
            arrsearchdefuseTime = New String() {"gameOpt sdData.defuseTime"}
            For intCounter As Integer = 0 To arrsearchdefuseTime.Length - 1
                If srcFFA.Find(arrsearchdefuseTime(intCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(arrsearchdefuseTime(intCounter)), arrsearchdefuseTime(intCounter).Length)
                    srcFFA.SelectedText = "gameOpt sdData.defuseTime 5.0000 // ["
                End If

            Next
        End If
        If ListDefuse.SelectedItem = "5 Sec." Then
            Dim arrsearchdefuseTime() As String
            arrsearchdefuseTime = New String() {"gameOpt sabData.defuseTime"}
            For intCounter As Integer = 0 To arrsearchdefuseTime.Length - 1
                If srcFFA.Find(arrsearchdefuseTime(intCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(arrsearchdefuseTime(intCounter)), arrsearchdefuseTime(intCounter).Length)
                    srcFFA.SelectedText = "gameOpt sabData.defuseTime 5.0000 // ["
                End If

            Next
        End If
        If ListDefuse.SelectedItem = "5 Sec." Then
            Dim arrsearchdefuseTime() As String
            arrsearchdefuseTime = New String() {"gameOpt demData.defuseTime"}
            For intCounter As Integer = 0 To arrsearchdefuseTime.Length - 1
                If srcFFA.Find(arrsearchdefuseTime(intCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(arrsearchdefuseTime(intCounter)), arrsearchdefuseTime(intCounter).Length)
                    srcFFA.SelectedText = "gameOpt demData.defuseTime 5.0000 // ["
                End If

            Next
        End If
        ' The label must contain the comma exactly; a list item written as "2.5 Sec." would match
        ' none of these tests.
        If ListDefuse.SelectedItem = "2,5 Sec." Then
            Dim arrsearchdefuseTime() As String
            arrsearchdefuseTime = New String() {"gameOpt sdData.defuseTime"}
            For intCounter As Integer = 0 To arrsearchdefuseTime.Length - 1
                If srcFFA.Find(arrsearchdefuseTime(intCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(arrsearchdefuseTime(intCounter)), arrsearchdefuseTime(intCounter).Length)
                    srcFFA.SelectedText = "gameOpt sdData.defuseTime 2.5000 // ["
                End If

            Next
        End If
        If ListDefuse.SelectedItem = "2,5 Sec." Then
            Dim arrsearchdefuseTime() As String
            arrsearchdefuseTime = New String() {"gameOpt sabData.defuseTime"}
            For intCounter As Integer = 0 To arrsearchdefuseTime.Length - 1
                If srcFFA.Find(arrsearchdefuseTime(intCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(arrsearchdefuseTime(intCounter)), arrsearchdefuseTime(intCounter).Length)
                    srcFFA.SelectedText = "gameOpt sabData.defuseTime 2.5000 // ["
                End If

            Next
        End If
        If ListDefuse.SelectedItem = "2,5 Sec." Then
            Dim arrsearchdefuseTime() As String
            arrsearchdefuseTime = New String() {"gameOpt demData.defuseTime"}
            For intCounter As Integer = 0 To arrsearchdefuseTime.Length - 1
                If srcFFA.Find(arrsearchdefuseTime(intCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(arrsearchdefuseTime(intCounter)), arrsearchdefuseTime(intCounter).Length)
                    srcFFA.SelectedText = "gameOpt demData.defuseTime 2.5000 // ["
                End If

            Next
        End If
        ' "7,5 Sec." is the longest defuse time written here; its three blocks follow the same
        ' sdData, sabData, demData order.
        If ListDefuse.SelectedItem = "7,5 Sec." Then
            Dim arrsearchdefuseTime() As String
            arrsearchdefuseTime = New String() {"gameOpt sdData.defuseTime"}
            For intCounter As Integer = 0 To arrsearchdefuseTime.Length - 1
                If srcFFA.Find(arrsearchdefuseTime(intCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(arrsearchdefuseTime(intCounter)), arrsearchdefuseTime(intCounter).Length)
                    srcFFA.SelectedText = "gameOpt sdData.defuseTime 7.5000 // ["
                End If

            Next
        End If
        If ListDefuse.SelectedItem = "7,5 Sec." Then
            Dim arrsearchdefuseTime() As String
            arrsearchdefuseTime = New String() {"gameOpt sabData.defuseTime"}
            For intCounter As Integer = 0 To arrsearchdefuseTime.Length - 1
                If srcFFA.Find(arrsearchdefuseTime(intCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(arrsearchdefuseTime(intCounter)), arrsearchdefuseTime(intCounter).Length)
                    srcFFA.SelectedText = "gameOpt sabData.defuseTime 7.5000 // ["
                End If

            Next
        End If
        If ListDefuse.SelectedItem = "7,5 Sec." Then
            Dim arrsearchdefuseTime() As String
            arrsearchdefuseTime = New String() {"gameOpt demData.defuseTime"}
            For intCounter As Integer = 0 To arrsearchdefuseTime.Length - 1
                If srcFFA.Find(arrsearchdefuseTime(intCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(arrsearchdefuseTime(intCounter)), arrsearchdefuseTime(intCounter).Length)
                    srcFFA.SelectedText = "gameOpt demData.defuseTime 7.5000 // ["
                End If

            Next
        End If
    End Sub
    ''' <summary>
    ''' "Yes" writes 1 and "No" writes 0 to juggData.respawnNewJugg; other items leave the text as
    ''' it is.
    ''' </summary>
    Private Sub ListNewJug_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ListNewJug.SelectedIndexChanged
        If ListNewJug.SelectedItem = "Yes" Then
            Dim arrsearchnewJug() As String
            arrsearchnewJug = New String() {"gameOpt juggData.respawnNewJugg"}
            For intCounter As Integer = 0 To arrsearchnewJug.Length - 1
                If srcFFA.Find(arrsearchnewJug(intCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(arrsearchnewJug(intCounter)), arrsearchnewJug(intCounter).Length)
                    srcFFA.SelectedText = "gameOpt juggData.respawnNewJugg 1 // ["
                End If

            Next

        End If
        ' The juggData key is tested case-sensitively, so a text holding it only in a different
        ' casing is left alone.
        If ListNewJug.SelectedItem = "No" Then
            Dim arrsearchnewJug() As String
            arrsearchnewJug = New String() {"gameOpt juggData.respawnNewJugg"}
            For intCounter As Integer = 0 To arrsearchnewJug.Length - 1
                If srcFFA.Find(arrsearchnewJug(intCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(arrsearchnewJug(intCounter)), arrsearchnewJug(intCounter).Length)
                    srcFFA.SelectedText = "gameOpt juggData.respawnNewJugg 0 // ["
                End If

            Next

        End If
    End Sub
    ''' <summary>
    ''' Each item writes a fixed number to hqData.HQLifetime: "Unlimetet" writes 0.0000, "30 Sec."
    ''' 0.5000, "45 Sec." 0.7500, "1 Min." 1.0000, "1,5 Min." 1.5000 and "2 Min." 2.0000. The item
    ''' texts are compared exactly, so any list entry spelled differently writes nothing.
    ''' </summary>
    Private Sub ListHauptLive_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ListHauptLive.SelectedIndexChanged
        ' The written number is the label in minutes: 30 / 60 = 0.5 and 45 / 60 = 0.75, matching
        ' "1,5 Min." at 1.5000.
        If ListHauptLive.SelectedItem = "Unlimetet" Then
            Dim arrsearchHqlive() As String
            arrsearchHqlive = New String() {"gameOpt hqData.HQLifetime"}
            For intCounter As Integer = 0 To arrsearchHqlive.Length - 1
                If srcFFA.Find(arrsearchHqlive(intCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(arrsearchHqlive(intCounter)), arrsearchHqlive(intCounter).Length)
                    ' This and several later replacements have no space before "//", so after the
                    ' edit the value and marker touch, as in "0.0000// [" followed by the old
                    ' remainder.
                    srcFFA.SelectedText = "gameOpt hqData.HQLifetime 0.0000// ["
                End If

            Next

        End If
        ' "30 Sec." puts a space before the marker, so its line reads "0.5000 // [", unlike the
        ' neighbouring blocks.
        If ListHauptLive.SelectedItem = "30 Sec." Then
            Dim arrsearchHqlive() As String
            arrsearchHqlive = New String() {"gameOpt hqData.HQLifetime"}
            For intCounter As Integer = 0 To arrsearchHqlive.Length - 1
                If srcFFA.Find(arrsearchHqlive(intCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(arrsearchHqlive(intCounter)), arrsearchHqlive(intCounter).Length)
                    srcFFA.SelectedText = "gameOpt hqData.HQLifetime 0.5000 // ["
                End If

            Next

        End If
        ' "45 Sec." writes 0.7500, with no space before the marker.
        If ListHauptLive.SelectedItem = "45 Sec." Then
            Dim arrsearchHqlive() As String
            arrsearchHqlive = New String() {"gameOpt hqData.HQLifetime"}
            For intCounter As Integer = 0 To arrsearchHqlive.Length - 1
                If srcFFA.Find(arrsearchHqlive(intCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(arrsearchHqlive(intCounter)), arrsearchHqlive(intCounter).Length)
                    srcFFA.SelectedText = "gameOpt hqData.HQLifetime 0.7500// ["
                End If

            Next

        End If
        ' "1 Min." writes 1.0000, the same number "1 Sec." writes in the other handlers, because
        ' here the number follows the label's value in minutes.
        If ListHauptLive.SelectedItem = "1 Min." Then
            Dim arrsearchHqlive() As String
            arrsearchHqlive = New String() {"gameOpt hqData.HQLifetime"}
            For intCounter As Integer = 0 To arrsearchHqlive.Length - 1
                If srcFFA.Find(arrsearchHqlive(intCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(arrsearchHqlive(intCounter)), arrsearchHqlive(intCounter).Length)
                    srcFFA.SelectedText = "gameOpt hqData.HQLifetime 1.0000// ["
                End If

            Next

        End If
        ' "1,5 Min." uses a decimal comma in the label and a point in the written 1.5000, as the
        ' defuse labels do.
        If ListHauptLive.SelectedItem = "1,5 Min." Then
            Dim arrsearchHqlive() As String
            arrsearchHqlive = New String() {"gameOpt hqData.HQLifetime"}
            For intCounter As Integer = 0 To arrsearchHqlive.Length - 1
                If srcFFA.Find(arrsearchHqlive(intCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(arrsearchHqlive(intCounter)), arrsearchHqlive(intCounter).Length)
                    srcFFA.SelectedText = "gameOpt hqData.HQLifetime 1.5000// ["
                End If

            Next

        End If
        ' This is the last label checked. Any item besides the six leaves the key as it was, and
        ' repeating a choice stacks another value in front, as in the other handlers.
        If ListHauptLive.SelectedItem = "2 Min." Then
            Dim arrsearchHqlive() As String
            arrsearchHqlive = New String() {"gameOpt hqData.HQLifetime"}
            For intCounter As Integer = 0 To arrsearchHqlive.Length - 1
                If srcFFA.Find(arrsearchHqlive(intCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(arrsearchHqlive(intCounter)), arrsearchHqlive(intCounter).Length)
                    srcFFA.SelectedText = "gameOpt hqData.HQLifetime 2.0000// ["
                End If

            Next

        End If
    End Sub
End Class
