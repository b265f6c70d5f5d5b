' Runs interactive radio alignment from the form's tuning frames: Tune starts a session, the
' frame's slider streams live values to the radio, and Save or Cancel ends the session. The active
' frame is picked by matching AlignActiveFrame against frame captions. The shared NowTuning code
' records which parameter is being adjusted, and OldValue holds that parameter's value from before
' tuning so that Cancel can put it back in its text box. Slider positions go to SendDatatoRadio as
' two-digit hex bytes, and signed or offset parameters are first mapped into 0 to 255. A session
' starts with Tune, which keys the transmitter through TuningComm, and Save always unkeys it
' before committing the frame's data and programming the radio.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Public WithEvents cmdReset As System.Windows.Forms.Button
    Public WithEvents rb2toneWBDev As System.Windows.Forms.RadioButton
    Public WithEvents rbDTMFOffTime As System.Windows.Forms.RadioButton
    Public WithEvents _hsbAdjust_7 As System.Windows.Forms.HScrollBar
    Public WithEvents rbDTMFOnTime As System.Windows.Forms.RadioButton
    Public WithEvents cmdCancel_7 As System.Windows.Forms.Button
    Public WithEvents _cmdSave_7 As System.Windows.Forms.Button
    Public WithEvents rbDTMFStartDly As System.Windows.Forms.RadioButton
    Public WithEvents _cmdTune_7 As System.Windows.Forms.Button
    Public WithEvents rb2toneNBDev As System.Windows.Forms.RadioButton
    Public WithEvents rbTwoToneEnStartDel As System.Windows.Forms.RadioButton
    Public WithEvents rbSidetoneLvl As System.Windows.Forms.RadioButton
    Public WithEvents _OptSelect_21 As System.Windows.Forms.RadioButton
    Public WithEvents _OptSelect_22 As System.Windows.Forms.RadioButton
    Public WithEvents _OptSelect_23 As System.Windows.Forms.RadioButton
    Public WithEvents _OptSelect_20 As System.Windows.Forms.RadioButton
    Public WithEvents cmdCancel_5 As System.Windows.Forms.Button
    Public WithEvents _cmdSave_5 As System.Windows.Forms.Button
    Public WithEvents _hsbAdjust_5 As System.Windows.Forms.HScrollBar
    Public WithEvents _cmdTune_5 As System.Windows.Forms.Button
    Public WithEvents _OptSelect_10 As System.Windows.Forms.RadioButton
    Public WithEvents _OptSelect_11 As System.Windows.Forms.RadioButton
    Public WithEvents cmdCancel_4 As System.Windows.Forms.Button
    Public WithEvents _OptSelect_13 As System.Windows.Forms.RadioButton
    Public WithEvents rbDigitalDev As System.Windows.Forms.RadioButton
    Public WithEvents _cmdSave_4 As System.Windows.Forms.Button
    Public WithEvents _hsbAdjust_4 As System.Windows.Forms.HScrollBar
    Public WithEvents _OptSelect_12 As System.Windows.Forms.RadioButton
    Public WithEvents _cmdTune_4 As System.Windows.Forms.Button
    Public WithEvents _OptSelect_4 As System.Windows.Forms.RadioButton
    Public WithEvents cmdCancel_3 As System.Windows.Forms.Button
    Public WithEvents _cmdTune_3 As System.Windows.Forms.Button
    Public WithEvents _cmdSave_3 As System.Windows.Forms.Button
    Public WithEvents _OptSelect_5 As System.Windows.Forms.RadioButton
    Public WithEvents _cmdTune_1 As System.Windows.Forms.Button
    Public WithEvents rbDigFreqAdj As System.Windows.Forms.RadioButton
    Public WithEvents _OptSelect_1 As System.Windows.Forms.RadioButton
    Public WithEvents cmdCancel_1 As System.Windows.Forms.Button
    Public WithEvents _cmdSave_1 As System.Windows.Forms.Button
    Public WithEvents _hsbAdjust_1 As System.Windows.Forms.HScrollBar
    Public WithEvents rbDigitalSuperDev As System.Windows.Forms.RadioButton
    Public WithEvents _hsbAdjust_3 As System.Windows.Forms.HScrollBar

    ''' <summary>
    ''' Handles every frame's Tune button. It locks the parameter selector and Reset for the
    ''' session, then dispatches on the active frame's caption, including its mnemonic ampersand. A
    ''' caption that matches none of the five cases starts nothing, but the selector is still left
    ''' disabled.
    ''' </summary>
    Private Sub cmdTune_Click(sender As Object, e As EventArgs) Handles _cmdTune_1.Click, _cmdTune_3.Click, _cmdTune_4.Click, _cmdTune_5.Click, _cmdTune_7.Click
        flpSelect.Enabled = False
        lblSelect.Enabled = True
        cmdReset.Enabled = False
        Select Case AlignActiveFrame
            Case "&Frequency"
                TuneFreq()
            Case "T&one"
                TuneTone()
            Case "&Voice"
                TuneVoice()
            Case "&DTMF"
                TuneAudioTone()
            Case "&Power"
                TunePower()
        End Select
        ' Reset is raised above overlapping controls after every dispatch, and the default cursor
        ' is restored whatever the tuning routine did with it.
        cmdReset.BringToFront()
        Cursor = Cursors.Default
    End Sub
    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles _cmdSave_1.Click, _cmdSave_3.Click, _cmdSave_4.Click, _cmdSave_5.Click, _cmdSave_7.Click
        ' Transmit is dropped before anything is committed, so the radio is programmed while
        ' unkeyed; unlike Cancel, Save does not check the connection status first.
        TuningComm.DeactivateRadioTx()
        ' Each case copies the edited values into stored data and then writes the matching block
        ' to the radio; Tone and Voice both program deviation data. The controls then return to
        ' idle: Save, Cancel and the slider are off, Tune is on and focused, and the parameter
        ' options are enabled again.
        Select Case AlignActiveFrame
            Case "&Frequency"
                CommitFreqData()
                TuningComm.ProgramFrequencyData()
                _cmdSave_1.Enabled = False
                cmdCancel_1.Enabled = False
                _cmdTune_1.Enabled = True
                _cmdTune_1.Focus()
                _hsbAdjust_1.Enabled = False
                _OptSelect_1.Enabled = True
            Case "T&one"
                CommitToneData()
                TuningComm.ProgramDeviationData()
                _cmdSave_3.Enabled = False
                cmdCancel_3.Enabled = False
                _cmdTune_3.Enabled = True
                _cmdTune_3.Focus()
                _hsbAdjust_3.Enabled = False
                _OptSelect_4.Enabled = True
                _OptSelect_5.Enabled = True
            Case "&Voice"
                CommitVoiceData()
                TuningComm.ProgramDeviationData()
                _cmdSave_4.Enabled = False
                cmdCancel_4.Enabled = False
                _cmdTune_4.Enabled = True
                _cmdTune_4.Focus()
                _hsbAdjust_4.Enabled = False
                _OptSelect_10.Enabled = True
                _OptSelect_11.Enabled = True
                _OptSelect_12.Enabled = True
                _OptSelect_13.Enabled = True
                rbDigitalDev.Enabled = True
                rbDigitalSuperDev.Enabled = True
            Case "&DTMF"
                ' DTMF is the only frame here that pauses and sends an extra radio command before
                ' committing. Its sidetone and timing boxes are also disabled again.
                Sleep(10)
                SendCommandToRadio("*828" & "A00", 4, Echo, 6)
                CommitDTMFData()
                TuningComm.ProgramMiscData()
                _cmdSave_7.Enabled = False
                cmdCancel_7.Enabled = False
                _cmdTune_7.Enabled = True
                _cmdTune_7.Focus()
                _hsbAdjust_7.Enabled = False
                rtbSidetoneLvl.Enabled = False
                rtbTwoToneEnStartDel.Enabled = False
                rtbDTMFStartDly.Enabled = False
                rtbDTMFOnTime.Enabled = False
                rtbDTMFOffTime.Enabled = False
                rb2toneWBDev.Enabled = True
                rb2toneNBDev.Enabled = True
                rbSidetoneLvl.Enabled = True
                rbTwoToneEnStartDel.Enabled = True
                rbDTMFStartDly.Enabled = True
                rbDTMFOnTime.Enabled = True
                rbDTMFOffTime.Enabled = True
            Case "&Power"
                CommitPowerData()
                TuningComm.ProgramPowerData()
                _OptSelect_20.Enabled = True
                _OptSelect_21.Enabled = True
                _OptSelect_22.Enabled = True
                _OptSelect_23.Enabled = True
                _cmdSave_5.Enabled = False
                cmdCancel_5.Enabled = False
                _cmdTune_5.Enabled = True
                _cmdTune_5.Focus()
                _hsbAdjust_5.Enabled = False
        End Select
        ' The selector and Reset come back whichever frame was saved, which closes the session
        ' that cmdTune_Click opened.
        flpSelect.Enabled = True
        lblSelect.Enabled = True
        cmdReset.Enabled = True
        cmdReset.BringToFront()
        Cursor = Cursors.Default
    End Sub
    Public Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel_1.Click, cmdCancel_3.Click, cmdCancel_4.Click, cmdCancel_5.Click, cmdCancel_7.Click
        ' Transmit is unkeyed only while the status label shows a connection, so Cancel can still
        ' reset the controls after the radio is lost. Each case then writes OldValue back into the
        ' box that NowTuning names, undoing the slider edits shown during the session.
        If lblComStatus.Text = "Connected" Then TuningComm.DeactivateRadioTx()
        Select Case AlignActiveFrame
            Case "&Frequency"
                If NowTuning = 1 Then
                    ' An analog frequency of 0 is left as shown. Otherwise CByte rounds the saved
                    ' value to a whole byte before display, so 127.6 shows as 128.
                    If OldValue <> 0.0 Then
                        rtbFreqAdj.Text = Str(Math.Abs(CByte(OldValue)))
                    End If
                    rtbFreqAdj.SelectionAlignment = HorizontalAlignment.Center
                ElseIf NowTuning = 2 Then
                    ' The digital offset is signed, so it skips the byte conversion. Str puts a
                    ' leading space before non-negative numbers, and Val in TuneFreq ignores that
                    ' space.
                    rtbDigFreqAdj.Text = Str(OldValue)
                    rtbDigFreqAdj.SelectionAlignment = HorizontalAlignment.Center
                End If
                _OptSelect_1.Enabled = True
                _cmdSave_1.Enabled = False
                cmdCancel_1.Enabled = False
                _cmdTune_1.Enabled = True
                _cmdTune_1.Focus()
                _hsbAdjust_1.Enabled = False
            Case "T&one"
                If NowTuning = 4 Then
                    rtbQCDevWB.Text = Str(OldValue)
                    rtbQCDevWB.SelectionAlignment = HorizontalAlignment.Center
                End If
                If NowTuning = 5 Then
                    rtbQCDevNB.Text = Str(OldValue)
                    rtbQCDevNB.SelectionAlignment = HorizontalAlignment.Center
                End If
                _OptSelect_4.Enabled = True
                _OptSelect_5.Enabled = True
                _cmdSave_3.Enabled = False
                cmdCancel_3.Enabled = False
                _cmdTune_3.Enabled = True
                _cmdTune_3.Focus()
                _hsbAdjust_3.Enabled = False
            Case "&Voice"
                If NowTuning = 10 Then
                    rtbVoiceWB.Text = Str(OldValue)
                    rtbVoiceWB.SelectionAlignment = HorizontalAlignment.Center
                ElseIf NowTuning = 11 Then
                    rtbVoiceQCWB.Text = Str(OldValue)
                    rtbVoiceQCWB.SelectionAlignment = HorizontalAlignment.Center
                ElseIf NowTuning = 12 Then
                    rtbVoiceNB.Text = Str(OldValue)
                    rtbVoiceNB.SelectionAlignment = HorizontalAlignment.Center
                ElseIf NowTuning = 13 Then
                    rtbVoiceQCNB.Text = Str(OldValue)
                    rtbVoiceQCNB.SelectionAlignment = HorizontalAlignment.Center
                ElseIf NowTuning = 14 Then
                    rtbDigitalDev.Text = Str(OldValue)
                    rtbDigitalDev.SelectionAlignment = HorizontalAlignment.Center
                ElseIf NowTuning = 15 Then
                    rtbDigitalSuperDev.Text = Str(OldValue)
                    rtbDigitalSuperDev.SelectionAlignment = HorizontalAlignment.Center
                End If
                _OptSelect_10.Enabled = True
                _OptSelect_11.Enabled = True
                _OptSelect_12.Enabled = True
                _OptSelect_13.Enabled = True
                rbDigitalDev.Enabled = True
                rbDigitalSuperDev.Enabled = True
                _cmdSave_4.Enabled = False
                cmdCancel_4.Enabled = False
                _cmdTune_4.Enabled = True
                _cmdTune_4.Focus()
                _hsbAdjust_4.Enabled = False
            Case "&DTMF"
                If NowTuning = 30 Then
                    ' DTMF and Power assign the Double straight to Text through implicit
                    ' conversion, so unlike the Str path no leading space is added.
                    rtb2toneWBDev.Text = OldValue
                    rtb2toneWBDev.SelectionAlignment = HorizontalAlignment.Center
                End If
                If NowTuning = 31 Then
                    rtb2toneNBDev.Text = OldValue
                    rtb2toneNBDev.SelectionAlignment = HorizontalAlignment.Center
                End If
                If NowTuning = 32 Then
                    rtbSidetoneLvl.Text = OldValue
                    rtbSidetoneLvl.SelectionAlignment = HorizontalAlignment.Center
                End If
                If NowTuning = 33 Then
                    rtbTwoToneEnStartDel.Text = OldValue
                    rtbTwoToneEnStartDel.SelectionAlignment = HorizontalAlignment.Center
                End If
                If NowTuning = 34 Then
                    rtbDTMFStartDly.Text = OldValue
                    rtbDTMFStartDly.SelectionAlignment = HorizontalAlignment.Center
                End If
                If NowTuning = 35 Then
                    rtbDTMFOnTime.Text = OldValue
                    rtbDTMFOnTime.SelectionAlignment = HorizontalAlignment.Center
                End If
                If NowTuning = 36 Then
                    rtbDTMFOffTime.Text = OldValue
                    rtbDTMFOffTime.SelectionAlignment = HorizontalAlignment.Center
                End If
                ' After the restore, the sidetone and timing boxes are locked and every DTMF
                ' option is enabled, mirroring Save.
                rtbSidetoneLvl.Enabled = False
                rtbTwoToneEnStartDel.Enabled = False
                rtbDTMFStartDly.Enabled = False
                rtbDTMFOnTime.Enabled = False
                rtbDTMFOffTime.Enabled = False
                rb2toneWBDev.Enabled = True
                rb2toneNBDev.Enabled = True
                rbSidetoneLvl.Enabled = True
                rbTwoToneEnStartDel.Enabled = True
                rbDTMFStartDly.Enabled = True
                rbDTMFOnTime.Enabled = True
                rbDTMFOffTime.Enabled = True
                _cmdSave_7.Enabled = False
                cmdCancel_7.Enabled = False
                _cmdTune_7.Enabled = True
                _cmdTune_7.Focus()
                _hsbAdjust_7.Enabled = False
            Case "&Power"
                ' Only codes 20 and 21 have a box to restore here. Options 22 and 23 are just
                ' re-enabled.
                If NowTuning = 20 Then
                    rtbLowPwr.Text = OldValue
                    rtbLowPwr.SelectionAlignment = HorizontalAlignment.Center
                End If
                If NowTuning = 21 Then
                    rtbHighPwr.Text = OldValue
                    rtbHighPwr.SelectionAlignment = HorizontalAlignment.Center
                End If
                _OptSelect_20.Enabled = True
                _OptSelect_21.Enabled = True
                _OptSelect_22.Enabled = True
                _OptSelect_23.Enabled = True
                _cmdSave_5.Enabled = False
                cmdCancel_5.Enabled = False
                _cmdTune_5.Enabled = True
                _cmdTune_5.Focus()
                _hsbAdjust_5.Enabled = False
        End Select
        ' Same exit as Save: the selector and Reset return whichever frame was cancelled.
        flpSelect.Enabled = True
        lblSelect.Enabled = True
        cmdReset.Enabled = True
        cmdReset.BringToFront()
        Cursor = Cursors.Default

    End Sub

    Private Sub hsbAdjust_Scroll(sender As Object, e As ScrollEventArgs) Handles _hsbAdjust_1.Scroll, _hsbAdjust_3.Scroll, _hsbAdjust_4.Scroll, _hsbAdjust_5.Scroll, _hsbAdjust_7.Scroll
        ' Keeps its value across calls: 0 means the next event sends, 1 means it is skipped.
        ' Scroll fires for each stage of a click or drag, so alternating halves the writes; of
        ' events A, B and C, only A and C are sent.
        Static BusyScrolling As Byte = 0
        Dim FormattedString As String
        ' InProcess is a flag shared across the form. While it is set, a new Scroll event is
        ' dropped entirely, display update included.
        If InProcess = True Then Exit Sub
        FormattedString = ""
        InProcess = True

        Select Case AlignActiveFrame
            Case "&Frequency"
                If _OptSelect_1.Checked Then
                    ' The analog frequency position is sent as its own byte, so 200 goes out as
                    ' the two hex digits for 200.
                    rtbFreqAdj.Text = Str(e.NewValue)
                    rtbFreqAdj.SelectionAlignment = HorizontalAlignment.Center
                    FormattedString = formattedHex(CByte(e.NewValue), 2)
                ElseIf rbDigFreqAdj.Checked Then
                    rtbDigFreqAdj.Text = Str(e.NewValue)
                    rtbDigFreqAdj.SelectionAlignment = HorizontalAlignment.Center
                    ' Digital offsets are signed, so a negative value is sent as its
                    ' two's-complement byte: -1 gives 255 + -1 + 1 = 255, and -255 gives 1.
                    If (e.NewValue >= 0) Then
                        FormattedString = formattedHex(CByte(e.NewValue), 2)
                    Else
                        FormattedString = formattedHex(CByte(255 + e.NewValue + 1), 2)
                    End If
                End If
            Case "T&one"
                If _OptSelect_4.Checked Then
                    rtbQCDevWB.Text = Str(e.NewValue)
                    rtbQCDevWB.SelectionAlignment = HorizontalAlignment.Center
                ElseIf _OptSelect_5.Checked Then
                    rtbQCDevNB.Text = Str(e.NewValue)
                    rtbQCDevNB.SelectionAlignment = HorizontalAlignment.Center
                End If
                ' Tone sends the raw position whichever deviation option is checked.
                FormattedString = formattedHex(CByte(e.NewValue), 2)
            Case "&Voice"
                If _OptSelect_10.Checked Then
                    rtbVoiceWB.Text = Str(e.NewValue)
                    rtbVoiceWB.SelectionAlignment = HorizontalAlignment.Center
                ElseIf _OptSelect_11.Checked Then
                    rtbVoiceQCWB.Text = Str(e.NewValue)
                    rtbVoiceQCWB.SelectionAlignment = HorizontalAlignment.Center
                ElseIf _OptSelect_12.Checked Then
                    rtbVoiceNB.Text = Str(e.NewValue)
                    rtbVoiceNB.SelectionAlignment = HorizontalAlignment.Center
                ElseIf _OptSelect_13.Checked Then
                    rtbVoiceQCNB.Text = Str(e.NewValue)
                    rtbVoiceQCNB.SelectionAlignment = HorizontalAlignment.Center
                ElseIf rbDigitalDev.Checked Then
                    rtbDigitalDev.Text = Str(e.NewValue)
                    rtbDigitalDev.SelectionAlignment = HorizontalAlignment.Center
                ElseIf rbDigitalSuperDev.Checked Then
                    rtbDigitalSuperDev.Text = Str(e.NewValue)
                    rtbDigitalSuperDev.SelectionAlignment = HorizontalAlignment.Center
                End If
                ' Digital deviations are sent as their distance from 69. The choice follows
                ' NowTuning from the start of the session, not the checked option: positions 60
                ' and 78 both send 9.
                If (NowTuning = 14) Or (NowTuning = 15) Then
                    FormattedString = formattedHex(CByte(Math.Abs(e.NewValue - 69)), 2)
                Else
                    FormattedString = formattedHex(CByte(e.NewValue), 2)
                End If
            Case "&DTMF"
                ' The DTMF start-delay and on/off-time options do not refresh a box here, but
                ' their position is still sent below.
                If rb2toneWBDev.Checked Then
                    rtb2toneWBDev.Text = Str(e.NewValue)
                    rtb2toneWBDev.SelectionAlignment = HorizontalAlignment.Center
                ElseIf rb2toneNBDev.Checked Then
                    rtb2toneNBDev.Text = Str(e.NewValue)
                    rtb2toneNBDev.SelectionAlignment = HorizontalAlignment.Center
                ElseIf rbSidetoneLvl.Checked Then
                    rtbSidetoneLvl.Text = Str(e.NewValue)
                    rtbSidetoneLvl.SelectionAlignment = HorizontalAlignment.Center
                ElseIf rbTwoToneEnStartDel.Checked Then
                    rtbTwoToneEnStartDel.Text = Str(e.NewValue)
                    rtbTwoToneEnStartDel.SelectionAlignment = HorizontalAlignment.Center
                ElseIf rbDTMFStartDly.Checked Then
                ElseIf rbDTMFOnTime.Checked Then
                ElseIf rbDTMFOffTime.Checked Then
                End If
                FormattedString = formattedHex(CByte(e.NewValue), 2)
            Case "&Power"
                If _OptSelect_20.Checked Then
                    rtbLowPwr.Text = Str(e.NewValue)
                    rtbLowPwr.SelectionAlignment = HorizontalAlignment.Center
                ElseIf _OptSelect_21.Checked Then
                    rtbHighPwr.Text = Str(e.NewValue)
                    rtbHighPwr.SelectionAlignment = HorizontalAlignment.Center
                End If
                ' Power values go out as raw bytes, like Tone.
                FormattedString = formattedHex(CByte(e.NewValue), 2)
        End Select
        ' The send sits behind the alternation flag, while the display above is updated on every
        ' accepted event.
        If BusyScrolling = 0 Then
            BusyScrolling += 1
            SendDatatoRadio(FormattedString)
        Else
            BusyScrolling = 0
        End If
        ' The flag is cleared only after the send, so it covers the whole update.
        InProcess = False
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Starts frequency tuning. It sets the range and saved value, keys the radio, sends the tuning
    ''' command and then the starting position, and only after that enables the slider.
    ''' </summary>
    Private Sub TuneFreq()
        Dim TXString As String
        ' This is the frequency tuning command. The variable is reused below to hold the hex byte
        ' of the starting value.
        TXString = "*16"
        ' The checked option sets the slider's range, NowTuning and OldValue. The digital range
        ' is the designer's -255 to 9, whose values run from -255 to 0.
        If _OptSelect_1.Checked Then
            ' Going by the thumb size implied by the existing note, the reachable analog top is
            ' 255, the largest byte.
            _hsbAdjust_1.Maximum = 264
            _hsbAdjust_1.Minimum = 0
            NowTuning = 1
            ' Val reads the leading number and ignores the space that Str writes; text with no
            ' number gives 0.
            OldValue = Val(rtbFreqAdj.Text)
        ElseIf rbDigFreqAdj.Checked Then
            _hsbAdjust_1.Maximum = 9
            _hsbAdjust_1.Minimum = -255
            NowTuning = 2
            OldValue = Val(rtbDigFreqAdj.Text)
        End If
        ' The radio is initialised and keyed before the command is sent, and the command comes
        ' before any value.
        SendInitRadio(11)
        TuningComm.ActivateRadioTx()
        SendCommandToRadio(TXString, 6, Echo, 2)
        ' Save and Cancel become the only ways out, and Tune stays off until one of them runs.
        _cmdSave_1.Enabled = True
        cmdCancel_1.Enabled = True
        _cmdTune_1.Enabled = False
        ' A saved value inside the slider's range is restored; any other value falls through to
        ' the midpoint below.
        If _hsbAdjust_1.Minimum <= OldValue And _hsbAdjust_1.Maximum >= OldValue Then
            If NowTuning = 1 Then
                ' Setting Value from code raises no Scroll event, so the matching byte is built
                ' here and sent explicitly at the end.
                _hsbAdjust_1.Value = CInt(OldValue)
                TXString = formattedHex(CByte(_hsbAdjust_1.Value), 2)
            ElseIf NowTuning = 2 Then
                If OldValue >= 0.0 Then
                    _hsbAdjust_1.Value = CInt(OldValue)
                    TXString = formattedHex(CByte(_hsbAdjust_1.Value), 2)
                Else
                    _hsbAdjust_1.Value = CInt(OldValue)
                    ' A negative digital value is mapped to its two's-complement byte, as in
                    ' hsbAdjust_Scroll.
                    TXString = formattedHex(CByte(255 + _hsbAdjust_1.Value + 1), 2)
                End If
            End If
        Else
            ' Midpoint for analog is (264 - 0) / 2 + 0 = 132. For digital it is (9 + 255) / 2 -
            ' 255 = -123, which is sent as 255 - 123 + 1 = 133. Only the analog box is updated to
            ' show it.
            _hsbAdjust_1.Value = CInt(((_hsbAdjust_1.Maximum - _hsbAdjust_1.Minimum) / 2) + _hsbAdjust_1.Minimum)
            If NowTuning = 1 Then
                rtbFreqAdj.Text = Str(_hsbAdjust_1.Value)
                rtbFreqAdj.SelectionAlignment = HorizontalAlignment.Center
                TXString = formattedHex(CByte(_hsbAdjust_1.Value), 2)
            ElseIf NowTuning = 2 Then
                TXString = formattedHex(CByte(255 + _hsbAdjust_1.Value + 1), 2)
            End If
        End If
        SendDatatoRadio(TXString)
        ' The slider is enabled last, so no scroll can reach the radio before transmit is on and
        ' the starting value is sent.
        _hsbAdjust_1.Enabled = True

    End Sub
    ''' <summary>
    ''' Starts tone deviation tuning. Unlike TuneFreq, it keeps the slider's designer range and
    ''' sends no starting value, so the radio only hears the slider after the first scroll.
    ''' </summary>
    Private Sub TuneTone()
        ' Both options are locked and then only the checked one is re-enabled, so the selection
        ' cannot change mid-session; Save and Cancel unlock both.
        _OptSelect_4.Enabled = False
        _OptSelect_5.Enabled = False
        If _OptSelect_4.Checked Then
            _OptSelect_4.Enabled = True
            NowTuning = 4
            OldValue = Val(rtbQCDevWB.Text)
        ElseIf _OptSelect_5.Checked Then
            _OptSelect_5.Enabled = True
            NowTuning = 5
            OldValue = Val(rtbQCDevNB.Text)
        End If

        ' The radio is checked before it is keyed. On failure this routine restores the selector
        ' and Reset itself, because cmdTune_Click left them disabled, and Save and Cancel stay
        ' off.
        If Not PingRadio() Then
            Beep()
            MsgBox("Radio is not detected!", MsgBoxStyle.Critical, "No Radio!")
            BringToFront()
            Cursor = Cursors.Default
            flpSelect.Enabled = True
            lblSelect.Enabled = True
            cmdReset.Enabled = True
            cmdReset.BringToFront()
            Exit Sub
        Else
            SendInitRadio(11)
            TuningComm.ActivateRadioTx()
            SendCommandToRadio("*14", 6, Echo, 1)
            _cmdSave_3.Enabled = True
            cmdCancel_3.Enabled = True
            _cmdTune_3.Enabled = False
            ' As in TuneFreq, a saved value in range positions the slider. Any other value takes
            ' the midpoint, which is then shown in the box being tuned.
            If _hsbAdjust_3.Minimum <= OldValue And _hsbAdjust_3.Maximum >= OldValue Then
                _hsbAdjust_3.Value = CInt(OldValue)
            Else
                _hsbAdjust_3.Value = CInt(((_hsbAdjust_3.Maximum - _hsbAdjust_3.Minimum) / 2) + _hsbAdjust_3.Minimum)
                If NowTuning = 4 Then
                    rtbQCDevWB.Text = Str(_hsbAdjust_3.Value)
                    rtbQCDevWB.SelectionAlignment = HorizontalAlignment.Center
                ElseIf NowTuning = 5 Then
                    rtbQCDevNB.Text = Str(_hsbAdjust_3.Value)
                    rtbQCDevNB.SelectionAlignment = HorizontalAlignment.Center
                End If
            End If
            ' The slider is enabled only on the success path, after transmit is keyed.
            _hsbAdjust_3.Enabled = True

        End If

    End Sub
End Class
