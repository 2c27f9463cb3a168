Imports System
Imports System.Security
Imports System.IO
Imports System.Text
Imports System.Security.Cryptography
Imports System.Windows.Forms

Class Simplecrypto
    ''' <summary>
    ''' One MD5 instance shared by the Key and IV initializers and by cryptFile; each ComputeHash
    ''' call yields a 16-byte hash.
    ''' </summary>
    Private hash As New MD5CryptoServiceProvider
    Dim Key As Object = hash.ComputeHash(System.Text.Encoding.ASCII.GetBytes("ENCRYPTION_KEY_PLACEHOLDER")) ' Staticke heslo (klic) kodovani
    ''' <summary>
    ''' Evaluating this initializer during construction calls GetKeyFile, so creating a Simplecrypto
    ''' reads keyfile.cry or writes a new one. In the create branch GetKeyFile first stores the raw
    ''' string in IV, and this assignment then replaces it with the hash.
    ''' </summary>
    Dim IV As Object = hash.ComputeHash(System.Text.Encoding.ASCII.GetBytes(GetKeyFile())) ' Klic kodovani v souboru
    Const legalCharacters As String = "ABCDEFGHIJKLMNOPQRSTUVWXYZ1234567890"
    Dim max_len As Integer = 8
    ''' <summary>
    ''' Collects messages from the file helpers, each followed by vbCr; nothing in the class clears
    ''' it.
    ''' </summary>
    Dim errmsg As String = ""
    ''' <summary>
    ''' Set by GetLicence and DecryptLic; when several licence lines are read, the last one wins.
    ''' </summary>
    Public LicType As String = ""
    Public LicValue As String = ""

    ''' <summary>
    ''' Loads licence.cry if it exists; otherwise starts a trial and writes it, so LicType and
    ''' LicValue are set either way unless decryption fails.
    ''' </summary>
    Public Sub GetLicence()
        If File.Exists(Application.StartupPath & "\licence.cry") Then
            DecryptLic()
        Else
            LicType = "trial"
            ' Seconds since the Unix epoch: one day after the epoch gives "86400", so the file
            ' gets the single line "trial:86400". TotalSeconds is a Double, so the text may carry
            ' a fractional part with the current culture's decimal separator.
            LicValue = (Date.UtcNow - New Date(1970, 1, 1, 0, 0, 0)).TotalSeconds.ToString()
            EncrytpLic(LicType & ":" & LicValue)
        End If
    End Sub


    Public Function Decrypt(ByVal str As String) As String
        Dim strreader As New StringReader(Konfigurace.FyMacAddr)
        Dim decrypted_line() As Byte = EncryptLine(Convert.FromBase64String(str))
        Dim utf As New UTF8Encoding
        Return utf.GetString(decrypted_line)
    End Function
    ''' <summary>
    ''' Turns the machine's FyMacAddr text into a short numeric key: each line is encrypted with
    ''' EncryptLine, and only the cipher of the last line feeds the XOR below.
    ''' </summary>
    Public Function GetLicenceKey() As String
        'Konvertuji sériové číslo na řetezec použitelný jako přihlašovací klíč

        Dim strreader As New StringReader(Konfigurace.FyMacAddr)
        Dim crlic As String = ""
        Dim cipher As Byte()
        Try
            While True
                crlic = strreader.ReadLine
                ' Comparing a String to Nothing with = treats Nothing as an empty string, so the
                ' loop ends at the end of the text or at the first empty line.
                If crlic = Nothing Then
                    Exit While
                End If
                cipher = Me.EncryptLine(System.Text.Encoding.ASCII.GetBytes(crlic))
            End While
        Catch ex As Exception
            ' Any exception while encrypting, including one raised while reading keyfile.cry
            ' through GetKeyFile, yields an empty key.
            Return ""
        End Try
        'ted vytahnu nejake znaky z licence
        Dim code As Integer = 0
        Dim len As Integer = cipher.Count()
        Dim part As Integer = len / 4
        ' Folds every cipher byte together with XOR, so the key is one number from 0 to 255. For
        ' example, bytes 15, 240 and 1 give 15 Xor 240 = 255, then 255 Xor 1 = 254, returned as
        ' "254"; b.ToString is implicitly converted back to Integer for the Xor.
        For Each b As Integer In cipher
            code = code Xor b.ToString
        Next

        Return code.ToString
    End Function
    ''' <summary>
    ''' Overwrites licence.cry: each input line is encrypted separately by EncryptLine and written
    ''' as its own Base64 line, the layout DecryptLic reads back line by line. On failure the file
    ''' is closed and False returned, so lines already written stay in it.
    ''' </summary>
    Public Function EncrytpLic(ByVal retezec As String) As Boolean
        Dim soubor As String = Application.StartupPath & "\" & "licence.cry"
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
                ' "trial:86400" is 11 ASCII bytes; TripleDES pads it to the next 8-byte block,
                ' giving 16 cipher bytes and a 24-character Base64 line.
                cipher = Me.EncryptLine(System.Text.Encoding.ASCII.GetBytes(crlic))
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
    ''' Stores the key string in keyfile.cry without encrypting it: each line is only ASCII-encoded
    ''' and then Base64-encoded, so non-ASCII characters become '?'.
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
    ''' Returns the string whose MD5 hash serves as the IV. EncryptLine and DecryptLine call it on
    ''' every use, so keyfile.cry is read again each time. On first run it takes a new random
    ''' string, stores it in IV and in keyfile.cry, and returns it directly.
    ''' </summary>
    Public Function GetKeyFile() As String
        Dim rString As String = ""
        If Not File.Exists(Application.StartupPath & "\" & "keyfile.cry") Then

            rString = Konfigurace.GetRandomString
            IV = rString
            EncrytpKey(rString)
            Return rString
        Else
            rString = DecryptKey()
        End If

        Return rString
    End Function

    ''' <summary>
    ''' Reverses EncrytpKey: decodes each Base64 line as UTF-8 and appends vbCr after every line, so
    ''' the returned text ends with vbCr.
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
    ''' Reads licence.cry, decrypts each Base64 line with DecryptLine and joins the plaintexts with
    ''' vbCr, which StringReader.ReadLine later treats as a line break. If any line fails to
    ''' decrypt, only the message box is shown, and LicType and LicValue keep their previous values.
    ''' </summary>
    Public Function DecryptLic() As String
        Dim soubor As String = Application.StartupPath & "\" & "licence.cry"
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
            dec = DecryptLine(Convert.FromBase64String(crline))
            If dec Is Nothing Then
                error_crypt = True
            Else
                data = data & utf.GetString(dec) & vbCr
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
                ' A line without a colon ends parsing at once: it is logged, LicType becomes
                ' "Trial" with a capital T (GetLicence writes lowercase "trial"), and LicValue is
                ' emptied.
                If crline.IndexOf(":") < 0 Then
                    MsgBox("Nepodařilo se dekódovat nastavení! Kontaktujte, prosím, technickou podporu.", MsgBoxStyle.Critical, "Chyba")
                    log.WriteLog("Chyba načtení licence: " & crline)
                    LicType = "Trial"
                    LicValue = ""
                    Return data  '#NEPLATNA/BEZ LICENCE 
                End If
                ' Splits at the first colon only, so "full:a:b" gives type "full" and value "a:b";
                ' each later line overwrites the pair.
                prm = crline.Substring(0, crline.IndexOf(":"))
                val = crline.Substring(crline.IndexOf(":") + 1)
                LicType = prm
                LicValue = val
            End While

        End If
        Return data
    End Function

    ''' <summary>
    ''' Asc gives each character's code in the system ANSI code page, one array element per
    ''' character; asc2byte below does the same.
    ''' </summary>
    Private Function chr2byte(ByVal line As String) As Byte()
        Dim tmpline(line.Length - 1) As Byte
        For i As Integer = 0 To line.Length - 1
            tmpline(i) = Asc(line.Substring(i, 1))
        Next
        Return tmpline
    End Function

    Private Function asc2byte(ByVal line As String) As Byte()
        Dim tmpline(line.Length - 1) As Byte
        For i As Integer = 0 To line.Length - 1
            tmpline(i) = Asc(line.Substring(i, 1))
        Next
        Return tmpline
    End Function

    ''' <summary>
    ''' Encrypts with TripleDES using the library defaults (CBC mode, PKCS7 padding). The key is the
    ''' MD5 hash of a fixed string and the IV input is the MD5 hash of the key-file string, so
    ''' output decrypts only with the same keyfile.cry contents.
    ''' </summary>
    Private Function EncryptLine(ByVal inputInBytes() As Byte) As Byte()

        Dim hashprov As New MD5CryptoServiceProvider
        Dim Key_array() As Byte = hashprov.ComputeHash(System.Text.Encoding.ASCII.GetBytes("ENCRYPTION_KEY_PLACEHOLDER"))
        Dim IV_array() As Byte = hashprov.ComputeHash(System.Text.Encoding.ASCII.GetBytes(GetKeyFile())) ' Klic kodovani v souboru

        Dim des As New TripleDESCryptoServiceProvider
        Dim encryptor As ICryptoTransform = des.CreateEncryptor(Key_array, IV_array)
        ' into a MemoryStream using a CryptoStream.
        ' Pass the output stream to the constructor.
        Dim encryptStream = New MemoryStream
        Dim myCryptoStream = New CryptoStream(encryptStream, encryptor, CryptoStreamMode.Write)

        ' Write the byte array into the crypto stream
        ' (It will end up in the memory stream)
        myCryptoStream.Write(inputInBytes, 0, inputInBytes.Length)
        ' FlushFinalBlock writes the padded last block; without it the result would lack that
        ' block and its padding.
        myCryptoStream.FlushFinalBlock()

        ' Get the encrypted array of bytes out of the memory stream
        encryptStream.Position = 0
        Dim result(CType(encryptStream.Length - 1, Integer)) As Byte
        encryptStream.Read(result, 0, encryptStream.Length)
        myCryptoStream.Close()
        Return result
    End Function

    ''' <summary>
    ''' Mirrors EncryptLine with CreateDecryptor and the same key and IV derivation, so it reverses
    ''' only lines written with the same keyfile.cry.
    ''' </summary>
    Private Function DecryptLine(ByVal inputInBytes() As Byte) As Byte()
        Dim hashprov As New MD5CryptoServiceProvider
        Dim Key_array() As Byte = hashprov.ComputeHash(System.Text.Encoding.ASCII.GetBytes("ENCRYPTION_KEY_PLACEHOLDER"))
        Dim IV_array() As Byte = hashprov.ComputeHash(System.Text.Encoding.ASCII.GetBytes(GetKeyFile())) ' Klic kodovani v souboru

        Dim utf As New UTF8Encoding
        Dim des As New TripleDESCryptoServiceProvider

        Dim decryptor As ICryptoTransform = des.CreateDecryptor(Key_array, IV_array)
        ' into a MemoryStream using a CryptoStream.
        ' Pass the output stream to the constructor.
        Dim decryptStream = New MemoryStream
        Dim myCryptoStream = New CryptoStream(decryptStream, decryptor, CryptoStreamMode.Write)

        ' Write the byte array into the crypto stream
        ' (It will end up in the memory stream)
        myCryptoStream.Write(inputInBytes, 0, inputInBytes.Length)
        Try
            ' A wrong key or IV, or damaged data, normally surfaces here as a padding error. It is
            ' logged with the current stack trace and shown to the user, and Nothing is returned
            ' so DecryptLic can flag the line.
            myCryptoStream.FlushFinalBlock()
            ' Get the decrypted array of bytes out of the memory stream
            decryptStream.Position = 0
            Dim result(CType(decryptStream.Length - 1, Integer)) As Byte
            decryptStream.Read(result, 0, decryptStream.Length)
            myCryptoStream.Close()
            Return result
        Catch ex As Exception
            log.WriteLog(ex.Message & vbCr & vbCr & Environment.StackTrace)
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Chyba")
            Return Nothing
        End Try


    End Function

    ''' <summary>
    ''' Writes Data through a TripleDES stream into FileName with the caller's key and IV. Only
    ''' cryptographic and access-denied errors are caught and appended to errmsg; anything else
    ''' reaches the caller.
    ''' </summary>
    Private Sub EncryptTextToFile(ByVal Data As String, ByVal FileName As String, _
             ByVal Key() As Byte, ByVal IV() As Byte)

        Try
            ' Create or open file
            Dim fout As FileStream = File.Open(FileName, FileMode.OpenOrCreate)
            ' A Fout stream which will be encrypted
            Dim cryptStream As CryptoStream = New CryptoStream(fout,
            New TripleDESCryptoServiceProvider().CreateEncryptor(Key, IV),
            CryptoStreamMode.Write)
            ' The write stream
            Dim sWriter As System.IO.StreamWriter = New StreamWriter(cryptStream)
            ' Write the text
            sWriter.Write(Data)
            ' Close the streams
            sWriter.Close()
            cryptStream.Close()
            fout.Close()
        Catch ex As CryptographicException
            errmsg = errmsg & ex.Message & vbCr
        Catch ex As UnauthorizedAccessException
            errmsg = errmsg & ex.Message & vbCr
        End Try

    End Sub

    ''' <summary>
    ''' Decrypts FileName with the given key and IV and returns only its first text line;
    ''' OpenOrCreate creates an empty file if none exists. On a cryptographic or access error the
    ''' message goes to errmsg and Nothing is returned.
    ''' </summary>
    Public Function DecryptTextFromFile(ByVal FileName As String, ByVal Key() As Byte, ByVal IV() As Byte) As String

        Try
            Dim fin As FileStream = File.Open(FileName, FileMode.OpenOrCreate)
            Dim cryptStream As CryptoStream = New CryptoStream(fin,
            New TripleDESCryptoServiceProvider().CreateDecryptor(Key, IV),
            CryptoStreamMode.Read)
            Dim sReader As StreamReader = New System.IO.StreamReader(cryptStream)
            Dim data As String = sReader.ReadLine()
            sReader.Close()
            cryptStream.Close()
            fin.Close()
            Return data
        Catch ex As CryptographicException
            errmsg = errmsg & ex.Message & vbCr
            Return Nothing
        Catch ex As UnauthorizedAccessException
            errmsg = errmsg & ex.Message & vbCr
            Return Nothing
        End Try

    End Function
    ''' <summary>
    ''' Derives the same key and IV as EncryptLine, reads the whole file, then passes its name to
    ''' DecryptTextFromFile with that pair. Any exception is added to errmsg instead of being
    ''' thrown.
    ''' </summary>
    Public Sub cryptFile(ByVal FileName As String)
        Dim textConverter As New ASCIIEncoding
        Try
            Dim encrypter As New TripleDESCryptoServiceProvider
            Dim data As String = ""

            Dim Key() As Byte = hash.ComputeHash(System.Text.Encoding.ASCII.GetBytes("ENCRYPTION_KEY_PLACEHOLDER")) ' Staticke heslo (klic) kodovani
            Dim IV() As Byte = hash.ComputeHash(System.Text.Encoding.ASCII.GetBytes(GetKeyFile())) ' Klic kodovani v souboru
            Dim text As New IO.StreamReader(FileName)

            data = text.ReadToEnd
            text.Close()

            'Decrypt the text
            Dim decrypted As String = DecryptTextFromFile(FileName, Key, IV)
        Catch ex As Exception
            errmsg = errmsg & ex.Message & vbCr
        End Try
    End Sub


End Class
