Option Strict Off
Option Explicit On

''' <summary>
''' The serial link to the radio and the conversion between the radio's EEPROM image and RadioData.
'''
''' Wire format (ASCII on SerialPort1):
''' - A command is "*" and two digits, then its arguments, then CR. Characters sent outside a
'''   command (terminal keystrokes) are echoed back by the radio one for one.
''' - A reply has a fixed length, no terminator, and starts with the command's two digits.
'''   *07               identity: "07" TT MM RR (type code, model info, firmware minor revision, hex)
'''   *03AAAANN         read NN (hex) bytes at AAAA: "03" data CC (2 hex digits a byte, CC the
'''                     sum of the data bytes mod 256)
'''   *02AAAANNdata CC  write NN bytes at AAAA: "02OK", or "02NG" when rejected
'''   *11, *12, *15     tune mode, transmitter on, transmitter off: "11OK", "12OK", "15OK"
'''   *16 *14 *13 *17 *53  select a tune register: the two digits, "TX" or "RX", its value (hex)
'''   *19VV             set the selected register's live value: "19" VV
'''   *82xxxx           tone test set-up: "82OK"
'''   *00               leave tune and terminal modes: no reply
''' </summary>
Module Comm

    ''' <summary>
    ''' The image read from a radio or a file. Bytes 0 to 1023 are the EEPROM.
    ''' </summary>
    Public inbuf() As Byte
    ''' <summary>
    ''' The image to program or save.
    ''' </summary>
    Public OutBuf() As Byte
    ''' <summary>
    ''' The last reply heard from the radio.
    ''' </summary>
    Public Echo As String = ""

    ' Bytes moved by one read or write command.
    Private Const BlockSize As Integer = 32
    ' Milliseconds a reply may take for each unit of the wait argument.
    Private Const ReplyWait As Integer = 500

    ' Per-channel records this memory map adds to the EE_ addresses of Globals.
    Private Const EE_ChanLen As Integer = 12
    Private Const EE_DecodeInfo As Integer = 470    ' 25 bytes a channel, up to EE_ANI
    Private Const EE_DecodeLen As Integer = 25
    Private Const EE_2ToneANILen As Integer = 7
    Private Const EE_ANILen As Integer = 8
    Private Const EE_CallToneTyp As Integer = 12
    Private Const EE_ALGNFREQHIGH As Integer = 925
    Private Const EE_TwoToneLen As Integer = 7

    Public Sub Sleep(ByVal milliseconds As Integer)
        Threading.Thread.Sleep(milliseconds)
    End Sub

    ''' <summary>
    ''' The value in hex, zero padded to digits: formattedHex(132, 2) gives "84".
    ''' </summary>
    Public Function formattedHex(ByVal value As Integer, ByVal digits As Integer) As String
        Return Right(New String("0"c, digits) & Hex(value), digits)
    End Function

    ''' <summary>
    ''' Sends command and reads replyLength characters into reply within wait times ReplyWait
    ''' milliseconds. True when the whole reply came (or none was expected).
    ''' </summary>
    Public Function SendCommandToRadio(ByVal command As String, ByVal replyLength As Integer, ByRef reply As String, ByVal wait As Integer) As Boolean
        Dim chunk(Math.Max(replyLength, 1) - 1) As Char
        Dim clock As Stopwatch = Stopwatch.StartNew()
        reply = ""
        Try
            If Not frmMain.SerialPort1.IsOpen AndAlso Not frmMain.SetSerialPort() Then Return False
            With frmMain.SerialPort1
                .DiscardInBuffer()
                .Write(command & vbCr)
                Do While reply.Length < replyLength And clock.ElapsedMilliseconds < wait * ReplyWait
                    ' Only what has arrived: Mono's Read waits for the whole count otherwise.
                    If .BytesToRead > 0 Then
                        reply &= New String(chunk, 0, .Read(chunk, 0, Math.Min(.BytesToRead, replyLength - reply.Length)))
                    Else
                        Sleep(2)
                    End If
                Loop
            End With
        Catch ex As Exception
            Return False
        End Try
        Return reply.Length = replyLength
    End Function

    ''' <summary>
    ''' Sends the live value of the selected tune register, two hex digits.
    ''' </summary>
    Public Sub SendDatatoRadio(ByVal value As String)
        Dim reply As String = ""
        SendCommandToRadio("*19" & value, 4, reply, 1)
    End Sub

    Public Sub SendInitRadio(ByVal mode As Integer)
        Dim reply As String = ""
        SendCommandToRadio("*" & Format(mode, "00"), 4, reply, 2)
    End Sub

    Public Sub ResetStatusBar()
        frmMain.pnlStatus.Visible = False
        frmMain.LabelStatus.Text = ""
        frmMain.ProgressBar1.Value = 0
    End Sub

    ''' <summary>
    ''' Shows pnlStatus in place of the main panel (first in flpMain's flow) with text and a
    ''' progress bar of steps.
    ''' </summary>
    Public Sub ShowStatus(ByVal text As String, ByVal steps As Integer)
        frmMain.pnlStatus.Visible = True
        frmMain.pnlStatus.BringToFront()
        frmMain.LabelStatus.Text = text
        frmMain.ProgressBar1.Maximum = Math.Max(steps, 1)
        frmMain.ProgressBar1.Value = 0
        Repaint(frmMain.pnlStatus)
    End Sub

    Public Sub StepStatus()
        frmMain.ProgressBar1.Value = Math.Min(frmMain.ProgressBar1.Value + 1, frmMain.ProgressBar1.Maximum)
        Repaint(frmMain.pnlStatus)
    End Sub

    ' Mono's Refresh does not reach the children.
    Private Sub Repaint(ByVal target As Control)
        target.Refresh()
        For Each child As Control In target.Controls
            Repaint(child)
        Next
    End Sub

    Public Function PingRadio() As Boolean
        Dim reply As String = ""
        Return SendCommandToRadio("*07", 8, reply, 1) AndAlso Left(reply, 2) = "07"
    End Function

    ''' <summary>
    ''' Asks the radio who it is. DecText gets the catalogue name ("Unrecognized" when no entry
    ''' fits), DecValue the firmware revision; SearchResult is left on the entry found.
    ''' </summary>
    Public Function ListenForModel(ByRef RcvRType As Byte, ByRef DecText As String, ByRef DecValue As Single, ByRef MemMapId As Integer) As Boolean
        Dim reply As String = ""
        Dim code, ModelInfo As Integer
        If Not SendCommandToRadio("*07", 8, reply, 2) OrElse Left(reply, 2) <> "07" Then Return False
        code = hex2num(Mid(reply, 3, 2))
        ' The KL25 radio answers 0A and reads as type 37, as in mradioRead_Click.
        If code = 10 Then code = &HB7
        RcvRType = CByte(Val(Hex(code And &H7F)))
        ModelInfo = hex2num(Mid(reply, 5, 2))
        DecValue = RcvRType + hex2num(Mid(reply, 7, 2)) / 100
        If SearchBy_Radio_Info(DecValue, RcvRType, ModelInfo) Then
            DecText = RTrim(New String(RadioList(SearchResult).Name))
            MemMapId = RadioList(SearchResult).MemMapId
        Else
            DecText = "Unrecognized"
        End If
        Return True
    End Function

    ''' <summary>
    ''' Reads count EEPROM bytes at address into buffer(address) onwards; False when the radio does
    ''' not answer or the checksum is wrong.
    ''' </summary>
    Public Function ReadEeprom(ByVal address As Integer, ByVal count As Integer, ByVal buffer() As Byte) As Boolean
        Dim reply As String = ""
        Dim sum As Integer = 0
        If Not SendCommandToRadio(cmd_Read & formattedHex(address, 4) & formattedHex(count, 2), 4 + 2 * count, reply, 2) Then Return False
        If Left(reply, 2) <> Mid(cmd_Read, 2) Then Return False
        For i As Integer = 0 To count - 1
            buffer(address + i) = hex2num(Mid(reply, 3 + 2 * i, 2))
            sum += buffer(address + i)
        Next
        Return (sum And &HFF) = hex2num(Mid(reply, 3 + 2 * count, 2))
    End Function

    ''' <summary>
    ''' Writes count bytes of buffer, from buffer(address), to the same EEPROM address; True when
    ''' the radio acknowledged them.
    ''' </summary>
    Public Function WriteEeprom(ByVal address As Integer, ByVal count As Integer, ByVal buffer() As Byte) As Boolean
        Dim reply As String = ""
        Dim data As String = ""
        Dim sum As Integer = 0
        For i As Integer = 0 To count - 1
            data &= formattedHex(buffer(address + i), 2)
            sum += buffer(address + i)
        Next
        SendCommandToRadio(cmd_Write & formattedHex(address, 4) & formattedHex(count, 2) & data & formattedHex(sum And &HFF, 2), 4, reply, 2)
        Return reply = Mid(cmd_Write, 2) & "OK"
    End Function

    ''' <summary>
    ''' Read Radio: the whole EEPROM into inbuf, then RadioData and the main window.
    ''' </summary>
    Public Sub ReadRadio()
        Dim RcvRType As Byte, DecText As String = "", DecValue As Single, MapId As Integer
        Dim buffer(65536) As Byte
        Dim bytes As Integer
        frmMain.Cursor = Cursors.WaitCursor
        If Not ListenForModel(RcvRType, DecText, DecValue, MapId) OrElse DecText = "Unrecognized" Then
            MsgBox("Radio is not detected!", MsgBoxStyle.Critical, "No Radio!")
            Exit Sub
        End If
        bytes = RadioList(SearchResult).EepromBytes
        ShowStatus("Reading Radio", bytes \ BlockSize)
        For address As Integer = 0 To bytes - 1 Step BlockSize
            If Not ReadEeprom(address, BlockSize, buffer) Then
                ResetStatusBar()
                MsgBox("Error reading the radio.", MsgBoxStyle.Critical, "Radio Read Error")
                Exit Sub
            End If
            StepStatus()
        Next
        inbuf = buffer
        ModelName = DecText
        RadioType = RcvRType
        fwrev = DecValue
        frmMain.ModelProperties()
        InBuftoRadioData(inbuf)
        frmMain.LoadMainFormData()
        frmMain.EnableMenus("mradioRead")
    End Sub

    ''' <summary>
    ''' Program Radio: only the user's part of the image is written. The alignment block from
    ''' EE_RefFreq1, its factory copy and the unit's own data after it stay as the radio has them.
    ''' </summary>
    Public Function ProgramRadio(ByVal RcvRType As Byte, ByVal DecText As String, ByVal DecValue As Single, ByVal MemMapId As Integer) As Boolean
        Return RadioDataToOutbuf(RadioType, ModelName, fwrev, MemMapId) AndAlso ProgramOutBuf()
    End Function

    ''' <summary>
    ''' Writes the user's part of OutBuf to the radio; True when every block was acknowledged.
    ''' </summary>
    Public Function ProgramOutBuf() As Boolean
        ShowStatus("Programming Radio", EE_RefFreq1 \ BlockSize)
        For address As Integer = 0 To EE_RefFreq1 - 1 Step BlockSize
            If Not WriteEeprom(address, BlockSize, OutBuf) Then
                ResetStatusBar()
                Return False
            End If
            StepStatus()
        Next
        Return True
    End Function

    ''' <summary>
    ''' Open File: the file chosen by the user into inbuf and RadioData.
    ''' </summary>
    Public Function RecallRadioData() As Boolean
        If Not readRadioData() Then Return False
        InBuftoRadioData(inbuf)
        Return True
    End Function

    Private Function Get16(ByVal buffer() As Byte, ByVal address As Integer) As Integer
        Return buffer(address) * 256 + buffer(address + 1)
    End Function

    Private Sub Put16(ByVal buffer() As Byte, ByVal address As Integer, ByVal value As Integer)
        buffer(address) = (value \ 256) And &HFF
        buffer(address + 1) = value And &HFF
    End Sub

    ' Text fields are padded with spaces or zeros; both are trimmed.
    Public Function GetText(ByVal buffer() As Byte, ByVal address As Integer, ByVal length As Integer) As String
        Dim text As String = ""
        For i As Integer = 0 To length - 1
            text &= Chr(buffer(address + i))
        Next
        Return RTrim(text.Replace(Chr(0), " "))
    End Function

    ' A text that reads back unchanged keeps the bytes it came from.
    Private Sub PutText(ByVal buffer() As Byte, ByVal address As Integer, ByVal length As Integer, ByVal text As String)
        If GetText(buffer, address, length) = RTrim(text) Then Exit Sub
        text = Left(text & Space(length), length)
        For i As Integer = 0 To length - 1
            buffer(address + i) = Asc(text.Chars(i))
        Next
    End Sub

    ' Table tones are kept in Hz and stored as 3,000,000 / Hz.
    Private Function ToneHz(ByVal stored As Integer) As Single
        If stored = 0 Then Return 0
        Return Math.Round(3000000 / stored, 1)
    End Function

    Private Function ToneStored(ByVal hz As Single) As Integer
        If hz = 0 Then Return 0
        Return CInt(3000000 / hz)
    End Function

    ' Digits are stored two to a byte, the first in the high nibble.
    Private Sub GetDigits(ByVal buffer() As Byte, ByVal address As Integer, ByVal digits() As Byte)
        For i As Integer = 0 To 7
            digits(i) = IIf(i Mod 2 = 0, buffer(address + i \ 2) \ 16, buffer(address + i \ 2) And &HF)
        Next
    End Sub

    Private Sub PutDigits(ByVal buffer() As Byte, ByVal address As Integer, ByVal digits() As Byte)
        For i As Integer = 0 To 3
            buffer(address + i) = (digits(2 * i) And &HF) * 16 + (digits(2 * i + 1) And &HF)
        Next
    End Sub

    Private Function Flag(ByVal value As Byte, ByVal mask As Byte) As Boolean
        Return (value And mask) <> 0
    End Function

    Private Function SetFlag(ByVal value As Byte, ByVal mask As Byte, ByVal state As Boolean) As Byte
        Return IIf(state, value Or mask, value And Not mask)
    End Function

    ''' <summary>
    ''' Fills RadioData from an image (memory map JBSPBSV3701).
    ''' </summary>
    Public Sub InBuftoRadioData(ByRef buffer() As Byte)
        Dim ch, i, address As Integer

        With RadioData.UserPrefs
            .EFlag0 = buffer(EE_EFlag0)
            .EFlag1 = buffer(EE_EFlag1)
            .EFlag2 = buffer(EE_EFlag2)
            .EFlag3 = buffer(EE_EFlag3)
            .CBVFB = Flag(.EFlag0, &H1)
            .WALERTB = Flag(.EFlag0, &H2)
            .WXSCAN = Flag(.EFlag0, &H4)
            .ITOFB = Flag(.EFlag0, &H8)
            .CHAN1 = Flag(.EFlag0, &H10)
            .PTTProgEn = Flag(.EFlag0, &H20)
            .WCHANENB = Flag(.EFlag0, &H40)
            .CSCANENB = Flag(.EFlag0, &H80)
            .ResetToneEn = Flag(.EFlag1, &H1)
            .FixSidetoneVol = Flag(.EFlag1, &H2)
            .ManagerLO = Flag(.EFlag1, &H4)
            .CALLTONELevel = Flag(.EFlag1, &H8)
            .Zbutton = buffer(EE_ZButton)
            .WXCHAN = buffer(EE_WeatherCh)
            .ChnlLim = buffer(EE_MaxChans)
            .InactivityTime = buffer(EE_InactivityTime)
            .ResetTime = buffer(EE_ResetTime)
            .TurnOffToneDel = buffer(EE_TurnOffToneDel)
            .EETot = buffer(EE_EETot)
            .CallToneTyp = buffer(EE_CallToneTyp)
            .ProgVol = buffer(EE_ProgVol)
            .BeepVol = buffer(EE_BeepVol)
            .CALLTONEDuration = buffer(EE_CallToneDuration)
            .EECust = GetText(buffer, EE_EECust, EE_Password - EE_EECust)
            .TwoToneEnStartDel = buffer(EE_TwoToneEnStartDel)
            .SidetoneVolume = buffer(EE_SidetoneVolume)
            .DtmfDel = buffer(EE_DtmfDel)
            .DtmfOn = buffer(EE_DtmfOn)
            .DtmfOff = buffer(EE_DtmfOff)
        End With

        For ch = 0 To MAX_SCANNED_SYSTEMS - 1
            For i = 0 To EE_ChanLen - 1
                RadioData.ChanStruct(ch, i) = buffer(EE_ChanStruct + ch * EE_ChanLen + i)
            Next
            With RadioData.DecodeInfo(ch)
                address = EE_DecodeInfo + ch * EE_DecodeLen
                .InbandDecodeMode = RadioData.ChanStruct(ch, 4) And &H30
                .AllCall = Flag(buffer(address), &H1)
                .GroupCall = Flag(buffer(address), &H2)
                .MonTrip = Flag(buffer(address), &H4)
                .Xpond = Flag(buffer(address), &H8)
                .Decod_w_Subtone = Flag(buffer(address), &H10)
                .RingTone = Flag(buffer(address), &H20)
                .AutoReset = Flag(buffer(address), &H40)
                .SQ_Chan_Sel = Flag(buffer(address), &H80)
                .DTMFSellDecode_NumDigits = Math.Min(buffer(address + 1), 8)
                GetDigits(buffer, address + 2, .DTMFSellDecodeData)
                .DTMF_Group_NumDigits = Math.Min(buffer(address + 6), 8)
                GetDigits(buffer, address + 7, .DTMF_Group_Data)
                .DTMF_All_NumDigits = Math.Min(buffer(address + 11), 8)
                GetDigits(buffer, address + 12, .DTMF_All_Data)
                .Tone1 = Get16(buffer, address + 16)
                .Duration1 = buffer(address + 18)
                .Tone2 = Get16(buffer, address + 19)
                .Duration2 = buffer(address + 21)
                .ToneAll = Get16(buffer, address + 22)
                .DurationAll = buffer(address + 24)
                .DecodeTableNumber = buffer(EE_2ToneANI_Table + ch)
            End With
            With RadioData.EncodeInfo(ch)
                .InbandEncodeMode = RadioData.ChanStruct(ch, 6) And &H30
                address = EE_2ToneANI + ch * EE_2ToneANILen
                .Tone1 = Get16(buffer, address)
                .Duration1 = buffer(address + 2)
                .Tone2 = Get16(buffer, address + 3)
                .Duration2 = buffer(address + 5)
                .TwoToneTable = buffer(address + 6)
                address = EE_ANI + ch * EE_ANILen
                .DTMF_Sel_NumDigits = Math.Min(buffer(address), EE_ANILen - 1)
                For i = 0 To EE_ANILen - 2
                    .DTMFSellData(i) = buffer(address + 1 + i)
                Next
            End With
        Next

        With RadioData.ScanInfo
            .ListLen = Math.Min(buffer(EE_ScanListLen), MAX_SCANNED_SYSTEMS)
            For i = 0 To MAX_SCANNED_SYSTEMS - 1
                .List(i) = buffer(EE_ScanList + i)
            Next
            .ResDel = buffer(EE_Scan_ResDel)
            .PrioScanLookTime = buffer(EE_Scan_PrioScanLookTime)
            .ResDelAftTx = buffer(EE_Scan_ResDelAftTx)
            .Scan_Flag = buffer(EE_Scan_Flag)
            .ChanLockout = Flag(.Scan_Flag, &H1)
            .LastActChnBep = Flag(.Scan_Flag, &H2)
            .PrioScanEna = Flag(.Scan_Flag, &H4)
            .PrioBeeps = Flag(.Scan_Flag, &H8)
            .JumpToPrioPtt = Flag(.Scan_Flag, &H10)
        End With

        With RadioData.IDCodeTable
            .IDDelay = buffer(EE_Selcall_Start_Dly)
            .IDDuration = buffer(EE_Selcall_On_Time)
            For i = 0 To (EE_RefFreq1 - EE_Selcall_Freq) \ 2 - 1
                .IDCODE(i) = ToneHz(Get16(buffer, EE_Selcall_Freq + 2 * i))
                RadioData.IDCodeTableDef.IDCODE(i) = ToneHz(Get16(buffer, EE_IDCodeTableDef + 2 * i))
            Next
        End With

        For i = 0 To 8
            With RadioData.TwoToneTable(i)
                address = EE_TwoToneTable + i * EE_TwoToneLen
                .Tone1 = ToneHz(Get16(buffer, address))
                .Duration1 = buffer(address + 2)
                .Tone2 = ToneHz(Get16(buffer, address + 3))
                .Duration2 = buffer(address + 5)
                .EncodeFlags = buffer(address + 6)
                .MonTrip = Flag(.EncodeFlags, &H1)
                .Xpond = Flag(.EncodeFlags, &H2)
                .RingTone = Flag(.EncodeFlags, &H4)
                .Decod_w_Subtone = Flag(.EncodeFlags, &H8)
            End With
        Next

        With RadioData.ReadOnlys
            .EERADMOD = buffer(EE_EERADMOD)
            .FCC_ID = GetText(buffer, EE_FCC_ID, EE_SERIALN - EE_FCC_ID)
            .SERIALN = GetText(buffer, EE_SERIALN, EE_RADFRQL - EE_SERIALN)
            .RADFRQL = Get16(buffer, EE_RADFRQL)
            .RADFRQH = Get16(buffer, EE_RADFRQH)
            .ALGNFREQ = Get16(buffer, EE_ALGNFREQ)
            .ALGNFREQHIGH = Get16(buffer, EE_ALGNFREQHIGH)
            .EEDOMYR = buffer(EE_EEDOMYRWK)
            .EEDOMWK = buffer(EE_EEDOMYRWK + 1)
        End With

        With RadioData.Hidden
            .Password = GetText(buffer, EE_Password, EE_FINGER - EE_Password - 1)
            .FINGER = GetText(buffer, EE_FINGER, EE_EEDLFW - EE_FINGER)
            .EEDLFW = Get16(buffer, EE_EEDLFW) * 256 + buffer(EE_EEDLFW + 2)
        End With
    End Sub

    ''' <summary>
    ''' Builds OutBuf from the image last read and RadioData, and the file record DestRadio. False
    ''' for a memory map this module does not know.
    ''' </summary>
    Public Function RadioDataToOutbuf(ByVal RadioType As Byte, ByVal ModelName As String, ByVal fwrev As Single, ByVal MemMapId As Integer) As Boolean
        Dim buffer(65536) As Byte
        Dim ch, i, address As Integer
        If MemMapId <> JBSPBSV3701 Then Return False
        If inbuf IsNot Nothing Then Array.Copy(inbuf, buffer, Math.Min(inbuf.Length, buffer.Length))

        With RadioData.UserPrefs
            .EFlag0 = SetFlag(.EFlag0, &H1, .CBVFB)
            .EFlag0 = SetFlag(.EFlag0, &H2, .WALERTB)
            .EFlag0 = SetFlag(.EFlag0, &H4, .WXSCAN)
            .EFlag0 = SetFlag(.EFlag0, &H8, .ITOFB)
            .EFlag0 = SetFlag(.EFlag0, &H10, .CHAN1)
            .EFlag0 = SetFlag(.EFlag0, &H20, .PTTProgEn)
            .EFlag0 = SetFlag(.EFlag0, &H40, .WCHANENB)
            .EFlag0 = SetFlag(.EFlag0, &H80, .CSCANENB)
            .EFlag1 = SetFlag(.EFlag1, &H1, .ResetToneEn)
            .EFlag1 = SetFlag(.EFlag1, &H2, .FixSidetoneVol)
            .EFlag1 = SetFlag(.EFlag1, &H4, .ManagerLO)
            .EFlag1 = SetFlag(.EFlag1, &H8, .CALLTONELevel)
            buffer(EE_EFlag0) = .EFlag0
            buffer(EE_EFlag1) = .EFlag1
            buffer(EE_EFlag2) = .EFlag2
            buffer(EE_EFlag3) = .EFlag3
            buffer(EE_ZButton) = .Zbutton
            buffer(EE_WeatherCh) = .WXCHAN
            buffer(EE_MaxChans) = .ChnlLim
            buffer(EE_InactivityTime) = .InactivityTime
            buffer(EE_ResetTime) = .ResetTime
            buffer(EE_TurnOffToneDel) = .TurnOffToneDel
            buffer(EE_EETot) = .EETot
            buffer(EE_CallToneTyp) = .CallToneTyp
            buffer(EE_ProgVol) = .ProgVol
            buffer(EE_BeepVol) = .BeepVol
            buffer(EE_CallToneDuration) = .CALLTONEDuration
            PutText(buffer, EE_EECust, EE_Password - EE_EECust, .EECust)
            buffer(EE_TwoToneEnStartDel) = .TwoToneEnStartDel
            buffer(EE_SidetoneVolume) = .SidetoneVolume
            buffer(EE_DtmfDel) = .DtmfDel
            buffer(EE_DtmfOn) = .DtmfOn
            buffer(EE_DtmfOff) = .DtmfOff
        End With

        For ch = 0 To MAX_SCANNED_SYSTEMS - 1
            For i = 0 To EE_ChanLen - 1
                buffer(EE_ChanStruct + ch * EE_ChanLen + i) = RadioData.ChanStruct(ch, i)
            Next
            With RadioData.DecodeInfo(ch)
                address = EE_DecodeInfo + ch * EE_DecodeLen
                buffer(address) = IIf(.AllCall, &H1, 0) Or IIf(.GroupCall, &H2, 0) Or IIf(.MonTrip, &H4, 0) Or IIf(.Xpond, &H8, 0) Or _
                    IIf(.Decod_w_Subtone, &H10, 0) Or IIf(.RingTone, &H20, 0) Or IIf(.AutoReset, &H40, 0) Or IIf(.SQ_Chan_Sel, &H80, 0)
                buffer(address + 1) = .DTMFSellDecode_NumDigits
                PutDigits(buffer, address + 2, .DTMFSellDecodeData)
                buffer(address + 6) = .DTMF_Group_NumDigits
                PutDigits(buffer, address + 7, .DTMF_Group_Data)
                buffer(address + 11) = .DTMF_All_NumDigits
                PutDigits(buffer, address + 12, .DTMF_All_Data)
                Put16(buffer, address + 16, .Tone1)
                buffer(address + 18) = .Duration1
                Put16(buffer, address + 19, .Tone2)
                buffer(address + 21) = .Duration2
                Put16(buffer, address + 22, .ToneAll)
                buffer(address + 24) = .DurationAll
                buffer(EE_2ToneANI_Table + ch) = .DecodeTableNumber
            End With
            With RadioData.EncodeInfo(ch)
                address = EE_2ToneANI + ch * EE_2ToneANILen
                Put16(buffer, address, .Tone1)
                buffer(address + 2) = .Duration1
                Put16(buffer, address + 3, .Tone2)
                buffer(address + 5) = .Duration2
                buffer(address + 6) = .TwoToneTable
                address = EE_ANI + ch * EE_ANILen
                buffer(address) = Math.Min(.DTMF_Sel_NumDigits, EE_ANILen - 1)
                For i = 0 To EE_ANILen - 2
                    buffer(address + 1 + i) = .DTMFSellData(i)
                Next
            End With
        Next

        With RadioData.ScanInfo
            .Scan_Flag = SetFlag(.Scan_Flag, &H1, .ChanLockout)
            .Scan_Flag = SetFlag(.Scan_Flag, &H2, .LastActChnBep)
            .Scan_Flag = SetFlag(.Scan_Flag, &H4, .PrioScanEna)
            .Scan_Flag = SetFlag(.Scan_Flag, &H8, .PrioBeeps)
            .Scan_Flag = SetFlag(.Scan_Flag, &H10, .JumpToPrioPtt)
            buffer(EE_ScanListLen) = .ListLen
            For i = 0 To MAX_SCANNED_SYSTEMS - 1
                buffer(EE_ScanList + i) = .List(i)
            Next
            buffer(EE_Scan_ResDel) = .ResDel
            buffer(EE_Scan_PrioScanLookTime) = .PrioScanLookTime
            buffer(EE_Scan_ResDelAftTx) = .ResDelAftTx
            buffer(EE_Scan_Flag) = .Scan_Flag
        End With

        With RadioData.IDCodeTable
            buffer(EE_Selcall_Start_Dly) = .IDDelay
            buffer(EE_Selcall_On_Time) = .IDDuration
            For i = 0 To (EE_RefFreq1 - EE_Selcall_Freq) \ 2 - 1
                Put16(buffer, EE_Selcall_Freq + 2 * i, ToneStored(.IDCODE(i)))
            Next
        End With

        For i = 0 To 8
            With RadioData.TwoToneTable(i)
                address = EE_TwoToneTable + i * EE_TwoToneLen
                .EncodeFlags = SetFlag(.EncodeFlags, &H1, .MonTrip)
                .EncodeFlags = SetFlag(.EncodeFlags, &H2, .Xpond)
                .EncodeFlags = SetFlag(.EncodeFlags, &H4, .RingTone)
                .EncodeFlags = SetFlag(.EncodeFlags, &H8, .Decod_w_Subtone)
                Put16(buffer, address, ToneStored(.Tone1))
                buffer(address + 2) = .Duration1
                Put16(buffer, address + 3, ToneStored(.Tone2))
                buffer(address + 5) = .Duration2
                buffer(address + 6) = .EncodeFlags
            End With
        Next

        OutBuf = buffer

        ' The file record: readData takes the type back with Val(Hex(RadioType And &H7F)).
        DestRadio.RadioType = CByte(Val("&H" & RadioType))
        DestRadio.ModelName = ModelName
        DestRadio.fwrev = fwrev
        ReDim DestRadio.Future(12)
        DestRadio.BufLen = 1024
        ReDim DestRadio.Buf(1023)
        Array.Copy(OutBuf, DestRadio.Buf, 1024)
        Return True
    End Function

End Module
