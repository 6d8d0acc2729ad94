' Keeps the text in the srcFFA rich text box in step with three attachment-restriction check
' boxes. Each check box handler first colours its own label red when checked and white when not.
' It then reads that colour, not Checked, to decide whether to write 1 or 0 after each gameOpt key
' it finds. The text is edited by finding a key, selecting it and overwriting it through
' SelectedText, and only the first occurrence of a key is touched. The two list-box handlers
' compare the selected caption with fixed strings and set Visible on weapon-category panels; a
' caption not listed changes nothing.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Perks etc "
    Private Sub ResTacticalKnife_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ResTacticalKnife.CheckedChanged
        ' The colour set here is the state the rest of the handler reads, because the branches
        ' below test ForeColor; changing these colours without changing those tests would stop the
        ' text from updating.
        If ResTacticalKnife.Checked = True Then
            ResTacticalKnife.ForeColor = Color.Red
        Else
            ResTacticalKnife.ForeColor = Color.White
        End If

        ' Check The attachmentRestricted.tactical!
        If ResTacticalKnife.ForeColor = Color.Red Then

            ' The array holds a single key, so the loop runs once; Find returns -1 when the key is
            ' absent, and then the text is left as it is.
            Dim textGOT() As String = New String(0) {"gameOpt commonOption.attachmentRestricted.tactical"}
            For i As Integer = 0 To textGOT.Length - 1
                If srcFFA.Find(textGOT(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    ' The start position comes from a second Find call without MatchCase, which is
                    ' case-insensitive and so can land on an earlier occurrence that differs only
                    ' in case. The selection covers only the key's length, so the key is replaced
                    ' by the key, a space, the value and the //[ marker, and whatever followed the
                    ' key stays after it.
                    srcFFA.Select(srcFFA.Find(textGOT(i)), textGOT(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.attachmentRestricted.tactical 1 //["
                End If
            Next
        End If

        ' Uncheck The attachmentRestricted.tactical!
        If ResTacticalKnife.ForeColor = Color.White Then

            ' Mirrors the checked branch but writes 0; since ForeColor was just set to Red or
            ' White, exactly one of the two branches runs.
            Dim textGOT() As String = New String(0) {"gameOpt commonOption.attachmentRestricted.tactical"}
            For i As Integer = 0 To textGOT.Length - 1
                If srcFFA.Find(textGOT(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(textGOT(i)), textGOT(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.attachmentRestricted.tactical 0 //["
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Same colour-then-rewrite sequence as the tactical handler, applied to the vzscope key.
    ''' </summary>
    Private Sub ResVariableZoom_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ResVariableZoom.CheckedChanged

        If ResVariableZoom.Checked = True Then
            ResVariableZoom.ForeColor = Color.Red
        Else
            ResVariableZoom.ForeColor = Color.White
        End If

        ' Check The attachmentRestricted.vzscope!
        If ResVariableZoom.ForeColor = Color.Red Then

            Dim textGOT() As String = New String(0) {"gameOpt commonOption.attachmentRestricted.vzscope"}
            For i As Integer = 0 To textGOT.Length - 1
                If srcFFA.Find(textGOT(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(textGOT(i)), textGOT(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.attachmentRestricted.vzscope 1 //["
                End If
            Next
        End If

        ' Uncheck The attachmentRestricted.vzscope!
        If ResVariableZoom.ForeColor = Color.White Then

            Dim textGOT() As String = New String(0) {"gameOpt commonOption.attachmentRestricted.vzscope"}
            For i As Integer = 0 To textGOT.Length - 1
                If srcFFA.Find(textGOT(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(textGOT(i)), textGOT(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.attachmentRestricted.vzscope 0 //["
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' One check box drives three keys: silencer, silencer02 and silencer03.
    ''' </summary>
    Private Sub ResSuppressor_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ResSuppressor.CheckedChanged
        If ResSuppressor.Checked = True Then
            ResSuppressor.ForeColor = Color.Red
        Else
            ResSuppressor.ForeColor = Color.White
        End If

        ' Check The attachmentRestricted.silencer etc!
        If ResSuppressor.ForeColor = Color.Red Then

            ' This key is also the start of the silencer02 and silencer03 keys, so this
            ' case-sensitive Find matches whichever of the three appears first in the text. For
            ' example, if "gameOpt commonOption.attachmentRestricted.silencer02 0" comes first, it
            ' becomes "...silencer 1 //[02 0".
            Dim textGOT() As String = New String(0) {"gameOpt commonOption.attachmentRestricted.silencer"}
            For i As Integer = 0 To textGOT.Length - 1
                If srcFFA.Find(textGOT(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(textGOT(i)), textGOT(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.attachmentRestricted.silencer 1 //["
                End If
            Next
        End If

        ' The three blocks run in order silencer, silencer02, silencer03, and each searches the
        ' text as already changed by the block before it.
        If ResSuppressor.ForeColor = Color.Red Then

            Dim textGOT() As String = New String(0) {"gameOpt commonOption.attachmentRestricted.silencer02"}
            For i As Integer = 0 To textGOT.Length - 1
                If srcFFA.Find(textGOT(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(textGOT(i)), textGOT(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.attachmentRestricted.silencer02 1 //["
                End If
            Next
        End If

        If ResSuppressor.ForeColor = Color.Red Then

            Dim textGOT() As String = New String(0) {"gameOpt commonOption.attachmentRestricted.silencer03"}
            For i As Integer = 0 To textGOT.Length - 1
                If srcFFA.Find(textGOT(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(textGOT(i)), textGOT(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.attachmentRestricted.silencer03 1 //["
                End If
            Next
        End If

        ' Uncheck The attachmentRestricted.silencer etc
        If ResSuppressor.ForeColor = Color.White Then

            ' The unchecked path repeats the three keys in the same order and writes 0; the prefix
            ' overlap noted for the checked path applies here as well.
            Dim textGOT() As String = New String(0) {"gameOpt commonOption.attachmentRestricted.silencer"}
            For i As Integer = 0 To textGOT.Length - 1
                If srcFFA.Find(textGOT(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(textGOT(i)), textGOT(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.attachmentRestricted.silencer 0 //["
                End If
            Next
        End If

        If ResSuppressor.ForeColor = Color.White Then

            Dim textGOT() As String = New String(0) {"gameOpt commonOption.attachmentRestricted.silencer02"}
            For i As Integer = 0 To textGOT.Length - 1
                If srcFFA.Find(textGOT(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(textGOT(i)), textGOT(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.attachmentRestricted.silencer02 0 //["
                End If
            Next
        End If

        If ResSuppressor.ForeColor = Color.White Then

            Dim textGOT() As String = New String(0) {"gameOpt commonOption.attachmentRestricted.silencer03"}
            For i As Integer = 0 To textGOT.Length - 1
                If srcFFA.Find(textGOT(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(textGOT(i)), textGOT(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.attachmentRestricted.silencer03 0 //["
                End If
            Next
        End If
    End Sub

    Private Sub ListPrim_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListPrim.SelectedIndexChanged
        ' SelectedItem is an Object compared with a string, which relies on late-bound comparison.
        ' When nothing is selected, no caption matches and every panel keeps its current
        ' visibility.
        If ListPrim.SelectedItem = "Assault Rifles" Then
            Shoutgun.Visible = False
            SuBMA.Visible = False
            lightMa.Visible = False
            Sniper.Visible = False
            Assault.Visible = True
        End If

        ' Each matching caption shows exactly one of the five panels Shoutgun, SuBMA, lightMa,
        ' Sniper and Assault and hides the other four.
        If ListPrim.SelectedItem = "Sub Machine Guns" Then
            Shoutgun.Visible = False
            SuBMA.Visible = True
            lightMa.Visible = False
            Sniper.Visible = False
            Assault.Visible = False
        End If

        If ListPrim.SelectedItem = "Light Machine Guns" Then
            Shoutgun.Visible = False
            SuBMA.Visible = False
            lightMa.Visible = True
            Sniper.Visible = False
            Assault.Visible = False
        End If

        If ListPrim.SelectedItem = "Sniper Rifles" Then
            Shoutgun.Visible = False
            SuBMA.Visible = False
            lightMa.Visible = False
            Sniper.Visible = True
            Assault.Visible = False
        End If

        If ListPrim.SelectedItem = "Shoutguns" Then
            Shoutgun.Visible = True
            SuBMA.Visible = False
            lightMa.Visible = False
            Sniper.Visible = False
            Assault.Visible = False
        End If

        ' Riot Shield hides all five panels, so no primary category panel is left on screen.
        If ListPrim.SelectedItem = "Riot Shield" Then
            Shoutgun.Visible = False
            SuBMA.Visible = False
            lightMa.Visible = False
            Sniper.Visible = False
            Assault.Visible = False
        End If


    End Sub

    Private Sub ListSecin_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListSecin.SelectedIndexChanged
        ' SecPerk is shown for Machine Pistols and Hand Guns and hidden for Launchers, and each
        ' caption shows one of the three secondary panels. Any other selection changes nothing.
        If ListSecin.SelectedItem = "Machine Pistols" Then
            SecPerk.Visible = True
            MachinePistols.Visible = True
            HandGun.Visible = False
            Launchers.Visible = False
        End If

        If ListSecin.SelectedItem = "Hand Guns" Then
            SecPerk.Visible = True
            MachinePistols.Visible = False
            HandGun.Visible = True
            Launchers.Visible = False
        End If

        If ListSecin.SelectedItem = "Launchers" Then
            SecPerk.Visible = False
            MachinePistols.Visible = False
            HandGun.Visible = False
            Launchers.Visible = True
        End If
    End Sub


#End Region
    
End Class
