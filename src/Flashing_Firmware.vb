' PLACEHOLDER until the Upgrade Firmware issue lands: replaced by the real module.
Module Flashing_Firmware
    Public Start_of_App As Integer
    Public Function hex2decimal(ByVal text As String) As Integer
        Return CInt("&H" & text)
    End Function
    Public Sub UpgradeFirmware_KL27(ByVal fileName As String)
    End Sub
    Public Sub UpgradeFirmware_CY8C6(ByVal fileName As String)
    End Sub
    Public Sub UpgradeDsPIC33F()
    End Sub
End Module
