Imports System.Management

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Public WithEvents _menuFile_0 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip

    Public Function ModelProperties() As Boolean
        ' radio model properties

        VHFmodel = RadioList(SearchResult).Band = VHF_BAND
        BaseStation = RadioList(SearchResult).Base
        CallBox = RadioList(SearchResult).CallBox
        RadioType = RadioList(SearchResult).RadioType
        MemMapId = RadioList(SearchResult).MemMapId
        PotSteps = 255
        EepromBytes = RadioList(SearchResult).EepromBytes
        ProcType = RadioList(SearchResult).ProcType
        Compand = RadioList(SearchResult).Compand
        PWR_adj = RadioList(SearchResult).PWR_adj
        N_Table_Freqs = RadioList(SearchResult).NFreqTable
        MaxChans = RadioList(SearchResult).MaxChan
        DTMFEncode = RadioList(SearchResult).DTMF_Enc
        SelCallEncode = RadioList(SearchResult).SelCall_Enc
        TwoToneEncode = RadioList(SearchResult).TwoTone_Enc
        TwoToneDecode = RadioList(SearchResult).TwoTone_Dec
        ScanChan = RadioList(SearchResult).ScanChan         'indicates a scan channel struct
        Zfixed = RadioList(SearchResult).Zfixed
        NChanfixed = RadioList(SearchResult).NChanfixed

        FamilyType = RadioList(SearchResult).FamilyType
        R_Series = RadioList(SearchResult).R_Series
        NRB_Series = RadioList(SearchResult).NRB_Series
        MURS = RadioList(SearchResult).MURS
        AutoOn = RadioList(SearchResult).AutoOn
        WidebandEn = RadioList(SearchResult).WidebandEn

        'for running with "engineering" firmware
        If fwrev >= 37.07F Then
            Narr_3125_Model = True
            UpdatedTable = True
        Else
            Narr_3125_Model = False
            UpdatedTable = False
            If VHFmodel Then
                N_Table_Freqs = CShort(N_Table_Freqs - 2)
            Else
                N_Table_Freqs = CShort(N_Table_Freqs + 1)
            End If
        End If

        Select Case ModelName
            ' Names must match exactly. The "-GMRS" names are not in this list, so CAN and
            ' CAN_GMRS are never both True.
            Case "ALLARIA-447D-CANADA", "PBS-447D-CANADA", "ALLARIA-147D-CANADA", "PBS-147D-CANADA", _
                    "R-147-CANADA", "R-447-CANADA", "ALLARIA-447D-A-CANADA", "ALLARIA-147D-A-CANADA"
                'frq range only covers frequencies used by Canada
                CAN = True
            Case Else
                CAN = False
        End Select

        Select Case ModelName
            Case "ALLARIA-447D-CANADA-GMRS", "PBS-447D-CANADA-GMRS", "ALLARIA-447D-A-CANADA-GMRS"
                CAN_GMRS = True
            Case Else
                CAN_GMRS = False
        End Select

        ' Only the table for the current band is rebuilt; the other band's table keeps whatever it
        ' held before. CAN_GMRS only matters on UHF.
        If VHFmodel Then
            If CAN Then
                ' New Byte(n) declares the upper bound, so it holds n + 1 values; Byte(1) is two
                ' entries.
                VHF_Freq_Table = New Byte(1) {1, 2}
            Else
                If MURS Then
                    VHF_Freq_Table = New Byte(6) {1, 2, 19, 20, 21, 22, 23}
                Else     ' Store VHF Table index values used by the rest of the world
                    VHF_Freq_Table = New Byte(28) {3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, _
                    16, 17, 18, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36}
                End If
            End If
        Else
            If CAN Then
                UHF_Freq_Table = New Byte(1) {1, 2}
            Else
                If CAN_GMRS Then
                    UHF_Freq_Table = New Byte(14) {1, 2, 3, 4, 5, 6, 7, 15, 16, 17, 18, 19, 20, 21, 22}
                Else   ' Store UHF Table index values used by the rest of the world
                    ' 114 entries, the consecutive indexes 9 through 122.
                    UHF_Freq_Table = New Byte(113) {9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, _
                    24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, _
                    41, 42, 43, 44, 45, 46, 47, 48, 49, 50, 51, 52, 53, 54, 55, 56, 57, _
                    58, 59, 60, 61, 62, 63, 64, 65, 66, 67, 68, 69, 70, 71, 72, 73, 74, _
                    75, 76, 77, 78, 79, 80, 81, 82, 83, 84, 85, 86, 87, 88, 89, 90, 91, _
                    92, 93, 94, 95, 96, 97, 98, 99, 100, 101, 102, 103, 104, 105, 106, 107, _
                    108, 109, 110, 111, 112, 113, 114, 115, 116, 117, 118, 119, 120, 121, 122}
                End If
            End If
        End If

        'initialize frequency table
        Init_Freq_Table_NB2()

        ' Always True; nothing in this function returns False.
        Return True

    End Function

    Private Sub cmdFreqTone_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        If CommitMainFormData() Then
            frmConvChnl.ShowDialog()
        Else
            MsgBox("Error saving form data...", MsgBoxStyle.OkCancel + MsgBoxStyle.DefaultButton1, "Form System Error")
        End If
    End Sub


    Public Function CommitMainFormData() As Boolean
        ' prepare to write config data stored in the FormData structure

        ' Only trailing spaces are dropped; leading spaces are kept.
        RadioData.UserPrefs.EECust = RTrim(txtCustID.Text)

        'MP3000+ use only
        OldValue = ""
        ' Empty or non-numeric text, or a value above 255, makes CByte throw; it is not taken and
        ' False is returned.
        Try
            RadioData.UserPrefs.ChnlLim = CByte(rtbNumPosns.Text)
        Catch ex As Exception
            Return False
        End Try

        Return True

    End Function
    Private Sub LoadToolTips()
        Dim tipStr As String

        tipStr = "Sets the type of radio data to edit, before reading a radio."
        ToolTip1.SetToolTip(Me.cmbType, tipStr)

        tipStr = "Enter up to 35 characters of text to help identify the radio."
        ToolTip1.SetToolTip(Me.txtCustID, tipStr)

        tipStr = "This data field programs the radio for the number of channels" & vbCrLf & _
                 "that can be selected with the channel selector."
        ToolTip1.SetToolTip(Me.rtbNumPosns, tipStr)

        tipStr = "The channel list provides the channel number, whether or not" & vbCrLf & _
         "the channel is ""on"" and available to the channel selector, and a" & vbCrLf & _
          "brief description of the channel."
        ToolTip1.SetToolTip(dgvChannel, tipStr)


        tipStr = "Pressing this button will delete the channel" & vbCrLf & _
        "currently selected in the list."
        ToolTip1.SetToolTip(cmdDelete, tipStr)

    End Sub

    Private Sub rtbTerminal_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs)
    End Sub
    Private Sub rtbTerminal_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbTerminal.KeyPress
        ' Tab is swallowed so it is neither sent to the radio nor moves focus out of the terminal.
        If e.KeyChar = ControlChars.Tab Then          'tab
            e.Handled = True
        ElseIf ConnType = 2 Then                'BSR
            If Not SerialPort1.IsOpen Then
                SetSerialPort()
            End If
            Try
                SerialPort1.Write(UCase(e.KeyChar))
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                mradioTerminal.Checked = False
                mradioRead.Enabled = True
                mradioTerminal.Enabled = True
                _menuFile_0.Enabled = True
                _menuEdit_0.Enabled = True
                rtbTerminal.Visible = False
                Me.Cursor = Cursors.Default
            End Try
        ElseIf lblComStatus.Text = "Connected" Then
            If Not SerialPort1.IsOpen Then
                SetSerialPort()
            End If
            Try
                SerialPort1.Write(UCase(e.KeyChar))
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                mradioTerminal.Checked = False
                mradioRead.Enabled = True
                mradioTerminal.Enabled = True
                _menuFile_0.Enabled = True
                _menuEdit_0.Enabled = True
                rtbTerminal.Visible = False
                pnlMain.Visible = True
                Me.Cursor = Cursors.Default
            End Try
        End If

        ' Clears the key so nothing is typed into rtbTerminal locally; text only appears there
        ' when the radio echoes it back through DataReceived.
        e.KeyChar = ControlChars.NullChar
    End Sub

    Private Sub rtb_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
        sender.Focus()      'enables us to work without the need for clicking its parent first
    End Sub
    ' set up the terminal session for the current port
    ' returns false if the port could not be reopened
    Public Function ReopenSerialPort() As Boolean
        Dim IsOpen As Boolean
        Try
            ' If IsOpen throws, IsOpen stays False and the port is treated as closed.
            IsOpen = SerialPort1.IsOpen
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        If (IsOpen) Then          'the port is connected
            Try
                ' A failed close or reopen makes this function return False, which the
                ' device-change handler treats as a lost connection.
                SerialPort1.Close()     'close it to flush vestiges
            Catch ex As Exception
                Return False
            End Try
            Try
                SerialPort1.Open()    'reopen it to "clean" it, thus letting us go back onto com port again
            Catch ex As Exception
                Return False
            End Try
        Else                            'the port is not connected, make a new connection
            ' A new connection is only started when the label reads "Connected"; otherwise nothing
            ' happens and True is still returned.
            If lblComStatus.Text = "Connected" Then
                DisableMenusNoComm()
                StartThread()
            End If
        End If
        Return True

    End Function

    Protected Overrides Sub WndProc(ByRef m As Message)
        Static firstDisconnect As Boolean = True        'so we know that our listener started while doing the first sweep thru
        If m.Msg = WM_DEVICECHANGE Then 'WM_DEVICECHANGE = &H219
            ' Only a WParam of 7 is handled; every other device-change code falls through to the
            ' base handler.
            Select Case m.WParam  'W is 7 when disconnecting, when connecting it is 6
                Case 7
                    Try
                        ' Device-change messages are ignored while DetectUSB's search is sweeping.
                        If Searching4Com = False Then
                            If ReopenSerialPort() = False Then     'make a new connection
                                DisableMenusNoComm()
                                StartThread()
                                DisableMenusNoComm()
                                ' Cleared so the port number is looked up afresh on the next
                                ' connection.
                                USBComPort = 0
                                If firstDisconnect Then
                                    SerialPort1.Close()     ' get rid of a jumping port situation on startup
                                    firstDisconnect = False
                                End If
                            End If
                        End If
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
            End Select
        End If
        ' Always passed on to the base handler, whatever was done above, so default message
        ' handling continues.
        MyBase.WndProc(m)
    End Sub

    Private Function FindPorts3() As Boolean
        'win32 (fallback method)
        Dim CurrObject As ManagementObject, Searcher As ManagementObjectSearcher, InObject As ManagementObject
        Dim colDevices As ManagementObjectCollection, x As System.Array
        Dim strDependent As String, UsbPort As String, Ponode As String

        'the below code will get the usb com port if our usb cable is connected.
        Searcher = New ManagementObjectSearcher("Select * from Win32_USBControllerDevice")
        FindPorts3 = False
        ' Set for the whole WMI sweep so a device-change message arriving meanwhile does not start
        ' another search.
        Searching4Com = True
        colDevices = Searcher.Get              'get the list of devices
        For Each CurrObject In colDevices      'figure out what vid and pid is in use
            strDependent = CurrObject.Properties("Dependent").Value.ToString
            Ponode = """"               'remove the double quotes from the string
            strDependent = Replace(strDependent, Ponode, "")
            'This should be a single line each time thru.  The port should be the 2nd string in the array.
            x = Split(strDependent, "=")
            ' The Dependent path has the form ...DeviceID="USB\\VID...\\..." with doubled
            ' backslashes; once the quotes are removed, the text after the first "=" is the device
            ' ID, still escaped the way the WQL Where clause needs it.
            strDependent = x(1)
            Searcher = New ManagementObjectSearcher("Select * From Win32_PnPEntity Where DeviceID = '" & strDependent & "'")
            colDevices = Searcher.Get
            For Each InObject In colDevices

                If InStr(InObject("DeviceID").ToString, "USB\VID_0425&PID_041C\") <> 0 Then     'Mp3000 vid
                    UsbPort = InObject("Name").ToString
                    FindPorts3 = True     'we got one

                    Dim startpos1 As Short, NewPort As Short
                    ' Name ends in "(COMn)". For "Device (COM12)", "COM" is at 9, so startpos1 =
                    ' 12; ")" is at 14, so the length is 2 and the port is 12.
                    startpos1 = CShort(InStr(UsbPort, "COM") + 3)
                    NewPort = InStr(UsbPort, ")") - startpos1
                    CurrComPort = CShort(Mid(UsbPort, startpos1, NewPort))
                    Searching4Com = False
                    ' Stops at the first matching device. Searching4Com is cleared on both normal
                    ' exits so the WndProc handler can react to device changes again.
                    Exit Function
                End If
            Next InObject
        Next CurrObject
        Searching4Com = False
    End Function

    Private Sub SerialPort1_DataReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived
        If mradioTerminal.Checked Then
            Dim bytesAvailable As Integer
            If SerialPort1.IsOpen Then
                bytesAvailable = SerialPort1.BytesToRead()
            End If
            If bytesAvailable > 0 Then
                Dim i As Integer
                Dim byteCt As Integer = 0

                ' Read again because more bytes may have arrived since the check above; this count
                ' decides how much is read.
                byteCt = SerialPort1.BytesToRead()
                ' received(byteCt) holds byteCt + 1 bytes; only the first byteCt are filled and
                ' shown.
                Dim received(byteCt) As Byte
                SerialPort1.Read(received, 0, byteCt)

                ' Each byte becomes one character through Chr, so values above 127 follow the
                ' current ANSI code page.
                Echo = Chr(received(0))        ' shows that something was heard
                For i = 1 To byteCt - 1
                    Echo = Echo + Chr(received(i))
                Next i
                rtbTerminal.Invoke(New Action(Of String)(AddressOf rtbTerminal.AppendText), Echo)
            End If
        End If
    End Sub


    Private Sub tsmSelcall_Table_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmSelcall_Table.Click
        frmIDFreqTable.ShowDialog()
        Activate()
    End Sub

    Private Sub OpenFileSaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenFileSaveAsToolStripMenuItem.Click
        ' read in the radio data file based on user preferences in the UI
        ' this could be another selection from the "open" tool

        MyCancel = False        'global to tell if dialog cancel button was pressed
        ' recall radio config data
        If Not Comm.RecallRadioData() Then
            If Not MyCancel Then
                MsgBox("Error reading data file...", MsgBoxStyle.Critical, "File System Error")
            End If
            ' Reset on every early exit so a failed open does not leave the form in reading state.
            Reading = False
            Exit Sub
        End If

        ' load the main form data
        If Not LoadMainFormData() Then
            MsgBox("Error loading form data...", MsgBoxStyle.Critical, "Form System Error")
            Reading = False
            Exit Sub
        End If

        ' write (save) action
        If CommitMainFormData() Then           'modelname was checked in readin, and filled in the chantable
            If Comm.RadioDataToOutbuf(RadioType, ModelName, fwrev, MemMapId) Then           'chantable already supplied by openfile
                If Not DiskLayer.saveRadioData() Then
                    MsgBox("Error saving data file...", MsgBoxStyle.Critical, "File System Error")
                End If
            End If
        Else
            MsgBox("Error saving form data...", MsgBoxStyle.OkCancel + MsgBoxStyle.DefaultButton1, "Form System Error")
        End If
    End Sub


    Private Sub dgvChannel_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgvChannel.MouseUp
        ' do not delete the scan pos by accident
        If dgvChannel.Rows(dgvChannel.CurrentCell.RowIndex).HeaderCell.Value = "Scan" Then
            cmdDelete.Enabled = False
        ElseIf dgvChannel.Rows(dgvChannel.CurrentCell.RowIndex).HeaderCell.Value = "WX" Then
            cmdDelete.Enabled = False
        Else
            cmdDelete.Enabled = True
        End If
    End Sub

    Private Sub dgvChannel_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgvChannel.KeyDown
        ' this allows us to limit access to those that will change each other
        If e.KeyCode = Keys.Enter Then
            ' Header text decides the target: "Scan" is 10, "WX" is 11, and channel numbers 1 to
            ' 10 become 0 to 9. CShort throws if the header holds other text.
            If dgvChannel.Rows(dgvChannel.CurrentCell.RowIndex).HeaderCell.Value = "Scan" Then
                Index = 10      'do scan cfg
            ElseIf dgvChannel.Rows(dgvChannel.CurrentCell.RowIndex).HeaderCell.Value = "WX" Then
                Index = 11      'do wx screen
            Else
                chanselect = CShort(dgvChannel.Rows(dgvChannel.CurrentCell.RowIndex).HeaderCell.Value)
                Index = chanselect - 1    'to make index = 0 - 9
            End If
            Select Case Index       ' selected channel does not match rowIndex+1
                Case 0 To 9
                    frmConvChnl.ShowDialog()            ' pop the desired screen (did not work in dblclk event)
                    ' Disposing the default form instance means the next reference to frmConvChnl
                    ' creates a new one, so the dialog does not show values left from an earlier
                    ' opening.
                    frmConvChnl.Dispose()

                Case 10
                    If ScanChan = True Then
                        frmConvScan.ShowDialog()
                        frmConvScan.Dispose()
                    Else
                        Beep()           'this model does not have a scan config option
                    End If

                Case 11     'wx
                    frmPersonality.ShowDialog()
                    frmPersonality.Dispose()

                Case Else
                    'possible not realized
                    Beep()
                    ' Marks the Enter key handled when the index has no dialog, and skips the grid
                    ' refresh.
                    e.Handled = True            'key was not handled by any subroutine so cancel out
                    Exit Sub
            End Select
            ' Brings the main form back and reloads the grid so changes made in the dialog show
            ' up.
            Activate()
            LoadChannelData()
        ElseIf e.Control Then
            ' Only Ctrl+Shift+Tab is marked handled; Label2 shows how far the key check got.
            Label2.Text = "e.Control"
            If e.Shift Then
                Label2.Text = "e.Shift"
                If e.KeyCode = Keys.Tab Then
                    Label2.Text = "e.KeyCode = 9"
                    e.Handled = True
                End If
            End If
        End If
    End Sub
    ' or double click a channel with the mouse
    Private Sub dgvChannel_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvChannel.DoubleClick
        ' Same mapping as pressing Enter in the grid; keep both in step.
        If dgvChannel.Rows(dgvChannel.CurrentCell.RowIndex).HeaderCell.Value = "Scan" Then
            Index = 10      'do scan cfg
        ElseIf dgvChannel.Rows(dgvChannel.CurrentCell.RowIndex).HeaderCell.Value = "WX" Then
            Index = 11      'do wx screen
        Else
            chanselect = CShort(dgvChannel.Rows(dgvChannel.CurrentCell.RowIndex).HeaderCell.Value)
            Index = chanselect - 1    'to make index = 0 - 9
        End If
        Select Case Index       ' selected channel does not match rowIndex+1
            Case 0 To 9
                frmConvChnl.ShowDialog()            ' pop the desired screen
                frmConvChnl.Dispose()

            Case 10
                If ScanChan = True Then
                    frmConvScan.ShowDialog()
                    frmConvScan.Dispose()
                Else
                    Beep()           'this model does not have a scan config option
                End If

            Case 11     'wx
                frmPersonality.ShowDialog()
                frmPersonality.Dispose()

            Case Else       'possible not realized
                Beep()
                Exit Sub
        End Select
        Activate()
        LoadChannelData()
    End Sub

    Private Sub tsmRadioPersonality_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmRadioPersonality.Click
        frmPersonality.ShowDialog()
        LoadChannelData()
        frmPersonality.Dispose()
    End Sub

    Private Sub tsmRadioID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmRadioID.Click
        frmReadOnlyHidden.ShowDialog()
        LoadChannelData()
        frmReadOnlyHidden.Dispose()

    End Sub


    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Dim Response As Short
        If dgvChannel.Rows(dgvChannel.CurrentCell.RowIndex).HeaderCell.Value = "Scan" Then
            MsgBox("The Scan channel cannot be deleted.", MsgBoxStyle.OkOnly, "Delete Error!")
            ' -1 makes the range check below reject the Scan and WX rows.
            Index = -1
        ElseIf dgvChannel.Rows(dgvChannel.CurrentCell.RowIndex).HeaderCell.Value = "WX" Then
            MsgBox("The Weather Channel (WX) cannot be deleted.", MsgBoxStyle.OkOnly, "Delete Error!")
            Index = -1
        Else
            chanselect = CShort(dgvChannel.Rows(dgvChannel.CurrentCell.RowIndex).HeaderCell.Value)
            Index = chanselect - 1    'to make index = 0 - 9
        End If
        ' Only channel headers 1 to 10 can be deleted; any other number just beeps.
        If Index < 0 Or Index > 9 Then       'cancel sctn selected
            Beep()
            Exit Sub
        End If
        Response = CShort(MsgBox("Are you sure you want to delete channel " & chanselect.ToString() & "?", MsgBoxStyle.YesNo, "Delete Channel?"))
        If Response = MsgBoxResult.Yes Then
            ' Only the first two fields of the channel's row are zeroed; the other fields are left
            ' as they were.
            RadioData.ChanStruct(Index, 0) = 0      'clearing the parameters is good enough.
            RadioData.ChanStruct(Index, 1) = 0      'clearing the parameters is good enough.
            LoadChannelData()
        End If
    End Sub

End Class
