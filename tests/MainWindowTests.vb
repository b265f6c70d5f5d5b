Imports System.IO
Imports System.Reflection

''' <summary>Radio > Terminal Mode and the main window's shortcut keys, against the radio's stand-in.</summary>
Public Class MainWindowTests
    Inherits ConnectedTests

    ' The key as the main window receives it, modifiers included.
    Private Sub Press(ByVal key As Keys)
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Main, {New KeyEventArgs(key)})
    End Sub

    <Fact>
    Public Sub TerminalSendsWhatIsTypedShowsTheEchoAndEndsOnLeaving()
        Run(Sub() Main.mradioTerminal.PerformClick())
        Run(Sub()
                Assert.True(Main.rtbTerminal.Visible)
                For Each typed As Char In "hi"
                    GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Main.rtbTerminal, {New KeyPressEventArgs(typed)})
                Next
            End Sub)
        WaitFor(Function() Main.rtbTerminal.Text = "HI")
        Dim before As Integer = radio.Log.Count
        Run(Sub()
                Main.mradioTerminal.PerformClick()
                Assert.False(Main.rtbTerminal.Visible)
                Assert.False(Main.mradioTerminal.Checked)
            End Sub)
        WaitFor(Function() radio.Log.Skip(before).Any(Function(line) line.Contains("*00 ->")))
    End Sub

    <Fact>
    Public Sub CtrlUStartsTheUpgradeAndCtrlTAsksForTheTunePassword()
        Dim file As String = Path.Combine(NewFolder(), "firmware.srec")
        IO.File.WriteAllLines(file, {"S106800001020373"})
        Replies.Enqueue(file)
        Run(Sub() Press(Keys.Control Or Keys.U))
        Assert.Contains("has no end record", Messages.Last())
        ' No earlier pass remembered (TuneTests enter the right password).
        PWPPassed = False
        Replies.Enqueue("WRONG")
        Run(Sub() Press(Keys.Control Or Keys.T))
        Assert.Equal("The password is not correct.", Messages.Last())
    End Sub
End Class
