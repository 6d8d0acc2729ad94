Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rewrites one line of the config text in srcFFA for the class named in lblCCA1, then updates
    ''' the perk icon. The label picks the allies slot: CustomClassN edits
    ''' defaultClasses.allies.[N-1]. For example, CustomClass5 edits slot [4] and CustomClass1 edits
    ''' slot [0]. Only weapon setup [0] of the allies classes is ever touched here.
    ''' </summary>
    Private Sub PriFertig1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles PriFertig1.SelectedIndexChanged
        ' The five class blocks differ only in the slot index. A change to one perk's text or key
        ' has to be repeated in all five blocks, or the classes will drift apart. If lblCCA1 holds
        ' none of the five labels, no text is changed, but the icon section at the end still runs.
        If lblCCA1.Text = "CustomClass5" Then
            ' Only one branch can match per call, since SelectedItem is compared against a
            ' different perk name in each. An item that matches no branch leaves the config text
            ' as it was.
            If (PriFertig1.SelectedItem = "Attachment") Then
                ' Only the key prefix up to ".buff" is searched, not the whole line. The match
                ' therefore works whatever value currently follows the key.
                Dim rcPrimary() As String = {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].buff"}
                ' i is the loop counter. With one key in rcPrimary, the loop runs with i = 0 only.
                Dim i As Integer
                ' The array holds a single key, so the loop runs once. The replacement text is a
                ' fixed literal that does not depend on rcPrimary(i), so any key added to the
                ' array would receive this same text.
                For i = 0 To rcPrimary.Length - 1
                    ' Find returns -1 when the key is absent. In that case the text is left
                    ' unchanged and nothing is reported to the user.
                    If (srcFFA.Find(rcPrimary(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        ' Only the first occurrence is selected, and only as many characters as
                        ' the key itself. Anything after the key on that line stays in place.
                        srcFFA.Select(srcFFA.Find(rcPrimary(i)), rcPrimary(i).Length)
                        ' Attachment writes the attachment buff behind the ".buff" key.
                        ' The buff key still starts that line, so later picks for this class
                        ' find the same line again.
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].buff specialty_bling // [")
                    End If
                Next
            End If
            ' Impact maps to specialty_bulletpenetration. Each perk is tested by its own If rather
            ' than ElseIf, so the order of the branches does not matter: only the branch whose
            ' name matches runs.
            If (PriFertig1.SelectedItem = "Impact") Then
                Dim rcPrimary() As String = {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].buff"}
                Dim i As Integer
                For i = 0 To rcPrimary.Length - 1
                    ' The existence test uses MatchCase. The position used on the next line comes
                    ' from a second Find with default options, which does not compare letter case.
                    ' Both calls search the whole text from its start.
                    If (srcFFA.Find(rcPrimary(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(rcPrimary(i)), rcPrimary(i).Length)
                        ' Assigning SelectedText replaces just the key, so the old value moves
                        ' behind the "// [" marker. For example, "...buff specialty_moredamage"
                        ' becomes "...buff specialty_bulletpenetration // [ specialty_moredamage".
                        ' The new text still starts with the key, so a later pick finds the same
                        ' line again and pushes the current value behind another marker.
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].buff specialty_bulletpenetration // [")
                    End If
                Next
            End If
            ' Damage maps to specialty_moredamage. Trace for slot [4], where KEY is the
            ' 61-character buff key: the line 'KEY specialty_bulletpenetration' becomes 'KEY
            ' specialty_moredamage // [ specialty_bulletpenetration'.
            If (PriFertig1.SelectedItem = "Damage") Then
                Dim rcPrimary() As String = {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].buff"}
                Dim i As Integer
                For i = 0 To rcPrimary.Length - 1
                    If (srcFFA.Find(rcPrimary(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        ' Select and the SelectedText assignment must stay in this order. Select
                        ' marks the 61 key characters, and the assignment then replaces exactly
                        ' that span. Without the Select, the text would be written wherever the
                        ' caret happened to be.
                        srcFFA.Select(srcFFA.Find(rcPrimary(i)), rcPrimary(i).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].buff specialty_moredamage // [")
                    End If
                Next
            End If
            ' Melee maps to specialty_fastermelee. The list that lightMa2_SelectedIndexChanged
            ' builds has no Melee entry. While PriFertig1 holds only that list's items, no
            ' selection matches this branch.
            If (PriFertig1.SelectedItem = "Melee") Then
                Dim rcPrimary() As String = {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].buff"}
                Dim i As Integer
                For i = 0 To rcPrimary.Length - 1
                    If (srcFFA.Find(rcPrimary(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        ' specialty_fastermelee is 21 characters. The line grows by 27 per pick: 1
                        ' for the space, 21 for the id and 5 for ' // ['.
                        srcFFA.Select(srcFFA.Find(rcPrimary(i)), rcPrimary(i).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].buff specialty_fastermelee // [")
                    End If
                Next
            End If
            ' Focus maps to specialty_sharp_focus and is one of the items the weapon refill adds
            ' to PriFertig1.
            If (PriFertig1.SelectedItem = "Focus") Then
                Dim rcPrimary() As String = {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].buff"}
                Dim i As Integer
                For i = 0 To rcPrimary.Length - 1
                    If (srcFFA.Find(rcPrimary(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(rcPrimary(i)), rcPrimary(i).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].buff specialty_sharp_focus // [")
                    End If
                Next
            End If
            ' Range maps to specialty_longerrange. Like Melee and Breath, it is not in the weapon
            ' refill's list.
            If (PriFertig1.SelectedItem = "Range") Then
                Dim rcPrimary() As String = {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].buff"}
                Dim i As Integer
                For i = 0 To rcPrimary.Length - 1
                    If (srcFFA.Find(rcPrimary(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(rcPrimary(i)), rcPrimary(i).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].buff specialty_longerrange // [")
                    End If
                Next
            End If
            ' Breath maps to specialty_holdbreathwhileads, the longest id written here at 28
            ' characters. Each Breath pick therefore lengthens the line by 34.
            If (PriFertig1.SelectedItem = "Breath") Then
                Dim rcPrimary() As String = {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].buff"}
                Dim i As Integer
                For i = 0 To rcPrimary.Length - 1
                    If (srcFFA.Find(rcPrimary(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(rcPrimary(i)), rcPrimary(i).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].buff specialty_holdbreathwhileads // [")
                    End If
                Next
            End If
            ' Speed maps to specialty_lightweight. A second Speed pick still inserts again, giving
            ' 'KEY specialty_lightweight // [ specialty_lightweight // [ ...'. Repeated picks are
            ' not collapsed.
            If (PriFertig1.SelectedItem = "Speed") Then
                Dim rcPrimary() As String = {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].buff"}
                Dim i As Integer
                For i = 0 To rcPrimary.Length - 1
                    If (srcFFA.Find(rcPrimary(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(rcPrimary(i)), rcPrimary(i).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].buff specialty_lightweight // [")
                    End If
                Next
            End If
            ' Or evaluates both comparisons and matches either name. Kick and Stability write the
            ' same specialty_reducedsway text, so the config cannot show which of the two was
            ' picked; only the icon set at the end differs. Stability is also the item
            ' lightMa2_SelectedIndexChanged selects after its refill. After any of the five weapon
            ' picks for CustomClass5, this branch runs.
            If (PriFertig1.SelectedItem = "Kick" Or PriFertig1.SelectedItem = "Stability") Then
                Dim rcPrimary() As String = {"gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].buff"}
                Dim i As Integer
                For i = 0 To rcPrimary.Length - 1
                    If (srcFFA.Find(rcPrimary(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(rcPrimary(i)), rcPrimary(i).Length)
                        ' The "Kick" and "Stability" entries write specialty_reducedsway into the buff value.
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[4].class.weaponSetups.[0].buff specialty_reducedsway // [")
                    End If
                Next
            End If
        End If
        ' CustomClass4 maps to slot [3]; the branches below mirror the CustomClass5 block with
        ' that index.
        If lblCCA1.Text = "CustomClass4" Then
            ' The slot [3] block checks the same perks in the same order as the slot [4] block:
            ' Attachment, Impact, Damage, Melee, Focus, Range, Breath, Speed, then Kick or
            ' Stability.
            If (PriFertig1.SelectedItem = "Attachment") Then
                Dim rcPrimary() As String = {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].buff"}
                Dim i As Integer
                For i = 0 To rcPrimary.Length - 1
                    If (srcFFA.Find(rcPrimary(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(rcPrimary(i)), rcPrimary(i).Length)
                        ' Same as the other Attachment branches: the buff key of slot [3] is
                        ' kept, so later buff picks for this class find that line again.
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].buff specialty_bling // [")
                    End If
                Next
            End If
            ' Impact for slot [3], where KEY3 is the slot [3] buff key: 'KEY3
            ' specialty_lightweight' becomes 'KEY3 specialty_bulletpenetration // [
            ' specialty_lightweight'.
            If (PriFertig1.SelectedItem = "Impact") Then
                Dim rcPrimary() As String = {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].buff"}
                Dim i As Integer
                For i = 0 To rcPrimary.Length - 1
                    If (srcFFA.Find(rcPrimary(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(rcPrimary(i)), rcPrimary(i).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].buff specialty_bulletpenetration // [")
                    End If
                Next
            End If
            ' Damage for slot [3] writes specialty_moredamage. A Damage pick for CustomClass4
            ' cannot reach the slot [4] line, because the two keys differ in the class bracket and
            ' Find matches the whole key.
            If (PriFertig1.SelectedItem = "Damage") Then
                Dim rcPrimary() As String = {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].buff"}
                Dim i As Integer
                For i = 0 To rcPrimary.Length - 1
                    If (srcFFA.Find(rcPrimary(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(rcPrimary(i)), rcPrimary(i).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].buff specialty_moredamage // [")
                    End If
                Next
            End If
            ' Melee for slot [3] writes specialty_fastermelee behind the slot [3] key.
            If (PriFertig1.SelectedItem = "Melee") Then
                Dim rcPrimary() As String = {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].buff"}
                Dim i As Integer
                For i = 0 To rcPrimary.Length - 1
                    If (srcFFA.Find(rcPrimary(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(rcPrimary(i)), rcPrimary(i).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].buff specialty_fastermelee // [")
                    End If
                Next
            End If
            ' Focus for slot [3]. If no slot [3] buff key is in the text, Find returns -1 and
            ' nothing is written. The Focus icon is still shown by the section at the end.
            If (PriFertig1.SelectedItem = "Focus") Then
                Dim rcPrimary() As String = {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].buff"}
                Dim i As Integer
                For i = 0 To rcPrimary.Length - 1
                    If (srcFFA.Find(rcPrimary(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(rcPrimary(i)), rcPrimary(i).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].buff specialty_sharp_focus // [")
                    End If
                Next
            End If
            ' Range for slot [3] writes specialty_longerrange, adding 27 characters to the line.
            If (PriFertig1.SelectedItem = "Range") Then
                Dim rcPrimary() As String = {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].buff"}
                Dim i As Integer
                For i = 0 To rcPrimary.Length - 1
                    If (srcFFA.Find(rcPrimary(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(rcPrimary(i)), rcPrimary(i).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].buff specialty_longerrange // [")
                    End If
                Next
            End If
            ' Breath for slot [3] writes specialty_holdbreathwhileads, adding 34 characters to the
            ' line, as for slot [4].
            If (PriFertig1.SelectedItem = "Breath") Then
                Dim rcPrimary() As String = {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].buff"}
                Dim i As Integer
                For i = 0 To rcPrimary.Length - 1
                    If (srcFFA.Find(rcPrimary(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(rcPrimary(i)), rcPrimary(i).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].buff specialty_holdbreathwhileads // [")
                    End If
                Next
            End If
            ' Speed for slot [3] writes specialty_lightweight, adding 27 characters: 1 for the
            ' space, 21 for the id and 5 for ' // ['.
            If (PriFertig1.SelectedItem = "Speed") Then
                Dim rcPrimary() As String = {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].buff"}
                Dim i As Integer
                For i = 0 To rcPrimary.Length - 1
                    If (srcFFA.Find(rcPrimary(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(rcPrimary(i)), rcPrimary(i).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].buff specialty_lightweight // [")
                    End If
                Next
            End If
            ' Kick or Stability for slot [3] writes specialty_reducedsway. When reached through
            ' the weapon handler's Stability selection, this pushes the proficiency written
            ' earlier for CustomClass4 behind a new marker.
            If (PriFertig1.SelectedItem = "Kick" Or PriFertig1.SelectedItem = "Stability") Then
                Dim rcPrimary() As String = {"gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].buff"}
                Dim i As Integer
                For i = 0 To rcPrimary.Length - 1
                    If (srcFFA.Find(rcPrimary(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(rcPrimary(i)), rcPrimary(i).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[3].class.weaponSetups.[0].buff specialty_reducedsway // [")
                    End If
                Next
            End If
        End If
        ' CustomClass3 maps to slot [2].
        If lblCCA1.Text = "CustomClass3" Then
            ' Slot [2] block for CustomClass3. Its key differs from the slot [3] key only in the
            ' class bracket, so both are 61 characters and Select replaces exactly the key in
            ' each.
            If (PriFertig1.SelectedItem = "Attachment") Then
                Dim rcPrimary() As String = {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].buff"}
                Dim i As Integer
                For i = 0 To rcPrimary.Length - 1
                    If (srcFFA.Find(rcPrimary(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(rcPrimary(i)), rcPrimary(i).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].buff specialty_bling // [")
                    End If
                Next
            End If
            ' Impact for slot [2] writes specialty_bulletpenetration, which is 27 characters, so
            ' the line grows by 33 per pick.
            If (PriFertig1.SelectedItem = "Impact") Then
                Dim rcPrimary() As String = {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].buff"}
                Dim i As Integer
                For i = 0 To rcPrimary.Length - 1
                    If (srcFFA.Find(rcPrimary(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(rcPrimary(i)), rcPrimary(i).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].buff specialty_bulletpenetration // [")
                    End If
                Next
            End If
            ' Damage for slot [2]. The id specialty_moredamage is 20 characters, so each pick
            ' lengthens the line by 26.
            If (PriFertig1.SelectedItem = "Damage") Then
                Dim rcPrimary() As String = {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].buff"}
                Dim i As Integer
                For i = 0 To rcPrimary.Length - 1
                    If (srcFFA.Find(rcPrimary(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(rcPrimary(i)), rcPrimary(i).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].buff specialty_moredamage // [")
                    End If
                Next
            End If
            ' Melee for slot [2] writes specialty_fastermelee.
            If (PriFertig1.SelectedItem = "Melee") Then
                Dim rcPrimary() As String = {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].buff"}
                Dim i As Integer
                For i = 0 To rcPrimary.Length - 1
                    If (srcFFA.Find(rcPrimary(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(rcPrimary(i)), rcPrimary(i).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].buff specialty_fastermelee // [")
                    End If
                Next
            End If
            ' Focus for slot [2]: 'KEY2 specialty_bling' becomes 'KEY2 specialty_sharp_focus // [
            ' specialty_bling'.
            If (PriFertig1.SelectedItem = "Focus") Then
                Dim rcPrimary() As String = {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].buff"}
                Dim i As Integer
                For i = 0 To rcPrimary.Length - 1
                    If (srcFFA.Find(rcPrimary(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(rcPrimary(i)), rcPrimary(i).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].buff specialty_sharp_focus // [")
                    End If
                Next
            End If
            ' Range for slot [2] writes specialty_longerrange behind the slot [2] key.
            If (PriFertig1.SelectedItem = "Range") Then
                Dim rcPrimary() As String = {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].buff"}
                Dim i As Integer
                For i = 0 To rcPrimary.Length - 1
                    If (srcFFA.Find(rcPrimary(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(rcPrimary(i)), rcPrimary(i).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].buff specialty_longerrange // [")
                    End If
                Next
            End If
            ' Breath for slot [2] writes specialty_holdbreathwhileads behind the slot [2] key.
            If (PriFertig1.SelectedItem = "Breath") Then
                Dim rcPrimary() As String = {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].buff"}
                Dim i As Integer
                For i = 0 To rcPrimary.Length - 1
                    If (srcFFA.Find(rcPrimary(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(rcPrimary(i)), rcPrimary(i).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].buff specialty_holdbreathwhileads // [")
                    End If
                Next
            End If
            ' Speed for slot [2] writes specialty_lightweight in front of the existing value.
            If (PriFertig1.SelectedItem = "Speed") Then
                Dim rcPrimary() As String = {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].buff"}
                Dim i As Integer
                For i = 0 To rcPrimary.Length - 1
                    If (srcFFA.Find(rcPrimary(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(rcPrimary(i)), rcPrimary(i).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].buff specialty_lightweight // [")
                    End If
                Next
            End If
            ' Kick or Stability for slot [2]: with the line 'KEY2 specialty_moredamage', either
            ' pick gives 'KEY2 specialty_reducedsway // [ specialty_moredamage'.
            If (PriFertig1.SelectedItem = "Kick" Or PriFertig1.SelectedItem = "Stability") Then
                Dim rcPrimary() As String = {"gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].buff"}
                Dim i As Integer
                For i = 0 To rcPrimary.Length - 1
                    If (srcFFA.Find(rcPrimary(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(rcPrimary(i)), rcPrimary(i).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[2].class.weaponSetups.[0].buff specialty_reducedsway // [")
                    End If
                Next
            End If
        End If
        ' CustomClass2 maps to slot [1].
        If lblCCA1.Text = "CustomClass2" Then
            ' Slot [1] block for CustomClass2. Each Select here moves srcFFA's selection and caret
            ' to the edited key. The user's own selection in that text is replaced after any
            ' proficiency pick that finds a key.
            If (PriFertig1.SelectedItem = "Attachment") Then
                Dim rcPrimary() As String = {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].buff"}
                Dim i As Integer
                For i = 0 To rcPrimary.Length - 1
                    If (srcFFA.Find(rcPrimary(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(rcPrimary(i)), rcPrimary(i).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].buff specialty_bling // [")
                    End If
                Next
            End If
            ' Impact for slot [1] writes specialty_bulletpenetration behind the slot [1] key.
            If (PriFertig1.SelectedItem = "Impact") Then
                Dim rcPrimary() As String = {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].buff"}
                Dim i As Integer
                For i = 0 To rcPrimary.Length - 1
                    If (srcFFA.Find(rcPrimary(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(rcPrimary(i)), rcPrimary(i).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].buff specialty_bulletpenetration // [")
                    End If
                Next
            End If
            ' Damage for slot [1]: starting from 'KEY1 specialty_reducedsway', the result is 'KEY1
            ' specialty_moredamage // [ specialty_reducedsway'. That is the line after a weapon
            ' pick followed by a Damage pick for CustomClass2.
            If (PriFertig1.SelectedItem = "Damage") Then
                Dim rcPrimary() As String = {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].buff"}
                Dim i As Integer
                For i = 0 To rcPrimary.Length - 1
                    If (srcFFA.Find(rcPrimary(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(rcPrimary(i)), rcPrimary(i).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].buff specialty_moredamage // [")
                    End If
                Next
            End If
            ' Melee for slot [1] writes specialty_fastermelee, which is 21 characters, so the line
            ' grows by 27.
            If (PriFertig1.SelectedItem = "Melee") Then
                Dim rcPrimary() As String = {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].buff"}
                Dim i As Integer
                For i = 0 To rcPrimary.Length - 1
                    If (srcFFA.Find(rcPrimary(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(rcPrimary(i)), rcPrimary(i).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].buff specialty_fastermelee // [")
                    End If
                Next
            End If
            ' Focus for slot [1]. specialty_sharp_focus is 21 characters, so the line grows by 27
            ' on each pick.
            If (PriFertig1.SelectedItem = "Focus") Then
                Dim rcPrimary() As String = {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].buff"}
                Dim i As Integer
                For i = 0 To rcPrimary.Length - 1
                    If (srcFFA.Find(rcPrimary(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(rcPrimary(i)), rcPrimary(i).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].buff specialty_sharp_focus // [")
                    End If
                Next
            End If
            ' Range for slot [1] writes specialty_longerrange.
            If (PriFertig1.SelectedItem = "Range") Then
                Dim rcPrimary() As String = {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].buff"}
                Dim i As Integer
                For i = 0 To rcPrimary.Length - 1
                    If (srcFFA.Find(rcPrimary(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(rcPrimary(i)), rcPrimary(i).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].buff specialty_longerrange // [")
                    End If
                Next
            End If
            ' Breath for slot [1] writes specialty_holdbreathwhileads.
            If (PriFertig1.SelectedItem = "Breath") Then
                Dim rcPrimary() As String = {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].buff"}
                Dim i As Integer
                For i = 0 To rcPrimary.Length - 1
                    If (srcFFA.Find(rcPrimary(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(rcPrimary(i)), rcPrimary(i).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].buff specialty_holdbreathwhileads // [")
                    End If
                Next
            End If
            ' Speed for slot [1] writes specialty_lightweight.
            If (PriFertig1.SelectedItem = "Speed") Then
                Dim rcPrimary() As String = {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].buff"}
                Dim i As Integer
                For i = 0 To rcPrimary.Length - 1
                    If (srcFFA.Find(rcPrimary(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(rcPrimary(i)), rcPrimary(i).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].buff specialty_lightweight // [")
                    End If
                Next
            End If
            ' Kick or Stability for slot [1] writes specialty_reducedsway.
            If (PriFertig1.SelectedItem = "Kick" Or PriFertig1.SelectedItem = "Stability") Then
                Dim rcPrimary() As String = {"gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].buff"}
                Dim i As Integer
                For i = 0 To rcPrimary.Length - 1
                    If (srcFFA.Find(rcPrimary(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(rcPrimary(i)), rcPrimary(i).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[1].class.weaponSetups.[0].buff specialty_reducedsway // [")
                    End If
                Next
            End If
        End If
        ' CustomClass1 maps to slot [0], the first allies class.
        If lblCCA1.Text = "CustomClass1" Then
            ' Slot [0] block for CustomClass1. The key holds [0] twice, as allies.[0] and
            ' weaponSetups.[0]; only the first comes from the class label.
            If (PriFertig1.SelectedItem = "Attachment") Then
                Dim rcPrimary() As String = {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].buff"}
                Dim i As Integer
                For i = 0 To rcPrimary.Length - 1
                    If (srcFFA.Find(rcPrimary(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(rcPrimary(i)), rcPrimary(i).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].buff specialty_bling // [")
                    End If
                Next
            End If
            ' Impact for slot [0]. At most one class block and one branch can match, so a call
            ' makes at most one config edit.
            If (PriFertig1.SelectedItem = "Impact") Then
                Dim rcPrimary() As String = {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].buff"}
                Dim i As Integer
                For i = 0 To rcPrimary.Length - 1
                    If (srcFFA.Find(rcPrimary(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(rcPrimary(i)), rcPrimary(i).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].buff specialty_bulletpenetration // [")
                    End If
                Next
            End If
            ' Damage for slot [0] writes specialty_moredamage.
            If (PriFertig1.SelectedItem = "Damage") Then
                Dim rcPrimary() As String = {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].buff"}
                Dim i As Integer
                For i = 0 To rcPrimary.Length - 1
                    If (srcFFA.Find(rcPrimary(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(rcPrimary(i)), rcPrimary(i).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].buff specialty_moredamage // [")
                    End If
                Next
            End If
            ' Melee for slot [0] writes specialty_fastermelee.
            If (PriFertig1.SelectedItem = "Melee") Then
                Dim rcPrimary() As String = {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].buff"}
                Dim i As Integer
                For i = 0 To rcPrimary.Length - 1
                    If (srcFFA.Find(rcPrimary(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(rcPrimary(i)), rcPrimary(i).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].buff specialty_fastermelee // [")
                    End If
                Next
            End If
            ' Focus for slot [0] writes specialty_sharp_focus.
            If (PriFertig1.SelectedItem = "Focus") Then
                Dim rcPrimary() As String = {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].buff"}
                Dim i As Integer
                For i = 0 To rcPrimary.Length - 1
                    If (srcFFA.Find(rcPrimary(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(rcPrimary(i)), rcPrimary(i).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].buff specialty_sharp_focus // [")
                    End If
                Next
            End If
            ' Range for slot [0] writes specialty_longerrange.
            If (PriFertig1.SelectedItem = "Range") Then
                Dim rcPrimary() As String = {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].buff"}
                Dim i As Integer
                For i = 0 To rcPrimary.Length - 1
                    If (srcFFA.Find(rcPrimary(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(rcPrimary(i)), rcPrimary(i).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].buff specialty_longerrange // [")
                    End If
                Next
            End If
            ' Breath for slot [0] writes specialty_holdbreathwhileads, the 34-character growth
            ' case.
            If (PriFertig1.SelectedItem = "Breath") Then
                Dim rcPrimary() As String = {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].buff"}
                Dim i As Integer
                For i = 0 To rcPrimary.Length - 1
                    If (srcFFA.Find(rcPrimary(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(rcPrimary(i)), rcPrimary(i).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].buff specialty_holdbreathwhileads // [")
                    End If
                Next
            End If
            ' Speed for slot [0] writes specialty_lightweight.
            If (PriFertig1.SelectedItem = "Speed") Then
                Dim rcPrimary() As String = {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].buff"}
                Dim i As Integer
                For i = 0 To rcPrimary.Length - 1
                    If (srcFFA.Find(rcPrimary(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(rcPrimary(i)), rcPrimary(i).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].buff specialty_lightweight // [")
                    End If
                Next
            End If
            ' Kick or Stability for slot [0] is the last config edit in the handler. Control then
            ' falls through to the icon section whatever happened above.
            If (PriFertig1.SelectedItem = "Kick" Or PriFertig1.SelectedItem = "Stability") Then
                Dim rcPrimary() As String = {"gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].buff"}
                Dim i As Integer
                For i = 0 To rcPrimary.Length - 1
                    If (srcFFA.Find(rcPrimary(i), RichTextBoxFinds.MatchCase) <> -1) Then
                        srcFFA.Select(srcFFA.Find(rcPrimary(i)), rcPrimary(i).Length)
                        srcFFA.SelectedText = ("gameOpt defaultClasses.allies.[0].class.weaponSetups.[0].buff specialty_reducedsway // [")
                    End If
                Next
            End If
        End If
        ' This section runs for every selection, whether or not a class label matched and whether
        ' or not a key was found. The icon can therefore change even when the config text did not.
        If (PriFertig1.SelectedItem = "Attachment") Then
            ' Only "Attachment" shows PriPerk21; every other listed perk hides it. A selection not
            ' listed in this section leaves both PriPerk21's visibility and the icon as they were.
            PriPerk21.Visible = True
            ' The resource is named attachmensts as written. Each perk below names its own icon
            ' resource for Team1Class1.ImgFert.
            Team1Class1.ImgFert.Image = My.Resources.attachmensts

        End If
        ' Breath shows the breat resource and hides PriPerk21.
        If (PriFertig1.SelectedItem = "Breath") Then
            PriPerk21.Visible = False
            Team1Class1.ImgFert.Image = My.Resources.breat

        End If
        ' Damage hides PriPerk21. If an earlier Attachment pick had shown it, it disappears here
        ' while its items stay loaded.
        If (PriFertig1.SelectedItem = "Damage") Then
            PriPerk21.Visible = False
            Team1Class1.ImgFert.Image = My.Resources.damage

        End If
        ' Focus shows the focus resource and hides PriPerk21.
        If (PriFertig1.SelectedItem = "Focus") Then
            PriPerk21.Visible = False
            Team1Class1.ImgFert.Image = My.Resources.focus

        End If
        ' Impact shows the impact resource and hides PriPerk21, whichever slot the config edit
        ' above went to.
        If (PriFertig1.SelectedItem = "Impact") Then
            PriPerk21.Visible = False
            Team1Class1.ImgFert.Image = My.Resources.impact

        End If
        ' Kick gets its own Kick icon, although its config text is the same specialty_reducedsway
        ' written for Stability.
        If (PriFertig1.SelectedItem = "Kick") Then
            PriPerk21.Visible = False
            Team1Class1.ImgFert.Image = My.Resources.Kick

        End If
        ' Melee shows the melee resource. The icon checks are independent Ifs, so only the one
        ' matching the selected name runs.
        If (PriFertig1.SelectedItem = "Melee") Then
            PriPerk21.Visible = False
            Team1Class1.ImgFert.Image = My.Resources.melee

        End If
        ' Range shows the Range resource and hides PriPerk21.
        If (PriFertig1.SelectedItem = "Range") Then
            PriPerk21.Visible = False
            Team1Class1.ImgFert.Image = My.Resources.Range

        End If
        ' Speed shows the speed resource. Only PriPerk21's visibility changes; its items are left
        ' as they are.
        If (PriFertig1.SelectedItem = "Speed") Then
            PriPerk21.Visible = False
            Team1Class1.ImgFert.Image = My.Resources.speed

        End If
        ' lightMa2_SelectedIndexChanged selects Stability after each refill, so this branch sets
        ' the icon on every weapon pick. Finish, the first item that refill adds, matches no
        ' branch here or above. Choosing it leaves the config text, the icon and PriPerk21's
        ' visibility unchanged.
        If (PriFertig1.SelectedItem = "Stability") Then
            PriPerk21.Visible = False
            Team1Class1.ImgFert.Image = My.Resources.Stability

        End If

    End Sub
End Class
