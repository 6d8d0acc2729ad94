Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles a pick in ListTac in two separate passes. The first pass uses the class named in
    ''' lblCCA to choose which axis index has its perks.[6] line rewritten in srcFFA. The second
    ''' pass swaps the preview icon for the picked item. Both passes compare ListTac.SelectedItem
    ''' with the same display strings. If an entry in the list is renamed, it must be renamed in the
    ''' class blocks and in the icon block, or that pick does nothing there.
    ''' </summary>
    Private Sub ListTac_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ListTac.SelectedIndexChanged
        ' The class label maps to a zero-based index in the key: CustomClass5 writes axis.[4],
        ' down to CustomClass1 writing axis.[0]. The five class checks are separate Ifs, but the
        ' label can equal only one of them, so at most one block runs. Any other label text skips
        ' every rewrite, and only the icon changes.
        If lblCCA.Text = "CustomClass5" Then
            ' SelectedItem is compared as an object against a string. When the selection is
            ' cleared, no branch here matches and nothing is written.
            If ListTac.SelectedItem = "Flash Grenade" Then
                ' Only one key is searched for, so this loop over a one-element array runs exactly
                ' once.
                Dim SearchSt19() As String = {"gameOpt defaultClasses.axis.[4].class.perks.[6]"}
                ' The replacement text below is a fixed literal and is not built from
                ' SearchChars19. A second key added to this array would therefore also be
                ' overwritten with the axis.[4] flash_grenade_mp text. The array form makes only
                ' the search general, not the write.
                For i As Integer = 0 To SearchSt19.Length - 1 Step 1
                    ' The key is 47 characters long: gameOpt, one space, then
                    ' defaultClasses.axis.[4].class.perks.[6]. That length becomes the width of
                    ' the selection, so exactly those 47 characters are replaced and nothing after
                    ' them is removed.
                    Dim SearchChars19 As String = SearchSt19(i)
                    ' Only read after the Find call on the next line assigns it, and never read
                    ' outside this loop.
                    Dim startIndex19 As Integer
                    ' The search is case-sensitive and covers the whole text. Find returns the
                    ' position of the first match only, or -1 when the key is absent, so any later
                    ' copy of the same key is never touched.
                    startIndex19 = srcFFA.Find(SearchChars19, RichTextBoxFinds.MatchCase)
                    ' A missing key leaves the text unchanged and raises no error. The icon
                    ' further down is still updated.
                    If Not startIndex19 = -1 Then
                        ' The selection covers only the key itself, not the rest of its line.
                        ' Whatever value followed the key stays in place after the inserted text.
                        srcFFA.Select(srcFFA.Find(SearchChars19), SearchChars19.Length)
                        ' The inserted text starts with the same key and ends in " // [", so the
                        ' old value now sits behind it. Example: "...axis.[4].class.perks.[6] X"
                        ' becomes "...axis.[4].class.perks.[6] flash_grenade_mp // [ X". The key
                        ' is still at the start of the line, so a later pick finds it again and
                        ' inserts in front of the earlier result.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.perks.[6] flash_grenade_mp // ["
                    End If
                Next

            End If
            ' Same search and replace as above; only the item token written after the key differs.
            If ListTac.SelectedItem = "Concussion Grenade" Then
                ' Each block holds the key literal twice: once in this array and once at the start
                ' of the replacement string. The two must stay identical. If they differ, the
                ' rewrite removes the searched key from the line, and every later pick for this
                ' class finds -1 there.
                Dim SearchSt19() As String = {"gameOpt defaultClasses.axis.[4].class.perks.[6]"}
                For i As Integer = 0 To SearchSt19.Length - 1 Step 1
                    Dim SearchChars19 As String = SearchSt19(i)
                    Dim startIndex19 As Integer
                    startIndex19 = srcFFA.Find(SearchChars19, RichTextBoxFinds.MatchCase)
                    If Not startIndex19 = -1 Then
                        ' The selection starts at the position where the key was found and spans
                        ' SearchChars19.Length characters, 47 for this key. Only the key is
                        ' replaced, not the old value after it.
                        srcFFA.Select(srcFFA.Find(SearchChars19), SearchChars19.Length)
                        ' The 47-character key is replaced by this 74-character string. Each
                        ' Concussion Grenade pick for this class therefore makes srcFFA 27
                        ' characters longer, and everything that followed the key moves right by
                        ' that amount.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.perks.[6] concussion_grenade_mp // ["
                    End If
                Next
            End If
            ' Scrambler, Tactical Insertion and Portable Radar write a specialty_ token instead of
            ' an _mp one. Both forms go into the same perks.[6] slot.
            If ListTac.SelectedItem = "Scrambler" Then
                ' The display name and the written token use different words, so these literals
                ' are the only link between them. Each item check is a separate If and is still
                ' evaluated after an earlier one has matched.
                Dim SearchSt19() As String = {"gameOpt defaultClasses.axis.[4].class.perks.[6]"}
                For i As Integer = 0 To SearchSt19.Length - 1 Step 1
                    Dim SearchChars19 As String = SearchSt19(i)
                    Dim startIndex19 As Integer
                    startIndex19 = srcFFA.Find(SearchChars19, RichTextBoxFinds.MatchCase)
                    If Not startIndex19 = -1 Then
                        srcFFA.Select(srcFFA.Find(SearchChars19), SearchChars19.Length)
                        ' Trace: starting from "...axis.[4].class.perks.[6] flash_grenade_mp // [
                        ' X", a Scrambler pick gives "...axis.[4].class.perks.[6]
                        ' specialty_scrambler // [ flash_grenade_mp // [ X". Only the 47-character
                        ' key span is replaced.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.perks.[6] specialty_scrambler // ["
                    End If
                Next
            End If
            ' SelectedItem equals only one of these strings at a time. So even though every If is
            ' tested, at most one rewrite happens per event for this class.
            If ListTac.SelectedItem = "EMP Grenade" Then
                Dim SearchSt19() As String = {"gameOpt defaultClasses.axis.[4].class.perks.[6]"}
                For i As Integer = 0 To SearchSt19.Length - 1 Step 1
                    Dim SearchChars19 As String = SearchSt19(i)
                    Dim startIndex19 As Integer
                    startIndex19 = srcFFA.Find(SearchChars19, RichTextBoxFinds.MatchCase)
                    If Not startIndex19 = -1 Then
                        srcFFA.Select(srcFFA.Find(SearchChars19), SearchChars19.Length)
                        ' The same token is written again even if the line already carries it.
                        ' Picking the same entry twice in a row does not raise
                        ' SelectedIndexChanged, because the index has not changed. The entry is
                        ' rewritten again only after another entry has been picked in between.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.perks.[6] emp_grenade_mp // ["
                    End If
                Next
            End If
            ' Smoke Grenade maps to smoke_grenade_mp. The _mp suffix is part of the literal and is
            ' not added by code, so a new item needs its full token written into every class
            ' block.
            If ListTac.SelectedItem = "Smoke Grenade" Then
                Dim SearchSt19() As String = {"gameOpt defaultClasses.axis.[4].class.perks.[6]"}
                For i As Integer = 0 To SearchSt19.Length - 1 Step 1
                    Dim SearchChars19 As String = SearchSt19(i)
                    Dim startIndex19 As Integer
                    startIndex19 = srcFFA.Find(SearchChars19, RichTextBoxFinds.MatchCase)
                    If Not startIndex19 = -1 Then
                        srcFFA.Select(srcFFA.Find(SearchChars19), SearchChars19.Length)
                        ' Same 47-character selection as the other blocks. Here the text grows by
                        ' 22 characters, because " smoke_grenade_mp // [" is 22 characters long.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.perks.[6] smoke_grenade_mp // ["
                    End If
                Next
            End If
            ' The display name is Trophy System, but the token is trophy_mp, so the token cannot
            ' be derived from the list text. These name-to-token pairs are kept by hand and appear
            ' in all five class blocks.
            If ListTac.SelectedItem = "Trophy System" Then
                Dim SearchSt19() As String = {"gameOpt defaultClasses.axis.[4].class.perks.[6]"}
                For i As Integer = 0 To SearchSt19.Length - 1 Step 1
                    Dim SearchChars19 As String = SearchSt19(i)
                    Dim startIndex19 As Integer
                    startIndex19 = srcFFA.Find(SearchChars19, RichTextBoxFinds.MatchCase)
                    If Not startIndex19 = -1 Then
                        srcFFA.Select(srcFFA.Find(SearchChars19), SearchChars19.Length)
                        ' If srcFFA has no axis.[4] perks.[6] key, this line never runs. The
                        ' Trophy System pick then changes only the preview icon.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.perks.[6] trophy_mp // ["
                    End If
                Next
            End If
            ' specialty_tacticalinsertion has no underscore between the two words, but
            ' specialty_portable_radar has underscores. Each token is used exactly as spelled in
            ' its literal, so a spelling change must be made in each class block that holds it.
            If ListTac.SelectedItem = "Tactical Insertion" Then
                Dim SearchSt19() As String = {"gameOpt defaultClasses.axis.[4].class.perks.[6]"}
                For i As Integer = 0 To SearchSt19.Length - 1 Step 1
                    Dim SearchChars19 As String = SearchSt19(i)
                    Dim startIndex19 As Integer
                    startIndex19 = srcFFA.Find(SearchChars19, RichTextBoxFinds.MatchCase)
                    If Not startIndex19 = -1 Then
                        srcFFA.Select(srcFFA.Find(SearchChars19), SearchChars19.Length)
                        ' Inserted length: 47 for the key plus 30 for "
                        ' specialty_tacticalinsertion // [", so each pick adds 30 characters to
                        ' srcFFA.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.perks.[6] specialty_tacticalinsertion // ["
                    End If
                Next
            End If
            ' Portable Radar is the last of the eight items checked for this class. An entry in
            ' ListTac with no matching If here leaves the axis.[4] line unchanged.
            If ListTac.SelectedItem = "Portable Radar" Then
                Dim SearchSt19() As String = {"gameOpt defaultClasses.axis.[4].class.perks.[6]"}
                For i As Integer = 0 To SearchSt19.Length - 1 Step 1
                    Dim SearchChars19 As String = SearchSt19(i)
                    Dim startIndex19 As Integer
                    startIndex19 = srcFFA.Find(SearchChars19, RichTextBoxFinds.MatchCase)
                    If Not startIndex19 = -1 Then
                        srcFFA.Select(srcFFA.Find(SearchChars19), SearchChars19.Length)
                        ' After this assignment the caret sits at the end of the inserted text, so
                        ' the selection left in srcFFA marks where this rewrite ended.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.perks.[6] specialty_portable_radar // ["
                    End If
                Next
            End If
        End If
        ' CustomClass4 writes axis.[3]. The steps and item tokens are the same as in the
        ' CustomClass5 block.
        If lblCCA.Text = "CustomClass4" Then
            ' This block runs only while lblCCA reads CustomClass4. Changing the label does not
            ' raise this event. After a label change, nothing is rewritten for the new class until
            ' the next change of index in ListTac.
            If ListTac.SelectedItem = "Flash Grenade" Then
                ' The axis.[3] key is also 47 characters, because [3] and [4] have the same width.
                ' The selection has the same length as in the CustomClass5 block; only the
                ' position found in srcFFA differs.
                Dim SearchSt19() As String = {"gameOpt defaultClasses.axis.[3].class.perks.[6]"}
                For i As Integer = 0 To SearchSt19.Length - 1 Step 1
                    Dim SearchChars19 As String = SearchSt19(i)
                    Dim startIndex19 As Integer
                    startIndex19 = srcFFA.Find(SearchChars19, RichTextBoxFinds.MatchCase)
                    If Not startIndex19 = -1 Then
                        srcFFA.Select(srcFFA.Find(SearchChars19), SearchChars19.Length)
                        ' The keys for the five classes differ only in the index digit, and the
                        ' first search is case-sensitive and exact. A CustomClass4 pick therefore
                        ' finds the axis.[3] line, and a CustomClass5 pick finds the axis.[4]
                        ' line.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.perks.[6] flash_grenade_mp // ["
                    End If
                Next

            End If
            ' Concussion Grenade for axis.[3] uses the same 47-character selection and
            ' 74-character replacement traced in the CustomClass5 block.
            If ListTac.SelectedItem = "Concussion Grenade" Then
                Dim SearchSt19() As String = {"gameOpt defaultClasses.axis.[3].class.perks.[6]"}
                For i As Integer = 0 To SearchSt19.Length - 1 Step 1
                    Dim SearchChars19 As String = SearchSt19(i)
                    Dim startIndex19 As Integer
                    startIndex19 = srcFFA.Find(SearchChars19, RichTextBoxFinds.MatchCase)
                    If Not startIndex19 = -1 Then
                        srcFFA.Select(srcFFA.Find(SearchChars19), SearchChars19.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.perks.[6] concussion_grenade_mp // ["
                    End If
                Next
            End If
            ' The Scrambler token here is specialty_scrambler, the same string as in the axis.[4]
            ' block, with only the key's index digit changed. Keeping the tokens equal across
            ' classes means each class gets the same value for the same pick.
            If ListTac.SelectedItem = "Scrambler" Then
                Dim SearchSt19() As String = {"gameOpt defaultClasses.axis.[3].class.perks.[6]"}
                For i As Integer = 0 To SearchSt19.Length - 1 Step 1
                    Dim SearchChars19 As String = SearchSt19(i)
                    Dim startIndex19 As Integer
                    startIndex19 = srcFFA.Find(SearchChars19, RichTextBoxFinds.MatchCase)
                    If Not startIndex19 = -1 Then
                        srcFFA.Select(srcFFA.Find(SearchChars19), SearchChars19.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.perks.[6] specialty_scrambler // ["
                    End If
                Next
            End If
            ' The replacement starts with the axis.[3] key again. A later search for that key
            ' still lands on this line, and the new text goes in front of this one.
            If ListTac.SelectedItem = "EMP Grenade" Then
                Dim SearchSt19() As String = {"gameOpt defaultClasses.axis.[3].class.perks.[6]"}
                For i As Integer = 0 To SearchSt19.Length - 1 Step 1
                    Dim SearchChars19 As String = SearchSt19(i)
                    Dim startIndex19 As Integer
                    startIndex19 = srcFFA.Find(SearchChars19, RichTextBoxFinds.MatchCase)
                    If Not startIndex19 = -1 Then
                        srcFFA.Select(srcFFA.Find(SearchChars19), SearchChars19.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.perks.[6] emp_grenade_mp // ["
                    End If
                Next
            End If
            ' SearchSt19, SearchChars19 and startIndex19 are declared inside each If and each
            ' loop. The same names in every block do not clash, and nothing from one block carries
            ' into the next.
            If ListTac.SelectedItem = "Smoke Grenade" Then
                Dim SearchSt19() As String = {"gameOpt defaultClasses.axis.[3].class.perks.[6]"}
                For i As Integer = 0 To SearchSt19.Length - 1 Step 1
                    Dim SearchChars19 As String = SearchSt19(i)
                    Dim startIndex19 As Integer
                    startIndex19 = srcFFA.Find(SearchChars19, RichTextBoxFinds.MatchCase)
                    If Not startIndex19 = -1 Then
                        srcFFA.Select(srcFFA.Find(SearchChars19), SearchChars19.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.perks.[6] smoke_grenade_mp // ["
                    End If
                Next
            End If
            ' Trophy System maps to trophy_mp here as well. A change to that token has to be made
            ' in each of the five class blocks.
            If ListTac.SelectedItem = "Trophy System" Then
                Dim SearchSt19() As String = {"gameOpt defaultClasses.axis.[3].class.perks.[6]"}
                For i As Integer = 0 To SearchSt19.Length - 1 Step 1
                    Dim SearchChars19 As String = SearchSt19(i)
                    Dim startIndex19 As Integer
                    startIndex19 = srcFFA.Find(SearchChars19, RichTextBoxFinds.MatchCase)
                    If Not startIndex19 = -1 Then
                        srcFFA.Select(srcFFA.Find(SearchChars19), SearchChars19.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.perks.[6] trophy_mp // ["
                    End If
                Next
            End If
            ' Tactical Insertion for CustomClass4 writes specialty_tacticalinsertion after the
            ' axis.[3] key, adding 30 characters to srcFFA as traced for axis.[4].
            If ListTac.SelectedItem = "Tactical Insertion" Then
                Dim SearchSt19() As String = {"gameOpt defaultClasses.axis.[3].class.perks.[6]"}
                For i As Integer = 0 To SearchSt19.Length - 1 Step 1
                    Dim SearchChars19 As String = SearchSt19(i)
                    Dim startIndex19 As Integer
                    startIndex19 = srcFFA.Find(SearchChars19, RichTextBoxFinds.MatchCase)
                    If Not startIndex19 = -1 Then
                        srcFFA.Select(srcFFA.Find(SearchChars19), SearchChars19.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.perks.[6] specialty_tacticalinsertion // ["
                    End If
                Next
            End If
            ' The last item check for CustomClass4. When it does not match and no earlier item
            ' matched, control leaves this block with srcFFA unchanged.
            If ListTac.SelectedItem = "Portable Radar" Then
                Dim SearchSt19() As String = {"gameOpt defaultClasses.axis.[3].class.perks.[6]"}
                For i As Integer = 0 To SearchSt19.Length - 1 Step 1
                    Dim SearchChars19 As String = SearchSt19(i)
                    Dim startIndex19 As Integer
                    startIndex19 = srcFFA.Find(SearchChars19, RichTextBoxFinds.MatchCase)
                    If Not startIndex19 = -1 Then
                        srcFFA.Select(srcFFA.Find(SearchChars19), SearchChars19.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.perks.[6] specialty_portable_radar // ["
                    End If
                Next
            End If
        End If
        ' CustomClass3 writes axis.[2]. The steps and item tokens are the same as in the
        ' CustomClass5 block.
        If lblCCA.Text = "CustomClass3" Then
            ' CustomClass3 uses axis.[2]. A label with leading or trailing spaces, for example "
            ' CustomClass3", fails this check, so no class block runs and only the icon changes.
            If ListTac.SelectedItem = "Flash Grenade" Then
                ' The axis.[2] key is also 47 characters. Its index digit is the only character
                ' that separates it from the keys of the other four classes.
                Dim SearchSt19() As String = {"gameOpt defaultClasses.axis.[2].class.perks.[6]"}
                For i As Integer = 0 To SearchSt19.Length - 1 Step 1
                    Dim SearchChars19 As String = SearchSt19(i)
                    Dim startIndex19 As Integer
                    startIndex19 = srcFFA.Find(SearchChars19, RichTextBoxFinds.MatchCase)
                    If Not startIndex19 = -1 Then
                        srcFFA.Select(srcFFA.Find(SearchChars19), SearchChars19.Length)
                        ' When the key is not found, nothing happens here. Because of the -1 check
                        ' above, this assignment never inserts text at an unrelated caret
                        ' position.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.perks.[6] flash_grenade_mp // ["
                    End If
                Next

            End If
            ' Concussion Grenade for axis.[2] follows the same steps as in the other blocks, and
            ' srcFFA grows by 27 characters on a match.
            If ListTac.SelectedItem = "Concussion Grenade" Then
                Dim SearchSt19() As String = {"gameOpt defaultClasses.axis.[2].class.perks.[6]"}
                For i As Integer = 0 To SearchSt19.Length - 1 Step 1
                    Dim SearchChars19 As String = SearchSt19(i)
                    Dim startIndex19 As Integer
                    startIndex19 = srcFFA.Find(SearchChars19, RichTextBoxFinds.MatchCase)
                    If Not startIndex19 = -1 Then
                        srcFFA.Select(srcFFA.Find(SearchChars19), SearchChars19.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.perks.[6] concussion_grenade_mp // ["
                    End If
                Next
            End If
            ' Scrambler for CustomClass3 writes specialty_scrambler after the axis.[2] key. As in
            ' every block, the old value stays behind the inserted " // [".
            If ListTac.SelectedItem = "Scrambler" Then
                Dim SearchSt19() As String = {"gameOpt defaultClasses.axis.[2].class.perks.[6]"}
                For i As Integer = 0 To SearchSt19.Length - 1 Step 1
                    Dim SearchChars19 As String = SearchSt19(i)
                    Dim startIndex19 As Integer
                    startIndex19 = srcFFA.Find(SearchChars19, RichTextBoxFinds.MatchCase)
                    If Not startIndex19 = -1 Then
                        srcFFA.Select(srcFFA.Find(SearchChars19), SearchChars19.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.perks.[6] specialty_scrambler // ["
                    End If
                Next
            End If
            If ListTac.SelectedItem = "EMP Grenade" Then
                Dim SearchSt19() As String = {"gameOpt defaultClasses.axis.[2].class.perks.[6]"}
                For i As Integer = 0 To SearchSt19.Length - 1 Step 1
                    Dim SearchChars19 As String = SearchSt19(i)
                    Dim startIndex19 As Integer
                    startIndex19 = srcFFA.Find(SearchChars19, RichTextBoxFinds.MatchCase)
                    If Not startIndex19 = -1 Then
                        srcFFA.Select(srcFFA.Find(SearchChars19), SearchChars19.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.perks.[6] emp_grenade_mp // ["
                    End If
                Next
            End If
            ' Trace for axis.[2]: "...axis.[2].class.perks.[6] Y" becomes
            ' "...axis.[2].class.perks.[6] smoke_grenade_mp // [ Y", 22 characters longer.
            If ListTac.SelectedItem = "Smoke Grenade" Then
                Dim SearchSt19() As String = {"gameOpt defaultClasses.axis.[2].class.perks.[6]"}
                For i As Integer = 0 To SearchSt19.Length - 1 Step 1
                    Dim SearchChars19 As String = SearchSt19(i)
                    Dim startIndex19 As Integer
                    startIndex19 = srcFFA.Find(SearchChars19, RichTextBoxFinds.MatchCase)
                    If Not startIndex19 = -1 Then
                        srcFFA.Select(srcFFA.Find(SearchChars19), SearchChars19.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.perks.[6] smoke_grenade_mp // ["
                    End If
                Next
            End If
            If ListTac.SelectedItem = "Trophy System" Then
                Dim SearchSt19() As String = {"gameOpt defaultClasses.axis.[2].class.perks.[6]"}
                For i As Integer = 0 To SearchSt19.Length - 1 Step 1
                    Dim SearchChars19 As String = SearchSt19(i)
                    Dim startIndex19 As Integer
                    startIndex19 = srcFFA.Find(SearchChars19, RichTextBoxFinds.MatchCase)
                    If Not startIndex19 = -1 Then
                        srcFFA.Select(srcFFA.Find(SearchChars19), SearchChars19.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.perks.[6] trophy_mp // ["
                    End If
                Next
            End If
            ' Tactical Insertion for CustomClass3 uses the underscore-free token
            ' specialty_tacticalinsertion, the same token as in the other class blocks.
            If ListTac.SelectedItem = "Tactical Insertion" Then
                Dim SearchSt19() As String = {"gameOpt defaultClasses.axis.[2].class.perks.[6]"}
                For i As Integer = 0 To SearchSt19.Length - 1 Step 1
                    Dim SearchChars19 As String = SearchSt19(i)
                    Dim startIndex19 As Integer
                    startIndex19 = srcFFA.Find(SearchChars19, RichTextBoxFinds.MatchCase)
                    If Not startIndex19 = -1 Then
                        srcFFA.Select(srcFFA.Find(SearchChars19), SearchChars19.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.perks.[6] specialty_tacticalinsertion // ["
                    End If
                Next
            End If
            ' Portable Radar for CustomClass3 closes this block. The order of the eight checks is
            ' the same in every class block, which helps keep the blocks in step when an item is
            ' added or renamed.
            If ListTac.SelectedItem = "Portable Radar" Then
                Dim SearchSt19() As String = {"gameOpt defaultClasses.axis.[2].class.perks.[6]"}
                For i As Integer = 0 To SearchSt19.Length - 1 Step 1
                    Dim SearchChars19 As String = SearchSt19(i)
                    Dim startIndex19 As Integer
                    startIndex19 = srcFFA.Find(SearchChars19, RichTextBoxFinds.MatchCase)
                    If Not startIndex19 = -1 Then
                        srcFFA.Select(srcFFA.Find(SearchChars19), SearchChars19.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.perks.[6] specialty_portable_radar // ["
                    End If
                Next
            End If
        End If
        ' CustomClass2 writes axis.[1]. The steps and item tokens are the same as in the
        ' CustomClass5 block.
        If lblCCA.Text = "CustomClass2" Then
            ' CustomClass2 uses axis.[1]. The blank lines between item blocks here do not change
            ' the flow: each item is still a separate If over the same eight names.
            If ListTac.SelectedItem = "Flash Grenade" Then
                ' Example: with srcFFA holding "...axis.[1].class.perks.[6] Y", a Flash Grenade
                ' pick makes it "...axis.[1].class.perks.[6] flash_grenade_mp // [ Y". The text
                ' grows by 22 characters, as for the other indexes.
                Dim SearchSt19() As String = {"gameOpt defaultClasses.axis.[1].class.perks.[6]"}
                For i As Integer = 0 To SearchSt19.Length - 1 Step 1
                    Dim SearchChars19 As String = SearchSt19(i)
                    Dim startIndex19 As Integer
                    startIndex19 = srcFFA.Find(SearchChars19, RichTextBoxFinds.MatchCase)
                    If Not startIndex19 = -1 Then
                        srcFFA.Select(srcFFA.Find(SearchChars19), SearchChars19.Length)
                        ' The inserted string starts with the axis.[1] key. Without that prefix
                        ' the key would vanish from the line, and later CustomClass2 picks would
                        ' find -1.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.perks.[6] flash_grenade_mp // ["
                    End If
                Next

            End If
            If ListTac.SelectedItem = "Concussion Grenade" Then
                Dim SearchSt19() As String = {"gameOpt defaultClasses.axis.[1].class.perks.[6]"}
                For i As Integer = 0 To SearchSt19.Length - 1 Step 1
                    Dim SearchChars19 As String = SearchSt19(i)
                    Dim startIndex19 As Integer
                    startIndex19 = srcFFA.Find(SearchChars19, RichTextBoxFinds.MatchCase)
                    If Not startIndex19 = -1 Then
                        srcFFA.Select(srcFFA.Find(SearchChars19), SearchChars19.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.perks.[6] concussion_grenade_mp // ["
                    End If
                Next
            End If

            ' Scrambler for axis.[1] writes specialty_scrambler. The key search and selection
            ' width are the same as for every other class, so only the line position differs.
            If ListTac.SelectedItem = "Scrambler" Then
                Dim SearchSt19() As String = {"gameOpt defaultClasses.axis.[1].class.perks.[6]"}
                For i As Integer = 0 To SearchSt19.Length - 1 Step 1
                    Dim SearchChars19 As String = SearchSt19(i)
                    Dim startIndex19 As Integer
                    startIndex19 = srcFFA.Find(SearchChars19, RichTextBoxFinds.MatchCase)
                    If Not startIndex19 = -1 Then
                        srcFFA.Select(srcFFA.Find(SearchChars19), SearchChars19.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.perks.[6] specialty_scrambler // ["
                    End If
                Next
            End If

            ' EMP Grenade for CustomClass2 writes emp_grenade_mp after the axis.[1] key.
            If ListTac.SelectedItem = "EMP Grenade" Then
                Dim SearchSt19() As String = {"gameOpt defaultClasses.axis.[1].class.perks.[6]"}
                For i As Integer = 0 To SearchSt19.Length - 1 Step 1
                    Dim SearchChars19 As String = SearchSt19(i)
                    Dim startIndex19 As Integer
                    startIndex19 = srcFFA.Find(SearchChars19, RichTextBoxFinds.MatchCase)
                    If Not startIndex19 = -1 Then
                        srcFFA.Select(srcFFA.Find(SearchChars19), SearchChars19.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.perks.[6] emp_grenade_mp // ["
                    End If
                Next
            End If

            ' Smoke Grenade for axis.[1] writes smoke_grenade_mp. If the key appears more than
            ' once in srcFFA, each pick rewrites only the first copy.
            If ListTac.SelectedItem = "Smoke Grenade" Then
                Dim SearchSt19() As String = {"gameOpt defaultClasses.axis.[1].class.perks.[6]"}
                For i As Integer = 0 To SearchSt19.Length - 1 Step 1
                    Dim SearchChars19 As String = SearchSt19(i)
                    Dim startIndex19 As Integer
                    startIndex19 = srcFFA.Find(SearchChars19, RichTextBoxFinds.MatchCase)
                    If Not startIndex19 = -1 Then
                        srcFFA.Select(srcFFA.Find(SearchChars19), SearchChars19.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.perks.[6] smoke_grenade_mp // ["
                    End If
                Next

            End If
            ' Trophy System for axis.[1] again writes trophy_mp, a token that does not contain the
            ' word "system" from the display name.
            If ListTac.SelectedItem = "Trophy System" Then
                Dim SearchSt19() As String = {"gameOpt defaultClasses.axis.[1].class.perks.[6]"}
                For i As Integer = 0 To SearchSt19.Length - 1 Step 1
                    Dim SearchChars19 As String = SearchSt19(i)
                    Dim startIndex19 As Integer
                    startIndex19 = srcFFA.Find(SearchChars19, RichTextBoxFinds.MatchCase)
                    If Not startIndex19 = -1 Then
                        srcFFA.Select(srcFFA.Find(SearchChars19), SearchChars19.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.perks.[6] trophy_mp // ["
                    End If
                Next

            End If
            If ListTac.SelectedItem = "Tactical Insertion" Then
                Dim SearchSt19() As String = {"gameOpt defaultClasses.axis.[1].class.perks.[6]"}
                For i As Integer = 0 To SearchSt19.Length - 1 Step 1
                    Dim SearchChars19 As String = SearchSt19(i)
                    Dim startIndex19 As Integer
                    startIndex19 = srcFFA.Find(SearchChars19, RichTextBoxFinds.MatchCase)
                    If Not startIndex19 = -1 Then
                        srcFFA.Select(srcFFA.Find(SearchChars19), SearchChars19.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.perks.[6] specialty_tacticalinsertion // ["
                    End If
                Next
            End If

            ' Portable Radar for CustomClass2 writes specialty_portable_radar: 47 key characters
            ' plus 30 inserted, making the 77-character replacement string.
            If ListTac.SelectedItem = "Portable Radar" Then
                Dim SearchSt19() As String = {"gameOpt defaultClasses.axis.[1].class.perks.[6]"}
                For i As Integer = 0 To SearchSt19.Length - 1 Step 1
                    Dim SearchChars19 As String = SearchSt19(i)
                    Dim startIndex19 As Integer
                    startIndex19 = srcFFA.Find(SearchChars19, RichTextBoxFinds.MatchCase)
                    If Not startIndex19 = -1 Then
                        srcFFA.Select(srcFFA.Find(SearchChars19), SearchChars19.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.perks.[6] specialty_portable_radar // ["
                    End If
                Next

            End If

        End If
        ' CustomClass1 writes axis.[0], the lowest index used.
        If lblCCA.Text = "CustomClass1" Then
            ' This is the last class check. A label such as CustomClass6, which would call for an
            ' index past axis.[4], matches none of the five blocks and reaches the icon pass with
            ' srcFFA unchanged.
            If ListTac.SelectedItem = "Flash Grenade" Then
                ' axis.[0] is again a 47-character key. A wrong digit in this literal would send
                ' CustomClass1 edits to another class's line.
                Dim SearchSt19() As String = {"gameOpt defaultClasses.axis.[0].class.perks.[6]"}
                For i As Integer = 0 To SearchSt19.Length - 1 Step 1
                    Dim SearchChars19 As String = SearchSt19(i)
                    Dim startIndex19 As Integer
                    startIndex19 = srcFFA.Find(SearchChars19, RichTextBoxFinds.MatchCase)
                    If Not startIndex19 = -1 Then
                        srcFFA.Select(srcFFA.Find(SearchChars19), SearchChars19.Length)
                        ' The replacement keeps axis.[0] at the front, so repeated CustomClass1
                        ' picks keep stacking new " // [" sections on the same line.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.perks.[6] flash_grenade_mp // ["
                    End If
                Next

            End If
            If ListTac.SelectedItem = "Concussion Grenade" Then
                Dim SearchSt19() As String = {"gameOpt defaultClasses.axis.[0].class.perks.[6]"}
                For i As Integer = 0 To SearchSt19.Length - 1 Step 1
                    Dim SearchChars19 As String = SearchSt19(i)
                    Dim startIndex19 As Integer
                    startIndex19 = srcFFA.Find(SearchChars19, RichTextBoxFinds.MatchCase)
                    If Not startIndex19 = -1 Then
                        srcFFA.Select(srcFFA.Find(SearchChars19), SearchChars19.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.perks.[6] concussion_grenade_mp // ["
                    End If
                Next
            End If
            ' Scrambler for axis.[0] writes the same specialty_scrambler token as the other four
            ' classes.
            If ListTac.SelectedItem = "Scrambler" Then
                Dim SearchSt19() As String = {"gameOpt defaultClasses.axis.[0].class.perks.[6]"}
                For i As Integer = 0 To SearchSt19.Length - 1 Step 1
                    Dim SearchChars19 As String = SearchSt19(i)
                    Dim startIndex19 As Integer
                    startIndex19 = srcFFA.Find(SearchChars19, RichTextBoxFinds.MatchCase)
                    If Not startIndex19 = -1 Then
                        srcFFA.Select(srcFFA.Find(SearchChars19), SearchChars19.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.perks.[6] specialty_scrambler // ["
                    End If
                Next
            End If
            If ListTac.SelectedItem = "EMP Grenade" Then
                Dim SearchSt19() As String = {"gameOpt defaultClasses.axis.[0].class.perks.[6]"}
                For i As Integer = 0 To SearchSt19.Length - 1 Step 1
                    Dim SearchChars19 As String = SearchSt19(i)
                    Dim startIndex19 As Integer
                    startIndex19 = srcFFA.Find(SearchChars19, RichTextBoxFinds.MatchCase)
                    If Not startIndex19 = -1 Then
                        srcFFA.Select(srcFFA.Find(SearchChars19), SearchChars19.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.perks.[6] emp_grenade_mp // ["
                    End If
                Next
            End If

            ' Smoke Grenade for CustomClass1 writes smoke_grenade_mp after the axis.[0] key,
            ' making srcFFA 22 characters longer on a match.
            If ListTac.SelectedItem = "Smoke Grenade" Then
                Dim SearchSt19() As String = {"gameOpt defaultClasses.axis.[0].class.perks.[6]"}
                For i As Integer = 0 To SearchSt19.Length - 1 Step 1
                    Dim SearchChars19 As String = SearchSt19(i)
                    Dim startIndex19 As Integer
                    startIndex19 = srcFFA.Find(SearchChars19, RichTextBoxFinds.MatchCase)
                    If Not startIndex19 = -1 Then
                        srcFFA.Select(srcFFA.Find(SearchChars19), SearchChars19.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.perks.[6] smoke_grenade_mp // ["
                    End If
                Next

            End If
            If ListTac.SelectedItem = "Trophy System" Then
                Dim SearchSt19() As String = {"gameOpt defaultClasses.axis.[0].class.perks.[6]"}
                For i As Integer = 0 To SearchSt19.Length - 1 Step 1
                    Dim SearchChars19 As String = SearchSt19(i)
                    Dim startIndex19 As Integer
                    startIndex19 = srcFFA.Find(SearchChars19, RichTextBoxFinds.MatchCase)
                    If Not startIndex19 = -1 Then
                        srcFFA.Select(srcFFA.Find(SearchChars19), SearchChars19.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.perks.[6] trophy_mp // ["
                    End If
                Next

            End If
            ' Tactical Insertion for axis.[0] writes specialty_tacticalinsertion, following the
            ' same search, select and replace steps as the other blocks.
            If ListTac.SelectedItem = "Tactical Insertion" Then
                Dim SearchSt19() As String = {"gameOpt defaultClasses.axis.[0].class.perks.[6]"}
                For i As Integer = 0 To SearchSt19.Length - 1 Step 1
                    Dim SearchChars19 As String = SearchSt19(i)
                    Dim startIndex19 As Integer
                    startIndex19 = srcFFA.Find(SearchChars19, RichTextBoxFinds.MatchCase)
                    If Not startIndex19 = -1 Then
                        srcFFA.Select(srcFFA.Find(SearchChars19), SearchChars19.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.perks.[6] specialty_tacticalinsertion // ["
                    End If
                Next
            End If
            ' Portable Radar is the final rewrite check. After it, control always reaches the icon
            ' pass, whichever class block ran or whether none ran.
            If ListTac.SelectedItem = "Portable Radar" Then
                Dim SearchSt19() As String = {"gameOpt defaultClasses.axis.[0].class.perks.[6]"}
                For i As Integer = 0 To SearchSt19.Length - 1 Step 1
                    Dim SearchChars19 As String = SearchSt19(i)
                    Dim startIndex19 As Integer
                    startIndex19 = srcFFA.Find(SearchChars19, RichTextBoxFinds.MatchCase)
                    If Not startIndex19 = -1 Then
                        srcFFA.Select(srcFFA.Find(SearchChars19), SearchChars19.Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.perks.[6] specialty_portable_radar // ["
                    End If
                Next

            End If

        End If
        ' The icon always goes to Team1Class1.ImgTac, whichever class label is active and whether
        ' or not the key was found in srcFFA. A selected item that matches none of the eight names
        ' below keeps the previous icon.
        If ListTac.SelectedItem = "Flash Grenade" Then
            ' Each My.Resources property returns the image stored under that resource name.
            ' Assigning it to Image replaces whatever ImgTac showed before, without checking the
            ' current image.
            Team1Class1.ImgTac.Image = My.Resources.flash
        End If

        ' The icon checks repeat the eight display strings from the class blocks. A rename in
        ' ListTac has to be made here too, or the preview keeps its old image.
        If ListTac.SelectedItem = "Concussion Grenade" Then
            Team1Class1.ImgTac.Image = My.Resources.stun
        End If

        ' The resource name is used exactly as declared in the project resources. If it is renamed
        ' there, this property reference has to change with it.
        If ListTac.SelectedItem = "Scrambler" Then
            Team1Class1.ImgTac.Image = My.Resources.störer
        End If

        ' The icon pass reads SelectedItem again instead of reusing a result from the rewrite
        ' pass, so it is independent of which class block ran.
        If ListTac.SelectedItem = "EMP Grenade" Then
            Team1Class1.ImgTac.Image = My.Resources.emp
        End If

        ' As in the rewrite pass, each item check is a separate If. The last matching check
        ' decides the image, and since only one name can match, only one assignment runs.
        If ListTac.SelectedItem = "Smoke Grenade" Then
            Team1Class1.ImgTac.Image = My.Resources.smoke
        End If
        ' Trophy System sets the trophy image. This pass is the only place where the picked item
        ' changes Team1Class1; the text edits go only to srcFFA.
        If ListTac.SelectedItem = "Trophy System" Then
            Team1Class1.ImgTac.Image = My.Resources.trophy
        End If

        ' Tactical Insertion sets its icon whether or not srcFFA held the key for the current
        ' class.
        If ListTac.SelectedItem = "Tactical Insertion" Then
            Team1Class1.ImgTac.Image = My.Resources.taktikein
        End If
        ' Portable Radar is the last icon check. With no selection, or with a name outside these
        ' eight, ImgTac keeps its previous image.
        If ListTac.SelectedItem = "Portable Radar" Then
            Team1Class1.ImgTac.Image = My.Resources.tradar
        End If
    End Sub
End Class
