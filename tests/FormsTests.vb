''' <summary>The personality, channel, scan list, radio ID, frequency table and Selcall table forms, Delete Channel and Channels Available, on an opened file.</summary>
Public Class FormsTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit makes a new instance for each test, so every test starts on a freshly opened
    ''' ALLARIA-147D default file.
    ''' </summary>
    Public Sub New()
        StartProgram("Audio Jack or None")
        Replies.Enqueue(DefaultFile("ALLARIA-147D"))
        Run(Sub() Main.mfileOpen.PerformClick())
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        StopProgram()
    End Sub

    ' File > Save to a new file; the EEPROM image it holds.
    Private Function SaveFile() As Byte()
        Dim saved As String = IO.Path.Combine(NewFolder(), "saved.rdf")
        Replies.Enqueue(saved)
        Run(Sub() Main.mfileSave.PerformClick())
        ' Dropping the 55-byte file header lets EEPROM offsets index the result directly.
        Return IO.File.ReadAllBytes(saved).Skip(55).ToArray()
    End Function

    <Fact>
    Public Sub PersonalitySettingsLandInTheSavedFile()
        ' The handler runs when the program shows a frmPersonality, so the form is filled and
        ' closed within the menu click itself.
        OnShown(GetType(frmPersonality)) = Sub(f)
                                               Dim form As frmPersonality = CType(f, frmPersonality)
                                               form.rtbTXTimeOut.Text = "90"
                                               form.cmbBeepVol.SelectedIndex = 7
                                               Click(form.cmdDone)
                                           End Sub
        Run(Sub() Main.tsmRadioPersonality.PerformClick())
        Dim image As Byte() = SaveFile()
        ' The time-out is stored as one byte with the seconds unchanged, and the beep volume byte
        ' takes the list index.
        Assert.Equal(90, image(EE_EETot))
        Assert.Equal(7, image(EE_BeepVol))
    End Sub

    <Fact>
    Public Sub PersonalityCallToneDurationLeftEmptyGoesBack()
        Run(Sub()
                Dim form As New frmPersonality()
                form.Show()
                ' OnEnter comes first so the box has a value to go back to when it is left empty.
                Raise(form.rtbCALLTONEDuration, "OnEnter", EventArgs.Empty)
                form.rtbCALLTONEDuration.Text = ""
                Raise(form.rtbCALLTONEDuration, "OnLeave", EventArgs.Empty)
                ' "2" is the value the box held on entering, and the 0.5 to 8 range message is
                ' shown as well.
                Assert.Equal("2", form.rtbCALLTONEDuration.Text)
                form.Close()
            End Sub)
        Assert.Contains("Please enter a value from 0.5 to 8.", Messages)
    End Sub

    ' Channel 3's 2-tone paging settings, as the channel editor's Settings buttons open them.
    Private Function PagingSettings(ByVal encode As Boolean) As frmAdvancedOpt
        ' chanselect counts from 1, so channel 3 is index 2 in RadioData, as the later asserts on
        ' DecodeInfo(2) and EncodeInfo(2) show.
        chanselect = 3
        ' These flags are set before the settings form is made and shown, choosing its encode or
        ' decode half and the 2-tone mode.
        Global.DRADAFEN.My.MyProject.Forms.frmConvChnl.Encode = encode
        Global.DRADAFEN.My.MyProject.Forms.frmConvChnl.EncodeMode = 1
        Global.DRADAFEN.My.MyProject.Forms.frmConvChnl.DecodeMode = 1
        Dim form As New frmAdvancedOpt()
        form.Show()
        Return form
    End Function

    <Fact>
    Public Sub PagingSettingsCapLongDurationsAndTakeOddBoxes()
        Run(Sub()
                ' Durations count in 32nds of a second. 40 shows as 1.25, and in the two-tone
                ' table test 32 and 64 show as 1 and 2 seconds.
                RadioData.TwoToneTable(1).Duration2 = 40
                Dim form As frmAdvancedOpt = PagingSettings(False)
                ' Index 2 shows table entry 1, whose second duration was just set to 40.
                form.cmb2ToneDecodeTable.SelectedIndex = 2
                Assert.Equal("1.25", form.rtbDecode2ndDur.Text)
                ' Left empty, a duration goes back; a tone reads up to a second point, and one
                ' under 1 Hz is refused.
                Dim duration As String = form.rtbDecode1stDur.Text
                ' Entering keeps the current text, so emptying the box and leaving it restores
                ' that text and shows the 0.25 to 8 message.
                Raise(form.rtbDecode1stDur, "OnEnter", EventArgs.Empty)
                form.rtbDecode1stDur.Text = ""
                Raise(form.rtbDecode1stDur, "OnLeave", EventArgs.Empty)
                Assert.Equal(duration, form.rtbDecode1stDur.Text)
                ' Leaving the box trims the extra point from "1000..".
                form.rtbDecode1stTone.Text = "1000.."
                Raise(form.rtbDecode1stTone, "OnLeave", EventArgs.Empty)
                Assert.Equal("1000", form.rtbDecode1stTone.Text)
                Raise(form.rtbDecode1stTone, "OnEnter", EventArgs.Empty)
                ' The refused 0.001 goes back to the 1000 kept on entering and shows the 300 to
                ' 1500 message.
                form.rtbDecode1stTone.Text = "0.001"
                Raise(form.rtbDecode1stTone, "OnLeave", EventArgs.Empty)
                Assert.Equal("1000", form.rtbDecode1stTone.Text)
                ' Ten seconds and more are capped; an empty all-call tone or duration is skipped.
                form.rtbDecode1stDur.Text = "10"
                form.rtbDecode2ndDur.Text = "12"
                form.chkGroupCall.Checked = True
                form.chkAllCall.Checked = True
                form.rtbDecodeAllCallTone.Text = ""
                form.rtbDecodeAllCallDur.Text = ""
                ' The commit succeeds with the all-call tone and duration both empty.
                Assert.True(form.CommitPQCFormData())
                ' The all-call duration then gets 10, so Done has all three durations to cap.
                form.rtbDecodeAllCallDur.Text = "10"
                Click(form.cmdDone)
                ' 10 and 12 seconds are all stored as 255, the largest byte value.
                Assert.Equal(New Byte() {255, 255, 255}, {RadioData.DecodeInfo(2).Duration1, RadioData.DecodeInfo(2).Duration2, RadioData.DecodeInfo(2).DurationAll})
                form = PagingSettings(True)
                form.rtbEncode1stDur.Text = "10"
                form.rtbEncode2ndDur.Text = "12"
                Click(form.cmdDone)
                Assert.Equal(New Byte() {255, 255}, {RadioData.EncodeInfo(2).Duration1, RadioData.EncodeInfo(2).Duration2})
            End Sub)
        ' The list must hold exactly these two messages, so neither the caps nor the empty
        ' all-call fields raise one.
        Assert.Equal({"Please enter a value from 0.25 to 8.", "Please enter a value from 300 to 1500."}, Messages)
    End Sub

    <Fact>
    Public Sub ChannelEditorRefusesOddEntriesAndKeepsWideband()
        Run(Sub()
                ' Channel 3 on a typed wideband 150 MHz (strToFreq gives &H3060).
                For i As Integer = 0 To 3
                    RadioData.ChanStruct(2, i) = {&H30, &H60}(i Mod 2)
                Next
                ' Byte 8 is set to &HA0, which the editor shows with Narrow unticked; Done must
                ' keep it.
                RadioData.ChanStruct(2, 8) = &HA0
                chanselect = 3
                Dim form As New frmConvChnl()
                form.Show()
                Assert.False(form.chkNarrow.Checked)
                For Each box As RichTextBox In {form.rtbRxFreq, form.rtbTxFreq}
                    Dim secondPoint As New KeyPressEventArgs("."c)
                    ' Handled being True means the second decimal point never reaches the box.
                    Raise(box, "OnKeyPress", secondPoint)
                    Assert.True(secondPoint.Handled)
                Next
                ' A lone line feed is not an ID, and leaving the box empties it.
                form.rtbDestID.Text = vbLf
                Raise(form.rtbDestID, "OnLeave", EventArgs.Empty)
                Assert.Equal("", form.rtbDestID.Text)
                form.rtbRXGroupVoice.Text = vbLf
                ' This box answers the same entry with the 1 to 65519 message, which is checked
                ' after Run returns.
                Raise(form.rtbRXGroupVoice, "OnLeave", EventArgs.Empty)
                ' A time-out that does not convert keeps the editor open.
                form.rtbTXTimeOut.Text = ""
                ' Done reports the error and leaves the editor open, so a second Done can follow.
                Click(form.cmdDone)
                Assert.StartsWith("Error saving form data...", Messages.Last())
                form.rtbTXTimeOut.Text = "90"
                Click(form.cmdDone)
                ' Byte 8 still holds &HA0 after the save.
                Assert.Equal(&HA0, RadioData.ChanStruct(2, 8))
                ' The time-out lands in the global user preferences, not in the channel record.
                Assert.Equal(90, RadioData.UserPrefs.EETot)
            End Sub)
        Assert.Contains("Please enter a value from 1 to 65519.", Messages)
    End Sub

    <Fact>
    Public Sub ChannelEditorChangesFrequencyToneAndPagingInTheSavedFile()
        Dim scanResume As Boolean
        ' The settings form opens from the channel editor's paging button, so this handler runs
        ' nested inside the editor's handler.
        OnShown(GetType(frmAdvancedOpt)) = Sub(f)
                                               Dim form As frmAdvancedOpt = CType(f, frmAdvancedOpt)
                                               form.rtbEncodeUnitCode.Text = "45"
                                               Click(form.cmdDone)
                                           End Sub
        OnShown(GetType(frmConvChnl)) = Sub(f)
                                            Dim form As frmConvChnl = CType(f, frmConvChnl)
                                            scanResume = form.chkScanResume.Checked
                                            ' Index 6 of the receive frequency list picks
                                            ' VHF_Freq_Table(5), which is read below.
                                            form.cmbRxFrqTable.SelectedIndex = 6
                                            ' Index 5 gives tone code 5, which the grid then shows
                                            ' as "05 QC 79.7".
                                            form.cmbRxScc.SelectedIndex = 5
                                            form.cmbPagingEncode.SelectedIndex = 2
                                            Click(form.cmdPagingEncode)
                                            Click(form.cmdDone)
                                        End Sub
        ' Channel 3's row, double-clicked.
        Run(Sub()
                Main.dgvChannel.CurrentCell = Main.dgvChannel.Rows(2).Cells(1)
                ' Double-clicking the row opens channel 3's editor, and the handler above makes
                ' the edits.
                Raise(Main.dgvChannel, "OnDoubleClick", EventArgs.Empty)
            End Sub)
        ' The default file's scan resume bit is clear, which the editor shows as ticked.
        Assert.True(scanResume)
        Assert.Equal("05 QC 79.7", [Get](Function() Main.dgvChannel.Rows(2).Cells(3).Value))
        ' The table value is read outside Run through [Get], like the grid value above.
        Dim table As Byte = [Get](Function() VHF_Freq_Table(5))
        Dim image As Byte() = SaveFile()
        Dim record As Integer = EE_ChanStruct + 2 * 12
        ' The table frequency is stored as two BCD bytes, hundreds then the rest, once for receive
        ' and once for transmit. A table value of 123 would store 01 23 01 23.
        Assert.Equal({BinToBcd(table \ 100), BinToBcd(table Mod 100), BinToBcd(table \ 100), BinToBcd(table Mod 100)}, image.Skip(record).Take(4))
        ' Byte 5 of the record holds the receive tone code picked above.
        Assert.Equal(5, image(record + 5))
        ' Channel 3's record among the 8-byte records at EE_ANI holds these bytes once unit code
        ' 45 is set in the paging settings.
        Assert.Equal(New Byte() {2, 4, 5}, image.Skip(EE_ANI + 2 * 8).Take(3))
    End Sub

    <Fact>
    Public Sub DeleteChannelClearsThePickedChannelInTheSavedFile()
        ' Row 3 is channel 4, as the confirmation question shows.
        Run(Sub() Main.dgvChannel.CurrentCell = Main.dgvChannel.Rows(3).Cells(1))
        ' The "Yes" answers the delete question.
        Replies.Enqueue("Yes")
        Run(Sub() Main.cmdDelete.PerformClick())
        Assert.Equal("Are you sure you want to delete channel 4?", Messages.Last())
        Dim image As Byte() = SaveFile()
        ' Channel 4's first two bytes are cleared, while channel 3's record next to it keeps a
        ' nonzero byte.
        Assert.Equal(New Byte() {0, 0}, image.Skip(EE_ChanStruct + 3 * 12).Take(2))
        Assert.NotEqual(0, image(EE_ChanStruct + 2 * 12 + 1))
    End Sub

    <Fact>
    Public Sub SaveRefusesAChannelCountThatIsNoByte()
        Run(Sub()
                ' "ab" does not convert to a byte, so saving stops with an error.
                Main.rtbNumPosns.Text = "ab"
                Main.mfileSave.PerformClick()
            End Sub)
        Assert.Equal("Error saving form data...", Messages.Last())
    End Sub

    ' Channel 1 decodes and encodes a table entry whose tones last 1 and 2 seconds.
    <Fact>
    Public Sub TwoToneTableEntryShowsTheSecondTonesDuration()
        Run(Sub()
                ' At 32 per second, 32 and 64 give 1 and 2 seconds.
                RadioData.TwoToneTable(0).Duration1 = 32
                RadioData.TwoToneTable(0).Duration2 = 64
                ' The mask &HCF clears bits 4 and 5 of record bytes 4 and 6, and &H10 then sets
                ' bit 4 in each, leaving their other bits alone.
                RadioData.ChanStruct(0, 4) = (RadioData.ChanStruct(0, 4) And &HCF) Or &H10
                RadioData.ChanStruct(0, 6) = (RadioData.ChanStruct(0, 6) And &HCF) Or &H10
                RadioData.DecodeInfo(0).DecodeTableNumber = 1
                RadioData.EncodeInfo(0).TwoToneTable = 1
                ' Items 5 and 7 of the returned list carry the decode and encode tone text checked
                ' below.
                Dim shown As ArrayList = Main.MakeConvString(0)
                ' The first tone's line ends in "1 sec" and a line break, and the second tone's
                ' line follows.
                Assert.Contains("Hz, 1 sec" & vbCrLf, CStr(shown(5)))
                Assert.Contains("Hz, 2 sec", CStr(shown(5)))
                Assert.EndsWith("Hz, 2 sec", CStr(shown(7)))
            End Sub)
    End Sub

    <Fact>
    Public Sub ChannelsAvailableIsKeptThroughSaveAndOpen()
        Run(Sub() Main.rtbNumPosns.Text = "7")
        Dim saved As String = IO.Path.Combine(NewFolder(), "saved.rdf")
        Replies.Enqueue(saved)
        Replies.Enqueue(saved)
        Run(Sub()
                Main.mfileSave.PerformClick()
                ' Changing the box to 10 proves the 7 seen afterwards comes back from the file.
                Main.rtbNumPosns.Text = "10"
                Main.mfileOpen.PerformClick()
                Assert.Equal("7", Main.rtbNumPosns.Text)
            End Sub)
        ' The count is stored at EE_MaxChans, 55 bytes further into the file.
        Assert.Equal(7, IO.File.ReadAllBytes(saved)(55 + EE_MaxChans))
    End Sub

    <Fact>
    Public Sub ScanRowEditsTheScanList()
        Dim shown As String = Nothing, delay As String = Nothing
        OnShown(GetType(frmConvScan)) = Sub(f)
                                            Dim form As frmConvScan = CType(f, frmConvScan)
                                            ' In the default file the first three channels are
                                            ' ticked and the resume delay is 2.
                                            shown = String.Join(",", form.clbScanList.CheckedIndices.Cast(Of Integer))
                                            delay = form.rtbResDel.Text
                                            ' Index 4 is channel 5, and it is added as the fourth
                                            ' entry of the list.
                                            form.clbScanList.SetItemChecked(4, True)
                                            Click(form.cmdDone)
                                        End Sub
        Run(Sub()
                Dim scanRow As DataGridViewRow = Main.dgvChannel.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.HeaderCell.Value) = "Scan")
                Main.dgvChannel.CurrentCell = scanRow.Cells(1)
                Raise(Main.dgvChannel, "OnDoubleClick", EventArgs.Empty)
            End Sub)
        Assert.Equal("0,1,2", shown)
        Assert.Equal("2", delay)
        Run(Sub()
                ' The list holds channel numbers counted from 0, so channel 5 is stored as 4,
                ' while the grid shows "1, 2, 3, 5" counted from 1.
                Assert.Equal(4, RadioData.ScanInfo.ListLen)
                Assert.Equal(4, RadioData.ScanInfo.List(3))
                Assert.Equal("1, 2, 3, 5", Main.dgvChannel.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.HeaderCell.Value) = "Scan").Cells(1).Value)
            End Sub)
        ' Still there after File > Save and File > Open.
        Dim saved As String = IO.Path.Combine(NewFolder(), "scan.rdf")
        Replies.Enqueue(saved)
        Replies.Enqueue(saved)
        Run(Sub()
                Main.mfileSave.PerformClick()
                ' Zeroing the length proves that Open reads the list back from the file.
                RadioData.ScanInfo.ListLen = 0
                Main.mfileOpen.PerformClick()
                Assert.Equal(4, RadioData.ScanInfo.ListLen)
            End Sub)
    End Sub

    <Fact>
    Public Sub RadioIdShowsWhatTheRadioHoldsAboutItself()
        Dim fields As String() = Nothing
        OnShown(GetType(frmReadOnlyHidden)) = Sub(f)
                                                  Dim form As frmReadOnlyHidden = CType(f, frmReadOnlyHidden)
                                                  fields = {form.txtFCCID.Text, form.txtSerialN.Text, form.txtBand.Text, form.txtFinger.Text}
                                                  Click(form.cmdDone)
                                              End Sub
        Run(Sub() Main.tsmRadioID.PerformClick())
        ' These are the values the opened default image holds about the unit.
        Assert.Equal("TSTFCC1", fields(0))
        Assert.Equal("0000000001", fields(1))
        Assert.Contains("136.000000", fields(2))
        Assert.Equal("ATE", fields(3))
    End Sub

    <Fact>
    Public Sub FrequencyTableListsTheModelsTable()
        Dim items As String() = Nothing
        OnShown(GetType(diaFreqTable)) = Sub(f)
                                             Dim form As diaFreqTable = CType(f, diaFreqTable)
                                             items = form.lvwFreqTable.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray()
                                             Click(form.cmdDone)
                                         End Sub
        Run(Sub() Main.tmsFrequency_Table.PerformClick())
        ' There is one row per table frequency, each formatted by dot_star_tag from the frequency
        ' and its bandwidth.
        Assert.Equal([Get](Function() CInt(N_Table_Freqs)), items.Length)
        Assert.Equal([Get](Function() Main.dot_star_tag(RadioData.FreqTable(0), RadioData.BWTable(0), "", "")), items(0))
    End Sub

    <Fact>
    Public Sub SelcallTableEditsTheTonesAndGoesBackToTheFactoryOnes()
        Dim first As String = Nothing
        OnShown(GetType(frmIDFreqTable)) = Sub(f)
                                               Dim form As frmIDFreqTable = CType(f, frmIDFreqTable)
                                               first = form.rtbTone0.Text
                                               form.rtbTone1.Text = "1000"
                                               Click(form.cmdDone)
                                           End Sub
        Run(Sub() Main.tsmSelcall_Table.PerformClick())
        ' The first tone shown is 1981.5.
        Assert.Equal("1981.5", first)
        ' The typed 1000 is stored as a number in IDCODE(1).
        Assert.Equal(1000, [Get](Function() RadioData.IDCodeTable.IDCODE(1)))
        OnShown(GetType(frmIDFreqTable)) = Sub(f)
                                               Dim form As frmIDFreqTable = CType(f, frmIDFreqTable)
                                               ' Defaults puts the IDCodeTableDef tones back before
                                               ' Done commits them.
                                               Click(form.cmdDefaults)
                                               Click(form.cmdDone)
                                           End Sub
        Run(Sub() Main.tsmSelcall_Table.PerformClick())
        Assert.Equal([Get](Function() RadioData.IDCodeTableDef.IDCODE(1)), [Get](Function() RadioData.IDCodeTable.IDCODE(1)))
    End Sub
End Class
