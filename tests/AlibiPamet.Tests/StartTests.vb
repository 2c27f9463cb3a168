Imports AlibiPamet

Public Class StartTests
    <Fact>
    Public Sub MainFormOpensWithCrcBlocksAndStoredFingerprint()
        Dim cry = Application.UserAppDataPath & "\app.cry"
        ' The fingerprint is deleted first, so opening the form has to write it again.
        IO.File.Delete(cry)
        Using form As New SerialPorts()
            form.Show()
            Assert.Equal(CRC32.GetCRC32(Application.ExecutablePath), form.appCRC.Text)
            Assert.Equal(1000, form.idBlok.Items.Count)
            ' The 1000 blocks are listed as zero-padded three-digit numbers.
            Assert.Equal("007", form.idBlok.Items(7))
        End Using
        ' The file's first line is Base64 of the UTF-8 CRC text.
        Dim stored = Convert.FromBase64String(IO.File.ReadAllLines(cry)(0))
        Assert.Equal(CRC32.GetCRC32(Application.ExecutablePath), Text.Encoding.UTF8.GetString(stored))
    End Sub
End Class
