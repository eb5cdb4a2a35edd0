''' <summary>
''' Standard CRC-32 (polynomial EDB88320, reflected); the result also goes to crcstring as 8
''' upper-case hex digits.
''' </summary>
Public Class Crc32

    Public Shared Function ComputeChecksum(ByVal bytes() As Byte) As UInteger
        Dim crc As UInteger = &HFFFFFFFFUI
        For Each b As Byte In bytes
            crc = crc Xor b
            For bit As Integer = 1 To 8
                If (crc And 1UI) <> 0 Then
                    crc = (crc >> 1) Xor &HEDB88320UI
                Else
                    crc >>= 1
                End If
            Next
        Next
        crc = Not crc
        crcstring = crc.ToString("X8")
        Return crc
    End Function

End Class
