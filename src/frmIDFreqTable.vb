Option Strict Off
Option Explicit On
''' <summary>
''' Selcall frequency table dialog (Edit > Selcall Frequency Table). It edits
''' RadioData.IDCodeTable: the tones of the 15 Selcall symbols 0 to 9 and A to E, the start delay
''' and the tone on time. OK writes the boxes back; Defaults puts the factory tones
''' (RadioData.IDCodeTableDef) into the boxes only, so they are saved on OK like any edit.
''' The caller does not dispose this form, so Load fills every box each time it is shown.
''' </summary>
Friend Class frmIDFreqTable

    Inherits System.Windows.Forms.Form

    ' Number of Selcall symbols, "0" to "9" and "A" to "E".
    Private Const N_SELCALL_TONES As Integer = 15

    ' Tone boxes in symbol order, IDCODE(0) to IDCODE(14).
    Private ToneBoxes() As RichTextBox

    Private Sub frmIDFreqTable_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ToneBoxes = New RichTextBox() {rtbTone0, rtbTone1, rtbTone2, rtbTone3, rtbTone4, rtbTone5, rtbTone6, rtbTone7, _
                                       rtbTone8, rtbTone9, rtbTone10, rtbTone11, rtbTone12, rtbTone13, rtbTone14}
        lblModel.Text = "Model:  " & Globals.ModelDescription
        lblCustID.Text = "Customer ID:  " & RTrim(RadioData.UserPrefs.EECust)
        LoadToolTips()
        LoadIDFormData()
    End Sub

    ''' <summary>
    ''' Fills every box from RadioData.IDCodeTable.
    ''' </summary>
    Private Sub LoadIDFormData()
        Dim i As Integer

        With RadioData.IDCodeTable
            For i = 0 To N_SELCALL_TONES - 1
                ToneBoxes(i).Text = ToneText(.IDCODE(i))
            Next i
            ' The start delay is stored in 1/32 s steps and shown in seconds.
            rtbIDDelay.Text = frmMain.Conv2ToneDuration(.IDDelay)
            rtbIDDuration.Text = CStr(.IDDuration)
        End With

        CenterBoxes()
    End Sub

    ''' <summary>
    ''' Writes the boxes back into RadioData.IDCodeTable.
    ''' </summary>
    Private Function CommitIDFormData() As Boolean
        Dim i As Integer

        On Error GoTo SysErr

        OldValue = ""

        With RadioData.IDCodeTable
            For i = 0 To N_SELCALL_TONES - 1
                ' Tones are kept to 0.1 Hz; 0 marks an unused symbol.
                .IDCODE(i) = CSng(Math.Round(Val(ToneBoxes(i).Text), 1))
            Next i
            .IDDelay = frmMain.SecondsToSteps(rtbIDDelay.Text)
            .IDDuration = CInt(Math.Max(0, Math.Min(255, Val(rtbIDDuration.Text))))
        End With

        Return True
SysErr:
        Return False
    End Function

    ''' <summary>
    ''' A tone as shown: "0" for an unused symbol, otherwise Hz to one decimal, e.g. "1124.5".
    ''' </summary>
    Private Function ToneText(ByVal hz As Single) As String
        If hz = 0 Then Return "0"
        Return CStr(Math.Round(hz, 1))
    End Function

    Private Sub cmdDone_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDone.Click
        If CommitIDFormData() = False Then
            MsgBox("Error saving form data...", MsgBoxStyle.Critical, "Form System Error")
            Me.BringToFront()
        End If
        ' Close, not Dispose: the form stays for the next time the menu opens it.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Puts the factory tones into the boxes. Nothing is saved until OK.
    ''' </summary>
    Private Sub cmdDefaults_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDefaults.Click
        Dim i As Integer
        For i = 0 To N_SELCALL_TONES - 1
            ToneBoxes(i).Text = ToneText(RadioData.IDCodeTableDef.IDCODE(i))
        Next i
        CenterBoxes()
    End Sub

    Private Sub CenterBoxes()
        For Each box As RichTextBox In ToneBoxes
            CenterText(box)
        Next
        CenterText(rtbIDDelay)
        CenterText(rtbIDDuration)
    End Sub

    Private Sub CenterText(ByVal box As RichTextBox)
        box.SelectAll()
        box.SelectionAlignment = HorizontalAlignment.Center
        box.DeselectAll()
    End Sub

    Private Sub frmIDFreqTable_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyValue = Keys.F1 Then
            ' F1 runs the main window's Help menu handler. It is called directly, as
            ' frmPersonality does: under Mono the main window and its menu are disabled while
            ' this dialog is open, and PerformClick on a disabled menu item does nothing.
            frmMain.menuHelp_Click(frmMain.menuHelp, New System.EventArgs())
        End If
    End Sub

    ''' <summary>
    ''' Records the text on entry so that Esc or a failed range check can put it back.
    ''' </summary>
    Private Sub rtb_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles rtbTone0.Enter, rtbTone1.Enter, rtbTone2.Enter, rtbTone3.Enter, rtbTone4.Enter, rtbTone5.Enter, rtbTone6.Enter, rtbTone7.Enter, rtbTone8.Enter, rtbTone9.Enter, rtbTone10.Enter, rtbTone11.Enter, rtbTone12.Enter, rtbTone13.Enter, rtbTone14.Enter, rtbIDDelay.Enter, rtbIDDuration.Enter
        OldValue = sender.Text
    End Sub

    ''' <summary>
    ''' Digits only, plus one decimal point in "D" boxes; Esc puts back the value the box had on
    ''' entry and Enter moves on to the next control, which checks the value.
    ''' </summary>
    Private Sub rtb_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles rtbTone0.KeyPress, rtbTone1.KeyPress, rtbTone2.KeyPress, rtbTone3.KeyPress, rtbTone4.KeyPress, rtbTone5.KeyPress, rtbTone6.KeyPress, rtbTone7.KeyPress, rtbTone8.KeyPress, rtbTone9.KeyPress, rtbTone10.KeyPress, rtbTone11.KeyPress, rtbTone12.KeyPress, rtbTone13.KeyPress, rtbTone14.KeyPress, rtbIDDelay.KeyPress, rtbIDDuration.KeyPress
        Select Case e.KeyChar
            Case Chr(27)
                e.Handled = True
                sender.Text = OldValue
            Case Chr(13)
                e.Handled = True
                Me.SelectNextControl(sender, True, True, True, True)
            Case Chr(8)
                ' backspace
            Case "."c
                If Strings.Left(CStr(sender.Tag), 1) <> "D" Then
                    e.Handled = True
                ElseIf InStr(sender.Text, ".") > 0 And InStr(sender.SelectedText, ".") = 0 Then
                    e.Handled = True
                End If
            Case Else
                If Not Char.IsDigit(e.KeyChar) Then e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Checks a changed value against the box's Tag. A good value is shown as it will be stored
    ''' (tones to 0.1 Hz, the start delay in whole 1/32 s steps); a bad one is put back to the
    ''' value on entry.
    ''' </summary>
    Private Sub rtb_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles rtbTone0.Leave, rtbTone1.Leave, rtbTone2.Leave, rtbTone3.Leave, rtbTone4.Leave, rtbTone5.Leave, rtbTone6.Leave, rtbTone7.Leave, rtbTone8.Leave, rtbTone9.Leave, rtbTone10.Leave, rtbTone11.Leave, rtbTone12.Leave, rtbTone13.Leave, rtbTone14.Leave, rtbIDDelay.Leave, rtbIDDuration.Leave
        ' An untouched box holds the stored value. The largest delay step, 255, shows as 7.97,
        ' just over the 7.96 typed limit, so it is not checked again.
        If sender.Text <> OldValue Then
            If CompareMinMaxRTB(sender) Then
                If sender Is rtbIDDelay Then
                    sender.Text = frmMain.Conv2ToneDuration(frmMain.SecondsToSteps(sender.Text))
                ElseIf sender Is rtbIDDuration Then
                    sender.Text = CStr(CInt(Val(sender.Text)))
                Else
                    sender.Text = ToneText(CSng(Math.Round(Val(sender.Text), 1)))
                End If
                OldValue = sender.Text
            Else
                sender.Text = OldValue
            End If
        End If
        CenterText(sender)
    End Sub

    Private Sub LoadToolTips()
        Dim i As Integer
        For i = 0 To N_SELCALL_TONES - 1
            ToolTip1.SetToolTip(ToneBoxes(i), "Tone in Hz for Selcall symbol " & Mid("0123456789ABCDE", i + 1, 1) & ", up to 3000; 0 leaves the symbol unused.")
        Next i
        ToolTip1.SetToolTip(rtbIDDelay, "0 to 7.96 seconds, in steps of 1/32 second.")
        ToolTip1.SetToolTip(rtbIDDuration, "0 to 255 milliseconds.")
        ToolTip1.SetToolTip(cmdDefaults, "Puts the factory tones back into the boxes. They are saved when you press OK.")
    End Sub

End Class
