Imports System.Diagnostics
Imports System.IO

''' <summary>The USB connection through the device list's stand-in, the COM port choice, and the models' default files.</summary>
Public Class UsbTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        StopProgram()
    End Sub

    <Fact>
    Public Sub UsbDetectionFindsTheRadiosPort()
        Using radio As New Radio()
            radio.Connect()
            Assert.Equal(radio.Port, [Get](Function() CurrComPort))
            Assert.True([Get](Function() Main.SerialPort1.IsOpen))
            StopProgram()
            StartProgram("Audio Jack or None")
            Assert.Contains("COM " & radio.Port, [Get](Function() Main.cbComPorts.Items.Cast(Of String).ToList()))
        End Using
    End Sub

    ' The radio's port is numbered 21 or more; a second name, COM9, leads to the same line.
    <Fact>
    Public Sub AChosenComPortIsOpenedAndOpenedAgainAtTheNextStart()
        Using radio As New Radio()
            Process.Start(New ProcessStartInfo("ln", "-s COM" & radio.Port & " COM9") With {.WorkingDirectory = radio.Folder, .UseShellExecute = False}).WaitForExit()
            StartProgram("Audio Jack or None")
            Run(Sub()
                    Main.cbComPorts.SelectedIndex = Main.cbComPorts.Items.IndexOf("COM 9")
                    Main.cbComPorts.SelectedIndex = Main.cbComPorts.Items.IndexOf("COM " & radio.Port)
                    Assert.Equal("COM" & radio.Port, Main.SerialPort1.PortName)
                    Assert.True(Main.SerialPort1.IsOpen)
                End Sub)
            StopProgram()
            StartProgram("Audio Jack or None")
            Run(Sub()
                    Assert.Equal("COM " & radio.Port, Main.cbComPorts.Text)
                    Assert.Equal("COM" & radio.Port, Main.SerialPort1.PortName)
                    Assert.True(Main.SerialPort1.IsOpen)
                End Sub)
        End Using
    End Sub

    ' A model whose name is longer than the file header's 25 characters.
    <Fact>
    Public Sub PickingAModelLoadsItsDefaultFile()
        ' The program looks for it beside its executable, here the test host.
        Dim shipped As String = Path.Combine(Application.StartupPath, "ALLARIA-447D-A-CANADA-GMRS_default.rdf")
        File.Copy(DefaultFile("ALLARIA-447D-A-CANADA-GMRS"), shipped, True)
        Try
            StartProgram("Audio Jack or None")
            Run(Sub()
                    Main.cmbType.SelectedIndex = Main.cmbType.Items.IndexOf(ALLARIA447DCA_GMRS_A_STR)
                    Assert.Equal("ALLARIA-447D-A-CANADA-GMRS", ModelName)
                    Assert.Equal("462.56250", Main.dgvChannel.Rows(0).Cells(2).Value)
                    Assert.True(Main.mfileSave.Enabled)
                End Sub)
        Finally
            File.Delete(shipped)
        End Try
    End Sub
End Class
