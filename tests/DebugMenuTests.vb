Imports System.IO

''' <summary>The Debug menu against the radio's stand-in.</summary>
Public Class DebugMenuTests
    Inherits ConnectedTests

    <Fact>
    Public Sub RdfToTextThenProgramHexFileLeavesTheFilesImageInTheRadio()
        Dim folder As String = NewFolder()
        Dim bytes As Byte() = File.ReadAllBytes(DefaultFile("ALLARIA-147D"))
        ' The marks let the dump and the programmed radio be told apart from the default image;
        ' adding 55 steps over the file header.
        Text.Encoding.ASCII.GetBytes("FROM A DUMP").CopyTo(bytes, 55 + EE_EECust)
        bytes(55 + EE_ChanStruct + 5) = &H33
        File.WriteAllBytes(Path.Combine(folder, "dump.rdf"), bytes)
        Replies.Enqueue(Path.Combine(folder, "dump.rdf"))
        Replies.Enqueue(Path.Combine(folder, "dump.txt"))
        Run(Sub() Main.tsmRDFToText.PerformClick())
        ' The dump's first line is the address 0000 and a space, then the image's first 16 bytes
        ' as upper-case hex with no gaps. The file header is left out.
        Assert.Equal("0000 " & String.Concat(bytes.Skip(55).Take(16).Select(Function(b) b.ToString("X2"))), File.ReadLines(Path.Combine(folder, "dump.txt")).First())
        Replies.Enqueue(Path.Combine(folder, "dump.txt"))
        Run(Sub() Main.tsmProgHexFile.PerformClick())
        Assert.Equal("Radio Programming Complete.", Messages.Last())
        ' Only the bytes below EE_RefFreq1 are compared, because the unit's own data from there on
        ' is not expected to match the file.
        Assert.Equal(bytes.Skip(55).Take(EE_RefFreq1), radio.Eeprom().Take(EE_RefFreq1))
        ' A dump with a mistyped digit is refused, and the radio keeps what it holds.
        Dim lines As String() = File.ReadAllLines(Path.Combine(folder, "dump.txt"))
        ' Index 6 falls on the second hex digit of the line's first data byte, after the
        ' four-digit address and its space. "G" is not a hex digit.
        lines(1) = lines(1).Substring(0, 6) & "G" & lines(1).Substring(7)
        File.WriteAllLines(Path.Combine(folder, "typo.txt"), lines)
        Replies.Enqueue(Path.Combine(folder, "typo.txt"))
        Run(Sub() Main.tsmProgHexFile.PerformClick())
        Assert.Equal("Error reading data file...", Messages.Last())
        ' After the refusal, the radio still holds the image programmed before.
        Assert.Equal(bytes.Skip(55).Take(EE_RefFreq1), radio.Eeprom().Take(EE_RefFreq1))
    End Sub

    <Fact>
    Public Sub TestDisconnectShowsDisconnectedThenConnectsAgain()
        Run(Sub()
                Main.tsmTestDisconnect.PerformClick()
                Assert.Equal("Dis-Connected", Main.lblComStatus.Text)
                Assert.False(Main.SerialPort1.IsOpen)
            End Sub)
        ' This is checked with WaitFor outside Run, because the reconnect happens after the click
        ' has returned.
        WaitFor(Function() Main.lblComStatus.Text = "Connected" AndAlso Main.SerialPort1.IsOpen)
    End Sub
End Class
