Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ' Weapon Class
    '---------------------------------------------
    Private Sub ResRSASS_CheckedChanged(sender As Object, e As EventArgs) Handles ResRSASS.CheckedChanged
        ' Ticked means restricted and is shown red. Unticked means allowed and is shown white. The
        ' blocks below read this colour back to choose 1 or 0.
        If ResRSASS.Checked Then
            ' Red is assigned as the named Color.Red value, which is exactly what the equality
            ' test below compares against. A red built from ARGB numbers would not compare equal
            ' to Color.Red, so neither block would run and srcFFA would not be edited.
            ResRSASS.ForeColor = Color.Red
        Else
            ' CheckedChanged also fires when Checked is set from code, not only on a click. So
            ' restoring a saved tick state by assigning Checked rewrites srcFFA the same way a
            ' user click does.
            ResRSASS.ForeColor = Color.White
        End If
        ' Branches on ForeColor, not Checked, so the colour must be set above first. After that
        ' If/Else the colour is exactly Red or White, so exactly one of the two blocks below runs.
        If ResRSASS.ForeColor = Color.Red Then
            ' This array is declared inside the If, so it is separate from the identically filled
            ' array in the White block. Both must hold the same key, or ticking and unticking
            ' would edit different lines.
            Dim items() As String = New String(0) {"gameOpt commonOption.weaponRestricted.iw5_rsass"}

            ' The array holds one key and the loop runs once. The replacement text is fixed rather
            ' than built from items(i), so every key in this array must be this one.
            For i As Integer = 0 To items.Length - 1
                ' Find returns -1 when the key is absent, so a settings text without this line is
                ' left unchanged. The match is case-sensitive and takes the first occurrence from
                ' the start of the text. Any later copies of the key are untouched.
                If srcFFA.Find(items(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    ' The selection is exactly as long as the key. Here the key is 47 characters,
                    ' so the 47 selected characters are replaced and the six characters " 1 //["
                    ' end up right after the key.
                    srcFFA.Select(srcFFA.Find(items(i)), items(i).Length)
                    ' The replacement begins with the same key text, so the key stays findable and
                    ' later toggles find it again.
                    srcFFA.SelectedText = "gameOpt commonOption.weaponRestricted.iw5_rsass 1 //["
                End If
            Next
        End If
        ' Same search as the block above, but the value written is 0, matching the white, unticked
        ' label.
        If ResRSASS.ForeColor = Color.White Then
            ' The search key is identical to the Red block's key; only the digit written after it
            ' differs. So a tick and an untick always target the same line of srcFFA.
            Dim items() As String = New String(0) {"gameOpt commonOption.weaponRestricted.iw5_rsass"}

            ' With one element, i takes only the value 0. An empty array would skip the body
            ' entirely and write nothing, while the label colour would still have changed.
            For i As Integer = 0 To items.Length - 1
                ' When the key is missing, Find gives -1 and only the label changes. The label
                ' colour and the text can then disagree for this entry until the line is added to
                ' srcFFA.
                If srcFFA.Find(items(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    ' Select takes a start index and a length. The start is where Find reports the
                    ' key, and the length covers only the key, not the digit or anything after it.
                    srcFFA.Select(srcFFA.Find(items(i)), items(i).Length)
                    ' Assigning SelectedText replaces the selected span in place and changes
                    ' srcFFA's contents, which raises its TextChanged event. Writing 0 here is the
                    ' only output an unticked box produces.
                    srcFFA.SelectedText = "gameOpt commonOption.weaponRestricted.iw5_rsass 0 //["
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Same pattern for iw5_aa12: red writes 1, white writes 0. Only the first case-sensitive match
    ''' is rewritten.
    ''' </summary>
    Private Sub ResAA12_CheckedChanged(sender As Object, e As EventArgs) Handles ResAA12.CheckedChanged
        ' Checked is this handler's only input. The colour chosen from it is the value the two
        ' blocks below actually test, so the label doubles as the stored state.
        If ResAA12.Checked Then
            ResAA12.ForeColor = Color.Red
        Else
            ResAA12.ForeColor = Color.White
        End If
        ' Colour was just set above, so this and the White block are mutually exclusive.
        If ResAA12.ForeColor = Color.Red Then
            ' For iw5_aa12 the key is 46 characters: the 38-character prefix "gameOpt
            ' commonOption.weaponRestricted." plus the 8 characters of "iw5_aa12".
            Dim items() As String = New String(0) {"gameOpt commonOption.weaponRestricted.iw5_aa12"}

            For i As Integer = 0 To items.Length - 1
                ' Find with MatchCase searches the whole text of srcFFA from its start. The caret
                ' position left by an earlier edit therefore does not change which occurrence is
                ' found.
                If srcFFA.Find(items(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    ' The selection spans the 46 key characters starting at the match. It grows to
                    ' 52 once the replacement below adds the six characters " 1 //[".
                    srcFFA.Select(srcFFA.Find(items(i)), items(i).Length)
                    ' The replacement must begin with the exact 46-character key. Otherwise the
                    ' next toggle's MatchCase search would return -1 and stop editing this line.
                    srcFFA.SelectedText = "gameOpt commonOption.weaponRestricted.iw5_aa12 1 //["
                End If
            Next
        End If
        ' Reached on the same call only when the first If wrote the White colour. Each
        ' CheckedChanged therefore writes exactly one of the two digits.
        If ResAA12.ForeColor = Color.White Then
            Dim items() As String = New String(0) {"gameOpt commonOption.weaponRestricted.iw5_aa12"}

            For i As Integer = 0 To items.Length - 1
                If srcFFA.Find(items(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    ' The span selected here is the same 46 characters as in the ticked case. Both
                    ' states replace the same key span and differ only in what follows it.
                    srcFFA.Select(srcFFA.Find(items(i)), items(i).Length)
                    ' Writes the 0 form, which gives the same 52-character total as the 1 form
                    ' because both digits are one character long.
                    srcFFA.SelectedText = "gameOpt commonOption.weaponRestricted.iw5_aa12 0 //["
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Handler for ResKSG12 writes the iw5_ksg key. Find matches substrings, so the first line
    ''' whose text starts with this key is the one rewritten.
    ''' </summary>
    Private Sub ResKSG12_CheckedChanged(sender As Object, e As EventArgs) Handles ResKSG12.CheckedChanged
        If ResKSG12.Checked Then
            ' Setting ForeColor here is also what the user sees. A restricted entry turns red
            ' before any text search happens, even when the key is absent from srcFFA.
            ResKSG12.ForeColor = Color.Red
        Else
            ResKSG12.ForeColor = Color.White
        End If
        If ResKSG12.ForeColor = Color.Red Then
            ' For iw5_ksg the key is 45 characters: the 38-character prefix plus the 7 of
            ' "iw5_ksg". This makes it the shortest weapon key in this file.
            Dim items() As String = New String(0) {"gameOpt commonOption.weaponRestricted.iw5_ksg"}

            For i As Integer = 0 To items.Length - 1
                If srcFFA.Find(items(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    ' The 45 selected characters are replaced by 51: the key followed by " 1 //[".
                    srcFFA.Select(srcFFA.Find(items(i)), items(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.weaponRestricted.iw5_ksg 1 //["
                End If
            Next
        End If
        If ResKSG12.ForeColor = Color.White Then
            ' Same 45-character key as the ticked block, so an untick edits whichever occurrence
            ' the tick edited, as long as the text has not changed in between.
            Dim items() As String = New String(0) {"gameOpt commonOption.weaponRestricted.iw5_ksg"}

            For i As Integer = 0 To items.Length - 1
                If srcFFA.Find(items(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(items(i)), items(i).Length)
                    ' The untick writes " 0 //[" after the same 45 characters.
                    srcFFA.SelectedText = "gameOpt commonOption.weaponRestricted.iw5_ksg 0 //["
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Handler for ResMODELL1887 writes the iw5_1887 key, 1 when ticked and 0 when not.
    ''' </summary>
    Private Sub ResMODELL1887_CheckedChanged(sender As Object, e As EventArgs) Handles ResMODELL1887.CheckedChanged
        ' Each click flips Checked once and fires this handler once. Ticking then unticking
        ' therefore writes 1 and then 0 to the same line.
        If ResMODELL1887.Checked Then
            ResMODELL1887.ForeColor = Color.Red
        Else
            ResMODELL1887.ForeColor = Color.White
        End If
        If ResMODELL1887.ForeColor = Color.Red Then
            ' For iw5_1887 the key is 38 + 8 = 46 characters, the same length as the iw5_aa12 key.
            Dim items() As String = New String(0) {"gameOpt commonOption.weaponRestricted.iw5_1887"}

            For i As Integer = 0 To items.Length - 1
                If srcFFA.Find(items(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    ' The length passed to Select comes from the key string itself. Editing the
                    ' key in the array changes the replaced span without any other change, but the
                    ' replacement literal must be edited to match.
                    srcFFA.Select(srcFFA.Find(items(i)), items(i).Length)
                    ' Gives 46 + 6 = 52 characters where 46 were.
                    srcFFA.SelectedText = "gameOpt commonOption.weaponRestricted.iw5_1887 1 //["
                End If
            Next
        End If
        If ResMODELL1887.ForeColor = Color.White Then
            ' This block runs only after the Else branch above painted the label White. Both
            ' blocks test the colour, not Checked, so they stay exclusive.
            Dim items() As String = New String(0) {"gameOpt commonOption.weaponRestricted.iw5_1887"}

            For i As Integer = 0 To items.Length - 1
                If srcFFA.Find(items(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(items(i)), items(i).Length)
                    ' The 0 form for the same key. The lone digit after the key is the only
                    ' difference between the two states in the edited span.
                    srcFFA.SelectedText = "gameOpt commonOption.weaponRestricted.iw5_1887 0 //["
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Handler for ResSPAS12 writes the iw5_spas12 key. The key text and the replacement text must
    ''' start with the same characters, or later toggles stop finding the line.
    ''' </summary>
    Private Sub ResSPAS12_CheckedChanged(sender As Object, e As EventArgs) Handles ResSPAS12.CheckedChanged
        ' The same tick-to-red, untick-to-white rule holds here, and the colour decides the digit
        ' written.
        If ResSPAS12.Checked Then
            ResSPAS12.ForeColor = Color.Red
        Else
            ResSPAS12.ForeColor = Color.White
        End If
        If ResSPAS12.ForeColor = Color.Red Then
            ' For iw5_spas12 the key is 38 + 10 = 48 characters.
            Dim items() As String = New String(0) {"gameOpt commonOption.weaponRestricted.iw5_spas12"}

            For i As Integer = 0 To items.Length - 1
                If srcFFA.Find(items(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    ' Selects the 48 key characters at the first case-sensitive match.
                    srcFFA.Select(srcFFA.Find(items(i)), items(i).Length)
                    ' The 48 characters become 54: the key plus " 1 //[".
                    srcFFA.SelectedText = "gameOpt commonOption.weaponRestricted.iw5_spas12 1 //["
                End If
            Next
        End If
        If ResSPAS12.ForeColor = Color.White Then
            ' Same 48-character key as the ticked block.
            Dim items() As String = New String(0) {"gameOpt commonOption.weaponRestricted.iw5_spas12"}

            For i As Integer = 0 To items.Length - 1
                If srcFFA.Find(items(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(items(i)), items(i).Length)
                    ' The 0 form; the span replaced is the same 48 characters as for a tick.
                    srcFFA.SelectedText = "gameOpt commonOption.weaponRestricted.iw5_spas12 0 //["
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Handler for ResSTRIKER writes the iw5_striker key, 1 when ticked and 0 when not.
    ''' </summary>
    Private Sub ResSTRIKER_CheckedChanged(sender As Object, e As EventArgs) Handles ResSTRIKER.CheckedChanged
        ' Runs on every change of Checked, so this line always matches the latest state of the
        ' box.
        If ResSTRIKER.Checked Then
            ResSTRIKER.ForeColor = Color.Red
        Else
            ResSTRIKER.ForeColor = Color.White
        End If
        If ResSTRIKER.ForeColor = Color.Red Then
            ' For iw5_striker the key is 38 + 11 = 49 characters, the longest weapon key in this
            ' file.
            Dim items() As String = New String(0) {"gameOpt commonOption.weaponRestricted.iw5_striker"}

            For i As Integer = 0 To items.Length - 1
                If srcFFA.Find(items(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    ' Selects 49 characters starting at the index Find returns.
                    srcFFA.Select(srcFFA.Find(items(i)), items(i).Length)
                    ' The 49 characters become 55 after the replacement.
                    srcFFA.SelectedText = "gameOpt commonOption.weaponRestricted.iw5_striker 1 //["
                End If
            Next
        End If
        If ResSTRIKER.ForeColor = Color.White Then
            ' Same 49-character key as the ticked block.
            Dim items() As String = New String(0) {"gameOpt commonOption.weaponRestricted.iw5_striker"}

            For i As Integer = 0 To items.Length - 1
                If srcFFA.Find(items(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(items(i)), items(i).Length)
                    ' Writes the 0 form over the same 49-character span.
                    srcFFA.SelectedText = "gameOpt commonOption.weaponRestricted.iw5_striker 0 //["
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Handler for ResUSAS12 writes the iw5_usas12 key, 1 when ticked and 0 when not.
    ''' </summary>
    Private Sub ResUSAS12_CheckedChanged(sender As Object, e As EventArgs) Handles ResUSAS12.CheckedChanged
        ' Same red/white rule. The colour set here is what the next two If tests read.
        If ResUSAS12.Checked Then
            ResUSAS12.ForeColor = Color.Red
        Else
            ResUSAS12.ForeColor = Color.White
        End If
        If ResUSAS12.ForeColor = Color.Red Then
            ' For iw5_usas12 the key is 38 + 10 = 48 characters, the same length as the iw5_spas12
            ' key.
            Dim items() As String = New String(0) {"gameOpt commonOption.weaponRestricted.iw5_usas12"}

            For i As Integer = 0 To items.Length - 1
                If srcFFA.Find(items(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    ' The selection is the 48 key characters at the first match.
                    srcFFA.Select(srcFFA.Find(items(i)), items(i).Length)
                    ' The 48 characters become 54 after the replacement.
                    srcFFA.SelectedText = "gameOpt commonOption.weaponRestricted.iw5_usas12 1 //["
                End If
            Next
        End If
        If ResUSAS12.ForeColor = Color.White Then
            ' Same key as the ticked block, so both states target one line.
            Dim items() As String = New String(0) {"gameOpt commonOption.weaponRestricted.iw5_usas12"}

            For i As Integer = 0 To items.Length - 1
                If srcFFA.Find(items(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(items(i)), items(i).Length)
                    ' The 0 form over the same 48-character span.
                    srcFFA.SelectedText = "gameOpt commonOption.weaponRestricted.iw5_usas12 0 //["
                End If
            Next
        End If
    End Sub

    ' Perks Class
    '---------------------------------------------
    Private Sub ResEMP_CheckedChanged(sender As Object, e As EventArgs) Handles ResEMP.CheckedChanged
        ' Handler for ResEMP writes the emp_grenade_mp key, 1 when ticked and 0 when not.
        If ResEMP.Checked Then
            ' Perk handlers keep the weapon handlers' red/white rule. They differ only in writing
            ' keys under perkRestricted instead of weaponRestricted.
            ResEMP.ForeColor = Color.Red
        Else
            ResEMP.ForeColor = Color.White
        End If
        If ResEMP.ForeColor = Color.Red Then
            ' The perk prefix "gameOpt commonOption.perkRestricted." is 36 characters. With the 14
            ' of "emp_grenade_mp", this key is 50.
            Dim items() As String = New String(0) {"gameOpt commonOption.perkRestricted.emp_grenade_mp"}

            For i As Integer = 0 To items.Length - 1
                If srcFFA.Find(items(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    ' Selects the 50 key characters at the first case-sensitive match.
                    srcFFA.Select(srcFFA.Find(items(i)), items(i).Length)
                    ' The 50 characters become 56: the key plus " 1 //[".
                    srcFFA.SelectedText = "gameOpt commonOption.perkRestricted.emp_grenade_mp 1 //["
                End If
            Next
        End If
        If ResEMP.ForeColor = Color.White Then
            ' Same 50-character key as the ticked block.
            Dim items() As String = New String(0) {"gameOpt commonOption.perkRestricted.emp_grenade_mp"}

            For i As Integer = 0 To items.Length - 1
                If srcFFA.Find(items(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(items(i)), items(i).Length)
                    ' The 0 form over the same span.
                    srcFFA.SelectedText = "gameOpt commonOption.perkRestricted.emp_grenade_mp 0 //["
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Handler for CheckBox10 writes the flash_grenade_mp key. Its red/white colouring follows the
    ''' same rule as the others.
    ''' </summary>
    Private Sub CheckBox10_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox10.CheckedChanged
        If CheckBox10.Checked Then
            CheckBox10.ForeColor = Color.Red
        Else
            CheckBox10.ForeColor = Color.White
        End If
        If CheckBox10.ForeColor = Color.Red Then
            ' For flash_grenade_mp the key is 36 + 16 = 52 characters.
            Dim items() As String = New String(0) {"gameOpt commonOption.perkRestricted.flash_grenade_mp"}

            For i As Integer = 0 To items.Length - 1
                If srcFFA.Find(items(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(items(i)), items(i).Length)
                    ' The 52 characters become 58 after the replacement.
                    srcFFA.SelectedText = "gameOpt commonOption.perkRestricted.flash_grenade_mp 1 //["
                End If
            Next
        End If
        If CheckBox10.ForeColor = Color.White Then
            ' Same 52-character key; only the digit written differs.
            Dim items() As String = New String(0) {"gameOpt commonOption.perkRestricted.flash_grenade_mp"}

            For i As Integer = 0 To items.Length - 1
                If srcFFA.Find(items(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(items(i)), items(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.perkRestricted.flash_grenade_mp 0 //["
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Handler for ResPortableRadar writes the specialty_portable_radar key, 1 when ticked and 0
    ''' when not.
    ''' </summary>
    Private Sub ResPortableRadar_CheckedChanged(sender As Object, e As EventArgs) Handles ResPortableRadar.CheckedChanged
        If ResPortableRadar.Checked Then
            ResPortableRadar.ForeColor = Color.Red
        Else
            ResPortableRadar.ForeColor = Color.White
        End If
        If ResPortableRadar.ForeColor = Color.Red Then
            ' For specialty_portable_radar the key is 36 + 24 = 60 characters.
            Dim items() As String = New String(0) {"gameOpt commonOption.perkRestricted.specialty_portable_radar"}

            For i As Integer = 0 To items.Length - 1
                If srcFFA.Find(items(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(items(i)), items(i).Length)
                    ' The 60 characters become 66 after the replacement.
                    srcFFA.SelectedText = "gameOpt commonOption.perkRestricted.specialty_portable_radar 1 //["
                End If
            Next
        End If
        If ResPortableRadar.ForeColor = Color.White Then
            ' Same 60-character key as the ticked block.
            Dim items() As String = New String(0) {"gameOpt commonOption.perkRestricted.specialty_portable_radar"}

            For i As Integer = 0 To items.Length - 1
                If srcFFA.Find(items(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(items(i)), items(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.perkRestricted.specialty_portable_radar 0 //["
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Handler for ResStunGrenade writes the concussion_grenade_mp key, not a key named after the
    ''' checkbox.
    ''' </summary>
    Private Sub ResStunGrenade_CheckedChanged(sender As Object, e As EventArgs) Handles ResStunGrenade.CheckedChanged
        If ResStunGrenade.Checked Then
            ResStunGrenade.ForeColor = Color.Red
        Else
            ResStunGrenade.ForeColor = Color.White
        End If
        If ResStunGrenade.ForeColor = Color.Red Then
            ' For concussion_grenade_mp the key is 36 + 21 = 57 characters.
            Dim items() As String = New String(0) {"gameOpt commonOption.perkRestricted.concussion_grenade_mp"}

            For i As Integer = 0 To items.Length - 1
                If srcFFA.Find(items(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(items(i)), items(i).Length)
                    ' The 57 characters become 63 after the replacement.
                    srcFFA.SelectedText = "gameOpt commonOption.perkRestricted.concussion_grenade_mp 1 //["
                End If
            Next
        End If
        If ResStunGrenade.ForeColor = Color.White Then
            ' Same 57-character key; the handler name plays no part in which line is found.
            Dim items() As String = New String(0) {"gameOpt commonOption.perkRestricted.concussion_grenade_mp"}

            For i As Integer = 0 To items.Length - 1
                If srcFFA.Find(items(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(items(i)), items(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.perkRestricted.concussion_grenade_mp 0 //["
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Handler for ResScrambler writes the specialty_scrambler key, 1 when ticked and 0 when not.
    ''' </summary>
    Private Sub ResScrambler_CheckedChanged(sender As Object, e As EventArgs) Handles ResScrambler.CheckedChanged
        If ResScrambler.Checked Then
            ResScrambler.ForeColor = Color.Red
        Else
            ResScrambler.ForeColor = Color.White
        End If
        If ResScrambler.ForeColor = Color.Red Then
            ' For specialty_scrambler the key is 36 + 19 = 55 characters.
            Dim items() As String = New String(0) {"gameOpt commonOption.perkRestricted.specialty_scrambler"}

            For i As Integer = 0 To items.Length - 1
                If srcFFA.Find(items(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(items(i)), items(i).Length)
                    ' The 55 characters become 61 after the replacement.
                    srcFFA.SelectedText = "gameOpt commonOption.perkRestricted.specialty_scrambler 1 //["
                End If
            Next
        End If
        If ResScrambler.ForeColor = Color.White Then
            ' Same 55-character key as the ticked block.
            Dim items() As String = New String(0) {"gameOpt commonOption.perkRestricted.specialty_scrambler"}

            For i As Integer = 0 To items.Length - 1
                If srcFFA.Find(items(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(items(i)), items(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.perkRestricted.specialty_scrambler 0 //["
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Handler for ResSmokeGrenade writes the smoke_grenade_mp key, 1 when ticked and 0 when not.
    ''' </summary>
    Private Sub ResSmokeGrenade_CheckedChanged(sender As Object, e As EventArgs) Handles ResSmokeGrenade.CheckedChanged
        If ResSmokeGrenade.Checked Then
            ResSmokeGrenade.ForeColor = Color.Red
        Else
            ResSmokeGrenade.ForeColor = Color.White
        End If
        If ResSmokeGrenade.ForeColor = Color.Red Then
            ' For smoke_grenade_mp the key is 36 + 16 = 52 characters, the same length as the
            ' flash_grenade_mp key.
            Dim items() As String = New String(0) {"gameOpt commonOption.perkRestricted.smoke_grenade_mp"}

            For i As Integer = 0 To items.Length - 1
                If srcFFA.Find(items(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(items(i)), items(i).Length)
                    ' The 52 characters become 58 after the replacement.
                    srcFFA.SelectedText = "gameOpt commonOption.perkRestricted.smoke_grenade_mp 1 //["
                End If
            Next
        End If
        If ResSmokeGrenade.ForeColor = Color.White Then
            ' Same 52-character key as the ticked block.
            Dim items() As String = New String(0) {"gameOpt commonOption.perkRestricted.smoke_grenade_mp"}

            For i As Integer = 0 To items.Length - 1
                If srcFFA.Find(items(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(items(i)), items(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.perkRestricted.smoke_grenade_mp 0 //["
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Handler for ResTrophySystem writes the trophy_mp key, 1 when ticked and 0 when not.
    ''' </summary>
    Private Sub ResTrophySystem_CheckedChanged(sender As Object, e As EventArgs) Handles ResTrophySystem.CheckedChanged
        If ResTrophySystem.Checked Then
            ResTrophySystem.ForeColor = Color.Red
        Else
            ResTrophySystem.ForeColor = Color.White
        End If
        If ResTrophySystem.ForeColor = Color.Red Then
            ' For trophy_mp the key is 36 + 9 = 45 characters, the shortest perk key in this file.
            Dim items() As String = New String(0) {"gameOpt commonOption.perkRestricted.trophy_mp"}

            For i As Integer = 0 To items.Length - 1
                If srcFFA.Find(items(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(items(i)), items(i).Length)
                    ' The 45 characters become 51 after the replacement.
                    srcFFA.SelectedText = "gameOpt commonOption.perkRestricted.trophy_mp 1 //["
                End If
            Next
        End If
        If ResTrophySystem.ForeColor = Color.White Then
            ' Same 45-character key as the ticked block.
            Dim items() As String = New String(0) {"gameOpt commonOption.perkRestricted.trophy_mp"}

            For i As Integer = 0 To items.Length - 1
                If srcFFA.Find(items(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(items(i)), items(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.perkRestricted.trophy_mp 0 //["
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Handler for ResTacticalInsertion writes the specialty_tacticalinsertion key, 1 when ticked
    ''' and 0 when not.
    ''' </summary>
    Private Sub ResTacticalInsertion_CheckedChanged(sender As Object, e As EventArgs) Handles ResTacticalInsertion.CheckedChanged
        If ResTacticalInsertion.Checked Then
            ResTacticalInsertion.ForeColor = Color.Red
        Else
            ResTacticalInsertion.ForeColor = Color.White
        End If
        If ResTacticalInsertion.ForeColor = Color.Red Then
            ' For specialty_tacticalinsertion the key is 36 + 27 = 63 characters, the longest key
            ' in this file.
            Dim items() As String = New String(0) {"gameOpt commonOption.perkRestricted.specialty_tacticalinsertion"}

            For i As Integer = 0 To items.Length - 1
                If srcFFA.Find(items(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(items(i)), items(i).Length)
                    ' The 63 characters become 69 after the replacement.
                    srcFFA.SelectedText = "gameOpt commonOption.perkRestricted.specialty_tacticalinsertion 1 //["
                End If
            Next
        End If
        If ResTacticalInsertion.ForeColor = Color.White Then
            ' Same 63-character key as the ticked block.
            Dim items() As String = New String(0) {"gameOpt commonOption.perkRestricted.specialty_tacticalinsertion"}

            For i As Integer = 0 To items.Length - 1
                If srcFFA.Find(items(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(items(i)), items(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.perkRestricted.specialty_tacticalinsertion 0 //["
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Handler for ResDeadmanHand writes the specialty_c4death key, not a key named after the
    ''' checkbox.
    ''' </summary>
    Private Sub ResDeadmanHand_CheckedChanged(sender As Object, e As EventArgs) Handles ResDeadmanHand.CheckedChanged
        If ResDeadmanHand.Checked Then
            ResDeadmanHand.ForeColor = Color.Red
        Else
            ResDeadmanHand.ForeColor = Color.White
        End If
        If ResDeadmanHand.ForeColor = Color.Red Then
            ' For specialty_c4death the key is 36 + 17 = 53 characters.
            Dim items() As String = New String(0) {"gameOpt commonOption.perkRestricted.specialty_c4death"}

            For i As Integer = 0 To items.Length - 1
                If srcFFA.Find(items(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(items(i)), items(i).Length)
                    ' The 53 characters become 59 after the replacement.
                    srcFFA.SelectedText = "gameOpt commonOption.perkRestricted.specialty_c4death 1 //["
                End If
            Next
        End If
        If ResDeadmanHand.ForeColor = Color.White Then
            ' Same 53-character key; the checkbox name plays no part in which line is found.
            Dim items() As String = New String(0) {"gameOpt commonOption.perkRestricted.specialty_c4death"}

            For i As Integer = 0 To items.Length - 1
                If srcFFA.Find(items(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(items(i)), items(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.perkRestricted.specialty_c4death 0 //["
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Handler for ResFinalStand writes the specialty_finalstand key, 1 when ticked and 0 when not.
    ''' </summary>
    Private Sub ResFinalStand_CheckedChanged(sender As Object, e As EventArgs) Handles ResFinalStand.CheckedChanged
        If ResFinalStand.Checked Then
            ResFinalStand.ForeColor = Color.Red
        Else
            ResFinalStand.ForeColor = Color.White
        End If
        If ResFinalStand.ForeColor = Color.Red Then
            ' For specialty_finalstand the key is 36 + 20 = 56 characters.
            Dim items() As String = New String(0) {"gameOpt commonOption.perkRestricted.specialty_finalstand"}

            For i As Integer = 0 To items.Length - 1
                If srcFFA.Find(items(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(items(i)), items(i).Length)
                    ' The 56 characters become 62 after the replacement.
                    srcFFA.SelectedText = "gameOpt commonOption.perkRestricted.specialty_finalstand 1 //["
                End If
            Next
        End If
        If ResFinalStand.ForeColor = Color.White Then
            ' Same 56-character key as the ticked block.
            Dim items() As String = New String(0) {"gameOpt commonOption.perkRestricted.specialty_finalstand"}

            For i As Integer = 0 To items.Length - 1
                If srcFFA.Find(items(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(items(i)), items(i).Length)
                    srcFFA.SelectedText = "gameOpt commonOption.perkRestricted.specialty_finalstand 0 //["
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Handler for ResHollowPoints writes the specialty_moredamage key, not a key named after the
    ''' checkbox.
    ''' </summary>
    Private Sub ResHollowPoints_CheckedChanged(sender As Object, e As EventArgs) Handles ResHollowPoints.CheckedChanged
        If ResHollowPoints.Checked Then
            ResHollowPoints.ForeColor = Color.Red
        Else
            ResHollowPoints.ForeColor = Color.White
        End If
        If ResHollowPoints.ForeColor = Color.Red Then
            ' For specialty_moredamage the key is 36 + 20 = 56 characters, the same length as the
            ' specialty_finalstand key.
            Dim items() As String = New String(0) {"gameOpt commonOption.perkRestricted.specialty_moredamage"}

            For i As Integer = 0 To items.Length - 1
                If srcFFA.Find(items(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(items(i)), items(i).Length)
                    ' The 56 characters become 62 after the replacement.
                    srcFFA.SelectedText = "gameOpt commonOption.perkRestricted.specialty_moredamage 1 //["
                End If
            Next
        End If
        If ResHollowPoints.ForeColor = Color.White Then
            ' Same 56-character key as the ticked block.
            Dim items() As String = New String(0) {"gameOpt commonOption.perkRestricted.specialty_moredamage"}

            For i As Integer = 0 To items.Length - 1
                If srcFFA.Find(items(i), RichTextBoxFinds.MatchCase) <> -1 Then
                    srcFFA.Select(srcFFA.Find(items(i)), items(i).Length)
                    ' The 0 form over the same span. An untick leaves the line holding 0, matching
                    ' the white label.
                    srcFFA.SelectedText = "gameOpt commonOption.perkRestricted.specialty_moredamage 0 //["
                End If
            Next
        End If
    End Sub

End Class
