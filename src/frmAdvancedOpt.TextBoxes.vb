Partial Class frmAdvancedOpt
    Inherits System.Windows.Forms.Form

    Public WithEvents chkDisableRingToneEnable As System.Windows.Forms.CheckBox

    Private Sub rtb_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtbDecode1stTone.Enter, rtbDecode2ndTone.Enter, _
    rtbDecodeAllCallTone.Enter, rtbEncode1stTone.Enter, rtbEncode2ndTone.Enter, rtbDecodeAllCallDur.Enter, rtbDecode2ndDur.Enter, rtbDecode1stDur.Enter, _
    rtbEncode2ndDur.Enter, rtbEncode1stDur.Enter, rtbDecodeUnitCode.Enter, rtbAllCall.Enter, rtbGrpCall.Enter, rtbEncodeUnitCode.Enter, _
    rtbDigitalSecondary.Enter, rtbDigitalPrimary.Enter, rtbResetTime.Enter
        With sender
            .ForeColor = System.Drawing.Color.Black
            ' The real MaxLength is kept here because pressing Enter shrinks it to the current
            ' text length.
            MyLength = .MaxLength
            ' OldValue is what Escape brings back, and what a failed range check reverts to.
            OldValue = .Text
            .SelectionAlignment = HorizontalAlignment.Center
        End With
    End Sub

    Private Sub rtb_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbDecode1stTone.KeyDown, rtbDecode2ndTone.KeyDown, _
    rtbDecodeAllCallTone.KeyDown, rtbEncode1stTone.KeyDown, rtbEncode2ndTone.KeyDown, rtbDecodeAllCallDur.KeyDown, rtbDecode2ndDur.KeyDown, rtbDecode1stDur.KeyDown, _
    rtbEncode2ndDur.KeyDown, rtbEncode1stDur.KeyDown, rtbDecodeUnitCode.KeyDown, rtbAllCall.KeyDown, rtbGrpCall.KeyDown, rtbEncodeUnitCode.KeyDown, _
    rtbDigitalSecondary.KeyDown, rtbDigitalPrimary.KeyDown, rtbResetTime.KeyDown
        MyLength = sender.MaxLength
        ' On Enter set Maxlength to text length so that autoscroll does not occur when entering text in the middle of the string
        If e.KeyCode = Keys.Enter Then sender.MaxLength = sender.TextLength
    End Sub

    Private Sub rtb_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbDecode1stTone.KeyPress, rtbDecode2ndTone.KeyPress, _
    rtbDecodeAllCallTone.KeyPress, rtbEncode1stTone.KeyPress, rtbEncode2ndTone.KeyPress, rtbDecodeAllCallDur.KeyPress, rtbDecode2ndDur.KeyPress, rtbDecode1stDur.KeyPress, _
    rtbEncode2ndDur.KeyPress, rtbEncode1stDur.KeyPress, rtbDecodeUnitCode.KeyPress, rtbAllCall.KeyPress, rtbGrpCall.KeyPress, rtbEncodeUnitCode.KeyPress, _
    rtbDigitalSecondary.KeyPress, rtbDigitalPrimary.KeyPress, rtbResetTime.KeyPress
        Select Case e.KeyChar
            ' Backspace is left out of the filter so that deleting still works.
            Case Chr(Keys.Back)

            Case Chr(Keys.Escape)   ' Escape restores old value
                sender.text = OldValue

            Case Chr(Keys.Space)
                sender.text = ""    ' Change "Space" to Null String
                e.KeyChar = ""

            Case Chr(Keys.Enter)
                e.Handled = True
                If sender.text = vbCr Or sender.text = vbLf Then
                    sender.text = "0"   ' A box holding only a line break becomes "0" rather than staying blank
                End If

                e.KeyChar = ""
                ' MaxLength must be restored before the Leave checks run on this box.
                sender.MaxLength = MyLength

                ' Enter runs the same checks as leaving the box, but focus stays here. The checked
                ' text then becomes the value that Escape restores.
                rtb_Leave(sender, New System.EventArgs)
                OldValue = sender.text

            Case Else                   ' Test for alpha or unwanted characters
                Dim ControlName = sender.name
                ' Code boxes take digits and A to D in uppercase. The * and # keys are allowed
                ' only when CurrentMode is 2.
                If ControlName = "rtbEncodeUnitCode" OrElse ControlName = "rtbDecodeUnitCode" OrElse ControlName = "rtbGrpCall" OrElse ControlName = "rtbAllCall" Then
                    e.KeyChar = UCase(e.KeyChar)    ' generate uppercase characters for alphas
                    If CurrentMode = 2 Then
                        If InStr("0123456789ABCD*#", e.KeyChar) = 0 Then e.Handled = True
                    Else
                        If InStr("0123456789ABCD", e.KeyChar) = 0 Then e.Handled = True
                    End If
                Else
                    ' All other boxes take only digits and a decimal point.
                    If InStr("0123456789.", e.KeyChar) = 0 Then e.Handled = True
                End If

                sender.SelectionAlignment = HorizontalAlignment.Center
        End Select
    End Sub

    Private Sub rtb_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtbDecode1stTone.Leave, rtbDecode2ndTone.Leave, _
    rtbDecodeAllCallTone.Leave, rtbEncode1stTone.Leave, rtbEncode2ndTone.Leave, rtbDecodeAllCallDur.Leave, rtbDecode2ndDur.Leave, rtbDecode1stDur.Leave, _
    rtbEncode2ndDur.Leave, rtbEncode1stDur.Leave, rtbDecodeUnitCode.Leave, rtbAllCall.Leave, rtbGrpCall.Leave, rtbEncodeUnitCode.Leave, _
    rtbDigitalSecondary.Leave, rtbDigitalPrimary.Leave, rtbResetTime.Leave
        Dim rawValue As Integer = 0
        'convert to integer freq
        Select Case sender.name
            Case "rtbEncode1stDur", "rtbEncode2ndDur", "rtbDecode1stDur", "rtbDecode2ndDur", "rtbDecodeAllCallDur"
                ' Durations are snapped to steps of 1/32, then shown to two decimals. For example,
                ' 1.3 * 32 = 41.6, which CInt rounds to 42, and 42 / 32 = 1.3125 is shown as 1.31.
                ' Val stops at a second point and reads an empty box or a lone point as 0, which
                ' the range check below rejects.
                rawValue = CInt(Val(sender.Text) * 32)
                sender.Text = CStr(Math.Round(rawValue / 32, 2))
                ' The range check runs only when Tag is set. A value out of range is replaced by
                ' OldValue.
                If sender.tag <> "" Then
                    If CompareMinMaxRTB(sender) Then
                        OldValue = sender.text      ' update value if control focus is IN range
                    Else : sender.text = OldValue   ' Warning message presented if control focus is NOT in range
                    End If
                End If

            Case "rtbDecode1stTone", "rtbDecode2ndTone", "rtbDecodeAllCallTone", "rtbEncode1stTone", "rtbEncode2ndTone"
                If sender.text <> "" Then
                    ' Val reads only the leading number, so "00", "0.0" or text with no leading
                    ' digits count as zero and clear the box.
                    If Val(sender.Text) = 0 Then sender.Text = "" ' accounts for strings beginning with "0"
                End If
                Select Case sender.text
                    Case "0", "", vbLf
                        sender.text = ""    ' set to Null if Zero or Null or Return character
                    Case Else
                        ' A tone entry is turned into the integer 3000000 / value before
                        ' frmMain.Conv2ToneFreq forms the shown text. For example, 1000 gives
                        ' 3000. Val stops at a second point, and a value under 1 is taken as 1,
                        ' which the range check then rejects.
                        rawValue = CInt(3000000 / Math.Max(Val(sender.Text), 1))
                        sender.Text = frmMain.Conv2ToneFreq(rawValue)
                        If sender.tag <> "" Then
                            If CompareMinMaxRTB(sender) Then
                                OldValue = sender.text      ' update value if control focus is IN range
                            Else : sender.text = OldValue   ' Warning message presented if control focus is NOT in range
                            End If
                        End If

                End Select

            Case "rtbGrpCall", "rtbAllCall", "rtbEncodeUnitCode", "rtbDecodeUnitCode"
                ' An empty code is allowed. A code of one or two characters shows a warning but is
                ' kept as typed.
                If sender.Textlength <> 0 Then
                    If Len(sender.Text) < 3 Then
                        MsgBox("The number of characters for " + sender.Accessiblename.ToString + " is less than the 3 required.", , sender.Accessiblename.ToString & " Code Length Error")
                    End If
                End If

            Case Else
                ' A MaxLength of zero is not written back.
                If MyLength Then sender.MaxLength = MyLength ' Set restore maxlength to original value
                ' Added test to determine if we are leaving a control with a min/max range for value
                If sender.tag <> "" Then ' Determine if control has a min/max value range for entered value
                    If CompareMinMaxRTB(sender) Then
                        OldValue = sender.text      ' update value if control focus is IN range
                    Else : sender.text = OldValue ' Warning message presented if control focus is NOT in range
                    End If
                End If
        End Select
        sender.SelectionAlignment = HorizontalAlignment.Center
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Shows the name of the focused control. When there is no active control, the failed
        ' lookup is swallowed.
        Try
            Label1.Text = Me.ActiveControl.Name
        Catch
        End Try
    End Sub
    Private Sub chkRingToneEnable_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkRingToneEnable.Click
        ' From firmware 37.13 on, the dependent option can be used only while ring tone is
        ' checked. Before that version, it is always disabled and cleared.
        If fwrev >= 37.13 Then
            If chkRingToneEnable.Checked = True Then
                chkDisableRingToneEnable.Enabled = True
            Else
                ' Unchecking ring tone also clears the dependent option, so it is never left set
                ' while disabled.
                chkDisableRingToneEnable.Enabled = False
                chkDisableRingToneEnable.Checked = False
            End If
        Else
            chkDisableRingToneEnable.Enabled = False
            chkDisableRingToneEnable.Checked = False
        End If
    End Sub
End Class
