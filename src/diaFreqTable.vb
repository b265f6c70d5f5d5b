Option Strict Off
Option Explicit On
''' <summary>
''' Frequency table dialog (Edit > Frequency Table). It lists the model's N_Table_Freqs table
''' entries, RadioData.FreqTable with RadioData.BWTable, labelled the same way as the channel
''' editor's table list. Read-only; OK closes.
''' </summary>
Friend Class diaFreqTable

    Inherits System.Windows.Forms.Form

    Private Sub diaFreqTable_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblModel.Text = "Model:  " & Globals.ModelDescription
        lblCustID.Text = "Customer ID:  " & RTrim(RadioData.UserPrefs.EECust)
        LoadFreqTableData()
    End Sub

    ''' <summary>
    ''' One row per table entry: the dot_star_tag label and the entry's bandwidth.
    ''' </summary>
    Private Sub LoadFreqTableData()
        Dim i As Integer
        Dim item As ListViewItem

        lvwFreqTable.BeginUpdate()
        lvwFreqTable.Items.Clear()
        ' The tables are Nothing until a model has been chosen.
        If RadioData.FreqTable IsNot Nothing And RadioData.BWTable IsNot Nothing Then
            For i = 0 To Math.Min(CInt(Globals.N_Table_Freqs), RadioData.FreqTable.Length) - 1
                item = New ListViewItem(frmMain.dot_star_tag(RadioData.FreqTable(i), RadioData.BWTable(i), "", ""))
                item.SubItems.Add(BoolWideNarrow(RadioData.BWTable(i)))
                lvwFreqTable.Items.Add(item)
            Next i
        End If
        lvwFreqTable.EndUpdate()
    End Sub

    Private Sub cmdDone_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDone.Click
        ' Nothing to save. Close, not Dispose: the caller disposes the default instance.
        Me.Close()
    End Sub

    Private Sub diaFreqTable_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyValue = Keys.F1 Then
            ' F1 runs the main window's Help menu handler. It is called directly, as
            ' frmPersonality does: under Mono the main window and its menu are disabled while
            ' this dialog is open, and PerformClick on a disabled menu item does nothing.
            frmMain.menuHelp_Click(frmMain.menuHelp, New System.EventArgs())
        End If
    End Sub

End Class
