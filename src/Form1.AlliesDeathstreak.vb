' Handles a pick in ListDeath1 by rewriting one deathstreak entry in the srcFFA rich text box and
' then updating a preview picture. The text of lblCCA1 chooses the allies slot index:
' "CustomClass1" through "CustomClass5" map to [0] through [4]. The chosen list item decides the
' value written after that slot's key. Each edit finds the first occurrence of the key, selects
' exactly the key's characters and replaces them with the key, the value and a "// [" marker, so
' whatever followed the key stays on the line after the marker. The picture update at the end runs
' for any label text, even one that names no slot.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every slot test and item test below is a separate If rather than ElseIf, so all of them are
    ''' evaluated on each call. At most one slot block can match because the label holds a single
    ''' text, and within it at most one item test matches because the list has one selected item.
    ''' The slot used is whatever lblCCA1 shows at the moment the selection changes.
    ''' </summary>
    Private Sub ListDeath1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListDeath1.SelectedIndexChanged
        ' The label text must equal "CustomClass5" exactly, and this block writes slot [4]. Any
        ' other label text skips this block, and a text that matches no block leaves srcFFA
        ' unchanged.
        If lblCCA1.Text = "CustomClass5" Then
            ' SelectedItem is an Object compared with a String literal, so the item's text must
            ' match exactly. For example, "Deadman's hand" needs its lowercase h. When no item is
            ' selected, none of these tests match and nothing is written.
            If ListDeath1.SelectedItem = "Juiced" Then
                ' The array holds a single key, so the loop below runs once with i = 0. The search
                ' key and the replacement must carry the same slot index. If they differed, the
                ' edit would overwrite one slot's key with another slot's key.
                Dim srcs() As String = {"gameOpt defaultClasses.allies.[4].class.deathstreak"}
                For i As Integer = 0 To srcs.Length - 1
                    ' Find returns the character index of the first match, or -1 when the key is
                    ' absent. With MatchCase, the key must match letter case as well. On -1 the
                    ' box is left as it is and no error is raised.
                    If (srcFFA.Find(srcs(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        ' The selection covers only the key's own length, not the rest of its
                        ' line, so the old value and anything after it are kept. This second Find
                        ' is called without the MatchCase option.
                        srcFFA.Select(srcFFA.Find(srcs(i)), srcs(i).Length)
                        ' Assigning SelectedText replaces just the selected key. For example,
                        ' "…deathstreak X" becomes "…deathstreak specialty_juiced // [ X", with
                        ' the old text X pushed after the marker. Because the new text starts with
                        ' the same key, a later pick finds this occurrence first. Picking
                        ' "Revenge" next then gives "…deathstreak specialty_revenge // [
                        ' specialty_juiced // [ X".
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.deathstreak specialty_juiced // ["
                    End If
                Next i
            End If
            ' Same find, select and replace steps as the "Juiced" branch, for the same slot [4].
            ' Only the value written after the key differs, here specialty_revenge.
            If ListDeath1.SelectedItem = "Revenge" Then
                Dim srcs() As String = {"gameOpt defaultClasses.allies.[4].class.deathstreak"}
                For i As Integer = 0 To srcs.Length - 1
                    If (srcFFA.Find(srcs(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(srcs(i)), srcs(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.deathstreak specialty_revenge // ["
                    End If
                Next i
            End If
            ' "Final Stand" writes specialty_finalstand into slot [4], using the same replace
            ' steps.
            If ListDeath1.SelectedItem = "Final Stand" Then
                Dim srcs() As String = {"gameOpt defaultClasses.allies.[4].class.deathstreak"}
                For i As Integer = 0 To srcs.Length - 1
                    If (srcFFA.Find(srcs(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(srcs(i)), srcs(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.deathstreak specialty_finalstand // ["
                    End If
                Next i
            End If
            ' The item text and the value written differ here: "Martyrium" writes
            ' specialty_grenadepulldeath.
            If ListDeath1.SelectedItem = "Martyrium" Then
                Dim srcs() As String = {"gameOpt defaultClasses.allies.[4].class.deathstreak"}
                For i As Integer = 0 To srcs.Length - 1
                    If (srcFFA.Find(srcs(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(srcs(i)), srcs(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.deathstreak specialty_grenadepulldeath // ["
                    End If
                Next i
            End If
            ' "Deadman's hand" writes specialty_c4death. The apostrophe and lowercase h must match
            ' the list item's text exactly.
            If ListDeath1.SelectedItem = "Deadman's hand" Then
                Dim srcs() As String = {"gameOpt defaultClasses.allies.[4].class.deathstreak"}
                For i As Integer = 0 To srcs.Length - 1
                    If (srcFFA.Find(srcs(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(srcs(i)), srcs(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.deathstreak specialty_c4death // ["
                    End If
                Next i
            End If
            ' "Hollow Points" writes specialty_stopping_power, a value whose name does not follow
            ' the item text.
            If ListDeath1.SelectedItem = "Hollow Points" Then
                Dim srcs() As String = {"gameOpt defaultClasses.allies.[4].class.deathstreak"}
                For i As Integer = 0 To srcs.Length - 1
                    If (srcFFA.Find(srcs(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(srcs(i)), srcs(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.deathstreak specialty_stopping_power // ["
                    End If
                Next i
            End If
        End If
        ' "CustomClass4" targets slot [3]. The block repeats the six item branches above with only
        ' the index changed, and that index must change in both the search key and the replacement
        ' text of each branch.
        If lblCCA1.Text = "CustomClass4" Then
            If ListDeath1.SelectedItem = "Juiced" Then
                Dim srcs() As String = {"gameOpt defaultClasses.allies.[3].class.deathstreak"}
                For i As Integer = 0 To srcs.Length - 1
                    If (srcFFA.Find(srcs(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(srcs(i)), srcs(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.deathstreak specialty_juiced // ["
                    End If
                Next i
            End If
            If ListDeath1.SelectedItem = "Revenge" Then
                Dim srcs() As String = {"gameOpt defaultClasses.allies.[3].class.deathstreak"}
                For i As Integer = 0 To srcs.Length - 1
                    If (srcFFA.Find(srcs(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(srcs(i)), srcs(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.deathstreak specialty_revenge // ["
                    End If
                Next i
            End If
            If ListDeath1.SelectedItem = "Final Stand" Then
                Dim srcs() As String = {"gameOpt defaultClasses.allies.[3].class.deathstreak"}
                For i As Integer = 0 To srcs.Length - 1
                    If (srcFFA.Find(srcs(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(srcs(i)), srcs(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.deathstreak specialty_finalstand // ["
                    End If
                Next i
            End If
            If ListDeath1.SelectedItem = "Martyrium" Then
                Dim srcs() As String = {"gameOpt defaultClasses.allies.[3].class.deathstreak"}
                For i As Integer = 0 To srcs.Length - 1
                    If (srcFFA.Find(srcs(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(srcs(i)), srcs(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.deathstreak specialty_grenadepulldeath // ["
                    End If
                Next i
            End If
            If ListDeath1.SelectedItem = "Deadman's hand" Then
                Dim srcs() As String = {"gameOpt defaultClasses.allies.[3].class.deathstreak"}
                For i As Integer = 0 To srcs.Length - 1
                    If (srcFFA.Find(srcs(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(srcs(i)), srcs(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.deathstreak specialty_c4death // ["
                    End If
                Next i
            End If
            If ListDeath1.SelectedItem = "Hollow Points" Then
                Dim srcs() As String = {"gameOpt defaultClasses.allies.[3].class.deathstreak"}
                For i As Integer = 0 To srcs.Length - 1
                    If (srcFFA.Find(srcs(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(srcs(i)), srcs(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.deathstreak specialty_stopping_power // ["
                    End If
                Next i
            End If
        End If
        ' "CustomClass3" targets slot [2]. The same six item-to-value pairs apply as in the blocks
        ' above.
        If lblCCA1.Text = "CustomClass3" Then
            If ListDeath1.SelectedItem = "Juiced" Then
                Dim srcs() As String = {"gameOpt defaultClasses.allies.[2].class.deathstreak"}
                For i As Integer = 0 To srcs.Length - 1
                    If (srcFFA.Find(srcs(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(srcs(i)), srcs(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.deathstreak specialty_juiced // ["
                    End If
                Next i
            End If
            If ListDeath1.SelectedItem = "Revenge" Then
                Dim srcs() As String = {"gameOpt defaultClasses.allies.[2].class.deathstreak"}
                For i As Integer = 0 To srcs.Length - 1
                    If (srcFFA.Find(srcs(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(srcs(i)), srcs(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.deathstreak specialty_revenge // ["
                    End If
                Next i
            End If
            If ListDeath1.SelectedItem = "Final Stand" Then
                Dim srcs() As String = {"gameOpt defaultClasses.allies.[2].class.deathstreak"}
                For i As Integer = 0 To srcs.Length - 1
                    If (srcFFA.Find(srcs(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(srcs(i)), srcs(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.deathstreak specialty_finalstand // ["
                    End If
                Next i
            End If
            ' Martyrium again maps to specialty_grenadepulldeath, here for slot [2].
            If ListDeath1.SelectedItem = "Martyrium" Then
                Dim srcs() As String = {"gameOpt defaultClasses.allies.[2].class.deathstreak"}
                For i As Integer = 0 To srcs.Length - 1
                    If (srcFFA.Find(srcs(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(srcs(i)), srcs(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.deathstreak specialty_grenadepulldeath // ["
                    End If
                Next i
            End If
            If ListDeath1.SelectedItem = "Deadman's hand" Then
                Dim srcs() As String = {"gameOpt defaultClasses.allies.[2].class.deathstreak"}
                For i As Integer = 0 To srcs.Length - 1
                    If (srcFFA.Find(srcs(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(srcs(i)), srcs(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.deathstreak specialty_c4death // ["
                    End If
                Next i
            End If
            If ListDeath1.SelectedItem = "Hollow Points" Then
                Dim srcs() As String = {"gameOpt defaultClasses.allies.[2].class.deathstreak"}
                For i As Integer = 0 To srcs.Length - 1
                    If (srcFFA.Find(srcs(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(srcs(i)), srcs(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.deathstreak specialty_stopping_power // ["
                    End If
                Next i
            End If
        End If
        ' "CustomClass2" targets slot [1]. Each branch here edits only the first text in srcFFA
        ' that matches this slot's key.
        If lblCCA1.Text = "CustomClass2" Then
            If ListDeath1.SelectedItem = "Juiced" Then
                Dim srcs() As String = {"gameOpt defaultClasses.allies.[1].class.deathstreak"}
                For i As Integer = 0 To srcs.Length - 1
                    If (srcFFA.Find(srcs(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(srcs(i)), srcs(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.deathstreak specialty_juiced // ["
                    End If
                Next i
            End If
            If ListDeath1.SelectedItem = "Revenge" Then
                Dim srcs() As String = {"gameOpt defaultClasses.allies.[1].class.deathstreak"}
                For i As Integer = 0 To srcs.Length - 1
                    If (srcFFA.Find(srcs(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(srcs(i)), srcs(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.deathstreak specialty_revenge // ["
                    End If
                Next i
            End If
            If ListDeath1.SelectedItem = "Final Stand" Then
                Dim srcs() As String = {"gameOpt defaultClasses.allies.[1].class.deathstreak"}
                For i As Integer = 0 To srcs.Length - 1
                    If (srcFFA.Find(srcs(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(srcs(i)), srcs(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.deathstreak specialty_finalstand // ["
                    End If
                Next i
            End If
            ' For slot [1], Martyrium writes specialty_grenadepulldeath, the same value as in the
            ' other slots.
            If ListDeath1.SelectedItem = "Martyrium" Then
                Dim srcs() As String = {"gameOpt defaultClasses.allies.[1].class.deathstreak"}
                For i As Integer = 0 To srcs.Length - 1
                    If (srcFFA.Find(srcs(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(srcs(i)), srcs(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.deathstreak specialty_grenadepulldeath // ["
                    End If
                Next i
            End If
            If ListDeath1.SelectedItem = "Deadman's hand" Then
                Dim srcs() As String = {"gameOpt defaultClasses.allies.[1].class.deathstreak"}
                For i As Integer = 0 To srcs.Length - 1
                    If (srcFFA.Find(srcs(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(srcs(i)), srcs(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.deathstreak specialty_c4death // ["
                    End If
                Next i
            End If
            If ListDeath1.SelectedItem = "Hollow Points" Then
                Dim srcs() As String = {"gameOpt defaultClasses.allies.[1].class.deathstreak"}
                For i As Integer = 0 To srcs.Length - 1
                    If (srcFFA.Find(srcs(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(srcs(i)), srcs(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.deathstreak specialty_stopping_power // ["
                    End If
                Next i
            End If
        End If
        ' "CustomClass1" targets slot [0]. Across all five blocks, the zero-based index is one
        ' less than the number in the label text.
        If lblCCA1.Text = "CustomClass1" Then
            If ListDeath1.SelectedItem = "Juiced" Then
                Dim srcs() As String = {"gameOpt defaultClasses.allies.[0].class.deathstreak"}
                For i As Integer = 0 To srcs.Length - 1
                    If (srcFFA.Find(srcs(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(srcs(i)), srcs(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.deathstreak specialty_juiced // ["
                    End If
                Next i
            End If
            If ListDeath1.SelectedItem = "Revenge" Then
                Dim srcs() As String = {"gameOpt defaultClasses.allies.[0].class.deathstreak"}
                For i As Integer = 0 To srcs.Length - 1
                    If (srcFFA.Find(srcs(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(srcs(i)), srcs(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.deathstreak specialty_revenge // ["
                    End If
                Next i
            End If
            If ListDeath1.SelectedItem = "Final Stand" Then
                Dim srcs() As String = {"gameOpt defaultClasses.allies.[0].class.deathstreak"}
                For i As Integer = 0 To srcs.Length - 1
                    If (srcFFA.Find(srcs(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(srcs(i)), srcs(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.deathstreak specialty_finalstand // ["
                    End If
                Next i
            End If
            If ListDeath1.SelectedItem = "Martyrium" Then
                Dim srcs() As String = {"gameOpt defaultClasses.allies.[0].class.deathstreak"}
                For i As Integer = 0 To srcs.Length - 1
                    If (srcFFA.Find(srcs(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(srcs(i)), srcs(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.deathstreak specialty_grenadepulldeath // ["
                    End If
                Next i
            End If
            ' Deadman's hand writes specialty_c4death for slot [0], the same value as in the other
            ' slots.
            If ListDeath1.SelectedItem = "Deadman's hand" Then
                Dim srcs() As String = {"gameOpt defaultClasses.allies.[0].class.deathstreak"}
                For i As Integer = 0 To srcs.Length - 1
                    If (srcFFA.Find(srcs(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(srcs(i)), srcs(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.deathstreak specialty_c4death // ["
                    End If
                Next i
            End If
            ' Hollow Points writes specialty_stopping_power for slot [0], matching the other
            ' slots.
            If ListDeath1.SelectedItem = "Hollow Points" Then
                Dim srcs() As String = {"gameOpt defaultClasses.allies.[0].class.deathstreak"}
                For i As Integer = 0 To srcs.Length - 1
                    If (srcFFA.Find(srcs(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(srcs(i)), srcs(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.deathstreak specialty_stopping_power // ["
                    End If
                Next i
            End If
        End If
        ' From here the preview picture depends only on the selected item. It is updated even when
        ' the label matched no slot or the key was not found in srcFFA, so the picture and the
        ' text can disagree.
        If ListDeath1.SelectedItem = "Juiced" Then
            Team1Class1.ImgDeath.Image = My.Resources.Juiced
        End If
        ' Each item sets the ImgDeath picture on Team1Class1 from the matching My.Resources image.
        ' Only one of these tests can be true for a single selected item.
        If ListDeath1.SelectedItem = "Revenge" Then
            Team1Class1.ImgDeath.Image = My.Resources.Revenge
        End If
        If ListDeath1.SelectedItem = "Final Stand" Then
            Team1Class1.ImgDeath.Image = My.Resources.Final_Stand
        End If
        ' "Martyrium" uses the Martyrium resource, while the text edit above writes
        ' specialty_grenadepulldeath. The picture follows the list item's name, not the value
        ' written.
        If ListDeath1.SelectedItem = "Martyrium" Then
            Team1Class1.ImgDeath.Image = My.Resources.Martyrium
        End If
        ' "Deadman's hand" shows the Deadman resource. The item text must match exactly for the
        ' picture to change.
        If ListDeath1.SelectedItem = "Deadman's hand" Then
            Team1Class1.ImgDeath.Image = My.Resources.Deadman
        End If
        ' When the selected item is none of the six names, every test fails and ImgDeath keeps the
        ' picture it already had.
        If ListDeath1.SelectedItem = "Hollow Points" Then
            Team1Class1.ImgDeath.Image = My.Resources.Hollow_Points
        End If
    End Sub
End Class
