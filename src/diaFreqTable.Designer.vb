<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class diaFreqTable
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
    Friend WithEvents lvwFreqTable As System.Windows.Forms.ListView
    Friend WithEvents colFrequency As System.Windows.Forms.ColumnHeader
    Friend WithEvents colBandwidth As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdDone As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lblModel = New System.Windows.Forms.Label
        Me.lblCustID = New System.Windows.Forms.Label
        Me.lvwFreqTable = New System.Windows.Forms.ListView
        Me.colFrequency = New System.Windows.Forms.ColumnHeader
        Me.colBandwidth = New System.Windows.Forms.ColumnHeader
        Me.cmdDone = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblModel
        '
        Me.lblModel.AutoSize = True
        Me.lblModel.Location = New System.Drawing.Point(12, 9)
        Me.lblModel.Name = "lblModel"
        Me.lblModel.Size = New System.Drawing.Size(39, 13)
        Me.lblModel.TabIndex = 1
        Me.lblModel.Text = "Model:"
        '
        'lblCustID
        '
        Me.lblCustID.AutoSize = True
        Me.lblCustID.Location = New System.Drawing.Point(12, 30)
        Me.lblCustID.Name = "lblCustID"
        Me.lblCustID.Size = New System.Drawing.Size(68, 13)
        Me.lblCustID.TabIndex = 2
        Me.lblCustID.Text = "Customer ID:"
        '
        'lvwFreqTable
        '
        Me.lvwFreqTable.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colFrequency, Me.colBandwidth})
        Me.lvwFreqTable.FullRowSelect = True
        Me.lvwFreqTable.GridLines = True
        Me.lvwFreqTable.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvwFreqTable.HideSelection = False
        Me.lvwFreqTable.LabelEdit = False
        Me.lvwFreqTable.Location = New System.Drawing.Point(12, 56)
        Me.lvwFreqTable.MultiSelect = False
        Me.lvwFreqTable.Name = "lvwFreqTable"
        Me.lvwFreqTable.Size = New System.Drawing.Size(376, 330)
        Me.lvwFreqTable.TabIndex = 3
        Me.lvwFreqTable.UseCompatibleStateImageBehavior = False
        Me.lvwFreqTable.View = System.Windows.Forms.View.Details
        '
        'colFrequency
        '
        Me.colFrequency.Text = "Table Frequency (MHz)"
        Me.colFrequency.Width = 240
        '
        'colBandwidth
        '
        Me.colBandwidth.Text = "Bandwidth"
        Me.colBandwidth.Width = 100
        '
        'cmdDone
        '
        Me.cmdDone.Location = New System.Drawing.Point(159, 398)
        Me.cmdDone.Name = "cmdDone"
        Me.cmdDone.Size = New System.Drawing.Size(81, 32)
        Me.cmdDone.TabIndex = 0
        Me.cmdDone.Text = "&OK"
        Me.cmdDone.UseVisualStyleBackColor = True
        '
        'diaFreqTable
        '
        Me.AcceptButton = Me.cmdDone
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdDone
        Me.ClientSize = New System.Drawing.Size(400, 442)
        Me.Controls.Add(Me.lblModel)
        Me.Controls.Add(Me.lblCustID)
        Me.Controls.Add(Me.lvwFreqTable)
        Me.Controls.Add(Me.cmdDone)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "diaFreqTable"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " Frequency Table"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
