' Waits for a USB device with VID_0425&PID_041C to be plugged in, reads its COM port number into
' the shared USBComPort, then raises FoundUSB. FindPorts calls FindUsbComPort repeatedly until
' USBComPort is nonzero, and Searching4Com is true while a search runs.
Imports System.Management

Public Class DetectUSB
    Public Event FoundUSB()

    ' Checks to see if device is plugged in and if not waits for it to be plugged in
    Sub FindPorts()
        USBComPort = 0
        ' Repeats the search with no delay, so the caller blocks until the device appears.
        Do While USBComPort = 0
            FindUsbComPort()
        Loop

        If USBComPort > 0 Then
            RaiseEvent FoundUSB()
        End If

    End Sub

    Private Function FindUsbComPort() As Boolean
        Dim usbSearcher As ManagementObjectSearcher = New ManagementObjectSearcher("Select * from Win32_USBControllerDevice")
        Dim portSearcher As ManagementObjectSearcher
        Dim ports As Management.ManagementObjectCollection


        Dim usbDevices As Management.ManagementObjectCollection
        Dim usbDevice As Management.ManagementObject
        Dim ComPortString As String
        Dim strTemp As String
        Dim start As Integer
        Dim parts As Array
        Dim FoundIt As Boolean = False

        Searching4Com = True

        usbDevices = usbSearcher.Get
        For Each usbDevice In usbDevices
            ' Dependent is a WMI reference path; after removing quotes and splitting on "=",
            ' parts(1) holds the PnP device ID.
            strTemp = usbDevice.Properties("Dependent").Value.ToString
            strTemp = Replace(strTemp, """", "")
            parts = Split(strTemp, "=")
            strTemp = parts(1)

            If InStr(strTemp, "VID_0425&PID_041C") Then 'there is a vid and pid search string for each device
                portSearcher = New ManagementObjectSearcher("Select * From Win32_PnPEntity Where DeviceID = '" & strTemp & "'")
                ports = portSearcher.Get
                For Each port As ManagementObject In ports
                    ComPortString = port("Name").ToString()
                    If InStr(ComPortString, "COM") Then
                        If InStr(port("DeviceID").ToString(), "USB\VID_0425&PID_041C\") Then
                            FoundIt = True
                            ' For "USB Serial Device (COM7)", InStr finds "COM" at 20, so start is
                            ' 23 and the number runs one character to ")" at 24, giving 7.
                            start = InStr(ComPortString, "COM") + 3
                            USBComPort = CType(Mid(ComPortString, start, InStr(ComPortString, ")") - start), Short)
                            Searching4Com = False
                            ' Returns at the first match, clearing Searching4Com first.
                            Return FoundIt
                        End If 'usbcomport is a global variable
                    End If
                Next
            End If
        Next
        Searching4Com = False

        Return FoundIt
    End Function
End Class
