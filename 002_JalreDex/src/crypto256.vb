Imports System.IO
Imports System.Text
Imports System.Security.Cryptography
''' <summary>
''' Does the same licence and key-file handling as Simplecrypto, but encrypts lines with Rijndael
''' using a 256-bit block and uses the key-file string directly as the IV instead of hashing it.
''' </summary>
Class crypto256
    Private sKy As String = "CRYPTO_KEY_PLACEHOLDER_32_BYTES!"
    ''' <summary>
    ''' Initializing this field at construction calls GetKeyFile, which reads keyfile.cry or creates
    ''' it. The raw string becomes the IV, so its ASCII length must equal the 32-byte block size
    ''' used by Encrypt and Decrypt.
    ''' </summary>
    Private sIV As String = GetKeyFile()
    Dim errmsg As String = ""
    Public LicType As String = ""
    Public LicValue As String = ""
    ''' <summary>
    ''' On first run it stores a new random string in sIV and keyfile.cry and returns it. Afterwards
    ''' it returns DecryptKey's result, which ends each line with vbCr, so that vbCr becomes part of
    ''' the IV bytes.
    ''' </summary>
    Public Function GetKeyFile() As String
        Dim rString As String = ""
        If Not File.Exists(Application.StartupPath & "\" & "keyfile.cry") Then

            rString = Konfigurace.GetRandomString
            sIV = rString
            EncrytpKey(rString)
            Return rString
        Else
            rString = DecryptKey()
        End If

        Return rString
    End Function
    ''' <summary>
    ''' Overwrites licence.cry with one Base64 line per input line, each produced by Encrypt; if a
    ''' line fails, it closes the file and returns False.
    ''' </summary>
    Private Function EncrytpLic(ByVal retezec As String) As Boolean
        Dim soubor As String = Application.StartupPath & "\" & "licence.cry"
        Dim soubor_odesilatele As New StreamWriter(soubor)
        Dim strreader As New StringReader(retezec)
        Dim crlic As String = ""
        Dim cipher As String
        Dim utf As New UTF8Encoding
        Try
            While True
                crlic = strreader.ReadLine
                ' Using = Nothing on a String also matches an empty line, so the loop stops at the
                ' first blank line as well as at the end.
                If crlic = Nothing Then
                    Exit While
                End If
                cipher = Me.Encrypt(crlic)
                soubor_odesilatele.WriteLine(cipher)
            End While
        Catch ex As Exception
            soubor_odesilatele.Close()
            Return False
        End Try
        soubor_odesilatele.Close()
        Return True
    End Function
    ''' <summary>
    ''' Decrypts each line of licence.cry with Decrypt, joins the results with vbCr, then parses
    ''' them as "type:value", with the last line winning.
    ''' </summary>
    Public Function DecryptLic() As String
        Dim soubor As String = Application.StartupPath & "\" & "licence.cry"
        Dim soubor_prijimace As New StreamReader(soubor)
        Dim strreader As New StringReader(soubor_prijimace.ReadToEnd)
        Dim crline As String = ""
        Dim dec As String
        Dim data As String = ""
        Dim utf As New System.Text.UTF8Encoding
        Dim error_crypt As Boolean = False
        While True
            crline = strreader.ReadLine
            If crline = Nothing Then
                Exit While
            End If
            dec = Decrypt(crline)
            If dec Is Nothing Then
                error_crypt = True
            Else
                data = data & dec & vbCr
            End If
        End While
        soubor_prijimace.Close()
        If error_crypt = True Then
            MsgBox("Nepodařilo se dekódovat nastavení! Kontaktujte, prosím, technickou podporu.", MsgBoxStyle.Critical, "Chyba")
        Else
            ' nacteni licencni volby
            strreader = New StringReader(data)
            Dim prm As String = ""
            Dim val As String = ""
            While True
                crline = strreader.ReadLine
                If crline = Nothing Then
                    Exit While
                End If

                ' A line without a colon makes IndexOf return -1 and Substring throw
                ' ArgumentOutOfRangeException, which is not caught here. The split is at the first
                ' colon, so "full:a:b" gives "full" and "a:b".
                prm = crline.Substring(0, crline.IndexOf(":"))
                val = crline.Substring(crline.IndexOf(":") + 1)
                LicType = prm
                LicValue = val

            End While

        End If
        Return data
    End Function
    ''' <summary>
    ''' Encrypts each line of FyMacAddr and XOR-folds the bytes of the last line's cipher into one
    ''' number; any exception in the loop makes the returned key empty.
    ''' </summary>
    Public Function GetLicenceKey() As String
        'Konvertuji sériové číslo na řetezec použitelný jako přihlašovací klíč

        Dim strreader As New StringReader(Konfigurace.FyMacAddr)
        Dim crlic As String = ""
        Dim cipher As Byte()
        Try
            While True
                crlic = strreader.ReadLine
                If crlic = Nothing Then
                    Exit While
                End If
                cipher = Me.Encrypt(crlic)
            End While
        Catch ex As Exception
            Return ""
        End Try
        'ted vytahnu nejake znaky z licence
        Dim code As Integer = 0
        Dim len As Integer = cipher.Count()
        Dim part As Integer = len / 4
        For Each b As Integer In cipher
            ' The XOR of all bytes yields a value from 0 to 255; for example, 15, 240 and 1 give
            ' 254.
            code = code Xor b.ToString
        Next

        Return code.ToString
    End Function
    ''' <summary>
    ''' If licence.cry is missing, writes a trial licence whose value is the current Unix-epoch
    ''' seconds, e.g. "trial:86400" one day after the epoch; otherwise loads the file into LicType
    ''' and LicValue.
    ''' </summary>
    Public Sub GetLicence()
        If File.Exists(Application.StartupPath & "\licence.cry") Then
            DecryptLic()
        Else
            LicType = "trial"
            LicValue = (Date.UtcNow - New Date(1970, 1, 1, 0, 0, 0)).TotalSeconds.ToString()
            EncrytpLic(LicType & ":" & LicValue)
        End If
    End Sub
    ''' <summary>
    ''' Only ASCII-encodes and Base64-encodes each line of the key string; nothing is encrypted.
    ''' </summary>
    Private Function EncrytpKey(ByVal retezec As String) As Boolean
        Dim soubor As String = Application.StartupPath & "\" & "keyfile.cry"
        Dim soubor_odesilatele As New StreamWriter(soubor)
        Dim strreader As New StringReader(retezec)
        Dim crlic As String = ""
        Dim cipher As Byte()
        Dim utf As New UTF8Encoding
        Try
            While True
                crlic = strreader.ReadLine
                If crlic = Nothing Then
                    Exit While
                End If
                cipher = System.Text.Encoding.ASCII.GetBytes(crlic)
                soubor_odesilatele.WriteLine(Convert.ToBase64String(cipher))
            End While
        Catch ex As Exception
            soubor_odesilatele.Close()
            Return False
        End Try
        soubor_odesilatele.Close()
        Return True
    End Function
    ''' <summary>
    ''' Decodes each Base64 line of keyfile.cry as UTF-8 and appends vbCr after each one.
    ''' </summary>
    Private Function DecryptKey() As String
        Dim soubor As String = Application.StartupPath & "\" & "keyfile.cry"
        Dim soubor_prijimace As New StreamReader(soubor)
        Dim strreader As New StringReader(soubor_prijimace.ReadToEnd)
        Dim crline As String = ""
        Dim dec() As Byte
        Dim data As String = ""
        Dim utf As New System.Text.UTF8Encoding
        Dim error_crypt As Boolean = False
        While True
            crline = strreader.ReadLine
            If crline = Nothing Then
                Exit While
            End If
            dec = Convert.FromBase64String(crline)
            If dec Is Nothing Then
                error_crypt = True
            Else
                data = data & utf.GetString(dec) & vbCr
            End If
        End While
        soubor_prijimace.Close()
        If error_crypt = True Then
            MsgBox("Nepodařilo se ověřit licenci! Kontaktujte, prosím, technickou podporu.", MsgBoxStyle.Critical, "Chyba")
        End If
        Return data
    End Function

    ''' <summary>
    ''' Reverses Encrypt: Base64-decodes the text, then runs Rijndael CBC with zero padding, the key
    ''' from sKy and the IV from sIV. bKey must be 16, 24 or 32 ASCII bytes and bIV exactly 32
    ''' bytes, or CreateDecryptor throws.
    ''' </summary>
    Public Function Decrypt(ByVal prm_text_to_decrypt As String)
        Dim str As String
        str = prm_text_to_decrypt
        Dim sEncryptionKey As String
        Dim bKey() As Byte

        Dim sInitVector As String
        Dim bIV() As Byte

        Dim bToDecrypt() As Byte
        Dim bDecrypted() As Byte

        Dim oMemoryStream As MemoryStream
        Dim oCryptoStream As CryptoStream
        Dim oRijndael As New System.Security.Cryptography.RijndaelManaged()
        Dim oICryptoTransform As ICryptoTransform
        'set the RijndaelManaged provider
        ' to have a zero padding for text 
        ' that might not be an even number
        oRijndael.Padding = PaddingMode.Zeros
        oRijndael.Mode = CipherMode.CBC
        oRijndael.KeySize = 256
        oRijndael.BlockSize = 256

        sEncryptionKey = sKy
        bKey = System.Text.Encoding.ASCII.GetBytes(sEncryptionKey)

        sInitVector = sIV
        bIV = System.Text.Encoding.ASCII.GetBytes(sInitVector)

        oICryptoTransform = oRijndael.CreateDecryptor(bKey, bIV)
        ' Convert the encrypted text string to an encrypted
        ' byte array using Base64 conversion.
        bToDecrypt = System.Convert.FromBase64String(str)
        ' ReDim with the cipher length as upper bound gives one extra element. Zero padding is not
        ' removed on decryption, so "trial:86400" (one 32-byte block) comes back as 11 text
        ' characters followed by 22 zero characters, and these reach LicValue.
        ReDim bDecrypted(bToDecrypt.Length)
        oMemoryStream = New MemoryStream(bToDecrypt)
        oCryptoStream = New CryptoStream(oMemoryStream, oICryptoTransform, CryptoStreamMode.Read)
        oCryptoStream.Read(bDecrypted, 0, bDecrypted.Length)

        Return System.Text.Encoding.ASCII.GetString(bDecrypted)

    End Function

    ''' <summary>
    ''' Encrypts ASCII text with the same Rijndael settings. PaddingMode.Zeros fills the last
    ''' 32-byte block with zeros, so "trial:86400" (11 bytes) becomes 32 cipher bytes and a
    ''' 44-character Base64 string.
    ''' </summary>
    Public Function Encrypt(ByVal prm_text_to_encrypt As String)
        Dim str As String
        str = prm_text_to_encrypt
        Dim sEncryptionKey As String
        Dim bKey() As Byte

        Dim sInitVector As String
        Dim bIV() As Byte

        Dim bPlain() As Byte

        Dim oMemoryStream As MemoryStream
        Dim oCryptoStream As CryptoStream
        Dim oRijndael As New System.Security.Cryptography.RijndaelManaged()
        Dim oICryptoTransform As ICryptoTransform

        'set the RijndaelManaged provider
        ' to have a zero padding for text 
        ' that might not be an even number
        oRijndael.Padding = PaddingMode.Zeros
        oRijndael.Mode = CipherMode.CBC
        oRijndael.KeySize = 256
        oRijndael.BlockSize = 256

        sEncryptionKey = sKy
        bKey = System.Text.Encoding.ASCII.GetBytes(sEncryptionKey)

        sInitVector = sIV
        bIV = System.Text.Encoding.ASCII.GetBytes(sInitVector)
        oICryptoTransform = oRijndael.CreateEncryptor(bKey, bIV)
        oMemoryStream = New MemoryStream()
        oCryptoStream = New CryptoStream(oMemoryStream, oICryptoTransform, CryptoStreamMode.Write)

        ' ASCII encoding turns every non-ASCII character into '?', and Decrypt reads the bytes
        ' back as ASCII too.
        bPlain = System.Text.Encoding.ASCII.GetBytes(str)
        oCryptoStream.Write(bPlain, 0, bPlain.Length)
        oCryptoStream.FlushFinalBlock()

        Dim bEncrypted() As Byte = oMemoryStream.ToArray()

        Return System.Convert.ToBase64String(bEncrypted)

    End Function
End Class
