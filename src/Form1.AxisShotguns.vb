Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every shotgun pick. The first half writes the weapon into srcFFA for the class named
    ''' in lblCCA. The second half ignores lblCCA and sets the picture and refills the proficiency
    ''' and attachment lists. If lblCCA holds none of CustomClass1 to CustomClass5, only the second
    ''' half has any effect.
    ''' </summary>
    Private Sub Shoutgun_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Shoutgun.SelectedIndexChanged
        ' CustomClassN maps to axis class index N-1, so CustomClass5 writes axis.[4] and
        ' CustomClass1 writes axis.[0]. Only the axis team and weaponSetups.[0] are touched in
        ' this method.
        If lblCCA.Text = "CustomClass5" Then
            ' The strings compared here have to match the items in Shoutgun. The weapon name
            ' written to the text is not the display name; for example, "KSG12" writes iw5_ksg and
            ' "MODELL1887" writes iw5_1887.
            If Shoutgun.SelectedItem = "USAS12" Then
                ' The check uses MatchCase, so the key must match the configuration text exactly,
                ' including case, spaces and the bracketed indices.
                Dim ToFind As String() = {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].weapon"}
                ' ToFind and i are declared inside this If block, so every branch in the method
                ' can declare its own pair under the same names without a clash. Each pair exists
                ' only until the matching End If.
                Dim i As Integer
                ' ToFind holds a single key, so this loop runs once. Adding more keys to the array
                ' would repeat the check-and-replace for each of them.
                For i = 0 To ToFind.Length - 1
                    ' Find returns -1 when the key is not in the text. In that case nothing is
                    ' written, but the picture and the lists below are still changed.
                    If srcFFA.Find(ToFind(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        ' Find returns the position of the first match only. If the key appears
                        ' more than once in srcFFA, only the first occurrence is rewritten.
                        srcFFA.Select(srcFFA.Find(ToFind(i)), ToFind(i).Length)
                        ' Only the key text is selected and replaced, so whatever followed the key
                        ' on that line stays in place after the inserted " // [". For example,
                        ' picking USAS12 turns "...weapon iw5_aa12 // [" into "...weapon
                        ' iw5_usas12 // [ iw5_aa12 // [". The key stays at the front, so each
                        ' later pick finds the same spot and adds one more segment to the line.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].weapon iw5_usas12 // ["
                    End If
                Next i
            End If

            ' Each If is tested on its own, but SelectedItem holds one value, so at most one
            ' branch per class block writes to the text.
            If Shoutgun.SelectedItem = "KSG12" Then
                ' This branch searches for the same axis.[4] key as the USAS12 branch above. Only
                ' the weapon token in the replacement text tells the six CustomClass5 branches
                ' apart.
                Dim ToFind As String() = {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To ToFind.Length - 1
                    ' When Find succeeds on a RichTextBox, it also highlights the match. The
                    ' Select call below then sets the selection explicitly: it starts at a found
                    ' position and spans exactly the key's length.
                    If srcFFA.Find(ToFind(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        ' The key is 61 characters long. The length is the same for every class
                        ' index from [0] to [4], because each index is a single digit, and that
                        ' count is the selection length used here.
                        srcFFA.Select(srcFFA.Find(ToFind(i)), ToFind(i).Length)
                        ' KSG12 is written as iw5_ksg, without the trailing 12 used in the display
                        ' name.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].weapon iw5_ksg // ["
                    End If
                Next i
            End If

            ' SPAS-12 and AA-12 keep their hyphens because the test is against the list entry
            ' text. The tokens written into srcFFA, iw5_spas12 and iw5_aa12, have no hyphen.
            If Shoutgun.SelectedItem = "SPAS-12" Then
                Dim ToFind As String() = {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To ToFind.Length - 1
                    If srcFFA.Find(ToFind(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(ToFind(i)), ToFind(i).Length)
                        ' The replacement is 77 characters against the 61 selected. So each
                        ' SPAS-12 pick for this class lengthens srcFFA by 16 characters: 11 for '
                        ' iw5_spas12' and 5 for ' // ['.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].weapon iw5_spas12 // ["
                    End If
                Next i
            End If

            ' SelectedItem is an Object, so this = is a late-bound comparison. If no entry is
            ' selected, SelectedItem is Nothing, which VB compares as an empty string, so none of
            ' the six tests match.
            If Shoutgun.SelectedItem = "AA-12" Then
                Dim ToFind As String() = {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To ToFind.Length - 1
                    If srcFFA.Find(ToFind(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(ToFind(i)), ToFind(i).Length)
                        ' For AA-12 the inserted text is 75 characters, 14 more than the
                        ' 61-character key: ' iw5_aa12' adds 9 and ' // [' adds 5.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].weapon iw5_aa12 // ["
                    End If
                Next i
            End If

            ' The string STRIKER appears once in each of the five class blocks and once in the
            ' picture half. Renaming the list entry therefore means changing all six comparisons,
            ' or one half stops reacting.
            If Shoutgun.SelectedItem = "STRIKER" Then
                Dim ToFind As String() = {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To ToFind.Length - 1
                    If srcFFA.Find(ToFind(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(ToFind(i)), ToFind(i).Length)
                        ' Striker is written as iw5_striker. With the 61-character key this gives
                        ' a 78-character replacement, so the line grows by 17 characters on every
                        ' pick.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].weapon iw5_striker // ["
                    End If
                Next i
            End If

            ' MODELL1887 is the last CustomClass5 test. After it, control falls to End If and then
            ' to the CustomClass4 test, which is false when lblCCA holds CustomClass5; the same
            ' holds for the remaining class tests.
            If Shoutgun.SelectedItem = "MODELL1887" Then
                Dim ToFind As String() = {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To ToFind.Length - 1
                    If srcFFA.Find(ToFind(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        ' Select followed by the SelectedText assignment replaces only the chosen
                        ' range. Afterwards the caret sits just after the inserted text, with
                        ' nothing selected.
                        srcFFA.Select(srcFFA.Find(ToFind(i)), ToFind(i).Length)
                        ' MODELL1887 is written as iw5_1887, and its picture below comes from
                        ' My.Resources._1187.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].weapon iw5_1887 // ["
                    End If
                Next i
            End If

        End If
        ' CustomClass4 maps to axis.[3]. In each branch, the search key and the replacement text
        ' must use the same index, or the rewritten line will name another class.
        If lblCCA.Text = "CustomClass4" Then
            ' The class blocks are tested in the order 5, 4, 3, 2, 1. Because lblCCA.Text holds
            ' one string, at most one block writes, so this order does not affect the result.
            If Shoutgun.SelectedItem = "USAS12" Then
                Dim ToFind As String() = {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To ToFind.Length - 1
                    ' The full bracketed index is part of the key. A search for axis.[3] therefore
                    ' cannot match the axis.[4] line, even though the two keys differ only in that
                    ' one digit.
                    If srcFFA.Find(ToFind(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(ToFind(i)), ToFind(i).Length)
                        ' With CustomClass4 and USAS12, '...axis.[3]...weapon iw5_aa12 // ['
                        ' becomes '...axis.[3]...weapon iw5_usas12 // [ iw5_aa12 // ['. The
                        ' axis.[4] line stays as it was.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].weapon iw5_usas12 // ["
                    End If
                Next i
            End If

            If Shoutgun.SelectedItem = "KSG12" Then
                Dim ToFind As String() = {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To ToFind.Length - 1
                    If srcFFA.Find(ToFind(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(ToFind(i)), ToFind(i).Length)
                        ' Picking KSG12 under CustomClass4 replaces the 61-character key with 74
                        ' characters. srcFFA grows by 13, and every character after this point
                        ' moves 13 places later.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].weapon iw5_ksg // ["
                    End If
                Next i
            End If

            If Shoutgun.SelectedItem = "SPAS-12" Then
                Dim ToFind As String() = {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To ToFind.Length - 1
                    If srcFFA.Find(ToFind(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(ToFind(i)), ToFind(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].weapon iw5_spas12 // ["
                    End If
                Next i
            End If

            ' AA-12 for CustomClass4 writes iw5_aa12 after the axis.[3] key. The replacement is 75
            ' characters, 14 more than what is selected.
            If Shoutgun.SelectedItem = "AA-12" Then
                Dim ToFind As String() = {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To ToFind.Length - 1
                    If srcFFA.Find(ToFind(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(ToFind(i)), ToFind(i).Length)
                        ' Only the weapon token varies among these branches; the key, the index
                        ' and the ' // [' suffix are shared. A change to the suffix therefore has
                        ' to be made in all 30 replacement strings, six per class across five
                        ' classes.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].weapon iw5_aa12 // ["
                    End If
                Next i
            End If

            If Shoutgun.SelectedItem = "STRIKER" Then
                Dim ToFind As String() = {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To ToFind.Length - 1
                    If srcFFA.Find(ToFind(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(ToFind(i)), ToFind(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].weapon iw5_striker // ["
                    End If
                Next i
            End If

            If Shoutgun.SelectedItem = "MODELL1887" Then
                Dim ToFind As String() = {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To ToFind.Length - 1
                    If srcFFA.Find(ToFind(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(ToFind(i)), ToFind(i).Length)
                        ' This is the last CustomClass4 write. From here control goes to the
                        ' CustomClass3 test, and nothing so far has touched the picture or any
                        ' list.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].weapon iw5_1887 // ["
                    End If
                Next i
            End If
        End If

        ' CustomClass3 maps to axis.[2]. The key and the replacement text must carry the same
        ' index.
        If lblCCA.Text = "CustomClass3" Then
            ' CustomClass3 repeats the same six branches with axis.[2] in both the key and the
            ' replacement. As a result, the same weapon picked for two classes edits two different
            ' lines.
            If Shoutgun.SelectedItem = "USAS12" Then
                Dim ToFind As String() = {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To ToFind.Length - 1
                    If srcFFA.Find(ToFind(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(ToFind(i)), ToFind(i).Length)
                        ' Picking USAS12 twice for CustomClass3 adds 16 characters each time.
                        ' After two picks the line holds ' iw5_usas12 // [ iw5_usas12 // [' in
                        ' front of its old remainder, 32 characters longer.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].weapon iw5_usas12 // ["
                    End If
                Next i
            End If

            If Shoutgun.SelectedItem = "KSG12" Then
                Dim ToFind As String() = {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To ToFind.Length - 1
                    If srcFFA.Find(ToFind(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(ToFind(i)), ToFind(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].weapon iw5_ksg // ["
                    End If
                Next i
            End If

            If Shoutgun.SelectedItem = "SPAS-12" Then
                Dim ToFind As String() = {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To ToFind.Length - 1
                    If srcFFA.Find(ToFind(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(ToFind(i)), ToFind(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].weapon iw5_spas12 // ["
                    End If
                Next i
            End If

            If Shoutgun.SelectedItem = "AA-12" Then
                Dim ToFind As String() = {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To ToFind.Length - 1
                    If srcFFA.Find(ToFind(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(ToFind(i)), ToFind(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].weapon iw5_aa12 // ["
                    End If
                Next i
            End If

            If Shoutgun.SelectedItem = "STRIKER" Then
                Dim ToFind As String() = {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To ToFind.Length - 1
                    If srcFFA.Find(ToFind(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(ToFind(i)), ToFind(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].weapon iw5_striker // ["
                    End If
                Next i
            End If

            If Shoutgun.SelectedItem = "MODELL1887" Then
                Dim ToFind As String() = {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To ToFind.Length - 1
                    If srcFFA.Find(ToFind(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(ToFind(i)), ToFind(i).Length)
                        ' MODELL1887 for CustomClass3 turns the key into '...axis.[2]...weapon
                        ' iw5_1887 // ['. That is 75 characters, 14 more than the key.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].weapon iw5_1887 // ["
                    End If
                Next i
            End If
        End If
        ' CustomClass2 maps to axis.[1]. The key and the replacement text must carry the same
        ' index.
        If lblCCA.Text = "CustomClass2" Then
            ' A lblCCA value such as 'CustomClass2 ' with a trailing space matches none of the
            ' five class tests. In that case only the picture and the lists change.
            If Shoutgun.SelectedItem = "USAS12" Then
                Dim ToFind As String() = {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To ToFind.Length - 1
                    ' Find with only options searches the whole text from the start. So the
                    ' position of the axis.[1] line among the other class lines does not matter;
                    ' only its exact key is looked for.
                    If srcFFA.Find(ToFind(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(ToFind(i)), ToFind(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].weapon iw5_usas12 // ["
                    End If
                Next i
            End If

            If Shoutgun.SelectedItem = "KSG12" Then
                Dim ToFind As String() = {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To ToFind.Length - 1
                    If srcFFA.Find(ToFind(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(ToFind(i)), ToFind(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].weapon iw5_ksg // ["
                    End If
                Next i
            End If

            If Shoutgun.SelectedItem = "SPAS-12" Then
                Dim ToFind As String() = {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To ToFind.Length - 1
                    If srcFFA.Find(ToFind(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(ToFind(i)), ToFind(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].weapon iw5_spas12 // ["
                    End If
                Next i
            End If

            ' Under CustomClass2, an AA-12 pick on a line that already reads iw5_aa12 still
            ' inserts another ' iw5_aa12 // ['. The code never checks what follows the key.
            If Shoutgun.SelectedItem = "AA-12" Then
                Dim ToFind As String() = {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To ToFind.Length - 1
                    If srcFFA.Find(ToFind(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(ToFind(i)), ToFind(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].weapon iw5_aa12 // ["
                    End If
                Next i
            End If

            If Shoutgun.SelectedItem = "STRIKER" Then
                Dim ToFind As String() = {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To ToFind.Length - 1
                    If srcFFA.Find(ToFind(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(ToFind(i)), ToFind(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].weapon iw5_striker // ["
                    End If
                Next i
            End If

            If Shoutgun.SelectedItem = "MODELL1887" Then
                Dim ToFind As String() = {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To ToFind.Length - 1
                    If srcFFA.Find(ToFind(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(ToFind(i)), ToFind(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].weapon iw5_1887 // ["
                    End If
                Next i
            End If
        End If
        ' CustomClass1 maps to axis.[0], the first class entry.
        If lblCCA.Text = "CustomClass1" Then
            ' CustomClass1 is the last class test. If lblCCA held CustomClass1, this is the only
            ' one of the five blocks that has written to srcFFA by the time the picture half
            ' starts.
            If Shoutgun.SelectedItem = "USAS12" Then
                Dim ToFind As String() = {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To ToFind.Length - 1
                    If srcFFA.Find(ToFind(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(ToFind(i)), ToFind(i).Length)
                        ' With CustomClass1 and USAS12, the axis.[0] line gains ' iw5_usas12 // ['
                        ' right after its key, 16 characters. The other four class lines keep
                        ' their text.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].weapon iw5_usas12 // ["
                    End If
                Next i
            End If

            If Shoutgun.SelectedItem = "KSG12" Then
                Dim ToFind As String() = {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To ToFind.Length - 1
                    If srcFFA.Find(ToFind(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(ToFind(i)), ToFind(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].weapon iw5_ksg // ["
                    End If
                Next i
            End If

            If Shoutgun.SelectedItem = "SPAS-12" Then
                Dim ToFind As String() = {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To ToFind.Length - 1
                    If srcFFA.Find(ToFind(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(ToFind(i)), ToFind(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].weapon iw5_spas12 // ["
                    End If
                Next i
            End If

            If Shoutgun.SelectedItem = "AA-12" Then
                Dim ToFind As String() = {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To ToFind.Length - 1
                    If srcFFA.Find(ToFind(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(ToFind(i)), ToFind(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].weapon iw5_aa12 // ["
                    End If
                Next i
            End If

            If Shoutgun.SelectedItem = "STRIKER" Then
                Dim ToFind As String() = {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To ToFind.Length - 1
                    If srcFFA.Find(ToFind(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(ToFind(i)), ToFind(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].weapon iw5_striker // ["
                    End If
                Next i
            End If

            If Shoutgun.SelectedItem = "MODELL1887" Then
                Dim ToFind As String() = {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].weapon"}
                Dim i As Integer
                For i = 0 To ToFind.Length - 1
                    If srcFFA.Find(ToFind(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(ToFind(i)), ToFind(i).Length)
                        ' This is the last write to srcFFA in the method. Everything after it
                        ' touches only Team1Class1.ImgPri, PriFertig, PriPerk1 and PriPerk2.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].weapon iw5_1887 // ["
                    End If
                Next i
            End If
        End If
        ' The picture always goes to Team1Class1.ImgPri, whichever CustomClass lblCCA names.
        If Shoutgun.SelectedItem = "USAS12" Then
            ' The picture is set whether or not the Find above succeeded. ImgPri can therefore
            ' show a shotgun that srcFFA does not name, for example when the key is missing from
            ' the text.
            Team1Class1.ImgPri.Image = My.Resources.usas12
            ' Clearing the items also drops the current selection. That is why "Finish" is
            ' selected again at the end of this block; without that step the list would have no
            ' selected entry.
            PriFertig.Items.Clear()
            ' Add appends in call order, so after Clear the list runs from Finish at index 0 to
            ' Damage at index 6. Any code that reads PriFertig by index relies on this order.
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Focis")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Melee")
            PriFertig.Items.Add("Range")
            PriFertig.Items.Add("Damage")
            ' This string has to stay identical to the "Finish" entry added above, or the
            ' selection will not land on it.
            PriFertig.SelectedItem = "Finish"

            ' Both attachment lists get the same five entries and no selected entry, so after any
            ' shotgun pick neither list has a choice made. Nothing here stops the same attachment
            ' being picked in both lists.
            PriPerk1.Items.Clear()
            ' After Clear and these five Adds, PriPerk1 holds exactly 5 entries, Grip at index 0
            ' through Extended Mags at index 4. Whatever an earlier pick had put there is gone.
            PriPerk1.Items.Add("Grip")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("Extended Mags")
            ' PriPerk2 is a separate control with its own item collection. It needs its own Clear
            ' and five Adds; filling PriPerk1 does not fill it.
            PriPerk2.Items.Clear()
            PriPerk2.Items.Add("Grip")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Red Dot Sight")
            PriPerk2.Items.Add("Holographic Sight")
            PriPerk2.Items.Add("Extended Mags")
        End If


        ' Every shotgun branch fills PriFertig, PriPerk1 and PriPerk2 with the same entries. Only
        ' the picture differs between branches, so changing a list means changing it in all six
        ' branches.
        If Shoutgun.SelectedItem = "KSG12" Then
            ' No Find step guards this half. For KSG12 the picture and lists change even when
            ' srcFFA is empty and the text half wrote nothing.
            Team1Class1.ImgPri.Image = My.Resources.ksg
            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Focis")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Melee")
            PriFertig.Items.Add("Range")
            PriFertig.Items.Add("Damage")
            ' Assigning SelectedItem selects the matching entry, which raises PriFertig's
            ' SelectedIndexChanged. Any handler for that list runs here, before PriPerk1 and
            ' PriPerk2 are refilled.
            PriFertig.SelectedItem = "Finish"

            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("Grip")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk2.Items.Clear()
            PriPerk2.Items.Add("Grip")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Red Dot Sight")
            PriPerk2.Items.Add("Holographic Sight")
            PriPerk2.Items.Add("Extended Mags")
        End If


        ' Each picture block tests SelectedItem again, even after an earlier block matched. The
        ' later tests are simply false, so the six blocks could be reordered without changing the
        ' outcome.
        If Shoutgun.SelectedItem = "SPAS-12" Then
            Team1Class1.ImgPri.Image = My.Resources.spas12
            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Focis")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Melee")
            PriFertig.Items.Add("Range")
            PriFertig.Items.Add("Damage")
            ' Finish was added first, so it is found at index 0 and PriFertig.SelectedIndex
            ' becomes 0 after this line.
            PriFertig.SelectedItem = "Finish"

            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("Grip")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk2.Items.Clear()
            PriPerk2.Items.Add("Grip")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Red Dot Sight")
            PriPerk2.Items.Add("Holographic Sight")
            PriPerk2.Items.Add("Extended Mags")
        End If


        ' The picture is My.Resources.aa12. The resource property name has no hyphen because a
        ' property name must be a valid identifier.
        If Shoutgun.SelectedItem = "AA-12" Then
            Team1Class1.ImgPri.Image = My.Resources.aa12
            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Focis")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Melee")
            PriFertig.Items.Add("Range")
            PriFertig.Items.Add("Damage")
            PriFertig.SelectedItem = "Finish"

            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("Grip")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk2.Items.Clear()
            PriPerk2.Items.Add("Grip")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Red Dot Sight")
            PriPerk2.Items.Add("Holographic Sight")
            PriPerk2.Items.Add("Extended Mags")
        End If


        ' If SelectedItem matches none of the six strings, for example after the selection is
        ' cleared, no block here runs. The previous picture and list entries stay as they were.
        If Shoutgun.SelectedItem = "STRIKER" Then
            Team1Class1.ImgPri.Image = My.Resources.striker
            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Focis")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Melee")
            PriFertig.Items.Add("Range")
            PriFertig.Items.Add("Damage")
            PriFertig.SelectedItem = "Finish"

            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("Grip")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk2.Items.Clear()
            PriPerk2.Items.Add("Grip")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Red Dot Sight")
            PriPerk2.Items.Add("Holographic Sight")
            PriPerk2.Items.Add("Extended Mags")
        End If


        ' MODELL1887 is the final check. After this block the handler returns, and nothing in the
        ' picture half reads srcFFA or lblCCA.
        If Shoutgun.SelectedItem = "MODELL1887" Then
            Team1Class1.ImgPri.Image = My.Resources._1187
            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Focis")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Melee")
            PriFertig.Items.Add("Range")
            PriFertig.Items.Add("Damage")
            PriFertig.SelectedItem = "Finish"

            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("Grip")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("Extended Mags")
            ' PriPerk2 is filled last. When the handler returns, the picture and all three lists
            ' reflect the pick made in Shoutgun, whichever class lblCCA named.
            PriPerk2.Items.Clear()
            PriPerk2.Items.Add("Grip")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Red Dot Sight")
            PriPerk2.Items.Add("Holographic Sight")
            PriPerk2.Items.Add("Extended Mags")
        End If


    End Sub
End Class
