' Declares, as fields only, the controls and a few state variables of a Windows Forms window that
' inherits Form: combo boxes, labels, text and rich text boxes, track bars, picture boxes, a list
' box, a tab control, two save-file dialogs, a background worker and buttons of the custom MButton
' type. Nothing here creates, sizes or places these objects, so each control field stays Nothing
' until it is assigned, and touching a member before then throws NullReferenceException. Every
' control is declared WithEvents, so handler methods with Handles clauses bind to whatever
' instance the field currently holds, and the binding moves along if the field is reassigned. The
' DesignerGenerated attribute marks the class for the Windows Forms designer, which rewrites these
' declarations whenever the form is edited visually, so hand edits to them can be lost.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Typed as the IContainer interface and never assigned in these declarations, so it holds
    ''' Nothing until something sets it; any code that disposes it has to check for Nothing first.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Like every ComboBox here, when nothing has been picked SelectedIndex is -1 and SelectedItem
    ''' is Nothing, and with the default DropDown style the Text property can hold typed text that
    ''' matches no item, so code reading a chosen setting should decide which of these it trusts.
    ''' </summary>
    Friend WithEvents ListZufall As System.Windows.Forms.ComboBox
    Friend WithEvents ListJuggerWorld As System.Windows.Forms.ComboBox
    Friend WithEvents ListJuggerRadar As System.Windows.Forms.ComboBox
    Friend WithEvents ListNewJug As System.Windows.Forms.ComboBox
    Friend WithEvents ListJugSwitch As System.Windows.Forms.ComboBox
    Friend WithEvents ListFlagRadar As System.Windows.Forms.ComboBox
    Friend WithEvents lblPlant As System.Windows.Forms.Label
    Friend WithEvents ListPlant As System.Windows.Forms.ComboBox
    Friend WithEvents ListHaupVer As System.Windows.Forms.ComboBox
    Friend WithEvents ListHauptLive As System.Windows.Forms.ComboBox
    Friend WithEvents lblMultiBomb As System.Windows.Forms.Label
    Friend WithEvents ListMultiBomb As System.Windows.Forms.ComboBox
    Friend WithEvents lblRound As System.Windows.Forms.Label
    Friend WithEvents ListRoundS As System.Windows.Forms.ComboBox
    Friend WithEvents lblDefuse As System.Windows.Forms.Label
    Friend WithEvents ListDefuse As System.Windows.Forms.ComboBox
    Friend WithEvents lblBombTimer As System.Windows.Forms.Label
    Friend WithEvents ListBombTimer As System.Windows.Forms.ComboBox
    Friend WithEvents lblScore As System.Windows.Forms.Label
    Friend WithEvents ListGameType As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ListTime As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Tabs are reached through its TabPages collection; TabPage6 is the only page kept in its own
    ''' field, so any other page must be found by index or name, and SelectedIndex is -1 while the
    ''' control has no pages.
    ''' </summary>
    Friend WithEvents GameSettings As System.Windows.Forms.TabControl
    ''' <summary>
    ''' DoWork on a BackgroundWorker runs on a thread-pool thread, so a DoWork handler must not read
    ''' or set the form's controls directly; ProgressChanged and RunWorkerCompleted are raised on
    ''' the context that called RunWorkerAsync, which is the UI thread when started from a form
    ''' event.
    ''' </summary>
    Friend WithEvents bgw As System.ComponentModel.BackgroundWorker
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    ''' <summary>
    ''' Declared with its namespace-qualified type White_Theme_Sample.MButton, while MButton26
    ''' further down names the bare MButton, which compiles only while that namespace is in scope
    ''' for this file.
    ''' </summary>
    Friend WithEvents btnSetTC1Name As White_Theme_Sample.MButton
    Friend WithEvents txtTC1Name As System.Windows.Forms.TextBox
    Friend WithEvents btnShowTC1 As White_Theme_Sample.MButton
    Friend WithEvents SecPerk As System.Windows.Forms.ComboBox
    Friend WithEvents Launchers As System.Windows.Forms.ComboBox
    Friend WithEvents MachinePistols As System.Windows.Forms.ComboBox
    Friend WithEvents HandGun As System.Windows.Forms.ComboBox
    Friend WithEvents ListSecin As System.Windows.Forms.ComboBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents ListDeath As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents ListTac As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents ListLet As System.Windows.Forms.ComboBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents ListPerk2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents ListPerk1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents PriPerk2 As System.Windows.Forms.ComboBox
    Friend WithEvents PriPerk1 As System.Windows.Forms.ComboBox
    Friend WithEvents PriFertig As System.Windows.Forms.ComboBox
    Friend WithEvents Assault As System.Windows.Forms.ComboBox
    Friend WithEvents SuBMA As System.Windows.Forms.ComboBox
    Friend WithEvents lightMa As System.Windows.Forms.ComboBox
    Friend WithEvents Sniper As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox7 As System.Windows.Forms.ComboBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents ComboBox8 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox9 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox10 As System.Windows.Forms.ComboBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents MButton14 As White_Theme_Sample.MButton
    Friend WithEvents ComboBox11 As System.Windows.Forms.ComboBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents ComboBox12 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox13 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox14 As System.Windows.Forms.ComboBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents ComboBox15 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox16 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox17 As System.Windows.Forms.ComboBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents ComboBox18 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox19 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox20 As System.Windows.Forms.ComboBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents MButton15 As White_Theme_Sample.MButton
    ''' <summary>
    ''' The srcTDM field and the other rich text boxes whose names start with src are ordinary
    ''' RichTextBox controls; their Text property separates lines with a bare line feed rather than
    ''' carriage return plus line feed, so text copied from them into a file keeps single-character
    ''' line ends unless converted.
    ''' </summary>
    Friend WithEvents srcTDM As System.Windows.Forms.RichTextBox
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents ListScore As System.Windows.Forms.ComboBox
    Friend WithEvents MTheme1 As White_Theme_Sample.MTheme
    Friend WithEvents srcSAB As System.Windows.Forms.RichTextBox
    Friend WithEvents srcSundZ As System.Windows.Forms.RichTextBox
    Friend WithEvents srcDOM As System.Windows.Forms.RichTextBox
    Friend WithEvents srcJUG As System.Windows.Forms.RichTextBox
    Friend WithEvents srcTJUG As System.Windows.Forms.RichTextBox
    Friend WithEvents srcGRND As System.Windows.Forms.RichTextBox
    Friend WithEvents srcCONF As System.Windows.Forms.RichTextBox
    Friend WithEvents srcTDEF As System.Windows.Forms.RichTextBox
    Friend WithEvents srcDD As System.Windows.Forms.RichTextBox
    Friend WithEvents srcCTF As System.Windows.Forms.RichTextBox
    Friend WithEvents srcKOTH As System.Windows.Forms.RichTextBox
    Friend WithEvents srcOCI As System.Windows.Forms.RichTextBox
    Friend WithEvents srcINFECT As System.Windows.Forms.RichTextBox
    Friend WithEvents srcGUN As System.Windows.Forms.RichTextBox
    Friend WithEvents txtHostName As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' A TrackBar's Value must stay within Minimum and Maximum, which default to 0 and 10;
    ''' assigning a value outside that range throws ArgumentOutOfRangeException, so code that loads
    ''' a stored number into it has to clamp first, for example turning 15 into 10 under the default
    ''' range.
    ''' </summary>
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents lblSLOTS As System.Windows.Forms.Label
    Friend WithEvents lblPRIVSlots As System.Windows.Forms.Label
    Friend WithEvents TrackBar2 As System.Windows.Forms.TrackBar
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents txtPriPass As System.Windows.Forms.TextBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents lblapo As System.Windows.Forms.Label
    Friend WithEvents MButton21 As White_Theme_Sample.MButton
    ''' <summary>
    ''' txtServerCFG is a RichTextBox too, so the line-ending behaviour described for the src fields
    ''' also holds for any text taken from it.
    ''' </summary>
    Friend WithEvents txtServerCFG As System.Windows.Forms.RichTextBox
    Friend WithEvents txtServerPW As System.Windows.Forms.TextBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents txtRconPW As System.Windows.Forms.TextBox
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents ListVoice As System.Windows.Forms.ComboBox
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents ListVote As System.Windows.Forms.ComboBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents ListDeadChat As System.Windows.Forms.ComboBox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents lblBan As System.Windows.Forms.Label
    Friend WithEvents TrackBar3 As System.Windows.Forms.TrackBar
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents ListFlood As System.Windows.Forms.ComboBox
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents lblAFK As System.Windows.Forms.Label
    Friend WithEvents TrackBar4 As System.Windows.Forms.TrackBar
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents txtMapRo As System.Windows.Forms.TextBox
    Friend WithEvents Label68 As System.Windows.Forms.Label
    ''' <summary>
    ''' ShowDialog on a SaveFileDialog returns DialogResult.OK only when the user confirms a name;
    ''' FileName is only meaningful after that result, so writing should be skipped on Cancel.
    ''' </summary>
    Friend WithEvents SaveServerCFG As System.Windows.Forms.SaveFileDialog
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents ListMap As System.Windows.Forms.ComboBox
    Friend WithEvents MButton23 As White_Theme_Sample.MButton
    Friend WithEvents lblWeig As System.Windows.Forms.Label
    Friend WithEvents TrackBar5 As System.Windows.Forms.TrackBar
    Friend WithEvents Label70 As System.Windows.Forms.Label
    ''' <summary>
    ''' txtMapCycle and SaveMapCyCle are RichTextBox controls as well and follow the same
    ''' line-feed-only rule when their Text is saved to disk.
    ''' </summary>
    Friend WithEvents txtMapCycle As System.Windows.Forms.RichTextBox
    Friend WithEvents txtLockDown As System.Windows.Forms.TextBox
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents txtDSR As System.Windows.Forms.TextBox
    Friend WithEvents txtDome As System.Windows.Forms.TextBox
    Friend WithEvents txtCarbon As System.Windows.Forms.TextBox
    Friend WithEvents txtMission As System.Windows.Forms.TextBox
    Friend WithEvents txtBootLeg As System.Windows.Forms.TextBox
    Friend WithEvents txtResistance As System.Windows.Forms.TextBox
    Friend WithEvents txtBakaara As System.Windows.Forms.TextBox
    Friend WithEvents txtInterchange As System.Windows.Forms.TextBox
    Friend WithEvents txtHardhat As System.Windows.Forms.TextBox
    Friend WithEvents txtDownturn As System.Windows.Forms.TextBox
    Friend WithEvents txtVillage As System.Windows.Forms.TextBox
    Friend WithEvents txtUnderground As System.Windows.Forms.TextBox
    Friend WithEvents txtSeatown As System.Windows.Forms.TextBox
    Friend WithEvents txtOutpost As System.Windows.Forms.TextBox
    Friend WithEvents txtArkaden As System.Windows.Forms.TextBox
    Friend WithEvents txtFallen As System.Windows.Forms.TextBox
    Friend WithEvents SaveMapCyCle As System.Windows.Forms.RichTextBox
    Friend WithEvents MButton24 As White_Theme_Sample.MButton
    ''' <summary>
    ''' SaveMapCycle1 is the second save dialog, separate from SaveServerCFG, so each keeps its own
    ''' FileName and last folder between uses; the same DialogResult.OK check applies before
    ''' writing.
    ''' </summary>
    Friend WithEvents SaveMapCycle1 As System.Windows.Forms.SaveFileDialog
    ''' <summary>
    ''' SelectedIndex is -1 and SelectedItem is Nothing while no entry is selected, and removing the
    ''' selected item resets the selection, so handlers reacting to a selection change should check
    ''' for -1 before indexing Items.
    ''' </summary>
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents MButton26 As MButton
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    ''' <summary>
    ''' Dim at class level makes these fields Private; as instance fields they keep their values
    ''' between event handler calls for the life of this form, and both Booleans start as False.
    ''' </summary>
    Dim ausfahren As Boolean
    Dim einfahren As Boolean
    Dim a As Integer
    Dim b As Integer

End Class
