Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.ListZufall = New System.Windows.Forms.ComboBox()
        Me.ListJuggerWorld = New System.Windows.Forms.ComboBox()
        Me.ListJuggerRadar = New System.Windows.Forms.ComboBox()
        Me.ListNewJug = New System.Windows.Forms.ComboBox()
        Me.ListJugSwitch = New System.Windows.Forms.ComboBox()
        Me.ListFlagRadar = New System.Windows.Forms.ComboBox()
        Me.lblPlant = New System.Windows.Forms.Label()
        Me.ListPlant = New System.Windows.Forms.ComboBox()
        Me.ListHaupVer = New System.Windows.Forms.ComboBox()
        Me.ListHauptLive = New System.Windows.Forms.ComboBox()
        Me.lblMultiBomb = New System.Windows.Forms.Label()
        Me.ListMultiBomb = New System.Windows.Forms.ComboBox()
        Me.lblRound = New System.Windows.Forms.Label()
        Me.ListRoundS = New System.Windows.Forms.ComboBox()
        Me.lblDefuse = New System.Windows.Forms.Label()
        Me.ListDefuse = New System.Windows.Forms.ComboBox()
        Me.lblBombTimer = New System.Windows.Forms.Label()
        Me.ListBombTimer = New System.Windows.Forms.ComboBox()
        Me.lblScore = New System.Windows.Forms.Label()
        Me.ListGameType = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ListTime = New System.Windows.Forms.ComboBox()
        Me.GameSettings = New System.Windows.Forms.TabControl()
        Me.bgw = New System.ComponentModel.BackgroundWorker()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.btnSetTC1Name = New White_Theme_Sample.MButton()
        Me.txtTC1Name = New System.Windows.Forms.TextBox()
        Me.btnShowTC1 = New White_Theme_Sample.MButton()
        Me.SecPerk = New System.Windows.Forms.ComboBox()
        Me.Launchers = New System.Windows.Forms.ComboBox()
        Me.MachinePistols = New System.Windows.Forms.ComboBox()
        Me.HandGun = New System.Windows.Forms.ComboBox()
        Me.ListSecin = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.ListDeath = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.ListTac = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.ListLet = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.ListPerk2 = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.ListPerk1 = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.PriPerk2 = New System.Windows.Forms.ComboBox()
        Me.PriPerk1 = New System.Windows.Forms.ComboBox()
        Me.PriFertig = New System.Windows.Forms.ComboBox()
        Me.Assault = New System.Windows.Forms.ComboBox()
        Me.SuBMA = New System.Windows.Forms.ComboBox()
        Me.lightMa = New System.Windows.Forms.ComboBox()
        Me.Sniper = New System.Windows.Forms.ComboBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.ComboBox7 = New System.Windows.Forms.ComboBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.ComboBox8 = New System.Windows.Forms.ComboBox()
        Me.ComboBox9 = New System.Windows.Forms.ComboBox()
        Me.ComboBox10 = New System.Windows.Forms.ComboBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.MButton14 = New White_Theme_Sample.MButton()
        Me.ComboBox11 = New System.Windows.Forms.ComboBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.ComboBox12 = New System.Windows.Forms.ComboBox()
        Me.ComboBox13 = New System.Windows.Forms.ComboBox()
        Me.ComboBox14 = New System.Windows.Forms.ComboBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.ComboBox15 = New System.Windows.Forms.ComboBox()
        Me.ComboBox16 = New System.Windows.Forms.ComboBox()
        Me.ComboBox17 = New System.Windows.Forms.ComboBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.ComboBox18 = New System.Windows.Forms.ComboBox()
        Me.ComboBox19 = New System.Windows.Forms.ComboBox()
        Me.ComboBox20 = New System.Windows.Forms.ComboBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.MButton15 = New White_Theme_Sample.MButton()
        Me.srcTDM = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.ListScore = New System.Windows.Forms.ComboBox()
        Me.MTheme1 = New White_Theme_Sample.MTheme()
        Me.srcSAB = New System.Windows.Forms.RichTextBox()
        Me.srcSundZ = New System.Windows.Forms.RichTextBox()
        Me.srcDOM = New System.Windows.Forms.RichTextBox()
        Me.srcJUG = New System.Windows.Forms.RichTextBox()
        Me.srcTJUG = New System.Windows.Forms.RichTextBox()
        Me.srcGRND = New System.Windows.Forms.RichTextBox()
        Me.srcCONF = New System.Windows.Forms.RichTextBox()
        Me.srcTDEF = New System.Windows.Forms.RichTextBox()
        Me.srcDD = New System.Windows.Forms.RichTextBox()
        Me.srcCTF = New System.Windows.Forms.RichTextBox()
        Me.srcKOTH = New System.Windows.Forms.RichTextBox()
        Me.srcOCI = New System.Windows.Forms.RichTextBox()
        Me.srcINFECT = New System.Windows.Forms.RichTextBox()
        Me.srcGUN = New System.Windows.Forms.RichTextBox()
        Me.txtHostName = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.TrackBar1 = New System.Windows.Forms.TrackBar()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.lblSLOTS = New System.Windows.Forms.Label()
        Me.lblPRIVSlots = New System.Windows.Forms.Label()
        Me.TrackBar2 = New System.Windows.Forms.TrackBar()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.txtPriPass = New System.Windows.Forms.TextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.lblapo = New System.Windows.Forms.Label()
        Me.MButton21 = New White_Theme_Sample.MButton()
        Me.txtServerCFG = New System.Windows.Forms.RichTextBox()
        Me.txtServerPW = New System.Windows.Forms.TextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.txtRconPW = New System.Windows.Forms.TextBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.ListVoice = New System.Windows.Forms.ComboBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.ListVote = New System.Windows.Forms.ComboBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.ListDeadChat = New System.Windows.Forms.ComboBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.lblBan = New System.Windows.Forms.Label()
        Me.TrackBar3 = New System.Windows.Forms.TrackBar()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.ListFlood = New System.Windows.Forms.ComboBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.lblAFK = New System.Windows.Forms.Label()
        Me.TrackBar4 = New System.Windows.Forms.TrackBar()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.txtMapRo = New System.Windows.Forms.TextBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.SaveServerCFG = New System.Windows.Forms.SaveFileDialog()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.ListMap = New System.Windows.Forms.ComboBox()
        Me.MButton23 = New White_Theme_Sample.MButton()
        Me.lblWeig = New System.Windows.Forms.Label()
        Me.TrackBar5 = New System.Windows.Forms.TrackBar()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.txtMapCycle = New System.Windows.Forms.RichTextBox()
        Me.txtLockDown = New System.Windows.Forms.TextBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.txtDSR = New System.Windows.Forms.TextBox()
        Me.txtDome = New System.Windows.Forms.TextBox()
        Me.txtCarbon = New System.Windows.Forms.TextBox()
        Me.txtMission = New System.Windows.Forms.TextBox()
        Me.txtBootLeg = New System.Windows.Forms.TextBox()
        Me.txtResistance = New System.Windows.Forms.TextBox()
        Me.txtBakaara = New System.Windows.Forms.TextBox()
        Me.txtInterchange = New System.Windows.Forms.TextBox()
        Me.txtHardhat = New System.Windows.Forms.TextBox()
        Me.txtDownturn = New System.Windows.Forms.TextBox()
        Me.txtVillage = New System.Windows.Forms.TextBox()
        Me.txtUnderground = New System.Windows.Forms.TextBox()
        Me.txtSeatown = New System.Windows.Forms.TextBox()
        Me.txtOutpost = New System.Windows.Forms.TextBox()
        Me.txtArkaden = New System.Windows.Forms.TextBox()
        Me.txtFallen = New System.Windows.Forms.TextBox()
        Me.SaveMapCyCle = New System.Windows.Forms.RichTextBox()
        Me.MButton24 = New White_Theme_Sample.MButton()
        Me.SaveMapCycle1 = New System.Windows.Forms.SaveFileDialog()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.MButton26 = New White_Theme_Sample.MButton()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.MButton2 = New White_Theme_Sample.MButton()
        Me.MButton1 = New White_Theme_Sample.MButton()
        Me.MButton3 = New White_Theme_Sample.MButton()
        Me.Save = New System.Windows.Forms.SaveFileDialog()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.srcFFA = New System.Windows.Forms.RichTextBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.ResSentryGun = New System.Windows.Forms.CheckBox()
        Me.ResStrafeRun = New System.Windows.Forms.CheckBox()
        Me.ResReaper = New System.Windows.Forms.CheckBox()
        Me.ResOsprey = New System.Windows.Forms.CheckBox()
        Me.ResRemoteTurret = New System.Windows.Forms.CheckBox()
        Me.ResPredator = New System.Windows.Forms.CheckBox()
        Me.ResPrecisionAirstrike = New System.Windows.Forms.CheckBox()
        Me.ResPaveLow = New System.Windows.Forms.CheckBox()
        Me.ResSAMTurret = New System.Windows.Forms.CheckBox()
        Me.ResStealthBomber = New System.Windows.Forms.CheckBox()
        Me.ResIMS = New System.Windows.Forms.CheckBox()
        Me.ResBallisticVests = New System.Windows.Forms.CheckBox()
        Me.ResEscortAirdrop = New System.Windows.Forms.CheckBox()
        Me.ResJuggernaut = New System.Windows.Forms.CheckBox()
        Me.ResCounterUAV = New System.Windows.Forms.CheckBox()
        Me.ResAdvancedUAV = New System.Windows.Forms.CheckBox()
        Me.ResAC130 = New System.Windows.Forms.CheckBox()
        Me.ResCarePackage = New System.Windows.Forms.CheckBox()
        Me.ResAssaultDrone = New System.Windows.Forms.CheckBox()
        Me.ResJuggernautRecon = New System.Windows.Forms.CheckBox()
        Me.ResEMPe = New System.Windows.Forms.CheckBox()
        Me.ResAH6 = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ResAttackHelicopter = New System.Windows.Forms.CheckBox()
        Me.ResUSAS12 = New System.Windows.Forms.CheckBox()
        Me.ResMODELL1887 = New System.Windows.Forms.CheckBox()
        Me.ResKSG12 = New System.Windows.Forms.CheckBox()
        Me.ResSTRIKER = New System.Windows.Forms.CheckBox()
        Me.ResAA12 = New System.Windows.Forms.CheckBox()
        Me.ResSPAS12 = New System.Windows.Forms.CheckBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ResRSASS = New System.Windows.Forms.CheckBox()
        Me.ResDRAGUNOW = New System.Windows.Forms.CheckBox()
        Me.ResBARETTKAL = New System.Windows.Forms.CheckBox()
        Me.ResMSR = New System.Windows.Forms.CheckBox()
        Me.ResAS50 = New System.Windows.Forms.CheckBox()
        Me.ResL118A = New System.Windows.Forms.CheckBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.ResM60E4 = New System.Windows.Forms.CheckBox()
        Me.ResL86LSW = New System.Windows.Forms.CheckBox()
        Me.ResPKPPECHNEG = New System.Windows.Forms.CheckBox()
        Me.ResMG36 = New System.Windows.Forms.CheckBox()
        Me.ResMK46 = New System.Windows.Forms.CheckBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ResP90 = New System.Windows.Forms.CheckBox()
        Me.ResUMP45 = New System.Windows.Forms.CheckBox()
        Me.ResMP5 = New System.Windows.Forms.CheckBox()
        Me.ResPM9 = New System.Windows.Forms.CheckBox()
        Me.ResMP7 = New System.Windows.Forms.CheckBox()
        Me.ResPP90M1 = New System.Windows.Forms.CheckBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ResTYP95 = New System.Windows.Forms.CheckBox()
        Me.ResM4A1 = New System.Windows.Forms.CheckBox()
        Me.ResSCAR = New System.Windows.Forms.CheckBox()
        Me.ResM16A4 = New System.Windows.Forms.CheckBox()
        Me.ResMK14 = New System.Windows.Forms.CheckBox()
        Me.ResCM901 = New System.Windows.Forms.CheckBox()
        Me.ResACR = New System.Windows.Forms.CheckBox()
        Me.ResG36C = New System.Windows.Forms.CheckBox()
        Me.ResAK = New System.Windows.Forms.CheckBox()
        Me.ResFAD = New System.Windows.Forms.CheckBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ResSteadyAim = New System.Windows.Forms.CheckBox()
        Me.ResDeadSilence = New System.Windows.Forms.CheckBox()
        Me.ResMarksman = New System.Windows.Forms.CheckBox()
        Me.ResHardline = New System.Windows.Forms.CheckBox()
        Me.ResOverkill = New System.Windows.Forms.CheckBox()
        Me.ResStalker = New System.Windows.Forms.CheckBox()
        Me.ResQuickdraw = New System.Windows.Forms.CheckBox()
        Me.ResBlastShield = New System.Windows.Forms.CheckBox()
        Me.ResExtremeConditioning = New System.Windows.Forms.CheckBox()
        Me.ResScavenger = New System.Windows.Forms.CheckBox()
        Me.ResBlindEye = New System.Windows.Forms.CheckBox()
        Me.ResSitrep = New System.Windows.Forms.CheckBox()
        Me.ResAssassin = New System.Windows.Forms.CheckBox()
        Me.ResSleightofHand = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ResRecon = New System.Windows.Forms.CheckBox()
        Me.ResRevenge = New System.Windows.Forms.CheckBox()
        Me.ResHollowPoints = New System.Windows.Forms.CheckBox()
        Me.ResFinalStand = New System.Windows.Forms.CheckBox()
        Me.ResMartyrium = New System.Windows.Forms.CheckBox()
        Me.ResDeadmanHand = New System.Windows.Forms.CheckBox()
        Me.ResJuiced = New System.Windows.Forms.CheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ResTacticalInsertion = New System.Windows.Forms.CheckBox()
        Me.ResSmokeGrenade = New System.Windows.Forms.CheckBox()
        Me.ResSemtex = New System.Windows.Forms.CheckBox()
        Me.ResScrambler = New System.Windows.Forms.CheckBox()
        Me.ResTrophySystem = New System.Windows.Forms.CheckBox()
        Me.ResPortableRadar = New System.Windows.Forms.CheckBox()
        Me.ResThrowingKnife = New System.Windows.Forms.CheckBox()
        Me.ResEMP = New System.Windows.Forms.CheckBox()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.ResBouncingBetty = New System.Windows.Forms.CheckBox()
        Me.ResStunGrenade = New System.Windows.Forms.CheckBox()
        Me.ResClaymore = New System.Windows.Forms.CheckBox()
        Me.ResC4 = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ResTacticalKnife = New System.Windows.Forms.CheckBox()
        Me.ResVariableZoom = New System.Windows.Forms.CheckBox()
        Me.ResShotgun = New System.Windows.Forms.CheckBox()
        Me.ResHybrid = New System.Windows.Forms.CheckBox()
        Me.ResRapidFire = New System.Windows.Forms.CheckBox()
        Me.ResSuppressor = New System.Windows.Forms.CheckBox()
        Me.ResHoLo = New System.Windows.Forms.CheckBox()
        Me.ResHeartbeat = New System.Windows.Forms.CheckBox()
        Me.ResGrenadeLauncher = New System.Windows.Forms.CheckBox()
        Me.ResGrip = New System.Windows.Forms.CheckBox()
        Me.ResExtendedMags = New System.Windows.Forms.CheckBox()
        Me.ResThermal = New System.Windows.Forms.CheckBox()
        Me.ResRedDot = New System.Windows.Forms.CheckBox()
        Me.ResAkimbo = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ResAcog = New System.Windows.Forms.CheckBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.ListCustomClass = New System.Windows.Forms.ComboBox()
        Me.lblCustomClass = New System.Windows.Forms.Label()
        Me.ListKillStreaks = New System.Windows.Forms.ComboBox()
        Me.lblKillStreaks = New System.Windows.Forms.Label()
        Me.ListHeadshots = New System.Windows.Forms.ComboBox()
        Me.lblHeadshots = New System.Windows.Forms.Label()
        Me.List3rd = New System.Windows.Forms.ComboBox()
        Me.lbl3rd = New System.Windows.Forms.Label()
        Me.ListHardcore = New System.Windows.Forms.ComboBox()
        Me.lblHardcore = New System.Windows.Forms.Label()
        Me.ListCustomPerks = New System.Windows.Forms.ComboBox()
        Me.lblPerks = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.ListHealthRegen = New System.Windows.Forms.ComboBox()
        Me.lblHealthRegen = New System.Windows.Forms.Label()
        Me.ListMaxHealth = New System.Windows.Forms.ComboBox()
        Me.lblMaxHealth = New System.Windows.Forms.Label()
        Me.ListLives = New System.Windows.Forms.ComboBox()
        Me.lblLives = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.ListFF = New System.Windows.Forms.ComboBox()
        Me.lblFF = New System.Windows.Forms.Label()
        Me.ListForceSpawn = New System.Windows.Forms.ComboBox()
        Me.lblForceSpawn = New System.Windows.Forms.Label()
        Me.ListWaveRespawn = New System.Windows.Forms.ComboBox()
        Me.lblWaveRespawn = New System.Windows.Forms.Label()
        Me.ListRespawn = New System.Windows.Forms.ComboBox()
        Me.lblRespawn = New System.Windows.Forms.Label()
        Me.ListRadar = New System.Windows.Forms.ComboBox()
        Me.lblradar = New System.Windows.Forms.Label()
        Me.ListKillCam = New System.Windows.Forms.ComboBox()
        Me.lblKillCam = New System.Windows.Forms.Label()
        Me.ListSpec = New System.Windows.Forms.ComboBox()
        Me.lblSpec = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Shoutgun = New System.Windows.Forms.ComboBox()
        Me.ListPrim = New System.Windows.Forms.ComboBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.MButton8 = New White_Theme_Sample.MButton()
        Me.MButton6 = New White_Theme_Sample.MButton()
        Me.MButton7 = New White_Theme_Sample.MButton()
        Me.MButton5 = New White_Theme_Sample.MButton()
        Me.MButton4 = New White_Theme_Sample.MButton()
        Me.PanT1C1 = New System.Windows.Forms.Panel()
        Me.lblCCA = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.MButton16 = New White_Theme_Sample.MButton()
        Me.MButton17 = New White_Theme_Sample.MButton()
        Me.MButton18 = New White_Theme_Sample.MButton()
        Me.MButton19 = New White_Theme_Sample.MButton()
        Me.MButton20 = New White_Theme_Sample.MButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblCCA1 = New System.Windows.Forms.Label()
        Me.Launchers1 = New System.Windows.Forms.ComboBox()
        Me.txtTC2Name = New System.Windows.Forms.TextBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.PriPerk11 = New System.Windows.Forms.ComboBox()
        Me.ListSecin1 = New System.Windows.Forms.ComboBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.HandGun1 = New System.Windows.Forms.ComboBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.PriPerk21 = New System.Windows.Forms.ComboBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.PriFertig1 = New System.Windows.Forms.ComboBox()
        Me.ListPerk31 = New System.Windows.Forms.ComboBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.ComboBox28 = New System.Windows.Forms.ComboBox()
        Me.MachinePistols1 = New System.Windows.Forms.ComboBox()
        Me.ListLet1 = New System.Windows.Forms.ComboBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.btnSetTC1 = New White_Theme_Sample.MButton()
        Me.Assault2 = New System.Windows.Forms.ComboBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.ListDeath1 = New System.Windows.Forms.ComboBox()
        Me.lightMa2 = New System.Windows.Forms.ComboBox()
        Me.SuBMA2 = New System.Windows.Forms.ComboBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.ListPerk11 = New System.Windows.Forms.ComboBox()
        Me.SecPerk1 = New System.Windows.Forms.ComboBox()
        Me.ListPerk21 = New System.Windows.Forms.ComboBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Sniper2 = New System.Windows.Forms.ComboBox()
        Me.Shoutgun2 = New System.Windows.Forms.ComboBox()
        Me.ListTac1 = New System.Windows.Forms.ComboBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.MButton22 = New White_Theme_Sample.MButton()
        Me.MButton9 = New White_Theme_Sample.MButton()
        Me.MButton10 = New White_Theme_Sample.MButton()
        Me.MButton11 = New White_Theme_Sample.MButton()
        Me.MButton12 = New White_Theme_Sample.MButton()
        Me.MButton13 = New White_Theme_Sample.MButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.ListPerk3 = New System.Windows.Forms.ComboBox()
        Me.TabPage4.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.PanT1C1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GameSettings.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.TrackBar4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(42, Byte), Integer))
        Me.TabPage4.Controls.Add(Me.PictureBox1)
        Me.TabPage4.Controls.Add(Me.Label38)
        Me.TabPage4.Controls.Add(Me.txtHostName)
        Me.TabPage4.Controls.Add(Me.PictureBox2)
        Me.TabPage4.Controls.Add(Me.Label59)
        Me.TabPage4.Controls.Add(Me.txtPriPass)
        Me.TabPage4.Controls.Add(Me.PictureBox3)
        Me.TabPage4.Controls.Add(Me.Label61)
        Me.TabPage4.Controls.Add(Me.txtServerPW)
        Me.TabPage4.Controls.Add(Me.PictureBox4)
        Me.TabPage4.Controls.Add(Me.Label62)
        Me.TabPage4.Controls.Add(Me.txtRconPW)
        Me.TabPage4.Controls.Add(Me.PictureBox5)
        Me.TabPage4.Controls.Add(Me.Label63)
        Me.TabPage4.Controls.Add(Me.ListVoice)
        Me.TabPage4.Controls.Add(Me.PictureBox6)
        Me.TabPage4.Controls.Add(Me.Label64)
        Me.TabPage4.Controls.Add(Me.ListVote)
        Me.TabPage4.Controls.Add(Me.PictureBox7)
        Me.TabPage4.Controls.Add(Me.Label65)
        Me.TabPage4.Controls.Add(Me.ListDeadChat)
        Me.TabPage4.Controls.Add(Me.PictureBox8)
        Me.TabPage4.Controls.Add(Me.Label66)
        Me.TabPage4.Controls.Add(Me.ListFlood)
        Me.TabPage4.Controls.Add(Me.PictureBox9)
        Me.TabPage4.Controls.Add(Me.Label68)
        Me.TabPage4.Controls.Add(Me.txtMapRo)
        Me.TabPage4.Controls.Add(Me.Label58)
        Me.TabPage4.Controls.Add(Me.TrackBar1)
        Me.TabPage4.Controls.Add(Me.lblSLOTS)
        Me.TabPage4.Controls.Add(Me.Label60)
        Me.TabPage4.Controls.Add(Me.TrackBar2)
        Me.TabPage4.Controls.Add(Me.lblPRIVSlots)
        Me.TabPage4.Controls.Add(Me.Label67)
        Me.TabPage4.Controls.Add(Me.TrackBar3)
        Me.TabPage4.Controls.Add(Me.lblBan)
        Me.TabPage4.Controls.Add(Me.Label71)
        Me.TabPage4.Controls.Add(Me.TrackBar4)
        Me.TabPage4.Controls.Add(Me.lblAFK)
        Me.TabPage4.Controls.Add(Me.Label48)
        Me.TabPage4.Controls.Add(Me.Label49)
        Me.TabPage4.Controls.Add(Me.Label50)
        Me.TabPage4.Controls.Add(Me.Label51)
        Me.TabPage4.Controls.Add(Me.Label52)
        Me.TabPage4.Controls.Add(Me.Label53)
        Me.TabPage4.Controls.Add(Me.Label54)
        Me.TabPage4.Controls.Add(Me.Label55)
        Me.TabPage4.Controls.Add(Me.Label56)
        Me.TabPage4.Controls.Add(Me.Label57)
        Me.TabPage4.Controls.Add(Me.MButton21)
        Me.TabPage4.Controls.Add(Me.txtServerCFG)
        Me.TabPage4.Controls.Add(Me.lblapo)
        Me.TabPage4.Controls.Add(Me.srcTJUG)
        Me.TabPage4.Controls.Add(Me.srcGRND)
        Me.TabPage4.Controls.Add(Me.srcCONF)
        Me.TabPage4.Controls.Add(Me.srcTDEF)
        Me.TabPage4.Controls.Add(Me.srcDD)
        Me.TabPage4.Controls.Add(Me.srcCTF)
        Me.TabPage4.Controls.Add(Me.srcKOTH)
        Me.TabPage4.Controls.Add(Me.srcDOM)
        Me.TabPage4.Controls.Add(Me.srcSAB)
        Me.TabPage4.Controls.Add(Me.srcSundZ)
        Me.TabPage4.Controls.Add(Me.RichTextBox1)
        Me.TabPage4.Controls.Add(Me.srcTDM)
        Me.TabPage4.Controls.Add(Me.srcFFA)
        Me.TabPage4.Controls.Add(Me.srcGUN)
        Me.TabPage4.Controls.Add(Me.srcINFECT)
        Me.TabPage4.Controls.Add(Me.srcOCI)
        Me.TabPage4.Controls.Add(Me.srcJUG)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(610, 420)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Server Settings"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(60, Byte), Integer))
        Me.PictureBox1.Location = New System.Drawing.Point(12, 22)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(8, 8)
        Me.PictureBox1.TabIndex = 17
        Me.PictureBox1.TabStop = False
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.White
        Me.Label38.Location = New System.Drawing.Point(26, 18)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(100, 15)
        Me.Label38.TabIndex = 18
        Me.Label38.Text = "Host Name :"
        '
        'txtHostName
        '
        Me.txtHostName.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.txtHostName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtHostName.ForeColor = System.Drawing.Color.White
        Me.txtHostName.Location = New System.Drawing.Point(150, 18)
        Me.txtHostName.Name = "txtHostName"
        Me.txtHostName.Size = New System.Drawing.Size(150, 20)
        Me.txtHostName.TabIndex = 19
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(60, Byte), Integer))
        Me.PictureBox2.Location = New System.Drawing.Point(12, 54)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(8, 8)
        Me.PictureBox2.TabIndex = 20
        Me.PictureBox2.TabStop = False
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.White
        Me.Label59.Location = New System.Drawing.Point(26, 50)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(100, 15)
        Me.Label59.TabIndex = 21
        Me.Label59.Text = "Private Password :"
        '
        'txtPriPass
        '
        Me.txtPriPass.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.txtPriPass.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPriPass.ForeColor = System.Drawing.Color.White
        Me.txtPriPass.Location = New System.Drawing.Point(150, 50)
        Me.txtPriPass.Name = "txtPriPass"
        Me.txtPriPass.Size = New System.Drawing.Size(150, 20)
        Me.txtPriPass.TabIndex = 22
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(60, Byte), Integer))
        Me.PictureBox3.Location = New System.Drawing.Point(12, 86)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(8, 8)
        Me.PictureBox3.TabIndex = 23
        Me.PictureBox3.TabStop = False
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.White
        Me.Label61.Location = New System.Drawing.Point(26, 82)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(100, 15)
        Me.Label61.TabIndex = 24
        Me.Label61.Text = "Server Password :"
        '
        'txtServerPW
        '
        Me.txtServerPW.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.txtServerPW.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtServerPW.ForeColor = System.Drawing.Color.White
        Me.txtServerPW.Location = New System.Drawing.Point(150, 82)
        Me.txtServerPW.Name = "txtServerPW"
        Me.txtServerPW.Size = New System.Drawing.Size(150, 20)
        Me.txtServerPW.TabIndex = 25
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(60, Byte), Integer))
        Me.PictureBox4.Location = New System.Drawing.Point(12, 118)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(8, 8)
        Me.PictureBox4.TabIndex = 26
        Me.PictureBox4.TabStop = False
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.White
        Me.Label62.Location = New System.Drawing.Point(26, 114)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(100, 15)
        Me.Label62.TabIndex = 27
        Me.Label62.Text = "Rcon Password :"
        '
        'txtRconPW
        '
        Me.txtRconPW.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.txtRconPW.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRconPW.ForeColor = System.Drawing.Color.White
        Me.txtRconPW.Location = New System.Drawing.Point(150, 114)
        Me.txtRconPW.Name = "txtRconPW"
        Me.txtRconPW.Size = New System.Drawing.Size(150, 20)
        Me.txtRconPW.TabIndex = 28
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(60, Byte), Integer))
        Me.PictureBox5.Location = New System.Drawing.Point(12, 150)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(8, 8)
        Me.PictureBox5.TabIndex = 29
        Me.PictureBox5.TabStop = False
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.White
        Me.Label63.Location = New System.Drawing.Point(26, 146)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(100, 15)
        Me.Label63.TabIndex = 30
        Me.Label63.Text = "Voice :"
        '
        'ListVoice
        '
        Me.ListVoice.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListVoice.FormattingEnabled = True
        Me.ListVoice.Items.AddRange(New Object() {"Voice Off", "Voice All", "Voice Team Only"})
        Me.ListVoice.Location = New System.Drawing.Point(150, 146)
        Me.ListVoice.Name = "ListVoice"
        Me.ListVoice.Size = New System.Drawing.Size(150, 21)
        Me.ListVoice.TabIndex = 31
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(60, Byte), Integer))
        Me.PictureBox6.Location = New System.Drawing.Point(12, 182)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(8, 8)
        Me.PictureBox6.TabIndex = 32
        Me.PictureBox6.TabStop = False
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.White
        Me.Label64.Location = New System.Drawing.Point(26, 178)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(100, 15)
        Me.Label64.TabIndex = 33
        Me.Label64.Text = "Vote :"
        '
        'ListVote
        '
        Me.ListVote.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListVote.FormattingEnabled = True
        Me.ListVote.Items.AddRange(New Object() {"Yes", "No"})
        Me.ListVote.Location = New System.Drawing.Point(150, 178)
        Me.ListVote.Name = "ListVote"
        Me.ListVote.Size = New System.Drawing.Size(150, 21)
        Me.ListVote.TabIndex = 34
        '
        'PictureBox7
        '
        Me.PictureBox7.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(60, Byte), Integer))
        Me.PictureBox7.Location = New System.Drawing.Point(12, 214)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(8, 8)
        Me.PictureBox7.TabIndex = 35
        Me.PictureBox7.TabStop = False
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.White
        Me.Label65.Location = New System.Drawing.Point(26, 210)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(100, 15)
        Me.Label65.TabIndex = 36
        Me.Label65.Text = "Dead Chat :"
        '
        'ListDeadChat
        '
        Me.ListDeadChat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListDeadChat.FormattingEnabled = True
        Me.ListDeadChat.Items.AddRange(New Object() {"Yes", "No"})
        Me.ListDeadChat.Location = New System.Drawing.Point(150, 210)
        Me.ListDeadChat.Name = "ListDeadChat"
        Me.ListDeadChat.Size = New System.Drawing.Size(150, 21)
        Me.ListDeadChat.TabIndex = 37
        '
        'PictureBox8
        '
        Me.PictureBox8.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(60, Byte), Integer))
        Me.PictureBox8.Location = New System.Drawing.Point(12, 246)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(8, 8)
        Me.PictureBox8.TabIndex = 38
        Me.PictureBox8.TabStop = False
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.White
        Me.Label66.Location = New System.Drawing.Point(26, 242)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(100, 15)
        Me.Label66.TabIndex = 39
        Me.Label66.Text = "Flood Protect :"
        '
        'ListFlood
        '
        Me.ListFlood.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListFlood.FormattingEnabled = True
        Me.ListFlood.Items.AddRange(New Object() {"Yes", "No"})
        Me.ListFlood.Location = New System.Drawing.Point(150, 242)
        Me.ListFlood.Name = "ListFlood"
        Me.ListFlood.Size = New System.Drawing.Size(150, 21)
        Me.ListFlood.TabIndex = 40
        '
        'PictureBox9
        '
        Me.PictureBox9.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(60, Byte), Integer))
        Me.PictureBox9.Location = New System.Drawing.Point(12, 278)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(8, 8)
        Me.PictureBox9.TabIndex = 41
        Me.PictureBox9.TabStop = False
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.White
        Me.Label68.Location = New System.Drawing.Point(26, 274)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(100, 15)
        Me.Label68.TabIndex = 42
        Me.Label68.Text = "Map Rotation :"
        '
        'txtMapRo
        '
        Me.txtMapRo.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.txtMapRo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMapRo.ForeColor = System.Drawing.Color.White
        Me.txtMapRo.Location = New System.Drawing.Point(150, 274)
        Me.txtMapRo.Name = "txtMapRo"
        Me.txtMapRo.Size = New System.Drawing.Size(150, 20)
        Me.txtMapRo.TabIndex = 43
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.White
        Me.Label58.Location = New System.Drawing.Point(318, 18)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(100, 15)
        Me.Label58.TabIndex = 44
        Me.Label58.Text = "Slots :"
        '
        'TrackBar1
        '
        Me.TrackBar1.Location = New System.Drawing.Point(418, 18)
        Me.TrackBar1.Maximum = 18
        Me.TrackBar1.Minimum = 1
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(140, 45)
        Me.TrackBar1.TabIndex = 45
        Me.TrackBar1.TickFrequency = 1
        Me.TrackBar1.Value = 18
        '
        'lblSLOTS
        '
        Me.lblSLOTS.AutoSize = True
        Me.lblSLOTS.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.lblSLOTS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSLOTS.ForeColor = System.Drawing.Color.White
        Me.lblSLOTS.Location = New System.Drawing.Point(560, 22)
        Me.lblSLOTS.Name = "lblSLOTS"
        Me.lblSLOTS.Size = New System.Drawing.Size(45, 15)
        Me.lblSLOTS.TabIndex = 46
        Me.lblSLOTS.Text = "18"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.White
        Me.Label60.Location = New System.Drawing.Point(318, 68)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(100, 15)
        Me.Label60.TabIndex = 47
        Me.Label60.Text = "Private Slots :"
        '
        'TrackBar2
        '
        Me.TrackBar2.Location = New System.Drawing.Point(418, 68)
        Me.TrackBar2.Maximum = 18
        Me.TrackBar2.Minimum = 0
        Me.TrackBar2.Name = "TrackBar2"
        Me.TrackBar2.Size = New System.Drawing.Size(140, 45)
        Me.TrackBar2.TabIndex = 48
        Me.TrackBar2.TickFrequency = 1
        Me.TrackBar2.Value = 0
        '
        'lblPRIVSlots
        '
        Me.lblPRIVSlots.AutoSize = True
        Me.lblPRIVSlots.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.lblPRIVSlots.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPRIVSlots.ForeColor = System.Drawing.Color.White
        Me.lblPRIVSlots.Location = New System.Drawing.Point(560, 72)
        Me.lblPRIVSlots.Name = "lblPRIVSlots"
        Me.lblPRIVSlots.Size = New System.Drawing.Size(45, 15)
        Me.lblPRIVSlots.TabIndex = 49
        Me.lblPRIVSlots.Text = "0"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.Color.White
        Me.Label67.Location = New System.Drawing.Point(318, 118)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(100, 15)
        Me.Label67.TabIndex = 50
        Me.Label67.Text = "Ban Time :"
        '
        'TrackBar3
        '
        Me.TrackBar3.Location = New System.Drawing.Point(418, 118)
        Me.TrackBar3.Maximum = 3600
        Me.TrackBar3.Minimum = 0
        Me.TrackBar3.Name = "TrackBar3"
        Me.TrackBar3.Size = New System.Drawing.Size(140, 45)
        Me.TrackBar3.TabIndex = 51
        Me.TrackBar3.TickFrequency = 300
        Me.TrackBar3.Value = 300
        '
        'lblBan
        '
        Me.lblBan.AutoSize = True
        Me.lblBan.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.lblBan.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBan.ForeColor = System.Drawing.Color.White
        Me.lblBan.Location = New System.Drawing.Point(560, 122)
        Me.lblBan.Name = "lblBan"
        Me.lblBan.Size = New System.Drawing.Size(45, 15)
        Me.lblBan.TabIndex = 52
        Me.lblBan.Text = "300.Sec"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.ForeColor = System.Drawing.Color.White
        Me.Label71.Location = New System.Drawing.Point(318, 168)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(100, 15)
        Me.Label71.TabIndex = 53
        Me.Label71.Text = "AFK Kick :"
        '
        'TrackBar4
        '
        Me.TrackBar4.Location = New System.Drawing.Point(418, 168)
        Me.TrackBar4.Maximum = 600
        Me.TrackBar4.Minimum = 0
        Me.TrackBar4.Name = "TrackBar4"
        Me.TrackBar4.Size = New System.Drawing.Size(140, 45)
        Me.TrackBar4.TabIndex = 54
        Me.TrackBar4.TickFrequency = 60
        Me.TrackBar4.Value = 180
        '
        'lblAFK
        '
        Me.lblAFK.AutoSize = True
        Me.lblAFK.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.lblAFK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAFK.ForeColor = System.Drawing.Color.White
        Me.lblAFK.Location = New System.Drawing.Point(560, 172)
        Me.lblAFK.Name = "lblAFK"
        Me.lblAFK.Size = New System.Drawing.Size(45, 15)
        Me.lblAFK.TabIndex = 55
        Me.lblAFK.Text = "180.Sec"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.Silver
        Me.Label48.Location = New System.Drawing.Point(26, 308)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(200, 11)
        Me.Label48.TabIndex = 56
        Me.Label48.Text = "Host Name: the name in the server list"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.Silver
        Me.Label49.Location = New System.Drawing.Point(26, 322)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(200, 11)
        Me.Label49.TabIndex = 57
        Me.Label49.Text = "Slots: players in all"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.Silver
        Me.Label50.Location = New System.Drawing.Point(26, 336)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(200, 11)
        Me.Label50.TabIndex = 58
        Me.Label50.Text = "Private Slots: kept for the private password"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.Silver
        Me.Label51.Location = New System.Drawing.Point(26, 350)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(200, 11)
        Me.Label51.TabIndex = 59
        Me.Label51.Text = "Server Password: empty for a public server"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.Silver
        Me.Label52.Location = New System.Drawing.Point(26, 364)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(200, 11)
        Me.Label52.TabIndex = 60
        Me.Label52.Text = "Rcon Password: for remote administration"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.Silver
        Me.Label53.Location = New System.Drawing.Point(236, 308)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(200, 11)
        Me.Label53.TabIndex = 61
        Me.Label53.Text = "Voice: who hears whom"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.Silver
        Me.Label54.Location = New System.Drawing.Point(236, 322)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(200, 11)
        Me.Label54.TabIndex = 62
        Me.Label54.Text = "Dead Chat: the dead may chat"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.Silver
        Me.Label55.Location = New System.Drawing.Point(236, 336)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(200, 11)
        Me.Label55.TabIndex = 63
        Me.Label55.Text = "Ban Time: seconds that a kick bans"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.Silver
        Me.Label56.Location = New System.Drawing.Point(236, 350)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(200, 11)
        Me.Label56.TabIndex = 64
        Me.Label56.Text = "AFK Kick: idle seconds before a kick"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.Silver
        Me.Label57.Location = New System.Drawing.Point(236, 364)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(200, 11)
        Me.Label57.TabIndex = 65
        Me.Label57.Text = "Map Rotation: the maps to play"
        '
        'txtServerCFG
        '
        Me.txtServerCFG.Location = New System.Drawing.Point(318, 228)
        Me.txtServerCFG.Name = "txtServerCFG"
        Me.txtServerCFG.Size = New System.Drawing.Size(260, 140)
        Me.txtServerCFG.TabIndex = 66
        Me.txtServerCFG.Text = resources.GetString("txtServerCFG.Text")
        Me.txtServerCFG.Visible = False
        '
        'lblapo
        '
        Me.lblapo.AutoSize = True
        Me.lblapo.Location = New System.Drawing.Point(560, 228)
        Me.lblapo.Name = "lblapo"
        Me.lblapo.Size = New System.Drawing.Size(12, 13)
        Me.lblapo.TabIndex = 67
        Me.lblapo.Text = """"
        Me.lblapo.Visible = False
        '
        'srcGUN
        '
        Me.srcGUN.Location = New System.Drawing.Point(66, 434)
        Me.srcGUN.Name = "srcGUN"
        Me.srcGUN.Size = New System.Drawing.Size(596, 55)
        Me.srcGUN.TabIndex = 16
        Me.srcGUN.Text = resources.GetString("srcGUN.Text")
        Me.srcGUN.Visible = False
        '
        'srcINFECT
        '
        Me.srcINFECT.Location = New System.Drawing.Point(64, 422)
        Me.srcINFECT.Name = "srcINFECT"
        Me.srcINFECT.Size = New System.Drawing.Size(596, 55)
        Me.srcINFECT.TabIndex = 15
        Me.srcINFECT.Text = ""
        Me.srcINFECT.Visible = False
        '
        'srcOCI
        '
        Me.srcOCI.Location = New System.Drawing.Point(62, 434)
        Me.srcOCI.Name = "srcOCI"
        Me.srcOCI.Size = New System.Drawing.Size(596, 55)
        Me.srcOCI.TabIndex = 14
        Me.srcOCI.Text = ""
        Me.srcOCI.Visible = False
        '
        'srcJUG
        '
        Me.srcJUG.Location = New System.Drawing.Point(67, 422)
        Me.srcJUG.Name = "srcJUG"
        Me.srcJUG.Size = New System.Drawing.Size(596, 55)
        Me.srcJUG.TabIndex = 13
        Me.srcJUG.Text = resources.GetString("srcJUG.Text")
        Me.srcJUG.Visible = False
        '
        'srcTJUG
        '
        Me.srcTJUG.Location = New System.Drawing.Point(72, 434)
        Me.srcTJUG.Name = "srcTJUG"
        Me.srcTJUG.Size = New System.Drawing.Size(596, 55)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub
End Class
