Partial Class frmMain
    Inherits System.Windows.Forms.Form

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip
        Me._menuFile_0 = New System.Windows.Forms.ToolStripMenuItem
        Me.mfileOpen = New System.Windows.Forms.ToolStripMenuItem
        Me.mfileSave = New System.Windows.Forms.ToolStripMenuItem
        Me._mFile_3 = New System.Windows.Forms.ToolStripSeparator
        Me.mfilePageSetup = New System.Windows.Forms.ToolStripMenuItem
        Me.mfilePrintPreview = New System.Windows.Forms.ToolStripMenuItem
        Me.mfilePrint = New System.Windows.Forms.ToolStripMenuItem
        Me._mFile_5 = New System.Windows.Forms.ToolStripSeparator
        Me.mfileQuit = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenFileSaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me._menuRadio_0 = New System.Windows.Forms.ToolStripMenuItem
        Me.mradioRead = New System.Windows.Forms.ToolStripMenuItem
        Me.mradioProgram = New System.Windows.Forms.ToolStripMenuItem
        Me._mRadio_3 = New System.Windows.Forms.ToolStripSeparator
        Me.AutoRead = New System.Windows.Forms.ToolStripMenuItem
        Me.mradioTerminal = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmradioFirmware = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmNXDN_Firmware = New System.Windows.Forms.ToolStripMenuItem
        Me._menuEdit_0 = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmRadioPersonality = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmRadioID = New System.Windows.Forms.ToolStripMenuItem
        Me.tmsFrequency_Table = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmSelcall_Table = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.tmsTuneRadio = New System.Windows.Forms.ToolStripMenuItem
        Me.mEdit_Frequency = New System.Windows.Forms.ToolStripMenuItem
        Me.mEditNXDN = New System.Windows.Forms.ToolStripMenuItem
        Me.menuHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmDebug = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmProgHexFile = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmTestDisconnect = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmRDFToText = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmbType = New System.Windows.Forms.ComboBox
        Me.lblType = New System.Windows.Forms.Label
        Me.lblCustID_1 = New System.Windows.Forms.Label
        Me.rtb2toneWBDev = New System.Windows.Forms.RichTextBox
        Me.rtb2toneNBDev = New System.Windows.Forms.RichTextBox
        Me.rtbDTMFOffTime = New System.Windows.Forms.RichTextBox
        Me.rtbDTMFOnTime = New System.Windows.Forms.RichTextBox
        Me.rtbNumPosns = New System.Windows.Forms.RichTextBox
        Me.rtbTerminal = New System.Windows.Forms.RichTextBox
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog
        Me.pnlMain2 = New System.Windows.Forms.Panel
        Me.cmdDelete = New System.Windows.Forms.Button
        Me.lblNumPosns = New System.Windows.Forms.Label
        Me.dgvChannel = New System.Windows.Forms.DataGridView
        Me.onoff = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TblNum = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RXFreqData = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RXToneData = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Decode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TXFreqData = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TXToneData = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Encode = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.txtCustID = New System.Windows.Forms.TextBox
        Me.pnlType = New System.Windows.Forms.Panel
        Me.lblComStatus = New System.Windows.Forms.Label
        Me.flpMain = New System.Windows.Forms.FlowLayoutPanel
        Me.pnlMain = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.pnlStatus = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.LabelStatus2 = New System.Windows.Forms.Label
        Me.LabelStatus = New System.Windows.Forms.Label
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.pnlTune = New System.Windows.Forms.Panel
        Me.cmdReset = New System.Windows.Forms.Button
        Me.lblModel = New System.Windows.Forms.Label
        Me.lblSelect = New System.Windows.Forms.Label
        Me.flpSelect = New System.Windows.Forms.FlowLayoutPanel
        Me.tlplSelect = New System.Windows.Forms.TableLayoutPanel
        Me.cmdExit = New System.Windows.Forms.Button
        Me.cmdDTMF = New System.Windows.Forms.Button
        Me.cmdUser = New System.Windows.Forms.Button
        Me.cmdModBal = New System.Windows.Forms.Button
        Me.cmdPower = New System.Windows.Forms.Button
        Me.cmdFreq = New System.Windows.Forms.Button
        Me.cmdTone = New System.Windows.Forms.Button
        Me.cmdDev = New System.Windows.Forms.Button
        Me.rtbFreq = New System.Windows.Forms.RichTextBox
        Me._lblFreq_0 = New System.Windows.Forms.Label
        Me._lbl2_1 = New System.Windows.Forms.Label
        Me.lblCustID = New System.Windows.Forms.Label
        Me.flpAlign = New System.Windows.Forms.FlowLayoutPanel
        Me.pnlPower = New System.Windows.Forms.Panel
        Me.lblPower = New System.Windows.Forms.Label
        Me.pnlPower2 = New System.Windows.Forms.Panel
        Me.rtbPowerHelp = New System.Windows.Forms.RichTextBox
        Me.tlpPower = New System.Windows.Forms.TableLayoutPanel
        Me._OptSelect_21 = New System.Windows.Forms.RadioButton
        Me._cmdSave_5 = New System.Windows.Forms.Button
        Me.cmdCancel_5 = New System.Windows.Forms.Button
        Me._OptSelect_20 = New System.Windows.Forms.RadioButton
        Me._cmdTune_5 = New System.Windows.Forms.Button
        Me._hsbAdjust_5 = New System.Windows.Forms.HScrollBar
        Me._OptSelect_23 = New System.Windows.Forms.RadioButton
        Me._OptSelect_22 = New System.Windows.Forms.RadioButton
        Me.rtbLowPwr = New System.Windows.Forms.RichTextBox
        Me.rtbHighPwr = New System.Windows.Forms.RichTextBox
        Me.rtbLowPwrBal = New System.Windows.Forms.RichTextBox
        Me.rtbHighPwrBal = New System.Windows.Forms.RichTextBox
        Me.pnlFreq = New System.Windows.Forms.Panel
        Me.lblFreq = New System.Windows.Forms.Label
        Me.pnlFreq2 = New System.Windows.Forms.Panel
        Me.rtbFreqHlp = New System.Windows.Forms.RichTextBox
        Me.tlpFrequency = New System.Windows.Forms.TableLayoutPanel
        Me.cmdCancel_1 = New System.Windows.Forms.Button
        Me._hsbAdjust_1 = New System.Windows.Forms.HScrollBar
        Me._cmdTune_1 = New System.Windows.Forms.Button
        Me.rbDigFreqAdj = New System.Windows.Forms.RadioButton
        Me._cmdSave_1 = New System.Windows.Forms.Button
        Me._OptSelect_1 = New System.Windows.Forms.RadioButton
        Me.rtbDigFreqAdj = New System.Windows.Forms.RichTextBox
        Me.rtbFreqAdj = New System.Windows.Forms.RichTextBox
        Me.pnlTone = New System.Windows.Forms.Panel
        Me.lblTone = New System.Windows.Forms.Label
        Me.pnlTone2 = New System.Windows.Forms.Panel
        Me.rtbQCDevHlp = New System.Windows.Forms.RichTextBox
        Me.tlpTone = New System.Windows.Forms.TableLayoutPanel
        Me._hsbAdjust_3 = New System.Windows.Forms.HScrollBar
        Me._OptSelect_4 = New System.Windows.Forms.RadioButton
        Me.cmdCancel_3 = New System.Windows.Forms.Button
        Me._cmdSave_3 = New System.Windows.Forms.Button
        Me._cmdTune_3 = New System.Windows.Forms.Button
        Me._OptSelect_5 = New System.Windows.Forms.RadioButton
        Me.rtbQCDevNB = New System.Windows.Forms.RichTextBox
        Me.rtbQCDevWB = New System.Windows.Forms.RichTextBox
        Me.pnlDev = New System.Windows.Forms.Panel
        Me.lblDev = New System.Windows.Forms.Label
        Me.pnlDev2 = New System.Windows.Forms.Panel
        Me.tlpVoice = New System.Windows.Forms.TableLayoutPanel
        Me.rbDigitalSuperDev = New System.Windows.Forms.RadioButton
        Me.cmdCancel_4 = New System.Windows.Forms.Button
        Me._OptSelect_10 = New System.Windows.Forms.RadioButton
        Me._cmdSave_4 = New System.Windows.Forms.Button
        Me._cmdTune_4 = New System.Windows.Forms.Button
        Me._hsbAdjust_4 = New System.Windows.Forms.HScrollBar
        Me.rbDigitalDev = New System.Windows.Forms.RadioButton
        Me._OptSelect_11 = New System.Windows.Forms.RadioButton
        Me._OptSelect_13 = New System.Windows.Forms.RadioButton
        Me._OptSelect_12 = New System.Windows.Forms.RadioButton
        Me.rtbDigitalSuperDev = New System.Windows.Forms.RichTextBox
        Me.rtbDigitalDev = New System.Windows.Forms.RichTextBox
        Me.rtbVoiceQCNB = New System.Windows.Forms.RichTextBox
        Me.rtbVoiceNB = New System.Windows.Forms.RichTextBox
        Me.rtbVoiceQCWB = New System.Windows.Forms.RichTextBox
        Me.rtbVoiceWB = New System.Windows.Forms.RichTextBox
        Me.rtbVoiceDevHelp = New System.Windows.Forms.RichTextBox
        Me.pnl2Tone = New System.Windows.Forms.Panel
        Me.lbl2Tone = New System.Windows.Forms.Label
        Me.pnl2Tone2 = New System.Windows.Forms.Panel
        Me.rtbDTMFDevHelp = New System.Windows.Forms.RichTextBox
        Me.tlpDTMF = New System.Windows.Forms.TableLayoutPanel
        Me.rb2toneWBDev = New System.Windows.Forms.RadioButton
        Me.cmdCancel_7 = New System.Windows.Forms.Button
        Me._hsbAdjust_7 = New System.Windows.Forms.HScrollBar
        Me._cmdSave_7 = New System.Windows.Forms.Button
        Me.rbSidetoneLvl = New System.Windows.Forms.RadioButton
        Me._cmdTune_7 = New System.Windows.Forms.Button
        Me.rbDTMFOffTime = New System.Windows.Forms.RadioButton
        Me.rbTwoToneEnStartDel = New System.Windows.Forms.RadioButton
        Me.rbDTMFStartDly = New System.Windows.Forms.RadioButton
        Me.rb2toneNBDev = New System.Windows.Forms.RadioButton
        Me.rbDTMFOnTime = New System.Windows.Forms.RadioButton
        Me.rtbDTMFStartDly = New System.Windows.Forms.RichTextBox
        Me.rtbTwoToneEnStartDel = New System.Windows.Forms.RichTextBox
        Me.rtbSidetoneLvl = New System.Windows.Forms.RichTextBox
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.cbComPorts = New System.Windows.Forms.ComboBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.MainMenu1.SuspendLayout()
        Me.pnlMain2.SuspendLayout()
        CType(Me.dgvChannel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlType.SuspendLayout()
        Me.flpMain.SuspendLayout()
        Me.pnlMain.SuspendLayout()
        Me.pnlStatus.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pnlTune.SuspendLayout()
        Me.flpSelect.SuspendLayout()
        Me.tlplSelect.SuspendLayout()
        Me.flpAlign.SuspendLayout()
        Me.pnlPower.SuspendLayout()
        Me.pnlPower2.SuspendLayout()
        Me.tlpPower.SuspendLayout()
        Me.pnlFreq.SuspendLayout()
        Me.pnlFreq2.SuspendLayout()
        Me.tlpFrequency.SuspendLayout()
        Me.pnlTone.SuspendLayout()
        Me.pnlTone2.SuspendLayout()
        Me.tlpTone.SuspendLayout()
        Me.pnlDev.SuspendLayout()
        Me.pnlDev2.SuspendLayout()
        Me.tlpVoice.SuspendLayout()
        Me.pnl2Tone.SuspendLayout()
        Me.pnl2Tone2.SuspendLayout()
        Me.tlpDTMF.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._menuFile_0, Me._menuRadio_0, Me._menuEdit_0, Me.menuHelp, Me.tsmDebug})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(780, 24)
        Me.MainMenu1.TabIndex = 0
        '
        '_menuFile_0
        '
        Me._menuFile_0.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mfileOpen, Me.mfileSave, Me._mFile_3, Me.mfilePageSetup, Me.mfilePrintPreview, Me.mfilePrint, Me._mFile_5, Me.mfileQuit, Me.OpenFileSaveAsToolStripMenuItem})
        Me._menuFile_0.Name = "_menuFile_0"
        Me._menuFile_0.Size = New System.Drawing.Size(37, 20)
        Me._menuFile_0.Text = "&File"
        '
        'mfileOpen
        '
        Me.mfileOpen.Name = "mfileOpen"
        Me.mfileOpen.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.mfileOpen.Size = New System.Drawing.Size(167, 22)
        Me.mfileOpen.Text = "&Open File"
        '
        'mfileSave
        '
        Me.mfileSave.Name = "mfileSave"
        Me.mfileSave.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.mfileSave.Size = New System.Drawing.Size(167, 22)
        Me.mfileSave.Text = "&Save File"
        '
        '_mFile_3
        '
        Me._mFile_3.Name = "_mFile_3"
        Me._mFile_3.Size = New System.Drawing.Size(164, 6)
        '
        'mfilePageSetup
        '
        Me.mfilePageSetup.Name = "mfilePageSetup"
        Me.mfilePageSetup.Size = New System.Drawing.Size(167, 22)
        Me.mfilePageSetup.Text = "Page Setup"
        '
        'mfilePrintPreview
        '
        Me.mfilePrintPreview.Name = "mfilePrintPreview"
        Me.mfilePrintPreview.Size = New System.Drawing.Size(167, 22)
        Me.mfilePrintPreview.Text = "Print Preview"
        '
        'mfilePrint
        '
        Me.mfilePrint.Name = "mfilePrint"
        Me.mfilePrint.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.mfilePrint.Size = New System.Drawing.Size(167, 22)
        Me.mfilePrint.Text = "&Print"
        '
        '_mFile_5
        '
        Me._mFile_5.Name = "_mFile_5"
        Me._mFile_5.Size = New System.Drawing.Size(164, 6)
        '
        'mfileQuit
        '
        Me.mfileQuit.Name = "mfileQuit"
        Me.mfileQuit.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.mfileQuit.Size = New System.Drawing.Size(167, 22)
        Me.mfileQuit.Text = "&Quit"
        '
        'OpenFileSaveAsToolStripMenuItem
        '
        Me.OpenFileSaveAsToolStripMenuItem.Name = "OpenFileSaveAsToolStripMenuItem"
        Me.OpenFileSaveAsToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.OpenFileSaveAsToolStripMenuItem.Text = "OpenFileSaveAs"
        Me.OpenFileSaveAsToolStripMenuItem.Visible = False
        '
        '_menuRadio_0
        '
        Me._menuRadio_0.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mradioRead, Me.mradioProgram, Me._mRadio_3, Me.AutoRead, Me.mradioTerminal, Me.tsmradioFirmware, Me.tsmNXDN_Firmware})
        Me._menuRadio_0.Name = "_menuRadio_0"
        Me._menuRadio_0.Size = New System.Drawing.Size(49, 20)
        Me._menuRadio_0.Text = "&Radio"
        '
        'mradioRead
        '
        Me.mradioRead.Name = "mradioRead"
        Me.mradioRead.Size = New System.Drawing.Size(222, 22)
        Me.mradioRead.Text = "&Read Radio"
        '
        'mradioProgram
        '
        Me.mradioProgram.Name = "mradioProgram"
        Me.mradioProgram.Size = New System.Drawing.Size(222, 22)
        Me.mradioProgram.Text = "&Program Radio"
        '
        '_mRadio_3
        '
        Me._mRadio_3.Name = "_mRadio_3"
        Me._mRadio_3.Size = New System.Drawing.Size(219, 6)
        '
        'AutoRead
        '
        Me.AutoRead.Name = "AutoRead"
        Me.AutoRead.Size = New System.Drawing.Size(222, 22)
        Me.AutoRead.Text = "Auto Read on Program Start"
        Me.AutoRead.ToolTipText = "When selected the programmer will automatically try to read a radio when the prog" & _
            "ram is run. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.AutoRead.Visible = False
        '
        'mradioTerminal
        '
        Me.mradioTerminal.Name = "mradioTerminal"
        Me.mradioTerminal.ShowShortcutKeys = False
        Me.mradioTerminal.Size = New System.Drawing.Size(222, 22)
        Me.mradioTerminal.Text = "Terminal Mode"
        '
        'tsmradioFirmware
        '
        Me.tsmradioFirmware.Name = "tsmradioFirmware"
        Me.tsmradioFirmware.Size = New System.Drawing.Size(222, 22)
        Me.tsmradioFirmware.Text = "&Upgrade Firmware"
        '
        'tsmNXDN_Firmware
        '
        Me.tsmNXDN_Firmware.Name = "tsmNXDN_Firmware"
        Me.tsmNXDN_Firmware.Size = New System.Drawing.Size(222, 22)
        Me.tsmNXDN_Firmware.Text = "Upgrade &NXDN Firmware"
        Me.tsmNXDN_Firmware.Visible = False
        '
        '_menuEdit_0
        '
        Me._menuEdit_0.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmRadioPersonality, Me.ToolStripSeparator2, Me.tsmRadioID, Me.tmsFrequency_Table, Me.tsmSelcall_Table, Me.ToolStripSeparator3, Me.tmsTuneRadio, Me.mEdit_Frequency, Me.mEditNXDN})
        Me._menuEdit_0.Name = "_menuEdit_0"
        Me._menuEdit_0.Size = New System.Drawing.Size(39, 20)
        Me._menuEdit_0.Text = "&Edit"
        '
        'tsmRadioPersonality
        '
        Me.tsmRadioPersonality.Name = "tsmRadioPersonality"
        Me.tsmRadioPersonality.Size = New System.Drawing.Size(195, 22)
        Me.tsmRadioPersonality.Text = "Radio Personality"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(192, 6)
        '
        'tsmRadioID
        '
        Me.tsmRadioID.Name = "tsmRadioID"
        Me.tsmRadioID.Size = New System.Drawing.Size(195, 22)
        Me.tsmRadioID.Text = "Radio ID"
        '
        'tmsFrequency_Table
        '
        Me.tmsFrequency_Table.Name = "tmsFrequency_Table"
        Me.tmsFrequency_Table.Size = New System.Drawing.Size(195, 22)
        Me.tmsFrequency_Table.Text = "&Frequency Table"
        '
        'tsmSelcall_Table
        '
        Me.tsmSelcall_Table.Name = "tsmSelcall_Table"
        Me.tsmSelcall_Table.Size = New System.Drawing.Size(195, 22)
        Me.tsmSelcall_Table.Text = "Selcall Frequency Table"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(192, 6)
        '
        'tmsTuneRadio
        '
        Me.tmsTuneRadio.Name = "tmsTuneRadio"
        Me.tmsTuneRadio.Size = New System.Drawing.Size(195, 22)
        Me.tmsTuneRadio.Text = "&Tune Radio"
        '
        'mEdit_Frequency
        '
        Me.mEdit_Frequency.Name = "mEdit_Frequency"
        Me.mEdit_Frequency.Size = New System.Drawing.Size(195, 22)
        Me.mEdit_Frequency.Text = "&Radio Frequency"
        Me.mEdit_Frequency.Visible = False
        '
        'mEditNXDN
        '
        Me.mEditNXDN.Name = "mEditNXDN"
        Me.mEditNXDN.Size = New System.Drawing.Size(195, 22)
        Me.mEditNXDN.Text = "&NXDN"
        Me.mEditNXDN.Visible = False
        '
        'menuHelp
        '
        Me.menuHelp.Name = "menuHelp"
        Me.menuHelp.Size = New System.Drawing.Size(44, 20)
        Me.menuHelp.Text = "&Help"
        '
        'tsmDebug
        '
        Me.tsmDebug.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmProgHexFile, Me.tsmTestDisconnect, Me.tsmRDFToText})
        Me.tsmDebug.Name = "tsmDebug"
        Me.tsmDebug.Size = New System.Drawing.Size(54, 20)
        Me.tsmDebug.Text = "Debug"
        '
        'tsmProgHexFile
        '
        Me.tsmProgHexFile.Name = "tsmProgHexFile"
        Me.tsmProgHexFile.Size = New System.Drawing.Size(165, 22)
        Me.tsmProgHexFile.Text = "Program Hex File"
        '
        'tsmTestDisconnect
        '
        Me.tsmTestDisconnect.Name = "tsmTestDisconnect"
        Me.tsmTestDisconnect.Size = New System.Drawing.Size(165, 22)
        Me.tsmTestDisconnect.Text = "Test Disconnect"
        '
        'tsmRDFToText
        '
        Me.tsmRDFToText.Name = "tsmRDFToText"
        Me.tsmRDFToText.Size = New System.Drawing.Size(165, 22)
        Me.tsmRDFToText.Text = "RDF to Text"
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 24000
        Me.ToolTip1.InitialDelay = 500
        Me.ToolTip1.ReshowDelay = 100
        '
        'cmbType
        '
        Me.cmbType.BackColor = System.Drawing.SystemColors.Window
        Me.cmbType.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbType.DropDownWidth = 300
        Me.cmbType.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbType.Location = New System.Drawing.Point(43, -1)
        Me.cmbType.Name = "cmbType"
        Me.cmbType.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbType.Size = New System.Drawing.Size(435, 21)
        Me.cmbType.TabIndex = 30
        Me.cmbType.TabStop = False
        Me.ToolTip1.SetToolTip(Me.cmbType, "Sets the type of radio data to edit if selected before reading radio")
        '
        'lblType
        '
        Me.lblType.AutoSize = True
        Me.lblType.BackColor = System.Drawing.SystemColors.Control
        Me.lblType.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblType.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblType.Location = New System.Drawing.Point(3, 4)
        Me.lblType.Name = "lblType"
        Me.lblType.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblType.Size = New System.Drawing.Size(39, 13)
        Me.lblType.TabIndex = 33
        Me.lblType.Text = "Model:"
        Me.ToolTip1.SetToolTip(Me.lblType, "sets the type of radio data to edit if selected before reading radio")
        '
        'lblCustID_1
        '
        Me.lblCustID_1.AutoSize = True
        Me.lblCustID_1.BackColor = System.Drawing.SystemColors.Control
        Me.lblCustID_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCustID_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCustID_1.Location = New System.Drawing.Point(3, 10)
        Me.lblCustID_1.Name = "lblCustID_1"
        Me.lblCustID_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCustID_1.Size = New System.Drawing.Size(68, 13)
        Me.lblCustID_1.TabIndex = 32
        Me.lblCustID_1.Text = "Customer ID:"
        Me.ToolTip1.SetToolTip(Me.lblCustID_1, "allows customer specific information to be stored in radio memory")
        '
        'rtb2toneWBDev
        '
        Me.rtb2toneWBDev.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.rtb2toneWBDev.Enabled = False
        Me.rtb2toneWBDev.Location = New System.Drawing.Point(232, 8)
        Me.rtb2toneWBDev.MaxLength = 4
        Me.rtb2toneWBDev.Name = "rtb2toneWBDev"
        Me.rtb2toneWBDev.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtb2toneWBDev.Size = New System.Drawing.Size(33, 20)
        Me.rtb2toneWBDev.TabIndex = 10006
        Me.rtb2toneWBDev.Tag = ""
        Me.rtb2toneWBDev.Text = "12"
        Me.ToolTip1.SetToolTip(Me.rtb2toneWBDev, "The DTMF On Time can be set from 0 to 7968 ms.")
        '
        'rtb2toneNBDev
        '
        Me.rtb2toneNBDev.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.rtb2toneNBDev.Enabled = False
        Me.rtb2toneNBDev.Location = New System.Drawing.Point(232, 45)
        Me.rtb2toneNBDev.MaxLength = 4
        Me.rtb2toneNBDev.Name = "rtb2toneNBDev"
        Me.rtb2toneNBDev.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtb2toneNBDev.Size = New System.Drawing.Size(33, 20)
        Me.rtb2toneNBDev.TabIndex = 10007
        Me.rtb2toneNBDev.Tag = ""
        Me.rtb2toneNBDev.Text = "34"
        Me.ToolTip1.SetToolTip(Me.rtb2toneNBDev, "The DTMF On Time can be set from 0 to 7968 ms.")
        '
        'rtbDTMFOffTime
        '
        Me.rtbDTMFOffTime.AccessibleName = "DTMF Off Time"
        Me.rtbDTMFOffTime.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.rtbDTMFOffTime.Enabled = False
        Me.rtbDTMFOffTime.Location = New System.Drawing.Point(232, 156)
        Me.rtbDTMFOffTime.MaxLength = 4
        Me.rtbDTMFOffTime.Name = "rtbDTMFOffTime"
        Me.rtbDTMFOffTime.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbDTMFOffTime.Size = New System.Drawing.Size(33, 20)
        Me.rtbDTMFOffTime.TabIndex = 10005
        Me.rtbDTMFOffTime.Tag = "I|0|8000|"
        Me.rtbDTMFOffTime.Text = "34"
        Me.ToolTip1.SetToolTip(Me.rtbDTMFOffTime, "The DTMF On Time can be set from 0 to 7968 ms.")
        '
        'rtbDTMFOnTime
        '
        Me.rtbDTMFOnTime.AccessibleName = "DTMF On Time"
        Me.rtbDTMFOnTime.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.rtbDTMFOnTime.Enabled = False
        Me.rtbDTMFOnTime.Location = New System.Drawing.Point(232, 119)
        Me.rtbDTMFOnTime.MaxLength = 4
        Me.rtbDTMFOnTime.Name = "rtbDTMFOnTime"
        Me.rtbDTMFOnTime.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbDTMFOnTime.Size = New System.Drawing.Size(33, 20)
        Me.rtbDTMFOnTime.TabIndex = 10004
        Me.rtbDTMFOnTime.Tag = "I|0|8000|"
        Me.rtbDTMFOnTime.Text = "34"
        Me.ToolTip1.SetToolTip(Me.rtbDTMFOnTime, "The DTMF On Time can be set from 0 to 7968 ms.")
        '
        'rtbNumPosns
        '
        Me.rtbNumPosns.AccessibleName = "Channels Available"
        Me.rtbNumPosns.Location = New System.Drawing.Point(591, 6)
        Me.rtbNumPosns.MaxLength = 2
        Me.rtbNumPosns.Name = "rtbNumPosns"
        Me.rtbNumPosns.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbNumPosns.Size = New System.Drawing.Size(45, 21)
        Me.rtbNumPosns.TabIndex = 2
        Me.rtbNumPosns.Tag = "D|1|10|"
        Me.rtbNumPosns.Text = ""
        Me.ToolTip1.SetToolTip(Me.rtbNumPosns, "1 to 10 channels")
        '
        'rtbTerminal
        '
        Me.rtbTerminal.BackColor = System.Drawing.SystemColors.Window
        Me.rtbTerminal.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbTerminal.ForeColor = System.Drawing.SystemColors.WindowText
        Me.rtbTerminal.Location = New System.Drawing.Point(3, 945)
        Me.rtbTerminal.Name = "rtbTerminal"
        Me.rtbTerminal.Size = New System.Drawing.Size(772, 460)
        Me.rtbTerminal.TabIndex = 44
        Me.rtbTerminal.Text = ""
        Me.rtbTerminal.Visible = False
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'pnlMain2
        '
        Me.pnlMain2.Controls.Add(Me.cmdDelete)
        Me.pnlMain2.Controls.Add(Me.rtbNumPosns)
        Me.pnlMain2.Controls.Add(Me.lblNumPosns)
        Me.pnlMain2.Controls.Add(Me.dgvChannel)
        Me.pnlMain2.Controls.Add(Me.lblCustID_1)
        Me.pnlMain2.Controls.Add(Me.txtCustID)
        Me.pnlMain2.Location = New System.Drawing.Point(3, 29)
        Me.pnlMain2.Name = "pnlMain2"
        Me.pnlMain2.Size = New System.Drawing.Size(762, 440)
        Me.pnlMain2.TabIndex = 0
        '
        'cmdDelete
        '
        Me.cmdDelete.Location = New System.Drawing.Point(654, 5)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(105, 23)
        Me.cmdDelete.TabIndex = 1
        Me.cmdDelete.Text = "Delete Channel"
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'lblNumPosns
        '
        Me.lblNumPosns.AutoSize = True
        Me.lblNumPosns.Location = New System.Drawing.Point(368, 10)
        Me.lblNumPosns.Name = "lblNumPosns"
        Me.lblNumPosns.Size = New System.Drawing.Size(206, 13)
        Me.lblNumPosns.TabIndex = 49
        Me.lblNumPosns.Text = "Channels Available with Channel Selector:"
        '
        'dgvChannel
        '
        Me.dgvChannel.AllowUserToAddRows = False
        Me.dgvChannel.AllowUserToDeleteRows = False
        Me.dgvChannel.AllowUserToResizeColumns = False
        Me.dgvChannel.AllowUserToResizeRows = False
        Me.dgvChannel.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgvChannel.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvChannel.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvChannel.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvChannel.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.onoff, Me.TblNum, Me.RXFreqData, Me.RXToneData, Me.Decode, Me.TXFreqData, Me.TXToneData, Me.Encode})
        Me.dgvChannel.Location = New System.Drawing.Point(8, 34)
        Me.dgvChannel.MultiSelect = False
        Me.dgvChannel.Name = "dgvChannel"
        Me.dgvChannel.ReadOnly = True
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvChannel.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvChannel.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvChannel.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvChannel.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvChannel.Size = New System.Drawing.Size(755, 399)
        Me.dgvChannel.StandardTab = True
        Me.dgvChannel.TabIndex = 3
        Me.dgvChannel.TabStop = False
        '
        'onoff
        '
        Me.onoff.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.onoff.DefaultCellStyle = DataGridViewCellStyle4
        Me.onoff.HeaderText = "On/Off"
        Me.onoff.Name = "onoff"
        Me.onoff.ReadOnly = True
        Me.onoff.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.onoff.Width = 50
        '
        'TblNum
        '
        Me.TblNum.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.TblNum.DefaultCellStyle = DataGridViewCellStyle5
        Me.TblNum.HeaderText = "Table"
        Me.TblNum.Name = "TblNum"
        Me.TblNum.ReadOnly = True
        Me.TblNum.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.TblNum.Width = 80
        '
        'RXFreqData
        '
        Me.RXFreqData.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.RXFreqData.DefaultCellStyle = DataGridViewCellStyle6
        Me.RXFreqData.HeaderText = "RX Freq."
        Me.RXFreqData.Name = "RXFreqData"
        Me.RXFreqData.ReadOnly = True
        Me.RXFreqData.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.RXFreqData.Width = 80
        '
        'RXToneData
        '
        Me.RXToneData.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.RXToneData.DefaultCellStyle = DataGridViewCellStyle7
        Me.RXToneData.HeaderText = "RX Tone"
        Me.RXToneData.Name = "RXToneData"
        Me.RXToneData.ReadOnly = True
        Me.RXToneData.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.RXToneData.Width = 80
        '
        'Decode
        '
        Me.Decode.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.Decode.DefaultCellStyle = DataGridViewCellStyle8
        Me.Decode.HeaderText = "Decode"
        Me.Decode.Name = "Decode"
        Me.Decode.ReadOnly = True
        Me.Decode.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'TXFreqData
        '
        Me.TXFreqData.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.TXFreqData.DefaultCellStyle = DataGridViewCellStyle9
        Me.TXFreqData.HeaderText = "TX Freq."
        Me.TXFreqData.Name = "TXFreqData"
        Me.TXFreqData.ReadOnly = True
        Me.TXFreqData.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.TXFreqData.Width = 80
        '
        'TXToneData
        '
        Me.TXToneData.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.TXToneData.DefaultCellStyle = DataGridViewCellStyle10
        Me.TXToneData.HeaderText = "TX Tone"
        Me.TXToneData.Name = "TXToneData"
        Me.TXToneData.ReadOnly = True
        Me.TXToneData.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.TXToneData.Width = 80
        '
        'Encode
        '
        Me.Encode.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.Encode.DefaultCellStyle = DataGridViewCellStyle11
        Me.Encode.HeaderText = "Encode"
        Me.Encode.Name = "Encode"
        Me.Encode.ReadOnly = True
        Me.Encode.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'txtCustID
        '
        Me.txtCustID.Location = New System.Drawing.Point(71, 7)
        Me.txtCustID.MaxLength = 35
        Me.txtCustID.Name = "txtCustID"
        Me.txtCustID.Size = New System.Drawing.Size(272, 20)
        Me.txtCustID.TabIndex = 50
        '
        'pnlType
        '
        Me.pnlType.Controls.Add(Me.cmbType)
        Me.pnlType.Controls.Add(Me.lblType)
        Me.pnlType.Location = New System.Drawing.Point(3, 3)
        Me.pnlType.Name = "pnlType"
        Me.pnlType.Size = New System.Drawing.Size(477, 21)
        Me.pnlType.TabIndex = 56
        '
        'lblComStatus
        '
        Me.lblComStatus.AutoSize = True
        Me.lblComStatus.ForeColor = System.Drawing.Color.Red
        Me.lblComStatus.Location = New System.Drawing.Point(692, 6)
        Me.lblComStatus.Name = "lblComStatus"
        Me.lblComStatus.Size = New System.Drawing.Size(77, 13)
        Me.lblComStatus.TabIndex = 58
        Me.lblComStatus.Text = "Dis-Connected"
        '
        'flpMain
        '
        Me.flpMain.Controls.Add(Me.pnlMain)
        Me.flpMain.Controls.Add(Me.pnlStatus)
        Me.flpMain.Controls.Add(Me.rtbTerminal)
        Me.flpMain.Controls.Add(Me.pnlTune)
        Me.flpMain.Location = New System.Drawing.Point(0, 25)
        Me.flpMain.Name = "flpMain"
        Me.flpMain.Size = New System.Drawing.Size(779, 465)
        Me.flpMain.TabIndex = 59
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.Label2)
        Me.pnlMain.Controls.Add(Me.Label1)
        Me.pnlMain.Controls.Add(Me.pnlMain2)
        Me.pnlMain.Controls.Add(Me.pnlType)
        Me.pnlMain.Location = New System.Drawing.Point(3, 3)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(772, 470)
        Me.pnlMain.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(688, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 13)
        Me.Label2.TabIndex = 58
        Me.Label2.Text = "Label2"
        Me.Label2.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(497, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 57
        Me.Label1.Text = "Label1"
        Me.Label1.Visible = False
        '
        'pnlStatus
        '
        Me.pnlStatus.Controls.Add(Me.Panel1)
        Me.pnlStatus.Location = New System.Drawing.Point(3, 479)
        Me.pnlStatus.Name = "pnlStatus"
        Me.pnlStatus.Size = New System.Drawing.Size(772, 460)
        Me.pnlStatus.TabIndex = 0
        Me.pnlStatus.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.LabelStatus2)
        Me.Panel1.Controls.Add(Me.LabelStatus)
        Me.Panel1.Controls.Add(Me.ProgressBar1)
        Me.Panel1.Location = New System.Drawing.Point(0, 323)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(769, 134)
        Me.Panel1.TabIndex = 20
        '
        'LabelStatus2
        '
        Me.LabelStatus2.AutoSize = True
        Me.LabelStatus2.BackColor = System.Drawing.SystemColors.Control
        Me.LabelStatus2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelStatus2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelStatus2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelStatus2.Location = New System.Drawing.Point(226, 22)
        Me.LabelStatus2.Name = "LabelStatus2"
        Me.LabelStatus2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelStatus2.Size = New System.Drawing.Size(119, 15)
        Me.LabelStatus2.TabIndex = 18
        Me.LabelStatus2.Text = "Programming Radio"
        '
        'LabelStatus
        '
        Me.LabelStatus.AutoSize = True
        Me.LabelStatus.BackColor = System.Drawing.SystemColors.Control
        Me.LabelStatus.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelStatus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelStatus.Location = New System.Drawing.Point(17, 19)
        Me.LabelStatus.Name = "LabelStatus"
        Me.LabelStatus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelStatus.Size = New System.Drawing.Size(166, 20)
        Me.LabelStatus.TabIndex = 16
        Me.LabelStatus.Text = "Programming Radio"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(18, 67)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(726, 41)
        Me.ProgressBar1.TabIndex = 17
        '
        'pnlTune
        '
        Me.pnlTune.Controls.Add(Me.cmdReset)
        Me.pnlTune.Controls.Add(Me.lblModel)
        Me.pnlTune.Controls.Add(Me.lblSelect)
        Me.pnlTune.Controls.Add(Me.flpSelect)
        Me.pnlTune.Controls.Add(Me.rtbFreq)
        Me.pnlTune.Controls.Add(Me._lblFreq_0)
        Me.pnlTune.Controls.Add(Me._lbl2_1)
        Me.pnlTune.Controls.Add(Me.lblCustID)
        Me.pnlTune.Controls.Add(Me.flpAlign)
        Me.pnlTune.Location = New System.Drawing.Point(3, 1411)
        Me.pnlTune.Name = "pnlTune"
        Me.pnlTune.Size = New System.Drawing.Size(772, 460)
        Me.pnlTune.TabIndex = 10015
        Me.pnlTune.Visible = False
        '
        'cmdReset
        '
        Me.cmdReset.BackColor = System.Drawing.SystemColors.Control
        Me.cmdReset.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdReset.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdReset.Location = New System.Drawing.Point(577, 424)
        Me.cmdReset.Name = "cmdReset"
        Me.cmdReset.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdReset.Size = New System.Drawing.Size(185, 25)
        Me.cmdReset.TabIndex = 9999
        Me.cmdReset.Text = "&Reset Radio to Factory Tuning"
        Me.cmdReset.UseVisualStyleBackColor = False
        '
        'lblModel
        '
        Me.lblModel.AutoSize = True
        Me.lblModel.BackColor = System.Drawing.SystemColors.Control
        Me.lblModel.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblModel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblModel.Location = New System.Drawing.Point(10, 10)
        Me.lblModel.Name = "lblModel"
        Me.lblModel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblModel.Size = New System.Drawing.Size(39, 13)
        Me.lblModel.TabIndex = 10012
        Me.lblModel.Text = "Model:"
        '
        'lblSelect
        '
        Me.lblSelect.AutoSize = True
        Me.lblSelect.Location = New System.Drawing.Point(13, 47)
        Me.lblSelect.Name = "lblSelect"
        Me.lblSelect.Size = New System.Drawing.Size(37, 13)
        Me.lblSelect.TabIndex = 10003
        Me.lblSelect.Text = "Select"
        '
        'flpSelect
        '
        Me.flpSelect.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.flpSelect.Controls.Add(Me.tlplSelect)
        Me.flpSelect.Location = New System.Drawing.Point(7, 54)
        Me.flpSelect.Name = "flpSelect"
        Me.flpSelect.Size = New System.Drawing.Size(92, 364)
        Me.flpSelect.TabIndex = 10002
        '
        'tlplSelect
        '
        Me.tlplSelect.ColumnCount = 1
        Me.tlplSelect.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlplSelect.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlplSelect.Controls.Add(Me.cmdExit, 0, 8)
        Me.tlplSelect.Controls.Add(Me.cmdDTMF, 0, 3)
        Me.tlplSelect.Controls.Add(Me.cmdUser, 0, 6)
        Me.tlplSelect.Controls.Add(Me.cmdModBal, 0, 5)
        Me.tlplSelect.Controls.Add(Me.cmdPower, 0, 4)
        Me.tlplSelect.Controls.Add(Me.cmdFreq, 0, 0)
        Me.tlplSelect.Controls.Add(Me.cmdTone, 0, 1)
        Me.tlplSelect.Controls.Add(Me.cmdDev, 0, 2)
        Me.tlplSelect.Location = New System.Drawing.Point(3, 3)
        Me.tlplSelect.Name = "tlplSelect"
        Me.tlplSelect.RowCount = 9
        Me.tlplSelect.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.tlplSelect.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.tlplSelect.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.tlplSelect.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.tlplSelect.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.tlplSelect.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.tlplSelect.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.tlplSelect.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.tlplSelect.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.tlplSelect.Size = New System.Drawing.Size(82, 357)
        Me.tlplSelect.TabIndex = 0
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmdExit.BackColor = System.Drawing.SystemColors.Control
        Me.cmdExit.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExit.Location = New System.Drawing.Point(6, 322)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdExit.Size = New System.Drawing.Size(70, 25)
        Me.cmdExit.TabIndex = 7
        Me.cmdExit.Text = "&Exit"
        Me.cmdExit.UseVisualStyleBackColor = False
        '
        'cmdDTMF
        '
        Me.cmdDTMF.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmdDTMF.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDTMF.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDTMF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDTMF.Location = New System.Drawing.Point(6, 124)
        Me.cmdDTMF.Name = "cmdDTMF"
        Me.cmdDTMF.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDTMF.Size = New System.Drawing.Size(70, 25)
        Me.cmdDTMF.TabIndex = 3
        Me.cmdDTMF.Text = "&DTMF"
        Me.cmdDTMF.UseVisualStyleBackColor = False
        '
        'cmdUser
        '
        Me.cmdUser.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmdUser.BackColor = System.Drawing.SystemColors.Control
        Me.cmdUser.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdUser.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdUser.Location = New System.Drawing.Point(6, 241)
        Me.cmdUser.Name = "cmdUser"
        Me.cmdUser.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdUser.Size = New System.Drawing.Size(70, 25)
        Me.cmdUser.TabIndex = 6
        Me.cmdUser.Text = "&Misc"
        Me.cmdUser.UseVisualStyleBackColor = False
        '
        'cmdModBal
        '
        Me.cmdModBal.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmdModBal.BackColor = System.Drawing.SystemColors.Control
        Me.cmdModBal.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdModBal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdModBal.Location = New System.Drawing.Point(6, 202)
        Me.cmdModBal.Name = "cmdModBal"
        Me.cmdModBal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdModBal.Size = New System.Drawing.Size(70, 25)
        Me.cmdModBal.TabIndex = 5
        Me.cmdModBal.Text = "Mod &Bal"
        Me.cmdModBal.UseVisualStyleBackColor = False
        '
        'cmdPower
        '
        Me.cmdPower.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmdPower.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPower.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPower.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPower.Location = New System.Drawing.Point(6, 163)
        Me.cmdPower.Name = "cmdPower"
        Me.cmdPower.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPower.Size = New System.Drawing.Size(70, 25)
        Me.cmdPower.TabIndex = 4
        Me.cmdPower.Text = "&Power"
        Me.cmdPower.UseVisualStyleBackColor = False
        '
        'cmdFreq
        '
        Me.cmdFreq.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmdFreq.BackColor = System.Drawing.SystemColors.Control
        Me.cmdFreq.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdFreq.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdFreq.Location = New System.Drawing.Point(6, 7)
        Me.cmdFreq.Name = "cmdFreq"
        Me.cmdFreq.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdFreq.Size = New System.Drawing.Size(70, 25)
        Me.cmdFreq.TabIndex = 0
        Me.cmdFreq.Text = "&Frequency"
        Me.cmdFreq.UseVisualStyleBackColor = False
        '
        'cmdTone
        '
        Me.cmdTone.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmdTone.BackColor = System.Drawing.SystemColors.Control
        Me.cmdTone.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdTone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdTone.Location = New System.Drawing.Point(6, 46)
        Me.cmdTone.Name = "cmdTone"
        Me.cmdTone.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdTone.Size = New System.Drawing.Size(70, 25)
        Me.cmdTone.TabIndex = 1
        Me.cmdTone.Text = "T&one"
        Me.cmdTone.UseVisualStyleBackColor = False
        '
        'cmdDev
        '
        Me.cmdDev.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmdDev.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDev.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDev.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDev.Location = New System.Drawing.Point(6, 85)
        Me.cmdDev.Name = "cmdDev"
        Me.cmdDev.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDev.Size = New System.Drawing.Size(70, 25)
        Me.cmdDev.TabIndex = 2
        Me.cmdDev.Text = "&Voice"
        Me.cmdDev.UseVisualStyleBackColor = False
        '
        'rtbFreq
        '
        Me.rtbFreq.BackColor = System.Drawing.Color.White
        Me.rtbFreq.Location = New System.Drawing.Point(646, 27)
        Me.rtbFreq.Multiline = False
        Me.rtbFreq.Name = "rtbFreq"
        Me.rtbFreq.ReadOnly = True
        Me.rtbFreq.Size = New System.Drawing.Size(81, 20)
        Me.rtbFreq.TabIndex = 10001
        Me.rtbFreq.TabStop = False
        Me.rtbFreq.Text = "450.050"
        '
        '_lblFreq_0
        '
        Me._lblFreq_0.AutoSize = True
        Me._lblFreq_0.BackColor = System.Drawing.SystemColors.Control
        Me._lblFreq_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblFreq_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblFreq_0.Location = New System.Drawing.Point(531, 30)
        Me._lblFreq_0.Name = "_lblFreq_0"
        Me._lblFreq_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblFreq_0.Size = New System.Drawing.Size(109, 13)
        Me._lblFreq_0.TabIndex = 48
        Me._lblFreq_0.Text = "Alignment Frequency:"
        '
        '_lbl2_1
        '
        Me._lbl2_1.AutoSize = True
        Me._lbl2_1.BackColor = System.Drawing.SystemColors.Control
        Me._lbl2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl2_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl2_1.Location = New System.Drawing.Point(733, 30)
        Me._lbl2_1.Name = "_lbl2_1"
        Me._lbl2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl2_1.Size = New System.Drawing.Size(29, 13)
        Me._lbl2_1.TabIndex = 47
        Me._lbl2_1.Text = "MHz"
        '
        'lblCustID
        '
        Me.lblCustID.AutoSize = True
        Me.lblCustID.BackColor = System.Drawing.SystemColors.Control
        Me.lblCustID.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCustID.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCustID.Location = New System.Drawing.Point(9, 30)
        Me.lblCustID.Name = "lblCustID"
        Me.lblCustID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCustID.Size = New System.Drawing.Size(68, 13)
        Me.lblCustID.TabIndex = 44
        Me.lblCustID.Text = "Customer ID:"
        '
        'flpAlign
        '
        Me.flpAlign.Controls.Add(Me.pnlPower)
        Me.flpAlign.Controls.Add(Me.pnlFreq)
        Me.flpAlign.Controls.Add(Me.pnlTone)
        Me.flpAlign.Controls.Add(Me.pnlDev)
        Me.flpAlign.Controls.Add(Me.pnl2Tone)
        Me.flpAlign.Location = New System.Drawing.Point(102, 46)
        Me.flpAlign.Name = "flpAlign"
        Me.flpAlign.Size = New System.Drawing.Size(660, 372)
        Me.flpAlign.TabIndex = 10012
        '
        'pnlPower
        '
        Me.pnlPower.Controls.Add(Me.lblPower)
        Me.pnlPower.Controls.Add(Me.pnlPower2)
        Me.pnlPower.Location = New System.Drawing.Point(3, 3)
        Me.pnlPower.Name = "pnlPower"
        Me.pnlPower.Size = New System.Drawing.Size(657, 369)
        Me.pnlPower.TabIndex = 10011
        '
        'lblPower
        '
        Me.lblPower.AutoSize = True
        Me.lblPower.Location = New System.Drawing.Point(16, -2)
        Me.lblPower.Name = "lblPower"
        Me.lblPower.Size = New System.Drawing.Size(37, 13)
        Me.lblPower.TabIndex = 0
        Me.lblPower.Text = "Power"
        '
        'pnlPower2
        '
        Me.pnlPower2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlPower2.Controls.Add(Me.rtbPowerHelp)
        Me.pnlPower2.Controls.Add(Me.tlpPower)
        Me.pnlPower2.Location = New System.Drawing.Point(3, 5)
        Me.pnlPower2.Name = "pnlPower2"
        Me.pnlPower2.Size = New System.Drawing.Size(654, 361)
        Me.pnlPower2.TabIndex = 0
        '
        'rtbPowerHelp
        '
        Me.rtbPowerHelp.BackColor = System.Drawing.Color.White
        Me.rtbPowerHelp.Location = New System.Drawing.Point(277, 6)
        Me.rtbPowerHelp.Name = "rtbPowerHelp"
        Me.rtbPowerHelp.ReadOnly = True
        Me.rtbPowerHelp.Size = New System.Drawing.Size(372, 350)
        Me.rtbPowerHelp.TabIndex = 1
        Me.rtbPowerHelp.Text = resources.GetString("rtbPowerHelp.Text")
        '
        'tlpPower
        '
        Me.tlpPower.ColumnCount = 3
        Me.tlpPower.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlpPower.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlpPower.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlpPower.Controls.Add(Me._OptSelect_21, 0, 1)
        Me.tlpPower.Controls.Add(Me._cmdSave_5, 1, 8)
        Me.tlpPower.Controls.Add(Me.cmdCancel_5, 2, 8)
        Me.tlpPower.Controls.Add(Me._OptSelect_20, 0, 0)
        Me.tlpPower.Controls.Add(Me._cmdTune_5, 0, 8)
        Me.tlpPower.Controls.Add(Me._hsbAdjust_5, 0, 7)
        Me.tlpPower.Controls.Add(Me._OptSelect_23, 0, 3)
        Me.tlpPower.Controls.Add(Me._OptSelect_22, 0, 2)
        Me.tlpPower.Controls.Add(Me.rtbLowPwr, 2, 0)
        Me.tlpPower.Controls.Add(Me.rtbHighPwr, 2, 1)
        Me.tlpPower.Controls.Add(Me.rtbLowPwrBal, 2, 2)
        Me.tlpPower.Controls.Add(Me.rtbHighPwrBal, 2, 3)
        Me.tlpPower.Location = New System.Drawing.Point(3, 17)
        Me.tlpPower.Name = "tlpPower"
        Me.tlpPower.RowCount = 9
        Me.tlpPower.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.tlpPower.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.tlpPower.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.tlpPower.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.tlpPower.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.tlpPower.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.tlpPower.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.tlpPower.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.tlpPower.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.tlpPower.Size = New System.Drawing.Size(268, 339)
        Me.tlpPower.TabIndex = 0
        Me.tlpPower.TabStop = True
        '
        '_OptSelect_21
        '
        Me._OptSelect_21.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me._OptSelect_21.AutoSize = True
        Me._OptSelect_21.BackColor = System.Drawing.SystemColors.Control
        Me.tlpPower.SetColumnSpan(Me._OptSelect_21, 2)
        Me._OptSelect_21.Cursor = System.Windows.Forms.Cursors.Default
        Me._OptSelect_21.ForeColor = System.Drawing.SystemColors.ControlText
        Me._OptSelect_21.Location = New System.Drawing.Point(3, 47)
        Me._OptSelect_21.Name = "_OptSelect_21"
        Me._OptSelect_21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._OptSelect_21.Size = New System.Drawing.Size(80, 17)
        Me._OptSelect_21.TabIndex = 1
        Me._OptSelect_21.TabStop = True
        Me._OptSelect_21.Text = "High Power"
        Me._OptSelect_21.UseVisualStyleBackColor = False
        '
        '_cmdSave_5
        '
        Me._cmdSave_5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me._cmdSave_5.BackColor = System.Drawing.SystemColors.Control
        Me._cmdSave_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdSave_5.Enabled = False
        Me._cmdSave_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdSave_5.Location = New System.Drawing.Point(101, 305)
        Me._cmdSave_5.Name = "_cmdSave_5"
        Me._cmdSave_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdSave_5.Size = New System.Drawing.Size(65, 25)
        Me._cmdSave_5.TabIndex = 6
        Me._cmdSave_5.Text = "&Save"
        Me._cmdSave_5.UseVisualStyleBackColor = False
        '
        'cmdCancel_5
        '
        Me.cmdCancel_5.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.cmdCancel_5.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel_5.Enabled = False
        Me.cmdCancel_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel_5.Location = New System.Drawing.Point(181, 305)
        Me.cmdCancel_5.Name = "cmdCancel_5"
        Me.cmdCancel_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel_5.Size = New System.Drawing.Size(65, 25)
        Me.cmdCancel_5.TabIndex = 7
        Me.cmdCancel_5.Text = "&Cancel"
        Me.cmdCancel_5.UseVisualStyleBackColor = False
        '
        '_OptSelect_20
        '
        Me._OptSelect_20.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me._OptSelect_20.AutoSize = True
        Me._OptSelect_20.BackColor = System.Drawing.SystemColors.Control
        Me._OptSelect_20.Checked = True
        Me.tlpPower.SetColumnSpan(Me._OptSelect_20, 2)
        Me._OptSelect_20.Cursor = System.Windows.Forms.Cursors.Default
        Me._OptSelect_20.ForeColor = System.Drawing.SystemColors.ControlText
        Me._OptSelect_20.Location = New System.Drawing.Point(3, 10)
        Me._OptSelect_20.Name = "_OptSelect_20"
        Me._OptSelect_20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._OptSelect_20.Size = New System.Drawing.Size(78, 17)
        Me._OptSelect_20.TabIndex = 0
        Me._OptSelect_20.TabStop = True
        Me._OptSelect_20.Text = "Low Power"
        Me._OptSelect_20.UseVisualStyleBackColor = False
        '
        '_cmdTune_5
        '
        Me._cmdTune_5.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me._cmdTune_5.BackColor = System.Drawing.SystemColors.Control
        Me._cmdTune_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdTune_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdTune_5.Location = New System.Drawing.Point(21, 305)
        Me._cmdTune_5.Name = "_cmdTune_5"
        Me._cmdTune_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdTune_5.Size = New System.Drawing.Size(65, 25)
        Me._cmdTune_5.TabIndex = 4
        Me._cmdTune_5.Text = "&Tune"
        Me._cmdTune_5.UseVisualStyleBackColor = False
        '
        '_hsbAdjust_5
        '
        Me._hsbAdjust_5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tlpPower.SetColumnSpan(Me._hsbAdjust_5, 3)
        Me._hsbAdjust_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._hsbAdjust_5.Enabled = False
        Me._hsbAdjust_5.Location = New System.Drawing.Point(9, 267)
        Me._hsbAdjust_5.Maximum = 72
        Me._hsbAdjust_5.Name = "_hsbAdjust_5"
        Me._hsbAdjust_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._hsbAdjust_5.Size = New System.Drawing.Size(250, 20)
        Me._hsbAdjust_5.TabIndex = 5
        Me._hsbAdjust_5.TabStop = True
        '
        '_OptSelect_23
        '
        Me._OptSelect_23.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me._OptSelect_23.AutoSize = True
        Me._OptSelect_23.BackColor = System.Drawing.SystemColors.Control
        Me.tlpPower.SetColumnSpan(Me._OptSelect_23, 2)
        Me._OptSelect_23.Cursor = System.Windows.Forms.Cursors.Default
        Me._OptSelect_23.ForeColor = System.Drawing.SystemColors.ControlText
        Me._OptSelect_23.Location = New System.Drawing.Point(3, 121)
        Me._OptSelect_23.Name = "_OptSelect_23"
        Me._OptSelect_23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._OptSelect_23.Size = New System.Drawing.Size(122, 17)
        Me._OptSelect_23.TabIndex = 3
        Me._OptSelect_23.Text = "High Power Balance"
        Me._OptSelect_23.UseVisualStyleBackColor = False
        '
        '_OptSelect_22
        '
        Me._OptSelect_22.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me._OptSelect_22.AutoSize = True
        Me._OptSelect_22.BackColor = System.Drawing.SystemColors.Control
        Me.tlpPower.SetColumnSpan(Me._OptSelect_22, 2)
        Me._OptSelect_22.Cursor = System.Windows.Forms.Cursors.Default
        Me._OptSelect_22.ForeColor = System.Drawing.SystemColors.ControlText
        Me._OptSelect_22.Location = New System.Drawing.Point(3, 84)
        Me._OptSelect_22.Name = "_OptSelect_22"
        Me._OptSelect_22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._OptSelect_22.Size = New System.Drawing.Size(120, 17)
        Me._OptSelect_22.TabIndex = 2
        Me._OptSelect_22.Text = "Low Power Balance"
        Me._OptSelect_22.UseVisualStyleBackColor = False
        '
        'rtbLowPwr
        '
        Me.rtbLowPwr.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.rtbLowPwr.Enabled = False
        Me.rtbLowPwr.Location = New System.Drawing.Point(232, 8)
        Me.rtbLowPwr.MaxLength = 4
        Me.rtbLowPwr.Name = "rtbLowPwr"
        Me.rtbLowPwr.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbLowPwr.Size = New System.Drawing.Size(33, 20)
        Me.rtbLowPwr.TabIndex = 10000
        Me.rtbLowPwr.Tag = ""
        Me.rtbLowPwr.Text = "34"
        '
        'rtbHighPwr
        '
        Me.rtbHighPwr.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.rtbHighPwr.Enabled = False
        Me.rtbHighPwr.Location = New System.Drawing.Point(232, 45)
        Me.rtbHighPwr.MaxLength = 4
        Me.rtbHighPwr.Name = "rtbHighPwr"
        Me.rtbHighPwr.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbHighPwr.Size = New System.Drawing.Size(33, 20)
        Me.rtbHighPwr.TabIndex = 10001
        Me.rtbHighPwr.Tag = ""
        Me.rtbHighPwr.Text = "34"
        '
        'rtbLowPwrBal
        '
        Me.rtbLowPwrBal.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.rtbLowPwrBal.Enabled = False
        Me.rtbLowPwrBal.Location = New System.Drawing.Point(232, 82)
        Me.rtbLowPwrBal.MaxLength = 4
        Me.rtbLowPwrBal.Name = "rtbLowPwrBal"
        Me.rtbLowPwrBal.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbLowPwrBal.Size = New System.Drawing.Size(33, 20)
        Me.rtbLowPwrBal.TabIndex = 10002
        Me.rtbLowPwrBal.Tag = ""
        Me.rtbLowPwrBal.Text = "34"
        '
        'rtbHighPwrBal
        '
        Me.rtbHighPwrBal.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.rtbHighPwrBal.Enabled = False
        Me.rtbHighPwrBal.Location = New System.Drawing.Point(232, 119)
        Me.rtbHighPwrBal.MaxLength = 4
        Me.rtbHighPwrBal.Name = "rtbHighPwrBal"
        Me.rtbHighPwrBal.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbHighPwrBal.Size = New System.Drawing.Size(33, 20)
        Me.rtbHighPwrBal.TabIndex = 10003
        Me.rtbHighPwrBal.Tag = ""
        Me.rtbHighPwrBal.Text = "34"
        '
        'pnlFreq
        '
        Me.pnlFreq.Controls.Add(Me.lblFreq)
        Me.pnlFreq.Controls.Add(Me.pnlFreq2)
        Me.pnlFreq.Location = New System.Drawing.Point(3, 378)
        Me.pnlFreq.Name = "pnlFreq"
        Me.pnlFreq.Size = New System.Drawing.Size(657, 369)
        Me.pnlFreq.TabIndex = 10006
        '
        'lblFreq
        '
        Me.lblFreq.AutoSize = True
        Me.lblFreq.Location = New System.Drawing.Point(16, -2)
        Me.lblFreq.Name = "lblFreq"
        Me.lblFreq.Size = New System.Drawing.Size(57, 13)
        Me.lblFreq.TabIndex = 10007
        Me.lblFreq.Text = "Frequency"
        '
        'pnlFreq2
        '
        Me.pnlFreq2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlFreq2.Controls.Add(Me.rtbFreqHlp)
        Me.pnlFreq2.Controls.Add(Me.tlpFrequency)
        Me.pnlFreq2.Location = New System.Drawing.Point(3, 5)
        Me.pnlFreq2.Name = "pnlFreq2"
        Me.pnlFreq2.Size = New System.Drawing.Size(654, 361)
        Me.pnlFreq2.TabIndex = 0
        '
        'rtbFreqHlp
        '
        Me.rtbFreqHlp.BackColor = System.Drawing.Color.White
        Me.rtbFreqHlp.Location = New System.Drawing.Point(277, 6)
        Me.rtbFreqHlp.Name = "rtbFreqHlp"
        Me.rtbFreqHlp.ReadOnly = True
        Me.rtbFreqHlp.Size = New System.Drawing.Size(372, 350)
        Me.rtbFreqHlp.TabIndex = 1
        Me.rtbFreqHlp.Text = resources.GetString("rtbFreqHlp.Text")
        '
        'tlpFrequency
        '
        Me.tlpFrequency.ColumnCount = 3
        Me.tlpFrequency.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlpFrequency.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlpFrequency.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlpFrequency.Controls.Add(Me.cmdCancel_1, 2, 8)
        Me.tlpFrequency.Controls.Add(Me._hsbAdjust_1, 0, 7)
        Me.tlpFrequency.Controls.Add(Me._cmdTune_1, 0, 8)
        Me.tlpFrequency.Controls.Add(Me.rbDigFreqAdj, 0, 1)
        Me.tlpFrequency.Controls.Add(Me._cmdSave_1, 1, 8)
        Me.tlpFrequency.Controls.Add(Me._OptSelect_1, 0, 0)
        Me.tlpFrequency.Controls.Add(Me.rtbDigFreqAdj, 2, 1)
        Me.tlpFrequency.Controls.Add(Me.rtbFreqAdj, 2, 0)
        Me.tlpFrequency.Location = New System.Drawing.Point(3, 17)
        Me.tlpFrequency.Name = "tlpFrequency"
        Me.tlpFrequency.RowCount = 9
        Me.tlpFrequency.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.tlpFrequency.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.tlpFrequency.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.tlpFrequency.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.tlpFrequency.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.tlpFrequency.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.tlpFrequency.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.tlpFrequency.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.tlpFrequency.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.tlpFrequency.Size = New System.Drawing.Size(268, 339)
        Me.tlpFrequency.TabIndex = 0
        Me.tlpFrequency.TabStop = True
        '
        'cmdCancel_1
        '
        Me.cmdCancel_1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.cmdCancel_1.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel_1.Enabled = False
        Me.cmdCancel_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel_1.Location = New System.Drawing.Point(181, 305)
        Me.cmdCancel_1.Name = "cmdCancel_1"
        Me.cmdCancel_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel_1.Size = New System.Drawing.Size(65, 25)
        Me.cmdCancel_1.TabIndex = 4
        Me.cmdCancel_1.Text = "&Cancel"
        Me.cmdCancel_1.UseVisualStyleBackColor = False
        '
        '_hsbAdjust_1
        '
        Me._hsbAdjust_1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tlpFrequency.SetColumnSpan(Me._hsbAdjust_1, 3)
        Me._hsbAdjust_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._hsbAdjust_1.Enabled = False
        Me._hsbAdjust_1.Location = New System.Drawing.Point(9, 267)
        Me._hsbAdjust_1.Maximum = 9
        Me._hsbAdjust_1.Minimum = -255
        Me._hsbAdjust_1.Name = "_hsbAdjust_1"
        Me._hsbAdjust_1.Size = New System.Drawing.Size(250, 20)
        Me._hsbAdjust_1.TabIndex = 2
        Me._hsbAdjust_1.TabStop = True
        '
        '_cmdTune_1
        '
        Me._cmdTune_1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me._cmdTune_1.BackColor = System.Drawing.SystemColors.Control
        Me._cmdTune_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdTune_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdTune_1.Location = New System.Drawing.Point(21, 305)
        Me._cmdTune_1.Name = "_cmdTune_1"
        Me._cmdTune_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdTune_1.Size = New System.Drawing.Size(65, 25)
        Me._cmdTune_1.TabIndex = 1
        Me._cmdTune_1.Text = "&Tune"
        Me._cmdTune_1.UseVisualStyleBackColor = False
        '
        'rbDigFreqAdj
        '
        Me.rbDigFreqAdj.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.rbDigFreqAdj.AutoSize = True
        Me.rbDigFreqAdj.BackColor = System.Drawing.SystemColors.Control
        Me.tlpFrequency.SetColumnSpan(Me.rbDigFreqAdj, 2)
        Me.rbDigFreqAdj.Cursor = System.Windows.Forms.Cursors.Default
        Me.rbDigFreqAdj.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbDigFreqAdj.Location = New System.Drawing.Point(3, 47)
        Me.rbDigFreqAdj.Name = "rbDigFreqAdj"
        Me.rbDigFreqAdj.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.rbDigFreqAdj.Size = New System.Drawing.Size(162, 17)
        Me.rbDigFreqAdj.TabIndex = 1
        Me.rbDigFreqAdj.TabStop = True
        Me.rbDigFreqAdj.Text = "Digital Frequency Adjustment"
        Me.rbDigFreqAdj.UseVisualStyleBackColor = False
        '
        '_cmdSave_1
        '
        Me._cmdSave_1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me._cmdSave_1.BackColor = System.Drawing.SystemColors.Control
        Me._cmdSave_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdSave_1.Enabled = False
        Me._cmdSave_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdSave_1.Location = New System.Drawing.Point(101, 305)
        Me._cmdSave_1.Name = "_cmdSave_1"
        Me._cmdSave_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdSave_1.Size = New System.Drawing.Size(65, 25)
        Me._cmdSave_1.TabIndex = 3
        Me._cmdSave_1.Text = "&Save"
        Me._cmdSave_1.UseVisualStyleBackColor = False
        '
        '_OptSelect_1
        '
        Me._OptSelect_1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me._OptSelect_1.AutoSize = True
        Me._OptSelect_1.BackColor = System.Drawing.SystemColors.Control
        Me._OptSelect_1.Checked = True
        Me.tlpFrequency.SetColumnSpan(Me._OptSelect_1, 2)
        Me._OptSelect_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._OptSelect_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._OptSelect_1.Location = New System.Drawing.Point(3, 10)
        Me._OptSelect_1.Name = "_OptSelect_1"
        Me._OptSelect_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._OptSelect_1.Size = New System.Drawing.Size(130, 17)
        Me._OptSelect_1.TabIndex = 0
        Me._OptSelect_1.TabStop = True
        Me._OptSelect_1.Text = "Frequency Adjustment"
        Me._OptSelect_1.UseVisualStyleBackColor = False
        '
        'rtbDigFreqAdj
        '
        Me.rtbDigFreqAdj.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.rtbDigFreqAdj.Enabled = False
        Me.rtbDigFreqAdj.Location = New System.Drawing.Point(232, 45)
        Me.rtbDigFreqAdj.MaxLength = 4
        Me.rtbDigFreqAdj.Name = "rtbDigFreqAdj"
        Me.rtbDigFreqAdj.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbDigFreqAdj.Size = New System.Drawing.Size(33, 20)
        Me.rtbDigFreqAdj.TabIndex = 10003
        Me.rtbDigFreqAdj.Tag = "I|0|255|"
        Me.rtbDigFreqAdj.Text = "35"
        '
        'rtbFreqAdj
        '
        Me.rtbFreqAdj.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.rtbFreqAdj.Enabled = False
        Me.rtbFreqAdj.Location = New System.Drawing.Point(232, 8)
        Me.rtbFreqAdj.MaxLength = 4
        Me.rtbFreqAdj.Name = "rtbFreqAdj"
        Me.rtbFreqAdj.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbFreqAdj.Size = New System.Drawing.Size(33, 20)
        Me.rtbFreqAdj.TabIndex = 10001
        Me.rtbFreqAdj.Tag = "I|0|255|"
        Me.rtbFreqAdj.Text = "35"
        '
        'pnlTone
        '
        Me.pnlTone.Controls.Add(Me.lblTone)
        Me.pnlTone.Controls.Add(Me.pnlTone2)
        Me.pnlTone.Location = New System.Drawing.Point(3, 753)
        Me.pnlTone.Name = "pnlTone"
        Me.pnlTone.Size = New System.Drawing.Size(657, 369)
        Me.pnlTone.TabIndex = 10008
        '
        'lblTone
        '
        Me.lblTone.AutoSize = True
        Me.lblTone.Location = New System.Drawing.Point(16, -2)
        Me.lblTone.Name = "lblTone"
        Me.lblTone.Size = New System.Drawing.Size(80, 13)
        Me.lblTone.TabIndex = 0
        Me.lblTone.Text = "Tone Deviation"
        '
        'pnlTone2
        '
        Me.pnlTone2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlTone2.Controls.Add(Me.rtbQCDevHlp)
        Me.pnlTone2.Controls.Add(Me.tlpTone)
        Me.pnlTone2.Location = New System.Drawing.Point(3, 5)
        Me.pnlTone2.Name = "pnlTone2"
        Me.pnlTone2.Size = New System.Drawing.Size(654, 361)
        Me.pnlTone2.TabIndex = 0
        '
        'rtbQCDevHlp
        '
        Me.rtbQCDevHlp.BackColor = System.Drawing.Color.White
        Me.rtbQCDevHlp.Location = New System.Drawing.Point(277, 6)
        Me.rtbQCDevHlp.Name = "rtbQCDevHlp"
        Me.rtbQCDevHlp.ReadOnly = True
        Me.rtbQCDevHlp.Size = New System.Drawing.Size(372, 350)
        Me.rtbQCDevHlp.TabIndex = 1
        Me.rtbQCDevHlp.Text = resources.GetString("rtbQCDevHlp.Text")
        '
        'tlpTone
        '
        Me.tlpTone.ColumnCount = 3
        Me.tlpTone.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlpTone.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlpTone.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlpTone.Controls.Add(Me._hsbAdjust_3, 0, 7)
        Me.tlpTone.Controls.Add(Me._OptSelect_4, 0, 0)
        Me.tlpTone.Controls.Add(Me.cmdCancel_3, 2, 8)
        Me.tlpTone.Controls.Add(Me._cmdSave_3, 1, 8)
        Me.tlpTone.Controls.Add(Me._cmdTune_3, 0, 8)
        Me.tlpTone.Controls.Add(Me._OptSelect_5, 0, 1)
        Me.tlpTone.Controls.Add(Me.rtbQCDevNB, 2, 1)
        Me.tlpTone.Controls.Add(Me.rtbQCDevWB, 2, 0)
        Me.tlpTone.Location = New System.Drawing.Point(3, 17)
        Me.tlpTone.Name = "tlpTone"
        Me.tlpTone.RowCount = 9
        Me.tlpTone.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.tlpTone.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.tlpTone.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.tlpTone.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.tlpTone.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.tlpTone.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.tlpTone.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.tlpTone.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.tlpTone.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.tlpTone.Size = New System.Drawing.Size(268, 339)
        Me.tlpTone.TabIndex = 0
        Me.tlpTone.TabStop = True
        '
        '_hsbAdjust_3
        '
        Me._hsbAdjust_3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tlpTone.SetColumnSpan(Me._hsbAdjust_3, 3)
        Me._hsbAdjust_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._hsbAdjust_3.Enabled = False
        Me._hsbAdjust_3.Location = New System.Drawing.Point(9, 267)
        Me._hsbAdjust_3.Maximum = 72
        Me._hsbAdjust_3.Name = "_hsbAdjust_3"
        Me._hsbAdjust_3.Size = New System.Drawing.Size(250, 20)
        Me._hsbAdjust_3.TabIndex = 3
        Me._hsbAdjust_3.TabStop = True
        '
        '_OptSelect_4
        '
        Me._OptSelect_4.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me._OptSelect_4.AutoSize = True
        Me._OptSelect_4.BackColor = System.Drawing.SystemColors.Control
        Me._OptSelect_4.Checked = True
        Me.tlpTone.SetColumnSpan(Me._OptSelect_4, 2)
        Me._OptSelect_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._OptSelect_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._OptSelect_4.Location = New System.Drawing.Point(3, 10)
        Me._OptSelect_4.Name = "_OptSelect_4"
        Me._OptSelect_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._OptSelect_4.Size = New System.Drawing.Size(95, 17)
        Me._OptSelect_4.TabIndex = 0
        Me._OptSelect_4.TabStop = True
        Me._OptSelect_4.Text = "Wideband, QC"
        Me._OptSelect_4.UseVisualStyleBackColor = False
        '
        'cmdCancel_3
        '
        Me.cmdCancel_3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.cmdCancel_3.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel_3.Enabled = False
        Me.cmdCancel_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel_3.Location = New System.Drawing.Point(181, 305)
        Me.cmdCancel_3.Name = "cmdCancel_3"
        Me.cmdCancel_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel_3.Size = New System.Drawing.Size(65, 25)
        Me.cmdCancel_3.TabIndex = 5
        Me.cmdCancel_3.Text = "&Cancel"
        Me.cmdCancel_3.UseVisualStyleBackColor = False
        '
        '_cmdSave_3
        '
        Me._cmdSave_3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me._cmdSave_3.BackColor = System.Drawing.SystemColors.Control
        Me._cmdSave_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdSave_3.Enabled = False
        Me._cmdSave_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdSave_3.Location = New System.Drawing.Point(101, 305)
        Me._cmdSave_3.Name = "_cmdSave_3"
        Me._cmdSave_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdSave_3.Size = New System.Drawing.Size(65, 25)
        Me._cmdSave_3.TabIndex = 4
        Me._cmdSave_3.Text = "&Save"
        Me._cmdSave_3.UseVisualStyleBackColor = False
        '
        '_cmdTune_3
        '
        Me._cmdTune_3.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me._cmdTune_3.BackColor = System.Drawing.SystemColors.Control
        Me._cmdTune_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdTune_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdTune_3.Location = New System.Drawing.Point(21, 305)
        Me._cmdTune_3.Name = "_cmdTune_3"
        Me._cmdTune_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdTune_3.Size = New System.Drawing.Size(65, 25)
        Me._cmdTune_3.TabIndex = 2
        Me._cmdTune_3.Text = "&Tune"
        Me._cmdTune_3.UseVisualStyleBackColor = False
        '
        '_OptSelect_5
        '
        Me._OptSelect_5.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me._OptSelect_5.AutoSize = True
        Me._OptSelect_5.BackColor = System.Drawing.SystemColors.Control
        Me.tlpTone.SetColumnSpan(Me._OptSelect_5, 2)
        Me._OptSelect_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._OptSelect_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._OptSelect_5.Location = New System.Drawing.Point(3, 47)
        Me._OptSelect_5.Name = "_OptSelect_5"
        Me._OptSelect_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._OptSelect_5.Size = New System.Drawing.Size(104, 17)
        Me._OptSelect_5.TabIndex = 1
        Me._OptSelect_5.TabStop = True
        Me._OptSelect_5.Text = "Narrowband, QC"
        Me._OptSelect_5.UseVisualStyleBackColor = False
        '
        'rtbQCDevNB
        '
        Me.rtbQCDevNB.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.rtbQCDevNB.Enabled = False
        Me.rtbQCDevNB.Location = New System.Drawing.Point(232, 45)
        Me.rtbQCDevNB.MaxLength = 4
        Me.rtbQCDevNB.Name = "rtbQCDevNB"
        Me.rtbQCDevNB.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbQCDevNB.Size = New System.Drawing.Size(33, 20)
        Me.rtbQCDevNB.TabIndex = 10001
        Me.rtbQCDevNB.Tag = "I|0|255|"
        Me.rtbQCDevNB.Text = "19"
        '
        'rtbQCDevWB
        '
        Me.rtbQCDevWB.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.rtbQCDevWB.Enabled = False
        Me.rtbQCDevWB.Location = New System.Drawing.Point(232, 8)
        Me.rtbQCDevWB.MaxLength = 4
        Me.rtbQCDevWB.Name = "rtbQCDevWB"
        Me.rtbQCDevWB.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbQCDevWB.Size = New System.Drawing.Size(33, 20)
        Me.rtbQCDevWB.TabIndex = 10002
        Me.rtbQCDevWB.Tag = "I|0|255|"
        Me.rtbQCDevWB.Text = "34"
        '
        'pnlDev
        '
        Me.pnlDev.Controls.Add(Me.lblDev)
        Me.pnlDev.Controls.Add(Me.pnlDev2)
        Me.pnlDev.Location = New System.Drawing.Point(3, 1128)
        Me.pnlDev.Name = "pnlDev"
        Me.pnlDev.Size = New System.Drawing.Size(657, 369)
        Me.pnlDev.TabIndex = 10009
        '
        'lblDev
        '
        Me.lblDev.AutoSize = True
        Me.lblDev.Location = New System.Drawing.Point(16, -2)
        Me.lblDev.Name = "lblDev"
        Me.lblDev.Size = New System.Drawing.Size(82, 13)
        Me.lblDev.TabIndex = 10010
        Me.lblDev.Text = "Voice Deviation"
        '
        'pnlDev2
        '
        Me.pnlDev2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlDev2.Controls.Add(Me.tlpVoice)
        Me.pnlDev2.Controls.Add(Me.rtbVoiceDevHelp)
        Me.pnlDev2.Location = New System.Drawing.Point(3, 5)
        Me.pnlDev2.Name = "pnlDev2"
        Me.pnlDev2.Size = New System.Drawing.Size(654, 361)
        Me.pnlDev2.TabIndex = 0
        '
        'tlpVoice
        '
        Me.tlpVoice.ColumnCount = 3
        Me.tlpVoice.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlpVoice.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlpVoice.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlpVoice.Controls.Add(Me.rbDigitalSuperDev, 0, 5)
        Me.tlpVoice.Controls.Add(Me.cmdCancel_4, 2, 8)
        Me.tlpVoice.Controls.Add(Me._OptSelect_10, 0, 0)
        Me.tlpVoice.Controls.Add(Me._cmdSave_4, 1, 8)
        Me.tlpVoice.Controls.Add(Me._cmdTune_4, 0, 8)
        Me.tlpVoice.Controls.Add(Me._hsbAdjust_4, 0, 7)
        Me.tlpVoice.Controls.Add(Me.rbDigitalDev, 0, 4)
        Me.tlpVoice.Controls.Add(Me._OptSelect_11, 0, 1)
        Me.tlpVoice.Controls.Add(Me._OptSelect_13, 0, 3)
        Me.tlpVoice.Controls.Add(Me._OptSelect_12, 0, 2)
        Me.tlpVoice.Controls.Add(Me.rtbDigitalSuperDev, 2, 5)
        Me.tlpVoice.Controls.Add(Me.rtbDigitalDev, 2, 4)
        Me.tlpVoice.Controls.Add(Me.rtbVoiceQCNB, 2, 3)
        Me.tlpVoice.Controls.Add(Me.rtbVoiceNB, 2, 2)
        Me.tlpVoice.Controls.Add(Me.rtbVoiceQCWB, 2, 1)
        Me.tlpVoice.Controls.Add(Me.rtbVoiceWB, 2, 0)
        Me.tlpVoice.Location = New System.Drawing.Point(3, 17)
        Me.tlpVoice.Name = "tlpVoice"
        Me.tlpVoice.RowCount = 9
        Me.tlpVoice.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.tlpVoice.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.tlpVoice.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.tlpVoice.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.tlpVoice.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.tlpVoice.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.tlpVoice.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.tlpVoice.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.tlpVoice.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.tlpVoice.Size = New System.Drawing.Size(268, 339)
        Me.tlpVoice.TabIndex = 0
        Me.tlpVoice.TabStop = True
        '
        'rbDigitalSuperDev
        '
        Me.rbDigitalSuperDev.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.rbDigitalSuperDev.AutoSize = True
        Me.rbDigitalSuperDev.BackColor = System.Drawing.SystemColors.Control
        Me.tlpVoice.SetColumnSpan(Me.rbDigitalSuperDev, 2)
        Me.rbDigitalSuperDev.Cursor = System.Windows.Forms.Cursors.Default
        Me.rbDigitalSuperDev.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbDigitalSuperDev.Location = New System.Drawing.Point(3, 195)
        Me.rbDigitalSuperDev.Name = "rbDigitalSuperDev"
        Me.rbDigitalSuperDev.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.rbDigitalSuperDev.Size = New System.Drawing.Size(146, 17)
        Me.rbDigitalSuperDev.TabIndex = 5
        Me.rbDigitalSuperDev.TabStop = True
        Me.rbDigitalSuperDev.Text = "Digital Super Narrowband"
        Me.rbDigitalSuperDev.UseVisualStyleBackColor = False
        '
        'cmdCancel_4
        '
        Me.cmdCancel_4.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.cmdCancel_4.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel_4.Enabled = False
        Me.cmdCancel_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel_4.Location = New System.Drawing.Point(181, 305)
        Me.cmdCancel_4.Name = "cmdCancel_4"
        Me.cmdCancel_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel_4.Size = New System.Drawing.Size(65, 25)
        Me.cmdCancel_4.TabIndex = 9
        Me.cmdCancel_4.Text = "&Cancel"
        Me.cmdCancel_4.UseVisualStyleBackColor = False
        '
        '_OptSelect_10
        '
        Me._OptSelect_10.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me._OptSelect_10.AutoSize = True
        Me._OptSelect_10.BackColor = System.Drawing.SystemColors.Control
        Me._OptSelect_10.Checked = True
        Me.tlpVoice.SetColumnSpan(Me._OptSelect_10, 2)
        Me._OptSelect_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._OptSelect_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._OptSelect_10.Location = New System.Drawing.Point(3, 10)
        Me._OptSelect_10.Name = "_OptSelect_10"
        Me._OptSelect_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._OptSelect_10.Size = New System.Drawing.Size(110, 17)
        Me._OptSelect_10.TabIndex = 0
        Me._OptSelect_10.TabStop = True
        Me._OptSelect_10.Text = "Wideband, Carrier"
        Me._OptSelect_10.UseVisualStyleBackColor = False
        '
        '_cmdSave_4
        '
        Me._cmdSave_4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me._cmdSave_4.BackColor = System.Drawing.SystemColors.Control
        Me._cmdSave_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdSave_4.Enabled = False
        Me._cmdSave_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdSave_4.Location = New System.Drawing.Point(101, 305)
        Me._cmdSave_4.Name = "_cmdSave_4"
        Me._cmdSave_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdSave_4.Size = New System.Drawing.Size(65, 25)
        Me._cmdSave_4.TabIndex = 8
        Me._cmdSave_4.Text = "&Save"
        Me._cmdSave_4.UseVisualStyleBackColor = False
        '
        '_cmdTune_4
        '
        Me._cmdTune_4.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me._cmdTune_4.BackColor = System.Drawing.SystemColors.Control
        Me._cmdTune_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdTune_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdTune_4.Location = New System.Drawing.Point(21, 305)
        Me._cmdTune_4.Name = "_cmdTune_4"
        Me._cmdTune_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdTune_4.Size = New System.Drawing.Size(65, 25)
        Me._cmdTune_4.TabIndex = 6
        Me._cmdTune_4.Text = "&Tune"
        Me._cmdTune_4.UseVisualStyleBackColor = False
        '
        '_hsbAdjust_4
        '
        Me._hsbAdjust_4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tlpVoice.SetColumnSpan(Me._hsbAdjust_4, 3)
        Me._hsbAdjust_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._hsbAdjust_4.Enabled = False
        Me._hsbAdjust_4.Location = New System.Drawing.Point(9, 267)
        Me._hsbAdjust_4.Maximum = 264
        Me._hsbAdjust_4.Name = "_hsbAdjust_4"
        Me._hsbAdjust_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._hsbAdjust_4.Size = New System.Drawing.Size(250, 20)
        Me._hsbAdjust_4.TabIndex = 7
        Me._hsbAdjust_4.TabStop = True
        '
        'rbDigitalDev
        '
        Me.rbDigitalDev.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.rbDigitalDev.AutoSize = True
        Me.rbDigitalDev.BackColor = System.Drawing.SystemColors.Control
        Me.tlpVoice.SetColumnSpan(Me.rbDigitalDev, 2)
        Me.rbDigitalDev.Cursor = System.Windows.Forms.Cursors.Default
        Me.rbDigitalDev.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbDigitalDev.Location = New System.Drawing.Point(3, 158)
        Me.rbDigitalDev.Name = "rbDigitalDev"
        Me.rbDigitalDev.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.rbDigitalDev.Size = New System.Drawing.Size(115, 17)
        Me.rbDigitalDev.TabIndex = 4
        Me.rbDigitalDev.TabStop = True
        Me.rbDigitalDev.Text = "Digital Narrowband"
        Me.rbDigitalDev.UseVisualStyleBackColor = False
        '
        '_OptSelect_11
        '
        Me._OptSelect_11.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me._OptSelect_11.AutoSize = True
        Me._OptSelect_11.BackColor = System.Drawing.SystemColors.Control
        Me.tlpVoice.SetColumnSpan(Me._OptSelect_11, 2)
        Me._OptSelect_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._OptSelect_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._OptSelect_11.Location = New System.Drawing.Point(3, 47)
        Me._OptSelect_11.Name = "_OptSelect_11"
        Me._OptSelect_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._OptSelect_11.Size = New System.Drawing.Size(117, 17)
        Me._OptSelect_11.TabIndex = 1
        Me._OptSelect_11.TabStop = True
        Me._OptSelect_11.Text = "Wideband, with QC"
        Me._OptSelect_11.UseVisualStyleBackColor = False
        '
        '_OptSelect_13
        '
        Me._OptSelect_13.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me._OptSelect_13.AutoSize = True
        Me._OptSelect_13.BackColor = System.Drawing.SystemColors.Control
        Me.tlpVoice.SetColumnSpan(Me._OptSelect_13, 2)
        Me._OptSelect_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._OptSelect_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me._OptSelect_13.Location = New System.Drawing.Point(3, 121)
        Me._OptSelect_13.Name = "_OptSelect_13"
        Me._OptSelect_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._OptSelect_13.Size = New System.Drawing.Size(126, 17)
        Me._OptSelect_13.TabIndex = 3
        Me._OptSelect_13.TabStop = True
        Me._OptSelect_13.Text = "Narrowband, with QC"
        Me._OptSelect_13.UseVisualStyleBackColor = False
        '
        '_OptSelect_12
        '
        Me._OptSelect_12.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me._OptSelect_12.AutoSize = True
        Me._OptSelect_12.BackColor = System.Drawing.SystemColors.Control
        Me.tlpVoice.SetColumnSpan(Me._OptSelect_12, 2)
        Me._OptSelect_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._OptSelect_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me._OptSelect_12.Location = New System.Drawing.Point(3, 84)
        Me._OptSelect_12.Name = "_OptSelect_12"
        Me._OptSelect_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._OptSelect_12.Size = New System.Drawing.Size(119, 17)
        Me._OptSelect_12.TabIndex = 2
        Me._OptSelect_12.TabStop = True
        Me._OptSelect_12.Text = "Narrowband, Carrier"
        Me._OptSelect_12.UseVisualStyleBackColor = False
        '
        'rtbDigitalSuperDev
        '
        Me.rtbDigitalSuperDev.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.rtbDigitalSuperDev.Enabled = False
        Me.rtbDigitalSuperDev.Location = New System.Drawing.Point(232, 193)
        Me.rtbDigitalSuperDev.MaxLength = 4
        Me.rtbDigitalSuperDev.Name = "rtbDigitalSuperDev"
        Me.rtbDigitalSuperDev.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbDigitalSuperDev.Size = New System.Drawing.Size(33, 20)
        Me.rtbDigitalSuperDev.TabIndex = 10008
        Me.rtbDigitalSuperDev.Tag = ""
        Me.rtbDigitalSuperDev.Text = "34"
        '
        'rtbDigitalDev
        '
        Me.rtbDigitalDev.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.rtbDigitalDev.Enabled = False
        Me.rtbDigitalDev.Location = New System.Drawing.Point(232, 156)
        Me.rtbDigitalDev.MaxLength = 4
        Me.rtbDigitalDev.Name = "rtbDigitalDev"
        Me.rtbDigitalDev.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbDigitalDev.Size = New System.Drawing.Size(33, 20)
        Me.rtbDigitalDev.TabIndex = 10005
        Me.rtbDigitalDev.Tag = ""
        Me.rtbDigitalDev.Text = "34"
        '
        'rtbVoiceQCNB
        '
        Me.rtbVoiceQCNB.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.rtbVoiceQCNB.Enabled = False
        Me.rtbVoiceQCNB.Location = New System.Drawing.Point(232, 119)
        Me.rtbVoiceQCNB.MaxLength = 4
        Me.rtbVoiceQCNB.Name = "rtbVoiceQCNB"
        Me.rtbVoiceQCNB.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbVoiceQCNB.Size = New System.Drawing.Size(33, 20)
        Me.rtbVoiceQCNB.TabIndex = 10004
        Me.rtbVoiceQCNB.Tag = ""
        Me.rtbVoiceQCNB.Text = "34"
        '
        'rtbVoiceNB
        '
        Me.rtbVoiceNB.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.rtbVoiceNB.Enabled = False
        Me.rtbVoiceNB.Location = New System.Drawing.Point(232, 82)
        Me.rtbVoiceNB.MaxLength = 4
        Me.rtbVoiceNB.Name = "rtbVoiceNB"
        Me.rtbVoiceNB.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbVoiceNB.Size = New System.Drawing.Size(33, 20)
        Me.rtbVoiceNB.TabIndex = 10003
        Me.rtbVoiceNB.Tag = ""
        Me.rtbVoiceNB.Text = "34"
        '
        'rtbVoiceQCWB
        '
        Me.rtbVoiceQCWB.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.rtbVoiceQCWB.Enabled = False
        Me.rtbVoiceQCWB.Location = New System.Drawing.Point(232, 45)
        Me.rtbVoiceQCWB.MaxLength = 4
        Me.rtbVoiceQCWB.Name = "rtbVoiceQCWB"
        Me.rtbVoiceQCWB.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbVoiceQCWB.Size = New System.Drawing.Size(33, 20)
        Me.rtbVoiceQCWB.TabIndex = 10002
        Me.rtbVoiceQCWB.Tag = ""
        Me.rtbVoiceQCWB.Text = "34"
        '
        'rtbVoiceWB
        '
        Me.rtbVoiceWB.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.rtbVoiceWB.Enabled = False
        Me.rtbVoiceWB.Location = New System.Drawing.Point(232, 8)
        Me.rtbVoiceWB.MaxLength = 4
        Me.rtbVoiceWB.Name = "rtbVoiceWB"
        Me.rtbVoiceWB.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbVoiceWB.Size = New System.Drawing.Size(33, 20)
        Me.rtbVoiceWB.TabIndex = 10001
        Me.rtbVoiceWB.Tag = ""
        Me.rtbVoiceWB.Text = "34"
        '
        'rtbVoiceDevHelp
        '
        Me.rtbVoiceDevHelp.BackColor = System.Drawing.Color.White
        Me.rtbVoiceDevHelp.Location = New System.Drawing.Point(277, 6)
        Me.rtbVoiceDevHelp.Name = "rtbVoiceDevHelp"
        Me.rtbVoiceDevHelp.ReadOnly = True
        Me.rtbVoiceDevHelp.Size = New System.Drawing.Size(372, 350)
        Me.rtbVoiceDevHelp.TabIndex = 1
        Me.rtbVoiceDevHelp.Text = resources.GetString("rtbVoiceDevHelp.Text")
        '
        'pnl2Tone
        '
        Me.pnl2Tone.Controls.Add(Me.lbl2Tone)
        Me.pnl2Tone.Controls.Add(Me.pnl2Tone2)
        Me.pnl2Tone.Location = New System.Drawing.Point(3, 1503)
        Me.pnl2Tone.Name = "pnl2Tone"
        Me.pnl2Tone.Size = New System.Drawing.Size(657, 369)
        Me.pnl2Tone.TabIndex = 10010
        '
        'lbl2Tone
        '
        Me.lbl2Tone.AutoSize = True
        Me.lbl2Tone.Location = New System.Drawing.Point(16, -1)
        Me.lbl2Tone.Name = "lbl2Tone"
        Me.lbl2Tone.Size = New System.Drawing.Size(37, 13)
        Me.lbl2Tone.TabIndex = 0
        Me.lbl2Tone.Text = "DTMF"
        '
        'pnl2Tone2
        '
        Me.pnl2Tone2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl2Tone2.Controls.Add(Me.rtbDTMFDevHelp)
        Me.pnl2Tone2.Controls.Add(Me.tlpDTMF)
        Me.pnl2Tone2.Location = New System.Drawing.Point(3, 5)
        Me.pnl2Tone2.Name = "pnl2Tone2"
        Me.pnl2Tone2.Size = New System.Drawing.Size(654, 361)
        Me.pnl2Tone2.TabIndex = 0
        '
        'rtbDTMFDevHelp
        '
        Me.rtbDTMFDevHelp.BackColor = System.Drawing.Color.White
        Me.rtbDTMFDevHelp.Location = New System.Drawing.Point(277, 6)
        Me.rtbDTMFDevHelp.Name = "rtbDTMFDevHelp"
        Me.rtbDTMFDevHelp.ReadOnly = True
        Me.rtbDTMFDevHelp.Size = New System.Drawing.Size(372, 350)
        Me.rtbDTMFDevHelp.TabIndex = 1
        Me.rtbDTMFDevHelp.Text = resources.GetString("rtbDTMFDevHelp.Text")
        '
        'tlpDTMF
        '
        Me.tlpDTMF.ColumnCount = 3
        Me.tlpDTMF.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlpDTMF.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35.07463!))
        Me.tlpDTMF.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 31.71642!))
        Me.tlpDTMF.Controls.Add(Me.rb2toneWBDev, 0, 0)
        Me.tlpDTMF.Controls.Add(Me.cmdCancel_7, 2, 8)
        Me.tlpDTMF.Controls.Add(Me._hsbAdjust_7, 0, 7)
        Me.tlpDTMF.Controls.Add(Me._cmdSave_7, 1, 8)
        Me.tlpDTMF.Controls.Add(Me.rbSidetoneLvl, 0, 6)
        Me.tlpDTMF.Controls.Add(Me._cmdTune_7, 0, 8)
        Me.tlpDTMF.Controls.Add(Me.rbDTMFOffTime, 0, 4)
        Me.tlpDTMF.Controls.Add(Me.rbTwoToneEnStartDel, 0, 5)
        Me.tlpDTMF.Controls.Add(Me.rbDTMFStartDly, 0, 2)
        Me.tlpDTMF.Controls.Add(Me.rb2toneNBDev, 0, 1)
        Me.tlpDTMF.Controls.Add(Me.rbDTMFOnTime, 0, 3)
        Me.tlpDTMF.Controls.Add(Me.rtb2toneWBDev, 2, 0)
        Me.tlpDTMF.Controls.Add(Me.rtbDTMFStartDly, 2, 2)
        Me.tlpDTMF.Controls.Add(Me.rtbDTMFOnTime, 2, 3)
        Me.tlpDTMF.Controls.Add(Me.rtbDTMFOffTime, 2, 4)
        Me.tlpDTMF.Controls.Add(Me.rtbTwoToneEnStartDel, 2, 5)
        Me.tlpDTMF.Controls.Add(Me.rtbSidetoneLvl, 2, 6)
        Me.tlpDTMF.Controls.Add(Me.rtb2toneNBDev, 2, 1)
        Me.tlpDTMF.Location = New System.Drawing.Point(3, 17)
        Me.tlpDTMF.Name = "tlpDTMF"
        Me.tlpDTMF.RowCount = 9
        Me.tlpDTMF.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.tlpDTMF.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.tlpDTMF.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.tlpDTMF.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.tlpDTMF.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.tlpDTMF.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.tlpDTMF.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.tlpDTMF.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.tlpDTMF.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.tlpDTMF.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpDTMF.Size = New System.Drawing.Size(268, 339)
        Me.tlpDTMF.TabIndex = 0
        '
        'rb2toneWBDev
        '
        Me.rb2toneWBDev.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.rb2toneWBDev.AutoSize = True
        Me.rb2toneWBDev.BackColor = System.Drawing.SystemColors.Control
        Me.rb2toneWBDev.Checked = True
        Me.tlpDTMF.SetColumnSpan(Me.rb2toneWBDev, 2)
        Me.rb2toneWBDev.Cursor = System.Windows.Forms.Cursors.Default
        Me.rb2toneWBDev.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rb2toneWBDev.Location = New System.Drawing.Point(3, 10)
        Me.rb2toneWBDev.Name = "rb2toneWBDev"
        Me.rb2toneWBDev.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.rb2toneWBDev.Size = New System.Drawing.Size(126, 17)
        Me.rb2toneWBDev.TabIndex = 0
        Me.rb2toneWBDev.TabStop = True
        Me.rb2toneWBDev.Text = "Wide Band Deviation"
        Me.rb2toneWBDev.UseVisualStyleBackColor = False
        '
        'cmdCancel_7
        '
        Me.cmdCancel_7.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.cmdCancel_7.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel_7.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel_7.Enabled = False
        Me.cmdCancel_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel_7.Location = New System.Drawing.Point(185, 305)
        Me.cmdCancel_7.Name = "cmdCancel_7"
        Me.cmdCancel_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel_7.Size = New System.Drawing.Size(65, 25)
        Me.cmdCancel_7.TabIndex = 11
        Me.cmdCancel_7.Text = "Cancel"
        Me.cmdCancel_7.UseVisualStyleBackColor = False
        '
        '_hsbAdjust_7
        '
        Me._hsbAdjust_7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tlpDTMF.SetColumnSpan(Me._hsbAdjust_7, 3)
        Me._hsbAdjust_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._hsbAdjust_7.Enabled = False
        Me._hsbAdjust_7.Location = New System.Drawing.Point(9, 267)
        Me._hsbAdjust_7.Maximum = 264
        Me._hsbAdjust_7.Name = "_hsbAdjust_7"
        Me._hsbAdjust_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._hsbAdjust_7.Size = New System.Drawing.Size(250, 20)
        Me._hsbAdjust_7.TabIndex = 9
        Me._hsbAdjust_7.TabStop = True
        '
        '_cmdSave_7
        '
        Me._cmdSave_7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me._cmdSave_7.BackColor = System.Drawing.SystemColors.Control
        Me._cmdSave_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdSave_7.Enabled = False
        Me._cmdSave_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdSave_7.Location = New System.Drawing.Point(103, 305)
        Me._cmdSave_7.Name = "_cmdSave_7"
        Me._cmdSave_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdSave_7.Size = New System.Drawing.Size(65, 25)
        Me._cmdSave_7.TabIndex = 10
        Me._cmdSave_7.Text = "Save"
        Me._cmdSave_7.UseVisualStyleBackColor = False
        '
        'rbSidetoneLvl
        '
        Me.rbSidetoneLvl.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.rbSidetoneLvl.AutoSize = True
        Me.rbSidetoneLvl.BackColor = System.Drawing.SystemColors.Control
        Me.tlpDTMF.SetColumnSpan(Me.rbSidetoneLvl, 2)
        Me.rbSidetoneLvl.Cursor = System.Windows.Forms.Cursors.Default
        Me.rbSidetoneLvl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbSidetoneLvl.Location = New System.Drawing.Point(3, 232)
        Me.rbSidetoneLvl.Name = "rbSidetoneLvl"
        Me.rbSidetoneLvl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.rbSidetoneLvl.Size = New System.Drawing.Size(113, 17)
        Me.rbSidetoneLvl.TabIndex = 6
        Me.rbSidetoneLvl.TabStop = True
        Me.rbSidetoneLvl.Text = "Sidetone Level (%)"
        Me.rbSidetoneLvl.UseVisualStyleBackColor = False
        Me.rbSidetoneLvl.Visible = False
        '
        '_cmdTune_7
        '
        Me._cmdTune_7.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me._cmdTune_7.BackColor = System.Drawing.SystemColors.Control
        Me._cmdTune_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdTune_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdTune_7.Location = New System.Drawing.Point(21, 305)
        Me._cmdTune_7.Name = "_cmdTune_7"
        Me._cmdTune_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdTune_7.Size = New System.Drawing.Size(65, 25)
        Me._cmdTune_7.TabIndex = 8
        Me._cmdTune_7.Text = "Tune"
        Me._cmdTune_7.UseVisualStyleBackColor = False
        '
        'rbDTMFOffTime
        '
        Me.rbDTMFOffTime.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.rbDTMFOffTime.AutoSize = True
        Me.rbDTMFOffTime.BackColor = System.Drawing.SystemColors.Control
        Me.tlpDTMF.SetColumnSpan(Me.rbDTMFOffTime, 2)
        Me.rbDTMFOffTime.Cursor = System.Windows.Forms.Cursors.Default
        Me.rbDTMFOffTime.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbDTMFOffTime.Location = New System.Drawing.Point(3, 158)
        Me.rbDTMFOffTime.Name = "rbDTMFOffTime"
        Me.rbDTMFOffTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.rbDTMFOffTime.Size = New System.Drawing.Size(120, 17)
        Me.rbDTMFOffTime.TabIndex = 4
        Me.rbDTMFOffTime.TabStop = True
        Me.rbDTMFOffTime.Text = "DTMF Off Time (ms)"
        Me.rbDTMFOffTime.UseVisualStyleBackColor = False
        '
        'rbTwoToneEnStartDel
        '
        Me.rbTwoToneEnStartDel.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.rbTwoToneEnStartDel.AutoSize = True
        Me.rbTwoToneEnStartDel.BackColor = System.Drawing.SystemColors.Control
        Me.tlpDTMF.SetColumnSpan(Me.rbTwoToneEnStartDel, 2)
        Me.rbTwoToneEnStartDel.Cursor = System.Windows.Forms.Cursors.Default
        Me.rbTwoToneEnStartDel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbTwoToneEnStartDel.Location = New System.Drawing.Point(3, 195)
        Me.rbTwoToneEnStartDel.Name = "rbTwoToneEnStartDel"
        Me.rbTwoToneEnStartDel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.rbTwoToneEnStartDel.Size = New System.Drawing.Size(176, 17)
        Me.rbTwoToneEnStartDel.TabIndex = 5
        Me.rbTwoToneEnStartDel.TabStop = True
        Me.rbTwoToneEnStartDel.Text = "2-Tone Encode Start Delay (ms)"
        Me.rbTwoToneEnStartDel.UseVisualStyleBackColor = False
        Me.rbTwoToneEnStartDel.Visible = False
        '
        'rbDTMFStartDly
        '
        Me.rbDTMFStartDly.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.rbDTMFStartDly.AutoSize = True
        Me.rbDTMFStartDly.BackColor = System.Drawing.SystemColors.Control
        Me.tlpDTMF.SetColumnSpan(Me.rbDTMFStartDly, 2)
        Me.rbDTMFStartDly.Cursor = System.Windows.Forms.Cursors.Default
        Me.rbDTMFStartDly.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbDTMFStartDly.Location = New System.Drawing.Point(3, 84)
        Me.rbDTMFStartDly.Name = "rbDTMFStartDly"
        Me.rbDTMFStartDly.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.rbDTMFStartDly.Size = New System.Drawing.Size(132, 17)
        Me.rbDTMFStartDly.TabIndex = 2
        Me.rbDTMFStartDly.TabStop = True
        Me.rbDTMFStartDly.Text = "DTMF Start Delay (ms)"
        Me.rbDTMFStartDly.UseVisualStyleBackColor = False
        '
        'rb2toneNBDev
        '
        Me.rb2toneNBDev.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.rb2toneNBDev.AutoSize = True
        Me.rb2toneNBDev.BackColor = System.Drawing.SystemColors.Control
        Me.tlpDTMF.SetColumnSpan(Me.rb2toneNBDev, 2)
        Me.rb2toneNBDev.Cursor = System.Windows.Forms.Cursors.Default
        Me.rb2toneNBDev.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rb2toneNBDev.Location = New System.Drawing.Point(3, 47)
        Me.rb2toneNBDev.Name = "rb2toneNBDev"
        Me.rb2toneNBDev.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.rb2toneNBDev.Size = New System.Drawing.Size(135, 17)
        Me.rb2toneNBDev.TabIndex = 1
        Me.rb2toneNBDev.TabStop = True
        Me.rb2toneNBDev.Text = "Narrow Band Deviation"
        Me.rb2toneNBDev.UseVisualStyleBackColor = False
        '
        'rbDTMFOnTime
        '
        Me.rbDTMFOnTime.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.rbDTMFOnTime.AutoSize = True
        Me.rbDTMFOnTime.BackColor = System.Drawing.SystemColors.Control
        Me.tlpDTMF.SetColumnSpan(Me.rbDTMFOnTime, 2)
        Me.rbDTMFOnTime.Cursor = System.Windows.Forms.Cursors.Default
        Me.rbDTMFOnTime.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbDTMFOnTime.Location = New System.Drawing.Point(3, 121)
        Me.rbDTMFOnTime.Name = "rbDTMFOnTime"
        Me.rbDTMFOnTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.rbDTMFOnTime.Size = New System.Drawing.Size(120, 17)
        Me.rbDTMFOnTime.TabIndex = 3
        Me.rbDTMFOnTime.TabStop = True
        Me.rbDTMFOnTime.Text = "DTMF On Time (ms)"
        Me.rbDTMFOnTime.UseVisualStyleBackColor = False
        '
        'rtbDTMFStartDly
        '
        Me.rtbDTMFStartDly.AccessibleName = "DTMF Start Delay"
        Me.rtbDTMFStartDly.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.rtbDTMFStartDly.Enabled = False
        Me.rtbDTMFStartDly.Location = New System.Drawing.Point(232, 82)
        Me.rtbDTMFStartDly.MaxLength = 4
        Me.rtbDTMFStartDly.Name = "rtbDTMFStartDly"
        Me.rtbDTMFStartDly.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbDTMFStartDly.Size = New System.Drawing.Size(33, 20)
        Me.rtbDTMFStartDly.TabIndex = 10003
        Me.rtbDTMFStartDly.Tag = "I|0|8000|"
        Me.rtbDTMFStartDly.Text = "34"
        '
        'rtbTwoToneEnStartDel
        '
        Me.rtbTwoToneEnStartDel.AccessibleName = "2-Tone Encode Start Delay"
        Me.rtbTwoToneEnStartDel.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.rtbTwoToneEnStartDel.Enabled = False
        Me.rtbTwoToneEnStartDel.Location = New System.Drawing.Point(232, 193)
        Me.rtbTwoToneEnStartDel.MaxLength = 4
        Me.rtbTwoToneEnStartDel.Name = "rtbTwoToneEnStartDel"
        Me.rtbTwoToneEnStartDel.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbTwoToneEnStartDel.Size = New System.Drawing.Size(33, 20)
        Me.rtbTwoToneEnStartDel.TabIndex = 10002
        Me.rtbTwoToneEnStartDel.Tag = "I|0|8000|"
        Me.rtbTwoToneEnStartDel.Text = "34"
        Me.rtbTwoToneEnStartDel.Visible = False
        '
        'rtbSidetoneLvl
        '
        Me.rtbSidetoneLvl.AccessibleName = "Sidetone Level"
        Me.rtbSidetoneLvl.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.rtbSidetoneLvl.Enabled = False
        Me.rtbSidetoneLvl.Location = New System.Drawing.Point(232, 230)
        Me.rtbSidetoneLvl.MaxLength = 3
        Me.rtbSidetoneLvl.Name = "rtbSidetoneLvl"
        Me.rtbSidetoneLvl.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbSidetoneLvl.Size = New System.Drawing.Size(33, 20)
        Me.rtbSidetoneLvl.TabIndex = 10001
        Me.rtbSidetoneLvl.Tag = "I|0|100|"
        Me.rtbSidetoneLvl.Text = "25"
        Me.rtbSidetoneLvl.Visible = False
        '
        'SerialPort1
        '
        Me.SerialPort1.ReadBufferSize = 15000
        '
        'cbComPorts
        '
        Me.cbComPorts.ForeColor = System.Drawing.Color.Black
        Me.cbComPorts.FormattingEnabled = True
        Me.cbComPorts.Location = New System.Drawing.Point(538, 3)
        Me.cbComPorts.Name = "cbComPorts"
        Me.cbComPorts.Size = New System.Drawing.Size(231, 21)
        Me.cbComPorts.TabIndex = 61
        Me.cbComPorts.TabStop = False
        Me.cbComPorts.Text = " Select Comport"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(780, 494)
        Me.Controls.Add(Me.lblComStatus)
        Me.Controls.Add(Me.cbComPorts)
        Me.Controls.Add(Me.flpMain)
        Me.Controls.Add(Me.MainMenu1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Channels"
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.pnlMain2.ResumeLayout(False)
        Me.pnlMain2.PerformLayout()
        CType(Me.dgvChannel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlType.ResumeLayout(False)
        Me.pnlType.PerformLayout()
        Me.flpMain.ResumeLayout(False)
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        Me.pnlStatus.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.pnlTune.ResumeLayout(False)
        Me.pnlTune.PerformLayout()
        Me.flpSelect.ResumeLayout(False)
        Me.tlplSelect.ResumeLayout(False)
        Me.flpAlign.ResumeLayout(False)
        Me.pnlPower.ResumeLayout(False)
        Me.pnlPower.PerformLayout()
        Me.pnlPower2.ResumeLayout(False)
        Me.tlpPower.ResumeLayout(False)
        Me.tlpPower.PerformLayout()
        Me.pnlFreq.ResumeLayout(False)
        Me.pnlFreq.PerformLayout()
        Me.pnlFreq2.ResumeLayout(False)
        Me.tlpFrequency.ResumeLayout(False)
        Me.tlpFrequency.PerformLayout()
        Me.pnlTone.ResumeLayout(False)
        Me.pnlTone.PerformLayout()
        Me.pnlTone2.ResumeLayout(False)
        Me.tlpTone.ResumeLayout(False)
        Me.tlpTone.PerformLayout()
        Me.pnlDev.ResumeLayout(False)
        Me.pnlDev.PerformLayout()
        Me.pnlDev2.ResumeLayout(False)
        Me.tlpVoice.ResumeLayout(False)
        Me.tlpVoice.PerformLayout()
        Me.pnl2Tone.ResumeLayout(False)
        Me.pnl2Tone.PerformLayout()
        Me.pnl2Tone2.ResumeLayout(False)
        Me.tlpDTMF.ResumeLayout(False)
        Me.tlpDTMF.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
