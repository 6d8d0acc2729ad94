Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the chosen machine pistol into the secondary weapon line of the class named by
    ''' lblCCA, then shows the weapon's picture and rebuilds the attachment list. Each pistol is
    ''' tested with its own If. A selection of Nothing, or any other item, matches no branch and
    ''' changes nothing. If lblCCA holds text other than CustomClass1 to CustomClass5, the settings
    ''' text is left untouched.
    ''' </summary>
    Private Sub MachinePistols_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles MachinePistols.SelectedIndexChanged

        ' Class numbers on the label start at 1, but the settings index starts at 0. For example,
        ' CustomClass5 writes axis.[4] and CustomClass1 writes axis.[0]. Every rewrite here
        ' targets weaponSetups.[1], the secondary weapon slot.
        If lblCCA.Text = "CustomClass5" Then
            ' The selected item is compared with this literal exactly, so the list entry for this
            ' pistol must read "FMG9". An entry spelled any other way skips both the settings
            ' rewrite here and the picture update further down.
            If MachinePistols.SelectedItem = "FMG9" Then
                ' The array has a single entry, so the loop below runs once.
                Dim replaceArr() As String = {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[1].weapon"}
                ' i is declared inside this If block, so each sibling block can declare its own i
                ' without a name clash.
                Dim i As Integer
                ' With one key in replaceArr, the bounds are 0 To 0. An empty array would give 0
                ' To -1, which skips the loop and leaves the text unchanged.
                For i = 0 To (replaceArr).Length - 1
                    ' The search is case-sensitive and Find reports only the first occurrence, so
                    ' at most one line per key is rewritten. A result of -1 means the key is not
                    ' in the text.
                    Dim SearchPosition = srcFFA.Find(replaceArr(i), RichTextBoxFinds.MatchCase)
                    ' When the key is absent, the settings text stays as it is. The picture and
                    ' attachment list below are still updated.
                    If SearchPosition <> -1 Then
                        ' The key is 61 characters long, so the selection covers exactly those 61
                        ' characters from the index this second Find returns. Replacing them with
                        ' the 75-character string below makes the text 14 characters longer and
                        ' shifts everything after the key right by 14. Find also highlights the
                        ' match, but Select sets the start and length explicitly, so the
                        ' replacement covers exactly the key.
                        srcFFA.Select(srcFFA.Find(replaceArr(i)), replaceArr(i).Length)
                        ' Only the key's own characters are replaced, so the rest of the old line
                        ' stays after the inserted text. For example, "...weapon OLD" becomes
                        ' "...weapon iw5_fmg9 // [ OLD", which leaves the earlier value behind the
                        ' "// [" marker. Each later pick inserts again in front, so the values
                        ' pile up one after another.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[1].weapon iw5_fmg9 // ["
                    End If
                Next
            End If
            ' Same steps as the FMG9 block, with only the inserted weapon token changed. A new
            ' pistol needs a block like this in each of the five class sections, plus one in the
            ' picture section at the end.
            If MachinePistols.SelectedItem = "MP9" Then
                Dim replaceArr() As String = {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[1].weapon"}
                Dim i As Integer
                For i = 0 To (replaceArr).Length - 1
                    ' SearchPosition only decides whether to write. The Select below takes its
                    ' start from its own Find call rather than from this value.
                    Dim SearchPosition = srcFFA.Find(replaceArr(i), RichTextBoxFinds.MatchCase)
                    If SearchPosition <> -1 Then
                        srcFFA.Select(srcFFA.Find(replaceArr(i)), replaceArr(i).Length)
                        ' The replacement repeats the whole key before iw5_mp9, so the same key is
                        ' found again on the next pick. Each pick here adds 13 characters, since "
                        ' iw5_mp9 // [" is 13 long.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[1].weapon iw5_mp9 // ["
                    End If
                Next
            End If
            ' Skorpion block. Its token iw5_skorpion is longer than the others, so each pick here
            ' makes the text 18 characters longer instead of 13 or 14.
            If MachinePistols.SelectedItem = "Skorpion" Then
                Dim replaceArr() As String = {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[1].weapon"}
                Dim i As Integer
                For i = 0 To (replaceArr).Length - 1
                    Dim SearchPosition = srcFFA.Find(replaceArr(i), RichTextBoxFinds.MatchCase)
                    If SearchPosition <> -1 Then
                        srcFFA.Select(srcFFA.Find(replaceArr(i)), replaceArr(i).Length)
                        ' The key part of this string must stay identical to replaceArr(0), or the
                        ' following pick for this class would no longer find its line.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[1].weapon iw5_skorpion // ["
                    End If
                Next
            End If
            ' G18 block. iw5_g18 has the same length as iw5_mp9, so a pick here also adds 13
            ' characters.
            If MachinePistols.SelectedItem = "G18" Then
                Dim replaceArr() As String = {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[1].weapon"}
                Dim i As Integer
                For i = 0 To (replaceArr).Length - 1
                    Dim SearchPosition = srcFFA.Find(replaceArr(i), RichTextBoxFinds.MatchCase)
                    If SearchPosition <> -1 Then
                        srcFFA.Select(srcFFA.Find(replaceArr(i)), replaceArr(i).Length)
                        ' Nothing else in the text is touched; only the first match of the key
                        ' changes, even if the text holds other lines for this class.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[1].weapon iw5_g18 // ["
                    End If
                Next
            End If
        End If
        ' CustomClass4 maps to axis.[3]. The class blocks are not in numeric order. This does not
        ' matter, because the label text can match only one of them.
        If lblCCA.Text = "CustomClass4" Then
            ' From here each class section repeats the CustomClass5 blocks with only the axis
            ' index changed, here [3]. The search key and the replacement must change together, or
            ' the search and the inserted text would refer to different classes.
            If MachinePistols.SelectedItem = "FMG9" Then
                Dim replaceArr() As String = {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[1].weapon"}
                Dim i As Integer
                For i = 0 To (replaceArr).Length - 1
                    Dim SearchPosition = srcFFA.Find(replaceArr(i), RichTextBoxFinds.MatchCase)
                    If SearchPosition <> -1 Then
                        srcFFA.Select(srcFFA.Find(replaceArr(i)), replaceArr(i).Length)
                        ' Only the key was selected, so the earlier weapon text for axis.[3] stays
                        ' after the "// [" marker.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[1].weapon iw5_fmg9 // ["
                    End If
                Next
            End If
            ' MP9 for CustomClass4. It is the same as the CustomClass5 MP9 block except for the
            ' index inside both strings.
            If MachinePistols.SelectedItem = "MP9" Then
                Dim replaceArr() As String = {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[1].weapon"}
                Dim i As Integer
                For i = 0 To (replaceArr).Length - 1
                    Dim SearchPosition = srcFFA.Find(replaceArr(i), RichTextBoxFinds.MatchCase)
                    If SearchPosition <> -1 Then
                        srcFFA.Select(srcFFA.Find(replaceArr(i)), replaceArr(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[1].weapon iw5_mp9 // ["
                    End If
                Next
            End If
            ' Skorpion for CustomClass4, writing axis.[3] with the iw5_skorpion token.
            If MachinePistols.SelectedItem = "Skorpion" Then
                Dim replaceArr() As String = {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[1].weapon"}
                Dim i As Integer
                For i = 0 To (replaceArr).Length - 1
                    Dim SearchPosition = srcFFA.Find(replaceArr(i), RichTextBoxFinds.MatchCase)
                    If SearchPosition <> -1 Then
                        srcFFA.Select(srcFFA.Find(replaceArr(i)), replaceArr(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[1].weapon iw5_skorpion // ["
                    End If
                Next
            End If
            ' G18 for CustomClass4. As in every block, a missing key leaves the text alone and
            ' raises no error.
            If MachinePistols.SelectedItem = "G18" Then
                Dim replaceArr() As String = {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[1].weapon"}
                Dim i As Integer
                For i = 0 To (replaceArr).Length - 1
                    Dim SearchPosition = srcFFA.Find(replaceArr(i), RichTextBoxFinds.MatchCase)
                    If SearchPosition <> -1 Then
                        srcFFA.Select(srcFFA.Find(replaceArr(i)), replaceArr(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[1].weapon iw5_g18 // ["
                    End If
                Next
            End If
        End If

        ' CustomClass2 maps to axis.[1].
        If lblCCA.Text = "CustomClass2" Then
            ' CustomClass2 section, FMG9 block. The key still holds a single-digit index, so it
            ' stays 61 characters, and Length is read from the string, so Select would adjust if
            ' the key changed.
            If MachinePistols.SelectedItem = "FMG9" Then
                Dim replaceArr() As String = {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[1].weapon"}
                Dim i As Integer
                For i = 0 To (replaceArr).Length - 1
                    Dim SearchPosition = srcFFA.Find(replaceArr(i), RichTextBoxFinds.MatchCase)
                    If SearchPosition <> -1 Then
                        srcFFA.Select(srcFFA.Find(replaceArr(i)), replaceArr(i).Length)
                        ' The text after the key is kept, so repeated picks for this class build
                        ' up a line such as "<key> iw5_fmg9 // [ iw5_mp9 // [ ..." with the newest
                        ' token first.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[1].weapon iw5_fmg9 // ["
                    End If
                Next
            End If
            ' MP9 for CustomClass2, writing axis.[1].
            If MachinePistols.SelectedItem = "MP9" Then
                Dim replaceArr() As String = {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[1].weapon"}
                Dim i As Integer
                For i = 0 To (replaceArr).Length - 1
                    Dim SearchPosition = srcFFA.Find(replaceArr(i), RichTextBoxFinds.MatchCase)
                    If SearchPosition <> -1 Then
                        srcFFA.Select(srcFFA.Find(replaceArr(i)), replaceArr(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[1].weapon iw5_mp9 // ["
                    End If
                Next
            End If
            ' Skorpion for CustomClass2, writing axis.[1].
            If MachinePistols.SelectedItem = "Skorpion" Then
                Dim replaceArr() As String = {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[1].weapon"}
                Dim i As Integer
                For i = 0 To (replaceArr).Length - 1
                    Dim SearchPosition = srcFFA.Find(replaceArr(i), RichTextBoxFinds.MatchCase)
                    If SearchPosition <> -1 Then
                        srcFFA.Select(srcFFA.Find(replaceArr(i)), replaceArr(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[1].weapon iw5_skorpion // ["
                    End If
                Next
            End If
            ' G18 for CustomClass2, writing axis.[1].
            If MachinePistols.SelectedItem = "G18" Then
                Dim replaceArr() As String = {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[1].weapon"}
                Dim i As Integer
                For i = 0 To (replaceArr).Length - 1
                    Dim SearchPosition = srcFFA.Find(replaceArr(i), RichTextBoxFinds.MatchCase)
                    If SearchPosition <> -1 Then
                        srcFFA.Select(srcFFA.Find(replaceArr(i)), replaceArr(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[1].weapon iw5_g18 // ["
                    End If
                Next
            End If
        End If

        ' CustomClass3 maps to axis.[2].
        If lblCCA.Text = "CustomClass3" Then
            ' CustomClass3 section, FMG9 block, writing axis.[2]. Because this section follows
            ' CustomClass2, the class sections run as 5, 4, 2, 3, 1.
            If MachinePistols.SelectedItem = "FMG9" Then
                Dim replaceArr() As String = {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[1].weapon"}
                Dim i As Integer
                For i = 0 To (replaceArr).Length - 1
                    Dim SearchPosition = srcFFA.Find(replaceArr(i), RichTextBoxFinds.MatchCase)
                    If SearchPosition <> -1 Then
                        srcFFA.Select(srcFFA.Find(replaceArr(i)), replaceArr(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[1].weapon iw5_fmg9 // ["
                    End If
                Next
            End If
            ' MP9 for CustomClass3, writing axis.[2].
            If MachinePistols.SelectedItem = "MP9" Then
                Dim replaceArr() As String = {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[1].weapon"}
                Dim i As Integer
                For i = 0 To (replaceArr).Length - 1
                    Dim SearchPosition = srcFFA.Find(replaceArr(i), RichTextBoxFinds.MatchCase)
                    If SearchPosition <> -1 Then
                        srcFFA.Select(srcFFA.Find(replaceArr(i)), replaceArr(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[1].weapon iw5_mp9 // ["
                    End If
                Next
            End If
            ' Skorpion for CustomClass3, writing axis.[2].
            If MachinePistols.SelectedItem = "Skorpion" Then
                Dim replaceArr() As String = {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[1].weapon"}
                Dim i As Integer
                For i = 0 To (replaceArr).Length - 1
                    Dim SearchPosition = srcFFA.Find(replaceArr(i), RichTextBoxFinds.MatchCase)
                    If SearchPosition <> -1 Then
                        srcFFA.Select(srcFFA.Find(replaceArr(i)), replaceArr(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[1].weapon iw5_skorpion // ["
                    End If
                Next
            End If
            ' G18 for CustomClass3, writing axis.[2].
            If MachinePistols.SelectedItem = "G18" Then
                Dim replaceArr() As String = {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[1].weapon"}
                Dim i As Integer
                For i = 0 To (replaceArr).Length - 1
                    Dim SearchPosition = srcFFA.Find(replaceArr(i), RichTextBoxFinds.MatchCase)
                    If SearchPosition <> -1 Then
                        srcFFA.Select(srcFFA.Find(replaceArr(i)), replaceArr(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[1].weapon iw5_g18 // ["
                    End If
                Next
            End If
        End If

        ' CustomClass1 maps to axis.[0].
        If lblCCA.Text = "CustomClass1" Then
            ' CustomClass1 section, FMG9 block, writing axis.[0], the lowest index the label can
            ' reach.
            If MachinePistols.SelectedItem = "FMG9" Then
                Dim replaceArr() As String = {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[1].weapon"}
                Dim i As Integer
                For i = 0 To (replaceArr).Length - 1
                    Dim SearchPosition = srcFFA.Find(replaceArr(i), RichTextBoxFinds.MatchCase)
                    If SearchPosition <> -1 Then
                        srcFFA.Select(srcFFA.Find(replaceArr(i)), replaceArr(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[1].weapon iw5_fmg9 // ["
                    End If
                Next
            End If
            ' MP9 for CustomClass1, writing axis.[0].
            If MachinePistols.SelectedItem = "MP9" Then
                Dim replaceArr() As String = {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[1].weapon"}
                Dim i As Integer
                For i = 0 To (replaceArr).Length - 1
                    Dim SearchPosition = srcFFA.Find(replaceArr(i), RichTextBoxFinds.MatchCase)
                    If SearchPosition <> -1 Then
                        srcFFA.Select(srcFFA.Find(replaceArr(i)), replaceArr(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[1].weapon iw5_mp9 // ["
                    End If
                Next
            End If
            ' Skorpion for CustomClass1, writing axis.[0].
            If MachinePistols.SelectedItem = "Skorpion" Then
                Dim replaceArr() As String = {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[1].weapon"}
                Dim i As Integer
                For i = 0 To (replaceArr).Length - 1
                    Dim SearchPosition = srcFFA.Find(replaceArr(i), RichTextBoxFinds.MatchCase)
                    If SearchPosition <> -1 Then
                        srcFFA.Select(srcFFA.Find(replaceArr(i)), replaceArr(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[1].weapon iw5_skorpion // ["
                    End If
                Next
            End If
            ' G18 for CustomClass1. After this block the settings text has been changed at most
            ' once for this selection.
            If MachinePistols.SelectedItem = "G18" Then
                Dim replaceArr() As String = {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[1].weapon"}
                Dim i As Integer
                For i = 0 To (replaceArr).Length - 1
                    Dim SearchPosition = srcFFA.Find(replaceArr(i), RichTextBoxFinds.MatchCase)
                    If SearchPosition <> -1 Then
                        srcFFA.Select(srcFFA.Find(replaceArr(i)), replaceArr(i).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[1].weapon iw5_g18 // ["
                    End If
                Next
            End If
        End If

        ' The picture and list updates below run whatever lblCCA says, including when no class
        ' block matched.
        If MachinePistols.SelectedItem = "FMG9" Then
            ' The picture always goes to Team1Class1.ImgSec, whichever class the label names.
            Team1Class1.ImgSec.Image = My.Resources.fmg9
            ' Clearing first stops repeated picks from adding the same entries twice. All four
            ' pistols get the same seven entries in the same order.
            SecPerk.Items.Clear()
            ' "Finish" is added first, at index 0, so the later SelectedItem assignment selects
            ' the first entry.
            SecPerk.Items.Add("Finish")
            SecPerk.Items.Add("Silencer")
            SecPerk.Items.Add("Akimbo")
            SecPerk.Items.Add("Tactical Knife")
            SecPerk.Items.Add("Red Dot Sight")
            SecPerk.Items.Add("Holographic Sight")
            ' The order set by these Add calls is the order shown. Index 6 is "Extended Mags", the
            ' last entry.
            SecPerk.Items.Add("Extended Mags")
            ' This has to come after the Add calls, because SelectedItem can only select an entry
            ' that is already in Items.
            SecPerk.SelectedItem = "Finish"
        End If

        ' Independent of the FMG9 check above. Only the block whose name matches sets the picture
        ' and the list.
        If MachinePistols.SelectedItem = "MP9" Then
            ' Each My.Resources name here is a generated property, so a resource that does not
            ' exist fails the build rather than failing at run time.
            Team1Class1.ImgSec.Image = My.Resources.mp9
            ' Clearing also drops the current selection, so any attachment chosen for the previous
            ' pistol is gone before the list is rebuilt.
            SecPerk.Items.Clear()
            SecPerk.Items.Add("Finish")
            SecPerk.Items.Add("Silencer")
            SecPerk.Items.Add("Akimbo")
            SecPerk.Items.Add("Tactical Knife")
            SecPerk.Items.Add("Red Dot Sight")
            SecPerk.Items.Add("Holographic Sight")
            SecPerk.Items.Add("Extended Mags")
            SecPerk.SelectedItem = "Finish"
        End If

        ' Skorpion picture block, with the same list as the other three pistols.
        If MachinePistols.SelectedItem = "Skorpion" Then
            ' Only ImgSec changes here. The primary weapon picture set elsewhere stays as it is.
            Team1Class1.ImgSec.Image = My.Resources.skorpion
            SecPerk.Items.Clear()
            SecPerk.Items.Add("Finish")
            SecPerk.Items.Add("Silencer")
            SecPerk.Items.Add("Akimbo")
            SecPerk.Items.Add("Tactical Knife")
            SecPerk.Items.Add("Red Dot Sight")
            SecPerk.Items.Add("Holographic Sight")
            SecPerk.Items.Add("Extended Mags")
            ' Selecting "Finish" after the rebuild means the list always ends on its first entry
            ' after a pistol change.
            SecPerk.SelectedItem = "Finish"
        End If

        ' If none of the four names match, ImgSec keeps the previous picture and SecPerk keeps its
        ' previous entries and selection.
        If MachinePistols.SelectedItem = "G18" Then
            Team1Class1.ImgSec.Image = My.Resources.g18
            SecPerk.Items.Clear()
            SecPerk.Items.Add("Finish")
            SecPerk.Items.Add("Silencer")
            SecPerk.Items.Add("Akimbo")
            SecPerk.Items.Add("Tactical Knife")
            SecPerk.Items.Add("Red Dot Sight")
            SecPerk.Items.Add("Holographic Sight")
            SecPerk.Items.Add("Extended Mags")
            ' This is the last step of the handler. The settings text, the picture and the list
            ' have each been updated at most once for this selection.
            SecPerk.SelectedItem = "Finish"
        End If

    End Sub

End Class
