' Builds a server map-cycle file from per-map settings chosen on the form, then saves it to disk.
' Each map has its own text box, which holds either an empty string or one comma-joined line: the
' map id, the value of txtDSR and the value of TrackBar5. The add and remove handlers fill or
' clear the text box of the map selected in ListMap and log the action in ListBox1. The save
' handler joins txtMapCycle and all sixteen map boxes, one per line, and writes the result to a
' file the user picks. Only the text boxes carry state between handlers, so adding a map again
' before saving overwrites its earlier line.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Compares the selected ListMap entry against each display name in turn, and the display names
    ''' differ, so at most one block runs; a selection matching none changes nothing. txtDSR and
    ''' TrackBar5 are read at click time, so changing them later does not update a map already
    ''' added.
    ''' </summary>
    Private Sub MButton23_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MButton23.Click
        If ListMap.SelectedItem = "Lockdown" Then
            ' For example, with txtDSR holding abc and TrackBar5 at 4, this line becomes
            ' mp_alpha,abc,4; an empty txtDSR leaves two adjacent commas.
            txtLockDown.Text = "mp_alpha" & "," & txtDSR.Text & "," & TrackBar5.Value
            ' Every click appends another entry, so adding the same map twice logs it twice even
            ' though its text box holds only the latest line.
            ListBox1.Items.AddRange(New Object() {"Added Lockdown"})
        End If

        If ListMap.SelectedItem = "Bootleg" Then
            txtBootLeg.Text = "mp_bootleg" & "," & txtDSR.Text & "," & TrackBar5.Value
            ListBox1.Items.AddRange(New Object() {"Added Bootleg"})
        End If

        If ListMap.SelectedItem = "Mission" Then
            txtMission.Text = "mp_bravo" & "," & txtDSR.Text & "," & TrackBar5.Value
            ListBox1.Items.AddRange(New Object() {"Added Mission"})
        End If

        If ListMap.SelectedItem = "Carbon" Then
            txtCarbon.Text = "mp_carbon" & "," & txtDSR.Text & "," & TrackBar5.Value
            ListBox1.Items.AddRange(New Object() {"Added Carbon"})
        End If

        If ListMap.SelectedItem = "Dome" Then
            txtDome.Text = "mp_dome" & "," & txtDSR.Text & "," & TrackBar5.Value
            ListBox1.Items.AddRange(New Object() {"Added Dome"})
        End If

        If ListMap.SelectedItem = "Downturn" Then
            ' The map id written to the file does not always follow the display name (Downturn
            ' becomes mp_exchange), so each block's pairing must be kept exactly as written.
            txtDownturn.Text = "mp_exchange" & "," & txtDSR.Text & "," & TrackBar5.Value
            ListBox1.Items.AddRange(New Object() {"Added Downturn"})
        End If

        If ListMap.SelectedItem = "Resistance" Then
            txtResistance.Text = "mp_paris" & "," & txtDSR.Text & "," & TrackBar5.Value
            ListBox1.Items.AddRange(New Object() {"Added Resistance"})
        End If

        If ListMap.SelectedItem = "Hardhat" Then
            txtHardhat.Text = "mp_hardhat" & "," & txtDSR.Text & "," & TrackBar5.Value
            ListBox1.Items.AddRange(New Object() {"Added Hardhat"})
        End If

        If ListMap.SelectedItem = "Interchange" Then
            txtInterchange.Text = "mp_interchange" & "," & txtDSR.Text & "," & TrackBar5.Value
            ListBox1.Items.AddRange(New Object() {"Added Interchange"})
        End If

        If ListMap.SelectedItem = "Bakaara" Then
            txtBakaara.Text = "mp_mogadishu" & "," & txtDSR.Text & "," & TrackBar5.Value
            ListBox1.Items.AddRange(New Object() {"Added Bakaara"})
        End If

        If ListMap.SelectedItem = "Arkaden" Then
            txtArkaden.Text = "mp_plaza2" & "," & txtDSR.Text & "," & TrackBar5.Value
            ListBox1.Items.AddRange(New Object() {"Added Arkaden"})
        End If

        If ListMap.SelectedItem = "Outpost" Then
            txtOutpost.Text = "mp_radar" & "," & txtDSR.Text & "," & TrackBar5.Value
            ListBox1.Items.AddRange(New Object() {"Added Outpost"})
        End If

        If ListMap.SelectedItem = "Seatown" Then
            txtSeatown.Text = "mp_seatown" & "," & txtDSR.Text & "," & TrackBar5.Value
            ListBox1.Items.AddRange(New Object() {"Added Seatown"})
        End If

        If ListMap.SelectedItem = "Underground" Then
            txtUnderground.Text = "mp_underground" & "," & txtDSR.Text & "," & TrackBar5.Value
            ListBox1.Items.AddRange(New Object() {"Added Underground"})
        End If

        If ListMap.SelectedItem = "Fallen" Then
            txtFallen.Text = "mp_lambeth" & "," & txtDSR.Text & "," & TrackBar5.Value
            ListBox1.Items.AddRange(New Object() {"Added Fallen"})
        End If

        If ListMap.SelectedItem = "Village" Then
            txtVillage.Text = "mp_village" & "," & txtDSR.Text & "," & TrackBar5.Value
            ListBox1.Items.AddRange(New Object() {"Added Village"})
        End If
    End Sub

    Private Sub MButton24_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MButton24.Click
        ' Joins in a fixed order: txtMapCycle first, then the maps from Underground back to
        ' Lockdown, which is the reverse of the add handler's order. A map never added, or since
        ' removed, contributes an empty string and so leaves a blank line in its place. The text
        ' is built before the dialog opens, so it is rebuilt even when the user cancels.
        SaveMapCyCle.Text = txtMapCycle.Text & vbNewLine & txtUnderground.Text & vbNewLine & txtVillage.Text & vbNewLine & txtFallen.Text & vbNewLine & txtSeatown.Text & _
vbNewLine & txtOutpost.Text & vbNewLine & txtArkaden.Text & vbNewLine & txtBakaara.Text & _
vbNewLine & txtInterchange.Text & vbNewLine & txtHardhat.Text & vbNewLine & txtResistance.Text & _
vbNewLine & txtDownturn.Text & vbNewLine & txtDome.Text & vbNewLine & txtCarbon.Text & _
vbNewLine & txtMission.Text & vbNewLine & txtBootLeg.Text & vbNewLine & txtLockDown.Text

        ' Limits the dialog's listing to .dspl files and offers server as the default file name.
        SaveMapCycle1.Filter = "dspl(*.dspl)| *.dspl"
        SaveMapCycle1.FileName = "server"
        ' Nothing is written unless the user confirms a file name in the dialog.
        If SaveMapCycle1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' Opening file number 1 in Output mode creates the file, or empties an existing one,
            ' before it is closed again.
            FileOpen(1, SaveMapCycle1.FileName, OpenMode.Output)
            FileClose(1)
            ' With append set to False, WriteAllText replaces the whole file with the joined
            ' map-cycle text.
            My.Computer.FileSystem.WriteAllText(SaveMapCycle1.FileName, SaveMapCyCle.Text, False)
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the add handler: it empties the selected map's text box, so the next save writes a
    ''' blank line in its place, and records the removal in ListBox1.
    ''' </summary>
    Private Sub MButton26_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MButton26.Click
        If ListMap.SelectedItem = "Lockdown" Then
            txtLockDown.Text = ""
            ListBox1.Items.AddRange(New Object() {"Remove Lockdown"})
            ' Items.Remove deletes only the first matching Added entry and does nothing when there
            ' is none. A removal with no prior add therefore still logs a Remove line, and a map
            ' added twice keeps one Added line.
            ListBox1.Items.Remove("Added Lockdown")
        End If

        If ListMap.SelectedItem = "Bootleg" Then
            txtBootLeg.Text = ""
            ListBox1.Items.AddRange(New Object() {"Remove Bootleg"})
            ListBox1.Items.Remove("Added Bootleg")
        End If

        If ListMap.SelectedItem = "Mission" Then
            txtMission.Text = ""
            ListBox1.Items.AddRange(New Object() {"Remove Mission"})
            ListBox1.Items.Remove("Added Mission")
        End If

        If ListMap.SelectedItem = "Carbon" Then
            txtCarbon.Text = ""
            ListBox1.Items.AddRange(New Object() {"Remove Carbon"})
            ListBox1.Items.Remove("Added Carbon")
        End If

        If ListMap.SelectedItem = "Dome" Then
            txtDome.Text = ""
            ListBox1.Items.AddRange(New Object() {"Remove Dome"})
            ListBox1.Items.Remove("Added Dome")
        End If

        If ListMap.SelectedItem = "Downturn" Then
            txtDownturn.Text = ""
            ListBox1.Items.AddRange(New Object() {"Remove Downturn"})
            ListBox1.Items.Remove("Added Downturn")
        End If

        If ListMap.SelectedItem = "Resistance" Then
            txtResistance.Text = ""
            ListBox1.Items.AddRange(New Object() {"Remove Resistance"})
            ListBox1.Items.Remove("Added Resistance")
        End If

        If ListMap.SelectedItem = "Hardhat" Then
            txtHardhat.Text = ""
            ListBox1.Items.AddRange(New Object() {"Remove Hardhat"})
            ListBox1.Items.Remove("Added Hardhat")
        End If

        If ListMap.SelectedItem = "Interchange" Then
            txtInterchange.Text = ""
            ListBox1.Items.AddRange(New Object() {"Remove Interchange"})
            ListBox1.Items.Remove("Added Interchange")
        End If

        If ListMap.SelectedItem = "Bakaara" Then
            txtBakaara.Text = ""
            ListBox1.Items.AddRange(New Object() {"Remove Bakaara"})
            ListBox1.Items.Remove("Added Bakaara")
        End If

        If ListMap.SelectedItem = "Arkaden" Then
            txtArkaden.Text = ""
            ListBox1.Items.AddRange(New Object() {"Remove Arkaden"})
            ListBox1.Items.Remove("Added Arkaden")
        End If

        If ListMap.SelectedItem = "Outpost" Then
            txtOutpost.Text = ""
            ListBox1.Items.AddRange(New Object() {"Remove Outpost"})
            ListBox1.Items.Remove("Added Outpost")
        End If

        If ListMap.SelectedItem = "Seatown" Then
            txtSeatown.Text = ""
            ListBox1.Items.AddRange(New Object() {"Remove Seatown"})
            ListBox1.Items.Remove("Added Seatown")
        End If

        If ListMap.SelectedItem = "Underground" Then
            txtUnderground.Text = ""
            ListBox1.Items.AddRange(New Object() {"Remove Underground"})
            ListBox1.Items.Remove("Added Underground")
        End If

        If ListMap.SelectedItem = "Fallen" Then
            txtFallen.Text = ""
            ListBox1.Items.AddRange(New Object() {"Remove Fallen"})
            ListBox1.Items.Remove("Added Fallen")
        End If

        If ListMap.SelectedItem = "Village" Then
            txtVillage.Text = ""
            ListBox1.Items.AddRange(New Object() {"Remove Village"})
            ListBox1.Items.Remove("Added Village")
        End If
    End Sub
End Class
