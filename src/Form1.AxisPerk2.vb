' Rewrites one setting line in the text held by the srcFFA rich text box when a perk is picked
' from ListPerk2, then shows that perk's picture on the Team1Class1 form. The handler reads lblCCA
' to learn which of five custom classes is being edited. It maps CustomClass1 through CustomClass5
' to the indices [0] through [4] in the key "gameOpt defaultClasses.axis.[N].class.perks.[2]". For
' the chosen perk it finds that key and overwrites it with the key, a value token and a trailing "
' // [" marker, so the rest of the original line stays after the marker. The picture update runs
' after the text edit and does not look at lblCCA, so it happens even when no class label matches.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every class block and the image block test the selection with separate If statements rather
    ''' than ElseIf. Within a block at most one perk branch can match, because the item text can
    ''' equal only one literal. When nothing is selected, SelectedItem is Nothing, which compares as
    ''' an empty string and matches no perk, so the handler then changes neither the text nor the
    ''' picture.
    ''' </summary>
    Private Sub ListPerk2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListPerk2.SelectedIndexChanged
        ' CustomClass5 maps to index [4]. The blocks that follow repeat the same pattern down to
        ' CustomClass1 at [0] and differ only in that index. A label text other than these five
        ' values skips every text edit and leaves srcFFA untouched.
        If lblCCA.Text = "CustomClass5" Then
            If ListPerk2.SelectedItem = "Quickdraw" Then
                ' The array holds a single key, so the loop runs exactly once. The key stops at
                ' perks.[2], so it matches the line no matter which value currently follows it.
                Dim TextSearch() As String = {"gameOpt defaultClasses.axis.[4].class.perks.[2]"}
                Dim i As Integer
                For i = 0 To TextSearch.Length - 1
                    ' Find returns -1 when the key is absent, so text without this line is left as
                    ' it is and no error is raised. Find reports only the first occurrence, so if
                    ' the key appears more than once, only the earliest copy is rewritten.
                    If srcFFA.Find(TextSearch(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        ' Selecting exactly the key's length means only the key itself is
                        ' replaced. Whatever followed it on the line, such as the previous perk
                        ' value, stays in place right after the inserted text.
                        srcFFA.Select(srcFFA.Find(TextSearch(i)), TextSearch(i).Length)
                        ' Worked example: a line reading "gameOpt
                        ' defaultClasses.axis.[4].class.perks.[2] X" becomes "gameOpt
                        ' defaultClasses.axis.[4].class.perks.[2] specialty_quickdraw // [ X". The
                        ' new text still starts with the key, so a later selection finds this same
                        ' line again and inserts its value at the front.
                        srcFFA.SelectedText = ("gameOpt defaultClasses.axis.[4].class.perks.[2] specialty_quickdraw //" & " [")
                    End If
                Next
            End If
            ' Hardline writes the token specialty_hardline. Apart from that token, this branch is
            ' the same as the Quickdraw one above.
            If ListPerk2.SelectedItem = "Hardline" Then
                Dim TextSearch() As String = {"gameOpt defaultClasses.axis.[4].class.perks.[2]"}
                Dim i As Integer
                For i = 0 To TextSearch.Length - 1
                    If srcFFA.Find(TextSearch(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(TextSearch(i)), TextSearch(i).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.axis.[4].class.perks.[2] specialty_hardline //" & " [")
                    End If
                Next
            End If
            ' The Blast Shield token is written with a leading underscore, unlike the tokens of
            ' the other four perks.
            If ListPerk2.SelectedItem = "Blast Shield" Then
                Dim TextSearch() As String = {"gameOpt defaultClasses.axis.[4].class.perks.[2]"}
                Dim i As Integer
                For i = 0 To TextSearch.Length - 1
                    If srcFFA.Find(TextSearch(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(TextSearch(i)), TextSearch(i).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.axis.[4].class.perks.[2] _specialty_blastshield //" & " [")
                    End If
                Next
            End If
            ' The list text Assassin is written as specialty_coldblooded, so the name shown to the
            ' user and the stored token differ. Any new list entry needs its own mapped token
            ' here.
            If ListPerk2.SelectedItem = "Assassin" Then
                Dim TextSearch() As String = {"gameOpt defaultClasses.axis.[4].class.perks.[2]"}
                Dim i As Integer
                For i = 0 To TextSearch.Length - 1
                    If srcFFA.Find(TextSearch(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(TextSearch(i)), TextSearch(i).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.axis.[4].class.perks.[2] specialty_coldblooded //" & " [")
                    End If
                Next
            End If
            ' Overkill is stored as specialty_twoprimaries, which is another case where the
            ' displayed name and the token differ.
            If ListPerk2.SelectedItem = "Overkill" Then
                Dim TextSearch() As String = {"gameOpt defaultClasses.axis.[4].class.perks.[2]"}
                Dim i As Integer
                For i = 0 To TextSearch.Length - 1
                    If srcFFA.Find(TextSearch(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(TextSearch(i)), TextSearch(i).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.axis.[4].class.perks.[2] specialty_twoprimaries //" & " [")
                    End If
                Next
            End If
        End If
        ' CustomClass4 edits index [3]. The perk-to-token mapping is the same as in the
        ' CustomClass5 block, so changing or adding a token means editing every one of the five
        ' class blocks.
        If lblCCA.Text = "CustomClass4" Then
            If ListPerk2.SelectedItem = "Quickdraw" Then
                ' Only the class index changes from block to block. The trailing perks.[2] is
                ' fixed in every key, because that slot is the one this list controls.
                Dim TextSearch() As String = {"gameOpt defaultClasses.axis.[3].class.perks.[2]"}
                Dim i As Integer
                For i = 0 To TextSearch.Length - 1
                    If srcFFA.Find(TextSearch(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(TextSearch(i)), TextSearch(i).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.axis.[3].class.perks.[2] specialty_quickdraw //" & " [")
                    End If
                Next
            End If
            If ListPerk2.SelectedItem = "Hardline" Then
                Dim TextSearch() As String = {"gameOpt defaultClasses.axis.[3].class.perks.[2]"}
                Dim i As Integer
                For i = 0 To TextSearch.Length - 1
                    If srcFFA.Find(TextSearch(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(TextSearch(i)), TextSearch(i).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.axis.[3].class.perks.[2] specialty_hardline //" & " [")
                    End If
                Next
            End If
            If ListPerk2.SelectedItem = "Blast Shield" Then
                Dim TextSearch() As String = {"gameOpt defaultClasses.axis.[3].class.perks.[2]"}
                Dim i As Integer
                For i = 0 To TextSearch.Length - 1
                    If srcFFA.Find(TextSearch(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(TextSearch(i)), TextSearch(i).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.axis.[3].class.perks.[2] _specialty_blastshield //" & " [")
                    End If
                Next
            End If
            If ListPerk2.SelectedItem = "Assassin" Then
                Dim TextSearch() As String = {"gameOpt defaultClasses.axis.[3].class.perks.[2]"}
                Dim i As Integer
                For i = 0 To TextSearch.Length - 1
                    If srcFFA.Find(TextSearch(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(TextSearch(i)), TextSearch(i).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.axis.[3].class.perks.[2] specialty_coldblooded //" & " [")
                    End If
                Next
            End If
            If ListPerk2.SelectedItem = "Overkill" Then
                Dim TextSearch() As String = {"gameOpt defaultClasses.axis.[3].class.perks.[2]"}
                Dim i As Integer
                For i = 0 To TextSearch.Length - 1
                    If srcFFA.Find(TextSearch(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(TextSearch(i)), TextSearch(i).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.axis.[3].class.perks.[2] specialty_twoprimaries //" & " [")
                    End If
                Next
            End If
        End If
        ' CustomClass3 edits index [2]. Here the class index and the perk slot happen to share the
        ' value 2, but they are separate parts of the key.
        If lblCCA.Text = "CustomClass3" Then
            If ListPerk2.SelectedItem = "Quickdraw" Then
                Dim TextSearch() As String = {"gameOpt defaultClasses.axis.[2].class.perks.[2]"}
                Dim i As Integer
                For i = 0 To TextSearch.Length - 1
                    If srcFFA.Find(TextSearch(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(TextSearch(i)), TextSearch(i).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.axis.[2].class.perks.[2] specialty_quickdraw //" & " [")
                    End If
                Next
            End If
            If ListPerk2.SelectedItem = "Hardline" Then
                Dim TextSearch() As String = {"gameOpt defaultClasses.axis.[2].class.perks.[2]"}
                Dim i As Integer
                For i = 0 To TextSearch.Length - 1
                    If srcFFA.Find(TextSearch(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(TextSearch(i)), TextSearch(i).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.axis.[2].class.perks.[2] specialty_hardline //" & " [")
                    End If
                Next
            End If
            If ListPerk2.SelectedItem = "Blast Shield" Then
                Dim TextSearch() As String = {"gameOpt defaultClasses.axis.[2].class.perks.[2]"}
                Dim i As Integer
                For i = 0 To TextSearch.Length - 1
                    If srcFFA.Find(TextSearch(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(TextSearch(i)), TextSearch(i).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.axis.[2].class.perks.[2] _specialty_blastshield //" & " [")
                    End If
                Next
            End If
            If ListPerk2.SelectedItem = "Assassin" Then
                Dim TextSearch() As String = {"gameOpt defaultClasses.axis.[2].class.perks.[2]"}
                Dim i As Integer
                For i = 0 To TextSearch.Length - 1
                    If srcFFA.Find(TextSearch(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(TextSearch(i)), TextSearch(i).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.axis.[2].class.perks.[2] specialty_coldblooded //" & " [")
                    End If
                Next
            End If
            If ListPerk2.SelectedItem = "Overkill" Then
                Dim TextSearch() As String = {"gameOpt defaultClasses.axis.[2].class.perks.[2]"}
                Dim i As Integer
                For i = 0 To TextSearch.Length - 1
                    If srcFFA.Find(TextSearch(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(TextSearch(i)), TextSearch(i).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.axis.[2].class.perks.[2] specialty_twoprimaries //" & " [")
                    End If
                Next
            End If
        End If
        ' CustomClass2 edits index [1], with the same five perk branches and tokens as the blocks
        ' above.
        If lblCCA.Text = "CustomClass2" Then
            If ListPerk2.SelectedItem = "Quickdraw" Then
                Dim TextSearch() As String = {"gameOpt defaultClasses.axis.[1].class.perks.[2]"}
                Dim i As Integer
                For i = 0 To TextSearch.Length - 1
                    If srcFFA.Find(TextSearch(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(TextSearch(i)), TextSearch(i).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.axis.[1].class.perks.[2] specialty_quickdraw //" & " [")
                    End If
                Next
            End If
            If ListPerk2.SelectedItem = "Hardline" Then
                Dim TextSearch() As String = {"gameOpt defaultClasses.axis.[1].class.perks.[2]"}
                Dim i As Integer
                For i = 0 To TextSearch.Length - 1
                    If srcFFA.Find(TextSearch(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(TextSearch(i)), TextSearch(i).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.axis.[1].class.perks.[2] specialty_hardline //" & " [")
                    End If
                Next
            End If
            If ListPerk2.SelectedItem = "Blast Shield" Then
                Dim TextSearch() As String = {"gameOpt defaultClasses.axis.[1].class.perks.[2]"}
                Dim i As Integer
                For i = 0 To TextSearch.Length - 1
                    If srcFFA.Find(TextSearch(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(TextSearch(i)), TextSearch(i).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.axis.[1].class.perks.[2] _specialty_blastshield //" & " [")
                    End If
                Next
            End If
            If ListPerk2.SelectedItem = "Assassin" Then
                Dim TextSearch() As String = {"gameOpt defaultClasses.axis.[1].class.perks.[2]"}
                Dim i As Integer
                For i = 0 To TextSearch.Length - 1
                    If srcFFA.Find(TextSearch(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(TextSearch(i)), TextSearch(i).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.axis.[1].class.perks.[2] specialty_coldblooded //" & " [")
                    End If
                Next
            End If
            ' The search key and the replacement must use the same index. Otherwise the rewritten
            ' line would no longer start with the searched key, and later selections would not
            ' find it.
            If ListPerk2.SelectedItem = "Overkill" Then
                Dim TextSearch() As String = {"gameOpt defaultClasses.axis.[1].class.perks.[2]"}
                Dim i As Integer
                For i = 0 To TextSearch.Length - 1
                    If srcFFA.Find(TextSearch(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(TextSearch(i)), TextSearch(i).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.axis.[1].class.perks.[2] specialty_twoprimaries //" & " [")
                    End If
                Next
            End If
        End If
        ' CustomClass1 edits index [0], the lowest class index. After this block the text edit is
        ' finished, whichever class matched.
        If lblCCA.Text = "CustomClass1" Then
            If ListPerk2.SelectedItem = "Quickdraw" Then
                ' The key must match the file text exactly, including the spaces and the dots
                ' before each bracketed index, or Find returns -1 and nothing is written.
                Dim TextSearch() As String = {"gameOpt defaultClasses.axis.[0].class.perks.[2]"}
                Dim i As Integer
                For i = 0 To TextSearch.Length - 1
                    If srcFFA.Find(TextSearch(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(TextSearch(i)), TextSearch(i).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.axis.[0].class.perks.[2] specialty_quickdraw //" & " [")
                    End If
                Next
            End If
            If ListPerk2.SelectedItem = "Hardline" Then
                Dim TextSearch() As String = {"gameOpt defaultClasses.axis.[0].class.perks.[2]"}
                Dim i As Integer
                For i = 0 To TextSearch.Length - 1
                    If srcFFA.Find(TextSearch(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(TextSearch(i)), TextSearch(i).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.axis.[0].class.perks.[2] specialty_hardline //" & " [")
                    End If
                Next
            End If
            If ListPerk2.SelectedItem = "Blast Shield" Then
                Dim TextSearch() As String = {"gameOpt defaultClasses.axis.[0].class.perks.[2]"}
                Dim i As Integer
                For i = 0 To TextSearch.Length - 1
                    If srcFFA.Find(TextSearch(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(TextSearch(i)), TextSearch(i).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.axis.[0].class.perks.[2] _specialty_blastshield //" & " [")
                    End If
                Next
            End If
            If ListPerk2.SelectedItem = "Assassin" Then
                Dim TextSearch() As String = {"gameOpt defaultClasses.axis.[0].class.perks.[2]"}
                Dim i As Integer
                For i = 0 To TextSearch.Length - 1
                    If srcFFA.Find(TextSearch(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(TextSearch(i)), TextSearch(i).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.axis.[0].class.perks.[2] specialty_coldblooded //" & " [")
                    End If
                Next
            End If
            If ListPerk2.SelectedItem = "Overkill" Then
                Dim TextSearch() As String = {"gameOpt defaultClasses.axis.[0].class.perks.[2]"}
                Dim i As Integer
                For i = 0 To TextSearch.Length - 1
                    If srcFFA.Find(TextSearch(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(TextSearch(i)), TextSearch(i).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.axis.[0].class.perks.[2] specialty_twoprimaries //" & " [")
                    End If
                Next
            End If
        End If
        ' This block runs for any class label, so the picture changes even when no text was
        ' edited. My.Forms returns the project's default instance of Team1Class1 and creates it if
        ' needed, so the image goes to that instance and not to a copy made with New.
        If ListPerk2.SelectedItem = "Quickdraw" Then
            My.Forms.Team1Class1.ImgPerk2.Image = My.Resources.quickdra
        End If
        If ListPerk2.SelectedItem = "Blast Shield" Then
            ' Each perk uses its own resource image, so a new perk needs both a token branch in
            ' every class block and an image branch here.
            My.Forms.Team1Class1.ImgPerk2.Image = My.Resources.blastsh
        End If
        If ListPerk2.SelectedItem = "Hardline" Then
            My.Forms.Team1Class1.ImgPerk2.Image = My.Resources.hardliner
        End If
        If ListPerk2.SelectedItem = "Assassin" Then
            My.Forms.Team1Class1.ImgPerk2.Image = My.Resources.assassin
        End If
        ' A selection other than these five perks matches no branch, so the picture shown before
        ' stays in place.
        If ListPerk2.SelectedItem = "Overkill" Then
            My.Forms.Team1Class1.ImgPerk2.Image = My.Resources.overkill
        End If
    End Sub
End Class
