Imports System.Collections.Generic
Imports System.Diagnostics
Imports System.IO
Imports System.Threading

''' <summary>
''' The radio's stand-in (stubs/RadioStandIn) behind socat on a pseudo-terminal COMn in a folder of
''' its own, which becomes the current folder: the program opens "COMn" there and its USB device
''' list stand-in reads wmi_devices.txt there.
''' </summary>
Public Class Radio
    Implements IDisposable

    Private Shared nextPort As Integer = 20
    Public ReadOnly Folder As String = NewFolder()
    Public ReadOnly Port As Short
    ''' <summary>The stand-in's log: one line per command it received, with its reply.</summary>
    Public ReadOnly Log As New List(Of String)
    Private ReadOnly socat As Process

    ''' <param name="image">The radio's EEPROM image, copied; by default ALLARIA-147D's default image.</param>
    Public Sub New(Optional ByVal image As String = Nothing, Optional ByVal type As String = "37", Optional ByVal model As String = "04", Optional ByVal rev As String = "01")
        Interlocked.Increment(nextPort)
        Port = CShort(nextPort)
        File.Copy(If(image, DefaultFile("ALLARIA-147D")), Path.Combine(Folder, "radio.rdf"))
        Dim standIn As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "RadioStandIn.exe")
        socat = Process.Start(New ProcessStartInfo("socat", String.Format("PTY,link=COM{0},raw,echo=0 EXEC:""mono {1} --image radio.rdf --type {2} --model {3} --rev {4} --port COM{0}""", Port, standIn, type, model, rev)) With {.WorkingDirectory = Folder, .UseShellExecute = False, .RedirectStandardError = True})
        AddHandler socat.ErrorDataReceived, Sub(sender, e)
                                                SyncLock Log
                                                    If e.Data IsNot Nothing Then Log.Add(e.Data)
                                                End SyncLock
                                            End Sub
        socat.BeginErrorReadLine()
        Dim until As Date = Now.AddSeconds(20)
        Do Until File.Exists(Path.Combine(Folder, "wmi_devices.txt")) Or Now > until
            Thread.Sleep(100)
        Loop
        Environment.CurrentDirectory = Folder
    End Sub

    ''' <summary>The 1024 bytes the radio holds now.</summary>
    Public Function Eeprom() As Byte()
        Return File.ReadAllBytes(Path.Combine(Folder, "radio.rdf")).Skip(55).ToArray()
    End Function

    ''' <summary>Starts the program connected to this radio over USB and waits for "Connected".</summary>
    Public Sub Connect()
        StartProgram("USB")
        WaitFor(Function() Main.lblComStatus.Text = "Connected")
    End Sub

    ''' <summary>Stops the stand-in: a radio that no longer answers.</summary>
    Public Sub Unplug()
        If socat.HasExited Then Return
        Process.Start("kill", "-TERM " & socat.Id).WaitForExit()
        socat.WaitForExit(5000)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        StopProgram()
        Unplug()
    End Sub
End Class

''' <summary>Tests that start with the program connected to the radio's stand-in and its data read.</summary>
Public MustInherit Class ConnectedTests
    Implements IDisposable

    Protected ReadOnly radio As New Radio()

    Protected Sub New()
        radio.Connect()
        Run(Sub() Main.mradioRead.PerformClick())
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        radio.Dispose()
    End Sub
End Class
