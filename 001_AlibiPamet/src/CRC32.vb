''' <summary>
''' CRC-32 (IEEE 802.3, as zip uses) of a file, as the application's fingerprint.
''' </summary>
Public Class CRC32
    Public Shared Function GetCRC32(ByVal path As String) As String
        Dim crc As UInteger = &HFFFFFFFFUI
        For Each b As Byte In IO.File.ReadAllBytes(path)
            crc = crc Xor b
            For bit As Integer = 1 To 8
                If (crc And 1UI) = 1UI Then crc = (crc >> 1) Xor &HEDB88320UI Else crc >>= 1
            Next
        Next
        Return (crc Xor &HFFFFFFFFUI).ToString("X8")
    End Function
End Class
