' Rewrites one line of the text held in srcFFA when a new machine gun is picked in lightMa, then
' refreshes the primary weapon controls. The text edit depends on lblCCA: its value, CustomClass1
' to CustomClass5, selects which axis class index, [0] to [4], has its first weapon slot
' rewritten. The pick selects the iw5_ weapon id written there. The control refresh runs for any
' class value: it sets the picture on Team1Class1.ImgPri and refills the PriFertig, PriPerk1 and
' PriPerk2 lists. Both halves compare the pick against the same five literal names, so a name
' added to lightMa changes nothing until it is added to every block.
Imports System.Security.Cryptography
Imports System.Object
Imports Microsoft.Win32
Imports System.Boolean
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on each change of lightMa's selection and returns nothing. It does not read sender or
    ''' e. Its only effects are on srcFFA's text and selection and on the controls filled in the
    ''' second half. The class blocks are separate If statements rather than ElseIf, but lblCCA.Text
    ''' can equal only one literal at a time, so at most one class block writes per call. When
    ''' lblCCA holds none of the five values, only the picture and lists change.
    ''' </summary>
    Private Sub lightMa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lightMa.SelectedIndexChanged


        ' VB reads this as (lblCCA.Text = "CustomClass5") = True, which is the same as the plain
        ' string comparison. The number in the label is one more than the axis index in the
        ' searched key: CustomClass5 maps to axis.[4], and so on down to CustomClass1 and
        ' axis.[0].
        If lblCCA.Text = "CustomClass5" = True Then

            ' SelectedItem is an Object, and comparing it with a string literal is a late-bound
            ' string comparison. The item text in lightMa has to match the literal exactly, so
            ' "L86LSW" matches but a spelling such as "L86 LSW" would match no block.
            If lightMa.SelectedItem = "L86LSW" Then
                ' The key holds only the part of the line before the weapon value. Because of
                ' that, it matches whatever weapon is currently written after it. It names
                ' weaponSetups.[0] only, so any other weapon setup line for the same class is
                ' never touched by this handler.
                Dim search() As String = New String() {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].weapon"} 'Write Word here
                ' The search array has one element, so the loop body runs exactly once. Further
                ' keys placed in the array would each be looked up and rewritten with the same
                ' replacement string.
                For i As Integer = 0 To search.Length - 1 'Look if it can find the value
                    ' RichTextBox.Find returns the start index of the first match in the whole
                    ' text, or -1 when there is none. On -1 nothing is written, so a text without
                    ' this key stays unchanged while the lower half still updates the picture and
                    ' lists.
                    If srcFFA.Find(search(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        ' The selection covers only the key, search(i).Length characters, and not
                        ' the rest of the line. The old weapon value after the key therefore stays
                        ' in the text.
                        srcFFA.Select(srcFFA.Find(search(i)), search(i).Length) 'Select found value
                        ' Assigning SelectedText replaces only the selected key with the key, the
                        ' new weapon id and " // [". The old value ends up behind the inserted
                        ' text. For example, a line ending "...weapon iw5_ak47" becomes "...weapon
                        ' iw5_sa80 // [ iw5_ak47". Find always takes the first match, so a second
                        ' pick rewrites the same line and puts its id in front: "...weapon
                        ' iw5_mg36 // [ iw5_sa80 // [ iw5_ak47".
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].weapon iw5_sa80 // [" 'Replace value
                    End If
                Next
            End If

            ' Same edit as the L86LSW block with a different id. Each weapon block differs only in
            ' the name compared and the id written: L86LSW gives iw5_sa80, MG36 gives iw5_mg36,
            ' PKPPECHNEG gives iw5_pecheneg, MK46 gives iw5_mk46, and M60E4 gives iw5_m60.
            If lightMa.SelectedItem = "MG36" Then
                Dim search() As String = New String() {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].weapon"} 'Write Word here
                For i As Integer = 0 To search.Length - 1 'Look if it can find the value
                    If srcFFA.Find(search(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(search(i)), search(i).Length) 'Select found value
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].weapon iw5_mg36 // [" 'Replace value
                    End If
                Next
            End If
            ' The compared name PKPPECHNEG has to equal the lightMa item text as spelled here. The
            ' id written for it is iw5_pecheneg.
            If lightMa.SelectedItem = "PKPPECHNEG" Then
                Dim search() As String = New String() {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].weapon"} 'Write Word here
                For i As Integer = 0 To search.Length - 1 'Look if it can find the value
                    If srcFFA.Find(search(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(search(i)), search(i).Length) 'Select found value
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].weapon iw5_pecheneg // [" 'Replace value
                    End If
                Next
            End If
            ' MK46 writes iw5_mk46 into the class 5 line, axis.[4].
            If lightMa.SelectedItem = "MK46" Then
                Dim search() As String = New String() {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].weapon"} 'Write Word here
                For i As Integer = 0 To search.Length - 1 'Look if it can find the value
                    If srcFFA.Find(search(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(search(i)), search(i).Length) 'Select found value
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].weapon iw5_mk46 // [" 'Replace value
                    End If
                Next
            End If
            ' M60E4 writes iw5_m60. The id does not repeat the E4 part of the pick name.
            If lightMa.SelectedItem = "M60E4" Then
                Dim search() As String = New String() {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].weapon"} 'Write Word here
                For i As Integer = 0 To search.Length - 1 'Look if it can find the value
                    If srcFFA.Find(search(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(search(i)), search(i).Length) 'Select found value
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].weapon iw5_m60 // [" 'Replace value
                    End If
                Next
            End If
        End If




        ' CustomClass4 maps to axis.[3]. Each class block below repeats the same five weapon cases
        ' with only the index changed. A new weapon therefore has to be added to all five class
        ' blocks and to the control refresh at the end.
        If lblCCA.Text = "CustomClass4" = True Then

            If lightMa.SelectedItem = "L86LSW" Then
                Dim search() As String = New String() {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].weapon"} 'Write Word here
                For i As Integer = 0 To search.Length - 1 'Look if it can find the value
                    If srcFFA.Find(search(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(search(i)), search(i).Length) 'Select found value
                        ' The replacement string has to start with exactly the same key that was
                        ' searched for. Otherwise the line would lose its key text and a later
                        ' pick for this class would no longer find it.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].weapon iw5_sa80 // [" 'Replace value
                    End If
                Next
            End If
            If lightMa.SelectedItem = "MG36" Then
                Dim search() As String = New String() {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].weapon"} 'Write Word here
                For i As Integer = 0 To search.Length - 1 'Look if it can find the value
                    If srcFFA.Find(search(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(search(i)), search(i).Length) 'Select found value
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].weapon iw5_mg36 // [" 'Replace value
                    End If
                Next
            End If
            If lightMa.SelectedItem = "PKPPECHNEG" Then
                Dim search() As String = New String() {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].weapon"} 'Write Word here
                For i As Integer = 0 To search.Length - 1 'Look if it can find the value
                    If srcFFA.Find(search(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(search(i)), search(i).Length) 'Select found value
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].weapon iw5_pecheneg // [" 'Replace value
                    End If
                Next
            End If
            If lightMa.SelectedItem = "MK46" Then
                Dim search() As String = New String() {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].weapon"} 'Write Word here
                For i As Integer = 0 To search.Length - 1 'Look if it can find the value
                    If srcFFA.Find(search(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(search(i)), search(i).Length) 'Select found value
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].weapon iw5_mk46 // [" 'Replace value
                    End If
                Next
            End If
            If lightMa.SelectedItem = "M60E4" Then
                Dim search() As String = New String() {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].weapon"} 'Write Word here
                For i As Integer = 0 To search.Length - 1 'Look if it can find the value
                    If srcFFA.Find(search(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(search(i)), search(i).Length) 'Select found value
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].weapon iw5_m60 // [" 'Replace value
                    End If
                Next
            End If
        End If

        ' CustomClass3 maps to axis.[2]. The key differs from the other classes' keys only in that
        ' index, so each class's search can only match its own line.
        If lblCCA.Text = "CustomClass3" = True Then

            If lightMa.SelectedItem = "L86LSW" Then
                Dim search() As String = New String() {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].weapon"} 'Write Word here
                For i As Integer = 0 To search.Length - 1 'Look if it can find the value
                    If srcFFA.Find(search(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(search(i)), search(i).Length) 'Select found value
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].weapon iw5_sa80 // [" 'Replace value
                    End If
                Next
            End If
            If lightMa.SelectedItem = "MG36" Then
                Dim search() As String = New String() {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].weapon"} 'Write Word here
                For i As Integer = 0 To search.Length - 1 'Look if it can find the value
                    If srcFFA.Find(search(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(search(i)), search(i).Length) 'Select found value
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].weapon iw5_mg36 // [" 'Replace value
                    End If
                Next
            End If
            If lightMa.SelectedItem = "PKPPECHNEG" Then
                Dim search() As String = New String() {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].weapon"} 'Write Word here
                For i As Integer = 0 To search.Length - 1 'Look if it can find the value
                    If srcFFA.Find(search(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(search(i)), search(i).Length) 'Select found value
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].weapon iw5_pecheneg // [" 'Replace value
                    End If
                Next
            End If
            If lightMa.SelectedItem = "MK46" Then
                Dim search() As String = New String() {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].weapon"} 'Write Word here
                For i As Integer = 0 To search.Length - 1 'Look if it can find the value
                    If srcFFA.Find(search(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(search(i)), search(i).Length) 'Select found value
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].weapon iw5_mk46 // [" 'Replace value
                    End If
                Next
            End If
            If lightMa.SelectedItem = "M60E4" Then
                Dim search() As String = New String() {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].weapon"} 'Write Word here
                For i As Integer = 0 To search.Length - 1 'Look if it can find the value
                    If srcFFA.Find(search(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(search(i)), search(i).Length) 'Select found value
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].weapon iw5_m60 // [" 'Replace value
                    End If
                Next
            End If
        End If

        ' CustomClass2 maps to axis.[1], with the same five weapon cases and ids as the other
        ' class blocks.
        If lblCCA.Text = "CustomClass2" = True Then

            If lightMa.SelectedItem = "L86LSW" Then
                Dim search() As String = New String() {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].weapon"} 'Write Word here
                For i As Integer = 0 To search.Length - 1 'Look if it can find the value
                    If srcFFA.Find(search(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(search(i)), search(i).Length) 'Select found value
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].weapon iw5_sa80 // [" 'Replace value
                    End If
                Next
            End If
            If lightMa.SelectedItem = "MG36" Then
                Dim search() As String = New String() {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].weapon"} 'Write Word here
                For i As Integer = 0 To search.Length - 1 'Look if it can find the value
                    If srcFFA.Find(search(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(search(i)), search(i).Length) 'Select found value
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].weapon iw5_mg36 // [" 'Replace value
                    End If
                Next
            End If
            If lightMa.SelectedItem = "PKPPECHNEG" Then
                Dim search() As String = New String() {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].weapon"} 'Write Word here
                For i As Integer = 0 To search.Length - 1 'Look if it can find the value
                    If srcFFA.Find(search(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(search(i)), search(i).Length) 'Select found value
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].weapon iw5_pecheneg // [" 'Replace value
                    End If
                Next
            End If
            If lightMa.SelectedItem = "MK46" Then
                Dim search() As String = New String() {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].weapon"} 'Write Word here
                For i As Integer = 0 To search.Length - 1 'Look if it can find the value
                    If srcFFA.Find(search(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(search(i)), search(i).Length) 'Select found value
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].weapon iw5_mk46 // [" 'Replace value
                    End If
                Next
            End If
            If lightMa.SelectedItem = "M60E4" Then
                Dim search() As String = New String() {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].weapon"} 'Write Word here
                For i As Integer = 0 To search.Length - 1 'Look if it can find the value
                    If srcFFA.Find(search(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(search(i)), search(i).Length) 'Select found value
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].weapon iw5_m60 // [" 'Replace value
                    End If
                Next
            End If
        End If

        ' CustomClass1 maps to axis.[0]. This is the last class block; after it, control always
        ' falls through to the control refresh below.
        If lblCCA.Text = "CustomClass1" = True Then

            ' The [0] here is the class index. The second [0] is the weapon setup index, which
            ' stays the same in every block of this handler.
            If lightMa.SelectedItem = "L86LSW" Then
                Dim search() As String = New String() {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].weapon"} 'Write Word here
                For i As Integer = 0 To search.Length - 1 'Look if it can find the value
                    If srcFFA.Find(search(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(search(i)), search(i).Length) 'Select found value
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].weapon iw5_sa80 // [" 'Replace value
                    End If
                Next
            End If
            If lightMa.SelectedItem = "MG36" Then
                Dim search() As String = New String() {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].weapon"} 'Write Word here
                For i As Integer = 0 To search.Length - 1 'Look if it can find the value
                    If srcFFA.Find(search(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(search(i)), search(i).Length) 'Select found value
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].weapon iw5_mg36 // [" 'Replace value
                    End If
                Next
            End If
            If lightMa.SelectedItem = "PKPPECHNEG" Then
                Dim search() As String = New String() {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].weapon"} 'Write Word here
                For i As Integer = 0 To search.Length - 1 'Look if it can find the value
                    If srcFFA.Find(search(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(search(i)), search(i).Length) 'Select found value
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].weapon iw5_pecheneg // [" 'Replace value
                    End If
                Next
            End If
            If lightMa.SelectedItem = "MK46" Then
                Dim search() As String = New String() {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].weapon"} 'Write Word here
                For i As Integer = 0 To search.Length - 1 'Look if it can find the value
                    If srcFFA.Find(search(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(search(i)), search(i).Length) 'Select found value
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].weapon iw5_mk46 // [" 'Replace value
                    End If
                Next
            End If
            If lightMa.SelectedItem = "M60E4" Then
                Dim search() As String = New String() {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].weapon"} 'Write Word here
                For i As Integer = 0 To search.Length - 1 'Look if it can find the value
                    If srcFFA.Find(search(i), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(search(i)), search(i).Length) 'Select found value
                        ' This is the last possible text edit. After it, srcFFA's text holds the
                        ' new id for at most one class, the one named in lblCCA.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].weapon iw5_m60 // [" 'Replace value
                    End If
                Next
            End If
        End If

        ' From here on, the code does not read lblCCA. The picture and lists follow the pick even
        ' when no class block matched or the key was not found in srcFFA.
        If lightMa.SelectedItem = "L86LSW" Then 'Machine Gun:  L86LSW
            ' The image comes from the project's resources. Resource names do not always follow
            ' the pick names: L86LSW uses lg6lsw, PKPPECHNEG uses pkp, and M60E4 uses m60.
            Team1Class1.ImgPri.Image = My.Resources.lg6lsw
            ' Clearing first keeps PriFertig from growing by eight entries on every pick. It also
            ' drops any earlier selection in that list.
            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Impact")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Speed")
            PriFertig.Items.Add("Damage")
            PriFertig.Items.Add("Stability")
            ' Preselects the last of the eight entries, so PriFertig has a selection after any of
            ' the five weapon picks. The string has to equal one of the added items exactly to be
            ' selected.
            PriFertig.SelectedItem = "Stability"
            ' PriPerk1 is refilled with twelve entries. Unlike PriFertig, nothing is preselected,
            ' so after a weapon change this list has no selection until the user picks one.
            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Grip")
            PriPerk1.Items.Add("Grenade Launcher")
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Rapid Fire")
            PriPerk1.Items.Add("Heartbeat Sensor")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("Shoutgun")
            PriPerk1.Items.Add("Hybrid Sight")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")
            ' PriPerk2 gets the same entries as PriPerk1 except Rapid Fire, eleven in all. Like
            ' PriPerk1, it is left without a selection.
            PriPerk2.Items.Clear()
            PriPerk2.Items.Add("Red Dot Sight")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Grip")
            PriPerk2.Items.Add("Grenade Launcher")
            PriPerk2.Items.Add("ACOG Scope")
            PriPerk2.Items.Add("Heartbeat Sensor")
            PriPerk2.Items.Add("Holographic Sight")
            PriPerk2.Items.Add("Shoutgun")
            PriPerk2.Items.Add("Hybrid Sight")
            PriPerk2.Items.Add("Extended Mags")
            PriPerk2.Items.Add("Thermal")
        End If
        ' The five weapon branches fill identical lists and differ only in the picture. A change
        ' to any list has to be made in each branch to keep the weapons consistent.
        If lightMa.SelectedItem = "MG36" Then 'Machine Gun:  MG36
            Team1Class1.ImgPri.Image = My.Resources.mg36
            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Impact")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Speed")
            PriFertig.Items.Add("Damage")
            PriFertig.Items.Add("Stability")
            PriFertig.SelectedItem = "Stability"
            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Grip")
            PriPerk1.Items.Add("Grenade Launcher")
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Rapid Fire")
            PriPerk1.Items.Add("Heartbeat Sensor")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("Shoutgun")
            PriPerk1.Items.Add("Hybrid Sight")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")
            PriPerk2.Items.Clear()
            PriPerk2.Items.Add("Red Dot Sight")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Grip")
            PriPerk2.Items.Add("Grenade Launcher")
            PriPerk2.Items.Add("ACOG Scope")
            PriPerk2.Items.Add("Heartbeat Sensor")
            PriPerk2.Items.Add("Holographic Sight")
            PriPerk2.Items.Add("Shoutgun")
            PriPerk2.Items.Add("Hybrid Sight")
            PriPerk2.Items.Add("Extended Mags")
            PriPerk2.Items.Add("Thermal")
        End If
        ' PKPPECHNEG takes the pkp resource image. The lists are the same as for the other machine
        ' guns.
        If lightMa.SelectedItem = "PKPPECHNEG" Then 'Machine Gun:  PkpPecheneg
            Team1Class1.ImgPri.Image = My.Resources.pkp
            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Impact")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Speed")
            PriFertig.Items.Add("Damage")
            PriFertig.Items.Add("Stability")
            PriFertig.SelectedItem = "Stability"
            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Grip")
            PriPerk1.Items.Add("Grenade Launcher")
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Rapid Fire")
            PriPerk1.Items.Add("Heartbeat Sensor")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("Shoutgun")
            PriPerk1.Items.Add("Hybrid Sight")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")
            PriPerk2.Items.Clear()
            PriPerk2.Items.Add("Red Dot Sight")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Grip")
            PriPerk2.Items.Add("Grenade Launcher")
            PriPerk2.Items.Add("ACOG Scope")
            PriPerk2.Items.Add("Heartbeat Sensor")
            PriPerk2.Items.Add("Holographic Sight")
            PriPerk2.Items.Add("Shoutgun")
            PriPerk2.Items.Add("Hybrid Sight")
            PriPerk2.Items.Add("Extended Mags")
            PriPerk2.Items.Add("Thermal")
        End If
        ' MK46 takes the mk46 resource image, with the same three lists as the other branches.
        If lightMa.SelectedItem = "MK46" Then 'Machine Gun:  MK-46
            Team1Class1.ImgPri.Image = My.Resources.mk46
            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Impact")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Speed")
            PriFertig.Items.Add("Damage")
            PriFertig.Items.Add("Stability")
            PriFertig.SelectedItem = "Stability"
            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Grip")
            PriPerk1.Items.Add("Grenade Launcher")
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Rapid Fire")
            PriPerk1.Items.Add("Heartbeat Sensor")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("Shoutgun")
            PriPerk1.Items.Add("Hybrid Sight")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")
            PriPerk2.Items.Clear()
            PriPerk2.Items.Add("Red Dot Sight")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Grip")
            PriPerk2.Items.Add("Grenade Launcher")
            PriPerk2.Items.Add("ACOG Scope")
            PriPerk2.Items.Add("Heartbeat Sensor")
            PriPerk2.Items.Add("Holographic Sight")
            PriPerk2.Items.Add("Shoutgun")
            PriPerk2.Items.Add("Hybrid Sight")
            PriPerk2.Items.Add("Extended Mags")
            PriPerk2.Items.Add("Thermal")
        End If
        ' This is the last branch. An item in lightMa that matches none of the five names leaves
        ' the picture and all three lists as they were before the pick.
        If lightMa.SelectedItem = "M60E4" Then 'Machine Gun:  M60E4/Evr
            Team1Class1.ImgPri.Image = My.Resources.m60
            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Impact")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Speed")
            PriFertig.Items.Add("Damage")
            PriFertig.Items.Add("Stability")
            PriFertig.SelectedItem = "Stability"
            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("Red Dot Sight")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Grip")
            PriPerk1.Items.Add("Grenade Launcher")
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Rapid Fire")
            PriPerk1.Items.Add("Heartbeat Sensor")
            PriPerk1.Items.Add("Holographic Sight")
            PriPerk1.Items.Add("Shoutgun")
            PriPerk1.Items.Add("Hybrid Sight")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")
            ' PriPerk2 is cleared and refilled last, so by the end of any matching branch all
            ' three lists hold only the entries added in that branch.
            PriPerk2.Items.Clear()
            PriPerk2.Items.Add("Red Dot Sight")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Grip")
            PriPerk2.Items.Add("Grenade Launcher")
            PriPerk2.Items.Add("ACOG Scope")
            PriPerk2.Items.Add("Heartbeat Sensor")
            PriPerk2.Items.Add("Holographic Sight")
            PriPerk2.Items.Add("Shoutgun")
            PriPerk2.Items.Add("Hybrid Sight")
            PriPerk2.Items.Add("Extended Mags")
            PriPerk2.Items.Add("Thermal")
        End If
    End Sub
End Class
