' Declares the control fields and private working state of an options form, and handles its
' construction and disposal. The constructor calls InitializeComponent to build the form. Dispose
' releases the components container before the base form cleans up.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmAdvancedOpt
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' ToolTip1 has no WithEvents, so Handles clauses cannot attach to it. The other controls are
    ''' WithEvents, so handler methods can bind to their events.
    ''' </summary>
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents cmdDone As System.Windows.Forms.Button
    Public WithEvents chkRingToneEnable As System.Windows.Forms.CheckBox
    Public WithEvents chkTranspond As System.Windows.Forms.CheckBox
    Public WithEvents chkMonTrip As System.Windows.Forms.CheckBox
    Public WithEvents chkGroupCall As System.Windows.Forms.CheckBox
    Public WithEvents cmb2ToneDecodeTable As System.Windows.Forms.ComboBox
    Public WithEvents chkAllCall As System.Windows.Forms.CheckBox
    Public WithEvents lblDecodeAllCallTone3 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents lblDecode1stTone1 As System.Windows.Forms.Label
    Public WithEvents lblDecode1stTone2 As System.Windows.Forms.Label
    Public WithEvents lblDecode2ndTone1 As System.Windows.Forms.Label
    Public WithEvents lblDecode2ndTone2 As System.Windows.Forms.Label
    Public WithEvents lblDecode1stTone3 As System.Windows.Forms.Label
    Public WithEvents lblDecode2ndTone3 As System.Windows.Forms.Label
    Public WithEvents lblDecodeAllCallTone2 As System.Windows.Forms.Label
    Public WithEvents lblDecodeAllCallTone1 As System.Windows.Forms.Label
    Public WithEvents lblDecodeAllCallTone4 As System.Windows.Forms.Label
    Public WithEvents ChkDecod_w_SubtoneTurnOff As System.Windows.Forms.CheckBox
    Public WithEvents ChkTranspondTurnOff As System.Windows.Forms.CheckBox
    Public WithEvents ChkRingToneEn As System.Windows.Forms.CheckBox
    Public WithEvents cmbIDCode2 As System.Windows.Forms.ComboBox
    Public WithEvents lblIDCode2 As System.Windows.Forms.Label
    Public WithEvents _Label3_6 As System.Windows.Forms.Label
    Public WithEvents _Label3_7 As System.Windows.Forms.Label
    Public WithEvents _Label8_6 As System.Windows.Forms.Label
    Public WithEvents _Label8_7 As System.Windows.Forms.Label
    Public WithEvents _Label8_8 As System.Windows.Forms.Label
    Public WithEvents _Label8_9 As System.Windows.Forms.Label
    Public WithEvents lblModel As System.Windows.Forms.Label
    Public WithEvents lblCustID As System.Windows.Forms.Label
    Friend WithEvents rtbResetTime As System.Windows.Forms.RichTextBox
    ''' <summary>
    ''' Because Timer1 is WithEvents, a method can handle its Tick event through a Handles clause.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label1 As System.Windows.Forms.Label

    ''' <summary>
    ''' At class level Dim makes these fields Private. Each form instance keeps its own copy, and
    ''' they start at zero or Nothing until code assigns them.
    ''' </summary>
    Dim SP As Short
    Dim temp As String
    Dim CurrentMode As Short
    Dim Temp_RadioData As t_Radio
    Dim rtn As DialogResult

    ''' <summary>
    ''' The designer attribute keeps the debugger from stepping into this constructor.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Disposing is False when the call comes from finalization, and managed components must
        ' not be touched then. The Nothing check covers a form that never created the container.
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form's cleanup always runs, whichever branch was taken above.
        MyBase.Dispose(Disposing)
    End Sub

End Class
