Option Strict Off
Option Explicit On

''' <summary>
''' Tune Radio: the alignment values on the connected radio. They live in inbuf at their EEPROM
''' addresses, so the image stays the radio's; each Program routine writes only its own bytes.
''' </summary>
Module TuningComm

    ' The live alignment block and its factory copy, each EE_Saved_* address being the live one + 32.
    Private Const AlignBytes As Integer = EE_Saved_RefFreq1 - EE_RefFreq1
    ' The radio's password, 8 characters from EE_Password.
    Private Const PasswordBytes As Integer = EE_FINGER - EE_Password - 1

    Private Function Image() As Byte()
        If inbuf Is Nothing Then ReDim inbuf(65536)
        Return inbuf
    End Function

    ''' <summary>
    ''' Reads the alignment block, EE_TwoToneEnStartDel and the values the tune panels show.
    ''' </summary>
    Public Function ReadAlignmentData() As Boolean
        If Not ReadEeprom(EE_RefFreq1, AlignBytes, Image()) Then Return False
        If Not ReadEeprom(EE_TwoToneEnStartDel, 1, inbuf) Then Return False
        LoadAlignments()
        Return True
    End Function

    Private Sub LoadAlignments()
        With currAlignmentData
            .FREF1 = inbuf(EE_RefFreq1)
            .PWRH = inbuf(EE_TX_High_Pwr)
            .PWRL = inbuf(EE_TX_Low_Pwr)
            .NDTMFDEV = inbuf(EE_NB_DTMF_Dev)
            .NQCDEV = inbuf(EE_NB_QC_Dev)
            .NVDEV = inbuf(EE_NB_Voice_dev)
            .NVQCDEV = inbuf(EE_NB_Voice_QC_dev)
            .WDTMFDEV = inbuf(EE_WB_DTMF_Dev)
            .WQCDEV = inbuf(EE_WB_QC_Dev)
            .WVDEV = inbuf(EE_WB_Voice_dev)
            .WVQCDEV = inbuf(EE_WB_Voice_QC_dev)
        End With
        With RadioData.UserPrefs
            .SidetoneVolume = inbuf(EE_SidetoneVolume)
            .TwoToneEnStartDel = inbuf(EE_TwoToneEnStartDel)
            .DtmfDel = inbuf(EE_DtmfDel)
            .DtmfOn = inbuf(EE_DtmfOn)
            .DtmfOff = inbuf(EE_DtmfOff)
        End With
    End Sub

    ''' <summary>
    ''' Puts the radio's factory copy back into the live values; the Program routines then write
    ''' them.
    ''' </summary>
    Public Sub RestoreAlignmentsToDefaults()
        If Not ReadEeprom(EE_Saved_RefFreq1, AlignBytes, Image()) Then
            MsgBox("Radio is not detected!", MsgBoxStyle.Critical, "No Radio!")
            Exit Sub
        End If
        Array.Copy(inbuf, EE_Saved_RefFreq1, inbuf, EE_RefFreq1, AlignBytes)
        LoadAlignments()
    End Sub

    Private Sub ProgramByte(ByVal address As Integer, ByVal value As Byte)
        Image()(address) = value
        If Not WriteEeprom(address, 1, inbuf) Then MsgBox("The radio did not take the new value.", MsgBoxStyle.Critical, "Radio Programming Error")
    End Sub

    Public Sub ProgramFrequencyData()
        ProgramByte(EE_RefFreq1, currAlignmentData.FREF1)
    End Sub

    Public Sub ProgramDeviationData()
        With currAlignmentData
            ProgramByte(EE_WB_QC_Dev, .WQCDEV)
            ProgramByte(EE_NB_QC_Dev, .NQCDEV)
            ProgramByte(EE_WB_Voice_dev, .WVDEV)
            ProgramByte(EE_WB_Voice_QC_dev, .WVQCDEV)
            ProgramByte(EE_NB_Voice_dev, .NVDEV)
            ProgramByte(EE_NB_Voice_QC_dev, .NVQCDEV)
        End With
    End Sub

    Public Sub ProgramMiscData()
        ProgramByte(EE_WB_DTMF_Dev, currAlignmentData.WDTMFDEV)
        ProgramByte(EE_NB_DTMF_Dev, currAlignmentData.NDTMFDEV)
        With RadioData.UserPrefs
            ProgramByte(EE_SidetoneVolume, .SidetoneVolume)
            ProgramByte(EE_DtmfDel, .DtmfDel)
            ProgramByte(EE_DtmfOn, .DtmfOn)
            ProgramByte(EE_DtmfOff, .DtmfOff)
            ProgramByte(EE_TwoToneEnStartDel, .TwoToneEnStartDel)
        End With
    End Sub

    Public Sub ProgramPowerData()
        ProgramByte(EE_TX_High_Pwr, currAlignmentData.PWRH)
        ProgramByte(EE_TX_Low_Pwr, currAlignmentData.PWRL)
    End Sub

    Public Sub ActivateRadioTx()
        Dim reply As String = ""
        TXing = SendCommandToRadio("*12", 4, reply, 1) AndAlso reply = "12OK"
    End Sub

    Public Sub DeactivateRadioTx()
        Dim reply As String = ""
        SendCommandToRadio("*15", 4, reply, 1)
        TXing = False
    End Sub

    ''' <summary>
    ''' Tune mode's password: the one the radio stores, or BD_PW. A pass is remembered for the same
    ''' radio password.
    ''' </summary>
    Public Function CheckPassword() As Boolean
        Dim entry As String
        If Not ReadEeprom(EE_Password, PasswordBytes, Image()) Then
            MsgBox("Radio is not detected!", MsgBoxStyle.Critical, "No Radio!")
            Return False
        End If
        RadioData.Hidden.Password = GetText(inbuf, EE_Password, PasswordBytes)
        If PWPPassed And LastPW = RadioData.Hidden.Password Then Return True
        entry = InputBox("Enter the password to tune this radio:", "Tune Radio")
        If entry <> "" And (entry = RadioData.Hidden.Password Or entry = BD_PW) Then
            LastPW = RadioData.Hidden.Password
            PWPPassed = True
            Return True
        End If
        PWPPassed = False
        If entry <> "" Then MsgBox("The password is not correct.", MsgBoxStyle.Critical, "Tune Radio")
        Return False
    End Function

End Module
