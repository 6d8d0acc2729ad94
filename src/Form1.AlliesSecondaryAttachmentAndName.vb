Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Class 1 Settings"
    ''' <summary>
    ''' Runs when SecPerk1 changes. lblCCA1.Text picks the class line to edit: CustomClassN maps to
    ''' allies.[N-1], so CustomClass5 edits allies.[4] and CustomClass1 edits allies.[0]. Any other
    ''' label text leaves srcFFA untouched, but the preview picture below is still updated. The
    ''' branches test exact, case-sensitive strings, so at most one class block and one attachment
    ''' branch do any work per call.
    ''' </summary>
    Private Sub SecPerk1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SecPerk1.SelectedIndexChanged
        'Gewehr 2 -Aufmunition 1
        If lblCCA1.Text = "CustomClass5" Then
            ' When no item is selected, SelectedItem is Nothing and none of the attachment
            ' branches match, so the text is left as it was.
            If SecPerk1.SelectedItem = "Red Dot Sight" Then
                ' The array holds a single key, so the loop body runs exactly once.
                Dim findclass3999(0) As String
                findclass3999(0) = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[1].attachment.[0]"
                For h3 As Integer = 0 To findclass3999.Length - 1
                    ' Find returns -1 when the key is absent. A configuration without this line is
                    ' therefore left unchanged, with no error or message.
                    If srcFFA.Find(findclass3999(h3), RichTextBoxFinds.MatchCase) <> -1 Then
                        ' Find returns only the first occurrence, so only that one is replaced.
                        ' Only the key itself is selected, so the rest of the old line is kept
                        ' after the inserted text. For example, "...attachment.[0] none" becomes
                        ' "...attachment.[0] reflex // [ none".
                        srcFFA.Select(srcFFA.Find(findclass3999(h3)), findclass3999(h3).Length)
                        ' The new text starts with the same key it replaces, so a later change of
                        ' selection finds the line again.
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[1].attachment.[0] reflex // ["
                    End If
                Next
            End If
            If SecPerk1.SelectedItem = "Silencer" Then
                Dim findclass3099(0) As String
                findclass3099(0) = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[1].attachment.[0]"
                For h3 As Integer = 0 To findclass3099.Length - 1
                    If srcFFA.Find(findclass3099(h3), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(findclass3099(h3)), findclass3099(h3).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[1].attachment.[0] silencer // ["
                    End If
                Next
            End If
            If SecPerk1.SelectedItem = "Holographic Sight" Then
                Dim findclass399(0) As String
                findclass399(0) = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[1].attachment.[0]"
                For h3 As Integer = 0 To findclass399.Length - 1
                    If srcFFA.Find(findclass399(h3), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(findclass399(h3)), findclass399(h3).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[1].attachment.[0] silencer // ["
                    End If
                Next
            End If
            ' Extended Mags is written as the token xmags.
            If SecPerk1.SelectedItem = "Extended Mags" Then
                Dim findclass989(0) As String
                findclass989(0) = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[1].attachment.[0]"
                For h3 As Integer = 0 To findclass989.Length - 1
                    If srcFFA.Find(findclass989(h3), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(findclass989(h3)), findclass989(h3).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[1].attachment.[0] xmags // ["
                    End If
                Next
            End If
            ' Akimbo is written as the token akimbo.
            If SecPerk1.SelectedItem = "Akimbo" Then
                Dim findclass5099(0) As String
                findclass5099(0) = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[1].attachment.[0]"
                For h3 As Integer = 0 To findclass5099.Length - 1
                    If srcFFA.Find(findclass5099(h3), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(findclass5099(h3)), findclass5099(h3).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.weaponSetups.[1].attachment.[0] akimbo // ["
                    End If
                Next
            End If
        End If
        'ALLIES 4
        'Gewehr 2 -Aufmunition 1
        If lblCCA1.Text = "CustomClass4" Then
            ' This block follows the CustomClass5 pattern, but for CustomClass4 and allies.[3].
            If SecPerk1.SelectedItem = "Red Dot Sight" Then
                Dim findclass389(0) As String
                findclass389(0) = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[1].attachment.[0]"
                For h3 As Integer = 0 To findclass389.Length - 1
                    If srcFFA.Find(findclass389(h3), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(findclass389(h3)), findclass389(h3).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[1].attachment.[0] reflex // ["
                    End If
                Next
            End If
            If SecPerk1.SelectedItem = "Silencer" Then
                Dim findclass2389(0) As String
                findclass2389(0) = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[1].attachment.[0]"
                For h3 As Integer = 0 To findclass2389.Length - 1
                    If srcFFA.Find(findclass2389(h3), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(findclass2389(h3)), findclass2389(h3).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[1].attachment.[0] silencer // ["
                    End If
                Next
            End If
            If SecPerk1.SelectedItem = "Holographic Sight" Then
                Dim findclass33389(0) As String
                findclass33389(0) = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[1].attachment.[0]"
                For h3 As Integer = 0 To findclass33389.Length - 1
                    If srcFFA.Find(findclass33389(h3), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(findclass33389(h3)), findclass33389(h3).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[1].attachment.[0] silencer // ["
                    End If
                Next
            End If
            If SecPerk1.SelectedItem = "Extended Mags" Then
                Dim findclass3895(0) As String
                findclass3895(0) = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[1].attachment.[0]"
                For h3 As Integer = 0 To findclass3895.Length - 1
                    If srcFFA.Find(findclass3895(h3), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(findclass3895(h3)), findclass3895(h3).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[1].attachment.[0] xmags // ["
                    End If
                Next
            End If
            If SecPerk1.SelectedItem = "Akimbo" Then
                Dim findclass3476459(0) As String
                findclass3476459(0) = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[1].attachment.[0]"
                For h3 As Integer = 0 To findclass3476459.Length - 1
                    If srcFFA.Find(findclass3476459(h3), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(findclass3476459(h3)), findclass3476459(h3).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.weaponSetups.[1].attachment.[0] akimbo // ["
                    End If
                Next
            End If
        End If
        'ALLIES 3
        'Gewehr 2 -Aufmunition 1
        If lblCCA1.Text = "CustomClass3" Then
            ' This block follows the same pattern for CustomClass3 and allies.[2].
            If SecPerk1.SelectedItem = "Red Dot Sight" Then
                Dim findclass2222(0) As String
                findclass2222(0) = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[1].attachment.[0]"
                For h3 As Integer = 0 To findclass2222.Length - 1
                    If srcFFA.Find(findclass2222(h3), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(findclass2222(h3)), findclass2222(h3).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[1].attachment.[0] reflex // ["
                    End If
                Next
            End If
            If SecPerk1.SelectedItem = "Silencer" Then
                Dim findclass2222334(0) As String
                findclass2222334(0) = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[1].attachment.[0]"
                For h3 As Integer = 0 To findclass2222334.Length - 1
                    If srcFFA.Find(findclass2222334(h3), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(findclass2222334(h3)), findclass2222334(h3).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[1].attachment.[0] silencer // ["
                    End If
                Next
            End If
            If SecPerk1.SelectedItem = "Holographic Sight" Then
                Dim findclass22223(0) As String
                findclass22223(0) = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[1].attachment.[0]"
                For h3 As Integer = 0 To findclass22223.Length - 1
                    If srcFFA.Find(findclass22223(h3), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(findclass22223(h3)), findclass22223(h3).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[1].attachment.[0] silencer // ["
                    End If
                Next
            End If
            If SecPerk1.SelectedItem = "Extended Mags" Then
                Dim findclass22233(0) As String
                findclass22233(0) = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[1].attachment.[0]"
                For h3 As Integer = 0 To findclass22233.Length - 1
                    If srcFFA.Find(findclass22233(h3), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(findclass22233(h3)), findclass22233(h3).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[1].attachment.[0] xmags // ["
                    End If
                Next
            End If
            If SecPerk1.SelectedItem = "Akimbo" Then
                Dim findclass22230(0) As String
                findclass22230(0) = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[1].attachment.[0]"
                For h3 As Integer = 0 To findclass22230.Length - 1
                    If srcFFA.Find(findclass22230(h3), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(findclass22230(h3)), findclass22230(h3).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.weaponSetups.[1].attachment.[0] akimbo // ["
                    End If
                Next
            End If
        End If
        'ALLIES 2
        'Gewehr 2 -Aufmunition 1
        If lblCCA1.Text = "CustomClass2" Then
            ' This block follows the same pattern for CustomClass2 and allies.[1].
            If SecPerk1.SelectedItem = "Red Dot Sight" Then
                Dim findclass1111(0) As String
                findclass1111(0) = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[1].attachment.[0]"
                For h3 As Integer = 0 To findclass1111.Length - 1
                    If srcFFA.Find(findclass1111(h3), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(findclass1111(h3)), findclass1111(h3).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[1].attachment.[0] reflex // ["
                    End If
                Next
            End If
            If SecPerk1.SelectedItem = "Silencer" Then
                Dim findclass01(0) As String
                findclass01(0) = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[1].attachment.[0]"
                For h3 As Integer = 0 To findclass01.Length - 1
                    If srcFFA.Find(findclass01(h3), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(findclass01(h3)), findclass01(h3).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[1].attachment.[0] silencer // ["
                    End If
                Next
            End If
            If SecPerk1.SelectedItem = "Holographic Sight" Then
                Dim findclass00(0) As String
                findclass00(0) = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[1].attachment.[0]"
                For h3 As Integer = 0 To findclass00.Length - 1
                    If srcFFA.Find(findclass00(h3), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(findclass00(h3)), findclass00(h3).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[1].attachment.[0] silencer // ["
                    End If
                Next
            End If
            If SecPerk1.SelectedItem = "Extended Mags" Then
                Dim findclass0999(0) As String
                findclass0999(0) = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[1].attachment.[0]"
                For h3 As Integer = 0 To findclass0999.Length - 1
                    If srcFFA.Find(findclass0999(h3), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(findclass0999(h3)), findclass0999(h3).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[1].attachment.[0] xmags // ["
                    End If
                Next
            End If
            If SecPerk1.SelectedItem = "Akimbo" Then
                Dim findclass08(0) As String
                findclass08(0) = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[1].attachment.[0]"
                For h3 As Integer = 0 To findclass08.Length - 1
                    If srcFFA.Find(findclass08(h3), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(findclass08(h3)), findclass08(h3).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.weaponSetups.[1].attachment.[0] akimbo // ["
                    End If
                Next
            End If
        End If
        'ALLIES 1
        'Gewehr 2 -Aufmunition 1
        If lblCCA1.Text = "CustomClass1" Then
            ' This block follows the same pattern for CustomClass1 and allies.[0].
            If SecPerk1.SelectedItem = "Red Dot Sight" Then
                Dim findclass222(0) As String
                findclass222(0) = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].attachment.[0]"
                For h3 As Integer = 0 To findclass222.Length - 1
                    If srcFFA.Find(findclass222(h3), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(findclass222(h3)), findclass222(h3).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].attachment.[0] reflex // ["
                    End If
                Next
            End If
            If SecPerk1.SelectedItem = "Silencer" Then
                Dim findclass2333334(0) As String
                findclass2333334(0) = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].attachment.[0]"
                For h3 As Integer = 0 To findclass2333334.Length - 1
                    If srcFFA.Find(findclass2333334(h3), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(findclass2333334(h3)), findclass2333334(h3).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].attachment.[0] silencer // ["
                    End If
                Next
            End If
            If SecPerk1.SelectedItem = "Holographic Sight" Then
                Dim findclass2232233(0) As String
                findclass2232233(0) = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].attachment.[0]"
                For h3 As Integer = 0 To findclass2232233.Length - 1
                    If srcFFA.Find(findclass2232233(h3), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(findclass2232233(h3)), findclass2232233(h3).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].attachment.[0] silencer // ["
                    End If
                Next
            End If
            If SecPerk1.SelectedItem = "Extended Mags" Then
                Dim findclass2223230(0) As String
                findclass2223230(0) = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].attachment.[0]"
                For h3 As Integer = 0 To findclass2223230.Length - 1
                    If srcFFA.Find(findclass2223230(h3), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(findclass2223230(h3)), findclass2223230(h3).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].attachment.[0] xmags // ["
                    End If
                Next
            End If
            If SecPerk1.SelectedItem = "Akimbo" Then
                Dim findclass22230091(0) As String
                findclass22230091(0) = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].attachment.[0]"
                For h3 As Integer = 0 To findclass22230091.Length - 1
                    If srcFFA.Find(findclass22230091(h3), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(findclass22230091(h3)), findclass22230091(h3).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.weaponSetups.[1].attachment.[0] akimbo // ["
                    End If
                Next
            End If
        End If
        ' The preview picture follows SecPerk1's selection, whether or not a key was found in the
        ' text. With no match here, the previous image stays in place.
        If SecPerk1.SelectedItem = "Red Dot Sight" Then
            Team1Class1.ImgSecAuf.Image = My.Resources.reddot
        End If
        If SecPerk1.SelectedItem = "Silencer" Then
            Team1Class1.ImgSecAuf.Image = My.Resources.Silencer
        End If
        If SecPerk1.SelectedItem = "Holographic Sight" Then
            Team1Class1.ImgSecAuf.Image = My.Resources.Holographic
        End If
        If SecPerk1.SelectedItem = "Extended Mags" Then
            Team1Class1.ImgSecAuf.Image = My.Resources.Mags
        End If
        If SecPerk1.SelectedItem = "Akimbo" Then
            Team1Class1.ImgSecAuf.Image = My.Resources.Akimbo
        End If
    End Sub
    ''' <summary>
    ''' Writes the typed class name onto the name line of the class chosen by lblCCA1.Text, using
    ''' the same label-to-index mapping as the attachment handler. Only the key is selected, so any
    ''' existing name stays after the inserted text. Only the first matching line is touched, and a
    ''' missing key changes nothing.
    ''' </summary>
    Private Sub btnSetTC1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetTC1.Click
        If lblCCA1.Text = "CustomClass5" Then
            Dim findclass3(0) As String
            findclass3(0) = "gameOpt defaultClasses.allies.[4].class.name"
            For h3 As Integer = 0 To findclass3.Length - 1
                If srcFFA.Find(findclass3(h3), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(findclass3(h3)), findclass3(h3).Length)
                    ' txtTC2Name.Text follows the key after a space, as typed, and the old value
                    ' is commented out behind it.
                    srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.name " + txtTC2Name.Text + " // ["
                End If
            Next
        End If
        If lblCCA1.Text = "CustomClass4" Then
            Dim findclass4(0) As String
            findclass4(0) = "gameOpt defaultClasses.allies.[3].class.name"
            For h5 As Integer = 0 To findclass4.Length - 1
                If srcFFA.Find(findclass4(h5), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(findclass4(h5)), findclass4(h5).Length)
                    srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.name " + txtTC2Name.Text + " // ["
                End If
            Next
        End If
        If lblCCA1.Text = "CustomClass3" Then
            Dim findclass5(0) As String
            findclass5(0) = "gameOpt defaultClasses.allies.[2].class.name"
            For h6 As Integer = 0 To findclass5.Length - 1
                If srcFFA.Find(findclass5(h6), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(findclass5(h6)), findclass5(h6).Length)
                    srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.name " + txtTC2Name.Text + " // ["
                End If
            Next
        End If
        If lblCCA1.Text = "CustomClass2" Then
            Dim findclass2(0) As String
            findclass2(0) = "gameOpt defaultClasses.allies.[1].class.name"
            For h2 As Integer = 0 To findclass2.Length - 1
                If srcFFA.Find(findclass2(h2), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(findclass2(h2)), findclass2(h2).Length)
                    srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.name " + txtTC2Name.Text + " // ["
                End If
            Next
        End If
        ' CustomClass1 writes to allies.[0], the lowest index of the five classes.
        If lblCCA1.Text = "CustomClass1" Then
            Dim findclass(0) As String
            findclass(0) = "gameOpt defaultClasses.allies.[0].class.name"
            For h As Integer = 0 To findclass.Length - 1
                If srcFFA.Find(findclass(h), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(findclass(h)), findclass(h).Length)
                    srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.name " + txtTC2Name.Text + " // ["
                End If
            Next
        End If

    End Sub

#End Region

End Class
