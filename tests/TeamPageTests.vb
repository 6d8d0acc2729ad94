''' <summary>
''' Tests that drive the team-class pages of Form1 through its controls and check the config lines
''' those controls write, looked up with Ui.Line by key prefix. Each test builds a fresh form with
''' Ui.Start and disposes it in Finally, so no state carries over between tests. Clicking MButton19
''' switches edits to the allies class and MButton5 to the axis class. Lines a control has written
''' end in a trailing "//" marker, while untouched defaults have none, which is how the asserts tell
''' written lines from defaults. The side-window tests wait on the form's background worker to see
''' the slide animation finish.
''' </summary>
Public Class TeamPageTests
    Private Const Allies1 As String = "gameOpt defaultClasses.allies.[1].class."
    Private Const Axis1 As String = "gameOpt defaultClasses.axis.[1].class."

    <Fact>
    Public Sub SetNameRenamesTheClassOfItsOwnPage()
        Dim f As Form1 = Ui.Start()
        Try
            ' After MButton19, the name box and set button write the allies class even though
            ' their names say TC2 and TC1.
            Ui.Click(f.MButton19)
            f.txtTC2Name.Text = "Medic"
            Ui.Click(f.btnSetTC1)
            Assert.StartsWith(Allies1 & "name Medic // [", Ui.Line(f, Allies1 & "name"))
            ' An exact match with no marker shows the axis default "Class 2" was left alone.
            Assert.Equal(Axis1 & "name ""Class 2""", Ui.Line(f, Axis1 & "name"))
            ' Switching to the axis page must not carry the allies name over, which the last
            ' assert checks.
            Ui.Click(f.MButton5)
            f.txtTC1Name.Text = "Scout"
            Ui.Click(f.btnSetTC1Name)
            Assert.StartsWith(Axis1 & "name Scout // [", Ui.Line(f, Axis1 & "name"))
            Assert.StartsWith(Allies1 & "name Medic // [", Ui.Line(f, Allies1 & "name"))
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub TeamTwoInUseBoxTogglesTheAlliesClass()
        Dim f As Form1 = Ui.Start()
        Try
            Ui.Click(f.MButton19)
            ' Checking and then unchecking forces a real change whatever the box's starting state,
            ' since CheckedChanged fires only when the value changes.
            f.CheckBox3.Checked = True
            f.CheckBox3.Checked = False
            Assert.StartsWith(Allies1 & "inUse 0 //[", Ui.Line(f, Allies1 & "inUse"))
            f.CheckBox3.Checked = True
            Assert.StartsWith(Allies1 & "inUse 1 //[", Ui.Line(f, Allies1 & "inUse"))
            ' The axis line has no marker, so toggling the allies box never touched it.
            Assert.Equal(Axis1 & "inUse 1", Ui.Line(f, Axis1 & "inUse"))
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub TeamTwoListsWriteTheirOwnPick()
        Dim f As Form1 = Ui.Start()
        Try
            ' Controls on a hidden tab page report Visible as False, so the page is selected
            ' before any visibility asserts.
            f.GameSettings.SelectedTab = f.TabPage5
            Ui.Click(f.MButton19)
            f.lightMa.SelectedItem = "M60E4"
            ' The category combo decides which weapon list is shown, so only lightMa2 should be
            ' visible here.
            f.ComboBox28.SelectedItem = "Light Machine Guns"
            Assert.True(f.lightMa2.Visible)
            Assert.False(f.Assault2.Visible)
            f.lightMa2.SelectedItem = "MG36"
            Assert.StartsWith(Allies1 & "weaponSetups.[0].weapon iw5_mg36 // [", Ui.Line(f, Allies1 & "weaponSetups.[0].weapon"))
            f.lightMa2.SelectedItem = "L86LSW"
            Assert.StartsWith(Allies1 & "weaponSetups.[0].weapon iw5_sa80 // [", Ui.Line(f, Allies1 & "weaponSetups.[0].weapon"))
            f.ListPerk2.SelectedItem = "Hardline"
            f.ListPerk21.SelectedItem = "Assassin"
            ' Only perks.[2] is checked, so this assert covers the second perk list's pick.
            Assert.StartsWith(Allies1 & "perks.[2] specialty_coldblooded //", Ui.Line(f, Allies1 & "perks.[2]"))
            f.ComboBox28.SelectedItem = "Assault Rifles"
            f.Assault2.SelectedItem = "ACR6.8"
            f.PriPerk21.SelectedItem = "Red Dot Sight"
            Assert.StartsWith(Allies1 & "weaponSetups.[0].attachment.[1] reflex // [", Ui.Line(f, Allies1 & "weaponSetups.[0].attachment.[1]"))
            ' Filling only the second attachment slot leaves attachment.[0] at its plain "none"
            ' default.
            Assert.Equal(Allies1 & "weaponSetups.[0].attachment.[0] none", Ui.Line(f, Allies1 & "weaponSetups.[0].attachment.[0]"))
            Assert.StartsWith(Allies1 & "weaponSetups.[0].buff specialty_reducedsway // [", Ui.Line(f, Allies1 & "weaponSetups.[0].buff"))
            f.PriPerk11.SelectedItem = "Holographic Sight"
            Assert.StartsWith(Allies1 & "weaponSetups.[0].attachment.[0] eotech // [", Ui.Line(f, Allies1 & "weaponSetups.[0].attachment.[0]"))
            f.Assault2.SelectedItem = "G36C"
            Assert.StartsWith(Allies1 & "weaponSetups.[0].weapon iw5_g36c // [", Ui.Line(f, Allies1 & "weaponSetups.[0].weapon"))
            ' The submachine list writes the same weapon slot even though the category combo still
            ' says Assault Rifles.
            f.SuBMA2.SelectedItem = "PM-9"
            Assert.StartsWith(Allies1 & "weaponSetups.[0].weapon iw5_m9 // [", Ui.Line(f, Allies1 & "weaponSetups.[0].weapon"))
            ' After the weapon change, both attachment lists still write their own slots, [0] and
            ' [1].
            f.PriPerk11.SelectedItem = "Rapid Fire"
            Assert.StartsWith(Allies1 & "weaponSetups.[0].attachment.[0] rof // [", Ui.Line(f, Allies1 & "weaponSetups.[0].attachment.[0]"))
            f.PriPerk21.SelectedItem = "Holographic Sight"
            Assert.StartsWith(Allies1 & "weaponSetups.[0].attachment.[1] eotech // [", Ui.Line(f, Allies1 & "weaponSetups.[0].attachment.[1]"))
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub SideWindowSlidesOpenAndShutAndShowsTheClass()
        Dim f As Form1 = Ui.Start()
        Try
            ' The side window is the shared default instance that Form1 updates.
            Dim side As Team1Class1 = Global.White_Theme_Sample.My.MyProject.Forms.Team1Class1
            f.Assault.SelectedItem = "M4A1"
            ' Choosing a team-one primary gives the side window an image before it is ever shown.
            Assert.NotNull(side.ImgPri.Image)
            Ui.Click(f.btnShowTC1)
            Assert.Equal("<<", f.btnShowTC1.Text)
            ' Sampling after one second while the slide is still running gives a width between the
            ' closed and open sizes.
            Ui.Pump(1000)
            Assert.InRange(side.Width, 10, 300)
            ' The slide runs on bgw, so the test pumps messages until it ends before checking the
            ' final size.
            Do While f.bgw.IsBusy
                Ui.Pump()
            Loop
            Assert.Equal(449, side.Width)
            ' When open, the window sits against Form1's top-right corner.
            Assert.Equal(New Point(f.Right, f.Top), side.Location)
            Ui.Click(f.btnShowTC1)
            Assert.Equal(">>", f.btnShowTC1.Text)
            Ui.Pump(1000)
            Assert.InRange(side.Width, 150, 440)
            Do While f.bgw.IsBusy
                Ui.Pump()
            Loop
            ' Mono keeps a window at least 2 pixels wide.
            Assert.InRange(side.Width, 0, 2)
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub TeamTwoSecondaryCategoryShowsItsOwnList()
        Dim f As Form1 = Ui.Start()
        Try
            f.GameSettings.SelectedTab = f.TabPage5
            Ui.Click(f.MButton19)
            ' The Hand Guns category shows its own list and attachment list and hides the others.
            f.ListSecin1.SelectedItem = "Hand Guns"
            Assert.True(f.HandGun1.Visible)
            Assert.True(f.SecPerk1.Visible)
            Assert.False(f.MachinePistols1.Visible)
            Assert.False(f.Launchers1.Visible)
            f.HandGun1.SelectedItem = "P99"
            Assert.StartsWith(Allies1 & "weaponSetups.[1].weapon iw5_p99 // [", Ui.Line(f, Allies1 & "weaponSetups.[1].weapon"))
            f.SecPerk1.SelectedItem = "Silencer"
            Assert.StartsWith(Allies1 & "weaponSetups.[1].attachment.[0] silencer // [", Ui.Line(f, Allies1 & "weaponSetups.[1].attachment.[0]"))
            f.SecPerk1.SelectedItem = "Tactical Knife"
            Assert.StartsWith(Allies1 & "weaponSetups.[1].attachment.[0] tactical // [", Ui.Line(f, Allies1 & "weaponSetups.[1].attachment.[0]"))
            ' A pick in the hidden machine-pistol list doesn't stop the shared attachment list
            ' from writing slot [0].
            f.MachinePistols1.SelectedItem = "FMG9"
            f.SecPerk1.SelectedItem = "Holographic Sight"
            Assert.StartsWith(Allies1 & "weaponSetups.[1].attachment.[0] eotech // [", Ui.Line(f, Allies1 & "weaponSetups.[1].attachment.[0]"))
            ' Launchers take no attachment, so SecPerk1 is hidden along with the hand-gun list.
            f.ListSecin1.SelectedItem = "Launchers"
            Assert.True(f.Launchers1.Visible)
            Assert.False(f.SecPerk1.Visible)
            Assert.False(f.HandGun1.Visible)
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub TeamTwoShowButtonSlidesTheSideWindow()
        Dim f As Form1 = Ui.Start()
        Try
            Dim side As Team1Class1 = Global.White_Theme_Sample.My.MyProject.Forms.Team1Class1
            ' Both show buttons change their text together, so they share one open/closed state
            ' and the same slide.
            Ui.Click(f.MButton22)
            Assert.Equal("<<", f.MButton22.Text)
            Assert.Equal("<<", f.btnShowTC1.Text)
            Do While f.bgw.IsBusy
                Ui.Pump()
            Loop
            Assert.Equal(449, side.Width)
        Finally
            f.Dispose()
        End Try
    End Sub
End Class
