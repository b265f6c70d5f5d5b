Option Strict Off
Option Explicit On
''' <summary>
''' Scan list dialog, opened from the "Scan" row of the main channel grid. It loads
''' RadioData.ScanInfo into the controls when the form loads, checks typed delays against each
''' box's Tag range, and writes everything back on OK. Closing the window any other way keeps
''' RadioData as it was.
''' </summary>
Friend Class frmConvScan

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Zero-based channel indexes in the order the loaded list held them. OK keeps that order for
    ''' the channels still checked and appends newly checked ones in channel order.
    ''' </summary>
    Private LoadedList As New List(Of Integer)

    Private Sub frmConvScan_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblModel.Text = "Model:  " & Globals.ModelDescription
        lblCustID.Text = "Customer ID:  " & RTrim(RadioData.UserPrefs.EECust)
        LoadToolTips()
        LoadScanFormData()
    End Sub

    ''' <summary>
    ''' Fills the controls from RadioData.ScanInfo.
    ''' </summary>
    Private Sub LoadScanFormData()
        Dim i As Integer
        Dim ch As Integer

        With RadioData.ScanInfo
            ' Channels 1 to MaxChans. A deleted channel (both receive frequency bytes zero) is
            ' still listed, marked as such.
            clbScanList.Items.Clear()
            For i = 0 To Globals.MaxChans - 1
                If RadioData.ChanStruct(i, 0) = 0 And RadioData.ChanStruct(i, 1) = 0 Then
                    clbScanList.Items.Add("Channel " & CStr(i + 1) & "  (Deleted)")
                Else
                    clbScanList.Items.Add("Channel " & CStr(i + 1))
                End If
            Next i

            ' Entries are zero-based channel indexes. Repeats and indexes past the last channel
            ' cannot be shown and are dropped.
            LoadedList.Clear()
            For i = 0 To Math.Min(CInt(.ListLen), MAX_SCANNED_SYSTEMS) - 1
                ch = .List(i)
                If ch < Globals.MaxChans And Not LoadedList.Contains(ch) Then
                    LoadedList.Add(ch)
                    clbScanList.SetItemChecked(ch, True)
                End If
            Next i

            ' Delays are stored in 1/32 s steps and shown in seconds.
            rtbResDel.Text = frmMain.Conv2ToneDuration(.ResDel)
            rtbResDelAftTx.Text = frmMain.Conv2ToneDuration(.ResDelAftTx)
            rtbPrioScanLookTime.Text = frmMain.Conv2ToneDuration(.PrioScanLookTime)

            chkChanLockout.Checked = .ChanLockout
            chkLastActChnBep.Checked = .LastActChnBep
            chkPrioScanEna.Checked = .PrioScanEna
            chkPrioBeeps.Checked = .PrioBeeps
            chkJumpToPrioPtt.Checked = .JumpToPrioPtt
        End With

        SetPriorityControls()
        CenterBoxes()
    End Sub

    ''' <summary>
    ''' Writes the controls back into RadioData.ScanInfo.
    ''' </summary>
    Private Function CommitScanFormData() As Boolean
        Dim NewList As New List(Of Integer)
        Dim i As Integer

        On Error GoTo SysErr

        OldValue = ""

        ' Channels already in the list keep their place; newly checked ones follow in channel
        ' order.
        For Each ch As Integer In LoadedList
            If clbScanList.GetItemChecked(ch) Then NewList.Add(ch)
        Next
        For i = 0 To clbScanList.Items.Count - 1
            If clbScanList.GetItemChecked(i) And Not NewList.Contains(i) Then NewList.Add(i)
        Next i

        With RadioData.ScanInfo
            ' Entries past ListLen are left as they were; the radio reads only ListLen of them.
            .ListLen = CByte(Math.Min(NewList.Count, MAX_SCANNED_SYSTEMS))
            For i = 0 To .ListLen - 1
                .List(i) = CByte(NewList(i))
            Next i

            .ResDel = frmMain.SecondsToSteps(rtbResDel.Text)
            .ResDelAftTx = frmMain.SecondsToSteps(rtbResDelAftTx.Text)
            .PrioScanLookTime = frmMain.SecondsToSteps(rtbPrioScanLookTime.Text)

            .ChanLockout = chkChanLockout.Checked
            .LastActChnBep = chkLastActChnBep.Checked
            .PrioScanEna = chkPrioScanEna.Checked
            .PrioBeeps = chkPrioBeeps.Checked
            .JumpToPrioPtt = chkJumpToPrioPtt.Checked
        End With

        Return True
SysErr:
        Return False
    End Function

    Private Sub cmdDone_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDone.Click
        If CommitScanFormData() = False Then
            MsgBox("Error saving form data...", MsgBoxStyle.Critical, "Form System Error")
            Me.BringToFront()
        End If
        ' Close, not Dispose: the caller disposes the default instance after ShowDialog.
        Me.Close()
    End Sub

    ''' <summary>
    ''' At most MAX_SCANNED_SYSTEMS channels can be in the list.
    ''' </summary>
    Private Sub clbScanList_ItemCheck(ByVal sender As Object, ByVal e As ItemCheckEventArgs) Handles clbScanList.ItemCheck
        If e.NewValue = CheckState.Checked And e.CurrentValue <> CheckState.Checked Then
            If clbScanList.CheckedIndices.Count >= MAX_SCANNED_SYSTEMS Then
                e.NewValue = e.CurrentValue
                MsgBox("No more than " & CStr(MAX_SCANNED_SYSTEMS) & " channels can be scanned.", MsgBoxStyle.Exclamation, "Scan List Full")
            End If
        End If
    End Sub

    Private Sub chkPrioScanEna_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPrioScanEna.CheckedChanged
        SetPriorityControls()
    End Sub

    ''' <summary>
    ''' The priority settings only matter while priority scan is on. Their values are kept and
    ''' saved either way.
    ''' </summary>
    Private Sub SetPriorityControls()
        lblPrioScanLookTime.Enabled = chkPrioScanEna.Checked
        rtbPrioScanLookTime.Enabled = chkPrioScanEna.Checked
        lblPrioScanLookTimeUOM.Enabled = chkPrioScanEna.Checked
        chkPrioBeeps.Enabled = chkPrioScanEna.Checked
        chkJumpToPrioPtt.Enabled = chkPrioScanEna.Checked
    End Sub

    Private Sub CenterBoxes()
        For Each box As RichTextBox In New RichTextBox() {rtbResDel, rtbResDelAftTx, rtbPrioScanLookTime}
            box.SelectAll()
            box.SelectionAlignment = HorizontalAlignment.Center
            box.DeselectAll()
        Next
    End Sub

    Private Sub frmConvScan_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyValue = Keys.F1 Then
            ' F1 runs the main window's Help menu handler. It is called directly, as
            ' frmPersonality does: under Mono the main window and its menu are disabled while
            ' this dialog is open, and PerformClick on a disabled menu item does nothing.
            frmMain.menuHelp_Click(frmMain.menuHelp, New System.EventArgs())
        End If
    End Sub

    ''' <summary>
    ''' Records the text on entry so that Esc or a failed range check can put it back.
    ''' </summary>
    Private Sub rtb_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles rtbResDel.Enter, rtbResDelAftTx.Enter, rtbPrioScanLookTime.Enter
        OldValue = sender.Text
    End Sub

    ''' <summary>
    ''' Digits and one decimal point only; Esc puts back the value the box had on entry and Enter
    ''' moves on to the next control, which checks the value.
    ''' </summary>
    Private Sub rtb_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles rtbResDel.KeyPress, rtbResDelAftTx.KeyPress, rtbPrioScanLookTime.KeyPress
        Select Case e.KeyChar
            Case Chr(27)
                e.Handled = True
                sender.Text = OldValue
            Case Chr(13)
                e.Handled = True
                Me.SelectNextControl(sender, True, True, True, True)
            Case Chr(8)
                ' backspace
            Case "."c
                If InStr(sender.Text, ".") > 0 And InStr(sender.SelectedText, ".") = 0 Then e.Handled = True
            Case Else
                If Not Char.IsDigit(e.KeyChar) Then e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Checks a changed value against the box's Tag. A good value is shown as the radio will hold
    ''' it (whole 1/32 s steps); a bad one is put back to the value on entry.
    ''' </summary>
    Private Sub rtb_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles rtbResDel.Leave, rtbResDelAftTx.Leave, rtbPrioScanLookTime.Leave
        ' An untouched box holds the stored value. The largest step, 255, shows as 7.97, just
        ' over the 7.96 typed limit, so it is not checked again.
        If sender.Text <> OldValue Then
            If CompareMinMaxRTB(sender) Then
                sender.Text = frmMain.Conv2ToneDuration(frmMain.SecondsToSteps(sender.Text))
                OldValue = sender.Text
            Else
                sender.Text = OldValue
            End If
        End If
        sender.SelectAll()
        sender.SelectionAlignment = HorizontalAlignment.Center
        sender.DeselectAll()
    End Sub

    Private Sub LoadToolTips()
        ToolTip1.SetToolTip(clbScanList, "Check the channels to scan, up to " & CStr(MAX_SCANNED_SYSTEMS) & " of them.")
        ToolTip1.SetToolTip(rtbResDel, "0 to 7.96 seconds, in steps of 1/32 second.")
        ToolTip1.SetToolTip(rtbResDelAftTx, "0 to 7.96 seconds, in steps of 1/32 second.")
        ToolTip1.SetToolTip(rtbPrioScanLookTime, "0 to 7.96 seconds, in steps of 1/32 second.")
    End Sub

End Class
