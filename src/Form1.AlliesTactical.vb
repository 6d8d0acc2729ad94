' Rewrites one line of the configuration text in the srcFFA rich text box when the user picks an
' item in ListTac1, then shows a matching picture in Team1Class1. The handler first reads lblCCA1
' to choose which allies class entry to edit. It then compares the selected item against eight
' fixed names to choose the value written into that entry's perks.[6] line. The text edit is a
' find, select and replace sequence on srcFFA, so nothing changes unless the box already holds the
' key line. The picture step runs afterwards and depends neither on lblCCA1 nor on whether the key
' was found.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


#Region "Classes"

    'CLASSEN 1 Element
    Private Sub ListTac1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListTac1.SelectedIndexChanged

        'Team1 Class1 Tactical
        If lblCCA1.Text = "CustomClass5" Then
            '1 Flash Grenade
            If ListTac1.SelectedItem = "Flash Grenade" Then
                ' This handler runs for ListTac1.SelectedIndexChanged. It
                ' rewrites one perks.[6] line in srcFFA and then sets the preview picture. lblCCA1
                ' picks which allies entry is edited. The index is the class number minus one, so
                ' CustomClass5 maps to [4] and CustomClass1 maps to [0].
                Dim strSearchText As String() = {"gameOpt defaultClasses.allies.[4].class.perks.[6]"}
                ' The array holds a single key, so the loop body runs exactly once per event; the
                ' loop shape only lets the same find-and-replace body serve more keys if more were
                ' added to the array.
                For Each strSearch As String In strSearchText
                    ' Find with MatchCase returns the character index of the first occurrence, or
                    ' -1. A text that lacks the key, or holds it in different letter case, is left
                    ' untouched, and no error or message is raised.
                    If srcFFA.Find(strSearch, RichTextBoxFinds.MatchCase) <> -1 Then
                        ' The selection starts at the found index and spans only the key's own
                        ' length, 49 characters for this key. The rest of the original line after
                        ' "perks.[6]" is not selected and stays where it was.
                        srcFFA.Select(srcFFA.Find(strSearch), strSearch.Length())
                        ' SelectedText replaces the 49 selected characters with the key, a space,
                        ' the new value and " // [". If the 49-character key is written KEY, a
                        ' line "KEY old_mp // [x]" becomes "KEY flash_grenade_mp // [ old_mp //
                        ' [x]". The earlier value survives after the inserted marker, and each
                        ' later pick puts another value in front of it.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.perks.[6] flash_grenade_mp // ["
                    End If
                Next strSearch
            End If
            '2 Stun Grenade
            If ListTac1.SelectedItem = "Concussion Grenade" Then
                ' Each item branch builds its own copy of the same key array. Within one class
                ' block, only the value written in the replacement differs between the eight
                ' branches.
                Dim strSearchText As String() = {"gameOpt defaultClasses.allies.[4].class.perks.[6]"}
                For Each strSearch As String In strSearchText
                    If srcFFA.Find(strSearch, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(strSearch), strSearch.Length())
                        ' The replacement begins with the exact key text, so the case-sensitive
                        ' search still finds this line on the next selection change and can edit
                        ' it again. Changing the key in one of the two literals without the other
                        ' breaks that repeat edit.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.perks.[6] concussion_grenade_mp // ["
                    End If
                Next strSearch
            End If
            '3 Scrambler
            If ListTac1.SelectedItem = "Scrambler" Then
                Dim strSearchText As String() = {"gameOpt defaultClasses.allies.[4].class.perks.[6]"}
                For Each strSearch As String In strSearchText
                    If srcFFA.Find(strSearch, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(strSearch), strSearch.Length())
                        ' Not every value follows one pattern. Scrambler writes
                        ' specialty_scrambler rather than a name ending in _mp, so each value
                        ' literal must be kept as written; none can be built from the list item
                        ' text.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.perks.[6] specialty_scrambler // ["
                    End If
                Next strSearch
            End If
            '4 EMP
            If ListTac1.SelectedItem = "EMP Grenade" Then
                Dim strSearchText As String() = {"gameOpt defaultClasses.allies.[4].class.perks.[6]"}
                For Each strSearch As String In strSearchText
                    If srcFFA.Find(strSearch, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(strSearch), strSearch.Length())
                        ' The list text "EMP Grenade" is linked to emp_grenade_mp only by this
                        ' comparison. Renaming the item in ListTac1 without changing this string
                        ' makes both the text edit and the picture step skip it.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.perks.[6] emp_grenade_mp // ["
                    End If
                Next strSearch
            End If
            '5 Smoke
            If ListTac1.SelectedItem = "Smoke Grenade" Then
                Dim strSearchText As String() = {"gameOpt defaultClasses.allies.[4].class.perks.[6]"}
                For Each strSearch As String In strSearchText
                    If srcFFA.Find(strSearch, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(strSearch), strSearch.Length())
                        ' The branches are separate If blocks rather than ElseIf, so every
                        ' comparison is evaluated. The eight item names are distinct, so at most
                        ' one branch writes per event.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.perks.[6] smoke_grenade_mp // ["
                    End If
                Next strSearch
            End If
            '6 Trophy
            If ListTac1.SelectedItem = "Trophy System" Then
                Dim strSearchText As String() = {"gameOpt defaultClasses.allies.[4].class.perks.[6]"}
                For Each strSearch As String In strSearchText
                    If srcFFA.Find(strSearch, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(strSearch), strSearch.Length())
                        ' Trophy System writes trophy_mp, which does not repeat the wording of the
                        ' list item. The mapping from item to value lives only in these string
                        ' literals.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.perks.[6] trophy_mp // ["
                    End If
                Next strSearch
            End If
            '7 Tactical Insertion
            If ListTac1.SelectedItem = "Tactical Insertion" Then
                Dim strSearchText As String() = {"gameOpt defaultClasses.allies.[4].class.perks.[6]"}
                For Each strSearch As String In strSearchText
                    If srcFFA.Find(strSearch, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(strSearch), strSearch.Length())
                        ' Only the first occurrence of the key is changed. If srcFFA held the same
                        ' key twice, the later copy would keep its old value.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.perks.[6] specialty_tacticalinsertion // ["
                    End If
                Next strSearch
            End If
            '8 Portable Radar
            If ListTac1.SelectedItem = "Portable Radar" Then
                Dim strSearchText As String() = {"gameOpt defaultClasses.allies.[4].class.perks.[6]"}
                For Each strSearch As String In strSearchText
                    If srcFFA.Find(strSearch, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(strSearch), strSearch.Length())
                        ' Portable Radar is the last of the eight names checked. A selected item
                        ' matching none of them leaves srcFFA unchanged for this class.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.perks.[6] specialty_portable_radar // ["
                    End If
                Next strSearch
            End If
        End If

        'Team1 Class2 Tactical
        If lblCCA1.Text = "CustomClass4" Then
            '1 Flash Grenade
            If ListTac1.SelectedItem = "Flash Grenade" Then
                ' CustomClass4 edits allies entry [3]. This key differs from the [4] key only in
                ' that index, so this search never matches the line of another allies entry.
                Dim strSearchText As String() = {"gameOpt defaultClasses.allies.[3].class.perks.[6]"}
                For Each strSearch As String In strSearchText
                    If srcFFA.Find(strSearch, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(strSearch), strSearch.Length())
                        ' Assigning SelectedText leaves the caret just after the inserted text.
                        ' The visible position in srcFFA therefore jumps to the edited line on
                        ' each pick.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.perks.[6] flash_grenade_mp // ["
                    End If
                Next strSearch
            End If
            '2 Stun Grenade
            If ListTac1.SelectedItem = "Concussion Grenade" Then
                ' If lblCCA1 changes between events, the next pick edits a different entry. The
                ' entry edited before keeps the last value written to it.
                Dim strSearchText As String() = {"gameOpt defaultClasses.allies.[3].class.perks.[6]"}
                For Each strSearch As String In strSearchText
                    If srcFFA.Find(strSearch, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(strSearch), strSearch.Length())
                        ' Both Find calls scan the text from the start on every pick. The work per
                        ' selection change grows with the length of srcFFA.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.perks.[6] concussion_grenade_mp // ["
                    End If
                Next strSearch
            End If
            '3 Scrambler
            If ListTac1.SelectedItem = "Scrambler" Then
                Dim strSearchText As String() = {"gameOpt defaultClasses.allies.[3].class.perks.[6]"}
                For Each strSearch As String In strSearchText
                    If srcFFA.Find(strSearch, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(strSearch), strSearch.Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.perks.[6] specialty_scrambler // ["
                    End If
                Next strSearch
            End If
            '4 EMP
            If ListTac1.SelectedItem = "EMP Grenade" Then
                ' SelectedIndexChanged also fires when code sets ListTac1's selection. Filling or
                ' resetting the list from elsewhere can therefore rewrite this line without a user
                ' click.
                Dim strSearchText As String() = {"gameOpt defaultClasses.allies.[3].class.perks.[6]"}
                For Each strSearch As String In strSearchText
                    If srcFFA.Find(strSearch, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(strSearch), strSearch.Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.perks.[6] emp_grenade_mp // ["
                    End If
                Next strSearch
            End If
            '5 Smoke
            If ListTac1.SelectedItem = "Smoke Grenade" Then
                ' Picking the item that is already selected does not change the index, so the
                ' event does not fire and the line gets no duplicate insert.
                Dim strSearchText As String() = {"gameOpt defaultClasses.allies.[3].class.perks.[6]"}
                For Each strSearch As String In strSearchText
                    If srcFFA.Find(strSearch, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(strSearch), strSearch.Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.perks.[6] smoke_grenade_mp // ["
                    End If
                Next strSearch
            End If
            '6 Trophy
            If ListTac1.SelectedItem = "Trophy System" Then
                Dim strSearchText As String() = {"gameOpt defaultClasses.allies.[3].class.perks.[6]"}
                For Each strSearch As String In strSearchText
                    If srcFFA.Find(strSearch, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(strSearch), strSearch.Length())
                        ' The value is appended after a single space following the key. Code
                        ' elsewhere that splits this line must therefore expect the key, a space,
                        ' the value, then the " // [" marker.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.perks.[6] trophy_mp // ["
                    End If
                Next strSearch
            End If
            '7 Tactical Insertion
            If ListTac1.SelectedItem = "Tactical Insertion" Then
                Dim strSearchText As String() = {"gameOpt defaultClasses.allies.[3].class.perks.[6]"}
                For Each strSearch As String In strSearchText
                    If srcFFA.Find(strSearch, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(strSearch), strSearch.Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.perks.[6] specialty_tacticalinsertion // ["
                    End If
                Next strSearch
            End If
            '8 Portable Radar
            If ListTac1.SelectedItem = "Portable Radar" Then
                Dim strSearchText As String() = {"gameOpt defaultClasses.allies.[3].class.perks.[6]"}
                For Each strSearch As String In strSearchText
                    If srcFFA.Find(strSearch, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(strSearch), strSearch.Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.perks.[6] specialty_portable_radar // ["
                    End If
                Next strSearch
            End If
        End If

        'Team1 Class3 Tactical
        If lblCCA1.Text = "CustomClass3" Then
            '1 Flash Grenade
            If ListTac1.SelectedItem = "Flash Grenade" Then
                ' CustomClass3 maps to entry [2]. lblCCA1 is compared to exactly five texts, so
                ' any other label text skips all five class blocks and only the picture step below
                ' runs.
                Dim strSearchText As String() = {"gameOpt defaultClasses.allies.[2].class.perks.[6]"}
                For Each strSearch As String In strSearchText
                    If srcFFA.Find(strSearch, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(strSearch), strSearch.Length())
                        ' With CustomClass3 and Flash Grenade, the 49 key characters become the
                        ' key, a space, the 16-character flash_grenade_mp and the 5-character " //
                        ' [". That is 71 characters, so the text grows by 22 on each such pick.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.perks.[6] flash_grenade_mp // ["
                    End If
                Next strSearch
            End If
            '2 Stun Grenade
            If ListTac1.SelectedItem = "Concussion Grenade" Then
                Dim strSearchText As String() = {"gameOpt defaultClasses.allies.[2].class.perks.[6]"}
                For Each strSearch As String In strSearchText
                    If srcFFA.Find(strSearch, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(strSearch), strSearch.Length())
                        ' The search key carries no value part, so it finds the line whatever
                        ' value it currently holds. This is what lets any item replace any earlier
                        ' one.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.perks.[6] concussion_grenade_mp // ["
                    End If
                Next strSearch
            End If
            '3 Scrambler
            If ListTac1.SelectedItem = "Scrambler" Then
                Dim strSearchText As String() = {"gameOpt defaultClasses.allies.[2].class.perks.[6]"}
                For Each strSearch As String In strSearchText
                    If srcFFA.Find(strSearch, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(strSearch), strSearch.Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.perks.[6] specialty_scrambler // ["
                    End If
                Next strSearch
            End If
            '4 EMP
            If ListTac1.SelectedItem = "EMP Grenade" Then
                Dim strSearchText As String() = {"gameOpt defaultClasses.allies.[2].class.perks.[6]"}
                For Each strSearch As String In strSearchText
                    If srcFFA.Find(strSearch, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(strSearch), strSearch.Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.perks.[6] emp_grenade_mp // ["
                    End If
                Next strSearch
            End If
            '5 Smoke
            If ListTac1.SelectedItem = "Smoke Grenade" Then
                Dim strSearchText As String() = {"gameOpt defaultClasses.allies.[2].class.perks.[6]"}
                For Each strSearch As String In strSearchText
                    If srcFFA.Find(strSearch, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(strSearch), strSearch.Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.perks.[6] smoke_grenade_mp // ["
                    End If
                Next strSearch
            End If
            '6 Trophy
            If ListTac1.SelectedItem = "Trophy System" Then
                Dim strSearchText As String() = {"gameOpt defaultClasses.allies.[2].class.perks.[6]"}
                For Each strSearch As String In strSearchText
                    If srcFFA.Find(strSearch, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(strSearch), strSearch.Length())
                        ' The same eight branches are repeated for every class. Adding an item
                        ' means adding one branch to each of the five class blocks and one more to
                        ' the picture step.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.perks.[6] trophy_mp // ["
                    End If
                Next strSearch
            End If
            '7 Tactical Insertion
            If ListTac1.SelectedItem = "Tactical Insertion" Then
                Dim strSearchText As String() = {"gameOpt defaultClasses.allies.[2].class.perks.[6]"}
                For Each strSearch As String In strSearchText
                    If srcFFA.Find(strSearch, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(strSearch), strSearch.Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.perks.[6] specialty_tacticalinsertion // ["
                    End If
                Next strSearch
            End If
            '8 Portable Radar
            If ListTac1.SelectedItem = "Portable Radar" Then
                Dim strSearchText As String() = {"gameOpt defaultClasses.allies.[2].class.perks.[6]"}
                For Each strSearch As String In strSearchText
                    If srcFFA.Find(strSearch, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(strSearch), strSearch.Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.perks.[6] specialty_portable_radar // ["
                    End If
                Next strSearch
            End If
        End If

        'Team1 Class4 Tactical
        If lblCCA1.Text = "CustomClass2" Then
            '1 Flash Grenade
            If ListTac1.SelectedItem = "Flash Grenade" Then
                ' CustomClass2 maps to entry [1]. Only the index inside the brackets changes
                ' between class blocks; the perks.[6] part stays fixed throughout this handler.
                Dim strSearchText As String() = {"gameOpt defaultClasses.allies.[1].class.perks.[6]"}
                For Each strSearch As String In strSearchText
                    If srcFFA.Find(strSearch, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(strSearch), strSearch.Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.perks.[6] flash_grenade_mp // ["
                    End If
                Next strSearch
            End If
            '2 Stun Grenade
            If ListTac1.SelectedItem = "Concussion Grenade" Then
                Dim strSearchText As String() = {"gameOpt defaultClasses.allies.[1].class.perks.[6]"}
                For Each strSearch As String In strSearchText
                    If srcFFA.Find(strSearch, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(strSearch), strSearch.Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.perks.[6] concussion_grenade_mp // ["
                    End If
                Next strSearch
            End If
            '3 Scrambler
            If ListTac1.SelectedItem = "Scrambler" Then
                Dim strSearchText As String() = {"gameOpt defaultClasses.allies.[1].class.perks.[6]"}
                For Each strSearch As String In strSearchText
                    If srcFFA.Find(strSearch, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(strSearch), strSearch.Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.perks.[6] specialty_scrambler // ["
                    End If
                Next strSearch
            End If
            '4 EMP
            If ListTac1.SelectedItem = "EMP Grenade" Then
                ' Nothing here checks that srcFFA holds a perks.[6] line for entry [1]. When that
                ' line is missing, the pick is silently ignored for the text, though the picture
                ' still changes.
                Dim strSearchText As String() = {"gameOpt defaultClasses.allies.[1].class.perks.[6]"}
                For Each strSearch As String In strSearchText
                    If srcFFA.Find(strSearch, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(strSearch), strSearch.Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.perks.[6] emp_grenade_mp // ["
                    End If
                Next strSearch
            End If
            '5 Smoke
            If ListTac1.SelectedItem = "Smoke Grenade" Then
                Dim strSearchText As String() = {"gameOpt defaultClasses.allies.[1].class.perks.[6]"}
                For Each strSearch As String In strSearchText
                    If srcFFA.Find(strSearch, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(strSearch), strSearch.Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.perks.[6] smoke_grenade_mp // ["
                    End If
                Next strSearch
            End If
            '6 Trophy
            If ListTac1.SelectedItem = "Trophy System" Then
                Dim strSearchText As String() = {"gameOpt defaultClasses.allies.[1].class.perks.[6]"}
                For Each strSearch As String In strSearchText
                    If srcFFA.Find(strSearch, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(strSearch), strSearch.Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.perks.[6] trophy_mp // ["
                    End If
                Next strSearch
            End If
            '7 Tactical Insertion
            If ListTac1.SelectedItem = "Tactical Insertion" Then
                Dim strSearchText As String() = {"gameOpt defaultClasses.allies.[1].class.perks.[6]"}
                For Each strSearch As String In strSearchText
                    If srcFFA.Find(strSearch, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(strSearch), strSearch.Length())
                        ' The value specialty_tacticalinsertion, like specialty_portable_radar,
                        ' uses a specialty_ prefix. Code that reads these values back cannot rely
                        ' on an _mp ending.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.perks.[6] specialty_tacticalinsertion // ["
                    End If
                Next strSearch
            End If
            '8 Portable Radar
            If ListTac1.SelectedItem = "Portable Radar" Then
                Dim strSearchText As String() = {"gameOpt defaultClasses.allies.[1].class.perks.[6]"}
                For Each strSearch As String In strSearchText
                    If srcFFA.Find(strSearch, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(strSearch), strSearch.Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.perks.[6] specialty_portable_radar // ["
                    End If
                Next strSearch
            End If
        End If

        'Team1 Class5 Tactical
        If lblCCA1.Text = "CustomClass1" Then
            '1 Flash Grenade
            If ListTac1.SelectedItem = "Flash Grenade" Then
                ' CustomClass1 maps to entry [0], the lowest index. The class blocks are checked
                ' from CustomClass5 down, but lblCCA1 holds one text, so at most one block runs.
                Dim strSearchText As String() = {"gameOpt defaultClasses.allies.[0].class.perks.[6]"}
                For Each strSearch As String In strSearchText
                    If srcFFA.Find(strSearch, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(strSearch), strSearch.Length())
                        ' The replacement is a fixed literal, so the format of the rewritten line
                        ' is set here and is not taken from the line being replaced.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.perks.[6] flash_grenade_mp // ["
                    End If
                Next strSearch
            End If
            '2 Stun Grenade
            If ListTac1.SelectedItem = "Concussion Grenade" Then
                Dim strSearchText As String() = {"gameOpt defaultClasses.allies.[0].class.perks.[6]"}
                For Each strSearch As String In strSearchText
                    If srcFFA.Find(strSearch, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(strSearch), strSearch.Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.perks.[6] concussion_grenade_mp // ["
                    End If
                Next strSearch
            End If
            '3 Scrambler
            If ListTac1.SelectedItem = "Scrambler" Then
                Dim strSearchText As String() = {"gameOpt defaultClasses.allies.[0].class.perks.[6]"}
                For Each strSearch As String In strSearchText
                    If srcFFA.Find(strSearch, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(strSearch), strSearch.Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.perks.[6] specialty_scrambler // ["
                    End If
                Next strSearch
            End If
            '4 EMP
            If ListTac1.SelectedItem = "EMP Grenade" Then
                Dim strSearchText As String() = {"gameOpt defaultClasses.allies.[0].class.perks.[6]"}
                For Each strSearch As String In strSearchText
                    If srcFFA.Find(strSearch, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(strSearch), strSearch.Length())
                        ' The lines of srcFFA other than the selected key are never read or
                        ' changed by this handler; only the 49-character span is swapped.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.perks.[6] emp_grenade_mp // ["
                    End If
                Next strSearch
            End If
            '5 Smoke
            If ListTac1.SelectedItem = "Smoke Grenade" Then
                Dim strSearchText As String() = {"gameOpt defaultClasses.allies.[0].class.perks.[6]"}
                For Each strSearch As String In strSearchText
                    If srcFFA.Find(strSearch, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(strSearch), strSearch.Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.perks.[6] smoke_grenade_mp // ["
                    End If
                Next strSearch
            End If
            '6 Trophy
            If ListTac1.SelectedItem = "Trophy System" Then
                Dim strSearchText As String() = {"gameOpt defaultClasses.allies.[0].class.perks.[6]"}
                For Each strSearch As String In strSearchText
                    If srcFFA.Find(strSearch, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(strSearch), strSearch.Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.perks.[6] trophy_mp // ["
                    End If
                Next strSearch
            End If
            '7 Tactical Insertion
            If ListTac1.SelectedItem = "Tactical Insertion" Then
                Dim strSearchText As String() = {"gameOpt defaultClasses.allies.[0].class.perks.[6]"}
                For Each strSearch As String In strSearchText
                    If srcFFA.Find(strSearch, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(strSearch), strSearch.Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.perks.[6] specialty_tacticalinsertion // ["
                    End If
                Next strSearch
            End If
            '8 Portable Radar
            If ListTac1.SelectedItem = "Portable Radar" Then
                ' This is the final text branch. Once this block ends, srcFFA has been edited at
                ' most once during the event.
                Dim strSearchText As String() = {"gameOpt defaultClasses.allies.[0].class.perks.[6]"}
                For Each strSearch As String In strSearchText
                    If srcFFA.Find(strSearch, RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(strSearch), strSearch.Length())
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.perks.[6] specialty_portable_radar // ["
                    End If
                Next strSearch
            End If
        End If

        '***SKINS Classe 1 Team 1 Taktik
        If ListTac1.SelectedItem = "Flash Grenade" Then
            ' The picture step runs for every class and always sets Team1Class1.ImgTac. The image
            ' is updated even when lblCCA1 matched no class or no key line was found.
            Team1Class1.ImgTac.Image = My.Resources.flash
        End If
        ' These checks compare the selected item with the same eight names as the text edits. The
        ' picture and the written value stay paired only while both sets of literals agree.
        If ListTac1.SelectedItem = "Concussion Grenade" Then
            Team1Class1.ImgTac.Image = My.Resources.stun
        End If
        If ListTac1.SelectedItem = "Scrambler" Then
            ' The resource property name here contains a non-ASCII letter. My.Resources exposes
            ' each resource under its exact name, so renaming that resource means updating this
            ' line.
            Team1Class1.ImgTac.Image = My.Resources.störer
        End If
        If ListTac1.SelectedItem = "EMP Grenade" Then
            ' Each branch assigns a resource image directly, with no copy or disposal of the image
            ' shown before it.
            Team1Class1.ImgTac.Image = My.Resources.emp
        End If
        If ListTac1.SelectedItem = "Smoke Grenade" Then
            Team1Class1.ImgTac.Image = My.Resources.smoke
        End If
        If ListTac1.SelectedItem = "Trophy System" Then
            ' A picture is set independently of the text edit. A failed search in srcFFA does not
            ' stop the preview from showing the new item.
            Team1Class1.ImgTac.Image = My.Resources.trophy
        End If
        If ListTac1.SelectedItem = "Tactical Insertion" Then
            Team1Class1.ImgTac.Image = My.Resources.taktikein
        End If
        If ListTac1.SelectedItem = "Portable Radar" Then
            ' An item matching none of the eight names leaves the previous image in place rather
            ' than clearing it.
            Team1Class1.ImgTac.Image = My.Resources.tradar
        End If

    End Sub

#End Region

End Class
