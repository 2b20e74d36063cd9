Partial Class Setup
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Setup))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.rbNone = New System.Windows.Forms.RadioButton()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.chkUseRightClick = New System.Windows.Forms.CheckBox()
        Me.chkUseESM = New System.Windows.Forms.CheckBox()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.cmbExch3 = New System.Windows.Forms.ComboBox()
        Me.cmbExch2 = New System.Windows.Forms.ComboBox()
        Me.cmbExch1 = New System.Windows.Forms.ComboBox()
        Me.cmbExch0 = New System.Windows.Forms.ComboBox()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.chkIsSectionContest = New System.Windows.Forms.CheckBox()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.ChkDupe4 = New System.Windows.Forms.CheckBox()
        Me.ChkDupe3 = New System.Windows.Forms.CheckBox()
        Me.ChkDupe2 = New System.Windows.Forms.CheckBox()
        Me.ChkDupe1 = New System.Windows.Forms.CheckBox()
        Me.ChkDupe0 = New System.Windows.Forms.CheckBox()
        Me.chkIsSerialContest = New System.Windows.Forms.CheckBox()
        Me.chkIsZoneContest = New System.Windows.Forms.CheckBox()
        Me.txtStartingNr = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.MiscExchLogging = New System.Windows.Forms.ComboBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.rbUdpPort = New System.Windows.Forms.RadioButton()
        Me.rbTextFile = New System.Windows.Forms.RadioButton()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.txtTCPPort = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.txtIPAddress = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.txtPathtoLogFile = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txtDefaultRST = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.txtMySTXString = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.txtMyITUZ = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txtMyQTH = New System.Windows.Forms.TextBox()
        Me.txtMyCounty = New System.Windows.Forms.TextBox()
        Me.txtMyState = New System.Windows.Forms.TextBox()
        Me.txtMyIOTA = New System.Windows.Forms.TextBox()
        Me.txtMyCQZ = New System.Windows.Forms.TextBox()
        Me.txtMyGrid = New System.Windows.Forms.TextBox()
        Me.txtMyName = New System.Windows.Forms.TextBox()
        Me.txtMyCall = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.btnSetTXFont = New System.Windows.Forms.Button()
        Me.txtTXFontName = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TXWindowTextColor = New System.Windows.Forms.Label()
        Me.btnTXWindowTextColor = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.btnTXWindowBackColor = New System.Windows.Forms.Button()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.chkColorBackground = New System.Windows.Forms.CheckBox()
        Me.chkColorForeground = New System.Windows.Forms.CheckBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.btnRXWindowMycallColor = New System.Windows.Forms.Button()
        Me.btnRXWindowCallColor = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.btnSetRXFont = New System.Windows.Forms.Button()
        Me.txtRXFontName = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.btnRXWindowTextColor = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.btnRXWindowBackColor = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox27 = New System.Windows.Forms.GroupBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Text3 = New System.Windows.Forms.TextBox()
        Me.Slider1 = New System.Windows.Forms.TrackBar()
        Me.GroupBox46 = New System.Windows.Forms.GroupBox()
        Me.OtherSpectUpperFrq = New System.Windows.Forms.TextBox()
        Me.OtherSpectLowerFrq = New System.Windows.Forms.TextBox()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.RTTYSpectUpperFrq = New System.Windows.Forms.TextBox()
        Me.RTTYSpectLowerFrq = New System.Windows.Forms.TextBox()
        Me.GroupBox26 = New System.Windows.Forms.GroupBox()
        Me.AFCSR = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.HScrollBar1 = New System.Windows.Forms.HScrollBar()
        Me.Text2 = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.AFCSlider = New System.Windows.Forms.TrackBar()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.chkKeyingLineDTR = New System.Windows.Forms.CheckBox()
        Me.chkKeyingLineRTS = New System.Windows.Forms.CheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cmbMMVARIFSKPortType = New System.Windows.Forms.ComboBox()
        Me.RBKeyingTypeFSK = New System.Windows.Forms.RadioButton()
        Me.RBKeyingTypeAFSK = New System.Windows.Forms.RadioButton()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.CMBPTTPorts = New System.Windows.Forms.ComboBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.MMVARIAlignFreqOther = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.MMVARIAlignFreqRtty = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.DefaultColors = New System.Windows.Forms.Button()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.MColor3 = New System.Windows.Forms.Label()
        Me.MColor2 = New System.Windows.Forms.Label()
        Me.MColor1 = New System.Windows.Forms.Label()
        Me.MColor0 = New System.Windows.Forms.Label()
        Me.SColor5 = New System.Windows.Forms.Label()
        Me.SColor4 = New System.Windows.Forms.Label()
        Me.SColor3 = New System.Windows.Forms.Label()
        Me.SColor2 = New System.Windows.Forms.Label()
        Me.SColor1 = New System.Windows.Forms.Label()
        Me.SColor0 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.WColor7 = New System.Windows.Forms.Label()
        Me.WColor6 = New System.Windows.Forms.Label()
        Me.WColor5 = New System.Windows.Forms.Label()
        Me.WColor4 = New System.Windows.Forms.Label()
        Me.WColor3 = New System.Windows.Forms.Label()
        Me.WColor2 = New System.Windows.Forms.Label()
        Me.WColor1 = New System.Windows.Forms.Label()
        Me.WColor0 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.pictlevel = New System.Windows.Forms.PictureBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.MMVARISoundSettings = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.HScrollBar20 = New System.Windows.Forms.HScrollBar()
        Me.HScrollBar10 = New System.Windows.Forms.HScrollBar()
        Me.TXOffset = New System.Windows.Forms.TextBox()
        Me.CMBRXFreq = New System.Windows.Forms.ComboBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbTXFIFO = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbRXFIFO = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.CMBOutputSound = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbIC3 = New System.Windows.Forms.RadioButton()
        Me.rbIC2 = New System.Windows.Forms.RadioButton()
        Me.rbIC1 = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CMBInputSound = New System.Windows.Forms.ComboBox()
        Me.HPF = New System.Windows.Forms.CheckBox()
        Me.GroupBox23 = New System.Windows.Forms.GroupBox()
        Me.Check9 = New System.Windows.Forms.CheckBox()
        Me.Check8 = New System.Windows.Forms.CheckBox()
        Me.GroupBox30 = New System.Windows.Forms.GroupBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Text1 = New System.Windows.Forms.TextBox()
        Me.Check1 = New System.Windows.Forms.CheckBox()
        Me.DatabaseTab = New System.Windows.Forms.TabPage()
        Me.BtnLast = New System.Windows.Forms.Button()
        Me.BtnDown1 = New System.Windows.Forms.Button()
        Me.BtnUp1 = New System.Windows.Forms.Button()
        Me.BtnFirst = New System.Windows.Forms.Button()
        Me.txtSection = New System.Windows.Forms.TextBox()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.txtSRXString = New System.Windows.Forms.TextBox()
        Me.txtContinent = New System.Windows.Forms.TextBox()
        Me.txtWPXPrefix = New System.Windows.Forms.TextBox()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.txtID = New System.Windows.Forms.TextBox()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.DataUpdate = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.btnRecordCancel = New System.Windows.Forms.Button()
        Me.btnRecordDelete = New System.Windows.Forms.Button()
        Me.btnRecordUpdate = New System.Windows.Forms.Button()
        Me.txtDXCCId = New System.Windows.Forms.TextBox()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.txtCounty = New System.Windows.Forms.TextBox()
        Me.txtMySTXStringText = New System.Windows.Forms.TextBox()
        Me.txtMyNameText = New System.Windows.Forms.TextBox()
        Me.txtMyGridText = New System.Windows.Forms.TextBox()
        Me.txtMyCQZone = New System.Windows.Forms.TextBox()
        Me.txtMyIotaText = New System.Windows.Forms.TextBox()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.txtMyStateText = New System.Windows.Forms.TextBox()
        Me.txtMyCntyText = New System.Windows.Forms.TextBox()
        Me.txtMyQTHtext = New System.Windows.Forms.TextBox()
        Me.txtMyITUZone = New System.Windows.Forms.TextBox()
        Me.txtMyCallsign = New System.Windows.Forms.TextBox()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.txtNotes = New System.Windows.Forms.TextBox()
        Me.txtCountryPrefix = New System.Windows.Forms.TextBox()
        Me.txtRSTRcvd = New System.Windows.Forms.TextBox()
        Me.txtRSTSent = New System.Windows.Forms.TextBox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.txtMiscExchLoggingString = New System.Windows.Forms.TextBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.txtMiscExch = New System.Windows.Forms.TextBox()
        Me.txtRcvNr = New System.Windows.Forms.TextBox()
        Me.txtSentNr = New System.Windows.Forms.TextBox()
        Me.txtQsoDateOff = New System.Windows.Forms.TextBox()
        Me.txtQsoDate = New System.Windows.Forms.TextBox()
        Me.txtTimeOff = New System.Windows.Forms.TextBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.txtTimeOn = New System.Windows.Forms.TextBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.txtQTH = New System.Windows.Forms.TextBox()
        Me.lblQsoTotal = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.txtITUZone = New System.Windows.Forms.TextBox()
        Me.txtCQZone = New System.Windows.Forms.TextBox()
        Me.txtIota = New System.Windows.Forms.TextBox()
        Me.txtState = New System.Windows.Forms.TextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.txtGridSquare = New System.Windows.Forms.TextBox()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.txtMode = New System.Windows.Forms.TextBox()
        Me.txtBand = New System.Windows.Forms.TextBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.txtFreq = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.txtCallsign = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.txtTS = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.mnuDatabaseOptions = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDownloadWLFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuImportWLFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuImportADIF = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportDatabaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExportAllQsos = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExportQsosByDate = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDeleteAllQsos = New System.Windows.Forms.ToolStripMenuItem()
        Me.FontDialog = New System.Windows.Forms.FontDialog()
        Me.ColorDialog = New System.Windows.Forms.ColorDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SerialPort = New System.IO.Ports.SerialPort(Me.components)
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.btnFormColor = New System.Windows.Forms.Button()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.btnESMColor = New System.Windows.Forms.Button()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        CType(Me.Slider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox46.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        CType(Me.AFCSlider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        CType(Me.pictlevel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MMVARISoundSettings.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.GroupBox30.SuspendLayout()
        Me.DatabaseTab.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip2.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.DatabaseTab)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 24)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(821, 620)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.GroupBox12)
        Me.TabPage1.Controls.Add(Me.GroupBox7)
        Me.TabPage1.Controls.Add(Me.GroupBox8)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(813, 594)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "General Settings"
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.rbNone)
        Me.GroupBox12.Controls.Add(Me.GroupBox15)
        Me.GroupBox12.Controls.Add(Me.rbUdpPort)
        Me.GroupBox12.Controls.Add(Me.rbTextFile)
        Me.GroupBox12.Controls.Add(Me.GroupBox14)
        Me.GroupBox12.Controls.Add(Me.GroupBox13)
        Me.GroupBox12.Controls.Add(Me.Label35)
        Me.GroupBox12.Controls.Add(Me.txtDefaultRST)
        Me.GroupBox12.Controls.Add(Me.Label34)
        Me.GroupBox12.Location = New System.Drawing.Point(224, 147)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(564, 444)
        Me.GroupBox12.TabIndex = 5
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Logging"
        '
        'rbNone
        '
        Me.rbNone.AutoSize = True
        Me.rbNone.Location = New System.Drawing.Point(197, 115)
        Me.rbNone.Name = "rbNone"
        Me.rbNone.Size = New System.Drawing.Size(51, 17)
        Me.rbNone.TabIndex = 13
        Me.rbNone.TabStop = True
        Me.rbNone.Text = "None"
        Me.ToolTip1.SetToolTip(Me.rbNone, resources.GetString("rbNone.ToolTip"))
        Me.rbNone.UseVisualStyleBackColor = True
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.btnESMColor)
        Me.GroupBox15.Controls.Add(Me.Label101)
        Me.GroupBox15.Controls.Add(Me.chkUseRightClick)
        Me.GroupBox15.Controls.Add(Me.chkUseESM)
        Me.GroupBox15.Controls.Add(Me.GroupBox17)
        Me.GroupBox15.Controls.Add(Me.chkIsSectionContest)
        Me.GroupBox15.Controls.Add(Me.GroupBox16)
        Me.GroupBox15.Controls.Add(Me.chkIsSerialContest)
        Me.GroupBox15.Controls.Add(Me.chkIsZoneContest)
        Me.GroupBox15.Controls.Add(Me.txtStartingNr)
        Me.GroupBox15.Controls.Add(Me.Label50)
        Me.GroupBox15.Controls.Add(Me.CheckBox1)
        Me.GroupBox15.Controls.Add(Me.MiscExchLogging)
        Me.GroupBox15.Controls.Add(Me.Label40)
        Me.GroupBox15.Location = New System.Drawing.Point(6, 227)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(552, 214)
        Me.GroupBox15.TabIndex = 12
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Contest Logging"
        '
        'chkUseRightClick
        '
        Me.chkUseRightClick.AutoSize = True
        Me.chkUseRightClick.Location = New System.Drawing.Point(141, 37)
        Me.chkUseRightClick.Name = "chkUseRightClick"
        Me.chkUseRightClick.Size = New System.Drawing.Size(141, 30)
        Me.chkUseRightClick.TabIndex = 21
        Me.chkUseRightClick.Text = "Use Rt Click as Return " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "not menu in RX Window"
        Me.ToolTip1.SetToolTip(Me.chkUseRightClick, "When this setting is selected instead of showing a menu when you " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Right Click in the RX window an Enter will be sent to the ESM routines" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "instead." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.chkUseRightClick.UseVisualStyleBackColor = True
        '
        'chkUseESM
        '
        Me.chkUseESM.AutoSize = True
        Me.chkUseESM.Location = New System.Drawing.Point(141, 18)
        Me.chkUseESM.Name = "chkUseESM"
        Me.chkUseESM.Size = New System.Drawing.Size(101, 17)
        Me.chkUseESM.TabIndex = 20
        Me.chkUseESM.Text = "Use ESM Mode"
        Me.chkUseESM.UseVisualStyleBackColor = True
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.cmbExch3)
        Me.GroupBox17.Controls.Add(Me.cmbExch2)
        Me.GroupBox17.Controls.Add(Me.cmbExch1)
        Me.GroupBox17.Controls.Add(Me.cmbExch0)
        Me.GroupBox17.Controls.Add(Me.Label96)
        Me.GroupBox17.Controls.Add(Me.Label95)
        Me.GroupBox17.Controls.Add(Me.Label94)
        Me.GroupBox17.Location = New System.Drawing.Point(0, 160)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(546, 48)
        Me.GroupBox17.TabIndex = 19
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "Contest Entry Window Layout"
        '
        'cmbExch3
        '
        Me.cmbExch3.FormattingEnabled = True
        Me.cmbExch3.Items.AddRange(New Object() {"Not Used", "SentNr", "RcvdNr", "Zone", "State", "Grid", "Name", "Section", "Year", "Age", "Oblast", "Time"})
        Me.cmbExch3.Location = New System.Drawing.Point(448, 18)
        Me.cmbExch3.Name = "cmbExch3"
        Me.cmbExch3.Size = New System.Drawing.Size(84, 21)
        Me.cmbExch3.TabIndex = 6
        Me.cmbExch3.Tag = "3"
        '
        'cmbExch2
        '
        Me.cmbExch2.FormattingEnabled = True
        Me.cmbExch2.Items.AddRange(New Object() {"Not Used", "SentNr", "RcvdNr", "Zone", "State", "Grid", "Name", "Section", "Year", "Age", "Oblast", "Time"})
        Me.cmbExch2.Location = New System.Drawing.Point(362, 18)
        Me.cmbExch2.Name = "cmbExch2"
        Me.cmbExch2.Size = New System.Drawing.Size(84, 21)
        Me.cmbExch2.TabIndex = 5
        Me.cmbExch2.Tag = "2"
        '
        'cmbExch1
        '
        Me.cmbExch1.FormattingEnabled = True
        Me.cmbExch1.Items.AddRange(New Object() {"Not Used", "SentNr", "RcvdNr", "Zone", "State", "Grid", "Name", "Section", "Year", "Age", "Oblast", "Time"})
        Me.cmbExch1.Location = New System.Drawing.Point(275, 18)
        Me.cmbExch1.Name = "cmbExch1"
        Me.cmbExch1.Size = New System.Drawing.Size(84, 21)
        Me.cmbExch1.TabIndex = 4
        Me.cmbExch1.Tag = "1"
        '
        'cmbExch0
        '
        Me.cmbExch0.FormattingEnabled = True
        Me.cmbExch0.Items.AddRange(New Object() {"SentNr", "RcvdNr", "Zone", "State", "Grid", "Name", "Section", "Year", "Age", "Oblast", "Time"})
        Me.cmbExch0.Location = New System.Drawing.Point(188, 18)
        Me.cmbExch0.Name = "cmbExch0"
        Me.cmbExch0.Size = New System.Drawing.Size(84, 21)
        Me.cmbExch0.TabIndex = 3
        Me.cmbExch0.Tag = "0"
        '
        'Label96
        '
        Me.Label96.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label96.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.Location = New System.Drawing.Point(117, 16)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(67, 25)
        Me.Label96.TabIndex = 2
        Me.Label96.Text = "Exch Out"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label95
        '
        Me.Label95.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label95.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.Location = New System.Drawing.Point(62, 16)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(54, 25)
        Me.Label95.TabIndex = 1
        Me.Label95.Text = "Exch In"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label94
        '
        Me.Label94.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label94.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.Location = New System.Drawing.Point(7, 16)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(54, 25)
        Me.Label94.TabIndex = 0
        Me.Label94.Text = "Call"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkIsSectionContest
        '
        Me.chkIsSectionContest.AutoSize = True
        Me.chkIsSectionContest.Location = New System.Drawing.Point(9, 37)
        Me.chkIsSectionContest.Name = "chkIsSectionContest"
        Me.chkIsSectionContest.Size = New System.Drawing.Size(118, 17)
        Me.chkIsSectionContest.TabIndex = 18
        Me.chkIsSectionContest.Text = "Is Section Contest?"
        Me.chkIsSectionContest.UseVisualStyleBackColor = True
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.ChkDupe4)
        Me.GroupBox16.Controls.Add(Me.ChkDupe3)
        Me.GroupBox16.Controls.Add(Me.ChkDupe2)
        Me.GroupBox16.Controls.Add(Me.ChkDupe1)
        Me.GroupBox16.Controls.Add(Me.ChkDupe0)
        Me.GroupBox16.Location = New System.Drawing.Point(331, 9)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(171, 117)
        Me.GroupBox16.TabIndex = 17
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "Dupe Checking"
        '
        'ChkDupe4
        '
        Me.ChkDupe4.AutoSize = True
        Me.ChkDupe4.Location = New System.Drawing.Point(16, 91)
        Me.ChkDupe4.Name = "ChkDupe4"
        Me.ChkDupe4.Size = New System.Drawing.Size(149, 17)
        Me.ChkDupe4.TabIndex = 4
        Me.ChkDupe4.Tag = "4"
        Me.ChkDupe4.Text = "Once per Band and Mode"
        Me.ChkDupe4.UseVisualStyleBackColor = True
        '
        'ChkDupe3
        '
        Me.ChkDupe3.AutoSize = True
        Me.ChkDupe3.Location = New System.Drawing.Point(16, 72)
        Me.ChkDupe3.Name = "ChkDupe3"
        Me.ChkDupe3.Size = New System.Drawing.Size(98, 17)
        Me.ChkDupe3.TabIndex = 3
        Me.ChkDupe3.Tag = "3"
        Me.ChkDupe3.Text = "Once per Band"
        Me.ChkDupe3.UseVisualStyleBackColor = True
        '
        'ChkDupe2
        '
        Me.ChkDupe2.AutoSize = True
        Me.ChkDupe2.Location = New System.Drawing.Point(16, 55)
        Me.ChkDupe2.Name = "ChkDupe2"
        Me.ChkDupe2.Size = New System.Drawing.Size(100, 17)
        Me.ChkDupe2.TabIndex = 2
        Me.ChkDupe2.Tag = "2"
        Me.ChkDupe2.Text = "Once per Mode"
        Me.ChkDupe2.UseVisualStyleBackColor = True
        '
        'ChkDupe1
        '
        Me.ChkDupe1.AutoSize = True
        Me.ChkDupe1.Location = New System.Drawing.Point(16, 36)
        Me.ChkDupe1.Name = "ChkDupe1"
        Me.ChkDupe1.Size = New System.Drawing.Size(109, 17)
        Me.ChkDupe1.TabIndex = 1
        Me.ChkDupe1.Tag = "1"
        Me.ChkDupe1.Text = "Once per Contest"
        Me.ChkDupe1.UseVisualStyleBackColor = True
        '
        'ChkDupe0
        '
        Me.ChkDupe0.AutoSize = True
        Me.ChkDupe0.Location = New System.Drawing.Point(16, 17)
        Me.ChkDupe0.Name = "ChkDupe0"
        Me.ChkDupe0.Size = New System.Drawing.Size(52, 17)
        Me.ChkDupe0.TabIndex = 0
        Me.ChkDupe0.Tag = "0"
        Me.ChkDupe0.Text = "None"
        Me.ChkDupe0.UseVisualStyleBackColor = True
        '
        'chkIsSerialContest
        '
        Me.chkIsSerialContest.AutoSize = True
        Me.chkIsSerialContest.Location = New System.Drawing.Point(9, 56)
        Me.chkIsSerialContest.Name = "chkIsSerialContest"
        Me.chkIsSerialContest.Size = New System.Drawing.Size(108, 17)
        Me.chkIsSerialContest.TabIndex = 16
        Me.chkIsSerialContest.Text = "Is Serial Contest?"
        Me.chkIsSerialContest.UseVisualStyleBackColor = True
        '
        'chkIsZoneContest
        '
        Me.chkIsZoneContest.AutoSize = True
        Me.chkIsZoneContest.Location = New System.Drawing.Point(9, 18)
        Me.chkIsZoneContest.Name = "chkIsZoneContest"
        Me.chkIsZoneContest.Size = New System.Drawing.Size(107, 17)
        Me.chkIsZoneContest.TabIndex = 15
        Me.chkIsZoneContest.Text = "Is Zone Contest?"
        Me.chkIsZoneContest.UseVisualStyleBackColor = True
        '
        'txtStartingNr
        '
        Me.txtStartingNr.Location = New System.Drawing.Point(190, 75)
        Me.txtStartingNr.Name = "txtStartingNr"
        Me.txtStartingNr.Size = New System.Drawing.Size(37, 20)
        Me.txtStartingNr.TabIndex = 14
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(131, 78)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(53, 13)
        Me.Label50.TabIndex = 13
        Me.Label50.Text = "Starting #"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(22, 77)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(103, 17)
        Me.CheckBox1.TabIndex = 12
        Me.CheckBox1.Text = "Enable Sent NR"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'MiscExchLogging
        '
        Me.MiscExchLogging.FormattingEnabled = True
        Me.MiscExchLogging.Items.AddRange(New Object() {"Not Logged", "TEN_TEN", "COMMENT", "AGE", "SRX_STRING"})
        Me.MiscExchLogging.Location = New System.Drawing.Point(188, 108)
        Me.MiscExchLogging.Name = "MiscExchLogging"
        Me.MiscExchLogging.Size = New System.Drawing.Size(121, 21)
        Me.MiscExchLogging.TabIndex = 9
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.ForeColor = System.Drawing.Color.Blue
        Me.Label40.Location = New System.Drawing.Point(9, 100)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(169, 26)
        Me.Label40.TabIndex = 8
        Me.Label40.Text = "What field should be used when" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "logging the Misc. Exchange Field?"
        '
        'rbUdpPort
        '
        Me.rbUdpPort.AutoSize = True
        Me.rbUdpPort.Location = New System.Drawing.Point(116, 115)
        Me.rbUdpPort.Name = "rbUdpPort"
        Me.rbUdpPort.Size = New System.Drawing.Size(68, 17)
        Me.rbUdpPort.TabIndex = 6
        Me.rbUdpPort.TabStop = True
        Me.rbUdpPort.Text = "TCP Port"
        Me.ToolTip1.SetToolTip(Me.rbUdpPort, resources.GetString("rbUdpPort.ToolTip"))
        Me.rbUdpPort.UseVisualStyleBackColor = True
        '
        'rbTextFile
        '
        Me.rbTextFile.AutoSize = True
        Me.rbTextFile.Location = New System.Drawing.Point(20, 115)
        Me.rbTextFile.Name = "rbTextFile"
        Me.rbTextFile.Size = New System.Drawing.Size(65, 17)
        Me.rbTextFile.TabIndex = 5
        Me.rbTextFile.TabStop = True
        Me.rbTextFile.Text = "Text File"
        Me.ToolTip1.SetToolTip(Me.rbTextFile, "The log is saved in an ADIF formated log " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "that will be able to be imported into your " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "general logger. This provi" & _
        "des no means of " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "checking for dupes or coloring calls differently." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.rbTextFile.UseVisualStyleBackColor = True
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.txtTCPPort)
        Me.GroupBox14.Controls.Add(Me.Label39)
        Me.GroupBox14.Controls.Add(Me.txtIPAddress)
        Me.GroupBox14.Controls.Add(Me.Label38)
        Me.GroupBox14.Location = New System.Drawing.Point(233, 138)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(196, 83)
        Me.GroupBox14.TabIndex = 4
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "TCP Port"
        '
        'txtTCPPort
        '
        Me.txtTCPPort.Location = New System.Drawing.Point(70, 48)
        Me.txtTCPPort.Name = "txtTCPPort"
        Me.txtTCPPort.Size = New System.Drawing.Size(56, 20)
        Me.txtTCPPort.TabIndex = 3
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(16, 52)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(39, 13)
        Me.Label39.TabIndex = 2
        Me.Label39.Text = "Port #:"
        '
        'txtIPAddress
        '
        Me.txtIPAddress.Location = New System.Drawing.Point(70, 23)
        Me.txtIPAddress.Name = "txtIPAddress"
        Me.txtIPAddress.Size = New System.Drawing.Size(106, 20)
        Me.txtIPAddress.TabIndex = 1
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(16, 28)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(48, 13)
        Me.Label38.TabIndex = 0
        Me.Label38.Text = "Address:"
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.Button1)
        Me.GroupBox13.Controls.Add(Me.txtPathtoLogFile)
        Me.GroupBox13.Controls.Add(Me.Label36)
        Me.GroupBox13.Location = New System.Drawing.Point(13, 138)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(214, 83)
        Me.GroupBox13.TabIndex = 3
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Text File"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(149, 27)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(52, 19)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "Browse"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'txtPathtoLogFile
        '
        Me.txtPathtoLogFile.Location = New System.Drawing.Point(7, 52)
        Me.txtPathtoLogFile.Name = "txtPathtoLogFile"
        Me.txtPathtoLogFile.Size = New System.Drawing.Size(201, 20)
        Me.txtPathtoLogFile.TabIndex = 1
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(9, 27)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(87, 13)
        Me.Label36.TabIndex = 0
        Me.Label36.Text = "Path to Text File:"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.ForeColor = System.Drawing.Color.Blue
        Me.Label35.Location = New System.Drawing.Point(17, 46)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(248, 65)
        Me.Label35.TabIndex = 2
        Me.Label35.Text = resources.GetString("Label35.Text")
        '
        'txtDefaultRST
        '
        Me.txtDefaultRST.Location = New System.Drawing.Point(108, 22)
        Me.txtDefaultRST.Name = "txtDefaultRST"
        Me.txtDefaultRST.Size = New System.Drawing.Size(54, 20)
        Me.txtDefaultRST.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.txtDefaultRST, "This will be add to the RST Out log box and will be sent via the <RSTSNT> macro.")
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(10, 25)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(92, 13)
        Me.Label34.TabIndex = 0
        Me.Label34.Text = "Default sent RST:"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.txtMySTXString)
        Me.GroupBox7.Controls.Add(Me.Label49)
        Me.GroupBox7.Controls.Add(Me.txtMyITUZ)
        Me.GroupBox7.Controls.Add(Me.Label48)
        Me.GroupBox7.Controls.Add(Me.Label28)
        Me.GroupBox7.Controls.Add(Me.txtMyQTH)
        Me.GroupBox7.Controls.Add(Me.txtMyCounty)
        Me.GroupBox7.Controls.Add(Me.txtMyState)
        Me.GroupBox7.Controls.Add(Me.txtMyIOTA)
        Me.GroupBox7.Controls.Add(Me.txtMyCQZ)
        Me.GroupBox7.Controls.Add(Me.txtMyGrid)
        Me.GroupBox7.Controls.Add(Me.txtMyName)
        Me.GroupBox7.Controls.Add(Me.txtMyCall)
        Me.GroupBox7.Controls.Add(Me.Label27)
        Me.GroupBox7.Controls.Add(Me.Label26)
        Me.GroupBox7.Controls.Add(Me.Label25)
        Me.GroupBox7.Controls.Add(Me.Label24)
        Me.GroupBox7.Controls.Add(Me.Label23)
        Me.GroupBox7.Controls.Add(Me.Label20)
        Me.GroupBox7.Controls.Add(Me.Label19)
        Me.GroupBox7.Controls.Add(Me.Label18)
        Me.GroupBox7.Location = New System.Drawing.Point(16, 147)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(193, 334)
        Me.GroupBox7.TabIndex = 4
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "My Information"
        '
        'txtMySTXString
        '
        Me.txtMySTXString.Location = New System.Drawing.Point(87, 251)
        Me.txtMySTXString.Name = "txtMySTXString"
        Me.txtMySTXString.Size = New System.Drawing.Size(91, 20)
        Me.txtMySTXString.TabIndex = 20
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(3, 255)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(72, 13)
        Me.Label49.TabIndex = 19
        Me.Label49.Text = "MySTX String"
        '
        'txtMyITUZ
        '
        Me.txtMyITUZ.Location = New System.Drawing.Point(87, 225)
        Me.txtMyITUZ.Name = "txtMyITUZ"
        Me.txtMyITUZ.Size = New System.Drawing.Size(91, 20)
        Me.txtMyITUZ.TabIndex = 18
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(3, 228)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(73, 13)
        Me.Label48.TabIndex = 17
        Me.Label48.Text = "My ITU Zone:"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.ForeColor = System.Drawing.Color.Blue
        Me.Label28.Location = New System.Drawing.Point(21, 283)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(148, 39)
        Me.Label28.TabIndex = 16
        Me.Label28.Text = "The above information will" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "be added to your qso records" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and be used in Macro Strings."
        '
        'txtMyQTH
        '
        Me.txtMyQTH.Location = New System.Drawing.Point(87, 199)
        Me.txtMyQTH.Name = "txtMyQTH"
        Me.txtMyQTH.Size = New System.Drawing.Size(92, 20)
        Me.txtMyQTH.TabIndex = 15
        Me.ToolTip1.SetToolTip(Me.txtMyQTH, "Enter your City name here.")
        '
        'txtMyCounty
        '
        Me.txtMyCounty.Location = New System.Drawing.Point(87, 173)
        Me.txtMyCounty.Name = "txtMyCounty"
        Me.txtMyCounty.Size = New System.Drawing.Size(92, 20)
        Me.txtMyCounty.TabIndex = 14
        '
        'txtMyState
        '
        Me.txtMyState.Location = New System.Drawing.Point(87, 147)
        Me.txtMyState.Name = "txtMyState"
        Me.txtMyState.Size = New System.Drawing.Size(92, 20)
        Me.txtMyState.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.txtMyState, "Enter your 2 letter State abbreviation.")
        '
        'txtMyIOTA
        '
        Me.txtMyIOTA.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMyIOTA.Location = New System.Drawing.Point(87, 121)
        Me.txtMyIOTA.Name = "txtMyIOTA"
        Me.txtMyIOTA.Size = New System.Drawing.Size(92, 20)
        Me.txtMyIOTA.TabIndex = 12
        '
        'txtMyCQZ
        '
        Me.txtMyCQZ.Location = New System.Drawing.Point(87, 95)
        Me.txtMyCQZ.Name = "txtMyCQZ"
        Me.txtMyCQZ.Size = New System.Drawing.Size(92, 20)
        Me.txtMyCQZ.TabIndex = 11
        '
        'txtMyGrid
        '
        Me.txtMyGrid.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMyGrid.Location = New System.Drawing.Point(87, 69)
        Me.txtMyGrid.Name = "txtMyGrid"
        Me.txtMyGrid.Size = New System.Drawing.Size(92, 20)
        Me.txtMyGrid.TabIndex = 10
        '
        'txtMyName
        '
        Me.txtMyName.Location = New System.Drawing.Point(87, 43)
        Me.txtMyName.Name = "txtMyName"
        Me.txtMyName.Size = New System.Drawing.Size(92, 20)
        Me.txtMyName.TabIndex = 9
        '
        'txtMyCall
        '
        Me.txtMyCall.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMyCall.Location = New System.Drawing.Point(87, 17)
        Me.txtMyCall.Name = "txtMyCall"
        Me.txtMyCall.Size = New System.Drawing.Size(92, 20)
        Me.txtMyCall.TabIndex = 8
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(3, 201)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(50, 13)
        Me.Label27.TabIndex = 7
        Me.Label27.Text = "My QTH:"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(3, 46)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(55, 13)
        Me.Label26.TabIndex = 6
        Me.Label26.Text = "My Name:"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(3, 176)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(60, 13)
        Me.Label25.TabIndex = 5
        Me.Label25.Text = "My County:"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(3, 150)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(52, 13)
        Me.Label24.TabIndex = 4
        Me.Label24.Text = "My State:"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(3, 124)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(52, 13)
        Me.Label23.TabIndex = 3
        Me.Label23.Text = "My IOTA:"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(3, 98)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(70, 13)
        Me.Label20.TabIndex = 2
        Me.Label20.Text = "My CQ Zone:"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(3, 72)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(80, 13)
        Me.Label19.TabIndex = 1
        Me.Label19.Text = "My GridSquare:"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(3, 20)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(44, 13)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "My Call:"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.GroupBox18)
        Me.GroupBox8.Controls.Add(Me.GroupBox10)
        Me.GroupBox8.Controls.Add(Me.GroupBox9)
        Me.GroupBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox8.Location = New System.Drawing.Point(16, 6)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(772, 135)
        Me.GroupBox8.TabIndex = 3
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Colors and Font's"
        '
        'GroupBox10
        '
        Me.GroupBox10.BackColor = System.Drawing.Color.Silver
        Me.GroupBox10.Controls.Add(Me.btnSetTXFont)
        Me.GroupBox10.Controls.Add(Me.txtTXFontName)
        Me.GroupBox10.Controls.Add(Me.Label16)
        Me.GroupBox10.Controls.Add(Me.TXWindowTextColor)
        Me.GroupBox10.Controls.Add(Me.btnTXWindowTextColor)
        Me.GroupBox10.Controls.Add(Me.Label17)
        Me.GroupBox10.Controls.Add(Me.btnTXWindowBackColor)
        Me.GroupBox10.Location = New System.Drawing.Point(447, 19)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(223, 111)
        Me.GroupBox10.TabIndex = 6
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "TX Window"
        '
        'btnSetTXFont
        '
        Me.btnSetTXFont.Location = New System.Drawing.Point(174, 37)
        Me.btnSetTXFont.Name = "btnSetTXFont"
        Me.btnSetTXFont.Size = New System.Drawing.Size(41, 20)
        Me.btnSetTXFont.TabIndex = 13
        Me.btnSetTXFont.Text = "Set"
        Me.btnSetTXFont.UseVisualStyleBackColor = True
        '
        'txtTXFontName
        '
        Me.txtTXFontName.Location = New System.Drawing.Point(6, 37)
        Me.txtTXFontName.Name = "txtTXFontName"
        Me.txtTXFontName.Size = New System.Drawing.Size(164, 20)
        Me.txtTXFontName.TabIndex = 12
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(45, 21)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(81, 13)
        Me.Label16.TabIndex = 11
        Me.Label16.Text = "Window Font"
        '
        'TXWindowTextColor
        '
        Me.TXWindowTextColor.AutoSize = True
        Me.TXWindowTextColor.Location = New System.Drawing.Point(10, 89)
        Me.TXWindowTextColor.Name = "TXWindowTextColor"
        Me.TXWindowTextColor.Size = New System.Drawing.Size(65, 13)
        Me.TXWindowTextColor.TabIndex = 10
        Me.TXWindowTextColor.Text = "Text Color"
        '
        'btnTXWindowTextColor
        '
        Me.btnTXWindowTextColor.Location = New System.Drawing.Point(81, 89)
        Me.btnTXWindowTextColor.Name = "btnTXWindowTextColor"
        Me.btnTXWindowTextColor.Size = New System.Drawing.Size(34, 15)
        Me.btnTXWindowTextColor.TabIndex = 9
        Me.btnTXWindowTextColor.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(6, 67)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(69, 13)
        Me.Label17.TabIndex = 8
        Me.Label17.Text = "Back Color"
        '
        'btnTXWindowBackColor
        '
        Me.btnTXWindowBackColor.Location = New System.Drawing.Point(81, 67)
        Me.btnTXWindowBackColor.Name = "btnTXWindowBackColor"
        Me.btnTXWindowBackColor.Size = New System.Drawing.Size(34, 15)
        Me.btnTXWindowBackColor.TabIndex = 7
        Me.btnTXWindowBackColor.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.BackColor = System.Drawing.Color.Silver
        Me.GroupBox9.Controls.Add(Me.chkColorBackground)
        Me.GroupBox9.Controls.Add(Me.chkColorForeground)
        Me.GroupBox9.Controls.Add(Me.Label52)
        Me.GroupBox9.Controls.Add(Me.Label15)
        Me.GroupBox9.Controls.Add(Me.btnRXWindowMycallColor)
        Me.GroupBox9.Controls.Add(Me.btnRXWindowCallColor)
        Me.GroupBox9.Controls.Add(Me.Label14)
        Me.GroupBox9.Controls.Add(Me.btnSetRXFont)
        Me.GroupBox9.Controls.Add(Me.txtRXFontName)
        Me.GroupBox9.Controls.Add(Me.Label13)
        Me.GroupBox9.Controls.Add(Me.Label12)
        Me.GroupBox9.Controls.Add(Me.btnRXWindowTextColor)
        Me.GroupBox9.Controls.Add(Me.Label11)
        Me.GroupBox9.Controls.Add(Me.btnRXWindowBackColor)
        Me.GroupBox9.Location = New System.Drawing.Point(6, 19)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(435, 111)
        Me.GroupBox9.TabIndex = 5
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "RX Window"
        '
        'chkColorBackground
        '
        Me.chkColorBackground.AutoSize = True
        Me.chkColorBackground.Location = New System.Drawing.Point(292, 71)
        Me.chkColorBackground.Name = "chkColorBackground"
        Me.chkColorBackground.Size = New System.Drawing.Size(127, 17)
        Me.chkColorBackground.TabIndex = 16
        Me.chkColorBackground.Tag = "0"
        Me.chkColorBackground.Text = "Color Background"
        Me.chkColorBackground.UseVisualStyleBackColor = True
        '
        'chkColorForeground
        '
        Me.chkColorForeground.AutoSize = True
        Me.chkColorForeground.Location = New System.Drawing.Point(292, 54)
        Me.chkColorForeground.Name = "chkColorForeground"
        Me.chkColorForeground.Size = New System.Drawing.Size(123, 17)
        Me.chkColorForeground.TabIndex = 15
        Me.chkColorForeground.Tag = "0"
        Me.chkColorForeground.Text = "Color Foreground"
        Me.chkColorForeground.UseVisualStyleBackColor = True
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.ForeColor = System.Drawing.Color.Blue
        Me.Label52.Location = New System.Drawing.Point(289, 12)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(146, 39)
        Me.Label52.TabIndex = 14
        Me.Label52.Text = "When coloring callsigns " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "in the rx window How " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "should I color the text."
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(165, 91)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(77, 13)
        Me.Label15.TabIndex = 13
        Me.Label15.Text = "MyCall Color"
        '
        'btnRXWindowMycallColor
        '
        Me.btnRXWindowMycallColor.Location = New System.Drawing.Point(248, 89)
        Me.btnRXWindowMycallColor.Name = "btnRXWindowMycallColor"
        Me.btnRXWindowMycallColor.Size = New System.Drawing.Size(34, 15)
        Me.btnRXWindowMycallColor.TabIndex = 12
        Me.btnRXWindowMycallColor.UseVisualStyleBackColor = True
        '
        'btnRXWindowCallColor
        '
        Me.btnRXWindowCallColor.Location = New System.Drawing.Point(248, 62)
        Me.btnRXWindowCallColor.Name = "btnRXWindowCallColor"
        Me.btnRXWindowCallColor.Size = New System.Drawing.Size(34, 15)
        Me.btnRXWindowCallColor.TabIndex = 11
        Me.btnRXWindowCallColor.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(125, 64)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(117, 13)
        Me.Label14.TabIndex = 10
        Me.Label14.Text = "Detected Call Color"
        '
        'btnSetRXFont
        '
        Me.btnSetRXFont.Location = New System.Drawing.Point(208, 34)
        Me.btnSetRXFont.Name = "btnSetRXFont"
        Me.btnSetRXFont.Size = New System.Drawing.Size(41, 20)
        Me.btnSetRXFont.TabIndex = 9
        Me.btnSetRXFont.Text = "Set"
        Me.btnSetRXFont.UseVisualStyleBackColor = True
        '
        'txtRXFontName
        '
        Me.txtRXFontName.Location = New System.Drawing.Point(18, 34)
        Me.txtRXFontName.Name = "txtRXFontName"
        Me.txtRXFontName.Size = New System.Drawing.Size(184, 20)
        Me.txtRXFontName.TabIndex = 8
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(70, 16)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(81, 13)
        Me.Label13.TabIndex = 7
        Me.Label13.Text = "Window Font"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(0, 91)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(65, 13)
        Me.Label12.TabIndex = 6
        Me.Label12.Text = "Text Color"
        '
        'btnRXWindowTextColor
        '
        Me.btnRXWindowTextColor.Location = New System.Drawing.Point(75, 90)
        Me.btnRXWindowTextColor.Name = "btnRXWindowTextColor"
        Me.btnRXWindowTextColor.Size = New System.Drawing.Size(34, 15)
        Me.btnRXWindowTextColor.TabIndex = 5
        Me.btnRXWindowTextColor.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(0, 64)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(69, 13)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "Back Color"
        '
        'btnRXWindowBackColor
        '
        Me.btnRXWindowBackColor.Location = New System.Drawing.Point(75, 62)
        Me.btnRXWindowBackColor.Name = "btnRXWindowBackColor"
        Me.btnRXWindowBackColor.Size = New System.Drawing.Size(34, 15)
        Me.btnRXWindowBackColor.TabIndex = 3
        Me.btnRXWindowBackColor.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox27)
        Me.TabPage2.Controls.Add(Me.GroupBox46)
        Me.TabPage2.Controls.Add(Me.GroupBox26)
        Me.TabPage2.Controls.Add(Me.GroupBox6)
        Me.TabPage2.Controls.Add(Me.GroupBox5)
        Me.TabPage2.Controls.Add(Me.GroupBox11)
        Me.TabPage2.Controls.Add(Me.MMVARISoundSettings)
        Me.TabPage2.Controls.Add(Me.HPF)
        Me.TabPage2.Controls.Add(Me.GroupBox23)
        Me.TabPage2.Controls.Add(Me.GroupBox30)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(813, 594)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "MMVARI Setup"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox27
        '
        Me.GroupBox27.BackColor = System.Drawing.Color.Silver
        Me.GroupBox27.Controls.Add(Me.Label46)
        Me.GroupBox27.Controls.Add(Me.Label45)
        Me.GroupBox27.Controls.Add(Me.Text3)
        Me.GroupBox27.Controls.Add(Me.Slider1)
        Me.GroupBox27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox27.Location = New System.Drawing.Point(304, 150)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New System.Drawing.Size(141, 78)
        Me.GroupBox27.TabIndex = 33
        Me.GroupBox27.TabStop = False
        Me.GroupBox27.Text = "Digital Output Level"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(95, 39)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(27, 13)
        Me.Label46.TabIndex = 3
        Me.Label46.Text = "Max"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(6, 39)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(24, 13)
        Me.Label45.TabIndex = 2
        Me.Label45.Text = "Min"
        '
        'Text3
        '
        Me.Text3.Location = New System.Drawing.Point(40, 49)
        Me.Text3.Name = "Text3"
        Me.Text3.Size = New System.Drawing.Size(47, 20)
        Me.Text3.TabIndex = 1
        '
        'Slider1
        '
        Me.Slider1.AutoSize = False
        Me.Slider1.LargeChange = 1000
        Me.Slider1.Location = New System.Drawing.Point(9, 22)
        Me.Slider1.Maximum = 32767
        Me.Slider1.Name = "Slider1"
        Me.Slider1.Size = New System.Drawing.Size(119, 21)
        Me.Slider1.TabIndex = 0
        Me.Slider1.TickFrequency = 1000
        '
        'GroupBox46
        '
        Me.GroupBox46.BackColor = System.Drawing.Color.Silver
        Me.GroupBox46.Controls.Add(Me.OtherSpectUpperFrq)
        Me.GroupBox46.Controls.Add(Me.OtherSpectLowerFrq)
        Me.GroupBox46.Controls.Add(Me.Label82)
        Me.GroupBox46.Controls.Add(Me.Label81)
        Me.GroupBox46.Controls.Add(Me.Label80)
        Me.GroupBox46.Controls.Add(Me.Label79)
        Me.GroupBox46.Controls.Add(Me.RTTYSpectUpperFrq)
        Me.GroupBox46.Controls.Add(Me.RTTYSpectLowerFrq)
        Me.GroupBox46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox46.Location = New System.Drawing.Point(215, 318)
        Me.GroupBox46.Name = "GroupBox46"
        Me.GroupBox46.Size = New System.Drawing.Size(234, 89)
        Me.GroupBox46.TabIndex = 32
        Me.GroupBox46.TabStop = False
        Me.GroupBox46.Text = "Spectrum Frequency Ranges"
        '
        'OtherSpectUpperFrq
        '
        Me.OtherSpectUpperFrq.Location = New System.Drawing.Point(145, 61)
        Me.OtherSpectUpperFrq.Name = "OtherSpectUpperFrq"
        Me.OtherSpectUpperFrq.Size = New System.Drawing.Size(61, 20)
        Me.OtherSpectUpperFrq.TabIndex = 8
        '
        'OtherSpectLowerFrq
        '
        Me.OtherSpectLowerFrq.Location = New System.Drawing.Point(50, 61)
        Me.OtherSpectLowerFrq.Name = "OtherSpectLowerFrq"
        Me.OtherSpectLowerFrq.Size = New System.Drawing.Size(61, 20)
        Me.OtherSpectLowerFrq.TabIndex = 7
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.Location = New System.Drawing.Point(5, 61)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(33, 13)
        Me.Label82.TabIndex = 6
        Me.Label82.Text = "Other"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.Location = New System.Drawing.Point(5, 39)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(36, 13)
        Me.Label81.TabIndex = 5
        Me.Label81.Text = "RTTY"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(133, 17)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(89, 13)
        Me.Label80.TabIndex = 4
        Me.Label80.Text = "Upper Frequency"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(35, 17)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(89, 13)
        Me.Label79.TabIndex = 3
        Me.Label79.Text = "Lower Frequency"
        '
        'RTTYSpectUpperFrq
        '
        Me.RTTYSpectUpperFrq.Location = New System.Drawing.Point(145, 37)
        Me.RTTYSpectUpperFrq.Name = "RTTYSpectUpperFrq"
        Me.RTTYSpectUpperFrq.Size = New System.Drawing.Size(61, 20)
        Me.RTTYSpectUpperFrq.TabIndex = 2
        '
        'RTTYSpectLowerFrq
        '
        Me.RTTYSpectLowerFrq.Location = New System.Drawing.Point(50, 37)
        Me.RTTYSpectLowerFrq.Name = "RTTYSpectLowerFrq"
        Me.RTTYSpectLowerFrq.Size = New System.Drawing.Size(61, 20)
        Me.RTTYSpectLowerFrq.TabIndex = 1
        '
        'GroupBox26
        '
        Me.GroupBox26.BackColor = System.Drawing.Color.Silver
        Me.GroupBox26.Controls.Add(Me.AFCSR)
        Me.GroupBox26.Controls.Add(Me.Label44)
        Me.GroupBox26.Controls.Add(Me.HScrollBar1)
        Me.GroupBox26.Controls.Add(Me.Text2)
        Me.GroupBox26.Controls.Add(Me.Label43)
        Me.GroupBox26.Controls.Add(Me.Label42)
        Me.GroupBox26.Controls.Add(Me.Label41)
        Me.GroupBox26.Controls.Add(Me.AFCSlider)
        Me.GroupBox26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox26.Location = New System.Drawing.Point(13, 319)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(191, 88)
        Me.GroupBox26.TabIndex = 28
        Me.GroupBox26.TabStop = False
        Me.GroupBox26.Text = "AFC Search Range"
        '
        'AFCSR
        '
        Me.AFCSR.Location = New System.Drawing.Point(158, 36)
        Me.AFCSR.Name = "AFCSR"
        Me.AFCSR.Size = New System.Drawing.Size(23, 20)
        Me.AFCSR.TabIndex = 7
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(118, 60)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(20, 13)
        Me.Label44.TabIndex = 6
        Me.Label44.Text = "dB"
        '
        'HScrollBar1
        '
        Me.HScrollBar1.LargeChange = 1
        Me.HScrollBar1.Location = New System.Drawing.Point(150, 61)
        Me.HScrollBar1.Maximum = 25
        Me.HScrollBar1.Name = "HScrollBar1"
        Me.HScrollBar1.Size = New System.Drawing.Size(33, 17)
        Me.HScrollBar1.TabIndex = 5
        '
        'Text2
        '
        Me.Text2.Location = New System.Drawing.Point(88, 58)
        Me.Text2.Name = "Text2"
        Me.Text2.Size = New System.Drawing.Size(23, 20)
        Me.Text2.TabIndex = 4
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(7, 61)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(66, 13)
        Me.Label43.TabIndex = 3
        Me.Label43.Text = "Sense Level"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.Blue
        Me.Label42.Location = New System.Drawing.Point(158, 19)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(25, 14)
        Me.Label42.TabIndex = 2
        Me.Label42.Text = "200"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.Blue
        Me.Label41.Location = New System.Drawing.Point(9, 19)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(13, 14)
        Me.Label41.TabIndex = 1
        Me.Label41.Text = "1"
        '
        'AFCSlider
        '
        Me.AFCSlider.AutoSize = False
        Me.AFCSlider.Location = New System.Drawing.Point(30, 26)
        Me.AFCSlider.Maximum = 200
        Me.AFCSlider.Minimum = 1
        Me.AFCSlider.Name = "AFCSlider"
        Me.AFCSlider.Size = New System.Drawing.Size(129, 17)
        Me.AFCSlider.TabIndex = 0
        Me.AFCSlider.TickFrequency = 25
        Me.AFCSlider.Value = 1
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.Silver
        Me.GroupBox6.Controls.Add(Me.Label51)
        Me.GroupBox6.Controls.Add(Me.chkKeyingLineDTR)
        Me.GroupBox6.Controls.Add(Me.chkKeyingLineRTS)
        Me.GroupBox6.Controls.Add(Me.Label10)
        Me.GroupBox6.Controls.Add(Me.cmbMMVARIFSKPortType)
        Me.GroupBox6.Controls.Add(Me.RBKeyingTypeFSK)
        Me.GroupBox6.Controls.Add(Me.RBKeyingTypeAFSK)
        Me.GroupBox6.Controls.Add(Me.Label9)
        Me.GroupBox6.Controls.Add(Me.Label8)
        Me.GroupBox6.Controls.Add(Me.CMBPTTPorts)
        Me.GroupBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(13, 141)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(249, 161)
        Me.GroupBox6.TabIndex = 27
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Com Port Settings"
        '
        'Label51
        '
        Me.Label51.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label51.Location = New System.Drawing.Point(6, 110)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(231, 42)
        Me.Label51.TabIndex = 11
        Me.Label51.Text = "If the Com port is set to None. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ptt will be asserted either vi" & _
    "a the FSK " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "port or via the radio interface."
        '
        'chkKeyingLineDTR
        '
        Me.chkKeyingLineDTR.AutoSize = True
        Me.chkKeyingLineDTR.Location = New System.Drawing.Point(139, 47)
        Me.chkKeyingLineDTR.Name = "chkKeyingLineDTR"
        Me.chkKeyingLineDTR.Size = New System.Drawing.Size(52, 17)
        Me.chkKeyingLineDTR.TabIndex = 10
        Me.chkKeyingLineDTR.Text = "DTR"
        Me.chkKeyingLineDTR.UseVisualStyleBackColor = True
        '
        'chkKeyingLineRTS
        '
        Me.chkKeyingLineRTS.AutoSize = True
        Me.chkKeyingLineRTS.Location = New System.Drawing.Point(84, 47)
        Me.chkKeyingLineRTS.Name = "chkKeyingLineRTS"
        Me.chkKeyingLineRTS.Size = New System.Drawing.Size(51, 17)
        Me.chkKeyingLineRTS.TabIndex = 9
        Me.chkKeyingLineRTS.Text = "RTS"
        Me.chkKeyingLineRTS.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label10.Location = New System.Drawing.Point(110, 92)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(89, 13)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "FSK Port Type"
        '
        'cmbMMVARIFSKPortType
        '
        Me.cmbMMVARIFSKPortType.Enabled = False
        Me.cmbMMVARIFSKPortType.FormattingEnabled = True
        Me.cmbMMVARIFSKPortType.Items.AddRange(New Object() {"Select", "FSK8250", "EXTFSK", "EXTFSK64", "TinyFSK"})
        Me.cmbMMVARIFSKPortType.Location = New System.Drawing.Point(115, 68)
        Me.cmbMMVARIFSKPortType.Name = "cmbMMVARIFSKPortType"
        Me.cmbMMVARIFSKPortType.Size = New System.Drawing.Size(91, 21)
        Me.cmbMMVARIFSKPortType.TabIndex = 7
        '
        'RBKeyingTypeFSK
        '
        Me.RBKeyingTypeFSK.AutoSize = True
        Me.RBKeyingTypeFSK.Location = New System.Drawing.Point(64, 69)
        Me.RBKeyingTypeFSK.Name = "RBKeyingTypeFSK"
        Me.RBKeyingTypeFSK.Size = New System.Drawing.Size(48, 17)
        Me.RBKeyingTypeFSK.TabIndex = 6
        Me.RBKeyingTypeFSK.TabStop = True
        Me.RBKeyingTypeFSK.Text = "FSK"
        Me.RBKeyingTypeFSK.UseVisualStyleBackColor = True
        '
        'RBKeyingTypeAFSK
        '
        Me.RBKeyingTypeAFSK.AutoSize = True
        Me.RBKeyingTypeAFSK.Location = New System.Drawing.Point(11, 69)
        Me.RBKeyingTypeAFSK.Name = "RBKeyingTypeAFSK"
        Me.RBKeyingTypeAFSK.Size = New System.Drawing.Size(56, 17)
        Me.RBKeyingTypeAFSK.TabIndex = 5
        Me.RBKeyingTypeAFSK.TabStop = True
        Me.RBKeyingTypeAFSK.Text = "AFSK"
        Me.RBKeyingTypeAFSK.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(11, 47)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(77, 13)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "Keying Line:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(11, 22)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(62, 13)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "Com Port:"
        '
        'CMBPTTPorts
        '
        Me.CMBPTTPorts.FormattingEnabled = True
        Me.CMBPTTPorts.Location = New System.Drawing.Point(70, 19)
        Me.CMBPTTPorts.Name = "CMBPTTPorts"
        Me.CMBPTTPorts.Size = New System.Drawing.Size(84, 21)
        Me.CMBPTTPorts.Sorted = True
        Me.CMBPTTPorts.TabIndex = 0
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.Silver
        Me.GroupBox5.Controls.Add(Me.Label7)
        Me.GroupBox5.Controls.Add(Me.MMVARIAlignFreqOther)
        Me.GroupBox5.Controls.Add(Me.Label6)
        Me.GroupBox5.Controls.Add(Me.Label5)
        Me.GroupBox5.Controls.Add(Me.MMVARIAlignFreqRtty)
        Me.GroupBox5.Controls.Add(Me.Label4)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(305, 9)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(140, 135)
        Me.GroupBox5.TabIndex = 26
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Alignment Frequency"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label7.Location = New System.Drawing.Point(0, 74)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(129, 52)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "* - Uses Center Freq." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Add 85 to place Mark" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Freq. on desiered" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "frequency"
        '
        'MMVARIAlignFreqOther
        '
        Me.MMVARIAlignFreqOther.Location = New System.Drawing.Point(55, 49)
        Me.MMVARIAlignFreqOther.Name = "MMVARIAlignFreqOther"
        Me.MMVARIAlignFreqOther.Size = New System.Drawing.Size(52, 20)
        Me.MMVARIAlignFreqOther.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(9, 52)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(38, 13)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "Other"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Location = New System.Drawing.Point(117, 25)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(14, 16)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "*"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'MMVARIAlignFreqRtty
        '
        Me.MMVARIAlignFreqRtty.Location = New System.Drawing.Point(55, 23)
        Me.MMVARIAlignFreqRtty.Name = "MMVARIAlignFreqRtty"
        Me.MMVARIAlignFreqRtty.Size = New System.Drawing.Size(52, 20)
        Me.MMVARIAlignFreqRtty.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(9, 26)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "RTTY"
        '
        'GroupBox11
        '
        Me.GroupBox11.BackColor = System.Drawing.Color.Silver
        Me.GroupBox11.Controls.Add(Me.DefaultColors)
        Me.GroupBox11.Controls.Add(Me.Label37)
        Me.GroupBox11.Controls.Add(Me.MColor3)
        Me.GroupBox11.Controls.Add(Me.MColor2)
        Me.GroupBox11.Controls.Add(Me.MColor1)
        Me.GroupBox11.Controls.Add(Me.MColor0)
        Me.GroupBox11.Controls.Add(Me.SColor5)
        Me.GroupBox11.Controls.Add(Me.SColor4)
        Me.GroupBox11.Controls.Add(Me.SColor3)
        Me.GroupBox11.Controls.Add(Me.SColor2)
        Me.GroupBox11.Controls.Add(Me.SColor1)
        Me.GroupBox11.Controls.Add(Me.SColor0)
        Me.GroupBox11.Controls.Add(Me.Label30)
        Me.GroupBox11.Controls.Add(Me.WColor7)
        Me.GroupBox11.Controls.Add(Me.WColor6)
        Me.GroupBox11.Controls.Add(Me.WColor5)
        Me.GroupBox11.Controls.Add(Me.WColor4)
        Me.GroupBox11.Controls.Add(Me.WColor3)
        Me.GroupBox11.Controls.Add(Me.WColor2)
        Me.GroupBox11.Controls.Add(Me.WColor1)
        Me.GroupBox11.Controls.Add(Me.WColor0)
        Me.GroupBox11.Controls.Add(Me.Label22)
        Me.GroupBox11.Controls.Add(Me.pictlevel)
        Me.GroupBox11.Controls.Add(Me.Label21)
        Me.GroupBox11.Location = New System.Drawing.Point(13, 9)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(280, 121)
        Me.GroupBox11.TabIndex = 25
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Waterfall/Spectrum Color Pallette"
        '
        'DefaultColors
        '
        Me.DefaultColors.Location = New System.Drawing.Point(191, 85)
        Me.DefaultColors.Name = "DefaultColors"
        Me.DefaultColors.Size = New System.Drawing.Size(83, 29)
        Me.DefaultColors.TabIndex = 23
        Me.DefaultColors.Text = "Default"
        Me.DefaultColors.UseVisualStyleBackColor = True
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(3, 99)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(29, 13)
        Me.Label37.TabIndex = 22
        Me.Label37.Text = "Misc"
        '
        'MColor3
        '
        Me.MColor3.BackColor = System.Drawing.Color.Black
        Me.MColor3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MColor3.Location = New System.Drawing.Point(109, 93)
        Me.MColor3.Name = "MColor3"
        Me.MColor3.Size = New System.Drawing.Size(20, 21)
        Me.MColor3.TabIndex = 21
        Me.MColor3.Tag = "3"
        '
        'MColor2
        '
        Me.MColor2.BackColor = System.Drawing.Color.Black
        Me.MColor2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MColor2.Location = New System.Drawing.Point(89, 93)
        Me.MColor2.Name = "MColor2"
        Me.MColor2.Size = New System.Drawing.Size(20, 21)
        Me.MColor2.TabIndex = 20
        Me.MColor2.Tag = "2"
        '
        'MColor1
        '
        Me.MColor1.BackColor = System.Drawing.Color.Black
        Me.MColor1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MColor1.Location = New System.Drawing.Point(69, 93)
        Me.MColor1.Name = "MColor1"
        Me.MColor1.Size = New System.Drawing.Size(20, 21)
        Me.MColor1.TabIndex = 19
        Me.MColor1.Tag = "1"
        '
        'MColor0
        '
        Me.MColor0.BackColor = System.Drawing.Color.Black
        Me.MColor0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MColor0.Location = New System.Drawing.Point(48, 93)
        Me.MColor0.Name = "MColor0"
        Me.MColor0.Size = New System.Drawing.Size(20, 21)
        Me.MColor0.TabIndex = 18
        Me.MColor0.Tag = "0"
        '
        'SColor5
        '
        Me.SColor5.BackColor = System.Drawing.Color.Black
        Me.SColor5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SColor5.Location = New System.Drawing.Point(150, 68)
        Me.SColor5.Name = "SColor5"
        Me.SColor5.Size = New System.Drawing.Size(20, 21)
        Me.SColor5.TabIndex = 17
        Me.SColor5.Tag = "5"
        '
        'SColor4
        '
        Me.SColor4.BackColor = System.Drawing.Color.Black
        Me.SColor4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SColor4.Location = New System.Drawing.Point(130, 68)
        Me.SColor4.Name = "SColor4"
        Me.SColor4.Size = New System.Drawing.Size(20, 21)
        Me.SColor4.TabIndex = 16
        Me.SColor4.Tag = "4"
        '
        'SColor3
        '
        Me.SColor3.BackColor = System.Drawing.Color.Black
        Me.SColor3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SColor3.Location = New System.Drawing.Point(109, 68)
        Me.SColor3.Name = "SColor3"
        Me.SColor3.Size = New System.Drawing.Size(20, 21)
        Me.SColor3.TabIndex = 15
        Me.SColor3.Tag = "3"
        '
        'SColor2
        '
        Me.SColor2.BackColor = System.Drawing.Color.Black
        Me.SColor2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SColor2.Location = New System.Drawing.Point(89, 68)
        Me.SColor2.Name = "SColor2"
        Me.SColor2.Size = New System.Drawing.Size(20, 21)
        Me.SColor2.TabIndex = 14
        Me.SColor2.Tag = "2"
        '
        'SColor1
        '
        Me.SColor1.BackColor = System.Drawing.Color.Black
        Me.SColor1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SColor1.Location = New System.Drawing.Point(69, 68)
        Me.SColor1.Name = "SColor1"
        Me.SColor1.Size = New System.Drawing.Size(20, 21)
        Me.SColor1.TabIndex = 13
        Me.SColor1.Tag = "1"
        '
        'SColor0
        '
        Me.SColor0.BackColor = System.Drawing.Color.Black
        Me.SColor0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SColor0.Location = New System.Drawing.Point(48, 68)
        Me.SColor0.Name = "SColor0"
        Me.SColor0.Size = New System.Drawing.Size(20, 21)
        Me.SColor0.TabIndex = 12
        Me.SColor0.Tag = "0"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(3, 72)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(52, 13)
        Me.Label30.TabIndex = 11
        Me.Label30.Text = "Spectrum"
        '
        'WColor7
        '
        Me.WColor7.BackColor = System.Drawing.Color.Black
        Me.WColor7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WColor7.Location = New System.Drawing.Point(191, 41)
        Me.WColor7.Name = "WColor7"
        Me.WColor7.Size = New System.Drawing.Size(20, 21)
        Me.WColor7.TabIndex = 10
        Me.WColor7.Tag = "7"
        '
        'WColor6
        '
        Me.WColor6.BackColor = System.Drawing.Color.Black
        Me.WColor6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WColor6.Location = New System.Drawing.Point(171, 41)
        Me.WColor6.Name = "WColor6"
        Me.WColor6.Size = New System.Drawing.Size(20, 21)
        Me.WColor6.TabIndex = 9
        Me.WColor6.Tag = "6"
        '
        'WColor5
        '
        Me.WColor5.BackColor = System.Drawing.Color.Black
        Me.WColor5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WColor5.Location = New System.Drawing.Point(150, 41)
        Me.WColor5.Name = "WColor5"
        Me.WColor5.Size = New System.Drawing.Size(20, 21)
        Me.WColor5.TabIndex = 8
        Me.WColor5.Tag = "5"
        '
        'WColor4
        '
        Me.WColor4.BackColor = System.Drawing.Color.Black
        Me.WColor4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WColor4.Location = New System.Drawing.Point(130, 41)
        Me.WColor4.Name = "WColor4"
        Me.WColor4.Size = New System.Drawing.Size(20, 21)
        Me.WColor4.TabIndex = 7
        Me.WColor4.Tag = "4"
        '
        'WColor3
        '
        Me.WColor3.BackColor = System.Drawing.Color.Black
        Me.WColor3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WColor3.Location = New System.Drawing.Point(109, 41)
        Me.WColor3.Name = "WColor3"
        Me.WColor3.Size = New System.Drawing.Size(20, 21)
        Me.WColor3.TabIndex = 6
        Me.WColor3.Tag = "3"
        '
        'WColor2
        '
        Me.WColor2.BackColor = System.Drawing.Color.Black
        Me.WColor2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WColor2.Location = New System.Drawing.Point(89, 41)
        Me.WColor2.Name = "WColor2"
        Me.WColor2.Size = New System.Drawing.Size(20, 21)
        Me.WColor2.TabIndex = 5
        Me.WColor2.Tag = "2"
        '
        'WColor1
        '
        Me.WColor1.BackColor = System.Drawing.Color.Black
        Me.WColor1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WColor1.Location = New System.Drawing.Point(69, 41)
        Me.WColor1.Name = "WColor1"
        Me.WColor1.Size = New System.Drawing.Size(20, 21)
        Me.WColor1.TabIndex = 4
        Me.WColor1.Tag = "1"
        '
        'WColor0
        '
        Me.WColor0.BackColor = System.Drawing.Color.Black
        Me.WColor0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WColor0.Location = New System.Drawing.Point(48, 41)
        Me.WColor0.Name = "WColor0"
        Me.WColor0.Size = New System.Drawing.Size(20, 21)
        Me.WColor0.TabIndex = 3
        Me.WColor0.Tag = "0"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(3, 46)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(49, 13)
        Me.Label22.TabIndex = 2
        Me.Label22.Text = "Waterfall"
        '
        'pictlevel
        '
        Me.pictlevel.BackColor = System.Drawing.Color.Black
        Me.pictlevel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pictlevel.Location = New System.Drawing.Point(48, 15)
        Me.pictlevel.Name = "pictlevel"
        Me.pictlevel.Size = New System.Drawing.Size(227, 21)
        Me.pictlevel.TabIndex = 1
        Me.pictlevel.TabStop = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(3, 21)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(33, 13)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "Level"
        '
        'MMVARISoundSettings
        '
        Me.MMVARISoundSettings.BackColor = System.Drawing.Color.Silver
        Me.MMVARISoundSettings.Controls.Add(Me.GroupBox4)
        Me.MMVARISoundSettings.Controls.Add(Me.GroupBox3)
        Me.MMVARISoundSettings.Controls.Add(Me.GroupBox2)
        Me.MMVARISoundSettings.Controls.Add(Me.GroupBox1)
        Me.MMVARISoundSettings.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MMVARISoundSettings.Location = New System.Drawing.Point(457, 9)
        Me.MMVARISoundSettings.Name = "MMVARISoundSettings"
        Me.MMVARISoundSettings.Size = New System.Drawing.Size(323, 374)
        Me.MMVARISoundSettings.TabIndex = 24
        Me.MMVARISoundSettings.TabStop = False
        Me.MMVARISoundSettings.Text = "MMVARI Soundcard Settings"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label33)
        Me.GroupBox4.Controls.Add(Me.Label32)
        Me.GroupBox4.Controls.Add(Me.HScrollBar20)
        Me.GroupBox4.Controls.Add(Me.HScrollBar10)
        Me.GroupBox4.Controls.Add(Me.TXOffset)
        Me.GroupBox4.Controls.Add(Me.CMBRXFreq)
        Me.GroupBox4.Controls.Add(Me.Label31)
        Me.GroupBox4.Controls.Add(Me.Label29)
        Me.GroupBox4.Location = New System.Drawing.Point(21, 267)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(285, 94)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Clock Adjustment"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label33.Location = New System.Drawing.Point(192, 57)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(24, 15)
        Me.Label33.TabIndex = 16
        Me.Label33.Text = "Hz"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label32.Location = New System.Drawing.Point(192, 28)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(24, 15)
        Me.Label32.TabIndex = 15
        Me.Label32.Text = "Hz"
        '
        'HScrollBar20
        '
        Me.HScrollBar20.LargeChange = 1
        Me.HScrollBar20.Location = New System.Drawing.Point(227, 57)
        Me.HScrollBar20.Maximum = 1000
        Me.HScrollBar20.Name = "HScrollBar20"
        Me.HScrollBar20.Size = New System.Drawing.Size(27, 20)
        Me.HScrollBar20.TabIndex = 14
        Me.HScrollBar20.Tag = "20"
        '
        'HScrollBar10
        '
        Me.HScrollBar10.LargeChange = 1
        Me.HScrollBar10.Location = New System.Drawing.Point(227, 23)
        Me.HScrollBar10.Maximum = 1000
        Me.HScrollBar10.Name = "HScrollBar10"
        Me.HScrollBar10.Size = New System.Drawing.Size(27, 20)
        Me.HScrollBar10.TabIndex = 13
        Me.HScrollBar10.Tag = "10"
        '
        'TXOffset
        '
        Me.TXOffset.Location = New System.Drawing.Point(106, 57)
        Me.TXOffset.Name = "TXOffset"
        Me.TXOffset.Size = New System.Drawing.Size(82, 21)
        Me.TXOffset.TabIndex = 12
        '
        'CMBRXFreq
        '
        Me.CMBRXFreq.FormattingEnabled = True
        Me.CMBRXFreq.Location = New System.Drawing.Point(106, 20)
        Me.CMBRXFreq.Name = "CMBRXFreq"
        Me.CMBRXFreq.Size = New System.Drawing.Size(82, 23)
        Me.CMBRXFreq.TabIndex = 11
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(33, 63)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(73, 15)
        Me.Label31.TabIndex = 10
        Me.Label31.Text = "TX Offset :"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(33, 28)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(67, 15)
        Me.Label29.TabIndex = 9
        Me.Label29.Text = "RX Freq :"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.cmbTXFIFO)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.cmbRXFIFO)
        Me.GroupBox3.Location = New System.Drawing.Point(21, 201)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(286, 60)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "FIFO"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(151, 28)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(28, 15)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "TX:"
        '
        'cmbTXFIFO
        '
        Me.cmbTXFIFO.FormattingEnabled = True
        Me.cmbTXFIFO.Location = New System.Drawing.Point(187, 25)
        Me.cmbTXFIFO.Name = "cmbTXFIFO"
        Me.cmbTXFIFO.Size = New System.Drawing.Size(55, 23)
        Me.cmbTXFIFO.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(21, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(30, 15)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "RX:"
        '
        'cmbRXFIFO
        '
        Me.cmbRXFIFO.FormattingEnabled = True
        Me.cmbRXFIFO.Location = New System.Drawing.Point(57, 25)
        Me.cmbRXFIFO.Name = "cmbRXFIFO"
        Me.cmbRXFIFO.Size = New System.Drawing.Size(55, 23)
        Me.cmbRXFIFO.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.CMBOutputSound)
        Me.GroupBox2.Location = New System.Drawing.Point(18, 132)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(290, 60)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Output Soundcard #"
        '
        'CMBOutputSound
        '
        Me.CMBOutputSound.FormattingEnabled = True
        Me.CMBOutputSound.Location = New System.Drawing.Point(6, 20)
        Me.CMBOutputSound.Name = "CMBOutputSound"
        Me.CMBOutputSound.Size = New System.Drawing.Size(278, 23)
        Me.CMBOutputSound.TabIndex = 0
        Me.CMBOutputSound.Tag = "1"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbIC3)
        Me.GroupBox1.Controls.Add(Me.rbIC2)
        Me.GroupBox1.Controls.Add(Me.rbIC1)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.CMBInputSound)
        Me.GroupBox1.Location = New System.Drawing.Point(18, 26)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(290, 100)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Input Soundcard #"
        '
        'rbIC3
        '
        Me.rbIC3.AutoSize = True
        Me.rbIC3.Location = New System.Drawing.Point(208, 67)
        Me.rbIC3.Name = "rbIC3"
        Me.rbIC3.Size = New System.Drawing.Size(59, 19)
        Me.rbIC3.TabIndex = 4
        Me.rbIC3.TabStop = True
        Me.rbIC3.Tag = "2"
        Me.rbIC3.Text = "Right"
        Me.rbIC3.UseVisualStyleBackColor = True
        '
        'rbIC2
        '
        Me.rbIC2.AutoSize = True
        Me.rbIC2.Location = New System.Drawing.Point(123, 67)
        Me.rbIC2.Name = "rbIC2"
        Me.rbIC2.Size = New System.Drawing.Size(49, 19)
        Me.rbIC2.TabIndex = 3
        Me.rbIC2.TabStop = True
        Me.rbIC2.Tag = "1"
        Me.rbIC2.Text = "Left"
        Me.rbIC2.UseVisualStyleBackColor = True
        '
        'rbIC1
        '
        Me.rbIC1.AutoSize = True
        Me.rbIC1.Location = New System.Drawing.Point(24, 67)
        Me.rbIC1.Name = "rbIC1"
        Me.rbIC1.Size = New System.Drawing.Size(61, 19)
        Me.rbIC1.TabIndex = 2
        Me.rbIC1.TabStop = True
        Me.rbIC1.Tag = "0"
        Me.rbIC1.Text = "Mono"
        Me.rbIC1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AccessibleName = ""
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(95, 49)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 15)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Input Channel"
        '
        'CMBInputSound
        '
        Me.CMBInputSound.FormattingEnabled = True
        Me.CMBInputSound.Location = New System.Drawing.Point(6, 23)
        Me.CMBInputSound.Name = "CMBInputSound"
        Me.CMBInputSound.Size = New System.Drawing.Size(278, 23)
        Me.CMBInputSound.TabIndex = 0
        Me.CMBInputSound.Tag = "0"
        '
        'HPF
        '
        Me.HPF.AutoSize = True
        Me.HPF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HPF.Location = New System.Drawing.Point(457, 390)
        Me.HPF.Name = "HPF"
        Me.HPF.Size = New System.Drawing.Size(121, 17)
        Me.HPF.TabIndex = 31
        Me.HPF.Text = "Use High Pass Filter"
        Me.HPF.UseVisualStyleBackColor = True
        '
        'GroupBox23
        '
        Me.GroupBox23.BackColor = System.Drawing.Color.Silver
        Me.GroupBox23.Controls.Add(Me.Check9)
        Me.GroupBox23.Controls.Add(Me.Check8)
        Me.GroupBox23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox23.Location = New System.Drawing.Point(282, 240)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(163, 62)
        Me.GroupBox23.TabIndex = 30
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "MFSK"
        '
        'Check9
        '
        Me.Check9.AutoSize = True
        Me.Check9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check9.Location = New System.Drawing.Point(5, 38)
        Me.Check9.Name = "Check9"
        Me.Check9.Size = New System.Drawing.Size(148, 17)
        Me.Check9.TabIndex = 1
        Me.Check9.Text = "Use Metric Level Squelch"
        Me.Check9.UseVisualStyleBackColor = True
        '
        'Check8
        '
        Me.Check8.AutoSize = True
        Me.Check8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check8.Location = New System.Drawing.Point(4, 15)
        Me.Check8.Name = "Check8"
        Me.Check8.Size = New System.Drawing.Size(155, 17)
        Me.Check8.TabIndex = 0
        Me.Check8.Text = "Handling Center Frequency"
        Me.Check8.UseVisualStyleBackColor = True
        '
        'GroupBox30
        '
        Me.GroupBox30.BackColor = System.Drawing.Color.Silver
        Me.GroupBox30.Controls.Add(Me.Label47)
        Me.GroupBox30.Controls.Add(Me.Text1)
        Me.GroupBox30.Controls.Add(Me.Check1)
        Me.GroupBox30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox30.Location = New System.Drawing.Point(13, 413)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.Size = New System.Drawing.Size(230, 62)
        Me.GroupBox30.TabIndex = 29
        Me.GroupBox30.TabStop = False
        Me.GroupBox30.Text = "Cw Id"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.Red
        Me.Label47.Location = New System.Drawing.Point(79, 41)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(111, 13)
        Me.Label47.TabIndex = 3
        Me.Label47.Text = "* = SK + = AR  = = BT"
        '
        'Text1
        '
        Me.Text1.Location = New System.Drawing.Point(73, 17)
        Me.Text1.Name = "Text1"
        Me.Text1.Size = New System.Drawing.Size(117, 20)
        Me.Text1.TabIndex = 2
        '
        'Check1
        '
        Me.Check1.AutoSize = True
        Me.Check1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check1.Location = New System.Drawing.Point(8, 20)
        Me.Check1.Name = "Check1"
        Me.Check1.Size = New System.Drawing.Size(59, 17)
        Me.Check1.TabIndex = 0
        Me.Check1.Text = "Enable"
        Me.Check1.UseVisualStyleBackColor = True
        '
        'DatabaseTab
        '
        Me.DatabaseTab.BackColor = System.Drawing.SystemColors.Control
        Me.DatabaseTab.Controls.Add(Me.BtnLast)
        Me.DatabaseTab.Controls.Add(Me.BtnDown1)
        Me.DatabaseTab.Controls.Add(Me.BtnUp1)
        Me.DatabaseTab.Controls.Add(Me.BtnFirst)
        Me.DatabaseTab.Controls.Add(Me.txtSection)
        Me.DatabaseTab.Controls.Add(Me.Label102)
        Me.DatabaseTab.Controls.Add(Me.txtSRXString)
        Me.DatabaseTab.Controls.Add(Me.txtContinent)
        Me.DatabaseTab.Controls.Add(Me.txtWPXPrefix)
        Me.DatabaseTab.Controls.Add(Me.Label99)
        Me.DatabaseTab.Controls.Add(Me.Label98)
        Me.DatabaseTab.Controls.Add(Me.Label97)
        Me.DatabaseTab.Controls.Add(Me.txtID)
        Me.DatabaseTab.Controls.Add(Me.Label93)
        Me.DatabaseTab.Controls.Add(Me.StatusStrip1)
        Me.DatabaseTab.Controls.Add(Me.btnRecordCancel)
        Me.DatabaseTab.Controls.Add(Me.btnRecordDelete)
        Me.DatabaseTab.Controls.Add(Me.btnRecordUpdate)
        Me.DatabaseTab.Controls.Add(Me.txtDXCCId)
        Me.DatabaseTab.Controls.Add(Me.Label92)
        Me.DatabaseTab.Controls.Add(Me.Label91)
        Me.DatabaseTab.Controls.Add(Me.txtCounty)
        Me.DatabaseTab.Controls.Add(Me.txtMySTXStringText)
        Me.DatabaseTab.Controls.Add(Me.txtMyNameText)
        Me.DatabaseTab.Controls.Add(Me.txtMyGridText)
        Me.DatabaseTab.Controls.Add(Me.txtMyCQZone)
        Me.DatabaseTab.Controls.Add(Me.txtMyIotaText)
        Me.DatabaseTab.Controls.Add(Me.Label90)
        Me.DatabaseTab.Controls.Add(Me.Label89)
        Me.DatabaseTab.Controls.Add(Me.Label88)
        Me.DatabaseTab.Controls.Add(Me.Label87)
        Me.DatabaseTab.Controls.Add(Me.Label86)
        Me.DatabaseTab.Controls.Add(Me.Label85)
        Me.DatabaseTab.Controls.Add(Me.Label84)
        Me.DatabaseTab.Controls.Add(Me.txtMyStateText)
        Me.DatabaseTab.Controls.Add(Me.txtMyCntyText)
        Me.DatabaseTab.Controls.Add(Me.txtMyQTHtext)
        Me.DatabaseTab.Controls.Add(Me.txtMyITUZone)
        Me.DatabaseTab.Controls.Add(Me.txtMyCallsign)
        Me.DatabaseTab.Controls.Add(Me.Label83)
        Me.DatabaseTab.Controls.Add(Me.Label78)
        Me.DatabaseTab.Controls.Add(Me.Label77)
        Me.DatabaseTab.Controls.Add(Me.Label76)
        Me.DatabaseTab.Controls.Add(Me.Label75)
        Me.DatabaseTab.Controls.Add(Me.txtNotes)
        Me.DatabaseTab.Controls.Add(Me.txtCountryPrefix)
        Me.DatabaseTab.Controls.Add(Me.txtRSTRcvd)
        Me.DatabaseTab.Controls.Add(Me.txtRSTSent)
        Me.DatabaseTab.Controls.Add(Me.Label74)
        Me.DatabaseTab.Controls.Add(Me.Label73)
        Me.DatabaseTab.Controls.Add(Me.txtMiscExchLoggingString)
        Me.DatabaseTab.Controls.Add(Me.Label72)
        Me.DatabaseTab.Controls.Add(Me.Label71)
        Me.DatabaseTab.Controls.Add(Me.Label70)
        Me.DatabaseTab.Controls.Add(Me.Label69)
        Me.DatabaseTab.Controls.Add(Me.txtMiscExch)
        Me.DatabaseTab.Controls.Add(Me.txtRcvNr)
        Me.DatabaseTab.Controls.Add(Me.txtSentNr)
        Me.DatabaseTab.Controls.Add(Me.txtQsoDateOff)
        Me.DatabaseTab.Controls.Add(Me.txtQsoDate)
        Me.DatabaseTab.Controls.Add(Me.txtTimeOff)
        Me.DatabaseTab.Controls.Add(Me.Label68)
        Me.DatabaseTab.Controls.Add(Me.Label67)
        Me.DatabaseTab.Controls.Add(Me.Label66)
        Me.DatabaseTab.Controls.Add(Me.txtTimeOn)
        Me.DatabaseTab.Controls.Add(Me.Label65)
        Me.DatabaseTab.Controls.Add(Me.Label64)
        Me.DatabaseTab.Controls.Add(Me.txtQTH)
        Me.DatabaseTab.Controls.Add(Me.lblQsoTotal)
        Me.DatabaseTab.Controls.Add(Me.Label63)
        Me.DatabaseTab.Controls.Add(Me.Label62)
        Me.DatabaseTab.Controls.Add(Me.txtITUZone)
        Me.DatabaseTab.Controls.Add(Me.txtCQZone)
        Me.DatabaseTab.Controls.Add(Me.txtIota)
        Me.DatabaseTab.Controls.Add(Me.txtState)
        Me.DatabaseTab.Controls.Add(Me.Label61)
        Me.DatabaseTab.Controls.Add(Me.Label60)
        Me.DatabaseTab.Controls.Add(Me.Label59)
        Me.DatabaseTab.Controls.Add(Me.Label58)
        Me.DatabaseTab.Controls.Add(Me.txtGridSquare)
        Me.DatabaseTab.Controls.Add(Me.txtName)
        Me.DatabaseTab.Controls.Add(Me.Label57)
        Me.DatabaseTab.Controls.Add(Me.txtMode)
        Me.DatabaseTab.Controls.Add(Me.txtBand)
        Me.DatabaseTab.Controls.Add(Me.Label56)
        Me.DatabaseTab.Controls.Add(Me.txtFreq)
        Me.DatabaseTab.Controls.Add(Me.Label55)
        Me.DatabaseTab.Controls.Add(Me.txtCallsign)
        Me.DatabaseTab.Controls.Add(Me.Label54)
        Me.DatabaseTab.Controls.Add(Me.txtTS)
        Me.DatabaseTab.Controls.Add(Me.Label53)
        Me.DatabaseTab.Controls.Add(Me.DataGridView1)
        Me.DatabaseTab.Controls.Add(Me.MenuStrip2)
        Me.DatabaseTab.Location = New System.Drawing.Point(4, 22)
        Me.DatabaseTab.Name = "DatabaseTab"
        Me.DatabaseTab.Size = New System.Drawing.Size(813, 594)
        Me.DatabaseTab.TabIndex = 2
        Me.DatabaseTab.Text = "Database Setup"
        '
        'BtnLast
        '
        Me.BtnLast.Image = CType(resources.GetObject("BtnLast.Image"), System.Drawing.Image)
        Me.BtnLast.Location = New System.Drawing.Point(90, 22)
        Me.BtnLast.Name = "BtnLast"
        Me.BtnLast.Size = New System.Drawing.Size(29, 21)
        Me.BtnLast.TabIndex = 94
        Me.ToolTip1.SetToolTip(Me.BtnLast, "Move to Last Record")
        Me.BtnLast.UseVisualStyleBackColor = True
        '
        'BtnDown1
        '
        Me.BtnDown1.Image = CType(resources.GetObject("BtnDown1.Image"), System.Drawing.Image)
        Me.BtnDown1.Location = New System.Drawing.Point(62, 22)
        Me.BtnDown1.Name = "BtnDown1"
        Me.BtnDown1.Size = New System.Drawing.Size(29, 21)
        Me.BtnDown1.TabIndex = 93
        Me.ToolTip1.SetToolTip(Me.BtnDown1, "Move Down 1 Record")
        Me.BtnDown1.UseVisualStyleBackColor = True
        '
        'BtnUp1
        '
        Me.BtnUp1.Image = CType(resources.GetObject("BtnUp1.Image"), System.Drawing.Image)
        Me.BtnUp1.Location = New System.Drawing.Point(33, 22)
        Me.BtnUp1.Name = "BtnUp1"
        Me.BtnUp1.Size = New System.Drawing.Size(29, 21)
        Me.BtnUp1.TabIndex = 92
        Me.ToolTip1.SetToolTip(Me.BtnUp1, "Move Up 1 Record")
        Me.BtnUp1.UseVisualStyleBackColor = True
        '
        'BtnFirst
        '
        Me.BtnFirst.Image = CType(resources.GetObject("BtnFirst.Image"), System.Drawing.Image)
        Me.BtnFirst.Location = New System.Drawing.Point(4, 22)
        Me.BtnFirst.Name = "BtnFirst"
        Me.BtnFirst.Size = New System.Drawing.Size(29, 21)
        Me.BtnFirst.TabIndex = 91
        Me.ToolTip1.SetToolTip(Me.BtnFirst, "Move to First Record")
        Me.BtnFirst.UseVisualStyleBackColor = True
        '
        'txtSection
        '
        Me.txtSection.Location = New System.Drawing.Point(502, 255)
        Me.txtSection.Name = "txtSection"
        Me.txtSection.Size = New System.Drawing.Size(59, 20)
        Me.txtSection.TabIndex = 90
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(438, 258)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(43, 13)
        Me.Label102.TabIndex = 89
        Me.Label102.Text = "Section"
        '
        'txtSRXString
        '
        Me.txtSRXString.Location = New System.Drawing.Point(502, 229)
        Me.txtSRXString.Name = "txtSRXString"
        Me.txtSRXString.Size = New System.Drawing.Size(113, 20)
        Me.txtSRXString.TabIndex = 86
        '
        'txtContinent
        '
        Me.txtContinent.Location = New System.Drawing.Point(502, 203)
        Me.txtContinent.Name = "txtContinent"
        Me.txtContinent.Size = New System.Drawing.Size(59, 20)
        Me.txtContinent.TabIndex = 85
        '
        'txtWPXPrefix
        '
        Me.txtWPXPrefix.Location = New System.Drawing.Point(502, 178)
        Me.txtWPXPrefix.Name = "txtWPXPrefix"
        Me.txtWPXPrefix.Size = New System.Drawing.Size(59, 20)
        Me.txtWPXPrefix.TabIndex = 84
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Location = New System.Drawing.Point(438, 233)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(56, 13)
        Me.Label99.TabIndex = 83
        Me.Label99.Text = "SRXString"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Location = New System.Drawing.Point(438, 206)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(52, 13)
        Me.Label98.TabIndex = 82
        Me.Label98.Text = "Continent"
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Location = New System.Drawing.Point(438, 181)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(58, 13)
        Me.Label97.TabIndex = 81
        Me.Label97.Text = "WPXPrefix"
        '
        'txtID
        '
        Me.txtID.Location = New System.Drawing.Point(671, 490)
        Me.txtID.Name = "txtID"
        Me.txtID.ReadOnly = True
        Me.txtID.Size = New System.Drawing.Size(119, 20)
        Me.txtID.TabIndex = 80
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(644, 493)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(18, 13)
        Me.Label93.TabIndex = 79
        Me.Label93.Text = "ID"
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DataUpdate, Me.ProgressBar1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 572)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(813, 22)
        Me.StatusStrip1.TabIndex = 78
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'DataUpdate
        '
        Me.DataUpdate.AutoSize = False
        Me.DataUpdate.BackColor = System.Drawing.SystemColors.Control
        Me.DataUpdate.Name = "DataUpdate"
        Me.DataUpdate.Overflow = System.Windows.Forms.ToolStripItemOverflow.Never
        Me.DataUpdate.Size = New System.Drawing.Size(300, 17)
        '
        'ProgressBar1
        '
        Me.ProgressBar1.AutoSize = False
        Me.ProgressBar1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(300, 16)
        '
        'btnRecordCancel
        '
        Me.btnRecordCancel.Location = New System.Drawing.Point(441, 498)
        Me.btnRecordCancel.Name = "btnRecordCancel"
        Me.btnRecordCancel.Size = New System.Drawing.Size(58, 25)
        Me.btnRecordCancel.TabIndex = 77
        Me.btnRecordCancel.Text = "Cancel"
        Me.ToolTip1.SetToolTip(Me.btnRecordCancel, "Click this button to cancel out any changes you made.")
        Me.btnRecordCancel.UseVisualStyleBackColor = True
        '
        'btnRecordDelete
        '
        Me.btnRecordDelete.Location = New System.Drawing.Point(377, 498)
        Me.btnRecordDelete.Name = "btnRecordDelete"
        Me.btnRecordDelete.Size = New System.Drawing.Size(58, 25)
        Me.btnRecordDelete.TabIndex = 76
        Me.btnRecordDelete.Text = "Delete"
        Me.ToolTip1.SetToolTip(Me.btnRecordDelete, "Click this button to delete the current selected record.")
        Me.btnRecordDelete.UseVisualStyleBackColor = True
        '
        'btnRecordUpdate
        '
        Me.btnRecordUpdate.Location = New System.Drawing.Point(313, 498)
        Me.btnRecordUpdate.Name = "btnRecordUpdate"
        Me.btnRecordUpdate.Size = New System.Drawing.Size(58, 25)
        Me.btnRecordUpdate.TabIndex = 75
        Me.btnRecordUpdate.Text = "Update"
        Me.ToolTip1.SetToolTip(Me.btnRecordUpdate, "Click this button to save changes you " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "have made to the selected record.")
        Me.btnRecordUpdate.UseVisualStyleBackColor = True
        '
        'txtDXCCId
        '
        Me.txtDXCCId.Location = New System.Drawing.Point(671, 464)
        Me.txtDXCCId.Name = "txtDXCCId"
        Me.txtDXCCId.Size = New System.Drawing.Size(78, 20)
        Me.txtDXCCId.TabIndex = 74
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(615, 466)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(50, 13)
        Me.Label92.TabIndex = 73
        Me.Label92.Text = "DXCC ID"
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Location = New System.Drawing.Point(625, 441)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(40, 13)
        Me.Label91.TabIndex = 72
        Me.Label91.Text = "County"
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtCounty
        '
        Me.txtCounty.Location = New System.Drawing.Point(671, 438)
        Me.txtCounty.Name = "txtCounty"
        Me.txtCounty.Size = New System.Drawing.Size(78, 20)
        Me.txtCounty.TabIndex = 71
        '
        'txtMySTXStringText
        '
        Me.txtMySTXStringText.Location = New System.Drawing.Point(671, 412)
        Me.txtMySTXStringText.Name = "txtMySTXStringText"
        Me.txtMySTXStringText.Size = New System.Drawing.Size(78, 20)
        Me.txtMySTXStringText.TabIndex = 70
        '
        'txtMyNameText
        '
        Me.txtMyNameText.Location = New System.Drawing.Point(671, 386)
        Me.txtMyNameText.Name = "txtMyNameText"
        Me.txtMyNameText.Size = New System.Drawing.Size(78, 20)
        Me.txtMyNameText.TabIndex = 69
        '
        'txtMyGridText
        '
        Me.txtMyGridText.Location = New System.Drawing.Point(671, 360)
        Me.txtMyGridText.Name = "txtMyGridText"
        Me.txtMyGridText.Size = New System.Drawing.Size(78, 20)
        Me.txtMyGridText.TabIndex = 68
        '
        'txtMyCQZone
        '
        Me.txtMyCQZone.Location = New System.Drawing.Point(671, 334)
        Me.txtMyCQZone.Name = "txtMyCQZone"
        Me.txtMyCQZone.Size = New System.Drawing.Size(78, 20)
        Me.txtMyCQZone.TabIndex = 67
        '
        'txtMyIotaText
        '
        Me.txtMyIotaText.Location = New System.Drawing.Point(671, 308)
        Me.txtMyIotaText.Name = "txtMyIotaText"
        Me.txtMyIotaText.Size = New System.Drawing.Size(78, 20)
        Me.txtMyIotaText.TabIndex = 66
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(596, 415)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(69, 13)
        Me.Label90.TabIndex = 65
        Me.Label90.Text = "MySTXString"
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(616, 389)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(49, 13)
        Me.Label89.TabIndex = 64
        Me.Label89.Text = "MyName"
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(625, 363)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(40, 13)
        Me.Label88.TabIndex = 63
        Me.Label88.Text = "MyGrid"
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(619, 337)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(43, 13)
        Me.Label87.TabIndex = 62
        Me.Label87.Text = "MyCQZ"
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(619, 311)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(46, 13)
        Me.Label86.TabIndex = 61
        Me.Label86.Text = "MyIOTA"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(619, 284)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(46, 13)
        Me.Label85.TabIndex = 60
        Me.Label85.Text = "MyState"
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(623, 258)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(42, 13)
        Me.Label84.TabIndex = 59
        Me.Label84.Text = "MyCnty"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtMyStateText
        '
        Me.txtMyStateText.Location = New System.Drawing.Point(671, 282)
        Me.txtMyStateText.Name = "txtMyStateText"
        Me.txtMyStateText.Size = New System.Drawing.Size(78, 20)
        Me.txtMyStateText.TabIndex = 58
        '
        'txtMyCntyText
        '
        Me.txtMyCntyText.Location = New System.Drawing.Point(671, 256)
        Me.txtMyCntyText.Name = "txtMyCntyText"
        Me.txtMyCntyText.Size = New System.Drawing.Size(78, 20)
        Me.txtMyCntyText.TabIndex = 57
        '
        'txtMyQTHtext
        '
        Me.txtMyQTHtext.Location = New System.Drawing.Point(671, 230)
        Me.txtMyQTHtext.Name = "txtMyQTHtext"
        Me.txtMyQTHtext.Size = New System.Drawing.Size(78, 20)
        Me.txtMyQTHtext.TabIndex = 56
        '
        'txtMyITUZone
        '
        Me.txtMyITUZone.Location = New System.Drawing.Point(671, 204)
        Me.txtMyITUZone.Name = "txtMyITUZone"
        Me.txtMyITUZone.Size = New System.Drawing.Size(78, 20)
        Me.txtMyITUZone.TabIndex = 55
        '
        'txtMyCallsign
        '
        Me.txtMyCallsign.Location = New System.Drawing.Point(671, 178)
        Me.txtMyCallsign.Name = "txtMyCallsign"
        Me.txtMyCallsign.Size = New System.Drawing.Size(78, 20)
        Me.txtMyCallsign.TabIndex = 54
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(621, 233)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(44, 13)
        Me.Label83.TabIndex = 53
        Me.Label83.Text = "MyQTH"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(626, 206)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(39, 13)
        Me.Label78.TabIndex = 52
        Me.Label78.Text = "MyITU"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(627, 181)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(38, 13)
        Me.Label77.TabIndex = 51
        Me.Label77.Text = "MyCall"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(295, 469)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(35, 13)
        Me.Label76.TabIndex = 50
        Me.Label76.Text = "Notes"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(258, 443)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(72, 13)
        Me.Label75.TabIndex = 49
        Me.Label75.Text = "Country Prefix"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtNotes
        '
        Me.txtNotes.Location = New System.Drawing.Point(336, 466)
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Size = New System.Drawing.Size(207, 20)
        Me.txtNotes.TabIndex = 48
        '
        'txtCountryPrefix
        '
        Me.txtCountryPrefix.Location = New System.Drawing.Point(336, 440)
        Me.txtCountryPrefix.Name = "txtCountryPrefix"
        Me.txtCountryPrefix.Size = New System.Drawing.Size(59, 20)
        Me.txtCountryPrefix.TabIndex = 47
        '
        'txtRSTRcvd
        '
        Me.txtRSTRcvd.Location = New System.Drawing.Point(336, 412)
        Me.txtRSTRcvd.Name = "txtRSTRcvd"
        Me.txtRSTRcvd.Size = New System.Drawing.Size(59, 20)
        Me.txtRSTRcvd.TabIndex = 46
        '
        'txtRSTSent
        '
        Me.txtRSTSent.Location = New System.Drawing.Point(336, 386)
        Me.txtRSTSent.Name = "txtRSTSent"
        Me.txtRSTSent.Size = New System.Drawing.Size(59, 20)
        Me.txtRSTSent.TabIndex = 45
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(272, 415)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(58, 13)
        Me.Label74.TabIndex = 44
        Me.Label74.Text = "RST Rcvd"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(276, 389)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(54, 13)
        Me.Label73.TabIndex = 43
        Me.Label73.Text = "RST Sent"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtMiscExchLoggingString
        '
        Me.txtMiscExchLoggingString.Location = New System.Drawing.Point(336, 360)
        Me.txtMiscExchLoggingString.Name = "txtMiscExchLoggingString"
        Me.txtMiscExchLoggingString.Size = New System.Drawing.Size(84, 20)
        Me.txtMiscExchLoggingString.TabIndex = 42
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(244, 363)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(86, 13)
        Me.Label72.TabIndex = 41
        Me.Label72.Text = "Misc Exch String"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(274, 337)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(56, 13)
        Me.Label71.TabIndex = 40
        Me.Label71.Text = "Misc Exch"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(283, 311)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(47, 13)
        Me.Label70.TabIndex = 39
        Me.Label70.Text = "Rcvd Nr"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(287, 285)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(43, 13)
        Me.Label69.TabIndex = 38
        Me.Label69.Text = "Sent Nr"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtMiscExch
        '
        Me.txtMiscExch.Location = New System.Drawing.Point(336, 334)
        Me.txtMiscExch.Name = "txtMiscExch"
        Me.txtMiscExch.Size = New System.Drawing.Size(84, 20)
        Me.txtMiscExch.TabIndex = 37
        '
        'txtRcvNr
        '
        Me.txtRcvNr.Location = New System.Drawing.Point(336, 308)
        Me.txtRcvNr.Name = "txtRcvNr"
        Me.txtRcvNr.Size = New System.Drawing.Size(59, 20)
        Me.txtRcvNr.TabIndex = 36
        '
        'txtSentNr
        '
        Me.txtSentNr.Location = New System.Drawing.Point(336, 282)
        Me.txtSentNr.Name = "txtSentNr"
        Me.txtSentNr.Size = New System.Drawing.Size(59, 20)
        Me.txtSentNr.TabIndex = 35
        '
        'txtQsoDateOff
        '
        Me.txtQsoDateOff.Location = New System.Drawing.Point(336, 256)
        Me.txtQsoDateOff.Name = "txtQsoDateOff"
        Me.txtQsoDateOff.Size = New System.Drawing.Size(59, 20)
        Me.txtQsoDateOff.TabIndex = 34
        '
        'txtQsoDate
        '
        Me.txtQsoDate.Location = New System.Drawing.Point(336, 230)
        Me.txtQsoDate.Name = "txtQsoDate"
        Me.txtQsoDate.Size = New System.Drawing.Size(59, 20)
        Me.txtQsoDate.TabIndex = 33
        '
        'txtTimeOff
        '
        Me.txtTimeOff.Location = New System.Drawing.Point(336, 204)
        Me.txtTimeOff.Name = "txtTimeOff"
        Me.txtTimeOff.Size = New System.Drawing.Size(59, 20)
        Me.txtTimeOff.TabIndex = 32
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(261, 259)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(69, 13)
        Me.Label68.TabIndex = 31
        Me.Label68.Text = "Qso Date Off"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(278, 233)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(52, 13)
        Me.Label67.TabIndex = 30
        Me.Label67.Text = "Qso Date"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(283, 206)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(47, 13)
        Me.Label66.TabIndex = 29
        Me.Label66.Text = "Time Off"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtTimeOn
        '
        Me.txtTimeOn.Location = New System.Drawing.Point(336, 178)
        Me.txtTimeOn.Name = "txtTimeOn"
        Me.txtTimeOn.Size = New System.Drawing.Size(59, 20)
        Me.txtTimeOn.TabIndex = 28
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(283, 181)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(47, 13)
        Me.Label65.TabIndex = 27
        Me.Label65.Text = "Time On"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(64, 466)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(30, 13)
        Me.Label64.TabIndex = 26
        Me.Label64.Text = "QTH"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtQTH
        '
        Me.txtQTH.Location = New System.Drawing.Point(102, 463)
        Me.txtQTH.Name = "txtQTH"
        Me.txtQTH.Size = New System.Drawing.Size(136, 20)
        Me.txtQTH.TabIndex = 25
        '
        'lblQsoTotal
        '
        Me.lblQsoTotal.AutoSize = True
        Me.lblQsoTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQsoTotal.Location = New System.Drawing.Point(692, 27)
        Me.lblQsoTotal.Name = "lblQsoTotal"
        Me.lblQsoTotal.Size = New System.Drawing.Size(70, 13)
        Me.lblQsoTotal.TabIndex = 24
        Me.lblQsoTotal.Text = "QSO Total:"
        Me.lblQsoTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(41, 440)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(53, 13)
        Me.Label63.TabIndex = 23
        Me.Label63.Text = "ITU Zone"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(44, 414)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(50, 13)
        Me.Label62.TabIndex = 22
        Me.Label62.Text = "CQ Zone"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtITUZone
        '
        Me.txtITUZone.Location = New System.Drawing.Point(102, 437)
        Me.txtITUZone.Name = "txtITUZone"
        Me.txtITUZone.Size = New System.Drawing.Size(30, 20)
        Me.txtITUZone.TabIndex = 21
        '
        'txtCQZone
        '
        Me.txtCQZone.Location = New System.Drawing.Point(102, 411)
        Me.txtCQZone.Name = "txtCQZone"
        Me.txtCQZone.Size = New System.Drawing.Size(30, 20)
        Me.txtCQZone.TabIndex = 20
        '
        'txtIota
        '
        Me.txtIota.Location = New System.Drawing.Point(102, 385)
        Me.txtIota.Name = "txtIota"
        Me.txtIota.Size = New System.Drawing.Size(59, 20)
        Me.txtIota.TabIndex = 19
        '
        'txtState
        '
        Me.txtState.Location = New System.Drawing.Point(102, 359)
        Me.txtState.Name = "txtState"
        Me.txtState.Size = New System.Drawing.Size(30, 20)
        Me.txtState.TabIndex = 18
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(62, 388)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(32, 13)
        Me.Label61.TabIndex = 17
        Me.Label61.Text = "IOTA"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(62, 362)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(32, 13)
        Me.Label60.TabIndex = 16
        Me.Label60.Text = "State"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(36, 336)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(60, 13)
        Me.Label59.TabIndex = 15
        Me.Label59.Text = "GridSquare"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(62, 310)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(35, 13)
        Me.Label58.TabIndex = 14
        Me.Label58.Text = "Name"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtGridSquare
        '
        Me.txtGridSquare.Location = New System.Drawing.Point(102, 333)
        Me.txtGridSquare.Name = "txtGridSquare"
        Me.txtGridSquare.Size = New System.Drawing.Size(59, 20)
        Me.txtGridSquare.TabIndex = 13
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(102, 307)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(59, 20)
        Me.txtName.TabIndex = 12
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(64, 285)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(34, 13)
        Me.Label57.TabIndex = 11
        Me.Label57.Text = "Mode"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtMode
        '
        Me.txtMode.Location = New System.Drawing.Point(102, 281)
        Me.txtMode.Name = "txtMode"
        Me.txtMode.Size = New System.Drawing.Size(59, 20)
        Me.txtMode.TabIndex = 10
        '
        'txtBand
        '
        Me.txtBand.Location = New System.Drawing.Point(102, 255)
        Me.txtBand.Name = "txtBand"
        Me.txtBand.Size = New System.Drawing.Size(59, 20)
        Me.txtBand.TabIndex = 9
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(64, 261)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(32, 13)
        Me.Label56.TabIndex = 8
        Me.Label56.Text = "Band"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtFreq
        '
        Me.txtFreq.Location = New System.Drawing.Point(102, 229)
        Me.txtFreq.Name = "txtFreq"
        Me.txtFreq.Size = New System.Drawing.Size(59, 20)
        Me.txtFreq.TabIndex = 7
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(39, 233)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(57, 13)
        Me.Label55.TabIndex = 6
        Me.Label55.Text = "Frequency"
        '
        'txtCallsign
        '
        Me.txtCallsign.Location = New System.Drawing.Point(102, 203)
        Me.txtCallsign.Name = "txtCallsign"
        Me.txtCallsign.Size = New System.Drawing.Size(59, 20)
        Me.txtCallsign.TabIndex = 5
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(53, 206)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(43, 13)
        Me.Label54.TabIndex = 4
        Me.Label54.Text = "Callsign"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtTS
        '
        Me.txtTS.Location = New System.Drawing.Point(102, 178)
        Me.txtTS.Name = "txtTS"
        Me.txtTS.Size = New System.Drawing.Size(136, 20)
        Me.txtTS.TabIndex = 3
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(11, 181)
        Me.Label53.Margin = New System.Windows.Forms.Padding(0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(88, 13)
        Me.Label53.TabIndex = 2
        Me.Label53.Text = "Time/Date(GMT)"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'DataGridView1
        '
        Me.DataGridView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView1.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DataGridView1.BackgroundColor = System.Drawing.SystemColors.ButtonFace
        Me.DataGridView1.CausesValidation = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DataGridView1.GridColor = System.Drawing.SystemColors.ButtonFace
        Me.DataGridView1.Location = New System.Drawing.Point(3, 44)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.ShowRowErrors = False
        Me.DataGridView1.Size = New System.Drawing.Size(807, 131)
        Me.DataGridView1.TabIndex = 1
        '
        'MenuStrip2
        '
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDatabaseOptions})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.Size = New System.Drawing.Size(813, 24)
        Me.MenuStrip2.TabIndex = 0
        Me.MenuStrip2.Text = "MenuStrip2"
        '
        'mnuDatabaseOptions
        '
        Me.mnuDatabaseOptions.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDownloadWLFile, Me.mnuImportWLFile, Me.ToolStripSeparator1, Me.mnuImportADIF, Me.ExportDatabaseToolStripMenuItem, Me.mnuDeleteAllQsos})
        Me.mnuDatabaseOptions.Name = "mnuDatabaseOptions"
        Me.mnuDatabaseOptions.Size = New System.Drawing.Size(112, 20)
        Me.mnuDatabaseOptions.Text = "Database Options"
        '
        'mnuDownloadWLFile
        '
        Me.mnuDownloadWLFile.Name = "mnuDownloadWLFile"
        Me.mnuDownloadWLFile.Size = New System.Drawing.Size(265, 22)
        Me.mnuDownloadWLFile.Text = "Download and Import wl_cty.dat file"
        '
        'mnuImportWLFile
        '
        Me.mnuImportWLFile.Name = "mnuImportWLFile"
        Me.mnuImportWLFile.Size = New System.Drawing.Size(265, 22)
        Me.mnuImportWLFile.Text = "Import wl_cty.dat file"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(262, 6)
        '
        'mnuImportADIF
        '
        Me.mnuImportADIF.Name = "mnuImportADIF"
        Me.mnuImportADIF.Size = New System.Drawing.Size(265, 22)
        Me.mnuImportADIF.Text = "Import ADIF File"
        '
        'ExportDatabaseToolStripMenuItem
        '
        Me.ExportDatabaseToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuExportAllQsos, Me.mnuExportQsosByDate})
        Me.ExportDatabaseToolStripMenuItem.Name = "ExportDatabaseToolStripMenuItem"
        Me.ExportDatabaseToolStripMenuItem.Size = New System.Drawing.Size(265, 22)
        Me.ExportDatabaseToolStripMenuItem.Text = "Export Database"
        '
        'mnuExportAllQsos
        '
        Me.mnuExportAllQsos.Name = "mnuExportAllQsos"
        Me.mnuExportAllQsos.Size = New System.Drawing.Size(120, 22)
        Me.mnuExportAllQsos.Tag = "0"
        Me.mnuExportAllQsos.Text = "All Qso's"
        '
        'mnuExportQsosByDate
        '
        Me.mnuExportQsosByDate.Name = "mnuExportQsosByDate"
        Me.mnuExportQsosByDate.Size = New System.Drawing.Size(120, 22)
        Me.mnuExportQsosByDate.Tag = "1"
        Me.mnuExportQsosByDate.Text = "By Date "
        '
        'mnuDeleteAllQsos
        '
        Me.mnuDeleteAllQsos.Name = "mnuDeleteAllQsos"
        Me.mnuDeleteAllQsos.Size = New System.Drawing.Size(265, 22)
        Me.mnuDeleteAllQsos.Text = "Delete All Qso's in Database"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(821, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'OpenFileDialog
        '
        Me.OpenFileDialog.FileName = "OpenFileDialog1"
        '
        'GroupBox18
        '
        Me.GroupBox18.BackColor = System.Drawing.Color.Silver
        Me.GroupBox18.Controls.Add(Me.btnFormColor)
        Me.GroupBox18.Controls.Add(Me.Label100)
        Me.GroupBox18.Location = New System.Drawing.Point(676, 19)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(89, 110)
        Me.GroupBox18.TabIndex = 7
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "Form"
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Location = New System.Drawing.Point(6, 21)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(64, 13)
        Me.Label100.TabIndex = 0
        Me.Label100.Text = "Backcolor"
        '
        'btnFormColor
        '
        Me.btnFormColor.Location = New System.Drawing.Point(19, 39)
        Me.btnFormColor.Name = "btnFormColor"
        Me.btnFormColor.Size = New System.Drawing.Size(40, 15)
        Me.btnFormColor.TabIndex = 1
        Me.btnFormColor.TabStop = False
        Me.btnFormColor.UseVisualStyleBackColor = True
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Location = New System.Drawing.Point(257, 9)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(57, 13)
        Me.Label101.TabIndex = 22
        Me.Label101.Text = "ESM Color"
        '
        'btnESMColor
        '
        Me.btnESMColor.Location = New System.Drawing.Point(275, 24)
        Me.btnESMColor.Name = "btnESMColor"
        Me.btnESMColor.Size = New System.Drawing.Size(28, 14)
        Me.btnESMColor.TabIndex = 23
        Me.btnESMColor.UseVisualStyleBackColor = True
        '
        'Setup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(821, 644)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Setup"
        Me.Text = "Digital Express Setup"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox27.PerformLayout()
        CType(Me.Slider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox46.ResumeLayout(False)
        Me.GroupBox46.PerformLayout()
        Me.GroupBox26.ResumeLayout(False)
        Me.GroupBox26.PerformLayout()
        CType(Me.AFCSlider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        CType(Me.pictlevel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MMVARISoundSettings.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        Me.GroupBox30.ResumeLayout(False)
        Me.GroupBox30.PerformLayout()
        Me.DatabaseTab.ResumeLayout(False)
        Me.DatabaseTab.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
