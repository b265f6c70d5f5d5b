''' <summary>Edit > Tune Radio against the radio's stand-in, and the alignment addresses it writes.</summary>
Public Class TuneTests
    Inherits ConnectedTests

    ''' <summary>
    ''' The base constructor runs first and connects and reads the radio; clearing PWPPassed then
    ''' makes every test enter the password.
    ''' </summary>
    Public Sub New()
        PWPPassed = False
    End Sub

    ' The radio's own password, which its image holds.
    Private Sub EnterTuneMode(ByVal password As String)
        ' The reply is queued before the click because the input box appears during the click and
        ' is filled from Replies.
        Replies.Enqueue(password)
        Run(Sub() Main.tmsTuneRadio.PerformClick())
    End Sub

    ' The user drags the slider to value.
    Private Sub Scroll(ByVal bar As HScrollBar, ByVal value As Integer)
        ' Goes through OnScroll with ThumbPosition, as at the end of a drag.
        Raise(bar, "OnScroll", New ScrollEventArgs(ScrollEventType.ThumbPosition, value))
    End Sub

    <Fact>
    Public Sub TuneThenSaveWritesTheNewFrequencyAdjustment()
        EnterTuneMode(Text.Encoding.ASCII.GetString(radio.Eeprom(), EE_Password, 8).Trim())
        Run(Sub()
                Assert.True(Main.pnlTune.Visible)
                ' The box shows the byte at EE_RefFreq1 in decimal.
                Assert.Equal(CStr(radio.Eeprom()(EE_RefFreq1)), Main.rtbFreqAdj.Text)
                Main._cmdTune_1.PerformClick()
                Assert.True(TXing)
                Scroll(Main._hsbAdjust_1, 150)
                Main._cmdSave_1.PerformClick()
                Assert.False(TXing)
            End Sub)
        Assert.Equal(150, radio.Eeprom()(EE_RefFreq1))
        Run(Sub()
                Main.cmdExit.PerformClick()
                Assert.True(Main.pnlMain.Visible)
                Assert.False(Main.tmsTuneRadio.Checked)
            End Sub)
    End Sub

    ' The digital option, which the shipped models hide, starts the slider at its own value.
    <Fact>
    Public Sub DigitalFrequencyTuneStartsAtTheDigitalValue()
        EnterTuneMode(Text.Encoding.ASCII.GetString(radio.Eeprom(), EE_Password, 8).Trim())
        Run(Sub()
                ' The digital value of -5 should become the slider's start.
                Main.rbDigFreqAdj.Checked = True
                Main.rtbDigFreqAdj.Text = "-5"
                Main._cmdTune_1.PerformClick()
                Assert.Equal(-5, Main._hsbAdjust_1.Value)
            End Sub)
        WaitFor(Function() radio.Log.Any(Function(line) line.Contains("*19FB ->")))
    End Sub

    <Fact>
    Public Sub AWrongPasswordLeavesTuneModeClosed()
        EnterTuneMode("WRONG")
        Assert.Equal("The password is not correct.", Messages.Last())
        Run(Sub()
                Assert.False(Main.pnlTune.Visible)
                Assert.False(Main.tmsTuneRadio.Checked)
            End Sub)
    End Sub

    <Fact>
    Public Sub EachProgramRoutineWritesOnlyItsOwnAddresses()
        ' Each routine is paired with the only EEPROM addresses it may change.
        Dim routines As New Dictionary(Of Action, Integer()) From {
            {AddressOf ProgramFrequencyData, {EE_RefFreq1}},
            {AddressOf ProgramDeviationData, {EE_WB_QC_Dev, EE_NB_QC_Dev, EE_WB_Voice_dev, EE_WB_Voice_QC_dev, EE_NB_Voice_dev, EE_NB_Voice_QC_dev}},
            {AddressOf ProgramMiscData, {EE_WB_DTMF_Dev, EE_NB_DTMF_Dev, EE_SidetoneVolume, EE_DtmfDel, EE_DtmfOn, EE_DtmfOff, EE_TwoToneEnStartDel}},
            {AddressOf ProgramPowerData, {EE_TX_High_Pwr, EE_TX_Low_Pwr}}}
        For Each routine In routines
            Dim before As Byte() = radio.Eeprom()
            Run(Sub()
                    Assert.True(ReadAlignmentData())
                    With currAlignmentData
                        ' Every field is set to 7, so an address shows as changed when its routine
                        ' writes it and its byte was not 7 already.
                        .FREF1 = 7 : .PWRH = 7 : .PWRL = 7 : .NDTMFDEV = 7 : .NQCDEV = 7 : .NVDEV = 7
                        .NVQCDEV = 7 : .WDTMFDEV = 7 : .WQCDEV = 7 : .WVDEV = 7 : .WVQCDEV = 7
                    End With
                    With RadioData.UserPrefs
                        .SidetoneVolume = 7 : .DtmfDel = 7 : .DtmfOn = 7 : .DtmfOff = 7 : .TwoToneEnStartDel = 7
                    End With
                    routine.Key.Invoke()
                End Sub)
            Dim after As Byte() = radio.Eeprom()
            ' All 1024 bytes are compared; the expected addresses are sorted to match the
            ' ascending range.
            Dim changed = Enumerable.Range(0, 1024).Where(Function(a) before(a) <> after(a)).ToArray()
            Assert.Equal(routine.Value.OrderBy(Function(a) a), changed)
        Next
    End Sub

    <Fact>
    Public Sub ResetPutsBackTheFactoryAlignment()
        EnterTuneMode(Text.Encoding.ASCII.GetString(radio.Eeprom(), EE_Password, 8).Trim())
        Run(Sub()
                ' Writes a high power of 1 first, so Reset has a changed value to restore.
                currAlignmentData.PWRH = 1
                ProgramPowerData()
            End Sub)
        Assert.Equal(1, radio.Eeprom()(EE_TX_High_Pwr))
        Run(Sub() Main.cmdReset.PerformClick())
        Dim eeprom As Byte() = radio.Eeprom()
        ' The 32 alignment bytes from EE_RefFreq1 must equal the 32 saved from EE_Saved_RefFreq1.
        Assert.Equal(eeprom.Skip(EE_Saved_RefFreq1).Take(32), eeprom.Skip(EE_RefFreq1).Take(32))
        ' The high power box must show the restored byte.
        Assert.Equal(CStr(eeprom(EE_TX_High_Pwr)), [Get](Function() Main.rtbHighPwr.Text))
    End Sub
End Class
