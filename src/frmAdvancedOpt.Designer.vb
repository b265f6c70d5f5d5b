Partial Class frmAdvancedOpt
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAdvancedOpt))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdDone = New System.Windows.Forms.Button()
        Me.pnlDTMFDecode2 = New System.Windows.Forms.Panel()
        Me.lblAllCall = New System.Windows.Forms.Label()
        Me.lblGrpCall = New System.Windows.Forms.Label()
        Me.rtbDecodeUnitCode = New System.Windows.Forms.RichTextBox()
        Me.rtbAllCall = New System.Windows.Forms.RichTextBox()
        Me.rtbGrpCall = New System.Windows.Forms.RichTextBox()
        Me.lblUnitCall = New System.Windows.Forms.Label()
        Me.pnl2ToneDecode2 = New System.Windows.Forms.Panel()
        Me.rtbDecodeAllCallDur = New System.Windows.Forms.RichTextBox()
        Me.rtbDecodeAllCallTone = New System.Windows.Forms.RichTextBox()
        Me.cmb2ToneDecodeTable = New System.Windows.Forms.ComboBox()
        Me.lblDecodeAllCallTone3 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblDecodeAllCallTone2 = New System.Windows.Forms.Label()
        Me.lblDecodeAllCallTone1 = New System.Windows.Forms.Label()
        Me.lblDecodeAllCallTone4 = New System.Windows.Forms.Label()
        Me.pnlPrimaryTones = New System.Windows.Forms.Panel()
        Me.rtbDecode2ndDur = New System.Windows.Forms.RichTextBox()
        Me.rtbDecode1stDur = New System.Windows.Forms.RichTextBox()
        Me.rtbDecode2ndTone = New System.Windows.Forms.RichTextBox()
        Me.rtbDecode1stTone = New System.Windows.Forms.RichTextBox()
        Me.lblDecode1stTone1 = New System.Windows.Forms.Label()
        Me.lblDecode1stTone2 = New System.Windows.Forms.Label()
        Me.lblDecode2ndTone1 = New System.Windows.Forms.Label()
        Me.lblDecode2ndTone2 = New System.Windows.Forms.Label()
        Me.lblDecode1stTone3 = New System.Windows.Forms.Label()
        Me.lblDecode2ndTone3 = New System.Windows.Forms.Label()
        Me.chkRingToneEnable = New System.Windows.Forms.CheckBox()
        Me.chkTranspond = New System.Windows.Forms.CheckBox()
        Me.chkMonTrip = New System.Windows.Forms.CheckBox()
        Me.chkGroupCall = New System.Windows.Forms.CheckBox()
        Me.chkAllCall = New System.Windows.Forms.CheckBox()
        Me.pnlDTMF_Encode = New System.Windows.Forms.Panel()
        Me.lblSecUnit = New System.Windows.Forms.Label()
        Me.rtbEncodeUnitCode = New System.Windows.Forms.RichTextBox()
        Me.pnl2Tone = New System.Windows.Forms.Panel()
        Me.pnlSecondaryTones = New System.Windows.Forms.Panel()
        Me.rtbEncode2ndDur = New System.Windows.Forms.RichTextBox()
        Me.rtbEncode1stDur = New System.Windows.Forms.RichTextBox()
        Me._Label3_6 = New System.Windows.Forms.Label()
        Me._Label3_7 = New System.Windows.Forms.Label()
        Me._Label8_6 = New System.Windows.Forms.Label()
        Me._Label8_7 = New System.Windows.Forms.Label()
        Me._Label8_8 = New System.Windows.Forms.Label()
        Me._Label8_9 = New System.Windows.Forms.Label()
        Me.rtbEncode1stTone = New System.Windows.Forms.RichTextBox()
        Me.rtbEncode2ndTone = New System.Windows.Forms.RichTextBox()
        Me.cmbIDCode2 = New System.Windows.Forms.ComboBox()
        Me.lblIDCode2 = New System.Windows.Forms.Label()
        Me.ChkDecod_w_SubtoneTurnOff = New System.Windows.Forms.CheckBox()
        Me.ChkTranspondTurnOff = New System.Windows.Forms.CheckBox()
        Me.ChkRingToneEn = New System.Windows.Forms.CheckBox()
        Me.lblModel = New System.Windows.Forms.Label()
        Me.lblCustID = New System.Windows.Forms.Label()
        Me.ChkDecod_w_Subtone = New System.Windows.Forms.CheckBox()
        Me.pnlEncode = New System.Windows.Forms.Panel()
        Me.lbl2Tone_Encode = New System.Windows.Forms.Label()
        Me.lblDTMF_Encode = New System.Windows.Forms.Label()
        Me.pnlDecode = New System.Windows.Forms.Panel()
        Me.chkDisableRingToneEnable = New System.Windows.Forms.CheckBox()
        Me.chkSQ_Chan_Sel = New System.Windows.Forms.CheckBox()
        Me.chkAutoReset = New System.Windows.Forms.CheckBox()
        Me.rtbResetTime = New System.Windows.Forms.RichTextBox()
        Me._lblMain_2 = New System.Windows.Forms.Label()
        Me._LblUOM_0 = New System.Windows.Forms.Label()
        Me.pnlDTMFDecode1 = New System.Windows.Forms.Panel()
        Me.lblDTMFDecode2 = New System.Windows.Forms.Label()
        Me.pnl2ToneDecode1 = New System.Windows.Forms.Panel()
        Me.lbl2ToneDecode2 = New System.Windows.Forms.Label()
        Me.pnlSigOptions = New System.Windows.Forms.Panel()
        Me.rbSelcall = New System.Windows.Forms.RadioButton()
        Me.rbDTMF = New System.Windows.Forms.RadioButton()
        Me.rb2Tone = New System.Windows.Forms.RadioButton()
        Me.flpDigital_Analog = New System.Windows.Forms.FlowLayoutPanel()
        Me.pnlDigital = New System.Windows.Forms.Panel()
        Me.pnlDigitalSecondary = New System.Windows.Forms.Panel()
        Me.chkDigSecRingToneEnable = New System.Windows.Forms.CheckBox()
        Me.chkDigSecTranspond = New System.Windows.Forms.CheckBox()
        Me.lblDigitalSecondary = New System.Windows.Forms.Label()
        Me.rtbDigitalSecondary = New System.Windows.Forms.RichTextBox()
        Me.pnlDigitalPrimary = New System.Windows.Forms.Panel()
        Me.chkDigPriRingToneEnable = New System.Windows.Forms.CheckBox()
        Me.chkDigPriTranspond = New System.Windows.Forms.CheckBox()
        Me.lblDigitalPrimary = New System.Windows.Forms.Label()
        Me.rtbDigitalPrimary = New System.Windows.Forms.RichTextBox()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pnlDTMFDecode2.SuspendLayout()
        Me.pnl2ToneDecode2.SuspendLayout()
        Me.pnlPrimaryTones.SuspendLayout()
        Me.pnlDTMF_Encode.SuspendLayout()
        Me.pnl2Tone.SuspendLayout()
        Me.pnlSecondaryTones.SuspendLayout()
        Me.pnlEncode.SuspendLayout()
        Me.pnlDecode.SuspendLayout()
        Me.pnlDTMFDecode1.SuspendLayout()
        Me.pnl2ToneDecode1.SuspendLayout()
        Me.pnlSigOptions.SuspendLayout()
        Me.flpDigital_Analog.SuspendLayout()
        Me.pnlDigital.SuspendLayout()
        Me.pnlDigitalSecondary.SuspendLayout()
        Me.pnlDigitalPrimary.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 20000
        Me.ToolTip1.InitialDelay = 500
        Me.ToolTip1.ReshowDelay = 100
        '
        'cmdDone
        '
        Me.cmdDone.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDone.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDone.Location = New System.Drawing.Point(241, 338)
        Me.cmdDone.Name = "cmdDone"
        Me.cmdDone.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDone.Size = New System.Drawing.Size(81, 33)
        Me.cmdDone.TabIndex = 0
        Me.cmdDone.Text = "&OK"
        Me.cmdDone.UseVisualStyleBackColor = False
        '
        'pnlDTMFDecode2
        '
        Me.pnlDTMFDecode2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlDTMFDecode2.Controls.Add(Me.lblAllCall)
        Me.pnlDTMFDecode2.Controls.Add(Me.lblGrpCall)
        Me.pnlDTMFDecode2.Controls.Add(Me.rtbDecodeUnitCode)
        Me.pnlDTMFDecode2.Controls.Add(Me.rtbAllCall)
        Me.pnlDTMFDecode2.Controls.Add(Me.rtbGrpCall)
        Me.pnlDTMFDecode2.Controls.Add(Me.lblUnitCall)
        Me.pnlDTMFDecode2.Location = New System.Drawing.Point(7, 10)
        Me.pnlDTMFDecode2.Name = "pnlDTMFDecode2"
        Me.pnlDTMFDecode2.Size = New System.Drawing.Size(337, 109)
        Me.pnlDTMFDecode2.TabIndex = 0
        Me.pnlDTMFDecode2.TabStop = True
        '
        'lblAllCall
        '
        Me.lblAllCall.AccessibleDescription = "All Call"
        Me.lblAllCall.AccessibleName = ""
        Me.lblAllCall.AutoSize = True
        Me.lblAllCall.Location = New System.Drawing.Point(5, 64)
        Me.lblAllCall.Name = "lblAllCall"
        Me.lblAllCall.Size = New System.Drawing.Size(38, 13)
        Me.lblAllCall.TabIndex = 62
        Me.lblAllCall.Text = "All Call"
        '
        'lblGrpCall
        '
        Me.lblGrpCall.AccessibleDescription = " Group Call"
        Me.lblGrpCall.AccessibleName = " Group Call"
        Me.lblGrpCall.AutoSize = True
        Me.lblGrpCall.Location = New System.Drawing.Point(5, 39)
        Me.lblGrpCall.Name = "lblGrpCall"
        Me.lblGrpCall.Size = New System.Drawing.Size(56, 13)
        Me.lblGrpCall.TabIndex = 61
        Me.lblGrpCall.Text = "Group Call"
        '
        'rtbDecodeUnitCode
        '
        Me.rtbDecodeUnitCode.AccessibleName = "Unit Call"
        Me.rtbDecodeUnitCode.Location = New System.Drawing.Point(96, 12)
        Me.rtbDecodeUnitCode.MaxLength = 7
        Me.rtbDecodeUnitCode.Name = "rtbDecodeUnitCode"
        Me.rtbDecodeUnitCode.Size = New System.Drawing.Size(70, 20)
        Me.rtbDecodeUnitCode.TabIndex = 0
        Me.rtbDecodeUnitCode.Tag = ""
        Me.rtbDecodeUnitCode.Text = ""
        '
        'rtbAllCall
        '
        Me.rtbAllCall.AccessibleName = "All Call"
        Me.rtbAllCall.Location = New System.Drawing.Point(96, 62)
        Me.rtbAllCall.MaxLength = 7
        Me.rtbAllCall.Name = "rtbAllCall"
        Me.rtbAllCall.Size = New System.Drawing.Size(70, 20)
        Me.rtbAllCall.TabIndex = 2
        Me.rtbAllCall.Tag = ""
        Me.rtbAllCall.Text = ""
        '
        'rtbGrpCall
        '
        Me.rtbGrpCall.AccessibleName = "Group Call"
        Me.rtbGrpCall.Location = New System.Drawing.Point(96, 37)
        Me.rtbGrpCall.MaxLength = 7
        Me.rtbGrpCall.Name = "rtbGrpCall"
        Me.rtbGrpCall.Size = New System.Drawing.Size(70, 20)
        Me.rtbGrpCall.TabIndex = 1
        Me.rtbGrpCall.Tag = ""
        Me.rtbGrpCall.Text = ""
        '
        'lblUnitCall
        '
        Me.lblUnitCall.AccessibleDescription = " Unit Call"
        Me.lblUnitCall.AutoSize = True
        Me.lblUnitCall.Location = New System.Drawing.Point(5, 14)
        Me.lblUnitCall.Name = "lblUnitCall"
        Me.lblUnitCall.Size = New System.Drawing.Size(46, 13)
        Me.lblUnitCall.TabIndex = 60
        Me.lblUnitCall.Text = "Unit Call"
        '
        'pnl2ToneDecode2
        '
        Me.pnl2ToneDecode2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl2ToneDecode2.Controls.Add(Me.rtbDecodeAllCallDur)
        Me.pnl2ToneDecode2.Controls.Add(Me.rtbDecodeAllCallTone)
        Me.pnl2ToneDecode2.Controls.Add(Me.cmb2ToneDecodeTable)
        Me.pnl2ToneDecode2.Controls.Add(Me.lblDecodeAllCallTone3)
        Me.pnl2ToneDecode2.Controls.Add(Me.Label9)
        Me.pnl2ToneDecode2.Controls.Add(Me.lblDecodeAllCallTone2)
        Me.pnl2ToneDecode2.Controls.Add(Me.lblDecodeAllCallTone1)
        Me.pnl2ToneDecode2.Controls.Add(Me.lblDecodeAllCallTone4)
        Me.pnl2ToneDecode2.Controls.Add(Me.pnlPrimaryTones)
        Me.pnl2ToneDecode2.Location = New System.Drawing.Point(7, 7)
        Me.pnl2ToneDecode2.Name = "pnl2ToneDecode2"
        Me.pnl2ToneDecode2.Size = New System.Drawing.Size(337, 109)
        Me.pnl2ToneDecode2.TabIndex = 0
        Me.pnl2ToneDecode2.TabStop = True
        '
        'rtbDecodeAllCallDur
        '
        Me.rtbDecodeAllCallDur.AccessibleName = "All Call Duration"
        Me.rtbDecodeAllCallDur.Location = New System.Drawing.Point(203, 80)
        Me.rtbDecodeAllCallDur.MaxLength = 4
        Me.rtbDecodeAllCallDur.Name = "rtbDecodeAllCallDur"
        Me.rtbDecodeAllCallDur.Size = New System.Drawing.Size(57, 20)
        Me.rtbDecodeAllCallDur.TabIndex = 2
        Me.rtbDecodeAllCallDur.Tag = "D|0.25|8|"
        Me.rtbDecodeAllCallDur.Text = "4"
        '
        'rtbDecodeAllCallTone
        '
        Me.rtbDecodeAllCallTone.AccessibleName = "All Call tone"
        Me.rtbDecodeAllCallTone.Location = New System.Drawing.Point(65, 80)
        Me.rtbDecodeAllCallTone.MaxLength = 6
        Me.rtbDecodeAllCallTone.Name = "rtbDecodeAllCallTone"
        Me.rtbDecodeAllCallTone.Size = New System.Drawing.Size(57, 20)
        Me.rtbDecodeAllCallTone.TabIndex = 1
        Me.rtbDecodeAllCallTone.Tag = "D|300|1500|"
        Me.rtbDecodeAllCallTone.Text = "1200"
        '
        'cmb2ToneDecodeTable
        '
        Me.cmb2ToneDecodeTable.BackColor = System.Drawing.SystemColors.Window
        Me.cmb2ToneDecodeTable.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmb2ToneDecodeTable.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb2ToneDecodeTable.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmb2ToneDecodeTable.Items.AddRange(New Object() {"none", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.cmb2ToneDecodeTable.Location = New System.Drawing.Point(78, 5)
        Me.cmb2ToneDecodeTable.Name = "cmb2ToneDecodeTable"
        Me.cmb2ToneDecodeTable.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmb2ToneDecodeTable.Size = New System.Drawing.Size(212, 21)
        Me.cmb2ToneDecodeTable.TabIndex = 0
        '
        'lblDecodeAllCallTone3
        '
        Me.lblDecodeAllCallTone3.AutoSize = True
        Me.lblDecodeAllCallTone3.BackColor = System.Drawing.SystemColors.Control
        Me.lblDecodeAllCallTone3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDecodeAllCallTone3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDecodeAllCallTone3.Location = New System.Drawing.Point(142, 84)
        Me.lblDecodeAllCallTone3.Name = "lblDecodeAllCallTone3"
        Me.lblDecodeAllCallTone3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDecodeAllCallTone3.Size = New System.Drawing.Size(60, 13)
        Me.lblDecodeAllCallTone3.TabIndex = 3
        Me.lblDecodeAllCallTone3.Text = "for duration"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(6, 9)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(71, 13)
        Me.Label9.TabIndex = 38
        Me.Label9.Text = "2-Tone Table"
        '
        'lblDecodeAllCallTone2
        '
        Me.lblDecodeAllCallTone2.AutoSize = True
        Me.lblDecodeAllCallTone2.BackColor = System.Drawing.SystemColors.Control
        Me.lblDecodeAllCallTone2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDecodeAllCallTone2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDecodeAllCallTone2.Location = New System.Drawing.Point(120, 84)
        Me.lblDecodeAllCallTone2.Name = "lblDecodeAllCallTone2"
        Me.lblDecodeAllCallTone2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDecodeAllCallTone2.Size = New System.Drawing.Size(20, 13)
        Me.lblDecodeAllCallTone2.TabIndex = 31
        Me.lblDecodeAllCallTone2.Text = "Hz"
        '
        'lblDecodeAllCallTone1
        '
        Me.lblDecodeAllCallTone1.AutoSize = True
        Me.lblDecodeAllCallTone1.BackColor = System.Drawing.SystemColors.Control
        Me.lblDecodeAllCallTone1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDecodeAllCallTone1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDecodeAllCallTone1.Location = New System.Drawing.Point(7, 84)
        Me.lblDecodeAllCallTone1.Name = "lblDecodeAllCallTone1"
        Me.lblDecodeAllCallTone1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDecodeAllCallTone1.Size = New System.Drawing.Size(41, 13)
        Me.lblDecodeAllCallTone1.TabIndex = 1
        Me.lblDecodeAllCallTone1.Text = "All Call:"
        '
        'lblDecodeAllCallTone4
        '
        Me.lblDecodeAllCallTone4.AutoSize = True
        Me.lblDecodeAllCallTone4.BackColor = System.Drawing.SystemColors.Control
        Me.lblDecodeAllCallTone4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDecodeAllCallTone4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDecodeAllCallTone4.Location = New System.Drawing.Point(262, 84)
        Me.lblDecodeAllCallTone4.Name = "lblDecodeAllCallTone4"
        Me.lblDecodeAllCallTone4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDecodeAllCallTone4.Size = New System.Drawing.Size(24, 13)
        Me.lblDecodeAllCallTone4.TabIndex = 29
        Me.lblDecodeAllCallTone4.Text = "sec"
        '
        'pnlPrimaryTones
        '
        Me.pnlPrimaryTones.Controls.Add(Me.rtbDecode2ndDur)
        Me.pnlPrimaryTones.Controls.Add(Me.rtbDecode1stDur)
        Me.pnlPrimaryTones.Controls.Add(Me.rtbDecode2ndTone)
        Me.pnlPrimaryTones.Controls.Add(Me.rtbDecode1stTone)
        Me.pnlPrimaryTones.Controls.Add(Me.lblDecode1stTone1)
        Me.pnlPrimaryTones.Controls.Add(Me.lblDecode1stTone2)
        Me.pnlPrimaryTones.Controls.Add(Me.lblDecode2ndTone1)
        Me.pnlPrimaryTones.Controls.Add(Me.lblDecode2ndTone2)
        Me.pnlPrimaryTones.Controls.Add(Me.lblDecode1stTone3)
        Me.pnlPrimaryTones.Controls.Add(Me.lblDecode2ndTone3)
        Me.pnlPrimaryTones.Location = New System.Drawing.Point(4, 29)
        Me.pnlPrimaryTones.Name = "pnlPrimaryTones"
        Me.pnlPrimaryTones.Size = New System.Drawing.Size(283, 48)
        Me.pnlPrimaryTones.TabIndex = 1
        '
        'rtbDecode2ndDur
        '
        Me.rtbDecode2ndDur.AccessibleName = "2nd Tone Duration"
        Me.rtbDecode2ndDur.Location = New System.Drawing.Point(199, 27)
        Me.rtbDecode2ndDur.MaxLength = 4
        Me.rtbDecode2ndDur.Name = "rtbDecode2ndDur"
        Me.rtbDecode2ndDur.Size = New System.Drawing.Size(57, 20)
        Me.rtbDecode2ndDur.TabIndex = 3
        Me.rtbDecode2ndDur.Tag = "D|0.25|8|"
        Me.rtbDecode2ndDur.Text = "2"
        '
        'rtbDecode1stDur
        '
        Me.rtbDecode1stDur.AccessibleName = "1st Tone Duration"
        Me.rtbDecode1stDur.Location = New System.Drawing.Point(199, 4)
        Me.rtbDecode1stDur.MaxLength = 4
        Me.rtbDecode1stDur.Name = "rtbDecode1stDur"
        Me.rtbDecode1stDur.Size = New System.Drawing.Size(57, 20)
        Me.rtbDecode1stDur.TabIndex = 1
        Me.rtbDecode1stDur.Tag = "D|0.25|8|"
        Me.rtbDecode1stDur.Text = "2"
        '
        'rtbDecode2ndTone
        '
        Me.rtbDecode2ndTone.AccessibleName = "2nd Tone"
        Me.rtbDecode2ndTone.Location = New System.Drawing.Point(61, 27)
        Me.rtbDecode2ndTone.MaxLength = 6
        Me.rtbDecode2ndTone.Name = "rtbDecode2ndTone"
        Me.rtbDecode2ndTone.Size = New System.Drawing.Size(57, 20)
        Me.rtbDecode2ndTone.TabIndex = 2
        Me.rtbDecode2ndTone.Tag = "D|300|1500|"
        Me.rtbDecode2ndTone.Text = "1500"
        '
        'rtbDecode1stTone
        '
        Me.rtbDecode1stTone.AccessibleName = "1st Tone"
        Me.rtbDecode1stTone.Location = New System.Drawing.Point(61, 4)
        Me.rtbDecode1stTone.MaxLength = 6
        Me.rtbDecode1stTone.Name = "rtbDecode1stTone"
        Me.rtbDecode1stTone.Size = New System.Drawing.Size(57, 20)
        Me.rtbDecode1stTone.TabIndex = 0
        Me.rtbDecode1stTone.Tag = "D|300|1500|"
        Me.rtbDecode1stTone.Text = "300"
        '
        'lblDecode1stTone1
        '
        Me.lblDecode1stTone1.AutoSize = True
        Me.lblDecode1stTone1.BackColor = System.Drawing.SystemColors.Control
        Me.lblDecode1stTone1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDecode1stTone1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDecode1stTone1.Location = New System.Drawing.Point(4, 8)
        Me.lblDecode1stTone1.Name = "lblDecode1stTone1"
        Me.lblDecode1stTone1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDecode1stTone1.Size = New System.Drawing.Size(52, 13)
        Me.lblDecode1stTone1.TabIndex = 0
        Me.lblDecode1stTone1.Text = "1st Tone:"
        '
        'lblDecode1stTone2
        '
        Me.lblDecode1stTone2.AutoSize = True
        Me.lblDecode1stTone2.BackColor = System.Drawing.SystemColors.Control
        Me.lblDecode1stTone2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDecode1stTone2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDecode1stTone2.Location = New System.Drawing.Point(117, 8)
        Me.lblDecode1stTone2.Name = "lblDecode1stTone2"
        Me.lblDecode1stTone2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDecode1stTone2.Size = New System.Drawing.Size(82, 13)
        Me.lblDecode1stTone2.TabIndex = 2
        Me.lblDecode1stTone2.Text = "Hz   for duration"
        '
        'lblDecode2ndTone1
        '
        Me.lblDecode2ndTone1.AutoSize = True
        Me.lblDecode2ndTone1.BackColor = System.Drawing.SystemColors.Control
        Me.lblDecode2ndTone1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDecode2ndTone1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDecode2ndTone1.Location = New System.Drawing.Point(4, 31)
        Me.lblDecode2ndTone1.Name = "lblDecode2ndTone1"
        Me.lblDecode2ndTone1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDecode2ndTone1.Size = New System.Drawing.Size(56, 13)
        Me.lblDecode2ndTone1.TabIndex = 1
        Me.lblDecode2ndTone1.Text = "2nd Tone:"
        '
        'lblDecode2ndTone2
        '
        Me.lblDecode2ndTone2.AutoSize = True
        Me.lblDecode2ndTone2.BackColor = System.Drawing.SystemColors.Control
        Me.lblDecode2ndTone2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDecode2ndTone2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDecode2ndTone2.Location = New System.Drawing.Point(117, 31)
        Me.lblDecode2ndTone2.Name = "lblDecode2ndTone2"
        Me.lblDecode2ndTone2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDecode2ndTone2.Size = New System.Drawing.Size(82, 13)
        Me.lblDecode2ndTone2.TabIndex = 3
        Me.lblDecode2ndTone2.Text = "Hz   for duration"
        '
        'lblDecode1stTone3
        '
        Me.lblDecode1stTone3.AutoSize = True
        Me.lblDecode1stTone3.BackColor = System.Drawing.SystemColors.Control
        Me.lblDecode1stTone3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDecode1stTone3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDecode1stTone3.Location = New System.Drawing.Point(258, 8)
        Me.lblDecode1stTone3.Name = "lblDecode1stTone3"
        Me.lblDecode1stTone3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDecode1stTone3.Size = New System.Drawing.Size(24, 13)
        Me.lblDecode1stTone3.TabIndex = 33
        Me.lblDecode1stTone3.Text = "sec"
        '
        'lblDecode2ndTone3
        '
        Me.lblDecode2ndTone3.AutoSize = True
        Me.lblDecode2ndTone3.BackColor = System.Drawing.SystemColors.Control
        Me.lblDecode2ndTone3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDecode2ndTone3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDecode2ndTone3.Location = New System.Drawing.Point(258, 31)
        Me.lblDecode2ndTone3.Name = "lblDecode2ndTone3"
        Me.lblDecode2ndTone3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDecode2ndTone3.Size = New System.Drawing.Size(24, 13)
        Me.lblDecode2ndTone3.TabIndex = 32
        Me.lblDecode2ndTone3.Text = "sec"
        '
        'chkRingToneEnable
        '
        Me.chkRingToneEnable.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkRingToneEnable.AutoSize = True
        Me.chkRingToneEnable.BackColor = System.Drawing.SystemColors.Control
        Me.chkRingToneEnable.Checked = True
        Me.chkRingToneEnable.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkRingToneEnable.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkRingToneEnable.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkRingToneEnable.Location = New System.Drawing.Point(371, 17)
        Me.chkRingToneEnable.Name = "chkRingToneEnable"
        Me.chkRingToneEnable.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkRingToneEnable.Size = New System.Drawing.Size(112, 17)
        Me.chkRingToneEnable.TabIndex = 0
        Me.chkRingToneEnable.Text = "Ring Tone Enable"
        Me.chkRingToneEnable.UseVisualStyleBackColor = False
        '
        'chkTranspond
        '
        Me.chkTranspond.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkTranspond.AutoSize = True
        Me.chkTranspond.BackColor = System.Drawing.SystemColors.Control
        Me.chkTranspond.Checked = True
        Me.chkTranspond.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkTranspond.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkTranspond.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkTranspond.Location = New System.Drawing.Point(371, 67)
        Me.chkTranspond.Name = "chkTranspond"
        Me.chkTranspond.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkTranspond.Size = New System.Drawing.Size(77, 17)
        Me.chkTranspond.TabIndex = 1
        Me.chkTranspond.Text = "Transpond"
        Me.chkTranspond.UseVisualStyleBackColor = False
        '
        'chkMonTrip
        '
        Me.chkMonTrip.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkMonTrip.AutoSize = True
        Me.chkMonTrip.BackColor = System.Drawing.SystemColors.Control
        Me.chkMonTrip.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkMonTrip.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkMonTrip.Location = New System.Drawing.Point(371, 123)
        Me.chkMonTrip.Name = "chkMonTrip"
        Me.chkMonTrip.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkMonTrip.Size = New System.Drawing.Size(82, 17)
        Me.chkMonTrip.TabIndex = 3
        Me.chkMonTrip.Text = "Monitor Trip"
        Me.chkMonTrip.UseVisualStyleBackColor = False
        '
        'chkGroupCall
        '
        Me.chkGroupCall.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkGroupCall.AutoSize = True
        Me.chkGroupCall.BackColor = System.Drawing.SystemColors.Control
        Me.chkGroupCall.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkGroupCall.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkGroupCall.Location = New System.Drawing.Point(371, 151)
        Me.chkGroupCall.Name = "chkGroupCall"
        Me.chkGroupCall.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkGroupCall.Size = New System.Drawing.Size(75, 17)
        Me.chkGroupCall.TabIndex = 4
        Me.chkGroupCall.Text = "Group Call"
        Me.chkGroupCall.UseVisualStyleBackColor = False
        '
        'chkAllCall
        '
        Me.chkAllCall.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkAllCall.AutoSize = True
        Me.chkAllCall.BackColor = System.Drawing.SystemColors.Control
        Me.chkAllCall.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkAllCall.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkAllCall.Location = New System.Drawing.Point(371, 179)
        Me.chkAllCall.Name = "chkAllCall"
        Me.chkAllCall.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkAllCall.Size = New System.Drawing.Size(57, 17)
        Me.chkAllCall.TabIndex = 5
        Me.chkAllCall.Text = "All Call"
        Me.chkAllCall.UseVisualStyleBackColor = False
        '
        'pnlDTMF_Encode
        '
        Me.pnlDTMF_Encode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlDTMF_Encode.Controls.Add(Me.lblSecUnit)
        Me.pnlDTMF_Encode.Controls.Add(Me.rtbEncodeUnitCode)
        Me.pnlDTMF_Encode.Location = New System.Drawing.Point(15, 165)
        Me.pnlDTMF_Encode.Name = "pnlDTMF_Encode"
        Me.pnlDTMF_Encode.Size = New System.Drawing.Size(497, 97)
        Me.pnlDTMF_Encode.TabIndex = 1
        Me.pnlDTMF_Encode.TabStop = True
        '
        'lblSecUnit
        '
        Me.lblSecUnit.AccessibleDescription = " Code"
        Me.lblSecUnit.AccessibleName = ""
        Me.lblSecUnit.AutoSize = True
        Me.lblSecUnit.Location = New System.Drawing.Point(8, 12)
        Me.lblSecUnit.Name = "lblSecUnit"
        Me.lblSecUnit.Size = New System.Drawing.Size(114, 13)
        Me.lblSecUnit.TabIndex = 56
        Me.lblSecUnit.Text = "3-7 digit Encode String"
        '
        'rtbEncodeUnitCode
        '
        Me.rtbEncodeUnitCode.AccessibleName = ""
        Me.rtbEncodeUnitCode.Location = New System.Drawing.Point(136, 9)
        Me.rtbEncodeUnitCode.MaxLength = 7
        Me.rtbEncodeUnitCode.Name = "rtbEncodeUnitCode"
        Me.rtbEncodeUnitCode.Size = New System.Drawing.Size(70, 20)
        Me.rtbEncodeUnitCode.TabIndex = 0
        Me.rtbEncodeUnitCode.Tag = ""
        Me.rtbEncodeUnitCode.Text = ""
        '
        'pnl2Tone
        '
        Me.pnl2Tone.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl2Tone.Controls.Add(Me.pnlSecondaryTones)
        Me.pnl2Tone.Controls.Add(Me.cmbIDCode2)
        Me.pnl2Tone.Controls.Add(Me.lblIDCode2)
        Me.pnl2Tone.Location = New System.Drawing.Point(15, 16)
        Me.pnl2Tone.Name = "pnl2Tone"
        Me.pnl2Tone.Size = New System.Drawing.Size(497, 113)
        Me.pnl2Tone.TabIndex = 0
        Me.pnl2Tone.TabStop = True
        '
        'pnlSecondaryTones
        '
        Me.pnlSecondaryTones.Controls.Add(Me.rtbEncode2ndDur)
        Me.pnlSecondaryTones.Controls.Add(Me.rtbEncode1stDur)
        Me.pnlSecondaryTones.Controls.Add(Me._Label3_6)
        Me.pnlSecondaryTones.Controls.Add(Me._Label3_7)
        Me.pnlSecondaryTones.Controls.Add(Me._Label8_6)
        Me.pnlSecondaryTones.Controls.Add(Me._Label8_7)
        Me.pnlSecondaryTones.Controls.Add(Me._Label8_8)
        Me.pnlSecondaryTones.Controls.Add(Me._Label8_9)
        Me.pnlSecondaryTones.Controls.Add(Me.rtbEncode1stTone)
        Me.pnlSecondaryTones.Controls.Add(Me.rtbEncode2ndTone)
        Me.pnlSecondaryTones.Location = New System.Drawing.Point(4, 29)
        Me.pnlSecondaryTones.Name = "pnlSecondaryTones"
        Me.pnlSecondaryTones.Size = New System.Drawing.Size(283, 45)
        Me.pnlSecondaryTones.TabIndex = 1
        '
        'rtbEncode2ndDur
        '
        Me.rtbEncode2ndDur.AccessibleName = "2nd Tone Duration"
        Me.rtbEncode2ndDur.Location = New System.Drawing.Point(199, 23)
        Me.rtbEncode2ndDur.MaxLength = 4
        Me.rtbEncode2ndDur.Name = "rtbEncode2ndDur"
        Me.rtbEncode2ndDur.Size = New System.Drawing.Size(57, 20)
        Me.rtbEncode2ndDur.TabIndex = 3
        Me.rtbEncode2ndDur.Tag = "D|0.25|8|"
        Me.rtbEncode2ndDur.Text = "2"
        '
        'rtbEncode1stDur
        '
        Me.rtbEncode1stDur.AccessibleName = "1st Tone Duration"
        Me.rtbEncode1stDur.Location = New System.Drawing.Point(199, 2)
        Me.rtbEncode1stDur.MaxLength = 4
        Me.rtbEncode1stDur.Name = "rtbEncode1stDur"
        Me.rtbEncode1stDur.Size = New System.Drawing.Size(57, 20)
        Me.rtbEncode1stDur.TabIndex = 1
        Me.rtbEncode1stDur.Tag = "D|0.25|8|"
        Me.rtbEncode1stDur.Text = "2"
        '
        '_Label3_6
        '
        Me._Label3_6.AutoSize = True
        Me._Label3_6.BackColor = System.Drawing.SystemColors.Control
        Me._Label3_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label3_6.Location = New System.Drawing.Point(1, 6)
        Me._Label3_6.Name = "_Label3_6"
        Me._Label3_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_6.Size = New System.Drawing.Size(52, 13)
        Me._Label3_6.TabIndex = 27
        Me._Label3_6.Text = "1st Tone:"
        '
        '_Label3_7
        '
        Me._Label3_7.AutoSize = True
        Me._Label3_7.BackColor = System.Drawing.SystemColors.Control
        Me._Label3_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label3_7.Location = New System.Drawing.Point(1, 27)
        Me._Label3_7.Name = "_Label3_7"
        Me._Label3_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_7.Size = New System.Drawing.Size(56, 13)
        Me._Label3_7.TabIndex = 26
        Me._Label3_7.Text = "2nd Tone:"
        '
        '_Label8_6
        '
        Me._Label8_6.AutoSize = True
        Me._Label8_6.BackColor = System.Drawing.SystemColors.Control
        Me._Label8_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label8_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label8_6.Location = New System.Drawing.Point(117, 6)
        Me._Label8_6.Name = "_Label8_6"
        Me._Label8_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label8_6.Size = New System.Drawing.Size(82, 13)
        Me._Label8_6.TabIndex = 25
        Me._Label8_6.Text = "Hz   for duration"
        '
        '_Label8_7
        '
        Me._Label8_7.AutoSize = True
        Me._Label8_7.BackColor = System.Drawing.SystemColors.Control
        Me._Label8_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label8_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label8_7.Location = New System.Drawing.Point(117, 27)
        Me._Label8_7.Name = "_Label8_7"
        Me._Label8_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label8_7.Size = New System.Drawing.Size(82, 13)
        Me._Label8_7.TabIndex = 24
        Me._Label8_7.Text = "Hz   for duration"
        '
        '_Label8_8
        '
        Me._Label8_8.AutoSize = True
        Me._Label8_8.BackColor = System.Drawing.SystemColors.Control
        Me._Label8_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label8_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label8_8.Location = New System.Drawing.Point(258, 6)
        Me._Label8_8.Name = "_Label8_8"
        Me._Label8_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label8_8.Size = New System.Drawing.Size(24, 13)
        Me._Label8_8.TabIndex = 23
        Me._Label8_8.Text = "sec"
        '
        '_Label8_9
        '
        Me._Label8_9.AutoSize = True
        Me._Label8_9.BackColor = System.Drawing.SystemColors.Control
        Me._Label8_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label8_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label8_9.Location = New System.Drawing.Point(258, 27)
        Me._Label8_9.Name = "_Label8_9"
        Me._Label8_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label8_9.Size = New System.Drawing.Size(24, 13)
        Me._Label8_9.TabIndex = 22
        Me._Label8_9.Text = "sec"
        '
        'rtbEncode1stTone
        '
        Me.rtbEncode1stTone.AccessibleName = "1st Tone"
        Me.rtbEncode1stTone.Location = New System.Drawing.Point(61, 2)
        Me.rtbEncode1stTone.MaxLength = 6
        Me.rtbEncode1stTone.Name = "rtbEncode1stTone"
        Me.rtbEncode1stTone.Size = New System.Drawing.Size(57, 20)
        Me.rtbEncode1stTone.TabIndex = 0
        Me.rtbEncode1stTone.Tag = "D|300|1500|"
        Me.rtbEncode1stTone.Text = "300"
        '
        'rtbEncode2ndTone
        '
        Me.rtbEncode2ndTone.AccessibleName = "2nd Tone"
        Me.rtbEncode2ndTone.Location = New System.Drawing.Point(61, 23)
        Me.rtbEncode2ndTone.MaxLength = 6
        Me.rtbEncode2ndTone.Name = "rtbEncode2ndTone"
        Me.rtbEncode2ndTone.Size = New System.Drawing.Size(57, 20)
        Me.rtbEncode2ndTone.TabIndex = 2
        Me.rtbEncode2ndTone.Tag = "D|300|1500|"
        Me.rtbEncode2ndTone.Text = "600"
        '
        'cmbIDCode2
        '
        Me.cmbIDCode2.BackColor = System.Drawing.SystemColors.Window
        Me.cmbIDCode2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbIDCode2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbIDCode2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbIDCode2.Items.AddRange(New Object() {"none", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.cmbIDCode2.Location = New System.Drawing.Point(78, 3)
        Me.cmbIDCode2.Name = "cmbIDCode2"
        Me.cmbIDCode2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbIDCode2.Size = New System.Drawing.Size(212, 21)
        Me.cmbIDCode2.TabIndex = 0
        '
        'lblIDCode2
        '
        Me.lblIDCode2.AutoSize = True
        Me.lblIDCode2.BackColor = System.Drawing.SystemColors.Control
        Me.lblIDCode2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblIDCode2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblIDCode2.Location = New System.Drawing.Point(6, 7)
        Me.lblIDCode2.Name = "lblIDCode2"
        Me.lblIDCode2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblIDCode2.Size = New System.Drawing.Size(71, 13)
        Me.lblIDCode2.TabIndex = 39
        Me.lblIDCode2.Text = "2-Tone Table"
        '
        'ChkDecod_w_SubtoneTurnOff
        '
        Me.ChkDecod_w_SubtoneTurnOff.AutoSize = True
        Me.ChkDecod_w_SubtoneTurnOff.BackColor = System.Drawing.SystemColors.Control
        Me.ChkDecod_w_SubtoneTurnOff.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkDecod_w_SubtoneTurnOff.Enabled = False
        Me.ChkDecod_w_SubtoneTurnOff.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkDecod_w_SubtoneTurnOff.Location = New System.Drawing.Point(764, 364)
        Me.ChkDecod_w_SubtoneTurnOff.Name = "ChkDecod_w_SubtoneTurnOff"
        Me.ChkDecod_w_SubtoneTurnOff.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkDecod_w_SubtoneTurnOff.Size = New System.Drawing.Size(118, 17)
        Me.ChkDecod_w_SubtoneTurnOff.TabIndex = 43
        Me.ChkDecod_w_SubtoneTurnOff.Text = "Decode w/subtone"
        Me.ChkDecod_w_SubtoneTurnOff.UseVisualStyleBackColor = False
        '
        'ChkTranspondTurnOff
        '
        Me.ChkTranspondTurnOff.AutoSize = True
        Me.ChkTranspondTurnOff.BackColor = System.Drawing.SystemColors.Control
        Me.ChkTranspondTurnOff.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkTranspondTurnOff.Enabled = False
        Me.ChkTranspondTurnOff.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkTranspondTurnOff.Location = New System.Drawing.Point(764, 345)
        Me.ChkTranspondTurnOff.Name = "ChkTranspondTurnOff"
        Me.ChkTranspondTurnOff.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkTranspondTurnOff.Size = New System.Drawing.Size(77, 17)
        Me.ChkTranspondTurnOff.TabIndex = 42
        Me.ChkTranspondTurnOff.Text = "Transpond"
        Me.ChkTranspondTurnOff.UseVisualStyleBackColor = False
        '
        'ChkRingToneEn
        '
        Me.ChkRingToneEn.AutoSize = True
        Me.ChkRingToneEn.BackColor = System.Drawing.SystemColors.Control
        Me.ChkRingToneEn.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkRingToneEn.Enabled = False
        Me.ChkRingToneEn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkRingToneEn.Location = New System.Drawing.Point(764, 326)
        Me.ChkRingToneEn.Name = "ChkRingToneEn"
        Me.ChkRingToneEn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkRingToneEn.Size = New System.Drawing.Size(112, 17)
        Me.ChkRingToneEn.TabIndex = 41
        Me.ChkRingToneEn.Text = "Ring Tone Enable"
        Me.ChkRingToneEn.UseVisualStyleBackColor = False
        '
        'lblModel
        '
        Me.lblModel.AutoSize = True
        Me.lblModel.BackColor = System.Drawing.SystemColors.Control
        Me.lblModel.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblModel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblModel.Location = New System.Drawing.Point(16, 8)
        Me.lblModel.Name = "lblModel"
        Me.lblModel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblModel.Size = New System.Drawing.Size(39, 13)
        Me.lblModel.TabIndex = 20
        Me.lblModel.Text = "Model:"
        '
        'lblCustID
        '
        Me.lblCustID.AutoSize = True
        Me.lblCustID.BackColor = System.Drawing.SystemColors.Control
        Me.lblCustID.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCustID.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCustID.Location = New System.Drawing.Point(16, 24)
        Me.lblCustID.Name = "lblCustID"
        Me.lblCustID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCustID.Size = New System.Drawing.Size(68, 13)
        Me.lblCustID.TabIndex = 19
        Me.lblCustID.Text = "Customer ID:"
        '
        'ChkDecod_w_Subtone
        '
        Me.ChkDecod_w_Subtone.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChkDecod_w_Subtone.AutoSize = True
        Me.ChkDecod_w_Subtone.BackColor = System.Drawing.SystemColors.Control
        Me.ChkDecod_w_Subtone.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkDecod_w_Subtone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkDecod_w_Subtone.Location = New System.Drawing.Point(371, 95)
        Me.ChkDecod_w_Subtone.Name = "ChkDecod_w_Subtone"
        Me.ChkDecod_w_Subtone.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkDecod_w_Subtone.Size = New System.Drawing.Size(118, 17)
        Me.ChkDecod_w_Subtone.TabIndex = 2
        Me.ChkDecod_w_Subtone.Text = "Decode w/subtone"
        Me.ChkDecod_w_Subtone.UseVisualStyleBackColor = False
        '
        'pnlEncode
        '
        Me.pnlEncode.Controls.Add(Me.lbl2Tone_Encode)
        Me.pnlEncode.Controls.Add(Me.lblDTMF_Encode)
        Me.pnlEncode.Controls.Add(Me.pnl2Tone)
        Me.pnlEncode.Controls.Add(Me.pnlDTMF_Encode)
        Me.pnlEncode.Location = New System.Drawing.Point(3, 293)
        Me.pnlEncode.Name = "pnlEncode"
        Me.pnlEncode.Size = New System.Drawing.Size(518, 285)
        Me.pnlEncode.TabIndex = 2
        '
        'lbl2Tone_Encode
        '
        Me.lbl2Tone_Encode.AutoSize = True
        Me.lbl2Tone_Encode.Location = New System.Drawing.Point(25, 9)
        Me.lbl2Tone_Encode.Name = "lbl2Tone_Encode"
        Me.lbl2Tone_Encode.Size = New System.Drawing.Size(41, 13)
        Me.lbl2Tone_Encode.TabIndex = 56
        Me.lbl2Tone_Encode.Text = "2-Tone"
        '
        'lblDTMF_Encode
        '
        Me.lblDTMF_Encode.AutoSize = True
        Me.lblDTMF_Encode.Location = New System.Drawing.Point(25, 159)
        Me.lblDTMF_Encode.Name = "lblDTMF_Encode"
        Me.lblDTMF_Encode.Size = New System.Drawing.Size(85, 13)
        Me.lblDTMF_Encode.TabIndex = 55
        Me.lblDTMF_Encode.Text = "DTMF or Sellcall"
        '
        'pnlDecode
        '
        Me.pnlDecode.Controls.Add(Me.chkDisableRingToneEnable)
        Me.pnlDecode.Controls.Add(Me.chkSQ_Chan_Sel)
        Me.pnlDecode.Controls.Add(Me.chkAutoReset)
        Me.pnlDecode.Controls.Add(Me.rtbResetTime)
        Me.pnlDecode.Controls.Add(Me._lblMain_2)
        Me.pnlDecode.Controls.Add(Me._LblUOM_0)
        Me.pnlDecode.Controls.Add(Me.chkRingToneEnable)
        Me.pnlDecode.Controls.Add(Me.chkAllCall)
        Me.pnlDecode.Controls.Add(Me.chkGroupCall)
        Me.pnlDecode.Controls.Add(Me.ChkDecod_w_Subtone)
        Me.pnlDecode.Controls.Add(Me.chkMonTrip)
        Me.pnlDecode.Controls.Add(Me.chkTranspond)
        Me.pnlDecode.Controls.Add(Me.pnlDTMFDecode1)
        Me.pnlDecode.Controls.Add(Me.pnl2ToneDecode1)
        Me.pnlDecode.Location = New System.Drawing.Point(3, 3)
        Me.pnlDecode.Name = "pnlDecode"
        Me.pnlDecode.Size = New System.Drawing.Size(546, 284)
        Me.pnlDecode.TabIndex = 0
        '
        'chkDisableRingToneEnable
        '
        Me.chkDisableRingToneEnable.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkDisableRingToneEnable.AutoSize = True
        Me.chkDisableRingToneEnable.BackColor = System.Drawing.SystemColors.Control
        Me.chkDisableRingToneEnable.Checked = True
        Me.chkDisableRingToneEnable.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDisableRingToneEnable.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDisableRingToneEnable.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDisableRingToneEnable.Location = New System.Drawing.Point(371, 41)
        Me.chkDisableRingToneEnable.Name = "chkDisableRingToneEnable"
        Me.chkDisableRingToneEnable.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDisableRingToneEnable.Size = New System.Drawing.Size(162, 17)
        Me.chkDisableRingToneEnable.TabIndex = 505
        Me.chkDisableRingToneEnable.Text = "Disable Reminder Ring Tone"
        Me.chkDisableRingToneEnable.UseVisualStyleBackColor = False
        '
        'chkSQ_Chan_Sel
        '
        Me.chkSQ_Chan_Sel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkSQ_Chan_Sel.AutoSize = True
        Me.chkSQ_Chan_Sel.BackColor = System.Drawing.SystemColors.Control
        Me.chkSQ_Chan_Sel.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkSQ_Chan_Sel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSQ_Chan_Sel.Location = New System.Drawing.Point(371, 207)
        Me.chkSQ_Chan_Sel.Name = "chkSQ_Chan_Sel"
        Me.chkSQ_Chan_Sel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkSQ_Chan_Sel.Size = New System.Drawing.Size(155, 17)
        Me.chkSQ_Chan_Sel.TabIndex = 6
        Me.chkSQ_Chan_Sel.Text = "Squelch on Channel Select"
        Me.chkSQ_Chan_Sel.UseVisualStyleBackColor = False
        '
        'chkAutoReset
        '
        Me.chkAutoReset.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkAutoReset.AutoSize = True
        Me.chkAutoReset.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutoReset.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkAutoReset.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkAutoReset.Location = New System.Drawing.Point(371, 235)
        Me.chkAutoReset.Name = "chkAutoReset"
        Me.chkAutoReset.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkAutoReset.Size = New System.Drawing.Size(79, 17)
        Me.chkAutoReset.TabIndex = 7
        Me.chkAutoReset.Text = "Auto Reset"
        Me.chkAutoReset.UseVisualStyleBackColor = False
        '
        'rtbResetTime
        '
        Me.rtbResetTime.AccessibleName = "Reset Time"
        Me.rtbResetTime.Location = New System.Drawing.Point(438, 260)
        Me.rtbResetTime.MaxLength = 3
        Me.rtbResetTime.Name = "rtbResetTime"
        Me.rtbResetTime.Size = New System.Drawing.Size(47, 20)
        Me.rtbResetTime.TabIndex = 8
        Me.rtbResetTime.Tag = "I|5|255|"
        Me.rtbResetTime.Text = "10"
        '
        '_lblMain_2
        '
        Me._lblMain_2.AutoSize = True
        Me._lblMain_2.BackColor = System.Drawing.SystemColors.Control
        Me._lblMain_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMain_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMain_2.Location = New System.Drawing.Point(368, 263)
        Me._lblMain_2.Name = "_lblMain_2"
        Me._lblMain_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMain_2.Size = New System.Drawing.Size(64, 13)
        Me._lblMain_2.TabIndex = 504
        Me._lblMain_2.Text = "Reset Time:"
        '
        '_LblUOM_0
        '
        Me._LblUOM_0.AutoSize = True
        Me._LblUOM_0.BackColor = System.Drawing.SystemColors.Control
        Me._LblUOM_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._LblUOM_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._LblUOM_0.Location = New System.Drawing.Point(491, 264)
        Me._LblUOM_0.Name = "_LblUOM_0"
        Me._LblUOM_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LblUOM_0.Size = New System.Drawing.Size(24, 13)
        Me._LblUOM_0.TabIndex = 8
        Me._LblUOM_0.Text = "sec"
        '
        'pnlDTMFDecode1
        '
        Me.pnlDTMFDecode1.Controls.Add(Me.lblDTMFDecode2)
        Me.pnlDTMFDecode1.Controls.Add(Me.pnlDTMFDecode2)
        Me.pnlDTMFDecode1.Location = New System.Drawing.Point(11, 137)
        Me.pnlDTMFDecode1.Name = "pnlDTMFDecode1"
        Me.pnlDTMFDecode1.Size = New System.Drawing.Size(344, 128)
        Me.pnlDTMFDecode1.TabIndex = 60
        '
        'lblDTMFDecode2
        '
        Me.lblDTMFDecode2.AutoSize = True
        Me.lblDTMFDecode2.Location = New System.Drawing.Point(16, 3)
        Me.lblDTMFDecode2.Name = "lblDTMFDecode2"
        Me.lblDTMFDecode2.Size = New System.Drawing.Size(85, 13)
        Me.lblDTMFDecode2.TabIndex = 57
        Me.lblDTMFDecode2.Text = "DTMF or Sellcall"
        '
        'pnl2ToneDecode1
        '
        Me.pnl2ToneDecode1.Controls.Add(Me.lbl2ToneDecode2)
        Me.pnl2ToneDecode1.Controls.Add(Me.pnl2ToneDecode2)
        Me.pnl2ToneDecode1.Location = New System.Drawing.Point(11, 8)
        Me.pnl2ToneDecode1.Name = "pnl2ToneDecode1"
        Me.pnl2ToneDecode1.Size = New System.Drawing.Size(344, 120)
        Me.pnl2ToneDecode1.TabIndex = 59
        '
        'lbl2ToneDecode2
        '
        Me.lbl2ToneDecode2.AutoSize = True
        Me.lbl2ToneDecode2.Location = New System.Drawing.Point(16, 0)
        Me.lbl2ToneDecode2.Name = "lbl2ToneDecode2"
        Me.lbl2ToneDecode2.Size = New System.Drawing.Size(41, 13)
        Me.lbl2ToneDecode2.TabIndex = 58
        Me.lbl2ToneDecode2.Text = "2-Tone"
        '
        'pnlSigOptions
        '
        Me.pnlSigOptions.Controls.Add(Me.rbSelcall)
        Me.pnlSigOptions.Controls.Add(Me.rbDTMF)
        Me.pnlSigOptions.Controls.Add(Me.rb2Tone)
        Me.pnlSigOptions.Enabled = False
        Me.pnlSigOptions.Location = New System.Drawing.Point(671, 24)
        Me.pnlSigOptions.Name = "pnlSigOptions"
        Me.pnlSigOptions.Size = New System.Drawing.Size(216, 26)
        Me.pnlSigOptions.TabIndex = 0
        '
        'rbSelcall
        '
        Me.rbSelcall.AccessibleDescription = "Selcall"
        Me.rbSelcall.AutoSize = True
        Me.rbSelcall.Location = New System.Drawing.Point(153, 3)
        Me.rbSelcall.Name = "rbSelcall"
        Me.rbSelcall.Size = New System.Drawing.Size(56, 17)
        Me.rbSelcall.TabIndex = 2
        Me.rbSelcall.TabStop = True
        Me.rbSelcall.Text = "Selcall"
        Me.rbSelcall.UseVisualStyleBackColor = True
        '
        'rbDTMF
        '
        Me.rbDTMF.AccessibleDescription = "DTMF"
        Me.rbDTMF.AutoSize = True
        Me.rbDTMF.Location = New System.Drawing.Point(80, 3)
        Me.rbDTMF.Name = "rbDTMF"
        Me.rbDTMF.Size = New System.Drawing.Size(55, 17)
        Me.rbDTMF.TabIndex = 1
        Me.rbDTMF.TabStop = True
        Me.rbDTMF.Text = "DTMF"
        Me.rbDTMF.UseVisualStyleBackColor = True
        '
        'rb2Tone
        '
        Me.rb2Tone.AutoSize = True
        Me.rb2Tone.Location = New System.Drawing.Point(3, 3)
        Me.rb2Tone.Name = "rb2Tone"
        Me.rb2Tone.Size = New System.Drawing.Size(59, 17)
        Me.rb2Tone.TabIndex = 0
        Me.rb2Tone.TabStop = True
        Me.rb2Tone.Text = "2-Tone"
        Me.rb2Tone.UseVisualStyleBackColor = True
        '
        'flpDigital_Analog
        '
        Me.flpDigital_Analog.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.flpDigital_Analog.Controls.Add(Me.pnlDigital)
        Me.flpDigital_Analog.Enabled = False
        Me.flpDigital_Analog.Location = New System.Drawing.Point(693, 68)
        Me.flpDigital_Analog.Name = "flpDigital_Analog"
        Me.flpDigital_Analog.Size = New System.Drawing.Size(431, 252)
        Me.flpDigital_Analog.TabIndex = 4
        '
        'pnlDigital
        '
        Me.pnlDigital.Controls.Add(Me.pnlDigitalSecondary)
        Me.pnlDigital.Controls.Add(Me.pnlDigitalPrimary)
        Me.pnlDigital.Location = New System.Drawing.Point(3, 3)
        Me.pnlDigital.Name = "pnlDigital"
        Me.pnlDigital.Size = New System.Drawing.Size(428, 240)
        Me.pnlDigital.TabIndex = 35
        '
        'pnlDigitalSecondary
        '
        Me.pnlDigitalSecondary.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlDigitalSecondary.Controls.Add(Me.chkDigSecRingToneEnable)
        Me.pnlDigitalSecondary.Controls.Add(Me.chkDigSecTranspond)
        Me.pnlDigitalSecondary.Controls.Add(Me.lblDigitalSecondary)
        Me.pnlDigitalSecondary.Controls.Add(Me.rtbDigitalSecondary)
        Me.pnlDigitalSecondary.Location = New System.Drawing.Point(0, 122)
        Me.pnlDigitalSecondary.Name = "pnlDigitalSecondary"
        Me.pnlDigitalSecondary.Size = New System.Drawing.Size(422, 58)
        Me.pnlDigitalSecondary.TabIndex = 54
        '
        'chkDigSecRingToneEnable
        '
        Me.chkDigSecRingToneEnable.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkDigSecRingToneEnable.AutoSize = True
        Me.chkDigSecRingToneEnable.BackColor = System.Drawing.SystemColors.Control
        Me.chkDigSecRingToneEnable.Checked = True
        Me.chkDigSecRingToneEnable.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDigSecRingToneEnable.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDigSecRingToneEnable.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDigSecRingToneEnable.Location = New System.Drawing.Point(303, 14)
        Me.chkDigSecRingToneEnable.Name = "chkDigSecRingToneEnable"
        Me.chkDigSecRingToneEnable.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDigSecRingToneEnable.Size = New System.Drawing.Size(112, 17)
        Me.chkDigSecRingToneEnable.TabIndex = 57
        Me.chkDigSecRingToneEnable.Text = "Ring Tone Enable"
        Me.chkDigSecRingToneEnable.UseVisualStyleBackColor = False
        '
        'chkDigSecTranspond
        '
        Me.chkDigSecTranspond.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkDigSecTranspond.AutoSize = True
        Me.chkDigSecTranspond.BackColor = System.Drawing.SystemColors.Control
        Me.chkDigSecTranspond.Checked = True
        Me.chkDigSecTranspond.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDigSecTranspond.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDigSecTranspond.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDigSecTranspond.Location = New System.Drawing.Point(303, 37)
        Me.chkDigSecTranspond.Name = "chkDigSecTranspond"
        Me.chkDigSecTranspond.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDigSecTranspond.Size = New System.Drawing.Size(77, 17)
        Me.chkDigSecTranspond.TabIndex = 58
        Me.chkDigSecTranspond.Text = "Transpond"
        Me.chkDigSecTranspond.UseVisualStyleBackColor = False
        '
        'lblDigitalSecondary
        '
        Me.lblDigitalSecondary.AutoSize = True
        Me.lblDigitalSecondary.Location = New System.Drawing.Point(15, 16)
        Me.lblDigitalSecondary.Name = "lblDigitalSecondary"
        Me.lblDigitalSecondary.Size = New System.Drawing.Size(155, 13)
        Me.lblDigitalSecondary.TabIndex = 52
        Me.lblDigitalSecondary.Text = "RX Individual Relay Deactivate"
        '
        'rtbDigitalSecondary
        '
        Me.rtbDigitalSecondary.Location = New System.Drawing.Point(243, 12)
        Me.rtbDigitalSecondary.MaxLength = 5
        Me.rtbDigitalSecondary.Name = "rtbDigitalSecondary"
        Me.rtbDigitalSecondary.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbDigitalSecondary.Size = New System.Drawing.Size(50, 20)
        Me.rtbDigitalSecondary.TabIndex = 51
        Me.rtbDigitalSecondary.Tag = "I|1|65519|"
        Me.rtbDigitalSecondary.Text = "1"
        '
        'pnlDigitalPrimary
        '
        Me.pnlDigitalPrimary.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlDigitalPrimary.Controls.Add(Me.chkDigPriRingToneEnable)
        Me.pnlDigitalPrimary.Controls.Add(Me.chkDigPriTranspond)
        Me.pnlDigitalPrimary.Controls.Add(Me.lblDigitalPrimary)
        Me.pnlDigitalPrimary.Controls.Add(Me.rtbDigitalPrimary)
        Me.pnlDigitalPrimary.Location = New System.Drawing.Point(0, 34)
        Me.pnlDigitalPrimary.Name = "pnlDigitalPrimary"
        Me.pnlDigitalPrimary.Size = New System.Drawing.Size(422, 58)
        Me.pnlDigitalPrimary.TabIndex = 53
        '
        'chkDigPriRingToneEnable
        '
        Me.chkDigPriRingToneEnable.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkDigPriRingToneEnable.AutoSize = True
        Me.chkDigPriRingToneEnable.BackColor = System.Drawing.SystemColors.Control
        Me.chkDigPriRingToneEnable.Checked = True
        Me.chkDigPriRingToneEnable.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDigPriRingToneEnable.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDigPriRingToneEnable.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDigPriRingToneEnable.Location = New System.Drawing.Point(304, 11)
        Me.chkDigPriRingToneEnable.Name = "chkDigPriRingToneEnable"
        Me.chkDigPriRingToneEnable.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDigPriRingToneEnable.Size = New System.Drawing.Size(112, 17)
        Me.chkDigPriRingToneEnable.TabIndex = 55
        Me.chkDigPriRingToneEnable.Text = "Ring Tone Enable"
        Me.chkDigPriRingToneEnable.UseVisualStyleBackColor = False
        '
        'chkDigPriTranspond
        '
        Me.chkDigPriTranspond.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkDigPriTranspond.AutoSize = True
        Me.chkDigPriTranspond.BackColor = System.Drawing.SystemColors.Control
        Me.chkDigPriTranspond.Checked = True
        Me.chkDigPriTranspond.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDigPriTranspond.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDigPriTranspond.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDigPriTranspond.Location = New System.Drawing.Point(304, 34)
        Me.chkDigPriTranspond.Name = "chkDigPriTranspond"
        Me.chkDigPriTranspond.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDigPriTranspond.Size = New System.Drawing.Size(77, 17)
        Me.chkDigPriTranspond.TabIndex = 56
        Me.chkDigPriTranspond.Text = "Transpond"
        Me.chkDigPriTranspond.UseVisualStyleBackColor = False
        '
        'lblDigitalPrimary
        '
        Me.lblDigitalPrimary.AutoSize = True
        Me.lblDigitalPrimary.Location = New System.Drawing.Point(15, 15)
        Me.lblDigitalPrimary.Name = "lblDigitalPrimary"
        Me.lblDigitalPrimary.Size = New System.Drawing.Size(142, 13)
        Me.lblDigitalPrimary.TabIndex = 48
        Me.lblDigitalPrimary.Text = "RX Individual Relay Activate"
        '
        'rtbDigitalPrimary
        '
        Me.rtbDigitalPrimary.Location = New System.Drawing.Point(243, 12)
        Me.rtbDigitalPrimary.MaxLength = 5
        Me.rtbDigitalPrimary.Name = "rtbDigitalPrimary"
        Me.rtbDigitalPrimary.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbDigitalPrimary.Size = New System.Drawing.Size(50, 20)
        Me.rtbDigitalPrimary.TabIndex = 47
        Me.rtbDigitalPrimary.Tag = "I|1|65519|"
        Me.rtbDigitalPrimary.Text = "1"
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.pnlDecode)
        Me.FlowLayoutPanel1.Controls.Add(Me.pnlEncode)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(4, 43)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(560, 289)
        Me.FlowLayoutPanel1.TabIndex = 21
        '
        'Timer1
        '
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(421, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 58
        Me.Label1.Text = "Label1"
        Me.Label1.Visible = False
        '
        'frmAdvancedOpt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(565, 379)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdDone)
        Me.Controls.Add(Me.lblModel)
        Me.Controls.Add(Me.lblCustID)
        Me.Controls.Add(Me.pnlSigOptions)
        Me.Controls.Add(Me.flpDigital_Analog)
        Me.Controls.Add(Me.ChkRingToneEn)
        Me.Controls.Add(Me.ChkDecod_w_SubtoneTurnOff)
        Me.Controls.Add(Me.ChkTranspondTurnOff)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(11, 59)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAdvancedOpt"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Additional Options"
        Me.pnlDTMFDecode2.ResumeLayout(False)
        Me.pnlDTMFDecode2.PerformLayout()
        Me.pnl2ToneDecode2.ResumeLayout(False)
        Me.pnl2ToneDecode2.PerformLayout()
        Me.pnlPrimaryTones.ResumeLayout(False)
        Me.pnlPrimaryTones.PerformLayout()
        Me.pnlDTMF_Encode.ResumeLayout(False)
        Me.pnlDTMF_Encode.PerformLayout()
        Me.pnl2Tone.ResumeLayout(False)
        Me.pnl2Tone.PerformLayout()
        Me.pnlSecondaryTones.ResumeLayout(False)
        Me.pnlSecondaryTones.PerformLayout()
        Me.pnlEncode.ResumeLayout(False)
        Me.pnlEncode.PerformLayout()
        Me.pnlDecode.ResumeLayout(False)
        Me.pnlDecode.PerformLayout()
        Me.pnlDTMFDecode1.ResumeLayout(False)
        Me.pnlDTMFDecode1.PerformLayout()
        Me.pnl2ToneDecode1.ResumeLayout(False)
        Me.pnl2ToneDecode1.PerformLayout()
        Me.pnlSigOptions.ResumeLayout(False)
        Me.pnlSigOptions.PerformLayout()
        Me.flpDigital_Analog.ResumeLayout(False)
        Me.pnlDigital.ResumeLayout(False)
        Me.pnlDigitalSecondary.ResumeLayout(False)
        Me.pnlDigitalSecondary.PerformLayout()
        Me.pnlDigitalPrimary.ResumeLayout(False)
        Me.pnlDigitalPrimary.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
