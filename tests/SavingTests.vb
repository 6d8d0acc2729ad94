Imports System.Diagnostics

Public Class SavingTests
    ''' <summary>
    ''' xUnit makes a new instance per test, so each test gets its own folder.
    ''' </summary>
    Private ReadOnly Dir As String

    Public Sub New()
        ' The "N" format gives 32 hex digits without hyphens.
        Dir = Path.Combine(Path.GetTempPath(), "wts-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Dir)
        ' A save must write the chosen file only, and nothing in the working folder.
        Environment.CurrentDirectory = Dir
    End Sub

    <Fact>
    Public Sub SaveWritesTheRecipeAndCancelWritesNothing()
        Dim f As Form1 = Ui.Start()
        Try
            Dim target As String = Path.Combine(Dir, "mine.dsr")
            Ui.AnswerSaveDialog(Nothing)
            Ui.Click(f.MButton3)
            Assert.Equal("", f.Save.FileName)
            ' Dir is also the working folder, so an empty listing shows the cancelled click wrote
            ' nowhere.
            Assert.Empty(Directory.GetFiles(Dir))
            f.ListGameType.SelectedItem = "Domination"
            f.ListTime.SelectedItem = "30 Min."
            Ui.AnswerSaveDialog(target)
            Ui.Click(f.MButton3)
            Dim saved As String = File.ReadAllText(target)
            ' The saved file must equal srcFFA in full, and the check does not compare only the
            ' lines that changed.
            Assert.Equal(f.srcFFA.Text, saved)
            Assert.StartsWith("gametype dom", saved)
            Assert.Contains("gameOpt commonOption.timeLimit 30.0000 // [", saved)
            f.ListTime.SelectedItem = "20 Min."
            Ui.AnswerSaveDialog(Nothing)
            Ui.Click(f.MButton3)
            ' A cancelled save after the 20 Min. pick leaves the earlier 30 Min. file untouched.
            Assert.Equal(saved, File.ReadAllText(target))
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ServerConfigReplacesEveryPlaceholder()
        Dim f As Form1 = Ui.Start()
        Try
            f.txtHostName.Text = "My Urban Host"
            f.txtPriPass.Text = "pp"
            f.txtServerPW.Text = "sp"
            f.txtRconPW.Text = "rc"
            f.txtMapRo.Text = "gametype war map mp_dome"
            f.ListVoice.SelectedItem = "Voice Team Only"
            f.ListVote.SelectedItem = "No"
            f.ListDeadChat.SelectedItem = "Yes"
            f.ListFlood.SelectedItem = "No"
            Dim values() As Integer = {12, 2, 600, 90}
            Dim bars() As TrackBar = {f.TrackBar1, f.TrackBar2, f.TrackBar3, f.TrackBar4}
            For i As Integer = 0 To 3
                bars(i).Value = values(i)
                ' Setting Value does not raise Scroll, so the protected OnScroll is invoked
                ' through reflection to raise it as a user drag would.
                GetType(TrackBar).GetMethod("OnScroll", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(bars(i), New Object() {EventArgs.Empty})
            Next
            ' The slot labels show the bare number, while the ban and AFK labels append ".Sec".
            Assert.Equal({"12", "2", "600.Sec", "90.Sec"}, {f.lblSLOTS.Text, f.lblPRIVSlots.Text, f.lblBan.Text, f.lblAFK.Text})
            Dim target As String = Path.Combine(Dir, "server.cfg")
            Ui.AnswerSaveDialog(target)
            Ui.Click(f.MButton21)
            ' A single double-quote character.
            Dim q As String = """"
            Dim sep As String = " "
            ' Voice Team Only is written as 2, No as 0 and Yes as 1. The ban and AFK times are
            ' written without ".Sec".
            Dim expected() As String = {
                "seta sv_hostname" & sep & q & "My Urban Host" & q, "seta sv_privatePassword" & sep & q & "pp" & q,
                "seta g_password" & sep & q & "sp" & q, "seta rcon_password" & sep & q & "rc" & q,
                "seta sv_maxclients" & sep & q & "12" & q, "seta sv_privateClients" & sep & q & "2" & q,
                "seta sv_voice" & sep & q & "2" & q, "seta g_allowVote" & sep & q & "0" & q,
                "seta g_deadChat" & sep & q & "1" & q, "seta sv_kickBanTime" & sep & q & "600" & q,
                "seta sv_floodProtect" & sep & q & "0" & q, "seta g_inactivity" & sep & q & "90" & q,
                "seta sv_maprotation" & sep & q & "gametype war map mp_dome" & q}
            ' Comparing arrays checks the line count and order as well as the text.
            Assert.Equal(expected, File.ReadAllLines(target))
            ' Only the chosen file exists, and Dir is also the working folder.
            Assert.Equal({target}, Directory.GetFiles(Dir))
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub MapCycleAddsRemovesAndSavesInFixedOrder()
        Dim f As Form1 = Ui.Start()
        Try
            f.txtDSR.Text = "TDM_mine"
            f.TrackBar5.Value = 7
            f.ListMap.SelectedItem = "Dome"
            Ui.Click(f.MButton23)
            f.ListMap.SelectedItem = "Seatown"
            Ui.Click(f.MButton23)
            f.ListMap.SelectedItem = "Village"
            Ui.Click(f.MButton23)
            f.ListMap.SelectedItem = "Dome"
            Ui.Click(f.MButton26)
            ' Removing Dome drops its "Added Dome" entry and logs "Remove Dome".
            Assert.Equal({"Added Seatown", "Added Village", "Remove Dome"}, f.ListBox1.Items.Cast(Of String)().ToArray())
            Dim target As String = Path.Combine(Dir, "cycle.dspl")
            Ui.AnswerSaveDialog(target)
            Ui.Click(f.MButton24)
            ' Splitting on CR LF with StringSplitOptions.None keeps the empty lines, which the
            ' assertions below count.
            Dim lines() As String = File.ReadAllText(target).Split(New String() {vbNewLine}, StringSplitOptions.None)
            ' Seventeen lines: the header, 2 map entries and 14 blanks. Village sits before
            ' Seatown although it was added later, so the order is fixed and not the order of
            ' adding.
            Assert.Equal(17, lines.Length)
            Assert.Equal(f.txtMapCycle.Text, lines(0))
            Assert.Equal("mp_village,TDM_mine,7", lines(2))
            Assert.Equal("mp_seatown,TDM_mine,7", lines(4))
            Assert.Equal(14, lines.Count(Function(l) l = ""))
            Assert.Equal({target}, Directory.GetFiles(Dir))
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub CloseButtonEndsTheProgram()
        Dim exe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "WhiteThemeSample.exe")
        ' UseShellExecute False starts mono directly so its exit code can be read.
        Using p As Process = Process.Start(New ProcessStartInfo("mono", """" & exe & """") With {.UseShellExecute = False})
            ' Mono may still be setting the window up, so the window is searched for until xdotool
            ' reports its geometry.
            Dim geometry As Func(Of Dictionary(Of String, Integer)) =
                Function()
                    ' Up to 60 tries at 500 ms each, about 30 seconds.
                    For i As Integer = 1 To 60
                        Threading.Thread.Sleep(500)
                        ' The anchored pattern matches only this exact title; --shell prints one
                        ' KEY=value line per field.
                        Dim search As Process = Process.Start(New ProcessStartInfo("xdotool", "search --onlyvisible --name ""^MW3 DedServer Configurator$"" getwindowgeometry --shell") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                        Dim shell() As String = search.StandardOutput.ReadToEnd().Split({ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
                        search.WaitForExit()
                        ' Each KEY=value line becomes an entry, giving keys such as X, Y and
                        ' WIDTH.
                        If shell.Any(Function(l) l.StartsWith("WIDTH=")) Then Return shell.Select(Function(l) l.Split("="c)).ToDictionary(Function(kv) kv(0), Function(kv) CInt(kv(1)))
                    Next
                    Return Nothing
                End Function
            ' This call only waits for the window; the position is read again after the pause.
            Assert.NotNull(geometry())
            Threading.Thread.Sleep(1000)
            ' The X button sits at the right end of the title bar.
            Dim geo As Dictionary(Of String, Integer) = geometry()
            ' A window at X 100, Y 50 and width 500 is clicked at (588, 62).
            Ui.XdoLater(0, "mousemove " & (geo("X") + geo("WIDTH") - 12) & " " & (geo("Y") + 12), "click 1").WaitForExit()
            ' The program must exit within 15 seconds with code 0.
            Assert.True(p.WaitForExit(15000))
            Assert.Equal(0, p.ExitCode)
        End Using
    End Sub
End Class
