' RadioStandIn: a stand-in for the radio (a device that is not on this machine).
' It speaks the radio's side of the wire format described at the top of src/Comm.vb on its
' standard input and output. socat joins it to a pseudo-terminal that the program opens as its
' COM port:
'   socat PTY,link=COM5,raw,echo=0 EXEC:"mono RadioStandIn.exe --image x.rdf --type 37 --model 01 --rev 05 --port COM5"
' State: the 1024-byte EEPROM image (each accepted *02 is written back to the file at once),
' tune mode, transmitter keyed, the selected tune register and the live register values.
' One line per command received goes to stderr.
' Boot loaders (framing at the top of src/Flashing_Firmware.vb): *98 enters the radio's, *99 the
' NXDN board's. While in one, nothing is echoed and lines that are not its own (*07 among them)
' get no reply.
' Optional arguments: --firmware <file> (default firmware.bin) and --nxdn-firmware <file> (default
' nxdn_firmware.bin), relative to the current directory. The start command (X, or #08 Reset)
' writes what the boot loader received since it was entered, then the radio is in normal mode:
'   firmware.bin        the bytes from the lowest to the highest flash address received, FF in gaps;
'                       its first byte's address in firmware.bin.base (8 hex digits and a newline)
'   nxdn_firmware.bin   3 bytes per instruction word (low byte first) from the lowest to the highest
'                       program address received, FFFFFF in gaps; the first word's program address
'                       in nxdn_firmware.bin.base (6 hex digits and a newline); configuration bytes
'                       in nxdn_firmware.bin.config, one "PPPPPP VV" line each (no file when none)
' The radio's application starts at &H10000 for type 52 and at &H8000 for the others; blocks below
' it are refused.
Option Strict On
Option Explicit On

Imports System.Collections.Generic
Imports System.IO
Imports System.Linq
Imports System.Text
Imports System.Threading
Imports Mono.Unix
Imports Mono.Unix.Native

Module Program
    Const ImageSize As Integer = 1024
    Const RdfSize As Integer = 1079
    Const RdfImageOffset As Integer = 55
    Const DeviceId As String = "USB\VID_0425&PID_041C\ALLARIA0001"
    Const DeviceFile As String = "wmi_devices.txt"

    ' The EEPROM byte each tune register starts from.
    Private ReadOnly RegisterAddress As New Dictionary(Of String, Integer) From {
        {"16", 832}, {"14", 856}, {"13", 857}, {"17", 837}, {"53", 844}}

    Private Enum LineMode
        Normal
        BootLoader          ' the radio's (KL27, CY8C6)
        BoardBootLoader     ' the NXDN board's (dsPIC33F), through the radio
    End Enum

    Const Ack As String = ChrW(6)
    Const Nak As String = ChrW(21)
    ' The board's replies and commands: Command_ codes of src/Globals.vb.
    Const BoardAck As String = "01"
    Const BoardNack As String = "00"
    Const Command_Read_PM As Integer = 2
    Const Command_Write_PM As Integer = 3
    Const Command_Write_CM As Integer = 7
    Const Command_Reset As Integer = 8
    Const Command_Read_ID As Integer = 9
    Const BoardDeviceId As String = "0001"     ' made up; the program only needs an answer
    Const MaxBootLine As Integer = 1024

    Private ImagePath As String
    Private ImageOffset As Integer          ' 0 for a raw image, 55 for an .rdf file
    Private ReadOnly Image(ImageSize - 1) As Byte
    Private TypeCode, ModelInfo, FwRev As Byte
    Private PortName As String
    Private FirmwarePath As String = "firmware.bin"
    Private BoardFirmwarePath As String = "nxdn_firmware.bin"

    Private Mode As LineMode = LineMode.Normal
    Private TuneMode As Boolean
    Private Keyed As Boolean
    Private SelectedRegister As String = ""  ' "16", "14", "13", "17", "53" or "" for none
    Private ReadOnly LiveValue As New Dictionary(Of String, Byte)

    Private Output As Stream
    Private Command As StringBuilder        ' Nothing while outside a command
    Private ReadOnly BootLine As New StringBuilder
    ' What a boot loader received since it was entered: flash address -> byte (radio), or
    ' instruction word index * 3 + byte -> byte (board); program address -> configuration byte.
    Private ReadOnly Received As New SortedDictionary(Of Long, Byte)
    Private ReadOnly ConfigReceived As New SortedDictionary(Of Integer, Byte)
    Private ReadOnly StateLock As New Object
    Private Stopped As Boolean

    Function Main(args As String()) As Integer
        If Not ReadArguments(args) Then
            Console.Error.WriteLine("usage: RadioStandIn.exe --image <file> --type TT --model MM --rev RR --port COMn [--firmware <file>] [--nxdn-firmware <file>]")
            Return 2
        End If
        Try
            Dim bytes = File.ReadAllBytes(ImagePath)
            If bytes.Length = ImageSize Then
                ImageOffset = 0
            ElseIf bytes.Length = RdfSize Then
                ImageOffset = RdfImageOffset
            Else
                Console.Error.WriteLine("RadioStandIn: " & ImagePath & " is neither a 1024-byte image nor a 1079-byte .rdf file")
                Return 2
            End If
            Array.Copy(bytes, ImageOffset, Image, 0, ImageSize)
        Catch ex As Exception
            Console.Error.WriteLine("RadioStandIn: cannot read " & ImagePath & ": " & ex.Message)
            Return 2
        End Try

        AddDeviceLine()

        ' socat sends SIGTERM to its child when it stops; Ctrl+C gives SIGINT.
        Dim signals() As UnixSignal = {New UnixSignal(Signum.SIGTERM), New UnixSignal(Signum.SIGINT)}
        Dim watcher As New Thread(
            Sub()
                UnixSignal.WaitAny(signals, -1)
                Shutdown()
                Environment.Exit(0)
            End Sub)
        watcher.IsBackground = True
        watcher.Start()

        Try
            Dim input = Console.OpenStandardInput()
            Output = Console.OpenStandardOutput()
            Do
                Dim b = input.ReadByte()
                If b < 0 Then Exit Do           ' end of file: the line is gone
                SyncLock StateLock
                    If Stopped Then Exit Do
                    Select Case Mode
                        Case LineMode.Normal
                            NormalByte(CByte(b))
                        Case LineMode.BootLoader, LineMode.BoardBootLoader
                            BootByte(CByte(b))
                    End Select
                End SyncLock
            Loop
        Catch ex As Exception
            Console.Error.WriteLine("RadioStandIn: " & ex.Message)
        Finally
            Shutdown()
        End Try
        Return 0
    End Function

    Private Function ReadArguments(args As String()) As Boolean
        Dim gotType, gotModel, gotRev As Boolean
        Try
            For i = 0 To args.Length - 2 Step 2
                Select Case args(i)
                    Case "--image" : ImagePath = args(i + 1)
                    Case "--type" : TypeCode = Convert.ToByte(args(i + 1), 16) : gotType = True
                    Case "--model" : ModelInfo = Convert.ToByte(args(i + 1), 16) : gotModel = True
                    Case "--rev" : FwRev = Convert.ToByte(args(i + 1), 16) : gotRev = True
                    Case "--port" : PortName = args(i + 1)
                    Case "--firmware" : FirmwarePath = args(i + 1)
                    Case "--nxdn-firmware" : BoardFirmwarePath = args(i + 1)
                    Case Else : Return False
                End Select
            Next
        Catch ex As FormatException
            Return False
        Catch ex As OverflowException
            Return False
        End Try
        Return args.Length Mod 2 = 0 AndAlso ImagePath IsNot Nothing AndAlso PortName IsNot Nothing _
            AndAlso gotType AndAlso gotModel AndAlso gotRev
    End Function

    ' A "*" starts a command, CR ends it. Everything outside a command is echoed at once.
    Private Sub NormalByte(b As Byte)
        If b = AscW("*"c) Then
            Command = New StringBuilder("*")    ' a "*" inside a command starts it over
        ElseIf Command Is Nothing Then
            Output.WriteByte(b)
            Output.Flush()
        ElseIf b = 13 Then
            Dim text = Command.ToString()
            Command = Nothing
            DoCommand(text)
        Else
            Command.Append(ChrW(b))
        End If
    End Sub

    Private Sub DoCommand(text As String)
        Dim reply As String = Nothing
        If text.Length >= 3 AndAlso Char.IsDigit(text(1)) AndAlso Char.IsDigit(text(2)) Then
            Dim code = text.Substring(1, 2)
            Dim arg = text.Substring(3)
            Select Case code
                Case "00"
                    If arg = "" Then
                        TuneMode = False
                        Keyed = False
                    End If
                Case "07"
                    If arg = "" Then reply = "07" & Hex2(TypeCode) & Hex2(ModelInfo) & Hex2(FwRev)
                Case "03"
                    reply = ReadBlock(arg)
                Case "02"
                    reply = WriteBlock(arg)
                Case "11"
                    If arg = "" Then
                        TuneMode = True
                        LiveValue.Clear()       ' registers start again from the EEPROM
                        reply = "11OK"
                    End If
                Case "12"
                    If arg = "" Then
                        If TuneMode Then
                            Keyed = True
                            reply = "12OK"
                        Else
                            reply = "12NG"
                        End If
                    End If
                Case "15"
                    If arg = "" Then
                        Keyed = False
                        reply = "15OK"
                    End If
                Case "16", "14", "13", "17", "53"
                    If arg = "" Then
                        SelectedRegister = code
                        If Not LiveValue.ContainsKey(code) Then LiveValue(code) = Image(RegisterAddress(code))
                        reply = code & If(Keyed, "TX", "RX") & Hex2(LiveValue(code))
                    End If
                Case "82"
                    If arg.Length = 4 AndAlso ParseHex(arg, 0, 4) >= 0 Then reply = "82OK"
                Case "19"
                    Dim value = If(arg.Length = 2, ParseHex(arg, 0, 2), -1)
                    If value >= 0 Then
                        If SelectedRegister <> "" Then LiveValue(SelectedRegister) = CByte(value)
                        reply = "19" & Hex2(CByte(value))
                    End If
                Case "98", "99"
                    If arg = "" Then
                        Mode = If(code = "98", LineMode.BootLoader, LineMode.BoardBootLoader)
                        TuneMode = False
                        Keyed = False
                        Received.Clear()
                        ConfigReceived.Clear()
                        BootLine.Clear()
                        reply = code & "OK"
                    End If
                Case Else
                    ' unknown command: no reply
            End Select
        End If
        Console.Error.WriteLine("RadioStandIn: " & text & " -> " & If(reply, "(no reply)"))
        If reply IsNot Nothing Then
            Dim bytes = Encoding.ASCII.GetBytes(reply)
            Output.Write(bytes, 0, bytes.Length)
            Output.Flush()
        End If
    End Sub

    ' A boot loader's line ends with CR; nothing is echoed.
    Private Sub BootByte(b As Byte)
        If b <> 13 Then
            If BootLine.Length < MaxBootLine Then BootLine.Append(ChrW(b))
            Return
        End If
        Dim text = BootLine.ToString()
        BootLine.Clear()
        Dim reply = If(Mode = LineMode.BootLoader, RadioBoot(text), BoardBoot(text))
        Console.Error.WriteLine("RadioStandIn: boot " & If(text.Length > 40, text.Substring(0, 40) & "...", text) &
            " -> " & If(reply Is Nothing, "(no reply)", If(reply = Ack, "ACK", If(reply = Nak, "NAK", reply))))
        If reply Is Nothing Then Return
        Dim bytes = Encoding.ASCII.GetBytes(reply)
        Output.Write(bytes, 0, bytes.Length)
        Output.Flush()
    End Sub

    ' The radio's boot loader: W (write a block), X (start the application), *98 (already here).
    ' Other lines (*07 among them) get no reply.
    Private Function RadioBoot(text As String) As String
        If text = "*98" Then Return "98OK"
        If Not text.StartsWith("W", StringComparison.Ordinal) AndAlso Not text.StartsWith("X", StringComparison.Ordinal) Then Return Nothing
        Dim bytes = FrameBytes(text)
        If bytes Is Nothing Then Return Nak
        Select Case text(0)
            Case "W"c
                If bytes.Length < 5 Then Return Nak
                Dim address = ((CLng(bytes(0)) * 256 + bytes(1)) * 256 + bytes(2)) * 256 + bytes(3)
                Dim count = CInt(bytes(4))
                Dim appStart = If((TypeCode And &H7F) = &H52, &H10000, &H8000)
                If count < 1 OrElse count > &H40 OrElse bytes.Length <> 5 + count OrElse address < appStart Then Return Nak
                For i = 0 To count - 1
                    Received(address + i) = bytes(5 + i)
                Next
                Return Ack
            Case "X"c
                If bytes.Length <> 0 Then Return Nak
                WriteFirmware(FirmwarePath, Received, 1, 8)
                Mode = LineMode.Normal
                Return Ack
        End Select
        Return Nak
    End Function

    ' The NXDN board's boot loader: "#" + Command_ code + fields + checksum, *99 (already here).
    ' BoardNack answers a write or reset it refuses. A read it refuses, a frame it cannot read
    ' and any other line get no reply (a short reply would hold the program's fixed-length read).
    Private Function BoardBoot(text As String) As String
        If text = "*99" Then Return "99OK"
        Dim bytes = If(text.StartsWith("#", StringComparison.Ordinal), FrameBytes(text), Nothing)
        If bytes Is Nothing OrElse bytes.Length = 0 Then Return Nothing
        Dim address = If(bytes.Length >= 5, (CInt(bytes(1)) * 256 + bytes(2)) * 256 + bytes(3), -1)
        Dim count = If(bytes.Length >= 5, CInt(bytes(4)), 0)
        ' Program memory: even addresses below the configuration registers at F80000.
        Dim inProgram = address >= 0 AndAlso address Mod 2 = 0 AndAlso count >= 1 AndAlso count <= &H40 AndAlso address + 2 * count <= &HF80000
        Select Case bytes(0)
            Case Command_Read_ID
                If bytes.Length = 1 Then Return BoardAck & BoardDeviceId
            Case Command_Write_PM
                If inProgram AndAlso bytes.Length = 5 + 3 * count Then
                    For i = 0 To 3 * count - 1
                        Received(CLng(address \ 2) * 3 + i) = bytes(5 + i)
                    Next
                    Return BoardAck
                End If
            Case Command_Read_PM
                If inProgram AndAlso bytes.Length = 5 Then
                    Dim reply As New StringBuilder(BoardAck)
                    Dim sum = 0
                    For i = 0 To 3 * count - 1
                        Dim value As Byte
                        If Not Received.TryGetValue(CLng(address \ 2) * 3 + i, value) Then value = &HFF
                        reply.Append(Hex2(value))
                        sum += value
                    Next
                    Return reply.Append(Hex2(CByte(sum Mod 256))).ToString()
                End If
            Case Command_Write_CM
                If bytes.Length = 6 AndAlso count = 1 AndAlso address Mod 2 = 0 AndAlso address >= &HF80000 AndAlso address <= &HF80016 Then
                    ConfigReceived(address) = bytes(5)
                    Return BoardAck
                End If
            Case Command_Reset
                If bytes.Length = 1 Then
                    WriteFirmware(BoardFirmwarePath, Received, 3, 6)
                    Dim configPath = BoardFirmwarePath & ".config"
                    If ConfigReceived.Count = 0 Then
                        File.Delete(configPath)
                    Else
                        Dim lines As New List(Of String)
                        For Each entry In ConfigReceived
                            lines.Add(entry.Key.ToString("X6") & " " & Hex2(entry.Value))
                        Next
                        File.WriteAllLines(configPath, lines)
                    End If
                    Mode = LineMode.Normal
                    Return BoardAck
                End If
            Case Else
                Return Nothing
        End Select
        Return If(bytes(0) = Command_Read_ID OrElse bytes(0) = Command_Read_PM, Nothing, BoardNack)
    End Function

    ' The bytes of a boot-loader line's hex fields (after the lead character), when they are
    ' whole upper-case hex pairs and the last one is the sum of the others mod 256; else Nothing.
    Private Function FrameBytes(text As String) As Byte()
        If text.Length < 3 OrElse (text.Length - 1) Mod 2 <> 0 Then Return Nothing
        Dim bytes((text.Length - 1) \ 2 - 1) As Byte
        Dim sum = 0
        For i = 0 To bytes.Length - 1
            Dim value = ParseHex(text, 1 + 2 * i, 2)
            If value < 0 Then Return Nothing
            bytes(i) = CByte(value)
            If i < bytes.Length - 1 Then sum += value
        Next
        If bytes(bytes.Length - 1) <> sum Mod 256 Then Return Nothing
        ReDim Preserve bytes(bytes.Length - 2)
        Return bytes
    End Function

    ' Writes the received bytes from the lowest to the highest key, FF in gaps, to path, and the
    ' address of the first to path.base (see the usage comment at the top). bytesPerWord is 1 for
    ' the radio (keys are flash addresses), 3 for the board (keys are word index * 3 + byte).
    Private Sub WriteFirmware(path As String, bytes As SortedDictionary(Of Long, Byte), bytesPerWord As Integer, baseDigits As Integer)
        If bytes.Count = 0 Then
            File.WriteAllBytes(path, New Byte() {})
            File.Delete(path & ".base")
            Return
        End If
        Dim first = bytes.Keys.First()
        Dim data(CInt(bytes.Keys.Last() - first)) As Byte
        For i = 0 To data.Length - 1
            data(i) = &HFF
        Next
        For Each entry In bytes
            data(CInt(entry.Key - first)) = entry.Value
        Next
        File.WriteAllBytes(path, data)
        ' A word's program address is twice its index.
        Dim baseAddress = If(bytesPerWord = 1, first, first \ 3 * 2)
        File.WriteAllText(path & ".base", baseAddress.ToString("X" & baseDigits) & vbLf)
    End Sub

    ' *03AAAANN -> "03" + data + checksum; nothing when malformed or out of range.
    Private Function ReadBlock(arg As String) As String
        If arg.Length <> 6 Then Return Nothing
        Dim address = ParseHex(arg, 0, 4)
        Dim count = ParseHex(arg, 4, 2)
        If address < 0 OrElse count < 1 OrElse count > &H40 OrElse address + count > ImageSize Then Return Nothing
        Dim reply As New StringBuilder("03")
        Dim sum = 0
        For i = address To address + count - 1
            reply.Append(Hex2(Image(i)))
            sum += Image(i)
        Next
        reply.Append(Hex2(CByte(sum Mod 256)))
        Return reply.ToString()
    End Function

    ' *02AAAANN<data>CC -> "02OK" after writing the bytes (and the file), else "02NG".
    Private Function WriteBlock(arg As String) As String
        If arg.Length < 6 Then Return "02NG"
        Dim address = ParseHex(arg, 0, 4)
        Dim count = ParseHex(arg, 4, 2)
        If address < 0 OrElse count < 1 OrElse count > &H40 OrElse address + count > ImageSize Then Return "02NG"
        If arg.Length <> 6 + 2 * count + 2 Then Return "02NG"
        Dim data(count - 1) As Byte
        Dim sum = 0
        For i = 0 To count - 1
            Dim value = ParseHex(arg, 6 + 2 * i, 2)
            If value < 0 Then Return "02NG"
            data(i) = CByte(value)
            sum += value
        Next
        If ParseHex(arg, 6 + 2 * count, 2) <> sum Mod 256 Then Return "02NG"
        Array.Copy(data, 0, Image, address, count)
        Using file As New FileStream(ImagePath, FileMode.Open, FileAccess.Write)
            file.Seek(ImageOffset, SeekOrigin.Begin)
            file.Write(Image, 0, ImageSize)
        End Using
        Return "02OK"
    End Function

    ' Upper-case hex digits only; -1 when any character is not one.
    Private Function ParseHex(s As String, start As Integer, length As Integer) As Integer
        Dim value = 0
        For i = start To start + length - 1
            Dim digit = "0123456789ABCDEF".IndexOf(s(i))
            If digit < 0 Then Return -1
            value = value * 16 + digit
        Next
        Return value
    End Function

    Private Function Hex2(b As Byte) As String
        Return b.ToString("X2")
    End Function

    ' wmi_devices.txt in the current directory: one "DeviceID<TAB>Name" line per plugged device.
    Private Sub AddDeviceLine()
        Dim lines = OtherDeviceLines()
        lines.Add(DeviceId & ChrW(9) & "USB Serial Port (" & PortName & ")")
        File.WriteAllLines(DeviceFile, lines)
    End Sub

    Private Function OtherDeviceLines() As List(Of String)
        Dim lines As New List(Of String)
        If File.Exists(DeviceFile) Then lines.AddRange(File.ReadAllLines(DeviceFile))
        lines.RemoveAll(Function(line) line.Trim() = "" OrElse line.Split(ChrW(9))(0) = DeviceId)
        Return lines
    End Function

    ' Runs once, on end of input or on a signal: takes this device's line out of the list.
    Private Sub Shutdown()
        SyncLock StateLock
            If Stopped Then Return
            Stopped = True
            Try
                Dim lines = OtherDeviceLines()
                If lines.Count = 0 Then
                    File.Delete(DeviceFile)
                Else
                    File.WriteAllLines(DeviceFile, lines)
                End If
            Catch ex As Exception
                Console.Error.WriteLine("RadioStandIn: " & DeviceFile & ": " & ex.Message)
            End Try
        End SyncLock
    End Sub
End Module
