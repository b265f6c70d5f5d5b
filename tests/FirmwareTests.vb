Imports System.IO

''' <summary>Radio > Upgrade Firmware against the radio's stand-in, and the S-record rules.</summary>
Public Class FirmwareTests
    Inherits ConnectedTests

    ' One S-record: type, address and data, with its count and checksum.
    Private Function Record(ByVal type As Integer, ByVal address As Long, ByVal width As Integer, ParamArray data() As Byte) As String
        ' The count byte covers the address, the data and the checksum: width + data + 1.
        Dim values As New List(Of Byte) From {CByte(width + data.Length + 1)}
        For i As Integer = width - 1 To 0 Step -1
            ' Address bytes go most significant first, as many as the width: 2 for S1, 3 for S2
            ' and 4 for S3.
            values.Add(CByte((address >> (8 * i)) And &HFF))
        Next
        values.AddRange(data)
        ' The checksum is the one's complement of the low byte of the sum of count, address and
        ' data. For S1 at &H8000 with data 1, 2, 3, the count is 6 and the sum is 6 + &H80 + 0 + 0
        ' + 1 + 2 + 3 = 140 (&H8C). The checksum is then &H73, and the record reads
        ' S106800001020373.
        values.Add(CByte(Not values.Sum(Function(v) CInt(v)) And &HFF))
        Return "S" & type & String.Concat(values.Select(Function(v) v.ToString("X2")))
    End Function

    Private Function Upgrade(ParamArray records() As String) As String
        Dim file As String = Path.Combine(NewFolder(), "firmware.srec")
        IO.File.WriteAllLines(file, records)
        ' The path answers the dialog Upgrade Firmware opens, and the last message shown is the
        ' outcome.
        Replies.Enqueue(file)
        Run(Sub() Main.tsmradioFirmware.PerformClick())
        Return Messages.Last()
    End Function

    <Fact>
    Public Sub UpgradeSendsTheFilesImageToTheRadio()
        ' The S5 record says 3, which matches the S1, S2 and S3 data records; the S0 header adds
        ' no image bytes.
        Assert.Equal("The firmware upgrade is complete.", Upgrade(Record(0, 0, 2, 65, 66), Record(1, &H8000, 2, 1, 2, 3), Record(2, &H8010, 3, 4, 5), Record(3, &H8020, 4, 6), Record(5, 3, 2), Record(9, &H8000, 2)))
        ' The base written beside the image is the lowest data address.
        Assert.Equal("00008000", File.ReadAllText(Path.Combine(radio.Folder, "firmware.bin.base")).Trim())
        Dim image As Byte() = File.ReadAllBytes(Path.Combine(radio.Folder, "firmware.bin"))
        ' The gap after the S1 data is filled with &HFF.
        Assert.Equal(New Byte() {1, 2, 3, &HFF}, image.Take(4))
        Assert.Equal(New Byte() {4, 5}, image.Skip(&H10).Take(2))
        Assert.Equal(6, image(&H20))
        Assert.Equal(&H24, image.Length)   ' whole rows of four bytes
    End Sub

    <Fact>
    Public Sub BadFilesAreRefusedBeforeAnythingIsSent()
        ' This changes a data byte without changing the checksum to match.
        Assert.Contains("the checksum is wrong", Upgrade(Record(1, &H8000, 2, 1, 2).Replace("0102", "0103"), Record(9, 0, 2)))
        Assert.Contains("below the application start", Upgrade(Record(1, &H7FFE, 2, 1, 2), Record(9, 0, 2)))
        ' The S5 record claims 2 data records where the file has only 1.
        Assert.Contains("the record count is 2", Upgrade(Record(1, &H8000, 2, 1), Record(5, 2, 2), Record(9, 0, 2)))
        Assert.Contains("has no end record", Upgrade(Record(1, &H8000, 2, 1)))
        ' After every refused file, no firmware image has been written for the radio.
        Assert.False(File.Exists(Path.Combine(radio.Folder, "firmware.bin")))
    End Sub

    <Fact>
    Public Sub Hex2DecimalReadsEachFieldWidth()
        Assert.Equal(&H1F, Flashing_Firmware.hex2decimal("1F"))
        Assert.Equal(&H8000, Flashing_Firmware.hex2decimal("8000"))
        Assert.Equal(&H10000, Flashing_Firmware.hex2decimal("00010000"))
        ' Text that is not hex gives -1.
        Assert.Equal(-1, Flashing_Firmware.hex2decimal("G0"))
    End Sub
End Class
