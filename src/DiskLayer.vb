Imports System.IO
Imports System.Windows.Forms

Module DiskLayer


    Public Function saveRadioData() As Boolean
        Dim fileName As String
        saveRadioData = False 'Initialize to no data saved
        frmMain.Refresh()
        SaveFileDialog1.Filter = "Radio Data Files (*.rdf)|*.rdf"
        SaveFileDialog1.FilterIndex = 2

        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            fileName = SaveFileDialog1.FileName
            saveRadioData = writeData(RadioData, fileName)
        Else
            ' Cancel counts as success here, so the caller reports no error. readRadioData instead
            ' returns False and sets MyCancel.
            saveRadioData = True  'operator pressed cancel so forget about the whole thing
        End If
    End Function

    '-------------------------------------------------------------------------------
    ' Function:  writeData
    '
    ' Purpose:   Writes the file record DestRadio to the specified file.
    '
    ' Input:     ByRef dataIn - Not read; the record written is DestRadio.
    '            ByRef path - String containing full path of output file.
    '
    ' Returns:   Boolean value indicating success or failure of operation.
    '
    Function writeData(ByRef dataIn As t_Radio, ByRef path As String) As Boolean
        Dim file As Short, i As Short

        On Error GoTo Handler
        file = FreeFile()

        ' readData accepts only files that start with this five-character ID, so changing it makes
        ' existing files unreadable.
        DestRadio.FileID = "RRCP5"
        For i = 0 To 12
            ' Fills Future with the values 50 to 62.
            DestRadio.Future(i) = i + 50    'fill future with some valid dummy data
        Next

        FileOpen(file, path, OpenMode.Binary, OpenAccess.Default, OpenShare.Default)

        ' Written as one record from the start of the file. readData reads it back the same way
        ' into SourceRadio2, so both layouts must agree.
        FilePut(file, DestRadio)

        FileClose(file)

        writeData = True   'Indicates success

        Exit Function 'Prevents drop through to the error handler
Handler:
        FileClose(file)
        writeData = False 'Indicates failure
    End Function

    Public Function readRadioData() As Boolean
        Dim fileName As String
        readRadioData = False 'Initialize to no data read
        frmMain.Refresh()

        openFileDialog1.Filter = "Radio Data Files (*.rdf)|*.rdf"
        openFileDialog1.FilterIndex = 2

        If openFileDialog1.ShowDialog() = DialogResult.OK Then
            ' Remembers the chosen folder for the next dialog: the full path minus the file name
            ' minus the separator. For example, "C:\Radios\a.rdf" (15) minus "a.rdf" (5) minus 1
            ' gives "C:\Radios".
            openFileDialog1.InitialDirectory = Mid(openFileDialog1.FileName, 1, Len(openFileDialog1.FileName) - Len(openFileDialog1.SafeFileName) - 1)
            fileName = openFileDialog1.FileName

            If fileName <> "" Then
                readRadioData = readData(RadioData, fileName)
            End If

        Else
            MyCancel = True 'Indicates the operator pressed cancel
        End If
    End Function
    '-------------------------------------------------------------------------------
    ' Function:  readData
    '
    ' Purpose:   Reads radio data from specified file into SourceRadio2, then copies its
    '            1024-byte Buf into the start of a new Comm.inbuf.
    '
    ' Input:     ByRef dataIn - Not read or filled; the data goes to SourceRadio2 and inbuf.
    '            ByRef path - String containing full path of input file.
    '
    ' Returns:   Boolean value indicating success or failure of operation.
    '
    Function readData(ByRef dataIn As t_Radio, ByRef path As String) As Boolean

        Dim MURS_Valid As Boolean = False
        Dim file As Short
        Dim fileID As String
        Dim FW_SRC_Buf(65536) As Byte
        Dim i As Integer

        ' Read data from specified radio data file to an input buffer
        On Error GoTo Handler

        If Not My.Computer.FileSystem.FileExists(path) Then
            ' A missing default file for these models means the model is not offered. MyCancel is
            ' left unset for them.
            If InStr(path, "NRB-147D_default.rdf") > 0 Or InStr(path, "NRB-147M_default.rdf") > 0 Or InStr(path, "NRB-447D_default.rdf") > 0 Then
                MsgBox("The Model selected is not available at this time.", MsgBoxStyle.Critical, "Model Not Available")
            Else
                MyCancel = True
                MsgBox("File Not Found.  " & path, MsgBoxStyle.Critical, "File Not Found")
            End If

            Return False 'indicates failure
        End If


        file = FreeFile()

        FileOpen(file, path, OpenMode.Binary, OpenAccess.Read)
        ' FileGet into a string reads as many bytes as the string already holds, so this reads
        ' exactly the 5-byte ID.
        fileID = Space(5)
        FileGet(file, fileID)

        If fileID = "RRCP5" Then
            FileClose(file)
            ' Reopening puts the read position back at byte 1, so the whole record, ID included,
            ' loads into SourceRadio2.
            FileOpen(file, path, OpenMode.Binary, OpenAccess.Read)
            FileGet(file, SourceRadio2)
            ' Only the first 1024 bytes are copied, and the rest of the buffer stays zero.
            For i = 0 To 1023
                FW_SRC_Buf(i) = SourceRadio2.Buf(i)
            Next
            RadioType = SourceRadio2.RadioType
            ModelName = SourceRadio2.ModelName
            ' The name comes space-padded from a fixed-length field. Trimming lets the exact
            ' matches below succeed.
            ModelName = RTrim(ModelName)
            fwrev = SourceRadio2.fwrev

            FileClose(file)
        Else
            MsgBox("This doesn't appear to be a valid Radio data file...Please try again.", MsgBoxStyle.Critical, "Invalid Data File")
            readData = False
            FileClose(file)
            Exit Function
        End If


        ' Drops the top bit, then reads the hex digits as decimal: &H92 gives &H12, then "12",
        ' then 12. Val stops at a letter, so &H1A gives 1.
        RadioType = CByte(Val(Hex(RadioType And &H7F)))

        If MURS_Programmer = True Then
            ' Case-sensitive exact match on the trimmed name. Any other model is rejected in MURS
            ' mode.
            Select Case ModelName
                Case "ALLARIA-147M"
                    MURS_Valid = True
                Case "PBS-147M"
                    MURS_Valid = True
                Case "ALLARIA-147M-A"
                    MURS_Valid = True
                Case "R-147M"
                    MURS_Valid = True
                Case "NRB-147M"
                    MURS_Valid = True
            End Select
            If MURS_Valid = False Then
                Beep()
                MsgBox("File is not a MURS Model! This programmer is for MURS models only!", MsgBoxStyle.Critical, "File Not MURS Model!")
                MyCancel = True
                Exit Function
            End If
        End If

        If SearchBy_File_Info(fwrev, RadioType, ModelName) = False Then
            Return False
        End If

        Comm.inbuf = FW_SRC_Buf
        frmMain.ModelProperties()
        If frmMain.ModelProperties() = False Then
            Return False
        End If


        Return True 'indicates success

Handler:
        FileClose(file)
        Return False 'Indicates failure

    End Function

    Public Sub GetFirmwareFile()

        Dim fileName As String
        fileName = ""
        open_FW_FileDialog.Filter = "Radio Data Files (*.srec)|*.srec"
        open_FW_FileDialog.FilterIndex = 1

        If open_FW_FileDialog.ShowDialog() = DialogResult.OK Then
            open_FW_FileDialog.InitialDirectory = Mid(open_FW_FileDialog.FileName, 1, Len(open_FW_FileDialog.FileName) - Len(open_FW_FileDialog.SafeFileName) - 1)
            fileName = open_FW_FileDialog.FileName
            If ProcType = KL27 Then
                If fileName <> "" Then
                    frmMain.DisableMenus()
                    frmMain.pnlStatus.Visible = True
                    UpgradeFirmware_KL27(fileName)
                End If
            ElseIf ProcType = CY8C6 Then
                If fileName <> "" Then
                    frmMain.DisableMenus()
                    frmMain.pnlStatus.Visible = True
                    UpgradeFirmware_CY8C6(fileName)
                End If
            Else
                MsgBox("Cannot Upgrade Firmware!,wrong radio type or older hardware version", MsgBoxStyle.Critical, "Cannot Upgrade Firmware!")
            End If

        End If
    End Sub

    Public Function readHexRadioData() As Boolean
        Dim fileName As String
        readHexRadioData = False 'Initialize to no data read
        frmMain.Refresh()

        openFileDialog1.Filter = "Radio Data Files (*.txt)|*.txt"
        openFileDialog1.FilterIndex = 2

        If openFileDialog1.ShowDialog() = DialogResult.OK Then
            openFileDialog1.InitialDirectory = Mid(openFileDialog1.FileName, 1, Len(openFileDialog1.FileName) - Len(openFileDialog1.SafeFileName) - 1)
            fileName = openFileDialog1.FileName
            If fileName <> "" Then
                readHexRadioData = readHexData(RadioData, fileName)
            End If
        Else
            MyCancel = True 'Indicates the operator pressed cancel
        End If

    End Function
    '-------------------------------------------------------------------------------
    ' Function:  readHexData
    '
    ' Purpose:   Reads radio data from specified file into Comm.OutBuf.
    '
    ' Input:     ByRef dataIn - Not read or filled; the data goes to OutBuf.
    '            ByRef path - String containing full path of input file.
    '
    ' Returns:   Boolean value indicating success or failure of operation.
    '
    Function readHexData(ByRef dataIn As t_Radio, ByRef path As String) As Boolean
        Dim j As Integer
        Dim addr_int As Integer
        Dim FWBuf(65536) As Byte
        Dim line As String
        If My.Computer.FileSystem.FileExists(path) = False Then
            MyCancel = True
            MsgBox("File Not Found.  " & path, MsgBoxStyle.Critical, "File Not Found")
            Return False
        End If

        Try
            Using sr As New StreamReader(path)
                Do
                    line = sr.ReadLine
                    If line IsNot Nothing Then
                        ' Lines before the first one with address 0000 are skipped, and if there
                        ' is none, nothing is loaded. That line is kept and parsed first by the
                        ' next loop.
                        If Mid(line, 1, 4) = "0000" Then
                            'first address is not necessarily at the start of the file...resynch
                            Exit Do
                        End If
                    End If
                Loop While line IsNot Nothing
                ' Read lines from the file until the end of 
                ' the file is reached.
                Do
                    If line IsNot Nothing And line <> "" Then
                        addr_int = Flashing_Firmware.hex2decimal(Mid(line, 1, 4))
                        For j = 0 To 15
                            ' Each line holds a 4-digit hex address, one separator character, then
                            ' 16 two-digit bytes. Byte j starts at position 6 + 2j, so byte 15 is
                            ' at positions 36 and 37.
                            FWBuf(addr_int + j) = Flashing_Firmware.hex2decimal(Mid(line, (j * 2) + 6, 2))
                        Next j
                    End If
                    line = sr.ReadLine

                Loop Until line Is Nothing Or UCase(line) = "END"

            End Using
        Catch e As Exception
            Console.WriteLine("The file could not be read:")
            Console.WriteLine(e.Message)
            Return False
        End Try

        Comm.OutBuf = FWBuf

        Return True

    End Function

End Module
