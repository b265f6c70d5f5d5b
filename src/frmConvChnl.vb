' Declares the fields behind a Windows Forms dialog: combo boxes, check boxes, radio buttons, rich
' text boxes, labels, buttons, panels, two flow layout panels and a timer, along with a few
' private state fields and public mode fields. The constructor runs InitializeComponent to build
' and lay out the controls before any event handler can use them. Dispose releases the components
' container before the base form frees its own handle and child controls. Option Strict Off allows
' implicit narrowing conversions and late binding, and it applies to this file only.
Option Strict Off
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmConvChnl
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' WithEvents lets Handles clauses in the class bind to these controls. Assigning a new control
    ''' to such a field detaches the handlers from the old control and attaches them to the new one.
    ''' </summary>
    Public WithEvents cmbSquelch As System.Windows.Forms.ComboBox
    Public WithEvents cmbRxFrqTable As System.Windows.Forms.ComboBox
    Public WithEvents optHiPwr As System.Windows.Forms.RadioButton
    Public WithEvents optLoPwr As System.Windows.Forms.RadioButton
    Public WithEvents cmbTxScc As System.Windows.Forms.ComboBox
    Public WithEvents chkQCEncodePol As System.Windows.Forms.CheckBox
    Public WithEvents _LblUOM_1 As System.Windows.Forms.Label
    Public WithEvents _lblMain_1 As System.Windows.Forms.Label
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents lblTxScc As System.Windows.Forms.Label
    Public WithEvents _label7_1 As System.Windows.Forms.Label
    Public WithEvents cmbRxScc As System.Windows.Forms.ComboBox
    Public WithEvents chkQCDecodePol As System.Windows.Forms.CheckBox
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents lblRxScc As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents cmdDone As System.Windows.Forms.Button
    Public WithEvents lblRxFrqTable As System.Windows.Forms.Label
    Public WithEvents lblCustID As System.Windows.Forms.Label
    Public WithEvents lblModel As System.Windows.Forms.Label
    ''' <summary>
    ''' The controls from here on are Friend rather than Public, so other code in the same assembly
    ''' can reach them but code outside the assembly cannot.
    ''' </summary>
    Friend WithEvents rtbTxFreq As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbRxFreq As System.Windows.Forms.RichTextBox
    Friend WithEvents lblDestID As System.Windows.Forms.Label
    Friend WithEvents lblCallType As System.Windows.Forms.Label
    Friend WithEvents lblTX_RAN As System.Windows.Forms.Label
    Friend WithEvents cmbCallType As System.Windows.Forms.ComboBox
    Friend WithEvents rtbDestID As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbTXRAN As System.Windows.Forms.RichTextBox
    Friend WithEvents lblRXRan As System.Windows.Forms.Label
    Friend WithEvents rtbRXGroupVoice As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbRXRAN As System.Windows.Forms.RichTextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cmbSQType As System.Windows.Forms.ComboBox
    Friend WithEvents rtbTXTimeOut As System.Windows.Forms.RichTextBox
    Friend WithEvents pnlRX As System.Windows.Forms.Panel
    Friend WithEvents lblRX As System.Windows.Forms.Label
    Friend WithEvents pnlRXAnalog As System.Windows.Forms.Panel
    Friend WithEvents pnlRXDigital As System.Windows.Forms.Panel
    Friend WithEvents pnlTXAnalog As System.Windows.Forms.Panel
    Friend WithEvents pnlTX As System.Windows.Forms.Panel
    Friend WithEvents lblTX As System.Windows.Forms.Label
    Friend WithEvents lblPagingDecode As System.Windows.Forms.Label
    Friend WithEvents flpRX As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents flpTX As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents pnlTXDigital As System.Windows.Forms.Panel
    Friend WithEvents pnlHighLowPwr As System.Windows.Forms.Panel
    Friend WithEvents lblNXDN_PS_Mode As System.Windows.Forms.Label
    Friend WithEvents cmbNXDN_PS_Mode As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblPagingEncode As System.Windows.Forms.Label
    Friend WithEvents cmbPagingDecode As System.Windows.Forms.ComboBox
    Friend WithEvents cmdPagingDecode As System.Windows.Forms.Button
    Friend WithEvents cmbPagingEncode As System.Windows.Forms.ComboBox
    Friend WithEvents cmdPagingEncode As System.Windows.Forms.Button
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread, so its handler can update these controls
    ''' directly. It raises nothing until it is enabled.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents pnlInbandDecode As System.Windows.Forms.Panel
    ''' <summary>
    ''' A field declared with Dim at class level is Private. SP starts at 0 explicitly, loading
    ''' starts at False, and MyLength and freqset start at 0 by default.
    ''' </summary>
    Dim SP As Short = 0
    Dim loading As Boolean
    Dim MyLength As Integer
    Dim freqset As Byte
    ''' <summary>
    ''' This field is Public, so code outside the form can read or replace the radio data this
    ''' dialog holds.
    ''' </summary>
    Public Temp_RadioData As Types.t_Radio
    ''' <summary>
    ''' The form sets these public fields itself: Encode when a paging settings button is clicked,
    ''' EncodeMode and DecodeMode when the channel is loaded or a paging list selection changes.
    ''' frmAdvancedOpt reads them.
    ''' </summary>
    Public Encode As Boolean
    ''' <summary>
    ''' Both mode values stay 0 until the form assigns them.
    ''' </summary>
    Public EncodeMode As Short
    Public DecodeMode As Short

    ''' <summary>
    ''' The debugger steps over methods marked with this attribute instead of stopping inside them.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' When Disposing is False, the call comes from finalization and managed components are
        ' left alone. The Nothing check covers a form whose components container was never
        ' created.
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in both cases, so the form's handle and child controls are always
        ' released.
        MyBase.Dispose(Disposing)
    End Sub

End Class
