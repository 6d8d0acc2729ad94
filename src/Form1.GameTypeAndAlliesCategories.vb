Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the chosen game type's recipe template into srcFFA, so every later edit and the Save
    ''' act on it. Edits made before the pick are dropped with the old text. Only the picked mode's
    ''' own option rows show; Headquarter and JuggerNaut rename the first two labels.
    ''' </summary>
    Private Sub ListGameType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListGameType.SelectedIndexChanged
        ' Every mode-specific list and label is hidden first, so rows shown for an earlier pick do
        ' not stay on screen. Each branch below then turns on only its own rows, and an item that
        ' matches no branch leaves all of them hidden.
        ListBombTimer.Visible = False
        ListDefuse.Visible = False
        ListRoundS.Visible = False
        ListMultiBomb.Visible = False
        ListPlant.Visible = False
        ListHauptLive.Visible = False
        ListNewJug.Visible = False
        ListJuggerRadar.Visible = False
        lblBombTimer.Visible = False
        lblDefuse.Visible = False
        lblRound.Visible = False
        lblMultiBomb.Visible = False
        lblPlant.Visible = False
        ' These two captions are reset because Headquarter and JuggerNaut rename the labels.
        ' Without the reset, going from JuggerNaut to Search and Destroy would show "Respawn New
        ' Jugg :" next to ListBombTimer.
        lblBombTimer.Text = "Bomb Timer :"
        lblDefuse.Text = "Defuse Time :"
        ' Each branch compares the SelectedItem text exactly. If the pick matches no branch,
        ' srcFFA keeps its current text. Free For All reloads from the form's resources because
        ' srcFFA is the working copy that other picks overwrite, so its designer text is the only
        ' remaining copy of that template.
        If ListGameType.SelectedItem = "Free For All" Then
            ' srcFFA's own template, as the designer loaded it.
            srcFFA.Text = New System.ComponentModel.ComponentResourceManager(GetType(Form1)).GetString("srcFFA.Text")
        End If
        ' Assigning Text copies the whole template into srcFFA. The handlers in these files edit
        ' only srcFFA, so srcTDM and the other template boxes stay as they were, and picking a
        ' mode again gives a fresh copy.
        If ListGameType.SelectedItem = "Team DeathMatch" Then
            srcFFA.Text = srcTDM.Text
        End If
        ' Search and Destroy is the only mode that shows all five bomb rows. They keep the default
        ' captions set above.
        If ListGameType.SelectedItem = "Search and Destroy" Then
            srcFFA.Text = srcSundZ.Text
            ListBombTimer.Visible = True
            lblBombTimer.Visible = True
            ListDefuse.Visible = True
            lblDefuse.Visible = True
            ListRoundS.Visible = True
            lblRound.Visible = True
            ListMultiBomb.Visible = True
            lblMultiBomb.Visible = True
            ListPlant.Visible = True
            lblPlant.Visible = True
        End If
        ' Sabotage shows only the defuse and plant rows. The bomb timer, rounds and multi-bomb
        ' rows stay hidden.
        If ListGameType.SelectedItem = "Sabotage" Then
            srcFFA.Text = srcSAB.Text
            ListDefuse.Visible = True
            lblDefuse.Visible = True
            ListPlant.Visible = True
            lblPlant.Visible = True
        End If
        If ListGameType.SelectedItem = "Domination" Then
            srcFFA.Text = srcDOM.Text
        End If
        ' lblBombTimer serves as the caption for ListHauptLive here, so the label and the list it
        ' describes have different names.
        If ListGameType.SelectedItem = "Headquarter" Then
            srcFFA.Text = srcKOTH.Text
            ListHauptLive.Visible = True
            lblBombTimer.Visible = True
            lblBombTimer.Text = "HQ Lifetime :"
        End If
        If ListGameType.SelectedItem = "Capture the Flag" Then
            srcFFA.Text = srcCTF.Text
        End If
        ' Demolition shows defuse, rounds and plant, but not the bomb timer or multi-bomb rows.
        If ListGameType.SelectedItem = "Demolition" Then
            srcFFA.Text = srcDD.Text
            ListDefuse.Visible = True
            lblDefuse.Visible = True
            ListRoundS.Visible = True
            lblRound.Visible = True
            ListPlant.Visible = True
            lblPlant.Visible = True
        End If
        If ListGameType.SelectedItem = "Kill Confirmed" Then
            srcFFA.Text = srcCONF.Text
        End If
        If ListGameType.SelectedItem = "Team Defender" Then
            srcFFA.Text = srcTDEF.Text
        End If
        ' The two JuggerNaut templates load separately. Their shared rows are set once in the
        ' combined check below.
        If ListGameType.SelectedItem = "Team JuggerNaut" Then
            srcFFA.Text = srcTJUG.Text
        End If
        If ListGameType.SelectedItem = "JuggerNaut" Then
            srcFFA.Text = srcJUG.Text
        End If
        ' This check runs after either JuggerNaut template has loaded. lblBombTimer captions
        ' ListNewJug and lblDefuse captions ListJuggerRadar, so both labels are renamed and shown
        ' even though their usual lists stay hidden.
        If ListGameType.SelectedItem = "Team JuggerNaut" Or ListGameType.SelectedItem = "JuggerNaut" Then
            ListNewJug.Visible = True
            lblBombTimer.Visible = True
            lblBombTimer.Text = "Respawn New Jugg :"
            ListJuggerRadar.Visible = True
            lblDefuse.Visible = True
            lblDefuse.Text = "Jugg Radar Icon :"
        End If
        ' GunGame only swaps the template and shows no extra rows.
        If ListGameType.SelectedItem = "GunGame" Then
            srcFFA.Text = srcGUN.Text
        End If
    End Sub

    ''' <summary>
    ''' Rewrites the time limit in minutes; Unlimeted writes 0.
    ''' </summary>
    Private Sub ListTime_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListTime.SelectedIndexChanged
        ' Each choice rewrites the same key with a four-decimal value, for example "20 Min." gives
        ' "20.0000". This line uses "// [" with a space, unlike the "//[" used for classes.
        ' Because only the key is replaced, a line that was "... timeLimit 10.0000" becomes "...
        ' timeLimit 5.0000 // [ 10.0000" after picking "5 Min.".
        If ListTime.SelectedItem = "Unlimeted" Then
            Dim arrsearchtimeLimit() As String = New String() {"gameOpt commonOption.timeLimit"}
            For intCounter As Integer = 0 To arrsearchtimeLimit.Length - 1
                If srcFFA.Find(arrsearchtimeLimit(intCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(arrsearchtimeLimit(intCounter)), arrsearchtimeLimit(intCounter).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.timeLimit 0.0000 // ["
                End If
            Next
        End If
        ' Every time branch searches the same key. Picking another time later adds another value
        ' in front of the earlier one instead of removing it.
        If ListTime.SelectedItem = "5 Min." Then
            Dim arrsearchtimeLimit() As String = New String() {"gameOpt commonOption.timeLimit"}
            For intCounter As Integer = 0 To arrsearchtimeLimit.Length - 1
                If srcFFA.Find(arrsearchtimeLimit(intCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(arrsearchtimeLimit(intCounter)), arrsearchtimeLimit(intCounter).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.timeLimit 5.0000 // ["
                End If
            Next
        End If
        If ListTime.SelectedItem = "10 Min." Then
            Dim arrsearchtimeLimit() As String = New String() {"gameOpt commonOption.timeLimit"}
            For intCounter As Integer = 0 To arrsearchtimeLimit.Length - 1
                If srcFFA.Find(arrsearchtimeLimit(intCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(arrsearchtimeLimit(intCounter)), arrsearchtimeLimit(intCounter).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.timeLimit 10.0000 // ["
                End If
            Next
        End If
        If ListTime.SelectedItem = "20 Min." Then
            Dim arrsearchtimeLimit() As String = New String() {"gameOpt commonOption.timeLimit"}
            For intCounter As Integer = 0 To arrsearchtimeLimit.Length - 1
                If srcFFA.Find(arrsearchtimeLimit(intCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(arrsearchtimeLimit(intCounter)), arrsearchtimeLimit(intCounter).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.timeLimit 20.0000 // ["
                End If
            Next
        End If
        ' Only these five item texts are handled. Any other item, or no selection, leaves the time
        ' limit line untouched.
        If ListTime.SelectedItem = "30 Min." Then
            Dim arrsearchtimeLimit() As String = New String() {"gameOpt commonOption.timeLimit"}
            For intCounter As Integer = 0 To arrsearchtimeLimit.Length - 1
                If srcFFA.Find(arrsearchtimeLimit(intCounter), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(arrsearchtimeLimit(intCounter)), arrsearchtimeLimit(intCounter).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.timeLimit 30.0000 // ["
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Writes 1 for "On" and 0 for "Off" into allowCustomClasses. Any other item leaves the text
    ''' unchanged, and so does a template that lacks the key.
    ''' </summary>
    Private Sub ListCustomClass_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListCustomClass.SelectedIndexChanged
        If ListCustomClass.SelectedItem = "On" Then
            Dim fndMe As String() = {"gameOpt commonOption.allowCustomClasses"}
            Dim x As Integer
            For x = 0 To fndMe.Length - 1
                If srcFFA.Find(fndMe(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(fndMe(x)), fndMe(x).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.allowCustomClasses 1 //["
                End If
            Next
        End If
        ' "Off" works like "On" and uses the same "//[" separator, so each toggle also puts
        ' another value in front of the last one.
        If ListCustomClass.SelectedItem = "Off" Then
            Dim fndMe As String() = {"gameOpt commonOption.allowCustomClasses"}
            Dim x As Integer
            For x = 0 To fndMe.Length - 1
                If srcFFA.Find(fndMe(x), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(fndMe(x)), fndMe(x).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.allowCustomClasses 0 //["
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Team 2's weapon category: shows the weapon list of the chosen category, as ListPrim does on
    ''' team 1's page. Riot Shield has no weapon list, so every list is hidden.
    ''' </summary>
    Private Sub ComboBox28_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox28.SelectedIndexChanged
        ' Each branch sets all five weapon lists, so at most one stays visible. The item text must
        ' match exactly, including the spelling "Shoutguns", and an item with no branch leaves the
        ' previous list shown.
        If ComboBox28.SelectedItem = "Assault Rifles" Then
            Shoutgun2.Visible = False
            SuBMA2.Visible = False
            lightMa2.Visible = False
            Sniper2.Visible = False
            Assault2.Visible = True
        End If
        If ComboBox28.SelectedItem = "Sub Machine Guns" Then
            Shoutgun2.Visible = False
            SuBMA2.Visible = True
            lightMa2.Visible = False
            Sniper2.Visible = False
            Assault2.Visible = False
        End If
        If ComboBox28.SelectedItem = "Light Machine Guns" Then
            Shoutgun2.Visible = False
            SuBMA2.Visible = False
            lightMa2.Visible = True
            Sniper2.Visible = False
            Assault2.Visible = False
        End If
        If ComboBox28.SelectedItem = "Sniper Rifles" Then
            Shoutgun2.Visible = False
            SuBMA2.Visible = False
            lightMa2.Visible = False
            Sniper2.Visible = True
            Assault2.Visible = False
        End If
        ' This branch fires only on the item text "Shoutguns", so a list item spelled differently
        ' would match no branch.
        If ComboBox28.SelectedItem = "Shoutguns" Then
            Shoutgun2.Visible = True
            SuBMA2.Visible = False
            lightMa2.Visible = False
            Sniper2.Visible = False
            Assault2.Visible = False
        End If
        If ComboBox28.SelectedItem = "Riot Shield" Then
            Shoutgun2.Visible = False
            SuBMA2.Visible = False
            lightMa2.Visible = False
            Sniper2.Visible = False
            Assault2.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Team 2's secondary category: shows the list of the chosen category, as ListSecin does on
    ''' team 1's page. SecPerk1 shows for both pistol categories and hides for launchers.
    ''' </summary>
    Private Sub ListSecin1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListSecin1.SelectedIndexChanged
        ' Each branch sets all three weapon lists and SecPerk1 together. An item that matches none
        ' of the three texts leaves whatever was shown before.
        If ListSecin1.SelectedItem = "Machine Pistols" Then
            SecPerk1.Visible = True
            MachinePistols1.Visible = True
            HandGun1.Visible = False
            Launchers1.Visible = False
        End If
        If ListSecin1.SelectedItem = "Hand Guns" Then
            SecPerk1.Visible = True
            MachinePistols1.Visible = False
            HandGun1.Visible = True
            Launchers1.Visible = False
        End If
        ' Launchers hides SecPerk1 as well as both pistol lists, so no secondary perk row shows
        ' for this category.
        If ListSecin1.SelectedItem = "Launchers" Then
            SecPerk1.Visible = False
            MachinePistols1.Visible = False
            HandGun1.Visible = False
            Launchers1.Visible = True
        End If
    End Sub
End Class
