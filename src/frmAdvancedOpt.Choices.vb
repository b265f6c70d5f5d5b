' Handles the click and selection events of the advanced-options form, keeping the decode and
' encode tone fields in step with their check boxes and table choices, and writing the edited
' settings back. Every handler reads from Temp_RadioData, and only cmdDone_Click assigns it to
' RadioData, so edits are discarded unless that step runs. The all-call and group-call handlers
' share one duration field backed by DecodeInfo(SP).DurationAll. Each handler therefore checks the
' other box before it disables or clears that field. Values are shown through frmMain's
' Conv2ToneFreq and Conv2ToneDuration and are checked with Range.CompareMinMaxSilent.
Partial Friend Class frmAdvancedOpt
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    Public WithEvents _lblMain_2 As System.Windows.Forms.Label
    Public WithEvents _LblUOM_0 As System.Windows.Forms.Label
    Public WithEvents chkAutoReset As System.Windows.Forms.CheckBox
    Public WithEvents chkSQ_Chan_Sel As System.Windows.Forms.CheckBox
#End Region

#Region "Control Events - Form Events"

    Private Sub chkAllCall_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkAllCall.Click
        ' CheckState is tested as a number: Unchecked (0) is False, while Checked and
        ' Indeterminate are both True.
        If chkAllCall.CheckState Then
            ' In modes 3 and 2 only rtbAllCall is enabled, and the decode tone and duration fields
            ' keep their current state.
            If CurrentMode = 3 Or CurrentMode = 2 Then
                rtbAllCall.Enabled = True
            Else
                lblDecodeAllCallTone1.Enabled = True
                rtbDecodeAllCallTone.Enabled = True
                lblDecodeAllCallTone2.Enabled = True
                lblDecodeAllCallTone3.Enabled = True
                rtbDecodeAllCallDur.Enabled = True
                lblDecodeAllCallTone4.Enabled = True
                ' A zero tone counts as unset, so the tone box keeps its existing text instead of
                ' showing a converted zero.
                If Temp_RadioData.DecodeInfo(SP).ToneAll Then
                    rtbDecodeAllCallTone.Text = frmMain.Conv2ToneFreq(RadioData.DecodeInfo(SP).ToneAll)
                    ' Only the range check's own effects on the box apply here, because its
                    ' Boolean result is not acted on, unlike in chkGroupCall_Click.
                    Range.CompareMinMaxSilent(rtbDecodeAllCallTone)
                End If
                rtbDecodeAllCallDur.Text = frmMain.Conv2ToneDuration(Temp_RadioData.DecodeInfo(SP).DurationAll)
                Range.CompareMinMaxSilent(rtbDecodeAllCallDur)
            End If
        Else
            rtbAllCall.Enabled = False
            lblDecodeAllCallTone1.Enabled = False
            rtbDecodeAllCallTone.Enabled = False
            lblDecodeAllCallTone2.Enabled = False
            ' The duration field also serves group call, so it is disabled and cleared only when
            ' group call is unchecked too.
            If (chkGroupCall.CheckState <> CheckState.Checked) Then
                lblDecodeAllCallTone3.Enabled = False
                rtbDecodeAllCallDur.Enabled = False
                rtbDecodeAllCallDur.Text = ""
                lblDecodeAllCallTone4.Enabled = False
            Else
                lblDecodeAllCallTone3.Enabled = True
                ' In modes 3 and 2 the label is enabled but the duration box stays disabled,
                ' matching the checked branch above.
                If CurrentMode <> 3 And CurrentMode <> 2 Then
                    rtbDecodeAllCallDur.Enabled = True
                    rtbDecodeAllCallDur.Text = frmMain.Conv2ToneDuration(Temp_RadioData.DecodeInfo(SP).DurationAll)
                    lblDecodeAllCallTone4.Enabled = True
                End If
            End If
            ' The all-call tone is cleared in both branches because no other option uses it.
            rtbDecodeAllCallTone.Text = ""
        End If

        ' Alignment is set again after the Text assignments, since replacing a rich text box's
        ' contents can drop its paragraph formatting.
        rtbDecodeAllCallTone.SelectionAlignment = HorizontalAlignment.Center
        rtbDecodeAllCallDur.SelectionAlignment = HorizontalAlignment.Center
    End Sub

    Private Sub chkGroupCall_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkGroupCall.Click
        If chkGroupCall.CheckState Then
            If CurrentMode = 3 Or CurrentMode = 2 Then
                rtbGrpCall.Enabled = True
            Else
                rtbDecodeAllCallDur.Enabled = True
                rtbGrpCall.Enabled = True
                rtbDecodeAllCallDur.Text = frmMain.Conv2ToneDuration(Temp_RadioData.DecodeInfo(SP).DurationAll)
                ' If the converted duration fails the range check, the user is told, DurationAll
                ' is reset to the raw value 128 in the working copy, and the field is refilled
                ' from it.
                If Not Range.CompareMinMaxSilent(rtbDecodeAllCallDur) Then
                    MsgBox("Group Call duration is out of range and is being reset.", , "Group Call Error")
                    Temp_RadioData.DecodeInfo(SP).DurationAll = 128
                    rtbDecodeAllCallDur.Text = frmMain.Conv2ToneDuration(Temp_RadioData.DecodeInfo(SP).DurationAll)
                End If
                lblDecodeAllCallTone3.Enabled = True
                lblDecodeAllCallTone4.Enabled = True
            End If
        Else
            rtbGrpCall.Enabled = False
            ' This mirrors the all-call handler: the shared duration field is cleared only when
            ' neither box is checked.
            If chkAllCall.CheckState = CheckState.Unchecked Then
                rtbDecodeAllCallDur.Enabled = False
                rtbDecodeAllCallDur.Text = ""
                lblDecodeAllCallTone3.Enabled = False
                lblDecodeAllCallTone4.Enabled = False
            End If
        End If

        rtbDecodeAllCallDur.SelectionAlignment = HorizontalAlignment.Center
    End Sub

    Private Sub cmbIDCode2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbIDCode2.SelectedIndexChanged
        Dim Index As Short = CShort(cmbIDCode2.SelectedIndex)

        ' Index 0 shows the EncodeInfo entry at SP and enables the secondary-tone panel for
        ' editing. Any other index n shows TwoToneTable entry n-1 and locks the panel; for
        ' example, index 3 shows TwoToneTable(2).
        If Index = 0 Then
            If Temp_RadioData.EncodeInfo(SP).Tone1 Then
                rtbEncode1stTone.Text = frmMain.Conv2ToneFreq(RadioData.EncodeInfo(SP).Tone1)
                Range.CompareMinMaxSilent(rtbEncode1stTone)
            End If
            If Temp_RadioData.EncodeInfo(SP).Tone2 Then
                rtbEncode2ndTone.Text = frmMain.Conv2ToneFreq(RadioData.EncodeInfo(SP).Tone2)
                Range.CompareMinMaxSilent(rtbEncode2ndTone)
            End If
            rtbEncode1stDur.Text = frmMain.Conv2ToneDuration(Temp_RadioData.EncodeInfo(SP).Duration1)
            rtbEncode2ndDur.Text = frmMain.Conv2ToneDuration(Temp_RadioData.EncodeInfo(SP).Duration2)

            pnlSecondaryTones.Enabled = True
        Else
            ' Table tones are rounded to one decimal instead of going through Conv2ToneFreq, so
            ' 1234.56 appears as 1234.6.
            rtbEncode1stTone.Text = CStr(Math.Round(Temp_RadioData.TwoToneTable(Index - 1).Tone1, 1))
            rtbEncode2ndTone.Text = CStr(Math.Round(Temp_RadioData.TwoToneTable(Index - 1).Tone2, 1))
            rtbEncode1stDur.Text = frmMain.Conv2ToneDuration(Temp_RadioData.TwoToneTable(Index - 1).Duration1)
            rtbEncode2ndDur.Text = frmMain.Conv2ToneDuration(Temp_RadioData.TwoToneTable(Index - 1).Duration2)

            pnlSecondaryTones.Enabled = False
        End If

        rtbEncode1stTone.SelectionAlignment = HorizontalAlignment.Center
        rtbEncode2ndTone.SelectionAlignment = HorizontalAlignment.Center
        rtbEncode1stDur.SelectionAlignment = HorizontalAlignment.Center
        rtbEncode2ndDur.SelectionAlignment = HorizontalAlignment.Center
    End Sub

    Private Sub cmb2ToneDecodeTable_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmb2ToneDecodeTable.SelectedIndexChanged
        Dim Index As Short = CShort(cmb2ToneDecodeTable.SelectedIndex)

        ' This uses the same split as cmbIDCode2_Click, applied to the decode fields and
        ' pnlPrimaryTones.
        If (Index = 0) Then
            If Temp_RadioData.DecodeInfo(SP).Tone1 Then
                rtbDecode1stTone.Text = frmMain.Conv2ToneFreq(RadioData.DecodeInfo(SP).Tone1)
                Range.CompareMinMaxSilent(rtbDecode1stTone)
            End If
            If Temp_RadioData.DecodeInfo(SP).Tone2 Then
                rtbDecode2ndTone.Text = frmMain.Conv2ToneFreq(RadioData.DecodeInfo(SP).Tone2)
                Range.CompareMinMaxSilent(rtbDecode2ndTone)
            End If

            rtbDecode1stDur.Text = frmMain.Conv2ToneDuration(RadioData.DecodeInfo(SP).Duration1)
            rtbDecode2ndDur.Text = frmMain.Conv2ToneDuration(RadioData.DecodeInfo(SP).Duration2)
            pnlPrimaryTones.Enabled = True
        Else
            rtbDecode1stTone.Text = CStr(Math.Round(Temp_RadioData.TwoToneTable(Index - 1).Tone1, 1))
            rtbDecode2ndTone.Text = CStr(Math.Round(Temp_RadioData.TwoToneTable(Index - 1).Tone2, 1))
            rtbDecode1stDur.Text = frmMain.Conv2ToneDuration(Temp_RadioData.TwoToneTable(Index - 1).Duration1)
            rtbDecode2ndDur.Text = frmMain.Conv2ToneDuration(Temp_RadioData.TwoToneTable(Index - 1).Duration2)

            pnlPrimaryTones.Enabled = False
        End If

        rtbDecode1stTone.SelectionAlignment = HorizontalAlignment.Center
        rtbDecode2ndTone.SelectionAlignment = HorizontalAlignment.Center
        rtbDecodeAllCallTone.SelectionAlignment = HorizontalAlignment.Center
        rtbDecode1stDur.SelectionAlignment = HorizontalAlignment.Center
        rtbDecode2ndDur.SelectionAlignment = HorizontalAlignment.Center
    End Sub

    Private Sub cmdDone_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDone.Click
        ' When CommitPQCFormData returns False, rtn decides the outcome. Ignore keeps the working
        ' copy anyway, Abort closes without saving it, and any other result leaves the form open
        ' for correction.
        If Not CommitPQCFormData() Then
            If rtn = Windows.Forms.DialogResult.Ignore Then
                RadioData = Temp_RadioData
            ElseIf rtn <> Windows.Forms.DialogResult.Abort Then
                Exit Sub
            End If
        Else
            ' On a successful commit RadioData takes the value of Temp_RadioData before the form
            ' closes.
            RadioData = Temp_RadioData
        End If
        ' The form is closed (it disposes itself in FormClosed) rather than given a DialogResult, so
        ' a caller cannot tell from the result whether the settings were saved.
        Me.Close()
    End Sub

#End Region

End Class
