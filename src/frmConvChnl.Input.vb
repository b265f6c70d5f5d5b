' Handles the channel edit form's data entry: default values, tooltips, the Done button and
' per-key input for its rich text boxes. rtb_Enter and rtb_KeyDown record OldValue and MyLength,
' which every box shares, and rtb_KeyPress uses them to restore text on Escape and to finish an
' entry on Return. The two frequency boxes go from rtb_KeyPress to EnterFreq for each key and, on
' Return, to EnterFreqCR, which checks the value against the channel step grid and FreqRangeCheck.
' Done commits only after CheckConvData passes, and every close disposes the form.
Option Strict Off
Option Explicit On

Partial Friend Class frmConvChnl
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Resets the frequency, tone, squelch and paging controls to fixed list positions and shows
	''' the radio's band limits as a tooltip on both frequency boxes. It always returns True.
	''' </summary>
	Function LoadConvDefaultData() As Boolean

		rtbRxFreq.Text = ""
		rtbTxFreq.Text = ""
		cmbRxScc.SelectedIndex = 44
		cmbTxScc.SelectedIndex = 44
		cmbSquelch.SelectedIndex = 2
		cmbPagingDecode.SelectedIndex = 0
		cmbPagingEncode.SelectedIndex = 0

		' freqToStr formats the band edges from RadioData.ReadOnlys, so the tooltip reads "<low>
		' to <high> MHz".
		Dim bandText As String = freqToStr(RadioData.ReadOnlys.RADFRQL) & " to " & freqToStr(RadioData.ReadOnlys.RADFRQH) & " MHz"
		ToolTip1.SetToolTip(rtbRxFreq, bandText)
		ToolTip1.SetToolTip(rtbTxFreq, bandText)

		' On MURS both frequency boxes and the TX tone list are disabled and the two polarity
		' boxes are hidden. Both branches put the frequency table on its first entry.
		If MURS Then

			rtbRxFreq.Enabled = False
			rtbTxFreq.Enabled = False
			chkQCDecodePol.Visible = False
			chkQCEncodePol.Visible = False
			cmbTxScc.Enabled = False
			cmbRxFrqTable.SelectedIndex = 0

		Else

			cmbRxFrqTable.SelectedIndex = 0

		End If

		Return True

	End Function

	Private Sub cmdDone_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles cmdDone.Click

		' msgtitle is shared state and becomes the caption of the prompt below.
		msgtitle = "Form System Error"

		' If the check fails and the user picks OK, nothing is committed and the form stays open
		' with its edits in place.
		If Not CheckConvData() Then

			' msgtext is shown ahead of the prompt. OK keeps the form open for more editing, and
			' Cancel closes it without committing.
			If MsgBox(msgtext & " Press ""OK"" to return to editing, or ""Cancel"" to exit discarding any changes.", MsgBoxStyle.OkCancel, msgtitle) = MsgBoxResult.Cancel Then

				Me.Close()

			End If

		Else

			' Commit before Close so the edits are saved while the controls still hold them.
			CommitConvData()
			Me.Close()

		End If
	End Sub

	''' <summary>
	''' Every close path, whether Cancel after a failed check or Done after a commit, ends here.
	''' After Dispose the form can't be shown again and must be created anew.
	''' </summary>
	Private Sub frmConvChnl_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

		Me.Dispose()

	End Sub

	''' <summary>
	''' Tooltips are set before the channel's data is handed over, so they are in place whatever
	''' EditConvChnlData does with the controls.
	''' </summary>
	Private Sub frmConvChnl_Load(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MyBase.Load

		Dim tipText As String

		' Set up tooltips.

		tipText = "The Channel can be programmed for a unique TX RAN code that will be used to mute" & vbNewLine & "unwanted communications, and provide the user smoother communications," & vbNewLine & "0 to 63 (0 is no RAN)."
		ToolTip1.SetToolTip(rtbTXRAN, tipText)
		tipText = "The Channel can be programmed for a unique Call Type that will let the radio make" & vbNewLine & "an individual call or group call."
		ToolTip1.SetToolTip(cmbCallType, tipText)
		tipText = "The Channel can be programmed for a unique Destination ID that will let the radio make" & vbNewLine & "a call to a specified destination. It can be left blank, be set from 1-65,519, or set to" & vbNewLine & "65,535 for All Call."
		ToolTip1.SetToolTip(rtbDestID, tipText)
		tipText = "The channel can be programmed for a unique RX RAN code that will be used to mute unwanted" & vbNewLine & "communications, and provide the user smoother communications, 0 to 63 (0 is no RAN)"
		ToolTip1.SetToolTip(rtbRXRAN, tipText)
		tipText = "The Channel can be programmed for a unique RX Group that will let the radio receive" & vbNewLine & "Group calls. It can be set from 1-65,519."
		ToolTip1.SetToolTip(rtbRXGroupVoice, tipText)
		tipText = "The Channel can be programmed for a unique Squelch Type that will be used to mute unwanted" & vbNewLine & "communications, and provide the user smoother communications, RAN, ID, RAN + ID or Off."
		ToolTip1.SetToolTip(cmbSQType, tipText)
		tipText = "Select a number between -2 and 5 to adjust the receiver carrier squelch setting. A number" & vbNewLine & "-2 will set the squelch sensitivity to allow a weak, distant signal to be  received. A number" & vbNewLine & "5 will set the squelch sensitivity to block out all but strong, near range signals."
		ToolTip1.SetToolTip(cmbSquelch, tipText)
		tipText = "Selects frequency and bandwidth from a list."
		ToolTip1.SetToolTip(cmbRxFrqTable, tipText)
		tipText = "Selects subaudible tone/code from list. If a tone/code is selected the received" & vbNewLine & "signal must have the proper subaudible tone/code to be heard. None means no" & vbNewLine & "subaudible tone/code is required for the signal to be heard."
		ToolTip1.SetToolTip(cmbRxScc, tipText)
		tipText = "Selects subaudible tone/code from list. This is required if a receiver is set for" & vbNewLine & "tone/code decoding. Then receivers setup to receive the selected subaudible tone" & vbNewLine & "will be able to receive the signal."
		ToolTip1.SetToolTip(cmbTxScc, tipText)
		tipText = "Inverts polarity of digital signaling for use with other radios which require it."
		ToolTip1.SetToolTip(chkQCDecodePol, tipText)
		tipText = "Optimizes the unit for narrowband (12.5 kHz Bandwidth, +/-2.5 kHz deviation)" & vbNewLine & "operation. If the station license calls for narrowband operation, this option" & vbNewLine & "must be selected to meet FCC regulations."
		ToolTip1.SetToolTip(chkNarrow, tipText)
		tipText = "The unit can be programmed for either high (2-watt)(UHF only) or low (1-watt) power" & vbNewLine & "operation. High power will allow slightly greater range, but will reduce battery life."
		ToolTip1.SetToolTip(optHiPwr, tipText)
		ToolTip1.SetToolTip(optLoPwr, tipText)
		tipText = "If Paging Encode has been set for DTMF or Selcall, the encode string can be transmitted" & vbNewLine & "each time the radio PTT button is pressed"
		ToolTip1.SetToolTip(chkANIonPTT, tipText)

		' The False argument and the chanselect index go to EditConvChnlData unchanged.
		EditConvChnlData(chanselect, False)

	End Sub

	''' <summary>
	''' Validates and formats a frequency box when Return is pressed. It is called only from
	''' EnterFreq. Text that is not numeric, or that is off the step grid, is replaced with
	''' OldValue, which rtb_Enter captured.
	''' </summary>
	Public Sub EnterFreqCR(ByRef sender As RichTextBox)

		Dim freqHz As Double
		Dim myChar As String
		Dim subscript As Integer
		Dim resultword As String = ""
		Dim fineSteps As Long
		Dim gridSteps As Long
		Dim fineRemainder As Long
		Dim gridRemainder As Long

		' rtb_KeyDown cut MaxLength to the current length on Return, so the full limit saved in
		' MyLength is restored here.
		sender.MaxLength = MyLength

		'passes freq number to freq validation module
		For subscript = 1 To Len(sender.Text)
			myChar = Mid(sender.Text, subscript, 1)
			If myChar = "-" Then
				resultword = resultword & "0"
			Else
				resultword = resultword & myChar
			End If
		Next subscript

		If IsNumeric(resultword) Then

			If VHFmodel Then

				freqHz = Val(resultword) * 1000000
				' In Hz, e.g. 150.0025 MHz is 150002500. fineSteps and gridSteps are the nearest whole
				' numbers of 3125 Hz and 2500 Hz steps, and the remainders are the distances from them,
				' rounded to whole Hz, so a zero remainder means a multiple of 3125 Hz or 2500 Hz.
				' 150002500 / 2500 = 60001, so it is accepted. 150003125 is a multiple of 3125
				' only (48001 steps) and is accepted just on Narr_3125_Model.
				fineSteps = (freqHz + 1562.5) \ 3125
				gridSteps = (freqHz + 1250) \ 2500
				fineRemainder = Math.Abs(freqHz - fineSteps * 3125)
				gridRemainder = Math.Abs(freqHz - gridSteps * 2500)

				If gridRemainder = 0 Then
					sender.Text = Format(Val(sender.Text), "###.000000")
				ElseIf fineRemainder = 0 Then
					If Narr_3125_Model Then
						sender.Text = Format(Val(sender.Text), "###.000000")
					Else
						MsgBox("The frequency entered, " & sender.Text & ", is not a valid frequency.", MsgBoxStyle.Exclamation, "Invalid Frequency")
						sender.Text = OldValue
						sender.SelectionAlignment = HorizontalAlignment.Center
						Exit Sub
					End If
				Else
					MsgBox("The frequency entered, " & sender.Text & ", is not a valid frequency.", MsgBoxStyle.Exclamation, "Invalid Frequency")
					sender.Text = OldValue
					sender.SelectionAlignment = HorizontalAlignment.Center
					Exit Sub
				End If
			Else
				' UHF uses a 6250 Hz grid with the same 3125 Hz fallback. 450006250 Hz is 72001
				' steps of 6250 and is accepted. 450003125 Hz rounds to 72001 grid steps, 3125 Hz
				' away, but is exactly 144001 fine steps, so only Narr_3125_Model accepts it.
				freqHz = Val(resultword) * 1000000
				fineSteps = (freqHz + 1562.5) \ 3125
				gridSteps = (freqHz + 3125) \ 6250
				fineRemainder = Math.Abs(freqHz - fineSteps * 3125)
				gridRemainder = Math.Abs(freqHz - gridSteps * 6250)

				If gridRemainder = 0 Then
					' The "###.000000" format always writes six decimals, so 450.00625 becomes
					' "450.006250".
					sender.Text = Format(Val(sender.Text), "###.000000")
				ElseIf fineRemainder = 0 Then
					If Narr_3125_Model Then
						sender.Text = Format(Val(sender.Text), "###.000000")
					Else
						MsgBox("The frequency entered, " & sender.Text & ", is not a valid frequency.", MsgBoxStyle.Exclamation, "Invalid Frequency")
						sender.Text = OldValue
						sender.SelectionAlignment = HorizontalAlignment.Center
						Exit Sub
					End If
				Else
					MsgBox("The frequency entered, " & sender.Text & ", is not a valid frequency.", MsgBoxStyle.Exclamation, "Invalid Frequency")
					sender.Text = OldValue
					sender.SelectionAlignment = HorizontalAlignment.Center
					Exit Sub
				End If
			End If

			' Only a value that passes FreqRangeCheck becomes the new OldValue, the value later
			' Escape presses and rejected entries fall back to.
			If FreqRangeCheck(sender) Then

				OldValue = sender.Text

			End If

		Else
			' Non-numeric input is reverted without a message.
			sender.Text = OldValue
		End If

		sender.SelectionAlignment = HorizontalAlignment.Center

	End Sub

	''' <summary>
	''' Filters one key press for a frequency box. Backspace passes through unchanged, and Return is
	''' nulled and sent to EnterFreqCR. A second decimal point is nulled, and any other non-digit is
	''' marked handled.
	''' </summary>
	Public Sub EnterFreq(ByRef e As System.Windows.Forms.KeyPressEventArgs, ByRef sender As RichTextBox)

		Select Case e.KeyChar
			Case ControlChars.Back

				Return

			Case ControlChars.Cr

				e.KeyChar = ControlChars.NullChar

				EnterFreqCR(sender)

			Case "."c

				If InStr(1, sender.Text, ".", CompareMethod.Text) <> 0 Then
					e.KeyChar = ControlChars.NullChar
				End If

			Case Else

				' currentPos is reassigned on every call, so being Static carries no value from
				' one key to the next.
				Static currentPos As Short
				currentPos = sender.SelectionStart

				' Typing a digit with the caret at position 3 and no dot yet inserts the dot first
				' and moves the caret past it. With "150" typed, the next digit gives "150.0".
				If currentPos = 3 And InStr(1, sender.Text, ".", CompareMethod.Text) = 0 Then

					sender.Text = Microsoft.VisualBasic.Left(sender.Text, currentPos) & "." & Microsoft.VisualBasic.Right(sender.Text, Len(sender.Text) - currentPos)
					sender.SelectionAlignment = HorizontalAlignment.Center
					currentPos = 4
					sender.SelectionStart = currentPos
					' One character of any selection is dropped so the selection still ends where
					' it did before the dot was inserted.
					If sender.SelectionLength > 0 Then
						sender.SelectionLength = sender.SelectionLength - 1
					End If

				End If

				If Not Char.IsDigit(e.KeyChar) Then
					e.Handled = True
				End If
		End Select

	End Sub

	''' <summary>
	''' Records the entered box's MaxLength and text in shared fields. Because every box writes the
	''' same fields, they hold values only for the box that has focus.
	''' </summary>
	Private Sub rtb_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbTxFreq.Enter, rtbRxFreq.Enter, rtbDestID.Enter, rtbTXRAN.Enter, rtbRXGroupVoice.Enter, rtbRXRAN.Enter, rtbTXTimeOut.Enter
		MyLength = sender.MaxLength
		OldValue = sender.Text
		sender.SelectionAlignment = HorizontalAlignment.Center
	End Sub

	''' <summary>
	''' MyLength is refreshed on every key. On Return the limit shrinks to the current length so the
	''' Return character can't be added. The Return branches of rtb_KeyPress and EnterFreqCR restore
	''' the limit from MyLength.
	''' </summary>
	Private Sub rtb_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbTxFreq.KeyDown, rtbRxFreq.KeyDown, rtbDestID.KeyDown, rtbTXRAN.KeyDown, rtbRXGroupVoice.KeyDown, rtbRXRAN.KeyDown, rtbTXTimeOut.KeyDown
		MyLength = sender.MaxLength
		If (e.KeyCode = Keys.Return) Then
			sender.MaxLength = sender.TextLength
		End If

	End Sub

	Private Sub rtb_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbTxFreq.KeyPress, rtbRxFreq.KeyPress, rtbDestID.KeyPress, rtbTXRAN.KeyPress, rtbRXGroupVoice.KeyPress, rtbRXRAN.KeyPress, rtbTXTimeOut.KeyPress

		' The box is chosen by its Name through late binding, which Option Strict Off allows.
		Select Case sender.name
			Case "rtbDTMF"
				Select Case e.KeyChar
					Case ControlChars.Back

					Case Chr(Keys.Escape)
						sender.text = OldValue
					Case ControlChars.Cr
						e.Handled = True
						' A box holding only a CR or LF character is set to "0" before rtb_Leave
						' runs.
						If (sender.text = vbCr) Or (sender.text = vbLf) Then
							sender.text = "0"
						End If
						e.KeyChar = ControlChars.NullChar
						sender.MaxLength = MyLength
						' The Leave handler is called directly, so Return completes the entry
						' without moving focus.
						rtb_Leave(sender, New System.EventArgs)
						OldValue = sender.text
					Case Else
						e.KeyChar = UCase(e.KeyChar)
						If InStr("0123456789ABCD*#", e.KeyChar) = 0 Then
							e.Handled = True
						End If
				End Select
				sender.SelectionAlignment = HorizontalAlignment.Center
			Case "rtbIDCode"
				Select Case e.KeyChar
					Case ControlChars.Back

					Case Chr(Keys.Escape)
						sender.text = OldValue
					' Space clears the box. In the RX group and destination ID boxes this is how a
					' value is left blank.
					Case " "c
						sender.text = ""
						e.KeyChar = ControlChars.NullChar
					Case ControlChars.Cr
						e.Handled = True
						If (sender.text = vbCr) Or (sender.text = vbLf) Then
							sender.text = "0"
						End If
						e.KeyChar = ControlChars.NullChar
						sender.MaxLength = MyLength
						rtb_Leave(sender, New System.EventArgs)
					Case Else
						e.KeyChar = UCase(e.KeyChar)
						If InStr("0123456789ABCD", e.KeyChar) = 0 Then
							e.Handled = True
						End If
				End Select
				sender.SelectionAlignment = HorizontalAlignment.Center

			Case "rtbRXGroupVoice"
				Select Case e.KeyChar
					Case ControlChars.Back

					Case Chr(Keys.Escape)
						sender.text = OldValue
					Case " "c
						sender.text = ""
						e.KeyChar = ControlChars.NullChar
					Case ControlChars.Cr
						e.Handled = True
						If (sender.text = vbCr) Or (sender.text = vbLf) Then
							sender.text = "0"
						End If
						e.KeyChar = ControlChars.NullChar
						sender.MaxLength = MyLength
						rtb_Leave(sender, New System.EventArgs)
					Case Else
						If Not Char.IsDigit(e.KeyChar) Then
							e.Handled = True
						End If
				End Select
				sender.SelectionAlignment = HorizontalAlignment.Center

			Case "rtbDestID"
				Select Case e.KeyChar
					Case ControlChars.Back

					Case Chr(Keys.Escape)
						sender.text = OldValue
					Case " "c
						sender.text = ""
						e.KeyChar = ControlChars.NullChar
					Case ControlChars.Cr
						e.Handled = True
						If (sender.text = vbCr) Or (sender.text = vbLf) Then
							sender.text = "0"
						End If
						e.KeyChar = ControlChars.NullChar
						sender.MaxLength = MyLength
						rtb_Leave(sender, New System.EventArgs)
					Case Else
						If Not Char.IsDigit(e.KeyChar) Then
							e.Handled = True
						End If
				End Select
				sender.SelectionAlignment = HorizontalAlignment.Center

			' These three boxes have no Space branch, so they can't be cleared with one key, and
			' they accept digits only.
			Case "rtbTXRAN", "rtbRXRAN", "rtbTXTimeOut"

				Select Case e.KeyChar
					Case ControlChars.Back

					Case Chr(Keys.Escape)
						sender.text = OldValue
					Case ControlChars.Cr
						e.Handled = True
						If (sender.text = vbCr) Or (sender.text = vbLf) Then
							sender.text = "0"
						End If
						e.KeyChar = ControlChars.NullChar
						sender.MaxLength = MyLength
						rtb_Leave(sender, New System.EventArgs)
					Case Else
						If Not Char.IsDigit(e.KeyChar) Then
							e.Handled = True
						End If
				End Select
				sender.SelectionAlignment = HorizontalAlignment.Center

			Case Else
				If sender.name = "rtbRxFreq" Then
					Dim KeyAscii As Short
					KeyAscii = CShort(Asc(e.KeyChar))
					' Typing a frequency by hand puts the frequency table back on its first entry.
					If cmbRxFrqTable.SelectedIndex <> 0 Then
						cmbRxFrqTable.SelectedIndex = 0
					End If
					EnterFreq(e, sender)
					' EnterFreq has already validated on Return, and nulls a key it refuses, such as
					' a second decimal point. Mapping the key to a handled null keeps it out of the box.
					If KeyAscii = Keys.Return Or e.KeyChar = ControlChars.NullChar Then
						KeyAscii = 0
					End If
					e.KeyChar = Chr(KeyAscii)
					If KeyAscii = 0 Then
						e.Handled = True
					End If
				ElseIf sender.name = "rtbTxFreq" Then
					Dim KeyAscii As Short

					KeyAscii = CShort(Asc(e.KeyChar))

					' "=" copies the RX frequency to TX. "+" sets TX to RX plus 5 MHz through Str,
					' which adds a leading space, so 146.52 gives " 151.52". The key itself is
					' then refused by EnterFreq as a non-digit.
					If e.KeyChar = "=" Then
						rtbTxFreq.Text = rtbRxFreq.Text
					End If

					If e.KeyChar = "+" Then
						rtbTxFreq.Text = Str(Val(rtbRxFreq.Text) + 5)
					End If

					rtbTxFreq.SelectionAlignment = HorizontalAlignment.Center

					If cmbRxFrqTable.SelectedIndex <> 0 Then
						cmbRxFrqTable.SelectedIndex = 0
					End If
					EnterFreq(e, sender)
					' This is the same Return and null handling as for the RX box, applied to the
					' TX box.
					If KeyAscii = Keys.Return Or e.KeyChar = ControlChars.NullChar Then
						KeyAscii = 0
					End If
					e.KeyChar = Chr(KeyAscii)
					If KeyAscii = 0 Then
						e.Handled = True
					End If
				End If
		End Select

	End Sub

End Class
