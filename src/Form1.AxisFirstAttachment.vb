Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ' The entries this handler last removed from PriPerk2, and the entries it left there.
    Private pri2Removed As Object() = {}
    ''' <summary>
    ''' Both arrays start empty, so on the first call the restore step fires only when PriPerk2 is
    ''' also empty, and then it adds nothing. pri2Left is compared with the whole item list at the
    ''' start of every call. An equal list means nothing else has changed PriPerk2 since this
    ''' handler last pruned it, so pri2Removed can be added back without creating duplicates.
    ''' </summary>
    Private pri2Left As Object() = {}

    ''' <summary>
    ''' Handles a change of the first primary attachment. It works in three steps. It rewrites the
    ''' attachment token in srcFFA for the class named by lblCCA, sets the preview image, and
    ''' removes conflicting entries from PriPerk2. Items are matched by their display text, so each
    ''' string compared here must equal the list entry exactly.
    ''' </summary>
    Private Sub PriPerk1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PriPerk1.SelectedIndexChanged
        ' lblCCA.Text decides which class line is edited. A value other than CustomClass1 to
        ' CustomClass5 skips every config edit, but the preview and list updates further down
        ' still run.
        If lblCCA.Text = "CustomClass5" Then
            ' Display names map to config tokens that differ from them. Red Dot Sight writes
            ' reflex, Grenade Launcher writes m320, Extended Mags writes xmags, HAMR Scope writes
            ' hamrhybrid, Holographic Sight writes eotech, Rapid Fire writes rof, and "Shoutgun"
            ' writes shotgun. The other items write their name in lower case.
            If PriPerk1.SelectedItem = "Red Dot Sight" Then
                ' For CustomClassN the key names axis entry N-1, so here it is [4] for
                ' CustomClass5. It is always weaponSetups.[0].attachment.[0], the first attachment
                ' of the first weapon setup. Only axis entries are edited by this handler.
                Dim allArray5() As String = {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].attachment.[0]"}
                ' The counter starts at the first key. With a single key the test is 0 <= 0 on the
                ' first pass and 1 <= 0 after the increment, so the body runs once and the loop
                ' ends.
                Dim i5 As Integer = 0
                ' The array holds a single key, so the loop runs once. Any further key added to
                ' the array would receive the same attachment token.
                While i5 <= (allArray5.Length - 1)
                    ' Find returns -1 when the key is absent, so a config without this line is
                    ' left unchanged and nothing is reported. MatchCase means the key must appear
                    ' with exactly this casing. Find matches the text literally, so the dots and
                    ' square brackets in the key need no escaping.
                    If srcFFA.Find((allArray5(i5)), RichTextBoxFinds.MatchCase) <> -1 Then
                        ' The selection starts where Find reports the first occurrence, searching
                        ' from the top of the box. Only that one occurrence is rewritten. The
                        ' match is on a substring, so the key is also found inside any longer line
                        ' that contains it.
                        srcFFA.Select(srcFFA.Find(allArray5(i5)), allArray5(i5).Length)
                        ' Only the key's own characters are selected, so whatever followed the key
                        ' on that line stays in place after the inserted text. For example,
                        ' "…attachment.[0] acog" becomes "…attachment.[0] reflex // [ acog".
                        ' Choosing ACOG Scope after that inserts at the front again, giving
                        ' "…attachment.[0] acog // [ reflex // [ acog".
                        srcFFA.SelectedText = allArray5(i5) & " reflex // ["
                    End If
                    ' The While has no other exit, so the index must advance on every pass,
                    ' whether or not the key was found.
                    i5 += 1
                End While
            End If
            ' ACOG Scope writes only the first word of its name, acog, in lower case. For
            ' CustomClass5, a line holding the axis.[4] key followed by silencer becomes the key,
            ' then acog // [ silencer. The new token goes straight after the key and the old one
            ' is pushed behind the marker.
            If PriPerk1.SelectedItem = "ACOG Scope" Then
                ' This key string is the same in all thirteen CustomClass5 branches, and each
                ' branch declares its own copy. Changing which line CustomClass5 edits therefore
                ' means changing every one of them.
                Dim allArray6() As String = {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].attachment.[0]"}
                Dim i6 As Integer = 0
                While i6 <= (allArray6.Length - 1)
                    ' The key is looked up twice: here with MatchCase to decide whether to edit,
                    ' and on the next line to get the start position. That second call passes no
                    ' options, so it ignores case. The two calls agree as long as the text holds
                    ' the key only in this exact casing.
                    If srcFFA.Find((allArray6(i6)), RichTextBoxFinds.MatchCase) <> -1 Then
                        ' The selection length is the key's own length, so exactly the key's
                        ' characters are selected and nothing before or after them on the line is
                        ' touched.
                        srcFFA.Select(srcFFA.Find(allArray6(i6)), allArray6(i6).Length)
                        ' Assigning SelectedText replaces the selected key with the key plus the
                        ' token. The key is written back unchanged, so the next change of PriPerk1
                        ' finds the same line again.
                        srcFFA.SelectedText = allArray6(i6) & " acog // ["
                    End If
                    i6 += 1
                End While
            End If
            ' Only one branch in a block can write per call, because every test compares the same
            ' SelectedItem with a different string. The tests are separate If statements rather
            ' than ElseIf, so all thirteen are still evaluated after a match.
            If PriPerk1.SelectedItem = "Silencer" Then
                Dim allArray7() As String = {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].attachment.[0]"}
                Dim i7 As Integer = 0
                While i7 <= (allArray7.Length - 1)
                    If srcFFA.Find((allArray7(i7)), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(allArray7(i7)), allArray7(i7).Length)
                        ' Example for CustomClass5: a line holding the key followed by grip
                        ' becomes the key, silencer // [ grip.
                        srcFFA.SelectedText = allArray7(i7) & " silencer // ["
                    End If
                    i7 += 1
                End While
            End If
            ' SelectedItem is an Object compared with a String here, which Visual Basic resolves
            ' at run time and allows only with Option Strict Off. When nothing is selected,
            ' SelectedItem is Nothing and none of these tests matches, so the text is left as it
            ' is.
            If PriPerk1.SelectedItem = "Grip" Then
                Dim allArray8() As String = {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].attachment.[0]"}
                Dim i8 As Integer = 0
                While i8 <= (allArray8.Length - 1)
                    If srcFFA.Find((allArray8(i8)), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(allArray8(i8)), allArray8(i8).Length)
                        srcFFA.SelectedText = allArray8(i8) & " grip // ["
                    End If
                    i8 += 1
                End While
            End If
            ' Heartbeat Sensor writes heartbeat, dropping the second word of its name as ACOG
            ' Scope does.
            If PriPerk1.SelectedItem = "Heartbeat Sensor" Then
                Dim allArray9() As String = {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].attachment.[0]"}
                Dim i9 As Integer = 0
                While i9 <= (allArray9.Length - 1)
                    If srcFFA.Find((allArray9(i9)), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(allArray9(i9)), allArray9(i9).Length)
                        srcFFA.SelectedText = allArray9(i9) & " heartbeat // ["
                    End If
                    i9 += 1
                End While
            End If
            ' The text written for Grenade Launcher shares no word with the display name, so
            ' finding this choice in srcFFA afterwards means searching for m320, not for the list
            ' text.
            If PriPerk1.SelectedItem = "Grenade Launcher" Then
                Dim allArray10() As String = {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].attachment.[0]"}
                Dim i10 As Integer = 0
                While i10 <= (allArray10.Length - 1)
                    If srcFFA.Find((allArray10(i10)), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(allArray10(i10)), allArray10(i10).Length)
                        ' The token starts with a space, so the key and the token stay apart. The
                        ' marker // [ then sits between the new token and whatever followed the
                        ' key before.
                        srcFFA.SelectedText = allArray10(i10) & " m320 // ["
                    End If
                    i10 += 1
                End While
            End If
            ' The display string is matched exactly as spelled here. The same spelling appears in
            ' the other four class blocks and in the preview branch with its Remove call below, so
            ' renaming the list entry means changing every one of those strings.
            If PriPerk1.SelectedItem = "Shoutgun" Then
                Dim allArray11() As String = {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].attachment.[0]"}
                Dim i11 As Integer = 0
                While i11 <= (allArray11.Length - 1)
                    If srcFFA.Find((allArray11(i11)), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(allArray11(i11)), allArray11(i11).Length)
                        srcFFA.SelectedText = allArray11(i11) & " shotgun // ["
                    End If
                    i11 += 1
                End While
            End If
            ' Hybrid Sight writes hybrid, while HAMR Scope writes hamrhybrid, so these two similar
            ' names end in different tokens. A case-sensitive search of the text for hybrid finds
            ' both.
            If PriPerk1.SelectedItem = "Hybrid Sight" Then
                Dim allArray12() As String = {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].attachment.[0]"}
                Dim i12 As Integer = 0
                While i12 <= (allArray12.Length - 1)
                    If srcFFA.Find((allArray12(i12)), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(allArray12(i12)), allArray12(i12).Length)
                        srcFFA.SelectedText = allArray12(i12) & " hybrid // ["
                    End If
                    i12 += 1
                End While
            End If
            If PriPerk1.SelectedItem = "Extended Mags" Then
                Dim allArray13() As String = {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].attachment.[0]"}
                Dim i13 As Integer = 0
                While i13 <= (allArray13.Length - 1)
                    If srcFFA.Find((allArray13(i13)), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(allArray13(i13)), allArray13(i13).Length)
                        ' For CustomClass5 with Extended Mags, a line holding the key followed by
                        ' grip ends up as the key, xmags // [ grip.
                        srcFFA.SelectedText = allArray13(i13) & " xmags // ["
                    End If
                    i13 += 1
                End While
            End If
            ' Thermal is a single word, so its token is simply the name in lower case. Here it is
            ' handled like any other item, but in the PriPerk2 step below it belongs to the optic
            ' group.
            If PriPerk1.SelectedItem = "Thermal" Then
                Dim allArray14() As String = {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].attachment.[0]"}
                Dim i14 As Integer = 0
                While i14 <= (allArray14.Length - 1)
                    If srcFFA.Find((allArray14(i14)), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(allArray14(i14)), allArray14(i14).Length)
                        srcFFA.SelectedText = allArray14(i14) & " thermal // ["
                    End If
                    i14 += 1
                End While
            End If
            ' The order of the branches in a block does not change the result, because only the
            ' branch whose string equals SelectedItem writes. A new item can therefore be added at
            ' any position.
            If PriPerk1.SelectedItem = "HAMR Scope" Then
                Dim allArray15() As String = {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].attachment.[0]"}
                Dim i15 As Integer = 0
                While i15 <= (allArray15.Length - 1)
                    If srcFFA.Find((allArray15(i15)), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(allArray15(i15)), allArray15(i15).Length)
                        srcFFA.SelectedText = allArray15(i15) & " hamrhybrid // ["
                    End If
                    i15 += 1
                End While
            End If
            ' Holographic Sight writes eotech. With CustomClass5 and an earlier reflex, the line
            ' becomes the key, eotech // [ reflex.
            If PriPerk1.SelectedItem = "Holographic Sight" Then
                Dim allArray56() As String = {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].attachment.[0]"}
                Dim i56 As Integer = 0
                While i56 <= (allArray56.Length - 1)
                    If srcFFA.Find((allArray56(i56)), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(allArray56(i56)), allArray56(i56).Length)
                        srcFFA.SelectedText = allArray56(i56) & " eotech // ["
                    End If
                    i56 += 1
                End While
            End If
            ' Rapid Fire is the last CustomClass5 branch. An item outside these thirteen leaves
            ' srcFFA unchanged but still runs the PriPerk2 steps below.
            If PriPerk1.SelectedItem = "Rapid Fire" Then
                Dim allArray57() As String = {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].attachment.[0]"}
                Dim i57 As Integer = 0
                While i57 <= (allArray57.Length - 1)
                    If srcFFA.Find((allArray57(i57)), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(allArray57(i57)), allArray57(i57).Length)
                        srcFFA.SelectedText = allArray57(i57) & " rof // ["
                    End If
                    i57 += 1
                End While
            End If
        End If
        ' CustomClass4 edits axis.[3]. The branches mirror the CustomClass5 block and differ only
        ' in the index inside the key.
        If lblCCA.Text = "CustomClass4" Then
            ' Example for CustomClass4: a line holding the axis.[3] key followed by acog becomes
            ' the key, reflex // [ acog. The CustomClass5 key contains axis.[4] and so never
            ' matches this line, which means each block reaches only its own class's line.
            If PriPerk1.SelectedItem = "Red Dot Sight" Then
                ' As in the block above, each of the thirteen CustomClass4 branches holds its own
                ' copy of this key. Changing the index or path means editing all of them.
                Dim allArray16() As String = {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].attachment.[0]"}
                Dim i16 As Integer = 0
                While i16 <= (allArray16.Length - 1)
                    If srcFFA.Find((allArray16(i16)), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(allArray16(i16)), allArray16(i16).Length)
                        srcFFA.SelectedText = allArray16(i16) & " reflex // ["
                    End If
                    i16 += 1
                End While
            End If
            ' The class test is a plain string equality. A label text such as CustomClass4 with a
            ' trailing space therefore selects none of the five blocks, and no line is edited.
            If PriPerk1.SelectedItem = "ACOG Scope" Then
                Dim allArray17() As String = {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].attachment.[0]"}
                Dim i17 As Integer = 0
                While i17 <= (allArray17.Length - 1)
                    If srcFFA.Find((allArray17(i17)), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(allArray17(i17)), allArray17(i17).Length)
                        srcFFA.SelectedText = allArray17(i17) & " acog // ["
                    End If
                    i17 += 1
                End While
            End If
            ' SelectedIndexChanged also fires when code sets the selection, not only when the user
            ' picks an item. Any such change while lblCCA names a class writes a token into srcFFA
            ' as well.
            If PriPerk1.SelectedItem = "Silencer" Then
                Dim allArray18() As String = {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].attachment.[0]"}
                Dim i18 As Integer = 0
                While i18 <= (allArray18.Length - 1)
                    If srcFFA.Find((allArray18(i18)), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(allArray18(i18)), allArray18(i18).Length)
                        srcFFA.SelectedText = allArray18(i18) & " silencer // ["
                    End If
                    i18 += 1
                End While
            End If
            ' Going from Grip to Silencer and back to Grip gives the key, grip // [ silencer // [
            ' grip // [ and then the original text, because every write adds a token.
            If PriPerk1.SelectedItem = "Grip" Then
                Dim allArray19() As String = {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].attachment.[0]"}
                Dim i19 As Integer = 0
                While i19 <= (allArray19.Length - 1)
                    If srcFFA.Find((allArray19(i19)), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(allArray19(i19)), allArray19(i19).Length)
                        srcFFA.SelectedText = allArray19(i19) & " grip // ["
                    End If
                    i19 += 1
                End While
            End If
            ' Heartbeat Sensor for CustomClass4: a line holding the axis.[3] key followed by xmags
            ' becomes the key, heartbeat // [ xmags.
            If PriPerk1.SelectedItem = "Heartbeat Sensor" Then
                Dim allArray20() As String = {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].attachment.[0]"}
                Dim i20 As Integer = 0
                While i20 <= (allArray20.Length - 1)
                    If srcFFA.Find((allArray20(i20)), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(allArray20(i20)), allArray20(i20).Length)
                        srcFFA.SelectedText = allArray20(i20) & " heartbeat // ["
                    End If
                    i20 += 1
                End While
            End If
            If PriPerk1.SelectedItem = "Grenade Launcher" Then
                Dim allArray21() As String = {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].attachment.[0]"}
                Dim i21 As Integer = 0
                While i21 <= (allArray21.Length - 1)
                    If srcFFA.Find((allArray21(i21)), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(allArray21(i21)), allArray21(i21).Length)
                        srcFFA.SelectedText = allArray21(i21) & " m320 // ["
                    End If
                    i21 += 1
                End While
            End If
            If PriPerk1.SelectedItem = "Shoutgun" Then
                Dim allArray22() As String = {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].attachment.[0]"}
                Dim i22 As Integer = 0
                While i22 <= (allArray22.Length - 1)
                    If srcFFA.Find((allArray22(i22)), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(allArray22(i22)), allArray22(i22).Length)
                        srcFFA.SelectedText = allArray22(i22) & " shotgun // ["
                    End If
                    i22 += 1
                End While
            End If
            ' Hybrid Sight here writes into the axis.[3] line only. Choosing it for CustomClass4
            ' leaves the CustomClass5 line at axis.[4] as it was.
            If PriPerk1.SelectedItem = "Hybrid Sight" Then
                Dim allArray23() As String = {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].attachment.[0]"}
                Dim i23 As Integer = 0
                While i23 <= (allArray23.Length - 1)
                    If srcFFA.Find((allArray23(i23)), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(allArray23(i23)), allArray23(i23).Length)
                        srcFFA.SelectedText = allArray23(i23) & " hybrid // ["
                    End If
                    i23 += 1
                End While
            End If
            ' Extended Mags for CustomClass4 gives the key, xmags // [ followed by what was there.
            ' A later pick of Thermal makes it the key, thermal // [ xmags // [ and the rest.
            If PriPerk1.SelectedItem = "Extended Mags" Then
                Dim allArray24() As String = {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].attachment.[0]"}
                Dim i24 As Integer = 0
                While i24 <= (allArray24.Length - 1)
                    If srcFFA.Find((allArray24(i24)), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(allArray24(i24)), allArray24(i24).Length)
                        srcFFA.SelectedText = allArray24(i24) & " xmags // ["
                    End If
                    i24 += 1
                End While
            End If
            If PriPerk1.SelectedItem = "Thermal" Then
                Dim allArray25() As String = {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].attachment.[0]"}
                Dim i25 As Integer = 0
                While i25 <= (allArray25.Length - 1)
                    If srcFFA.Find((allArray25(i25)), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(allArray25(i25)), allArray25(i25).Length)
                        srcFFA.SelectedText = allArray25(i25) & " thermal // ["
                    End If
                    i25 += 1
                End While
            End If
            If PriPerk1.SelectedItem = "HAMR Scope" Then
                ' The names allArray16 and i16 are reused from the CustomClass4 Red Dot Sight
                ' branch. A Dim inside an If block is scoped to that block, so the names do not
                ' clash, and this array holds its own key.
                Dim allArray16() As String = {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].attachment.[0]"}
                Dim i16 As Integer = 0
                While i16 <= (allArray16.Length - 1)
                    If srcFFA.Find((allArray16(i16)), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(allArray16(i16)), allArray16(i16).Length)
                        srcFFA.SelectedText = allArray16(i16) & " hamrhybrid // ["
                    End If
                    i16 += 1
                End While
            End If
            ' Find searches the whole text from its start each time, so the position of the caret
            ' or of the current selection in srcFFA has no effect on which line is edited.
            If PriPerk1.SelectedItem = "Holographic Sight" Then
                Dim allArray58() As String = {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].attachment.[0]"}
                Dim i58 As Integer = 0
                While i58 <= (allArray58.Length - 1)
                    If srcFFA.Find((allArray58(i58)), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(allArray58(i58)), allArray58(i58).Length)
                        srcFFA.SelectedText = allArray58(i58) & " eotech // ["
                    End If
                    i58 += 1
                End While
            End If
            ' Rapid Fire closes the CustomClass4 block. The remaining class blocks are still
            ' tested, but lblCCA can equal at most one of the five strings, so at most one block
            ' edits the text per call.
            If PriPerk1.SelectedItem = "Rapid Fire" Then
                Dim allArray59() As String = {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].attachment.[0]"}
                Dim i59 As Integer = 0
                While i59 <= (allArray59.Length - 1)
                    If srcFFA.Find((allArray59(i59)), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(allArray59(i59)), allArray59(i59).Length)
                        srcFFA.SelectedText = allArray59(i59) & " rof // ["
                    End If
                    i59 += 1
                End While
            End If
        End If
        ' CustomClass3 edits axis.[2], with the same item-to-token mapping as the blocks above.
        If lblCCA.Text = "CustomClass3" Then
            ' Example for CustomClass3: a line holding the axis.[2] key followed by thermal
            ' becomes the key, reflex // [ thermal.
            If PriPerk1.SelectedItem = "Red Dot Sight" Then
                ' Each CustomClass3 branch repeats this axis.[2] key in its own array.
                Dim allArray26() As String = {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].attachment.[0]"}
                Dim i26 As Integer = 0
                While i26 <= (allArray26.Length - 1)
                    If srcFFA.Find((allArray26(i26)), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(allArray26(i26)), allArray26(i26).Length)
                        srcFFA.SelectedText = allArray26(i26) & " reflex // ["
                    End If
                    i26 += 1
                End While
            End If
            ' Find returns a character position that is used at once. Text inserted earlier in
            ' srcFFA by a previous call does not matter, because each call looks the key up again
            ' rather than keeping a stored position.
            If PriPerk1.SelectedItem = "ACOG Scope" Then
                Dim allArray27() As String = {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].attachment.[0]"}
                Dim i27 As Integer = 0
                While i27 <= (allArray27.Length - 1)
                    If srcFFA.Find((allArray27(i27)), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(allArray27(i27)), allArray27(i27).Length)
                        srcFFA.SelectedText = allArray27(i27) & " acog // ["
                    End If
                    i27 += 1
                End While
            End If
            If PriPerk1.SelectedItem = "Silencer" Then
                Dim allArray28() As String = {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].attachment.[0]"}
                Dim i28 As Integer = 0
                While i28 <= (allArray28.Length - 1)
                    If srcFFA.Find((allArray28(i28)), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(allArray28(i28)), allArray28(i28).Length)
                        srcFFA.SelectedText = allArray28(i28) & " silencer // ["
                    End If
                    i28 += 1
                End While
            End If
            If PriPerk1.SelectedItem = "Grip" Then
                Dim allArray29() As String = {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].attachment.[0]"}
                Dim i29 As Integer = 0
                While i29 <= (allArray29.Length - 1)
                    If srcFFA.Find((allArray29(i29)), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(allArray29(i29)), allArray29(i29).Length)
                        srcFFA.SelectedText = allArray29(i29) & " grip // ["
                    End If
                    i29 += 1
                End While
            End If
            If PriPerk1.SelectedItem = "Heartbeat Sensor" Then
                Dim allArray30() As String = {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].attachment.[0]"}
                Dim i30 As Integer = 0
                While i30 <= (allArray30.Length - 1)
                    If srcFFA.Find((allArray30(i30)), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(allArray30(i30)), allArray30(i30).Length)
                        srcFFA.SelectedText = allArray30(i30) & " heartbeat // ["
                    End If
                    i30 += 1
                End While
            End If
            ' With Grenade Launcher for CustomClass3, a line holding the key followed by acog
            ' becomes the key, m320 // [ acog.
            If PriPerk1.SelectedItem = "Grenade Launcher" Then
                Dim allArray31() As String = {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].attachment.[0]"}
                Dim i31 As Integer = 0
                While i31 <= (allArray31.Length - 1)
                    If srcFFA.Find((allArray31(i31)), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(allArray31(i31)), allArray31(i31).Length)
                        srcFFA.SelectedText = allArray31(i31) & " m320 // ["
                    End If
                    i31 += 1
                End While
            End If
            If PriPerk1.SelectedItem = "Shoutgun" Then
                Dim allArray32() As String = {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].attachment.[0]"}
                Dim i32 As Integer = 0
                While i32 <= (allArray32.Length - 1)
                    If srcFFA.Find((allArray32(i32)), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(allArray32(i32)), allArray32(i32).Length)
                        srcFFA.SelectedText = allArray32(i32) & " shotgun // ["
                    End If
                    i32 += 1
                End While
            End If
            If PriPerk1.SelectedItem = "Hybrid Sight" Then
                Dim allArray33() As String = {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].attachment.[0]"}
                Dim i33 As Integer = 0
                While i33 <= (allArray33.Length - 1)
                    If srcFFA.Find((allArray33(i33)), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(allArray33(i33)), allArray33(i33).Length)
                        srcFFA.SelectedText = allArray33(i33) & " hybrid // ["
                    End If
                    i33 += 1
                End While
            End If
            ' Extended Mags for CustomClass3 writes into the axis.[2] line only. The lines for the
            ' other four classes keep whatever they held.
            If PriPerk1.SelectedItem = "Extended Mags" Then
                Dim allArray34() As String = {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].attachment.[0]"}
                Dim i34 As Integer = 0
                While i34 <= (allArray34.Length - 1)
                    If srcFFA.Find((allArray34(i34)), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(allArray34(i34)), allArray34(i34).Length)
                        srcFFA.SelectedText = allArray34(i34) & " xmags // ["
                    End If
                    i34 += 1
                End While
            End If
            If PriPerk1.SelectedItem = "Thermal" Then
                Dim allArray35() As String = {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].attachment.[0]"}
                Dim i35 As Integer = 0
                While i35 <= (allArray35.Length - 1)
                    If srcFFA.Find((allArray35(i35)), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(allArray35(i35)), allArray35(i35).Length)
                        srcFFA.SelectedText = allArray35(i35) & " thermal // ["
                    End If
                    i35 += 1
                End While
            End If
            If PriPerk1.SelectedItem = "HAMR Scope" Then
                ' allArray16 here is local to this If block and holds the axis.[2] key.
                Dim allArray16() As String = {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].attachment.[0]"}
                Dim i16 As Integer = 0
                While i16 <= (allArray16.Length - 1)
                    If srcFFA.Find((allArray16(i16)), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(allArray16(i16)), allArray16(i16).Length)
                        srcFFA.SelectedText = allArray16(i16) & " hamrhybrid // ["
                    End If
                    i16 += 1
                End While
            End If
            If PriPerk1.SelectedItem = "Holographic Sight" Then
                Dim allArray60() As String = {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].attachment.[0]"}
                Dim i60 As Integer = 0
                While i60 <= (allArray60.Length - 1)
                    If srcFFA.Find((allArray60(i60)), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(allArray60(i60)), allArray60(i60).Length)
                        srcFFA.SelectedText = allArray60(i60) & " eotech // ["
                    End If
                    i60 += 1
                End While
            End If
            If PriPerk1.SelectedItem = "Rapid Fire" Then
                Dim allArray61() As String = {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].attachment.[0]"}
                Dim i61 As Integer = 0
                While i61 <= (allArray61.Length - 1)
                    If srcFFA.Find((allArray61(i61)), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(allArray61(i61)), allArray61(i61).Length)
                        srcFFA.SelectedText = allArray61(i61) & " rof // ["
                    End If
                    i61 += 1
                End While
            End If
        End If
        ' CustomClass2 edits axis.[1], with the same item-to-token mapping as the blocks above.
        If lblCCA.Text = "CustomClass2" Then
            ' Example for CustomClass2: a line holding the axis.[1] key followed by silencer
            ' becomes the key, reflex // [ silencer.
            If PriPerk1.SelectedItem = "Red Dot Sight" Then
                ' All thirteen CustomClass2 branches hold their own copy of this axis.[1] key.
                Dim allArray36() As String = {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].attachment.[0]"}
                Dim i36 As Integer = 0
                While i36 <= (allArray36.Length - 1)
                    If srcFFA.Find((allArray36(i36)), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(allArray36(i36)), allArray36(i36).Length)
                        srcFFA.SelectedText = allArray36(i36) & " reflex // ["
                    End If
                    i36 += 1
                End While
            End If
            ' If srcFFA does not contain the axis.[1] key at all, every branch of this block falls
            ' through. The only visible effects of the call are then the new preview image and the
            ' pruned PriPerk2.
            If PriPerk1.SelectedItem = "ACOG Scope" Then
                Dim allArray37() As String = {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].attachment.[0]"}
                Dim i37 As Integer = 0
                While i37 <= (allArray37.Length - 1)
                    If srcFFA.Find((allArray37(i37)), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(allArray37(i37)), allArray37(i37).Length)
                        srcFFA.SelectedText = allArray37(i37) & " acog // ["
                    End If
                    i37 += 1
                End While
            End If
            If PriPerk1.SelectedItem = "Silencer" Then
                Dim allArray38() As String = {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].attachment.[0]"}
                Dim i38 As Integer = 0
                While i38 <= (allArray38.Length - 1)
                    If srcFFA.Find((allArray38(i38)), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(allArray38(i38)), allArray38(i38).Length)
                        srcFFA.SelectedText = allArray38(i38) & " silencer // ["
                    End If
                    i38 += 1
                End While
            End If
            If PriPerk1.SelectedItem = "Grip" Then
                Dim allArray39() As String = {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].attachment.[0]"}
                Dim i39 As Integer = 0
                While i39 <= (allArray39.Length - 1)
                    If srcFFA.Find((allArray39(i39)), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(allArray39(i39)), allArray39(i39).Length)
                        srcFFA.SelectedText = allArray39(i39) & " grip // ["
                    End If
                    i39 += 1
                End While
            End If
            If PriPerk1.SelectedItem = "Heartbeat Sensor" Then
                Dim allArray40() As String = {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].attachment.[0]"}
                Dim i40 As Integer = 0
                While i40 <= (allArray40.Length - 1)
                    If srcFFA.Find((allArray40(i40)), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(allArray40(i40)), allArray40(i40).Length)
                        srcFFA.SelectedText = allArray40(i40) & " heartbeat // ["
                    End If
                    i40 += 1
                End While
            End If
            If PriPerk1.SelectedItem = "Grenade Launcher" Then
                Dim allArray41() As String = {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].attachment.[0]"}
                Dim i41 As Integer = 0
                While i41 <= (allArray41.Length - 1)
                    If srcFFA.Find((allArray41(i41)), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(allArray41(i41)), allArray41(i41).Length)
                        srcFFA.SelectedText = allArray41(i41) & " m320 // ["
                    End If
                    i41 += 1
                End While
            End If
            If PriPerk1.SelectedItem = "Shoutgun" Then
                Dim allArray42() As String = {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].attachment.[0]"}
                Dim i42 As Integer = 0
                While i42 <= (allArray42.Length - 1)
                    If srcFFA.Find((allArray42(i42)), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(allArray42(i42)), allArray42(i42).Length)
                        srcFFA.SelectedText = allArray42(i42) & " shotgun // ["
                    End If
                    i42 += 1
                End While
            End If
            ' Going from Hybrid Sight to HAMR Scope for CustomClass2 gives the key, hamrhybrid //
            ' [ hybrid // [ followed by the earlier text.
            If PriPerk1.SelectedItem = "Hybrid Sight" Then
                Dim allArray43() As String = {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].attachment.[0]"}
                Dim i43 As Integer = 0
                While i43 <= (allArray43.Length - 1)
                    If srcFFA.Find((allArray43(i43)), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(allArray43(i43)), allArray43(i43).Length)
                        srcFFA.SelectedText = allArray43(i43) & " hybrid // ["
                    End If
                    i43 += 1
                End While
            End If
            If PriPerk1.SelectedItem = "Extended Mags" Then
                Dim allArray44() As String = {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].attachment.[0]"}
                Dim i44 As Integer = 0
                While i44 <= (allArray44.Length - 1)
                    If srcFFA.Find((allArray44(i44)), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(allArray44(i44)), allArray44(i44).Length)
                        srcFFA.SelectedText = allArray44(i44) & " xmags // ["
                    End If
                    i44 += 1
                End While
            End If
            If PriPerk1.SelectedItem = "Thermal" Then
                Dim allArray45() As String = {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].attachment.[0]"}
                Dim i45 As Integer = 0
                While i45 <= (allArray45.Length - 1)
                    If srcFFA.Find((allArray45(i45)), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(allArray45(i45)), allArray45(i45).Length)
                        srcFFA.SelectedText = allArray45(i45) & " thermal // ["
                    End If
                    i45 += 1
                End While
            End If
            If PriPerk1.SelectedItem = "HAMR Scope" Then
                ' allArray16 here is local to this If block and holds the axis.[1] key.
                Dim allArray16() As String = {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].attachment.[0]"}
                Dim i16 As Integer = 0
                While i16 <= (allArray16.Length - 1)
                    If srcFFA.Find((allArray16(i16)), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(allArray16(i16)), allArray16(i16).Length)
                        srcFFA.SelectedText = allArray16(i16) & " hamrhybrid // ["
                    End If
                    i16 += 1
                End While
            End If
            If PriPerk1.SelectedItem = "Holographic Sight" Then
                Dim allArray62() As String = {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].attachment.[0]"}
                Dim i62 As Integer = 0
                While i62 <= (allArray62.Length - 1)
                    If srcFFA.Find((allArray62(i62)), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(allArray62(i62)), allArray62(i62).Length)
                        srcFFA.SelectedText = allArray62(i62) & " eotech // ["
                    End If
                    i62 += 1
                End While
            End If
            If PriPerk1.SelectedItem = "Rapid Fire" Then
                Dim allArray63() As String = {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].attachment.[0]"}
                Dim i63 As Integer = 0
                While i63 <= (allArray63.Length - 1)
                    If srcFFA.Find((allArray63(i63)), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(allArray63(i63)), allArray63(i63).Length)
                        srcFFA.SelectedText = allArray63(i63) & " rof // ["
                    End If
                    i63 += 1
                End While
            End If
        End If
        ' CustomClass1 edits axis.[0], with the same item-to-token mapping as the blocks above.
        If lblCCA.Text = "CustomClass1" Then
            ' Example for CustomClass1: a line holding the axis.[0] key followed by rof becomes
            ' the key, reflex // [ rof. The key holds axis.[0] and attachment.[0] together, so
            ' lines for other classes, or lines ending in a different attachment index, do not
            ' match it.
            If PriPerk1.SelectedItem = "Red Dot Sight" Then
                ' Each CustomClass1 branch holds its own copy of this axis.[0] key.
                Dim allArray46() As String = {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].attachment.[0]"}
                Dim i46 As Integer = 0
                While i46 <= (allArray46.Length - 1)
                    If srcFFA.Find((allArray46(i46)), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(allArray46(i46)), allArray46(i46).Length)
                        srcFFA.SelectedText = allArray46(i46) & " reflex // ["
                    End If
                    i46 += 1
                End While
            End If
            If PriPerk1.SelectedItem = "ACOG Scope" Then
                Dim allArray47() As String = {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].attachment.[0]"}
                Dim i47 As Integer = 0
                While i47 <= (allArray47.Length - 1)
                    If srcFFA.Find((allArray47(i47)), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(allArray47(i47)), allArray47(i47).Length)
                        srcFFA.SelectedText = allArray47(i47) & " acog // ["
                    End If
                    i47 += 1
                End While
            End If
            If PriPerk1.SelectedItem = "Silencer" Then
                Dim allArray48() As String = {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].attachment.[0]"}
                Dim i48 As Integer = 0
                While i48 <= (allArray48.Length - 1)
                    If srcFFA.Find((allArray48(i48)), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(allArray48(i48)), allArray48(i48).Length)
                        srcFFA.SelectedText = allArray48(i48) & " silencer // ["
                    End If
                    i48 += 1
                End While
            End If
            ' Grip for CustomClass1: a line holding the key followed by acog becomes the key, grip
            ' // [ acog.
            If PriPerk1.SelectedItem = "Grip" Then
                Dim allArray49() As String = {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].attachment.[0]"}
                Dim i49 As Integer = 0
                While i49 <= (allArray49.Length - 1)
                    If srcFFA.Find((allArray49(i49)), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(allArray49(i49)), allArray49(i49).Length)
                        srcFFA.SelectedText = allArray49(i49) & " grip // ["
                    End If
                    i49 += 1
                End While
            End If
            If PriPerk1.SelectedItem = "Heartbeat Sensor" Then
                Dim allArray50() As String = {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].attachment.[0]"}
                Dim i50 As Integer = 0
                While i50 <= (allArray50.Length - 1)
                    If srcFFA.Find((allArray50(i50)), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(allArray50(i50)), allArray50(i50).Length)
                        srcFFA.SelectedText = allArray50(i50) & " heartbeat // ["
                    End If
                    i50 += 1
                End While
            End If
            If PriPerk1.SelectedItem = "Grenade Launcher" Then
                Dim allArray51() As String = {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].attachment.[0]"}
                Dim i51 As Integer = 0
                While i51 <= (allArray51.Length - 1)
                    If srcFFA.Find((allArray51(i51)), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(allArray51(i51)), allArray51(i51).Length)
                        srcFFA.SelectedText = allArray51(i51) & " m320 // ["
                    End If
                    i51 += 1
                End While
            End If
            If PriPerk1.SelectedItem = "Shoutgun" Then
                Dim allArray52() As String = {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].attachment.[0]"}
                Dim i52 As Integer = 0
                While i52 <= (allArray52.Length - 1)
                    If srcFFA.Find((allArray52(i52)), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(allArray52(i52)), allArray52(i52).Length)
                        srcFFA.SelectedText = allArray52(i52) & " shotgun // ["
                    End If
                    i52 += 1
                End While
            End If
            ' Hybrid Sight for CustomClass1, after an earlier acog, gives the key, hybrid // [
            ' acog. PriPerk2 then loses all six optics in the step below.
            If PriPerk1.SelectedItem = "Hybrid Sight" Then
                Dim allArray53() As String = {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].attachment.[0]"}
                Dim i53 As Integer = 0
                While i53 <= (allArray53.Length - 1)
                    If srcFFA.Find((allArray53(i53)), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(allArray53(i53)), allArray53(i53).Length)
                        srcFFA.SelectedText = allArray53(i53) & " hybrid // ["
                    End If
                    i53 += 1
                End While
            End If
            If PriPerk1.SelectedItem = "Extended Mags" Then
                Dim allArray54() As String = {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].attachment.[0]"}
                Dim i54 As Integer = 0
                While i54 <= (allArray54.Length - 1)
                    If srcFFA.Find((allArray54(i54)), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(allArray54(i54)), allArray54(i54).Length)
                        srcFFA.SelectedText = allArray54(i54) & " xmags // ["
                    End If
                    i54 += 1
                End While
            End If
            If PriPerk1.SelectedItem = "Thermal" Then
                Dim allArray55() As String = {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].attachment.[0]"}
                Dim i55 As Integer = 0
                While i55 <= (allArray55.Length - 1)
                    If srcFFA.Find((allArray55(i55)), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(allArray55(i55)), allArray55(i55).Length)
                        srcFFA.SelectedText = allArray55(i55) & " thermal // ["
                    End If
                    i55 += 1
                End While
            End If
            If PriPerk1.SelectedItem = "HAMR Scope" Then
                ' allArray16 here is local to this If block and holds the axis.[0] key.
                Dim allArray16() As String = {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].attachment.[0]"}
                Dim i16 As Integer = 0
                While i16 <= (allArray16.Length - 1)
                    If srcFFA.Find((allArray16(i16)), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(allArray16(i16)), allArray16(i16).Length)
                        srcFFA.SelectedText = allArray16(i16) & " hamrhybrid // ["
                    End If
                    i16 += 1
                End While
            End If
            If PriPerk1.SelectedItem = "Holographic Sight" Then
                Dim allArray64() As String = {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].attachment.[0]"}
                Dim i64 As Integer = 0
                While i64 <= (allArray64.Length - 1)
                    If srcFFA.Find((allArray64(i64)), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(allArray64(i64)), allArray64(i64).Length)
                        srcFFA.SelectedText = allArray64(i64) & " eotech // ["
                    End If
                    i64 += 1
                End While
            End If
            ' Rapid Fire is the last branch of the last class block. From here on the handler no
            ' longer reads lblCCA.
            If PriPerk1.SelectedItem = "Rapid Fire" Then
                Dim allArray65() As String = {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].attachment.[0]"}
                Dim i65 As Integer = 0
                While i65 <= (allArray65.Length - 1)
                    If srcFFA.Find((allArray65(i65)), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(allArray65(i65)), allArray65(i65).Length)
                        srcFFA.SelectedText = allArray65(i65) & " rof // ["
                    End If
                    i65 += 1
                End While
            End If
        End If
        ' The preview and the PriPerk2 pruning run for every class, and they always target
        ' Team1Class1.ImgAuf whatever lblCCA holds. The entries removed on the last change come
        ' back at the end of PriPerk2, unless a weapon pick has refilled it since, before the new
        ' choice removes its own.
        If PriPerk2.Items.Cast(Of Object)().SequenceEqual(pri2Left) Then
            ' Entries go back one by one with Add, so they land after the remaining items, in the
            ' order pri2Removed holds them. Example: PriPerk2 held Red Dot Sight, Silencer, Grip,
            ' and a Red Dot Sight pick left Silencer, Grip. Picking Silencer next puts Red Dot
            ' Sight back at the end, giving Silencer, Grip, Red Dot Sight, and only then is
            ' Silencer taken out.
            For Each item As Object In pri2Removed
                PriPerk2.Items.Add(item)
            Next
        End If
        ' This snapshot is taken after the restore and before any removal. Comparing it with the
        ' list at the end therefore yields exactly what this call removed.
        Dim pri2Before As Object() = PriPerk2.Items.Cast(Of Object)().ToArray()
        ' Each branch from here sets one image on Team1Class1.ImgAuf. An item matching none of the
        ' branches keeps the previous image and removes nothing from PriPerk2.
        If PriPerk1.SelectedItem = "Red Dot Sight" Then
            Team1Class1.ImgAuf.Image = My.Resources.reddot
            ' Any optic choice (Red Dot Sight, HAMR Scope, ACOG Scope, Holographic Sight, Hybrid
            ' Sight, Thermal) removes all six optics from PriPerk2, so the second slot cannot also
            ' hold a sight. Items.Remove does nothing when the entry is not in the list, so these
            ' calls need no presence check.
            PriPerk2.Items.Remove("Red Dot Sight")
            PriPerk2.Items.Remove("HAMR Scope")
            PriPerk2.Items.Remove("ACOG Scope")
            PriPerk2.Items.Remove("Holographic Sight")
            PriPerk2.Items.Remove("Hybrid Sight")
            PriPerk2.Items.Remove("Thermal")
        End If
        ' The six Remove calls are repeated in each optic branch. Adding a seventh optic means
        ' adding its Remove to every optic branch and giving it a branch of its own.
        If PriPerk1.SelectedItem = "HAMR Scope" Then
            Team1Class1.ImgAuf.Image = My.Resources.hamr
            PriPerk2.Items.Remove("Red Dot Sight")
            PriPerk2.Items.Remove("HAMR Scope")
            PriPerk2.Items.Remove("ACOG Scope")
            PriPerk2.Items.Remove("Holographic Sight")
            PriPerk2.Items.Remove("Hybrid Sight")
            PriPerk2.Items.Remove("Thermal")
        End If
        ' A non-optic attachment removes only its own entry from PriPerk2, so the same attachment
        ' cannot be picked in both slots.
        If PriPerk1.SelectedItem = "Silencer" Then
            ' Silencer removes only its own entry, so every optic stays available in PriPerk2.
            Team1Class1.ImgAuf.Image = My.Resources.Silencer
            PriPerk2.Items.Remove("Silencer")
        End If
        If PriPerk1.SelectedItem = "Grip" Then
            Team1Class1.ImgAuf.Image = My.Resources.griff
            PriPerk2.Items.Remove("Grip")
        End If
        ' PriPerk2 is matched by display text, so the m320 token written above plays no part here.
        ' Only the Grenade Launcher entry itself is removed.
        If PriPerk1.SelectedItem = "Grenade Launcher" Then
            Team1Class1.ImgAuf.Image = My.Resources.granad
            PriPerk2.Items.Remove("Grenade Launcher")
        End If
        If PriPerk1.SelectedItem = "ACOG Scope" Then
            Team1Class1.ImgAuf.Image = My.Resources.acog
            PriPerk2.Items.Remove("Red Dot Sight")
            PriPerk2.Items.Remove("HAMR Scope")
            PriPerk2.Items.Remove("ACOG Scope")
            PriPerk2.Items.Remove("Holographic Sight")
            PriPerk2.Items.Remove("Hybrid Sight")
            PriPerk2.Items.Remove("Thermal")
        End If
        If PriPerk1.SelectedItem = "Heartbeat Sensor" Then
            Team1Class1.ImgAuf.Image = My.Resources.Heartbeat
            PriPerk2.Items.Remove("Heartbeat Sensor")
        End If
        If PriPerk1.SelectedItem = "Holographic Sight" Then
            Team1Class1.ImgAuf.Image = My.Resources.Holographic
            PriPerk2.Items.Remove("Red Dot Sight")
            PriPerk2.Items.Remove("HAMR Scope")
            PriPerk2.Items.Remove("ACOG Scope")
            PriPerk2.Items.Remove("Holographic Sight")
            PriPerk2.Items.Remove("Hybrid Sight")
            PriPerk2.Items.Remove("Thermal")
        End If
        If PriPerk1.SelectedItem = "Grip" Then
            Team1Class1.ImgAuf.Image = My.Resources.griff
            PriPerk2.Items.Remove("Grip")
        End If
        If PriPerk1.SelectedItem = "Shoutgun" Then
            Team1Class1.ImgAuf.Image = My.Resources.MW3_Shotgun_attachment
            PriPerk2.Items.Remove("Shoutgun")
        End If
        If PriPerk1.SelectedItem = "Hybrid Sight" Then
            Team1Class1.ImgAuf.Image = My.Resources.Hybrid
            PriPerk2.Items.Remove("Red Dot Sight")
            PriPerk2.Items.Remove("HAMR Scope")
            PriPerk2.Items.Remove("ACOG Scope")
            PriPerk2.Items.Remove("Holographic Sight")
            PriPerk2.Items.Remove("Hybrid Sight")
            PriPerk2.Items.Remove("Thermal")
        End If
        If PriPerk1.SelectedItem = "Extended Mags" Then
            Team1Class1.ImgAuf.Image = My.Resources.Mags
            PriPerk2.Items.Remove("Extended Mags")
        End If
        ' Thermal counts as an optic here even though its name contains neither Sight nor Scope,
        ' so picking it removes every sight from PriPerk2 as well.
        If PriPerk1.SelectedItem = "Thermal" Then
            Team1Class1.ImgAuf.Image = My.Resources.Thermal
            PriPerk2.Items.Remove("Red Dot Sight")
            PriPerk2.Items.Remove("HAMR Scope")
            PriPerk2.Items.Remove("ACOG Scope")
            PriPerk2.Items.Remove("Holographic Sight")
            PriPerk2.Items.Remove("Hybrid Sight")
            PriPerk2.Items.Remove("Thermal")
        End If
        ' Rapid Fire is the last branch. After it, PriPerk2 holds the list this call leaves
        ' behind.
        If PriPerk1.SelectedItem = "Rapid Fire" Then
            Team1Class1.ImgAuf.Image = My.Resources.Rapid
            PriPerk2.Items.Remove("Rapid Fire")
        End If
        ' If a weapon pick refills PriPerk2 after this point, the next call's comparison with this
        ' snapshot fails. The stale pri2Removed is then dropped without being added and is
        ' recomputed at the end of that call.
        pri2Left = PriPerk2.Items.Cast(Of Object)().ToArray()
        ' Except compares entries by value and yields each one once, in the order of pri2Before.
        ' Example: before holding Red Dot Sight, Silencer, Grip, ACOG Scope and left holding
        ' Silencer, Grip, it gives Red Dot Sight, ACOG Scope. If nothing was removed, pri2Removed
        ' becomes empty and the next restore adds nothing.
        pri2Removed = pri2Before.Except(pri2Left).ToArray()
    End Sub
End Class
