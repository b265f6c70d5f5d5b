' Event handlers for the conventional channel form that keep its fields consistent with each other
' and with the channel data in RadioData for slot SP. Numeric text boxes are checked when focus
' leaves them. Accepted text is normalized and saved in OldValue, and rejected text is put back
' from OldValue. Combo selections enable or disable dependent controls and fill defaults from
' RadioData.NXDNPrefs, and the paging combos store their index in EncodeMode and DecodeMode. The
' leave checks run only while loading is False.
Option Strict Off
Option Explicit On
Partial Friend Class frmConvChnl
	Inherits System.Windows.Forms.Form
	
    ''' <summary>
    ''' One Leave handler serves several text boxes and picks its checks from the sender's name.
    ''' </summary>
    Private Sub rtb_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbTxFreq.Leave, rtbRxFreq.Leave, rtbDestID.Leave, rtbTXRAN.Leave, rtbRXGroupVoice.Leave, rtbRXRAN.Leave, rtbTXTimeOut.Leave
        If Not loading Then
            ' When MyLength is nonzero, it is applied as the sender's MaxLength before any check
            ' runs.
            If Not (MyLength = 0) Then sender.MaxLength = MyLength

            Select Case sender.name
                Case "rtbIDCode"
                    If Len(sender.Text) < 3 And Not Len(sender.Text) = 0 Then
                        sender.ForeColor = System.Drawing.Color.Red
                        MsgBox("Error saving form data...ID Code must have 3 characters.", MsgBoxStyle.OkCancel, "Form System Error")
                        sender.ForeColor = System.Drawing.Color.Black
                        sender.BackColor = System.Drawing.Color.White
                        sender.Text = OldValue
                        sender.focus()
                    End If
                    sender.SelectionAlignment = HorizontalAlignment.Center
                Case "rtbDestID"
                    If sender.text <> "65535" Then
                        Dim Temp As Integer
                        ' Any non-empty text that Val reads as zero, such as "0" or "abc", is
                        ' blanked first, so only a nonzero number reaches the range check. The
                        ' value 65535 skips this whole block and only triggers the warning.
                        If sender.text <> "" AndAlso Val(sender.Text) = 0 Then sender.Text = ""
                        Select Case sender.text
                            Case "0", "", vbLf
                                sender.text = ""
                            Case Else
                                ' When CompareMinMaxRTB accepts the text, subtracting and
                                ' re-adding 32768 round-trips it through a number, so "00123"
                                ' becomes -32645 and then "123". The normalized text becomes the
                                ' new OldValue.
                                If Range.CompareMinMaxRTB(sender) Then
                                    Temp = sender.Text - 32768
                                    sender.Text = CStr(Temp + 32768)
                                    OldValue = sender.text
                                Else
                                    sender.text = OldValue
                                End If
                                ' A field that already had a value cannot be left blank: OldValue
                                ' is restored and focus is returned to the field.
                                If sender.Text = "" And Not OldValue = "" Then
                                    sender.Text = OldValue
                                    sender.focus()
                                End If
                        End Select
                    ElseIf cmbCallType.SelectedIndex <> 2 Then
                        ' Reached only for 65535, and shown whenever the call type index is not 2.
                        MsgBox("This setting is NOT recommended. Some radio manufactures do not support an All Call (65535) with a Call Type of individual. It is highly recommended to change the Call Type to Group or change the Destination ID away from All Call (65535).")
                    End If
                    sender.SelectionAlignment = HorizontalAlignment.Center
                Case "rtbRXGroupVoice"
                    ' Same normalization as the destination ID, but with no 65535 exception.
                    If sender.text <> "" AndAlso Val(sender.Text) = 0 Then sender.Text = ""
                    Select Case sender.text
                        Case vbLf
                            sender.text = ""
                        Case Else

                            If Range.CompareMinMaxRTB(sender) Then
                                Dim Temp As Integer
                                Temp = sender.Text - 32768
                                sender.Text = CStr(Temp + 32768)
                                OldValue = sender.text
                            Else
                                sender.text = OldValue
                            End If
                            If sender.Text = "" And Not OldValue = "" Then
                                sender.Text = OldValue
                                sender.focus()
                            End If
                    End Select
                    sender.SelectionAlignment = HorizontalAlignment.Center
                Case "rtbTXRAN", "rtbRXRAN", "rtbTXTimeOut"

                    If Range.CompareMinMaxRTB(sender) Then
                        ' CByte rewrites accepted text as a plain number from 0 to 255, so "007"
                        ' becomes "7".
                        sender.text = CStr(CByte(sender.Text))
                        OldValue = sender.text
                    Else
                        sender.text = OldValue
                    End If
                    If sender.Text = "" And Not OldValue = "" Then
                        sender.Text = OldValue
                        sender.focus()
                    End If
                    sender.SelectionAlignment = HorizontalAlignment.Center
                Case "rtbRxFreq", "rtbTxFreq"
                    ' Typing a frequency by hand drops any table choice by returning the table
                    ' combo to item 0. EnterFreqCR then handles the entry.
                    If cmbRxFrqTable.SelectedIndex <> 0 Then cmbRxFrqTable.SelectedIndex = 0
                    If WidebandEn Then chkNarrow.Enabled = True
                    EnterFreqCR(sender)
            End Select
        End If
    End Sub

	''' <summary>
	''' Reads the last three characters of the scan combo item at Index as an octal number and
	''' offsets it by 32768. An item ending in "023" gives 19 + 32768 = 32787.
	''' </summary>
	Private Function DQCCodeFromIndex(ByRef Index As Short) As Integer
		'Given the Combo Box index (in the scan list) return a variable containing the DQC
		
		DQCCodeFromIndex = 32768 + CInt("&O" & Trim(Strings.Right(cmbRxScc.Items.Item(Index), 3)))
	End Function
    Private Sub frmConvChnl_KeyDown(ByVal Sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' F1 opens help through the main form's help menu item, and Alt+F4 closes this form.
        If e.KeyValue = System.Windows.Forms.Keys.F1 Then
            frmMain.menuHelp.PerformClick()
        Else
            If e.Alt = True And e.KeyValue = Keys.F4 Then
                Me.Close()
            End If
        End If
    End Sub
    Private Sub cmbSQType_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSQType.Leave, cmbSQType.SelectedIndexChanged
		' Squelch type indices 0 and 2 force the receive RAN to "0" and lock it. Other types
		' unlock it and reload the stored value for slot SP, on both leave and selection change.
		If cmbSQType.SelectedIndex = 0 Or cmbSQType.SelectedIndex = 2 Then
			rtbRXRAN.Text = "0"
			rtbRXRAN.Enabled = False
		Else
			rtbRXRAN.Enabled = True
            rtbRXRAN.Text = RadioData.NXDNPrefs.RXRAN(SP)
		End If
		
		rtbRXRAN.SelectionAlignment = HorizontalAlignment.Center
	End Sub
    Private Sub cmbCallType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCallType.SelectedIndexChanged
        ' Index 0 clears and disables the destination ID. Indices 1 and 2 enable it and, when it
        ' is empty or "0", fill it from the stored DestID plus 32768. A stored value of -32768
        ' would give "0", which is raised to "1".
        If cmbCallType.SelectedIndex = 0 Then
            rtbDestID.Enabled = False
            rtbDestID.Text = ""
        ElseIf cmbCallType.SelectedIndex = 1 Then
            rtbDestID.Enabled = True
            If rtbDestID.Text = "" Or rtbDestID.Text = "0" Then
                rtbDestID.Text = (RadioData.NXDNPrefs.DestID(SP) + 32768)
                If rtbDestID.Text = "0" Then rtbDestID.Text = "1"
            End If
        ElseIf cmbCallType.SelectedIndex = 2 Then
            rtbDestID.Enabled = True
            If rtbDestID.Text = "" Or rtbDestID.Text = "0" Then
                rtbDestID.Text = (RadioData.NXDNPrefs.DestID(SP) + 32768)
                If rtbDestID.Text = "0" Then rtbDestID.Text = "1"
            End If
        End If
        rtbDestID.SelectionAlignment = HorizontalAlignment.Center

        ' The All Call warning is repeated here, so switching the call type away from index 2
        ' while 65535 is entered is flagged too.
        If cmbCallType.SelectedIndex <> 2 And rtbDestID.Text = "65535" Then
            MsgBox("This setting is NOT recommended. Some radio manufactures do not support an All Call (65535) with a Call Type of individual. It is highly recommended to change the Call Type to Group or change the Destination ID away from All Call (65535).")
        End If
    End Sub
    Private Sub cmbCallType_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCallType.Leave
        ' On leave, only the enabled state is reapplied. Unlike the selection handler, this
        ' handler fills in no default ID.
        If cmbCallType.SelectedIndex = 0 Then
            rtbDestID.Text = ""
            rtbDestID.Enabled = False
        ElseIf cmbCallType.SelectedIndex = 1 Then
            rtbDestID.Enabled = True
        ElseIf cmbCallType.SelectedIndex = 2 Then
            rtbDestID.Enabled = True
        End If
    End Sub
	''' <summary>
	''' Rebuilds the receive frequency table list. Item 0 is "0", followed by one entry per table
	''' frequency formatted by dot_star_tag from FreqTable and BWTable, so list index i maps to
	''' table element i-1.
	''' </summary>
	Private Sub SetFrequencyTable()
		
		Dim i As Integer
		Dim priorIndex As Integer
		' The earlier selection is restored after the list is rebuilt, only while it is still
		' below the new item count, as setting SelectedIndex past it throws.
		priorIndex = cmbRxFrqTable.SelectedIndex
		
		cmbRxFrqTable.Items.Clear()
		cmbRxFrqTable.Items.Add("0")
		
		For i = 1 To N_Table_Freqs
            cmbRxFrqTable.Items.Add(frmMain.dot_star_tag(RadioData.FreqTable(i - 1), RadioData.BWTable(i - 1), "", ""))
        Next i
		
		'remove any items past the N_Table_Freqs table entries...
		For i = cmbRxFrqTable.Items.Count - 1 To N_Table_Freqs + 1 Step -1
			cmbRxFrqTable.Items.RemoveAt(i)
		Next i
		
		If priorIndex < cmbRxFrqTable.Items.Count Then cmbRxFrqTable.SelectedIndex = priorIndex
		
	End Sub
	
	Private Sub chkRXOnly_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkRXOnly.Click
		
		
		' Checking RX only disables the transmit controls, clears the TX frequency and drops any
		' table selection.
		If sender.checked Then
			pnlTX.Enabled = False
			lblTX.Enabled = False
			rtbTxFreq.Text = ""
			If cmbRxFrqTable.SelectedIndex <> 0 Then
				cmbRxFrqTable.SelectedIndex = 0
			End If
            If WidebandEn Then chkNarrow.Enabled = True
		Else
			pnlTX.Enabled = True
			lblTX.Enabled = True
            ' On uncheck, the TX frequency is rebuilt from channel bytes 2 and 3 of slot SP. If
            ' both bytes are zero, or the first of the four digits in their BcdToBin form is 0,
            ' the RX frequency is copied. Otherwise the two bytes form one 16-bit value, so &H12
            ' and &H34 give 18*256+52 = 4660 for freqToStr.
            If RadioData.ChanStruct(SP, 2) = 0 And RadioData.ChanStruct(SP, 3) = 0 Then
                rtbTxFreq.Text = rtbRxFreq.Text
            Else
                Dim bcdDigits As String = Format(BcdToBin(RadioData.ChanStruct(SP, 2)), "00") & Format(BcdToBin(RadioData.ChanStruct(SP, 3)), "00")
                If Strings.Left(bcdDigits, 1) = 0 Then
                    rtbTxFreq.Text = rtbRxFreq.Text
                Else
                    rtbTxFreq.Text = freqToStr(RadioData.ChanStruct(SP, 2) * 256 + RadioData.ChanStruct(SP, 3))
                End If
            End If
		End If
	End Sub
    Private Sub cmbPagingEncode_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPagingEncode.SelectedIndexChanged
        ' Encode indices 1 to 3 enable the settings button, but only 2 and 3 allow ANI on PTT. Any
        ' other index also unchecks the ANI box. EncodeMode takes the raw index, including -1 when
        ' nothing is selected.
        If cmbPagingEncode.SelectedIndex = 3 Then
            cmdPagingEncode.Enabled = True
            chkANIonPTT.Enabled = True
        ElseIf cmbPagingEncode.SelectedIndex = 2 Then
            cmdPagingEncode.Enabled = True
            chkANIonPTT.Enabled = True
        ElseIf cmbPagingEncode.SelectedIndex = 1 Then
            cmdPagingEncode.Enabled = True
            chkANIonPTT.Enabled = False
            chkANIonPTT.Checked = False
        Else
            cmdPagingEncode.Enabled = False
            chkANIonPTT.Enabled = False
            chkANIonPTT.Checked = False
        End If
        EncodeMode = cmbPagingEncode.SelectedIndex
    End Sub
    Private Sub cmbPagingDecode_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPagingDecode.SelectedIndexChanged
        ' Decode indices 1 to 3 enable the settings button, and DecodeMode keeps the raw index.
        If cmbPagingDecode.SelectedIndex = 3 Then
            cmdPagingDecode.Enabled = True
        ElseIf cmbPagingDecode.SelectedIndex = 2 Then
            cmdPagingDecode.Enabled = True
        ElseIf cmbPagingDecode.SelectedIndex = 1 Then
            cmdPagingDecode.Enabled = True
        Else
            cmdPagingDecode.Enabled = False
        End If
        DecodeMode = cmbPagingDecode.SelectedIndex
    End Sub
    Private Sub cmdPaging_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPagingDecode.Click, cmdPagingEncode.Click
        ' Encode is set from the clicked button's name before frmAdvancedOpt opens modally. Any
        ' name other than cmdPagingDecode counts as encode.
        If sender.name = "cmdPagingDecode" Then
            Encode = False
        Else
            Encode = True
        End If
        frmAdvancedOpt.ShowDialog()
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Shows the focused control's name in Label1 on each tick. The empty Catch ignores the
        ' exception raised when no control is active.
        Try
            Label1.Text = Me.ActiveControl.Name
        Catch

        End Try

    End Sub
End Class
