Imports Microsoft.Win32

''' <summary>
''' Een USB-serieel apparaat zoals Windows het in het register vastlegt:
''' HKLM\SYSTEM\CurrentControlSet\Enum\USB\&lt;apparaat&gt;\&lt;exemplaar&gt; met FriendlyName
''' (bv. "USB-SERIAL CH340 (COM3)") en Device Parameters\PortName (bv. "COM3").
''' </summary>
Public Class UsbSerialDevices
    Public ComPort As String
    Public SDeviceManagerName As String

    Public Shared Function GetAvailableUsbSerialDevices() As List(Of UsbSerialDevices)
        Dim devices As New List(Of UsbSerialDevices)
        Dim usb As RegistryKey = Registry.LocalMachine.OpenSubKey("SYSTEM\CurrentControlSet\Enum\USB")
        If usb Is Nothing Then Return devices
        For Each apparaat In usb.GetSubKeyNames()
            For Each exemplaar In usb.OpenSubKey(apparaat).GetSubKeyNames()
                Dim sleutel As RegistryKey = usb.OpenSubKey(apparaat & "\" & exemplaar)
                Dim parameters As RegistryKey = sleutel.OpenSubKey("Device Parameters")
                If parameters IsNot Nothing AndAlso parameters.GetValue("PortName") IsNot Nothing Then
                    devices.Add(New UsbSerialDevices With {.ComPort = parameters.GetValue("PortName").ToString(), .SDeviceManagerName = sleutel.GetValue("FriendlyName", "").ToString()})
                End If
            Next
        Next
        Return devices
    End Function
End Class
