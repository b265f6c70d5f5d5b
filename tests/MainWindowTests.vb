Imports System.IO

''' <summary>Radio > Terminal Mode, Program Radio with no answer and the main window's shortcut keys, against the radio's stand-in.</summary>
Public Class MainWindowTests
    Inherits ConnectedTests

    <Fact>
    Public Sub TerminalSendsWhatIsTypedShowsTheEchoAndEndsOnLeaving()
        ' Run executes the click on the UI thread and rethrows anything it throws there; this
        ' first click turns terminal mode on.
        Run(Sub() Main.mradioTerminal.PerformClick())
        Run(Sub()
                Assert.True(Main.rtbTerminal.Visible)
                For Each typed As Char In "hi"
                    ' Raise calls the box's protected OnKeyPress through reflection, so each
                    ' character passes through the box's own key handling as if typed.
                    Raise(Main.rtbTerminal, "OnKeyPress", New KeyPressEventArgs(typed))
                Next
            End Sub)
        ' WaitFor reads the text on the UI thread every 100 ms for up to 20 s; the typed "hi" must
        ' come back as "HI".
        WaitFor(Function() Main.rtbTerminal.Text = "HI")
        ' Taking the count here makes the wait below look only at lines logged after leaving, so
        ' an earlier matching line cannot satisfy it.
        Dim before As Integer = radio.Log.Count
        Run(Sub()
                Main.mradioTerminal.PerformClick()
                Assert.False(Main.rtbTerminal.Visible)
                Assert.False(Main.mradioTerminal.Checked)
            End Sub)
        WaitFor(Function() radio.Log.Skip(before).Any(Function(line) line.Contains("*00 ->")))
    End Sub

    <Fact>
    Public Sub ProgramGivesTheMenusBackWhenTheRadioDoesNotAnswer()
        radio.Unplug()
        Run(Sub()
                Main.mradioProgram.PerformClick()
                ' Run returns only once the click handler has finished, so these checks see the
                ' menus as the failed attempt left them.
                Assert.True(Main._menuFile_0.Enabled)
                Assert.True(Main._menuRadio_0.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub CtrlUStartsTheUpgradeAndCtrlTAsksForTheTunePassword()
        Dim file As String = Path.Combine(NewFolder(), "firmware.srec")
        ' A file with one data line and no end record, which the upgrade rejects.
        IO.File.WriteAllLines(file, {"S106800001020373"})
        ' The file dialog that Ctrl+U opens takes this path from the reply queue.
        Replies.Enqueue(file)
        ' The keys as the main window receives them, modifiers included.
        Run(Sub() Raise(Main, "OnKeyDown", New KeyEventArgs(Keys.Control Or Keys.U)))
        Assert.Contains("has no end record", Messages.Last())
        ' No earlier pass remembered (TuneTests enter the right password).
        PWPPassed = False
        Replies.Enqueue("WRONG")
        Run(Sub() Raise(Main, "OnKeyDown", New KeyEventArgs(Keys.Control Or Keys.T)))
        Assert.Equal("The password is not correct.", Messages.Last())
    End Sub
End Class
