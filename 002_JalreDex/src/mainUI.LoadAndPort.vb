' Sets up the weighing control when it loads and reads the scale over a serial port. Configuration
' keys choose between typed-in weights ("RVstup" = "A") and a scale on a COM port, and "Proto"
' picks the scale protocol. The protocol decides which buttons are shown and whether Timer1 or a
' BackgroundWorker drives polling. Incoming bytes reach DataReceivedHandler, which reads them the
' way "Proto" says and hands any non-empty text to DataWorker. On disposal, Timer1 is stopped and
' DataWorker is asked to cancel.
Imports System.IO.Ports
Imports System.ComponentModel

Partial Public Class mainUI
    Inherits UserControl

    ' pole tlačítek pro výběr skupin
    ' delegát na update textového pole

    Private Sub mainUI_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        ' Any exception while stopping is swallowed, so disposal carries on.
        Try
            Timer1.Enabled = False
            DataWorker.CancelAsync()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Order matters: Timer1 is switched on or off by several blocks below, and the check on
    ''' Timer1.Enabled near the end reads the result of all of them.
    ''' </summary>
    Private Sub mainUI_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' inicializace delegované metody
        delUpdateField = AddressOf UpdateTextField

        ' With Proto "1" there is no timed polling.
        If Konfigurace.getKonf("Proto") = "1" Then Timer1.Enabled = False

        ' "A" makes hmotnost editable. The same value also skips opening the port and hides tare
        ' and zero further down.
        If Konfigurace.getKonf("RVstup") = "A" Then
            hmotnost.Enabled = True
            hmotnost.ReadOnly = False
        End If

        ' CasTime and COMSpeed replace TimeLimit and comSpeed only when they are non-blank and
        ' numeric. Otherwise those fields keep their earlier values.
        If Konfigurace.getKonf("CasTime") <> "" AndAlso IsNumeric(Konfigurace.getKonf("CasTime")) Then
            TimeLimit = Konfigurace.getKonf("CasTime")
        End If

        If Konfigurace.getKonf("COMSpeed") <> "" AndAlso IsNumeric(Konfigurace.getKonf("COMSpeed")) Then
            comSpeed = Konfigurace.getKonf("COMSpeed")
        End If

        If Konfigurace.getKonf("RVstup") <> "A" Then
            ' The setting is turned into a port name, so "3" opens "COM3". A value of zero or
            ' below shows a message and disables the control.
            PortNo = Konfigurace.getKonf("COMPort")
            MessageLabel.Text = ""

            If PortNo <= 0 Then
                MsgBox("Nastavte prosím port v nastavení aplikace.", MsgBoxStyle.Critical, "Váha")
                Me.Enabled = False
            End If

            Try
                SerialPort = New SerialPort("COM" & PortNo)
                SerialPort.BaudRate = comSpeed
                SerialPort.StopBits = IO.Ports.StopBits.One
                SerialPort.Parity = IO.Ports.Parity.None
                SerialPort.Handshake = IO.Ports.Handshake.None
                ' This 3000 ms limit also bounds the blocking ReadTo in the default read branch.
                SerialPort.ReadTimeout = 3000
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Chyba")
                log.WriteLog(ex.Message + vbCr + vbCr + Environment.StackTrace)
                Me.Enabled = False
                noError = False
                MessageLabel.Text = ex.Message
            End Try

            ' The handler is attached before Open, so data that arrives right after opening is
            ' still caught.
            AddHandler SerialPort.DataReceived, AddressOf DataReceivedHandler

            Try
                ' If Open fails, the error is shown and logged, noError is set to False, and the
                ' message goes to MessageLabel.
                SerialPort.Open()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Chyba")
                log.WriteLog(ex.Message + vbCr + vbCr + Environment.StackTrace)
                noError = False
                MessageLabel.Text = ex.Message
            End Try
        End If

        PolozkaName.Text = "Vyberte skupinu"

        Me.createSkupButtons()

        AddButttonPage(Me.aPage)
        ' The forward button is enabled only when the group buttons fill more than one page.
        If Me.buttonpages.Count > 1 Then Me.ForwardButton.Enabled = True
        Me.GroupButton.Enabled = False

        aDatum.Value = Now

        ' Tare becomes the default target of the on-screen Keyboard unless a text box was already
        ' selected.
        If selectedTB Is Nothing Then
            selectedTB = Tare
            Keyboard.defTextBox = selectedTB
        End If

        If Konfigurace.getKonf("kodyZeme").Trim().Length > 0 Then
            KodyZeme(aNarozeno, "")
            KodyZeme(Fattened, "")
            KodyZeme(aPorazeno, "")
        End If

        ' Tare and zero buttons appear only with Proto "3". The manual-entry block below overrides
        ' this.
        If Konfigurace.getKonf("Proto") = "3" Then
            taraButt.Enabled = True
            taraButt.Visible = True
            zeroButt.Enabled = True
            zeroButt.Visible = True
        Else
            taraButt.Enabled = False
            taraButt.Visible = False
            zeroButt.Enabled = False
            zeroButt.Visible = False
        End If

        If Konfigurace.getKonf("RVstup") = "A" Then
            taraButt.Enabled = False
            taraButt.Visible = False
            zeroButt.Enabled = False
            zeroButt.Visible = False
            Timer1.Enabled = False
        End If

        ' The clock string is sent whenever WriteAlibi is "A", but AlibiCheck stays True only for
        ' Proto "3".
        AlibiCheck = Konfigurace.getKonf("WriteAlibi") = "A"
        If AlibiCheck Then
            Try
                Dim dataToWrite As String
                ' The clock goes as yyMMddHHmmss, the 24-hour time that the scale keeps.
                dataToWrite = Chr(7) & Chr(7) & "T" & Now.ToString("yyMMddHHmmss")
                SerialPort.Write(dataToWrite)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Chyba")
            End Try
            If Not Konfigurace.getKonf("Proto") = "3" Then AlibiCheck = False
        Else
            Label11.Visible = False
            alibiText.Visible = False
        End If

        ' With Proto "4", Worker replaces Timer1 and starts at once.
        If Konfigurace.getKonf("Proto") = "4" Then
            Timer1.Enabled = False
            Worker = New BackgroundWorker()
            Worker.WorkerSupportsCancellation = True
            Worker.WorkerReportsProgress = True
            AddHandler Worker.DoWork, AddressOf bw_DoWork
            AddHandler Worker.ProgressChanged, AddressOf bw_ProgressChanged
            Worker.RunWorkerAsync()
        End If
        ' With the timer still on, Worker is created and wired here but not started in this
        ' method.
        If Timer1.Enabled Then
            Worker = New BackgroundWorker()
            Worker.WorkerSupportsCancellation = True
            Worker.WorkerReportsProgress = True
            AddHandler Worker.DoWork, AddressOf bw_DoWork
            AddHandler Worker.ProgressChanged, AddressOf bw_ProgressChanged

        End If

    End Sub


    ''' <summary>
    ''' Runs on the port's event thread, not the UI thread. Text read while DataWorker is busy is
    ''' dropped.
    ''' </summary>
    Private Sub DataReceivedHandler(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs)
        ' čtení ze sériového portu způsobem definovaným v konfiguraci
        Dim sp As SerialPort = CType(sender, SerialPort)

        Dim input As String = ""
        If Konfigurace.getKonf("Proto") = "0" Then

            Try
                input = sp.ReadExisting
            Catch
                input = ""
            End Try

            If input <> "" Then
                ' With Proto "0", a reply whose first character code is 6 is answered with
                ' character 17. Input is then replaced by whatever is buffered next.
                If Asc(input.Substring(0, 1)) = 6 Then
                    SerialPort.Write(Chr(17))
                    input = SerialPort.ReadExisting
                End If
            End If

        ElseIf Konfigurace.getKonf("Proto") = "3" Then
            Try
                input = sp.ReadExisting()
            Catch
                input = ""
            End Try
            ' With Proto "3", a reply is inspected only while AlibiInput is set; otherwise the
            ' text passes on unchanged. A reply that does not start with "#" is thrown away and
            ' the "R" request is sent again.
            If AlibiInput Then
                If input <> "" Then
                    If input.Substring(0, 1) <> "#" Then
                        input = ""
                        SerialPort.Write(Chr(7) & "R" & vbCrLf)
                    Else
                        Dim ts() As String = input.Split(vbCr)

                        ' Invoke blocks this thread until upAlibi has run on the UI thread with
                        ' the part before the first CR.
                        Me.Invoke(New VahaDelegate(AddressOf upAlibi), ts(0))
                        ' A reply cut before its CR carries no weight yet.
                        input = If(ts.Length > 1, ts(1), "")
                        AlibiInput = False
                        If Not BackgroundWorker1.IsBusy Then
                            ' Once the record is taken, AlibiInput is cleared and
                            ' BackgroundWorker1 is started if it is idle.
                            BackgroundWorker1.RunWorkerAsync()
                        End If
                    End If
                Else
                    SerialPort.Write(Chr(7) & "R" & vbCrLf)
                End If
            End If
        ElseIf Konfigurace.getKonf("Proto") = "4" Then
            ' Each read with Proto "4" is followed by a "READ" request, so the scale keeps
            ' answering. After a failure, the read is retried once after 150 ms.
            Try
                input = sp.ReadExisting()
                SerialPort.Write("READ" & vbCrLf)
            Catch
                Try
                    Threading.Thread.Sleep(150)
                    input = sp.ReadExisting()
                    SerialPort.Write("READ" & vbCrLf)
                Catch
                    input = ""
                End Try
            End Try
            ' If checking or starting Worker throws, a fresh worker is built and wired. It is not
            ' started in this call; the next received data starts it.
            Try
                If Not Worker.IsBusy Then Worker.RunWorkerAsync()
            Catch
                Worker = New BackgroundWorker()
                Worker.WorkerSupportsCancellation = True
                Worker.WorkerReportsProgress = True
                AddHandler Worker.DoWork, AddressOf bw_DoWork
                AddHandler Worker.ProgressChanged, AddressOf bw_ProgressChanged
            End Try
        Else
            ' blocking
            ' jinak načtení hodnoty z portu (144 obsahuje přebyteční SOH )
            Try
                ' Reads up to CRLF. After the 3000 ms timeout or another error, it falls back to
                ' whatever is already buffered.
                input = sp.ReadTo(vbCrLf)
            Catch
                Try
                    input = sp.ReadExisting
                Catch
                    input = ""
                End Try
            End Try
        End If
        If input <> "" Then

            ' The read text is passed as DataWorker's argument.
            If Not DataWorker.IsBusy Then
                DataWorker.RunWorkerAsync(input)
            End If
        End If
    End Sub

End Class
