Option Strict Off
Option Explicit On

' Flashing_Firmware: firmware upgrades through the boot loaders of the radio (KL27, CY8C6) and of
' its NXDN board (dsPIC33F).
'
' Boot-loader framing (stubs/RadioStandIn answers it). Lines are ASCII with upper-case
' hex fields, sent with Comm.SendCommandToRadio (so each ends with CR). A boot loader echoes
' nothing, and a line that is not its own (*07 among them) gets no answer: a reply is either
' complete or absent, never shorter than the one expected. SS is the sum, mod 256, of the bytes that
' the hex fields between the lead character and SS stand for.
' Radio, application from Start_of_App (&H8000 KL27, &H10000 CY8C6), its boot loader below that:
'   *98                       enter the boot loader: "98OK" (answered in the boot loader too)
'   W AAAAAAAA NN data SS     write NN (01..40 hex) bytes at flash address AAAAAAAA: ACK Chr(6), or
'                             NAK Chr(21) for a bad checksum or length or an address below the
'                             application
'   X SS                      ACK, then the application starts: the radio is in normal mode again
' NXDN board (dsPIC33F), reached through the radio. CC is a Command_ code of Globals (2 hex); an
' answer starts with Command_Ack "01". Command_Nack "00" answers a write or reset that is refused;
' a refused read or a frame that cannot be read gets no answer.
'   *99                       pass lines to the board's boot loader: "99OK" (answered there too)
'   #09 SS                    Read_ID: "01" + the device ID (4 hex)
'   #03 PPPPPP NN words SS    Write_PM: NN (01..40 hex) instruction words at the even program
'                             address PPPPPP, 3 bytes each, low byte first: "01"
'   #02 PPPPPP NN SS          Read_PM: "01" + those NN words + SS of their bytes
'   #07 PPPPPP 01 VV SS       Write_CM: configuration byte VV at PPPPPP (F80000 to F80016): "01"
'   #08 SS                    Reset: "01", then the board's firmware starts, the radio is in normal mode
'
' Image: NXDN_Srec_image(a \ 4, a Mod 4) holds the byte at address a of the file, FF where the file
' has none. An S-record address is the flash address; an Intel HEX address is twice the dsPIC33F
' program address, so there a row is one instruction word, low byte first, column 3 its phantom
' byte. EndofSRecord is the last row that holds data. Blocks of whole rows (16 rows = 64 bytes for
' the radio, 64 instruction words for the board) are sent from the first row with data; a block
' without data is skipped unless ProgramAll, which sends every block from the application start.
Module Flashing_Firmware

    ''' <summary>
    ''' Where the application starts in the radio's flash; the boot loader is below it.
    ''' </summary>
    Public Start_of_App As Integer

    Private Const RadioBlockRows As Integer = 16
    Private Const BoardBlockRows As Integer = 64
    Private Const BootAck As String = Chr(6)
    ' Intel HEX address of the dsPIC33F configuration registers (program address F80000), 12 of them.
    Private Const ConfigStart As Integer = &H1F00000
    Private Const FailTitle As String = "Firmware Upgrade Failed"
    Private Const NothingSent As String = "Nothing was sent to the radio."

    ' The first row of NXDN_Srec_image that holds data, -1 when none does.
    Private FirstRow As Integer = -1
    ' The dsPIC33F configuration bytes of the file, -1 where it has none.
    Private ReadOnly ConfigBytes(11) As Integer

    ''' <summary>
    ''' The value of a hex string (upper or lower case), or -1 when it is empty, holds a character
    ''' that is not a hex digit, or is too large for an Integer.
    ''' </summary>
    Public Function hex2decimal(ByVal text As String) As Integer
        Dim value As Long = 0
        If text = "" Then Return -1
        For Each c As Char In text.ToUpperInvariant()
            Dim digit As Integer = "0123456789ABCDEF".IndexOf(c)
            If digit < 0 Then Return -1
            value = value * 16 + digit
            If value > Integer.MaxValue Then Return -1
        Next
        Return CInt(value)
    End Function

    ''' <summary>
    ''' Upgrades a KL27 radio with the S-record file fileName.
    ''' </summary>
    Public Sub UpgradeFirmware_KL27(ByVal fileName As String)
        UpgradeRadio(fileName, KL27, &H8000)
    End Sub

    ''' <summary>
    ''' Upgrades a CY8C6 radio with the S-record file fileName.
    ''' </summary>
    Public Sub UpgradeFirmware_CY8C6(ByVal fileName As String)
        UpgradeRadio(fileName, CY8C6, &H10000)
    End Sub

    ' The radio's upgrade, for the processor the radio was found with (ProcType); appStart is where
    ' its application starts. Every outcome ends in a message; no error escapes.
    Private Sub UpgradeRadio(ByVal fileName As String, ByVal processor As Short, ByVal appStart As Integer)
        Dim problem As String = ""
        Try
            If ProcType <> processor Then
                MsgBox("This firmware upgrade is not for the radio connected." & vbCrLf & NothingSent, MsgBoxStyle.Critical, FailTitle)
                Exit Sub
            End If
            Start_of_App = appStart
            If Not LoadSrec(fileName, problem) Then
                MsgBox(problem & vbCrLf & NothingSent, MsgBoxStyle.Critical, FailTitle)
                Exit Sub
            End If
            Dim blocks As List(Of Integer) = ImageBlocks(Start_of_App \ 4, RadioBlockRows)
            frmMain.Cursor = Cursors.WaitCursor
            ShowStatus("Upgrading Firmware", blocks.Count)
            If Not EnterBootLoader("*98") Then
                MsgBox("The radio did not start its boot loader. The firmware was not changed.", MsgBoxStyle.Critical, FailTitle)
                Exit Sub
            End If
            For Each row As Integer In blocks
                Dim rows As Integer = Math.Min(RadioBlockRows, EndofSRecord - row + 1)
                If Not SendFrame("W", formattedHex(row * 4, 8) & formattedHex(rows * 4, 2) & ImageHex(row, rows, 4), BootAck) Then
                    MsgBox("The radio did not acknowledge the block at &H" & Hex(row * 4) & "." & vbCrLf & _
                        "The upgrade failed; the radio stays in its boot loader.", MsgBoxStyle.Critical, FailTitle)
                    Exit Sub
                End If
                StepStatus()
            Next
            If Not SendFrame("X", "", BootAck) Then
                MsgBox("The radio did not start the new firmware; it stays in its boot loader.", MsgBoxStyle.Critical, FailTitle)
                Exit Sub
            End If
            ReportRestart()
        Catch ex As Exception
            MsgBox("The firmware upgrade failed: " & ex.Message, MsgBoxStyle.Critical, FailTitle)
        End Try
    End Sub

    ''' <summary>
    ''' Upgrades the NXDN board (dsPIC33F) with an Intel HEX file the user picks, showing its own
    ''' progress. Every outcome ends in a message; no error escapes.
    ''' </summary>
    Public Sub UpgradeDsPIC33F()
        Dim problem As String = ""
        Try
            open_HEXFileDialog.Filter = "Intel HEX Files (*.hex)|*.hex"
            open_HEXFileDialog.FilterIndex = 1
            If open_HEXFileDialog.ShowDialog() <> DialogResult.OK Then Exit Sub
            If Not LoadIntelHex(open_HEXFileDialog.FileName, problem) Then
                MsgBox(problem & vbCrLf & NothingSent, MsgBoxStyle.Critical, FailTitle)
                Exit Sub
            End If
            Dim blocks As List(Of Integer) = ImageBlocks(0, BoardBlockRows)
            Dim ack As String = formattedHex(Command_Ack, 2)
            frmMain.Cursor = Cursors.WaitCursor
            ShowStatus("Upgrading NXDN Firmware", blocks.Count)
            If Not EnterBootLoader("*99") OrElse Not SendFrame("#", formattedHex(Command_Read_ID, 2), ack, 4) Then
                MsgBox("The NXDN board's boot loader did not answer. The firmware was not changed.", MsgBoxStyle.Critical, FailTitle)
                Exit Sub
            End If
            For Each row As Integer In blocks
                Dim rows As Integer = Math.Min(BoardBlockRows, EndofSRecord - row + 1)
                Dim words As String = ImageHex(row, rows, 3)
                Dim place As String = formattedHex(row * 2, 6) & formattedHex(rows, 2)
                If Not SendFrame("#", formattedHex(Command_Write_PM, 2) & place & words, ack) OrElse _
                   Not SendFrame("#", formattedHex(Command_Read_PM, 2) & place, ack & words & formattedHex(HexSum(words), 2)) Then
                    MsgBox("The NXDN board did not take the words at program address &H" & Hex(row * 2) & "." & vbCrLf & _
                        "The upgrade failed; the board stays in its boot loader.", MsgBoxStyle.Critical, FailTitle)
                    Exit Sub
                End If
                StepStatus()
            Next
            For k As Integer = 0 To ConfigBytes.Length - 1
                If ConfigBytes(k) >= 0 AndAlso Not SendFrame("#", formattedHex(Command_Write_CM, 2) & formattedHex(&HF80000 + 2 * k, 6) & "01" & formattedHex(ConfigBytes(k), 2), ack) Then
                    MsgBox("The NXDN board did not take its configuration; it stays in its boot loader.", MsgBoxStyle.Critical, FailTitle)
                    Exit Sub
                End If
            Next
            If Not SendFrame("#", formattedHex(Command_Reset, 2), ack) Then
                MsgBox("The NXDN board did not start the new firmware; it stays in its boot loader.", MsgBoxStyle.Critical, FailTitle)
                Exit Sub
            End If
            ReportRestart()
        Catch ex As Exception
            MsgBox("The NXDN firmware upgrade failed: " & ex.Message, MsgBoxStyle.Critical, FailTitle)
        Finally
            ResetStatusBar()
        End Try
    End Sub

    ' Sends command (*98 or *99); True, with InBoot set, when the boot loader answered.
    Private Function EnterBootLoader(ByVal command As String) As Boolean
        Dim reply As String = ""
        If Not SendCommandToRadio(command, 4, reply, 4) OrElse reply <> Mid(command, 2) & "OK" Then Return False
        InBoot = True
        Return True
    End Function

    ' Sends lead, fields and their SS, up to three times, until the reply (Len(expected) + extra
    ' characters) starts with expected.
    Private Function SendFrame(ByVal lead As String, ByVal fields As String, ByVal expected As String, Optional ByVal extra As Integer = 0) As Boolean
        Dim reply As String = ""
        For attempt As Integer = 1 To 3
            If SendCommandToRadio(lead & fields & formattedHex(HexSum(fields), 2), Len(expected) + extra, reply, 4) _
                AndAlso Left(reply, Len(expected)) = expected Then Return True
        Next
        Return False
    End Function

    ' The start command was acknowledged: the boot loader is left. The upgrade succeeded when the
    ' radio then answers *07 again (within about ten seconds).
    Private Sub ReportRestart()
        InBoot = False
        For attempt As Integer = 1 To 10
            If PingRadio() Then
                MsgBox("The firmware upgrade is complete.", MsgBoxStyle.Information, "Firmware Upgrade")
                Exit Sub
            End If
            Sleep(500)
        Next
        MsgBox("The new firmware was sent and started, but the radio does not answer.", MsgBoxStyle.Critical, FailTitle)
    End Sub

    ' The sum, mod 256, of the bytes of a string of hex pairs.
    Private Function HexSum(ByVal fields As String) As Integer
        Dim sum As Integer = 0
        For i As Integer = 1 To Len(fields) - 1 Step 2
            sum += hex2decimal(Mid(fields, i, 2))
        Next
        Return sum And &HFF
    End Function

    ' The bytes of a string of hex pairs, or Nothing when it is not one.
    Private Function HexBytes(ByVal text As String) As Integer()
        If Len(text) = 0 OrElse Len(text) Mod 2 <> 0 Then Return Nothing
        Dim values(Len(text) \ 2 - 1) As Integer
        For i As Integer = 0 To values.Length - 1
            values(i) = hex2decimal(Mid(text, 2 * i + 1, 2))
            If values(i) < 0 Then Return Nothing
        Next
        Return values
    End Function

    ' Hex of columns 0 to bytesPerRow - 1 of count rows of the image from row.
    Private Function ImageHex(ByVal row As Integer, ByVal count As Integer, ByVal bytesPerRow As Integer) As String
        Dim text As New System.Text.StringBuilder
        For r As Integer = row To row + count - 1
            For c As Integer = 0 To bytesPerRow - 1
                text.Append(formattedHex(NXDN_Srec_image(r, c), 2))
            Next
        Next
        Return text.ToString()
    End Function

    ' The first rows of the blocks to send (see the top of the module).
    Private Function ImageBlocks(ByVal startRow As Integer, ByVal rowsPerBlock As Integer) As List(Of Integer)
        Dim blocks As New List(Of Integer)
        Dim row As Integer = If(ProgramAll, startRow, FirstRow)
        Do While row <= EndofSRecord
            If ProgramAll OrElse ImageHex(row, Math.Min(rowsPerBlock, EndofSRecord - row + 1), 4).Replace("F", "") <> "" Then blocks.Add(row)
            row += rowsPerBlock
        Loop
        Return blocks
    End Function

    ' Empties the image (all FF) before a file is read into it.
    Private Sub ClearImage()
        For row As Integer = 0 To NXDN_Srec_image.GetUpperBound(0)
            For c As Integer = 0 To 3
                NXDN_Srec_image(row, c) = &HFF
            Next
        Next
        FirstRow = -1
        EndofSRecord = -1
        For k As Integer = 0 To ConfigBytes.Length - 1
            ConfigBytes(k) = -1
        Next
    End Sub

    ' Puts a byte of the file at its address; False, with problem set, outside the image.
    Private Function PutByte(ByVal address As Long, ByVal value As Integer, ByRef problem As String) As Boolean
        Dim row As Integer
        If address >= (NXDN_Srec_image.GetUpperBound(0) + 1) * 4 Then
            problem = "data at &H" & Hex(address) & ", beyond the flash this program can hold"
            Return False
        End If
        row = CInt(address \ 4)
        NXDN_Srec_image(row, CInt(address Mod 4)) = value
        If FirstRow < 0 OrElse row < FirstRow Then FirstRow = row
        If row > EndofSRecord Then EndofSRecord = row
        Return True
    End Function

    ' Reads an S-record file into the image; False, with problem set, when it is not a good one.
    Private Function LoadSrec(ByVal fileName As String, ByRef problem As String) As Boolean
        ' Address bytes of S0 to S9 (S4 is not a record type).
        Dim widths() As Integer = {2, 2, 3, 4, 0, 2, 3, 4, 3, 2}
        Dim lines() As String = IO.File.ReadAllLines(fileName)
        Dim records As Integer = 0
        Dim ended As Boolean = False
        ClearImage()
        For n As Integer = 0 To lines.Length - 1
            Dim line As String = Trim(lines(n))
            If line = "" Then Continue For
            Dim where As String = fileName & ", line " & (n + 1) & ": "
            Dim kind As Integer = If(Left(line, 1) = "S", "0123456789".IndexOf(Mid(line, 2, 1)), -1)
            Dim values() As Integer = HexBytes(Mid(line, 3))
            If kind < 0 OrElse widths(kind) = 0 OrElse values Is Nothing OrElse values.Length < widths(kind) + 2 OrElse values(0) <> values.Length - 1 Then
                problem = where & "this is not an S-record."
                Return False
            End If
            Dim sum As Integer = 0
            For Each value As Integer In values
                sum += value
            Next
            If (sum And &HFF) <> &HFF Then
                problem = where & "the checksum is wrong."
                Return False
            End If
            Dim address As Long = 0
            For i As Integer = 1 To widths(kind)
                address = address * 256 + values(i)
            Next
            Select Case kind
                Case 1, 2, 3
                    If address < Start_of_App Then
                        problem = where & "data at &H" & Hex(address) & ", below the application start &H" & Hex(Start_of_App) & " (the boot loader's area)."
                        Return False
                    End If
                    For i As Integer = widths(kind) + 1 To values.Length - 2
                        If Not PutByte(address + i - widths(kind) - 1, values(i), problem) Then
                            problem = where & problem & "."
                            Return False
                        End If
                    Next
                    records += 1
                Case 5, 6
                    If address <> records Then
                        problem = where & "the record count is " & address & ", but " & records & " data records come before it."
                        Return False
                    End If
                Case 7, 8, 9
                    ended = True
                    Exit For
            End Select
        Next
        If Not ended Then
            problem = fileName & " has no end record (S7, S8 or S9)."
        ElseIf FirstRow < 0 Then
            problem = fileName & " holds no data."
        End If
        Return ended AndAlso FirstRow >= 0
    End Function

    ' Reads an Intel HEX file for the dsPIC33F into the image and ConfigBytes; False, with problem
    ' set, when it is not a good one.
    Private Function LoadIntelHex(ByVal fileName As String, ByRef problem As String) As Boolean
        Dim lines() As String = IO.File.ReadAllLines(fileName)
        Dim upper As Long = 0
        Dim ended As Boolean = False
        ClearImage()
        For n As Integer = 0 To lines.Length - 1
            Dim line As String = Trim(lines(n))
            If line = "" Then Continue For
            Dim where As String = fileName & ", line " & (n + 1) & ": "
            Dim values() As Integer = If(Left(line, 1) = ":", HexBytes(Mid(line, 2)), Nothing)
            If values Is Nothing OrElse values.Length < 5 OrElse values(0) <> values.Length - 5 OrElse _
               ((values(3) = 2 OrElse values(3) = 4) AndAlso values(0) <> 2) Then
                problem = where & "this is not an Intel HEX record."
                Return False
            End If
            Dim sum As Integer = 0
            For Each value As Integer In values
                sum += value
            Next
            If (sum And &HFF) <> 0 Then
                problem = where & "the checksum is wrong."
                Return False
            End If
            Select Case values(3)
                Case 0
                    For i As Integer = 0 To values(0) - 1
                        Dim address As Long = upper + values(1) * 256 + values(2) + i
                        If address >= ConfigStart AndAlso address < ConfigStart + 4 * ConfigBytes.Length Then
                            If address Mod 4 = 0 Then ConfigBytes(CInt((address - ConfigStart) \ 4)) = values(4 + i)
                        ElseIf Not PutByte(address, values(4 + i), problem) Then
                            problem = where & problem & "."
                            Return False
                        End If
                    Next
                Case 1
                    ended = True
                    Exit For
                Case 2
                    upper = (values(4) * 256 + values(5)) * 16L
                Case 4
                    upper = (values(4) * 256 + values(5)) * 65536L
            End Select
            ' Types 3 and 5, start addresses, mean nothing to the boot loader.
        Next
        If Not ended Then
            problem = fileName & " has no end record."
        ElseIf FirstRow < 0 Then
            problem = fileName & " holds no program memory data."
        End If
        Return ended AndAlso FirstRow >= 0
    End Function

End Module
