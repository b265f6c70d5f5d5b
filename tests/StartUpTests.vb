''' <summary>Start-up and shut-down of the main window.</summary>
Public Class StartUpTests
    Implements IDisposable

    ''' <summary>
    ''' Closes the main window if it is open, so the next test's StartProgram shows it afresh.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        StopProgram()
    End Sub

    <Fact>
    Public Sub StartsWithModelListAndMenusForNoData()
        ' The start-up dialog is answered by clicking the label with this text.
        StartProgram("Audio Jack or None")
        Run(Sub()
                ' The prompt is the model list's last item.
                Assert.Equal("select model or read radio", Main.cmbType.Items(Main.cmbType.Items.Count - 1))
                Assert.Equal("select model or read radio", Main.cmbType.Text)
                Assert.False(Main.pnlMain2.Visible)
                Assert.False(Main.mfileSave.Enabled)
                Assert.False(Main.mfilePrint.Enabled)
                Assert.False(Main.mradioProgram.Enabled)
                Assert.True(Main.mradioRead.Enabled)
                Assert.True(Main.mradioTerminal.Enabled)
                Assert.Equal("Connected", Main.lblComStatus.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub HelpShowsWhyTheManualDidNotOpen()
        StartProgram("Audio Jack or None")
        Run(Sub() Main.menuHelp.PerformClick())
        ' Messages holds the texts of the message boxes in the order they were shown.
        Assert.Equal("DLL not found", Messages.Last())
    End Sub

    <Fact>
    Public Sub QuitClosesTheProgram()
        StartProgram("Audio Jack or None")
        Run(Sub() Main.mfileQuit.PerformClick())
        ' The open forms are read on the UI thread after Quit has run.
        Assert.False([Get](Function() Application.OpenForms.OfType(Of frmMain).Any()))
    End Sub
End Class
