' Polls a weighing scale and prints labels for the selected article in a touch-screen user
' control. Timer1 starts Worker on each tick while it is idle. Worker runs bw_DoWork, which reads
' the scale, shows the net weight and, once the reading is stable and new, starts
' BackgroundWorker1 to print a label through TiskniStitek. LastVaha, lastTime and inWork carry the
' auto-print state from one poll to the next. The buttons print or reprint pallet labels from the
' stitky table through FastReport, page through the article buttons, and send tare or zero
' commands to the scale.
Imports System.ComponentModel
Imports System.Data.OleDb
Partial Public Class mainUI
    Inherits System.Windows.Forms.UserControl


    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            ' RunWorkerAsync throws if the worker is still running, so a tick that comes during a
            ' slow poll is skipped rather than queued.
            If Not Worker.IsBusy Then
                Worker.RunWorkerAsync()
            End If

        Catch ex As Exception
            ' If starting the worker fails, a fresh BackgroundWorker is built and wired to the
            ' same handlers, so the next tick can start polling again.
            Worker = New BackgroundWorker
            Worker.WorkerSupportsCancellation = True
            Worker.WorkerReportsProgress = True
            AddHandler Worker.DoWork, AddressOf bw_DoWork
            AddHandler Worker.ProgressChanged, AddressOf bw_ProgressChanged
        End Try

    End Sub

    ''' <summary>
    ''' Its signature matches the UpdateField delegate declared below, so it can be passed to Invoke
    ''' through that delegate.
    ''' </summary>
    Private Sub UpdateTextField(ByVal tField As TextBox, ByVal tVal As String)
        tField.Text = tVal
    End Sub

    Private Sub bw_ProgressChanged(ByVal sender As Object, ByVal e As ProgressChangedEventArgs)

    End Sub

    ''' <summary>
    ''' Builds a 13-digit in-store code: two-digit prefix, PLU padded to four digits, a 0, a
    ''' five-digit value and the check digit from getEAN13ChekDigit. Any typs other than 1 to 4
    ''' returns an empty string.
    ''' </summary>
    Private Function GenerateEAN(ByVal plu As String, ByVal cenas As Double, ByVal hmots As Double, ByVal typs As Integer)
        Dim ean As String = ""

        If typs = 1 Then 'in cenas netto
            ' Types 1 and 2 encode the total cenas * hmots with three integer and two decimal
            ' digits. For example, 12.5 * 0.4 = 5 gives "00500", and PLU "12" gives 210012000500
            ' plus the check digit.
            Dim hmotC As Double = cenas * hmots
            cenas = Math.Round(hmotC, 3)
            ' ToString may use a dot or a comma depending on culture, so both are turned into a
            ' comma before the split into integer and decimal parts.
            Dim css = cenas.ToString.Replace(".", ",").Split(",")

            Dim ciS As String = ""
            If css.Length = 1 Then
                ciS = (css(0) & "00").PadLeft(5, "0")
            Else
                ' The decimals are cut to two, not rounded: 12.349 becomes "012" & "34" = "01234".
                ' The five-digit field fits totals below 1000.
                ciS = css(0).PadLeft(3, "0") & css(1).PadRight(2, "0").Substring(0, 2)
            End If
            Dim eanS As String = "21" & plu.PadLeft(4, "0") & "0" & ciS
            eanS = eanS & getEAN13ChekDigit(eanS)
            ean = eanS

        End If

        If typs = 2 Then ' in cenas brm

            Dim HmotBrm As Double = cenas * hmots
            cenas = Math.Round(HmotBrm, 3)
            Dim css = cenas.ToString.Replace(".", ",").Split(",")

            Dim ciS As String = ""
            If css.Length = 1 Then
                ciS = (css(0) & "00").PadLeft(5, "0")
            Else
                ciS = css(0).PadLeft(3, "0") & css(1).PadRight(2, "0").Substring(0, 2)
            End If
            Dim eanS As String = "27" & plu.PadLeft(4, "0") & "0" & ciS
            eanS = eanS & getEAN13ChekDigit(eanS)

            ean = eanS

        End If

        If typs = 3 Then 'mj netto
            Dim hmotC As Double = cenas * hmots
            cenas = Math.Round(hmotC, 3)
            ' Types 3 and 4 encode hmots itself, not the total, with two integer and three decimal
            ' digits. For example, 1.25 gives "01" & "250" = "01250", and 3 gives "03000".
            Dim css = hmots.ToString.Replace(".", ",").Split(",")
            Dim ciS As String = ""
            If css.Length = 1 Then
                ciS = (css(0) & "000").PadLeft(5, "0")
            Else
                ciS = css(0).PadLeft(2, "0") & css(1).PadRight(3, "0").Substring(0, 3)
            End If

            Dim eanS As String = "28" & plu.PadLeft(4, "0") & "0" & ciS
            eanS = eanS & getEAN13ChekDigit(eanS)

            ean = eanS


        End If

        If typs = 4 Then ' mj brm
            Dim HmotBrm As Double = cenas * hmots
            cenas = Math.Round(HmotBrm, 3)
            Dim css = hmots.ToString.Replace(".", ",").Split(",")

            Dim ciS As String = ""
            If css.Length = 1 Then
                ciS = (css(0) & "000").PadLeft(5, "0")
            Else
                ciS = css(0).PadLeft(2, "0") & css(1).PadRight(3, "0").Substring(0, 3)
            End If
            ' Type 4 uses prefix 29, as its name in the article form says.
            Dim eanS As String = "29" & plu.PadLeft(4, "0") & "0" & ciS
            eanS = eanS & getEAN13ChekDigit(eanS)

            ean = eanS

        End If
        Return ean

    End Function

    ''' <summary>
    ''' Runs on Worker's thread. readData has to be False for a poll to happen, and a failing
    ''' vemVahu call ends this poll quietly.
    ''' </summary>
    Private Sub bw_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)

        If Not readData Then

            Try
                vemVahu(False)
            Catch ex As Exception
                readData = False
                Exit Sub
            End Try

            Dim hm As Double
            Dim h As Double = 0
            Dim hZal As Double = 0

            Dim hBez As Double = 0
            Dim hKart As Double = 0

            ' Tare and hmKart fall back to 0 when they are empty or not numeric. The comma
            ' replacement lets either decimal separator parse.
            If Tare.Text <> "" Then

                If IsNumeric(Tare.Text.Replace(".", ",")) Then
                    If Not Double.TryParse(Tare.Text.Replace(".", ","), hZal) Then hZal = 0
                End If
            End If

            If hmKart.Text <> "" Then
                If IsNumeric(hmKart.Text.Replace(".", ",")) Then
                    If Not Double.TryParse(hmKart.Text.Replace(".", ","), hKart) Then hKart = 0
                End If
            End If

            If IsNumeric(hmotnost.Text.Replace(".", ",")) Then

                If Double.TryParse(hmotnost.Text.Replace(".", ","), hm) Then 'hmotnost
                    ' The net weight is hm minus the tare. It is written to hmnetto through
                    ' Invoke, because this method runs off the UI thread.
                    If hm > 0 Then
                        Invoke(delUpdateField, New Object() {hmnetto, (hm - hZal).ToString})
                        Try
                            ' ReportProgress takes an Integer, so the net weight loses its
                            ' fraction. Any exception here is ignored, so one poll can't stop the
                            ' loop.
                            Worker.ReportProgress(hm - hZal)
                        Catch ex As Exception
                        End Try

                    End If

                End If


            End If






            'automatický tisk
            If Konfigurace.getKonf("autoTisk") = "A" And _goodsId > 0 Then
                ' inWork stops a second poll from starting the auto-print logic while one is still
                ' inside it.
                If Not inWork Then
                    inWork = True
                    Dim stabVaha As Boolean = False
                    Dim aP As Integer = 0 'procent
                    Dim aM As Double = 0 'mnozství
                    ' The quiet period defaults to 5 seconds. A positive autoTime setting replaces
                    ' it.
                    Dim tikNaPrint As Integer = 5
                    Dim pockej As Double = 0
                    If vahastat.Text.Trim <> "" Then
                        ' The scale counts as stable only when the first character of vahastat is
                        ' "S". An unstable reading never prints.
                        stabVaha = (vahastat.Text.Substring(0, 1) = "S")
                    End If

                    'cas cekani
                    If Konfigurace.getKonf("autoTime") <> "" Then
                        If IsNumeric(Konfigurace.getKonf("autoTime")) Then
                            If CInt(Konfigurace.getKonf("autoTime")) > 0 Then
                                tikNaPrint = Konfigurace.getKonf("autoTime")
                            End If
                        End If
                    End If

                    If stabVaha Then 'stabilni vaha

                        'procent
                        If Konfigurace.getKonf("autoProc") <> "" Then
                            If IsNumeric(Konfigurace.getKonf("autoProc")) Then
                                If CInt(Konfigurace.getKonf("autoProc")) > 0 Then
                                    aP = Konfigurace.getKonf("autoProc")
                                End If
                            End If
                        End If

                        'mnozstvi
                        If Konfigurace.getKonf("autoMin") <> "" Then
                            If IsNumeric(Konfigurace.getKonf("autoMin")) Then
                                ' autoMin is compared and stored through implicit string-to-Double
                                ' conversion after its dot is turned into a comma.
                                If Konfigurace.getKonf("autoMin").Replace(".", ",") > 0 Then
                                    aM = Konfigurace.getKonf("autoMin").Replace(".", ",")
                                End If
                            End If
                        End If
                        Dim tiskni As Boolean = True
                        ' The gross weight is compared with autoMin. At or below it, the pan
                        ' counts as empty: LastVaha resets to 0, so the next load is treated as
                        ' new and prints.
                        If hm <= aM Then
                            LastVaha = 0
                            inWork = False
                            Exit Sub
                        End If


                        If hm > aM Then
                            If aP = 0 Then
                                If LastVaha <> 0 Then
                                    If hm = 0.0000001 Then
                                        LastVaha = 0
                                        tiskni = False
                                        lastTime = Now
                                    End If
                                    ' With aP = 0, a net weight equal to the last printed one
                                    ' suppresses printing and moves lastTime to now. A load left
                                    ' on the scale therefore keeps pushing the quiet period
                                    ' forward.
                                    If hm - hZal <= LastVaha And hm - hZal >= LastVaha Then
                                        tiskni = False
                                        lastTime = Now
                                    End If


                                End If
                                ' Nothing prints until tikNaPrint seconds have passed since
                                ' lastTime.
                                If Now < lastTime.AddSeconds(tikNaPrint) Then
                                    tiskni = False

                                End If


                                If tiskni Then

                                    ' The printed net weight is stored in LastVaha, so the same
                                    ' load will not print again on the next poll.
                                    LastVaha = (hm - hZal)

                                    If Not BackgroundWorker1.IsBusy Then
                                        BackgroundWorker1.RunWorkerAsync()
                                    End If
                                End If
                            Else 'procent
                                If LastVaha <> 0 Then
                                    ' With aP set, any net weight strictly within aP weight units
                                    ' of LastVaha counts as the same load. For example, with aP =
                                    ' 1 and LastVaha = 10, a net of 10.5 is held back and a net of
                                    ' 11.2 prints.
                                    If (hm - hZal - aP) < LastVaha And (hm - hZal + aP) > LastVaha Then
                                        tiskni = False
                                        lastTime = Now
                                    End If


                                End If
                                If Now < lastTime.AddSeconds(tikNaPrint) Then
                                    tiskni = False

                                End If


                                If tiskni Then

                                    LastVaha = (hm - hZal)

                                    If Not BackgroundWorker1.IsBusy Then
                                        BackgroundWorker1.RunWorkerAsync()
                                    End If
                                End If
                            End If 'poc
                        End If
                    End If
                    If LastVaha <> 0 Then
                        If (hm - hZal - pockej) < LastVaha And (hm - hZal + pockej) > LastVaha Then
                            LastVaha = hm
                        End If
                    End If

                    ' The flag clears on every path that reaches this point. The early exit above
                    ' clears it itself.
                    inWork = False

                End If 'inwork

            End If
        End If
    End Sub

    '###################################################################################################
    ' Button rychly tisk
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        ' The buttons stay disabled until the pallet print finishes, so the operator can't start a
        ' second print meanwhile.
        PanelButts.Enabled = False
        If Not noError Then
            MsgBox(MessageLabel.Text, MsgBoxStyle.Critical, "Chyba")

            PanelButts.Enabled = True
            Exit Sub
        Else
            Dim hm As Double = 0
            Dim tara As Double = 0

            Dim hZal As Double = 0

            Dim hBez As Double = 0
            Dim hKart As Double = 0
            Dim hPal As Double = 0
            ' Nothing happens unless a pallet weight is entered and a current label exists. The
            ' label is copied with the pallet weight and count, and its price becomes cenaz *
            ' hmot.
            If hmPal.Text <> "" And aStitky IsNot Nothing Then
                If IsNumeric(hmPal.Text.Replace(".", ",")) Then
                    If Double.TryParse(hmPal.Text.Replace(".", ","), hPal) Then
                        Dim aSt As stitkyclass.stitek = aStitky.GetAStitek
                        aSt.hmot = hPal
                        aSt.mnoz = CInt(mnPal.Text)
                        Try
                            aSt.cena = aSt.cenaz * aSt.hmot
                        Catch ex As Exception
                            aSt.cena = 0
                        End Try
                        aSt.LabelText = Konfigurace.getKonf("paStitek")
                        ' The EAN is rebuilt from the pallet weight only for labels with a nonzero
                        ' typs. For the others, the code taken from the current label stays.
                        If aSt.typs <> 0 Then aSt.ean = GenerateEAN(aSt.plu, aSt.cenaz, aSt.hmot, aSt.typs)
                        ' aStitky is replaced by a label set built from the pallet label, so a
                        ' reprint afterwards reproduces this pallet label.
                        aStitky = New stitkyclass(aSt)
                        ' stitky works as a print queue. The label row is saved, all rows are read
                        ' into the report, and then the whole table is cleared after printing. If
                        ' printing fails, the user is told and the rows are cleared all the same.
                        aStitky.SaveToDB(aSt)
                        Dim oledbConn As OleDbConnection = New OleDbConnection(database.SqlConnStr)
                        Try
                            oledbConn.Open()
                            Dim sqlDs As DataSet = New DataSet
                            ' BarCodeText joins sarze, narozeno and hmot formatted with the
                            ' pattern '00' into one column for the report's barcode.
                            Dim sqlDa As OleDbDataAdapter = New OleDbDataAdapter("SELECT stitky.*, sarze&narozeno&Format(hmot, '00') as BarCodeText FROM stitky", oledbConn)
                            sqlDa.Fill(sqlDs, "stitky")
                            Dim report As New FastReport.Report()
                            report.Load(aSt.LabelText)
                            report.RegisterData(sqlDs, "stitky")
                            report.GetDataSource("stitky").Enabled = True
                            report.Prepare(True)
                            ' When paPrinter is set, the label goes straight to that printer
                            ' without a dialog. Otherwise the report's own print settings apply.
                            If Konfigurace.getKonf("paPrinter") <> "" Then
                                report.PrintSettings.Printer = Konfigurace.getKonf("paPrinter")
                                report.PrintSettings.ShowDialog = False
                            End If

                            report.PrintPrepared()

                            Dim DBCom As String = "delete from stitky"
                            Dim MyTrans As OleDbTransaction = oledbConn.BeginTransaction(IsolationLevel.ReadCommitted)
                            Dim sqlCmd As OleDbCommand = New OleDbCommand(DBCom, oledbConn, MyTrans)
                            ' The queue is emptied in a committed transaction once printing has
                            ' succeeded.
                            Dim rowsAffected As Integer = sqlCmd.ExecuteNonQuery()
                            MyTrans.Commit()
                            oledbConn.Close()
                            oledbConn.Dispose()
                            MyTrans.Dispose()
                            ' The pallet fields reset once the label is printed.
                            hmPal.Text = "0"
                            mnPal.Text = "0"
                        Catch ex As Exception
                            ' Any failure in opening, filling, printing or clearing is logged with
                            ' the stack trace before the user is told.
                            log.WriteLog(ex.Message & vbCr & vbCr & Environment.StackTrace)
                            PrintFailed(ex, oledbConn)
                        End Try
                    End If
                End If
            End If

            PanelButts.Enabled = True
            Exit Sub

        End If

    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click

        If Not noError Then
            MsgBox(MessageLabel.Text, MsgBoxStyle.Critical, "Chyba")
        Else
            ' A reprint needs at least one label already printed, as counted by printID.
            If aStitky Is Nothing OrElse aStitky.printID.Count = 0 Then
                MsgBox("Nebyl tištěn žádný štítek", MsgBoxStyle.Information, "Opakovat tisk")
            Else


                Dim aSt As stitkyclass.stitek = aStitky.GetAStitek

                ' The current label is queued again, so the report prints that same label.
                aStitky.SaveToDB(aSt)

                Dim oledbConn As OleDbConnection = New OleDbConnection(database.SqlConnStr)
                Try
                    oledbConn.Open()
                    Dim sqlDs As DataSet = New DataSet
                    Dim sqlDa As OleDbDataAdapter = New OleDbDataAdapter("SELECT stitky.*, sarze&narozeno&Format(hmot, '00') as BarCodeText FROM stitky", oledbConn)
                    sqlDa.Fill(sqlDs, "stitky")
                    Dim report As New FastReport.Report()
                    report.Load(aSt.LabelText)
                    report.RegisterData(sqlDs, "stitky")
                    report.GetDataSource("stitky").Enabled = True
                    report.Prepare(True)
                    ' baPrinter is applied first and the label's own tiskarna second, so a printer
                    ' set on the label takes precedence.
                    If Konfigurace.getKonf("baPrinter") <> "" Then
                        report.PrintSettings.Printer = Konfigurace.getKonf("baPrinter")
                        report.PrintSettings.ShowDialog = False
                    End If
                    If aSt.tiskarna <> "" Then
                        report.PrintSettings.Printer = aSt.tiskarna
                        report.PrintSettings.ShowDialog = False
                    End If
                    report.PrintPrepared()

                    Dim DBCom As String = "delete from stitky"
                    Dim MyTrans As OleDbTransaction = oledbConn.BeginTransaction(IsolationLevel.ReadCommitted)
                    Dim sqlCmd As OleDbCommand = New OleDbCommand(DBCom, oledbConn, MyTrans)
                    Dim rowsAffected As Integer = sqlCmd.ExecuteNonQuery()
                    MyTrans.Commit()
                    oledbConn.Close()
                    oledbConn.Dispose()
                    MyTrans.Dispose()
                Catch ex As Exception
                    log.WriteLog(ex.Message & vbCr & vbCr & Environment.StackTrace)
                    PrintFailed(ex, oledbConn)
                End Try

            End If
        End If

    End Sub

    ''' <summary>
    ''' Tells the user that printing failed, and clears the label queue on the print's connection
    ''' so that the next print does not repeat these labels. Closing the connection rolls back
    ''' what it left open.
    ''' </summary>
    Private Sub PrintFailed(ByVal ex As Exception, ByVal conn As OleDbConnection)
        MsgBox(ex.Message, MsgBoxStyle.Critical, "Chyba")
        Try
            Dim clear As New OleDbCommand("delete from stitky", conn)
            clear.ExecuteNonQuery()
        Catch
        End Try
        conn.Dispose()
    End Sub

    Private Sub bSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bSearch.Click
        ' A search string lists articles whose plu or intid contains it, with single quotes
        ' doubled for the SQL literal. An empty string goes back to the group buttons.
        If hledej.Text.Length > 0 Then
            ' Each new button set starts on page 0. Forward is enabled only if there is more than
            ' one page.
            aPage = 0
            bBack.Enabled = False
            ForwardButton.Enabled = False

            createButtons(-1, "SELECT * FROM artikly where plu LIKE '%" & hledej.Text.Trim.Replace("'", "''") & "%' or intid LIKE '%" & hledej.Text.Trim.Replace("'", "''") & "%'")
            AddButttonPage(aPage)
            If buttonpages.Count > 1 Then
                ForwardButton.Enabled = True
            End If
            ' GroupButton is enabled only while search results are shown.
            GroupButton.Enabled = True
        Else
            aPage = 0
            bBack.Enabled = False
            ForwardButton.Enabled = False
            createSkupButtons()
            AddButttonPage(aPage)
            If buttonpages.Count > 1 Then
                ForwardButton.Enabled = True
            End If
            GroupButton.Enabled = False
        End If
    End Sub


    Private Sub hledej_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles hledej.Enter
        ' Directs on-screen keyboard input into the search box.
        selectedTB = hledej
        Keyboard.defTextBox = sender
    End Sub

    Private Sub hledej_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles hledej.TextChanged

    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        Dim p As New CopyCountDialog
        ' The copy dialog opens with the current ClickCount. The value is kept and shown in pocetk
        ' only when the dialog is confirmed.
        p.setPocKopii = ClickCount
        If p.ShowDialog = Windows.Forms.DialogResult.OK Then
            ClickCount = p.setPocKopii
            pocetk.Text = ClickCount
        End If

    End Sub

    Private Sub ForwardButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ForwardButton.Click
        ' Moves one page forward and disables Forward once the last index, buttonpages.Count - 1,
        ' is reached.
        If aPage <> buttonpages.Count Then
            aPage += 1
            bBack.Enabled = True
            AddButttonPage(aPage)
        End If
        If aPage = buttonpages.Count - 1 Then
            ForwardButton.Enabled = False
        End If
    End Sub


    Private Sub bBack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bBack.Click
        ' Moves one page back and disables Back on page 0.
        If aPage <> 0 Then
            aPage -= 1
            ForwardButton.Enabled = True
            AddButttonPage(aPage)
        End If
        If aPage = 0 Then
            bBack.Enabled = False
        End If
    End Sub


    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Keyboard.Show()
    End Sub

    ''' <summary>
    ''' The button grid depends on the control's size, so a resize rebuilds the buttons and returns
    ''' to page 0.
    ''' </summary>
    Private Sub mainUI_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        aPage = 0
        bBack.Enabled = False
        ForwardButton.Enabled = False
        ' If a group is selected (aIDSku > 0), its articles are rebuilt. Otherwise the group
        ' buttons are.
        If aIDSku > 0 Then
            createButtons(aIDSku, "")
        Else
            createSkupButtons()
        End If
        AddButttonPage(aPage)
        If buttonpages.Count > 1 Then
            bBack.Enabled = False
            ForwardButton.Enabled = True
        End If


    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        If MsgBox("Opravdu ukončit aplikaci?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Konec") = MsgBoxResult.Yes Then
            Try
                ' ExitThread ends the message loop of the current thread. Any error while
                ' disposing is ignored, because the application is closing.
                Application.ExitThread()
                Me.Dispose()
            Catch ex As Exception
            End Try
        End If

    End Sub

    Private Sub taraButt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles taraButt.Click
        ' Sends the tare command "T" to the scale over the serial port, ended by CR LF.
        SerialPort.Write("T" & vbCrLf)
    End Sub

    Private Sub zeroButt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles zeroButt.Click
        ' Sends the zero command "Z" the same way.
        SerialPort.Write("Z" & vbCrLf)
    End Sub


    Private Sub chDatspo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chDatspo.CheckedChanged

    End Sub

    Private Sub PanelVaha_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PanelVaha.Paint
    End Sub

    Private Sub enaPanel()
        PanelButts.Enabled = True
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' Prints the auto label off the UI thread. bw_DoWork starts it only when BackgroundWorker1
        ' is idle.
        TiskniStitek()

    End Sub


    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            ' Re-enables the buttons after an auto print. If setting them directly throws, the
            ' change is marshalled to the UI thread through PanelDelegate.
            PanelButts.Enabled = True
        Catch ex As Exception
            Invoke(New PanelDelegate(AddressOf enaPanel))
        End Try


    End Sub

    Public Delegate Sub AlibiDelegate(ByVal str As String)
    Public Delegate Sub ErrorDelegate()
    Public Delegate Sub PanelDelegate()
    Public Delegate Sub StatDelegate(ByVal str As String)
    Private Delegate Sub UpdateField(ByVal field As TextBox, ByVal fVal As String)
    Public Delegate Sub VahaDelegate(ByVal str As String)

End Class
