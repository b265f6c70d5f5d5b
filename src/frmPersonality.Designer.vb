<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPersonality
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents optDooBell As System.Windows.Forms.RadioButton
	Public WithEvents optRingtone As System.Windows.Forms.RadioButton
	Public WithEvents fraCallToneType As System.Windows.Forms.GroupBox
	Public WithEvents cmdDone As System.Windows.Forms.Button
	Public WithEvents chkPTTProgEn As System.Windows.Forms.CheckBox
	Public WithEvents cmbZbutton As System.Windows.Forms.ComboBox
	Public WithEvents chkBeepVol As System.Windows.Forms.CheckBox
	Public WithEvents chkTurnOff As System.Windows.Forms.CheckBox
	Public WithEvents cmbWxFreq As System.Windows.Forms.ComboBox
	Public WithEvents chkWxChan As System.Windows.Forms.CheckBox
	Public WithEvents chkWXScan As System.Windows.Forms.CheckBox
	Public WithEvents chkWxAlert As System.Windows.Forms.CheckBox
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents chkResetBeep As System.Windows.Forms.CheckBox
	Public WithEvents chkChan1 As System.Windows.Forms.CheckBox
	Public WithEvents lblToneDel As System.Windows.Forms.Label
	Public WithEvents _LblUOM_4 As System.Windows.Forms.Label
	Public WithEvents lbl_InactivityTime As System.Windows.Forms.Label
	Public WithEvents _LblUOM_1 As System.Windows.Forms.Label
	Public WithEvents lblZbutton As System.Windows.Forms.Label
	Public WithEvents lblTXTimeOut As System.Windows.Forms.Label
	Public WithEvents lblModel As System.Windows.Forms.Label
	Public WithEvents lblCustID As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.chkChan1 = New System.Windows.Forms.CheckBox
        Me.fraCallToneType = New System.Windows.Forms.GroupBox
        Me.optNone = New System.Windows.Forms.RadioButton
        Me.optDooBell = New System.Windows.Forms.RadioButton
        Me.optRingtone = New System.Windows.Forms.RadioButton
        Me.cmdDone = New System.Windows.Forms.Button
        Me.chkPTTProgEn = New System.Windows.Forms.CheckBox
        Me.cmbZbutton = New System.Windows.Forms.ComboBox
        Me.chkBeepVol = New System.Windows.Forms.CheckBox
        Me.chkTurnOff = New System.Windows.Forms.CheckBox
        Me.llblWX = New System.Windows.Forms.LinkLabel
        Me.cmbWxFreq = New System.Windows.Forms.ComboBox
        Me.chkWxChan = New System.Windows.Forms.CheckBox
        Me.chkWXScan = New System.Windows.Forms.CheckBox
        Me.chkWxAlert = New System.Windows.Forms.CheckBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.chkResetBeep = New System.Windows.Forms.CheckBox
        Me.lblToneDel = New System.Windows.Forms.Label
        Me._LblUOM_4 = New System.Windows.Forms.Label
        Me.lbl_InactivityTime = New System.Windows.Forms.Label
        Me._LblUOM_1 = New System.Windows.Forms.Label
        Me.lblZbutton = New System.Windows.Forms.Label
        Me.lblTXTimeOut = New System.Windows.Forms.Label
        Me.lblModel = New System.Windows.Forms.Label
        Me.lblCustID = New System.Windows.Forms.Label
        Me.cmbTurnOnVol = New System.Windows.Forms.ComboBox
        Me.cmbBeepVol = New System.Windows.Forms.ComboBox
        Me.pnlWeather2 = New System.Windows.Forms.Panel
        Me.pnlCallTone = New System.Windows.Forms.Panel
        Me.lblCallTone = New System.Windows.Forms.Label
        Me.pnlCallTone2 = New System.Windows.Forms.Panel
        Me.pnlCallToneDur = New System.Windows.Forms.Panel
        Me.Label3 = New System.Windows.Forms.Label
        Me.rtbCALLTONEDuration = New System.Windows.Forms.RichTextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.rbSendCallToneLow = New System.Windows.Forms.RadioButton
        Me.rbSendCallToneHigh = New System.Windows.Forms.RadioButton
        Me.rtbTXTimeOut = New System.Windows.Forms.RichTextBox
        Me.rtbToneDel = New System.Windows.Forms.RichTextBox
        Me.lblTurnOnVol = New System.Windows.Forms.Label
        Me.pnl_R_Series1 = New System.Windows.Forms.Panel
        Me.rtb_InactivityTime = New System.Windows.Forms.RichTextBox
        Me.chkManagerLO = New System.Windows.Forms.CheckBox
        Me.pnlZbutton = New System.Windows.Forms.Panel
        Me.tlpPersonality = New System.Windows.Forms.TableLayoutPanel
        Me.chkSidetoneVolume = New System.Windows.Forms.CheckBox
        Me.cmbSidetoneVolume = New System.Windows.Forms.ComboBox
        Me.lblWeather = New System.Windows.Forms.Label
        Me.pnlWeather = New System.Windows.Forms.Panel
        Me.pnlBaseFeatures = New System.Windows.Forms.Panel
        Me.lblBaseFeatures = New System.Windows.Forms.Label
        Me.pnlBaseFeatures1 = New System.Windows.Forms.Panel
        Me.pnl_R_Series = New System.Windows.Forms.Panel
        Me.lbl_R_Series = New System.Windows.Forms.Label
        Me.fraCallToneType.SuspendLayout()
        Me.pnlWeather2.SuspendLayout()
        Me.pnlCallTone.SuspendLayout()
        Me.pnlCallTone2.SuspendLayout()
        Me.pnlCallToneDur.SuspendLayout()
        Me.pnl_R_Series1.SuspendLayout()
        Me.pnlZbutton.SuspendLayout()
        Me.tlpPersonality.SuspendLayout()
        Me.pnlWeather.SuspendLayout()
        Me.pnlBaseFeatures.SuspendLayout()
        Me.pnlBaseFeatures1.SuspendLayout()
        Me.pnl_R_Series.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 8000
        Me.ToolTip1.InitialDelay = 500
        Me.ToolTip1.ReshowDelay = 100
        '
        'chkChan1
        '
        Me.chkChan1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkChan1.AutoSize = True
        Me.chkChan1.BackColor = System.Drawing.SystemColors.Control
        Me.chkChan1.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkChan1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkChan1.Location = New System.Drawing.Point(1, 13)
        Me.chkChan1.Name = "chkChan1"
        Me.chkChan1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkChan1.Size = New System.Drawing.Size(126, 17)
        Me.chkChan1.TabIndex = 0
        Me.chkChan1.Text = "Turn on to Channel 1"
        Me.chkChan1.UseVisualStyleBackColor = False
        '
        'fraCallToneType
        '
        Me.fraCallToneType.BackColor = System.Drawing.SystemColors.Control
        Me.fraCallToneType.Controls.Add(Me.optNone)
        Me.fraCallToneType.Controls.Add(Me.optDooBell)
        Me.fraCallToneType.Controls.Add(Me.optRingtone)
        Me.fraCallToneType.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraCallToneType.Location = New System.Drawing.Point(3, 130)
        Me.fraCallToneType.Name = "fraCallToneType"
        Me.fraCallToneType.Padding = New System.Windows.Forms.Padding(0)
        Me.fraCallToneType.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraCallToneType.Size = New System.Drawing.Size(286, 39)
        Me.fraCallToneType.TabIndex = 5
        Me.fraCallToneType.TabStop = False
        Me.fraCallToneType.Text = "Call Tone Type"
        '
        'optNone
        '
        Me.optNone.AutoSize = True
        Me.optNone.BackColor = System.Drawing.SystemColors.Control
        Me.optNone.Cursor = System.Windows.Forms.Cursors.Default
        Me.optNone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optNone.Location = New System.Drawing.Point(206, 16)
        Me.optNone.Name = "optNone"
        Me.optNone.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optNone.Size = New System.Drawing.Size(51, 17)
        Me.optNone.TabIndex = 2
        Me.optNone.TabStop = True
        Me.optNone.Text = "None"
        Me.optNone.UseVisualStyleBackColor = False
        '
        'optDooBell
        '
        Me.optDooBell.AutoSize = True
        Me.optDooBell.BackColor = System.Drawing.SystemColors.Control
        Me.optDooBell.Cursor = System.Windows.Forms.Cursors.Default
        Me.optDooBell.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optDooBell.Location = New System.Drawing.Point(8, 16)
        Me.optDooBell.Name = "optDooBell"
        Me.optDooBell.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optDooBell.Size = New System.Drawing.Size(96, 17)
        Me.optDooBell.TabIndex = 0
        Me.optDooBell.TabStop = True
        Me.optDooBell.Text = "Door Bell Tone"
        Me.optDooBell.UseVisualStyleBackColor = False
        '
        'optRingtone
        '
        Me.optRingtone.AutoSize = True
        Me.optRingtone.BackColor = System.Drawing.SystemColors.Control
        Me.optRingtone.Cursor = System.Windows.Forms.Cursors.Default
        Me.optRingtone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optRingtone.Location = New System.Drawing.Point(121, 16)
        Me.optRingtone.Name = "optRingtone"
        Me.optRingtone.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optRingtone.Size = New System.Drawing.Size(68, 17)
        Me.optRingtone.TabIndex = 1
        Me.optRingtone.TabStop = True
        Me.optRingtone.Text = "Ringtone"
        Me.optRingtone.UseVisualStyleBackColor = False
        '
        'cmdDone
        '
        Me.cmdDone.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdDone.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDone.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDone.Location = New System.Drawing.Point(258, 362)
        Me.cmdDone.Name = "cmdDone"
        Me.cmdDone.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDone.Size = New System.Drawing.Size(81, 32)
        Me.cmdDone.TabIndex = 0
        Me.cmdDone.Text = "&OK"
        Me.cmdDone.UseVisualStyleBackColor = False
        '
        'chkPTTProgEn
        '
        Me.chkPTTProgEn.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkPTTProgEn.AutoSize = True
        Me.chkPTTProgEn.BackColor = System.Drawing.SystemColors.Control
        Me.chkPTTProgEn.Checked = True
        Me.chkPTTProgEn.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPTTProgEn.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkPTTProgEn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPTTProgEn.Location = New System.Drawing.Point(3, 51)
        Me.chkPTTProgEn.Name = "chkPTTProgEn"
        Me.chkPTTProgEn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkPTTProgEn.Size = New System.Drawing.Size(148, 17)
        Me.chkPTTProgEn.TabIndex = 4
        Me.chkPTTProgEn.Text = "Field Programming Enable"
        Me.chkPTTProgEn.UseVisualStyleBackColor = False
        '
        'cmbZbutton
        '
        Me.cmbZbutton.BackColor = System.Drawing.SystemColors.Window
        Me.cmbZbutton.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbZbutton.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbZbutton.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbZbutton.Items.AddRange(New Object() {"Channel Scan", "NOAA Weather", "Channel Monitor", "Call Tone", "Encode DTMF/2-Tone/Selcall"})
        Me.cmbZbutton.Location = New System.Drawing.Point(106, 5)
        Me.cmbZbutton.Name = "cmbZbutton"
        Me.cmbZbutton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbZbutton.Size = New System.Drawing.Size(180, 21)
        Me.cmbZbutton.TabIndex = 1
        '
        'chkBeepVol
        '
        Me.chkBeepVol.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkBeepVol.AutoSize = True
        Me.chkBeepVol.BackColor = System.Drawing.SystemColors.Control
        Me.chkBeepVol.Checked = True
        Me.chkBeepVol.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkBeepVol.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkBeepVol.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkBeepVol.Location = New System.Drawing.Point(3, 27)
        Me.chkBeepVol.Name = "chkBeepVol"
        Me.chkBeepVol.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkBeepVol.Size = New System.Drawing.Size(117, 17)
        Me.chkBeepVol.TabIndex = 2
        Me.chkBeepVol.Text = "Fixed Beep Volume"
        Me.chkBeepVol.UseVisualStyleBackColor = False
        '
        'chkTurnOff
        '
        Me.chkTurnOff.AutoSize = True
        Me.chkTurnOff.BackColor = System.Drawing.SystemColors.Control
        Me.chkTurnOff.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkTurnOff.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkTurnOff.Location = New System.Drawing.Point(1, 8)
        Me.chkTurnOff.Name = "chkTurnOff"
        Me.chkTurnOff.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkTurnOff.Size = New System.Drawing.Size(115, 17)
        Me.chkTurnOff.TabIndex = 0
        Me.chkTurnOff.Text = "Automatic Turn-Off"
        Me.chkTurnOff.UseVisualStyleBackColor = False
        '
        'llblWX
        '
        Me.llblWX.Location = New System.Drawing.Point(0, 119)
        Me.llblWX.Name = "llblWX"
        Me.llblWX.Size = New System.Drawing.Size(271, 28)
        Me.llblWX.TabIndex = 5
        Me.llblWX.TabStop = True
        Me.llblWX.Text = "http://www.nws.noaa.gov/nwr/coverage/station_listing.html"
        '
        'cmbWxFreq
        '
        Me.cmbWxFreq.BackColor = System.Drawing.SystemColors.Window
        Me.cmbWxFreq.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbWxFreq.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbWxFreq.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbWxFreq.Items.AddRange(New Object() {"#1 162.400", "#2 162.425", "#3 162.450", "#4 162.475", "#5 162.500", "#6 162.525", "#7 162.550", "none"})
        Me.cmbWxFreq.Location = New System.Drawing.Point(175, 78)
        Me.cmbWxFreq.Name = "cmbWxFreq"
        Me.cmbWxFreq.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbWxFreq.Size = New System.Drawing.Size(82, 21)
        Me.cmbWxFreq.TabIndex = 4
        '
        'chkWxChan
        '
        Me.chkWxChan.AutoSize = True
        Me.chkWxChan.BackColor = System.Drawing.SystemColors.Control
        Me.chkWxChan.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkWxChan.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkWxChan.Location = New System.Drawing.Point(3, 33)
        Me.chkWxChan.Name = "chkWxChan"
        Me.chkWxChan.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkWxChan.Size = New System.Drawing.Size(145, 17)
        Me.chkWxChan.TabIndex = 1
        Me.chkWxChan.Text = "Weather Channel Enable"
        Me.chkWxChan.UseVisualStyleBackColor = False
        '
        'chkWXScan
        '
        Me.chkWXScan.AutoSize = True
        Me.chkWXScan.BackColor = System.Drawing.SystemColors.Control
        Me.chkWXScan.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkWXScan.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkWXScan.Location = New System.Drawing.Point(3, 11)
        Me.chkWXScan.Name = "chkWXScan"
        Me.chkWXScan.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkWXScan.Size = New System.Drawing.Size(222, 17)
        Me.chkWXScan.TabIndex = 0
        Me.chkWXScan.Text = "Weather Frequency Select  Mode Enable"
        Me.chkWXScan.UseVisualStyleBackColor = False
        '
        'chkWxAlert
        '
        Me.chkWxAlert.AutoSize = True
        Me.chkWxAlert.BackColor = System.Drawing.SystemColors.Control
        Me.chkWxAlert.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkWxAlert.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkWxAlert.Location = New System.Drawing.Point(3, 55)
        Me.chkWxAlert.Name = "chkWxAlert"
        Me.chkWxAlert.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkWxAlert.Size = New System.Drawing.Size(127, 17)
        Me.chkWxAlert.TabIndex = 2
        Me.chkWxAlert.Text = "Weather Alert Enable"
        Me.chkWxAlert.UseVisualStyleBackColor = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(0, 102)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(203, 13)
        Me.Label8.TabIndex = 28
        Me.Label8.Text = "To find the frequency for your area, go to:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(0, 81)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(134, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "NOAA Weather Frequency"
        '
        'chkResetBeep
        '
        Me.chkResetBeep.AutoSize = True
        Me.chkResetBeep.BackColor = System.Drawing.SystemColors.Control
        Me.chkResetBeep.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkResetBeep.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkResetBeep.Location = New System.Drawing.Point(1, 52)
        Me.chkResetBeep.Name = "chkResetBeep"
        Me.chkResetBeep.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkResetBeep.Size = New System.Drawing.Size(144, 17)
        Me.chkResetBeep.TabIndex = 2
        Me.chkResetBeep.Text = "DoorCom Time-Out Tone"
        Me.chkResetBeep.UseVisualStyleBackColor = False
        '
        'lblToneDel
        '
        Me.lblToneDel.AutoSize = True
        Me.lblToneDel.BackColor = System.Drawing.SystemColors.Control
        Me.lblToneDel.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblToneDel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblToneDel.Location = New System.Drawing.Point(17, 75)
        Me.lblToneDel.Name = "lblToneDel"
        Me.lblToneDel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblToneDel.Size = New System.Drawing.Size(172, 13)
        Me.lblToneDel.TabIndex = 4
        Me.lblToneDel.Text = "DoorCom Time-Out Tone TX Delay"
        '
        '_LblUOM_4
        '
        Me._LblUOM_4.AutoSize = True
        Me._LblUOM_4.BackColor = System.Drawing.SystemColors.Control
        Me._LblUOM_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._LblUOM_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._LblUOM_4.Location = New System.Drawing.Point(272, 75)
        Me._LblUOM_4.Name = "_LblUOM_4"
        Me._LblUOM_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LblUOM_4.Size = New System.Drawing.Size(20, 13)
        Me._LblUOM_4.TabIndex = 44
        Me._LblUOM_4.Text = "ms"
        '
        'lbl_InactivityTime
        '
        Me.lbl_InactivityTime.AutoSize = True
        Me.lbl_InactivityTime.BackColor = System.Drawing.SystemColors.Control
        Me.lbl_InactivityTime.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_InactivityTime.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_InactivityTime.Location = New System.Drawing.Point(17, 28)
        Me.lbl_InactivityTime.Name = "lbl_InactivityTime"
        Me.lbl_InactivityTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_InactivityTime.Size = New System.Drawing.Size(156, 13)
        Me.lbl_InactivityTime.TabIndex = 1
        Me.lbl_InactivityTime.Text = "Automatic Turn-Off Reset Time:"
        '
        '_LblUOM_1
        '
        Me._LblUOM_1.AutoSize = True
        Me._LblUOM_1.BackColor = System.Drawing.SystemColors.Control
        Me._LblUOM_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._LblUOM_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._LblUOM_1.Location = New System.Drawing.Point(267, 28)
        Me._LblUOM_1.Name = "_LblUOM_1"
        Me._LblUOM_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LblUOM_1.Size = New System.Drawing.Size(24, 13)
        Me._LblUOM_1.TabIndex = 30
        Me._LblUOM_1.Text = "sec"
        '
        'lblZbutton
        '
        Me.lblZbutton.AutoSize = True
        Me.lblZbutton.BackColor = System.Drawing.SystemColors.Control
        Me.lblZbutton.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblZbutton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblZbutton.Location = New System.Drawing.Point(3, 8)
        Me.lblZbutton.Name = "lblZbutton"
        Me.lblZbutton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblZbutton.Size = New System.Drawing.Size(92, 13)
        Me.lblZbutton.TabIndex = 0
        Me.lblZbutton.Text = "Z Button Function"
        '
        'lblTXTimeOut
        '
        Me.lblTXTimeOut.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblTXTimeOut.AutoSize = True
        Me.lblTXTimeOut.BackColor = System.Drawing.SystemColors.Control
        Me.lblTXTimeOut.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTXTimeOut.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTXTimeOut.Location = New System.Drawing.Point(3, 78)
        Me.lblTXTimeOut.Name = "lblTXTimeOut"
        Me.lblTXTimeOut.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTXTimeOut.Size = New System.Drawing.Size(119, 13)
        Me.lblTXTimeOut.TabIndex = 5
        Me.lblTXTimeOut.Text = "TX Time Out Time (sec)"
        '
        'lblModel
        '
        Me.lblModel.BackColor = System.Drawing.SystemColors.Control
        Me.lblModel.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblModel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblModel.Location = New System.Drawing.Point(3, 8)
        Me.lblModel.Name = "lblModel"
        Me.lblModel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblModel.Size = New System.Drawing.Size(329, 17)
        Me.lblModel.TabIndex = 17
        Me.lblModel.Text = "Model:"
        '
        'lblCustID
        '
        Me.lblCustID.AutoSize = True
        Me.lblCustID.BackColor = System.Drawing.SystemColors.Control
        Me.lblCustID.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCustID.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCustID.Location = New System.Drawing.Point(3, 32)
        Me.lblCustID.Name = "lblCustID"
        Me.lblCustID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCustID.Size = New System.Drawing.Size(68, 13)
        Me.lblCustID.TabIndex = 16
        Me.lblCustID.Text = "Customer ID:"
        '
        'cmbTurnOnVol
        '
        Me.cmbTurnOnVol.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmbTurnOnVol.BackColor = System.Drawing.SystemColors.Window
        Me.cmbTurnOnVol.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbTurnOnVol.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTurnOnVol.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbTurnOnVol.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.cmbTurnOnVol.Location = New System.Drawing.Point(234, 36)
        Me.cmbTurnOnVol.Name = "cmbTurnOnVol"
        Me.cmbTurnOnVol.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbTurnOnVol.Size = New System.Drawing.Size(52, 21)
        Me.cmbTurnOnVol.TabIndex = 2
        '
        'cmbBeepVol
        '
        Me.cmbBeepVol.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmbBeepVol.BackColor = System.Drawing.SystemColors.Window
        Me.cmbBeepVol.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbBeepVol.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBeepVol.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbBeepVol.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15"})
        Me.cmbBeepVol.Location = New System.Drawing.Point(165, 27)
        Me.cmbBeepVol.Name = "cmbBeepVol"
        Me.cmbBeepVol.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbBeepVol.Size = New System.Drawing.Size(52, 21)
        Me.cmbBeepVol.TabIndex = 3
        '
        'pnlWeather2
        '
        Me.pnlWeather2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlWeather2.Controls.Add(Me.llblWX)
        Me.pnlWeather2.Controls.Add(Me.chkWXScan)
        Me.pnlWeather2.Controls.Add(Me.cmbWxFreq)
        Me.pnlWeather2.Controls.Add(Me.Label1)
        Me.pnlWeather2.Controls.Add(Me.chkWxChan)
        Me.pnlWeather2.Controls.Add(Me.Label8)
        Me.pnlWeather2.Controls.Add(Me.chkWxAlert)
        Me.pnlWeather2.Location = New System.Drawing.Point(3, 9)
        Me.pnlWeather2.Name = "pnlWeather2"
        Me.pnlWeather2.Size = New System.Drawing.Size(276, 158)
        Me.pnlWeather2.TabIndex = 0
        '
        'pnlCallTone
        '
        Me.pnlCallTone.Controls.Add(Me.lblCallTone)
        Me.pnlCallTone.Controls.Add(Me.pnlCallTone2)
        Me.pnlCallTone.Location = New System.Drawing.Point(301, 108)
        Me.pnlCallTone.Name = "pnlCallTone"
        Me.pnlCallTone.Size = New System.Drawing.Size(282, 73)
        Me.pnlCallTone.TabIndex = 4
        Me.pnlCallTone.TabStop = True
        '
        'lblCallTone
        '
        Me.lblCallTone.AutoSize = True
        Me.lblCallTone.Location = New System.Drawing.Point(22, 4)
        Me.lblCallTone.Name = "lblCallTone"
        Me.lblCallTone.Size = New System.Drawing.Size(52, 13)
        Me.lblCallTone.TabIndex = 1
        Me.lblCallTone.Text = "Call Tone"
        '
        'pnlCallTone2
        '
        Me.pnlCallTone2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlCallTone2.Controls.Add(Me.pnlCallToneDur)
        Me.pnlCallTone2.Controls.Add(Me.rbSendCallToneLow)
        Me.pnlCallTone2.Controls.Add(Me.rbSendCallToneHigh)
        Me.pnlCallTone2.Location = New System.Drawing.Point(3, 10)
        Me.pnlCallTone2.Name = "pnlCallTone2"
        Me.pnlCallTone2.Size = New System.Drawing.Size(276, 55)
        Me.pnlCallTone2.TabIndex = 0
        Me.pnlCallTone2.TabStop = True
        '
        'pnlCallToneDur
        '
        Me.pnlCallToneDur.Controls.Add(Me.Label3)
        Me.pnlCallToneDur.Controls.Add(Me.rtbCALLTONEDuration)
        Me.pnlCallToneDur.Controls.Add(Me.Label4)
        Me.pnlCallToneDur.Location = New System.Drawing.Point(3, 25)
        Me.pnlCallToneDur.Name = "pnlCallToneDur"
        Me.pnlCallToneDur.Size = New System.Drawing.Size(266, 28)
        Me.pnlCallToneDur.TabIndex = 2
        Me.pnlCallToneDur.TabStop = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(11, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(95, 13)
        Me.Label3.TabIndex = 59
        Me.Label3.Text = "Call Tone Duration"
        '
        'rtbCALLTONEDuration
        '
        Me.rtbCALLTONEDuration.AccessibleName = "Call Tone Duration"
        Me.rtbCALLTONEDuration.Location = New System.Drawing.Point(171, 5)
        Me.rtbCALLTONEDuration.MaxLength = 4
        Me.rtbCALLTONEDuration.Name = "rtbCALLTONEDuration"
        Me.rtbCALLTONEDuration.Size = New System.Drawing.Size(47, 20)
        Me.rtbCALLTONEDuration.TabIndex = 0
        Me.rtbCALLTONEDuration.Tag = "D|0.5|8|"
        Me.rtbCALLTONEDuration.Text = "38"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(224, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(24, 13)
        Me.Label4.TabIndex = 58
        Me.Label4.Text = "sec"
        '
        'rbSendCallToneLow
        '
        Me.rbSendCallToneLow.AutoSize = True
        Me.rbSendCallToneLow.BackColor = System.Drawing.SystemColors.Control
        Me.rbSendCallToneLow.Cursor = System.Windows.Forms.Cursors.Default
        Me.rbSendCallToneLow.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbSendCallToneLow.Location = New System.Drawing.Point(157, 9)
        Me.rbSendCallToneLow.Name = "rbSendCallToneLow"
        Me.rbSendCallToneLow.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.rbSendCallToneLow.Size = New System.Drawing.Size(74, 17)
        Me.rbSendCallToneLow.TabIndex = 1
        Me.rbSendCallToneLow.TabStop = True
        Me.rbSendCallToneLow.Text = "Low Level"
        Me.rbSendCallToneLow.UseVisualStyleBackColor = False
        '
        'rbSendCallToneHigh
        '
        Me.rbSendCallToneHigh.AutoSize = True
        Me.rbSendCallToneHigh.BackColor = System.Drawing.SystemColors.Control
        Me.rbSendCallToneHigh.Cursor = System.Windows.Forms.Cursors.Default
        Me.rbSendCallToneHigh.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbSendCallToneHigh.Location = New System.Drawing.Point(18, 9)
        Me.rbSendCallToneHigh.Name = "rbSendCallToneHigh"
        Me.rbSendCallToneHigh.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.rbSendCallToneHigh.Size = New System.Drawing.Size(76, 17)
        Me.rbSendCallToneHigh.TabIndex = 0
        Me.rbSendCallToneHigh.TabStop = True
        Me.rbSendCallToneHigh.Text = "High Level"
        Me.rbSendCallToneHigh.UseVisualStyleBackColor = False
        '
        'rtbTXTimeOut
        '
        Me.rtbTXTimeOut.AccessibleName = "TX Time Out Time"
        Me.rtbTXTimeOut.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.rtbTXTimeOut.Location = New System.Drawing.Point(167, 75)
        Me.rtbTXTimeOut.MaxLength = 3
        Me.rtbTXTimeOut.Name = "rtbTXTimeOut"
        Me.rtbTXTimeOut.Size = New System.Drawing.Size(47, 20)
        Me.rtbTXTimeOut.TabIndex = 6
        Me.rtbTXTimeOut.Tag = "D|1|255|"
        Me.rtbTXTimeOut.Text = ".5"
        '
        'rtbToneDel
        '
        Me.rtbToneDel.AccessibleName = "Time-Out Tone TX Delay"
        Me.rtbToneDel.Location = New System.Drawing.Point(220, 72)
        Me.rtbToneDel.MaxLength = 4
        Me.rtbToneDel.Name = "rtbToneDel"
        Me.rtbToneDel.Size = New System.Drawing.Size(47, 20)
        Me.rtbToneDel.TabIndex = 3
        Me.rtbToneDel.Tag = "I|0|8000|"
        Me.rtbToneDel.Text = "5"
        '
        'lblTurnOnVol
        '
        Me.lblTurnOnVol.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblTurnOnVol.AutoSize = True
        Me.lblTurnOnVol.Location = New System.Drawing.Point(17, 39)
        Me.lblTurnOnVol.Name = "lblTurnOnVol"
        Me.lblTurnOnVol.Size = New System.Drawing.Size(84, 13)
        Me.lblTurnOnVol.TabIndex = 1
        Me.lblTurnOnVol.Text = "Turn On Volume"
        '
        'pnl_R_Series1
        '
        Me.pnl_R_Series1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl_R_Series1.Controls.Add(Me.rtb_InactivityTime)
        Me.pnl_R_Series1.Controls.Add(Me.fraCallToneType)
        Me.pnl_R_Series1.Controls.Add(Me.rtbToneDel)
        Me.pnl_R_Series1.Controls.Add(Me.chkResetBeep)
        Me.pnl_R_Series1.Controls.Add(Me.lblToneDel)
        Me.pnl_R_Series1.Controls.Add(Me._LblUOM_4)
        Me.pnl_R_Series1.Controls.Add(Me.chkTurnOff)
        Me.pnl_R_Series1.Controls.Add(Me._LblUOM_1)
        Me.pnl_R_Series1.Controls.Add(Me.chkManagerLO)
        Me.pnl_R_Series1.Controls.Add(Me.lbl_InactivityTime)
        Me.pnl_R_Series1.Location = New System.Drawing.Point(3, 9)
        Me.pnl_R_Series1.Name = "pnl_R_Series1"
        Me.pnl_R_Series1.Size = New System.Drawing.Size(294, 182)
        Me.pnl_R_Series1.TabIndex = 57
        '
        'rtb_InactivityTime
        '
        Me.rtb_InactivityTime.AccessibleName = "Time-Out Tone TX Delay"
        Me.rtb_InactivityTime.Location = New System.Drawing.Point(220, 25)
        Me.rtb_InactivityTime.MaxLength = 3
        Me.rtb_InactivityTime.Name = "rtb_InactivityTime"
        Me.rtb_InactivityTime.Size = New System.Drawing.Size(47, 20)
        Me.rtb_InactivityTime.TabIndex = 1
        Me.rtb_InactivityTime.Tag = "I|1|255|"
        Me.rtb_InactivityTime.Text = "5"
        '
        'chkManagerLO
        '
        Me.chkManagerLO.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkManagerLO.AutoSize = True
        Me.chkManagerLO.Location = New System.Drawing.Point(1, 101)
        Me.chkManagerLO.Name = "chkManagerLO"
        Me.chkManagerLO.Size = New System.Drawing.Size(115, 17)
        Me.chkManagerLO.TabIndex = 4
        Me.chkManagerLO.Text = "Manager Lock Out"
        Me.chkManagerLO.UseVisualStyleBackColor = True
        '
        'pnlZbutton
        '
        Me.pnlZbutton.Controls.Add(Me.cmbZbutton)
        Me.pnlZbutton.Controls.Add(Me.lblZbutton)
        Me.pnlZbutton.Location = New System.Drawing.Point(1, 65)
        Me.pnlZbutton.Name = "pnlZbutton"
        Me.pnlZbutton.Size = New System.Drawing.Size(288, 31)
        Me.pnlZbutton.TabIndex = 8
        '
        'tlpPersonality
        '
        Me.tlpPersonality.ColumnCount = 2
        Me.tlpPersonality.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpPersonality.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpPersonality.Controls.Add(Me.chkSidetoneVolume, 0, 0)
        Me.tlpPersonality.Controls.Add(Me.chkBeepVol, 0, 1)
        Me.tlpPersonality.Controls.Add(Me.cmbBeepVol, 1, 1)
        Me.tlpPersonality.Controls.Add(Me.cmbSidetoneVolume, 1, 0)
        Me.tlpPersonality.Controls.Add(Me.chkPTTProgEn, 0, 2)
        Me.tlpPersonality.Controls.Add(Me.lblTXTimeOut, 0, 3)
        Me.tlpPersonality.Controls.Add(Me.rtbTXTimeOut, 1, 3)
        Me.tlpPersonality.Location = New System.Drawing.Point(357, 4)
        Me.tlpPersonality.Name = "tlpPersonality"
        Me.tlpPersonality.RowCount = 4
        Me.tlpPersonality.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.tlpPersonality.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.tlpPersonality.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.tlpPersonality.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.tlpPersonality.Size = New System.Drawing.Size(220, 98)
        Me.tlpPersonality.TabIndex = 1
        '
        'chkSidetoneVolume
        '
        Me.chkSidetoneVolume.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkSidetoneVolume.AutoSize = True
        Me.chkSidetoneVolume.Checked = True
        Me.chkSidetoneVolume.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSidetoneVolume.Location = New System.Drawing.Point(3, 3)
        Me.chkSidetoneVolume.Name = "chkSidetoneVolume"
        Me.chkSidetoneVolume.Size = New System.Drawing.Size(134, 17)
        Me.chkSidetoneVolume.TabIndex = 0
        Me.chkSidetoneVolume.Text = "Fixed Sidetone Volume"
        Me.chkSidetoneVolume.UseVisualStyleBackColor = True
        '
        'cmbSidetoneVolume
        '
        Me.cmbSidetoneVolume.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSidetoneVolume.FormattingEnabled = True
        Me.cmbSidetoneVolume.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15"})
        Me.cmbSidetoneVolume.Location = New System.Drawing.Point(165, 3)
        Me.cmbSidetoneVolume.Name = "cmbSidetoneVolume"
        Me.cmbSidetoneVolume.Size = New System.Drawing.Size(52, 21)
        Me.cmbSidetoneVolume.TabIndex = 1
        '
        'lblWeather
        '
        Me.lblWeather.AutoSize = True
        Me.lblWeather.Location = New System.Drawing.Point(22, 3)
        Me.lblWeather.Name = "lblWeather"
        Me.lblWeather.Size = New System.Drawing.Size(92, 13)
        Me.lblWeather.TabIndex = 51
        Me.lblWeather.Text = "Weather Features"
        '
        'pnlWeather
        '
        Me.pnlWeather.Controls.Add(Me.lblWeather)
        Me.pnlWeather.Controls.Add(Me.pnlWeather2)
        Me.pnlWeather.Location = New System.Drawing.Point(301, 186)
        Me.pnlWeather.Name = "pnlWeather"
        Me.pnlWeather.Size = New System.Drawing.Size(282, 172)
        Me.pnlWeather.TabIndex = 5
        '
        'pnlBaseFeatures
        '
        Me.pnlBaseFeatures.Controls.Add(Me.lblBaseFeatures)
        Me.pnlBaseFeatures.Controls.Add(Me.pnlBaseFeatures1)
        Me.pnlBaseFeatures.Location = New System.Drawing.Point(0, 48)
        Me.pnlBaseFeatures.Name = "pnlBaseFeatures"
        Me.pnlBaseFeatures.Size = New System.Drawing.Size(301, 115)
        Me.pnlBaseFeatures.TabIndex = 2
        '
        'lblBaseFeatures
        '
        Me.lblBaseFeatures.AutoSize = True
        Me.lblBaseFeatures.Location = New System.Drawing.Point(15, 6)
        Me.lblBaseFeatures.Name = "lblBaseFeatures"
        Me.lblBaseFeatures.Size = New System.Drawing.Size(106, 13)
        Me.lblBaseFeatures.TabIndex = 1
        Me.lblBaseFeatures.Text = "Base Radio Features"
        '
        'pnlBaseFeatures1
        '
        Me.pnlBaseFeatures1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlBaseFeatures1.Controls.Add(Me.lblTurnOnVol)
        Me.pnlBaseFeatures1.Controls.Add(Me.cmbTurnOnVol)
        Me.pnlBaseFeatures1.Controls.Add(Me.chkChan1)
        Me.pnlBaseFeatures1.Controls.Add(Me.pnlZbutton)
        Me.pnlBaseFeatures1.Location = New System.Drawing.Point(3, 11)
        Me.pnlBaseFeatures1.Name = "pnlBaseFeatures1"
        Me.pnlBaseFeatures1.Size = New System.Drawing.Size(294, 101)
        Me.pnlBaseFeatures1.TabIndex = 0
        '
        'pnl_R_Series
        '
        Me.pnl_R_Series.Controls.Add(Me.lbl_R_Series)
        Me.pnl_R_Series.Controls.Add(Me.pnl_R_Series1)
        Me.pnl_R_Series.Location = New System.Drawing.Point(0, 167)
        Me.pnl_R_Series.Name = "pnl_R_Series"
        Me.pnl_R_Series.Size = New System.Drawing.Size(301, 191)
        Me.pnl_R_Series.TabIndex = 3
        '
        'lbl_R_Series
        '
        Me.lbl_R_Series.AutoSize = True
        Me.lbl_R_Series.Location = New System.Drawing.Point(15, 2)
        Me.lbl_R_Series.Name = "lbl_R_Series"
        Me.lbl_R_Series.Size = New System.Drawing.Size(95, 13)
        Me.lbl_R_Series.TabIndex = 63
        Me.lbl_R_Series.Text = "DoorCom Features"
        '
        'frmPersonality
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(591, 402)
        Me.Controls.Add(Me.pnl_R_Series)
        Me.Controls.Add(Me.pnlBaseFeatures)
        Me.Controls.Add(Me.tlpPersonality)
        Me.Controls.Add(Me.pnlCallTone)
        Me.Controls.Add(Me.pnlWeather)
        Me.Controls.Add(Me.cmdDone)
        Me.Controls.Add(Me.lblModel)
        Me.Controls.Add(Me.lblCustID)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(11, 59)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPersonality"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " Radio Personality"
        Me.fraCallToneType.ResumeLayout(False)
        Me.fraCallToneType.PerformLayout()
        Me.pnlWeather2.ResumeLayout(False)
        Me.pnlWeather2.PerformLayout()
        Me.pnlCallTone.ResumeLayout(False)
        Me.pnlCallTone.PerformLayout()
        Me.pnlCallTone2.ResumeLayout(False)
        Me.pnlCallTone2.PerformLayout()
        Me.pnlCallToneDur.ResumeLayout(False)
        Me.pnlCallToneDur.PerformLayout()
        Me.pnl_R_Series1.ResumeLayout(False)
        Me.pnl_R_Series1.PerformLayout()
        Me.pnlZbutton.ResumeLayout(False)
        Me.pnlZbutton.PerformLayout()
        Me.tlpPersonality.ResumeLayout(False)
        Me.tlpPersonality.PerformLayout()
        Me.pnlWeather.ResumeLayout(False)
        Me.pnlWeather.PerformLayout()
        Me.pnlBaseFeatures.ResumeLayout(False)
        Me.pnlBaseFeatures.PerformLayout()
        Me.pnlBaseFeatures1.ResumeLayout(False)
        Me.pnlBaseFeatures1.PerformLayout()
        Me.pnl_R_Series.ResumeLayout(False)
        Me.pnl_R_Series.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

End Sub
    Friend WithEvents llblWX As System.Windows.Forms.LinkLabel
    Public WithEvents cmbTurnOnVol As System.Windows.Forms.ComboBox
    Public WithEvents cmbBeepVol As System.Windows.Forms.ComboBox
    Friend WithEvents pnlWeather2 As System.Windows.Forms.Panel
    Friend WithEvents pnlCallTone As System.Windows.Forms.Panel
    Friend WithEvents lblCallTone As System.Windows.Forms.Label
    Friend WithEvents pnlCallTone2 As System.Windows.Forms.Panel
    Public WithEvents rbSendCallToneLow As System.Windows.Forms.RadioButton
    Friend WithEvents rtbCALLTONEDuration As System.Windows.Forms.RichTextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents rbSendCallToneHigh As System.Windows.Forms.RadioButton
    Friend WithEvents rtbTXTimeOut As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbToneDel As System.Windows.Forms.RichTextBox
    Friend WithEvents lblTurnOnVol As System.Windows.Forms.Label
    Friend WithEvents pnlCallToneDur As System.Windows.Forms.Panel
    Friend WithEvents pnl_R_Series1 As System.Windows.Forms.Panel
    Friend WithEvents pnlZbutton As System.Windows.Forms.Panel
    Friend WithEvents rtb_InactivityTime As System.Windows.Forms.RichTextBox
    Friend WithEvents tlpPersonality As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents chkManagerLO As System.Windows.Forms.CheckBox
    Friend WithEvents lblWeather As System.Windows.Forms.Label
    Friend WithEvents pnlWeather As System.Windows.Forms.Panel
    Friend WithEvents pnlBaseFeatures As System.Windows.Forms.Panel
    Friend WithEvents pnlBaseFeatures1 As System.Windows.Forms.Panel
    Friend WithEvents lblBaseFeatures As System.Windows.Forms.Label
    Friend WithEvents pnl_R_Series As System.Windows.Forms.Panel
    Friend WithEvents lbl_R_Series As System.Windows.Forms.Label
    Public WithEvents optNone As System.Windows.Forms.RadioButton
    Friend WithEvents chkSidetoneVolume As System.Windows.Forms.CheckBox
    Friend WithEvents cmbSidetoneVolume As System.Windows.Forms.ComboBox
#End Region 
End Class
