Imports Microsoft.Win32

''' <summary>
''' A USB serial device as Windows records it in the registry:
''' HKLM\SYSTEM\CurrentControlSet\Enum\USB\&lt;device&gt;\&lt;instance&gt; with FriendlyName
''' (e.g. "USB-SERIAL CH340 (COM3)") and Device Parameters\PortName (e.g. "COM3"). Windows keeps
''' these after a device is unplugged; a port is present while it is a value of
''' HKLM\HARDWARE\DEVICEMAP\SERIALCOMM.
''' </summary>
Public Class UsbSerialDevices
    Public ComPort As String
    Public SDeviceManagerName As String

    Public Shared Function GetAvailableUsbSerialDevices() As List(Of UsbSerialDevices)
        Dim devices As New List(Of UsbSerialDevices)
        Dim usb As RegistryKey = Registry.LocalMachine.OpenSubKey("SYSTEM\CurrentControlSet\Enum\USB")
        If usb Is Nothing Then Return devices
        Dim aanwezig As New List(Of String)
        Using serialcomm As RegistryKey = Registry.LocalMachine.OpenSubKey("HARDWARE\DEVICEMAP\SERIALCOMM")
            If serialcomm IsNot Nothing Then aanwezig.AddRange(serialcomm.GetValueNames().Select(Function(naam) serialcomm.GetValue(naam).ToString()))
        End Using
        For Each apparaat In usb.GetSubKeyNames()
            For Each exemplaar In usb.OpenSubKey(apparaat).GetSubKeyNames()
                Dim sleutel As RegistryKey = usb.OpenSubKey(apparaat & "\" & exemplaar)
                Dim parameters As RegistryKey = sleutel.OpenSubKey("Device Parameters")
                If parameters IsNot Nothing AndAlso aanwezig.Contains(parameters.GetValue("PortName")) Then
                    devices.Add(New UsbSerialDevices With {.ComPort = parameters.GetValue("PortName").ToString(), .SDeviceManagerName = sleutel.GetValue("FriendlyName", "").ToString()})
                End If
            Next
        Next
        Return devices
    End Function
End Class
