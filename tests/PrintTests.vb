Imports System.IO
Imports System.Text.RegularExpressions

''' <summary>File > Print Preview: the report it builds and renders.</summary>
Public Class PrintTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        StopProgram()
    End Sub

    ' A default image (all channels high power and scan resume on, no decode or encode) with
    ' channel 1 decoding DTMF 123, and channel 2 decoding 2-tone, encoding DTMF 45, at low power
    ' and with scan resume off (its bit set: the bit is stored inverted). Channel 4 decodes and
    ' encodes 2-tone table entry 1 (Table 91: 1 s, then 2 s); channel 5 decodes custom 2-tone (no
    ' first tone, 0.5 s; 1000 Hz, 3 s; group and all call with no tone, 4 s) and encodes custom
    ' 2-tone (600 Hz, 1 s; 1500 Hz, 2 s). Tones are stored as 3000000 / Hz.
    Private Function Image() As String
        Dim file As String = Path.Combine(NewFolder(), "print.rdf")
        Dim bytes As Byte() = IO.File.ReadAllBytes(DefaultFile("ALLARIA-147D"))
        Dim ee As Integer = 55
        bytes(ee + EE_ChanStruct + 4) = &H20
        ' Channel 1's decode record at 470 (EE_DecodeInfo in Comm.vb): 3 digits, 1 2 3.
        bytes(ee + 470 + 1) = 3 : bytes(ee + 470 + 2) = &H12 : bytes(ee + 470 + 3) = &H30
        bytes(ee + EE_ChanStruct + 12 + 4) = &H10
        bytes(ee + EE_ChanStruct + 12 + 6) = &H20
        bytes(ee + EE_ANI + 8) = 2 : bytes(ee + EE_ANI + 9) = 4 : bytes(ee + EE_ANI + 10) = 5
        bytes(ee + EE_ChanStruct + 12 + 8) = (bytes(ee + EE_ChanStruct + 12 + 8) And Not &H20) Or &H1
        For Each mode As Integer In {4, 6}
            bytes(ee + EE_ChanStruct + 3 * 12 + mode) = &H10
            bytes(ee + EE_ChanStruct + 4 * 12 + mode) = &H10
        Next
        bytes(ee + EE_2ToneANI_Table + 3) = 1 : bytes(ee + EE_2ToneANI + 3 * 7 + 6) = 1
        bytes(ee + EE_TwoToneTable + 2) = 32 : bytes(ee + EE_TwoToneTable + 5) = 64
        ' Channel 5's decode record at 570, its 2-tone encode record at EE_2ToneANI + 4 * 7.
        bytes(ee + 570) = 3 : bytes(ee + 570 + 18) = 16 : bytes(ee + 570 + 19) = &HB : bytes(ee + 570 + 20) = &HB8
        bytes(ee + 570 + 21) = 96 : bytes(ee + 570 + 24) = 128
        bytes(ee + EE_2ToneANI + 4 * 7) = &H13 : bytes(ee + EE_2ToneANI + 4 * 7 + 1) = &H88 : bytes(ee + EE_2ToneANI + 4 * 7 + 2) = 32
        bytes(ee + EE_2ToneANI + 4 * 7 + 3) = &H7 : bytes(ee + EE_2ToneANI + 4 * 7 + 4) = &HD0 : bytes(ee + EE_2ToneANI + 4 * 7 + 5) = 64
        IO.File.WriteAllBytes(file, bytes)
        Return file
    End Function

    ' Opens the file, then runs File > Print Preview with the preview closed once shown, and
    ' returns the report's text by channel (1 to 10).
    Private Function Preview(ByVal pick As Action) As String()
        StartProgram("Audio Jack or None")
        OnShown(GetType(PrintPreviewDialog)) = Sub(f) f.Close()
        Replies.Enqueue(Image())
        Run(Sub() Main.mfileOpen.PerformClick())
        pick()
        Run(Sub() Main.mfilePrintPreview.PerformClick())
        Assert.Empty(Messages)
        Return Regex.Split([Get](Function() NewPrint.PBox.Text), "^CHANNEL \d+_+\r?$|^SCAN CHANNEL", RegexOptions.Multiline)
    End Function

    <Fact>
    Public Sub PreviewShowsEachChannelsOwnFrequencyModesAndPower()
        Dim channel As String() = Preview(Sub() Return)
        Assert.Matches("TABLE FREQUENCY: +3, 151\.62500", channel(1))
        Assert.Matches("DTMF UNIT DECODE: +123\r?\n", channel(1))
        Assert.Matches("ENCODE SETTINGS: +NONE", channel(1))
        Assert.Matches("POWER SETTING: +HIGH", channel(1))
        Assert.Matches("SCAN RESUME DELAY ENABLE: +YES", channel(1))
        Assert.Matches("TABLE FREQUENCY: +4, 151\.95500", channel(2))
        Assert.Matches("2-TONE DECODE: +Custom", channel(2))
        Assert.Matches("DTMF UNIT ENCODE: +45\r?\n", channel(2))
        Assert.Matches("POWER SETTING: +LOW", channel(2))
        Assert.Matches("SCAN RESUME DELAY ENABLE: +NO", channel(2))
        Assert.Matches("DECODE SETTINGS: +NONE", channel(3))
        Assert.Matches("POWER SETTING: +HIGH", channel(3))
        ' Each 2-tone line takes its own record's tones and durations.
        Assert.Matches("2-TONE DECODE: +Table 91 +[\d.]+ Hz, 1 sec +[\d.]+ Hz, 2 sec", channel(4))
        Assert.Matches("2-TONE ENCODE: +Table 91 +[\d.]+ Hz, 1 sec +[\d.]+ Hz, 2 sec", channel(4))
        Assert.Matches("2-TONE DECODE: +Custom +0\.5 sec +1000 Hz, 3 sec\r?\n", channel(5))
        Assert.Matches("ALL CALL DECODE: +4 sec\r?\n", channel(5))
        Assert.Matches("GROUP CALL DECODE: +4 sec\r?\n", channel(5))
        Assert.Matches("2-TONE ENCODE: +Custom +600 Hz, 1 sec +1500 Hz, 2 sec\r?\n", channel(5))
    End Sub

    <Fact>
    Public Sub PreviewAfterTheWeatherRowWasPickedShowsEachChannelsOwnModes()
        ' Opening the WX row in the grid sets Index to 11, past the channel records.
        Dim channel As String() = Preview(Sub() Run(Sub() Index = 11))
        Assert.Matches("DTMF UNIT DECODE: +123\r?\n", channel(1))
        Assert.Matches("2-TONE DECODE: +Custom", channel(2))
    End Sub
End Class
