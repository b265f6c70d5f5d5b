Option Strict Off
Option Explicit On

''' <summary>
''' The Debug menu: Program Hex File, Test Disconnect and RDF to Text.
''' </summary>
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sends a text dump (readHexData's format) to the radio as it is, with Program Radio's checks
    ''' and messages.
    ''' </summary>
    Private Sub tsmProgHexFile_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmProgHexFile.Click
        Dim RcvRType As Byte, DecText As String = "", DecValue As Single, MapId As Integer
        MyCancel = False
        If Not readHexRadioData() Then
            If Not MyCancel Then MsgBox("Error reading data file...", MsgBoxStyle.Critical, "File System Error")
            Exit Sub
        End If
        DisableMenus()
        If Not ListenForModel(RcvRType, DecText, DecValue, MapId) Then
            MsgBox("Radio is not detected!", CType(MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, MsgBoxStyle), "No Radio!")
        ElseIf DecText <> ModelName Then
            MsgBox("Warning! " & ModelName & " cannot be programmed into " & DecText, CType(MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, MsgBoxStyle), "Radio Programming Error!")
        ElseIf ProgramOutBuf() Then
            MsgBox("Radio Programming Complete.", MsgBoxStyle.OkOnly, "Radio Programming")
        Else
            MsgBox("Radio Programming Error.", MsgBoxStyle.OkOnly, "Radio Programming Error")
        End If
        EnableMenus("")
    End Sub

    ''' <summary>
    ''' What WndProc does when the cable is pulled, to try the reconnection without unplugging.
    ''' </summary>
    Private Sub tsmTestDisconnect_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmTestDisconnect.Click
        ReopenSerialPort()
        DisableMenusNoComm()
        USBComPort = 0
        SerialPort1.Close()
        StartThread()
    End Sub

    ''' <summary>
    ''' Writes the image of an .rdf file as the text readHexData reads: a 4-digit hex address, a
    ''' space and 16 bytes to a line, then "END".
    ''' </summary>
    Private Sub tsmRDFToText_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmRDFToText.Click
        MyCancel = False
        If Not readRadioData() Then
            If Not MyCancel Then MsgBox("Error reading data file...", MsgBoxStyle.Critical, "File System Error")
            Exit Sub
        End If
        SaveFileDialog1.Filter = "Text Files (*.txt)|*.txt"
        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        Using dump As New IO.StreamWriter(SaveFileDialog1.FileName)
            For address As Integer = 0 To 1023 Step 16
                dump.Write(formattedHex(address, 4) & " ")
                For i As Integer = 0 To 15
                    dump.Write(formattedHex(inbuf(address + i), 2))
                Next
                dump.WriteLine()
            Next
            dump.WriteLine("END")
        End Using
    End Sub

End Class
