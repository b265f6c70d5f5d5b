Option Strict Off
Option Explicit On

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Waits on its own thread for the USB cable; FoundUSB connects to the port it found.
    ''' </summary>
    Private WithEvents USBDetect As New DetectUSB

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Sets ConnType; Cancel ends the program.
        frmStartUp.ShowDialog()

        RadioData.Initialize()
        Init_TwoTone_Table()
        If Not IO.Directory.Exists(MyPath) Then IO.Directory.CreateDirectory(MyPath)

        LoadRadioList()
        cmbType.Items.Add("select model or read radio")
        Reading = True
        cmbType.SelectedIndex = cmbType.Items.Count - 1
        Reading = False

        ' A port counts as present when it opens.
        NumofComs = 0
        For port As Integer = 1 To 256
            AvComPorts(port) = "0"
            Try
                Using probe As New IO.Ports.SerialPort("COM" & port)
                    probe.Open()
                End Using
                AvComPorts(port) = CStr(port)
                cbComPorts.Items.Add("COM " & port)
                NumofComs += 1
            Catch ex As Exception
            End Try
        Next
        comavail = NumofComs > 0
        OpenINI(cbComPorts)
        AddHandler cbComPorts.SelectedIndexChanged, AddressOf cbComPorts_SelectedIndexChanged
        ' The auto-read setting is the last character of the finger code in rcps.ini.
        ProgCfg = CByte(Val(Strings.Right(CurrFingerCode, 1)))
        AutoRead.Checked = ProgCfg = 0

        LoadToolTips()
        ' No data is loaded yet: no channel grid, and only Read and Terminal are offered.
        pnlMain2.Visible = False
        mfileSave.Enabled = False
        mfilePrint.Enabled = False
        mfilePageSetup.Enabled = False
        mfilePrintPreview.Enabled = False
        mradioProgram.Enabled = False
        tsmradioFirmware.Enabled = False
        tsmRadioID.Enabled = False
        tmsFrequency_Table.Enabled = False
        tsmSelcall_Table.Enabled = False
        mradioRead.Enabled = True
        mradioTerminal.Enabled = True
        _menuRadio_0.Enabled = True

        ' Mono never raises SerialPort.DataReceived, so the terminal is polled there.
        If Type.GetType("Mono.Runtime") IsNot Nothing Then Timer1.Start()

        If ConnType = 2 Then
            SetSerialPort()
            EnableMenus_wComm()
        Else
            DisableMenusNoComm()
            StartThread()
        End If
    End Sub

    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' The transmitter must not stay keyed.
        If tmsTuneRadio.Checked Then cmdExit_Click(cmdExit, EventArgs.Empty)
        If UsbDetectThread IsNot Nothing AndAlso UsbDetectThread.IsAlive Then UsbDetectThread.Abort()
        If SerialPort1.IsOpen Then SerialPort1.Close()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        If mradioTerminal.Checked AndAlso SerialPort1.IsOpen AndAlso SerialPort1.BytesToRead > 0 Then SerialPort1_DataReceived(SerialPort1, Nothing)
    End Sub

    ''' <summary>
    ''' Starts listening for the USB cable on a background thread, unless a listener runs already.
    ''' </summary>
    Public Sub StartThread()
        If UsbDetectThread IsNot Nothing AndAlso UsbDetectThread.IsAlive Then Exit Sub
        UsbDetectThread = New Threading.Thread(AddressOf USBDetect.FindPorts)
        UsbDetectThread.IsBackground = True
        UsbDetectThread.Start()
    End Sub

    Private Sub USBDetect_FoundUSB() Handles USBDetect.FoundUSB
        Invoke(New MethodInvoker(AddressOf ConnectUSB))
    End Sub

    Private Sub ConnectUSB()
        CurrComPort = USBComPort
        SetSerialPort()
        EnableMenus_wComm()
    End Sub

    ''' <summary>
    ''' Opens SerialPort1 on "COM" and CurrComPort; False when the port cannot be opened.
    ''' </summary>
    Public Function SetSerialPort() As Boolean
        Try
            If SerialPort1.IsOpen Then SerialPort1.Close()
            SerialPort1.PortName = "COM" & CurrComPort
            SerialPort1.BaudRate = IIf(ComSpeed > 0, ComSpeed, 38400)
            SerialPort1.Open()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Opens a document with its associated program; ShellExecute's code, or SE_ERR_DLLNOTFOUND
    ''' where shell32 cannot be reached.
    ''' </summary>
    Private Function StartDoc(ByVal DocName As String) As Integer
        Try
            Return ShellExecute(GetDesktopWindow(), "open", DocName, "", "", SW_SHOWNORMAL)
        Catch ex As Exception When TypeOf ex Is DllNotFoundException OrElse TypeOf ex Is EntryPointNotFoundException
            Return SE_ERR_DLLNOTFOUND
        End Try
    End Function

    ''' <summary>
    ''' The text of a tone stored as 3,000,000 / Hz: 3000 gives "1000".
    ''' </summary>
    Public Function Conv2ToneFreq(ByVal stored As Double) As String
        Return CStr(Math.Round(3000000 / stored, 1))
    End Function

    ''' <summary>
    ''' The text of a duration stored in 1/32 s: 128 gives "4".
    ''' </summary>
    Public Function Conv2ToneDuration(ByVal stored As Double) As String
        Return CStr(Math.Round(stored / 32, 2))
    End Function

    ''' <summary>
    ''' Seconds as typed to the stored 1/32 s step: 1.5 gives 48, anything from 7.97 up gives 255.
    ''' </summary>
    Public Function SecondsToSteps(ByVal text As String) As Byte
        Return CByte(Math.Max(0, Math.Min(255, Math.Round(Val(text) * 32))))
    End Function

End Class
