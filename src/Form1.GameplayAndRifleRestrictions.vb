' Each handler here reacts to a gameplay list or a restriction checkbox by rewriting one setting
' line in the srcFFA rich text box. Every handler follows the same path: it settles on a value of
' 1 or 0, searches the box case-sensitively for the setting key, selects exactly the key's
' characters and overwrites them with the key, the value and "//[". For the checkboxes, the
' checked state is first turned into a red or white ForeColor, and that color, not Checked itself,
' picks the value: red writes 1 and white writes 0. The handlers share no state beyond srcFFA's
' text and selection. When a key is absent from the box, they change nothing.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' SelectedIndexChanged fires for a user's choice and for any change made from code, so setting
    ''' List3rd's selection while loading also edits srcFFA.
    ''' </summary>
    Private Sub List3rd_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles List3rd.SelectedIndexChanged
        ' Only the items "On" and "Off" lead to an edit, so any other item, or no selection at
        ' all, leaves srcFFA untouched.
        If List3rd.SelectedItem = "On" Then
            Dim searchValues() As String = {"gameOpt commonOption.forceThirdPersonView"}
            ' The array holds one key, so the loop runs once; the replacement below is a fixed
            ' literal, so any key added here would also be overwritten with this same third-person
            ' text.
            For i As Integer = 0 To searchValues.Length - 1
                ' Find returns -1 when the exact-case key is absent, so a box without this setting
                ' gets no new line and stays as it was.
                If srcFFA.Find(searchValues(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    ' The selection begins where Find locates the key and spans only its 41
                    ' characters, so whatever followed the key on that line is not selected and
                    ' survives the replacement.
                    srcFFA.[Select](srcFFA.Find(searchValues(i)), searchValues(i).Length)
                    ' Worked example: the 41-character key becomes 47 characters ending in "//[",
                    ' and the text that used to follow the key, such as its old value, now sits
                    ' after "//["; each further change puts another six characters in front of it.
                    srcFFA.SelectedText = "gameOpt commonOption.forceThirdPersonView 1 //["
                End If
            Next
        End If
        ' SelectedItem holds a single item, so at most one of the "On" and "Off" blocks runs in
        ' any one event.
        If List3rd.SelectedItem = "Off" Then
            Dim searchValues() As String = {"gameOpt commonOption.forceThirdPersonView"}
            For i As Integer = 0 To searchValues.Length - 1
                If srcFFA.Find(searchValues(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.[Select](srcFFA.Find(searchValues(i)), searchValues(i).Length)
                    ' The "Off" path writes 0 with the same suffix, so switching back and forth
                    ' keeps growing the line by six characters per switch.
                    srcFFA.SelectedText = "gameOpt commonOption.forceThirdPersonView 0 //["
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' The same search, select and replace steps as the third-person list, applied to the
    ''' 34-character headshots key.
    ''' </summary>
    Private Sub ListHeadshots_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListHeadshots.SelectedIndexChanged
        If ListHeadshots.SelectedItem = "On" Then
            Dim searchValues() As String = {"gameOpt commonOption.headshotsOnly"}
            For i As Integer = 0 To searchValues.Length - 1
                ' Find matches the key anywhere in the text, not only at a line start, so the
                ' first occurrence of this text is the one rewritten.
                If srcFFA.Find(searchValues(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.[Select](srcFFA.Find(searchValues(i)), searchValues(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.headshotsOnly 1 //["
                End If
            Next
        End If
        ' Worked example: selecting "Off" turns the 34-character key into the 40-character
        ' "gameOpt commonOption.headshotsOnly 0 //[".
        If ListHeadshots.SelectedItem = "Off" Then
            Dim searchValues() As String = {"gameOpt commonOption.headshotsOnly"}
            For i As Integer = 0 To searchValues.Length - 1
                If srcFFA.Find(searchValues(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.[Select](srcFFA.Find(searchValues(i)), searchValues(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.headshotsOnly 0 //["
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' The kill-streak list edits the 37-character allowKillstreaks key; "On" writes 1 and "Off"
    ''' writes 0.
    ''' </summary>
    Private Sub ListKillStreaks_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListKillStreaks.SelectedIndexChanged
        If ListKillStreaks.SelectedItem = "On" Then
            Dim searchValues() As String = {"gameOpt commonOption.allowKillstreaks"}
            For i As Integer = 0 To searchValues.Length - 1
                If srcFFA.Find(searchValues(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.[Select](srcFFA.Find(searchValues(i)), searchValues(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.allowKillstreaks 1 //["
                End If
            Next
        End If
        ' When the key is missing, neither branch changes the text and the list selection simply
        ' stands on its own.
        If ListKillStreaks.SelectedItem = "Off" Then
            Dim searchValues() As String = {"gameOpt commonOption.allowKillstreaks"}
            For i As Integer = 0 To searchValues.Length - 1
                If srcFFA.Find(searchValues(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.[Select](srcFFA.Find(searchValues(i)), searchValues(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.allowKillstreaks 0 //["
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' CheckedChanged fires on every change of Checked, whether from a click or from code, so
    ''' restoring a checkbox state programmatically also rewrites the acog line.
    ''' </summary>
    Private Sub ResAcog_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResAcog.CheckedChanged
        ' The color set here is both the visual cue and the state read below: checked gives Red,
        ' unchecked gives White.
        If ResAcog.Checked = True Then
            ResAcog.ForeColor = Color.Red
        Else
            ResAcog.ForeColor = Color.White
        End If

        ' Because ForeColor was just set to exactly Red or White, exactly one of the two blocks
        ' runs; testing before that assignment would act on the previous state instead.
        If ResAcog.ForeColor = Color.Red Then
            Dim searchValues() As String = {"gameOpt commonOption.attachmentRestricted.acog"}
            For i As Integer = 0 To searchValues.Length - 1
                ' The acog key is 46 characters long; a red box turns it into 52 characters ending
                ' in " 1 //[".
                If srcFFA.Find(searchValues(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.[Select](srcFFA.Find(searchValues(i)), searchValues(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.attachmentRestricted.acog 1 //["
                End If
            Next
        End If
        ' An unchecked box writes 0 in the same place, leaving the earlier value after "//[".
        If ResAcog.ForeColor = Color.White Then
            Dim searchValues() As String = {"gameOpt commonOption.attachmentRestricted.acog"}
            For i As Integer = 0 To searchValues.Length - 1
                If srcFFA.Find(searchValues(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.[Select](srcFFA.Find(searchValues(i)), searchValues(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.attachmentRestricted.acog 0 //["
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' The akimbo checkbox uses the same color-then-edit sequence for the 48-character
    ''' attachmentRestricted.akimbo key.
    ''' </summary>
    Private Sub ResAkimbo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResAkimbo.CheckedChanged
        If ResAkimbo.Checked = True Then
            ResAkimbo.ForeColor = Color.Red
        Else
            ResAkimbo.ForeColor = Color.White
        End If

        ' Checked, so red: the 48-character key is replaced by 54 characters carrying 1.
        If ResAkimbo.ForeColor = Color.Red Then
            Dim searchValues() As String = {"gameOpt commonOption.attachmentRestricted.akimbo"}
            For i As Integer = 0 To searchValues.Length - 1
                If srcFFA.Find(searchValues(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.[Select](srcFFA.Find(searchValues(i)), searchValues(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.attachmentRestricted.akimbo 1 //["
                End If
            Next
        End If
        ' Unchecked, so white: the same key is rewritten to carry 0.
        If ResAkimbo.ForeColor = Color.White Then
            Dim searchValues() As String = {"gameOpt commonOption.attachmentRestricted.akimbo"}
            For i As Integer = 0 To searchValues.Length - 1
                If srcFFA.Find(searchValues(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.[Select](srcFFA.Find(searchValues(i)), searchValues(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.attachmentRestricted.akimbo 0 //["
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' The label reads extended mags, but the key written is the 47-character
    ''' attachmentRestricted.xmags setting.
    ''' </summary>
    Private Sub ResExtendedMags_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResExtendedMags.CheckedChanged
        If ResExtendedMags.Checked = True Then
            ResExtendedMags.ForeColor = Color.Red
        Else
            ResExtendedMags.ForeColor = Color.White
        End If

        ' A red box writes 1; the selection length of 47 keeps the replacement confined to the key
        ' text.
        If ResExtendedMags.ForeColor = Color.Red Then
            Dim searchValues() As String = {"gameOpt commonOption.attachmentRestricted.xmags"}
            For i As Integer = 0 To searchValues.Length - 1
                If srcFFA.Find(searchValues(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.[Select](srcFFA.Find(searchValues(i)), searchValues(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.attachmentRestricted.xmags 1 //["
                End If
            Next
        End If
        ' A white box writes 0 with the same "//[" suffix.
        If ResExtendedMags.ForeColor = Color.White Then
            Dim searchValues() As String = {"gameOpt commonOption.attachmentRestricted.xmags"}
            For i As Integer = 0 To searchValues.Length - 1
                If srcFFA.Find(searchValues(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.[Select](srcFFA.Find(searchValues(i)), searchValues(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.attachmentRestricted.xmags 0 //["
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' The grenade launcher checkbox edits the attachmentRestricted.m320 key, 46 characters long.
    ''' </summary>
    Private Sub ResGrenadeLauncher_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResGrenadeLauncher.CheckedChanged
        If ResGrenadeLauncher.Checked = True Then
            ResGrenadeLauncher.ForeColor = Color.Red
        Else
            ResGrenadeLauncher.ForeColor = Color.White
        End If

        ' If several lines contain this key text, only the first one Find reaches is rewritten;
        ' later copies keep their old values.
        If ResGrenadeLauncher.ForeColor = Color.Red Then
            Dim searchValues() As String = {"gameOpt commonOption.attachmentRestricted.m320"}
            For i As Integer = 0 To searchValues.Length - 1
                If srcFFA.Find(searchValues(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.[Select](srcFFA.Find(searchValues(i)), searchValues(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.attachmentRestricted.m320 1 //["
                End If
            Next
        End If
        ' Unchecking writes 0 to that same first occurrence.
        If ResGrenadeLauncher.ForeColor = Color.White Then
            Dim searchValues() As String = {"gameOpt commonOption.attachmentRestricted.m320"}
            For i As Integer = 0 To searchValues.Length - 1
                If srcFFA.Find(searchValues(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.[Select](srcFFA.Find(searchValues(i)), searchValues(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.attachmentRestricted.m320 0 //["
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' The grip checkbox edits the 46-character attachmentRestricted.grip key with the same
    ''' color-driven choice.
    ''' </summary>
    Private Sub ResGrip_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResGrip.CheckedChanged
        If ResGrip.Checked = True Then
            ResGrip.ForeColor = Color.Red
        Else
            ResGrip.ForeColor = Color.White
        End If

        ' Checked writes 1, so the line grows from 46 characters of key to 52 of key, value and
        ' suffix.
        If ResGrip.ForeColor = Color.Red Then
            Dim searchValues() As String = {"gameOpt commonOption.attachmentRestricted.grip"}
            For i As Integer = 0 To searchValues.Length - 1
                If srcFFA.Find(searchValues(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.[Select](srcFFA.Find(searchValues(i)), searchValues(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.attachmentRestricted.grip 1 //["
                End If
            Next
        End If
        ' Unchecked writes 0; with the key missing from srcFFA, only the checkbox color changes.
        If ResGrip.ForeColor = Color.White Then
            Dim searchValues() As String = {"gameOpt commonOption.attachmentRestricted.grip"}
            For i As Integer = 0 To searchValues.Length - 1
                If srcFFA.Find(searchValues(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.[Select](srcFFA.Find(searchValues(i)), searchValues(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.attachmentRestricted.grip 0 //["
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' The HoLo checkbox writes to the attachmentRestricted.eotech key, 48 characters long.
    ''' </summary>
    Private Sub ResHoLo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResHoLo.CheckedChanged
        If ResHoLo.Checked = True Then
            ResHoLo.ForeColor = Color.Red
        Else
            ResHoLo.ForeColor = Color.White
        End If

        ' Red writes 1, turning 48 characters into 54.
        If ResHoLo.ForeColor = Color.Red Then
            Dim searchValues() As String = {"gameOpt commonOption.attachmentRestricted.eotech"}
            For i As Integer = 0 To searchValues.Length - 1
                If srcFFA.Find(searchValues(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.[Select](srcFFA.Find(searchValues(i)), searchValues(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.attachmentRestricted.eotech 1 //["
                End If
            Next
        End If
        ' White writes 0 in the same six extra characters.
        If ResHoLo.ForeColor = Color.White Then
            Dim searchValues() As String = {"gameOpt commonOption.attachmentRestricted.eotech"}
            For i As Integer = 0 To searchValues.Length - 1
                If srcFFA.Find(searchValues(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.[Select](srcFFA.Find(searchValues(i)), searchValues(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.attachmentRestricted.eotech 0 //["
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Heartbeat uses the longest attachment key here, 51 characters, with the same search, select
    ''' and replace steps.
    ''' </summary>
    Private Sub ResHeartbeat_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResHeartbeat.CheckedChanged
        If ResHeartbeat.Checked = True Then
            ResHeartbeat.ForeColor = Color.Red
        Else
            ResHeartbeat.ForeColor = Color.White
        End If

        ' Checked writes 1; the selection covers all 51 characters, so nothing of the key is left
        ' behind.
        If ResHeartbeat.ForeColor = Color.Red Then
            Dim searchValues() As String = {"gameOpt commonOption.attachmentRestricted.heartbeat"}
            For i As Integer = 0 To searchValues.Length - 1
                If srcFFA.Find(searchValues(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.[Select](srcFFA.Find(searchValues(i)), searchValues(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.attachmentRestricted.heartbeat 1 //["
                End If
            Next
        End If
        ' Unchecked writes 0 to the first matching heartbeat line.
        If ResHeartbeat.ForeColor = Color.White Then
            Dim searchValues() As String = {"gameOpt commonOption.attachmentRestricted.heartbeat"}
            For i As Integer = 0 To searchValues.Length - 1
                If srcFFA.Find(searchValues(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.[Select](srcFFA.Find(searchValues(i)), searchValues(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.attachmentRestricted.heartbeat 0 //["
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Unlike the attachment boxes, this one edits a killstreakRestricted key,
    ''' airdrop_sentry_minigun, 64 characters in all.
    ''' </summary>
    Private Sub ResSentryGun_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResSentryGun.CheckedChanged
        If ResSentryGun.Checked = True Then
            ResSentryGun.ForeColor = Color.Red
        Else
            ResSentryGun.ForeColor = Color.White
        End If

        ' Worked example: a red box turns the 64-character key into 70 characters ending in " 1
        ' //[".
        If ResSentryGun.ForeColor = Color.Red Then
            Dim searchValues() As String = {"gameOpt commonOption.killstreakRestricted.airdrop_sentry_minigun"}
            For i As Integer = 0 To searchValues.Length - 1
                If srcFFA.Find(searchValues(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.[Select](srcFFA.Find(searchValues(i)), searchValues(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.killstreakRestricted.airdrop_sentry_minigun 1 //["
                End If
            Next
        End If
        ' A white box writes 0; this setting is independent of the kill-streak list above, which
        ' edits a different key.
        If ResSentryGun.ForeColor = Color.White Then
            Dim searchValues() As String = {"gameOpt commonOption.killstreakRestricted.airdrop_sentry_minigun"}
            For i As Integer = 0 To searchValues.Length - 1
                If srcFFA.Find(searchValues(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.[Select](srcFFA.Find(searchValues(i)), searchValues(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.killstreakRestricted.airdrop_sentry_minigun 0 //["
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Weapon checkboxes edit weaponRestricted keys; this one's 46-character key names iw5_ak47.
    ''' </summary>
    Private Sub ResAK_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResAK.CheckedChanged
        If ResAK.Checked = True Then
            ResAK.ForeColor = Color.Red
        Else
            ResAK.ForeColor = Color.White
        End If

        ' Checked, red, writes 1 to the weapon key.
        If ResAK.ForeColor = Color.Red Then
            Dim searchValues() As String = {"gameOpt commonOption.weaponRestricted.iw5_ak47"}
            For i As Integer = 0 To searchValues.Length - 1
                If srcFFA.Find(searchValues(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.[Select](srcFFA.Find(searchValues(i)), searchValues(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.weaponRestricted.iw5_ak47 1 //["
                End If
            Next
        End If
        ' Unchecked, white, writes 0 to the same weapon key.
        If ResAK.ForeColor = Color.White Then
            Dim searchValues() As String = {"gameOpt commonOption.weaponRestricted.iw5_ak47"}
            For i As Integer = 0 To searchValues.Length - 1
                If srcFFA.Find(searchValues(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.[Select](srcFFA.Find(searchValues(i)), searchValues(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.weaponRestricted.iw5_ak47 0 //["
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' The ACR checkbox edits the 45-character weaponRestricted.iw5_acr key.
    ''' </summary>
    Private Sub ResACR_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResACR.CheckedChanged
        If ResACR.Checked = True Then
            ResACR.ForeColor = Color.Red
        Else
            ResACR.ForeColor = Color.White
        End If

        ' Red writes 1; the search is case-sensitive, so a key typed with different capitals in
        ' srcFFA is not touched.
        If ResACR.ForeColor = Color.Red Then
            Dim searchValues() As String = {"gameOpt commonOption.weaponRestricted.iw5_acr"}
            For i As Integer = 0 To searchValues.Length - 1
                If srcFFA.Find(searchValues(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.[Select](srcFFA.Find(searchValues(i)), searchValues(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.weaponRestricted.iw5_acr 1 //["
                End If
            Next
        End If
        ' White writes 0 to the first exact-case match.
        If ResACR.ForeColor = Color.White Then
            Dim searchValues() As String = {"gameOpt commonOption.weaponRestricted.iw5_acr"}
            For i As Integer = 0 To searchValues.Length - 1
                If srcFFA.Find(searchValues(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.[Select](srcFFA.Find(searchValues(i)), searchValues(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.weaponRestricted.iw5_acr 0 //["
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' The CM901 checkbox edits the 47-character weaponRestricted.iw5_cm901 key.
    ''' </summary>
    Private Sub ResCM901_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResCM901.CheckedChanged
        If ResCM901.Checked = True Then
            ResCM901.ForeColor = Color.Red
        Else
            ResCM901.ForeColor = Color.White
        End If

        ' Checked writes 1 after the key and ahead of whatever text followed it.
        If ResCM901.ForeColor = Color.Red Then
            Dim searchValues() As String = {"gameOpt commonOption.weaponRestricted.iw5_cm901"}
            For i As Integer = 0 To searchValues.Length - 1
                If srcFFA.Find(searchValues(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.[Select](srcFFA.Find(searchValues(i)), searchValues(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.weaponRestricted.iw5_cm901 1 //["
                End If
            Next
        End If
        ' Unchecked writes 0 in the same position.
        If ResCM901.ForeColor = Color.White Then
            Dim searchValues() As String = {"gameOpt commonOption.weaponRestricted.iw5_cm901"}
            For i As Integer = 0 To searchValues.Length - 1
                If srcFFA.Find(searchValues(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.[Select](srcFFA.Find(searchValues(i)), searchValues(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.weaponRestricted.iw5_cm901 0 //["
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' The FAD checkbox edits the 45-character weaponRestricted.iw5_fad key.
    ''' </summary>
    Private Sub ResFAD_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResFAD.CheckedChanged
        If ResFAD.Checked = True Then
            ResFAD.ForeColor = Color.Red
        Else
            ResFAD.ForeColor = Color.White
        End If

        ' Red writes 1; the box's color remains red afterwards as the visible record of that
        ' value.
        If ResFAD.ForeColor = Color.Red Then
            Dim searchValues() As String = {"gameOpt commonOption.weaponRestricted.iw5_fad"}
            For i As Integer = 0 To searchValues.Length - 1
                If srcFFA.Find(searchValues(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.[Select](srcFFA.Find(searchValues(i)), searchValues(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.weaponRestricted.iw5_fad 1 //["
                End If
            Next
        End If
        ' White writes 0, matching the white color just set.
        If ResFAD.ForeColor = Color.White Then
            Dim searchValues() As String = {"gameOpt commonOption.weaponRestricted.iw5_fad"}
            For i As Integer = 0 To searchValues.Length - 1
                If srcFFA.Find(searchValues(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.[Select](srcFFA.Find(searchValues(i)), searchValues(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.weaponRestricted.iw5_fad 0 //["
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' The G36C checkbox edits the 46-character weaponRestricted.iw5_g36c key.
    ''' </summary>
    Private Sub ResG36C_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResG36C.CheckedChanged
        If ResG36C.Checked = True Then
            ResG36C.ForeColor = Color.Red
        Else
            ResG36C.ForeColor = Color.White
        End If

        ' Checked writes 1 to the first occurrence found.
        If ResG36C.ForeColor = Color.Red Then
            Dim searchValues() As String = {"gameOpt commonOption.weaponRestricted.iw5_g36c"}
            For i As Integer = 0 To searchValues.Length - 1
                If srcFFA.Find(searchValues(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.[Select](srcFFA.Find(searchValues(i)), searchValues(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.weaponRestricted.iw5_g36c 1 //["
                End If
            Next
        End If
        ' Unchecked writes 0 to that same occurrence.
        If ResG36C.ForeColor = Color.White Then
            Dim searchValues() As String = {"gameOpt commonOption.weaponRestricted.iw5_g36c"}
            For i As Integer = 0 To searchValues.Length - 1
                If srcFFA.Find(searchValues(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.[Select](srcFFA.Find(searchValues(i)), searchValues(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.weaponRestricted.iw5_g36c 0 //["
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' The MK14 checkbox edits the 46-character weaponRestricted.iw5_mk14 key.
    ''' </summary>
    Private Sub ResMK14_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResMK14.CheckedChanged
        If ResMK14.Checked = True Then
            ResMK14.ForeColor = Color.Red
        Else
            ResMK14.ForeColor = Color.White
        End If

        ' Red writes 1, turning 46 characters into 52.
        If ResMK14.ForeColor = Color.Red Then
            Dim searchValues() As String = {"gameOpt commonOption.weaponRestricted.iw5_mk14"}
            For i As Integer = 0 To searchValues.Length - 1
                If srcFFA.Find(searchValues(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.[Select](srcFFA.Find(searchValues(i)), searchValues(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.weaponRestricted.iw5_mk14 1 //["
                End If
            Next
        End If
        ' White writes 0 the same way.
        If ResMK14.ForeColor = Color.White Then
            Dim searchValues() As String = {"gameOpt commonOption.weaponRestricted.iw5_mk14"}
            For i As Integer = 0 To searchValues.Length - 1
                If srcFFA.Find(searchValues(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.[Select](srcFFA.Find(searchValues(i)), searchValues(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.weaponRestricted.iw5_mk14 0 //["
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' The M4A1 checkbox edits the 44-character weaponRestricted.iw5_m4 key, the shortest weapon
    ''' key here.
    ''' </summary>
    Private Sub ResM4A1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResM4A1.CheckedChanged
        If ResM4A1.Checked = True Then
            ResM4A1.ForeColor = Color.Red
        Else
            ResM4A1.ForeColor = Color.White
        End If

        ' Find matches the text as a substring, so if a longer key beginning with "iw5_m4" appears
        ' before this one, that earlier text is where the value is inserted.
        If ResM4A1.ForeColor = Color.Red Then
            Dim searchValues() As String = {"gameOpt commonOption.weaponRestricted.iw5_m4"}
            For i As Integer = 0 To searchValues.Length - 1
                If srcFFA.Find(searchValues(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.[Select](srcFFA.Find(searchValues(i)), searchValues(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.weaponRestricted.iw5_m4 1 //["
                End If
            Next
        End If
        ' Unchecked writes 0; as in every handler above, a missing key leaves srcFFA unchanged.
        If ResM4A1.ForeColor = Color.White Then
            Dim searchValues() As String = {"gameOpt commonOption.weaponRestricted.iw5_m4"}
            For i As Integer = 0 To searchValues.Length - 1
                If srcFFA.Find(searchValues(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.[Select](srcFFA.Find(searchValues(i)), searchValues(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.weaponRestricted.iw5_m4 0 //["
                End If
            Next
        End If
    End Sub

End Class
