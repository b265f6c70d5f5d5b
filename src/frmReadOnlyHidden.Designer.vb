<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReadOnlyHidden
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
    Friend WithEvents lblModel As System.Windows.Forms.Label
    Friend WithEvents lblCustID As System.Windows.Forms.Label
    Friend WithEvents lblFCCID As System.Windows.Forms.Label
    Friend WithEvents txtFCCID As System.Windows.Forms.TextBox
    Friend WithEvents lblSerialN As System.Windows.Forms.Label
    Friend WithEvents txtSerialN As System.Windows.Forms.TextBox
    Friend WithEvents lblModelName As System.Windows.Forms.Label
    Friend WithEvents txtModelName As System.Windows.Forms.TextBox
    Friend WithEvents lblDOMYear As System.Windows.Forms.Label
    Friend WithEvents txtDOMYear As System.Windows.Forms.TextBox
    Friend WithEvents lblDOMWeek As System.Windows.Forms.Label
    Friend WithEvents txtDOMWeek As System.Windows.Forms.TextBox
    Friend WithEvents lblBand As System.Windows.Forms.Label
    Friend WithEvents txtBand As System.Windows.Forms.TextBox
    Friend WithEvents lblAlignFreq As System.Windows.Forms.Label
    Friend WithEvents txtAlignFreq As System.Windows.Forms.TextBox
    Friend WithEvents lblFinger As System.Windows.Forms.Label
    Friend WithEvents txtFinger As System.Windows.Forms.TextBox
    Friend WithEvents lblDLFW As System.Windows.Forms.Label
    Friend WithEvents txtDLFW As System.Windows.Forms.TextBox
    Friend WithEvents cmdDone As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lblModel = New System.Windows.Forms.Label
        Me.lblCustID = New System.Windows.Forms.Label
        Me.lblFCCID = New System.Windows.Forms.Label
        Me.txtFCCID = New System.Windows.Forms.TextBox
        Me.lblSerialN = New System.Windows.Forms.Label
        Me.txtSerialN = New System.Windows.Forms.TextBox
        Me.lblModelName = New System.Windows.Forms.Label
        Me.txtModelName = New System.Windows.Forms.TextBox
        Me.lblDOMYear = New System.Windows.Forms.Label
        Me.txtDOMYear = New System.Windows.Forms.TextBox
        Me.lblDOMWeek = New System.Windows.Forms.Label
        Me.txtDOMWeek = New System.Windows.Forms.TextBox
        Me.lblBand = New System.Windows.Forms.Label
        Me.txtBand = New System.Windows.Forms.TextBox
        Me.lblAlignFreq = New System.Windows.Forms.Label
        Me.txtAlignFreq = New System.Windows.Forms.TextBox
        Me.lblFinger = New System.Windows.Forms.Label
        Me.txtFinger = New System.Windows.Forms.TextBox
        Me.lblDLFW = New System.Windows.Forms.Label
        Me.txtDLFW = New System.Windows.Forms.TextBox
        Me.cmdDone = New System.Windows.Forms.Button
        Me.SuspendLayout()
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
        'lblFCCID
        '
        Me.lblFCCID.AutoSize = True
        Me.lblFCCID.Location = New System.Drawing.Point(12, 63)
        Me.lblFCCID.Name = "lblFCCID"
        Me.lblFCCID.Size = New System.Drawing.Size(120, 13)
        Me.lblFCCID.TabIndex = 2
        Me.lblFCCID.Text = "FCC ID:"
        '
        'txtFCCID
        '
        Me.txtFCCID.BackColor = System.Drawing.SystemColors.Control
        Me.txtFCCID.Location = New System.Drawing.Point(170, 60)
        Me.txtFCCID.Name = "txtFCCID"
        Me.txtFCCID.ReadOnly = True
        Me.txtFCCID.Size = New System.Drawing.Size(230, 20)
        Me.txtFCCID.TabIndex = 3
        '
        'lblSerialN
        '
        Me.lblSerialN.AutoSize = True
        Me.lblSerialN.Location = New System.Drawing.Point(12, 93)
        Me.lblSerialN.Name = "lblSerialN"
        Me.lblSerialN.Size = New System.Drawing.Size(120, 13)
        Me.lblSerialN.TabIndex = 4
        Me.lblSerialN.Text = "Serial Number:"
        '
        'txtSerialN
        '
        Me.txtSerialN.BackColor = System.Drawing.SystemColors.Control
        Me.txtSerialN.Location = New System.Drawing.Point(170, 90)
        Me.txtSerialN.Name = "txtSerialN"
        Me.txtSerialN.ReadOnly = True
        Me.txtSerialN.Size = New System.Drawing.Size(230, 20)
        Me.txtSerialN.TabIndex = 5
        '
        'lblModelName
        '
        Me.lblModelName.AutoSize = True
        Me.lblModelName.Location = New System.Drawing.Point(12, 123)
        Me.lblModelName.Name = "lblModelName"
        Me.lblModelName.Size = New System.Drawing.Size(120, 13)
        Me.lblModelName.TabIndex = 6
        Me.lblModelName.Text = "Model Name:"
        '
        'txtModelName
        '
        Me.txtModelName.BackColor = System.Drawing.SystemColors.Control
        Me.txtModelName.Location = New System.Drawing.Point(170, 120)
        Me.txtModelName.Name = "txtModelName"
        Me.txtModelName.ReadOnly = True
        Me.txtModelName.Size = New System.Drawing.Size(230, 20)
        Me.txtModelName.TabIndex = 7
        '
        'lblDOMYear
        '
        Me.lblDOMYear.AutoSize = True
        Me.lblDOMYear.Location = New System.Drawing.Point(12, 153)
        Me.lblDOMYear.Name = "lblDOMYear"
        Me.lblDOMYear.Size = New System.Drawing.Size(120, 13)
        Me.lblDOMYear.TabIndex = 8
        Me.lblDOMYear.Text = "Manufacture Year:"
        '
        'txtDOMYear
        '
        Me.txtDOMYear.BackColor = System.Drawing.SystemColors.Control
        Me.txtDOMYear.Location = New System.Drawing.Point(170, 150)
        Me.txtDOMYear.Name = "txtDOMYear"
        Me.txtDOMYear.ReadOnly = True
        Me.txtDOMYear.Size = New System.Drawing.Size(230, 20)
        Me.txtDOMYear.TabIndex = 9
        '
        'lblDOMWeek
        '
        Me.lblDOMWeek.AutoSize = True
        Me.lblDOMWeek.Location = New System.Drawing.Point(12, 183)
        Me.lblDOMWeek.Name = "lblDOMWeek"
        Me.lblDOMWeek.Size = New System.Drawing.Size(120, 13)
        Me.lblDOMWeek.TabIndex = 10
        Me.lblDOMWeek.Text = "Manufacture Week:"
        '
        'txtDOMWeek
        '
        Me.txtDOMWeek.BackColor = System.Drawing.SystemColors.Control
        Me.txtDOMWeek.Location = New System.Drawing.Point(170, 180)
        Me.txtDOMWeek.Name = "txtDOMWeek"
        Me.txtDOMWeek.ReadOnly = True
        Me.txtDOMWeek.Size = New System.Drawing.Size(230, 20)
        Me.txtDOMWeek.TabIndex = 11
        '
        'lblBand
        '
        Me.lblBand.AutoSize = True
        Me.lblBand.Location = New System.Drawing.Point(12, 213)
        Me.lblBand.Name = "lblBand"
        Me.lblBand.Size = New System.Drawing.Size(120, 13)
        Me.lblBand.TabIndex = 12
        Me.lblBand.Text = "Frequency Band:"
        '
        'txtBand
        '
        Me.txtBand.BackColor = System.Drawing.SystemColors.Control
        Me.txtBand.Location = New System.Drawing.Point(170, 210)
        Me.txtBand.Name = "txtBand"
        Me.txtBand.ReadOnly = True
        Me.txtBand.Size = New System.Drawing.Size(230, 20)
        Me.txtBand.TabIndex = 13
        '
        'lblAlignFreq
        '
        Me.lblAlignFreq.AutoSize = True
        Me.lblAlignFreq.Location = New System.Drawing.Point(12, 243)
        Me.lblAlignFreq.Name = "lblAlignFreq"
        Me.lblAlignFreq.Size = New System.Drawing.Size(120, 13)
        Me.lblAlignFreq.TabIndex = 14
        Me.lblAlignFreq.Text = "Alignment Frequency:"
        '
        'txtAlignFreq
        '
        Me.txtAlignFreq.BackColor = System.Drawing.SystemColors.Control
        Me.txtAlignFreq.Location = New System.Drawing.Point(170, 240)
        Me.txtAlignFreq.Name = "txtAlignFreq"
        Me.txtAlignFreq.ReadOnly = True
        Me.txtAlignFreq.Size = New System.Drawing.Size(230, 20)
        Me.txtAlignFreq.TabIndex = 15
        '
        'lblFinger
        '
        Me.lblFinger.AutoSize = True
        Me.lblFinger.Location = New System.Drawing.Point(12, 273)
        Me.lblFinger.Name = "lblFinger"
        Me.lblFinger.Size = New System.Drawing.Size(120, 13)
        Me.lblFinger.TabIndex = 16
        Me.lblFinger.Text = "Finger Code:"
        '
        'txtFinger
        '
        Me.txtFinger.BackColor = System.Drawing.SystemColors.Control
        Me.txtFinger.Location = New System.Drawing.Point(170, 270)
        Me.txtFinger.Name = "txtFinger"
        Me.txtFinger.ReadOnly = True
        Me.txtFinger.Size = New System.Drawing.Size(230, 20)
        Me.txtFinger.TabIndex = 17
        '
        'lblDLFW
        '
        Me.lblDLFW.AutoSize = True
        Me.lblDLFW.Location = New System.Drawing.Point(12, 303)
        Me.lblDLFW.Name = "lblDLFW"
        Me.lblDLFW.Size = New System.Drawing.Size(120, 13)
        Me.lblDLFW.TabIndex = 18
        Me.lblDLFW.Text = "Download Firmware ID:"
        '
        'txtDLFW
        '
        Me.txtDLFW.BackColor = System.Drawing.SystemColors.Control
        Me.txtDLFW.Location = New System.Drawing.Point(170, 300)
        Me.txtDLFW.Name = "txtDLFW"
        Me.txtDLFW.ReadOnly = True
        Me.txtDLFW.Size = New System.Drawing.Size(230, 20)
        Me.txtDLFW.TabIndex = 19
        '
        'cmdDone
        '
        Me.cmdDone.Location = New System.Drawing.Point(165, 344)
        Me.cmdDone.Name = "cmdDone"
        Me.cmdDone.Size = New System.Drawing.Size(81, 32)
        Me.cmdDone.TabIndex = 0
        Me.cmdDone.Text = "&OK"
        Me.cmdDone.UseVisualStyleBackColor = True
        '
        'frmReadOnlyHidden
        '
        Me.AcceptButton = Me.cmdDone
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdDone
        Me.ClientSize = New System.Drawing.Size(412, 388)
        Me.Controls.Add(Me.lblModel)
        Me.Controls.Add(Me.lblCustID)
        Me.Controls.Add(Me.lblFCCID)
        Me.Controls.Add(Me.txtFCCID)
        Me.Controls.Add(Me.lblSerialN)
        Me.Controls.Add(Me.txtSerialN)
        Me.Controls.Add(Me.lblModelName)
        Me.Controls.Add(Me.txtModelName)
        Me.Controls.Add(Me.lblDOMYear)
        Me.Controls.Add(Me.txtDOMYear)
        Me.Controls.Add(Me.lblDOMWeek)
        Me.Controls.Add(Me.txtDOMWeek)
        Me.Controls.Add(Me.lblBand)
        Me.Controls.Add(Me.txtBand)
        Me.Controls.Add(Me.lblAlignFreq)
        Me.Controls.Add(Me.txtAlignFreq)
        Me.Controls.Add(Me.lblFinger)
        Me.Controls.Add(Me.txtFinger)
        Me.Controls.Add(Me.lblDLFW)
        Me.Controls.Add(Me.txtDLFW)
        Me.Controls.Add(Me.cmdDone)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmReadOnlyHidden"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " Radio ID"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
