' Moves one channel's settings, the channel selected by SP, between the form's controls and a
' ten-byte record in ChanStruct(SP, 0..9). Bytes 0-1 hold Rx frequency, 2-3 Tx frequency, 4-5 and
' 6-7 the Rx and Tx squelch codes, 8 option flags and 9 the squelch level with more flags; the TOT
' value goes to UserPrefs.EETot. CheckConvData runs the frequency, code, squelch and TOT
' conversions into the Temp_RadioData copy. CommitConvData writes those same values plus flags and
' paging modes into RadioData, and LoadConvData reverses the encoding to fill the controls.
' RadioSpecifics builds the paging-encode list whose item order both the commit and load mappings
' depend on.
Partial Friend Class frmConvChnl
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Covers only bytes 0-7, byte 9's squelch level and TOT, not the option flags or paging modes,
    ''' so it exercises the conversions that can throw without changing RadioData.
    ''' </summary>
    Public Function CheckConvData() As Boolean
        ' The first conversion that fails ends the check, which then returns False.
        On Error GoTo Err_Check_ConvData

        CheckConvData = False
        ' The conversions below write into this copy's arrays, so they must exist.
        Me.Temp_RadioData.Initialize()

        msgtext = "Error saving form data..."

        '=== Rx Frequency ==========================================================
        Dim tbcFreq As Integer

        ' List index 0 means a typed frequency; index n from 1 up selects table entry n-1. The
        ' table value is padded to four digits and split in two: 712 gives "0712", so "07" becomes
        ' 7 and "12" becomes 12, and each half then passes through BinToBcd.
        If Me.cmbRxFrqTable.SelectedIndex <> 0 Then 'check to see if freq is in table
            If VHFmodel Then
                Me.Temp_RadioData.ChanStruct(SP, 0) = BinToBcd(CByte(Microsoft.VisualBasic.Left(Format$(VHF_Freq_Table(Me.cmbRxFrqTable.SelectedIndex - 1), "0000"), 2)))
                Me.Temp_RadioData.ChanStruct(SP, 1) = BinToBcd(CByte(Microsoft.VisualBasic.Right(Format$(VHF_Freq_Table(Me.cmbRxFrqTable.SelectedIndex - 1), "0000"), 2)))
            Else
                Me.Temp_RadioData.ChanStruct(SP, 0) = BinToBcd(CByte(Microsoft.VisualBasic.Left(Format$(UHF_Freq_Table(Me.cmbRxFrqTable.SelectedIndex - 1), "0000"), 2)))
                Me.Temp_RadioData.ChanStruct(SP, 1) = BinToBcd(CByte(Microsoft.VisualBasic.Right(Format$(UHF_Freq_Table(Me.cmbRxFrqTable.SelectedIndex - 1), "0000"), 2)))
            End If
            ' A table channel gets Tx bytes equal to its Rx bytes. LoadConvData treats a decoded
            ' value whose first digit is 0 as a table entry.
            Me.Temp_RadioData.ChanStruct(SP, 2) = Me.Temp_RadioData.ChanStruct(SP, 0)
            Me.Temp_RadioData.ChanStruct(SP, 3) = Me.Temp_RadioData.ChanStruct(SP, 1)
        Else
            ' The 16-bit value from strToFreq is split into a high and a low byte: 4660 (&H1234)
            ' gives 4660 \ 256 = 18 (&H12) and 4660 And 255 = 52 (&H34). LoadConvData rebuilds it
            ' as byte0 * 256 + byte1, and bits above 16 are dropped by the masks.
            Me.Temp_RadioData.ChanStruct(SP, 0) = CByte(((strToFreq(Me.rtbRxFreq.Text) \ 256) And &HFF))
            Me.Temp_RadioData.ChanStruct(SP, 1) = CByte(strToFreq(Me.rtbRxFreq.Text) And &HFF)
            Me.Temp_RadioData.ChanStruct(SP, 2) = CByte(((strToFreq(Me.rtbTxFreq.Text) \ 256) And &HFF))
            Me.Temp_RadioData.ChanStruct(SP, 3) = CByte(strToFreq(Me.rtbTxFreq.Text) And &HFF)
        End If

        '===PL to HEX===============================================================
        tbcFreq = Me.cmbRxScc.SelectedIndex
        ' Indices up to LAST_CTCSS_QC_CODE are tone entries: byte 4 is zero and byte 5 holds the
        ' index in BCD. Higher indices are converted by DQCCodeFromIndex and split across bytes 4
        ' and 5. LoadConvData takes the digital path only when bit &H80 of byte 4 is set.
        If (tbcFreq > LAST_CTCSS_QC_CODE) Then
            tbcFreq = DQCCodeFromIndex(CShort(tbcFreq))
            Me.Temp_RadioData.ChanStruct(SP, 4) = CByte(((tbcFreq \ 256) And &HFF))
            Me.Temp_RadioData.ChanStruct(SP, 5) = CByte(tbcFreq And &HFF)
        Else
            Me.Temp_RadioData.ChanStruct(SP, 4) = 0
            Me.Temp_RadioData.ChanStruct(SP, 5) = BinToBcd(CByte(tbcFreq))
        End If
        '===MU Code decode polarity=================================================
        If Me.chkQCDecodePol.CheckState = CheckState.Checked Then Me.Temp_RadioData.ChanStruct(SP, 4) = Me.Temp_RadioData.ChanStruct(SP, 4) Or &H40


        '===PL to HEX===============================================================
        tbcFreq = Me.cmbTxScc.SelectedIndex
        ' Same encoding as the Rx code, written to bytes 6 and 7 for transmit.
        If (tbcFreq > LAST_CTCSS_QC_CODE) Then
            tbcFreq = DQCCodeFromIndex(CShort(tbcFreq))
            Me.Temp_RadioData.ChanStruct(SP, 6) = CByte(((tbcFreq \ 256) And &HFF))
            Me.Temp_RadioData.ChanStruct(SP, 7) = CByte(tbcFreq And &HFF)
        Else
            Me.Temp_RadioData.ChanStruct(SP, 6) = 0
            Me.Temp_RadioData.ChanStruct(SP, 7) = BinToBcd(CByte(tbcFreq))
        End If
        '===MU Code encode polarity=================================================
        If Me.chkQCEncodePol.CheckState = CheckState.Checked Then Me.Temp_RadioData.ChanStruct(SP, 6) = Me.Temp_RadioData.ChanStruct(SP, 6) Or &H40


        '===Squelch ================================================================
        Me.Temp_RadioData.ChanStruct(SP, 9) = CByte(Me.cmbSquelch.SelectedIndex)


        '=== TOT ==================================================================
        Me.Temp_RadioData.UserPrefs.EETot = CByte(Me.rtbTXTimeOut.Text)


        ' Reached only when every conversion above succeeded.
        CheckConvData = True
        Exit Function
' Any runtime error lands here, such as CByte on TOT text that is not a number from 0 to 255.
' Temp_RadioData keeps whatever was written before the failure.
Err_Check_ConvData:
        CheckConvData = False
        Exit Function
    End Function

    ''' <summary>
    ''' Writes straight into the shared RadioData for channel SP, with no rollback. An error part
    ''' way leaves the earlier bytes changed and returns False.
    ''' </summary>
    Public Function CommitConvData() As Boolean
        On Error GoTo Err_Commit_ConvData

        Dim tbcFreq As Integer

        '=== Rx Frequency ==========================================================
        If Me.cmbRxFrqTable.SelectedIndex <> 0 Then 'check to see if freq is in table
            If VHFmodel Then
                RadioData.ChanStruct(SP, 0) = BinToBcd(CByte(Microsoft.VisualBasic.Left(Format$(VHF_Freq_Table(Me.cmbRxFrqTable.SelectedIndex - 1), "0000"), 2)))
                RadioData.ChanStruct(SP, 1) = BinToBcd(CByte(Microsoft.VisualBasic.Right(Format$(VHF_Freq_Table(Me.cmbRxFrqTable.SelectedIndex - 1), "0000"), 2)))
            Else
                RadioData.ChanStruct(SP, 0) = BinToBcd(CByte(Microsoft.VisualBasic.Left(Format$(UHF_Freq_Table(Me.cmbRxFrqTable.SelectedIndex - 1), "0000"), 2)))
                RadioData.ChanStruct(SP, 1) = BinToBcd(CByte(Microsoft.VisualBasic.Right(Format$(UHF_Freq_Table(Me.cmbRxFrqTable.SelectedIndex - 1), "0000"), 2)))
            End If
            ' Table channels transmit on their receive frequency, as in CheckConvData.
            RadioData.ChanStruct(SP, 2) = RadioData.ChanStruct(SP, 0)
            RadioData.ChanStruct(SP, 3) = RadioData.ChanStruct(SP, 1)
        Else
            RadioData.ChanStruct(SP, 0) = CByte(((strToFreq(Me.rtbRxFreq.Text) \ 256) And &HFF))
            RadioData.ChanStruct(SP, 1) = CByte(strToFreq(Me.rtbRxFreq.Text) And &HFF)
            RadioData.ChanStruct(SP, 2) = CByte(((strToFreq(Me.rtbTxFreq.Text) \ 256) And &HFF))
            RadioData.ChanStruct(SP, 3) = CByte(strToFreq(Me.rtbTxFreq.Text) And &HFF)
        End If

        '===PL to HEX===============================================================
        tbcFreq = Me.cmbRxScc.SelectedIndex
        If (tbcFreq > LAST_CTCSS_QC_CODE) Then
            tbcFreq = DQCCodeFromIndex(CShort(tbcFreq))
            RadioData.ChanStruct(SP, 4) = CByte(((tbcFreq \ 256) And &HFF))
            RadioData.ChanStruct(SP, 5) = CByte(tbcFreq And &HFF)
        Else
            RadioData.ChanStruct(SP, 4) = 0
            RadioData.ChanStruct(SP, 5) = BinToBcd(CByte(tbcFreq))
        End If
        '===MU Code decode polarity=================================================
        If Me.chkQCDecodePol.CheckState = CheckState.Checked Then RadioData.ChanStruct(SP, 4) = RadioData.ChanStruct(SP, 4) Or &H40

        '===PL to HEX===============================================================
        tbcFreq = Me.cmbTxScc.SelectedIndex
        If (tbcFreq > LAST_CTCSS_QC_CODE) Then
            tbcFreq = DQCCodeFromIndex(CShort(tbcFreq))
            RadioData.ChanStruct(SP, 6) = CByte(((tbcFreq \ 256) And &HFF))
            RadioData.ChanStruct(SP, 7) = CByte(tbcFreq And &HFF)
        Else
            RadioData.ChanStruct(SP, 6) = 0
            RadioData.ChanStruct(SP, 7) = BinToBcd(CByte(tbcFreq))
        End If
        '===MU Code encode polarity=================================================
        If Me.chkQCEncodePol.CheckState = CheckState.Checked Then RadioData.ChanStruct(SP, 6) = RadioData.ChanStruct(SP, 6) Or &H40

        '=== CSQ (OptionsA) ========================================================
        RadioData.ChanStruct(SP, 8) = 0
        ' Byte 8 is rebuilt from zero, so flags the form does not show are cleared. Scan resume is
        ' stored inverted: bit &H1 is set when the box is unchecked, and LoadConvData reads it
        ' back with IIf(..., 0, 1). Example: resume unchecked, Tx inhibit checked and high power
        ' gives &H1 Or &H4 Or &H20 = &H25.
        If Me.chkScanResume.CheckState = CheckState.Unchecked Then RadioData.ChanStruct(SP, 8) = RadioData.ChanStruct(SP, 8) Or &H1
        If Me.chkTxInhibit.CheckState = CheckState.Checked Then RadioData.ChanStruct(SP, 8) = RadioData.ChanStruct(SP, 8) Or &H4
        If Me.chkTxClearToTalkEna.CheckState = CheckState.Checked Then RadioData.ChanStruct(SP, 8) = RadioData.ChanStruct(SP, 8) Or &H8
        If Me.chkRxRogerBeep.CheckState = CheckState.Checked Then RadioData.ChanStruct(SP, 8) = RadioData.ChanStruct(SP, 8) Or &H10
        ' Bit &H20 is high power. LoadConvData reads it unless MURS forces low power.
        If Me.optHiPwr.Checked = True Then RadioData.ChanStruct(SP, 8) = RadioData.ChanStruct(SP, 8) Or &H20
        ' A typed frequency keeps its bandwidth here: bit &H80 set means wide, as LoadConvData reads it.
        If Me.cmbRxFrqTable.SelectedIndex = 0 And Me.chkNarrow.CheckState = CheckState.Unchecked Then RadioData.ChanStruct(SP, 8) = RadioData.ChanStruct(SP, 8) Or &H80

        '=== Squelch ================================================================
        RadioData.ChanStruct(SP, 9) = CByte(Me.cmbSquelch.SelectedIndex)
        ' Byte 9 holds the squelch index in its low bits, which LoadConvData masks with &H7, so
        ' only 0-7 round-trip. The flags above them are &H80 monitor lock, &H40 ANI on PTT and
        ' &H20 display ringer.
        If Me.chkMonitorLO.CheckState = CheckState.Checked Then RadioData.ChanStruct(SP, 9) = RadioData.ChanStruct(SP, 9) Or &H80

        '=== ANI on PTT ================================================================
        If Me.chkANIonPTT.CheckState = CheckState.Checked Then RadioData.ChanStruct(SP, 9) = RadioData.ChanStruct(SP, 9) Or &H40

        '=== Display Ringer ===================================================================
        If fwrev >= 37.13 Then
            ' DisRemindRing is form state set by LoadConvData. It is written back only for
            ' firmware at or above that revision.
            If DisRemindRing = True Then
                RadioData.ChanStruct(SP, 9) = RadioData.ChanStruct(SP, 9) Or &H20
            End If
        End If

        'Paging Decode================================
        If Me.cmbPagingDecode.SelectedIndex = 3 Then
            ' Decode list indices 1, 2 and 3 map to &H10, &H20 and &H30, which occupy bits 4-5 of
            ' byte 4.
            RadioData.DecodeInfo(SP).InbandDecodeMode = &H30
        ElseIf Me.cmbPagingDecode.SelectedIndex = 2 Then
            RadioData.DecodeInfo(SP).InbandDecodeMode = &H20
        ElseIf Me.cmbPagingDecode.SelectedIndex = 1 Then
            RadioData.DecodeInfo(SP).InbandDecodeMode = &H10
        Else
            RadioData.DecodeInfo(SP).InbandDecodeMode = 0
        End If
        ' OR-ed into byte 4 alongside the code's high bits and the &H40 polarity flag.
        ' LoadConvData decodes these bits from byte 4, not from DecodeInfo.
        RadioData.ChanStruct(SP, 4) = RadioData.ChanStruct(SP, 4) Or RadioData.DecodeInfo(SP).InbandDecodeMode

        'Paging Encode================================
        If Not R_Series Then
            ' Non-R-series list is None, 2-Tone, DTMF, Selcall, as built by RadioSpecifics, so
            ' index n maps to n * &H10.
            If Me.cmbPagingEncode.SelectedIndex = 3 Then
                RadioData.EncodeInfo(SP).InbandEncodeMode = &H30
            ElseIf Me.cmbPagingEncode.SelectedIndex = 2 Then
                RadioData.EncodeInfo(SP).InbandEncodeMode = &H20
            ElseIf Me.cmbPagingEncode.SelectedIndex = 1 Then
                RadioData.EncodeInfo(SP).InbandEncodeMode = &H10
            Else
                RadioData.EncodeInfo(SP).InbandEncodeMode = 0
            End If
        Else
            ' The R-series list has no 2-Tone entry, so DTMF (index 1) still maps to &H20 and
            ' Selcall (index 2) to &H30. The stored codes are the same for both models.
            If Me.cmbPagingEncode.SelectedIndex = 2 Then
                RadioData.EncodeInfo(SP).InbandEncodeMode = &H30
            ElseIf Me.cmbPagingEncode.SelectedIndex = 1 Then
                RadioData.EncodeInfo(SP).InbandEncodeMode = &H20
            Else
                RadioData.EncodeInfo(SP).InbandEncodeMode = 0
            End If
        End If
        ' Paging encode bits share byte 6 with the Tx code and its polarity flag.
        RadioData.ChanStruct(SP, 6) = RadioData.ChanStruct(SP, 6) Or RadioData.EncodeInfo(SP).InbandEncodeMode

        '=== TOT ==================================================================
        RadioData.UserPrefs.EETot = CByte(Me.rtbTXTimeOut.Text)

        CommitConvData = True
        Exit Function
' Bytes already written to RadioData before the error stay changed.
Err_Commit_ConvData:
        CommitConvData = False
        Exit Function
    End Function

    ''' <summary>
    ''' Returns True on reaching the end. Only the squelch assignment is guarded, so any other
    ''' exception propagates to the caller.
    ''' </summary>
    Public Function LoadConvData() As Boolean
        rtbRxFreq.Text = ""
        rtbTxFreq.Text = ""
        ' The band limits from the radio's read-only data are shown as a tooltip on both frequency
        ' boxes.
        Dim bandText As String = freqToStr(RadioData.ReadOnlys.RADFRQL) & " to " & freqToStr(RadioData.ReadOnlys.RADFRQH) & " MHz"
        ToolTip1.SetToolTip(rtbRxFreq, bandText)
        ToolTip1.SetToolTip(rtbTxFreq, bandText)

        '==================================================================================
        If MURS Or CAN_GMRS Then
            ' For MURS or CAN_GMRS the frequencies can't be typed, polarity is hidden, the Tx code
            ' is locked, and Rx-only is disabled and cleared.
            rtbRxFreq.Enabled = False
            rtbTxFreq.Enabled = False
            chkQCDecodePol.Visible = False
            chkQCEncodePol.Visible = False

            cmbTxScc.Enabled = False

            chkRXOnly.Enabled = False
            chkRXOnly.Checked = False
        Else

            rtbRxFreq.Enabled = True
            rtbTxFreq.Enabled = True
            chkQCDecodePol.Visible = True
            chkQCEncodePol.Visible = True
            cmbTxScc.Enabled = True
            chkRXOnly.Enabled = True
        End If

        '==================================================================================
        If MURS Then
            ' MURS always shows low power, whatever bit &H20 holds.
            pnlHighLowPwr.Enabled = False
            optLoPwr.Checked = True
        Else
            pnlHighLowPwr.Enabled = True
            If (RadioData.ChanStruct(SP, 8) And &H20) = &H20 Then
                optHiPwr.Checked = True
            Else
                optLoPwr.Checked = True
            End If
        End If
        pnlHighLowPwr.Visible = True

        '==================================================================================
        chkQCEncodePol.CheckState = IIf(RadioData.ChanStruct(SP, 6) And &H40, 1, 0)
        ' IIf yields 1 or 0, which map to CheckState Checked and Unchecked. Bit &H40 is the
        ' polarity flag in bytes 6 and 4.
        chkQCDecodePol.CheckState = IIf(RadioData.ChanStruct(SP, 4) And &H40, 1, 0)

        '==================================================================================
        Try
            ' An index past the list's end throws; the message box shows it and loading continues.
            cmbSquelch.SelectedIndex = RadioData.ChanStruct(SP, 9) And &H7
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try


        '==================================================================================
        Dim tbcFreq As Short
        Dim bcdDigits As String

        ' Each Rx byte is decoded by BcdToBin and padded to two digits. Decoded values 7 and 12
        ' give "0712", whose leading 0 marks a table entry.
        bcdDigits = Format$(BcdToBin(RadioData.ChanStruct(SP, 0)), "00") + _
            Format$(BcdToBin(RadioData.ChanStruct(SP, 1)), "00")
        ' A zero frequency selects list index 1, the first table entry, and leaves rtbRxFreq
        ' empty.
        If (Val(bcdDigits) = 0) Then
            'This channel is a zero frequency entry
            Me.cmbRxFrqTable.SelectedIndex = 1
        ElseIf Microsoft.VisualBasic.Left(bcdDigits, 1) <> 0 Then
            ' Typed frequency: the narrow box is editable only when WidebandEn is set.
            If WidebandEn Then
                chkNarrow.Enabled = True
            Else
                chkNarrow.Enabled = False
            End If

            Me.cmbRxFrqTable.SelectedIndex = 0
            ' Rebuilds the 16-bit value from the raw bytes, reversing CommitConvData's split.
            Me.rtbRxFreq.Text = freqToStr(RadioData.ChanStruct(SP, 0) * 256 + RadioData.ChanStruct(SP, 1))
            ' Bit &H80 set in byte 8 means wide, so the narrow box is cleared.
            If (RadioData.ChanStruct(SP, 8) And &H80) = &H80 Then
                Me.chkNarrow.Checked = False
            Else
                Me.chkNarrow.Checked = True
            End If

        Else
            ' Table entries take their bandwidth from BWTable, so the narrow box is not editable.
            chkNarrow.Enabled = False

            If VHFmodel Then
                ' Linear search. With no match the loop ends with tbcFreq equal to Count; for a
                ' 10-entry table that is 10 > 9, caught below and reset to entry 0.
                For tbcFreq = 0 To VHF_Freq_Table.Count - 1
                    If Val(bcdDigits) = VHF_Freq_Table(tbcFreq) Then
                        Exit For
                    End If
                Next
                If tbcFreq > VHF_Freq_Table.Count - 1 Then
                    MsgBox("Programmed Table Frequency is out of range. Table frequency is being changed.", MsgBoxStyle.OkOnly, "Table Number Error!")
                    tbcFreq = 0
                End If
            Else
                For tbcFreq = 0 To UHF_Freq_Table.Count - 1
                    If Val(bcdDigits) = UHF_Freq_Table(tbcFreq) Then
                        Exit For
                    End If
                Next
                If tbcFreq > UHF_Freq_Table.Count - 1 Then
                    MsgBox("Programmed Table Frequency is out of range. Table frequency is being changed.", MsgBoxStyle.OkOnly, "Table Number Error!")
                    tbcFreq = 0
                End If
            End If

            ' The list index is the table index plus one because index 0 is the typed-frequency
            ' choice. The text comes from RadioData.FreqTable, not the VHF or UHF table.
            Me.cmbRxFrqTable.SelectedIndex = tbcFreq + 1
            Me.rtbRxFreq.Text = FormatFreq(RadioData.FreqTable(tbcFreq))
            ' A True entry in BWTable means narrow.
            If RadioData.BWTable(cmbRxFrqTable.SelectedIndex - 1) Then
                Me.chkNarrow.Checked = True
            Else
                Me.chkNarrow.Checked = False
            End If
        End If


        '==================================================================================
        If ((RadioData.ChanStruct(SP, 2) = 0) And (RadioData.ChanStruct(SP, 3) = 0)) Then
            ' Both Tx bytes zero marks a receive-only channel. The Click handler is called
            ' directly because setting Checked in code raises CheckedChanged, not Click.
            If Not MURS Then 'if MURS radio, don't doing anything here, leave this check blank to deflt to Simplex Operation
                'if these bytes set to 00 then set Rx Only to checked
                Me.chkRXOnly.Checked = True 'this setting set to true brings them into 'Scan Setup
                chkRXOnly_Click(Me.chkRXOnly, New EventArgs)
            End If

        Else
            ' A Tx value whose first digit is 0 is table-style, so the Tx box simply repeats the
            ' Rx text.
            bcdDigits = Format$(BcdToBin(RadioData.ChanStruct(SP, 2)), "00") + _
                Format$(BcdToBin(RadioData.ChanStruct(SP, 3)), "00")
            If Microsoft.VisualBasic.Left(bcdDigits, 1) = 0 Then
                Me.rtbTxFreq.Text = rtbRxFreq.Text
            Else
                Me.rtbTxFreq.Text = freqToStr(RadioData.ChanStruct(SP, 2) * 256 + RadioData.ChanStruct(SP, 3))
            End If
        End If
        ' Records the list selection loaded for this channel in the form's freqset state.
        freqset = Me.cmbRxFrqTable.SelectedIndex
        Me.rtbRxFreq.SelectionAlignment = HorizontalAlignment.Center
        Me.rtbTxFreq.SelectionAlignment = HorizontalAlignment.Center

        '==================================================================================
        If (RadioData.ChanStruct(SP, 4) And &H80) Then
            ' Digital code = (bit 0 of byte 4) * 256 + byte 5, a range of 0-511. Byte 4 &H81 with
            ' byte 5 &H23 gives 256 + 35 = 291, mapped back to a list index by DQCIndexFromCode.
            ' Only the tone branch changes the polarity box's Enabled here.
            Me.cmbRxScc.SelectedIndex = DQCIndexFromCode(CShort(RadioData.ChanStruct(SP, 4) And 1) * 256 + RadioData.ChanStruct(SP, 5))
        Else
            Me.cmbRxScc.SelectedIndex = BcdToBin(RadioData.ChanStruct(SP, 5))
            Me.chkQCDecodePol.Enabled = False
        End If

        '==================================================================================
        If (RadioData.ChanStruct(SP, 6) And &H80) Then
            ' Same decoding for the Tx code in bytes 6 and 7.
            Me.cmbTxScc.SelectedIndex = DQCIndexFromCode(CShort(RadioData.ChanStruct(SP, 6) And 1) * 256 + RadioData.ChanStruct(SP, 7))
        Else
            Me.cmbTxScc.SelectedIndex = BcdToBin(RadioData.ChanStruct(SP, 7))
            Me.chkQCEncodePol.Enabled = False
        End If

        'Paging Decode==================================================================================
        If Not R_Series Then
            ' &H30 is tested first because it contains both the &H20 and &H10 bits; testing &H20
            ' first would read Selcall as DTMF. R-series radios skip this, as RadioSpecifics hides
            ' the decode panel.
            If (RadioData.ChanStruct(SP, 4) And &H30) = &H30 Then
                Me.cmbPagingDecode.SelectedIndex = 3
                Me.cmdPagingDecode.Enabled = True
            ElseIf (RadioData.ChanStruct(SP, 4) And &H20) = &H20 Then
                Me.cmbPagingDecode.SelectedIndex = 2
                Me.cmdPagingDecode.Enabled = True
            ElseIf (RadioData.ChanStruct(SP, 4) And &H10) = &H10 Then
                Me.cmbPagingDecode.SelectedIndex = 1
                Me.cmdPagingDecode.Enabled = True
            Else
                Me.cmbPagingDecode.SelectedIndex = 0
                Me.cmdPagingDecode.Enabled = False
            End If
            DecodeMode = Me.cmbPagingDecode.SelectedIndex
        End If

        'Paging Encode==================================================================================
        If Not R_Series Then
            ' ANI on PTT is offered only for DTMF and Selcall and read from byte 9 bit &H40; other
            ' modes clear it.
            If (RadioData.ChanStruct(SP, 6) And &H30) = &H30 Then
                Me.cmbPagingEncode.SelectedIndex = 3
                Me.cmdPagingEncode.Enabled = True
                chkANIonPTT.Enabled = True
                chkANIonPTT.CheckState = IIf(RadioData.ChanStruct(SP, 9) And &H40, 1, 0)
            ElseIf (RadioData.ChanStruct(SP, 6) And &H20) = &H20 Then
                Me.cmbPagingEncode.SelectedIndex = 2
                Me.cmdPagingEncode.Enabled = True
                chkANIonPTT.Enabled = True
                chkANIonPTT.CheckState = IIf(RadioData.ChanStruct(SP, 9) And &H40, 1, 0)
            ElseIf (RadioData.ChanStruct(SP, 6) And &H10) = &H10 Then
                Me.cmbPagingEncode.SelectedIndex = 1
                Me.cmdPagingEncode.Enabled = True
                chkANIonPTT.Enabled = False
                chkANIonPTT.CheckState = CheckState.Unchecked
            Else
                Me.cmbPagingEncode.SelectedIndex = 0
                Me.cmdPagingEncode.Enabled = False
                chkANIonPTT.Enabled = False
                chkANIonPTT.CheckState = CheckState.Unchecked
            End If
            EncodeMode = Me.cmbPagingEncode.SelectedIndex
        Else
            ' R-series mapping: &H30 gives index 2 and &H20 index 1. A stored &H10 (2-Tone) has no
            ' entry and falls to None.
            If (RadioData.ChanStruct(SP, 6) And &H30) = &H30 Then
                Me.cmbPagingEncode.SelectedIndex = 2
                Me.cmdPagingEncode.Enabled = True
                chkANIonPTT.Enabled = True
                chkANIonPTT.CheckState = IIf(RadioData.ChanStruct(SP, 9) And &H40, 1, 0)
            ElseIf (RadioData.ChanStruct(SP, 6) And &H20) = &H20 Then
                Me.cmbPagingEncode.SelectedIndex = 1
                Me.cmdPagingEncode.Enabled = True
                chkANIonPTT.Enabled = True
                chkANIonPTT.CheckState = IIf(RadioData.ChanStruct(SP, 9) And &H40, 1, 0)
            Else
                Me.cmbPagingEncode.SelectedIndex = 0
                Me.cmdPagingEncode.Enabled = False
                chkANIonPTT.Enabled = False
                chkANIonPTT.CheckState = CheckState.Unchecked
            End If
            EncodeMode = Me.cmbPagingEncode.SelectedIndex
        End If


        '==================================================================================
        Me.chkScanResume.CheckState = IIf(RadioData.ChanStruct(SP, 8) And &H1, 0, 1)
        ' The bits below map directly to checked, unlike scan resume just above, which is inverted
        ' to match CommitConvData.
        Me.chkTxInhibit.CheckState = IIf(RadioData.ChanStruct(SP, 8) And &H4, 1, 0)
        Me.chkTxClearToTalkEna.CheckState = IIf(RadioData.ChanStruct(SP, 8) And &H8, 1, 0)
        Me.chkRxRogerBeep.CheckState = IIf(RadioData.ChanStruct(SP, 8) And &H10, 1, 0)


        '==================================================================================
        Me.chkMonitorLO.CheckState = IIf(RadioData.ChanStruct(SP, 9) And &H80, 1, 0)

        '=== Display Ringer ================================================================
        If fwrev >= 37.13 Then
            ' Older firmware always clears the flag, so CommitConvData never sets bit &H20 for it.
            DisRemindRing = IIf(RadioData.ChanStruct(SP, 9) And &H20, True, False)
        Else
            DisRemindRing = False
        End If

        '=== TOT ================================================================
        Me.rtbTXTimeOut.Text = RadioData.UserPrefs.EETot
        Me.rtbTXTimeOut.SelectionAlignment = HorizontalAlignment.Center

        LoadConvData = True
    End Function

    ''' <summary>
    ''' The item orders set here are what CommitConvData and LoadConvData rely on when mapping
    ''' cmbPagingEncode indices to &amp;H10-&amp;H30 codes. Clearing the items also resets the
    ''' selection.
    ''' </summary>
    Private Sub RadioSpecifics()
        If Not R_Series Then
            pnlInbandDecode.Visible = True
            chkMonitorLO.Visible = True
            chkScanResume.Visible = True
            cmbPagingEncode.Items.Clear()
            cmbPagingEncode.Items.Add("None")
            cmbPagingEncode.Items.Add("2-Tone")
            cmbPagingEncode.Items.Add("DTMF")
            cmbPagingEncode.Items.Add("Selcall")
        Else
            pnlInbandDecode.Visible = False
            chkMonitorLO.Visible = False
            chkScanResume.Visible = False
            ' R-series radios hide scan resume and clear it. Because the stored bit is inverted,
            ' CommitConvData then sets &H1 in byte 8.
            chkScanResume.Checked = False
            cmbPagingEncode.Items.Clear()
            cmbPagingEncode.Items.Add("None")
            cmbPagingEncode.Items.Add("DTMF")
            cmbPagingEncode.Items.Add("Selcall")
        End If
    End Sub
End Class
