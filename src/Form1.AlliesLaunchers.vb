Imports System.Security.Cryptography

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rewrites the launcher line of the class named in lblCCA1, then sets the preview picture. The
    ''' label chooses the class and the selected item chooses the weapon. A label or item outside
    ''' the listed values leaves the text alone.
    ''' </summary>
    Private Sub Launchers1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles Launchers1.SelectedIndexChanged

        'STARTING CCA5

        If lblCCA1.Text = "CustomClass5" Then

            ' SelectedItem is an Object compared with a String through late binding. With no
            ' selection it is Nothing, which VB compares as an empty string, so no branch matches.
            ' CustomClassN maps to allies.[N-1]. Here CustomClass5 edits allies.[4], and every
            ' class edits weaponSetups.[1].
            If Launchers1.SelectedItem = "SMAW" Then

                ' ara holds one key, so the loop runs once. The text written below is a fixed
                ' literal, not built from ara(i). Any extra key added here would be replaced by
                ' this same line.
                Dim ara() As String = {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[1].weapon"}
                For i As Integer = 0 To ara.Length - 1
                    ' Find returns -1 when the key is absent; the text then stays as it is and
                    ' nothing is reported. Find stops at the first match, so at most one
                    ' occurrence changes per pick.
                    If srcFFA.Find(ara(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        ' The span passed to Select comes from a second Find call with no options,
                        ' so it ignores case. Both calls search the whole text from the start and
                        ' return the first hit. When the text holds the key only in the exact case
                        ' checked above, both return the same start. Select highlights that span
                        ' and moves the caret there. Assigning SelectedText then replaces exactly
                        ' that span.
                        srcFFA.Select(srcFFA.Find(ara(i)), ara(i).Length)
                        ' Only the key's own length is selected, so whatever followed the key on
                        ' that line stays after the inserted "// [". With key K, the line "K
                        ' iw5_smaw" becomes "K javelin // [ iw5_smaw" when Javelin is picked. The
                        ' new text still starts with K, so a later pick matches it again and
                        ' stacks another segment in front, e.g. "K stinger // [ javelin // [
                        ' iw5_smaw".
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[1].weapon iw5_smaw // ["
                    End If
                Next
            End If

            ' Each weapon test is its own If, not an ElseIf, so all six comparisons run on every
            ' event. The item names differ, so at most one branch can match. The name shown in the
            ' list is not always the word written to the text: SMAW writes iw5_smaw, M320 GLM
            ' writes m320 and RPG-7 writes rpg. The other names are written in lower case.
            If Launchers1.SelectedItem = "Javelin" Then
                ' The key is 63 characters long. All six weapon blocks for this class use the same
                ' key, so whichever weapon is picked, the edit lands on the same line.
                Dim ara() As String = {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[1].weapon"}
                For i As Integer = 0 To ara.Length - 1
                    If srcFFA.Find(ara(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        ' Worked example: if the key starts at offset 100, Select(100, 63) covers
                        ' offsets 100 to 162. The key ends at 162 and the rest of the line begins
                        ' at 163.
                        srcFFA.Select(srcFFA.Find(ara(i)), ara(i).Length)
                        ' The key is replaced by a 76-character string: the same 63-character key,
                        ' then " javelin // [" (13 characters). Every later offset in the text
                        ' moves 13 places to the right. Because the new text still begins with the
                        ' key, the next Find returns the same start offset of 100.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[1].weapon javelin // ["
                    End If
                Next

            End If

            ' Changing the pick from Javelin to Stinger runs only this block. The Javelin word
            ' written on the earlier pick is not removed; it stays behind the new segment in the
            ' line.
            If Launchers1.SelectedItem = "Stinger" Then
                Dim ara() As String = {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[1].weapon"}
                For i As Integer = 0 To ara.Length - 1

                    ' MatchCase makes this check need the exact spelling, capital O in gameOpt
                    ' included. A line that differs only in case fails here, and nothing is
                    ' written for this pick.
                    If srcFFA.Find(ara(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(ara(i)), ara(i).Length)
                        ' The inserted "stinger // [" segment is 13 characters after the key's
                        ' space, the same length as the javelin one. Text after the key therefore
                        ' shifts by the same amount for either weapon.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[1].weapon stinger // ["
                    End If
                Next

            End If

            ' The XM25 item is written as xm25. Only the case of the letters changes between the
            ' list name and the written word.
            If Launchers1.SelectedItem = "XM25" Then
                Dim ara() As String = {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[1].weapon"}
                For i As Integer = 0 To ara.Length - 1
                    If srcFFA.Find(ara(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(ara(i)), ara(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[1].weapon xm25 // ["
                    End If
                Next

            End If

            ' The list name "M320 GLM" contains a space and a suffix. The comparison needs the
            ' whole string, but only m320 reaches the text.
            If Launchers1.SelectedItem = "M320 GLM" Then
                Dim ara() As String = {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[1].weapon"}
                For i As Integer = 0 To ara.Length - 1

                    If srcFFA.Find(ara(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(ara(i)), ara(i).Length)
                        ' " m320 // [" is 10 characters, so the line grows by 10 past the end of
                        ' the key. In the offset-100 example the replacement ends at offset 172.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[1].weapon m320 // ["
                    End If
                Next

            End If

            ' RPG-7 is written as rpg. The double space in the literal makes the replacement 73
            ' characters: 63 for the key plus "  rpg // [" (10). That is the same growth as m320
            ' even though the word is shorter.
            If Launchers1.SelectedItem = "RPG-7" Then
                Dim ara() As String = {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[1].weapon"}
                For i As Integer = 0 To ara.Length - 1
                    If srcFFA.Find(ara(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(ara(i)), ara(i).Length)
                        ' The literal has two spaces between "weapon" and "rpg", unlike the other
                        ' five weapons. Any step that reads this line back sees that spacing.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[1].weapon  rpg // ["
                    End If
                Next

            End If
        End If

        ' Same steps as CustomClass5, with allies.[3].
        If lblCCA1.Text = "CustomClass4" Then

            ' The class tests are also separate If statements, but lblCCA1.Text holds one value,
            ' so at most one class block does any work per event. The keys of different classes
            ' differ only in the digit inside allies.[N]. A search for allies.[3] therefore never
            ' lands on another class's line.
            If Launchers1.SelectedItem = "SMAW" Then

                ' This key is also 63 characters long, because only the class digit differs. The
                ' offsets in the CustomClass5 example hold here unchanged.
                Dim ara() As String = {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[1].weapon"}
                For i As Integer = 0 To ara.Length - 1
                    If srcFFA.Find(ara(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(ara(i)), ara(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[1].weapon iw5_smaw // ["
                    End If
                Next
            End If

            ' Picking Javelin with CustomClass4 shown edits only the allies.[3] line. The
            ' allies.[4] line keeps whatever an earlier pick wrote to it.
            If Launchers1.SelectedItem = "Javelin" Then
                Dim ara() As String = {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[1].weapon"}
                For i As Integer = 0 To ara.Length - 1
                    If srcFFA.Find(ara(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(ara(i)), ara(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[1].weapon javelin // ["
                    End If
                Next

            End If

            If Launchers1.SelectedItem = "Stinger" Then
                Dim ara() As String = {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[1].weapon"}
                For i As Integer = 0 To ara.Length - 1

                    If srcFFA.Find(ara(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(ara(i)), ara(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[1].weapon stinger // ["
                    End If
                Next

            End If

            If Launchers1.SelectedItem = "XM25" Then
                Dim ara() As String = {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[1].weapon"}
                For i As Integer = 0 To ara.Length - 1
                    If srcFFA.Find(ara(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(ara(i)), ara(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[1].weapon xm25 // ["
                    End If
                Next

            End If

            If Launchers1.SelectedItem = "M320 GLM" Then
                Dim ara() As String = {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[1].weapon"}
                For i As Integer = 0 To ara.Length - 1

                    If srcFFA.Find(ara(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(ara(i)), ara(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[1].weapon m320 // ["
                    End If
                Next
            End If

            ' The RPG-7 literal for this class has the same double space as the CustomClass5 one.
            If Launchers1.SelectedItem = "RPG-7" Then
                Dim ara() As String = {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[1].weapon"}
                For i As Integer = 0 To ara.Length - 1
                    If srcFFA.Find(ara(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(ara(i)), ara(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[1].weapon  rpg // ["
                    End If
                Next

            End If
        End If

        ' Same steps as CustomClass5, with allies.[2].
        If lblCCA1.Text = "CustomClass3" Then

            ' CustomClass3 targets allies.[2]. A key earlier in the text than the intended line,
            ' for example inside an existing comment, is still the one rewritten, because Find
            ' returns the first occurrence.
            If Launchers1.SelectedItem = "SMAW" Then

                Dim ara() As String = {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[1].weapon"}
                For i As Integer = 0 To ara.Length - 1
                    If srcFFA.Find(ara(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(ara(i)), ara(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[1].weapon iw5_smaw // ["
                    End If
                Next
            End If

            ' The six item tests in this class repeat the same comparisons as the blocks above.
            ' Changing a weapon name therefore means editing it in every class block and in the
            ' picture checks at the end.
            If Launchers1.SelectedItem = "Javelin" Then
                Dim ara() As String = {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[1].weapon"}
                For i As Integer = 0 To ara.Length - 1
                    If srcFFA.Find(ara(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(ara(i)), ara(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[1].weapon javelin // ["
                    End If
                Next

            End If

            If Launchers1.SelectedItem = "Stinger" Then
                Dim ara() As String = {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[1].weapon"}
                For i As Integer = 0 To ara.Length - 1

                    If srcFFA.Find(ara(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(ara(i)), ara(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[1].weapon stinger // ["
                    End If
                Next

            End If

            If Launchers1.SelectedItem = "XM25" Then
                Dim ara() As String = {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[1].weapon"}
                For i As Integer = 0 To ara.Length - 1
                    If srcFFA.Find(ara(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(ara(i)), ara(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[1].weapon xm25 // ["
                    End If
                Next

            End If

            If Launchers1.SelectedItem = "M320 GLM" Then
                Dim ara() As String = {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[1].weapon"}
                For i As Integer = 0 To ara.Length - 1

                    If srcFFA.Find(ara(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(ara(i)), ara(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[1].weapon m320 // ["
                    End If
                Next
            End If

            ' After this block the CustomClass3 branch ends. The remaining class tests still
            ' evaluate lblCCA1.Text, but none of them can match the same label value.
            If Launchers1.SelectedItem = "RPG-7" Then
                Dim ara() As String = {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[1].weapon"}
                For i As Integer = 0 To ara.Length - 1
                    If srcFFA.Find(ara(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(ara(i)), ara(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[1].weapon  rpg // ["
                    End If
                Next

            End If
        End If


        ' Same steps as CustomClass5, with allies.[1].
        If lblCCA1.Text = "CustomClass2" Then

            ' CustomClass2 targets allies.[1]. Its key contains "[1]" twice, once for the class
            ' and once for weaponSetups. Only the whole 63-character key is searched, so the
            ' repeat causes no false match.
            If Launchers1.SelectedItem = "SMAW" Then

                Dim ara() As String = {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[1].weapon"}
                For i As Integer = 0 To ara.Length - 1
                    If srcFFA.Find(ara(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(ara(i)), ara(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[1].weapon iw5_smaw // ["
                    End If
                Next
            End If

            ' As in the other classes, a successful edit here leaves the selection on the inserted
            ' text and the caret just after it. The insertion point in srcFFA moves with every
            ' pick.
            If Launchers1.SelectedItem = "Javelin" Then
                Dim ara() As String = {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[1].weapon"}
                For i As Integer = 0 To ara.Length - 1
                    If srcFFA.Find(ara(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(ara(i)), ara(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[1].weapon javelin // ["
                    End If
                Next

            End If

            If Launchers1.SelectedItem = "Stinger" Then
                Dim ara() As String = {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[1].weapon"}
                For i As Integer = 0 To ara.Length - 1

                    If srcFFA.Find(ara(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(ara(i)), ara(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[1].weapon stinger // ["
                    End If
                Next

            End If

            If Launchers1.SelectedItem = "XM25" Then
                Dim ara() As String = {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[1].weapon"}
                For i As Integer = 0 To ara.Length - 1
                    If srcFFA.Find(ara(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(ara(i)), ara(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[1].weapon xm25 // ["
                    End If
                Next

            End If

            If Launchers1.SelectedItem = "M320 GLM" Then
                Dim ara() As String = {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[1].weapon"}
                For i As Integer = 0 To ara.Length - 1

                    If srcFFA.Find(ara(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(ara(i)), ara(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[1].weapon m320 // ["
                    End If
                Next

            End If

            If Launchers1.SelectedItem = "RPG-7" Then
                Dim ara() As String = {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[1].weapon"}
                For i As Integer = 0 To ara.Length - 1
                    If srcFFA.Find(ara(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(ara(i)), ara(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[1].weapon  rpg // ["
                    End If
                Next

            End If
        End If


        ' Same steps as CustomClass5, with allies.[0].
        If lblCCA1.Text = "CustomClass1" Then

            ' CustomClass1 targets allies.[0], the lowest index used here. A label such as
            ' CustomClass6, or any other text, matches none of the five class tests, so the event
            ' skips straight to the picture step.
            If Launchers1.SelectedItem = "SMAW" Then

                Dim ara() As String = {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].weapon"}
                For i As Integer = 0 To ara.Length - 1
                    If srcFFA.Find(ara(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(ara(i)), ara(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].weapon iw5_smaw // ["
                    End If
                Next
            End If

            ' With CustomClass1 shown, picking Javelin on a line that holds the key at offset 0
            ' selects offsets 0 to 62. The replacement then occupies offsets 0 to 75.
            If Launchers1.SelectedItem = "Javelin" Then
                Dim ara() As String = {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].weapon"}
                For i As Integer = 0 To ara.Length - 1
                    If srcFFA.Find(ara(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(ara(i)), ara(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].weapon javelin // ["
                    End If
                Next

            End If

            If Launchers1.SelectedItem = "Stinger" Then
                Dim ara() As String = {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].weapon"}
                For i As Integer = 0 To ara.Length - 1

                    If srcFFA.Find(ara(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(ara(i)), ara(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].weapon stinger // ["
                    End If
                Next

            End If

            If Launchers1.SelectedItem = "XM25" Then
                Dim ara() As String = {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].weapon"}
                For i As Integer = 0 To ara.Length - 1
                    If srcFFA.Find(ara(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(ara(i)), ara(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].weapon xm25 // ["
                    End If
                Next

            End If

            ' The M320 block for this class writes the same m320 word as the other classes. Only
            ' the allies index in the literal changes.
            If Launchers1.SelectedItem = "M320 GLM" Then
                Dim ara() As String = {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].weapon"}
                For i As Integer = 0 To ara.Length - 1

                    If srcFFA.Find(ara(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(ara(i)), ara(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].weapon m320 // ["
                    End If
                Next
            End If

            ' This is the last text edit in the method. Control then falls through to the picture
            ' step below whether or not any block above found its key.
            If Launchers1.SelectedItem = "RPG-7" Then
                Dim ara() As String = {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].weapon"}
                For i As Integer = 0 To ara.Length - 1
                    If srcFFA.Find(ara(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(ara(i)), ara(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].weapon  rpg // ["
                    End If
                Next

            End If
        End If



        ' This runs after the text edits no matter what lblCCA1 shows, including when no class
        ' matched or the key was missing. It always sets Team1Class1.ImgSec, whichever class was
        ' edited. An item not listed in these checks leaves the previous picture in place.
        If Launchers1.SelectedItem = "SMAW" Then
            ' The picture is set even when the text edit did nothing, for example when the key was
            ' missing. Team1Class1 can then show a launcher the text does not hold.
            Team1Class1.ImgSec.Image = My.Resources.smaw
        End If

        ' The resource names chosen here follow the written word, not the list name. SMAW shows
        ' smaw and RPG-7 shows rpg.
        If Launchers1.SelectedItem = "Javelin" Then
            Team1Class1.ImgSec.Image = My.Resources.javelin
        End If

        If Launchers1.SelectedItem = "Stinger" Then
            Team1Class1.ImgSec.Image = My.Resources.stinger
        End If


        ' These picture checks are separate If statements like the text blocks. Only the one
        ' matching the current item assigns an image.
        If Launchers1.SelectedItem = "XM25" Then
            Team1Class1.ImgSec.Image = My.Resources.xm25
        End If


        ' "M320 GLM" maps to the m320 resource, matching the word written to the text above.
        If Launchers1.SelectedItem = "M320 GLM" Then
            Team1Class1.ImgSec.Image = My.Resources.m320
        End If

        ' No branch clears ImgSec. If a later item matches none of these six names, including no
        ' selection, the last launcher picture stays on screen.
        If Launchers1.SelectedItem = "RPG-7" Then
            ' This assignment to ImgSec is the method's final step. Nothing after it resets the
            ' srcFFA selection, so the last edited span stays selected in the control.
            Team1Class1.ImgSec.Image = My.Resources.rpg
        End If


        'ENDING CCA1

    End Sub


End Class
