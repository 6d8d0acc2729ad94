' Each handler here keeps one restriction setting in the rich text box srcFFA in line with its
' check box, so the box's text follows which perks and attachments are ticked. A handler first
' colors its check box red when checked and white when not, then reads that ForeColor back, not
' Checked, to choose between writing 1 and writing 0. A write finds the first case-sensitive match
' of a "gameOpt commonOption..." key, selects just the key's characters and replaces them with the
' key, the value and a " //[" suffix. Perk handlers update a perkRestricted key and a matching
' killstreakRestricted key ending in "_ks". Attachment handlers update one attachmentRestricted
' key, and a key missing from the text leaves it unchanged.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Perks"
    ''' <summary>
    ''' Runs whenever Checked changes, whether from a click or from code setting the property, so
    ''' code that sets these boxes also rewrites srcFFA's text.
    ''' </summary>
    Private Sub ResOverkill_CheckedChanged(sender As Object, e As EventArgs) Handles ResOverkill.CheckedChanged
        ' Checked is a Boolean, so one of these two branches always runs and the ForeColor ends up
        ' either red or white. The blocks below rely on that.
        If ResOverkill.Checked = True Then
            ResOverkill.ForeColor = Color.Red
        ElseIf ResOverkill.Checked = False Then
            ResOverkill.ForeColor = Color.White
        End If
        ' The color just set decides the rest of the handler: red writes 1 and white writes 0. If
        ' the colors above change but these comparisons do not, every block is skipped and the
        ' text stays as it was.
        If ResOverkill.ForeColor = Color.Red Then
            ' A one-element array, so the loop body runs once. Another key added to the array
            ' would get the same find-and-replace in turn.
            Dim srb() As String = {"gameOpt commonOption.perkRestricted.specialty_twoprimaries"}
            For i As Integer = 0 To srb.Length - 1
                ' With MatchCase, Find returns the index of the first exact-case match or -1. A
                ' missing key leaves the text alone, and only the first of several copies is ever
                ' changed.
                If srcFFA.Find(srb(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    ' The selection covers only the key, so anything that followed it stays after
                    ' the new text. This key is 58 characters long: if it starts at index 100, the
                    ' selection runs from 100 to 157. The 64-character replacement then makes the
                    ' text 6 characters longer, and the old following text now starts at index
                    ' 164.
                    srcFFA.Select(srcFFA.Find(srb(i)), srb(i).Length)
                    ' Setting SelectedText replaces the selection where it sits. The new text
                    ' starts with the same key, so later searches find the key at the same place
                    ' again, and repeated toggles keep editing that spot.
                    srcFFA.SelectedText = "gameOpt commonOption.perkRestricted.specialty_twoprimaries 1 //["
                End If
            Next
        End If
        ' The second key for this perk sits under killstreakRestricted and ends in "_ks". It gets
        ' the same value as the perk key on every event, so the two move together.
        If ResOverkill.ForeColor = Color.Red Then
            ' The perkRestricted key above cannot match inside this one because the section names
            ' differ. This holds even though "specialty_twoprimaries" is the start of this key's
            ' last part.
            Dim srb() As String = {"gameOpt commonOption.killstreakRestricted.specialty_twoprimaries_ks"}
            For i As Integer = 0 To srb.Length - 1
                If srcFFA.Find(srb(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(srb(i)), srb(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.killstreakRestricted.specialty_twoprimaries_ks 1 //["
                End If
            Next
        End If

        ' When unchecked, both keys are rewritten with 0. The red and white tests read the same
        ' color, so each event runs either the two red blocks or the two white blocks, never both
        ' pairs.
        If ResOverkill.ForeColor = Color.White Then
            Dim srb() As String = {"gameOpt commonOption.perkRestricted.specialty_twoprimaries"}
            For i As Integer = 0 To srb.Length - 1
                If srcFFA.Find(srb(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(srb(i)), srb(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.perkRestricted.specialty_twoprimaries 0 //["
                End If
            Next
        End If
        ' This 0 write goes to the killstreakRestricted key, so unchecking clears both settings
        ' that the red blocks set.
        If ResOverkill.ForeColor = Color.White Then
            Dim srb() As String = {"gameOpt commonOption.killstreakRestricted.specialty_twoprimaries_ks"}
            For i As Integer = 0 To srb.Length - 1
                If srcFFA.Find(srb(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(srb(i)), srb(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.killstreakRestricted.specialty_twoprimaries_ks 0 //["
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Follows the same steps as ResOverkill_CheckedChanged, applied to the specialty_quickdraw
    ''' perk key and its killstreakRestricted "_ks" key.
    ''' </summary>
    Private Sub ResQuickdraw_CheckedChanged(sender As Object, e As EventArgs) Handles ResQuickdraw.CheckedChanged
        If ResQuickdraw.Checked = True Then
            ResQuickdraw.ForeColor = Color.Red
        ElseIf ResQuickdraw.Checked = False Then
            ResQuickdraw.ForeColor = Color.White
        End If
        ' Checking the box writes 1 to both keys. The perk key here is 55 characters long, so its
        ' replacement text is 61 characters.
        If ResQuickdraw.ForeColor = Color.Red Then
            Dim srb() As String = {"gameOpt commonOption.perkRestricted.specialty_quickdraw"}
            For i As Integer = 0 To srb.Length - 1
                If srcFFA.Find(srb(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(srb(i)), srb(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.perkRestricted.specialty_quickdraw 1 //["
                End If
            Next
        End If
        ' If the perk key is present but this "_ks" key is not, only the perk line changes. Each
        ' block searches on its own.
        If ResQuickdraw.ForeColor = Color.Red Then
            Dim srb() As String = {"gameOpt commonOption.killstreakRestricted.specialty_quickdraw_ks"}
            For i As Integer = 0 To srb.Length - 1
                If srcFFA.Find(srb(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(srb(i)), srb(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.killstreakRestricted.specialty_quickdraw_ks 1 //["
                End If
            Next
        End If

        ' Unchecking writes 0 to both keys through the same first-match replacement.
        If ResQuickdraw.ForeColor = Color.White Then
            Dim srb() As String = {"gameOpt commonOption.perkRestricted.specialty_quickdraw"}
            For i As Integer = 0 To srb.Length - 1
                If srcFFA.Find(srb(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(srb(i)), srb(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.perkRestricted.specialty_quickdraw 0 //["
                End If
            Next
        End If
        If ResQuickdraw.ForeColor = Color.White Then
            Dim srb() As String = {"gameOpt commonOption.killstreakRestricted.specialty_quickdraw_ks"}
            For i As Integer = 0 To srb.Length - 1
                If srcFFA.Find(srb(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(srb(i)), srb(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.killstreakRestricted.specialty_quickdraw_ks 0 //["
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Updates the specialty_scavenger key and its "_ks" counterpart using the same red/white
    ''' switch as the other perk handlers.
    ''' </summary>
    Private Sub ResScavenger_CheckedChanged(sender As Object, e As EventArgs) Handles ResScavenger.CheckedChanged
        If ResScavenger.Checked = True Then
            ResScavenger.ForeColor = Color.Red
        ElseIf ResScavenger.Checked = False Then
            ResScavenger.ForeColor = Color.White
        End If
        ' The 1 writes run before the 0 writes in code order. Because the color is fixed for the
        ' whole event, that order never lets a later block undo an earlier one.
        If ResScavenger.ForeColor = Color.Red Then
            Dim srb() As String = {"gameOpt commonOption.perkRestricted.specialty_scavenger"}
            For i As Integer = 0 To srb.Length - 1
                If srcFFA.Find(srb(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(srb(i)), srb(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.perkRestricted.specialty_scavenger 1 //["
                End If
            Next
        End If
        ' Each block calls Find twice, once to test and once to place the selection, so every
        ' write searches from the start of the text.
        If ResScavenger.ForeColor = Color.Red Then
            Dim srb() As String = {"gameOpt commonOption.killstreakRestricted.specialty_scavenger_ks"}
            For i As Integer = 0 To srb.Length - 1
                If srcFFA.Find(srb(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(srb(i)), srb(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.killstreakRestricted.specialty_scavenger_ks 1 //["
                End If
            Next
        End If

        ' The color was set at the top of the handler, so this white test gives the same answer
        ' for both 0 blocks below.
        If ResScavenger.ForeColor = Color.White Then
            Dim srb() As String = {"gameOpt commonOption.perkRestricted.specialty_scavenger"}
            For i As Integer = 0 To srb.Length - 1
                If srcFFA.Find(srb(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(srb(i)), srb(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.perkRestricted.specialty_scavenger 0 //["
                End If
            Next
        End If
        If ResScavenger.ForeColor = Color.White Then
            Dim srb() As String = {"gameOpt commonOption.killstreakRestricted.specialty_scavenger_ks"}
            For i As Integer = 0 To srb.Length - 1
                If srcFFA.Find(srb(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(srb(i)), srb(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.killstreakRestricted.specialty_scavenger_ks 0 //["
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' The text key for this box is specialty_fastreload, not the control's name. A search of
    ''' srcFFA for the control's name will not find the line this handler edits.
    ''' </summary>
    Private Sub ResSleightofHand_CheckedChanged(sender As Object, e As EventArgs) Handles ResSleightofHand.CheckedChanged
        If ResSleightofHand.Checked = True Then
            ResSleightofHand.ForeColor = Color.Red
        ElseIf ResSleightofHand.Checked = False Then
            ResSleightofHand.ForeColor = Color.White
        End If
        ' Writes 1 to the specialty_fastreload perk key when the box is red, that is, checked.
        If ResSleightofHand.ForeColor = Color.Red Then
            Dim srb() As String = {"gameOpt commonOption.perkRestricted.specialty_fastreload"}
            For i As Integer = 0 To srb.Length - 1
                If srcFFA.Find(srb(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(srb(i)), srb(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.perkRestricted.specialty_fastreload 1 //["
                End If
            Next
        End If
        ' The matching killstreakRestricted key is specialty_fastreload_ks, and it is changed only
        ' where it already appears in the text.
        If ResSleightofHand.ForeColor = Color.Red Then
            Dim srb() As String = {"gameOpt commonOption.killstreakRestricted.specialty_fastreload_ks"}
            For i As Integer = 0 To srb.Length - 1
                If srcFFA.Find(srb(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(srb(i)), srb(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.killstreakRestricted.specialty_fastreload_ks 1 //["
                End If
            Next
        End If

        ' Both specialty_fastreload keys go back to 0 when the box is unchecked.
        If ResSleightofHand.ForeColor = Color.White Then
            Dim srb() As String = {"gameOpt commonOption.perkRestricted.specialty_fastreload"}
            For i As Integer = 0 To srb.Length - 1
                If srcFFA.Find(srb(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(srb(i)), srb(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.perkRestricted.specialty_fastreload 0 //["
                End If
            Next
        End If
        If ResSleightofHand.ForeColor = Color.White Then
            Dim srb() As String = {"gameOpt commonOption.killstreakRestricted.specialty_fastreload_ks"}
            For i As Integer = 0 To srb.Length - 1
                If srcFFA.Find(srb(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(srb(i)), srb(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.killstreakRestricted.specialty_fastreload_ks 0 //["
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Updates the specialty_stalker perk key and its "_ks" key. The steps are the same as in the
    ''' other perk handlers, so a change to the shared pattern has to be made in each one.
    ''' </summary>
    Private Sub ResStalker_CheckedChanged(sender As Object, e As EventArgs) Handles ResStalker.CheckedChanged
        If ResStalker.Checked = True Then
            ResStalker.ForeColor = Color.Red
        ElseIf ResStalker.Checked = False Then
            ResStalker.ForeColor = Color.White
        End If
        ' Searches are case-sensitive, so a line whose key differs only in letter case is ignored.
        If ResStalker.ForeColor = Color.Red Then
            Dim srb() As String = {"gameOpt commonOption.perkRestricted.specialty_stalker"}
            For i As Integer = 0 To srb.Length - 1
                If srcFFA.Find(srb(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(srb(i)), srb(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.perkRestricted.specialty_stalker 1 //["
                End If
            Next
        End If
        If ResStalker.ForeColor = Color.Red Then
            Dim srb() As String = {"gameOpt commonOption.killstreakRestricted.specialty_stalker_ks"}
            For i As Integer = 0 To srb.Length - 1
                If srcFFA.Find(srb(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(srb(i)), srb(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.killstreakRestricted.specialty_stalker_ks 1 //["
                End If
            Next
        End If

        ' Unchecking rewrites both stalker keys with 0.
        If ResStalker.ForeColor = Color.White Then
            Dim srb() As String = {"gameOpt commonOption.perkRestricted.specialty_stalker"}
            For i As Integer = 0 To srb.Length - 1
                If srcFFA.Find(srb(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(srb(i)), srb(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.perkRestricted.specialty_stalker 0 //["
                End If
            Next
        End If
        If ResStalker.ForeColor = Color.White Then
            Dim srb() As String = {"gameOpt commonOption.killstreakRestricted.specialty_stalker_ks"}
            For i As Integer = 0 To srb.Length - 1
                If srcFFA.Find(srb(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(srb(i)), srb(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.killstreakRestricted.specialty_stalker_ks 0 //["
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' This box's text key is specialty_detectexplosive. Both it and specialty_detectexplosive_ks
    ''' are set together.
    ''' </summary>
    Private Sub ResSitrep_CheckedChanged(sender As Object, e As EventArgs) Handles ResSitrep.CheckedChanged
        If ResSitrep.Checked = True Then
            ResSitrep.ForeColor = Color.Red
        ElseIf ResSitrep.Checked = False Then
            ResSitrep.ForeColor = Color.White
        End If
        ' Checking writes 1 to the specialty_detectexplosive perk key if it is present.
        If ResSitrep.ForeColor = Color.Red Then
            Dim srb() As String = {"gameOpt commonOption.perkRestricted.specialty_detectexplosive"}
            For i As Integer = 0 To srb.Length - 1
                If srcFFA.Find(srb(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(srb(i)), srb(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.perkRestricted.specialty_detectexplosive 1 //["
                End If
            Next
        End If
        ' Writes 1 to the killstreakRestricted "_ks" key as well, so checking the box always
        ' covers both keys.
        If ResSitrep.ForeColor = Color.Red Then
            Dim srb() As String = {"gameOpt commonOption.killstreakRestricted.specialty_detectexplosive_ks"}
            For i As Integer = 0 To srb.Length - 1
                If srcFFA.Find(srb(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(srb(i)), srb(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.killstreakRestricted.specialty_detectexplosive_ks 1 //["
                End If
            Next
        End If

        ' Unchecking writes 0 to both specialty_detectexplosive keys.
        If ResSitrep.ForeColor = Color.White Then
            Dim srb() As String = {"gameOpt commonOption.perkRestricted.specialty_detectexplosive"}
            For i As Integer = 0 To srb.Length - 1
                If srcFFA.Find(srb(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(srb(i)), srb(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.perkRestricted.specialty_detectexplosive 0 //["
                End If
            Next
        End If
        If ResSitrep.ForeColor = Color.White Then
            Dim srb() As String = {"gameOpt commonOption.killstreakRestricted.specialty_detectexplosive_ks"}
            For i As Integer = 0 To srb.Length - 1
                If srcFFA.Find(srb(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(srb(i)), srb(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.killstreakRestricted.specialty_detectexplosive_ks 0 //["
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' This box edits the specialty_quieter key and specialty_quieter_ks. Neither key contains the
    ''' control's name.
    ''' </summary>
    Private Sub ResDeadSilence_CheckedChanged(sender As Object, e As EventArgs) Handles ResDeadSilence.CheckedChanged
        If ResDeadSilence.Checked = True Then
            ResDeadSilence.ForeColor = Color.Red
        ElseIf ResDeadSilence.Checked = False Then
            ResDeadSilence.ForeColor = Color.White
        End If

        ' Only the first exact-case match is replaced. If the text holds the specialty_quieter key
        ' twice, later copies keep their old value.
        If ResDeadSilence.ForeColor = Color.Red Then
            Dim srb() As String = {"gameOpt commonOption.perkRestricted.specialty_quieter"}
            For i As Integer = 0 To srb.Length - 1
                If srcFFA.Find(srb(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(srb(i)), srb(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.perkRestricted.specialty_quieter 1 //["
                End If
            Next
        End If

        ' The "_ks" key shares its leading text with the perk key only up to the section name, so
        ' the two searches never select each other's line.
        If ResDeadSilence.ForeColor = Color.Red Then
            Dim srb() As String = {"gameOpt commonOption.killstreakRestricted.specialty_quieter_ks"}
            For i As Integer = 0 To srb.Length - 1
                If srcFFA.Find(srb(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(srb(i)), srb(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.killstreakRestricted.specialty_quieter_ks 1 //["
                End If
            Next
        End If

        ' Unchecking rewrites the specialty_quieter perk key with 0.
        If ResDeadSilence.ForeColor = Color.White Then
            Dim srb() As String = {"gameOpt commonOption.perkRestricted.specialty_quieter"}
            For i As Integer = 0 To srb.Length - 1
                If srcFFA.Find(srb(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(srb(i)), srb(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.perkRestricted.specialty_quieter 0 //["
                End If
            Next
        End If

        ' Unchecking also sets specialty_quieter_ks to 0, so the pair stays matched.
        If ResDeadSilence.ForeColor = Color.White Then
            Dim srb() As String = {"gameOpt commonOption.killstreakRestricted.specialty_quieter_ks"}
            For i As Integer = 0 To srb.Length - 1
                If srcFFA.Find(srb(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(srb(i)), srb(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.killstreakRestricted.specialty_quieter_ks 0 //["
                End If
            Next
        End If
    End Sub

#End Region
#Region "Attachments"
    ''' <summary>
    ''' Attachment handlers differ from the perk handlers in one way: each edits a single
    ''' attachmentRestricted key with no "_ks" counterpart.
    ''' </summary>
    Private Sub ResHybrid_CheckedChanged(sender As Object, e As EventArgs) Handles ResHybrid.CheckedChanged
        If ResHybrid.Checked = True Then
            ResHybrid.ForeColor = Color.Red
        ElseIf ResHybrid.Checked = False Then
            ResHybrid.ForeColor = Color.White
        End If

        ' The hybrid key is 48 characters long. Replacing it with "key 1 //[" gives 54 characters,
        ' which moves all later text 6 characters to the right.
        If ResHybrid.ForeColor = Color.Red Then
            Dim srb() As String = {"gameOpt commonOption.attachmentRestricted.hybrid"}
            For i As Integer = 0 To srb.Length - 1
                If srcFFA.Find(srb(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(srb(i)), srb(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.attachmentRestricted.hybrid 1 //["
                End If
            Next
        End If
        ' Unchecking writes 0 to the hybrid key in the same place, since the key still starts at
        ' the spot where the last write left it.
        If ResHybrid.ForeColor = Color.White Then
            Dim srb() As String = {"gameOpt commonOption.attachmentRestricted.hybrid"}
            For i As Integer = 0 To srb.Length - 1
                If srcFFA.Find(srb(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(srb(i)), srb(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.attachmentRestricted.hybrid 0 //["
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' The text key for this box is attachmentRestricted.reflex, not a name based on the control.
    ''' </summary>
    Private Sub ResRedDot_CheckedChanged(sender As Object, e As EventArgs) Handles ResRedDot.CheckedChanged
        If ResRedDot.Checked = True Then
            ResRedDot.ForeColor = Color.Red
        ElseIf ResRedDot.Checked = False Then
            ResRedDot.ForeColor = Color.White
        End If

        ' Checking the box writes 1 to the reflex key if the text contains it with exactly this
        ' casing.
        If ResRedDot.ForeColor = Color.Red Then
            Dim srb() As String = {"gameOpt commonOption.attachmentRestricted.reflex"}
            For i As Integer = 0 To srb.Length - 1
                If srcFFA.Find(srb(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(srb(i)), srb(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.attachmentRestricted.reflex 1 //["
                End If
            Next
        End If
        ' Unchecking writes 0 to the reflex key. Nothing changes if the key is missing.
        If ResRedDot.ForeColor = Color.White Then
            Dim srb() As String = {"gameOpt commonOption.attachmentRestricted.reflex"}
            For i As Integer = 0 To srb.Length - 1
                If srcFFA.Find(srb(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(srb(i)), srb(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.attachmentRestricted.reflex 0 //["
                End If
            Next
        End If
    End Sub

#End Region


    ''' <summary>
    ''' Lies outside the Attachments region but works like the handlers inside it, editing the
    ''' attachmentRestricted.rof key.
    ''' </summary>
    Private Sub ResRapidFire_CheckedChanged(sender As Object, e As EventArgs) Handles ResRapidFire.CheckedChanged
        If ResRapidFire.Checked = True Then
            ResRapidFire.ForeColor = Color.Red
        ElseIf ResRapidFire.Checked = False Then
            ResRapidFire.ForeColor = Color.White
        End If

        ' Writes 1 to the rof key when the box is checked and red.
        If ResRapidFire.ForeColor = Color.Red Then
            Dim srb() As String = {"gameOpt commonOption.attachmentRestricted.rof"}
            For i As Integer = 0 To srb.Length - 1
                If srcFFA.Find(srb(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(srb(i)), srb(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.attachmentRestricted.rof 1 //["
                End If
            Next
        End If
        ' Writes 0 to the rof key when the box is unchecked and white.
        If ResRapidFire.ForeColor = Color.White Then
            Dim srb() As String = {"gameOpt commonOption.attachmentRestricted.rof"}
            For i As Integer = 0 To srb.Length - 1
                If srcFFA.Find(srb(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(srb(i)), srb(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.attachmentRestricted.rof 0 //["
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Edits the attachmentRestricted.shotgun key with the same single-key red/white switch.
    ''' </summary>
    Private Sub ResShotgun_CheckedChanged(sender As Object, e As EventArgs) Handles ResShotgun.CheckedChanged
        If ResShotgun.Checked = True Then
            ResShotgun.ForeColor = Color.Red
        ElseIf ResShotgun.Checked = False Then
            ResShotgun.ForeColor = Color.White
        End If

        ' Checking writes 1 to the shotgun key through the first-match replacement.
        If ResShotgun.ForeColor = Color.Red Then
            Dim srb() As String = {"gameOpt commonOption.attachmentRestricted.shotgun"}
            For i As Integer = 0 To srb.Length - 1
                If srcFFA.Find(srb(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(srb(i)), srb(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.attachmentRestricted.shotgun 1 //["
                End If
            Next
        End If

        ' Unchecking writes 0 to the shotgun key. Only the key's own characters are replaced, so
        ' any text that followed it stays.
        If ResShotgun.ForeColor = Color.White Then
            Dim srb() As String = {"gameOpt commonOption.attachmentRestricted.shotgun"}
            For i As Integer = 0 To srb.Length - 1
                If srcFFA.Find(srb(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(srb(i)), srb(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.attachmentRestricted.shotgun 0 //["
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Edits the attachmentRestricted.thermal key and follows the same steps as the other
    ''' attachment handlers.
    ''' </summary>
    Private Sub ResThermal_CheckedChanged(sender As Object, e As EventArgs) Handles ResThermal.CheckedChanged
        If ResThermal.Checked = True Then
            ResThermal.ForeColor = Color.Red
        ElseIf ResThermal.Checked = False Then
            ResThermal.ForeColor = Color.White
        End If

        ' Checking writes 1 to the thermal key if the text contains it.
        If ResThermal.ForeColor = Color.Red Then
            Dim srb() As String = {"gameOpt commonOption.attachmentRestricted.thermal"}
            For i As Integer = 0 To srb.Length - 1
                If srcFFA.Find(srb(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(srb(i)), srb(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.attachmentRestricted.thermal 1 //["
                End If
            Next
        End If

        ' Unchecking writes 0 to the thermal key. Like every handler here, it leaves the caret and
        ' selection at the end of the text it inserted.
        If ResThermal.ForeColor = Color.White Then
            Dim srb() As String = {"gameOpt commonOption.attachmentRestricted.thermal"}
            For i As Integer = 0 To srb.Length - 1
                If srcFFA.Find(srb(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(srb(i)), srb(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.attachmentRestricted.thermal 0 //["
                End If
            Next
        End If
    End Sub

End Class
