''' <summary>
''' Drives Form1 the way a user would, by setting SelectedItem or Checked on its combo boxes and
''' check boxes or clicking a button, and then asserting srcFFA's text, control visibility and label
''' text. Each test builds its own form and disposes it in Finally, so no selection carries over
''' between tests. Within a test the order of steps matters, because later picks depend on earlier
''' ones: a class button before weapon lists, or a game type before its mode lists. Expected
''' prefixes are exact, including where the separator is " // [", " //[" or "// [".
''' </summary>
Public Class RecipeTests
    <Fact>
    Public Sub GameTypePickLoadsItsTemplateAndFreeForAllReturns()
        Dim f As Form1 = Ui.Start()
        Try
            ' The template text is captured before any switch so the last assertion can check that
            ' picking Free For All again restores it character for character.
            Dim ffa As String = f.srcFFA.Text
            Assert.StartsWith("gametype dm", ffa)
            f.ListGameType.SelectedItem = "Search and Destroy"
            ' Search and Destroy must copy srcSundZ's whole text into srcFFA, not just rewrite its
            ' first line.
            Assert.Equal(f.srcSundZ.Text, f.srcFFA.Text)
            Assert.StartsWith("gametype sd", f.srcFFA.Text)
            f.ListGameType.SelectedItem = "GunGame"
            Assert.StartsWith("gametype gun", f.srcFFA.Text)
            f.ListGameType.SelectedItem = "Free For All"
            Assert.Equal(ffa, f.srcFFA.Text)
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub TimeLimitAndCustomClassesRewriteTheirLines()
        Dim f As Form1 = Ui.Start()
        Try
            f.ListTime.SelectedItem = "20 Min."
            ' The timeLimit value carries four decimal places and a space before "[", unlike the
            ' allowCustomClasses lines below, which use "//[".
            Assert.StartsWith("gameOpt commonOption.timeLimit 20.0000 // [", Ui.Line(f, "gameOpt commonOption.timeLimit"))
            f.ListTime.SelectedItem = "Unlimeted"
            Assert.StartsWith("gameOpt commonOption.timeLimit 0.0000 // [", Ui.Line(f, "gameOpt commonOption.timeLimit"))
            f.ListCustomClass.SelectedItem = "Off"
            Assert.StartsWith("gameOpt commonOption.allowCustomClasses 0 //[", Ui.Line(f, "gameOpt commonOption.allowCustomClasses"))
            f.ListCustomClass.SelectedItem = "On"
            Assert.StartsWith("gameOpt commonOption.allowCustomClasses 1 //[", Ui.Line(f, "gameOpt commonOption.allowCustomClasses"))
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub GameOptionPickedTwiceRewritesTheSameLine()
        Dim f As Form1 = Ui.Start()
        Try
            f.ListRespawn.SelectedItem = "10 Sec."
            Assert.Equal("gameOpt commonOption.respawnDelay 10.0000", Ui.Line(f, "gameOpt commonOption.respawnDelay"))
            f.ListRespawn.SelectedItem = "5 Sec."
            Assert.Equal("gameOpt commonOption.respawnDelay 5.0000", Ui.Line(f, "gameOpt commonOption.respawnDelay"))
            ' The list entry uses a decimal comma, but the written value uses a point: "7,5 Sec."
            ' becomes 7.5000.
            f.ListRespawn.SelectedItem = "7,5 Sec."
            Assert.Equal("gameOpt commonOption.respawnDelay 7.5000", Ui.Line(f, "gameOpt commonOption.respawnDelay"))
            f.ListRespawn.SelectedItem = "30 Sec."
            Assert.Equal("gameOpt commonOption.respawnDelay 30.0000", Ui.Line(f, "gameOpt commonOption.respawnDelay"))
            ' Four rewrites of respawnDelay must leave exactly one line with that key, so each
            ' pick replaces the line rather than inserting another.
            Assert.Single(f.srcFFA.Lines.Where(Function(l) l.StartsWith("gameOpt commonOption.respawnDelay")))
            Dim onOff() As ComboBox = {f.ListFF, f.ListForceSpawn, f.ListKillCam, f.ListRadar}
            Dim keys() As String = {"gameOpt commonOption.friendlyFire", "gameOpt commonOption.forceRespawn", "gameOpt commonOption.showKillcam", "gameOpt commonOption.radarAlwaysOn"}
            ' For showKillcam and radarAlwaysOn the handlers search "key 1" and "key 0" in turn
            ' and replace equal-length text. Starting from "key 0", picking On skips the "1"
            ' search, finds "0" and writes 1; picking Off then finds "1", writes 0, and the next
            ' block rewrites that 0 as 0.
            For i As Integer = 0 To 3
                onOff(i).SelectedItem = "On"
                Assert.Equal(keys(i) & " 1", Ui.Line(f, keys(i)))
                onOff(i).SelectedItem = "Off"
                Assert.Equal(keys(i) & " 0", Ui.Line(f, keys(i)))
            Next
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub RestrictionCheckBoxWritesOneOrZero()
        Dim f As Form1 = Ui.Start()
        Try
            f.ResM4A1.Checked = True
            Assert.StartsWith("gameOpt commonOption.weaponRestricted.iw5_m4 1 //[", Ui.Line(f, "gameOpt commonOption.weaponRestricted.iw5_m4"))
            ' Unchecking must write 0 to the same line, so the box handler covers both directions.
            f.ResM4A1.Checked = False
            Assert.StartsWith("gameOpt commonOption.weaponRestricted.iw5_m4 0 //[", Ui.Line(f, "gameOpt commonOption.weaponRestricted.iw5_m4"))
            Dim boxes() As CheckBox = {f.ResHoLo, f.ResRedDot, f.ResRapidFire, f.ResPM9}
            Dim keys() As String = {"attachmentRestricted.eotech", "attachmentRestricted.reflex", "attachmentRestricted.rof", "weaponRestricted.iw5_m9"}
            For i As Integer = 0 To 3
                boxes(i).Checked = True
                Assert.StartsWith("gameOpt commonOption." & keys(i) & " 1 //[", Ui.Line(f, "gameOpt commonOption." & keys(i)))
            Next
            ' After four other restriction boxes are checked, the grip and hybrid lines must still
            ' read exactly 0, so a box must not rewrite neighbouring keys.
            Assert.Equal("gameOpt commonOption.attachmentRestricted.grip 0", Ui.Line(f, "gameOpt commonOption.attachmentRestricted.grip"))
            Assert.Equal("gameOpt commonOption.attachmentRestricted.hybrid 0", Ui.Line(f, "gameOpt commonOption.attachmentRestricted.hybrid"))
        Finally
            f.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Prefix for the axis class at index 2, which the later assertions in the class-edit test
    ''' share.
    ''' </summary>
    Private Const Axis2 As String = "gameOpt defaultClasses.axis.[2].class."

    <Fact>
    Public Sub ClassEditWritesTheChosenClassOnly()
        Dim f As Form1 = Ui.Start()
        Try
            ' The button selects the class shown as CustomClass3, whose lines sit under axis.[2];
            ' the axis.[1] weapon line is asserted unchanged to show only the chosen class is
            ' edited.
            Ui.Click(f.MButton7)
            Assert.Equal("CustomClass3", f.lblCCA.Text)
            ' The weapon category is picked before the weapon, and the SCAR-L pick then writes
            ' iw5_scar.
            f.ListPrim.SelectedItem = "Assault Rifles"
            f.Assault.SelectedItem = "SCAR-L"
            Assert.StartsWith("gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].weapon iw5_scar // [", Ui.Line(f, "gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].weapon"))
            Assert.Equal("gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].weapon iw5_m4", Ui.Line(f, "gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].weapon"))
            ' Picking a weapon also selects Stability in PriFertig and writes
            ' specialty_reducedsway to the buff line.
            Assert.Equal("Stability", f.PriFertig.SelectedItem)
            Assert.StartsWith("gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].buff specialty_reducedsway // [", Ui.Line(f, "gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].buff"))
            f.PriFertig.SelectedItem = "Attachment"
            Assert.StartsWith("gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].buff specialty_bling // [", Ui.Line(f, "gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].buff"))
            ' Changing the buff must leave the weapon line as it was.
            Assert.StartsWith("gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].weapon iw5_scar // [", Ui.Line(f, "gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].weapon"))
            ' PriPerk2's items depend on PriPerk1: Red Dot Sight removes ACOG Scope, and Silencer
            ' brings it back while removing Silencer itself.
            f.PriPerk1.SelectedItem = "Red Dot Sight"
            Assert.DoesNotContain("ACOG Scope", f.PriPerk2.Items.Cast(Of String)())
            f.PriPerk1.SelectedItem = "Silencer"
            Assert.Contains("ACOG Scope", f.PriPerk2.Items.Cast(Of String)())
            Assert.DoesNotContain("Silencer", f.PriPerk2.Items.Cast(Of String)())
            f.PriPerk1.SelectedItem = "Holographic Sight"
            Assert.StartsWith(Axis2 & "weaponSetups.[0].attachment.[0] eotech // [", Ui.Line(f, Axis2 & "weaponSetups.[0].attachment.[0]"))
            Dim weapons() As ComboBox = {f.Assault, f.lightMa, f.SuBMA}
            Dim picks() As String = {"G36C", "L86LSW", "PM-9"}
            Dim ids() As String = {"iw5_g36c", "iw5_sa80", "iw5_m9"}
            ' Each weapon list writes its own identifier into the same weapon line: G36C as
            ' iw5_g36c, L86LSW as iw5_sa80, and PM-9 as iw5_m9.
            For i As Integer = 0 To 2
                weapons(i).SelectedItem = picks(i)
                Assert.StartsWith(Axis2 & "weaponSetups.[0].weapon " & ids(i) & " // [", Ui.Line(f, Axis2 & "weaponSetups.[0].weapon"))
            Next
            f.PriPerk1.SelectedItem = "Rapid Fire"
            Assert.StartsWith(Axis2 & "weaponSetups.[0].attachment.[0] rof // [", Ui.Line(f, Axis2 & "weaponSetups.[0].attachment.[0]"))
            f.PriPerk2.SelectedItem = "Holographic Sight"
            Assert.StartsWith(Axis2 & "weaponSetups.[0].attachment.[1] eotech // [", Ui.Line(f, Axis2 & "weaponSetups.[0].attachment.[1]"))
            ' The secondary attachment is written to weaponSetups.[1].attachment.[0]; after
            ' switching to FMG9, Holographic Sight writes eotech to that same line.
            f.HandGun.SelectedItem = "P99"
            f.SecPerk.SelectedItem = "Akimbo"
            Assert.StartsWith("gameOpt defaultClasses.axis.[2].class.weaponSetups.[1].attachment.[0] akimbo // [", Ui.Line(f, "gameOpt defaultClasses.axis.[2].class.weaponSetups.[1].attachment.[0]"))
            f.SecPerk.SelectedItem = "Tactical Knife"
            Assert.StartsWith(Axis2 & "weaponSetups.[1].attachment.[0] tactical // [", Ui.Line(f, Axis2 & "weaponSetups.[1].attachment.[0]"))
            f.MachinePistols.SelectedItem = "FMG9"
            f.SecPerk.SelectedItem = "Holographic Sight"
            Assert.StartsWith(Axis2 & "weaponSetups.[1].attachment.[0] eotech // [", Ui.Line(f, Axis2 & "weaponSetups.[1].attachment.[0]"))
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub BombModeShowsItsFiveRowsAndOtherModesHideThem()
        Dim f As Form1 = Ui.Start()
        Try
            ' The five list and label pairs that belong to the bomb mode.
            Dim rows() As Control = {f.ListBombTimer, f.lblBombTimer, f.ListDefuse, f.lblDefuse, f.ListRoundS, f.lblRound, f.ListMultiBomb, f.lblMultiBomb, f.ListPlant, f.lblPlant}
            f.ListGameType.SelectedItem = "Search and Destroy"
            ' Each control's Name is passed as the message, so a failure reports which row had the
            ' wrong visibility.
            Assert.All(rows, Sub(c) Assert.True(c.Visible, c.Name))
            f.ListPlant.SelectedItem = "1 Sec."
            Assert.StartsWith("gameOpt sdData.plantTime 1.0000 // [", Ui.Line(f, "gameOpt sdData.plantTime"))
            ' Switching to a mode without a bomb must hide all ten controls again.
            f.ListGameType.SelectedItem = "Domination"
            Assert.All(rows, Sub(c) Assert.False(c.Visible, c.Name))
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub HeadquarterAndJuggerNautRenameTheFirstRows()
        Dim f As Form1 = Ui.Start()
        Try
            f.ListGameType.SelectedItem = "Headquarter"
            Assert.True(f.ListHauptLive.Visible)
            Assert.False(f.ListBombTimer.Visible)
            ' Headquarter hides ListBombTimer but keeps its label, with the text changed to "HQ
            ' Lifetime :".
            Assert.Equal("HQ Lifetime :", f.lblBombTimer.Text)
            f.ListHauptLive.SelectedItem = "1 Min."
            ' This expected prefix has no space before "//", while the 30 Sec. line has one. The
            ' value is in minutes: 1 Min. gives 1.0000 and 30 Sec. gives 0.5000.
            Assert.StartsWith("gameOpt hqData.HQLifetime 1.0000// [", Ui.Line(f, "gameOpt hqData.HQLifetime"))
            f.ListHauptLive.SelectedItem = "30 Sec."
            Assert.StartsWith("gameOpt hqData.HQLifetime 0.5000 // [", Ui.Line(f, "gameOpt hqData.HQLifetime"))
            f.ListGameType.SelectedItem = "JuggerNaut"
            Assert.False(f.ListHauptLive.Visible)
            Assert.True(f.ListNewJug.Visible)
            Assert.True(f.ListJuggerRadar.Visible)
            Assert.False(f.ListDefuse.Visible)
            f.ListJuggerRadar.SelectedItem = "No"
            Assert.StartsWith("gameOpt juggData.showJuggRadarIcon 0 // [", Ui.Line(f, "gameOpt juggData.showJuggRadarIcon"))
            ' Sabotage relabels lblDefuse as "Defuse Time :" and hides lblBombTimer, so modes
            ' differ in which rows they show.
            f.ListGameType.SelectedItem = "Sabotage"
            Assert.Equal("Defuse Time :", f.lblDefuse.Text)
            Assert.False(f.lblBombTimer.Visible)
        Finally
            f.Dispose()
        End Try
    End Sub
End Class
