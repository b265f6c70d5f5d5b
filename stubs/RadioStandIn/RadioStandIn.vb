' RadioStandIn: a stand-in for the radio (a device that is not on this machine).
' It speaks the radio's side of the wire format in /work/notes/protocol.md on its standard input
' and output. socat joins it to a pseudo-terminal that the program opens as its COM port:
'   socat PTY,link=COM5,raw,echo=0 EXEC:"mono RadioStandIn.exe --image x.rdf --type 37 --model 01 --rev 05 --port COM5"
' State: the 1024-byte EEPROM image (each accepted *02 is written back to the file at once),
' tune mode, transmitter keyed, the selected tune register and the live register values.
' One line per command received goes to stderr.
Option Strict On
Option Explicit On

Imports System.Collections.Generic
Imports System.IO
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

    ' The EEPROM byte each tune register starts from (protocol.md, "Live registers").
    Private ReadOnly RegisterAddress As New Dictionary(Of String, Integer) From {
        {"16", 832}, {"14", 856}, {"13", 857}, {"17", 837}, {"53", 844}}

    Private Enum LineMode
        Normal
        BootLoader
    End Enum

    Private ImagePath As String
    Private ImageOffset As Integer          ' 0 for a raw image, 55 for an .rdf file
    Private ReadOnly Image(ImageSize - 1) As Byte
    Private TypeCode, ModelInfo, FwRev As Byte
    Private PortName As String

    Private Mode As LineMode = LineMode.Normal
    Private TuneMode As Boolean
    Private Keyed As Boolean
    Private SelectedRegister As String = ""  ' "16", "14", "13", "17", "53" or "" for none
    Private ReadOnly LiveValue As New Dictionary(Of String, Byte)

    Private Output As Stream
    Private Command As StringBuilder        ' Nothing while outside a command
    Private ReadOnly StateLock As New Object
    Private Stopped As Boolean

    Function Main(args As String()) As Integer
        If Not ReadArguments(args) Then
            Console.Error.WriteLine("usage: RadioStandIn.exe --image <file> --type TT --model MM --rev RR --port COMn")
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
                        Case LineMode.BootLoader
                            ' ==== BOOT-LOADER EXCHANGE (firmware upgrade): TO BE ADDED BY THE LEAD ====
                            ' Nothing sets this mode yet. The command that enters the boot loader
                            ' (e.g. "*98") is not decided; the lead adds it to DoCommand (setting
                            ' Mode = LineMode.BootLoader) and the boot loader's side here, byte by byte.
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
                ' (Boot loader, firmware upgrade: the command that enters it goes here as its own
                ' Case once the lead decides it; see LineMode.BootLoader in Main.)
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

    ' Upper-case hex digits only (protocol.md); -1 when any character is not one.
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
