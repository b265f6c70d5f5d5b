''' <summary>
''' Holds the in-memory image of one radio's settings and the helpers that turn its packed fields
''' into text and back. t_Radio gathers the per-radio structures into the single shared RadioData,
''' next to the shared alignment table currAlignmentData. Array fields in these structures start as
''' Nothing, so RadioData.Initialize must run before any of its arrays are used. The frequency and
''' table helpers read the global VHFmodel flag and pick VHF or UHF constants from it, so that flag
''' must match the radio before any conversion. BCD and hex helpers decode raw bytes such as the
''' ChanStruct rows, and lookups that fail show a message box and fall back to index 0.
''' </summary>
Module Types
    'Note: This table is also used by the auto-align function
    Public Structure t_Alignments
        ''' <summary>
        ''' Twenty-four alignment settings, each held as one Byte, so the structure has no arrays
        ''' and needs no Initialize call.
        ''' </summary>
        Public FREF1, WVDEV, WVQCDEV, NVDEV, NVQCDEV, WQCDEV, NQCDEV, WDTMFDEV, NDTMFDEV, MODBAL, EEBALSLP, PWRL, PWRLSLP, PWRH, PWRHSLP, _
                                WSQSET, NSQSET, SQHYST, BATLOW, PSOFF, WVDEVSLP, NVDEVSLP, WQCDEVSLP, NQCDEVSLP As Byte
    End Structure

    ''' <summary>
    ''' The one alignment table in use; being all plain Bytes it is ready to use without any setup
    ''' call.
    ''' </summary>
    Public currAlignmentData As t_Alignments




    ''' <summary>
    ''' Distinct codes 0 through 7 for switch and gate-guard behaviour; 0 means the setting is not
    ''' defined.
    ''' </summary>
    Public Const Not_Defined As Short = 0
    Public Const No_Switch As Short = 1
    Public Const Switch_On_When_Active As Short = 2
    Public Const GateGuard_Momentary As Short = 3
    Public Const GateGuard_Toggle As Short = 4
    Public Const GateGuard_On_Off As Short = 5
    Public Const Switch_On_When_Called As Short = 6
    Public Const Switch_On_When_Active_W_Turnoff As Short = 7

    ''' <summary>
    ''' Several on/off options here are kept as Strings rather than Booleans, so code reading them
    ''' must compare text, not truth values.
    ''' </summary>
    Public Structure t_ConvChnl ' Converting Channels variable type
        Public TableFreq As Integer
        Public RxFreq As Integer
        Public TxFreq As Integer
        Public RxSCC As String
        Public TxSCC As String
        Public QCEncodePol As Boolean
        Public QCDecodePol As Boolean

        Public NarrowMode As String
        Public SqTight As Byte
        Public TXPwr As Boolean
        Public TwoToneEnc As Boolean
        Public DecodeInfo As String
        Public DecodeAllCall As String
        Public DecodeGroupCall As String
        Public RingTone As String
        Public ReminderRingTone As Byte
        Public Xpond As String
        Public Decod_w_Subtone As String
        Public MonTrip As String
        Public SQ_Chan_Sel As String
        Public AutoReset As String
        Public EncodeInfo As String
        Public TxEnableBeep As Boolean
        Public RXBEEPENA As Boolean
        Public BusyChanTXInhibit As Boolean
        Public MonitorLO As Boolean
        Public EncodeANIonPTT As String
        Public ScanResumeDelEN As Boolean
    End Structure

    Public Structure t_ScanInfo
        Public ResDel As Single
        Public ResDelAftTx As Single
        Public ChanLockout As Boolean
        Public LastActChnBep As Boolean
        Public PrioScanEna As Boolean
        Public PrioScanLookTime As Single
        Public PrioBeeps As Boolean
        Public JumpToPrioPtt As Boolean
        ''' <summary>
        ''' VBFixedArray only describes the size; List stays Nothing until Initialize resizes it to
        ''' 11 entries, indexes 0 to 10.
        ''' </summary>
        <VBFixedArray(10)> Public List() As Byte
        Public ListLen As Byte
        Public Scan_Flag As Byte

        Public Sub Initialize()
            ReDim List(10)
        End Sub
    End Structure

    Public Structure t_IDSignal
        ''' <summary>
        ''' Initialize sizes IDCODE to 16 Singles (0 to 15) and IDCodeData to 8 Bytes (0 to 7);
        ''' before that both are Nothing.
        ''' </summary>
        <VBFixedArray(15)> Public IDCODE() As Single
        Public IDDelay As Single
        Public IDDuration As Integer
        Public IDCodeLen As Short
        <VBFixedArray(7)> Public IDCodeData() As Byte

        Public Sub Initialize()
            ReDim IDCODE(15)
            ReDim IDCodeData(7)
        End Sub
    End Structure

    Public Structure t_DecodeInfo
        Public InbandDecodeMode As Byte
        Public TwoToneEnabled As Byte
        Public DTMFSellDecode_NumDigits As Byte
        Public AllCall As Boolean
        Public GroupCall As Boolean
        Public MonTrip As Boolean
        Public Xpond As Boolean
        Public Decod_w_Subtone As Boolean
        Public RingTone As Boolean
        Public Tone1 As Single
        Public Duration1 As Byte
        Public Tone2 As Single
        Public Duration2 As Byte
        Public ToneAll As Integer
        Public DurationAll As Byte
        Public AutoReset As Boolean
        Public SQ_Chan_Sel As Boolean
        ''' <summary>
        ''' Three DTMF digit buffers of 8 Bytes each, indexes 0 to 7, each paired with its own digit
        ''' count field; Initialize allocates all three.
        ''' </summary>
        <VBFixedArray(7)> Public DTMFSellDecodeData() As Byte
        Public DTMF_All_NumDigits As Byte
        <VBFixedArray(7)> Public DTMF_All_Data() As Byte
        Public DTMF_Group_NumDigits As Byte
        <VBFixedArray(7)> Public DTMF_Group_Data() As Byte
        Public DecodeTableNumber As Byte

        Public Sub Initialize()
            ReDim DTMFSellDecodeData(7)
            ReDim DTMF_All_Data(7)
            ReDim DTMF_Group_Data(7)
        End Sub
    End Structure

    Public Structure t_EncodeInfo
        Public InbandEncodeMode As Byte
        Public Tone1 As Integer
        Public Duration1 As Byte
        Public Tone2 As Integer
        Public Duration2 As Byte
        Public TwoToneTable As Byte
        Public DTMF_Sel_NumDigits As Byte
        ''' <summary>
        ''' Holds 11 Bytes, indexes 0 to 10, once Initialize has run.
        ''' </summary>
        <VBFixedArray(10)> Public DTMFSellData() As Byte
        Public Sub Initialize()
            ReDim DTMFSellData(10)
        End Sub
    End Structure

    ''' <summary>
    ''' No array fields, so no Initialize is needed; t_Radio.TwoToneTable holds nine of these.
    ''' </summary>
    Public Structure t_TwoToneSignal  '// 19 bytes for the VHF // 26 bytes for the UHF
        Public MonTrip As Boolean
        Public Xpond As Boolean
        Public RingTone As Boolean
        Public Decod_w_Subtone As Boolean
        Public Tone1 As Decimal
        Public Duration1 As Byte
        Public Tone2 As Single
        Public Duration2 As Byte
        Public EncodeFlags As Byte

    End Structure

    ''' <summary>
    ''' Plain values only: the primary, secondary (Sec_) and transmit (TX_) tones each keep their
    ''' own frequency and duration fields.
    ''' </summary>
    Public Structure t_PQCinfo
        Public Xpond As Boolean
        Public AllCall As Boolean    '// Multi-Select Disabled
        Public GroupCall As Boolean   '// Multi-Select Disabled
        Public RingTone As Boolean
        Public RingToneEn As Boolean
        Public NXDN_RingTone As Boolean
        Public NXDN_Xpond As Boolean
        Public TranspondTurnOff As Boolean
        Public Decod_w_Subtone As Boolean
        Public Decod_w_SubtoneTurnOff As Boolean
        Public AutoReset As Boolean
        Public MonTrip As Boolean
        Public MuteEnab As Boolean
        Public GateGuard As Boolean
        Public GateMethod As Byte
        Public Tone1 As Single
        Public Duration1 As Byte
        Public Tone2 As Single
        Public Duration2 As Byte
        Public ToneAll As Integer
        Public Sec_Tone1 As Single
        Public Sec_Duration1 As Byte
        Public Sec_Tone2 As Single
        Public Sec_Duration2 As Byte
        Public DurationAll As Byte
        Public TX_Tone1 As Integer
        Public TX_Duration1 As Byte
        Public TX_Tone2 As Integer
        Public TX_Duration2 As Byte
        Public DecodeTableNumber As Byte
        Public Sec_DecodeTableNumber As Byte
    End Structure


    Public Structure t_Hidden
        Public FINGER As String '// 10 bytes  
        Public EEDLFW As Integer		' //3     // EEPROM Download Firmware ID (date stamp)
        Public Password As String '// 8 bytes
        ' // Total = 21 bytes
    End Structure


    Public Structure t_ReadOnlys
        Public ALGNFREQ As Integer
        Public ALGNFREQHIGH As Integer
        Public RMODEL As Integer
        Public FCC_ID As String '// 22 bytes  
        Public SERIALN As String '// 12 bytes
        Public EEDOMYR As Byte
        Public EEDOMWK As Byte
        Public EERADMOD As Byte
        Public RADFRQL As Integer
        Public RADFRQH As Integer

    End Structure

    Public Structure t_UserPrefs
        Public TurnOnVol As Byte
        Public InactivityTime As Byte
        Public TurnOffToneDel As Byte
        Public CBVFB As Boolean
        Public WALERTB As Boolean
        Public WXSCAN As Boolean
        Public DESBEEP As Boolean
        Public NOBEEP As Boolean
        Public ResetToneEn As Boolean
        Public ITOFB As Boolean
        Public CHAN1 As Boolean
        Public PTTProgEn As Boolean
        Public ManagerLockOut As Boolean
        Public CallToneTyp As Byte
        Public BeepVol As Byte
        Public EETot As Byte
        Public WXCHAN As Byte
        Public WCHANENB As Boolean
        Public CSCANENB As Boolean
        'Z Button 
        Public Zbutton As Byte
        'DTMF Data
        Public DtmfDel As Byte
        Public DtmfOn As Byte
        Public DtmfOff As Byte

        Public FixSidetoneVol As Boolean
        Public SidetoneVolume As Byte
        Public TwoToneEnStartDel As Byte
        Public ManagerLO As Boolean
        Public EFlag0 As Byte
        Public EFlag1 As Byte
        Public EFlag2 As Byte
        Public EFlag3 As Byte
        Public EFlag4 As Byte
        Public ListenIn As Boolean
        Public Paging As Boolean
        'Scan Mode Variable
        '&H1000(H) smode2
        Public smode2 As Boolean
        '&H800(H) smode1
        Public smode1 As Boolean
        '&H200(H) smode0
        Public smode0 As Boolean
        Public SMODE As Byte

        Public TXBEEPENA As Boolean
        Public RXBEEPENA As Boolean

        Public EXT12V As Boolean
        Public AUTOTURNOFF As Boolean
        Public CALLTONE As Boolean
        Public CALLTONELevel As Boolean
        Public FixedMicGain As Byte
        Public CALLTONEDuration As Byte
        Public MicGain As Boolean
        Public ProgVol As Byte

        Public ChnlLim As Byte '// 1 Byte
        Public EECust As String '// 10 bytes
        Public ResetTime As Byte
        Public Retries As Byte
        Public ListenInTime As Byte
    End Structure

    ''' <summary>
    ''' These arrays carry no VBFixedArray attribute; t_Radio.Initialize is what sizes each of them
    ''' to 11 entries, 0 to 10.
    ''' </summary>
    Public Structure t_NXDNPrefs
        Public NXDN_Flag0 As Byte
        Public NXDN_CD_Mode As Byte
        Public CallType() As Byte
        Public SQType() As Byte
        Public SUID As Integer
        Public RXRAN() As Long
        Public TXRAN() As Long
        Public RXGroupVoice() As Long
        Public DigitalPrimary() As Long
        Public DigitalSecondary() As Long
        Public DestID() As Integer
    End Structure

    ''' <summary>
    ''' Not contained in t_Radio, so each instance needs its own Initialize call before its buffers
    ''' are written; it sizes ANIData to 10 Bytes and the four DTMF buffers to 8 each.
    ''' </summary>
    Public Structure t_ANIEntry
        Public NumDigits As Byte
        <VBFixedArray(9)> Public ANIData() As Byte
        Public DTMFSellDecode_NumDigits As Byte
        <VBFixedArray(7)> Public DTMFSellDecodeData() As Byte
        Public DTMF_All_NumDigits As Byte
        <VBFixedArray(7)> Public DTMF_All_Data() As Byte
        Public DTMF_Group_NumDigits As Byte
        <VBFixedArray(7)> Public DTMF_Group_Data() As Byte
        Public DTMF_Sec_NumDigits As Byte
        <VBFixedArray(7)> Public DTMF_Sec_Data() As Byte

        Public Sub Initialize()
            ReDim ANIData(9)
            ReDim DTMFSellDecodeData(7)
            ReDim DTMF_All_Data(7)
            ReDim DTMF_Group_Data(7)
            ReDim DTMF_Sec_Data(7)
        End Sub
    End Structure

    Public Structure t_Radio
        Public UserPrefs As t_UserPrefs
        Public ReadOnlys As t_ReadOnlys
        Public Hidden As t_Hidden
        ''' <summary>
        ''' FreqTable and BWTable are parallel arrays of 123 entries (0 to 122); ChkTableFreq reads
        ''' both at the same index.
        ''' </summary>
        <VBFixedArray(122)> Public FreqTable() As Single
        <VBFixedArray(122)> Public BWTable() As Boolean
        <VBFixedArray(8)> Public TwoToneTable() As t_TwoToneSignal
        Public IDCodeTable As t_IDSignal
        Public IDCodeTableDef As t_IDSignal
        ''' <summary>
        ''' One row per channel, 11 rows of 17 Bytes; bytes 0 and 1 of a row hold the table number
        ''' in BCD, which ChkTableFreq and TableFreqStrOLD decode.
        ''' </summary>
        <VBFixedArray(10, 16)> Public ChanStruct(,) As Byte
        <VBFixedArray(10)> Public DecodeInfo() As t_DecodeInfo
        <VBFixedArray(10)> Public EncodeInfo() As t_EncodeInfo
        Public ScanInfo As t_ScanInfo
        Public NXDNPrefs As t_NXDNPrefs

        ''' <summary>
        ''' Must run once before RadioData is used: it allocates the arrays below and calls
        ''' Initialize on each nested structure that owns arrays.
        ''' </summary>
        Public Sub Initialize()
            ReDim TwoToneTable(8)
            IDCodeTable.Initialize()
            IDCodeTableDef.Initialize()
            ScanInfo.Initialize()
            ReDim ChanStruct(10, 16)
            ReDim DecodeInfo(10)
            ' ReDim fills DecodeInfo with default structures whose own arrays are Nothing, so each
            ' element needs its own Initialize; the same holds for EncodeInfo below.
            For i As Integer = 0 To 10
                DecodeInfo(i).Initialize()
            Next
            ReDim EncodeInfo(10)
            For j As Integer = 0 To 10
                EncodeInfo(j).Initialize()
            Next
            ' Same 0 to 10 range as the ChanStruct rows; ReDim leaves every entry zero.
            ReDim NXDNPrefs.CallType(10)
            ReDim NXDNPrefs.SQType(10)
            ReDim NXDNPrefs.RXRAN(10)
            ReDim NXDNPrefs.TXRAN(10)
            ReDim NXDNPrefs.RXGroupVoice(10)
            ReDim NXDNPrefs.DigitalPrimary(10)
            ReDim NXDNPrefs.DigitalSecondary(10)
            ReDim NXDNPrefs.DestID(10)
        End Sub
    End Structure


    'Conversion
    Public Function strToFreq(ByRef inFreq As String) As Integer
        ' Encodes a frequency in MHz as a 16-bit channel code. A frequency on the narrow step
        ' becomes its step count less a fixed offset; one on the 3.125 kHz wide step is stored the
        ' same way with bit 15 (&H8000) set.
        Dim freqHz As Double
        Dim iActDiv25kHZ, iActDiv12kHZ As Long
        Dim iActMod25kHZ, iActMod12kHZ As Long
        Dim freqCode As Integer = 0
        ' Val returns 0 for blank or non-numeric text, and 0 means no usable frequency.
        If Val(inFreq) = 0 Then Return 0


        If VHFmodel = True Then                       'VHF Model
            freqHz = (Val(inFreq) * 1000000)        'VHF Model
            ' Adding half a step before integer division rounds to the nearest step, so the Mod
            ' values are the distance in Hz from the nearest multiple of 3125 and of 2500.
            iActDiv25kHZ = ((freqHz + 1562.5) \ 3125)
            iActDiv12kHZ = ((freqHz + 1250) \ 2500)
            iActMod25kHZ = (Math.Abs(freqHz - (iActDiv25kHZ * 3125)))
            iActMod12kHZ = (Math.Abs(freqHz - (iActDiv12kHZ * 2500)))
            ' The narrow test comes first, so a frequency on both steps is stored narrow: 150 MHz
            ' is 60000 steps of 2500 Hz and also 48000 of 3125 Hz, giving 60000 - 47616 = 12384
            ' with bit 15 clear.
            If iActMod12kHZ = 0 Then
                freqCode = ((inFreq) * 400) - 47616       '12.5kHz narrowband
            ElseIf iActMod25kHZ = 0 Then
                ' Example: 150.003125 MHz is 48001 steps of 3125 Hz but not a 2500 Hz multiple, so
                ' the code is 48001 - 30000 = 18001, then 18001 Or &H8000 = 50769.
                freqCode = ((inFreq) * 320) - 30000       '25 kHz wideband
                freqCode = freqCode Or &H8000    'Set 25 kHZ MSB
            End If

        Else                                        'UHF Model
            freqHz = (Val(inFreq) * 1000000)
            iActDiv25kHZ = ((freqHz + 1562.5) \ 3125)
            ' The UHF narrow step is 6250 Hz instead of 2500; the wide step stays 3125.
            iActDiv12kHZ = ((freqHz + 3125) \ 6250)
            iActMod25kHZ = (Math.Abs(freqHz - (iActDiv25kHZ * 3125)))
            iActMod12kHZ = (Math.Abs(freqHz - (iActDiv12kHZ * 6250)))
            If iActMod12kHZ = 0 Then
                ' Example: 450 MHz is 72000 steps of 6250 Hz, so the code is 72000 - 47616 =
                ' 24384.
                freqCode = ((inFreq) * 160) - 47616       '12.5kHz narrowband
            ElseIf iActMod25kHZ = 0 Then
                ' Example: 450.003125 MHz is 144001 steps of 3125 Hz, giving 144001 - 125000 =
                ' 19001 with bit 15 then set.
                freqCode = ((inFreq) * 320) - 125000       '25 kHz wideband
                freqCode = freqCode Or &H8000    'Set 25 kHZ MSB
            End If
        End If
        ' Stays 0 when the frequency is on neither step, the same value returned for an empty
        ' input.
        Return freqCode

    End Function

    Public Function freqToStr(ByRef inFreq As Integer) As String
        ' Reverses strToFreq: bit 15 picks the wide 3.125 kHz step, the low 15 bits plus the
        ' band's offset give the step count, and the count times the step size in MHz gives the
        ' frequency.
        Dim ichkWide As Boolean = False, actFreq As Double, freqMHz As Double
        ' Zero and negative codes, including the 0 strToFreq returns on failure, give an empty
        ' string.
        If inFreq <= 0 Then Return ""   'Prevents exceptions
        ichkWide = (inFreq And &H8000) <> 0
        If ichkWide Then
            actFreq = (inFreq And &H7FFF)
        Else
            actFreq = inFreq
        End If
        If VHFmodel Then
            If ichkWide Then
                ' Example: 50769 And &H7FFF = 18001; (18001 + 30000) * 0.003125 = 150.003125 MHz.
                freqMHz = ((actFreq + 30000) * 0.003125)
            Else
                freqMHz = ((actFreq + 47616) * 0.0025)
            End If
        Else
            If ichkWide Then
                freqMHz = ((actFreq + 125000) * 0.003125)
            Else
                freqMHz = ((actFreq + 47616) * 0.00625)
            End If
        End If
        ' Six decimals keep the last digit of a 3.125 kHz step, so 150.003125 is shown in full.
        Return FormatNumber(freqMHz, 6)
    End Function

    Public Function DQCIndexFromCode(ByVal code As Integer) As Short
        ' Maps a DQC code to its position in frmConvChnl.cmbRxScc, so that combo box must already
        ' hold its entries.
        Dim x As Short

        ' Only the low 9 bits, three octal digits, are compared; &H223 And &H1FF = &H23 = 35,
        ' octal 043, which matches an entry ending in "043".
        code = code And &H1FF

        ' Only the DQC entries, above LAST_CTCSS_QC_CODE, are searched. Each must end in three
        ' octal digits, since CDbl fails on any other text after "&O".
        For x = LAST_CTCSS_QC_CODE + 1 To frmConvChnl.cmbRxScc.Items.Count - 1
            If CDbl("&O" & Right(frmConvChnl.cmbRxScc.Items.Item(x), 3)) = code Then
                Return x
            End If
        Next

        'We have an invalid DQC code.  Value not defined
        MsgBox("DQC code not found in standard list.  Will be set to 'None'!")
        ' The caller receives index 0 for an unknown code, after the user has been shown the
        ' message.
        Return 0
    End Function


    ''' <summary>
    ''' The single shared radio image read by the conversion and table functions; call its
    ''' Initialize before touching its arrays.
    ''' </summary>
    Public RadioData As t_Radio   'Everything for one radio

    Public Function BcdToBin(ByVal x As Byte) As Byte
        ' Packed BCD to binary: &H42 gives 4 * 10 + 2 = 42; each nibble should hold 0 to 9 for the
        ' result to be the decimal value.
        Return (x \ 16) * 10 + x Mod 16
    End Function

    Public Function BinToBcd(ByVal x As Byte) As Byte

        ' Binary to packed BCD: 42 gives 4 * 16 + 2 = &H42; inputs 0 to 99 give a result that fits
        ' in one Byte.
        Return (x \ 10) * 16 + x Mod 10
    End Function

    Public Function ChkTableFreq(ByVal Index As Integer) As Integer
        Dim Table As String = "", Edit As String = "", Loutstr As String = "" '////Buffers for the frmMain.dot_star_tag function 
        Dim Tout As Integer
        ' Each BCD byte becomes two decimal digits, so bytes &H01 and &H23 build "0123", whose Val
        ' is 123, the number searched for in the band's table.
        Table = System.String.Concat(Format(BcdToBin(RadioData.ChanStruct(Index, 0)), "00"), Format(BcdToBin(RadioData.ChanStruct(Index, 1)), "00"))
        If VHFmodel = True Then
            ' When no entry matches, the loop ends with Tout equal to Count, which the test below
            ' catches and resets to 0.
            For Tout = 0 To VHF_Freq_Table.Count - 1
                If Val(Table) = VHF_Freq_Table(Tout) Then Exit For
            Next
            If Tout > VHF_Freq_Table.Count - 1 Then
                MsgBox("Programmed Table Frequency is out of range. Table frequency is being changed.", vbOKOnly, "Table Number Error!")
                Tout = 0
            End If
        Else                    'UHF Model
            For Tout = 0 To UHF_Freq_Table.Count - 1
                If Val(Table) = UHF_Freq_Table(Tout) Then Exit For
            Next
            If Tout > UHF_Freq_Table.Count - 1 Then
                MsgBox("Programmed Table Frequency is out of range. Table frequency is being changed.", vbOKOnly, "Table Number Error!")
                Tout = 0
            End If
        End If
        ' Shows the table frequency at the found index; the two buffers passed in are then joined
        ' into TblNumb, replacing the value assigned here.
        TblNumb = frmMain.dot_star_tag(RadioData.FreqTable(Val(Tout)), RadioData.BWTable(Val(Tout)), Edit, Loutstr)  '////This function inserts "*_" for the char(s) not displayed

        TblNumb = Edit & Loutstr
        ' The same lookup runs again and its index is the function's result; for an unmatched
        ' number the message appears a second time.
        If VHFmodel = True Then
            For Tout = 0 To VHF_Freq_Table.Count - 1
                If Val(Table) = VHF_Freq_Table(Tout) Then Exit For
            Next
            If Tout > VHF_Freq_Table.Count - 1 Then
                MsgBox("Programmed Table Frequency is out of range. Table frequency is being changed.", vbOKOnly, "Table Number Error!")
                Tout = 0
            End If
        Else                    'UHF Model
            For Tout = 0 To UHF_Freq_Table.Count - 1
                If Val(Table) = UHF_Freq_Table(Tout) Then Exit For
            Next
            If Tout > UHF_Freq_Table.Count - 1 Then
                MsgBox("Programmed Table Frequency is out of range. Table frequency is being changed.", vbOKOnly, "Table Number Error!")
                Tout = 0
            End If
        End If
        Return Tout    'Adjust index for string in table range
    End Function

    Public Function TableFreqStr(ByVal tableNumber As Integer) As Integer
        ' Returns the position of tableNumber in the VHF or UHF table chosen by VHFmodel, or 0
        ' after a message when it is absent; unlike ChkTableFreq it takes the number directly and
        ' sets no display text.
        Dim tableIndex As Integer
        If VHFmodel = True Then
            For tableIndex = 0 To VHF_Freq_Table.Count - 1
                If tableNumber = VHF_Freq_Table(tableIndex) Then Exit For
            Next
            If tableIndex > VHF_Freq_Table.Count - 1 Then
                MsgBox("Programmed Table Frequency is out of range. Table frequency is being changed.", vbOKOnly, "Table Number Error!")
                tableIndex = 0
            End If
        Else                    'UHF Model
            For tableIndex = 0 To UHF_Freq_Table.Count - 1
                If tableNumber = UHF_Freq_Table(tableIndex) Then Exit For
            Next
            If tableIndex > UHF_Freq_Table.Count - 1 Then
                MsgBox("Programmed Table Frequency is out of range. Table frequency is being changed.", vbOKOnly, "Table Number Error!")
                tableIndex = 0
            End If
        End If
        Return tableIndex
    End Function


    ''' <summary>
    ''' Bytes 0 and 1 of the row hold a 1-based table number in BCD, hundreds in byte 0, so 1 maps
    ''' to FreqTable(0) and 100 to FreqTable(99).
    ''' </summary>
    Public Function TableFreqStrOLD(ByRef Index As Integer) As String
        ' Example: bytes &H01 and &H23 give 1 * 100 + 23 - 1 = 122, the index into FreqTable.
        Dim Table As Integer = BcdToBin(RadioData.ChanStruct(Index, 0)) * 100 + BcdToBin(RadioData.ChanStruct(Index, 1)) - 1
        Return FormatFreq(RadioData.FreqTable(Table))
    End Function

    Public Function FormatFreq(ByVal freq As Single) As String
        If VHFmodel = True Then
            ' Both bands format the same way, to five decimals from the Single's text form.
            Return FormatNumber(Str(freq), 5)           'VHF Model
        Else                    'UHF Model
            Return FormatNumber(Str(freq), 5)
        End If
    End Function


    ''' <summary>
    ''' Reads the text as base-16 digits from left to right, each worth its position in the digit
    ''' list less one; the list stops at D, so E or F is not found and adds -1. Example: "1A" gives
    ''' 1 * 16 + 10 = 26.
    ''' </summary>
    Function str2num(ByVal hexn As String) As Integer
        Dim i As Integer, num2 As Integer = 0
        For i = 1 To Len(hexn)
            num2 = num2 * 16 + InStr("0123456789ABCD", Mid(hexn, i, 1)) - 1
        Next i
        Return num2
    End Function

    ''' <summary>
    ''' Same digit loop over all sixteen uppercase hex digits; "FF" gives 15 * 16 + 15 = 255. With
    ''' no As clause it returns an Object holding the Integer.
    ''' </summary>
    Function hex2num(ByVal hexn As String)
        Dim i As Integer, num2 As Integer = 0
        For i = 1 To Len(hexn)
            num2 = num2 * 16 + InStr("0123456789ABCDEF", Mid(hexn, i, 1)) - 1
        Next i
        Return num2
    End Function


    ''' <summary>
    ''' True gives "Narrow" and False "Wide"; IIf returns Object, which is converted to String on
    ''' return.
    ''' </summary>
    Public Function BoolWideNarrow(ByRef isNarrow As Boolean) As String
        Return IIf(isNarrow, "Narrow", "Wide")
    End Function


End Module
