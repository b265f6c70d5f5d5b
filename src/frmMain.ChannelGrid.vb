' Fills the main form's channel grid from the programmed radio data in RadioData and handles the
' main form's shortcut keys. LoadMainFormData selects the model entry in cmbType and then calls
' LoadChannelData, which sizes the grid and calls SetRowHeaders to label it. For each channel it
' calls MakeConvString to decode the raw channel bytes into display strings, reading the shared
' TblNumb field that MakeConvString sets along the way. A channel with decode or encode signalling
' gets an extra detail row inserted below it, and optional Scan and WX rows follow the channel
' rows. MakeConvString can rewrite a channel's stored table frequency and show a message box while
' the grid is filling.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Public WithEvents menuHelp As System.Windows.Forms.ToolStripMenuItem

#Region "When Form is Loading"
    Public Function LoadMainFormData() As Boolean
        Dim Index As Integer
        Dim TempLen As Short
        ' Reading stays True only while cmbType's selection is being set by code, and is cleared
        ' once the model match is done.
        Reading = True
        cmbType.SelectedIndex = 0
        TempLen = Len(ModelName)
        ' Items are matched by prefix against ModelName and the first match wins. If nothing
        ' matches, cmbType stays at index 0 and ModelDescription and cmbTypeLastIndex are left
        ' unchanged.
        For Index = 0 To cmbType.Items.Count - 1
            If Strings.Left(cmbType.Items.Item(Index), TempLen) = ModelName Then
                ModelDescription = cmbType.Items.Item(Index)
                cmbType.SelectedIndex = Index
                cmbTypeLastIndex = cmbType.SelectedIndex
                Exit For
            End If
        Next
        Reading = False

        ' Display initial defaults

        txtCustID.Text = RadioData.UserPrefs.EECust
        LoadChannelData()
        EnableMenus("")
        pnlMain2.Visible = True
        Refresh()
        ' Every path through the shown code returns True.
        LoadMainFormData = True
    End Function

    Private Sub LoadChannelData()
        Dim ctlr As Integer
        Dim CCArray As ArrayList
        Dim Offset As Integer = 0
        Dim CtrlModf As Integer = 0
        txtCustID.Text = RadioData.UserPrefs.EECust
        ' The grid is rebuilt from scratch each time, so earlier inserted detail rows do not
        ' remain.
        Me.dgvChannel.Rows.Clear()

        ' CtrlModf counts the extra rows after the channel rows: one for the scan row and one for
        ' the weather row on VHF models that are not R_Series.
        If ScanChan = True Then
            CtrlModf = CtrlModf + 1
        End If

        If VHFmodel = True And R_Series = False Then
            CtrlModf = CtrlModf + 1
        End If

        dgvChannel.RowCount = MaxChans + CtrlModf
        ' Headers are set before any detail rows are inserted, so they label only the base rows.
        ' The detail rows inserted later carry no header text and push the labelled rows down.
        SetRowHeaders()
        tmsTuneRadio.Enabled = True

        rtbNumPosns.Text = RadioData.UserPrefs.ChnlLim
        rtbNumPosns.SelectionAlignment = HorizontalAlignment.Center

        ' Offset counts the detail rows inserted so far, so grid row ctlr + Offset is where
        ' channel ctlr sits now.
        For ctlr = 0 To MaxChans - 1
            ' Channel positions below the user's channel limit are marked On, even when the
            ' channel is deleted.
            If ctlr < RadioData.UserPrefs.ChnlLim Then
                Me.dgvChannel.Rows(ctlr + Offset).Cells(0).Value = "On"
            End If
            ' Both receive-frequency bytes zero means an empty channel. It is shown as Deleted,
            ' and the jump skips decoding and detail-row insertion.
            If RadioData.ChanStruct(ctlr, 0) = 0 And RadioData.ChanStruct(ctlr, 1) = 0 Then
                Me.dgvChannel.Rows(ctlr + Offset).Cells(1).Value = "Deleted"
                GoTo NextFreq
            End If
            ' MakeConvString returns eight items: 0 rx freq, 1 rx squelch, 2 tx freq, 3 tx
            ' squelch, 4 decode type, 5 decode detail, 6 encode type, 7 encode detail. It also
            ' sets TblNumb, so this call must come before TblNumb is read.
            CCArray = MakeConvString(ctlr) ' display them
            Me.dgvChannel.Rows(ctlr + Offset).Cells(1).Value = TblNumb
            Me.dgvChannel.Rows(ctlr + Offset).Cells(2).Value = CCArray.Item(0)
            Me.dgvChannel.Rows(ctlr + Offset).Cells(3).Value = CCArray.Item(1)
            ' Column 4 gets the decode type and column 7 the encode type, so the grid order
            ' differs from the list order.
            Me.dgvChannel.Rows(ctlr + Offset).Cells(4).Value = CCArray.Item(4)
            Me.dgvChannel.Rows(ctlr + Offset).Cells(5).Value = CCArray.Item(2)
            Me.dgvChannel.Rows(ctlr + Offset).Cells(6).Value = CCArray.Item(3)
            Me.dgvChannel.Rows(ctlr + Offset).Cells(7).Value = CCArray.Item(6)

            ' When either signalling type is not None, a row is inserted under the channel. It
            ' holds the decode detail in column 4 and the encode detail in column 7, directly
            ' below their type names.
            If CCArray.Item(4) <> "None" Or CCArray.Item(6) <> "None" Then
                Offset = Offset + 1
                With Me.dgvChannel.Rows
                    .Insert(ctlr + Offset, "", "", "", "", CCArray.Item(5), "", "", CCArray.Item(7))
                End With
            End If
NextFreq:
        Next ctlr

        If ScanChan = True Then
            If RadioData.UserPrefs.CSCANENB = True Then
                ' Row index 10 is the base row that SetRowHeaders labelled Scan (header 11),
                ' shifted down by the detail rows inserted above it.
                Me.dgvChannel.Rows(10 + Offset).Cells(0).Value = "On"
            End If
            ' The row is resized so a long comma-separated scan list stays readable.
            Me.dgvChannel.AutoResizeRow(10 + Offset, DataGridViewAutoSizeRowMode.AllCellsExceptHeader)
            If RadioData.UserPrefs.CSCANENB = True Or RadioData.UserPrefs.Zbutton = 1 Then
                Me.dgvChannel.Rows(10 + Offset).Cells(1).Value = MakeConvScanString()
            End If
        End If

        If VHFmodel = True And R_Series = False Then
            If RadioData.UserPrefs.WCHANENB = True Then
                Me.dgvChannel.Rows(11 + Offset).Cells(0).Value = "On"
                ' Values below 7 are used directly as the weather-frequency combo index after
                ' BcdToBin. Any larger value falls back to the entry for 7.
                Dim WXIndex As Integer = RadioData.UserPrefs.WXCHAN
                If WXIndex < 7 Then
                    Me.dgvChannel.Rows(11 + Offset).Cells(1).Value = frmPersonality.cmbWxFreq.Items.Item(BcdToBin(CType(WXIndex, Byte)))
                Else
                    Me.dgvChannel.Rows(11 + Offset).Cells(1).Value = frmPersonality.cmbWxFreq.Items.Item(BcdToBin(7))
                End If
            End If
        End If
        Me.dgvChannel.Enabled = True
        Me.dgvChannel.Focus()
    End Sub
#End Region

#Region "DataGridView properties changed to read DataGridView by row"
    Private Sub SetRowHeaders()
        Dim j As Short = 1
        ' The placeholder new row that the grid shows when users may add rows is skipped, so
        ' numbering covers real rows only.
        For Each dgvRow As DataGridViewRow In Me.dgvChannel.Rows
            If dgvRow.IsNewRow Then
                Continue For
            End If
            dgvRow.HeaderCell.Value = CStr(j)
            ' Header 11 becomes Scan and header 12 becomes WX only when those rows were added by
            ' LoadChannelData's row count.
            If j = 11 AndAlso ScanChan = True Then
                dgvRow.HeaderCell.Value = "Scan"
            End If
            If j = 12 AndAlso (VHFmodel = True And R_Series = False) Then
                dgvRow.HeaderCell.Value = "WX"
            End If
            j = j + 1
        Next
        With Me.dgvChannel
            ' Full-row, single selection makes each click select one whole channel row.
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .MultiSelect = False
        End With
    End Sub
#End Region

#Region "Convert Programmed Channel to Readable Format"
    ''' <summary>
    ''' Decodes one channel's bytes into the eight display strings described at LoadChannelData.
    ''' Every path adds four frequency/squelch items, then a type and a detail string for decode,
    ''' then the same for encode. TblNumb is reset to None and only the table-frequency path
    ''' replaces it.
    ''' </summary>
    Public Function MakeConvString(ByRef Index As Short) As ArrayList
        ' This function converts the byte data from the programming
        ' structure into displayable data on the screen. Frequency
        ' from index memory, scan list, tone data, DCS data (both
        ' trans and decode side: squelch and annunciate). Tx power

        Dim SqlchStr As String = ""
        Dim ToneStr As String = ""
        Dim FreqStr As String = ""
        Dim SccByte As Byte
        Dim TempStr As String = ""
        Dim TempInt As Integer
        Dim mypwr As String = ""
        Dim TableIndex As Short
        Dim dotstr As String = ""
        Dim ctr As Short

        ' With Resume Next, a statement that raises an error is skipped. For example, a failed
        ' combo lookup leaves the previous value in SqlchStr and the function carries on.
        On Error Resume Next

        MakeConvString = New ArrayList

        TblNumb = "None"

        ' get the receive frequency bytes
        TempStr = Format(BcdToBin(RadioData.ChanStruct(Index, 0)), "00") &
                  Format(BcdToBin(RadioData.ChanStruct(Index, 1)), "00")
        ' Bytes 0 and 1 are each passed through BcdToBin and formatted to two digits. A first
        ' digit other than 0 means a direct frequency. A leading 0, as in "0307", sends the
        ' channel to the frequency-table lookup, which matches Val("0307") = 307.
        If CDbl(Strings.Left(TempStr, 1)) <> 0 Then
            TempInt = RadioData.ChanStruct(Index, 0) * 256 + RadioData.ChanStruct(Index, 1)
            FreqStr = freqToStr(TempInt)

            ' Only bit &H80 of byte 4 can push the sum above &H7FFF, so that bit selects a digital
            ' code. The code is the low nine bits, which are bit &H01 of byte 4 plus byte 5.
            ' Example: &H81 and &H23 give &H8123, and &H123 = 291 shows as "DQC 443".
            TempInt = (RadioData.ChanStruct(Index, 4) And &H81) * 256 + RadioData.ChanStruct(Index, 5) ' rxSCC
            If TempInt > &H7FFF Then
                ' digital code
                SqlchStr = "DQC " & Strings.Right("00" & Oct(TempInt And &H1FF), 3)
            Else
                ' For a non-digital squelch, only the low byte is used, and after BcdToBin it
                ' indexes the receive squelch combo's items.
                SccByte = TempInt And &HFF ' rxSCC
                SqlchStr = CStr(frmConvChnl.cmbRxScc.Items(BcdToBin(SccByte)))
            End If
            MakeConvString.Add(FreqStr)
            MakeConvString.Add(SqlchStr)
            ' get the next freq if there is one
            If RadioData.ChanStruct(Index, 2) <> 0 Or RadioData.ChanStruct(Index, 3) <> 0 Then
                TempInt = RadioData.ChanStruct(Index, 2) * 256 + RadioData.ChanStruct(Index, 3)
                FreqStr = freqToStr(TempInt)

                TempInt = (RadioData.ChanStruct(Index, 6) And &H81) * 256 + RadioData.ChanStruct(Index, 7) ' txSCC
                If TempInt > &H7FFF Then
                    ' digital code
                    SqlchStr = "DQC " & Strings.Right("00" & Oct(TempInt And &H1FF), 3)
                Else
                    SccByte = TempInt And &HFF ' txSCC
                    SqlchStr = CStr(frmConvChnl.cmbTxScc.Items(BcdToBin(SccByte)))
                End If
                MakeConvString.Add(FreqStr)
                MakeConvString.Add(SqlchStr)
            Else
                MakeConvString.Add("None")
                MakeConvString.Add("None")
            End If
        Else
            ' Using the table for freq select.
            If VHFmodel = True Then
                'find VHF table entry
                For TableIndex = 0 To Globals.VHF_Freq_Table.Count - 1
                    ' When no entry matches, the loop ends with TableIndex equal to Count, which
                    ' the next test catches.
                    If Val(TempStr) = VHF_Freq_Table(TableIndex) Then
                        Exit For
                    End If
                Next
                ' After a loop finds no match, TableIndex ends at Count. The channel is then reset
                ' to table entry 0, and that entry's four-digit form is split into two halves and
                ' written back through BinToBcd. Example: "0305" becomes "03" and "05". The stored
                ' RadioData is changed, not only the display.
                If TableIndex > Globals.VHF_Freq_Table.Count - 1 Then
                    Dim msg As String = "Programmed Table Frequency of channel "
                    msg = msg & (Index + 1).ToString() & " is out of range. Table " &
                          "frequency is being changed."

                    MsgBox(msg, , "Table Number Error!")
                    TableIndex = 0
                    RadioData.ChanStruct(Index, 0) = BinToBcd(CType(Strings.Left(Format(VHF_Freq_Table(TableIndex), "0000"), 2), Byte))
                    RadioData.ChanStruct(Index, 1) = BinToBcd(CType(Strings.Right(Format(VHF_Freq_Table(TableIndex), "0000"), 2), Byte))
                End If
            Else
                'find UHF table entry
                For TableIndex = 0 To UHF_Freq_Table.Count - 1
                    If Val(TempStr) = UHF_Freq_Table(TableIndex) Then
                        Exit For
                    End If
                Next
                If TableIndex > UHF_Freq_Table.Count - 1 Then
                    Dim msg As String = "Programmed Table Frequency of channel "
                    msg = msg & (Index + 1).ToString() & " is out of range. Table " & "frequency is being changed."


                    MsgBox(msg, , "Table Number Error!")
                    TableIndex = 0
                    RadioData.ChanStruct(Index, 0) = BinToBcd(CType(Strings.Left(Format(UHF_Freq_Table(TableIndex), "0000"), 2), Byte))
                    RadioData.ChanStruct(Index, 1) = BinToBcd(CType(Strings.Right(Format(UHF_Freq_Table(TableIndex), "0000"), 2), Byte))
                End If
            End If
            ' get the table frequency
            FreqStr = FormatFreq(RadioData.FreqTable(TableIndex))
            dot_star_tag(RadioData.FreqTable(TableIndex), RadioData.BWTable(TableIndex), dotstr, mypwr)
            ' Only the dotstr and mypwr outputs of dot_star_tag are kept; its return value is
            ' not used.
            TblNumb = dotstr + mypwr
            ' get rxSCC
            TempInt = (RadioData.ChanStruct(Index, 4) And &H81) * 256 + RadioData.ChanStruct(Index, 5) ' rxSCC
            If TempInt > &H7FFF Then
                ' digital code
                SqlchStr = "DQC " & Strings.Right("00" & Oct(TempInt And &H1FF), 3)
            Else
                SccByte = TempInt And &HFF
                SqlchStr = CStr(frmConvChnl.cmbRxScc.Items(BcdToBin(SccByte)))
            End If
            ' A table channel has one frequency and one squelch, so the same pair fills both the
            ' receive and the transmit slots.
            MakeConvString.Add(FreqStr)
            MakeConvString.Add(SqlchStr)
            MakeConvString.Add(FreqStr)
            MakeConvString.Add(SqlchStr)
        End If
        ' decode 20 bits
        ToneStr = ""
        ' The tests run from the widest mask down. A value with both &H30 bits set would also pass
        ' the &H20 and &H10 tests, so selcall must be checked first.
        If (RadioData.ChanStruct(Index, 4) And &H30) = &H30 Then
            'selcall
            MakeConvString.Add("Selcall")
            ToneStr = "Unit "
            For ctr = 0 To RadioData.DecodeInfo(Index).DTMFSellDecode_NumDigits - 1
                ' Mid$ is 1-based, hence the +1. Selcall digits use the 14-character set, so a
                ' digit value of 14 or more yields an empty string, while DTMF also maps 14 to *
                ' and 15 to #.
                ToneStr = ToneStr & Mid$("0123456789ABCD", RadioData.DecodeInfo(Index).DTMFSellDecodeData(ctr) + 1, 1)
            Next
            If RadioData.DecodeInfo(Index).GroupCall Then
                ToneStr = ToneStr & vbCrLf
                ToneStr = ToneStr & "Group "
                For ctr = 0 To RadioData.DecodeInfo(Index).DTMF_Group_NumDigits - 1
                    ToneStr = ToneStr & Mid$("0123456789ABCD", RadioData.DecodeInfo(Index).DTMF_Group_Data(ctr) + 1, 1)
                Next
            End If
            If RadioData.DecodeInfo(Index).AllCall Then
                ToneStr = ToneStr & vbCrLf
                ToneStr = ToneStr & "All "
                For ctr = 0 To RadioData.DecodeInfo(Index).DTMF_All_NumDigits - 1
                    ToneStr = ToneStr & Mid$("0123456789ABCD", RadioData.DecodeInfo(Index).DTMF_All_Data(ctr) + 1, 1)
                Next
            End If

        ElseIf (RadioData.ChanStruct(Index, 4) And &H20) = &H20 Then
            'DTMF
            MakeConvString.Add("DTMF")
            ToneStr = "Unit "
            For ctr = 0 To RadioData.DecodeInfo(Index).DTMFSellDecode_NumDigits - 1
                ToneStr = ToneStr & Mid$("0123456789ABCD*#", RadioData.DecodeInfo(Index).DTMFSellDecodeData(ctr) + 1, 1)
            Next
            If RadioData.DecodeInfo(Index).GroupCall Then
                ToneStr = ToneStr & vbCrLf
                ToneStr = ToneStr & "Group "
                For ctr = 0 To RadioData.DecodeInfo(Index).DTMF_Group_NumDigits - 1
                    ToneStr = ToneStr & Mid$("0123456789ABCD*#", RadioData.DecodeInfo(Index).DTMF_Group_Data(ctr) + 1, 1)
                Next
            End If
            If RadioData.DecodeInfo(Index).AllCall Then
                ToneStr = ToneStr & vbCrLf
                ToneStr = ToneStr & "All "
                For ctr = 0 To RadioData.DecodeInfo(Index).DTMF_All_NumDigits - 1
                    ToneStr = ToneStr & Mid$("0123456789ABCD*#", RadioData.DecodeInfo(Index).DTMF_All_Data(ctr) + 1, 1)
                Next
            End If
        ElseIf (RadioData.ChanStruct(Index, 4) And &H10) = &H10 Then
            '2-tone
            MakeConvString.Add("2-Tone")
            ' Table number 0 means custom tones taken from DecodeInfo. Any other value n reads
            ' TwoToneTable(n - 1) and is shown as n + &H5A, so table 1 displays as 91.
            ctr = RadioData.DecodeInfo(Index).DecodeTableNumber
            If ctr = 0 Then
                ' custom
                ToneStr = "Custom" & vbCrLf
                If RadioData.DecodeInfo(Index).Tone1 <> 0 Then
                    ToneStr = ToneStr & Conv2ToneFreq(RadioData.DecodeInfo(Index).Tone1) & " Hz, "
                End If
                ToneStr = ToneStr & Conv2ToneDuration(RadioData.DecodeInfo(Index).Duration1) & " sec"
                If RadioData.DecodeInfo(Index).Tone2 <> 0 Then
                    ToneStr = ToneStr & vbCrLf & Conv2ToneFreq(RadioData.DecodeInfo(Index).Tone2) & " Hz, "
                End If
                ToneStr = ToneStr & Conv2ToneDuration(RadioData.DecodeInfo(Index).Duration2) & " sec"
            Else
                ToneStr = "Table Number " & CStr(ctr + &H5A) & vbCrLf
                ToneStr = ToneStr & Math.Round(RadioData.TwoToneTable(ctr - 1).Tone1, 1) & " Hz, "
                ' Table durations are divided by 32 to give seconds. For example, 16 shows as 0.5
                ' sec.
                ToneStr = ToneStr & Math.Round(RadioData.TwoToneTable(ctr - 1).Duration1 / 32, 2) & " sec" & vbCrLf
                ToneStr = ToneStr & Math.Round(RadioData.TwoToneTable(ctr - 1).Tone2, 1) & " Hz, "
                ToneStr = ToneStr & Math.Round(RadioData.TwoToneTable(ctr - 1).Duration2 / 32, 2) & " sec"
            End If
            If RadioData.DecodeInfo(Index).GroupCall Then
                ToneStr = ToneStr & vbCrLf & "Group " & vbCrLf
                If RadioData.DecodeInfo(Index).Tone1 <> 0 Then
                    ToneStr = ToneStr & Conv2ToneFreq(RadioData.DecodeInfo(Index).Tone1) & " Hz, "
                End If
                ToneStr = ToneStr & Conv2ToneDuration(RadioData.DecodeInfo(Index).DurationAll) & " sec"
            End If
            If RadioData.DecodeInfo(Index).AllCall Then
                ToneStr = ToneStr & vbCrLf & "All " & vbCrLf
                If RadioData.DecodeInfo(Index).ToneAll <> 0 Then
                    ToneStr = ToneStr & Conv2ToneFreq(RadioData.DecodeInfo(Index).ToneAll) & " Hz, "
                End If
                ToneStr = ToneStr & Conv2ToneDuration(RadioData.DecodeInfo(Index).DurationAll) & " sec"
            End If
        Else
            MakeConvString.Add("None")
        End If
        ' When there is no signalling, ToneStr stays empty, so the detail item is still added and
        ' the list keeps its eight-item layout.
        MakeConvString.Add(ToneStr)

        ' encode 20 bits
        ToneStr = ""
        ' Encode signalling uses byte 6 with the same &H30, &H20 and &H10 order as decode, but it
        ' shows only the unit digits.
        If (RadioData.ChanStruct(Index, 6) And &H30) = &H30 Then
            'selcall
            MakeConvString.Add("Selcall")
            ToneStr = "Unit "
            For ctr = 0 To RadioData.EncodeInfo(Index).DTMF_Sel_NumDigits - 1
                ToneStr = ToneStr & Mid$("0123456789ABCD", RadioData.EncodeInfo(Index).DTMFSellData(ctr) + 1, 1)
            Next
        ElseIf (RadioData.ChanStruct(Index, 6) And &H20) = &H20 Then
            'DTMF
            MakeConvString.Add("DTMF")
            ToneStr = "Unit "
            For ctr = 0 To RadioData.EncodeInfo(Index).DTMF_Sel_NumDigits - 1
                ToneStr = ToneStr & Mid$("0123456789ABCD*#", RadioData.EncodeInfo(Index).DTMFSellData(ctr) + 1, 1)
            Next
        ElseIf (RadioData.ChanStruct(Index, 6) And &H10) = &H10 Then
            '2-tone
            MakeConvString.Add("2-Tone")
            ' As in decode, 0 means custom tones and n reads TwoToneTable(n - 1), displayed as n +
            ' &H5A.
            ctr = RadioData.EncodeInfo(Index).TwoToneTable
            If ctr = 0 Then
                ToneStr = "Custom" & vbCrLf
                If RadioData.EncodeInfo(Index).Tone1 <> 0 Then
                    ToneStr = ToneStr & Conv2ToneFreq(RadioData.EncodeInfo(Index).Tone1) & " Hz, "
                End If
                ToneStr = ToneStr & Conv2ToneDuration(RadioData.EncodeInfo(Index).Duration1) & " sec"
                If RadioData.EncodeInfo(Index).Tone2 <> 0 Then
                    ToneStr = ToneStr & vbCrLf & Conv2ToneFreq(RadioData.EncodeInfo(Index).Tone2) & " Hz, "
                End If
                ToneStr = ToneStr & Conv2ToneDuration(RadioData.EncodeInfo(Index).Duration2) & " sec"
            Else
                ToneStr = "Table " & CStr(ctr + &H5A) & vbCrLf
                ToneStr = ToneStr & Math.Round(RadioData.TwoToneTable(ctr - 1).Tone1, 1) & " Hz, "
                ToneStr = ToneStr & Math.Round(RadioData.TwoToneTable(ctr - 1).Duration1 / 32, 2) & " sec" & vbCrLf
                ToneStr = ToneStr & Math.Round(RadioData.TwoToneTable(ctr - 1).Tone2, 1) & " Hz, "
                ToneStr = ToneStr & Math.Round(RadioData.TwoToneTable(ctr - 1).Duration2 / 32, 2) & " sec"
            End If
        Else
            MakeConvString.Add("None")
        End If
        MakeConvString.Add(ToneStr)
    End Function
    ''' <summary>
    ''' Scan entries are stored 0-based and shown 1-based, separated by commas. Example: a list of 0
    ''' and 3 gives "1, 4", with the trailing separator cut off. An empty list returns an empty
    ''' string.
    ''' </summary>
    Public Function MakeConvScanString() As String
        ' function converts the SCAN list data to a char
        ' string for display purposes
        Dim Temp2 As String = ""
        Dim Temp As Short

        If RadioData.ScanInfo.ListLen <> 0 Then
            For Temp = 0 To RadioData.ScanInfo.ListLen - 1
                Temp2 = Temp2 & CStr(RadioData.ScanInfo.List(Temp) + 1) & ", "
            Next
            Temp2 = Strings.Left(Temp2, Len(Temp2) - 2)
        End If
        MakeConvScanString = Temp2

    End Function
#End Region

#Region "Enable/Disable Menu Events when keys pressed in main CPS"
    Private Sub frmMain_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyValue = Keys.F1 Then
            ' F1 key help
            menuHelp.PerformClick()
        ElseIf e.Alt And e.KeyCode = Keys.F4 Then
            ' Alt+F4 closes the main form through Close.
            Close() ' terminate program when Alt-F4 is pressed
        ElseIf e.Control And e.KeyValue = 65536 And e.KeyValue = Keys.Tab And (_menuEdit_0.Enabled = False) Then
            Exit Sub
        ElseIf e.Control And e.Shift And e.KeyCode = Keys.Tab Then
            ' ctrl+shift+tab: go to terminal mode
            If pnlTune.Visible = False Then
                ' Terminal mode is entered through the same handler as its menu item, and only
                ' while the tune panel is hidden.
                mRadio_Click(mradioTerminal, New System.EventArgs)
            End If
        ElseIf e.KeyValue = Keys.Escape Then
            ' handle ESC Key (terminal mode is disabled when ESC pressed)
            If mradioTerminal.Checked Then
                ' Esc leaves terminal mode by calling the same handler again, and only if terminal
                ' mode is checked.
                mRadio_Click(mradioTerminal, New System.EventArgs)
            End If
        ElseIf lblComStatus.Text = "Connected" And (e.Control And e.KeyCode = Keys.U) Then
            Refresh()
            tsmradioFirmware_Click(sender, New System.EventArgs)
        ElseIf lblComStatus.Text = "Connected" And (e.Control And e.KeyCode = Keys.T) Then
            Refresh()
            mEdit_Click(tmsTuneRadio, New System.EventArgs)
        Else
            Return
        End If
    End Sub
#End Region

End Class
