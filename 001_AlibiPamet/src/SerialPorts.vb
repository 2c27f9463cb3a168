Imports System.IO.Ports

Public Class SerialPorts


    Private WithEvents ComPort As SerialPort


    Delegate Sub LogDelegate(ByVal text As String)
    Delegate Sub showDelegate()

    Private LogData As String
    Private DataReader As Boolean = False

    Private SpeedReader As Boolean = False

    ' Provide a routine for appending data to the output box.
    Private Sub LogText(ByVal newText As String)
        output.Text &= newText
    End Sub

    Private readWin As Reading


    Private Sub SerialPorts_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        appCRC.Text = CRC32.GetCRC32(Application.ExecutablePath)


        ' First time application is run on each PC, file app.cry doesn't exist! In this case, the app ccreates this file and saves into it 
        ' app CRC value in base64. If file app.cry exists (not a first run on the PC), it Is Only compared With app CRC
        '
        ' Po prvním spuštění v adresáři uživatelských dat není app.cry! V tomto případě ho aplikace vytvoří a do něj uloží 
        ' hodnotu CRC v base64. Pokud app.cry existuje (tzn., nejedná se o první spuštění)
        ' provede pouze porovnání s hodnotou CRC spuštěné app.
        '
        If Not (IO.File.Exists(Application.UserAppDataPath & "\app.cry")) Then
            ' The CRC is stored as Base64 of its UTF-8 text; the check below decodes it the same
            ' way, so both sides must keep this format.
            Dim fileName As String = Application.UserAppDataPath & "\app.cry"
            Dim outFile As New IO.StreamWriter(fileName)

            Try
                Dim buf As Byte() = System.Text.Encoding.UTF8.GetBytes(appCRC.Text)
                outFile.WriteLine(Convert.ToBase64String(buf))
            Catch ex As Exception
                outFile.Close()
            End Try

            outFile.Close()
        Else
            Dim fileName As String = Application.UserAppDataPath & "\app.cry"

            Dim inFile As New IO.StreamReader(fileName)
            Dim linecount = 0

            Dim sReader As New IO.StringReader(inFile.ReadToEnd())
            Dim strLine As String = ""

            Dim encoder As New System.Text.UTF8Encoding
            Dim failed As Boolean = False


            Do While True
                linecount += 1
                strLine = sReader.ReadLine()
                ' In VB, a string compared with Nothing also matches the empty string, so reading
                ' stops at the first blank line as well as at the end of the file.
                If strLine = Nothing Then Exit Do
                ' Get bytes from base64 string
                Dim buf As Byte() = Convert.FromBase64String(strLine)
                If buf Is Nothing Then
                    failed = True
                Else
                    ' Only the first line holds the CRC that is checked; any further lines are
                    ' decoded but ignored.
                    Select Case linecount
                        Case 1
                            ' První řádek - zmeni-li se CRC aplikace, znamená to, že aplikace pracuje s jinou konfigurací! 
                            '
                            'First line - if app CRC value is changed, it means that app is currently operating with different configuration!
                            If Not (appCRC.Text = encoder.GetString(buf)) Then
                                ' CRC mimatch - show error message and raise application
                                '
                                ' CRC se neshodují - zobraz zprávu a ukonči aplikaci 
                                MsgBox("CRC aplikace neodpovídá instalaci, prosím kontaktujte dodavatele SW!", MsgBoxStyle.Critical, "Chyba")
                                System.Windows.Forms.Application.ExitThread()
                                System.Windows.Forms.Application.Exit()
                                End
                            End If

                    End Select
                End If


            Loop
            inFile.Close()
            If (failed) Then MsgBox("Nepodařilo se ověřit licenci! Kontaktujte, prosím, technickou podporu.", "Chyba", "--")

        End If


        Me.swVersion.Text = Application.ProductVersion

        For Each portName As String In My.Computer.Ports.SerialPortNames
            Me.SP.Items.Add(portName)
        Next

        ' Setting SelectedIndex on an empty list throws, so it is set only when a port exists.
        If (Me.SP.Items.Count > 0) Then SP.SelectedIndex = 0

        Dim counter As Integer
        Me.idBlok.BeginUpdate()
        Me.idBlok.Items.Clear()
        For counter = 0 To 999
            ' Block numbers are always three digits (7 becomes "007"), the form that Button3
            ' appends after "L".
            Me.idBlok.Items.Add(counter.ToString.PadLeft(3, "0"))
        Next counter
        Me.idBlok.EndUpdate()
        Me.idBlok.SelectedIndex = 0

    End Sub


    Private Sub OpenButt_Click(sender As Object, e As EventArgs) Handles OpenButt.Click

        Dim selectedPort As String = SP.Text

        ComPort = New SerialPort()

        With ComPort
            .PortName = selectedPort
            .BaudRate = 9600
            .DataBits = 8
            .Parity = Parity.None
            .StopBits = StopBits.One
            .Handshake = Handshake.None
            .ReadTimeout = 3000
        End With

        AddHandler ComPort.DataReceived, AddressOf sp_DataReceived

        Try
            output.Text = output.Text & "Otevirani portu " & selectedPort & " : " & Now.ToString()
            ComPort.Open()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Chyba")
            Exit Sub
        End Try


        Dim chars As String
        Try
            ' Every command starts with two BEL characters and a letter; the clock follows as 12
            ' digits: a two-digit year, then month, day and 24-hour time.
            chars = ChrW(&H7) & ChrW(&H7) & "T"
            chars &= Now.ToString("yyMMddHHmmss")
            ComPort.Write(chars)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Chyba")
            Exit Sub
        End Try

        Me.Panel2.Enabled = True
        Me.SP.Enabled = False
        Me.OpenButt.Enabled = False
        Me.CloseButt.Enabled = True


    End Sub


    Private Sub CloseButt_Click(sender As Object, e As EventArgs) Handles CloseButt.Click

        Try
            ComPort.Close()
        Catch ex As Exception

        End Try
        Me.Panel2.Enabled = False
        Me.SP.Enabled = True
        Me.OpenButt.Enabled = True
        Me.CloseButt.Enabled = False
    End Sub


    Private Sub sp_DataReceived(ByVal sender As Object, ByVal e As SerialDataReceivedEventArgs)


        Try
            Dim bytes As Integer = ComPort.BytesToRead

            ' VB array bounds are inclusive, so this holds bytes + 1 elements; only the first
            ' bytes entries are filled and decoded.
            Dim comBuffer(bytes) As Byte

            ComPort.Read(comBuffer, 0, bytes)

            ' ASCII decoding turns any byte above 127 into "?".
            Dim data As String = System.Text.Encoding.ASCII.GetString(comBuffer, 0, bytes)


            If (DataReader) Then
                LogData &= data
                ' Data arrives in chunks, so the end marker is searched in the whole accumulated
                ' text, not the latest chunk, in case it is split across two events.
                If (LogData.IndexOf("#EN") >= 0) Then
                    DataReader = False
                    ' DataReceived runs on a worker thread, so the form's controls are only
                    ' touched through BeginInvoke; this thread does not wait, as showData closes
                    ' the port, and Close waits for this thread to end.
                    Me.BeginInvoke(New showDelegate(AddressOf showData))
                End If
            Else
                ' Write our data to the output box using the LogText method.
                BeginInvoke(New LogDelegate(AddressOf LogText), data)
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Chyba")
        End Try

    End Sub

    Private Sub showData()

        ' readWin is the window opened by whichever read button started this transfer.
        readWin.Close()


        ' A blank line (double CRLF) becomes "@@" plus CRLF, so the separator survives the split;
        ' "a" CRLF CRLF "b" becomes "a@@" and then LF "b".
        Dim wd = LogData.Replace(vbCrLf & vbCrLf, "@@" & vbCrLf)


        ' Splitting on CR alone leaves a leading LF on every piece after the first.
        Dim showlines() As String = wd.Split(vbCr)
        Me.Panel2.Enabled = True
        Me.ResumeLayout()
        output.Text &= vbCrLf & "Zobrazení dat ...."

        If LogData.Length > 0 Then
            Dim lw As New DataList(showlines)
            lw.ShowDialog()
        End If


        If (SpeedReader) Then

            Try
                ComPort.Close()
                ComPort.BaudRate = 9600
                ComPort.Open()
                SpeedReader = False
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Chyba")
                Exit Sub
            End Try
        End If

    End Sub


    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        readWin = New Reading()
        readWin.Show()
        ' While DataReader is set, incoming text goes into LogData instead of the output box,
        ' until "#EN" is seen.
        DataReader = True
        LogData = ""

        output.Text &= vbCrLf & "Probíhá načítání paměti, prosím čekejte ...."
        Panel2.Enabled = False
        ' This is undone by ResumeLayout in showData once the end marker arrives.
        Me.SuspendLayout()

        Try
            Dim chars As String
            chars = ChrW(&H7) & ChrW(&H7) & "L000"
            ComPort.Write(chars)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Chyba")
        End Try

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        DataReader = True
        readWin = New Reading()
        readWin.Show()
        LogData = ""
        output.Text &= vbCrLf & "Probíhá načítání paměti, prosím čekejte ...."
        Panel2.Enabled = False

        Me.SuspendLayout()

        Try
            Dim chars As String
            chars = ChrW(&H7) & ChrW(&H7) & "d"
            ComPort.Write(chars)

            Try
                ComPort.Close()
                ComPort.BaudRate = 115200
                ComPort.Open()
                ' SpeedReader tells showData to put the port back to 9600 baud after this
                ' transfer.
                SpeedReader = True

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Chyba")
                Exit Sub
            End Try

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Chyba")
        End Try

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        readWin = New Reading()
        readWin.Show()
        DataReader = True
        LogData = ""
        output.Text &= vbCrLf & "Probíhá načítání paměti, prosím čekejte ...."
        Panel2.Enabled = False
        Me.SuspendLayout()

        Try
            Dim chars As String
            chars = ChrW(&H7) & ChrW(&H7) & "L" & Me.idBlok.Text
            ComPort.Write(chars)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Chyba")
        End Try

    End Sub

End Class
