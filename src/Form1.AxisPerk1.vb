' Keeps one perk slot of a custom class in sync with the user's choice, editing the document text
' held in srcFFA and refreshing a preview picture. When ListPerk1's selection changes, the handler
' maps lblCCA's text (CustomClass1 to CustomClass5) to a class index (0 to 4) and builds the
' search key for that class's perks.[1] entry. It finds the key's first case-sensitive match and
' overwrites it with the key, a specialty token for the chosen perk and a trailing "// [" marker.
' Afterwards, separately from the text edit, it sets Team1Class1.ImgPerk1 to the picture for the
' chosen perk. The controls are the only shared state: lblCCA must already name the target class
' and srcFFA must already hold the text before the selection changes.
Imports System.Drawing.Color

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every selection change in ListPerk1 and works as a five-by-five grid of blocks, one
    ''' per class label and perk name. A block acts only when both the label text and the selected
    ''' item match its strings exactly. The label can equal only one class name and the item only
    ''' one perk name, so each event makes at most one text edit. If either value matches none of
    ''' the strings, srcFFA is left unchanged, but the picture update at the end still runs.
    ''' </summary>
    Private Sub ListPerk1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListPerk1.SelectedIndexChanged
        ' The class number in the label is one more than the bracketed index in the key, so
        ' CustomClass5 edits defaultClasses.axis.[4] and CustomClass1 edits [0].
        If lblCCA.Text = "CustomClass5" Then
            If (ListPerk1.SelectedItem = "Recon") Then
                ' The array holds a single key, so the loop below runs once. The key stops right
                ' after "perks.[1]", so it matches that slot whatever perk token currently follows
                ' it.
                Dim arrText() As String = {"gameOpt defaultClasses.axis.[4].class.perks.[1]"}
                For Each stringToSearchFor As String In arrText
                    ' Find searches from the start of the text and returns the character position
                    ' of the first match, or -1 when the key is absent. In that case the block
                    ' does nothing and no error is shown.
                    Dim String_Found As Integer = srcFFA.Find(stringToSearchFor, RichTextBoxFinds.MatchCase)
                    ' If our serach text is found, then ...
                    If (String_Found <> -1) Then
                        ' The start of the selection comes from a second Find call rather than
                        ' from String_Found. Its length is the key's length, so only the key
                        ' itself is selected, not the old perk value that follows it on the line.
                        srcFFA.Select(srcFFA.Find(stringToSearchFor), stringToSearchFor.Length)
                        ' Only the selected key is replaced; everything after it on the line stays
                        ' in place after the inserted "// [". For example, "...perks.[1]
                        ' specialty_scavenger // [x" becomes "...perks.[1] specialty_paint // [
                        ' specialty_scavenger // [x". The new text still begins with the key, so
                        ' the next selection finds and extends the same spot.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.perks.[1] specialty_paint // ["
                    End If
                Next
            End If
            ' The item strings must match the list entries character for character, including the
            ' spelling "Slight of Hand", or this block never fires. This entry maps to the
            ' specialty_fastreload token.
            If (ListPerk1.SelectedItem = "Slight of Hand") Then
                Dim arrText() As String = {"gameOpt defaultClasses.axis.[4].class.perks.[1]"}
                For Each stringToSearchFor As String In arrText
                    Dim String_Found As Integer = srcFFA.Find(stringToSearchFor, RichTextBoxFinds.MatchCase)
                    ' If our serach text is found, then ...
                    If (String_Found <> -1) Then
                        srcFFA.Select(srcFFA.Find(stringToSearchFor), stringToSearchFor.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.perks.[1] specialty_fastreload // ["
                    End If
                Next
            End If
            ' "Blind Eye" maps to specialty_blindeye. It uses the same key and the same single
            ' find-and-replace as the other perk blocks for this class.
            If (ListPerk1.SelectedItem = "Blind Eye") Then
                Dim arrText() As String = {"gameOpt defaultClasses.axis.[4].class.perks.[1]"}
                For Each stringToSearchFor As String In arrText
                    Dim String_Found As Integer = srcFFA.Find(stringToSearchFor, RichTextBoxFinds.MatchCase)
                    ' If our serach text is found, then ...
                    If (String_Found <> -1) Then
                        srcFFA.Select(srcFFA.Find(stringToSearchFor), stringToSearchFor.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.perks.[1] specialty_blindeye // ["
                    End If
                Next
            End If
            ' "Extreme Conditioning" maps to specialty_longersprint. As in every block, the
            ' replacement keeps the key at its start so later searches can still locate the slot.
            If (ListPerk1.SelectedItem = "Extreme Conditioning") Then
                Dim arrText() As String = {"gameOpt defaultClasses.axis.[4].class.perks.[1]"}
                For Each stringToSearchFor As String In arrText
                    Dim String_Found As Integer = srcFFA.Find(stringToSearchFor, RichTextBoxFinds.MatchCase)
                    ' If our serach text is found, then ...
                    If (String_Found <> -1) Then
                        srcFFA.Select(srcFFA.Find(stringToSearchFor), stringToSearchFor.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.perks.[1] specialty_longersprint // ["
                    End If
                Next
            End If
            ' "Scavenger" maps to specialty_scavenger. This is the last of the five perk branches
            ' for class index 4.
            If (ListPerk1.SelectedItem = "Scavenger") Then
                Dim arrText() As String = {"gameOpt defaultClasses.axis.[4].class.perks.[1]"}
                For Each stringToSearchFor As String In arrText
                    Dim String_Found As Integer = srcFFA.Find(stringToSearchFor, RichTextBoxFinds.MatchCase)
                    ' If our serach text is found, then ...
                    If (String_Found <> -1) Then
                        srcFFA.Select(srcFFA.Find(stringToSearchFor), stringToSearchFor.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.perks.[1] specialty_scavenger // ["
                    End If
                Next
            End If
        End If

        ' CustomClass4 edits defaultClasses.axis.[3]. Its five perk branches map names to tokens
        ' exactly as the CustomClass5 group does.
        If lblCCA.Text = "CustomClass4" Then
            If (ListPerk1.SelectedItem = "Recon") Then
                ' Only the bracketed class index differs from the previous group. The key and the
                ' replacement prefix must carry the same index, or the edit would land in a
                ' different class's slot.
                Dim arrText() As String = {"gameOpt defaultClasses.axis.[3].class.perks.[1]"}
                For Each stringToSearchFor As String In arrText
                    Dim String_Found As Integer = srcFFA.Find(stringToSearchFor, RichTextBoxFinds.MatchCase)
                    ' If our serach text is found, then ...
                    If (String_Found <> -1) Then
                        srcFFA.Select(srcFFA.Find(stringToSearchFor), stringToSearchFor.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.perks.[1] specialty_paint // ["
                    End If
                Next
            End If
            If (ListPerk1.SelectedItem = "Slight of Hand") Then
                Dim arrText() As String = {"gameOpt defaultClasses.axis.[3].class.perks.[1]"}
                For Each stringToSearchFor As String In arrText
                    Dim String_Found As Integer = srcFFA.Find(stringToSearchFor, RichTextBoxFinds.MatchCase)
                    ' If our serach text is found, then ...
                    If (String_Found <> -1) Then
                        srcFFA.Select(srcFFA.Find(stringToSearchFor), stringToSearchFor.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.perks.[1] specialty_fastreload // ["
                    End If
                Next
            End If
            If (ListPerk1.SelectedItem = "Blind Eye") Then
                Dim arrText() As String = {"gameOpt defaultClasses.axis.[3].class.perks.[1]"}
                For Each stringToSearchFor As String In arrText
                    Dim String_Found As Integer = srcFFA.Find(stringToSearchFor, RichTextBoxFinds.MatchCase)
                    ' If our serach text is found, then ...
                    If (String_Found <> -1) Then
                        srcFFA.Select(srcFFA.Find(stringToSearchFor), stringToSearchFor.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.perks.[1] specialty_blindeye // ["
                    End If
                Next
            End If
            If (ListPerk1.SelectedItem = "Extreme Conditioning") Then
                Dim arrText() As String = {"gameOpt defaultClasses.axis.[3].class.perks.[1]"}
                For Each stringToSearchFor As String In arrText
                    Dim String_Found As Integer = srcFFA.Find(stringToSearchFor, RichTextBoxFinds.MatchCase)
                    ' If our serach text is found, then ...
                    If (String_Found <> -1) Then
                        srcFFA.Select(srcFFA.Find(stringToSearchFor), stringToSearchFor.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.perks.[1] specialty_longersprint // ["
                    End If
                Next
            End If
            If (ListPerk1.SelectedItem = "Scavenger") Then
                Dim arrText() As String = {"gameOpt defaultClasses.axis.[3].class.perks.[1]"}
                For Each stringToSearchFor As String In arrText
                    Dim String_Found As Integer = srcFFA.Find(stringToSearchFor, RichTextBoxFinds.MatchCase)
                    ' If our serach text is found, then ...
                    If (String_Found <> -1) Then
                        srcFFA.Select(srcFFA.Find(stringToSearchFor), stringToSearchFor.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.perks.[1] specialty_scavenger // ["
                    End If
                Next
            End If
        End If

        ' CustomClass3 edits defaultClasses.axis.[2], with the same perk-to-token mapping as the
        ' other class groups.
        If lblCCA.Text = "CustomClass3" Then
            If (ListPerk1.SelectedItem = "Recon") Then
                Dim arrText() As String = {"gameOpt defaultClasses.axis.[2].class.perks.[1]"}
                For Each stringToSearchFor As String In arrText
                    ' The search is case-sensitive, so a key written with different letter case in
                    ' srcFFA is not found and this class's slot is left unchanged.
                    Dim String_Found As Integer = srcFFA.Find(stringToSearchFor, RichTextBoxFinds.MatchCase)
                    ' If our serach text is found, then ...
                    If (String_Found <> -1) Then
                        srcFFA.Select(srcFFA.Find(stringToSearchFor), stringToSearchFor.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.perks.[1] specialty_paint // ["
                    End If
                Next
            End If
            If (ListPerk1.SelectedItem = "Slight of Hand") Then
                Dim arrText() As String = {"gameOpt defaultClasses.axis.[2].class.perks.[1]"}
                For Each stringToSearchFor As String In arrText
                    Dim String_Found As Integer = srcFFA.Find(stringToSearchFor, RichTextBoxFinds.MatchCase)
                    ' If our serach text is found, then ...
                    If (String_Found <> -1) Then
                        srcFFA.Select(srcFFA.Find(stringToSearchFor), stringToSearchFor.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.perks.[1] specialty_fastreload // ["
                    End If
                Next
            End If
            If (ListPerk1.SelectedItem = "Blind Eye") Then
                Dim arrText() As String = {"gameOpt defaultClasses.axis.[2].class.perks.[1]"}
                For Each stringToSearchFor As String In arrText
                    Dim String_Found As Integer = srcFFA.Find(stringToSearchFor, RichTextBoxFinds.MatchCase)
                    ' If our serach text is found, then ...
                    If (String_Found <> -1) Then
                        srcFFA.Select(srcFFA.Find(stringToSearchFor), stringToSearchFor.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.perks.[1] specialty_blindeye // ["
                    End If
                Next
            End If
            If (ListPerk1.SelectedItem = "Extreme Conditioning") Then
                Dim arrText() As String = {"gameOpt defaultClasses.axis.[2].class.perks.[1]"}
                For Each stringToSearchFor As String In arrText
                    Dim String_Found As Integer = srcFFA.Find(stringToSearchFor, RichTextBoxFinds.MatchCase)
                    ' If our serach text is found, then ...
                    If (String_Found <> -1) Then
                        srcFFA.Select(srcFFA.Find(stringToSearchFor), stringToSearchFor.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.perks.[1] specialty_longersprint // ["
                    End If
                Next
            End If
            If (ListPerk1.SelectedItem = "Scavenger") Then
                Dim arrText() As String = {"gameOpt defaultClasses.axis.[2].class.perks.[1]"}
                For Each stringToSearchFor As String In arrText
                    Dim String_Found As Integer = srcFFA.Find(stringToSearchFor, RichTextBoxFinds.MatchCase)
                    ' If our serach text is found, then ...
                    If (String_Found <> -1) Then
                        srcFFA.Select(srcFFA.Find(stringToSearchFor), stringToSearchFor.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.perks.[1] specialty_scavenger // ["
                    End If
                Next
            End If
        End If

        ' CustomClass2 edits defaultClasses.axis.[1]. The blocks keep the same order of perks,
        ' which makes a missing or mismatched token easy to spot when comparing groups.
        If lblCCA.Text = "CustomClass2" Then
            If (ListPerk1.SelectedItem = "Recon") Then
                Dim arrText() As String = {"gameOpt defaultClasses.axis.[1].class.perks.[1]"}
                For Each stringToSearchFor As String In arrText
                    Dim String_Found As Integer = srcFFA.Find(stringToSearchFor, RichTextBoxFinds.MatchCase)
                    ' If our serach text is found, then ...
                    If (String_Found <> -1) Then
                        srcFFA.Select(srcFFA.Find(stringToSearchFor), stringToSearchFor.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.perks.[1] specialty_paint // ["
                    End If
                Next
            End If
            If (ListPerk1.SelectedItem = "Slight of Hand") Then
                Dim arrText() As String = {"gameOpt defaultClasses.axis.[1].class.perks.[1]"}
                For Each stringToSearchFor As String In arrText
                    Dim String_Found As Integer = srcFFA.Find(stringToSearchFor, RichTextBoxFinds.MatchCase)
                    ' If our serach text is found, then ...
                    If (String_Found <> -1) Then
                        srcFFA.Select(srcFFA.Find(stringToSearchFor), stringToSearchFor.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.perks.[1] specialty_fastreload // ["
                    End If
                Next
            End If
            If (ListPerk1.SelectedItem = "Blind Eye") Then
                Dim arrText() As String = {"gameOpt defaultClasses.axis.[1].class.perks.[1]"}
                For Each stringToSearchFor As String In arrText
                    Dim String_Found As Integer = srcFFA.Find(stringToSearchFor, RichTextBoxFinds.MatchCase)
                    ' If our serach text is found, then ...
                    If (String_Found <> -1) Then
                        srcFFA.Select(srcFFA.Find(stringToSearchFor), stringToSearchFor.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.perks.[1] specialty_blindeye // ["
                    End If
                Next
            End If
            If (ListPerk1.SelectedItem = "Extreme Conditioning") Then
                Dim arrText() As String = {"gameOpt defaultClasses.axis.[1].class.perks.[1]"}
                For Each stringToSearchFor As String In arrText
                    Dim String_Found As Integer = srcFFA.Find(stringToSearchFor, RichTextBoxFinds.MatchCase)
                    ' If our serach text is found, then ...
                    If (String_Found <> -1) Then
                        srcFFA.Select(srcFFA.Find(stringToSearchFor), stringToSearchFor.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.perks.[1] specialty_longersprint // ["
                    End If
                Next
            End If
            If (ListPerk1.SelectedItem = "Scavenger") Then
                Dim arrText() As String = {"gameOpt defaultClasses.axis.[1].class.perks.[1]"}
                For Each stringToSearchFor As String In arrText
                    Dim String_Found As Integer = srcFFA.Find(stringToSearchFor, RichTextBoxFinds.MatchCase)
                    ' If our serach text is found, then ...
                    If (String_Found <> -1) Then
                        srcFFA.Select(srcFFA.Find(stringToSearchFor), stringToSearchFor.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.perks.[1] specialty_scavenger // ["
                    End If
                Next
            End If
        End If

        ' CustomClass1 edits defaultClasses.axis.[0], the lowest index handled. A label outside
        ' CustomClass1 to CustomClass5 matches no group and produces no text edit.
        If lblCCA.Text = "CustomClass1" Then
            If (ListPerk1.SelectedItem = "Recon") Then
                Dim arrText() As String = {"gameOpt defaultClasses.axis.[0].class.perks.[1]"}
                For Each stringToSearchFor As String In arrText
                    Dim String_Found As Integer = srcFFA.Find(stringToSearchFor, RichTextBoxFinds.MatchCase)
                    ' If our serach text is found, then ...
                    If (String_Found <> -1) Then
                        srcFFA.Select(srcFFA.Find(stringToSearchFor), stringToSearchFor.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.perks.[1] specialty_paint // ["
                    End If
                Next
            End If
            If (ListPerk1.SelectedItem = "Slight of Hand") Then
                Dim arrText() As String = {"gameOpt defaultClasses.axis.[0].class.perks.[1]"}
                For Each stringToSearchFor As String In arrText
                    Dim String_Found As Integer = srcFFA.Find(stringToSearchFor, RichTextBoxFinds.MatchCase)
                    ' If our serach text is found, then ...
                    If (String_Found <> -1) Then
                        srcFFA.Select(srcFFA.Find(stringToSearchFor), stringToSearchFor.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.perks.[1] specialty_fastreload // ["
                    End If
                Next
            End If
            If (ListPerk1.SelectedItem = "Blind Eye") Then
                Dim arrText() As String = {"gameOpt defaultClasses.axis.[0].class.perks.[1]"}
                For Each stringToSearchFor As String In arrText
                    Dim String_Found As Integer = srcFFA.Find(stringToSearchFor, RichTextBoxFinds.MatchCase)
                    ' If our serach text is found, then ...
                    If (String_Found <> -1) Then
                        srcFFA.Select(srcFFA.Find(stringToSearchFor), stringToSearchFor.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.perks.[1] specialty_blindeye // ["
                    End If
                Next
            End If
            If (ListPerk1.SelectedItem = "Extreme Conditioning") Then
                Dim arrText() As String = {"gameOpt defaultClasses.axis.[0].class.perks.[1]"}
                For Each stringToSearchFor As String In arrText
                    Dim String_Found As Integer = srcFFA.Find(stringToSearchFor, RichTextBoxFinds.MatchCase)
                    ' If our serach text is found, then ...
                    If (String_Found <> -1) Then
                        srcFFA.Select(srcFFA.Find(stringToSearchFor), stringToSearchFor.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.perks.[1] specialty_longersprint // ["
                    End If
                Next
            End If
            If (ListPerk1.SelectedItem = "Scavenger") Then
                Dim arrText() As String = {"gameOpt defaultClasses.axis.[0].class.perks.[1]"}
                For Each stringToSearchFor As String In arrText
                    Dim String_Found As Integer = srcFFA.Find(stringToSearchFor, RichTextBoxFinds.MatchCase)
                    ' If our serach text is found, then ...
                    If (String_Found <> -1) Then
                        srcFFA.Select(srcFFA.Find(stringToSearchFor), stringToSearchFor.Length)
                        ' A repeated choice of the same perk is not detected, so each change event
                        ' inserts another token and marker in front of the existing rest of the
                        ' line.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.perks.[1] specialty_scavenger // ["
                    End If
                Next
            End If
        End If

        ' The picture update runs after the text edit and does not depend on lblCCA, so it always
        ' targets Team1Class1.ImgPerk1, even when no class group matched. If the selected item
        ' matches none of the five names, the current picture is left as it was.
        If (ListPerk1.SelectedItem = "Recon") Then
            Team1Class1.ImgPerk1.Image = My.Resources.recon
        End If
        ' "Slight of Hand" shows the finger resource, matching the specialty_fastreload token
        ' written above.
        If (ListPerk1.SelectedItem = "Slight of Hand") Then
            Team1Class1.ImgPerk1.Image = My.Resources.finger
        End If
        ' "Blind Eye" shows the blind resource.
        If (ListPerk1.SelectedItem = "Blind Eye") Then
            Team1Class1.ImgPerk1.Image = My.Resources.blind
        End If
        ' "Extreme Conditioning" shows the extrem resource.
        If (ListPerk1.SelectedItem = "Extreme Conditioning") Then
            Team1Class1.ImgPerk1.Image = My.Resources.extrem
        End If
        ' "Scavenger" shows the scavanger resource. The resource name is spelled this way in the
        ' project and must stay so for this line to compile.
        If (ListPerk1.SelectedItem = "Scavenger") Then
            Team1Class1.ImgPerk1.Image = My.Resources.scavanger
        End If
    End Sub

End Class
