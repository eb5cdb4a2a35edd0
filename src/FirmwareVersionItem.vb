''' <summary>
''' Plain record of six public string fields with no logic; each field stays Nothing until a caller
''' sets it.
''' </summary>
Public Class FirmwareVersionItem
    Public DeviceName As String
    Public Version As String
    Public SensorType As String
    Public FileName As String
    Public Description As String
    Public Customer As String
End Class
