' Runs the weighing counter: it polls a serial scale by the protocol set in "Proto", turns gross
' weight minus tare into net weight, and prints item and carton labels through FastReport. Each
' label goes through the same steps: the stitek record from aStitky is filled, saved into the
' stitky table, read back together with a computed BarCodeText, printed, and then the table is
' emptied. TiskniStitek adds every item's net weight to the running carton (hmKart/mnKart) and
' pallet (hmPal/mnPal) totals. Button2 prints those carton totals and resets only the carton pair.
' An item has to be picked first, because _goodsId is -1 until then and Button1 refuses to weigh
' while it is negative. The keypad buttons write into whichever box last set selectedTB.
Imports FastReport
Imports System.Data.OleDb
Partial Public Class mainUI
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Fills cil's autocomplete list with the comma-separated entries of config "kodyZeme" and then
    ''' puts hodn into it. If that config value is blank, the method changes nothing, and hodn is
    ''' not assigned either. Entries are not trimmed one by one, so "CZ, SK" offers "CZ" and " SK".
    ''' </summary>
    Private Sub KodyZeme(ByRef cil As TextBox, Optional hodn As String = "")
        If Konfigurace.getKonf("kodyZeme").Trim.Length > 0 Then
            Dim s() As String = Konfigurace.getKonf("kodyZeme").Trim.Split(",")
            cil.AutoCompleteMode = AutoCompleteMode.SuggestAppend
            cil.AutoCompleteSource = AutoCompleteSource.CustomSource

            Dim lista As New List(Of String)
            Dim zbozi As New AutoCompleteStringCollection
            For Each s1 As String In s
                lista.Add(s1)
            Next
            zbozi.AddRange(lista.ToArray)
            cil.AutoCompleteCustomSource = zbozi
            cil.Text = hodn
        End If
    End Sub
    ''' <summary>
    ''' Handles a click on a group button, whose Tag holds the group id. It stores that id in
    ''' aIDSku, builds that group's item buttons and shows page 0. Forward is enabled only when
    ''' there is more than one page. _goodsId goes back to -1, so weighing is blocked until an item
    ''' in the new group is picked.
    ''' </summary>
    Private Sub MySkupButtClick(ByVal sender As Object, ByVal e As System.EventArgs)
        PolozkaName.Text = "Vyberte položku"
        aIDSku = sender.tag
        aPage = 0
        bBack.Enabled = False
        ForwardButton.Enabled = False
        createButtons(sender.tag, "")
        AddButttonPage(aPage)
        If buttonpages.Count > 1 Then
            ForwardButton.Enabled = True
        End If
        GroupButton.Enabled = True
        _goodsId = -1
    End Sub
    ''' <summary>
    ''' Prints the item label for the current gross weight. Example: gross 12.5 and tare 0.5 give
    ''' net 12, which becomes the package weight with quantity 1. A carton at 24 kg with 2 items
    ''' then becomes 36 kg with 3 items, and the pallet grows the same way. After that the label
    ''' fields are filled, the label is printed, and the batch and origin can be copied to the
    ''' item's artikly row.
    ''' </summary>
    Private Sub TiskniStitek()
        If Not noError Then
            MsgBox(MessageLabel.Text, MsgBoxStyle.Critical, "Chyba")
            PanelButts.Enabled = True
        Else
            ' Any total whose box is empty or not numeric counts as 0, so a blank carton weight
            ' starts the sum from zero.
            Dim HH As Double = 0
            Dim tarav As Double = 0
            Dim hmplt As Double = 0
            Dim hmkartt As Double = 0
            Dim hmpalt As Double = 0
            If Tare.Text <> "" Then
                ' Dots are turned into commas before parsing, so under a culture with a decimal
                ' comma both "1.5" and "1,5" read as 1.5.
                If IsNumeric(Tare.Text.Replace(".", ",")) Then
                    If Not Double.TryParse(Tare.Text.Replace(".", ","), tarav) Then
                        tarav = 0
                    End If
                End If
            End If
            If hmKart.Text <> "" Then
                If IsNumeric(hmKart.Text.Replace(".", ",")) Then
                    If Not Double.TryParse(hmKart.Text.Replace(".", ","), hmkartt) Then
                        hmkartt = 0
                    End If
                End If
            End If
            If hmPal.Text <> "" Then
                If IsNumeric(hmPal.Text.Replace(".", ",")) Then
                    If Not Double.TryParse(hmPal.Text.Replace(".", ","), hmpalt) Then
                        hmpalt = 0
                    End If
                End If
            End If
            ' In alibi mode, once an alibi read has been requested, no label is printed until
            ' alibiText holds the alibi record. The buttons are re-enabled so the user can try
            ' again.
            If AlibiCheck And AlibiInput Then
                If alibiText.Text = "" Then
                    PanelButts.Enabled = True
                    Exit Sub
                End If
            End If
            ' A gross weight that is not numeric or is not above zero prints nothing and leaves
            ' the totals unchanged.
            If IsNumeric(hmotnost.Text.Replace(".", ",")) Then
                If Double.TryParse(hmotnost.Text.Replace(".", ","), HH) Then
                    If HH > 0 Then
                        ' Every field write goes through Me.Invoke, so the controls are updated on
                        ' their UI thread even when this method runs off it.
                        Me.Invoke(delUpdateField, hmnetto, (HH - tarav).ToString())
                        Dim ast As stitkyclass.stitek = aStitky.GetAStitek
                        ' hmnetto is read back right after the synchronous Invoke, so hmplt holds
                        ' the net weight. If it cannot be parsed, the gross weight HH is used for
                        ' the label and the totals instead.
                        If Double.TryParse(hmnetto.Text.Replace(".", ","), hmplt) Then
                            Me.Invoke(delUpdateField, hmBaleni, hmplt.ToString())
                            Me.Invoke(delUpdateField, mnBaleni, "1")
                            ast.hmot = hmplt
                            ast.mnoz = 1
                            Me.Invoke(delUpdateField, hmKart, (hmkartt + hmplt).ToString())
                            ' mnKart and mnPal have to hold whole numbers, because CInt converts
                            ' them before adding one.
                            Me.Invoke(delUpdateField, mnKart, (CInt(mnKart.Text) + 1).ToString())
                            Me.Invoke(delUpdateField, hmPal, (hmpalt + hmplt).ToString())
                            Me.Invoke(delUpdateField, mnPal, (CInt(mnPal.Text) + 1).ToString())
                        Else
                            Me.Invoke(delUpdateField, hmBaleni, HH.ToString())
                            Me.Invoke(delUpdateField, mnBaleni, "1")
                            ast.hmot = HH
                            ast.mnoz = 1
                            Me.Invoke(delUpdateField, hmKart, (hmkartt + HH).ToString())
                            Me.Invoke(delUpdateField, mnKart, (CInt(mnKart.Text) + 1).ToString())
                            Me.Invoke(delUpdateField, hmPal, (hmpalt + HH).ToString())
                            Me.Invoke(delUpdateField, mnPal, (CInt(mnPal.Text) + 1).ToString())
                        End If
                        'Tisk etikety
                        If ast.LabelText = "" Then
                            ' The record's own template path wins. Only an empty one falls back to
                            ' config "baStitek".
                            ast.LabelText = Konfigurace.getKonf("baStitek")
                        End If

                        ' GenerateEAN takes the unit price cenaz; cena is recalculated from it
                        ' further down.
                        If ast.typs <> 0 Then ast.ean = GenerateEAN(ast.plu, ast.cenaz, ast.hmot, ast.typs)
                        ast.sarze = aSarze.Text
                        ' When chDatspo is checked, aDatum is the use-by date. Otherwise aDatum is
                        ' the production date and use-by comes trvanlivost days later, so day 10
                        ' with 14 gives day 24.
                        If chDatspo.Checked Then
                            ast.datspot = aDatum.Value
                            If ast.trvanlivost <> 0 Then
                                ' datu is set trvanlivost days before the use-by date: day 20 with
                                ' 10 gives day 10. It is left untouched when trvanlivost is 0.
                                ast.datu = aDatum.Value.AddDays(ast.trvanlivost * -1)
                            End If
                        Else
                            ast.datu = aDatum.Value
                            ast.datspot = aDatum.Value.AddDays(ast.trvanlivost)
                        End If
                        ast.narozeno = aNarozeno.Text
                        ast.vykrmeno = Fattened.Text
                        ast.porazeno = aPorazeno.Text
                        ' The alibi text is expected as "#id-crc". For example "#123-AB" gives
                        ' alibiid "123" and alibicrc "AB", so it needs at least one "-".
                        If alibiText.Text <> "" Then
                            Dim s() As String = alibiText.Text.Split("-")
                            ast.alibiid = s(0).Replace("#", "")
                            ast.alibicrc = s(1)
                        Else
                            ast.alibiid = ""
                            ast.alibicrc = ""

                        End If
                        Try
                            ' The price is unit price times weight, so 89.9 × 0.5 gives 44.95. If
                            ' the calculation fails, the price is 0.
                            ast.cena = ast.cenaz * ast.hmot
                        Catch ex As Exception
                            ast.cena = 0
                        End Try
                        ' aStitky is rebuilt from this record, so the next GetAStitek, including
                        ' the carton label's, starts from these fields.
                        aStitky = New stitkyclass(ast)
                        'Tisk přes Fastreport
                        aStitky.SaveToDB(ast)
                        Dim cnstockcom As New OleDbConnection(database.SqlConnStr)
                        Try
                            cnstockcom.Open()
                            Dim dsstockcom As DataSet
                            dsstockcom = New DataSet
                            'Adapter, kterým se naplní tabulky
                            Dim dastockcom As OleDbDataAdapter
                            'Naplnění DA
                            dastockcom = New OleDbDataAdapter("SELECT stitky.*, sarze&narozeno&Format(hmot, '00') as BarCodeText FROM stitky", cnstockcom)


                            'Naplnění tabulek do DS
                            dastockcom.Fill(dsstockcom, "stitky")

                            ' The template is loaded from the path in LabelText. It must reference
                            ' a data source named "stitky", since that is the name the DataSet is
                            ' registered under.
                            Dim tis_sk As New Report
                            tis_sk.Load(ast.LabelText)

                            tis_sk.RegisterData(dsstockcom, "stitky")
                            tis_sk.GetDataSource("stitky").Enabled = True
                            ' Copies are set only when ClickCount is above 1; otherwise the
                            ' template's setting stays.
                            If ClickCount > 1 Then
                                tis_sk.PrintSettings.Copies = CShort(ClickCount)
                            End If
                            ' A printer set on the record overrides config "baPrinter". Either one
                            ' suppresses the print dialog.
                            If Konfigurace.getKonf("baPrinter") <> "" Then
                                tis_sk.PrintSettings.Printer = Konfigurace.getKonf("baPrinter")
                                tis_sk.PrintSettings.ShowDialog = False
                            End If
                            If ast.tiskarna <> "" Then
                                tis_sk.PrintSettings.Printer = ast.tiskarna
                                tis_sk.PrintSettings.ShowDialog = False
                            End If
                            tis_sk.Prepare(True)
                            tis_sk.PrintPrepared()

                            'Proměnné k mazání dat v tabulkách
                            Dim saSQL As String = "delete from stitky"
                            Dim CmdUpdateStockCom As OleDbCommand
                            Dim Updatetransaccion1 As OleDbTransaction
                            Updatetransaccion1 = cnstockcom.BeginTransaction(IsolationLevel.ReadCommitted)
                            CmdUpdateStockCom = New OleDbCommand(saSQL, cnstockcom, Updatetransaccion1)
                            Dim rowAffected1 As Integer = CmdUpdateStockCom.ExecuteNonQuery()
                            Updatetransaccion1.Commit()
                            cnstockcom.Close()
                            cnstockcom.Dispose()
                            Updatetransaccion1.Dispose()
                        Catch ex As Exception
                            log.WriteLog(ex.Message & vbCr & vbCr & Environment.StackTrace)
                            ' Any failure in opening, filling, printing or deleting is logged and
                            ' handed to PrintFailed together with the open connection.
                            PrintFailed(ex, cnstockcom)
                        End Try
                        ' With "saveSarze" set to "A", the batch is written to the selected item's
                        ' artikly row. OleDb binds the ? placeholders by position, so the
                        ' parameters must be added in SQL order.
                        If Konfigurace.getKonf("saveSarze") = "A" Then
                            cnstockcom = New OleDbConnection(database.SqlConnStr)
                            Try
                                cnstockcom.Open()
                                Dim saSQL As String = "update artikly set sarze=? where id=?"
                                Dim CmdUpdateStockCom As OleDbCommand
                                Dim Updatetransaccion1 As OleDbTransaction
                                Updatetransaccion1 = cnstockcom.BeginTransaction(IsolationLevel.ReadCommitted)
                                CmdUpdateStockCom = New OleDbCommand(saSQL, cnstockcom, Updatetransaccion1)
                                CmdUpdateStockCom.Parameters.AddWithValue("@sarze", aSarze.Text)
                                CmdUpdateStockCom.Parameters.AddWithValue("@id", _goodsId)
                                Dim rowAffected1 As Integer = CmdUpdateStockCom.ExecuteNonQuery()
                                Updatetransaccion1.Commit()
                                cnstockcom.Close()
                                cnstockcom.Dispose()
                                Updatetransaccion1.Dispose()
                            Catch ex As Exception
                                log.WriteLog(ex.Message & vbCr & vbCr & Environment.StackTrace)
                                cnstockcom.Dispose()
                            End Try
                        End If
                        ' With "saveZeme" set to "A", the three origin fields are written to the
                        ' item's row the same way, again in placeholder order.
                        If Konfigurace.getKonf("saveZeme") = "A" Then
                            cnstockcom = New OleDbConnection(database.SqlConnStr)
                            Try
                                cnstockcom.Open()
                                Dim saSQL As String = "update artikly set narozeno=?,  vykrmeno=?, porazeno=? where id=?"
                                Dim CmdUpdateStockCom As OleDbCommand
                                Dim Updatetransaccion1 As OleDbTransaction
                                Updatetransaccion1 = cnstockcom.BeginTransaction(IsolationLevel.ReadCommitted)
                                CmdUpdateStockCom = New OleDbCommand(saSQL, cnstockcom, Updatetransaccion1)
                                CmdUpdateStockCom.Parameters.AddWithValue("@narozeno", aNarozeno.Text)
                                CmdUpdateStockCom.Parameters.AddWithValue("@vykrmeno", Fattened.Text)
                                CmdUpdateStockCom.Parameters.AddWithValue("@porazeno", aPorazeno.Text)
                                CmdUpdateStockCom.Parameters.AddWithValue("@id", _goodsId)
                                Dim rowAffected1 As Integer = CmdUpdateStockCom.ExecuteNonQuery()
                                Updatetransaccion1.Commit()
                                cnstockcom.Close()
                                cnstockcom.Dispose()
                                Updatetransaccion1.Dispose()
                            Catch ex As Exception
                                log.WriteLog(ex.Message & vbCr & vbCr & Environment.StackTrace)
                                cnstockcom.Dispose()
                            End Try
                        End If
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Disables the buttons so a second press cannot start another read. It requires a picked item
    ''' and clears the old alibi record before asking the scale, including an alibi read. After a
    ''' 350 ms pause it starts BackgroundWorker1, but only when alibi checking is off and the worker
    ''' is idle.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        PanelButts.Enabled = False
        If _goodsId < 0 Then
            MsgBox("Vyberte nejprve položku", MsgBoxStyle.Critical, "Chyba")
            PanelButts.Enabled = True
        Else
            alibiText.Text = ""
            vemVahu(True)
            Threading.Thread.Sleep(350)
            If AlibiCheck = False Then
                If BackgroundWorker1.IsBusy = False Then
                    BackgroundWorker1.RunWorkerAsync()
                End If
            End If

        End If
    End Sub
    ''' <summary>
    ''' Returns the EAN-13 check digit of the first 12 characters, or -1 if the text is shorter.
    ''' Characters after the twelfth are ignored, and non-digits count as 0 through Val. For
    ''' "400638133393" the weighted sum is 89, so the digit is 1.
    ''' </summary>
    Public Function getEAN13ChekDigit(ByRef sCodice As String) As Integer
        ' *****************************************************************
        ' Description: calculation of EAN13 checkdigit
        ' *****************************************************************
        Dim nFor As Integer
        Dim sCodeTmp(11) As Integer
        Dim nChkN As Integer
        Dim nEAN13ChkDigit As Integer
        If Len(sCodice) >= 12 Then
            'Calculation of the check digit
            For nFor = 0 To 11
                ' (nFor And 1) * 2 + 1 gives weight 1 at even indexes and 3 at odd ones: 1, 3, 1,
                ' 3 and so on.
                sCodeTmp(nFor) = CInt(Val(Mid(sCodice, nFor + 1, 1)) * (CInt(1 + (nFor And 1) * 2)))
                nChkN = nChkN + sCodeTmp(nFor)
            Next nFor
            ' The outer Mod turns 10 into 0. A sum of 89 gives 1, and a sum of 90 gives (10 - 0)
            ' Mod 10 = 0.
            nEAN13ChkDigit = (10 - nChkN Mod 10) Mod 10
            getEAN13ChekDigit = nEAN13ChkDigit
        Else
            getEAN13ChekDigit = -1
        End If
    End Function
    ''' <summary>
    ''' Marks a failed scale exchange. vemVahu calls it through Me.Invoke so the colour and message
    ''' change on the UI thread.
    ''' </summary>
    Private Sub VahaError()
        hmotnost.BackColor = Color.Red
        MessageLabel.Text = "Chyba komunikace s váhou"
    End Sub
    ''' <summary>
    ''' The attribute has the JIT compile this method without optimisation and never inline it.
    ''' </summary>
    <Runtime.CompilerServices.MethodImpl(Runtime.CompilerServices.MethodImplOptions.NoInlining Or Runtime.CompilerServices.MethodImplOptions.NoOptimization)>
    Private Sub vemVahu(Optional ReadAlibi As Boolean = False)
        If Konfigurace.getKonf("RVstup") = "A" Then Exit Sub
        If noError Then
            If Konfigurace.getKonf("Proto") = "999" Then
                Dim kg As String = ""
                Try
                    ' Hex(5) is "5", which Chr turns into character 5 (ENQ). The reply is read
                    ' after TimeLimit ms, and a failed read leaves "0".
                    SerialPort.Write(Chr(Hex(5)))
                    Threading.Thread.Sleep(TimeLimit)
                    Try
                        kg = SerialPort.ReadExisting
                    Catch ex As Exception
                        kg = 0
                    End Try
                Catch ex As Exception
                    kg = 0
                    log.WriteLog(ex.Message & vbCr & vbCr & Environment.StackTrace)
                    Try
                        Me.Invoke(New ErrorDelegate(AddressOf VahaError))
                    Catch ex1 As Exception
                        log.WriteLog(ex1.Message & vbCr & vbCr & Environment.StackTrace)
                    End Try
                End Try
            ElseIf Konfigurace.getKonf("Proto") = "0" Then
                Dim cislo As String = ""
                Dim poc As Integer = 0
ForSmycka:
                While cislo = ""
                    SerialPort.Write(Chr(Hex(5)))
                    Threading.Thread.Sleep(250)
                    cislo = SerialPort.ReadExisting
                    If cislo <> "" Then
                        If Asc(cislo) = 6 Then
                            SerialPort.Write(Chr(&H11))
                            Threading.Thread.Sleep(100)
                            cislo = SerialPort.ReadExisting
                        ElseIf cislo.Length <= 1 Then
                            MsgBox("Chybná odpověď váhy", MsgBoxStyle.Critical, "Chyba")
                        End If
                    End If
                    poc = poc + 1
                    If poc > 10 Then
                        GoTo Vychod
                    End If
                    Threading.Thread.Sleep(50)
                End While
Vychod:
                ' Clears anything the polling left in either buffer before leaving this branch.
                SerialPort.DiscardInBuffer()
                SerialPort.DiscardOutBuffer()
            ElseIf Konfigurace.getKonf("Proto") = "3" Then
                Dim cislo As String = ""
                Try
                    If ReadAlibi And AlibiCheck = True Then
                        AlibiInput = True
                        SerialPort.Write(Chr(&H7) & "R" & vbCrLf)
                        Threading.Thread.Sleep(TimeLimit * 2)
                    Else
                        SerialPort.Write("R" & vbCrLf)
                        Threading.Thread.Sleep(TimeLimit)
                    End If
                    Try
                    Catch ex As Exception
                    End Try

                Catch ex As Exception
                    cislo = 0
                    log.WriteLog(ex.Message & vbCr & vbCr & Environment.StackTrace)
                    Me.Invoke(New ErrorDelegate(AddressOf VahaError))
                End Try
            ElseIf Konfigurace.getKonf("Proto") = "4" Then
                Dim cislo As String = ""
                Try
                    SerialPort.Write("READ" & vbCrLf)
                    Threading.Thread.Sleep(TimeLimit)
                    Try
                        cislo = SerialPort.ReadExisting
                    Catch ex As Exception
                        cislo = 0
                    End Try
                Catch ex As Exception
                    cislo = 0
                    log.WriteLog(ex.Message & vbCr & vbCr & Environment.StackTrace)
                    Me.Invoke(New ErrorDelegate(AddressOf VahaError))
                End Try
            End If
            ' Both buffers are cleared after every protocol, so leftover bytes cannot mix into the
            ' next exchange.
            SerialPort.DiscardInBuffer()
            SerialPort.DiscardOutBuffer()
        End If ' noError
    End Sub
    ''' <summary>
    ''' Prints the carton label from the running carton totals. It needs a non-empty carton weight
    ''' and an earlier label record in aStitky, so at least one item label has to come first. The
    ''' buttons are re-enabled at the end whatever happened.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        PanelButts.Enabled = False
        If Not noError Then
            MsgBox(MessageLabel.Text, MsgBoxStyle.Critical, "Chyba")
            PanelButts.Enabled = True
        Else
            Dim HH As Double = 0
            Dim tarav As Double = 0
            Dim hmplt As Double = 0
            Dim hmkartt As Double = 0
            Dim hmpalt As Double = 0
            If hmKart.Text <> "" And aStitky IsNot Nothing Then
                If IsNumeric(hmKart.Text.Replace(".", ",")) Then
                    If Double.TryParse(hmKart.Text.Replace(".", ","), hmkartt) Then
                        Dim ast As stitkyclass.stitek = aStitky.GetAStitek
                        ast.hmot = hmkartt
                        ' The carton count becomes the quantity. Items of 12, 11.5 and 12.5 give
                        ' hmot 36 and mnoz 3.
                        ast.mnoz = CInt(mnKart.Text)
                        Try
                            ast.cena = ast.cenaz * ast.hmot
                        Catch ex As Exception
                            ast.cena = 0
                        End Try
                        ' The carton label uses the carton totals and the kaStitek template. The EAN,
                        ' as on the item label, takes the unit price.
                        ast.LabelText = Konfigurace.getKonf("kaStitek")
                        If ast.typs <> 0 Then ast.ean = GenerateEAN(ast.plu, ast.cenaz, ast.hmot, ast.typs)

                        ' aStitky now holds the carton record, and the next item label is built
                        ' from it.
                        aStitky = New stitkyclass(ast)
                        aStitky.SaveToDB(ast)

                        'Tisk pres FastReport
                        Dim cnstockcom As New OleDbConnection(database.SqlConnStr)
                        Try
                            cnstockcom.Open()
                            Dim dsstockcom As DataSet
                            dsstockcom = New DataSet
                            'Adapter, kterým se naplní tabulky
                            Dim dastockcom As OleDbDataAdapter
                            'Naplnění DA
                            dastockcom = New OleDbDataAdapter("SELECT stitky.*, sarze&narozeno&Format(hmot, '00') as BarCodeText FROM stitky", cnstockcom)


                            'Naplnění tabulek do DS
                            dastockcom.Fill(dsstockcom, "stitky")

                            Dim tis_sk As New Report
                            tis_sk.Load(ast.LabelText)

                            tis_sk.RegisterData(dsstockcom, "stitky")
                            tis_sk.GetDataSource("stitky").Enabled = True

                            tis_sk.Prepare(True)
                            ' A printer on the record overrides config "kaPrinter". Either one
                            ' suppresses the print dialog.
                            If Konfigurace.getKonf("kaPrinter") <> "" Then
                                tis_sk.PrintSettings.Printer = Konfigurace.getKonf("kaPrinter")
                                tis_sk.PrintSettings.ShowDialog = False
                            End If
                            If ast.tiskarna <> "" Then
                                tis_sk.PrintSettings.Printer = ast.tiskarna
                                tis_sk.PrintSettings.ShowDialog = False
                            End If
                            tis_sk.PrintPrepared()

                            'Proměnné k mazání dat v tabulkách
                            Dim saSQL As String = "delete from stitky"
                            Dim CmdUpdateStockCom As OleDbCommand
                            Dim Updatetransaccion1 As OleDbTransaction
                            Updatetransaccion1 = cnstockcom.BeginTransaction(IsolationLevel.ReadCommitted)
                            CmdUpdateStockCom = New OleDbCommand(saSQL, cnstockcom, Updatetransaccion1)
                            Dim rowAffected1 As Integer = CmdUpdateStockCom.ExecuteNonQuery()
                            Updatetransaccion1.Commit()
                            cnstockcom.Close()
                            cnstockcom.Dispose()
                            Updatetransaccion1.Dispose()

                            ' The carton totals reset once the label is printed. The pallet totals
                            ' keep running.
                            hmKart.Text = "0"
                            mnKart.Text = "0"
                        Catch ex As Exception
                            log.WriteLog(ex.Message & vbCr & vbCr & Environment.StackTrace)
                            PrintFailed(ex, cnstockcom)
                        End Try

                    End If
                End If
            End If
            PanelButts.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Shared by all ten digit buttons. It appends the button's Tag to the box last focused, so
    ''' selectedTB must have been set by an Enter handler first.
    ''' </summary>
    Private Sub Num1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Num7.Click, Num8.Click, Num9.Click, Num4.Click, Num5.Click, Num6.Click, Num1.Click, Num2.Click, Num3.Click, Num0.Click
        Dim ss As Button = CType(sender, Button)
        selectedTB.Text = selectedTB.Text + CStr(ss.Tag)
    End Sub

    ''' <summary>
    ''' Appends a dot, which the parsing elsewhere turns into a decimal comma.
    ''' </summary>
    Private Sub NumPoint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumPoint.Click
        Dim ss As Button = CType(sender, Button)
        selectedTB.Text = selectedTB.Text + "."
    End Sub

    ''' <summary>
    ''' Works as backspace, removing the last character. An empty box stays unchanged.
    ''' </summary>
    Private Sub NumC_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumC.Click
        If selectedTB.Text.Length > 0 Then
            selectedTB.Text = selectedTB.Text.Substring(0, selectedTB.Text.Length - 1)
        End If
    End Sub

    ''' <summary>
    ''' Points both the keypad and the on-screen keyboard at the tare box when it gets focus.
    ''' </summary>
    Private Sub Tare_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tare.Enter
        selectedTB = CType(sender, TextBox)
        Keyboard.defTextBox = CType(sender, TextBox)
    End Sub

    ''' <summary>
    ''' Does the same for the three origin boxes, so keypad and keyboard input goes to whichever of
    ''' them has focus.
    ''' </summary>
    Private Sub text_Enter(sender As Object, e As EventArgs) Handles Fattened.Enter, aPorazeno.Enter, aNarozeno.Enter
        selectedTB = CType(sender, TextBox)
        Keyboard.defTextBox = CType(sender, TextBox)

    End Sub
    ''' <summary>
    ''' Recomputes net weight whenever tare or gross weight changes, so 12.5 minus 0.5 gives 12. A
    ''' cleared tare is set to "0", which fires this handler again with zero tare. If the tare is
    ''' empty when the gross weight changes, net becomes "0".
    ''' </summary>
    Private Sub Tare_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tare.TextChanged, hmotnost.TextChanged
        If IsNumeric(Tare.Text.Replace(".", ",")) And IsNumeric(hmotnost.Text.Replace(".", ",")) Then
            hmnetto.Text = CDbl(hmotnost.Text.Replace(".", ",")) - CDbl(Tare.Text.Replace(".", ","))
        End If
        If Tare.Text.Trim = "" And sender Is Tare Then
            Tare.Text = "0"
        End If
        If Tare.Text.Length = 0 Then
            hmnetto.Text = "0"
        End If
    End Sub
    ''' <summary>
    ''' Returns to the group list. It clears the message, the search text and the group id, builds
    ''' the group buttons and shows page 0. GroupButton stays disabled until a group is picked,
    ''' because MySkupButtClick enables it again.
    ''' </summary>
    Private Sub GroupButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupButton.Click
        MessageLabel.Text = ""
        PolozkaName.Text = "Vyberte skupinu"
        hledej.Text = ""
        aIDSku = -1
        aPage = 0
        createSkupButtons()
        AddButttonPage(aPage)
        ForwardButton.Enabled = False
        bBack.Enabled = False
        If buttonpages.Count > 1 Then
            ForwardButton.Enabled = True
        End If
        GroupButton.Enabled = False
    End Sub

    ''' <summary>
    ''' Colours the calendar red whenever the chosen date is not today. Short date strings are
    ''' compared, so the time of day is ignored.
    ''' </summary>
    Private Sub aDatum_ValueChanged(sender As Object, e As System.EventArgs) Handles aDatum.ValueChanged
        If aDatum.Value.ToShortDateString <> Now.ToShortDateString Then
            aDatum.CalendarMonthBackground = Color.Red
        Else
            aDatum.CalendarMonthBackground = Color.FromKnownColor(KnownColor.Window)
        End If
    End Sub
End Class
