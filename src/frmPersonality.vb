Option Strict Off
Option Explicit On
''' <summary>
''' Personality dialog. It loads UserPrefs into the controls when the form loads, checks typed
''' values against each box's Tag range, and writes everything back on OK.
''' </summary>
Friend Class frmPersonality

    Inherits System.Windows.Forms.Form
    Private Sub chkTurnOff_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkTurnOff.CheckStateChanged

        Dim i As Short, s As String = ""

        If chkTurnOff.CheckState = CheckState.Checked Then
            If Globals.R_Series Then
                If chkTurnOff.Checked Then
                    chkResetBeep.Enabled = True
                Else
                    chkResetBeep.Checked = False
                    chkResetBeep.Enabled = False
                    lblToneDel.Enabled = False
                    rtbToneDel.Enabled = False
                    _LblUOM_4.Enabled = False
                End If
              
            End If

            For i = 0 To Globals.MaxChans - 1
                    ' A channel where columns 2 and 3 are both zero and column 0 is non-zero is
                    ' reported as RX Only.
                    If RadioData.ChanStruct(i, 2) = 0 And RadioData.ChanStruct(i, 3) = 0 Then
                        If Not RadioData.ChanStruct(i, 0) = 0 Then
                            ' The list uses 1-based channel numbers, for example "2, 5, ".
                            s = s & CStr(i + 1) & ", "
                        End If

                    End If
            Next i
            If s <> "" Then
                MsgBox("Automatic Turn-Off can not be selected with RX Only selected as a channel option. Channel(s) " & s & " have RX Only selected.", MsgBoxStyle.Critical, "Automatic Turn-Off Error")
                Me.BringToFront()

                ' Unchecking raises this handler again with the box unchecked. That pass takes the
                ' Else branch and disables the DoorCom time-out tone controls.
                chkTurnOff.CheckState = CheckState.Unchecked
            End If
        Else
            If chkTurnOff.Checked Then
                chkResetBeep.Enabled = True
            Else
                chkResetBeep.Checked = False
                chkResetBeep.Enabled = False
                lblToneDel.Enabled = False
                rtbToneDel.Enabled = False
                _LblUOM_4.Enabled = False
            End If
        End If
    End Sub

    ' cmdDone_Click
    '
    ' Validates and saves all of the data in the personality form to the 
    'personality byte array
    Private Sub cmdDone_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDone.Click

        ' The form is closed whether or not the commit succeeded.
        If CommitPersonalityFormData() = False Then
            ' Load us up with a message box
            MsgBox("Error saving form data...", MsgBoxStyle.Critical, "Form System Error")
            Me.BringToFront()
        End If
        Me.Close()

    End Sub

    ''' <summary>
    ''' Always returns True.
    ''' </summary>
    Public Function ViewPersonalityData() As Boolean
        ViewPersonalityData = True

        ' Must run before LoadPersonalityFormData, because it forces Zbutton to 4 on Zfixed radios
        ' and trims the Z button list that the load selects from by text.
        RadioSpecifics()   'Load radio specific data to display
        Me.Show()
        LoadPersonalityFormData()
        lblModel.Text = "Model:  " & Globals.ModelDescription
        lblCustID.Text = "Customer ID:  " & RTrim(RadioData.UserPrefs.EECust)
    End Function

    '---------------------------------------------------------------------
    ' CommitPersonalityFormData ()
    '_____________________________________________________________________
    
    '
    ' Function to commit data from form to RadioData.UserPrefs
    Public Function CommitPersonalityFormData() As Boolean
        ' Any conversion failure below ends up here and returns False. Fields already assigned
        ' before the failure stay written to UserPrefs. Examples are an empty box, a value over
        ' 255, or an unselected combo box (index -1).
        On Error GoTo SysErr

        OldValue = ""

        RadioData.UserPrefs.CALLTONELevel = rbSendCallToneHigh.Checked

        ' Anything from 7.96 s up is saved as 128, which is 128/16 = 8 s, the top of the allowed
        ' 0.5 to 8 range.
        If (Val(rtbCALLTONEDuration.Text) >= Val("7.96")) Then
            RadioData.UserPrefs.CALLTONEDuration = 128
        Else
            ' Duration is stored in 1/16 second steps. For example, 2.5 s gives 40. CByte rounds
            ' to the nearest step and throws on text that does not convert, which sends control to
            ' SysErr.
            RadioData.UserPrefs.CALLTONEDuration = CByte(CSng(rtbCALLTONEDuration.Text) * 16)
        End If

        RadioData.UserPrefs.EETot = CByte(rtbTXTimeOut.Text)
        RadioData.UserPrefs.InactivityTime = CByte(rtb_InactivityTime.Text)

        ' Go through and save the contents of the check box to the 
        ' appropriate bit in the personality byte array
        RadioData.UserPrefs.CBVFB = chkBeepVol.CheckState = CheckState.Checked
        RadioData.UserPrefs.ITOFB = chkTurnOff.CheckState = CheckState.Checked

        RadioData.UserPrefs.PTTProgEn = chkPTTProgEn.CheckState = CheckState.Checked
        RadioData.UserPrefs.WXSCAN = chkWXScan.CheckState = CheckState.Checked
        RadioData.UserPrefs.CHAN1 = chkChan1.CheckState = CheckState.Checked
        RadioData.UserPrefs.WCHANENB = chkWxChan.CheckState = CheckState.Checked
        RadioData.UserPrefs.WALERTB = chkWxAlert.CheckState = CheckState.Checked

        ' Convert WXCHAN to 0-indexed item
        RadioData.UserPrefs.WXCHAN = CByte(cmbWxFreq.SelectedIndex)

        RadioData.UserPrefs.ProgVol = CByte(cmbTurnOnVol.SelectedIndex)
        RadioData.UserPrefs.BeepVol = CByte(cmbBeepVol.SelectedIndex)

        ' The stored flag is the inverse of the checkbox, so True means the box is unchecked.
        ' LoadPersonalityFormData applies the same inversion.
        RadioData.UserPrefs.FixSidetoneVol = chkSidetoneVolume.CheckState = CheckState.Unchecked
        RadioData.UserPrefs.SidetoneVolume = CByte(cmbSidetoneVolume.SelectedIndex)

        ' Only the field set for the current radio type is written. On other radios these fields
        ' keep the values already in UserPrefs.
        If Globals.BaseStation And Not Globals.R_Series Then
            ' Matched by text rather than SelectedIndex because RadioSpecifics removes "NOAA
            ' Weather" on non-VHF radios, which shifts the indices. If no text matches, the
            ' previous Zbutton value is kept.
            Select Case cmbZbutton.Text
                Case "Channel Scan"
                    RadioData.UserPrefs.Zbutton = 1
                Case "NOAA Weather"
                    RadioData.UserPrefs.Zbutton = 2
                Case "Channel Monitor"
                    RadioData.UserPrefs.Zbutton = 3
                Case "Call Tone"
                    RadioData.UserPrefs.Zbutton = 4
                Case "Encode DTMF/2-Tone/Selcall"
                    RadioData.UserPrefs.Zbutton = 5
            End Select

        ElseIf Globals.BaseStation And Globals.R_Series Then

            RadioData.UserPrefs.ManagerLO = chkManagerLO.CheckState = CheckState.Checked

            If optDooBell.Checked Then
                RadioData.UserPrefs.CallToneTyp = 0
            ElseIf optRingtone.Checked Then
                RadioData.UserPrefs.CallToneTyp = 1
            Else
                RadioData.UserPrefs.CallToneTyp = 2
            End If

            RadioData.UserPrefs.ResetToneEn = Not (chkResetBeep.CheckState = CheckState.Unchecked)

            ' Delay is stored in 1/32 second steps. For example, 500 ms gives 500/1000*32 = 16,
            ' and 8000 ms gives 256, which is clamped to 255. rtb_Leave uses the same formula, so
            ' the saved byte matches the value shown.
            Dim iTemp As Integer = CShort(Val(rtbToneDel.Text) / 1000 * 32)
            If iTemp > 255 Then iTemp = 255
            RadioData.UserPrefs.TurnOffToneDel = CByte(iTemp)
        End If

        Return True
    SysErr:
        Return False
    End Function

    '---------------------------------------------------------------------
    ' LoadPersonalityFormData ()
    '_____________________________________________________________________
    

    ' Load the form fields with data from the radio.  Displays only.
    Private Function LoadPersonalityFormData() As Boolean

        LoadToolTips()

        If Globals.VHFmodel And Not Globals.R_Series Then
            chkWXScan.CheckState = IIf(RadioData.UserPrefs.WXSCAN, CheckState.Checked, CheckState.Unchecked)
            chkWxChan.CheckState = IIf(RadioData.UserPrefs.WCHANENB, CheckState.Checked, CheckState.Unchecked)
            chkWxAlert.CheckState = IIf(RadioData.UserPrefs.WALERTB, CheckState.Checked, CheckState.Unchecked)
            ' A stored 255 selects the last entry, "none" (index 7).
            If RadioData.UserPrefs.WXCHAN = 255 Then
                cmbWxFreq.SelectedIndex = 7
            Else
                cmbWxFreq.SelectedIndex = RadioData.UserPrefs.WXCHAN
            End If
        Else
            cmbWxFreq.SelectedIndex = 7
        End If

        ' Time outs
        rtbTXTimeOut.Text = CStr(RadioData.UserPrefs.EETot)
        rtbTXTimeOut.SelectionAlignment = HorizontalAlignment.Center
        rtb_InactivityTime.Text = CStr(RadioData.UserPrefs.InactivityTime)
        rtb_InactivityTime.SelectionAlignment = HorizontalAlignment.Center
        ' Programming/turn on volume
        cmbTurnOnVol.SelectedIndex = RadioData.UserPrefs.ProgVol

        ' Beep volume check box
        chkBeepVol.CheckState = IIf(RadioData.UserPrefs.CBVFB, CheckState.Checked, CheckState.Unchecked)

        '-- Enable/Disable beep volume drop down based upon check box
        If chkBeepVol.Checked Then
            cmbBeepVol.Enabled = True
        Else
            cmbBeepVol.Enabled = False
        End If
        cmbBeepVol.SelectedIndex = RadioData.UserPrefs.BeepVol

        If RadioData.UserPrefs.CALLTONELevel = True Then
            rbSendCallToneHigh.Checked = True
        Else
            rbSendCallToneLow.Checked = True
        End If

        ' Calculating duration
        Dim decDur As Decimal
        ' The reverse of the save. For example, 40/16 = 2.5, and 3/16 = 0.1875 is shown as 0.2
        ' after rounding to one decimal.
        decDur = Math.Round((RadioData.UserPrefs.CALLTONEDuration / 16), 1, MidpointRounding.AwayFromZero).ToString
        If decDur >= "7.96" Then
            rtbCALLTONEDuration.Text = "8"
        Else
            rtbCALLTONEDuration.Text = decDur
        End If
        rtbCALLTONEDuration.SelectionAlignment = HorizontalAlignment.Center

        chkPTTProgEn.CheckState = IIf(RadioData.UserPrefs.PTTProgEn, CheckState.Checked, CheckState.Unchecked)
        chkChan1.CheckState = IIf(RadioData.UserPrefs.CHAN1, CheckState.Checked, CheckState.Unchecked)

        ' Inverted on purpose to match CommitPersonalityFormData.
        If RadioData.UserPrefs.FixSidetoneVol Then
            chkSidetoneVolume.Checked = False
        Else
            chkSidetoneVolume.Checked = True
        End If
        cmbSidetoneVolume.SelectedIndex = RadioData.UserPrefs.SidetoneVolume

        ' Automatic Turn-Off can be changed only on R series radios.
        If Not Globals.R_Series Then
            chkTurnOff.Enabled = False
            ' On Zfixed radios the Z button is always Call Tone, whatever was stored.
            If Globals.Zfixed Then RadioData.UserPrefs.Zbutton = 4
            Select Case RadioData.UserPrefs.Zbutton
                Case 1 ' scan
                    cmbZbutton.Text = "Channel Scan"
                Case 2 ' weather
                    cmbZbutton.Text = "NOAA Weather"
                Case 3 ' monitor
                    cmbZbutton.Text = "Channel Monitor"
                Case 4 ' tone
                    cmbZbutton.Text = "Call Tone"
                Case 5 ' dtmf-2 tone - selcall
                    cmbZbutton.Text = "Encode DTMF/2-Tone/Selcall"
                Case Else
            End Select
        End If

        If Globals.R_Series Then

            chkTurnOff.Enabled = True

            chkTurnOff.CheckState = IIf(RadioData.UserPrefs.ITOFB, CheckState.Checked, CheckState.Unchecked)
            chkManagerLO.CheckState = IIf(RadioData.UserPrefs.ManagerLO, CheckState.Checked, CheckState.Unchecked)

            ' Stored steps are turned back into milliseconds. For example, 16 gives 500, and 255
            ' gives 7968, which is shown as "8000".
            If Int(RadioData.UserPrefs.TurnOffToneDel / 32 * 1000) >= 7968 Then
                rtbToneDel.Text = "8000"
            Else
                rtbToneDel.Text = Int(RadioData.UserPrefs.TurnOffToneDel / 32 * 1000)
            End If

            rtbToneDel.SelectionAlignment = HorizontalAlignment.Center

            _LblUOM_4.Visible = True
            lblToneDel.Visible = True

            Select Case RadioData.UserPrefs.CallToneTyp
                Case 0 ' tone
                    optDooBell.Checked = True
                    ' Call tone settings stay editable for Door Bell and Ringtone, and are
                    ' disabled for None.
                    pnlCallTone.Enabled = True
                Case 1 ' ringtone
                    optRingtone.Checked = True
                    pnlCallTone.Enabled = True
                Case 2 ' none
                    optNone.Checked = True
                    pnlCallTone.Enabled = False
            End Select

            chkResetBeep.Visible = True

            'Ticket 171 - Tone del  time should be enabled only if DoorCom Time-Out Tone is true
            If chkTurnOff.Checked Then
                chkResetBeep.Enabled = True
                chkResetBeep.CheckState = IIf(RadioData.UserPrefs.ResetToneEn, CheckState.Checked, CheckState.Unchecked)
                If chkResetBeep.CheckState = CheckState.Checked Then
                    lblToneDel.Enabled = True
                    rtbToneDel.Enabled = True
                    _LblUOM_4.Enabled = True
                Else
                    lblToneDel.Enabled = False
                    rtbToneDel.Enabled = False
                    _LblUOM_4.Enabled = False
                End If
            Else
                chkResetBeep.Checked = False
                chkResetBeep.Enabled = False
                lblToneDel.Enabled = False
                rtbToneDel.Enabled = False
                _LblUOM_4.Enabled = False
            End If

        End If
        Return True
    End Function

    Private Sub RadioSpecifics()
        If Not Globals.R_Series Then
            pnl_R_Series.Visible = False
        Else
            pnlBaseFeatures.Visible = False
        End If
       
        If Globals.Zfixed Then
            RadioData.UserPrefs.Zbutton = 4
            ' Network-ready radios hide the fixed Z button entirely. Others show it greyed out.
            If Globals.NetworkReady Then
                cmbZbutton.Visible = False
                lblZbutton.Visible = False
            Else
                cmbZbutton.Enabled = False
                lblZbutton.Enabled = False
            End If
        End If
      
        If Globals.NRB_Series Then
            pnlZbutton.Visible = False
            pnlCallTone.Visible = False
        End If
     
        ' Weather features are shown only on VHF radios that are not R series.
        If Not Globals.VHFmodel Or Globals.R_Series Then
            pnlWeather.Visible = False
        End If
       
        If Not Globals.VHFmodel Then
            ' Removes by position, so this relies on "NOAA Weather" staying second in the designer
            ' item list. Running it again would remove "Channel Monitor".
            cmbZbutton.Items.RemoveAt(1)
        End If
    End Sub

    Private Sub frmPersonality_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' KeyPreview on the form lets this handler see F1 even while a child control has focus.
        If eventArgs.KeyCode = Keys.F1 Then
            frmMain.menuHelp_Click(Nothing, New System.EventArgs())
        End If
    End Sub

    Private Sub frmPersonality_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
    End Sub

    Private Sub frmPersonality_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ViewPersonalityData()

    End Sub

    Private Sub LoadToolTips()

        Dim tipText As String = ""

        tipText = "With this box checked the radio will always turn on to Channel 1," & vbNewLine & _
        "otherwise the radio turns on to the channel that was selected" & vbNewLine & _
        "when you last turned the radio off."
        ToolTip1.SetToolTip(chkChan1, tipText)

        tipText = "Select the value that the radio will always turn on to."
        ToolTip1.SetToolTip(cmbTurnOnVol, tipText)

        tipText = "Check this box to set the speaker volume of all radio alert beeps to a" & vbNewLine & _
              "constant volume level of 0-9, regardless of volume control setting."
        ToolTip1.SetToolTip(chkBeepVol, tipText)

        tipText = "Select the level of the constant beep volume."
        ToolTip1.SetToolTip(cmbBeepVol, tipText)

        tipText = "Check this box to enable PTT Field programming capability."
        ToolTip1.SetToolTip(chkPTTProgEn, tipText)

        tipText = "Enter a value between 1-255 seconds to limit the time the radio can continuously transmit."
        ToolTip1.SetToolTip(rtbTXTimeOut, tipText)

        tipText = "Z-button can be programmed for any one of five different functions."
        ToolTip1.SetToolTip(cmbZbutton, tipText)

        tipText = "When programmed for Call Tone the radio will transmit a Call Alert Tone at a" & vbNewLine & _
              "high level any time the Z-button is pressed."
        ToolTip1.SetToolTip(rbSendCallToneHigh, tipText)

        tipText = "When programmed for Call Tone the radio will transmit a Call Alert Tone at a" & vbNewLine & _
        "low level any time the Z-button is pressed."
        ToolTip1.SetToolTip(rbSendCallToneLow, tipText)

        tipText = "The Call Tone Duration specifies how long the Call Tone will be heard. The duration" & vbNewLine & _
        "can be programmed from 0.5 to 8 seconds."
        ToolTip1.SetToolTip(rtbCALLTONEDuration, tipText)

        tipText = "Check this box to enable field training of the NOAA weather frequency on VHF radios." & vbNewLine & _
         "If not enabled the NOAA weather frequency can only be set with the PC programmer."
        ToolTip1.SetToolTip(chkWXScan, tipText)

        tipText = "When checked, a Weather Channel is created to receive on the programmed NOAA weather frequency."

        ToolTip1.SetToolTip(chkWxChan, tipText)

        tipText = "When checked the radio will listen for emergency broadcasts from the National Weather Service" & vbNewLine & _
        "on the programmed NOAA weather frequency, regardless of which channel you are operating on."

        ToolTip1.SetToolTip(chkWxAlert, tipText)

        tipText = "Select the NOAA weather frequency to be used for all weather features."
        ToolTip1.SetToolTip(cmbWxFreq, tipText)
    End Sub

    Private Sub chkResetBeep_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkResetBeep.Click
        If chkResetBeep.CheckState = CheckState.Checked Then
            lblToneDel.Enabled = True
            rtbToneDel.Enabled = True
            _LblUOM_4.Enabled = True
        Else
            lblToneDel.Enabled = False
            rtbToneDel.Enabled = False
            _LblUOM_4.Enabled = False
        End If
    End Sub

    Private Sub llblWX_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblWX.LinkClicked
        System.Diagnostics.Process.Start("http://www.nws.noaa.gov/nwr/coverage/station_listing.html") ' web site for NOAA frequencies.
    End Sub

    Private Sub chkBeepVol_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBeepVol.CheckedChanged
        If chkBeepVol.Checked Then
            cmbBeepVol.Enabled = True
        Else
            cmbBeepVol.Enabled = False
        End If
    End Sub

    
    Private Sub cmbZbutton_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbZbutton.SelectedIndexChanged
        ' The call tone settings are editable only while the Z button is set to Call Tone.
        Select Case sender.text
            Case "Call Tone"
                pnlCallTone.Enabled = True
            Case Else
                pnlCallTone.Enabled = False
        End Select
    End Sub

    ''' <summary>
    ''' Records the text on entry so that Esc or a failed range check can put it back.
    ''' </summary>
    Private Sub rtb_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles rtbCALLTONEDuration.Enter, rtbTXTimeOut.Enter, rtbToneDel.Enter, rtb_InactivityTime.Enter
        'saves the current data in form
        OldValue = sender.Text
    End Sub

    Private Sub rtb_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles rtbCALLTONEDuration.KeyDown, rtbTXTimeOut.KeyDown, rtbToneDel.KeyDown, rtb_InactivityTime.KeyDown

        ''saves the maximum length of the data input
        MyLength = sender.MaxLength

        ''if return is entered MaxLength = text length of text in form so move on to next field
        If e.KeyCode = Keys.Enter Then
            ' Setting MaxLength to the current length keeps the Enter key from adding a line
            ' break. KeyPress or rtb_Leave restores the saved length.
            sender.MaxLength = sender.TextLength
        End If

    End Sub

    Private Sub rtb_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles rtbCALLTONEDuration.KeyPress, rtbTXTimeOut.KeyPress, rtbToneDel.KeyPress, rtb_InactivityTime.KeyPress
      
        If sender.name = "rtbCALLTONEDuration" Then ''code for tone duration is different from the others

            If e.KeyChar = " " Then ''disables the space bar


                e.KeyChar = ""

            ElseIf e.KeyChar = Chr(27) Then  ''resets to previous value when Esc is pressed
                e.KeyChar = ""
                ' Esc restores the value recorded when the field was entered or last accepted.
                sender.text = OldValue

                sender.SelectionAlignment = HorizontalAlignment.Center '''center text

            Else

                Select Case e.KeyChar
                    Case Chr(8) ''action required for backspace function
                        '' do nothing
                    Case Chr(13) ''code for return

                        e.Handled = True
                        ' A box holding only the line break counts as empty and is set to "0".
                        If sender.text = Chr(13) Or sender.text = vbLf Then ''if return is pressed and there is no data in form then set sender = 0 "Ticket 158 fix"
                            sender.text = ("0")
                        End If

                        e.KeyChar = ""
                        ''re-sets the MaxLength back
                        sender.MaxLength = MyLength
                        ' Enter runs the same validation as leaving the field. The accepted text
                        ' then becomes the value that Esc restores.
                        rtb_Leave(sender, New System.EventArgs)

                        OldValue = sender.text
                    Case Else ''disable everything else but 0-9 and .
                        ' The duration field keeps digits and the decimal point. The other fields
                        ' accept digits only.
                        If InStr("0123456789.", e.KeyChar) <= 0 Then e.KeyChar = ""

                End Select

            End If

        Else

            If e.KeyChar = " " Then ''disables the space bar


                e.KeyChar = ""

            ElseIf e.KeyChar = Chr(27) Then  ''resets to previous value when Esc is pressed
                e.KeyChar = ""
                sender.text = OldValue

                sender.SelectionAlignment = HorizontalAlignment.Center '''center text

            Else

                Select Case e.KeyChar
                    Case Chr(8) ''action required for backspace function
                        '' do nothing
                    Case Chr(13) ''code for return

                        e.Handled = True
                        If sender.text = Chr(13) Or sender.text = vbLf Then ''if return is pressed and there is no data in form then set sender = 0 "Ticket 158 fix"
                            sender.text = ("0")
                        End If

                        e.KeyChar = ""
                        ''re-sets the MaxLength back
                        sender.MaxLength = MyLength
                        rtb_Leave(sender, New System.EventArgs)

                        OldValue = sender.text
                    Case Else ''disable everything else but 0-9
                       
                        If Not Char.IsDigit(e.KeyChar) Then
                            e.Handled = True
                        End If

                End Select

            End If

        End If

    End Sub

    ''' <summary>
    ''' Converts to the stored step size and back, so the field shows what the radio will actually
    ''' hold. It then range-checks the result and recentres the text.
    ''' </summary>
    Private Sub rtb_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles rtbCALLTONEDuration.Leave, rtbTXTimeOut.Leave, rtbToneDel.Leave, rtb_InactivityTime.Leave

        Dim ByteValue As Byte = 0 ''byte value that gets stores in Radio()
        Dim roundValue As String '' value that gets rounded and later displayed in form
        Dim iTemp As Integer = 0 ''temp value for tone del validation

        If sender.name = "rtbCALLTONEDuration" Then

            If Not Globals.MyLength = 0 Then sender.MaxLength = Globals.MyLength ''data entered is validated therefore reset MaxLength back
            ' Values of 8 or more skip the step conversion and go straight to the range check
            ' against the Tag. If that check fails, the previous value is restored.
            If (Val(sender.Text) >= Val("8")) Then
                ''validates data and re-sets to previous value if not valid
                ''Note outliers where > 8 , flagged > found that < 8.5 
                If Not CompareMinMaxRTB(sender) Then sender.text = OldValue

            Else
                '' outliers flagged validations
                ''Handle all != case

                If (Val(sender.Text) >= Val("7.96")) Then  ''highest point is 7.968, everything > 7.96 gets set to max i.e 128*.0625
                    ByteValue = 128
                Else
                    ' A typed 2.53 gives CByte(40.48) = 40, which is shown again below as 2.5. A
                    ' typed 7.95 gives 127, which is shown as 7.9. Val reads an empty box or a lone
                    ' point as 0, which the range check below rejects.
                    ByteValue = CByte(Val(sender.Text) * 16)   ''value stored in radio is multiplied by .0625

                End If

                roundValue = Math.Round((ByteValue / 16), 1, MidpointRounding.AwayFromZero).ToString ''round to 1 decimal place
                If roundValue >= "7.96" Then
                    sender.Text = "8" ''display max value
                Else
                    sender.Text = Math.Round(CDbl(roundValue), 2).ToString ''else display rounded value
                End If

                ''proceed to validate input

                If sender.tag <> "" Then ''if there is a range condition 
                    ''validates data and re-sets to  value if not valid. 
                    If CompareMinMaxRTB(sender) Then
                        OldValue = sender.text
                    Else
                        sender.text = OldValue
                    End If
                End If
            End If

            'code for tone del, different from other fields

        ElseIf sender.name = "rtbToneDel" Then
            ' Snaps the typed milliseconds to the stored 1/32 s step. For example, 100 ms gives
            ' 3.2, CShort makes it 3, and the field then shows Int(3/32*1000) = 93.
            iTemp = CShort(Val(sender.Text) / 1000 * 32) '' value stored in radio is 32/sec and conversion to millisecond
            If iTemp > 255 Then iTemp = 255 ''if value is > 255 set it to max
            ' The largest byte, 255, maps back to 7968.75 ms, so anything at or above 7968 is
            ' shown as the 8000 maximum.
            If Int(iTemp / 32 * 1000) >= 7968 Then ''highest value gets set to 7963.5, more than that gets set to max value
                sender.Text = "8000"
            Else
                sender.Text = Int(iTemp / 32 * 1000) ''else display
            End If

            ''re-sets MaxLength back to default
            If Not Globals.MyLength = 0 Then sender.MaxLength = Globals.MyLength
            ''validate input
            If CompareMinMaxRTB(sender) Then
                OldValue = sender.text
            Else
                sender.text = OldValue
            End If

        Else

            If Not Globals.MyLength = 0 Then sender.MaxLength = Globals.MyLength ''data entered is validated therefore reset MaxLength back
            If Not sender.tag = "" Then
                ''validates data and re-sets to previous value if not valid
                If CompareMinMaxRTB(sender) Then
                    ''saving value entered by user
                    OldValue = sender.text
                Else
                    sender.text = OldValue
                End If
            End If
        End If


        ''center text once user leaves the field
        sender.SelectionAlignment = HorizontalAlignment.Center

    End Sub

    Private Sub optDooBell_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optDooBell.CheckedChanged
        If sender.checked = True Then
            pnlCallToneDur.Enabled = True
            pnlCallTone.Enabled = True
        End If
    End Sub

    Private Sub optRingtone_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optRingtone.CheckedChanged
        If sender.checked = True Then
            pnlCallToneDur.Enabled = True
            pnlCallTone.Enabled = True
        End If
    End Sub

    Private Sub optNone_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optNone.CheckedChanged
        If sender.checked = True Then
            ' The duration panel is enabled, but its parent pnlCallTone is disabled, so the
            ' duration still cannot be edited when None is chosen.
            pnlCallToneDur.Enabled = True
            pnlCallTone.Enabled = False
        End If
    End Sub

    Private Sub chkSidetoneVolume_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSidetoneVolume.CheckedChanged
        If sender.checked = True Then
            cmbSidetoneVolume.Enabled = True
        Else
            cmbSidetoneVolume.Enabled = False
        End If
    End Sub

End Class
