' Rewrites one setting line in the text held in srcFFA when the user picks an entry from the
' Launchers list, then shows a matching picture in Team1Class1.ImgSec. The label lblCCA chooses
' which axis class index is edited: CustomClass1 edits [0] and CustomClass5 edits [4]. The
' selected item chooses the value written into that class's weaponSetups.[1] entry. Each edit
' finds the key prefix, selects exactly that prefix and overwrites it with the prefix, a value and
' a "// [" marker, so srcFFA must already hold the text before a choice has any effect. The
' picture update runs after the text edit and does not depend on the label.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every selection change, including changes made from code. The five label checks and
    ''' the six item checks inside each are separate If blocks rather than ElseIf chains. Because
    ''' the label holds one text and the list one item, at most one text edit and one picture change
    ''' happen per call.
    ''' </summary>
    Private Sub Launchers_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Launchers.SelectedIndexChanged
        ' Slot name to index follows slot N editing index N-1 throughout the handler, so
        ' CustomClass5 edits axis.[4] and CustomClass2 edits axis.[1].
        If lblCCA.Text = "CustomClass5" Then

            ' An exact string comparison against the list text, so an item named anything other
            ' than these six leaves srcFFA untouched in every block.
            If Launchers.SelectedItem = "SMAW" Then
                ' A one-element array, so the loop below runs exactly once. The key stops at
                ' "weapon" and leaves out the current value, so only that prefix is replaced and
                ' not the whole line.
                Dim text() As String = {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[1].weapon"}
                For i As Integer = 0 To text.Length - 1
                    ' RichTextBox.Find returns the start index of the first match or -1. On -1 the
                    ' empty Then branch skips the edit, so a missing key is ignored without any
                    ' message and srcFFA stays as it was.
                    If srcFFA.Find(text(i), RichTextBoxFinds.MatchCase) = -1 Then
                    Else
                        ' Selects text(i).Length characters from the found start, which is 61
                        ' characters for this key. The rest of the line after "weapon" stays
                        ' outside the selection.
                        srcFFA.Select(srcFFA.Find(text(i)), text(i).Length)
                        ' Assigning SelectedText replaces only the selected prefix, so whatever
                        ' followed the key on that line ends up after the inserted "// [". The new
                        ' text begins with the same key, so a later choice finds it again at the
                        ' same position and inserts another value in front of the earlier one.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[1].weapon iw5_smaw // ["
                    End If
                Next
            End If
            ' Same steps as the SMAW block, writing javelin. The launcher blocks differ only in
            ' the word placed after "weapon".
            If Launchers.SelectedItem = "Javelin" Then
                Dim text() As String = {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[1].weapon"}
                For i As Integer = 0 To text.Length - 1
                    If srcFFA.Find(text(i), RichTextBoxFinds.MatchCase) = -1 Then
                    Else
                        srcFFA.Select(srcFFA.Find(text(i)), text(i).Length)
                        ' The searched key and the replacement carry the same class index [4]. If
                        ' they disagreed, the next search for this slot would no longer find the
                        ' rewritten line.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[1].weapon javelin // ["
                    End If
                Next
            End If
            If Launchers.SelectedItem = "Stinger" Then
                Dim text() As String = {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[1].weapon"}
                For i As Integer = 0 To text.Length - 1
                    If srcFFA.Find(text(i), RichTextBoxFinds.MatchCase) = -1 Then
                    Else
                        srcFFA.Select(srcFFA.Find(text(i)), text(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[1].weapon stinger // ["
                    End If
                Next
            End If
            If Launchers.SelectedItem = "XM25" Then
                Dim text() As String = {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[1].weapon"}
                For i As Integer = 0 To text.Length - 1
                    If srcFFA.Find(text(i), RichTextBoxFinds.MatchCase) = -1 Then
                    Else
                        srcFFA.Select(srcFFA.Find(text(i)), text(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[1].weapon xm25 // ["
                    End If
                Next
            End If
            If Launchers.SelectedItem = "M320 GLM" Then
                Dim text() As String = {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[1].weapon"}
                For i As Integer = 0 To text.Length - 1
                    If srcFFA.Find(text(i), RichTextBoxFinds.MatchCase) = -1 Then
                    Else
                        srcFFA.Select(srcFFA.Find(text(i)), text(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[1].weapon m320 // ["
                    End If
                Next
            End If
            ' Writes rpg after the key, the same short name as the rpg picture resource chosen
            ' near the end of the handler.
            If Launchers.SelectedItem = "RPG-7" Then
                Dim text() As String = {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[1].weapon"}
                For i As Integer = 0 To text.Length - 1
                    If srcFFA.Find(text(i), RichTextBoxFinds.MatchCase) = -1 Then
                    Else
                        srcFFA.Select(srcFFA.Find(text(i)), text(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[1].weapon  rpg // ["
                    End If
                Next
            End If

        End If

        ' CustomClass4 edits axis.[3] with the same six item checks and the same find, select and
        ' replace steps.
        If lblCCA.Text = "CustomClass4" Then

            ' Both the search key and the replacement use [3] here. Keeping them equal is what
            ' lets a second choice for CustomClass4 locate the line already rewritten by the
            ' first.
            If Launchers.SelectedItem = "SMAW" Then
                Dim text() As String = {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[1].weapon"}
                For i As Integer = 0 To text.Length - 1
                    If srcFFA.Find(text(i), RichTextBoxFinds.MatchCase) = -1 Then
                    Else
                        srcFFA.Select(srcFFA.Find(text(i)), text(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[1].weapon iw5_smaw // ["
                    End If
                Next
            End If
            If Launchers.SelectedItem = "Javelin" Then
                Dim text() As String = {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[1].weapon"}
                For i As Integer = 0 To text.Length - 1
                    If srcFFA.Find(text(i), RichTextBoxFinds.MatchCase) = -1 Then
                    Else
                        srcFFA.Select(srcFFA.Find(text(i)), text(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[1].weapon javelin // ["
                    End If
                Next
            End If
            If Launchers.SelectedItem = "Stinger" Then
                Dim text() As String = {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[1].weapon"}
                For i As Integer = 0 To text.Length - 1
                    If srcFFA.Find(text(i), RichTextBoxFinds.MatchCase) = -1 Then
                    Else
                        srcFFA.Select(srcFFA.Find(text(i)), text(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[1].weapon stinger // ["
                    End If
                Next
            End If
            If Launchers.SelectedItem = "XM25" Then
                Dim text() As String = {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[1].weapon"}
                For i As Integer = 0 To text.Length - 1
                    If srcFFA.Find(text(i), RichTextBoxFinds.MatchCase) = -1 Then
                    Else
                        srcFFA.Select(srcFFA.Find(text(i)), text(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[1].weapon xm25 // ["
                    End If
                Next
            End If
            If Launchers.SelectedItem = "M320 GLM" Then
                Dim text() As String = {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[1].weapon"}
                For i As Integer = 0 To text.Length - 1
                    If srcFFA.Find(text(i), RichTextBoxFinds.MatchCase) = -1 Then
                    Else
                        srcFFA.Select(srcFFA.Find(text(i)), text(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[1].weapon m320 // ["
                    End If
                Next
            End If
            ' As in every class block, an RPG-7 choice with no matching key in srcFFA still
            ' reaches the picture update below.
            If Launchers.SelectedItem = "RPG-7" Then
                Dim text() As String = {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[1].weapon"}
                For i As Integer = 0 To text.Length - 1
                    If srcFFA.Find(text(i), RichTextBoxFinds.MatchCase) = -1 Then
                    Else
                        srcFFA.Select(srcFFA.Find(text(i)), text(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[1].weapon  rpg // ["
                    End If
                Next
            End If

        End If

        ' CustomClass3 edits axis.[2]. For example, choosing Stinger turns the first
        ' "...axis.[2].class.weaponSetups.[1].weapon" into
        ' "...axis.[2].class.weaponSetups.[1].weapon stinger // [" followed by the line's earlier
        ' remainder.
        If lblCCA.Text = "CustomClass3" Then

            If Launchers.SelectedItem = "SMAW" Then
                Dim text() As String = {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[1].weapon"}
                For i As Integer = 0 To text.Length - 1
                    If srcFFA.Find(text(i), RichTextBoxFinds.MatchCase) = -1 Then
                    Else
                        srcFFA.Select(srcFFA.Find(text(i)), text(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[1].weapon iw5_smaw // ["
                    End If
                Next
            End If
            If Launchers.SelectedItem = "Javelin" Then
                Dim text() As String = {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[1].weapon"}
                For i As Integer = 0 To text.Length - 1
                    If srcFFA.Find(text(i), RichTextBoxFinds.MatchCase) = -1 Then
                    Else
                        srcFFA.Select(srcFFA.Find(text(i)), text(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[1].weapon javelin // ["
                    End If
                Next
            End If
            If Launchers.SelectedItem = "Stinger" Then
                Dim text() As String = {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[1].weapon"}
                For i As Integer = 0 To text.Length - 1
                    If srcFFA.Find(text(i), RichTextBoxFinds.MatchCase) = -1 Then
                    Else
                        srcFFA.Select(srcFFA.Find(text(i)), text(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[1].weapon stinger // ["
                    End If
                Next
            End If
            If Launchers.SelectedItem = "XM25" Then
                Dim text() As String = {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[1].weapon"}
                For i As Integer = 0 To text.Length - 1
                    If srcFFA.Find(text(i), RichTextBoxFinds.MatchCase) = -1 Then
                    Else
                        srcFFA.Select(srcFFA.Find(text(i)), text(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[1].weapon xm25 // ["
                    End If
                Next
            End If
            If Launchers.SelectedItem = "M320 GLM" Then
                Dim text() As String = {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[1].weapon"}
                For i As Integer = 0 To text.Length - 1
                    If srcFFA.Find(text(i), RichTextBoxFinds.MatchCase) = -1 Then
                    Else
                        srcFFA.Select(srcFFA.Find(text(i)), text(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[1].weapon m320 // ["
                    End If
                Next
            End If
            ' Last check for CustomClass3. Control then passes through the remaining label checks,
            ' none of which can match the same label text.
            If Launchers.SelectedItem = "RPG-7" Then
                Dim text() As String = {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[1].weapon"}
                For i As Integer = 0 To text.Length - 1
                    If srcFFA.Find(text(i), RichTextBoxFinds.MatchCase) = -1 Then
                    Else
                        srcFFA.Select(srcFFA.Find(text(i)), text(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[1].weapon  rpg // ["
                    End If
                Next
            End If

        End If

        ' CustomClass2 edits axis.[1]. Only the first matching occurrence in srcFFA is rewritten,
        ' because Find returns the first match.
        If lblCCA.Text = "CustomClass2" Then

            If Launchers.SelectedItem = "SMAW" Then
                Dim text() As String = {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[1].weapon"}
                For i As Integer = 0 To text.Length - 1
                    If srcFFA.Find(text(i), RichTextBoxFinds.MatchCase) = -1 Then
                    Else
                        srcFFA.Select(srcFFA.Find(text(i)), text(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[1].weapon iw5_smaw // ["
                    End If
                Next
            End If
            If Launchers.SelectedItem = "Javelin" Then
                Dim text() As String = {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[1].weapon"}
                For i As Integer = 0 To text.Length - 1
                    If srcFFA.Find(text(i), RichTextBoxFinds.MatchCase) = -1 Then
                    Else
                        srcFFA.Select(srcFFA.Find(text(i)), text(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[1].weapon javelin // ["
                    End If
                Next
            End If
            If Launchers.SelectedItem = "Stinger" Then
                Dim text() As String = {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[1].weapon"}
                For i As Integer = 0 To text.Length - 1
                    If srcFFA.Find(text(i), RichTextBoxFinds.MatchCase) = -1 Then
                    Else
                        srcFFA.Select(srcFFA.Find(text(i)), text(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[1].weapon stinger // ["
                    End If
                Next
            End If
            If Launchers.SelectedItem = "XM25" Then
                Dim text() As String = {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[1].weapon"}
                For i As Integer = 0 To text.Length - 1
                    If srcFFA.Find(text(i), RichTextBoxFinds.MatchCase) = -1 Then
                    Else
                        srcFFA.Select(srcFFA.Find(text(i)), text(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[1].weapon xm25 // ["
                    End If
                Next
            End If
            If Launchers.SelectedItem = "M320 GLM" Then
                Dim text() As String = {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[1].weapon"}
                For i As Integer = 0 To text.Length - 1
                    If srcFFA.Find(text(i), RichTextBoxFinds.MatchCase) = -1 Then
                    Else
                        srcFFA.Select(srcFFA.Find(text(i)), text(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[1].weapon m320 // ["
                    End If
                Next
            End If
            ' Like the other RPG-7 blocks, this writes rpg after the key for the selected class
            ' index.
            If Launchers.SelectedItem = "RPG-7" Then
                Dim text() As String = {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[1].weapon"}
                For i As Integer = 0 To text.Length - 1
                    If srcFFA.Find(text(i), RichTextBoxFinds.MatchCase) = -1 Then
                    Else
                        srcFFA.Select(srcFFA.Find(text(i)), text(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[1].weapon  rpg // ["
                    End If
                Next
            End If

        End If
        ' CustomClass1 edits the lowest index, axis.[0]. Any label text other than the five slot
        ' names skips every text edit, but the picture update still runs.
        If lblCCA.Text = "CustomClass1" Then

            If Launchers.SelectedItem = "SMAW" Then
                Dim text() As String = {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[1].weapon"}
                For i As Integer = 0 To text.Length - 1
                    If srcFFA.Find(text(i), RichTextBoxFinds.MatchCase) = -1 Then
                    Else
                        srcFFA.Select(srcFFA.Find(text(i)), text(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[1].weapon iw5_smaw // ["
                    End If
                Next
            End If
            If Launchers.SelectedItem = "Javelin" Then
                Dim text() As String = {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[1].weapon"}
                For i As Integer = 0 To text.Length - 1
                    If srcFFA.Find(text(i), RichTextBoxFinds.MatchCase) = -1 Then
                    Else
                        srcFFA.Select(srcFFA.Find(text(i)), text(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[1].weapon javelin // ["
                    End If
                Next
            End If
            If Launchers.SelectedItem = "Stinger" Then
                Dim text() As String = {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[1].weapon"}
                For i As Integer = 0 To text.Length - 1
                    If srcFFA.Find(text(i), RichTextBoxFinds.MatchCase) = -1 Then
                    Else
                        srcFFA.Select(srcFFA.Find(text(i)), text(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[1].weapon stinger // ["
                    End If
                Next
            End If
            If Launchers.SelectedItem = "XM25" Then
                Dim text() As String = {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[1].weapon"}
                For i As Integer = 0 To text.Length - 1
                    If srcFFA.Find(text(i), RichTextBoxFinds.MatchCase) = -1 Then
                    Else
                        srcFFA.Select(srcFFA.Find(text(i)), text(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[1].weapon xm25 // ["
                    End If
                Next
            End If
            If Launchers.SelectedItem = "M320 GLM" Then
                Dim text() As String = {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[1].weapon"}
                For i As Integer = 0 To text.Length - 1
                    If srcFFA.Find(text(i), RichTextBoxFinds.MatchCase) = -1 Then
                    Else
                        srcFFA.Select(srcFFA.Find(text(i)), text(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[1].weapon m320 // ["
                    End If
                Next
            End If
            ' Final text edit in the handler. After this block, control always falls through to
            ' the picture update, whether or not anything was written.
            If Launchers.SelectedItem = "RPG-7" Then
                Dim text() As String = {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[1].weapon"}
                For i As Integer = 0 To text.Length - 1
                    If srcFFA.Find(text(i), RichTextBoxFinds.MatchCase) = -1 Then
                    Else
                        srcFFA.Select(srcFFA.Find(text(i)), text(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[1].weapon  rpg // ["
                    End If
                Next
            End If

        End If
        ' Picture selection is separate from the label checks. It runs for any label value and
        ' even when the key was missing from srcFFA, so the picture can change while the text does
        ' not.
        If Launchers.SelectedItem = "SMAW" Then
            ' Each item maps to a resource named after its written value, so SMAW shows the smaw
            ' picture even though iw5_smaw is written into the text.
            Team1Class1.ImgSec.Image = My.Resources.smaw
        End If
        If Launchers.SelectedItem = "Javelin" Then
            Team1Class1.ImgSec.Image = My.Resources.javelin
        End If
        If Launchers.SelectedItem = "Stinger" Then
            Team1Class1.ImgSec.Image = My.Resources.stinger
        End If
        If Launchers.SelectedItem = "XM25" Then
            Team1Class1.ImgSec.Image = My.Resources.xm25
        End If
        ' M320 GLM uses the m320 resource, the same short name written into the text above.
        If Launchers.SelectedItem = "M320 GLM" Then
            Team1Class1.ImgSec.Image = My.Resources.m320
        End If
        ' No Else branch follows. An item outside these six leaves the previously shown picture in
        ' ImgSec unchanged.
        If Launchers.SelectedItem = "RPG-7" Then
            Team1Class1.ImgSec.Image = My.Resources.rpg
        End If
    End Sub

End Class
