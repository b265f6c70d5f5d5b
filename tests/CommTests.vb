Imports System.IO

''' <summary>Open File, Save File, Read Radio and Program Radio, and the image conversion they rest on.</summary>
Public Class CommTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit calls Dispose after each test, so the program a test started is stopped before the
    ''' next test starts its own.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        StopProgram()
    End Sub

    ' A default image with its customer ID and channel 1's receive tone changed.
    Private Function Image(ByVal customer As String, ByVal tone As Byte) As String
        ' The ALLARIA-147D default file is copied into a fresh folder, so the edits below never
        ' reach the shared default.
        Dim file As String = Path.Combine(NewFolder(), "radio.rdf")
        Dim bytes As Byte() = IO.File.ReadAllBytes(DefaultFile("ALLARIA-147D"))
        ' EEPROM offsets get 55 added to step over the file header. The customer text overwrites
        ' only as many bytes as it has, and the rest of the field stays as the default file holds
        ' it.
        Text.Encoding.ASCII.GetBytes(customer).CopyTo(bytes, 55 + EE_EECust)
        ' The byte after EE_RX_QC1 is channel 1's receive tone code. The grid shows it as two hex
        ' digits before the tone, so &H12 reads "12 QC 100.0" and &H5 reads "05 QC 79.7".
        bytes(55 + EE_RX_QC1 + 1) = tone
        IO.File.WriteAllBytes(file, bytes)
        Return file
    End Function

    <Fact>
    Public Sub OpenFileShowsItsChannels()
        StartProgram("Audio Jack or None")
        ' The queued path answers the file dialog that File > Open raises inside Run.
        Replies.Enqueue(Image("OPENED", &H12))
        Run(Sub()
                Main.mfileOpen.PerformClick()
                Assert.True(Main.pnlMain2.Visible)
                Assert.Equal("OPENED", Main.txtCustID.Text)
                Assert.StartsWith("ALLARIA-147D", Main.cmbType.Text)
                ' Column 2 of the channel grid holds the frequency and column 3 the receive tone.
                ' The second row checks that channel 2 is still as the default file has it.
                Assert.Equal("151.62500", Main.dgvChannel.Rows(0).Cells(2).Value)
                Assert.Equal("12 QC 100.0", Main.dgvChannel.Rows(0).Cells(3).Value)
                Assert.Equal("151.95500", Main.dgvChannel.Rows(1).Cells(2).Value)
                Assert.True(Main.mfileSave.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub SaveFileThenOpenFileGivesBackTheSameImage()
        Dim saved As String = Path.Combine(NewFolder(), "saved.rdf")
        StartProgram("Audio Jack or None")
        ' The replies are used in order: the file to open, then the path Save writes to.
        Replies.Enqueue(DefaultFile("ALLARIA-447D"))
        Replies.Enqueue(saved)
        Run(Sub()
                Main.mfileOpen.PerformClick()
                Main.mfileSave.PerformClick()
            End Sub)
        ' The saved file must match the default byte for byte, header included, since nothing was
        ' edited between Open and Save.
        Assert.Equal(File.ReadAllBytes(DefaultFile("ALLARIA-447D")), File.ReadAllBytes(saved))
        Replies.Enqueue(saved)
        Run(Sub()
                Main.mfileOpen.PerformClick()
                Assert.Equal("ALLARIA-447D", ModelName)
                Assert.Equal("469.26250", Main.dgvChannel.Rows(0).Cells(2).Value)
            End Sub)
    End Sub

    <Fact>
    Public Sub ReadRadioFillsTheMainWindowFromTheRadio()
        Using radio As New Radio(Image("IN THE RADIO", &H5))
            radio.Connect()
            Run(Sub()
                    Main.mradioRead.PerformClick()
                    Assert.Equal("IN THE RADIO", Main.txtCustID.Text)
                    Assert.Equal("05 QC 79.7", Main.dgvChannel.Rows(0).Cells(3).Value)
                    Assert.StartsWith("ALLARIA-147D VHF", Main.cmbType.Text)
                    Assert.True(Main.mradioProgram.Enabled)
                    ' The status panel is hidden again once the read has finished.
                    Assert.False(Main.pnlStatus.Visible)
                End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub ProgramRadioWritesTheEditsButNotTheUnitsOwnData()
        Using radio As New Radio()
            radio.Connect()
            ' This is a snapshot of the unit's EEPROM before programming, kept to compare the
            ' region from EE_RefFreq1 onward.
            Dim before As Byte() = radio.Eeprom()
            Run(Sub()
                    Main.mradioRead.PerformClick()
                    Main.txtCustID.Text = "EDITED"
                    ' Channel 3 is index 2. Byte 5 of its 12-byte record is set to BCD 12, that is
                    ' &H12, which is checked at EE_ChanStruct + 2 * 12 + 5 after programming.
                    RadioData.ChanStruct(2, 5) = BinToBcd(12)
                    ' This flips a byte of the unit's own data in the buffer read from the radio.
                    ' The radio's bytes from EE_RefFreq1 on must still come out unchanged, which
                    ' shows Program Radio does not send that region even when the buffer differs.
                    inbuf(EE_RefFreq1) = inbuf(EE_RefFreq1) Xor &HFF
                    Main.mradioProgram.PerformClick()
                End Sub)
            Assert.Equal("Radio Programming Complete.", Messages.Last())
            Dim after As Byte() = radio.Eeprom()
            Assert.Equal("EDITED", Text.Encoding.ASCII.GetString(after, EE_EECust, 6))
            Assert.Equal(&H12, after(EE_ChanStruct + 2 * 12 + 5))
            Assert.Equal(before.Skip(EE_RefFreq1), after.Skip(EE_RefFreq1))
        End Using
    End Sub

    <Fact>
    Public Sub ChannelRecordsAndCountsMapToTheirBytes()
        Run(Sub()
                ' The buffer is zeroed; VB's upper bound of 65536 gives 65537 bytes.
                Dim buffer(65536) As Byte
                RadioData.Initialize()
                For i As Integer = 0 To 11
                    ' Channel 4's 12-byte record (index 3) gets the values 1 to 12, so any shift
                    ' in the copy shows up in the asserts.
                    buffer(EE_ChanStruct + 3 * 12 + i) = CByte(i + 1)
                Next
                ' The encode and decode count bytes are set to 9 and 12, yet the asserts expect 7
                ' and 8. The test therefore pins the conversion rather than a plain copy.
                buffer(EE_ANI + 3 * 8) = 9
                buffer(470 + 3 * 25 + 1) = 12
                ' 200 is more than the scan list may hold, and the assert expects it capped at
                ' MAX_SCANNED_SYSTEMS.
                buffer(EE_ScanListLen) = 200
                InBuftoRadioData(buffer)
                For i As Integer = 0 To 11
                    Assert.Equal(CByte(i + 1), RadioData.ChanStruct(3, i))
                Next
                ' Channel 3's record stays zero, so nothing spilled backwards from channel 4.
                Assert.Equal(0, RadioData.ChanStruct(2, 0))
                Assert.Equal(7, RadioData.EncodeInfo(3).DTMF_Sel_NumDigits)
                Assert.Equal(8, RadioData.DecodeInfo(3).DTMFSellDecode_NumDigits)
                Assert.Equal(MAX_SCANNED_SYSTEMS, RadioData.ScanInfo.ListLen)

                ' inbuf gets the same buffer before OutBuf is built, so the comparison runs
                ' against bytes the test knows.
                inbuf = buffer
                RadioData.ChanStruct(3, 11) = &H77
                RadioData.UserPrefs.EECust = "AB"
                Assert.True(RadioDataToOutbuf(37, "ALLARIA-147D", 37.01, JBSPBSV3701))
                Assert.Equal(&H77, OutBuf(EE_ChanStruct + 3 * 12 + 11))
                ' Byte 2 keeps the 3 loaded above, while byte 11 takes the &H77 edit.
                Assert.Equal(&H3, OutBuf(EE_ChanStruct + 3 * 12 + 2))
                ' The customer ID is written padded with spaces to 35 bytes: "AB" followed by 33
                ' spaces.
                Assert.Equal("AB" & Space(33), Text.Encoding.ASCII.GetString(OutBuf, EE_EECust, 35))
            End Sub)
    End Sub

    <Fact>
    Public Sub FileHeaderCarriesTheTypeReadDataTakesBack()
        Run(Sub()
                RadioData.Initialize()
                ' The model number goes into RadioType as its decimal digits read as hex, so 52
                ' becomes &H52. Masking with &H7F, taking Hex and then Val gives 52 back, which is
                ' how the type is recovered from a file header.
                Assert.True(RadioDataToOutbuf(52, "PBS-447D", 52.01, JBSPBSV3701))
                Assert.Equal(&H52, DestRadio.RadioType)
                Assert.Equal(52, CInt(Val(Hex(DestRadio.RadioType And &H7F))))
                Assert.Equal("PBS-447D", DestRadio.ModelName)
                ' BufLen comes out as 1024 for this model.
                Assert.Equal(1024, DestRadio.BufLen)
                Assert.True(RadioDataToOutbuf(37, "PBS-447D", 37.01, JBSPBSV3701))
                Assert.Equal(37, CInt(Val(Hex(DestRadio.RadioType And &H7F))))
                ' The same call made with the JMX141V460 value returns False.
                Assert.False(RadioDataToOutbuf(37, "PBS-447D", 37.01, JMX141V460))
            End Sub)
    End Sub
End Class
