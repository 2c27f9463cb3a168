''' <summary>
''' CRC-16/CCITT (polynomial 0x1021, start 0xFFFF) that the scale puts on each alibi record.
''' </summary>
Public Class crcClass
    Public Shared Function CalcCRC(ByVal data() As Byte, ByVal length As Integer) As String
        Dim crc As Integer = &HFFFF
        For i As Integer = 0 To length - 1
            crc = crc Xor (CInt(data(i)) << 8)
            For bit As Integer = 1 To 8
                If (crc And &H8000) <> 0 Then crc = ((crc << 1) Xor &H1021) And &HFFFF Else crc = (crc << 1) And &HFFFF
            Next
        Next
        Return crc.ToString("X4")
    End Function
End Class
