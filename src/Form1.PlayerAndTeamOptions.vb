' Rewrites game option lines in the text held by the srcFFA rich text box whenever the user picks
' an entry in one of six list boxes. Each handler compares the selected item against fixed labels.
' On a match it finds the first occurrence of a search string, selects it, and overwrites the
' selection. The lives, max health and health regen handlers search for the bare option key and
' write key, value and "//[", so whatever followed the key stays in place behind that marker. The
' spectate, killcam and radar handlers search for key plus value and write a replacement of the
' same length. The handlers share only srcFFA's text and selection, which every edit changes.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets the numLives value for the chosen label. The labels must match the list items character
    ''' for character, including "Unlimeted" and the "´" in "Life´s"; an unmatched or empty
    ''' selection leaves the text untouched.
    ''' </summary>
    Private Sub ListLives_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListLives.SelectedIndexChanged
        ' SelectedItem is an Object compared to a String by late binding. With no selection it is
        ' Nothing, which compares unequal to every label here, so no branch runs.
        If ListLives.SelectedItem = "Unlimeted" Then
            Dim strsearcher() As String = New String() {"gameOpt commonOption.numLives"}

            ' The search array holds one entry, so this loop runs exactly once; it has the same
            ' shape in every block of the file.
            For i = 0 To strsearcher.Length - 1
                ' The MatchCase search only decides whether the key exists. -1 means it is absent,
                ' and then nothing is selected or replaced.
                If srcFFA.Find(strsearcher(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    ' The start position comes from a second Find call without MatchCase, and the
                    ' selection length is that of the key alone, so any value text after the key
                    ' is not selected.
                    srcFFA.Select(srcFFA.Find(strsearcher(i)), strsearcher(i).Length)
                    ' Worked example for "2 Life´s": a line "gameOpt commonOption.numLives 3" has
                    ' its 29-character key replaced, giving "gameOpt commonOption.numLives 2 //[
                    ' 3". The old " 3" remains after the marker. Only the first occurrence in the
                    ' box is changed.
                    srcFFA.SelectedText = "gameOpt commonOption.numLives 0 //["
                End If
            Next
        End If

        ' The branches are independent Ifs rather than ElseIf. Exactly one label can equal
        ' SelectedItem, though, so at most one edit happens per change event.
        If ListLives.SelectedItem = "1 Life" Then
            Dim strsearcher() As String = New String() {"gameOpt commonOption.numLives"}

            For i = 0 To strsearcher.Length - 1
                If srcFFA.Find(strsearcher(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(strsearcher(i)), strsearcher(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.numLives 1 //["
                End If
            Next
        End If

        ' Same pattern with 2, and the label uses the "´" character as in the list item.
        If ListLives.SelectedItem = "2 Life´s" Then
            Dim strsearcher() As String = New String() {"gameOpt commonOption.numLives"}

            For i = 0 To strsearcher.Length - 1
                If srcFFA.Find(strsearcher(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(strsearcher(i)), strsearcher(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.numLives 2 //["
                End If
            Next
        End If

        If ListLives.SelectedItem = "3 Life´s" Then
            Dim strsearcher() As String = New String() {"gameOpt commonOption.numLives"}

            For i = 0 To strsearcher.Length - 1
                If srcFFA.Find(strsearcher(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(strsearcher(i)), strsearcher(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.numLives 3 //["
                End If
            Next
        End If

        ' No label writes a value between 3 and 9, so the only values this handler emits are 0, 1,
        ' 2, 3 and 9.
        If ListLives.SelectedItem = "9 Life´s" Then
            Dim strsearcher() As String = New String() {"gameOpt commonOption.numLives"}

            For i = 0 To strsearcher.Length - 1
                If srcFFA.Find(strsearcher(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(strsearcher(i)), strsearcher(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.numLives 9 //["
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Maps four labels to maxHealth values written with four decimals: Tiny 30, Half 50, Normal
    ''' 100, Double 200. As with lives, only the key is replaced, and the previous value trails the
    ''' "//[" marker.
    ''' </summary>
    Private Sub ListMaxHealth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListMaxHealth.SelectedIndexChanged
        ' Any other label, or no selection, leaves maxHealth as it is in the text.
        If ListMaxHealth.SelectedItem = "Tiny" Then
            Dim strsearcher() As String = New String() {"gameOpt commonOption.maxHealth"}

            For i = 0 To strsearcher.Length - 1
                If srcFFA.Find(strsearcher(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(strsearcher(i)), strsearcher(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.maxHealth 30.0000 //["
                End If
            Next
        End If

        If ListMaxHealth.SelectedItem = "Half" Then
            Dim strsearcher() As String = New String() {"gameOpt commonOption.maxHealth"}

            For i = 0 To strsearcher.Length - 1
                If srcFFA.Find(strsearcher(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(strsearcher(i)), strsearcher(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.maxHealth 50.0000 //["
                End If
            Next
        End If

        If ListMaxHealth.SelectedItem = "Normal" Then
            Dim strsearcher() As String = New String() {"gameOpt commonOption.maxHealth"}

            For i = 0 To strsearcher.Length - 1
                If srcFFA.Find(strsearcher(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(strsearcher(i)), strsearcher(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.maxHealth 100.0000 //["
                End If
            Next
        End If

        ' Double writes 200.0000, twice the value written for Normal.
        If ListMaxHealth.SelectedItem = "Double" Then
            Dim strsearcher() As String = New String() {"gameOpt commonOption.maxHealth"}

            For i = 0 To strsearcher.Length - 1
                If srcFFA.Find(strsearcher(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(strsearcher(i)), strsearcher(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.maxHealth 200.0000 //["
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Maps regen labels to values: Off 0, Slow 2, Normal 5, Fast 10. The branches appear in the
    ''' order Off, Fast, Normal, Slow, but only one can match.
    ''' </summary>
    Private Sub ListHealthRegen_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListHealthRegen.SelectedIndexChanged
        ' Searching only for "gameOpt commonOption.healthRegen" means the current value does not
        ' matter. The first occurrence of the key is always the one edited.
        If ListHealthRegen.SelectedItem = "Off" Then
            Dim strsearcher() As String = New String() {"gameOpt commonOption.healthRegen"}

            For i = 0 To strsearcher.Length - 1
                If srcFFA.Find(strsearcher(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(strsearcher(i)), strsearcher(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.healthRegen 0.0000 //["
                End If
            Next
        End If
        ' Fast writes 10.0000, the largest regen value offered here.
        If ListHealthRegen.SelectedItem = "Fast" Then
            Dim strsearcher() As String = New String() {"gameOpt commonOption.healthRegen"}

            For i = 0 To strsearcher.Length - 1
                If srcFFA.Find(strsearcher(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(strsearcher(i)), strsearcher(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.healthRegen 10.0000 //["
                End If
            Next
        End If
        If ListHealthRegen.SelectedItem = "Normal" Then
            Dim strsearcher() As String = New String() {"gameOpt commonOption.healthRegen"}

            For i = 0 To strsearcher.Length - 1
                If srcFFA.Find(strsearcher(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(strsearcher(i)), strsearcher(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.healthRegen 5.0000 //["
                End If
            Next
        End If
        If ListHealthRegen.SelectedItem = "Slow" Then
            Dim strsearcher() As String = New String() {"gameOpt commonOption.healthRegen"}

            For i = 0 To strsearcher.Length - 1
                If srcFFA.Find(strsearcher(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(strsearcher(i)), strsearcher(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.healthRegen 2.0000 //["
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Forces the spectateModeAllowed digit to 0, 1 or 2 for Off, Team Only or Free. Each label has
    ''' three blocks, each searching for one possible current digit. The replacement is exactly as
    ''' long as the match, so the rest of the line is unchanged.
    ''' </summary>
    Private Sub ListSpec_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListSpec.SelectedIndexChanged
        ' These three Off blocks run in sequence. Whichever of "0", "1" or "2" appears first in
        ' its own form is rewritten as 0. For example, text holding "spectateModeAllowed 2" is
        ' missed by the first two searches and converted by the third.
        If ListSpec.SelectedItem = "Off" Then
            Dim strsearcher() As String = New String() {"gameOpt commonOption.spectateModeAllowed 0"}

            For i = 0 To strsearcher.Length - 1
                If srcFFA.Find(strsearcher(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(strsearcher(i)), strsearcher(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.spectateModeAllowed 0"
                End If
            Next
        End If
        ' A match on "... 1" becomes "... 0". If the text also held a "... 2" line, the next block
        ' rewrites that as well. Each form is replaced at most once per event.
        If ListSpec.SelectedItem = "Off" Then
            Dim strsearcher() As String = New String() {"gameOpt commonOption.spectateModeAllowed 1"}

            For i = 0 To strsearcher.Length - 1
                If srcFFA.Find(strsearcher(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(strsearcher(i)), strsearcher(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.spectateModeAllowed 0"
                End If
            Next
        End If
        ' This is the last Off block. After it, none of the three searched forms keeps a nonzero
        ' digit at its first occurrence.
        If ListSpec.SelectedItem = "Off" Then
            Dim strsearcher() As String = New String() {"gameOpt commonOption.spectateModeAllowed 2"}

            For i = 0 To strsearcher.Length - 1
                If srcFFA.Find(strsearcher(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(strsearcher(i)), strsearcher(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.spectateModeAllowed 0"
                End If
            Next
        End If
        ' Team Only writes 1. A current "... 0" is converted here, and the following two blocks
        ' handle "... 1" (rewritten unchanged) and "... 2".
        If ListSpec.SelectedItem = "Team Only" Then
            Dim strsearcher() As String = New String() {"gameOpt commonOption.spectateModeAllowed 0"}

            For i = 0 To strsearcher.Length - 1
                If srcFFA.Find(strsearcher(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(strsearcher(i)), strsearcher(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.spectateModeAllowed 1"
                End If
            Next
        End If
        If ListSpec.SelectedItem = "Team Only" Then
            Dim strsearcher() As String = New String() {"gameOpt commonOption.spectateModeAllowed 1"}

            For i = 0 To strsearcher.Length - 1
                If srcFFA.Find(strsearcher(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(strsearcher(i)), strsearcher(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.spectateModeAllowed 1"
                End If
            Next
        End If
        If ListSpec.SelectedItem = "Team Only" Then
            Dim strsearcher() As String = New String() {"gameOpt commonOption.spectateModeAllowed 2"}

            For i = 0 To strsearcher.Length - 1
                If srcFFA.Find(strsearcher(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(strsearcher(i)), strsearcher(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.spectateModeAllowed 1"
                End If
            Next
        End If
        ' Free writes 2. The blocks searching for 0 and 1 convert those forms, and the block
        ' searching for 2 rewrites it unchanged.
        If ListSpec.SelectedItem = "Free" Then
            Dim strsearcher() As String = New String() {"gameOpt commonOption.spectateModeAllowed 0"}

            For i = 0 To strsearcher.Length - 1
                If srcFFA.Find(strsearcher(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(strsearcher(i)), strsearcher(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.spectateModeAllowed 2"
                End If
            Next
        End If
        If ListSpec.SelectedItem = "Free" Then
            Dim strsearcher() As String = New String() {"gameOpt commonOption.spectateModeAllowed 1"}

            For i = 0 To strsearcher.Length - 1
                If srcFFA.Find(strsearcher(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(strsearcher(i)), strsearcher(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.spectateModeAllowed 2"
                End If
            Next
        End If
        ' When the text already says 2, this replacement writes identical text, but the selection
        ' and caret still move to this spot.
        If ListSpec.SelectedItem = "Free" Then
            Dim strsearcher() As String = New String() {"gameOpt commonOption.spectateModeAllowed 2"}

            For i = 0 To strsearcher.Length - 1
                If srcFFA.Find(strsearcher(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(strsearcher(i)), strsearcher(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.spectateModeAllowed 2"
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Sets showKillcam to 0 for Off or 1 for On. Each label has two blocks, one per possible
    ''' current digit, and the replacement keeps the matched length.
    ''' </summary>
    Private Sub ListKillCam_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListKillCam.SelectedIndexChanged
        ' For Off, the first block turns a "showKillcam 1" into 0.
        If ListKillCam.SelectedItem = "Off" Then
            Dim strsearcher() As String = New String() {"gameOpt commonOption.showKillcam 1"}

            For i = 0 To strsearcher.Length - 1
                If srcFFA.Find(strsearcher(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(strsearcher(i)), strsearcher(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.showKillcam 0"
                End If
            Next
        End If
        ' The second Off block then finds the first "showKillcam 0" and writes the same text back.
        ' If the first block converted a line, this may be that same line.
        If ListKillCam.SelectedItem = "Off" Then
            Dim strsearcher() As String = New String() {"gameOpt commonOption.showKillcam 0"}

            For i = 0 To strsearcher.Length - 1
                If srcFFA.Find(strsearcher(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(strsearcher(i)), strsearcher(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.showKillcam 0"
                End If
            Next
        End If
        ' For On, the blocks run in the opposite sense: a "1" is rewritten unchanged first, then a
        ' "0" is converted.
        If ListKillCam.SelectedItem = "On" Then
            Dim strsearcher() As String = New String() {"gameOpt commonOption.showKillcam 1"}

            For i = 0 To strsearcher.Length - 1
                If srcFFA.Find(strsearcher(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(strsearcher(i)), strsearcher(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.showKillcam 1"
                End If
            Next
        End If
        ' Because the "1" search runs before this conversion, a line turned from 0 to 1 here is
        ' not visited twice in this event.
        If ListKillCam.SelectedItem = "On" Then
            Dim strsearcher() As String = New String() {"gameOpt commonOption.showKillcam 0"}

            For i = 0 To strsearcher.Length - 1
                If srcFFA.Find(strsearcher(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(strsearcher(i)), strsearcher(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.showKillcam 1"
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Same two-block scheme as the killcam handler, applied to radarAlwaysOn: Off writes 0 and On
    ''' writes 1. The matched and replacement strings have equal length.
    ''' </summary>
    Private Sub ListRadar_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListRadar.SelectedIndexChanged
        ' Converts the first "radarAlwaysOn 1" to 0. When no such text exists, Find returns -1 and
        ' this block does nothing.
        If ListRadar.SelectedItem = "Off" Then
            Dim strsearcher() As String = New String() {"gameOpt commonOption.radarAlwaysOn 1"}

            For i = 0 To strsearcher.Length - 1
                If srcFFA.Find(strsearcher(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(strsearcher(i)), strsearcher(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.radarAlwaysOn 0"
                End If
            Next
        End If
        ' Rewrites the first "radarAlwaysOn 0" with identical text. Its effect is on the selection
        ' position, not on the content.
        If ListRadar.SelectedItem = "Off" Then
            Dim strsearcher() As String = New String() {"gameOpt commonOption.radarAlwaysOn 0"}

            For i = 0 To strsearcher.Length - 1
                If srcFFA.Find(strsearcher(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(strsearcher(i)), strsearcher(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.radarAlwaysOn 0"
                End If
            Next
        End If
        ' For On, this block rewrites an existing "1" unchanged before the next block converts a
        ' "0".
        If ListRadar.SelectedItem = "On" Then
            Dim strsearcher() As String = New String() {"gameOpt commonOption.radarAlwaysOn 1"}

            For i = 0 To strsearcher.Length - 1
                If srcFFA.Find(strsearcher(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(strsearcher(i)), strsearcher(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.radarAlwaysOn 1"
                End If
            Next
        End If
        ' The last step of the handler. The first "radarAlwaysOn 0" becomes 1, and the caret is
        ' left just after the edited text.
        If ListRadar.SelectedItem = "On" Then
            Dim strsearcher() As String = New String() {"gameOpt commonOption.radarAlwaysOn 0"}

            For i = 0 To strsearcher.Length - 1
                If srcFFA.Find(strsearcher(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(strsearcher(i)), strsearcher(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.radarAlwaysOn 1"
                End If
            Next
        End If
    End Sub
End Class
