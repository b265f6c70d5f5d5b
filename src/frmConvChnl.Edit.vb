' Drives the channel editor form: EditConvChnlData fills the squelch list, decides whether the
' stored channel is empty, shows the form and then either loads stored values or applies default
' selections. The event handlers afterwards keep the frequency-table choice, the Rx and Tx
' qualifier combos, the bandwidth box and the polarity boxes consistent. The shared loading flag
' lets handlers tell program-driven changes from user edits, so stored values are not overwritten
' while loading. freqset holds the last table index so the MURS/GMRS case can undo a choice of
' index 0.
Partial Friend Class frmConvChnl
    Inherits System.Windows.Forms.Form

    Public WithEvents chkNarrow As CheckBox
    Public WithEvents chkScanResume As CheckBox
    Public WithEvents chkRXOnly As CheckBox
    Public WithEvents chkRxRogerBeep As CheckBox
    Public WithEvents chkMonitorLO As CheckBox
    Public WithEvents chkTxClearToTalkEna As CheckBox
    Public WithEvents chkTxInhibit As CheckBox
    Public WithEvents chkANIonPTT As CheckBox

    'Edit Channels:  Loads the channel parameters for the selected channel
    Public Sub EditConvChnlData(ByRef WhichSystem As Short, ByRef useDefaults As Boolean)
        Dim i As Short
        frmMain.pnlStatus.Visible = False
        ' SP is the zero-based system row used to index ChanStruct, so WhichSystem 1 reads row 0.
        SP = WhichSystem - 1

        Text = "Channel " & chanselect.ToString()
        lblModel.Text = "Model:  " & ModelDescription
        lblCustID.Text = "Customer ID:  " & RadioData.UserPrefs.EECust
        ' Eight entries are added, "-2" through "5", so list index n shows n-2; the default index
        ' 2 below therefore shows "0".
        i = 0
        cmbSquelch.Items.Clear()
        Do
            ' should allow range of -2 to 5
            cmbSquelch.Items.Add(CStr(i - 2))
            i = i + 1
        Loop Until i = 8
        ' A channel whose first two ChanStruct values are both zero is treated as empty.
        ' useDefaults is ByRef and is only ever set True here, so a caller passing True always
        ' gets defaults.
        If RadioData.ChanStruct(SP, 0) = 0 And RadioData.ChanStruct(SP, 1) = 0 Then useDefaults = True
        ' This is only a starting state; LoadConvData or the table handler may change it.
        chkNarrow.Checked = True
        SetFrequencyTable()
        RadioSpecifics()
        Show()

        If useDefaults = False Then
            loading = True   'so other event handlers know that data is being loaded by the program
            LoadConvData()
            loading = False
        Else
            ' Index 0 means no table entry; any index n above 0 selects FreqTable(n-1) in the
            ' change handler.
            cmbRxFrqTable.SelectedIndex = 0
            ' loading is False here, so setting the Rx qualifier also copies it into the Tx combo
            ' through its change handler.
            cmbRxScc.SelectedIndex = 44
            cmbTxScc.SelectedIndex = 44
            cmbSquelch.SelectedIndex = 2
            cmbPagingDecode.SelectedIndex = 0
            cmbPagingEncode.SelectedIndex = 0

            ' On these radios the frequency boxes, bandwidth and Tx qualifier are disabled and the
            ' polarity boxes hidden.
            If MURS = True Or CAN_GMRS = True Then
                rtbRxFreq.Enabled = False
                rtbTxFreq.Enabled = False
                chkNarrow.Enabled = False
                chkQCDecodePol.Visible = False
                chkQCEncodePol.Visible = False
                cmbTxScc.Enabled = False
            End If

            cmbRxFrqTable.SelectedIndex = 0
        End If
        ' loading is held True while focus moves to Done, so handlers that test it treat any
        ' changes raised then as program-driven.
        loading = True
        cmdDone.Focus()
        loading = False
    End Sub

    ''' <summary>
    ''' The index is saved on Enter and Leave so the change handler can restore it.
    ''' </summary>
    Private Sub cmbRxFrqTable_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbRxFrqTable.Enter
        freqset = cmbRxFrqTable.SelectedIndex
    End Sub

    Private Sub cmbRxFrqTable_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbRxFrqTable.Leave
        freqset = cmbRxFrqTable.SelectedIndex
    End Sub

    ''' <summary>
    ''' Example: choosing index 3 copies FreqTable(2) into both frequency boxes, sets narrow from
    ''' BWTable(2), copies the Rx qualifier to Tx and clears and disables both polarity boxes.
    ''' </summary>
    Private Sub cmbRxFrqTable_Click(eventSender As Object, eventArgs As EventArgs) Handles cmbRxFrqTable.SelectedIndexChanged
        If cmbRxFrqTable.SelectedIndex <> 0 Then
            chkQCEncodePol.CheckState = CheckState.Unchecked
            chkQCEncodePol.Enabled = False
            chkQCDecodePol.CheckState = CheckState.Unchecked
            chkQCDecodePol.Enabled = False

            rtbRxFreq.Text = FormatFreq(RadioData.FreqTable(cmbRxFrqTable.SelectedIndex - 1))
            rtbTxFreq.Text = rtbRxFreq.Text
            chkNarrow.Enabled = False
            cmbTxScc.SelectedIndex = cmbRxScc.SelectedIndex

            If RadioData.BWTable(cmbRxFrqTable.SelectedIndex - 1) = True Then
                chkNarrow.Checked = True
            Else
                chkNarrow.Checked = False
            End If
        Else
            ' Index 0 leaves bandwidth editable only with WidebandEn; MURS/GMRS radios are sent
            ' back to the saved table index, and all others are forced to narrow.
            If WidebandEn = True Then
                chkNarrow.Enabled = True
            ElseIf MURS = True Or CAN_GMRS = True Then
                ' A nonzero freqset raises this handler again and takes the table branch.
                cmbRxFrqTable.SelectedIndex = freqset
            Else
                chkNarrow.Enabled = False
                chkNarrow.Checked = True
            End If

            'enable QC Decode polarity check if qualifier chosen is 52 or above
            If cmbRxScc.SelectedIndex > LAST_CTCSS_QC_CODE Then
                chkQCDecodePol.Enabled = True
            Else
                chkQCDecodePol.Enabled = False
            End If

            If cmbTxScc.SelectedIndex > LAST_CTCSS_QC_CODE Then
                chkQCEncodePol.Enabled = True
            Else
                chkQCEncodePol.Enabled = False
            End If

        End If
        ' Alignment is reapplied because the frequency text may have just been replaced.
        rtbRxFreq.SelectionAlignment = HorizontalAlignment.Center
        rtbTxFreq.SelectionAlignment = HorizontalAlignment.Center
    End Sub

    Private Sub cmbRxScc_SelectedIndexChanged(eventSender As Object, eventArgs As EventArgs) Handles cmbRxScc.SelectedIndexChanged
        'make sure Decode and Encode is set to same selection here so it gets written to channel memory
        If loading = False Then cmbTxScc.SelectedIndex = cmbRxScc.SelectedIndex

        'enable QC Decode polarity check if qualifier chosen is 52 or above
        If cmbRxScc.SelectedIndex > LAST_CTCSS_QC_CODE Then
            ' With a table entry active, polarity stays cleared and disabled even for a high
            ' qualifier; Label12 is left as it was.
            If cmbRxFrqTable.SelectedIndex <> 0 Then
                chkQCDecodePol.CheckState = CheckState.Unchecked
                chkQCDecodePol.Enabled = False
            Else
                chkQCDecodePol.Enabled = True
                Label12.Visible = False
            End If
        Else
            chkQCDecodePol.CheckState = CheckState.Unchecked
            chkQCDecodePol.Enabled = False
            Label12.Visible = True
        End If

    End Sub

    Private Sub cmbTxScc_SelectedIndexChanged(eventSender As Object, eventArgs As EventArgs) Handles cmbTxScc.SelectedIndexChanged

        ' Table channels keep Tx equal to Rx, so a user choosing a different Tx qualifier drops
        ' the table back to index 0, which runs the manual branch of the table handler.
        If loading = False And cmbRxFrqTable.SelectedIndex <> 0 And cmbTxScc.SelectedIndex <> cmbRxScc.SelectedIndex Then
            cmbRxFrqTable.SelectedIndex = 0
        End If

        'enable QC Encode polarity check if qualifier chosen is 52 or above
        If cmbTxScc.SelectedIndex > LAST_CTCSS_QC_CODE Then
            If cmbRxFrqTable.SelectedIndex <> 0 Then
                chkQCEncodePol.CheckState = CheckState.Unchecked
                chkQCEncodePol.Enabled = False
            Else
                chkQCEncodePol.Enabled = True
                Label13.Visible = False
            End If
        Else
            chkQCEncodePol.CheckState = CheckState.Unchecked
            chkQCEncodePol.Enabled = False
            Label13.Visible = True
        End If

    End Sub
End Class
