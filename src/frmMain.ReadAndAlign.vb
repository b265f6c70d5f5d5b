' Handles reading a radio and preparing the alignment screen on the main form. The Read handler
' pings the radio, asks it for its model and, from that reply, sets the processor flags and
' Start_of_App. It then either reads the radio here, hands the radio to an external programmer
' executable, or rejects it. The firmware menu handlers detect the model before loading model
' properties and starting an upgrade. Align_Load fills the tooltips and help boxes, loads each
' alignment group from RadioData and currAlignmentData while the shared loading flag is set, and
' opens the Frequency panel, which cmdSelect_Click and SetAlignFreqText then keep in step with the
' selected button.
Partial Class frmMain
	Inherits System.Windows.Forms.Form
	Private Sub mradioRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mradioRead.Click
		'Variables used to create the Shelled Read Program
		Dim retCode As Integer
		Dim Msg As Integer
		Dim myExe As String
		Dim Radio9xx As Byte
		Dim whichProg As Short
		'Check to see if the radio can be read by using the KPT programmer.
		If Not PingRadio() Then
			If InBoot Then
				InBoot = False
				ResetStatusBar()
				Me.Cursor = System.Windows.Forms.Cursors.Default
			Else
				ResetStatusBar()
				Me.Cursor = System.Windows.Forms.Cursors.Default
				MsgBox("Radio is not communicating. Please cycle the power on the" & vbCrLf & "radio and verify the radio is not transmitting before reading.", MsgBoxStyle.OkOnly)
			End If
			Exit Sub
		End If
		'Find out what radio is connected.
		' The model is taken from characters 3 and 4 of the reply in Echo.
		SendCommandToRadio("*07", 8, Echo, 6)
		whichProg = CShort(Types.str2num(Mid(Echo, 3, 2)))
		' 32768 is the default for every model; only model &H52 replaces it below.
		Start_of_App = 32768
		If (whichProg = 10) Then
			' Reply 10 is replaced by &HB7 so that, after the mask and decimal reading below, it
			' lands on Case ALLARIA_PBS_37 and is read here.
			whichProg = &HB7
			KL25Processor = True
			CY8C6Processor = False
		ElseIf (whichProg = &H52) Then
			KL25Processor = False
			CY8C6Processor = True
			Start_of_App = 65536
		Else
			KL25Processor = False
			CY8C6Processor = False
		End If
		' The model byte's hex digits are read back as a decimal number. For example, &HB7 And
		' &H7F is &H37, Hex gives "37", and Val gives 37, which is ALLARIA_PBS_37. Likewise &H52
		' reads as 52, which is ALLARIA_PBS_52. Val stops at the first non-digit, so a byte such as
		' &H3A reads as 3.
		Radio9xx = Val(Hex(whichProg And &H7F)) '' mask off the BPE bit (bit 7) we only care about the Model Number
		' Worked through for another model: a byte of &H86 masks to &H06, Hex gives "6", and it
		' lands on Case 6. Because of the decimal reading, the label &H10 (16) is matched by a
		' model byte of &H16 or &H96, not by &H10.
		Select Case Radio9xx
			Case ALLARIA_PBS_37, ALLARIA_PBS_52
				' The connected radio's model is known from here on.
				WaitForModel = False
				ReadRadio()
			' These models are not read here; the user may pass the radio to a separate programmer
			' executable instead.
			Case 6, 7, 9, &HE, &HF, &H10, &H12, &H13, &H1D, &H1F  'New Radios not compatible with KPT
				'If this is a 6xx or legacy radio shell to the KPT programmer to clone the radio.
				Msg = MsgBox("This radio requires RPT-PCPS-9.7 or greater. Do you want to continue?", MsgBoxStyle.YesNo, "Application Error")
				If Msg = MsgBoxResult.No Then
					' Declining leaves the Select and goes on to reset the status bar and cursor
					' at the end of the Sub.
					Exit Select
				Else
					Try
						' The serial port is released before the other programmer is launched. A
						' failure is only reported, and DoEvents in Finally lets the form repaint
						' before the launch.
						SerialPort1.Close()
					Catch exc As Exception
						MsgBox(exc.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "TRY AGAIN Serial Port Error")
					Finally
						System.Windows.Forms.Application.DoEvents()
					End Try
					myExe = MyPath2 & "\RALREDOR D-Series Programmer.exe"
					If System.IO.File.Exists(myExe) Then
						' Shell returns the started process's ID, which is greater than zero on
						' success; the path is quoted so that spaces in it survive.
						retCode = Shell("""" & myExe & """ -ar", AppWinStyle.NormalFocus)
					Else
						' A missing executable is given the same retCode as a failed launch, so
						' both take the error branch below.
						retCode = 0
					End If
					' On success End stops this whole application at once, with no further cleanup
					' in this Sub.
					If retCode > 0 Then
						'Terminate the D-Series Programmer because the RPT-PCPS-9.7 is now open.
						End
					Else
						' On failure the form is brought back and re-enabled and Reading is
						' cleared. The Sub exits directly, so the shared reset at the end is not
						' reached.
						MsgBox("The programmer is trying to start the RPT-PCPS-9.7 programmer. The programmer is not found.", MsgBoxStyle.OkCancel, "Application Error")
						Me.BringToFront()
						ResetStatusBar()
						Me.Cursor = System.Windows.Forms.Cursors.Default
						Reading = False
						Me.Enabled = True
						Exit Sub
					End If
				End If
			Case Else
				'The Programmer does not recognize this radio.
				MsgBox("Radio is not for this programmer.", MsgBoxStyle.OkOnly, "Wrong Programmer!")
		End Select
		ResetStatusBar()
		Me.Cursor = System.Windows.Forms.Cursors.Default
	End Sub
	Private Sub tsmNXDN_Firmware_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmNXDN_Firmware.Click
		Dim RcvRType As Byte
		Dim DecValue As Single
		Dim MapId As Integer
		' ListenForModel fills ModelName, a form-level value, by reference. ModelProperties runs
		' only after a model has been detected.
		If Not ListenForModel(RcvRType, ModelName, DecValue, MapId) Then
			Beep()
			MsgBox("Radio is not detected!", MsgBoxStyle.Critical, "No Radio!")
			Me.Show()
			Me.Cursor = System.Windows.Forms.Cursors.Default
			EnableMenus("")
			Exit Sub
		End If
		ModelProperties()
		' The upgrade runs only once a model was detected and its properties were loaded; menus
		' and cursor are restored afterward whatever the upgrade did.
		UpgradeDsPIC33F()
		ResetStatusBar()
		EnableMenus("")
		Me.Cursor = System.Windows.Forms.Cursors.Default
	End Sub
	Private Sub tsmradioFirmware_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmradioFirmware.Click
		Dim RcvRType As Byte
		Dim DecValue As Single
		Dim MapId As Integer
		' Uploading firmware files via audio jack no longer be used to upgrade firmware for iii, v , v+, vlf, vhf, uhf+ volume 2, uhf+ volume 1, 6800, and legacy.
		' Most of these radios require a USB cable to load firmware.
		If ConnType = 2 Then
			MsgBox("Firmware on this radio cannot be upgraded through the audio jack." & _
					vbCrLf & "Please use the USB Connector for firmware upgrade.", MsgBoxStyle.Critical, "Cannot Upgrade Firmware!")
			Exit Sub
		End If
		' The connection-type check comes first, so an audio-jack connection is rejected without
		' listening for a model.
		If Not ListenForModel(RcvRType, ModelName, DecValue, MapId) Then
			Beep()
			MsgBox("Radio is not detected!", MsgBoxStyle.Critical, "No Radio!")
			Me.Cursor = System.Windows.Forms.Cursors.Default
			Me.Show()
			Exit Sub
		End If
		ModelProperties()
		' Follows the same detect-then-load order as the other firmware handler before choosing a
		' firmware file.
		GetFirmwareFile()
		ResetStatusBar()
		EnableMenus("")
		Me.Cursor = System.Windows.Forms.Cursors.Default
	End Sub
	Private Sub Align_Load()
		Dim tipText As String
		tipText = _
	"Trims the unit on frequency. Special equipment and expertise is required to" & vbCrLf & _
	"set this correctly. Incorrect setting could cause violation of FCC rules."
		' Each tooltip reuses the one tipText variable, so every SetToolTip call must come right
		' after its own assignment.
		ToolTip1.SetToolTip(cmdFreq, tipText)
		tipText = _
	"Set the PLL Frequency Synthesizer for nominal transmit audio frequency response." & vbCrLf & _
	"Special equipment and expertise is required to set this correctly."
		ToolTip1.SetToolTip(cmdModBal, tipText)
		tipText = _
	"Used to set the QC tone deviation."
		ToolTip1.SetToolTip(cmdTone, tipText)
		tipText = _
	"Sets the maximum modulation levels for the voice audio components. Special equipment" & vbCrLf & _
	"and expertise is required to set this correctly. Setting this value too high will" & vbCrLf & _
	"cause violation of FCC rules."
		ToolTip1.SetToolTip(cmdDev, tipText)
		tipText = _
	"Used to set the Two Tone/DTMF Deviation and DTMF timing."
		ToolTip1.SetToolTip(cmdDTMF, tipText)
		tipText = _
	"Used to set the high and low power. Special equipment and expertise is required to" & vbCrLf & _
	"set this correctly. Setting power too high will cause violation of FCC."
		ToolTip1.SetToolTip(cmdPower, tipText)
		tipText = _
	"Used to set the Low Battery levels and Power Saver Off Time."
		ToolTip1.SetToolTip(cmdUser, tipText)
		tipText = _
	"Used to set the Sidetone Level (0 to 100%)."
		ToolTip1.SetToolTip(rtbSidetoneLvl, tipText)
		tipText = "Used to set the 2-Tone Encode Start Delay (0 to 8000ms)."
		ToolTip1.SetToolTip(rtbTwoToneEnStartDel, tipText)
		tipText = "Used to set the DTMF Start Delay (0 to 8000ms)."
		ToolTip1.SetToolTip(rtbDTMFStartDly, tipText)
		tipText = "Used to set the DTMF On Time (0 to 8000ms)."
		ToolTip1.SetToolTip(rtbDTMFOnTime, tipText)
		tipText = "Used to set the DTMF Off Time (0 to 8000ms)."
		ToolTip1.SetToolTip(rtbDTMFOffTime, tipText)
		' rtb Help Forms
		Load_rtb_Helps()
		' Adjust the Max size of the Microphone Bar to take into account the big tick at the step
		_hsbAdjust_5.Maximum = 63 + _hsbAdjust_5.LargeChange - 1
		' These controls are hidden for every model loaded here, and the first frequency option is
		' relabelled to a single generic adjustment.
		cmdModBal.Visible = False
		cmdUser.Visible = False
		_OptSelect_22.Visible = False
		rtbLowPwrBal.Visible = False
		_OptSelect_23.Visible = False
		rtbHighPwrBal.Visible = False
		rtbDigFreqAdj.Visible = False
		rbDigFreqAdj.Visible = False
		_OptSelect_1.Text = "Frequency Adjustment"
		' Set a Flag that we are loading data...
		' This is used below by the Change events.
		' LoadPowerData clears this flag itself when it finishes, so any load placed after it runs
		' with loading already False.
		loading = True
		cmdDTMF.Visible = True
		' Each Load call below fills its own panel's boxes and buttons; the order matters only for
		' the loading flag, as noted above.
		LoadCommonData()
		LoadFreqData()
		LoadToneData()
		LoadVoiceData()
		LoadDTMFData()
		LoadPowerData()
		loading = False
		' Passing cmdFreq runs the same code as a click, so the Frequency panel opens first. This
		' works only while that button's text stays "&Frequency".
		cmdSelect_Click(cmdFreq, New System.EventArgs())
		NowTuning = 1 '' We start with Freq adj.
	End Sub
	''' <summary>
	''' Builds each help box by inserting text one piece at a time at the caret. Indent and font
	''' settings made just before an insertion apply to that text and to what follows, until they
	''' are changed again.
	''' </summary>
	Private Sub Load_rtb_Helps()
		' Help Forms
		Dim myfont3, myFont5 As Drawing.Font
		' Create rtb variable to speed access.
		With rtbFreqHlp
			.Clear()
			.SelectionIndent = CInt(.SelectionHangingIndent = 0)
			.SelectedText = vbCr & _
			"This radio was factory aligned for frequency and should require no adjustment." & _
			" If adjustment is made make sure your equipment is calibrated." & vbCr & vbCr
			.SelectionIndent = 0 : .SelectionHangingIndent = 0
			.SelectedText = "Radio frequency will vary slightly with changes in temperature. " & _
			"For best results, set the radio frequency at a normal room temperature of approximately " & _
			"25C." & vbCr & vbCr
			.SelectedText = "To adjust frequency of this radio:" & vbCr
			' A hanging indent of 16 against an indent of 14 keeps the wrapped lines of each
			' numbered step aligned under the step's text.
			.SelectionIndent = 14 : .SelectionHangingIndent = 16
			.SelectedText = "1.  Set Test Receiver to the Alignment Frequency at the top of the page." & vbCr
			.SelectedText = "2.  Press the Tune button." & vbCr
			.SelectedText = "3.  Radio will transmit on Alignment Frequency." & vbCr
			.SelectedText = "4.  Set Frequency adjustment for best center frequency." & vbCr
			.SelectedText = "5.  Press the Save Button." & vbCr
			' Moving the caret back to 0 leaves the box showing its top once the text is built.
			.SelectionStart = 0
		End With
		With rtbQCDevHlp
			.Clear()
			.SelectionIndent = 0 : .SelectionHangingIndent = 0
			.SelectedText = vbCr & _
			"This radio was factory aligned for Tone Deviation and should require NO adjustment." & _
			vbCr & vbCr
			.SelectedText = "Adjustments to Tone Deviation should be performed in advance of Voice Deviation." & _
			vbCr & vbCr
			.SelectedText = "A unique value is stored for both narrow band and wide band operations. " & _
			"Note: Wide band is not available for all models." & vbCr & vbCr
			.SelectedText = "To adjust Tone Deviation of this radio:" & vbCr
			.SelectionIndent = 14 : .SelectionHangingIndent = 16
			.SelectedText = "1.  Set Test Receiver to Alignment Frequency." & vbCr
			.SelectedText = "2.  Select the Tone Deviation to be adjusted." & vbCr
			.SelectedText = "3.  Press the Tune button." & vbCr
			.SelectedText = "4.  Radio will transmit on Alignment Frequency." & vbCr
			.SelectedText = "5.  Adjust setting for desired Tone Deviation." & vbCr
			.SelectedText = "6.  Press Save button." & vbCr & vbCr
			.SelectionIndent = 0 : .SelectionHangingIndent = 0
			.SelectionStart = 0
		End With
		With rtbVoiceDevHelp
			.Clear()
			.SelectionIndent = 0 : .SelectionHangingIndent = 0
			' The starting font is captured before any text is inserted, so the bold note and the
			' regular text after it share its family and size.
			myfont3 = .SelectionFont
			.SelectedText = vbCr & _
			"This radio was factory aligned for Voice Deviation and should require NO adjustment." & _
			vbCr & vbCr
			.SelectedText = "A unique Voice Deviation value is stored for each of the Tone Signaling" & _
			  " formats in both narrow and wide band operation. " & _
		 "Note: Wide band is not available for all models." & vbCr & vbCr
			.SelectedText = "Voice Deviation adjustments are made with the associated Tone signals " & _
				"applied, therefore, adjustments " & _
				"to Tone Deviation should always be performed in advance of " & _
				"Voice Deviation." & vbCr & vbCr
			.SelectedText = "To adjust Voice Deviation of this radio:" & vbCr
			.SelectionIndent = 14 : .SelectionHangingIndent = 16
			.SelectedText = "1.  Set Test Receiver to Alignment Frequency." & vbCr
			.SelectedText = "2.  Select the Voice Deviation to be adjusted." & vbCr
			.SelectedText = "3.  Press the Tune button." & vbCr
			.SelectedText = "4.  Radio will transmit on Alignment Frequency." & vbCr
			.SelectedText = "5.  Adjust setting for desired Voice Deviation." & vbCr
			.SelectedText = "6.  Press Save button." & vbCr & vbCr
			.SelectionIndent = 0 : .SelectionHangingIndent = 0
			' Only the note is bold; the Regular font set right after it restores normal weight
			' for anything inserted later.
			.SelectionFont = New Drawing.Font(myfont3.FontFamily, myfont3.Size, Drawing.FontStyle.Bold)
			.SelectedText = "NOTE: The resulting deviation measured by your test receiver will be the combined Voice and Tone. " & _
			"Be sure the test receiver does not filter low frequency tones when adjusting Voice Deviation." & vbCr
			.SelectionFont = New Drawing.Font(myfont3.FontFamily, myfont3.Size, Drawing.FontStyle.Regular)
			.SelectionStart = 0
		End With
		With rtbDTMFDevHelp
			.Clear()
			.SelectionIndent = CInt(.SelectionHangingIndent = 0)
			.SelectionIndent = 0 : .SelectionHangingIndent = 0
			.SelectedText = vbCr & _
			"This radio was factory aligned for DTMF Deviation and should require NO adjustment." & _
			vbCr & vbCr
			.SelectedText = "A unique value is stored for DTMF Deviation in both narrow and wide band operation. " & _
			  "Note: Wide band is not available for all models." & vbCr & vbCr
			.SelectedText = "To adjust DTMF Deviation of this radio:" & vbCr
			.SelectionIndent = 14 : .SelectionHangingIndent = 16
			.SelectedText = "1.  Set Test Receiver to Alignment Frequency." & vbCr
			.SelectedText = "2.  Select the Deviation to be adjusted." & vbCr
			.SelectedText = "3.  Press the Tune button." & vbCr
			.SelectedText = "4.  Radio will transmit on Alignment Frequency." & vbCr
			.SelectedText = "5.  Adjust setting for desired Deviation." & vbCr
			.SelectedText = "6.  Press the Save Button." & vbCr & vbCr
			.SelectionIndent = 0 : .SelectionHangingIndent = 0
			.SelectedText = "To adjust the DTMF Start Delay, the DTMF On Time, or the DTMF Off Time of this radio:" & vbCr
			.SelectionIndent = 14 : .SelectionHangingIndent = 16
			.SelectedText = "1.  Select the value to be adjusted." & vbCr
			.SelectedText = "2.  Press the Tune button." & vbCr
			' The 0 to 8000 range typed here matches the cap that LoadDTMFData applies when it
			' displays these timings.
			.SelectedText = "3.  Type in a value from 0 to 8000." & vbCr
			.SelectedText = "4.  Press the Save Button." & vbCr & vbCr
			.SelectionStart = 0
		End With
		With rtbPowerHelp
			.Clear()
			.SelectionIndent = CInt(.SelectionHangingIndent = 0)
			' Captured before the bold warning, so the font can return to regular weight at the
			' same size afterward.
			myFont5 = rtbPowerHelp.SelectionFont
			.SelectedText = vbCr & _
			"This radio was factory aligned for Transmitter power and should require NO adjustment." & _
			vbCr & vbCr
			.SelectedText = "Factory adjustment allows for:" & vbCr
			.SelectionIndent = 14 : .SelectionHangingIndent = 16
			.SelectedText = "*  Low Battery" & vbCr
			.SelectedText = "*  Variation across the frequency band" & vbCr
			.SelectedText = "*  Maximum Transmitter efficiency" & vbCr & vbCr
			.SelectionIndent = 0 : .SelectionHangingIndent = 0
			.SelectedText = "Any change from the factory values could result in no power at low battery" & _
			" voltage, radical differences in power across the frequency band, or excessively" & _
			" high transmitter current drain on your battery." & vbCr & vbCr
			.SelectionFont = New Drawing.Font(myFont5.FontFamily, myFont5.Size, Drawing.FontStyle.Bold)
			.SelectedText = "IT IS STRONGLY RECOMMENDED THAT YOU DO NOT ADJUST TX POWER ON THIS RADIO!" & vbCr & vbCr
			.SelectionFont = New Drawing.Font(myFont5.FontFamily, myFont5.Size, Drawing.FontStyle.Regular)
			.SelectedText = "To adjust power output of this radio:" & vbCr
			.SelectionIndent = 14 : .SelectionHangingIndent = 16
			.SelectedText = "1.  Select Power setting to be adjusted." & vbCr
			.SelectedText = "2.  Press the Tune button." & vbCr
			.SelectedText = "3.  Radio will transmit on Alignment Frequency." & vbCr
			.SelectedText = "4.  Adjust setting for desired Power output." & vbCr
			.SelectedText = "5.  Press the Save Button." & vbCr
			.SelectionIndent = 0 : .SelectionHangingIndent = 0
			.SelectionStart = 0
		End With
	End Sub
	Private Sub LoadCommonData()
		' Shows the customer ID, the low alignment frequency and the model description, which sit
		' above all panels.
		lblCustID.Text = "Customer ID:  " & RadioData.UserPrefs.EECust
		rtbFreq.Text = freqToStr(RadioData.ReadOnlys.ALGNFREQ)
		rtbFreq.SelectionAlignment = HorizontalAlignment.Center
		lblModel.Text = "Model:  " & ModelDescription
	End Sub
	''' <summary>
	''' Disables Save, Cancel and the slider and enables Tune, so that adjusting starts only through
	''' Tune. Shows the stored frequency trim and checks the first option. Returns True whenever it
	''' completes.
	''' </summary>
	Private Function LoadFreqData() As Boolean
		LoadFreqData = False
		flpSelect.Enabled = True 'Allow Selection of the operation.
		lblSelect.Enabled = True
		_cmdSave_1.Enabled = False 'Set the tuner buttons
		cmdCancel_1.Enabled = False
		_cmdTune_1.Enabled = True
		_hsbAdjust_1.Enabled = False
		rtbFreqAdj.Text = currAlignmentData.FREF1
		rtbFreqAdj.SelectionAlignment = HorizontalAlignment.Center
		_OptSelect_1.Enabled = True
		_OptSelect_1.Checked = True
		LoadFreqData = True
	End Function
	''' <summary>
	''' Same button setup for the Tone panel: shows the wide and narrow band tone deviations and
	''' checks the first option by default.
	''' </summary>
	Private Function LoadToneData() As Boolean 'Load the selected Parameters.
		LoadToneData = False
		_cmdSave_3.Enabled = False 'Set the tuner buttons
		cmdCancel_3.Enabled = False
		_cmdTune_3.Enabled = True
		_hsbAdjust_3.Enabled = False
		rtbQCDevWB.Text = currAlignmentData.WQCDEV
		rtbQCDevWB.SelectionAlignment = HorizontalAlignment.Center
		rtbQCDevNB.Text = currAlignmentData.NQCDEV
		rtbQCDevNB.SelectionAlignment = HorizontalAlignment.Center
		_OptSelect_4.Enabled = True
		_OptSelect_4.Checked = True
		_OptSelect_5.Enabled = True
		LoadToneData = True
	End Function
	''' <summary>
	''' Shows the four voice deviation values. The digital deviation controls are enabled but kept
	''' hidden, so they stay unseen on this screen.
	''' </summary>
	Private Function LoadVoiceData() As Boolean 'Load the selected Parameters.
		LoadVoiceData = False
		_cmdSave_4.Enabled = False 'Set the tuner buttons
		cmdCancel_4.Enabled = False
		_cmdTune_4.Enabled = True
		_hsbAdjust_4.Enabled = False
		rtbVoiceWB.Text = currAlignmentData.WVDEV
		rtbVoiceWB.SelectionAlignment = HorizontalAlignment.Center
		rtbVoiceQCWB.Text = currAlignmentData.WVQCDEV
		rtbVoiceQCWB.SelectionAlignment = HorizontalAlignment.Center
		rtbVoiceNB.Text = currAlignmentData.NVDEV
		rtbVoiceNB.SelectionAlignment = HorizontalAlignment.Center
		rtbVoiceQCNB.Text = currAlignmentData.NVQCDEV
		rtbVoiceQCNB.SelectionAlignment = HorizontalAlignment.Center
		rbDigitalDev.Visible = False
		rtbDigitalDev.Visible = False
		rbDigitalSuperDev.Visible = False
		rtbDigitalSuperDev.Visible = False
		_OptSelect_10.Enabled = True
		_OptSelect_11.Enabled = True
		_OptSelect_12.Enabled = True
		_OptSelect_13.Enabled = True
		rbDigitalDev.Enabled = True
		rbDigitalSuperDev.Enabled = True
		_OptSelect_10.Checked = True
		LoadVoiceData = True
	End Function
	Private Function LoadDTMFData() As Boolean
		LoadDTMFData = False
		_cmdSave_7.Enabled = False 'Set the tuner buttons
		cmdCancel_7.Enabled = False
		_cmdTune_7.Enabled = True
		_hsbAdjust_7.Enabled = False
		rtb2toneWBDev.Text = currAlignmentData.WDTMFDEV
		rtb2toneWBDev.SelectionAlignment = HorizontalAlignment.Center
		rtb2toneNBDev.Text = currAlignmentData.NDTMFDEV
		rtb2toneNBDev.SelectionAlignment = HorizontalAlignment.Center
		' Each stored timing is scaled by 1000/32 and truncated; the string "7960" is turned into
		' a number for the comparison. For example, 64 shows 2000, 254 shows 7937, and 255 gives
		' 7968, which is above 7960 and shows as 8000.
		If (Int(RadioData.UserPrefs.TwoToneEnStartDel / 32 * 1000) > "7960") Then
			rtbTwoToneEnStartDel.Text = "8000"
		Else
			rtbTwoToneEnStartDel.Text = Int(RadioData.UserPrefs.TwoToneEnStartDel / 32 * 1000)
		End If
		rtbTwoToneEnStartDel.SelectionAlignment = HorizontalAlignment.Center
		If (Int(RadioData.UserPrefs.DtmfDel / 32 * 1000) > "7960") Then
			rtbDTMFStartDly.Text = "8000"
		Else
			rtbDTMFStartDly.Text = Int(RadioData.UserPrefs.DtmfDel / 32 * 1000)
		End If
		rtbDTMFStartDly.SelectionAlignment = HorizontalAlignment.Center
		If (Int(RadioData.UserPrefs.DtmfOn / 32 * 1000) > "7960") Then
			rtbDTMFOnTime.Text = "8000"
		Else
			rtbDTMFOnTime.Text = Int(RadioData.UserPrefs.DtmfOn / 32 * 1000)
		End If
		rtbDTMFOnTime.SelectionAlignment = HorizontalAlignment.Center
		If (Int(RadioData.UserPrefs.DtmfOff / 32 * 1000) > "7960") Then
			rtbDTMFOffTime.Text = "8000"
		Else
			rtbDTMFOffTime.Text = Int(RadioData.UserPrefs.DtmfOff / 32 * 1000)
		End If
		rtbDTMFOffTime.SelectionAlignment = HorizontalAlignment.Center
		rb2toneWBDev.Enabled = True
		rb2toneNBDev.Enabled = True
		rbSidetoneLvl.Enabled = True
		rbTwoToneEnStartDel.Enabled = True
		rbDTMFStartDly.Enabled = True
		rbDTMFOnTime.Enabled = True
		rbDTMFOffTime.Enabled = True
		LoadDTMFData = True
	End Function
	Private Function LoadPowerData() As Boolean
		LoadPowerData = False
		' Sets loading itself so it can run alone; it clears the flag on the way out.
		loading = True
		_cmdSave_5.Enabled = False 'Set the tuner buttons
		cmdCancel_5.Enabled = False
		_cmdTune_5.Enabled = True
		_hsbAdjust_5.Enabled = False
		rtbLowPwr.Text = currAlignmentData.PWRL
		rtbLowPwr.SelectionAlignment = HorizontalAlignment.Center
		rtbHighPwr.Text = currAlignmentData.PWRH
		rtbHighPwr.SelectionAlignment = HorizontalAlignment.Center
		_OptSelect_20.Enabled = True
		_OptSelect_20.Checked = True
		_OptSelect_21.Enabled = True
		_OptSelect_22.Enabled = True
		_OptSelect_23.Enabled = True
		LoadPowerData = True
		loading = False
	End Function
	''' <summary>
	''' Disables all five panels, then enables and raises only the one whose button text matches.
	''' AlignActiveFrame gets that same text. Renaming a button's Text, ampersand included, stops
	''' its panel from opening.
	''' </summary>
	Private Sub cmdSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFreq.Click, cmdTone.Click, cmdDev.Click, cmdDTMF.Click, cmdPower.Click
		' Set all panels to disabled
		pnlFreq.Enabled = False
		pnlTone.Enabled = False
		pnlDev.Enabled = False
		pnl2Tone.Enabled = False
		pnlPower.Enabled = False
		Select Case sender.text 'String name of the selected alignment button.
			Case Is = "&Frequency"
				AlignActiveFrame = "&Frequency"
				pnlFreq.Enabled = True
				pnlFreq.BringToFront()
			Case Is = "T&one"
				AlignActiveFrame = "T&one"
				pnlTone.Enabled = True
				pnlTone.BringToFront()
			Case Is = "&Voice"
				AlignActiveFrame = "&Voice"
				pnlDev.Enabled = True
				pnlDev.BringToFront()
			Case Is = "&DTMF"
				' The DTMF timing rows appear only when DTMFEncode is set, and the 2-tone start
				' delay only when TwoToneEncode is set; this is checked again on every click.
				If DTMFEncode = False Then
					rbDTMFStartDly.Visible = False
					rtbDTMFStartDly.Visible = False
					rbDTMFOnTime.Visible = False
					rtbDTMFOnTime.Visible = False
					rbDTMFOffTime.Visible = False
					rtbDTMFOffTime.Visible = False
				Else
					rbDTMFStartDly.Visible = True
					rtbDTMFStartDly.Visible = True
					rbDTMFOnTime.Visible = True
					rtbDTMFOnTime.Visible = True
					rbDTMFOffTime.Visible = True
					rtbDTMFOffTime.Visible = True
				End If
				If TwoToneEncode = False Then
					rbTwoToneEnStartDel.Visible = False
					rtbTwoToneEnStartDel.Visible = False
				Else
					rbTwoToneEnStartDel.Visible = True
					rtbTwoToneEnStartDel.Visible = True
				End If
				AlignActiveFrame = "&DTMF"
				pnl2Tone.Enabled = True
				pnl2Tone.BringToFront()
			Case Is = "&Power"
				AlignActiveFrame = "&Power"
				pnlPower.Enabled = True
				pnlPower.BringToFront()
		End Select
		' The alignment frequency shown is chosen from the sender's text after the panel changes.
		SetAlignFreqText(sender)
		' Keeps the Reset button above whichever panel was just raised.
		cmdReset.BringToFront()
	End Sub
	''' <summary>
	''' Chooses the low or high alignment frequency for the frequency box. For Power, the first two
	''' options (20 and 21) use ALGNFREQ and the others use ALGNFREQHIGH. For Frequency, option 1
	''' uses ALGNFREQ. Every other panel uses ALGNFREQ.
	''' </summary>
	Public Sub SetAlignFreqText(ByVal sender As Object)
		' Set text depending on the sender
		' Take care of the lows/highs
		Select Case sender.text
			Case Is = "&Power"
				If _OptSelect_20.Checked Or _OptSelect_21.Checked Then
					rtbFreq.Text = freqToStr(RadioData.ReadOnlys.ALGNFREQ)
				Else
					rtbFreq.Text = freqToStr(RadioData.ReadOnlys.ALGNFREQHIGH)
				End If
			Case Is = "&Frequency"
				If _OptSelect_1.Checked Then
					rtbFreq.Text = freqToStr(RadioData.ReadOnlys.ALGNFREQ)
				Else
					rtbFreq.Text = freqToStr(RadioData.ReadOnlys.ALGNFREQHIGH)
				End If
			Case Else
				rtbFreq.Text = freqToStr(RadioData.ReadOnlys.ALGNFREQ)
		End Select
		rtbFreq.SelectionAlignment = HorizontalAlignment.Center
	End Sub
	Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
		' Any tuning in progress is cancelled before the radio is told anything else.
		cmdCancel_Click(sender, e)
		' Transmit is turned off and "*00" is sent only when the status label reads exactly
		' "Connected".
		If Me.lblComStatus.Text = "Connected" Then
			DeactivateRadioTx()
			SendCommandToRadio("*00", 0, Echo, 6)
		End If
		' While the channel conversion form is open, the user gets a beep and stays on the
		' alignment screen; otherwise the edit view is restored through the tuning menu item.
		If My.Forms.frmConvChnl.Visible = True Then
			Beep()
			Exit Sub
		Else
			mEdit_Click(tmsTuneRadio, New System.EventArgs())
		End If
	End Sub
End Class
