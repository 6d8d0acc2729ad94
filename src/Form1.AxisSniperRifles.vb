Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "funtions4sniper2"
    ''' <summary>
    ''' Handles a new sniper pick. lblCCA.Text selects which class entry in srcFFA is rewritten,
    ''' then the rifle's picture and attachment lists are refreshed. Any item other than the six
    ''' names compared below leaves the text and the lists as they were.
    ''' </summary>
    Private Sub Sniper_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sniper.SelectedIndexChanged
        '---Sniper 4---
        If lblCCA.Text = "CustomClass5" Then
            ' CustomClass5 writes to axis.[4]. Every CustomClassN section writes to axis.[N-1], so
            ' the label text and the bracket index must change together.
            If Sniper.SelectedItem = "BARETTKAL.50" Then
                ' The array holds a single key, so the loop runs once. Each key added here would
                ' be rewritten with the same weapon.
                Dim riche() As String = {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].weapon"}
                For aa = 0 To riche.Length - 1
                    ' The search is case-sensitive and returns -1 when the key is absent. In that
                    ' case nothing is written and no message is shown. Find returns only the first
                    ' match, so only the first line with this key is changed.
                    If srcFFA.Find(riche(aa), RichTextBoxFinds.MatchCase) <> -1 Then
                        ' The selection covers only the key's own length. Whatever followed the
                        ' key on that line stays in place after the inserted text.
                        srcFFA.Select(srcFFA.Find(riche(aa)), riche(aa).Length)
                        ' The replacement begins with the key itself, so the next pick can find
                        ' the key again. The weapon id and " // [" are inserted right after it,
                        ' and the old value stays behind them. For example, "...weapon iw5_msr"
                        ' becomes "...weapon iw5_rsass // [ iw5_msr" after RSASS is picked.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].weapon iw5_barrett // ["
                    End If
                Next
            End If
            ' The list text "L118A" is written as iw5_l96a1. The list item must equal this string
            ' for the branch to run, while the config gets the id.
            If Sniper.SelectedItem = "L118A" Then
                ' Each branch declares its own richb inside its If block, so reusing the name in
                ' the next branch causes no clash. If the key text here changes, the literal
                ' assigned a few lines down has to change with it.
                Dim richb() As String = {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].weapon"}
                ' With one key, richb.Length - 1 is 0, so the body runs once with ab = 0. An empty
                ' array would give an upper bound of -1 and skip the body entirely.
                For ab = 0 To richb.Length - 1
                    ' This first Find scans the whole text from the start and serves only as a
                    ' presence test. RichTextBox.Find also highlights a match when it finds one,
                    ' so srcFFA's selection already moves here.
                    If srcFFA.Find(richb(ab), RichTextBoxFinds.MatchCase) <> -1 Then
                        ' The key is 61 characters long. If it starts at offset 200, the selection
                        ' spans offsets 200 through 260, and a second Find call supplies that
                        ' start offset.
                        srcFFA.Select(srcFFA.Find(richb(ab)), richb(ab).Length)
                        ' Writing SelectedText replaces the 61 selected characters with this
                        ' 76-character literal. Everything after the key, on this line and below,
                        ' therefore moves right by 15 characters, the length of " iw5_l96a1 // [".
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].weapon iw5_l96a1 // ["
                    End If
                Next
            End If
            ' The list text "DRAGUNOW" is written as iw5_dragunov. The list item must keep this
            ' exact text for the branch to match.
            If Sniper.SelectedItem = "DRAGUNOW" Then
                ' A new pick for a class that already holds an id adds another prefix. After L118A
                ' and then DRAGUNOW, "key x" reads "key iw5_dragunov // [ iw5_l96a1 // [ x". This
                ' handler never removes an earlier id.
                Dim richb() As String = {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].weapon"}
                For ab = 0 To richb.Length - 1
                    ' MatchCase is the only option passed, so the search is not limited to whole
                    ' words. Any earlier text that begins with this 61-character key, such as a
                    ' longer key sharing the prefix, is hit first.
                    If srcFFA.Find(richb(ab), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(richb(ab)), richb(ab).Length)
                        ' Here the inserted suffix " iw5_dragunov // [" is 18 characters, so the
                        ' text after the key shifts by 18 rather than 15.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].weapon iw5_dragunov // ["
                    End If
                Next
            End If
            ' AS50 is written as iw5_as50.
            If Sniper.SelectedItem = "AS50" Then
                ' Only the id at the end of the replacement literal sets the AS50 branch apart
                ' from the others in this section. The key, the loop and the search are the same.
                Dim richb() As String = {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].weapon"}
                For ab = 0 To richb.Length - 1
                    ' When the key is missing, this test fails on every pick. The class's entry in
                    ' srcFFA then stays as it was, while the picture and lists further down still
                    ' update.
                    If srcFFA.Find(richb(ab), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(richb(ab)), richb(ab).Length)
                        ' The suffix " iw5_as50 // [" adds 14 characters to the line on each AS50
                        ' pick.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].weapon iw5_as50 // ["
                    End If
                Next
            End If
            ' RSASS is written as iw5_rsass.
            If Sniper.SelectedItem = "RSASS" Then
                ' When the key is found, the Select call below replaces whatever caret position or
                ' selection the user had in srcFFA.
                Dim richb() As String = {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].weapon"}
                For ab = 0 To richb.Length - 1
                    If srcFFA.Find(richb(ab), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(richb(ab)), richb(ab).Length)
                        ' Assigning SelectedText changes srcFFA's text, so it raises srcFFA's
                        ' TextChanged event once for each pick that finds the key.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].weapon iw5_rsass // ["
                    End If
                Next
            End If
            ' MSR is written as iw5_msr.
            If Sniper.SelectedItem = "MSR" Then
                ' MSR is the last of the six names compared in each class section. A seventh rifle
                ' needs a new branch in each of the five sections, plus one in the refresh part at
                ' the end.
                Dim richb() As String = {"gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].weapon"}
                For ab = 0 To richb.Length - 1
                    If srcFFA.Find(richb(ab), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(richb(ab)), richb(ab).Length)
                        ' No branch checks the current value, so picking the same rifle again
                        ' still inserts. After three MSR picks the entry reads "key iw5_msr // [
                        ' iw5_msr // [ iw5_msr // [ x".
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[4].class.weaponSetups.[0].weapon iw5_msr // ["
                    End If
                Next
            End If
        End If

        '---Sniper 3---
        If lblCCA.Text = "CustomClass4" Then
            ' CustomClass4 writes to axis.[3]. Only the axis key with weaponSetups.[0] is
            ' searched.
            If Sniper.SelectedItem = "BARETTKAL.50" Then
                ' This section matches the CustomClass5 one, except that every [4] becomes [3] in
                ' both the key and the replacement. An edit to one section has to be repeated in
                ' the other four.
                Dim richa() As String = {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].weapon"}
                For aa = 0 To richa.Length - 1
                    ' The [3] in the key keeps this search from landing on the axis.[4] entry,
                    ' because the two keys differ at that character.
                    If srcFFA.Find(richa(aa), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(richa(aa)), richa(aa).Length)
                        ' The BARETTKAL.50 pick writes iw5_barrett. Its 17-character suffix "
                        ' iw5_barrett // [" is inserted right after the key.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].weapon iw5_barrett // ["
                    End If
                Next
            End If
            ' These are plain If blocks, not ElseIf, so each test runs even after an earlier one
            ' matched. Only one can be true, because SelectedItem holds a single value.
            If Sniper.SelectedItem = "L118A" Then
                Dim richb() As String = {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].weapon"}
                For ab = 0 To richb.Length - 1
                    If srcFFA.Find(richb(ab), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(richb(ab)), richb(ab).Length)
                        ' The [3] appears twice in each branch: in the key array and in this
                        ' literal. If only the literal changes, the next pick finds the axis.[3]
                        ' key and writes another class's key text in its place, and the axis.[3]
                        ' entry can no longer be found.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].weapon iw5_l96a1 // ["
                    End If
                Next
            End If
            ' DRAGUNOW writes iw5_dragunov into the axis.[3] entry only while the label reads
            ' CustomClass4. The same list text writes into axis.[4] when the label reads
            ' CustomClass5.
            If Sniper.SelectedItem = "DRAGUNOW" Then
                Dim richb() As String = {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].weapon"}
                For ab = 0 To richb.Length - 1
                    If srcFFA.Find(richb(ab), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(richb(ab)), richb(ab).Length)
                        ' The inserted literal is 79 characters: the 61-character key plus the
                        ' 18-character suffix.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].weapon iw5_dragunov // ["
                    End If
                Next
            End If
            ' Which class receives AS50 depends only on lblCCA.Text at the moment of the pick.
            ' Changing the label later does not move an id that was already written.
            If Sniper.SelectedItem = "AS50" Then
                Dim richb() As String = {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].weapon"}
                For ab = 0 To richb.Length - 1
                    If srcFFA.Find(richb(ab), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(richb(ab)), richb(ab).Length)
                        ' A second AS50 pick for this class inserts " iw5_as50 // [" again, so the
                        ' entry grows by 14 characters each time, even when the rifle is
                        ' unchanged.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].weapon iw5_as50 // ["
                    End If
                Next
            End If
            If Sniper.SelectedItem = "RSASS" Then
                Dim richb() As String = {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].weapon"}
                For ab = 0 To richb.Length - 1
                    If srcFFA.Find(richb(ab), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(richb(ab)), richb(ab).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].weapon iw5_rsass // ["
                    End If
                Next
            End If
            ' As in the other sections, a rifle name that matches here also triggers the picture
            ' and list refresh at the end of the handler.
            If Sniper.SelectedItem = "MSR" Then
                Dim richb() As String = {"gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].weapon"}
                For ab = 0 To richb.Length - 1
                    If srcFFA.Find(richb(ab), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(richb(ab)), richb(ab).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[3].class.weaponSetups.[0].weapon iw5_msr // ["
                    End If
                Next
            End If
        End If

        '---Sniper 2---
        If lblCCA.Text = "CustomClass3" Then
            ' CustomClass3 writes to axis.[2].
            If Sniper.SelectedItem = "BARETTKAL.50" Then
                ' lblCCA.Text is compared with plain =, so a label with leading or trailing
                ' spaces, such as " CustomClass3", matches none of the five sections.
                Dim richa() As String = {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].weapon"}
                For aa = 0 To richa.Length - 1
                    If srcFFA.Find(richa(aa), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(richa(aa)), richa(aa).Length)
                        ' The key for this class contains "axis.[2]". If srcFFA has no such line,
                        ' this pick writes nothing, even though lblCCA still selected this
                        ' section.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].weapon iw5_barrett // ["
                    End If
                Next
            End If
            If Sniper.SelectedItem = "L118A" Then
                Dim richb() As String = {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].weapon"}
                For ab = 0 To richb.Length - 1
                    If srcFFA.Find(richb(ab), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(richb(ab)), richb(ab).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].weapon iw5_l96a1 // ["
                    End If
                Next
            End If
            If Sniper.SelectedItem = "DRAGUNOW" Then
                Dim richb() As String = {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].weapon"}
                For ab = 0 To richb.Length - 1
                    If srcFFA.Find(richb(ab), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(richb(ab)), richb(ab).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].weapon iw5_dragunov // ["
                    End If
                Next
            End If
            If Sniper.SelectedItem = "AS50" Then
                Dim richb() As String = {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].weapon"}
                For ab = 0 To richb.Length - 1
                    If srcFFA.Find(richb(ab), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(richb(ab)), richb(ab).Length)
                        ' If the key ends the text with nothing after it, the result ends in
                        ' "iw5_as50 // [" with no old value behind the bracket.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].weapon iw5_as50 // ["
                    End If
                Next
            End If
            If Sniper.SelectedItem = "RSASS" Then
                Dim richb() As String = {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].weapon"}
                For ab = 0 To richb.Length - 1
                    If srcFFA.Find(richb(ab), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(richb(ab)), richb(ab).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].weapon iw5_rsass // ["
                    End If
                Next
            End If
            ' Suppose the class-3 line is "key iw5_as50". An MSR pick here turns it into "key
            ' iw5_msr // [ iw5_as50".
            If Sniper.SelectedItem = "MSR" Then
                Dim richb() As String = {"gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].weapon"}
                For ab = 0 To richb.Length - 1
                    If srcFFA.Find(richb(ab), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(richb(ab)), richb(ab).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[2].class.weaponSetups.[0].weapon iw5_msr // ["
                    End If
                Next
            End If
        End If

        '---Sniper 1---
        If lblCCA.Text = "CustomClass2" Then
            ' CustomClass2 writes to axis.[1].
            If Sniper.SelectedItem = "BARETTKAL.50" Then
                ' The key array is rebuilt on every pick and keeps no state between calls. The
                ' only record of past picks is the text in srcFFA itself.
                Dim richa() As String = {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].weapon"}
                For aa = 0 To richa.Length - 1
                    ' Find returns a zero-based character index, and a key at the very start of
                    ' srcFFA gives 0. That is why the test compares against -1 and not 0.
                    If srcFFA.Find(richa(aa), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(richa(aa)), richa(aa).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].weapon iw5_barrett // ["
                    End If
                Next
            End If
            If Sniper.SelectedItem = "L118A" Then
                Dim richb() As String = {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].weapon"}
                For ab = 0 To richb.Length - 1
                    If srcFFA.Find(richb(ab), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(richb(ab)), richb(ab).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].weapon iw5_l96a1 // ["
                    End If
                Next
            End If
            If Sniper.SelectedItem = "DRAGUNOW" Then
                Dim richb() As String = {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].weapon"}
                For ab = 0 To richb.Length - 1
                    If srcFFA.Find(richb(ab), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(richb(ab)), richb(ab).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].weapon iw5_dragunov // ["
                    End If
                Next
            End If
            ' Each search restarts at offset 0. Edits made earlier in srcFFA, for example by picks
            ' for other classes, change only where the key is found, not whether it is found.
            If Sniper.SelectedItem = "AS50" Then
                Dim richb() As String = {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].weapon"}
                For ab = 0 To richb.Length - 1
                    If srcFFA.Find(richb(ab), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(richb(ab)), richb(ab).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].weapon iw5_as50 // ["
                    End If
                Next
            End If
            If Sniper.SelectedItem = "RSASS" Then
                Dim richb() As String = {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].weapon"}
                For ab = 0 To richb.Length - 1
                    If srcFFA.Find(richb(ab), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(richb(ab)), richb(ab).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].weapon iw5_rsass // ["
                    End If
                Next
            End If
            If Sniper.SelectedItem = "MSR" Then
                Dim richb() As String = {"gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].weapon"}
                For ab = 0 To richb.Length - 1
                    If srcFFA.Find(richb(ab), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(richb(ab)), richb(ab).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[1].class.weaponSetups.[0].weapon iw5_msr // ["
                    End If
                Next
            End If
        End If

        '---Sniper 5---
        If lblCCA.Text = "CustomClass1" Then
            ' CustomClass1 writes to axis.[0]. Only one lblCCA value can match, so at most one
            ' class section runs per pick.
            If Sniper.SelectedItem = "BARETTKAL.50" Then
                ' Only the class index varies between the five sections. The weaponSetups.[0] part
                ' is the same in all of them, so every section rewrites the first weapon setup of
                ' its class.
                Dim richa() As String = {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].weapon"}
                For aa = 0 To richa.Length - 1
                    If srcFFA.Find(richa(aa), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(richa(aa)), richa(aa).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].weapon iw5_barrett // ["
                    End If
                Next
            End If
            If Sniper.SelectedItem = "L118A" Then
                Dim richb() As String = {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].weapon"}
                For ab = 0 To richb.Length - 1
                    If srcFFA.Find(richb(ab), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(richb(ab)), richb(ab).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].weapon iw5_l96a1 // ["
                    End If
                Next
            End If
            If Sniper.SelectedItem = "DRAGUNOW" Then
                Dim richb() As String = {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].weapon"}
                For ab = 0 To richb.Length - 1
                    If srcFFA.Find(richb(ab), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(richb(ab)), richb(ab).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].weapon iw5_dragunov // ["
                    End If
                Next
            End If
            If Sniper.SelectedItem = "AS50" Then
                Dim richb() As String = {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].weapon"}
                For ab = 0 To richb.Length - 1
                    If srcFFA.Find(richb(ab), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(richb(ab)), richb(ab).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].weapon iw5_as50 // ["
                    End If
                Next
            End If
            If Sniper.SelectedItem = "RSASS" Then
                Dim richb() As String = {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].weapon"}
                For ab = 0 To richb.Length - 1
                    If srcFFA.Find(richb(ab), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(richb(ab)), richb(ab).Length)
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].weapon iw5_rsass // ["
                    End If
                Next
            End If
            If Sniper.SelectedItem = "MSR" Then
                Dim richb() As String = {"gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].weapon"}
                For ab = 0 To richb.Length - 1
                    If srcFFA.Find(richb(ab), RichTextBoxFinds.MatchCase) <> -1 Then
                        srcFFA.Select(srcFFA.Find(richb(ab)), richb(ab).Length)
                        ' This is the last write in the class sections. Control then falls through
                        ' to the refresh part, which runs whether or not any write above took
                        ' place.
                        srcFFA.SelectedText = "gameOpt defaultClasses.axis.[0].class.weaponSetups.[0].weapon iw5_msr // ["
                    End If
                Next
            End If
        End If
        ' This part does not check lblCCA. The picture and the lists refresh on every pick of one
        ' of the six names, even when no class label matched above.
        If Sniper.SelectedItem = "BARETTKAL.50" Then
            ' The picture goes onto ImgPri of Team1Class1, not onto a control of this form.
            Team1Class1.ImgPri.Image = My.Resources.m82
            ' The list is cleared before it is refilled, so picking a rifle twice does not add
            ' duplicate entries.
            PriFertig.Items.Clear()
            ' The eight entries are added in this order, so their indices run from 0 to 7 and
            ' "Stability" ends up at index 7.
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Impact")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Speed")
            PriFertig.Items.Add("Damage")
            PriFertig.Items.Add("Stability")
            ' Selecting by item text works only once "Stability" is in the list, so this line has
            ' to stay after the Add calls. It makes index 7 the selected one and raises
            ' PriFertig's SelectedIndexChanged.
            PriFertig.SelectedItem = "Stability"
            ' PriPerk1 and PriPerk2 get the same five options. Every rifle below fills them with
            ' this same set.
            PriPerk1.Items.Clear()
            ' Clear leaves the list with no selection, and this branch sets none for PriPerk1. It
            ' stays unselected until the user picks an attachment.
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Heartbeat Sensor")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")
            ' The list is cleared first for the same reason as PriFertig, so repeated picks do not
            ' stack entries.
            PriPerk2.Items.Clear()
            ' PriPerk2 gets the same five strings in the same order as PriPerk1, so a given index
            ' names the same attachment in both lists.
            PriPerk2.Items.Add("ACOG Scope")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Heartbeat Sensor")
            PriPerk2.Items.Add("Extended Mags")
            PriPerk2.Items.Add("Thermal")
        End If

        ' Sniper.SelectedItem is read again for each of these separate If blocks. Each test
        ' compares against the full item text, so "L118A" must match the list item exactly.
        If Sniper.SelectedItem = "L118A" Then
            ' Only the image resource differs from the BARETTKAL.50 branch. The three lists are
            ' filled the same way.
            Team1Class1.ImgPri.Image = My.Resources.l118a
            ' Clearing PriFertig also drops its current selection. Any finish the user picked for
            ' the previous rifle is replaced by the Stability default set a few lines down.
            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Impact")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Speed")
            PriFertig.Items.Add("Damage")
            PriFertig.Items.Add("Stability")
            PriFertig.SelectedItem = "Stability"
            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Heartbeat Sensor")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")
            PriPerk2.Items.Clear()
            PriPerk2.Items.Add("ACOG Scope")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Heartbeat Sensor")
            PriPerk2.Items.Add("Extended Mags")
            PriPerk2.Items.Add("Thermal")
        End If


        ' DRAGUNOW is compared here with exactly the same text as in the class sections above. If
        ' the list item is renamed, both places must change together.
        If Sniper.SelectedItem = "DRAGUNOW" Then
            ' Each rifle branch differs only in its image resource. Adding a rifle needs a
            ' matching resource and a matching list item text.
            Team1Class1.ImgPri.Image = My.Resources.dragunov
            ' All six rifles clear and refill PriFertig with the same eight entries. Switching
            ' rifles therefore never changes the finishes on offer; it only resets the choice.
            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Impact")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Speed")
            PriFertig.Items.Add("Damage")
            PriFertig.Items.Add("Stability")
            PriFertig.SelectedItem = "Stability"
            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Heartbeat Sensor")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")
            PriPerk2.Items.Clear()
            PriPerk2.Items.Add("ACOG Scope")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Heartbeat Sensor")
            PriPerk2.Items.Add("Extended Mags")
            PriPerk2.Items.Add("Thermal")
        End If

        ' My.Resources.as50 is a generated property, so the resource must keep that name in the
        ' project resources or this line will not compile.
        If Sniper.SelectedItem = "AS50" Then
            Team1Class1.ImgPri.Image = My.Resources.as50
            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Impact")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Speed")
            PriFertig.Items.Add("Damage")
            PriFertig.Items.Add("Stability")
            PriFertig.SelectedItem = "Stability"
            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Heartbeat Sensor")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")
            PriPerk2.Items.Clear()
            PriPerk2.Items.Add("ACOG Scope")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Heartbeat Sensor")
            PriPerk2.Items.Add("Extended Mags")
            PriPerk2.Items.Add("Thermal")
        End If

        ' The RSASS refresh is the same as for the other five rifles. The config id iw5_rsass was
        ' written above only if lblCCA matched one of the class labels.
        If Sniper.SelectedItem = "RSASS" Then
            Team1Class1.ImgPri.Image = My.Resources.rsass
            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Impact")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Speed")
            PriFertig.Items.Add("Damage")
            PriFertig.Items.Add("Stability")
            PriFertig.SelectedItem = "Stability"
            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Heartbeat Sensor")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")
            PriPerk2.Items.Clear()
            PriPerk2.Items.Add("ACOG Scope")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Heartbeat Sensor")
            PriPerk2.Items.Add("Extended Mags")
            PriPerk2.Items.Add("Thermal")
        End If

        ' lblCCA is not read in this part. The picture and lists set by this branch stay as they
        ' are until the next rifle pick, even if the label changes in between.
        If Sniper.SelectedItem = "MSR" Then
            Team1Class1.ImgPri.Image = My.Resources.msr
            PriFertig.Items.Clear()
            PriFertig.Items.Add("Finish")
            PriFertig.Items.Add("Kick")
            PriFertig.Items.Add("Impact")
            PriFertig.Items.Add("Attachment")
            PriFertig.Items.Add("Focus")
            PriFertig.Items.Add("Speed")
            PriFertig.Items.Add("Damage")
            PriFertig.Items.Add("Stability")
            ' Stability is the default here as in the other five branches, so the chosen finish
            ' resets to Stability on every rifle pick, even when the same rifle is picked twice.
            PriFertig.SelectedItem = "Stability"
            PriPerk1.Items.Clear()
            PriPerk1.Items.Add("ACOG Scope")
            PriPerk1.Items.Add("Silencer")
            PriPerk1.Items.Add("Heartbeat Sensor")
            PriPerk1.Items.Add("Extended Mags")
            PriPerk1.Items.Add("Thermal")
            PriPerk2.Items.Clear()
            PriPerk2.Items.Add("ACOG Scope")
            PriPerk2.Items.Add("Silencer")
            PriPerk2.Items.Add("Heartbeat Sensor")
            PriPerk2.Items.Add("Extended Mags")
            ' After this refill PriPerk2 holds five items, indices 0 to 4. No selection is set, so
            ' its SelectedIndex stays -1 after the Clear.
            PriPerk2.Items.Add("Thermal")
        End If
    End Sub
#End Region

End Class
