Option Strict On
Option Explicit On
Option Infer Off

Public Class frmStartUp

    Private Sub Cancel_Click(ByVal sender As System.Object, _
                         ByVal e As System.EventArgs) Handles Cancel.Click
        ' End stops the whole program at once, so Cancel quits instead of only closing this
        ' dialog.
        Me.Close()
        End

    End Sub

    Private Sub frmStartUp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Set the title of the form.
        Me.Text = "ALLARIA Connect Selection"
        Me.ApplicationTitle.Text = My.Application.Info.ProductName

        'with version numbers it is possible to add code that evaluates
        'for revision, which in this case would be a newer beta since the 
        'actual release.
        If My.Application.Info.Version.MinorRevision > 0 Then
            Version.Text = "Version: " & System.Windows.Forms.Application.ProductVersion & " Beta"
        Else
            'the following shows the [Major].[Minor].[Build]
            Version.Text = "Version: " & CStr(My.Application.Info.Version.Major) & "." & CStr(My.Application.Info.Version.Minor) & _
            "." & CStr(My.Application.Info.Version.Build)
        End If
        lbl_Inst.Text = "Select how you are going to connect to the radio," & vbCrLf & "or ""Cancel"" to quit"

    End Sub

    ''' <summary>
    ''' The picture, label and panel all pick USB, so a click anywhere in the panel counts. ConnType
    ''' must be set before Close ends the dialog.
    ''' </summary>
    Private Sub picboxUSB_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picboxUSB.Click, lbl_USB.Click, tlpUSB.Click
        ConnType = 1    'USB connection so it knows how to display menus and timing
        Me.Close()
    End Sub
    Private Sub picboxAudio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picboxAudio.Click, LBL_AudioJack.Click, tlpAudioJack.Click
        ConnType = 2    'Audio jack connection
        frmMain.lblComStatus.Text = "Connected"
        Me.Close()
    End Sub
    Private Sub frmStartUp_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyValue = Keys.F1 Then
            ' F1 reuses the main window's help menu item.
            frmMain.menuHelp.PerformClick()
        End If
    End Sub
    ''' <summary>
    ''' The hand cursor marks the clickable choices.
    ''' </summary>
    Private Sub Choice_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picboxUSB.MouseHover, LBL_AudioJack.MouseHover, tlpUSB.MouseHover, lbl_USB.MouseHover, picboxAudio.MouseHover, tlpAudioJack.MouseHover
        Me.Cursor = Cursors.Hand
    End Sub
    Private Sub frmStartUp_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.MouseHover, Cancel.MouseHover, lbl_Inst.MouseHover, ApplicationTitle.MouseHover, Version.MouseHover
        Me.Cursor = Cursors.Default
    End Sub
End Class
