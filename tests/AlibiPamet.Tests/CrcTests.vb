Imports System.Text
Imports AlibiPamet

''' <summary>
''' Each check compares the CRC as an uppercase hex string.
''' </summary>
Public Class CrcTests
    <Fact>
    Public Sub Crc32OfFileIsTheZipChecksum()
        Dim path = IO.Path.GetTempFileName()
        ' The file holds exactly the nine ASCII digits, so the CRC32 covers those bytes and
        ' nothing else.
        IO.File.WriteAllText(path, "123456789")
        Assert.Equal("CBF43926", CRC32.GetCRC32(path))
    End Sub

    <Fact>
    Public Sub Crc16CoversOnlyTheGivenLength()
        Dim data = Encoding.ASCII.GetBytes("123456789XYZ")
        ' Only the first nine bytes count, so the trailing XYZ must not change the result.
        Assert.Equal("29B1", crcClass.CalcCRC(data, 9))
        ' With a length of zero no byte is processed, so the starting register value comes back as
        ' FFFF.
        Assert.Equal("FFFF", crcClass.CalcCRC(data, 0))
    End Sub

    <Fact>
    Public Sub RecordListMarksMismatchingCrc()
        Dim good = crcClass.CalcCRC(Encoding.ASCII.GetBytes("1.250 kg"), 8).ToLower()
        Dim lines = ("#1/261215101500-" & good & vbCrLf & "1.250 kg" & vbCrLf &
                     "#2/261215101600-" & good & vbCrLf & "9.999 kg" & vbCrLf & "##END" & vbCrLf).Split(vbCr)
        Using list As New DataList(lines)
            list.Show()
            Dim rows = list.ListView1.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(4).Text).ToList()
            Assert.Equal({"OK", "!!"}, rows)
        End Using
    End Sub
End Class
