' Rewrites the third perk slot of one axis default class in the srcFFA text whenever a perk is
' picked in ListPerk3, then shows that perk's icon on Team1Class1. The handler reads lblCCA.Text
' to choose which class index to edit and the selected caption to choose a specialty token. It
' then finds that class's perk key in srcFFA and writes over the key with the key, the token and a
' trailing comment marker. The icon update runs after the text edit and does not look at lblCCA.
' Nothing is kept between calls: srcFFA's current text is the only state read and changed.
Option Explicit On
Partial Public Class Form1

    ''' <summary>
    ''' Runs on every change of ListPerk3's selection, including a change to no selection. In that
    ''' case SelectedItem is Nothing, it equals none of the captions below, and neither srcFFA nor
    ''' the icon changes.
    ''' </summary>
    Private Sub ListPerk3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListPerk3.SelectedIndexChanged
        ' MyString and strText are shared by all branches. MyString holds the key being searched
        ' for, and strText holds the full text written over it.
        Dim MyString As String
        Dim MyArray() As String
        ' The 25 caption and class branches each have their own array and index pair. Every array
        ' holds a single key, so each loop body runs once per call.
        Dim ArrayIndex As Integer
        Dim strText As String
        Dim MyArray1() As String
        Dim ArrayIndex1 As Integer
        Dim MyArray2() As String
        Dim ArrayIndex2 As Integer
        Dim MyArray3() As String
        Dim ArrayIndex3 As Integer
        Dim MyArray4() As String
        Dim ArrayIndex4 As Integer
        Dim MyArray5() As String
        Dim ArrayIndex5 As Integer
        Dim MyArray6() As String
        Dim ArrayIndex6 As Integer
        Dim MyArray7() As String
        Dim ArrayIndex7 As Integer
        Dim MyArray8() As String
        Dim ArrayIndex8 As Integer
        Dim MyArray9() As String
        Dim ArrayIndex9 As Integer
        Dim MyArray10() As String
        Dim ArrayIndex10 As Integer
        Dim MyArray11() As String
        Dim ArrayIndex11 As Integer
        Dim MyArray12() As String
        Dim ArrayIndex12 As Integer
        Dim MyArray13() As String
        Dim ArrayIndex13 As Integer
        Dim MyArray14() As String
        Dim ArrayIndex14 As Integer
        Dim MyArray15() As String
        Dim ArrayIndex15 As Integer
        Dim MyArray16() As String
        Dim ArrayIndex16 As Integer
        Dim MyArray17() As String
        Dim ArrayIndex17 As Integer
        Dim MyArray18() As String
        Dim ArrayIndex18 As Integer
        Dim MyArray19() As String
        Dim ArrayIndex19 As Integer
        Dim MyArray20() As String
        Dim ArrayIndex20 As Integer
        Dim MyArray21() As String
        Dim ArrayIndex21 As Integer
        Dim MyArray22() As String
        Dim ArrayIndex22 As Integer
        Dim MyArray23() As String
        Dim ArrayIndex23 As Integer
        Dim MyArray24() As String
        Dim ArrayIndex24 As Integer
        ' CustomClass5 maps to axis index [4]. Each later section uses an index one less than its
        ' class number, so CustomClass1 edits axis.[0]. When lblCCA holds any other text, no
        ' section runs and srcFFA is left as it is.
        If lblCCA.Text = "CustomClass5" Then
            ' SelectedItem is an Object compared against a string. Only the exact captions
            ' Marksman, Stalker, Sitrep, Steady Aim and Dead Silence are handled, and at most one
            ' can match, so at most one branch per section writes to srcFFA.
            If ListPerk3.SelectedItem = "Marksman" Then
                ' The key is the text that must already be in srcFFA for this class's third perk
                ' slot. It is repeated at the start of the replacement, so the key survives the
                ' edit and can be found again on the next selection.
                MyArray = {"gameOpt defaultClasses.axis.[4].class.perks.[3]"}
                ' The array has one element, so this loop runs once. If more keys were listed,
                ' each key found would get the same fixed strText written over it.
                For ArrayIndex = 0 To MyArray.Length - 1
                    MyString = MyArray(ArrayIndex)
                    ' Find with MatchCase returns the character index of the first exact-case
                    ' occurrence of the key, or -1 when srcFFA does not contain it.
                    Dim Setter As Integer = srcFFA.Find(MyString, RichTextBoxFinds.MatchCase)
                    ' When the key is missing nothing is inserted. A perk can therefore only be
                    ' set for a class whose key line already exists in the text.
                    If Setter <> -1 Then
                        ' The selection is exactly the key's length, so only the key itself is
                        ' replaced. Whatever followed it on that line, such as the previous
                        ' specialty token, stays in place after the inserted text.
                        srcFFA.Select(srcFFA.Find(MyString), MyString.Length)
                        ' Worked example: suppose a line reads the key followed by "
                        ' specialty_quieter" and Marksman is chosen. The line becomes the key, "
                        ' specialty_autospot // [", then " specialty_quieter", so the old value
                        ' ends up behind the "// [" marker.
                        strText = "gameOpt defaultClasses.axis.[4].class.perks.[3] specialty_autospot // ["
                        ' Assigning SelectedText replaces the selected range in one step and
                        ' leaves the rest of srcFFA unchanged.
                        srcFFA.SelectedText = strText
                    End If
                Next
            End If
            ' Stalker writes specialty_stalker, a token that matches its caption. The other
            ' captions use tokens whose names differ from what the list shows.
            If ListPerk3.SelectedItem = "Stalker" Then
                MyArray1 = {"gameOpt defaultClasses.axis.[4].class.perks.[3]"}
                For ArrayIndex1 = 0 To MyArray1.Length - 1
                    MyString = MyArray1(ArrayIndex1)
                    Dim Setter As Integer = srcFFA.Find(MyString, RichTextBoxFinds.MatchCase)
                    If Setter <> -1 Then
                        srcFFA.Select(srcFFA.Find(MyString), MyString.Length)
                        strText = "gameOpt defaultClasses.axis.[4].class.perks.[3] specialty_stalker // ["
                        srcFFA.SelectedText = strText
                    End If
                Next
            End If
            ' Sitrep is written as specialty_detectexplosive.
            If ListPerk3.SelectedItem = "Sitrep" Then
                MyArray2 = {"gameOpt defaultClasses.axis.[4].class.perks.[3]"}
                For ArrayIndex2 = 0 To MyArray2.Length - 1
                    MyString = MyArray2(ArrayIndex2)
                    Dim Setter As Integer = srcFFA.Find(MyString, RichTextBoxFinds.MatchCase)
                    If Setter <> -1 Then
                        srcFFA.Select(srcFFA.Find(MyString), MyString.Length)
                        strText = "gameOpt defaultClasses.axis.[4].class.perks.[3] specialty_detectexplosive // ["
                        srcFFA.SelectedText = strText
                    End If
                Next
            End If
            ' Steady Aim is written as specialty_bulletaccuracy.
            If ListPerk3.SelectedItem = "Steady Aim" Then
                MyArray3 = {"gameOpt defaultClasses.axis.[4].class.perks.[3]"}
                For ArrayIndex3 = 0 To MyArray3.Length - 1
                    MyString = MyArray3(ArrayIndex3)
                    Dim Setter As Integer = srcFFA.Find(MyString, RichTextBoxFinds.MatchCase)
                    If Setter <> -1 Then
                        srcFFA.Select(srcFFA.Find(MyString), MyString.Length)
                        strText = "gameOpt defaultClasses.axis.[4].class.perks.[3] specialty_bulletaccuracy // ["
                        srcFFA.SelectedText = strText
                    End If
                Next
            End If
            ' Dead Silence is written as specialty_quieter. These five caption-to-token pairs are
            ' repeated unchanged in every class section below.
            If ListPerk3.SelectedItem = "Dead Silence" Then
                MyArray4 = {"gameOpt defaultClasses.axis.[4].class.perks.[3]"}
                For ArrayIndex4 = 0 To MyArray4.Length - 1
                    MyString = MyArray4(ArrayIndex4)
                    Dim Setter As Integer = srcFFA.Find(MyString, RichTextBoxFinds.MatchCase)
                    If Setter <> -1 Then
                        srcFFA.Select(srcFFA.Find(MyString), MyString.Length)
                        strText = "gameOpt defaultClasses.axis.[4].class.perks.[3] specialty_quieter // ["
                        srcFFA.SelectedText = strText
                    End If
                Next
            End If
        End If
        ' CustomClass4 edits axis.[3]. Apart from that index, the branches mirror the CustomClass5
        ' section, so a new perk must be added to all five sections and to the icon block at the
        ' end.
        If lblCCA.Text = "CustomClass4" Then
            If ListPerk3.SelectedItem = "Marksman" Then
                ' The key and the start of the replacement must carry the same index, [3] here.
                ' Otherwise the rewritten line would name a different class from the one that was
                ' found.
                MyArray5 = {"gameOpt defaultClasses.axis.[3].class.perks.[3]"}
                For ArrayIndex5 = 0 To MyArray5.Length - 1
                    MyString = MyArray5(ArrayIndex5)
                    Dim Setter As Integer = srcFFA.Find(MyString, RichTextBoxFinds.MatchCase)
                    If Setter <> -1 Then
                        srcFFA.Select(srcFFA.Find(MyString), MyString.Length)
                        strText = "gameOpt defaultClasses.axis.[3].class.perks.[3] specialty_autospot // ["
                        srcFFA.SelectedText = strText
                    End If
                Next
            End If
            ' As in the other sections, Find starts at the beginning of srcFFA, so only the first
            ' occurrence of this class's key is rewritten.
            If ListPerk3.SelectedItem = "Stalker" Then
                MyArray6 = {"gameOpt defaultClasses.axis.[3].class.perks.[3]"}
                For ArrayIndex6 = 0 To MyArray6.Length - 1
                    MyString = MyArray6(ArrayIndex6)
                    Dim Setter As Integer = srcFFA.Find(MyString, RichTextBoxFinds.MatchCase)
                    If Setter <> -1 Then
                        srcFFA.Select(srcFFA.Find(MyString), MyString.Length)
                        strText = "gameOpt defaultClasses.axis.[3].class.perks.[3] specialty_stalker // ["
                        srcFFA.SelectedText = strText
                    End If
                Next
            End If
            ' The Sitrep branch for axis.[3] writes specialty_detectexplosive, the same token the
            ' CustomClass5 section uses.
            If ListPerk3.SelectedItem = "Sitrep" Then
                MyArray7 = {"gameOpt defaultClasses.axis.[3].class.perks.[3]"}
                For ArrayIndex7 = 0 To MyArray7.Length - 1
                    MyString = MyArray7(ArrayIndex7)
                    Dim Setter As Integer = srcFFA.Find(MyString, RichTextBoxFinds.MatchCase)
                    If Setter <> -1 Then
                        srcFFA.Select(srcFFA.Find(MyString), MyString.Length)
                        strText = "gameOpt defaultClasses.axis.[3].class.perks.[3] specialty_detectexplosive // ["
                        srcFFA.SelectedText = strText
                    End If
                Next
            End If
            ' Steady Aim for axis.[3] follows the same find, select and replace steps as every
            ' other branch.
            If ListPerk3.SelectedItem = "Steady Aim" Then
                MyArray8 = {"gameOpt defaultClasses.axis.[3].class.perks.[3]"}
                For ArrayIndex8 = 0 To MyArray8.Length - 1
                    MyString = MyArray8(ArrayIndex8)
                    Dim Setter As Integer = srcFFA.Find(MyString, RichTextBoxFinds.MatchCase)
                    If Setter <> -1 Then
                        srcFFA.Select(srcFFA.Find(MyString), MyString.Length)
                        strText = "gameOpt defaultClasses.axis.[3].class.perks.[3] specialty_bulletaccuracy // ["
                        srcFFA.SelectedText = strText
                    End If
                Next
            End If
            ' Dead Silence for axis.[3] leaves the old line tail after "// [" in the same way as
            ' the other branches.
            If ListPerk3.SelectedItem = "Dead Silence" Then
                MyArray9 = {"gameOpt defaultClasses.axis.[3].class.perks.[3]"}
                For ArrayIndex9 = 0 To MyArray9.Length - 1
                    MyString = MyArray9(ArrayIndex9)
                    Dim Setter As Integer = srcFFA.Find(MyString, RichTextBoxFinds.MatchCase)
                    If Setter <> -1 Then
                        srcFFA.Select(srcFFA.Find(MyString), MyString.Length)
                        strText = "gameOpt defaultClasses.axis.[3].class.perks.[3] specialty_quieter // ["
                        srcFFA.SelectedText = strText
                    End If
                Next
            End If
        End If
        ' CustomClass3 edits axis.[2]. Its five branches differ from the sections above only in
        ' that index.
        If lblCCA.Text = "CustomClass3" Then
            If ListPerk3.SelectedItem = "Marksman" Then
                ' This key is searched case-sensitively. A line whose key differs only in letter
                ' case is not counted as present, and nothing is written.
                MyArray10 = {"gameOpt defaultClasses.axis.[2].class.perks.[3]"}
                For ArrayIndex10 = 0 To MyArray10.Length - 1
                    MyString = MyArray10(ArrayIndex10)
                    Dim Setter As Integer = srcFFA.Find(MyString, RichTextBoxFinds.MatchCase)
                    If Setter <> -1 Then
                        srcFFA.Select(srcFFA.Find(MyString), MyString.Length)
                        strText = "gameOpt defaultClasses.axis.[2].class.perks.[3] specialty_autospot // ["
                        srcFFA.SelectedText = strText
                    End If
                Next
            End If
            If ListPerk3.SelectedItem = "Stalker" Then
                MyArray11 = {"gameOpt defaultClasses.axis.[2].class.perks.[3]"}
                For ArrayIndex11 = 0 To MyArray11.Length - 1
                    MyString = MyArray11(ArrayIndex11)
                    Dim Setter As Integer = srcFFA.Find(MyString, RichTextBoxFinds.MatchCase)
                    If Setter <> -1 Then
                        srcFFA.Select(srcFFA.Find(MyString), MyString.Length)
                        strText = "gameOpt defaultClasses.axis.[2].class.perks.[3] specialty_stalker // ["
                        srcFFA.SelectedText = strText
                    End If
                Next
            End If
            If ListPerk3.SelectedItem = "Sitrep" Then
                MyArray12 = {"gameOpt defaultClasses.axis.[2].class.perks.[3]"}
                For ArrayIndex12 = 0 To MyArray12.Length - 1
                    MyString = MyArray12(ArrayIndex12)
                    Dim Setter As Integer = srcFFA.Find(MyString, RichTextBoxFinds.MatchCase)
                    If Setter <> -1 Then
                        srcFFA.Select(srcFFA.Find(MyString), MyString.Length)
                        strText = "gameOpt defaultClasses.axis.[2].class.perks.[3] specialty_detectexplosive // ["
                        srcFFA.SelectedText = strText
                    End If
                Next
            End If
            If ListPerk3.SelectedItem = "Steady Aim" Then
                MyArray13 = {"gameOpt defaultClasses.axis.[2].class.perks.[3]"}
                For ArrayIndex13 = 0 To MyArray13.Length - 1
                    MyString = MyArray13(ArrayIndex13)
                    Dim Setter As Integer = srcFFA.Find(MyString, RichTextBoxFinds.MatchCase)
                    If Setter <> -1 Then
                        srcFFA.Select(srcFFA.Find(MyString), MyString.Length)
                        strText = "gameOpt defaultClasses.axis.[2].class.perks.[3] specialty_bulletaccuracy // ["
                        srcFFA.SelectedText = strText
                    End If
                Next
            End If
            If ListPerk3.SelectedItem = "Dead Silence" Then
                MyArray14 = {"gameOpt defaultClasses.axis.[2].class.perks.[3]"}
                For ArrayIndex14 = 0 To MyArray14.Length - 1
                    MyString = MyArray14(ArrayIndex14)
                    Dim Setter As Integer = srcFFA.Find(MyString, RichTextBoxFinds.MatchCase)
                    If Setter <> -1 Then
                        srcFFA.Select(srcFFA.Find(MyString), MyString.Length)
                        strText = "gameOpt defaultClasses.axis.[2].class.perks.[3] specialty_quieter // ["
                        srcFFA.SelectedText = strText
                    End If
                Next
            End If
        End If
        ' CustomClass2 edits axis.[1].
        If lblCCA.Text = "CustomClass2" Then
            If ListPerk3.SelectedItem = "Marksman" Then
                ' Repeated selections each insert a new token and marker right after the key,
                ' because the key text is preserved every time.
                MyArray15 = {"gameOpt defaultClasses.axis.[1].class.perks.[3]"}
                For ArrayIndex15 = 0 To MyArray15.Length - 1
                    MyString = MyArray15(ArrayIndex15)
                    Dim Setter As Integer = srcFFA.Find(MyString, RichTextBoxFinds.MatchCase)
                    If Setter <> -1 Then
                        srcFFA.Select(srcFFA.Find(MyString), MyString.Length)
                        strText = "gameOpt defaultClasses.axis.[1].class.perks.[3] specialty_autospot // ["
                        srcFFA.SelectedText = strText
                    End If
                Next
            End If
            If ListPerk3.SelectedItem = "Stalker" Then
                MyArray16 = {"gameOpt defaultClasses.axis.[1].class.perks.[3]"}
                For ArrayIndex16 = 0 To MyArray16.Length - 1
                    MyString = MyArray16(ArrayIndex16)
                    Dim Setter As Integer = srcFFA.Find(MyString, RichTextBoxFinds.MatchCase)
                    If Setter <> -1 Then
                        srcFFA.Select(srcFFA.Find(MyString), MyString.Length)
                        strText = "gameOpt defaultClasses.axis.[1].class.perks.[3] specialty_stalker // ["
                        srcFFA.SelectedText = strText
                    End If
                Next
            End If
            If ListPerk3.SelectedItem = "Sitrep" Then
                MyArray17 = {"gameOpt defaultClasses.axis.[1].class.perks.[3]"}
                For ArrayIndex17 = 0 To MyArray17.Length - 1
                    MyString = MyArray17(ArrayIndex17)
                    Dim Setter As Integer = srcFFA.Find(MyString, RichTextBoxFinds.MatchCase)
                    If Setter <> -1 Then
                        srcFFA.Select(srcFFA.Find(MyString), MyString.Length)
                        strText = "gameOpt defaultClasses.axis.[1].class.perks.[3] specialty_detectexplosive // ["
                        srcFFA.SelectedText = strText
                    End If
                Next
            End If
            If ListPerk3.SelectedItem = "Steady Aim" Then
                MyArray18 = {"gameOpt defaultClasses.axis.[1].class.perks.[3]"}
                For ArrayIndex18 = 0 To MyArray18.Length - 1
                    MyString = MyArray18(ArrayIndex18)
                    Dim Setter As Integer = srcFFA.Find(MyString, RichTextBoxFinds.MatchCase)
                    If Setter <> -1 Then
                        srcFFA.Select(srcFFA.Find(MyString), MyString.Length)
                        strText = "gameOpt defaultClasses.axis.[1].class.perks.[3] specialty_bulletaccuracy // ["
                        srcFFA.SelectedText = strText
                    End If
                Next
            End If
            If ListPerk3.SelectedItem = "Dead Silence" Then
                MyArray19 = {"gameOpt defaultClasses.axis.[1].class.perks.[3]"}
                For ArrayIndex19 = 0 To MyArray19.Length - 1
                    MyString = MyArray19(ArrayIndex19)
                    Dim Setter As Integer = srcFFA.Find(MyString, RichTextBoxFinds.MatchCase)
                    If Setter <> -1 Then
                        srcFFA.Select(srcFFA.Find(MyString), MyString.Length)
                        strText = "gameOpt defaultClasses.axis.[1].class.perks.[3] specialty_quieter // ["
                        srcFFA.SelectedText = strText
                    End If
                Next
            End If
        End If
        ' CustomClass1 edits axis.[0], the lowest class index this handler writes.
        If lblCCA.Text = "CustomClass1" Then
            If ListPerk3.SelectedItem = "Marksman" Then
                ' If the same key appears more than once in srcFFA, only its first occurrence is
                ' rewritten for this class.
                MyArray20 = {"gameOpt defaultClasses.axis.[0].class.perks.[3]"}
                For ArrayIndex20 = 0 To MyArray20.Length - 1
                    MyString = MyArray20(ArrayIndex20)
                    Dim Setter As Integer = srcFFA.Find(MyString, RichTextBoxFinds.MatchCase)
                    If Setter <> -1 Then
                        srcFFA.Select(srcFFA.Find(MyString), MyString.Length)
                        strText = "gameOpt defaultClasses.axis.[0].class.perks.[3] specialty_autospot // ["
                        srcFFA.SelectedText = strText
                    End If
                Next
            End If
            If ListPerk3.SelectedItem = "Stalker" Then
                MyArray21 = {"gameOpt defaultClasses.axis.[0].class.perks.[3]"}
                For ArrayIndex21 = 0 To MyArray21.Length - 1
                    MyString = MyArray21(ArrayIndex21)
                    Dim Setter As Integer = srcFFA.Find(MyString, RichTextBoxFinds.MatchCase)
                    If Setter <> -1 Then
                        srcFFA.Select(srcFFA.Find(MyString), MyString.Length)
                        strText = "gameOpt defaultClasses.axis.[0].class.perks.[3] specialty_stalker // ["
                        srcFFA.SelectedText = strText
                    End If
                Next
            End If
            If ListPerk3.SelectedItem = "Sitrep" Then
                MyArray22 = {"gameOpt defaultClasses.axis.[0].class.perks.[3]"}
                For ArrayIndex22 = 0 To MyArray22.Length - 1
                    MyString = MyArray22(ArrayIndex22)
                    Dim Setter As Integer = srcFFA.Find(MyString, RichTextBoxFinds.MatchCase)
                    If Setter <> -1 Then
                        srcFFA.Select(srcFFA.Find(MyString), MyString.Length)
                        strText = "gameOpt defaultClasses.axis.[0].class.perks.[3] specialty_detectexplosive // ["
                        srcFFA.SelectedText = strText
                    End If
                Next
            End If
            If ListPerk3.SelectedItem = "Steady Aim" Then
                MyArray23 = {"gameOpt defaultClasses.axis.[0].class.perks.[3]"}
                For ArrayIndex23 = 0 To MyArray23.Length - 1
                    MyString = MyArray23(ArrayIndex23)
                    Dim Setter As Integer = srcFFA.Find(MyString, RichTextBoxFinds.MatchCase)
                    If Setter <> -1 Then
                        srcFFA.Select(srcFFA.Find(MyString), MyString.Length)
                        strText = "gameOpt defaultClasses.axis.[0].class.perks.[3] specialty_bulletaccuracy // ["
                        srcFFA.SelectedText = strText
                    End If
                Next
            End If
            ' Dead Silence for axis.[0] is the last text branch. After it, only the icon block
            ' below runs.
            If ListPerk3.SelectedItem = "Dead Silence" Then
                MyArray24 = {"gameOpt defaultClasses.axis.[0].class.perks.[3]"}
                For ArrayIndex24 = 0 To MyArray24.Length - 1
                    MyString = MyArray24(ArrayIndex24)
                    Dim Setter As Integer = srcFFA.Find(MyString, RichTextBoxFinds.MatchCase)
                    If Setter <> -1 Then
                        srcFFA.Select(srcFFA.Find(MyString), MyString.Length)
                        strText = "gameOpt defaultClasses.axis.[0].class.perks.[3] specialty_quieter // ["
                        srcFFA.SelectedText = strText
                    End If
                Next
            End If
        End If
        ' The icon is chosen from the perk caption alone. It updates for any lblCCA text, even
        ' when no section ran or srcFFA had no matching key.
        If ListPerk3.SelectedItem = "Marksman" Then
            ' The ImgPerk3 picture on Team1Class1 is replaced outright, so it always shows the
            ' most recent matching selection.
            Team1Class1.ImgPerk3.Image = My.Resources.marksman
        End If
        If ListPerk3.SelectedItem = "Stalker" Then
            Team1Class1.ImgPerk3.Image = My.Resources.stalker
        End If
        If ListPerk3.SelectedItem = "Sitrep" Then
            Team1Class1.ImgPerk3.Image = My.Resources.sitrep
        End If
        If ListPerk3.SelectedItem = "Steady Aim" Then
            Team1Class1.ImgPerk3.Image = My.Resources.steadyaim
        End If
        If ListPerk3.SelectedItem = "Dead Silence" Then
            ' Dead Silence uses the totenstille resource as its icon. The resource names here are
            ' separate from the specialty tokens written into srcFFA.
            Team1Class1.ImgPerk3.Image = My.Resources.totenstille
        End If
    End Sub

End Class
