' Part of the main form that runs alignment tuning, stores edited alignment values and switches
' menus and buttons as the radio link changes. Each Tune routine locks its option group to the
' checked item and stores a numeric code in NowTuning and the box's current number in OldValue. It
' then pings the radio, sends init, transmit and command strings, places the slider and sends its
' value. The Commit functions copy the boxes into currAlignmentData or RadioData.UserPrefs, and
' CommitDTMFData reads NowTuning and OldValue to undo a rejected entry. The menu routines choose
' controls from the tmsTuneRadio and mradioTerminal checks, WaitForModel, ConnType and the text of
' lblComStatus.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub TuneVoice()
        Dim SendString As String

        ' All six choices are disabled and only the checked one is turned back on, so the
        ' selection cannot change while a tune is running. The slider gets the voice range 0 to
        ' 264 first, and the two digital branches narrow it to 0 to 78.
        Me._OptSelect_10.Enabled = False
        Me._OptSelect_11.Enabled = False
        Me._OptSelect_12.Enabled = False
        Me._OptSelect_13.Enabled = False
        Me.rbDigitalDev.Enabled = False
        Me.rbDigitalSuperDev.Enabled = False
        Me._hsbAdjust_4.Maximum = 264
        Me._hsbAdjust_4.Minimum = 0
        ' If no choice is checked, NowTuning and OldValue keep whatever values they held before
        ' this call.
        If Me._OptSelect_10.Checked Then
            Me._OptSelect_10.Enabled = True
            NowTuning = 10
            OldValue = Val(rtbVoiceWB.Text)
        ElseIf Me._OptSelect_11.Checked Then
            Me._OptSelect_11.Enabled = True
            NowTuning = 11
            OldValue = Val(rtbVoiceQCWB.Text)
        ElseIf Me._OptSelect_12.Checked Then
            Me._OptSelect_12.Enabled = True
            NowTuning = 12
            OldValue = Val(rtbVoiceNB.Text)
        ElseIf Me._OptSelect_13.Checked Then
            Me._OptSelect_13.Enabled = True
            NowTuning = 13
            OldValue = Val(rtbVoiceQCNB.Text)
        ElseIf Me.rbDigitalDev.Checked Then
            Me._hsbAdjust_4.Maximum = 78
            Me._hsbAdjust_4.Minimum = 0
            Me.rbDigitalDev.Enabled = True
            NowTuning = 14
            OldValue = Val(rtbDigitalDev.Text)
        ElseIf Me.rbDigitalSuperDev.Checked Then
            Me._hsbAdjust_4.Maximum = 78
            Me._hsbAdjust_4.Minimum = 0
            Me.rbDigitalSuperDev.Enabled = True
            NowTuning = 15
            OldValue = Val(rtbDigitalSuperDev.Text)

        End If
        SendString = "*13"
        ' On a failed ping the selection panel and reset button are enabled again before leaving,
        ' so no commands are sent.
        If Not Comm.PingRadio() Then
            Beep()
            MsgBox("Radio is not detected!", MsgBoxStyle.Critical, "No Radio!")
            BringToFront()
            Cursor = Cursors.Default
            flpSelect.Enabled = True
            lblSelect.Enabled = True
            cmdReset.Enabled = True
            cmdReset.BringToFront()
            Exit Sub
        End If

        SendInitRadio(11)
        ActivateRadioTx()

        ' The digital deviation codes 14 and 15 send "*53" before the shared "*13" command, and
        ' the voice codes send only "*13".
        If NowTuning = 14 Or NowTuning = 15 Then
            SendCommandToRadio("*53", 6, Echo, 1)
        End If
        SendCommandToRadio(SendString, 6, Echo, 2)
        _cmdSave_4.Enabled = True
        cmdCancel_4.Enabled = True
        _cmdTune_4.Enabled = False
        ' A stored value outside the slider range is replaced by the midpoint: 0 to 264 gives 132,
        ' and 0 to 78 gives 39. The midpoint is then written back to the checked box with Str,
        ' which puts a leading space before positive numbers.
        If (Me._hsbAdjust_4.Minimum <= OldValue) And (Me._hsbAdjust_4.Maximum >= OldValue) Then
            Me._hsbAdjust_4.Value = OldValue
        Else
            Me._hsbAdjust_4.Value = CInt(((Me._hsbAdjust_4.Maximum - Me._hsbAdjust_4.Minimum) / 2) + Me._hsbAdjust_4.Minimum)
            If _OptSelect_10.Checked Then
                rtbVoiceWB.Text = Str(Me._hsbAdjust_4.Value)
                rtbVoiceWB.SelectionAlignment = HorizontalAlignment.Center
            ElseIf _OptSelect_11.Checked Then
                rtbVoiceQCWB.Text = Str(Me._hsbAdjust_4.Value)
                rtbVoiceQCWB.SelectionAlignment = HorizontalAlignment.Center
            ElseIf _OptSelect_12.Checked Then
                rtbVoiceNB.Text = Str(Me._hsbAdjust_4.Value)
                rtbVoiceNB.SelectionAlignment = HorizontalAlignment.Center
            ElseIf _OptSelect_13.Checked Then
                rtbVoiceQCNB.Text = Str(Me._hsbAdjust_4.Value)
                rtbVoiceQCNB.SelectionAlignment = HorizontalAlignment.Center
            ElseIf Me.rbDigitalDev.Checked Then
                Me.rtbDigitalDev.Text = Str(Me._hsbAdjust_4.Value)
                Me.rtbDigitalDev.SelectionAlignment = HorizontalAlignment.Center
            ElseIf Me.rbDigitalSuperDev.Checked Then
                Me.rtbDigitalSuperDev.Text = Str(Me._hsbAdjust_4.Value)
                Me.rtbDigitalSuperDev.SelectionAlignment = HorizontalAlignment.Center
            End If
        End If
        If NowTuning = 14 Or NowTuning = 15 Then
            ' The digital slider is sent as its distance from 69, not as its raw value. Slider 39
            ' sends 30, slider 78 sends 9, and slider 69 sends 0. CByte stays in range because the
            ' largest distance is 69.
            SendString = formattedHex(CByte((Math.Abs((Me._hsbAdjust_4.Value - 69)))), 2)
            SendDatatoRadio(SendString)
        Else
            SendString = formattedHex(CByte(Me._hsbAdjust_4.Value), 2)
            SendDatatoRadio(SendString)
        End If
        ' The slider is enabled only after the first value has gone to the radio.
        Me._hsbAdjust_4.Enabled = True

    End Sub

    Private Sub TuneAudioTone()
        ' Same lock pattern as TuneVoice, with codes 30 to 36.
        rb2toneWBDev.Enabled = False
        rb2toneNBDev.Enabled = False
        rbSidetoneLvl.Enabled = False
        rbTwoToneEnStartDel.Enabled = False
        rbDTMFStartDly.Enabled = False
        rbDTMFOnTime.Enabled = False
        rbDTMFOffTime.Enabled = False


        If rb2toneWBDev.Checked Then
            rb2toneWBDev.Enabled = True
            NowTuning = 30
            OldValue = Val(rtb2toneWBDev.Text)
        ElseIf rb2toneNBDev.Checked Then
            rb2toneNBDev.Enabled = True
            NowTuning = 31
            OldValue = Val(rtb2toneNBDev.Text)
        ElseIf rbSidetoneLvl.Checked Then
            rbSidetoneLvl.Enabled = True
            NowTuning = 32
            OldValue = Val(rtbSidetoneLvl.Text)
        ElseIf rbTwoToneEnStartDel.Checked Then
            rbTwoToneEnStartDel.Enabled = True
            NowTuning = 33
            OldValue = Val(rtbTwoToneEnStartDel.Text)
        ElseIf rbDTMFStartDly.Checked Then
            rbDTMFStartDly.Enabled = True
            NowTuning = 34
            OldValue = Val(rtbDTMFStartDly.Text)
        ElseIf rbDTMFOnTime.Checked Then
            rbDTMFOnTime.Enabled = True
            NowTuning = 35
            OldValue = Val(rtbDTMFOnTime.Text)
        ElseIf rbDTMFOffTime.Checked Then
            rbDTMFOffTime.Enabled = True
            NowTuning = 36
            OldValue = Val(rtbDTMFOffTime.Text)
        End If

        Select Case NowTuning

            ' Only the two two-tone deviation codes go to the radio: "*820A00" is sent before
            ' "*13", and then the slider value is sent.
            Case Is = 30, Is = 31
                If Not Comm.PingRadio() Then
                    Beep()
                    MsgBox("Radio is not detected!", MsgBoxStyle.Critical, "No Radio!")
                    BringToFront()
                    Cursor = Cursors.Default
                    flpSelect.Enabled = True
                    lblSelect.Enabled = True
                    cmdReset.Enabled = True
                    cmdReset.BringToFront()
                    Exit Sub
                End If
                SendInitRadio(11)
                ActivateRadioTx()
                SendCommandToRadio("*820A00", 4, Echo, 2)
                Dim SendString = "*13"
                SendCommandToRadio(SendString, 6, Echo, 2)
                Me._cmdTune_7.Enabled = False
                Me._cmdSave_7.Enabled = True
                cmdCancel_7.Enabled = True
                ' The top bound is Maximum - LargeChange + 1, the highest value a WinForms scroll
                ' bar reaches by user input. For example, with Minimum 0, Maximum 264 and
                ' LargeChange 10, the top is 255 and the fallback midpoint is CInt(127.5) = 128.
                If (Me._hsbAdjust_7.Minimum <= OldValue) And (((Me._hsbAdjust_7.Maximum - Me._hsbAdjust_7.LargeChange) + 1) >= OldValue) Then
                    Me._hsbAdjust_7.Value = OldValue
                Else
                    Me._hsbAdjust_7.Value = CInt(((((Me._hsbAdjust_7.Maximum - Me._hsbAdjust_7.LargeChange) + 1) - Me._hsbAdjust_7.Minimum) / 2) + Me._hsbAdjust_7.Minimum)
                    If rb2toneWBDev.Checked Then
                        rtb2toneWBDev.Text = Str(Me._hsbAdjust_7.Value)
                        rtb2toneWBDev.SelectionAlignment = HorizontalAlignment.Center
                    ElseIf rb2toneNBDev.Checked Then
                        rtb2toneNBDev.Text = Str(Me._hsbAdjust_7.Value)
                        rtb2toneNBDev.SelectionAlignment = HorizontalAlignment.Center
                    End If
                End If
                SendString = formattedHex(CByte(Me._hsbAdjust_7.Value), 2)
                SendDatatoRadio(SendString)
                Me._hsbAdjust_7.Enabled = True


            ' These codes send nothing to the radio. The matching box becomes editable and focused
            ' with its whole text selected, so typing replaces it, and the value is checked later
            ' by CommitDTMFData.
            Case Is = 32, Is = 33, Is = 34, Is = 35, Is = 36  'Sidetone level, Two tone Enable Start Delay time, Start delay Tx DTMF string, DTMF On Time, DTMF Off time

                If rbSidetoneLvl.Checked Then
                    rtbSidetoneLvl.Enabled = True
                    rtbSidetoneLvl.ReadOnly = False
                    rtbSidetoneLvl.Focus()
                    rtbSidetoneLvl.SelectionStart = 0
                    rtbSidetoneLvl.SelectionLength = Len(rtbSidetoneLvl.Text)
                    _cmdTune_7.Enabled = False
                    Me._cmdSave_7.Enabled = True
                    cmdCancel_7.Enabled = True
                ElseIf rbTwoToneEnStartDel.Checked Then
                    rtbTwoToneEnStartDel.Enabled = True
                    rtbTwoToneEnStartDel.ReadOnly = False
                    _cmdTune_7.Enabled = False
                    Me._cmdSave_7.Enabled = True
                    cmdCancel_7.Enabled = True
                    rtbTwoToneEnStartDel.Focus()
                    rtbTwoToneEnStartDel.SelectionStart = 0
                    rtbTwoToneEnStartDel.SelectionLength = Len(rtbTwoToneEnStartDel.Text)
                ElseIf rbDTMFStartDly.Checked Then
                    rtbDTMFStartDly.Enabled = True
                    rtbDTMFStartDly.ReadOnly = False
                    _cmdTune_7.Enabled = False
                    Me._cmdSave_7.Enabled = True
                    cmdCancel_7.Enabled = True
                    rtbDTMFStartDly.Focus()
                    rtbDTMFStartDly.SelectionStart = 0
                    rtbDTMFStartDly.SelectionLength = Len(rtbDTMFStartDly.Text)
                ElseIf rbDTMFOnTime.Checked Then
                    rtbDTMFOnTime.Enabled = True
                    rtbDTMFOnTime.ReadOnly = False
                    _cmdTune_7.Enabled = False
                    Me._cmdSave_7.Enabled = True
                    cmdCancel_7.Enabled = True
                    rtbDTMFOnTime.Focus()
                    rtbDTMFOnTime.SelectionStart = 0
                    rtbDTMFOnTime.SelectionLength = Len(rtbDTMFOnTime.Text)
                ElseIf rbDTMFOffTime.Checked Then
                    rtbDTMFOffTime.Enabled = True
                    rtbDTMFOffTime.ReadOnly = False
                    _cmdTune_7.Enabled = False
                    Me._cmdSave_7.Enabled = True
                    cmdCancel_7.Enabled = True
                    rtbDTMFOffTime.Focus()
                    rtbDTMFOffTime.SelectionStart = 0
                    rtbDTMFOffTime.SelectionLength = Len(rtbDTMFOffTime.Text)
                End If
            ' Reached only when no choice is checked and NowTuning still holds a code outside 30
            ' to 36 from an earlier tune.
            Case Else
                MsgBox("Error:  Improper case index for Audible Tone Deviation change.", MsgBoxStyle.OkOnly, "Internal Error")
                BringToFront()
                Exit Sub

        End Select
    End Sub
    Private Sub TunePower()
        Me._OptSelect_20.Enabled = False
        Me._OptSelect_21.Enabled = False
        Me._OptSelect_22.Enabled = False
        Me._OptSelect_23.Enabled = False
        ' Only _OptSelect_20 and _OptSelect_21 set NowTuning, so the other two choices stay
        ' disabled without starting a tune.
        If Me._OptSelect_20.Checked Then
            Me._OptSelect_20.Enabled = True
            NowTuning = 20
            OldValue = Val(rtbLowPwr.Text)
        ElseIf Me._OptSelect_21.Checked Then
            Me._OptSelect_21.Enabled = True
            NowTuning = 21
            OldValue = Val(rtbHighPwr.Text)
        End If

        If Not Comm.PingRadio() Then
            Beep()
            MsgBox("Radio is not detected!", MsgBoxStyle.Critical, "No Radio!")
            BringToFront()
            Cursor = Cursors.Default
            flpSelect.Enabled = True
            lblSelect.Enabled = True
            cmdReset.Enabled = True
            cmdReset.BringToFront()
            Exit Sub
        End If

        SendInitRadio(11)
        ActivateRadioTx()
        Dim SendString = "*17"
        SendCommandToRadio(SendString, 6, Echo, 2)
        Me._cmdTune_5.Enabled = False
        Me._cmdSave_5.Enabled = True
        cmdCancel_5.Enabled = True
        ' Same range rule as TuneAudioTone: OldValue must lie between Minimum and the reachable
        ' top, or the midpoint is used and shown in the box for code 20 or 21.
        If (Me._hsbAdjust_5.Minimum <= OldValue) And ((Me._hsbAdjust_5.Maximum - Me._hsbAdjust_5.LargeChange) + 1 >= OldValue) Then
            Me._hsbAdjust_5.Value = OldValue

        Else
            Me._hsbAdjust_5.Value = CInt((((Me._hsbAdjust_5.Maximum - Me._hsbAdjust_5.LargeChange) + 1 - Me._hsbAdjust_5.Minimum) / 2) + Me._hsbAdjust_5.Minimum)
            Select Case NowTuning
                Case 20
                    rtbLowPwr.Text = Str(Me._hsbAdjust_5.Value)
                    rtbLowPwr.SelectionAlignment = HorizontalAlignment.Center
                Case 21
                    rtbHighPwr.Text = Str(Me._hsbAdjust_5.Value)
                    rtbHighPwr.SelectionAlignment = HorizontalAlignment.Center
            End Select
        End If
        ' CByte throws for a slider value above 255, so the slider range has to stay within a
        ' byte.
        SendString = formattedHex(CByte(Me._hsbAdjust_5.Value), 2)
        SendDatatoRadio(SendString)
        Me._hsbAdjust_5.Enabled = True
    End Sub

    Private Function CommitFreqData() As Boolean
        CommitFreqData = False

        ' Val reads the leading number from the text, and CType to Byte rounds it. A result
        ' outside 0 to 255 throws, so the function never returns False. It either returns True or
        ' raises.
        currAlignmentData.FREF1 = CType(Val(Me.rtbFreqAdj.Text), Byte)
        CommitFreqData = True

    End Function

    Private Function CommitVoiceData() As Boolean
        CommitVoiceData = False
        ' Fields are assigned in order, so if a later box holds text that is not a number, or a
        ' value outside 0 to 255, the conversion throws and the earlier fields are already
        ' changed.
        currAlignmentData.WVDEV = CByte(Me.rtbVoiceWB.Text)
        currAlignmentData.WVQCDEV = CByte(Me.rtbVoiceQCWB.Text)
        currAlignmentData.NVDEV = CByte(Me.rtbVoiceNB.Text)
        currAlignmentData.NVQCDEV = CByte(Me.rtbVoiceQCNB.Text)
        CommitVoiceData = True

    End Function

    Private Function CommitToneData() As Boolean

        CommitToneData = False
        currAlignmentData.WQCDEV = CByte(Me.rtbQCDevWB.Text)
        currAlignmentData.NQCDEV = CByte(Me.rtbQCDevNB.Text)
        CommitToneData = True
    End Function

    Private Function CommitPowerData() As Boolean
        CommitPowerData = False
        currAlignmentData.PWRH = CByte(Me.rtbHighPwr.Text)
        currAlignmentData.PWRL = CByte(Me.rtbLowPwr.Text)
        CommitPowerData = True

    End Function

    Private Function CommitDTMFData() As Boolean
        CommitDTMFData = False

        Dim Steps As Short
        ' An entry that CompareMinMaxRTB rejects for the field being tuned is set back to OldValue
        ' before any conversion. Fields not being tuned are converted without this check.
        Select Case NowTuning   'sanity check
            Case Is = 32 'Sidetone Level
                If (Not CompareMinMaxRTB(rtbSidetoneLvl)) Then
                    rtbSidetoneLvl.Text = OldValue
                End If
            Case Is = 33 '2-Tone Enable Start Delay time
                If (Not CompareMinMaxRTB(rtbTwoToneEnStartDel)) Then
                    rtbTwoToneEnStartDel.Text = OldValue
                End If
            Case Is = 34 'Start Delay time
                If (Not CompareMinMaxRTB(rtbDTMFStartDly)) Then
                    rtbDTMFStartDly.Text = OldValue
                End If
            Case Is = 35 'DTMF On time
                If (Not CompareMinMaxRTB(rtbDTMFOnTime)) Then
                    rtbDTMFOnTime.Text = OldValue
                End If
            Case Is = 36 'DTMF Off time
                If (Not CompareMinMaxRTB(rtbDTMFOffTime)) Then
                    rtbDTMFOffTime.Text = OldValue
                End If
        End Select
        currAlignmentData.WDTMFDEV = CByte(Me.rtb2toneWBDev.Text)
        currAlignmentData.NDTMFDEV = CByte(Me.rtb2toneNBDev.Text)
        ' Milliseconds become steps of 1/32 second: 500 ms gives 16 steps and shows back as 500.
        ' An entry of 100 ms gives 3.2, rounded to 3, which shows back as Int(93.75) = 93. The
        ' steps are capped at 255, but a negative entry makes CByte throw.
        Steps = CType(CInt(Val(rtbTwoToneEnStartDel.Text) / 1000 * 32), Short)
        If Steps > 255 Then Steps = 255
        RadioData.UserPrefs.TwoToneEnStartDel = CByte(Steps)
        ' For this field a capped value of 255 shows as 7968, because the 8000 substitution below
        ' is applied only to the DTMF fields.
        rtbTwoToneEnStartDel.Text = CStr(Int(RadioData.UserPrefs.TwoToneEnStartDel / 32 * 1000))
        rtbTwoToneEnStartDel.SelectionAlignment = HorizontalAlignment.Center
        ' Here the Double goes straight to Short, which rounds the same way, but an entry too
        ' large for Short throws before the 255 cap is reached.
        Steps = CType((Val(rtbDTMFStartDly.Text) / 1000 * 32), Short)
        If Steps > 255 Then Steps = 255
        RadioData.UserPrefs.DtmfDel = CByte(Steps)
        ' The string "7960" is compared as a number. An entry of 9000 gives 288 steps, capped to
        ' 255, which is 7968.75 ms, so the box shows "8000" instead of 7968.
        If Int(RadioData.UserPrefs.DtmfDel / 32 * 1000) > "7960" Then
            rtbDTMFStartDly.Text = "8000"
        Else : rtbDTMFStartDly.Text = CStr(Int(RadioData.UserPrefs.DtmfDel / 32 * 1000))
        End If
        rtbDTMFStartDly.SelectionAlignment = HorizontalAlignment.Center
        ' Same conversion, cap and 8000 display rule as the start delay, applied to the DTMF on
        ' time.
        Steps = CType((Val(rtbDTMFOnTime.Text) / 1000 * 32), Short)
        If Steps > 255 Then Steps = 255
        RadioData.UserPrefs.DtmfOn = CByte(Steps)
        If (Int(RadioData.UserPrefs.DtmfOn / 32 * 1000) > "7960") Then
            rtbDTMFOnTime.Text = "8000"
        Else : rtbDTMFOnTime.Text = CStr(Int(RadioData.UserPrefs.DtmfOn / 32 * 1000))
        End If
        rtbDTMFOnTime.SelectionAlignment = HorizontalAlignment.Center
        ' Same conversion, cap and 8000 display rule, applied to the DTMF off time.
        Steps = CType((Val(rtbDTMFOffTime.Text) / 1000 * 32), Short)
        If Steps > 255 Then Steps = 255
        RadioData.UserPrefs.DtmfOff = CByte(Steps)
        If Int(RadioData.UserPrefs.DtmfOff / 32 * 1000) > "7960" Then
            rtbDTMFOffTime.Text = "8000"
        Else : rtbDTMFOffTime.Text = CStr(Int(RadioData.UserPrefs.DtmfOff / 32 * 1000))
        End If
        rtbDTMFOffTime.SelectionAlignment = HorizontalAlignment.Center
        CommitDTMFData = True

    End Function

    Private Sub cmdReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReset.Click
        Dim Response As Integer
        Response = MsgBox("Are you sure you want to reset all radio alignment values to the factory settings?", MsgBoxStyle.Question + MsgBoxStyle.OkCancel, "Reset to Factory Alignment")
        BringToFront()
        ' MsgBox returns the button pressed, so Cancel leaves without changing anything.
        If Response = vbCancel Then Exit Sub
        ' Selection, exit and reset are disabled while the defaults are restored and the four
        ' Program calls write them, so a second action cannot start mid-write.
        flpSelect.Enabled = False
        lblSelect.Enabled = False
        cmdExit.Enabled = False
        cmdReset.Enabled = False
        RestoreAlignmentsToDefaults()
        ProgramFrequencyData()
        ProgramDeviationData()
        ProgramMiscData()
        ProgramPowerData()
        ' The five Load calls run with loading set to True, and it is cleared before the controls
        ' are enabled again.
        loading = True
        LoadFreqData()
        LoadToneData()
        LoadVoiceData()
        LoadDTMFData()
        LoadPowerData()
        loading = False
        flpSelect.Enabled = True
        lblSelect.Enabled = True
        cmdExit.Enabled = True
        cmdReset.Enabled = True
        Cursor = Cursors.Default
    End Sub


    Public Sub DisableMenusNoComm()
        ' this routine disables the menus and lets the user know that the comms with the radio has been lost.
        lblComStatus.Text = "Dis-Connected"
        lblComStatus.ForeColor = Color.Red
        ' The terminal shortcut is removed here and given back by EnableMenus_wComm.
        mradioTerminal.ShortcutKeys = Keys.None


        ' In tuning mode, any active tune is cancelled first through cmdCancel_Click with a dummy
        ' sender. The tune and reset buttons are then disabled and Exit is clicked, so the menu
        ' lines below are skipped.
        If tmsTuneRadio.Checked Then
            cmdCancel_Click(New Object, New System.EventArgs())

            Me._cmdTune_1.Enabled = False
            Me._cmdTune_3.Enabled = False
            Me._cmdTune_4.Enabled = False
            Me._cmdTune_5.Enabled = False
            Me._cmdTune_7.Enabled = False
            Me.cmdReset.Enabled = False
            Me.cmdExit.PerformClick()
            Exit Sub
        End If
        ' Terminal mode keeps its menus. In every other mode Edit and Radio are disabled and any
        ' open drop-down is closed.
        If mradioTerminal.Checked Then Exit Sub
        _menuEdit_0.Enabled = False
        _menuEdit_0.HideDropDown()
        _menuRadio_0.Enabled = False
        _menuRadio_0.HideDropDown()
    End Sub


    Public Sub EnableMenus_wComm()
        '  this routine enables the menus and lets the user know we are connected to the radio.
        lblComStatus.Text = "Connected"
        lblComStatus.ForeColor = Color.Black
        ' The Refresh call repaints the label at once, before the rest of the method runs.
        cbComPorts.ForeColor = Color.Black

        lblComStatus.Refresh()
        mradioTerminal.ShortcutKeys = Keys.Shift + Keys.Control + Keys.Tab

        ' Tuning mode turns its tune and reset buttons back on, and terminal mode only takes back
        ' focus.
        If tmsTuneRadio.Checked Then
            Me._cmdTune_1.Enabled = True
            Me._cmdTune_3.Enabled = True
            Me._cmdTune_4.Enabled = True
            Me._cmdTune_5.Enabled = True
            Me._cmdTune_7.Enabled = True
            Me.cmdReset.Enabled = True
        ElseIf mradioTerminal.Checked Then
            rtbTerminal.Focus()
        Else
            ' Edit is disabled first and enabled again only when WaitForModel is False, together
            ' with Program, Firmware and Tune.
            _menuEdit_0.Enabled = False
            _menuRadio_0.Enabled = True
            mradioRead.Enabled = True
            If Not WaitForModel Then
                mradioProgram.Enabled = True
                tsmradioFirmware.Enabled = True
                _menuEdit_0.Enabled = True
                Me.tmsTuneRadio.Enabled = True
            End If
        End If
        Me.Cursor = Cursors.Default
    End Sub

    Public Sub DisableMenus()
        ' Only the three top-level menus are disabled. Their items keep their own Enabled state
        ' for when the menus come back.
        Me._menuFile_0.Enabled = False
        Me._menuEdit_0.Enabled = False
        Me._menuRadio_0.Enabled = False
    End Sub

    Public Sub EnableMenus(ByVal Sending_Name As String)
        ' The caller passes its own control name as a string, so a renamed caller falls through to
        ' Case Else.
        Select Case Sending_Name
            Case "mfileOpen"
                mfileSave.Enabled = True
                mfilePrint.Enabled = True
                mfilePageSetup.Enabled = True
                mfilePrintPreview.Enabled = True
                Me.mEdit_Frequency.Enabled = True
                Me.tsmRadioID.Enabled = True
                Me.tmsFrequency_Table.Enabled = True
                Me.tsmSelcall_Table.Enabled = True

            Case "mradioRead"
                mfileSave.Enabled = True
                mfilePrint.Enabled = True
                mfilePageSetup.Enabled = True
                mfilePrintPreview.Enabled = True
                Me.mEdit_Frequency.Enabled = True
                Me.tsmRadioID.Enabled = True
                Me.tmsFrequency_Table.Enabled = True
                Me.tsmSelcall_Table.Enabled = True
                ' After a read, Program, Firmware and Edit wait for WaitForModel to clear. The
                ' terminal item is enabled either way.
                If Not WaitForModel Then
                    mradioProgram.Enabled = True
                    tsmradioFirmware.Enabled = True
                    _menuEdit_0.Enabled = True
                End If
                mradioTerminal.Enabled = True

            Case Else
                _menuFile_0.Enabled = True
                _menuEdit_0.Enabled = True
                ' Any other caller enables File and Edit. Radio and Tune are enabled when ConnType
                ' is 2, or when lblComStatus holds the exact text "Connected" that
                ' EnableMenus_wComm writes.
                If ConnType = 2 Then
                    _menuRadio_0.Enabled = True
                    Me.tmsTuneRadio.Enabled = True

                ElseIf lblComStatus.Text = "Connected" Then
                    _menuRadio_0.Enabled = True
                    Me.tmsTuneRadio.Enabled = True
                Else
                    _menuRadio_0.Enabled = False
                    Me.tmsTuneRadio.Enabled = False
                End If
        End Select
        ' Every branch ends by hiding the status panel and resetting the cursor.
        pnlStatus.Visible = False
        Cursor = Cursors.Default

    End Sub


End Class
