' Handles the main form's menu commands and keeps the settings record in rcps.ini in step with
' them. OpenINI reads the binary record into shared fields, and FixRCPSfile rewrites it with
' defaults when the file is missing or holds an out-of-range port. Port selection and the AutoRead
' toggle write the same IniData structure back. The File, Edit and Radio handlers branch on the
' clicked item's Name and chain form commit, radio detection, and read or program calls.
' En_Dis_Menus turns menu groups on or off when tune or terminal mode starts or ends.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Public Class frmMain
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' WithEvents is what lets the Handles clauses below bind these items' events.
	''' </summary>
	Public WithEvents mfileOpen As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mfileSave As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mfilePrint As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mfileQuit As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents _menuRadio_0 As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mradioRead As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mradioProgram As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mradioTerminal As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents tsmradioFirmware As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents _menuEdit_0 As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents tsmRadioID As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents tmsTuneRadio As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents cmbType As System.Windows.Forms.ComboBox
	Public WithEvents cmdFreq As System.Windows.Forms.Button
	
	''' <summary>
	''' sender is used late-bound and must offer Text, SelectedIndex and Items, as the port combo
	''' box does. The function returns True on every path.
	''' </summary>
	Public Function OpenINI(ByVal sender As Object) As Boolean
		Dim IniFileNum As Integer
		
		' With no port available, only a placeholder item is added and selected, and the settings
		' file is not touched.
		If comavail = True Then
			
			' Dir returns an empty string when the file is absent, so a nonzero length means
			' rcps.ini exists.
			If Len(Dir(MyPath & "\rcps.ini")) Then
				IniFileNum = FreeFile()
				FileOpen(IniFileNum, MyPath & "\rcps.ini", OpenMode.Binary)
				' FileGet fills the whole structure in one binary read from the start of the file,
				' so its layout must match what FilePut writes elsewhere.
				FileGet(IniFileNum, IniData)
				CurrComPort = CShort(IniData.CurrComPort)
				CurrFingerCode = RTrim(IniData.CurrFingerCode)
				ModelName = RTrim(IniData.ModelName)
				ComSpeed = IniData.ComSpeed
				iniCfg1 = IniData.iniCfg1
				iniCfg2 = IniData.iniCfg2
				FileClose(IniFileNum)
				
				' A port of 0 or above 256 counts as invalid, and FixRCPSfile replaces it with the
				' first listed port.
				If CurrComPort = 0 Or CurrComPort > 256 Then FixRCPSfile(sender)
				
				' A positive AvComPorts entry for the port shows it as text; CurrComPort 3 gives
				' "COM 3". Otherwise the first item is selected.
				If CDbl(AvComPorts(CurrComPort)) > 0 Then
					'UPGRADE_WARNING: Couldn't resolve default property of object sender.Text. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					sender.Text = "COM " & CurrComPort.ToString
				Else
					'UPGRADE_WARNING: Couldn't resolve default property of object sender.SelectedIndex. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					sender.SelectedIndex = 0
				End If
				
			Else
				FixRCPSfile(sender)
			End If
			
			' The snapshot is taken after any default rewrite, so it matches what is now on disk.
			TempIniData = IniData
			Me.Refresh()
			
		Else
			'UPGRADE_WARNING: Couldn't resolve default property of object sender.Items.Add(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			sender.Items.Add("No Comport Available")
			'UPGRADE_WARNING: Couldn't resolve default property of object sender.SelectedIndex. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			sender.SelectedIndex = 0
		End If
		
		Return True
	End Function
	
	''' <summary>
	''' Resets every setting to fixed defaults and writes them. The port comes from the first item's
	''' text from the fifth character on, so that item must be a port label: "COM 3" gives 3.
	''' </summary>
	Public Sub FixRCPSfile(ByVal sender As Object)
		'UPGRADE_WARNING: Couldn't resolve default property of object sender.Items(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		CurrComPort = CShort(Mid(sender.Items.Item(0), 5))
		CurrFingerCode = "ATE"
		ModelName = "DTXM-X60"
		ComSpeed = 38400
		iniCfg1 = 0
		iniCfg2 = 0
		
		Dim IniFileNum As Integer = FreeFile
		FileOpen(IniFileNum, MyPath & "\rcps.ini", OpenMode.Binary)
		
		IniData.CurrComPort = CurrComPort
		IniData.CurrFingerCode = CurrFingerCode
		IniData.ModelName = ModelName
		IniData.ComSpeed = ComSpeed
		IniData.iniCfg1 = iniCfg1
		IniData.iniCfg2 = iniCfg2
		' FilePut writes the structure at the start of the file, replacing the earlier record in
		' place.
		FilePut(IniFileNum, IniData)
		FileClose(IniFileNum)
	End Sub
	
	''' <summary>
	''' Ignores the placeholder entry. The new port is written to the file and the menus are reset
	''' only if SetSerialPort succeeds.
	''' </summary>
	Private Sub cbComPorts_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
		Dim SelComPort As Integer
		
		If cbComPorts.Text = "No Comport Available" Then
			Exit Sub
		End If
		SelComPort = CInt(Mid(cbComPorts.Text, 5))
		
		' A port that parses to 0 is False here, so nothing runs, not even the focus change.
		If SelComPort Then
			CurrComPort = CShort(SelComPort)
			If SetSerialPort() Then
				
				Dim IniFileNum As Short = FreeFile()
				
				' Re-reads the port from the selected item's fifth character on. "COM 12" gives
				' 12.
				CurrComPort = CShort(Mid(cbComPorts.Items(cbComPorts.SelectedIndex).ToString, 5))
				CurrFingerCode = "   "
				ModelName = "ALLARIA-141D" 'Other than valid radio type
				
				FileOpen(IniFileNum, MyPath & "\rcps.ini", OpenMode.Binary) 'Open INI defaults file
				
				IniData.CurrComPort = CurrComPort
				' ProgCfg is appended to the stored code, so the AutoRead choice is kept in the
				' same field.
				IniData.CurrFingerCode = CurrFingerCode & ProgCfg
				IniData.ModelName = ModelName
				
				FilePut(IniFileNum, IniData) 'Save defaults
				FileClose(IniFileNum)
				
				' After a port change only reading and the terminal stay enabled; save, print and
				' program stay disabled.
				mfileSave.Enabled = False
				mfilePrint.Enabled = False
				mradioRead.Enabled = True
				mradioProgram.Enabled = False
				mradioTerminal.Enabled = True
				_menuRadio_0.Enabled = True
			End If
			
			Me.Focus()
			_menuRadio_0.HideDropDown()
		End If
		
	End Sub
	
	Public Sub menuHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menuHelp.Click
		Dim eMsg As String
		Dim retval As Integer
		' A result of 32 or less is treated as failure and mapped to a message; any code not
		' listed gives "Unknown error".
		retval = StartDoc(Application.StartupPath & "\ALLARIA-PCPS_Programmer.pdf")
		If retval <= 32 Then
			Select Case retval
				Case SE_ERR_FNF
					eMsg = "File not found"
				Case SE_ERR_PNF
					eMsg = "Path not found"
				Case SE_ERR_ACCESSDENIED
					eMsg = "Access denied"
				Case SE_ERR_OOM
					eMsg = "Out of memory"
				Case SE_ERR_DLLNOTFOUND
					eMsg = "DLL not found"
				Case SE_ERR_SHARE
					eMsg = "A sharing violation occurred"
				Case SE_ERR_ASSOCINCOMPLETE
					eMsg = "Incomplete or invalid file association"
				Case SE_ERR_DDETIMEOUT
					eMsg = "DDE Time out"
				Case SE_ERR_DDEFAIL
					eMsg = "DDE transaction failed"
				Case SE_ERR_DDEBUSY
					eMsg = "DDE busy"
				Case SE_ERR_NOASSOC
					eMsg = "No association for file extension"
				Case ERROR_BAD_FORMAT
					eMsg = "Invalid EXE file or error in EXE image"
				Case Else
					eMsg = "Unknown error"
			End Select 
			MsgBox(eMsg)
		End If
	End Sub
	
	''' <summary>
	''' Assigning SelectedIndex raises this event again, so Reading is set around code-driven
	''' changes to skip that re-entry.
	''' </summary>
	Private Sub cmbType_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbType.SelectedIndexChanged
		If Reading Then Exit Sub
		
		If cmbType.SelectedItem = "select model or read radio" Then Exit Sub
		
		' Entries containing "====" cannot be chosen; the selection jumps to the last entry, which
		' raises this event again for that entry.
		If InStr(cmbType.SelectedItem, "====") Then
			cmbType.SelectedIndex = cmbType.Items.Count - 1
			Exit Sub
		End If
		ModelDescription = cmbType.SelectedItem()
		' ModelDescription is recorded before the Enabled check, so a disabled combo still updates
		' it.
		If cmbType.Enabled = False Then Exit Sub
		
		' SearchByDD_Index sets SearchResult, which is then used as the index into RadioList.
		If SearchByDD_Index(CShort(cmbType.SelectedIndex)) Then
			ModelName = VB.RTrim(RadioList(SearchResult).DefNamePref)
		Else
			cmbType.SelectedIndex = cmbType.Items.Count - 1
			cmbTypeLastIndex = cmbType.SelectedIndex
			Exit Sub
		End If
		
		' On failure the selection goes back to the last entry with Reading set, so the reset does
		' not repeat the lookup.
		If ModelProperties() = False Then
			Reading = True
			cmbType.SelectedIndex = cmbType.Items.Count() - 1
			cmbTypeLastIndex = cmbType.SelectedIndex
			Reading = False
			Exit Sub
		End If
		
		'Set Default to 10 channels lim
		RadioData.UserPrefs.ChnlLim = 10
		
		' Init_Channels runs after ChnlLim is set to 10, so channels are set up under that limit.
		If Init_Channels() = False Then
			Reading = True
			cmbType.SelectedIndex = cmbType.Items.Count() - 1
			cmbTypeLastIndex = cmbType.SelectedIndex
			Reading = False
			Exit Sub
		End If
		
		EnableMenus("mfileOpen")
		
	End Sub
	
	Private Sub PageSetup_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mfilePageSetup.Click
		
		Page_Setup(sender, e)
		
	End Sub
	
	Private Sub PrintPreview_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mfilePrintPreview.Click
		
		' The preview is shown only after the form commits, so it reflects the current edits.
		If CommitMainFormData() = True Then
			Print_Preview(sender, e)
		End If
		
	End Sub
	
	Public Sub mFile_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mfileOpen.Click, mfileSave.Click, mfilePrint.Click, mfileQuit.Click
		'UPGRADE_WARNING: Couldn't resolve default property of object eventSender.Name. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		Select Case eventSender.Name
			Case "mfileOpen"
				' MyCancel is cleared first, so only a cancel raised during RecallRadioData
				' suppresses the error box.
				MyCancel = False
				
				If RecallRadioData() = False Then
					If MyCancel = False Then
						MsgBox("Error reading data file...", CType(MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, MsgBoxStyle), "File System Error")
					End If
					Reading = False
					MyCancel = False
					Exit Sub
				End If
				
				If LoadMainFormData() = False Then
					MsgBox("Error loading form data...", CType(MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, MsgBoxStyle), "Form System Error")
					Reading = False
					Exit Sub
				End If
				
				EnableMenus(eventSender.Name)

			Case "mfileSave"
				If CommitMainFormData() = True Then
					' Save order is commit, then build the output buffer from type, model,
					' firmware revision and map id, then write. If the buffer build returns False,
					' nothing is reported here.
					If RadioDataToOutbuf(RadioType, ModelName, fwrev, MemMapId) Then
						If Not saveRadioData() Then
							MsgBox("Error saving data file...", CType(MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, MsgBoxStyle), "File System Error")
						End If
					End If
				Else
					MsgBox("Error saving form data...", MsgBoxStyle.OkCancel, "Form System Error")
				End If
				
			Case "mfilePrint"
				If CommitMainFormData() = True Then
					mfile_Print(eventSender, eventArgs)
				Else
					MsgBox("Error saving form data...", MsgBoxStyle.OkCancel, "Form System Error")
				End If
				
			Case "mfileQuit"
				Me.Close()
		End Select
	End Sub
	
	Public Sub mEdit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tmsFrequency_Table.Click, tmsTuneRadio.Click
		
		Dim DecText As String = ""
		Dim DecValue As Single
		Dim RcvRType As Byte
		
		'UPGRADE_WARNING: Couldn't resolve default property of object eventSender.Name. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		Select Case eventSender.Name
			Case "tmsFrequency_Table"
				' ShowDialog blocks until the table closes; the dialog is then disposed and the
				' menus refreshed.
				diaFreqTable.ShowDialog()
				diaFreqTable.Dispose()
				EnableMenus("")
				
			Case "tmsTuneRadio"
				
				' Checked marks tune mode, so each click switches between the main panel and the
				' tune panel.
				If tmsTuneRadio.Checked = True Then
					'UNTUNERADIO
					En_Dis_Menus(True, tmsTuneRadio)
					tmsTuneRadio.Checked = False
					pnlMain.Visible = True
					pnlMain.Enabled = True
					pnlTune.Visible = False
					pnlTune.Enabled = False
					pnlMain.BringToFront()
					Me.Cursor = System.Windows.Forms.Cursors.Default
				Else
					'TUNERADIO
					If ListenForModel(RcvRType, DecText, DecValue, MemMapId) = False Then
						Beep()
						MsgBox("Radio is not detected or is busy! Please wait" & vbCrLf & "before trying again.", CType(MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, MsgBoxStyle), "No Radio!")
						Me.Show()
						Exit Sub
					Else
						If DecText = "Unrecognized" Then
							Beep()
							MsgBox("Radio Model is not recognized!  Update Programmer!", CType(MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, MsgBoxStyle), "New Model!")
							Me.Show()
							Exit Sub
						End If
						' If the radio reports another model or type than the loaded one,
						' ReadRadio runs first so the tune data matches the connected radio.
						If ModelName <> DecText Or RcvRType <> RadioType Then
							ReadRadio()
						End If
					End If
					
					Sleep(255)
					' Waits 255 ms, then checks the password. On a failed check the form returns
					' to the main panels without entering tune mode.
					If CheckPassword() = False Then
						EnableMenus("")
						ResetStatusBar()
						pnlMain2.Visible = True
						pnlMain.Visible = True
						pnlMain.Enabled = True
						pnlTune.Visible = False
						pnlTune.Enabled = False
						
						Me.Refresh()
						Exit Sub
					End If
					
					pnlStatus.Visible = True
					LabelStatus.Text = "Reading Tune Data"
					
					' If the alignment read fails, the menus and panels stay as they were and the
					' status panel stays visible.
					If ReadAlignmentData() = True Then
						' OldValue is cleared before Align_Load and set afterwards to the numeric
						' value of the adjust box; Val turns "12.5x" into 12.5.
						OldValue = ""
						Align_Load()
						OldValue = CStr(Val(rtbFreqAdj.Text))
						En_Dis_Menus(False, tmsTuneRadio)
						tmsTuneRadio.Checked = True
						pnlMain.Enabled = False
						pnlMain.Visible = False
						pnlTune.Enabled = True
						pnlTune.Visible = True
						pnlTune.BringToFront()
						cmdFreq.Focus()
						Me.Cursor = System.Windows.Forms.Cursors.Default
					End If
					
				End If
		End Select
		
	End Sub
	
	''' <summary>
	''' Toggles the menu group tied to the calling mode, then sets the radio commands. Only a True
	''' En_Dis with an enabled connection turns those commands on.
	''' </summary>
	Private Sub En_Dis_Menus(ByVal En_Dis As Boolean, ByVal tsmItem As System.Windows.Forms.ToolStripItem)
		
		Select Case tsmItem.Name
			Case "tmsTuneRadio"
				mfileOpen.Enabled = En_Dis
				mfileSave.Enabled = En_Dis
				mfilePageSetup.Enabled = En_Dis
				mfilePrintPreview.Enabled = En_Dis
				mfilePrint.Enabled = En_Dis
				_menuRadio_0.Enabled = En_Dis
				mEdit_Frequency.Enabled = En_Dis
				tsmRadioID.Enabled = En_Dis
				tmsFrequency_Table.Enabled = En_Dis
				tsmSelcall_Table.Enabled = En_Dis
				
			Case "mradioTerminal"
				
				mfileOpen.Enabled = En_Dis
				mfileSave.Enabled = En_Dis
				mfilePageSetup.Enabled = En_Dis
				mfilePrintPreview.Enabled = En_Dis
				mfilePrint.Enabled = En_Dis
				If En_Dis = True Then
					mradioTerminal.Checked = False
				Else
					mradioTerminal.Checked = True
				End If
				
		End Select
		
		' With ConnType 2 the radio commands follow En_Dis directly. Otherwise they need a
		' "Connected" status too: ConnType 1, a "Disconnected" status and En_Dis True leave all
		' four disabled.
		If ConnType = 2 Then
			mradioRead.Enabled = En_Dis
			mradioProgram.Enabled = En_Dis
			tsmradioFirmware.Enabled = En_Dis
			_menuEdit_0.Enabled = En_Dis
		Else
			If lblComStatus.Text = "Connected" And En_Dis Then
				mradioRead.Enabled = En_Dis
				mradioProgram.Enabled = En_Dis
				tsmradioFirmware.Enabled = En_Dis
				_menuEdit_0.Enabled = En_Dis
			Else
				mradioRead.Enabled = False
				mradioProgram.Enabled = False
				tsmradioFirmware.Enabled = False
				_menuEdit_0.Enabled = False
			End If
		End If
		
	End Sub
	
	''' <summary>
	''' Branches on the clicked item's Name. Programming disables the menus first, and every exit
	''' from that branch calls EnableMenus("").
	''' </summary>
	Public Sub mRadio_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mradioProgram.Click, AutoRead.Click, mradioTerminal.Click
		Dim ModelMatches As Boolean
		Dim IniFileNum As Integer
		
		Dim DecText As String = ""
		Dim DecValue As Single
		Dim RcvRType As Byte
		Dim MapId As Integer
		
		'UPGRADE_WARNING: Couldn't resolve default property of object eventSender.Name. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		Select Case eventSender.Name
			Case "mradioProgram"
				DisableMenus()
				If CommitMainFormData() = False Then
					Beep()
					MsgBox("Error saving form data...", MsgBoxStyle.OkCancel, "Form System Error")
					Me.Show()
					EnableMenus("")
					Exit Sub
				End If
				
				' A failed ping exits quietly with a beep and no message box.
				If PingRadio() = False Then
					ResetStatusBar()
					Me.Cursor = System.Windows.Forms.Cursors.Default
					Beep()
					EnableMenus("")
					Exit Sub
				End If
				
				If ListenForModel(RcvRType, DecText, DecValue, MapId) = False Then
					Beep()
					MsgBox("Radio is not detected!", CType(MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, MsgBoxStyle), "No Radio!")
					Me.Show()
					EnableMenus("")
					Exit Sub
				Else
					' ModelMatches ends True only when the model the radio reports equals
					' ModelName. False stops programming below.
					ModelMatches = True
					If DecText <> ModelName Then
						ModelMatches = False
					End If
					
					' Blocks programming when the radio reports a lower type code than the loaded
					' data, unless the radio reports ALLARIA_PBS_37 or the loaded type is
					' ALLARIA_PBS_52. Either exemption lets the write go ahead.
					If RcvRType < RadioType And Not (RcvRType = ALLARIA_PBS_37) And Not (RadioType = ALLARIA_PBS_52) Then
						MsgBox("Warning! Firmware Version " & RadioType & " cannot be programmed into a radio with version " & RcvRType & " Firmware.", CType(MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, MsgBoxStyle), "Radio Programming Error!")
						Me.Show()
						EnableMenus("")
						Exit Sub
					End If
					
					' The firmware check runs before the model check, so its message is the one
					' shown when both fail.
					If ModelMatches = False Then
						MsgBox("Warning! " & ModelName & " cannot be programmed into " & DecText, CType(MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, MsgBoxStyle), "Radio Programming Error!")
						Me.Show()
						EnableMenus("")
						Exit Sub
					End If
				End If
				
				' RcvRType, DecText, DecValue and MapId come from the ListenForModel call above
				' and are passed on unchanged.
				If ProgramRadio(RcvRType, DecText, DecValue, MapId) = True Then
					EnableMenus("")
					MsgBox("Radio Programming Complete.", MsgBoxStyle.OKOnly, "Radio Programming")
				Else
					EnableMenus("")
					MsgBox("Radio Programming Error.", MsgBoxStyle.OKOnly, "Radio Programming Error")
				End If
				
			Case "AutoRead"
				' A checked AutoRead stores ProgCfg 0 and an unchecked one stores 1. With code
				' "ATE" and AutoRead unchecked, the stored code is "ATE1".
				If AutoRead.Checked = True Then
					AutoRead.Checked = False
					ProgCfg = 1
				Else
					AutoRead.Checked = True
					ProgCfg = 0
				End If
				IniFileNum = FreeFile()
				' Only the port, code and model are assigned here. The other IniData fields, such
				' as ComSpeed, are written with whatever values the structure holds now.
				FileOpen(IniFileNum, AppPath & "\rcps.ini", OpenMode.Binary)
				IniData.CurrComPort = CurrComPort
				IniData.CurrFingerCode = CurrFingerCode & ProgCfg
				IniData.ModelName = ModelName
				FilePut(IniFileNum, IniData)
				FileClose(IniFileNum)
			Case "mradioTerminal"
				' Leaving the terminal restores the menus first, then sends the fixed command only
				' while the status reads "Connected".
				If mradioTerminal.Checked = True Then
					En_Dis_Menus(True, mradioTerminal)
					rtbTerminal.Visible = False
                    If lblComStatus.Text = "Connected" Then SendCommandToRadio("????*00", 0, Echo, 6)
					mradioTerminal.Checked = False
					Me.Cursor = System.Windows.Forms.Cursors.Default
				Else
					' Entering the terminal opens the serial port if needed before showing the
					' terminal box and disabling the file menus.
					If Not SerialPort1.IsOpen Then
						SetSerialPort()
					End If
					mradioTerminal.Checked = True
					rtbTerminal.BringToFront()
					rtbTerminal.Visible = True
					En_Dis_Menus(False, mradioTerminal)
					Me.Cursor = System.Windows.Forms.Cursors.Default
					rtbTerminal.Focus()
				End If
				Me.Refresh()
		End Select
		
	End Sub
End Class
