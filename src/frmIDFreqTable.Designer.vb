<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIDFreqTable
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
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lblModel As System.Windows.Forms.Label
    Friend WithEvents lblCustID As System.Windows.Forms.Label
    Friend WithEvents fraTones As System.Windows.Forms.GroupBox
    Friend WithEvents lblTone0 As System.Windows.Forms.Label
    Friend WithEvents rtbTone0 As System.Windows.Forms.RichTextBox
    Friend WithEvents lblTone1 As System.Windows.Forms.Label
    Friend WithEvents rtbTone1 As System.Windows.Forms.RichTextBox
    Friend WithEvents lblTone2 As System.Windows.Forms.Label
    Friend WithEvents rtbTone2 As System.Windows.Forms.RichTextBox
    Friend WithEvents lblTone3 As System.Windows.Forms.Label
    Friend WithEvents rtbTone3 As System.Windows.Forms.RichTextBox
    Friend WithEvents lblTone4 As System.Windows.Forms.Label
    Friend WithEvents rtbTone4 As System.Windows.Forms.RichTextBox
    Friend WithEvents lblTone5 As System.Windows.Forms.Label
    Friend WithEvents rtbTone5 As System.Windows.Forms.RichTextBox
    Friend WithEvents lblTone6 As System.Windows.Forms.Label
    Friend WithEvents rtbTone6 As System.Windows.Forms.RichTextBox
    Friend WithEvents lblTone7 As System.Windows.Forms.Label
    Friend WithEvents rtbTone7 As System.Windows.Forms.RichTextBox
    Friend WithEvents lblTone8 As System.Windows.Forms.Label
    Friend WithEvents rtbTone8 As System.Windows.Forms.RichTextBox
    Friend WithEvents lblTone9 As System.Windows.Forms.Label
    Friend WithEvents rtbTone9 As System.Windows.Forms.RichTextBox
    Friend WithEvents lblTone10 As System.Windows.Forms.Label
    Friend WithEvents rtbTone10 As System.Windows.Forms.RichTextBox
    Friend WithEvents lblTone11 As System.Windows.Forms.Label
    Friend WithEvents rtbTone11 As System.Windows.Forms.RichTextBox
    Friend WithEvents lblTone12 As System.Windows.Forms.Label
    Friend WithEvents rtbTone12 As System.Windows.Forms.RichTextBox
    Friend WithEvents lblTone13 As System.Windows.Forms.Label
    Friend WithEvents rtbTone13 As System.Windows.Forms.RichTextBox
    Friend WithEvents lblTone14 As System.Windows.Forms.Label
    Friend WithEvents rtbTone14 As System.Windows.Forms.RichTextBox
    Friend WithEvents fraTiming As System.Windows.Forms.GroupBox
    Friend WithEvents lblIDDelay As System.Windows.Forms.Label
    Friend WithEvents rtbIDDelay As System.Windows.Forms.RichTextBox
    Friend WithEvents lblIDDelayUOM As System.Windows.Forms.Label
    Friend WithEvents lblIDDuration As System.Windows.Forms.Label
    Friend WithEvents rtbIDDuration As System.Windows.Forms.RichTextBox
    Friend WithEvents lblIDDurationUOM As System.Windows.Forms.Label
    Friend WithEvents cmdDefaults As System.Windows.Forms.Button
    Friend WithEvents cmdDone As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblModel = New System.Windows.Forms.Label
        Me.lblCustID = New System.Windows.Forms.Label
        Me.fraTones = New System.Windows.Forms.GroupBox
        Me.lblTone0 = New System.Windows.Forms.Label
        Me.rtbTone0 = New System.Windows.Forms.RichTextBox
        Me.lblTone1 = New System.Windows.Forms.Label
        Me.rtbTone1 = New System.Windows.Forms.RichTextBox
        Me.lblTone2 = New System.Windows.Forms.Label
        Me.rtbTone2 = New System.Windows.Forms.RichTextBox
        Me.lblTone3 = New System.Windows.Forms.Label
        Me.rtbTone3 = New System.Windows.Forms.RichTextBox
        Me.lblTone4 = New System.Windows.Forms.Label
        Me.rtbTone4 = New System.Windows.Forms.RichTextBox
        Me.lblTone5 = New System.Windows.Forms.Label
        Me.rtbTone5 = New System.Windows.Forms.RichTextBox
        Me.lblTone6 = New System.Windows.Forms.Label
        Me.rtbTone6 = New System.Windows.Forms.RichTextBox
        Me.lblTone7 = New System.Windows.Forms.Label
        Me.rtbTone7 = New System.Windows.Forms.RichTextBox
        Me.lblTone8 = New System.Windows.Forms.Label
        Me.rtbTone8 = New System.Windows.Forms.RichTextBox
        Me.lblTone9 = New System.Windows.Forms.Label
        Me.rtbTone9 = New System.Windows.Forms.RichTextBox
        Me.lblTone10 = New System.Windows.Forms.Label
        Me.rtbTone10 = New System.Windows.Forms.RichTextBox
        Me.lblTone11 = New System.Windows.Forms.Label
        Me.rtbTone11 = New System.Windows.Forms.RichTextBox
        Me.lblTone12 = New System.Windows.Forms.Label
        Me.rtbTone12 = New System.Windows.Forms.RichTextBox
        Me.lblTone13 = New System.Windows.Forms.Label
        Me.rtbTone13 = New System.Windows.Forms.RichTextBox
        Me.lblTone14 = New System.Windows.Forms.Label
        Me.rtbTone14 = New System.Windows.Forms.RichTextBox
        Me.fraTiming = New System.Windows.Forms.GroupBox
        Me.lblIDDelay = New System.Windows.Forms.Label
        Me.rtbIDDelay = New System.Windows.Forms.RichTextBox
        Me.lblIDDelayUOM = New System.Windows.Forms.Label
        Me.lblIDDuration = New System.Windows.Forms.Label
        Me.rtbIDDuration = New System.Windows.Forms.RichTextBox
        Me.lblIDDurationUOM = New System.Windows.Forms.Label
        Me.cmdDefaults = New System.Windows.Forms.Button
        Me.cmdDone = New System.Windows.Forms.Button
        Me.fraTones.SuspendLayout()
        Me.fraTiming.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 8000
        Me.ToolTip1.InitialDelay = 500
        Me.ToolTip1.ReshowDelay = 100
        '
        'lblModel
        '
        Me.lblModel.AutoSize = True
        Me.lblModel.Location = New System.Drawing.Point(12, 9)
        Me.lblModel.Name = "lblModel"
        Me.lblModel.Size = New System.Drawing.Size(39, 13)
        Me.lblModel.TabIndex = 0
        Me.lblModel.Text = "Model:"
        '
        'lblCustID
        '
        Me.lblCustID.AutoSize = True
        Me.lblCustID.Location = New System.Drawing.Point(12, 30)
        Me.lblCustID.Name = "lblCustID"
        Me.lblCustID.Size = New System.Drawing.Size(68, 13)
        Me.lblCustID.TabIndex = 1
        Me.lblCustID.Text = "Customer ID:"
        '
        'fraTones
        '
        Me.fraTones.Controls.Add(Me.lblTone0)
        Me.fraTones.Controls.Add(Me.rtbTone0)
        Me.fraTones.Controls.Add(Me.lblTone1)
        Me.fraTones.Controls.Add(Me.rtbTone1)
        Me.fraTones.Controls.Add(Me.lblTone2)
        Me.fraTones.Controls.Add(Me.rtbTone2)
        Me.fraTones.Controls.Add(Me.lblTone3)
        Me.fraTones.Controls.Add(Me.rtbTone3)
        Me.fraTones.Controls.Add(Me.lblTone4)
        Me.fraTones.Controls.Add(Me.rtbTone4)
        Me.fraTones.Controls.Add(Me.lblTone5)
        Me.fraTones.Controls.Add(Me.rtbTone5)
        Me.fraTones.Controls.Add(Me.lblTone6)
        Me.fraTones.Controls.Add(Me.rtbTone6)
        Me.fraTones.Controls.Add(Me.lblTone7)
        Me.fraTones.Controls.Add(Me.rtbTone7)
        Me.fraTones.Controls.Add(Me.lblTone8)
        Me.fraTones.Controls.Add(Me.rtbTone8)
        Me.fraTones.Controls.Add(Me.lblTone9)
        Me.fraTones.Controls.Add(Me.rtbTone9)
        Me.fraTones.Controls.Add(Me.lblTone10)
        Me.fraTones.Controls.Add(Me.rtbTone10)
        Me.fraTones.Controls.Add(Me.lblTone11)
        Me.fraTones.Controls.Add(Me.rtbTone11)
        Me.fraTones.Controls.Add(Me.lblTone12)
        Me.fraTones.Controls.Add(Me.rtbTone12)
        Me.fraTones.Controls.Add(Me.lblTone13)
        Me.fraTones.Controls.Add(Me.rtbTone13)
        Me.fraTones.Controls.Add(Me.lblTone14)
        Me.fraTones.Controls.Add(Me.rtbTone14)
        Me.fraTones.Location = New System.Drawing.Point(12, 56)
        Me.fraTones.Name = "fraTones"
        Me.fraTones.Size = New System.Drawing.Size(398, 180)
        Me.fraTones.TabIndex = 2
        Me.fraTones.TabStop = False
        Me.fraTones.Text = "Selcall Tones (Hz)"
        '
        'lblTone0
        '
        Me.lblTone0.AutoSize = True
        Me.lblTone0.Location = New System.Drawing.Point(14, 27)
        Me.lblTone0.Name = "lblTone0"
        Me.lblTone0.Size = New System.Drawing.Size(13, 13)
        Me.lblTone0.TabIndex = 0
        Me.lblTone0.Text = "0"
        '
        'rtbTone0
        '
        Me.rtbTone0.AccessibleName = "Selcall Tone 0"
        Me.rtbTone0.DetectUrls = False
        Me.rtbTone0.Location = New System.Drawing.Point(40, 24)
        Me.rtbTone0.MaxLength = 6
        Me.rtbTone0.Multiline = False
        Me.rtbTone0.Name = "rtbTone0"
        Me.rtbTone0.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbTone0.Size = New System.Drawing.Size(68, 20)
        Me.rtbTone0.TabIndex = 1
        Me.rtbTone0.Tag = "D|0|3000|"
        Me.rtbTone0.Text = "0"
        '
        'lblTone1
        '
        Me.lblTone1.AutoSize = True
        Me.lblTone1.Location = New System.Drawing.Point(14, 57)
        Me.lblTone1.Name = "lblTone1"
        Me.lblTone1.Size = New System.Drawing.Size(13, 13)
        Me.lblTone1.TabIndex = 2
        Me.lblTone1.Text = "1"
        '
        'rtbTone1
        '
        Me.rtbTone1.AccessibleName = "Selcall Tone 1"
        Me.rtbTone1.DetectUrls = False
        Me.rtbTone1.Location = New System.Drawing.Point(40, 54)
        Me.rtbTone1.MaxLength = 6
        Me.rtbTone1.Multiline = False
        Me.rtbTone1.Name = "rtbTone1"
        Me.rtbTone1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbTone1.Size = New System.Drawing.Size(68, 20)
        Me.rtbTone1.TabIndex = 3
        Me.rtbTone1.Tag = "D|0|3000|"
        Me.rtbTone1.Text = "0"
        '
        'lblTone2
        '
        Me.lblTone2.AutoSize = True
        Me.lblTone2.Location = New System.Drawing.Point(14, 87)
        Me.lblTone2.Name = "lblTone2"
        Me.lblTone2.Size = New System.Drawing.Size(13, 13)
        Me.lblTone2.TabIndex = 4
        Me.lblTone2.Text = "2"
        '
        'rtbTone2
        '
        Me.rtbTone2.AccessibleName = "Selcall Tone 2"
        Me.rtbTone2.DetectUrls = False
        Me.rtbTone2.Location = New System.Drawing.Point(40, 84)
        Me.rtbTone2.MaxLength = 6
        Me.rtbTone2.Multiline = False
        Me.rtbTone2.Name = "rtbTone2"
        Me.rtbTone2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbTone2.Size = New System.Drawing.Size(68, 20)
        Me.rtbTone2.TabIndex = 5
        Me.rtbTone2.Tag = "D|0|3000|"
        Me.rtbTone2.Text = "0"
        '
        'lblTone3
        '
        Me.lblTone3.AutoSize = True
        Me.lblTone3.Location = New System.Drawing.Point(14, 117)
        Me.lblTone3.Name = "lblTone3"
        Me.lblTone3.Size = New System.Drawing.Size(13, 13)
        Me.lblTone3.TabIndex = 6
        Me.lblTone3.Text = "3"
        '
        'rtbTone3
        '
        Me.rtbTone3.AccessibleName = "Selcall Tone 3"
        Me.rtbTone3.DetectUrls = False
        Me.rtbTone3.Location = New System.Drawing.Point(40, 114)
        Me.rtbTone3.MaxLength = 6
        Me.rtbTone3.Multiline = False
        Me.rtbTone3.Name = "rtbTone3"
        Me.rtbTone3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbTone3.Size = New System.Drawing.Size(68, 20)
        Me.rtbTone3.TabIndex = 7
        Me.rtbTone3.Tag = "D|0|3000|"
        Me.rtbTone3.Text = "0"
        '
        'lblTone4
        '
        Me.lblTone4.AutoSize = True
        Me.lblTone4.Location = New System.Drawing.Point(14, 147)
        Me.lblTone4.Name = "lblTone4"
        Me.lblTone4.Size = New System.Drawing.Size(13, 13)
        Me.lblTone4.TabIndex = 8
        Me.lblTone4.Text = "4"
        '
        'rtbTone4
        '
        Me.rtbTone4.AccessibleName = "Selcall Tone 4"
        Me.rtbTone4.DetectUrls = False
        Me.rtbTone4.Location = New System.Drawing.Point(40, 144)
        Me.rtbTone4.MaxLength = 6
        Me.rtbTone4.Multiline = False
        Me.rtbTone4.Name = "rtbTone4"
        Me.rtbTone4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbTone4.Size = New System.Drawing.Size(68, 20)
        Me.rtbTone4.TabIndex = 9
        Me.rtbTone4.Tag = "D|0|3000|"
        Me.rtbTone4.Text = "0"
        '
        'lblTone5
        '
        Me.lblTone5.AutoSize = True
        Me.lblTone5.Location = New System.Drawing.Point(142, 27)
        Me.lblTone5.Name = "lblTone5"
        Me.lblTone5.Size = New System.Drawing.Size(13, 13)
        Me.lblTone5.TabIndex = 10
        Me.lblTone5.Text = "5"
        '
        'rtbTone5
        '
        Me.rtbTone5.AccessibleName = "Selcall Tone 5"
        Me.rtbTone5.DetectUrls = False
        Me.rtbTone5.Location = New System.Drawing.Point(168, 24)
        Me.rtbTone5.MaxLength = 6
        Me.rtbTone5.Multiline = False
        Me.rtbTone5.Name = "rtbTone5"
        Me.rtbTone5.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbTone5.Size = New System.Drawing.Size(68, 20)
        Me.rtbTone5.TabIndex = 11
        Me.rtbTone5.Tag = "D|0|3000|"
        Me.rtbTone5.Text = "0"
        '
        'lblTone6
        '
        Me.lblTone6.AutoSize = True
        Me.lblTone6.Location = New System.Drawing.Point(142, 57)
        Me.lblTone6.Name = "lblTone6"
        Me.lblTone6.Size = New System.Drawing.Size(13, 13)
        Me.lblTone6.TabIndex = 12
        Me.lblTone6.Text = "6"
        '
        'rtbTone6
        '
        Me.rtbTone6.AccessibleName = "Selcall Tone 6"
        Me.rtbTone6.DetectUrls = False
        Me.rtbTone6.Location = New System.Drawing.Point(168, 54)
        Me.rtbTone6.MaxLength = 6
        Me.rtbTone6.Multiline = False
        Me.rtbTone6.Name = "rtbTone6"
        Me.rtbTone6.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbTone6.Size = New System.Drawing.Size(68, 20)
        Me.rtbTone6.TabIndex = 13
        Me.rtbTone6.Tag = "D|0|3000|"
        Me.rtbTone6.Text = "0"
        '
        'lblTone7
        '
        Me.lblTone7.AutoSize = True
        Me.lblTone7.Location = New System.Drawing.Point(142, 87)
        Me.lblTone7.Name = "lblTone7"
        Me.lblTone7.Size = New System.Drawing.Size(13, 13)
        Me.lblTone7.TabIndex = 14
        Me.lblTone7.Text = "7"
        '
        'rtbTone7
        '
        Me.rtbTone7.AccessibleName = "Selcall Tone 7"
        Me.rtbTone7.DetectUrls = False
        Me.rtbTone7.Location = New System.Drawing.Point(168, 84)
        Me.rtbTone7.MaxLength = 6
        Me.rtbTone7.Multiline = False
        Me.rtbTone7.Name = "rtbTone7"
        Me.rtbTone7.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbTone7.Size = New System.Drawing.Size(68, 20)
        Me.rtbTone7.TabIndex = 15
        Me.rtbTone7.Tag = "D|0|3000|"
        Me.rtbTone7.Text = "0"
        '
        'lblTone8
        '
        Me.lblTone8.AutoSize = True
        Me.lblTone8.Location = New System.Drawing.Point(142, 117)
        Me.lblTone8.Name = "lblTone8"
        Me.lblTone8.Size = New System.Drawing.Size(13, 13)
        Me.lblTone8.TabIndex = 16
        Me.lblTone8.Text = "8"
        '
        'rtbTone8
        '
        Me.rtbTone8.AccessibleName = "Selcall Tone 8"
        Me.rtbTone8.DetectUrls = False
        Me.rtbTone8.Location = New System.Drawing.Point(168, 114)
        Me.rtbTone8.MaxLength = 6
        Me.rtbTone8.Multiline = False
        Me.rtbTone8.Name = "rtbTone8"
        Me.rtbTone8.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbTone8.Size = New System.Drawing.Size(68, 20)
        Me.rtbTone8.TabIndex = 17
        Me.rtbTone8.Tag = "D|0|3000|"
        Me.rtbTone8.Text = "0"
        '
        'lblTone9
        '
        Me.lblTone9.AutoSize = True
        Me.lblTone9.Location = New System.Drawing.Point(142, 147)
        Me.lblTone9.Name = "lblTone9"
        Me.lblTone9.Size = New System.Drawing.Size(13, 13)
        Me.lblTone9.TabIndex = 18
        Me.lblTone9.Text = "9"
        '
        'rtbTone9
        '
        Me.rtbTone9.AccessibleName = "Selcall Tone 9"
        Me.rtbTone9.DetectUrls = False
        Me.rtbTone9.Location = New System.Drawing.Point(168, 144)
        Me.rtbTone9.MaxLength = 6
        Me.rtbTone9.Multiline = False
        Me.rtbTone9.Name = "rtbTone9"
        Me.rtbTone9.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbTone9.Size = New System.Drawing.Size(68, 20)
        Me.rtbTone9.TabIndex = 19
        Me.rtbTone9.Tag = "D|0|3000|"
        Me.rtbTone9.Text = "0"
        '
        'lblTone10
        '
        Me.lblTone10.AutoSize = True
        Me.lblTone10.Location = New System.Drawing.Point(270, 27)
        Me.lblTone10.Name = "lblTone10"
        Me.lblTone10.Size = New System.Drawing.Size(13, 13)
        Me.lblTone10.TabIndex = 20
        Me.lblTone10.Text = "A"
        '
        'rtbTone10
        '
        Me.rtbTone10.AccessibleName = "Selcall Tone A"
        Me.rtbTone10.DetectUrls = False
        Me.rtbTone10.Location = New System.Drawing.Point(296, 24)
        Me.rtbTone10.MaxLength = 6
        Me.rtbTone10.Multiline = False
        Me.rtbTone10.Name = "rtbTone10"
        Me.rtbTone10.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbTone10.Size = New System.Drawing.Size(68, 20)
        Me.rtbTone10.TabIndex = 21
        Me.rtbTone10.Tag = "D|0|3000|"
        Me.rtbTone10.Text = "0"
        '
        'lblTone11
        '
        Me.lblTone11.AutoSize = True
        Me.lblTone11.Location = New System.Drawing.Point(270, 57)
        Me.lblTone11.Name = "lblTone11"
        Me.lblTone11.Size = New System.Drawing.Size(13, 13)
        Me.lblTone11.TabIndex = 22
        Me.lblTone11.Text = "B"
        '
        'rtbTone11
        '
        Me.rtbTone11.AccessibleName = "Selcall Tone B"
        Me.rtbTone11.DetectUrls = False
        Me.rtbTone11.Location = New System.Drawing.Point(296, 54)
        Me.rtbTone11.MaxLength = 6
        Me.rtbTone11.Multiline = False
        Me.rtbTone11.Name = "rtbTone11"
        Me.rtbTone11.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbTone11.Size = New System.Drawing.Size(68, 20)
        Me.rtbTone11.TabIndex = 23
        Me.rtbTone11.Tag = "D|0|3000|"
        Me.rtbTone11.Text = "0"
        '
        'lblTone12
        '
        Me.lblTone12.AutoSize = True
        Me.lblTone12.Location = New System.Drawing.Point(270, 87)
        Me.lblTone12.Name = "lblTone12"
        Me.lblTone12.Size = New System.Drawing.Size(13, 13)
        Me.lblTone12.TabIndex = 24
        Me.lblTone12.Text = "C"
        '
        'rtbTone12
        '
        Me.rtbTone12.AccessibleName = "Selcall Tone C"
        Me.rtbTone12.DetectUrls = False
        Me.rtbTone12.Location = New System.Drawing.Point(296, 84)
        Me.rtbTone12.MaxLength = 6
        Me.rtbTone12.Multiline = False
        Me.rtbTone12.Name = "rtbTone12"
        Me.rtbTone12.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbTone12.Size = New System.Drawing.Size(68, 20)
        Me.rtbTone12.TabIndex = 25
        Me.rtbTone12.Tag = "D|0|3000|"
        Me.rtbTone12.Text = "0"
        '
        'lblTone13
        '
        Me.lblTone13.AutoSize = True
        Me.lblTone13.Location = New System.Drawing.Point(270, 117)
        Me.lblTone13.Name = "lblTone13"
        Me.lblTone13.Size = New System.Drawing.Size(13, 13)
        Me.lblTone13.TabIndex = 26
        Me.lblTone13.Text = "D"
        '
        'rtbTone13
        '
        Me.rtbTone13.AccessibleName = "Selcall Tone D"
        Me.rtbTone13.DetectUrls = False
        Me.rtbTone13.Location = New System.Drawing.Point(296, 114)
        Me.rtbTone13.MaxLength = 6
        Me.rtbTone13.Multiline = False
        Me.rtbTone13.Name = "rtbTone13"
        Me.rtbTone13.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbTone13.Size = New System.Drawing.Size(68, 20)
        Me.rtbTone13.TabIndex = 27
        Me.rtbTone13.Tag = "D|0|3000|"
        Me.rtbTone13.Text = "0"
        '
        'lblTone14
        '
        Me.lblTone14.AutoSize = True
        Me.lblTone14.Location = New System.Drawing.Point(270, 147)
        Me.lblTone14.Name = "lblTone14"
        Me.lblTone14.Size = New System.Drawing.Size(13, 13)
        Me.lblTone14.TabIndex = 28
        Me.lblTone14.Text = "E"
        '
        'rtbTone14
        '
        Me.rtbTone14.AccessibleName = "Selcall Tone E"
        Me.rtbTone14.DetectUrls = False
        Me.rtbTone14.Location = New System.Drawing.Point(296, 144)
        Me.rtbTone14.MaxLength = 6
        Me.rtbTone14.Multiline = False
        Me.rtbTone14.Name = "rtbTone14"
        Me.rtbTone14.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbTone14.Size = New System.Drawing.Size(68, 20)
        Me.rtbTone14.TabIndex = 29
        Me.rtbTone14.Tag = "D|0|3000|"
        Me.rtbTone14.Text = "0"
        '
        'fraTiming
        '
        Me.fraTiming.Controls.Add(Me.lblIDDelay)
        Me.fraTiming.Controls.Add(Me.rtbIDDelay)
        Me.fraTiming.Controls.Add(Me.lblIDDelayUOM)
        Me.fraTiming.Controls.Add(Me.lblIDDuration)
        Me.fraTiming.Controls.Add(Me.rtbIDDuration)
        Me.fraTiming.Controls.Add(Me.lblIDDurationUOM)
        Me.fraTiming.Location = New System.Drawing.Point(12, 246)
        Me.fraTiming.Name = "fraTiming"
        Me.fraTiming.Size = New System.Drawing.Size(398, 84)
        Me.fraTiming.TabIndex = 3
        Me.fraTiming.TabStop = False
        Me.fraTiming.Text = "Timing"
        '
        'lblIDDelay
        '
        Me.lblIDDelay.AutoSize = True
        Me.lblIDDelay.Location = New System.Drawing.Point(14, 27)
        Me.lblIDDelay.Name = "lblIDDelay"
        Me.lblIDDelay.Size = New System.Drawing.Size(72, 13)
        Me.lblIDDelay.TabIndex = 0
        Me.lblIDDelay.Text = "Start Delay:"
        '
        'rtbIDDelay
        '
        Me.rtbIDDelay.AccessibleName = "Selcall Start Delay"
        Me.rtbIDDelay.DetectUrls = False
        Me.rtbIDDelay.Location = New System.Drawing.Point(200, 24)
        Me.rtbIDDelay.MaxLength = 4
        Me.rtbIDDelay.Multiline = False
        Me.rtbIDDelay.Name = "rtbIDDelay"
        Me.rtbIDDelay.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbIDDelay.Size = New System.Drawing.Size(56, 20)
        Me.rtbIDDelay.TabIndex = 1
        Me.rtbIDDelay.Tag = "D|0|7.96|"
        Me.rtbIDDelay.Text = "0"
        '
        'lblIDDelayUOM
        '
        Me.lblIDDelayUOM.AutoSize = True
        Me.lblIDDelayUOM.Location = New System.Drawing.Point(262, 27)
        Me.lblIDDelayUOM.Name = "lblIDDelayUOM"
        Me.lblIDDelayUOM.Size = New System.Drawing.Size(18, 13)
        Me.lblIDDelayUOM.TabIndex = 2
        Me.lblIDDelayUOM.Text = "sec"
        '
        'lblIDDuration
        '
        Me.lblIDDuration.AutoSize = True
        Me.lblIDDuration.Location = New System.Drawing.Point(14, 55)
        Me.lblIDDuration.Name = "lblIDDuration"
        Me.lblIDDuration.Size = New System.Drawing.Size(78, 13)
        Me.lblIDDuration.TabIndex = 3
        Me.lblIDDuration.Text = "Tone On Time:"
        '
        'rtbIDDuration
        '
        Me.rtbIDDuration.AccessibleName = "Selcall Tone On Time"
        Me.rtbIDDuration.DetectUrls = False
        Me.rtbIDDuration.Location = New System.Drawing.Point(200, 52)
        Me.rtbIDDuration.MaxLength = 3
        Me.rtbIDDuration.Multiline = False
        Me.rtbIDDuration.Name = "rtbIDDuration"
        Me.rtbIDDuration.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbIDDuration.Size = New System.Drawing.Size(56, 20)
        Me.rtbIDDuration.TabIndex = 4
        Me.rtbIDDuration.Tag = "I|0|255|"
        Me.rtbIDDuration.Text = "0"
        '
        'lblIDDurationUOM
        '
        Me.lblIDDurationUOM.AutoSize = True
        Me.lblIDDurationUOM.Location = New System.Drawing.Point(262, 55)
        Me.lblIDDurationUOM.Name = "lblIDDurationUOM"
        Me.lblIDDurationUOM.Size = New System.Drawing.Size(12, 13)
        Me.lblIDDurationUOM.TabIndex = 5
        Me.lblIDDurationUOM.Text = "ms"
        '
        'cmdDefaults
        '
        Me.cmdDefaults.Location = New System.Drawing.Point(110, 344)
        Me.cmdDefaults.Name = "cmdDefaults"
        Me.cmdDefaults.Size = New System.Drawing.Size(81, 32)
        Me.cmdDefaults.TabIndex = 4
        Me.cmdDefaults.Text = "&Defaults"
        Me.cmdDefaults.UseVisualStyleBackColor = True
        '
        'cmdDone
        '
        Me.cmdDone.Location = New System.Drawing.Point(231, 344)
        Me.cmdDone.Name = "cmdDone"
        Me.cmdDone.Size = New System.Drawing.Size(81, 32)
        Me.cmdDone.TabIndex = 5
        Me.cmdDone.Text = "&OK"
        Me.cmdDone.UseVisualStyleBackColor = True
        '
        'frmIDFreqTable
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(422, 388)
        Me.Controls.Add(Me.lblModel)
        Me.Controls.Add(Me.lblCustID)
        Me.Controls.Add(Me.fraTones)
        Me.Controls.Add(Me.fraTiming)
        Me.Controls.Add(Me.cmdDefaults)
        Me.Controls.Add(Me.cmdDone)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmIDFreqTable"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " Selcall Frequency Table"
        Me.fraTones.ResumeLayout(False)
        Me.fraTones.PerformLayout()
        Me.fraTiming.ResumeLayout(False)
        Me.fraTiming.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
