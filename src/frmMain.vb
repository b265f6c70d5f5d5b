' Declares the main window's controls and shared state: a menu strip, panels whose rich text boxes
' hold labelled values, a channel grid, a serial port with a port selector, print dialogs, a
' progress bar and a timer. Because each control is declared WithEvents, any method of this
' partial class can bind to its events with a Handles clause. The constructor builds all controls
' through InitializeComponent, and Dispose releases the components container before the base Form
' cleans up. Option Strict Off permits late binding and implicit narrowing conversions anywhere in
' this class.
Option Strict Off
Option Explicit On
Imports System.Threading
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' The menu strip that hosts the ToolStripMenuItem and ToolStripSeparator fields declared
    ''' below.
    ''' </summary>
    Friend WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
    Friend WithEvents _mFile_3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _mFile_5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _mRadio_3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lblType As System.Windows.Forms.Label
    Friend WithEvents lblCustID_1 As System.Windows.Forms.Label
    Friend WithEvents rtbTerminal As System.Windows.Forms.RichTextBox
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents tmsFrequency_Table As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mEdit_Frequency As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents mfilePageSetup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mfilePrintPreview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents AutoRead As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents pnlMain2 As System.Windows.Forms.Panel
    Friend WithEvents pnlType As System.Windows.Forms.Panel
    Friend WithEvents mEditNXDN As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblComStatus As System.Windows.Forms.Label
    Friend WithEvents flpMain As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Friend WithEvents pnlTune As System.Windows.Forms.Panel
    Friend WithEvents lblSelect As System.Windows.Forms.Label
    Friend WithEvents flpSelect As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents cmdDTMF As System.Windows.Forms.Button
    Friend WithEvents cmdTone As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdPower As System.Windows.Forms.Button
    Friend WithEvents cmdDev As System.Windows.Forms.Button
    Friend WithEvents cmdModBal As System.Windows.Forms.Button
    Friend WithEvents cmdUser As System.Windows.Forms.Button
    Friend WithEvents rtbFreq As System.Windows.Forms.RichTextBox
    Friend WithEvents pnl2Tone As System.Windows.Forms.Panel
    Friend WithEvents lbl2Tone As System.Windows.Forms.Label
    Friend WithEvents pnl2Tone2 As System.Windows.Forms.Panel
    Friend WithEvents rtb2toneWBDev As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbDTMFDevHelp As System.Windows.Forms.RichTextBox
    Friend WithEvents rtb2toneNBDev As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbDTMFOffTime As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbDTMFOnTime As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbDTMFStartDly As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbTwoToneEnStartDel As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbSidetoneLvl As System.Windows.Forms.RichTextBox
    Friend WithEvents _lblFreq_0 As System.Windows.Forms.Label
    Friend WithEvents pnlPower As System.Windows.Forms.Panel
    Friend WithEvents lblPower As System.Windows.Forms.Label
    Friend WithEvents pnlPower2 As System.Windows.Forms.Panel
    Friend WithEvents rtbHighPwrBal As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbLowPwrBal As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbHighPwr As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbPowerHelp As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbLowPwr As System.Windows.Forms.RichTextBox
    Friend WithEvents _lbl2_1 As System.Windows.Forms.Label
    Friend WithEvents pnlDev As System.Windows.Forms.Panel
    Friend WithEvents lblDev As System.Windows.Forms.Label
    Friend WithEvents pnlDev2 As System.Windows.Forms.Panel
    Friend WithEvents rtbVoiceQCWB As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbVoiceWB As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbDigitalDev As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbVoiceQCNB As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbVoiceDevHelp As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbVoiceNB As System.Windows.Forms.RichTextBox
    Friend WithEvents lblCustID As System.Windows.Forms.Label
    Friend WithEvents pnlTone As System.Windows.Forms.Panel
    Friend WithEvents lblTone As System.Windows.Forms.Label
    Friend WithEvents pnlTone2 As System.Windows.Forms.Panel
    Friend WithEvents rtbQCDevWB As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbQCDevNB As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbQCDevHlp As System.Windows.Forms.RichTextBox
    Friend WithEvents pnlFreq As System.Windows.Forms.Panel
    Friend WithEvents lblFreq As System.Windows.Forms.Label
    Friend WithEvents pnlFreq2 As System.Windows.Forms.Panel
    Friend WithEvents rtbDigFreqAdj As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbFreqAdj As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbFreqHlp As System.Windows.Forms.RichTextBox
    Friend WithEvents lblModel As System.Windows.Forms.Label
    Friend WithEvents flpAlign As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents tsmSelcall_Table As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' SerialPort raises DataReceived and ErrorReceived on a worker thread, so any handler bound
    ''' here must marshal onto the UI thread before touching the form's controls.
    ''' </summary>
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents tsmNXDN_Firmware As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFileSaveAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents rtbDigitalSuperDev As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbNumPosns As System.Windows.Forms.RichTextBox
    Friend WithEvents lblNumPosns As System.Windows.Forms.Label
    ''' <summary>
    ''' The eight columns declared from onoff to Encode are all DataGridViewTextBoxColumn, so every
    ''' cell in this grid holds and edits its value as text.
    ''' </summary>
    Friend WithEvents dgvChannel As System.Windows.Forms.DataGridView
    Friend WithEvents tsmRadioPersonality As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cbComPorts As System.Windows.Forms.ComboBox
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents tlpVoice As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tlpTone As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tlpFrequency As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tlpDTMF As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tlpPower As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents onoff As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TblNum As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RXFreqData As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RXToneData As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Decode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TXFreqData As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TXToneData As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Encode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents pnlStatus As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LabelStatus2 As System.Windows.Forms.Label
    Friend WithEvents LabelStatus As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents tsmDebug As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmProgHexFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tlplSelect As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handler can update controls
    ''' directly, unlike the serial port's events.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tsmTestDisconnect As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtCustID As System.Windows.Forms.TextBox
    Friend WithEvents tsmRDFToText As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Field initializers run in the constructor before InitializeComponent, so this is already
    ''' True when any event fires while the controls are being built.
    ''' </summary>
    Dim WaitForModel As Boolean = True
    ''' <summary>
    ''' Short with no initializer, so it starts at 0 until assigned.
    ''' </summary>
    Dim cmbTypeLastIndex As Short

    ''' <summary>
    ''' No initializer, so it starts False.
    ''' </summary>
    Dim loading As Boolean

    ''' <summary>
    ''' Starts False. Because it is an instance field, each frmMain instance keeps its own value.
    ''' </summary>
    Dim InProcess As Boolean = False
    '-------------------------------------------------------------------------------
    'Subs/Functions Near Top to aid in locating.
    '-------------------------------------------------------------------------------

    ' =================================================================================================
    ' Shell Execute API Declarations
    ' =================================================================================================

    Private Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hWnd As Integer, ByVal lpszOp As String, ByVal lpszFile As String, ByVal lpszParams As String, ByVal lpszDir As String, ByVal FsShowCmd As Integer) As Integer
    ''' <summary>
    ''' Returns the desktop window handle as an Integer, the same type as ShellExecute's hWnd
    ''' parameter. Its result can therefore be passed straight into that call. ShellExecute is bound
    ''' to the ANSI entry point, so its string arguments are marshalled as ANSI text.
    ''' </summary>
    Private Declare Function GetDesktopWindow Lib "user32" () As Integer

    '---------------------------------------
    'The thread that runs USBDetect.FindPorts, waiting for the USB cable
    '---------------------------------------
    Private UsbDetectThread As Thread

    ''' <summary>
    ''' &amp;H219 (537 decimal) is the Windows message a top-level window receives when a device
    ''' such as a USB serial adapter is attached or removed. It is held as an instance field rather
    ''' than a Const.
    ''' </summary>
    Private WM_DEVICECHANGE As Int32 = &H219

    ''' <summary>
    ''' Passed as ShellExecute's FsShowCmd argument. The value 1 asks Windows to restore the
    ''' launched window to its normal size and position.
    ''' </summary>
    Const SW_SHOWNORMAL As Short = 1 '  Displays a window in its most recent size and position.

    ' Error codes for ShellExecute 
    Const SE_ERR_FNF As Short = 2 '  File not found 
    ''' <summary>
    ''' ShellExecute returns a value greater than 32 on success, so each of these codes marks a
    ''' failure. Codes 2 and 3 separate a missing file from a missing folder in its path.
    ''' </summary>
    Const SE_ERR_PNF As Short = 3 '  Path not found 
    Const SE_ERR_ACCESSDENIED As Short = 5 '  Access denied 
    Const SE_ERR_OOM As Short = 8 '  Out of memory 
    ''' <summary>
    ''' At exactly 32 this code sits on the success boundary. Only results strictly above 32 count
    ''' as success, so 32 is still an error.
    ''' </summary>
    Const SE_ERR_DLLNOTFOUND As Short = 32 '  DLL not found 
    Const SE_ERR_SHARE As Short = 26 '  A sharing violation occurred 
    ''' <summary>
    ''' Codes 26 to 31 are not in numeric order here. A lookup must match on the value itself, not
    ''' on its position in this list.
    ''' </summary>
    Const SE_ERR_ASSOCINCOMPLETE As Short = 27 '  Incomplete or invalid file association
    Const SE_ERR_DDETIMEOUT As Short = 28 '  DDE Time out 
    Const SE_ERR_DDEFAIL As Short = 29 '  DDE transaction failed 
    Const SE_ERR_DDEBUSY As Short = 30 '  DDE busy 
    Const SE_ERR_NOASSOC As Short = 31 '  No association for file extension 
    ''' <summary>
    ''' This code comes from the general Win32 error set rather than the SE_ERR group, but
    ''' ShellExecute returns it the same way when the target executable image is invalid.
    ''' </summary>
    Const ERROR_BAD_FORMAT As Short = 11 '  Invalid EXE file or error in EXE image 

    ''' <summary>
    ''' InitializeComponent creates and lays out every control declared above. Any code added to
    ''' this constructor that reads or changes controls must come after that call, or it will find
    ''' the fields still Nothing.
    ''' </summary>
    Public Sub New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally guarantees the base Form releases its window handle and child controls
        ' even if disposing the components container throws.
        Try
            ' When disposing is False the call comes from the finalizer, and other managed objects
            ' must not be touched. components is Nothing when no non-visual component needed the
            ' container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs last so the base class tears down the window only after the components it may
            ' still reference have been released.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
