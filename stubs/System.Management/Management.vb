' Stand-in for WMI (System.Management) on machines without it, such as Linux under Mono, where the
' real one throws NotImplementedException. Only the members DRADAFEN calls are here. The plugged USB
' devices come from the file wmi_devices.txt in the current directory, one "DeviceID<TAB>Name" line
' per device (no file = nothing plugged); the radio stand-in writes it.

Imports System.Collections
Imports System.Collections.Generic
Imports System.IO
Imports System.Threading

Namespace System.Management

    Public Class ManagementObjectSearcher
        Private ReadOnly query As String

        Public Sub New(ByVal queryString As String)
            query = queryString
        End Sub

        ' Understands "Select * from Win32_USBControllerDevice" and
        ' "Select * From Win32_PnPEntity [Where DeviceID = '...']"; anything else gives nothing.
        Public Function [Get]() As ManagementObjectCollection
            Dim result As New ManagementObjectCollection()
            Dim devices As List(Of String()) = ReadDevices()
            Dim q As String = query.ToLowerInvariant()

            ' A query takes a moment, as WMI's do; DetectUSB.FindPorts repeats them with no pause
            ' until a device appears, so this also keeps that loop from spinning.
            Thread.Sleep(200)
            If devices.Count = 0 Then Return result

            If q.Contains("win32_usbcontrollerdevice") Then
                For Each d As String() In devices
                    Dim o As New ManagementObject()
                    o.Properties.Add("Antecedent", "\\" & Environment.MachineName &
                        "\root\cimv2:Win32_USBController.DeviceID=""PCI\\VEN_8086&DEV_A36D&SUBSYS_00000000&REV_10\\3&11583659&0&A0""")
                    o.Properties.Add("Dependent", "\\" & Environment.MachineName &
                        "\root\cimv2:Win32_PnPEntity.DeviceID=""" & d(0).Replace("\", "\\") & """")
                    result.Add(o)
                Next
            ElseIf q.Contains("win32_pnpentity") Then
                Dim wanted As String = Nothing
                Dim w As Integer = q.IndexOf("deviceid")
                If q.Contains(" where ") AndAlso w >= 0 Then
                    Dim first As Integer = query.IndexOf("'"c, w)
                    Dim last As Integer = query.LastIndexOf("'"c)
                    If first < 0 OrElse last <= first Then Return result
                    wanted = query.Substring(first + 1, last - first - 1).Replace("\\", "\")
                End If
                For Each d As String() In devices
                    If wanted Is Nothing OrElse String.Equals(d(0), wanted, StringComparison.OrdinalIgnoreCase) Then
                        Dim o As New ManagementObject()
                        o.Properties.Add("DeviceID", d(0))
                        o.Properties.Add("Name", d(1))
                        result.Add(o)
                    End If
                Next
            End If
            Return result
        End Function

        ' Lines of wmi_devices.txt split at the tab; a file being rewritten counts as empty.
        Private Shared Function ReadDevices() As List(Of String())
            Dim devices As New List(Of String())
            Try
                If File.Exists("wmi_devices.txt") Then
                    For Each line As String In File.ReadAllLines("wmi_devices.txt")
                        Dim parts As String() = line.Split(ControlChars.Tab)
                        If parts.Length >= 2 AndAlso parts(0).Trim() <> "" Then
                            devices.Add(New String() {parts(0).Trim(), parts(1).Trim()})
                        End If
                    Next
                End If
            Catch ex As IOException
            End Try
            Return devices
        End Function
    End Class

    Public Class ManagementObjectCollection
        Implements IEnumerable

        Private ReadOnly items As New List(Of ManagementObject)

        Friend Sub Add(ByVal o As ManagementObject)
            items.Add(o)
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return items.GetEnumerator()
        End Function
    End Class

    Public Class ManagementObject
        Public ReadOnly Property Properties As New PropertyDataCollection()

        ' obj("Name") gives the property's value, as in WMI.
        Default Public ReadOnly Property Item(ByVal propertyName As String) As Object
            Get
                Return Properties(propertyName).Value
            End Get
        End Property
    End Class

    Public Class PropertyDataCollection
        Private ReadOnly items As New Dictionary(Of String, PropertyData)(StringComparer.OrdinalIgnoreCase)

        Friend Sub Add(ByVal name As String, ByVal value As Object)
            items(name) = New PropertyData(name, value)
        End Sub

        ' Unknown names throw, as in WMI.
        Default Public ReadOnly Property Item(ByVal propertyName As String) As PropertyData
            Get
                If Not items.ContainsKey(propertyName) Then Throw New KeyNotFoundException("Not found: " & propertyName)
                Return items(propertyName)
            End Get
        End Property
    End Class

    Public Class PropertyData
        Public ReadOnly Property Name As String
        Public ReadOnly Property Value As Object

        Friend Sub New(ByVal propertyName As String, ByVal propertyValue As Object)
            Name = propertyName
            Value = propertyValue
        End Sub
    End Class

End Namespace
