<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConvScan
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
    Friend WithEvents fraScanList As System.Windows.Forms.GroupBox
    Friend WithEvents clbScanList As System.Windows.Forms.CheckedListBox
    Friend WithEvents fraScanOptions As System.Windows.Forms.GroupBox
    Friend WithEvents lblResDel As System.Windows.Forms.Label
    Friend WithEvents rtbResDel As System.Windows.Forms.RichTextBox
    Friend WithEvents lblResDelUOM As System.Windows.Forms.Label
    Friend WithEvents lblResDelAftTx As System.Windows.Forms.Label
    Friend WithEvents rtbResDelAftTx As System.Windows.Forms.RichTextBox
    Friend WithEvents lblResDelAftTxUOM As System.Windows.Forms.Label
    Friend WithEvents chkChanLockout As System.Windows.Forms.CheckBox
    Friend WithEvents chkLastActChnBep As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrioScanEna As System.Windows.Forms.CheckBox
    Friend WithEvents lblPrioScanLookTime As System.Windows.Forms.Label
    Friend WithEvents rtbPrioScanLookTime As System.Windows.Forms.RichTextBox
    Friend WithEvents lblPrioScanLookTimeUOM As System.Windows.Forms.Label
    Friend WithEvents chkPrioBeeps As System.Windows.Forms.CheckBox
    Friend WithEvents chkJumpToPrioPtt As System.Windows.Forms.CheckBox
    Friend WithEvents cmdDone As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblModel = New System.Windows.Forms.Label
        Me.lblCustID = New System.Windows.Forms.Label
        Me.fraScanList = New System.Windows.Forms.GroupBox
        Me.clbScanList = New System.Windows.Forms.CheckedListBox
        Me.fraScanOptions = New System.Windows.Forms.GroupBox
        Me.lblResDel = New System.Windows.Forms.Label
        Me.rtbResDel = New System.Windows.Forms.RichTextBox
        Me.lblResDelUOM = New System.Windows.Forms.Label
        Me.lblResDelAftTx = New System.Windows.Forms.Label
        Me.rtbResDelAftTx = New System.Windows.Forms.RichTextBox
        Me.lblResDelAftTxUOM = New System.Windows.Forms.Label
        Me.chkChanLockout = New System.Windows.Forms.CheckBox
        Me.chkLastActChnBep = New System.Windows.Forms.CheckBox
        Me.chkPrioScanEna = New System.Windows.Forms.CheckBox
        Me.lblPrioScanLookTime = New System.Windows.Forms.Label
        Me.rtbPrioScanLookTime = New System.Windows.Forms.RichTextBox
        Me.lblPrioScanLookTimeUOM = New System.Windows.Forms.Label
        Me.chkPrioBeeps = New System.Windows.Forms.CheckBox
        Me.chkJumpToPrioPtt = New System.Windows.Forms.CheckBox
        Me.cmdDone = New System.Windows.Forms.Button
        Me.fraScanList.SuspendLayout()
        Me.fraScanOptions.SuspendLayout()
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
        'fraScanList
        '
        Me.fraScanList.Controls.Add(Me.clbScanList)
        Me.fraScanList.Location = New System.Drawing.Point(12, 56)
        Me.fraScanList.Name = "fraScanList"
        Me.fraScanList.Size = New System.Drawing.Size(180, 250)
        Me.fraScanList.TabIndex = 2
        Me.fraScanList.TabStop = False
        Me.fraScanList.Text = "Scanned Channels"
        '
        'clbScanList
        '
        Me.clbScanList.CheckOnClick = True
        Me.clbScanList.FormattingEnabled = True
        Me.clbScanList.IntegralHeight = False
        Me.clbScanList.Location = New System.Drawing.Point(10, 22)
        Me.clbScanList.Name = "clbScanList"
        Me.clbScanList.Size = New System.Drawing.Size(160, 216)
        Me.clbScanList.TabIndex = 0
        '
        'fraScanOptions
        '
        Me.fraScanOptions.Controls.Add(Me.lblResDel)
        Me.fraScanOptions.Controls.Add(Me.rtbResDel)
        Me.fraScanOptions.Controls.Add(Me.lblResDelUOM)
        Me.fraScanOptions.Controls.Add(Me.lblResDelAftTx)
        Me.fraScanOptions.Controls.Add(Me.rtbResDelAftTx)
        Me.fraScanOptions.Controls.Add(Me.lblResDelAftTxUOM)
        Me.fraScanOptions.Controls.Add(Me.chkChanLockout)
        Me.fraScanOptions.Controls.Add(Me.chkLastActChnBep)
        Me.fraScanOptions.Controls.Add(Me.chkPrioScanEna)
        Me.fraScanOptions.Controls.Add(Me.lblPrioScanLookTime)
        Me.fraScanOptions.Controls.Add(Me.rtbPrioScanLookTime)
        Me.fraScanOptions.Controls.Add(Me.lblPrioScanLookTimeUOM)
        Me.fraScanOptions.Controls.Add(Me.chkPrioBeeps)
        Me.fraScanOptions.Controls.Add(Me.chkJumpToPrioPtt)
        Me.fraScanOptions.Location = New System.Drawing.Point(204, 56)
        Me.fraScanOptions.Name = "fraScanOptions"
        Me.fraScanOptions.Size = New System.Drawing.Size(356, 250)
        Me.fraScanOptions.TabIndex = 3
        Me.fraScanOptions.TabStop = False
        Me.fraScanOptions.Text = "Scan Options"
        '
        'lblResDel
        '
        Me.lblResDel.AutoSize = True
        Me.lblResDel.Location = New System.Drawing.Point(10, 27)
        Me.lblResDel.Name = "lblResDel"
        Me.lblResDel.Size = New System.Drawing.Size(104, 13)
        Me.lblResDel.TabIndex = 0
        Me.lblResDel.Text = "Scan Resume Delay:"
        '
        'rtbResDel
        '
        Me.rtbResDel.AccessibleName = "Scan Resume Delay"
        Me.rtbResDel.DetectUrls = False
        Me.rtbResDel.Location = New System.Drawing.Point(240, 24)
        Me.rtbResDel.MaxLength = 4
        Me.rtbResDel.Multiline = False
        Me.rtbResDel.Name = "rtbResDel"
        Me.rtbResDel.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbResDel.Size = New System.Drawing.Size(56, 20)
        Me.rtbResDel.TabIndex = 1
        Me.rtbResDel.Tag = "D|0|7.96|"
        Me.rtbResDel.Text = "0"
        '
        'lblResDelUOM
        '
        Me.lblResDelUOM.AutoSize = True
        Me.lblResDelUOM.Location = New System.Drawing.Point(302, 27)
        Me.lblResDelUOM.Name = "lblResDelUOM"
        Me.lblResDelUOM.Size = New System.Drawing.Size(24, 13)
        Me.lblResDelUOM.TabIndex = 2
        Me.lblResDelUOM.Text = "sec"
        '
        'lblResDelAftTx
        '
        Me.lblResDelAftTx.AutoSize = True
        Me.lblResDelAftTx.Location = New System.Drawing.Point(10, 57)
        Me.lblResDelAftTx.Name = "lblResDelAftTx"
        Me.lblResDelAftTx.Size = New System.Drawing.Size(152, 13)
        Me.lblResDelAftTx.TabIndex = 3
        Me.lblResDelAftTx.Text = "Scan Resume Delay After TX:"
        '
        'rtbResDelAftTx
        '
        Me.rtbResDelAftTx.AccessibleName = "Scan Resume Delay After TX"
        Me.rtbResDelAftTx.DetectUrls = False
        Me.rtbResDelAftTx.Location = New System.Drawing.Point(240, 54)
        Me.rtbResDelAftTx.MaxLength = 4
        Me.rtbResDelAftTx.Multiline = False
        Me.rtbResDelAftTx.Name = "rtbResDelAftTx"
        Me.rtbResDelAftTx.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbResDelAftTx.Size = New System.Drawing.Size(56, 20)
        Me.rtbResDelAftTx.TabIndex = 4
        Me.rtbResDelAftTx.Tag = "D|0|7.96|"
        Me.rtbResDelAftTx.Text = "0"
        '
        'lblResDelAftTxUOM
        '
        Me.lblResDelAftTxUOM.AutoSize = True
        Me.lblResDelAftTxUOM.Location = New System.Drawing.Point(302, 57)
        Me.lblResDelAftTxUOM.Name = "lblResDelAftTxUOM"
        Me.lblResDelAftTxUOM.Size = New System.Drawing.Size(24, 13)
        Me.lblResDelAftTxUOM.TabIndex = 5
        Me.lblResDelAftTxUOM.Text = "sec"
        '
        'chkChanLockout
        '
        Me.chkChanLockout.AutoSize = True
        Me.chkChanLockout.Location = New System.Drawing.Point(12, 86)
        Me.chkChanLockout.Name = "chkChanLockout"
        Me.chkChanLockout.Size = New System.Drawing.Size(139, 17)
        Me.chkChanLockout.TabIndex = 6
        Me.chkChanLockout.Text = "Busy Channel Blocking"
        Me.chkChanLockout.UseVisualStyleBackColor = True
        '
        'chkLastActChnBep
        '
        Me.chkLastActChnBep.AutoSize = True
        Me.chkLastActChnBep.Location = New System.Drawing.Point(12, 112)
        Me.chkLastActChnBep.Name = "chkLastActChnBep"
        Me.chkLastActChnBep.Size = New System.Drawing.Size(160, 17)
        Me.chkLastActChnBep.TabIndex = 7
        Me.chkLastActChnBep.Text = "Last Channel Scanned Alert"
        Me.chkLastActChnBep.UseVisualStyleBackColor = True
        '
        'chkPrioScanEna
        '
        Me.chkPrioScanEna.AutoSize = True
        Me.chkPrioScanEna.Location = New System.Drawing.Point(12, 138)
        Me.chkPrioScanEna.Name = "chkPrioScanEna"
        Me.chkPrioScanEna.Size = New System.Drawing.Size(135, 17)
        Me.chkPrioScanEna.TabIndex = 8
        Me.chkPrioScanEna.Text = "Priority Scan Enabled"
        Me.chkPrioScanEna.UseVisualStyleBackColor = True
        '
        'lblPrioScanLookTime
        '
        Me.lblPrioScanLookTime.AutoSize = True
        Me.lblPrioScanLookTime.Location = New System.Drawing.Point(30, 167)
        Me.lblPrioScanLookTime.Name = "lblPrioScanLookTime"
        Me.lblPrioScanLookTime.Size = New System.Drawing.Size(132, 13)
        Me.lblPrioScanLookTime.TabIndex = 9
        Me.lblPrioScanLookTime.Text = "Priority Scan Look Time:"
        '
        'rtbPrioScanLookTime
        '
        Me.rtbPrioScanLookTime.AccessibleName = "Priority Scan Look Time"
        Me.rtbPrioScanLookTime.DetectUrls = False
        Me.rtbPrioScanLookTime.Location = New System.Drawing.Point(240, 164)
        Me.rtbPrioScanLookTime.MaxLength = 4
        Me.rtbPrioScanLookTime.Multiline = False
        Me.rtbPrioScanLookTime.Name = "rtbPrioScanLookTime"
        Me.rtbPrioScanLookTime.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbPrioScanLookTime.Size = New System.Drawing.Size(56, 20)
        Me.rtbPrioScanLookTime.TabIndex = 10
        Me.rtbPrioScanLookTime.Tag = "D|0|7.96|"
        Me.rtbPrioScanLookTime.Text = "0"
        '
        'lblPrioScanLookTimeUOM
        '
        Me.lblPrioScanLookTimeUOM.AutoSize = True
        Me.lblPrioScanLookTimeUOM.Location = New System.Drawing.Point(302, 167)
        Me.lblPrioScanLookTimeUOM.Name = "lblPrioScanLookTimeUOM"
        Me.lblPrioScanLookTimeUOM.Size = New System.Drawing.Size(24, 13)
        Me.lblPrioScanLookTimeUOM.TabIndex = 11
        Me.lblPrioScanLookTimeUOM.Text = "sec"
        '
        'chkPrioBeeps
        '
        Me.chkPrioBeeps.AutoSize = True
        Me.chkPrioBeeps.Location = New System.Drawing.Point(30, 194)
        Me.chkPrioBeeps.Name = "chkPrioBeeps"
        Me.chkPrioBeeps.Size = New System.Drawing.Size(138, 17)
        Me.chkPrioBeeps.TabIndex = 12
        Me.chkPrioBeeps.Text = "Priority Channel Beeps"
        Me.chkPrioBeeps.UseVisualStyleBackColor = True
        '
        'chkJumpToPrioPtt
        '
        Me.chkJumpToPrioPtt.AutoSize = True
        Me.chkJumpToPrioPtt.Location = New System.Drawing.Point(30, 220)
        Me.chkJumpToPrioPtt.Name = "chkJumpToPrioPtt"
        Me.chkJumpToPrioPtt.Size = New System.Drawing.Size(144, 17)
        Me.chkJumpToPrioPtt.TabIndex = 13
        Me.chkJumpToPrioPtt.Text = "Jump to Priority on PTT"
        Me.chkJumpToPrioPtt.UseVisualStyleBackColor = True
        '
        'cmdDone
        '
        Me.cmdDone.Location = New System.Drawing.Point(245, 318)
        Me.cmdDone.Name = "cmdDone"
        Me.cmdDone.Size = New System.Drawing.Size(81, 32)
        Me.cmdDone.TabIndex = 4
        Me.cmdDone.Text = "&OK"
        Me.cmdDone.UseVisualStyleBackColor = True
        '
        'frmConvScan
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(572, 362)
        Me.Controls.Add(Me.lblModel)
        Me.Controls.Add(Me.lblCustID)
        Me.Controls.Add(Me.fraScanList)
        Me.Controls.Add(Me.fraScanOptions)
        Me.Controls.Add(Me.cmdDone)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmConvScan"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " Scan List"
        Me.fraScanList.ResumeLayout(False)
        Me.fraScanOptions.ResumeLayout(False)
        Me.fraScanOptions.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
