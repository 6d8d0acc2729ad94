Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Perk 11 Changes"

    ''' <summary>
    ''' Rewrites the perk slot [1] line for the class named in lblCCA1, then shows the matching icon
    ''' on the class preview. The perk is read from ListPerk11.SelectedItem and compared by exact
    ''' text, so the list items must be spelled exactly as in these branches, including "Slight of
    ''' Hand". An item that matches none of the five names leaves both the editor text and the icon
    ''' unchanged.
    ''' </summary>
    Private Sub ListPerk11_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListPerk11.SelectedIndexChanged
        ' The class label picks the zero-based class index in the key: the label number minus one.
        ' For example, "CustomClass5" edits allies.[4] and "CustomClass1" edits allies.[0]. Any
        ' other label text skips every rewrite below, but the icon is still updated.
        If lblCCA1.Text = "CustomClass5" Then
            ' Within each class block, the perk names map to the same tokens: Recon to
            ' specialty_paint, Slight of Hand to specialty_fastreload, Blind Eye to
            ' specialty_blindeye, Extreme Conditioning to specialty_longersprint, and Scavenger to
            ' specialty_scavenger. A new perk needs a branch in all five class blocks and in the
            ' icon section at the end.
            If ListPerk11.SelectedItem = "Recon" Then
                ' i is scoped to this If block, which is why every perk branch below can declare
                ' its own i and sOpt under the same names.
                Dim i As Integer
                ' The array holds one key, so the loop body runs once. The key must appear in the
                ' editor exactly as written here.
                Dim sOpt() As String = {"gameOpt defaultClasses.allies.[4].class.perks.[1]"}
                ' sOpt.Length - 1 is 0, so i only takes the value 0. If more keys were added to
                ' sOpt, the fixed replacement text below would be written over each found key in
                ' turn.
                For i = 0 To sOpt.Length - 1
                    ' RichTextBox.Find returns -1 when the key is absent. In that case the editor
                    ' text is left alone and no line is added.
                    If srcFFA.Find(sOpt(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        ' Only the first occurrence of the key is selected. The selection covers
                        ' just the key's own length, not the whole line.
                        srcFFA.Select(srcFFA.Find(sOpt(i)), sOpt(i).Length)
                        ' Assigning SelectedText replaces only the selected key. Whatever followed
                        ' the key on that line stays in place and now sits after the inserted "//
                        ' [" text. For example, "…perks.[1] specialty_paint // [" becomes
                        ' "…perks.[1] specialty_scavenger // [ specialty_paint // [". This
                        ' assignment also moves the editor's selection and caret.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.perks.[1] specialty_paint // ["
                    End If
                Next

            End If
            ' The perk tests are separate Ifs, not ElseIf, but the five names differ, so at most
            ' one branch runs per event. SelectedItem is an Object, so = compares it to the string
            ' at run time. When nothing is selected it is Nothing, which compares as an empty
            ' string and matches no branch.
            If ListPerk11.SelectedItem = "Slight of Hand" Then
                Dim i As Integer
                ' The key is 49 characters long for every class index from [0] to [4], since each
                ' index is one digit. The selection length is therefore 49 in all twenty-five
                ' branches.
                Dim sOpt() As String = {"gameOpt defaultClasses.allies.[4].class.perks.[1]"}
                For i = 0 To sOpt.Length - 1
                    ' Because this presence test uses MatchCase, a key written with different
                    ' casing counts as absent and the text is left as it is.
                    If srcFFA.Find(sOpt(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        ' This second Find passes no options, so it matches without regard to
                        ' case. Its return value is used only as the start of the selection. For
                        ' example, a key found at offset 120 gives Select(120, 49), which covers
                        ' offsets 120 through 168.
                        srcFFA.Select(srcFFA.Find(sOpt(i)), sOpt(i).Length)
                        ' The written text is 75 characters in place of the 49-character key, so
                        ' all text after it moves 26 characters to the right. The new text starts
                        ' with the same key, so the key stays at the same offset, and the next
                        ' perk change finds it there.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.perks.[1] specialty_fastreload // ["
                    End If
                Next

            End If
            ' Only the block for the current label runs, so choosing Blind Eye while another class
            ' label is shown leaves the allies.[4] line untouched.
            If ListPerk11.SelectedItem = "Blind Eye" Then
                Dim i As Integer
                Dim sOpt() As String = {"gameOpt defaultClasses.allies.[4].class.perks.[1]"}
                For i = 0 To sOpt.Length - 1
                    If srcFFA.Find(sOpt(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(sOpt(i)), sOpt(i).Length)
                        ' Here 73 characters replace the 49-character key, a shift of 24 for the
                        ' text that follows.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.perks.[1] specialty_blindeye // ["
                    End If
                Next

            End If

            If ListPerk11.SelectedItem = "Extreme Conditioning" Then
                Dim i As Integer
                Dim sOpt() As String = {"gameOpt defaultClasses.allies.[4].class.perks.[1]"}
                ' The array and loop variable are rebuilt on each event and nothing from an
                ' earlier selection is kept. The only record of the previous perk is the text
                ' already in srcFFA.
                For i = 0 To sOpt.Length - 1
                    If srcFFA.Find(sOpt(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(sOpt(i)), sOpt(i).Length)
                        ' Here 77 characters replace 49, shifting the rest of the text by 28.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.perks.[1] specialty_longersprint // ["
                    End If
                Next
            End If
            ' Scavenger is the last perk test for class [4]. Control then passes through the
            ' remaining label tests, which all fail, to the icon section.
            If ListPerk11.SelectedItem = "Scavenger" Then
                Dim i As Integer
                Dim sOpt() As String = {"gameOpt defaultClasses.allies.[4].class.perks.[1]"}
                For i = 0 To sOpt.Length - 1
                    If srcFFA.Find(sOpt(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(sOpt(i)), sOpt(i).Length)
                        ' Here 74 characters replace 49, a shift of 25. As with every replacement,
                        ' assigning SelectedText raises the editor's TextChanged event.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.perks.[1] specialty_scavenger // ["
                    End If
                Next
            End If
        End If
        ' Same steps as the CustomClass5 block, with index [3].
        If lblCCA1.Text = "CustomClass4" Then
            ' This block differs from the CustomClass5 one only in the class index. The key and
            ' the written text must carry the same index. Otherwise the line would lose the key
            ' this block searches for, and later changes made under CustomClass4 would find
            ' nothing.
            If ListPerk11.SelectedItem = "Recon" Then
                Dim i As Integer
                Dim sOpt() As String = {"gameOpt defaultClasses.allies.[3].class.perks.[1]"}
                For i = 0 To sOpt.Length - 1
                    ' When the editor is empty, Find returns -1, so no branch in any class block
                    ' changes anything and only the icon is updated.
                    If srcFFA.Find(sOpt(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(sOpt(i)), sOpt(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.perks.[1] specialty_paint // ["
                    End If
                Next
            End If
            ' Example: with "CustomClass4" shown and "Slight of Hand" picked, this branch alone
            ' runs and the allies.[3] slot [1] line gets specialty_fastreload.
            If ListPerk11.SelectedItem = "Slight of Hand" Then
                Dim i As Integer
                Dim sOpt() As String = {"gameOpt defaultClasses.allies.[3].class.perks.[1]"}
                For i = 0 To sOpt.Length - 1
                    If srcFFA.Find(sOpt(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(sOpt(i)), sOpt(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.perks.[1] specialty_fastreload // ["
                    End If
                Next
            End If
            If ListPerk11.SelectedItem = "Blind Eye" Then
                Dim i As Integer
                Dim sOpt() As String = {"gameOpt defaultClasses.allies.[3].class.perks.[1]"}
                For i = 0 To sOpt.Length - 1
                    If srcFFA.Find(sOpt(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(sOpt(i)), sOpt(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.perks.[1] specialty_blindeye // ["
                    End If
                Next
            End If
            If ListPerk11.SelectedItem = "Extreme Conditioning" Then
                Dim i As Integer
                Dim sOpt() As String = {"gameOpt defaultClasses.allies.[3].class.perks.[1]"}
                For i = 0 To sOpt.Length - 1
                    If srcFFA.Find(sOpt(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(sOpt(i)), sOpt(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.perks.[1] specialty_longersprint // ["
                    End If
                Next
            End If
            ' Scavenger here writes to allies.[3]. The icon set at the end is the same scavanger
            ' resource that every other class gets.
            If ListPerk11.SelectedItem = "Scavenger" Then
                Dim i As Integer
                Dim sOpt() As String = {"gameOpt defaultClasses.allies.[3].class.perks.[1]"}
                For i = 0 To sOpt.Length - 1
                    If srcFFA.Find(sOpt(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(sOpt(i)), sOpt(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.perks.[1] specialty_scavenger // ["
                    End If
                Next
            End If

        End If
        ' Same steps with index [2].
        If lblCCA1.Text = "CustomClass3" Then
            ' CustomClass3 maps to allies.[2]. A label with any extra characters matches no block,
            ' and only the icon changes.
            If ListPerk11.SelectedItem = "Recon" Then
                Dim i As Integer
                Dim sOpt() As String = {"gameOpt defaultClasses.allies.[2].class.perks.[1]"}
                For i = 0 To sOpt.Length - 1
                    If srcFFA.Find(sOpt(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        ' Each rewrite runs two searches: the MatchCase test above and this one
                        ' for the offset. Both scan from the start of the text.
                        srcFFA.Select(srcFFA.Find(sOpt(i)), sOpt(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.perks.[1] specialty_paint // ["
                    End If
                Next
            End If
            If ListPerk11.SelectedItem = "Slight of Hand" Then
                Dim i As Integer
                Dim sOpt() As String = {"gameOpt defaultClasses.allies.[2].class.perks.[1]"}
                For i = 0 To sOpt.Length - 1
                    If srcFFA.Find(sOpt(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(sOpt(i)), sOpt(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.perks.[1] specialty_fastreload // ["
                    End If
                Next
            End If
            If ListPerk11.SelectedItem = "Blind Eye" Then
                Dim i As Integer
                Dim sOpt() As String = {"gameOpt defaultClasses.allies.[2].class.perks.[1]"}
                For i = 0 To sOpt.Length - 1
                    If srcFFA.Find(sOpt(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(sOpt(i)), sOpt(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.perks.[1] specialty_blindeye // ["
                    End If
                Next
            End If
            If ListPerk11.SelectedItem = "Extreme Conditioning" Then
                Dim i As Integer
                Dim sOpt() As String = {"gameOpt defaultClasses.allies.[2].class.perks.[1]"}
                For i = 0 To sOpt.Length - 1
                    If srcFFA.Find(sOpt(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(sOpt(i)), sOpt(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.perks.[1] specialty_longersprint // ["
                    End If
                Next
            End If
            If ListPerk11.SelectedItem = "Scavenger" Then
                Dim i As Integer
                Dim sOpt() As String = {"gameOpt defaultClasses.allies.[2].class.perks.[1]"}
                For i = 0 To sOpt.Length - 1
                    If srcFFA.Find(sOpt(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(sOpt(i)), sOpt(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.perks.[1] specialty_scavenger // ["
                    End If
                Next
            End If
        End If
        ' Same steps with index [1].
        If lblCCA1.Text = "CustomClass2" Then
            ' CustomClass2 maps to allies.[1]. The slot index perks.[1] is the same in every
            ' block; only the class index after allies changes.
            If ListPerk11.SelectedItem = "Recon" Then
                Dim i As Integer
                Dim sOpt() As String = {"gameOpt defaultClasses.allies.[1].class.perks.[1]"}
                For i = 0 To sOpt.Length - 1
                    If srcFFA.Find(sOpt(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(sOpt(i)), sOpt(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.perks.[1] specialty_paint // ["
                    End If
                Next
            End If
            If ListPerk11.SelectedItem = "Slight of Hand" Then
                Dim i As Integer
                Dim sOpt() As String = {"gameOpt defaultClasses.allies.[1].class.perks.[1]"}
                For i = 0 To sOpt.Length - 1
                    If srcFFA.Find(sOpt(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(sOpt(i)), sOpt(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.perks.[1] specialty_fastreload // ["
                    End If
                Next
            End If
            If ListPerk11.SelectedItem = "Blind Eye" Then
                Dim i As Integer
                Dim sOpt() As String = {"gameOpt defaultClasses.allies.[1].class.perks.[1]"}
                For i = 0 To sOpt.Length - 1
                    If srcFFA.Find(sOpt(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(sOpt(i)), sOpt(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.perks.[1] specialty_blindeye // ["
                    End If
                Next
            End If
            If ListPerk11.SelectedItem = "Extreme Conditioning" Then
                Dim i As Integer
                Dim sOpt() As String = {"gameOpt defaultClasses.allies.[1].class.perks.[1]"}
                For i = 0 To sOpt.Length - 1
                    If srcFFA.Find(sOpt(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(sOpt(i)), sOpt(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.perks.[1] specialty_longersprint // ["
                    End If
                Next
            End If
            If ListPerk11.SelectedItem = "Scavenger" Then
                Dim i As Integer
                Dim sOpt() As String = {"gameOpt defaultClasses.allies.[1].class.perks.[1]"}
                For i = 0 To sOpt.Length - 1
                    If srcFFA.Find(sOpt(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(sOpt(i)), sOpt(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.perks.[1] specialty_scavenger // ["
                    End If
                Next
            End If
        End If
        ' Same steps with index [0].
        If lblCCA1.Text = "CustomClass1" Then
            ' CustomClass1 is the last label tested and maps to allies.[0], the lowest index
            ' written here.
            If ListPerk11.SelectedItem = "Recon" Then
                Dim i As Integer
                Dim sOpt() As String = {"gameOpt defaultClasses.allies.[0].class.perks.[1]"}
                For i = 0 To sOpt.Length - 1
                    If srcFFA.Find(sOpt(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(sOpt(i)), sOpt(i).Length)
                        ' Here 70 characters replace the 49-character key, so the text after it
                        ' shifts by 21.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.perks.[1] specialty_paint // ["
                    End If
                Next
            End If
            If ListPerk11.SelectedItem = "Slight of Hand" Then
                Dim i As Integer
                Dim sOpt() As String = {"gameOpt defaultClasses.allies.[0].class.perks.[1]"}
                For i = 0 To sOpt.Length - 1
                    If srcFFA.Find(sOpt(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(sOpt(i)), sOpt(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.perks.[1] specialty_fastreload // ["
                    End If
                Next
            End If
            If ListPerk11.SelectedItem = "Blind Eye" Then
                Dim i As Integer
                Dim sOpt() As String = {"gameOpt defaultClasses.allies.[0].class.perks.[1]"}
                For i = 0 To sOpt.Length - 1
                    If srcFFA.Find(sOpt(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(sOpt(i)), sOpt(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.perks.[1] specialty_blindeye // ["
                    End If
                Next
            End If
            If ListPerk11.SelectedItem = "Extreme Conditioning" Then
                Dim i As Integer
                Dim sOpt() As String = {"gameOpt defaultClasses.allies.[0].class.perks.[1]"}
                For i = 0 To sOpt.Length - 1
                    If srcFFA.Find(sOpt(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(sOpt(i)), sOpt(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.perks.[1] specialty_longersprint // ["
                    End If
                Next
            End If
            If ListPerk11.SelectedItem = "Scavenger" Then
                Dim i As Integer
                Dim sOpt() As String = {"gameOpt defaultClasses.allies.[0].class.perks.[1]"}
                For i = 0 To sOpt.Length - 1
                    If srcFFA.Find(sOpt(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(sOpt(i)), sOpt(i).Length)
                        ' As in every class, the Scavenger replacement is 74 characters. The icon
                        ' section that follows shows the same image whichever class was edited.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.perks.[1] specialty_scavenger // ["
                    End If
                Next
            End If
        End If
        ' The icon is set after the text rewrite, whatever lblCCA1 says and whether or not the key
        ' was found. The preview image always goes to Team1Class1.ImgPerk1. Resource names must
        ' match the project's resources as spelled, such as "scavanger" and "extrem".
        If ListPerk11.SelectedItem = "Recon" Then
            ' Assigning Image replaces whatever icon an earlier selection left. Recon shows the
            ' recon resource.
            Team1Class1.ImgPerk1.Image = My.Resources.recon
        End If
        If ListPerk11.SelectedItem = "Slight of Hand" Then
            ' A resource name need not resemble its perk name: Slight of Hand shows the finger
            ' image.
            Team1Class1.ImgPerk1.Image = My.Resources.finger
        End If
        If ListPerk11.SelectedItem = "Blind Eye" Then
            Team1Class1.ImgPerk1.Image = My.Resources.blind
        End If
        ' Each icon test repeats the same run-time comparison as the class blocks. A list item
        ' spelled differently therefore gets neither a text rewrite nor an icon.
        If ListPerk11.SelectedItem = "Extreme Conditioning" Then
            Team1Class1.ImgPerk1.Image = My.Resources.extrem
        End If
        If ListPerk11.SelectedItem = "Scavenger" Then
            ' Scavenger is the last test. An unmatched item falls through all five, and the
            ' handler ends with the previous icon still shown.
            Team1Class1.ImgPerk1.Image = My.Resources.scavanger
        End If
    End Sub

#End Region

End Class
