Option Strict Off
Option Explicit On
''' <summary>
''' Radio ID dialog (Edit > Radio ID). It shows the radio's factory data, RadioData.ReadOnlys and
''' RadioData.Hidden, in read-only boxes. Nothing here can be changed, and OK just closes. The
''' password is not shown.
''' </summary>
Friend Class frmReadOnlyHidden

    Inherits System.Windows.Forms.Form

    Private Sub frmReadOnlyHidden_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblModel.Text = "Model:  " & Globals.ModelDescription
        lblCustID.Text = "Customer ID:  " & RTrim(RadioData.UserPrefs.EECust)
        LoadReadOnlyFormData()
    End Sub

    ''' <summary>
    ''' Fills the boxes from RadioData. Displays only.
    ''' </summary>
    Private Sub LoadReadOnlyFormData()
        With RadioData.ReadOnlys
            txtFCCID.Text = RTrim(.FCC_ID)
            txtSerialN.Text = RTrim(.SERIALN)
            txtModelName.Text = RTrim(Globals.ModelName)
            txtDOMYear.Text = CStr(.EEDOMYR)
            txtDOMWeek.Text = CStr(.EEDOMWK)
            ' Frequencies are stored as codes; freqToStr gives MHz, or "" for an unset code.
            If freqToStr(.RADFRQL) <> "" Or freqToStr(.RADFRQH) <> "" Then
                txtBand.Text = freqToStr(.RADFRQL) & " to " & freqToStr(.RADFRQH) & " MHz"
            Else
                txtBand.Text = ""
            End If
            txtAlignFreq.Text = MHzText(.ALGNFREQ)
        End With

        With RadioData.Hidden
            txtFinger.Text = RTrim(.FINGER)
            txtDLFW.Text = CStr(.EEDLFW)
        End With
    End Sub

    Private Function MHzText(ByVal code As Integer) As String
        Dim s As String = freqToStr(code)
        If s = "" Then Return ""
        Return s & " MHz"
    End Function

    Private Sub cmdDone_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDone.Click
        ' Nothing to save. Close, not Dispose: the caller disposes the default instance.
        Me.Close()
    End Sub

    Private Sub frmReadOnlyHidden_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyValue = Keys.F1 Then
            ' F1 runs the main window's Help menu handler. It is called directly, as
            ' frmPersonality does: under Mono the main window and its menu are disabled while
            ' this dialog is open, and PerformClick on a disabled menu item does nothing.
            frmMain.menuHelp_Click(frmMain.menuHelp, New System.EventArgs())
        End If
    End Sub

End Class
