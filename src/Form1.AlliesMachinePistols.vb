' Rewrites one line of a game-options script held in the srcFFA rich text box whenever a machine
' pistol is picked in MachinePistols1, then refreshes the secondary weapon's picture and
' attachment list. The handler first reads lblCCA1.Text to decide which allies default class slot
' is being edited (CustomClass1 through CustomClass5, mapped to indexes 0 through 4). It then
' finds that slot's secondary weapon key in srcFFA and replaces it with the key plus the chosen
' weapon id. Afterwards, regardless of the label, it swaps the image in Team1Class1.ImgSec and
' rebuilds SecPerk1 with the same seven entries, leaving "Finish" selected. The script edit
' happens only when srcFFA already contains the key text.
Imports System.Windows.Forms
Imports White_Theme_Sample.SkinFactory
Imports White_Theme_Sample.SkinFactory.Components
Imports White_Theme_Sample.SkinFactory.CommonFunctions

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every selection change of MachinePistols1. The four weapon names handled are FMG9,
    ''' MP9, Skorpion and G18. Any other item, or a label text outside CustomClass1 to CustomClass5,
    ''' leaves srcFFA untouched. An unmatched item also skips the image and list updates at the end.
    ''' </summary>
    Private Sub MachinePistols1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MachinePistols1.SelectedIndexChanged

        ' The label text selects the class index inside the key: CustomClass5 edits allies.[4],
        ' and each lower class number edits the next lower index. Because the label holds a single
        ' value, at most one of the five class blocks below runs per event.
        If lblCCA1.Text = "CustomClass5" Then
            ' SelectedItem is an Object compared to a string literal, so this relies on the combo
            ' box items being plain strings with exactly this spelling.
            If MachinePistols1.SelectedItem = "FMG9" Then


                ' The array holds one key, so the loop body runs exactly once. The structure is
                ' the same in every block; only the index in the key and the weapon id differ.
                Dim a18() As String, i18 As Integer
                a18 = {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[1].weapon"}
                For i18 = 0 To a18.Length - 1
                    ' Find returns -1 when the key is absent. Because this check is
                    ' case-sensitive, a key written with different capitalisation is not edited
                    ' and the event passes without any change to srcFFA.
                    If srcFFA.Find(a18(i18), RichTextBoxFinds.MatchCase) <> -1 Then
                        ' The selection spans only the key's own characters, starting at the
                        ' position Find reports. Any text already after the key on that line is
                        ' kept and ends up following the replacement.
                        srcFFA.Select(srcFFA.Find(a18(i18)), a18(i18).Length)
                        ' Replacing the selected key writes the key back, then a space, the weapon
                        ' id and " // [". Only the first occurrence in the box is changed. Because
                        ' the written text still begins with the key, a later selection finds that
                        ' same occurrence and inserts a new id in front of the previous one. For
                        ' example, choosing FMG9 then MP9 leaves "...weapon iw5_mp9 // [ iw5_fmg9
                        ' // [" followed by the original remainder.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[1].weapon iw5_fmg9 // ["
                    End If
                Next


            End If
            ' MP9 writes the id iw5_mp9 into the same class slot.
            If MachinePistols1.SelectedItem = "MP9" Then


                Dim b18() As String, i19 As Integer
                b18 = {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[1].weapon"}
                For i19 = 0 To b18.Length - 1
                    If srcFFA.Find(b18(i19), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(b18(i19)), b18(i19).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[1].weapon iw5_mp9 // ["
                    End If
                Next


            End If
            ' Skorpion maps to iw5_skorpion.
            If MachinePistols1.SelectedItem = "Skorpion" Then


                Dim c18() As String, i20 As Integer
                c18 = {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[1].weapon"}
                For i20 = 0 To c18.Length - 1
                    If srcFFA.Find(c18(i20), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(c18(i20)), c18(i20).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[1].weapon iw5_skorpion // ["
                    End If
                Next


            End If
            ' G18 maps to iw5_g18; these four ids are the only values this handler writes.
            If MachinePistols1.SelectedItem = "G18" Then


                Dim d18() As String, i21 As Integer
                d18 = {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[1].weapon"}
                For i21 = 0 To d18.Length - 1
                    If srcFFA.Find(d18(i21), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(d18(i21)), d18(i21).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[1].weapon iw5_g18 // ["
                    End If
                Next


            End If


        End If


        ' CustomClass4 targets allies.[3]. Apart from that index this block repeats the
        ' CustomClass5 one, so a change to the key format must be made in all five blocks.
        If lblCCA1.Text = "CustomClass4" Then
            If MachinePistols1.SelectedItem = "FMG9" Then


                Dim a18() As String, i18 As Integer
                a18 = {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[1].weapon"}
                For i18 = 0 To a18.Length - 1
                    If srcFFA.Find(a18(i18), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(a18(i18)), a18(i18).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[1].weapon iw5_fmg9 // ["
                    End If
                Next


            End If
            If MachinePistols1.SelectedItem = "MP9" Then


                Dim b18() As String, i19 As Integer
                b18 = {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[1].weapon"}
                For i19 = 0 To b18.Length - 1
                    If srcFFA.Find(b18(i19), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(b18(i19)), b18(i19).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[1].weapon iw5_mp9 // ["
                    End If
                Next


            End If
            If MachinePistols1.SelectedItem = "Skorpion" Then


                Dim c18() As String, i20 As Integer
                c18 = {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[1].weapon"}
                For i20 = 0 To c18.Length - 1
                    If srcFFA.Find(c18(i20), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(c18(i20)), c18(i20).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[1].weapon iw5_skorpion // ["
                    End If
                Next


            End If
            If MachinePistols1.SelectedItem = "G18" Then


                Dim d18() As String, i21 As Integer
                d18 = {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[1].weapon"}
                For i21 = 0 To d18.Length - 1
                    If srcFFA.Find(d18(i21), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(d18(i21)), d18(i21).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[1].weapon iw5_g18 // ["
                    End If
                Next

            End If


        End If

        ' CustomClass2 targets allies.[1]. The blocks are not in class order, which does not
        ' matter since only one label text can match.
        If lblCCA1.Text = "CustomClass2" Then
            If MachinePistols1.SelectedItem = "FMG9" Then


                Dim a18() As String, i18 As Integer
                a18 = {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[1].weapon"}
                For i18 = 0 To a18.Length - 1
                    If srcFFA.Find(a18(i18), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(a18(i18)), a18(i18).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[1].weapon iw5_fmg9 // ["
                    End If
                Next


            End If
            If MachinePistols1.SelectedItem = "MP9" Then


                Dim b18() As String, i19 As Integer
                b18 = {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[1].weapon"}
                For i19 = 0 To b18.Length - 1
                    If srcFFA.Find(b18(i19), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(b18(i19)), b18(i19).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[1].weapon iw5_mp9 // ["
                    End If
                Next


            End If
            If MachinePistols1.SelectedItem = "Skorpion" Then


                Dim c18() As String, i20 As Integer
                c18 = {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[1].weapon"}
                For i20 = 0 To c18.Length - 1
                    If srcFFA.Find(c18(i20), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(c18(i20)), c18(i20).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[1].weapon iw5_skorpion // ["
                    End If
                Next


            End If
            If MachinePistols1.SelectedItem = "G18" Then


                Dim d18() As String, i21 As Integer
                d18 = {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[1].weapon"}
                For i21 = 0 To d18.Length - 1
                    If srcFFA.Find(d18(i21), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(d18(i21)), d18(i21).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[1].weapon iw5_g18 // ["
                    End If
                Next


            End If

        End If
        ' CustomClass3 targets allies.[2]. For example, with Skorpion selected, the text "gameOpt
        ' defaultClasses.allies.[2].class.weaponSetups.[1].weapon" becomes the same key followed
        ' by " iw5_skorpion // [".
        If lblCCA1.Text = "CustomClass3" Then
            If MachinePistols1.SelectedItem = "FMG9" Then


                Dim a18() As String, i18 As Integer
                a18 = {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[1].weapon"}
                For i18 = 0 To a18.Length - 1
                    If srcFFA.Find(a18(i18), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(a18(i18)), a18(i18).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[1].weapon iw5_fmg9 // ["
                    End If
                Next


            End If
            If MachinePistols1.SelectedItem = "MP9" Then


                Dim b18() As String, i19 As Integer
                b18 = {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[1].weapon"}
                For i19 = 0 To b18.Length - 1
                    If srcFFA.Find(b18(i19), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(b18(i19)), b18(i19).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[1].weapon iw5_mp9 // ["
                    End If
                Next


            End If
            If MachinePistols1.SelectedItem = "Skorpion" Then


                Dim c18() As String, i20 As Integer
                c18 = {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[1].weapon"}
                For i20 = 0 To c18.Length - 1
                    If srcFFA.Find(c18(i20), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(c18(i20)), c18(i20).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[1].weapon iw5_skorpion // ["
                    End If
                Next


            End If
            If MachinePistols1.SelectedItem = "G18" Then


                Dim d18() As String, i21 As Integer
                d18 = {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[1].weapon"}
                For i21 = 0 To d18.Length - 1
                    If srcFFA.Find(d18(i21), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(d18(i21)), d18(i21).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[1].weapon iw5_g18 // ["
                    End If
                Next

            End If


        End If
        ' CustomClass1 targets allies.[0], the first class index.
        If lblCCA1.Text = "CustomClass1" Then
            If MachinePistols1.SelectedItem = "FMG9" Then


                Dim a18() As String, i18 As Integer
                a18 = {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].weapon"}
                For i18 = 0 To a18.Length - 1
                    If srcFFA.Find(a18(i18), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(a18(i18)), a18(i18).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].weapon iw5_fmg9 // ["
                    End If
                Next


            End If
            If MachinePistols1.SelectedItem = "MP9" Then


                Dim b18() As String, i19 As Integer
                b18 = {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].weapon"}
                For i19 = 0 To b18.Length - 1
                    If srcFFA.Find(b18(i19), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(b18(i19)), b18(i19).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].weapon iw5_mp9 // ["
                    End If
                Next


            End If
            If MachinePistols1.SelectedItem = "Skorpion" Then


                Dim c18() As String, i20 As Integer
                c18 = {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].weapon"}
                For i20 = 0 To c18.Length - 1
                    If srcFFA.Find(c18(i20), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(c18(i20)), c18(i20).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].weapon iw5_skorpion // ["
                    End If
                Next


            End If
            If MachinePistols1.SelectedItem = "G18" Then


                Dim d18() As String, i21 As Integer
                d18 = {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].weapon"}
                For i21 = 0 To d18.Length - 1
                    If srcFFA.Find(d18(i21), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(d18(i21)), d18(i21).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].weapon iw5_g18 // ["
                    End If
                Next


            End If


        End If


        ' From here the updates depend only on the selected weapon, not on the label. They run
        ' even when no key was found or no class label matched.
        If MachinePistols1.SelectedItem = "FMG9" Then

            ' Each weapon shows its own resource image in the secondary slot of Team1Class1.
            Team1Class1.ImgSec.Image = My.Resources.fmg9
            ' Clearing first keeps SecPerk1 from collecting duplicate entries across repeated
            ' selections. The seven entries are then added in a fixed order.
            SecPerk1.Items.Clear()
            SecPerk1.Items.Add("Finish")
            SecPerk1.Items.Add("Silencer")
            SecPerk1.Items.Add("Akimbo")
            SecPerk1.Items.Add("Tactical Knife")
            SecPerk1.Items.Add("Red Dot Sight")
            SecPerk1.Items.Add("Holographic Sight")
            SecPerk1.Items.Add("Extended Mags")
            ' Selecting "Finish" after the list is rebuilt gives the attachment box a defined
            ' selection instead of none. The string must match the first added entry exactly.
            SecPerk1.SelectedItem = "Finish"

        End If

        ' MP9 gets the same seven attachment entries as FMG9; only the image differs.
        If MachinePistols1.SelectedItem = "MP9" Then

            Team1Class1.ImgSec.Image = My.Resources.mp9
            SecPerk1.Items.Clear()
            SecPerk1.Items.Add("Finish")
            SecPerk1.Items.Add("Silencer")
            SecPerk1.Items.Add("Akimbo")
            SecPerk1.Items.Add("Tactical Knife")
            SecPerk1.Items.Add("Red Dot Sight")
            SecPerk1.Items.Add("Holographic Sight")
            SecPerk1.Items.Add("Extended Mags")
            SecPerk1.SelectedItem = "Finish"

        End If

        ' Skorpion uses the skorpion resource image with the identical attachment list.
        If MachinePistols1.SelectedItem = "Skorpion" Then

            Team1Class1.ImgSec.Image = My.Resources.skorpion
            SecPerk1.Items.Clear()
            SecPerk1.Items.Add("Finish")
            SecPerk1.Items.Add("Silencer")
            SecPerk1.Items.Add("Akimbo")
            SecPerk1.Items.Add("Tactical Knife")
            SecPerk1.Items.Add("Red Dot Sight")
            SecPerk1.Items.Add("Holographic Sight")
            SecPerk1.Items.Add("Extended Mags")
            SecPerk1.SelectedItem = "Finish"

        End If

        ' G18 repeats the pattern. Adding a new pistol means adding a branch here and a
        ' key-rewrite branch in each of the five class blocks above.
        If MachinePistols1.SelectedItem = "G18" Then

            Team1Class1.ImgSec.Image = My.Resources.g18
            SecPerk1.Items.Clear()
            SecPerk1.Items.Add("Finish")
            SecPerk1.Items.Add("Silencer")
            SecPerk1.Items.Add("Akimbo")
            SecPerk1.Items.Add("Tactical Knife")
            SecPerk1.Items.Add("Red Dot Sight")
            SecPerk1.Items.Add("Holographic Sight")
            SecPerk1.Items.Add("Extended Mags")
            SecPerk1.SelectedItem = "Finish"

        End If

    End Sub
End Class
