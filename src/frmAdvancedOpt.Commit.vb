Partial Class frmAdvancedOpt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when control reaches the end. Every Abort or Retry jumps to no_save and
    ''' leaves the result False, so a caller cannot tell those two answers apart from the return
    ''' value. Fields written before the jump, such as ResetTime and the decode flags, stay changed
    ''' in Temp_RadioData.
    ''' </summary>
    Public Function CommitPQCFormData() As Boolean
        CommitPQCFormData = False

        ' These defaults are replaced by each specific error message before any dialog is shown.
        msgtext = "Error saving form data.."
        msgtitle = "Form System Error"
        OldValue = ""
        'It is assumed that user must leave text box for an activate event to execute
        'but in some odd cases, causes vbExclamation in getting validate to fail.

        'Soooo, assume that a box can loose focus and it will now be forced to issue a leave event
        rtb_Leave(rtbResetTime, New System.ComponentModel.CancelEventArgs)
        'THEN, get the value
        Temp_RadioData.UserPrefs.ResetTime = CByte(rtbResetTime.Text)

        If rtbDecodeAllCallDur.Focused Then
            rtb_Leave(rtbDecodeAllCallDur, New System.EventArgs) 'assume leave will definitely occur
            ' A value of 128 is 4 seconds in 1/32 second units. In 2-tone receive mode this value
            ' is overwritten at the DurationAll assignments below when Group Call or All Call is
            ' checked.
            Temp_RadioData.DecodeInfo(SP).DurationAll = 128
        End If

        'Separate selcall and 2-tone encode parameters
        If frmConvChnl.Encode Then 'transmit tab
            ' The transmit tab handles the MCS-2000/PRO5150 series here, where CurrentMode 3, 2 and
            ' 1 are Selcall, DTMF and 2-tone, and the R-Series in the ElseIf below, where 2 is
            ' Selcall and 1 is DTMF.
            If R_Series = False Then 'MCS-2000/PRO5150 SERIES
                If CurrentMode = 3 Then 'SELCALL
                    If rtbEncodeUnitCode.Text = "" Then 'found error
                        msgtext = "Selcall Unit code must be entered. "
                        msgtitle = "Selcall Form Error"
                        ' Button2 makes Retry the default, so pressing Enter returns to editing
                        ' rather than saving or aborting.
                        rtn = MessageBox.Show(msgtext & _
                            "Select ""Abort"" to exit without saving changes, ""Retry"" to return to editing, or ""Ignore"" to continue and save the changes.", _
                            msgtitle, MessageBoxButtons.AbortRetryIgnore, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                        If rtn = DialogResult.Ignore Then
                            ' With Ignore the text is empty, so the digit count becomes 0. The
                            ' earlier digit data in DTMFSellData is left untouched.
                            Temp_RadioData.EncodeInfo(SP).DTMF_Sel_NumDigits = Len(rtbEncodeUnitCode.Text)
                        Else
                            GoTo no_save
                        End If
                    Else 'no errors
                        'Save Unit code
                        Temp_RadioData.EncodeInfo(SP).DTMF_Sel_NumDigits = Len(rtbEncodeUnitCode.Text)
                        ' Character i of the code goes to element i - 1, so the stored digits
                        ' start at index 0 and the digit count matches the text length.
                        For i As Integer = 1 To Len(rtbEncodeUnitCode.Text)
                            Temp_RadioData.EncodeInfo(SP).DTMFSellData(i - 1) = hex2num(Mid(rtbEncodeUnitCode.Text, i, 1))
                        Next i
                    End If 'rtbEncodeUnitcode error
                ElseIf CurrentMode = 2 Then 'DTMF
                    'rtbEncodeunitcode can lose focus and leave event will execute (theoretically, only because it is no visible - but it is..weird
                    If rtbEncodeUnitCode.Focused Then rtb_Leave(rtbEncodeUnitCode, New System.EventArgs) 'assume leave will definitely occur
                    If rtbEncodeUnitCode.Text = "" Then 'found error
                        msgtext = "DTMF Unit code must be entered. "
                        msgtitle = "DTMF Form Error"
                        rtn = MessageBox.Show(msgtext & _
                            "Select ""Abort"" to exit without saving changes, ""Retry"" to return to editing, or ""Ignore"" to continue and save the changes.", _
                            msgtitle, MessageBoxButtons.AbortRetryIgnore, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                        If rtn = DialogResult.Ignore Then
                            Temp_RadioData.EncodeInfo(SP).DTMF_Sel_NumDigits = Len(rtbEncodeUnitCode.Text)
                        Else
                            GoTo no_save
                        End If
                    Else 'no errors
                        'Save Unit code
                        Temp_RadioData.EncodeInfo(SP).DTMF_Sel_NumDigits = Len(rtbEncodeUnitCode.Text)
                        For i As Integer = 1 To Len(rtbEncodeUnitCode.Text)
                            'Where the number to pull from KeyPad is evaluated with this in a select case statement
                            Temp_RadioData.EncodeInfo(SP).DTMFSellData(i - 1) = InStr("0123456789ABCD*#", Mid(rtbEncodeUnitCode.Text, i, 1)) - 1
                        Next i
                    End If 'rtbEncodeUnitcode error

                ElseIf CurrentMode = 1 Then '2-TONE
                    'update receive structure
                    Temp_RadioData.EncodeInfo(SP).TwoToneTable = cmbIDCode2.SelectedIndex
                    ' Tones are stored as 3,000,000 divided by the entered frequency, rounded by
                    ' CInt. For example, 1000 Hz is stored as 3000. The Val check skips empty or
                    ' zero entries, which avoids a division by zero, and Tone1 then keeps its
                    ' previous value.
                    If Val(rtbEncode1stTone.Text) <> 0 Then Temp_RadioData.EncodeInfo(SP).Tone1 = CInt((3 * (10 ^ 6)) / rtbEncode1stTone.Text)

                    If rtbEncode1stDur.Text <> "" Then
                        ' Durations are stored in 1/32 second units, and entries above 7.96 are
                        ' capped. For example, 1.5 s is stored as 48, and the cap gives 7.96 * 32
                        ' = 254.72.
                        If Val(rtbEncode1stDur.Text) > 7.96 Then
                            Temp_RadioData.EncodeInfo(SP).Duration1 = CSng("7.96") * 32
                        Else
                            Temp_RadioData.EncodeInfo(SP).Duration1 = CDbl(rtbEncode1stDur.Text) * 32
                        End If
                    End If

                    If Val(rtbEncode2ndTone.Text) <> 0 Then Temp_RadioData.EncodeInfo(SP).Tone2 = CInt((3 * (10 ^ 6)) / rtbEncode2ndTone.Text)

                    If rtbEncode2ndDur.Text <> "" Then
                        If Val(rtbEncode2ndDur.Text) > 7.96 Then
                            Temp_RadioData.EncodeInfo(SP).Duration2 = CSng("7.96") * 32
                        Else
                            Temp_RadioData.EncodeInfo(SP).Duration2 = CDbl(rtbEncode2ndDur.Text) * 32
                        End If
                    End If

                End If 'current mode
            ElseIf R_Series Then 'R-SERIES (no 2-tone)

                ' On the R-Series, the code entered in this mode is converted with hex2num, not
                ' with the keypad list used in the next mode.
                If CurrentMode = 2 Then 'SELCALL
                    If rtbEncodeUnitCode.Text = "" Then 'found error
                        msgtext = "Selcall Unit code must be entered. "
                        msgtitle = "Selcall Form Error"
                        rtn = MessageBox.Show(msgtext & _
                            "Select ""Abort"" to exit without saving changes, ""Retry"" to return to editing, or ""Ignore"" to continue and save the changes.", _
                            msgtitle, MessageBoxButtons.AbortRetryIgnore, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                        If rtn = DialogResult.Ignore Then
                            Temp_RadioData.EncodeInfo(SP).DTMF_Sel_NumDigits = Len(rtbEncodeUnitCode.Text)
                        Else
                            GoTo no_save
                        End If
                    Else 'no errors
                        'Save Unit code
                        Temp_RadioData.EncodeInfo(SP).DTMF_Sel_NumDigits = Len(rtbEncodeUnitCode.Text)
                        For i As Integer = 1 To Len(rtbEncodeUnitCode.Text)
                            Temp_RadioData.EncodeInfo(SP).DTMFSellData(i - 1) = hex2num(Mid(rtbEncodeUnitCode.Text, i, 1))
                        Next i
                    End If 'rtbEncodeUnitcode error

                ElseIf CurrentMode = 1 Then 'DTMF
                    'rtbEncodeunitcode can lose focus and leave event will execute (theoretically, only because it is no visible - but it is..weird
                    If rtbEncodeUnitCode.Focused Then rtb_Leave(rtbEncodeUnitCode, New System.EventArgs) 'assume leave will definitely occur
                    If rtbEncodeUnitCode.Text = "" Then 'found error
                        msgtext = "DTMF Unit code must be entered. "
                        msgtitle = "DTMF Form Error"
                        rtn = MessageBox.Show(msgtext & _
                            "Select ""Abort"" to exit without saving changes, ""Retry"" to return to editing, or ""Ignore"" to continue and save the changes.", _
                            msgtitle, MessageBoxButtons.AbortRetryIgnore, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                        If rtn = DialogResult.Ignore Then
                            Temp_RadioData.EncodeInfo(SP).DTMF_Sel_NumDigits = Len(rtbEncodeUnitCode.Text)
                        Else
                            GoTo no_save
                        End If
                    Else 'no errors
                        'Save Unit code
                        Temp_RadioData.EncodeInfo(SP).DTMF_Sel_NumDigits = Len(rtbEncodeUnitCode.Text)
                        For i As Integer = 1 To Len(rtbEncodeUnitCode.Text)
                            'Where the number to pull from KeyPad is evaluated with this in a select case statement
                            Temp_RadioData.EncodeInfo(SP).DTMFSellData(i - 1) = InStr("0123456789ABCD*#", Mid(rtbEncodeUnitCode.Text, i, 1)) - 1
                        Next i
                    End If 'rtbEncodeUnitcode error
                End If 'current mode


            End If 'R_Series

        Else 'receive tab
            ' Any nonzero CheckState counts as True, so an Indeterminate box is saved the same as
            ' a checked one.
            Temp_RadioData.DecodeInfo(SP).Decod_w_Subtone = IIf(ChkDecod_w_Subtone.CheckState, True, False)
            Temp_RadioData.DecodeInfo(SP).GroupCall = IIf(chkGroupCall.CheckState, True, False)
            Temp_RadioData.DecodeInfo(SP).AllCall = IIf(chkAllCall.CheckState, True, False)
            Temp_RadioData.DecodeInfo(SP).SQ_Chan_Sel = IIf(chkSQ_Chan_Sel.CheckState, True, False)
            Temp_RadioData.DecodeInfo(SP).AutoReset = IIf(chkAutoReset.CheckState, True, False)

            ' The ring tone, transpond and monitor trip flags are stored before the unit code is
            ' checked. They keep their new values even when the user then picks Abort or Retry.
            If CurrentMode = 3 Then 'and SELCALL
                If rtbDecodeUnitCode.Focused Then rtb_Leave(rtbDecodeUnitCode, New System.EventArgs) 'Make sure leave event occurs
                ' DisRemindRing is updated only for firmware 37.13 or later. On older firmware it
                ' keeps whatever value it already had.
                If fwrev >= 37.13 Then DisRemindRing = chkDisableRingToneEnable.CheckState
                Temp_RadioData.DecodeInfo(SP).RingTone = IIf(chkRingToneEnable.CheckState, True, False)
                Temp_RadioData.DecodeInfo(SP).Xpond = IIf(chkTranspond.CheckState, True, False)
                Temp_RadioData.DecodeInfo(SP).MonTrip = IIf(chkMonTrip.CheckState, True, False)

                If rtbDecodeUnitCode.Text = "" Then 'found error
                    msgtext = "Selcall Unit code must be entered. "
                    msgtitle = "Selcall Form Error"
                    rtn = MessageBox.Show(msgtext & _
                        "Select ""Abort"" to exit without saving changes, ""Retry"" to return to editing, or ""Ignore"" to continue and save the changes.", _
                        msgtitle, MessageBoxButtons.AbortRetryIgnore, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                    If rtn = DialogResult.Ignore Then
                        Temp_RadioData.DecodeInfo(SP).DTMFSellDecode_NumDigits = Len(rtbDecodeUnitCode.Text)
                    Else
                        GoTo no_save
                    End If
                Else 'no errors
                    'Save Unit code
                    Temp_RadioData.DecodeInfo(SP).DTMFSellDecode_NumDigits = Len(rtbDecodeUnitCode.Text)
                    For i As Integer = 1 To Len(rtbDecodeUnitCode.Text)
                        Temp_RadioData.DecodeInfo(SP).DTMFSellDecodeData(i - 1) = hex2num(Mid(rtbDecodeUnitCode.Text, i, 1))
                    Next i
                End If

                ' Group and All Call codes are checked and saved only when their box is ticked.
                ' Otherwise the stored codes are left as they were.
                If chkGroupCall.Checked Then
                    'Leave-event problems...
                    If rtbGrpCall.Focused Then rtb_Leave(rtbGrpCall, New System.EventArgs) 'assume leave will definitely occur
                    If rtbGrpCall.Text = "" Then 'found error
                        msgtext = "Selcall Group Call code must be entered. "
                        msgtitle = "Selcall Form Error"
                        rtn = MessageBox.Show(msgtext & _
                            "Select ""Abort"" to exit without saving changes, ""Retry"" to return to editing, or ""Ignore"" to continue and save the changes.", _
                            msgtitle, MessageBoxButtons.AbortRetryIgnore, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                        If rtn = DialogResult.Ignore Then
                            Temp_RadioData.DecodeInfo(SP).DTMF_Group_NumDigits = Len(rtbGrpCall.Text)
                        Else
                            GoTo no_save
                        End If
                    Else 'no errors
                        'Save Group code
                        Temp_RadioData.DecodeInfo(SP).DTMF_Group_NumDigits = Len(rtbGrpCall.Text)
                        For i As Integer = 1 To Len(rtbGrpCall.Text)
                            Temp_RadioData.DecodeInfo(SP).DTMF_Group_Data(i - 1) = hex2num(Mid(rtbGrpCall.Text, i, 1))
                        Next i
                    End If 'Group

                End If 'chkGroupCall

                If chkAllCall.Checked Then
                    'Leave-event problems...
                    If rtbAllCall.Focused Then rtb_Leave(rtbAllCall, New System.EventArgs) 'assume leave will definitely occur
                    If rtbAllCall.Text = "" Then 'found error
                        msgtext = "Selcall All Call code must be entered. "
                        msgtitle = "Selcall Form Error"
                        rtn = MessageBox.Show(msgtext & _
                            "Select ""Abort"" to exit without saving changes, ""Retry"" to return to editing, or ""Ignore"" to continue and save the changes.", _
                            msgtitle, MessageBoxButtons.AbortRetryIgnore, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                        If rtn = DialogResult.Ignore Then
                            Temp_RadioData.DecodeInfo(SP).DTMF_All_NumDigits = Len(rtbAllCall.Text)
                        Else
                            GoTo no_save
                        End If
                    Else 'no errors
                        'Save All code
                        Temp_RadioData.DecodeInfo(SP).DTMF_All_NumDigits = Len(rtbAllCall.Text)
                        For i As Integer = 1 To Len(rtbAllCall.Text)
                            Temp_RadioData.DecodeInfo(SP).DTMF_All_Data(i - 1) = hex2num(Mid(rtbAllCall.Text, i, 1))
                        Next i
                    End If 'All

                End If

            ElseIf CurrentMode = 2 Then 'only DTMF
                ' The DTMF receive path sets the same ring, transpond and monitor trip fields as
                ' Selcall. Its codes are converted with the keypad list instead of hex2num.
                If fwrev >= 37.13 Then DisRemindRing = chkDisableRingToneEnable.CheckState
                Temp_RadioData.DecodeInfo(SP).RingTone = IIf(chkRingToneEnable.CheckState, True, False)
                Temp_RadioData.DecodeInfo(SP).Xpond = IIf(chkTranspond.CheckState, True, False)
                Temp_RadioData.DecodeInfo(SP).MonTrip = IIf(chkMonTrip.CheckState, True, False)

                'rtbDecodeunitcode can lose focus 
                If rtbDecodeUnitCode.Focused Then rtb_Leave(rtbDecodeUnitCode, New System.EventArgs) 'assume leave will definitely occur
                If rtbDecodeUnitCode.Text = "" Then 'found error
                    msgtext = "DTMF Unit code must be entered. "
                    msgtitle = "DTMF Form Error"
                    rtn = MessageBox.Show(msgtext & _
                        "Select ""Abort"" to exit without saving changes, ""Retry"" to return to editing, or ""Ignore"" to continue and save the changes.", _
                        msgtitle, MessageBoxButtons.AbortRetryIgnore, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                    ' On Ignore the text is empty, so this loop never runs and only a digit count
                    ' of 0 is stored. The effect is the same as the other Ignore branches.
                    If rtn = DialogResult.Ignore Then
                        'Save Unit code
                        Temp_RadioData.DecodeInfo(SP).DTMFSellDecode_NumDigits = Len(rtbDecodeUnitCode.Text)
                        For i As Integer = 1 To Len(rtbDecodeUnitCode.Text)
                            'Where the number to pull from KeyPad is evaluated with this in a select case statement
                            Temp_RadioData.DecodeInfo(SP).DTMFSellDecodeData(i - 1) = InStr("0123456789ABCD*#", Mid(rtbDecodeUnitCode.Text, i, 1)) - 1
                        Next i
                    Else
                        GoTo no_save
                    End If
                Else 'no errors
                    'Save Unit code
                    Temp_RadioData.DecodeInfo(SP).DTMFSellDecode_NumDigits = Len(rtbDecodeUnitCode.Text)
                    For i As Integer = 1 To Len(rtbDecodeUnitCode.Text)
                        'Where the number to pull from KeyPad is evaluated with this in a select case statement
                        Temp_RadioData.DecodeInfo(SP).DTMFSellDecodeData(i - 1) = InStr("0123456789ABCD*#", Mid(rtbDecodeUnitCode.Text, i, 1)) - 1
                    Next i
                End If

                ' The group code uses the same keypad positions as the unit code above, so '*' is
                ' stored as 14 and '#' as 15.
                If chkGroupCall.Checked Then
                    'Leave-event problems...
                    If rtbGrpCall.Focused Then rtb_Leave(rtbGrpCall, New System.EventArgs) 'assume leave will definitely occur
                    If rtbGrpCall.Text = "" Then 'found error
                        msgtext = "Selcall Group Call code must be entered. "
                        msgtitle = "Selcall Form Error"
                        rtn = MessageBox.Show(msgtext & _
                            "Select ""Abort"" to exit without saving changes, ""Retry"" to return to editing, or ""Ignore"" to continue and save the changes.", _
                            msgtitle, MessageBoxButtons.AbortRetryIgnore, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                        If rtn = DialogResult.Ignore Then
                            Temp_RadioData.DecodeInfo(SP).DTMF_Group_NumDigits = Len(rtbGrpCall.Text)
                        Else
                            GoTo no_save
                        End If
                    Else 'no errors
                        'Save Group code
                        Temp_RadioData.DecodeInfo(SP).DTMF_Group_NumDigits = Len(rtbGrpCall.Text)
                        For i As Integer = 1 To Len(rtbGrpCall.Text)
                            'Where the number to pull from KeyPad is evaluated with this in a select case statement
                            Temp_RadioData.DecodeInfo(SP).DTMF_Group_Data(i - 1) = InStr("0123456789ABCD*#", Mid(rtbGrpCall.Text, i, 1)) - 1
                        Next i
                    End If 'Group

                End If 'chkGroupCall

                If chkAllCall.Checked Then
                    'Leave-event problems...
                    If rtbAllCall.Focused Then rtb_Leave(rtbAllCall, New System.EventArgs) 'assume leave will definitely occur
                    If rtbAllCall.Text = "" Then 'found error
                        msgtext = "Selcall All Call code must be entered. "
                        msgtitle = "Selcall Form Error"
                        rtn = MessageBox.Show(msgtext & _
                            "Select ""Abort"" to exit without saving changes, ""Retry"" to return to editing, or ""Ignore"" to continue and save the changes.", _
                            msgtitle, MessageBoxButtons.AbortRetryIgnore, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                        If rtn = DialogResult.Ignore Then
                            Temp_RadioData.DecodeInfo(SP).DTMF_All_NumDigits = Len(rtbAllCall.Text)
                        Else
                            GoTo no_save
                        End If
                    Else 'no errors
                        'Save All code
                        Temp_RadioData.DecodeInfo(SP).DTMF_All_NumDigits = Len(rtbAllCall.Text)
                        For i As Integer = 1 To Len(rtbAllCall.Text)
                            'Where the number to pull from KeyPad is evaluated with this in a select case statement
                            Temp_RadioData.DecodeInfo(SP).DTMF_All_Data(i - 1) = InStr("0123456789ABCD*#", Mid(rtbAllCall.Text, i, 1)) - 1
                        Next i
                    End If 'All

                End If

            ElseIf CurrentMode = 1 Then '2-TONE
                'update receive structure with Decode Parameters
                Temp_RadioData.DecodeInfo(SP).DecodeTableNumber = cmb2ToneDecodeTable.SelectedIndex
                ' The 2-tone decode table index comes from the combo box's SelectedIndex, which is
                ' -1 when nothing is selected.
                If fwrev >= 37.13 Then DisRemindRing = chkDisableRingToneEnable.CheckState
                Temp_RadioData.DecodeInfo(SP).RingTone = IIf(chkRingToneEnable.CheckState, True, False)
                Temp_RadioData.DecodeInfo(SP).Xpond = IIf(chkTranspond.CheckState, True, False)
                Temp_RadioData.DecodeInfo(SP).MonTrip = IIf(chkMonTrip.CheckState, True, False)

                ' Unlike the encode side, this quotient is not rounded here. For example, 1024 Hz
                ' gives 2929.6875 before it is assigned to Tone1.
                If Val(rtbDecode1stTone.Text) <> 0 Then Temp_RadioData.DecodeInfo(SP).Tone1 = CSng(3 * (10 ^ 6)) / rtbDecode1stTone.Text

                If rtbDecode1stDur.Text <> "" Then
                    If Val(rtbDecode1stDur.Text) > 7.96 Then
                        Temp_RadioData.DecodeInfo(SP).Duration1 = CSng("7.96") * 32
                    Else
                        Temp_RadioData.DecodeInfo(SP).Duration1 = CDbl(rtbDecode1stDur.Text) * 32
                    End If
                End If

                If Val(rtbDecode2ndTone.Text) <> 0 Then Temp_RadioData.DecodeInfo(SP).Tone2 = CSng(3 * (10 ^ 6)) / rtbDecode2ndTone.Text

                If rtbDecode2ndDur.Text <> "" Then
                    If Val(rtbDecode2ndDur.Text) > 7.96 Then
                        Temp_RadioData.DecodeInfo(SP).Duration2 = CSng("7.96") * 32
                    Else
                        Temp_RadioData.DecodeInfo(SP).Duration2 = CDbl(rtbDecode2ndDur.Text) * 32
                    End If
                End If

                If chkAllCall.Checked And Val(rtbDecodeAllCallTone.Text) <> 0 Then Temp_RadioData.DecodeInfo(SP).ToneAll = CInt((3 * (10 ^ 6)) / rtbDecodeAllCallTone.Text)
                If (chkAllCall.Checked Or chkGroupCall.Checked) And rtbDecodeAllCallDur.Text <> "" Then
                    ' Here the cap is written directly as 255 (&HFF) instead of 7.96 * 32. A value
                    ' just below the cap, such as 7.9, gives 252.8. The duration is saved when
                    ' either Group Call or All Call is checked and its box is not empty.
                    If Val(rtbDecodeAllCallDur.Text) >= 7.96 Then
                        Temp_RadioData.DecodeInfo(SP).DurationAll = &HFF
                    Else
                        Temp_RadioData.DecodeInfo(SP).DurationAll = CDbl(rtbDecodeAllCallDur.Text) * 32
                    End If
                End If
            End If
        End If
        ' This line is reached only when every required code was entered or the user chose Ignore
        ' for each missing one.
        CommitPQCFormData = True
no_save:

    End Function

End Class
