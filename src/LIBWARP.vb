' Exposes Kernel32's GetVolumeInformation to managed code via P/Invoke.
Imports System.Text
Imports System.Runtime.InteropServices
Class LIBWARP
    ''' <summary>
    ''' Caller sizes both StringBuilder buffers; ByRef integers receive serial number, component
    ''' length and flags.
    ''' </summary>
    <DllImport("Kernel32.dll")> Friend Shared Function GetVolumeInformation( _
  ByVal rootPathName As String, _
  ByVal volumeNameBuffer As StringBuilder, _
  ByVal volumeNameSize As Integer, _
  ByRef volumeSerialNumber As Integer, _
  ByRef maximumComponentLength As Integer, _
  ByRef fileSystemFlags As Integer, _
  ByVal fileSystemNameBuffer As StringBuilder, _
  ByVal fileSystemNameSize As Integer) _
  As Boolean
    End Function
End Class
