' Event handlers on Form1 that edit two rich-text configuration buffers by finding a key string
' and replacing it. Five buttons store a class name in lblCCA1. CheckBox3's handler turns that
' name into an allies index from 0 to 4 and rewrites that class's inUse line in srcFFA to end in 1
' or 0, so the class must be picked before the box is toggled. Another five buttons set lblCCA,
' which none of these handlers read. The track bars mirror their values into labels for display,
' while MButton21 reads the track bars, text boxes and list selections directly, replaces
' placeholder keys in txtServerCFG with seta lines and then offers to save the whole buffer as a
' .cfg file.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Acts only when lblCCA1 holds CustomClass1 to CustomClass5; any other text leaves both the
    ''' colour and srcFFA as they are. The five blocks differ only in the index, with CustomClass1
    ''' mapping to allies.[0] and CustomClass5 to allies.[4]. For example, with CustomClass3
    ''' selected and the box just checked, the colour turns White and the first "gameOpt
    ''' defaultClasses.allies.[2].class.inUse" is replaced by that same text followed by " 1 //[".
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox3.CheckedChanged
        If lblCCA1.Text = "CustomClass5" Then
            ' The colour set here is the only thing the two branches below test, so it acts as the
            ' on/off flag: White writes 1 and Red writes 0.
            If CheckBox3.Checked = True Then
                CheckBox3.ForeColor = Color.White
            Else
                CheckBox3.ForeColor = Color.Red

            End If
            If CheckBox3.ForeColor = Color.Red Then
                ' The key array has one entry, so the loop body runs once. The replacement keeps
                ' the key and adds " 0 //[". Only the matched key is replaced, so whatever
                ' followed it on that line now comes after the inserted text.
                Dim class5Off() As String = New String() {"gameOpt defaultClasses.allies.[4].class.inUse"}
                For z As Integer = 0 To class5Off.Length - 1
                    ' Find returns -1 when the key is absent, and in that case srcFFA is left
                    ' unchanged. The test uses MatchCase, but the Find inside Select has no
                    ' options, so it returns the first match ignoring case.
                    If srcFFA.Find(class5Off(z), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(class5Off(z)), class5Off(z).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.inUse 0 //["
                    End If
                Next
            End If
            ' The Red branch does not change the colour, so only one of the two branches runs for
            ' each change of the box.
            If CheckBox3.ForeColor = Color.White Then
                Dim class5On() As String = New String() {"gameOpt defaultClasses.allies.[4].class.inUse"}
                For n As Integer = 0 To class5On.Length - 1
                    If srcFFA.Find(class5On(n), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(class5On(n)), class5On(n).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[4].class.inUse 1 //["
                    End If
                Next
            End If
        End If
        ' CustomClass4 targets allies.[3]. These are separate If blocks, but lblCCA1 can equal
        ' only one name at a time, so only one block runs per change.
        If lblCCA1.Text = "CustomClass4" Then
            If CheckBox3.Checked = True Then
                CheckBox3.ForeColor = Color.White
            Else
                CheckBox3.ForeColor = Color.Red

            End If
            If CheckBox3.ForeColor = Color.Red Then
                Dim class4Off() As String = New String() {"gameOpt defaultClasses.allies.[3].class.inUse"}
                For m As Integer = 0 To class4Off.Length - 1
                    If srcFFA.Find(class4Off(m), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(class4Off(m)), class4Off(m).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.inUse 0 //["
                    End If
                Next
            End If
            If CheckBox3.ForeColor = Color.White Then
                Dim class4On() As String = New String() {"gameOpt defaultClasses.allies.[3].class.inUse"}
                For j As Integer = 0 To class4On.Length - 1
                    If srcFFA.Find(class4On(j), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(class4On(j)), class4On(j).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[3].class.inUse 1 //["
                    End If
                Next
            End If
        End If
        ' CustomClass3 targets allies.[2], using the same steps as above.
        If lblCCA1.Text = "CustomClass3" Then
            If CheckBox3.Checked = True Then
                CheckBox3.ForeColor = Color.White
            Else
                CheckBox3.ForeColor = Color.Red

            End If
            If CheckBox3.ForeColor = Color.Red Then
                Dim class3Off() As String = New String() {"gameOpt defaultClasses.allies.[2].class.inUse"}
                For k As Integer = 0 To class3Off.Length - 1
                    If srcFFA.Find(class3Off(k), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(class3Off(k)), class3Off(k).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.inUse 0 //["
                    End If
                Next
            End If
            If CheckBox3.ForeColor = Color.White Then
                Dim class3On() As String = New String() {"gameOpt defaultClasses.allies.[2].class.inUse"}
                For t As Integer = 0 To class3On.Length - 1
                    If srcFFA.Find(class3On(t), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(class3On(t)), class3On(t).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[2].class.inUse 1 //["
                    End If
                Next
            End If
        End If
        ' CustomClass2 targets allies.[1].
        If lblCCA1.Text = "CustomClass2" Then
            If CheckBox3.Checked = True Then
                CheckBox3.ForeColor = Color.White
            Else
                CheckBox3.ForeColor = Color.Red

            End If
            If CheckBox3.ForeColor = Color.Red Then
                Dim class2Off() As String = New String() {"gameOpt defaultClasses.allies.[1].class.inUse"}
                For z As Integer = 0 To class2Off.Length - 1
                    If srcFFA.Find(class2Off(z), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(class2Off(z)), class2Off(z).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.inUse 0 //["
                    End If
                Next
            End If
            If CheckBox3.ForeColor = Color.White Then
                Dim class2On() As String = New String() {"gameOpt defaultClasses.allies.[1].class.inUse"}
                For y As Integer = 0 To class2On.Length - 1
                    If srcFFA.Find(class2On(y), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(class2On(y)), class2On(y).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[1].class.inUse 1 //["
                    End If
                Next
            End If
        End If
        ' CustomClass1 targets allies.[0].
        If lblCCA1.Text = "CustomClass1" Then
            If CheckBox3.Checked = True Then
                CheckBox3.ForeColor = Color.White
            Else
                CheckBox3.ForeColor = Color.Red

            End If
            If CheckBox3.ForeColor = Color.Red Then
                Dim class1Off() As String = New String() {"gameOpt defaultClasses.allies.[0].class.inUse"}
                For w As Integer = 0 To class1Off.Length - 1
                    If srcFFA.Find(class1Off(w), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(class1Off(w)), class1Off(w).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.inUse 0 //["
                    End If
                Next
            End If
            If CheckBox3.ForeColor = Color.White Then
                Dim class1On() As String = New String() {"gameOpt defaultClasses.allies.[0].class.inUse"}
                For v As Integer = 0 To class1On.Length - 1
                    If srcFFA.Find(class1On(v), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(class1On(v)), class1On(v).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.allies.[0].class.inUse 1 //["
                    End If
                Next
            End If
        End If

    End Sub

    ''' <summary>
    ''' Sets the class that CheckBox3 will toggle next. CheckBox3 and the text are not updated here,
    ''' so the next check change applies the current box state to this class.
    ''' </summary>
    Private Sub MButton20_Click(sender As Object, e As EventArgs) Handles MButton20.Click
        lblCCA1.Text = "CustomClass1"
    End Sub

    ''' <summary>
    ''' Selects allies.[1] for the next CheckBox3 change. For example, clicking this button and then
    ''' checking the box writes "... allies.[1].class.inUse 1 //[" into srcFFA.
    ''' </summary>
    Private Sub MButton19_Click(sender As Object, e As EventArgs) Handles MButton19.Click
        lblCCA1.Text = "CustomClass2"
    End Sub

    ''' <summary>
    ''' Selects allies.[2] for the next CheckBox3 change.
    ''' </summary>
    Private Sub MButton18_Click(sender As Object, e As EventArgs) Handles MButton18.Click
        lblCCA1.Text = "CustomClass3"
    End Sub

    ''' <summary>
    ''' Selects allies.[3] for the next CheckBox3 change.
    ''' </summary>
    Private Sub MButton17_Click(sender As Object, e As EventArgs) Handles MButton17.Click
        lblCCA1.Text = "CustomClass4"
    End Sub

    ''' <summary>
    ''' Selects allies.[4] for the next CheckBox3 change.
    ''' </summary>
    Private Sub MButton16_Click(sender As Object, e As EventArgs) Handles MButton16.Click
        lblCCA1.Text = "CustomClass5"
    End Sub

    ''' <summary>
    ''' This sets lblCCA, not lblCCA1, so it has no effect on the CheckBox3 handler.
    ''' </summary>
    Private Sub MButton4_Click(sender As Object, e As EventArgs) Handles MButton4.Click
        lblCCA.Text = "CustomClass1"
    End Sub

    Private Sub MButton5_Click(sender As Object, e As EventArgs) Handles MButton5.Click
        lblCCA.Text = "CustomClass2"
    End Sub

    Private Sub MButton7_Click(sender As Object, e As EventArgs) Handles MButton7.Click
        lblCCA.Text = "CustomClass3"
    End Sub

    Private Sub MButton6_Click(sender As Object, e As EventArgs) Handles MButton6.Click
        lblCCA.Text = "CustomClass4"
    End Sub

    Private Sub MButton8_Click(sender As Object, e As EventArgs) Handles MButton8.Click
        lblCCA.Text = "CustomClass5"
    End Sub

    Private Sub TrackBar1_Scroll(sender As Object, e As EventArgs) Handles TrackBar1.Scroll
        ' The Integer value is converted implicitly to label text. MButton21 reads TrackBar1.Value
        ' itself, so this label is only for display.
        lblSLOTS.Text = TrackBar1.Value
    End Sub

    Private Sub TrackBar3_Scroll(sender As Object, e As EventArgs) Handles TrackBar3.Scroll
        ' The label adds ".Sec", so a value of 30 shows as "30.Sec". The sv_kickBanTime line
        ' written by MButton21 gets only the bare number from TrackBar3.
        lblBan.Text = TrackBar3.Value & ".Sec"
    End Sub

    Private Sub TrackBar2_Scroll(sender As Object, e As EventArgs) Handles TrackBar2.Scroll
        ' Display only; sv_privateClients is taken from TrackBar2.Value directly.
        lblPRIVSlots.Text = TrackBar2.Value
    End Sub

    Private Sub TrackBar4_Scroll(sender As Object, e As EventArgs) Handles TrackBar4.Scroll
        ' Display only, shown the same way as the ban time; g_inactivity gets the bare TrackBar4
        ' value.
        lblAFK.Text = TrackBar4.Value & ".Sec"
    End Sub

    ''' <summary>
    ''' Each block replaces only the first case-sensitive occurrence of its key in txtServerCFG and
    ''' skips keys that are absent. Each value is wrapped in lblapo's text on both sides: with a
    ''' host name of Alpha, HostName becomes "seta sv_hostname " followed by lblapo, Alpha and
    ''' lblapo. The steps run in order, and each Find searches text that earlier steps have already
    ''' rewritten. After one click the keys are gone, so a later click changes only keys that still
    ''' appear somewhere, including inside inserted text.
    ''' </summary>
    Private Sub MButton21_Click(sender As Object, e As EventArgs) Handles MButton21.Click
        Dim priPassKeys() As String = New String() {"PriPass"}
        For u As Integer = 0 To priPassKeys.Length - 1
            If txtServerCFG.Find(priPassKeys(u), RichTextBoxFinds.MatchCase) <> -1 Then
                ' Both Find calls here use MatchCase, so Select covers the same match that the
                ' test found.
                txtServerCFG.Select(txtServerCFG.Find(priPassKeys(u), RichTextBoxFinds.MatchCase), priPassKeys(u).Length)
                txtServerCFG.SelectedText = "seta sv_privatePassword " & lblapo.Text & txtPriPass.Text & lblapo.Text
            End If
        Next
        ' A value typed into txtPriPass is already in the text at this point, so if it contains a
        ' later key such as HostName, that key's Find can match inside it.
        Dim hostNameKeys() As String = New String() {"HostName"}
        For n As Integer = 0 To hostNameKeys.Length - 1
            If txtServerCFG.Find(hostNameKeys(n), RichTextBoxFinds.MatchCase) <> -1 Then
                txtServerCFG.Select(txtServerCFG.Find(hostNameKeys(n), RichTextBoxFinds.MatchCase), hostNameKeys(n).Length)
                txtServerCFG.SelectedText = "seta sv_hostname " & lblapo.Text & txtHostName.Text & lblapo.Text
            End If
        Next
        ' "Slots" also occurs inside "PriSlots", which is replaced only after this step. This Find
        ' therefore stops at whichever of the two comes first in the text.
        Dim slotsKeys() As String = New String() {"Slots"}
        For t As Integer = 0 To slotsKeys.Length - 1
            If txtServerCFG.Find(slotsKeys(t), RichTextBoxFinds.MatchCase) <> -1 Then
                txtServerCFG.Select(txtServerCFG.Find(slotsKeys(t), RichTextBoxFinds.MatchCase), slotsKeys(t).Length)
                txtServerCFG.SelectedText = "seta sv_maxclients " & lblapo.Text & TrackBar1.Value & lblapo.Text
            End If
        Next
        ' Uses TrackBar2.Value, not the lblPRIVSlots label.
        Dim priSlotsKeys() As String = New String() {"PriSlots"}
        For q As Integer = 0 To priSlotsKeys.Length - 1
            If txtServerCFG.Find(priSlotsKeys(q), RichTextBoxFinds.MatchCase) <> -1 Then
                txtServerCFG.Select(txtServerCFG.Find(priSlotsKeys(q), RichTextBoxFinds.MatchCase), priSlotsKeys(q).Length)
                txtServerCFG.SelectedText = "seta sv_privateClients " & lblapo.Text & TrackBar2.Value & lblapo.Text
            End If
        Next
        ' The template must contain the key spelled exactly SeverPW for g_password to be written.
        Dim serverPwKeys() As String = New String() {"SeverPW"}
        For s As Integer = 0 To serverPwKeys.Length - 1
            If txtServerCFG.Find(serverPwKeys(s), RichTextBoxFinds.MatchCase) <> -1 Then
                txtServerCFG.Select(txtServerCFG.Find(serverPwKeys(s), RichTextBoxFinds.MatchCase), serverPwKeys(s).Length)
                txtServerCFG.SelectedText = "seta g_password " & lblapo.Text & txtServerPW.Text & lblapo.Text
            End If
        Next
        Dim rconPwKeys() As String = New String() {"RconPW"}
        For r As Integer = 0 To rconPwKeys.Length - 1
            If txtServerCFG.Find(rconPwKeys(r), RichTextBoxFinds.MatchCase) <> -1 Then
                txtServerCFG.Select(txtServerCFG.Find(rconPwKeys(r), RichTextBoxFinds.MatchCase), rconPwKeys(r).Length)
                txtServerCFG.SelectedText = "seta rcon_password " & lblapo.Text & txtRconPW.Text & lblapo.Text
            End If
        Next
        ' Maps the voice choice to 0, 1 or 2 (Off, All, Team Only). The three Ifs compare the
        ' late-bound SelectedItem with fixed strings, so a selection matching none of them leaves
        ' the Voice key in the text.
        If ListVoice.SelectedItem = "Voice Off" Then
            Dim voiceOffKeys() As String = New String() {"Voice"}
            For s As Integer = 0 To voiceOffKeys.Length - 1
                If txtServerCFG.Find(voiceOffKeys(s), RichTextBoxFinds.MatchCase) <> -1 Then
                    txtServerCFG.Select(txtServerCFG.Find(voiceOffKeys(s), RichTextBoxFinds.MatchCase), voiceOffKeys(s).Length)
                    txtServerCFG.SelectedText = "seta sv_voice " & lblapo.Text & "0" & lblapo.Text
                End If
            Next
        End If
        If ListVoice.SelectedItem = "Voice All" Then
            Dim voiceAllKeys() As String = New String() {"Voice"}
            For a As Integer = 0 To voiceAllKeys.Length - 1
                If txtServerCFG.Find(voiceAllKeys(a), RichTextBoxFinds.MatchCase) <> -1 Then
                    txtServerCFG.Select(txtServerCFG.Find(voiceAllKeys(a), RichTextBoxFinds.MatchCase), voiceAllKeys(a).Length)
                    txtServerCFG.SelectedText = "seta sv_voice " & lblapo.Text & "1" & lblapo.Text
                End If
            Next
        End If
        If ListVoice.SelectedItem = "Voice Team Only" Then
            Dim voiceTeamKeys() As String = New String() {"Voice"}
            For b As Integer = 0 To voiceTeamKeys.Length - 1
                If txtServerCFG.Find(voiceTeamKeys(b), RichTextBoxFinds.MatchCase) <> -1 Then
                    txtServerCFG.Select(txtServerCFG.Find(voiceTeamKeys(b), RichTextBoxFinds.MatchCase), voiceTeamKeys(b).Length)
                    txtServerCFG.SelectedText = "seta sv_voice " & lblapo.Text & "2" & lblapo.Text
                End If
            Next
        End If
        ' Yes writes 1 and No writes 0. DeadChat and Flood below follow the same pattern, and any
        ' other selection leaves the key untouched.
        If ListVote.SelectedItem = "Yes" Then
            Dim voteYesKeys() As String = New String() {"Vote"}
            For c As Integer = 0 To voteYesKeys.Length - 1
                If txtServerCFG.Find(voteYesKeys(c), RichTextBoxFinds.MatchCase) <> -1 Then
                    txtServerCFG.Select(txtServerCFG.Find(voteYesKeys(c), RichTextBoxFinds.MatchCase), voteYesKeys(c).Length)
                    txtServerCFG.SelectedText = "seta g_allowVote " & lblapo.Text & "1" & lblapo.Text
                End If
            Next
        End If
        If ListVote.SelectedItem = "No" Then
            Dim voteNoKeys() As String = New String() {"Vote"}
            For f As Integer = 0 To voteNoKeys.Length - 1
                If txtServerCFG.Find(voteNoKeys(f), RichTextBoxFinds.MatchCase) <> -1 Then
                    txtServerCFG.Select(txtServerCFG.Find(voteNoKeys(f), RichTextBoxFinds.MatchCase), voteNoKeys(f).Length)
                    txtServerCFG.SelectedText = "seta g_allowVote " & lblapo.Text & "0" & lblapo.Text
                End If
            Next
        End If
        If ListDeadChat.SelectedItem = "Yes" Then
            Dim deadChatYesKeys() As String = New String() {"DeadChat"}
            For g As Integer = 0 To deadChatYesKeys.Length - 1
                If txtServerCFG.Find(deadChatYesKeys(g), RichTextBoxFinds.MatchCase) <> -1 Then
                    txtServerCFG.Select(txtServerCFG.Find(deadChatYesKeys(g), RichTextBoxFinds.MatchCase), deadChatYesKeys(g).Length)
                    txtServerCFG.SelectedText = "seta g_deadChat " & lblapo.Text & "1" & lblapo.Text
                End If
            Next
        End If
        If ListDeadChat.SelectedItem = "No" Then
            Dim deadChatNoKeys() As String = New String() {"DeadChat"}
            For h As Integer = 0 To deadChatNoKeys.Length - 1
                If txtServerCFG.Find(deadChatNoKeys(h), RichTextBoxFinds.MatchCase) <> -1 Then
                    txtServerCFG.Select(txtServerCFG.Find(deadChatNoKeys(h), RichTextBoxFinds.MatchCase), deadChatNoKeys(h).Length)
                    txtServerCFG.SelectedText = "seta g_deadChat " & lblapo.Text & "0" & lblapo.Text
                End If
            Next
        End If
        ' "Ban" also appears inside the inserted cvar name sv_kickBanTime, so on a later click
        ' this Find matches inside the line this step wrote.
        Dim banKeys() As String = New String() {"Ban"}
        For v As Integer = 0 To banKeys.Length - 1
            If txtServerCFG.Find(banKeys(v), RichTextBoxFinds.MatchCase) <> -1 Then
                txtServerCFG.Select(txtServerCFG.Find(banKeys(v), RichTextBoxFinds.MatchCase), banKeys(v).Length)
                txtServerCFG.SelectedText = "seta sv_kickBanTime " & lblapo.Text & TrackBar3.Value & lblapo.Text
            End If
        Next
        ' Flood protection uses the same Yes/No to 1/0 mapping as vote and dead chat.
        If ListFlood.SelectedItem = "Yes" Then
            Dim floodYesKeys() As String = New String() {"Flood"}
            For m As Integer = 0 To floodYesKeys.Length - 1
                If txtServerCFG.Find(floodYesKeys(m), RichTextBoxFinds.MatchCase) <> -1 Then
                    txtServerCFG.Select(txtServerCFG.Find(floodYesKeys(m), RichTextBoxFinds.MatchCase), floodYesKeys(m).Length)
                    txtServerCFG.SelectedText = "seta sv_floodProtect " & lblapo.Text & "1" & lblapo.Text
                End If
            Next
        End If
        If ListFlood.SelectedItem = "No" Then
            Dim floodNoKeys() As String = New String() {"Flood"}
            For l As Integer = 0 To floodNoKeys.Length - 1
                If txtServerCFG.Find(floodNoKeys(l), RichTextBoxFinds.MatchCase) <> -1 Then
                    txtServerCFG.Select(txtServerCFG.Find(floodNoKeys(l), RichTextBoxFinds.MatchCase), floodNoKeys(l).Length)
                    txtServerCFG.SelectedText = "seta sv_floodProtect " & lblapo.Text & "0" & lblapo.Text
                End If
            Next
        End If
        ' The inactivity time comes straight from TrackBar4.Value, in the same units the lblAFK
        ' label shows.
        Dim afkKeys() As String = New String() {"AFK"}
        For k As Integer = 0 To afkKeys.Length - 1
            If txtServerCFG.Find(afkKeys(k), RichTextBoxFinds.MatchCase) <> -1 Then
                txtServerCFG.Select(txtServerCFG.Find(afkKeys(k), RichTextBoxFinds.MatchCase), afkKeys(k).Length)
                txtServerCFG.SelectedText = "seta g_inactivity " & lblapo.Text & TrackBar4.Value & lblapo.Text
            End If
        Next
        ' The map rotation text is inserted exactly as typed into txtMapRo, between the two lblapo
        ' wrappers.
        Dim mapRotationKeys() As String = New String() {"MapRO"}
        For r As Integer = 0 To mapRotationKeys.Length - 1
            If txtServerCFG.Find(mapRotationKeys(r), RichTextBoxFinds.MatchCase) <> -1 Then
                txtServerCFG.Select(txtServerCFG.Find(mapRotationKeys(r), RichTextBoxFinds.MatchCase), mapRotationKeys(r).Length)
                txtServerCFG.SelectedText = "seta sv_maprotation " & lblapo.Text & txtMapRo.Text & lblapo.Text
            End If
        Next
        ' Limits the dialog to .cfg files and pre-fills the name "server".
        SaveServerCFG.Filter = "cfg(*.cfg)| *.cfg"
        SaveServerCFG.FileName = "server"
        ' The placeholders above are already replaced before this dialog opens, so cancelling
        ' still leaves txtServerCFG changed. Cancelling or an empty FileName skips the write. A
        ' non-empty one gets the whole txtServerCFG text, and Append False means any existing file
        ' there is overwritten.
        If SaveServerCFG.ShowDialog() = System.Windows.Forms.DialogResult.OK AndAlso Not SaveServerCFG.FileName = "" Then
            ' Opening file number 1 in Output mode creates the file or empties it, and it is
            ' closed before WriteAllText runs. FileOpen throws if file number 1 is already open in
            ' this program.
            FileOpen(1, SaveServerCFG.FileName, OpenMode.Output, OpenAccess.Default, OpenShare.Default, -1)
            FileClose(1)
            My.Computer.FileSystem.WriteAllText(SaveServerCFG.FileName, txtServerCFG.Text, False)
        End If
    End Sub

    Private Sub TrackBar5_Scroll(sender As Object, e As EventArgs) Handles TrackBar5.Scroll
        ' The label mirrors TrackBar5 for display; nothing in these handlers reads lblWeig or
        ' TrackBar5 otherwise.
        lblWeig.Text = TrackBar5.Value
    End Sub
End Class
