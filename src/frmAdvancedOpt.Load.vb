' Fills the advanced paging options dialog for one channel from the shared RadioData, showing
' either the encode panel or the decode panel depending on frmConvChnl.Encode. On load,
' CurrentMode is taken from frmConvChnl's encode or decode mode. LoadToolTips then assigns
' RadioData to Temp_RadioData and attaches help text, and only after that does LoadPQCFormData
' read both to populate the controls, so that call order must be kept. Stored digit arrays become
' text by indexing a character string, and the nine stored two-tone entries are listed as codes 91
' to 99 after a custom entry. Out-of-range table numbers and over-long Selcall digit counts are
' corrected in RadioData itself while loading, and F1 or Alt+F4 are handled at form level.
Partial Friend Class frmAdvancedOpt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True once every control is populated. Any runtime error jumps to LoadFailed, which
    ''' ends the function without assigning a result, so it returns the default False and leaves the
    ''' controls partly filled.
    ''' </summary>
    Private Function LoadPQCFormData() As Boolean
        On Error GoTo LoadFailed

        Dim tone1 As String
        Dim dur1 As String
        Dim tone2 As String
        Dim dur2 As String
        Dim k As Short


        ' SP indexes EncodeInfo and DecodeInfo for the one-based chanselect, so chanselect 5 reads
        ' element 4.
        SP = chanselect - 1  'array starts at 0

        lblModel.Text = "Model:  " & ModelDescription
        ' Reads Temp_RadioData, which LoadToolTips assigns, so LoadToolTips has to run before this
        ' method for the customer ID to come from the current RadioData.
        lblCustID.Text = "Customer ID:  " & Temp_RadioData.UserPrefs.EECust
        ' Both lists are cleared because the loops below insert at fixed indexes 0 to 9. Without
        ' clearing, a reload would leave the earlier ten entries behind the new ones.
        cmb2ToneDecodeTable.Items.Clear()
        cmbIDCode2.Items.Clear()

        rtbDecodeUnitCode.MaxLength = 7 'for Decode Unit Address


        ' Only one side is loaded and shown: the encode panel reads EncodeInfo, the decode panel
        ' reads DecodeInfo, and the other panel is hidden.
        If frmConvChnl.Encode Then 'encode

            Me.Text = "Channel " & chanselect.ToString & " Paging Encode Settings"


            pnlEncode.Visible = True
            pnlDecode.Visible = False

            ' CurrentMode numbering depends on the series. Here 3 is Selcall, 2 is DTMF and 1 is
            ' two-tone, while the R series branch uses 2 for Selcall and 1 for DTMF and has no
            ' two-tone panel.
            If R_Series = False Then
                pnl2Tone.Visible = True
                lbl2Tone_Encode.Visible = True

                If CurrentMode = 3 Then 'Selcall
                    lblDTMF_Encode.Text = "Selcall"
                    pnlDTMF_Encode.Enabled = True
                    pnl2Tone.Enabled = False

                    temp = ""
                    ' Caps the digit count at 7 in RadioData itself, so the loop below reads at
                    ' most DTMFSellData(0) to DTMFSellData(6), and the stored count stays changed
                    ' afterwards.
                    If RadioData.EncodeInfo(SP).DTMF_Sel_NumDigits > 7 Then
                        RadioData.EncodeInfo(SP).DTMF_Sel_NumDigits = 7
                    End If
                    For k = 0 To RadioData.EncodeInfo(SP).DTMF_Sel_NumDigits - 1
                        ' Each stored value indexes the character string, and Mid is one-based,
                        ' hence the +1. Example: value 0 gives "0", value 10 gives "A" and value
                        ' 13 gives "D".
                        temp = temp & Mid("0123456789ABCD", RadioData.EncodeInfo(SP).DTMFSellData(k) + 1, 1)
                    Next
                    rtbEncodeUnitCode.Text = temp
                    rtbEncodeUnitCode.SelectionAlignment = HorizontalAlignment.Center

                ElseIf CurrentMode = 2 Then 'DTMF
                    lblDTMF_Encode.Text = "DTMF"
                    pnlDTMF_Encode.Enabled = True
                    pnl2Tone.Enabled = False

                    temp = ""
                    ' The encode box is widened to 9 characters only when fwrev is at least 37.06.
                    ' Otherwise its MaxLength is left unchanged, and the label tells the user the
                    ' matching digit range.
                    If fwrev >= 37.06 Then
                        rtbEncodeUnitCode.MaxLength = 9
                        lblSecUnit.Text = "3-9 digit Encode String"
                    Else
                        lblSecUnit.Text = "3-7 digit Encode String"
                    End If
                    For k = 0 To RadioData.EncodeInfo(SP).DTMF_Sel_NumDigits - 1
                        ' The DTMF string adds * and # after D, so 14 maps to "*" and 15 to "#". A
                        ' stored sequence 1, 2, 14 shows as "12*".
                        temp = temp & Mid("0123456789ABCD*#", RadioData.EncodeInfo(SP).DTMFSellData(k) + 1, 1)
                    Next
                    rtbEncodeUnitCode.Text = temp
                    rtbEncodeUnitCode.SelectionAlignment = HorizontalAlignment.Center

                ElseIf CurrentMode = 1 Then  'Two tone

                    pnlDTMF_Encode.Enabled = False
                    pnl2Tone.Enabled = True

                    ' Putting custom at index 0 makes the list index equal the stored TwoToneTable
                    ' number: 0 is custom and 1 to 9 are the preset codes.
                    cmbIDCode2.Items.Insert(0, "custom")

                    For k = 0 To 8

                        ' Tones are rounded to one decimal, and durations are stored counts
                        ' divided by 32, rounded to two places. Example: Tone1 800.04 and
                        ' Duration1 16 give "800.0 Hz" and "0.5 Sec".
                        tone1 = "    " & FormatNumber(Math.Round(RadioData.TwoToneTable(k).Tone1, 1), 1) & " Hz"
                        dur1 = "  " & Math.Round(RadioData.TwoToneTable(k).Duration1 / 32, 2) & " Sec"
                        tone2 = "    " & FormatNumber(Math.Round(RadioData.TwoToneTable(k).Tone2, 1), 1) & " Hz"
                        dur2 = "  " & Math.Round(RadioData.TwoToneTable(k).Duration2 / 32, 2) & " Sec"
                        ' Entry k is inserted at k + 1 and labelled k + 91. Table entry 0
                        ' therefore appears as code 91 at index 1, and entry 8 as code 99 at index
                        ' 9.
                        cmbIDCode2.Items.Insert(k + 1, (k + 91) & tone1 & dur1 & tone2 & dur2)
                    Next

                    ' A number above 9 has no list entry, and setting SelectedIndex past the last
                    ' entry would raise an error and end the load through LoadFailed. The value is
                    ' rewritten to 1 in RadioData before it is used.
                    If RadioData.EncodeInfo(SP).TwoToneTable > 9 Then
                        'ERROR!, Table number is wrong
                        MsgBox("Encode Table number is out of range. The table number is being set to 1.",, "Encode Table Error!")
                        RadioData.EncodeInfo(SP).TwoToneTable = 1
                    End If
                    cmbIDCode2.SelectedIndex = RadioData.EncodeInfo(SP).TwoToneTable
                End If

            Else 'R Series
                'disable the 2-ToneSeq fields
                pnl2Tone.Visible = False
                lbl2Tone_Encode.Visible = False

                ' In this branch 2 fills the code with the Selcall string and 1 with the DTMF
                ' string; any other CurrentMode leaves the encode code box as it was.
                If CurrentMode = 2 Then  'Selcall
                    lblDTMF_Encode.Text = "Selcall"
                    pnlDTMF_Encode.Enabled = True
                    pnl2Tone.Enabled = False

                    temp = ""
                    For k = 0 To RadioData.EncodeInfo(SP).DTMF_Sel_NumDigits - 1
                        temp = temp & Mid("0123456789ABCD", RadioData.EncodeInfo(SP).DTMFSellData(k) + 1, 1)
                    Next
                    rtbEncodeUnitCode.Text = temp
                    rtbEncodeUnitCode.SelectionAlignment = HorizontalAlignment.Center

                ElseIf CurrentMode = 1 Then  'DTMF
                    lblDTMF_Encode.Text = "DTMF"
                    pnlDTMF_Encode.Enabled = True
                    pnl2Tone.Enabled = False

                    temp = ""
                    For k = 0 To RadioData.EncodeInfo(SP).DTMF_Sel_NumDigits - 1
                        temp = temp & Mid("0123456789ABCD*#", RadioData.EncodeInfo(SP).DTMFSellData(k) + 1, 1)
                    Next
                    rtbEncodeUnitCode.Text = temp
                    rtbEncodeUnitCode.SelectionAlignment = HorizontalAlignment.Center
                End If
            End If

        Else  'Decode


            Me.Text = "Channel " & chanselect.ToString & " Paging Decode Settings"


            pnlEncode.Visible = False
            pnlDecode.Visible = True

            'clear 2 tone sources
            rtbDecode1stTone.Text = ""
            ' These tone and duration boxes are emptied on every decode load, and none of the
            ' branches below refills them, so they always start blank here.
            rtbDecode1stDur.Text = ""
            rtbDecode2ndTone.Text = ""
            rtbDecode2ndDur.Text = ""

            'clear All Call
            rtbDecodeAllCallTone.Text = ""
            rtbDecodeAllCallDur.Text = ""

            If CurrentMode = 3 Then 'Selcall

                lblDTMFDecode2.Text = "Selcall"
                pnlDTMFDecode1.Enabled = True
                pnl2ToneDecode1.Enabled = False

                ' IIf returns 1 or 0, which become Checked or Unchecked, so each Boolean flag in
                ' DecodeInfo maps onto one box. The same mapping is repeated in each decode
                ' branch.
                chkRingToneEnable.CheckState = IIf(RadioData.DecodeInfo(SP).RingTone, 1, 0)

                ' The reminder ring option is offered only when fwrev is at least 37.13 and ring
                ' tone is checked; it then takes DisRemindRing. Example: fwrev 37.10 with ring
                ' tone on still leaves it disabled and unchecked.
                If fwrev >= 37.13 Then
                    If chkRingToneEnable.Checked = True Then
                        chkDisableRingToneEnable.Enabled = True
                        chkDisableRingToneEnable.Checked = DisRemindRing 'disable ring tone
                    Else
                        chkDisableRingToneEnable.Enabled = False
                        chkDisableRingToneEnable.Checked = False 'disable ring tone
                    End If
                Else
                    chkDisableRingToneEnable.Enabled = False
                    chkDisableRingToneEnable.Checked = False 'disable ring tone
                End If

                chkTranspond.CheckState = IIf(RadioData.DecodeInfo(SP).Xpond, 1, 0)
                ChkDecod_w_Subtone.CheckState = IIf(RadioData.DecodeInfo(SP).Decod_w_Subtone, 1, 0)
                chkMonTrip.CheckState = IIf(RadioData.DecodeInfo(SP).MonTrip, 1, 0)
                chkGroupCall.CheckState = IIf(RadioData.DecodeInfo(SP).GroupCall, 1, 0)
                chkAllCall.CheckState = IIf(RadioData.DecodeInfo(SP).AllCall, 1, 0)

                chkSQ_Chan_Sel.CheckState = IIf(RadioData.DecodeInfo(SP).SQ_Chan_Sel, 1, 0)
                chkAutoReset.CheckState = IIf(RadioData.DecodeInfo(SP).AutoReset, 1, 0)


                temp = ""
                ' Builds the unit code from the stored digit count with the Selcall string, so
                ' stored values run 0 to 13 for "0" to "D".
                For k = 0 To RadioData.DecodeInfo(SP).DTMFSellDecode_NumDigits - 1
                    temp = temp & Mid("0123456789ABCD", RadioData.DecodeInfo(SP).DTMFSellDecodeData(k) + 1, 1)
                Next
                rtbDecodeUnitCode.Text = temp
                rtbDecodeUnitCode.SelectionAlignment = HorizontalAlignment.Center


                'Group call
                temp = ""
                ' The Group and All Call strings are built only when their boxes, just set from
                ' DecodeInfo, are checked. temp is reset after each so the next string starts
                ' empty.
                If chkGroupCall.Checked Then
                    For k = 0 To RadioData.DecodeInfo(SP).DTMF_Group_NumDigits - 1
                        temp = temp & Mid("0123456789ABCD", RadioData.DecodeInfo(SP).DTMF_Group_Data(k) + 1, 1)
                    Next
                    rtbGrpCall.Text = temp
                    rtbGrpCall.SelectionAlignment = HorizontalAlignment.Center
                    temp = ""
                End If
                If chkAllCall.Checked Then
                    For k = 0 To RadioData.DecodeInfo(SP).DTMF_All_NumDigits - 1
                        temp = temp & Mid("0123456789ABCD", RadioData.DecodeInfo(SP).DTMF_All_Data(k) + 1, 1)
                    Next
                    rtbAllCall.Text = temp
                    rtbAllCall.SelectionAlignment = HorizontalAlignment.Center

                    temp = ""
                End If

            ElseIf CurrentMode = 2 Then  'DTMF

                lblDTMFDecode2.Text = "DTMF"
                pnlDTMFDecode1.Enabled = True
                pnl2ToneDecode1.Enabled = False

                ' This branch matches the Selcall branch except that its lookup string includes *
                ' and #, so stored values 14 and 15 can appear in the unit, group and all-call
                ' codes.
                chkRingToneEnable.CheckState = IIf(RadioData.DecodeInfo(SP).RingTone, 1, 0)

                If fwrev >= 37.13 Then
                    If chkRingToneEnable.Checked = True Then
                        chkDisableRingToneEnable.Enabled = True
                        chkDisableRingToneEnable.Checked = DisRemindRing 'disable ring tone
                    Else
                        chkDisableRingToneEnable.Enabled = False
                        chkDisableRingToneEnable.Checked = False 'disable ring tone
                    End If
                Else
                    chkDisableRingToneEnable.Enabled = False
                    chkDisableRingToneEnable.Checked = False 'disable ring tone
                End If

                chkTranspond.CheckState = IIf(RadioData.DecodeInfo(SP).Xpond, 1, 0)
                ChkDecod_w_Subtone.CheckState = IIf(RadioData.DecodeInfo(SP).Decod_w_Subtone, 1, 0)
                chkMonTrip.CheckState = IIf(RadioData.DecodeInfo(SP).MonTrip, 1, 0)
                chkGroupCall.CheckState = IIf(RadioData.DecodeInfo(SP).GroupCall, 1, 0)
                chkAllCall.CheckState = IIf(RadioData.DecodeInfo(SP).AllCall, 1, 0)

                chkSQ_Chan_Sel.CheckState = IIf(RadioData.DecodeInfo(SP).SQ_Chan_Sel, 1, 0)
                chkAutoReset.CheckState = IIf(RadioData.DecodeInfo(SP).AutoReset, 1, 0)

                temp = ""
                For k = 0 To RadioData.DecodeInfo(SP).DTMFSellDecode_NumDigits - 1
                    temp = temp & Mid("0123456789ABCD*#", RadioData.DecodeInfo(SP).DTMFSellDecodeData(k) + 1, 1)
                Next
                rtbDecodeUnitCode.Text = temp
                rtbDecodeUnitCode.SelectionAlignment = HorizontalAlignment.Center

                'Group call
                temp = ""
                If chkGroupCall.Checked = True Then
                    For k = 0 To RadioData.DecodeInfo(SP).DTMF_Group_NumDigits - 1
                        temp = temp & Mid("0123456789ABCD*#", RadioData.DecodeInfo(SP).DTMF_Group_Data(k) + 1, 1)
                    Next
                    rtbGrpCall.Text = temp
                    rtbGrpCall.SelectionAlignment = HorizontalAlignment.Center
                    temp = ""
                End If

                If chkAllCall.Checked = True Then
                    For k = 0 To RadioData.DecodeInfo(SP).DTMF_All_NumDigits - 1
                        temp = temp & Mid("0123456789ABCD*#", RadioData.DecodeInfo(SP).DTMF_All_Data(k) + 1, 1)
                    Next
                    rtbAllCall.Text = temp
                    rtbAllCall.SelectionAlignment = HorizontalAlignment.Center
                    temp = ""
                End If

            ElseIf CurrentMode = 1 Then  'Two tone Codes

                ' Inserted first so the preset codes land at indexes 1 to 9 and match
                ' DecodeTableNumber directly.
                cmb2ToneDecodeTable.Items.Insert(0, "custom")

                chkRingToneEnable.CheckState = IIf(RadioData.DecodeInfo(SP).RingTone, 1, 0)

                If fwrev >= 37.13 Then
                    If chkRingToneEnable.Checked = True Then
                        chkDisableRingToneEnable.Enabled = True
                        chkDisableRingToneEnable.Checked = DisRemindRing 'disable ring tone
                    Else
                        chkDisableRingToneEnable.Enabled = False
                        chkDisableRingToneEnable.Checked = False 'disable ring tone
                    End If
                Else
                    chkDisableRingToneEnable.Enabled = False
                    chkDisableRingToneEnable.Checked = False 'disable ring tone
                End If

                chkTranspond.CheckState = IIf(RadioData.DecodeInfo(SP).Xpond, 1, 0)
                ChkDecod_w_Subtone.CheckState = IIf(RadioData.DecodeInfo(SP).Decod_w_Subtone, 1, 0)
                chkMonTrip.CheckState = IIf(RadioData.DecodeInfo(SP).MonTrip, 1, 0)
                chkGroupCall.CheckState = IIf(RadioData.DecodeInfo(SP).GroupCall, 1, 0)
                chkAllCall.CheckState = IIf(RadioData.DecodeInfo(SP).AllCall, 1, 0)

                chkSQ_Chan_Sel.CheckState = IIf(RadioData.DecodeInfo(SP).SQ_Chan_Sel, 1, 0)
                chkAutoReset.CheckState = IIf(RadioData.DecodeInfo(SP).AutoReset, 1, 0)


                ' Uses the same label format and code numbering as the encode list, reading the
                ' same RadioData.TwoToneTable entries.
                For k = 0 To 8

                    tone1 = "    " & FormatNumber(Math.Round(RadioData.TwoToneTable(k).Tone1, 1), 1) & " Hz"
                    dur1 = "  " & Math.Round(RadioData.TwoToneTable(k).Duration1 / 32, 2) & " Sec"
                    tone2 = "    " & FormatNumber(Math.Round(RadioData.TwoToneTable(k).Tone2, 1), 1) & " Hz"
                    dur2 = "  " & Math.Round(RadioData.TwoToneTable(k).Duration2 / 32, 2) & " Sec"
                    cmb2ToneDecodeTable.Items.Insert(k + 1, (k + 91) & tone1 & dur1 & tone2 & dur2)

                Next

                ' In two-tone mode the DTMF or Selcall decode panel is disabled and the two-tone
                ' table panel is enabled, the reverse of the other two decode branches.
                pnlDTMFDecode1.Enabled = False
                pnl2ToneDecode1.Enabled = True

                ' The stored table number is used directly as the list index. 0 is "custom" and 1
                ' to 9 are codes 91 to 99. As on the encode side, a value above 9 is replaced by 1
                ' in RadioData itself.
                If RadioData.DecodeInfo(SP).DecodeTableNumber > 9 Then
                    MsgBox("Decode Table number is out of range. The table number is being set to 1.",, "Decode Table Error!")
                    RadioData.DecodeInfo(SP).DecodeTableNumber = 1
                End If
                cmb2ToneDecodeTable.SelectedIndex = RadioData.DecodeInfo(SP).DecodeTableNumber

            End If




            ' Runs for every decode mode, including any CurrentMode value that matches none of the
            ' branches above.
            rtbResetTime.Text = RadioData.UserPrefs.ResetTime.ToString
            rtbResetTime.SelectionAlignment = HorizontalAlignment.Center

            '3.07.02 Group code and All Call are not enabled when switching channels
            Call chkAllCall_Click(chkAllCall, New System.EventArgs())
            ' Calls the two checkbox handlers directly with a new EventArgs after the check states
            ' and code text are set, so whatever they derive from those boxes sees the loaded
            ' values.
            Call chkGroupCall_Click(chkGroupCall, New System.EventArgs())

        End If

        Return True

    ' Reached only through On Error. Because no result has been assigned, the function returns
    ' False.
    LoadFailed:


    End Function


    ''' <summary>
    ''' Releases the form and its controls once it has closed.
    ''' </summary>
    Private Sub frmAdvancedOpt_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dispose()
    End Sub


    Private Sub frmAdvancedOpt_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load


        ' CurrentMode must be set before LoadToolTips, which chooses the unit-code help text from
        ' it, and before LoadPQCFormData, which branches on it.
        If frmConvChnl.Encode Then
            CurrentMode = frmConvChnl.EncodeMode
        Else
            CurrentMode = frmConvChnl.DecodeMode
        End If

        ' Besides the tips, this assigns Temp_RadioData, which LoadPQCFormData reads for the
        ' customer ID, so it must come first.
        LoadToolTips()

        ' The Boolean result is not checked, so a failed load still shows the form with whatever
        ' was filled in before the error.
        LoadPQCFormData()

        'set focus to Done button
        cmdDone.Focus()

        ' Ensure the form is on top.
        Show()
        Activate()

    End Sub


    ''' <summary>
    ''' Attaches help text through ToolTip1, often sharing one text between matching encode and
    ''' decode controls. Its first step also assigns RadioData to Temp_RadioData, which the data
    ''' loader relies on.
    ''' </summary>
    Private Sub LoadToolTips()
        Dim tipText As String

        Temp_RadioData = RadioData

        tipText = "Nine predetermined 2-tone codes are preprogrammed into the unit and numbered." & vbNewLine & _
                "These nine codes are supported by other Ralredor radio products which have 2-tone" & vbNewLine & _
                "signaling as an option."
        ToolTip1.SetToolTip(cmb2ToneDecodeTable, tipText)
        ToolTip1.SetToolTip(cmbIDCode2, tipText)

        tipText = "The 1st tone of the 2-tone sequence can be programmed to any audio frequency between" & _
                vbNewLine & "300 and 1500 Hz with 1 Hz resolution. In addition, its minimum on time for decoding" & vbNewLine & _
                "can be programmed from .25 to 8 seconds."
        ToolTip1.SetToolTip(rtbDecode1stTone, tipText)
        ToolTip1.SetToolTip(rtbEncode1stTone, tipText)
        ToolTip1.SetToolTip(rtbDecode1stDur, tipText)
        ToolTip1.SetToolTip(rtbEncode1stDur, tipText)

        tipText = "The 2nd tone of the 2-tone sequence can be programmed to any audio frequency between" & _
                vbNewLine & "300 and 1500 Hz with 1 Hz resolution. In addition, its minimum on time for decoding" & vbNewLine & _
                "can be programmed from .25 to 8 seconds."
        ToolTip1.SetToolTip(rtbDecode2ndTone, tipText)
        ToolTip1.SetToolTip(rtbEncode2ndTone, tipText)
        ToolTip1.SetToolTip(rtbDecode2ndDur, tipText)
        ToolTip1.SetToolTip(rtbEncode2ndDur, tipText)

        tipText = "The All Call tone (all units respond) can be programmed to any frequency between 300" & _
                vbNewLine & "and 1500 Hz. In addition, its minimum on time for decoding can be programmed from" & vbNewLine & _
                ".25 to 8 seconds."
        ToolTip1.SetToolTip(rtbDecodeAllCallTone, tipText)
        ToolTip1.SetToolTip(rtbDecodeAllCallDur, tipText)

        tipText = "A telephone type ring sound will be emitted by the speaker when the programmed Decode" & vbNewLine & _
        "code, the Group Call code, or All Call code is received."
        ToolTip1.SetToolTip(chkRingToneEnable, tipText)


        tipText = "The unit transmits an acknowledgement tone back to the originating unit when the" & vbNewLine & _
         "programmed Decode, Group, or All Call code is received. This allows the radio" & vbNewLine & _
         "transmitting the code to know that the code was successfully received."
        ToolTip1.SetToolTip(chkTranspond, tipText)

        tipText = "Successful decode is recognized when the first tone of the two tone pair is received" & vbNewLine & _
             "for the All Call duration. If this option is selected, the All Call time must be" & vbNewLine & _
             "longer than the 1st Tone time."
        ToolTip1.SetToolTip(chkGroupCall, tipText)

        tipText = "When the programmed tone is decoded, the unit's squelch mode is switched to carrier-only" & vbNewLine & _
                "i.e. no squelch signaling tone/code is necessary to receive a signal. The unit stays in" & vbNewLine & _
                "carrier-only mode until the Reset Time expires or the PTT button is depressed, then it" & vbNewLine & _
                "reverts to its normal programmed squelch mode"
        ToolTip1.SetToolTip(chkMonTrip, tipText)

        tipText = "Checking this box will enable All Call tone decode."
        ToolTip1.SetToolTip(chkAllCall, tipText)

        tipText = "The unit transmits an acknowledgement tone back to the originating unit when the the" & vbNewLine & _
          "Turn Off Code, or the GateGuard Off Code is received. This allows the radio transmitting" & vbNewLine & _
          "the code to know that the code was successfully received."
        ToolTip1.SetToolTip(ChkTranspondTurnOff, tipText)

        tipText = "Checking this box will disable the Reminder Ring Tone."
        ToolTip1.SetToolTip(chkDisableRingToneEnable, tipText)

        tipText = "Checking this box will enable Inband Decode w/Subtone."
        ToolTip1.SetToolTip(ChkDecod_w_Subtone, tipText)

        ' The encode unit-code tip depends on CurrentMode and fwrev. Mode 3 gets the 3 to 7
        ' ID-code text, and other modes get 3 to 9 codes when fwrev is at least 37.06, otherwise 3
        ' to 7.
        If CurrentMode = 3 Then 'Selcall
            tipText = "When this field is filled in with ID codes (0-9, A, B, C, D) the sequence of 3 to 7 codes will" & vbNewLine & _
            "decoded at the beginning of each transmission."
        Else  'DTMF or 2 Tone
            If fwrev >= 37.06 Then
                tipText = "When this field is filled in with DTMF codes (0-9,# ,* ,A ,B ,C ,D) the sequence of 3 to 9 codes" & vbNewLine & "will be decoded at the beginning of each transmission."
            Else
                tipText = "When this field is filled in with DTMF codes (0-9,# ,* ,A ,B ,C ,D) the sequence of 3 to 7 codes" & vbNewLine & "will be decoded at the beginning of each transmission."
            End If
        End If
        ToolTip1.SetToolTip(rtbEncodeUnitCode, tipText)

        ' The same mode and fwrev test picks the decode text, which is then shared by the unit
        ' code, Group Call and All Call boxes.
        If CurrentMode = 3 Then 'Selcall
            tipText = "When this field is filled in with ID codes (0-9, A, B, C, D) the sequence of 3 to 7 codes will " & vbNewLine & _
            "decoded at the beginning of each transmission."
        Else  'DTMF or 2 Tone
            If fwrev >= 37.06 Then
                tipText = "When this field is filled in with DTMF codes (0-9,# ,* ,A ,B ,C ,D) the sequence of 3 to 9 codes" & vbNewLine & "will be decoded at the beginning of each transmission."
            Else
                tipText = "When this field is filled in with DTMF codes (0-9,# ,* ,A ,B ,C ,D) the sequence of 3 to 7 codes" & vbNewLine & "will be decoded at the beginning of each transmission."
            End If
        End If

        ToolTip1.SetToolTip(rtbDecodeUnitCode, tipText)
        ToolTip1.SetToolTip(rtbGrpCall, tipText)
        ToolTip1.SetToolTip(rtbAllCall, tipText)

        tipText = "When selected, the radio will be set to Paging Decode mode any time the channel is selected."
        ToolTip1.SetToolTip(chkSQ_Chan_Sel, tipText)

        tipText = "When selected, the radio will be set to Paging Decode mode after a period of inactivity" & vbNewLine & _
        "greater than the Decode Reset Time."
        ToolTip1.SetToolTip(chkAutoReset, tipText)

        tipText = "Sets the length of time the radio can go with no activity before Auto Reset places it into" & vbNewLine & _
        "Paging Decode mode. If Monitor Trip is set, the radio will only remain in Monitor mode for" & vbNewLine & _
        "the Reset Time if the page is not answered."
        ToolTip1.SetToolTip(rtbResetTime, tipText)


    End Sub


    ''' <summary>
    ''' F1 opens help by simulating a click on the main form's help menu. Alt+F4 calls Close, which
    ''' raises FormClosed and its Dispose.
    ''' </summary>
    Private Sub frmAdvancedOpt_KeyDown(ByVal Sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyValue = Keys.F1 Then
            frmMain.menuHelp.PerformClick()

        ElseIf (e.Alt And e.KeyValue = Keys.F4) Then
            Me.Close()
        End If
    End Sub


End Class
