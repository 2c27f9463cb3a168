' Edits one row of the cenik price-list table through OleDb, either for a new record or for an
' existing one. The constructor either loads the row by id and fills every control from fixed
' column ordinals, or fills the VAT-rate and unit lists for a blank record. It also sets isNew,
' which later decides whether Button1_Click builds an INSERT or an UPDATE. Each price has a
' with-VAT box and a net box, but only the with-VAT boxes are loaded and saved. The cNakTax,
' cProdTax and cP1Tax to cP3Tax helpers recompute one box from the other when a price box or rate
' combo loses focus. Saving binds text and prices as positional ? parameters inside a
' one-statement transaction, and closes the dialog with OK only after a commit.
Imports System.Data.OleDb
Imports System.Globalization

Public Class cenikadd
    ''' <summary>
    ''' True when the form was opened for a new record; Button1_Click reads it to choose INSERT over
    ''' UPDATE.
    ''' </summary>
    Private isNew As Boolean = False
    ''' <summary>
    ''' paramid is a cenik id to edit, and the default -1 opens an empty form. Any other value takes
    ''' the edit path, even one matching no row; then nothing is filled, but the form still counts
    ''' as editing.
    ''' </summary>
    Sub New(Optional ByVal paramid As Integer = -1)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        'paramid = -1 znamena novy zaznam

        isNew = paramid = -1
        If Not isNew Then
            'editace 
            Dim mySconn As OleDbConnection = New OleDbConnection(database.SqlConnStr)
            ' Select * makes the ordinals read below depend on the table's column order. That
            ' order is the same as the INSERT value order in Button1_Click.
            Dim mySComm As OleDbCommand = New OleDbCommand("Select * FROM cenik where id=" & paramid & "", mySconn)
            Try
                Dim myReader As OleDbDataReader
                mySconn.Open()
                ' Errors while reading are reported here, and filling stops at the failing field.
                ' The outer Try still closes the connection and derives the net prices.
                Try
                    myReader = mySComm.ExecuteReader
                    If myReader.Read Then
                        Dim iid1 As Integer = 0
                        Dim iid2 As Integer = 0
                        Dim iid3 As Integer = 0
                        Dim ii As Integer = 0
                        ' Both rate combos get the same VatRates list. Each selection becomes the
                        ' index of the item equal to the stored rate. For example, with a list 0,
                        ' 10, 21 and a stored rate of 21, the loop leaves iid1 at 2.
                        Dim dp As New VatRates
                        dphnak.Items.Clear()
                        dphnak.BeginUpdate()
                        dphp.Items.Clear()
                        dphp.BeginUpdate()
                        For Each cv As Integer In dp.DPHList
                            dphnak.Items.Add(cv)
                            dphp.Items.Add(cv)
                            If cv = myReader.GetInt32(8) Then
                                iid1 = ii
                                dphnak.Text = myReader.GetInt32(8)
                            End If
                            If cv = myReader.GetInt32(9) Then
                                iid2 = ii
                                dphp.Text = myReader.GetInt32(9)
                            End If
                            ii += 1
                        Next
                        dphnak.EndUpdate()
                        dphp.EndUpdate()
                        ' A stored rate that is absent from the list leaves the index at 0. The
                        ' first listed rate is then shown, and is saved if the form is saved.
                        dphnak.SelectedIndex = iid1
                        dphp.SelectedIndex = iid2

                        ' Columns 0 to 7 hold the id, description, PLU and the five with-VAT
                        ' prices. GetValue(..).ToString turns a database null into an empty
                        ' string, whereas GetString, GetInt32 and GetDouble throw on null and end
                        ' the filling at that field.
                        PuvID.Text = myReader.GetValue(0).ToString
                        ePopis.Text = myReader.GetString(1)
                        ePLU.Text = myReader.GetString(2)
                        cenans.Text = myReader.GetValue(3).ToString
                        cenaps.Text = myReader.GetValue(4).ToString
                        cena1s.Text = myReader.GetValue(5).ToString
                        cena2s.Text = myReader.GetValue(6).ToString
                        cena3s.Text = myReader.GetValue(7).ToString
                        ePozn.Text = myReader.GetValue(10).ToString
                        eTPoz1.Text = myReader.GetValue(14).ToString
                        eTPoz2.Text = myReader.GetValue(15).ToString
                        eSloz.Text = myReader.GetValue(13).ToString
                        eQRText.Text = myReader.GetValue(27).ToString
                        ' NumericUpDown.Value throws when the value is outside Minimum..Maximum
                        ' (0..100 from the designer), so a longer stored shelf life raises Maximum.
                        If myReader.GetInt32(25) > eTrvan.Maximum Then eTrvan.Maximum = myReader.GetInt32(25)
                        eTrvan.Value = myReader.GetInt32(25)
                        ' Setting Checked fires eAutoBC_CheckedChanged, which clears eBarCode when
                        ' auto is on. Because this runs before eBarCode is assigned, the stored
                        ' barcode survives; swapping the two lines would blank it.
                        eAutoBC.Checked = (myReader.GetInt32(23) = 1)
                        ' Selects the barcode type whose text equals column 24; with no match, the
                        ' designer's selection stays. A change fires eBCType_SelectedIndexChanged,
                        ' which enables eE13Def only at index 4.
                        For Each objitem In eBCType.Items
                            If objitem.ToString = myReader.GetString(24) Then
                                eBCType.SelectedItem = objitem
                            End If
                        Next
                        ' Column 22 is used directly as an index. A value outside eE13Def's item
                        ' range throws and stops the fill here.
                        eE13Def.SelectedIndex = myReader.GetInt32(22)
                        eBarCode.Text = myReader.GetString(21)

                        eNorm.Checked = (myReader.GetInt32(16) = 1)
                        ' The Doubles are put into Text with the current culture's formatting, so
                        ' a decimal comma may appear. The save turns commas back into dots.
                        eNormVaha.Text = myReader.GetDouble(17)
                        ' A tolerance checkbox is ticked only for a stored value above zero; the
                        ' value itself is shown either way.
                        eTolHmot.Checked = (myReader.GetDouble(18) > 0)
                        eTolProc.Checked = (myReader.GetDouble(19) > 0)

                        eTolHmotVal.Text = myReader.GetDouble(18)
                        eTolProcVal.Text = myReader.GetDouble(19)
                        eTara.Text = myReader.GetDouble(20)

                        ' Same selection rule as the rate combos: a stored unit that is not in
                        ' MJList leaves the first unit selected.
                        Dim mj As New MeasureUnitsForm
                        ii = 0
                        emj.Items.Clear()
                        emj.BeginUpdate()
                        For Each cv As String In mj.MJList
                            emj.Items.Add(cv)
                            If cv = myReader.GetString(11) Then iid3 = ii
                            ii += 1
                        Next
                        emj.EndUpdate()
                        emj.SelectedIndex = iid3
                        ' 0 means no button colour. Otherwise the stored ARGB integer colours the
                        ' ecol swatch and is kept as text in bCol, which the save writes back.
                        ' Opaque colours are negative numbers; pure red, for example, is -65536.
                        If myReader.GetInt32(12) <> 0 Then
                            ecol.BackColor = Color.FromArgb(myReader.GetInt32(12))
                            bCol.Text = myReader.GetInt32(12)
                        Else
                            bCol.Text = 0
                        End If

                    End If
                    myReader.Close()
                Catch ex As Exception
                    log.WriteLog(ex.Message & vbCr & vbCr & Environment.StackTrace)
                    MsgBox(ex.Message, 16, "Chyba")
                End Try

                mySconn.Close()
                mySconn.Dispose()
                ' Only with-VAT prices are stored, so each net box is derived from its loaded
                ' with-VAT box. These calls run even when the read failed, and then act on
                ' whatever the boxes hold.
                cNakTax(False)
                cProdTax(False)
                cP1Tax(False)
                cP2Tax(False)
                cP3Tax(False)
            Catch ex As Exception
                log.WriteLog(ex.Message & vbCr & vbCr & Environment.StackTrace)
                MsgBox(ex.Message, 16, "Chyba")
            End Try
        Else
            'novy
            Dim iid1 As Integer = 0
            Dim iid2 As Integer = 0
            Dim iid3 As Integer = 0
            Dim dp As New VatRates
            dphnak.Items.Clear()
            dphnak.BeginUpdate()
            dphp.Items.Clear()
            dphp.BeginUpdate()
            For Each cv As Integer In dp.DPHList
                dphnak.Items.Add(cv)
                dphp.Items.Add(cv)
            Next
            dphnak.EndUpdate()
            dphp.EndUpdate()
            dphnak.SelectedIndex = iid1
            dphp.SelectedIndex = iid2

            Dim mjj As New MeasureUnitsForm
            emj.Items.Clear()
            emj.BeginUpdate()
            For Each cv As String In mjj.MJList
                emj.Items.Add(cv)
            Next
            emj.EndUpdate()
            emj.SelectedIndex = iid3
            ' bCol 0 marks no colour. eBCType index 4 is the one at which
            ' eBCType_SelectedIndexChanged enables eE13Def, and eE13Def's first entry is
            ' preselected.
            bCol.Text = 0
            eBCType.SelectedIndex = 4
            eE13Def.SelectedIndex = 0

        End If
    End Sub
    ''' <summary>
    ''' bezDPH True derives the price with VAT from the net one, False the reverse. With rate 21,
    ''' net 100 gives 100/100*121 = 121, and 121 gives 121/121*100 = 100. Results are rounded to one
    ''' decimal with Math.Round's default to-even rule, so 0.25 becomes 0.2. A rate of 0 copies the
    ''' text unchanged. An empty or non-numeric source box changes nothing.
    ''' </summary>
    Private Sub cNakTax(Optional ByVal bezDPH As Boolean = False)
        ' The source box depends on the direction: the net box when bezDPH is True, otherwise the
        ' with-VAT box. An empty rate combo also skips the work.
        If dphnak.Text <> "" And IsNumeric(IIf(bezDPH, cenanbez.Text, cenans.Text)) Then
            If bezDPH Then
                If CInt(dphnak.Text) = 0 Then
                    cenans.Text = cenanbez.Text
                Else
                    cenans.Text = (Math.Round(((CDbl(cenanbez.Text) / 100) * (100 + CInt(dphnak.Text))), 1)).ToString
                End If
            Else
                If CInt(dphnak.Text) = 0 Then
                    cenanbez.Text = cenans.Text
                Else
                    cenanbez.Text = (Math.Round(((CDbl(cenans.Text) / (100 + CInt(dphnak.Text))) * 100), 1)).ToString
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same conversion as cNakTax, between cenaps and cenapbez at the sale rate dphp. With rate 10,
    ''' a with-VAT 100 gives 100/110*100 = 90.909, shown as 90.9. Converting 90.9 back gives 99.99,
    ''' which rounds to 100.
    ''' </summary>
    Private Sub cProdTax(Optional ByVal bezDPH As Boolean = False)
        If dphp.Text <> "" And IsNumeric(IIf(bezDPH, cenapbez.Text, cenaps.Text)) Then
            If bezDPH Then
                If CInt(dphp.Text) = 0 Then
                    cenaps.Text = cenapbez.Text
                Else
                    cenaps.Text = (Math.Round(((CDbl(cenapbez.Text) / 100) * (100 + CInt(dphp.Text))), 1)).ToString
                End If
            Else
                If CInt(dphp.Text) = 0 Then
                    cenapbez.Text = cenaps.Text
                Else
                    cenapbez.Text = (Math.Round(((CDbl(cenaps.Text) / (100 + CInt(dphp.Text))) * 100), 1)).ToString
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Prices 1 to 3 use the sale rate dphp, not a rate of their own. That is why dphp_LostFocus
    ''' recomputes all four sale prices.
    ''' </summary>
    Private Sub cP1Tax(Optional ByVal bezDPH As Boolean = False)
        If dphp.Text <> "" And IsNumeric(IIf(bezDPH, cena1bez.Text, cena1s.Text)) Then
            If bezDPH Then
                If CInt(dphp.Text) = 0 Then
                    cena1s.Text = cena1bez.Text
                Else
                    cena1s.Text = (Math.Round(((CDbl(cena1bez.Text) / 100) * (100 + CInt(dphp.Text))), 1)).ToString
                End If
            Else
                If CInt(dphp.Text) = 0 Then
                    cena1bez.Text = cena1s.Text
                Else
                    cena1bez.Text = (Math.Round(((CDbl(cena1s.Text) / (100 + CInt(dphp.Text))) * 100), 1)).ToString
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same as cP1Tax, for cena2s and cena2bez at rate dphp.
    ''' </summary>
    Private Sub cP2Tax(Optional ByVal bezDPH As Boolean = False)
        If dphp.Text <> "" And IsNumeric(IIf(bezDPH, cena2bez.Text, cena2s.Text)) Then
            If bezDPH Then
                If CInt(dphp.Text) = 0 Then
                    cena2s.Text = cena2bez.Text
                Else
                    cena2s.Text = (Math.Round(((CDbl(cena2bez.Text) / 100) * (100 + CInt(dphp.Text))), 1)).ToString
                End If
            Else
                If CInt(dphp.Text) = 0 Then
                    cena2bez.Text = cena2s.Text
                Else
                    cena2bez.Text = (Math.Round(((CDbl(cena2s.Text) / (100 + CInt(dphp.Text))) * 100), 1)).ToString
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same as cP1Tax, for cena3s and cena3bez at rate dphp.
    ''' </summary>
    Private Sub cP3Tax(Optional ByVal bezDPH As Boolean = False)
        If dphp.Text <> "" And IsNumeric(IIf(bezDPH, cena3bez.Text, cena3s.Text)) Then
            If bezDPH Then
                If CInt(dphp.Text) = 0 Then
                    cena3s.Text = cena3bez.Text
                Else
                    cena3s.Text = (Math.Round(((CDbl(cena3bez.Text) / 100) * (100 + CInt(dphp.Text))), 1)).ToString
                End If
            Else
                If CInt(dphp.Text) = 0 Then
                    cena3bez.Text = cena3s.Text
                Else
                    cena3bez.Text = (Math.Round(((CDbl(cena3s.Text) / (100 + CInt(dphp.Text))) * 100), 1)).ToString
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' All setup happens in the constructor; Load adds nothing.
    ''' </summary>
    Private Sub cenikadd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
    ''' <summary>
    ''' Paints the whole client area with a diagonal gradient from a half-transparent teal (alpha
    ''' 80) to a fainter powder blue (alpha 40), drawn over the form's background.
    ''' </summary>
    Private Sub cenikadd_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        Dim rect As Rectangle = Me.ClientRectangle
        Dim color1 As Color = Color.FromArgb(80, Color.Teal)
        Dim color2 As Color = Color.FromArgb(40, Color.PowderBlue)
        Dim brush As New System.Drawing.Drawing2D.LinearGradientBrush(rect, color1, color2, System.Drawing.Drawing2D.LinearGradientMode.BackwardDiagonal)
        e.Graphics.FillRectangle(brush, rect)
        ' The brush holds GDI resources, so it is disposed after each paint.
        brush.Dispose()

    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Setting DialogResult on a form shown with ShowDialog closes it, and nothing is written.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
    ''' <summary>
    ''' The picked colour goes into both the swatch and bCol. bCol holds the ARGB integer as text
    ''' because Button1_Click inlines that text into the SQL.
    ''' </summary>
    Private Sub ecol_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ecol.DoubleClick
        Dim d As New ColorDialog
        If d.ShowDialog() = Windows.Forms.DialogResult.OK Then
            bCol.Text = d.Color.ToArgb
            ecol.BackColor = d.Color
        End If
    End Sub
    ''' <summary>
    ''' Leaving the with-VAT purchase price recomputes its net price.
    ''' </summary>
    Private Sub cenans_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cenans.LostFocus
        cNakTax(False)
    End Sub
    ''' <summary>
    ''' Non-numeric text loses only its last character, or is cleared if it is one character long,
    ''' and then a message is shown; for example, '12x' becomes '12'. e.Cancel is never set, so
    ''' focus still moves on.
    ''' </summary>
    Private Sub cenans_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cenans.Validating
        If sender.Text.Length > 0 Then
            If Not IsNumeric(sender.Text) Then
                If sender.Text.Length <= 1 Then
                    sender.Text = ""
                Else
                    sender.Text = sender.Text.Substring(0, sender.Text.Length - 1)
                End If
                MsgBox("Zadejte číslo", MsgBoxStyle.Information, "Chyba")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Empty: prices are recomputed on LostFocus, not on every keystroke.
    ''' </summary>
    Private Sub cenans_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cenans.TextChanged

    End Sub
    ''' <summary>
    ''' A purchase-rate change keeps the with-VAT purchase price and recomputes the net one.
    ''' </summary>
    Private Sub dphnak_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dphnak.LostFocus
        cNakTax(False)
    End Sub
    ''' <summary>
    ''' Editing a net price works the other way: it overwrites the with-VAT price, which is the
    ''' value that gets saved.
    ''' </summary>
    Private Sub cenanbez_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cenanbez.LostFocus
        cNakTax(True)
    End Sub
    Private Sub cenanbez_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cenanbez.Validating
        If sender.Text.Length > 0 Then
            If Not IsNumeric(sender.Text) Then
                If sender.Text.Length <= 1 Then
                    sender.Text = ""
                Else
                    sender.Text = sender.Text.Substring(0, sender.Text.Length - 1)
                End If
                MsgBox("Zadejte číslo", MsgBoxStyle.Information, "Chyba")
            End If
        End If
    End Sub
    Private Sub cenanbez_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cenanbez.TextChanged

    End Sub
    Private Sub cenaps_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cenaps.LostFocus
        cProdTax(False)
    End Sub
    Private Sub cenaps_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cenaps.Validating
        If sender.Text.Length > 0 Then
            If Not IsNumeric(sender.Text) Then
                If sender.Text.Length <= 1 Then
                    sender.Text = ""
                Else
                    sender.Text = sender.Text.Substring(0, sender.Text.Length - 1)
                End If
                MsgBox("Zadejte číslo", MsgBoxStyle.Information, "Chyba")
            End If
        End If
    End Sub
    Private Sub cenaps_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cenaps.TextChanged

    End Sub
    ''' <summary>
    ''' The sale rate governs the sale price and prices 1 to 3, so all four net prices are
    ''' recomputed from their with-VAT boxes.
    ''' </summary>
    Private Sub dphp_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dphp.LostFocus
        cProdTax(False)
        cP1Tax(False)
        cP2Tax(False)
        cP3Tax(False)
    End Sub
    Private Sub cenapbez_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cenapbez.LostFocus
        cProdTax(True)
    End Sub
    Private Sub cenapbez_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cenapbez.Validating
        If sender.Text.Length > 0 Then
            If Not IsNumeric(sender.Text) Then
                If sender.Text.Length <= 1 Then
                    sender.Text = ""
                Else
                    sender.Text = sender.Text.Substring(0, sender.Text.Length - 1)
                End If
                MsgBox("Zadejte číslo", MsgBoxStyle.Information, "Chyba")
            End If
        End If
    End Sub
    Private Sub cenapbez_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cenapbez.TextChanged

    End Sub
    Private Sub cena1s_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cena1s.LostFocus
        cP1Tax(False)
    End Sub
    Private Sub cena1s_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cena1s.Validating
        If sender.Text.Length > 0 Then
            ' These boxes turn commas into dots before IsNumeric, whereas the purchase and sale
            ' boxes above test the raw text.
            If Not IsNumeric(sender.Text.Replace(",", ".")) Then
                If sender.Text.Length <= 1 Then
                    sender.Text = ""
                Else
                    sender.Text = sender.Text.Substring(0, sender.Text.Length - 1)
                End If
                MsgBox("Zadejte číslo", MsgBoxStyle.Information, "Chyba")
            End If
        End If
    End Sub
    Private Sub cena1s_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cena1s.TextChanged

    End Sub
    Private Sub cena1bez_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cena1bez.LostFocus
        cP1Tax(True)
    End Sub
    Private Sub cena1bez_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cena1bez.TextChanged

    End Sub

    Private Sub cena2s_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cena2s.LostFocus
        cP2Tax(False)
    End Sub
    Private Sub cena2s_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cena2s.Validating
        If sender.Text.Length > 0 Then
            If Not IsNumeric(sender.Text.Replace(",", ".")) Then
                If sender.Text.Length <= 1 Then
                    sender.Text = ""
                Else
                    ' Same trimming as the other boxes, except that an exception here is only
                    ' logged and the message still follows.
                    Try
                        sender.Text = sender.Text.Substring(0, sender.Text.Length - 1)
                    Catch ex As Exception
                        log.WriteLog(ex.Message & vbCr & vbCr & Environment.StackTrace)
                    End Try
                End If
                MsgBox("Zadejte číslo", MsgBoxStyle.Information, "Chyba")
            End If
        End If
    End Sub
    Private Sub cena2s_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cena2s.TextChanged

    End Sub
    Private Sub cena2bez_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cena2bez.LostFocus
        cP2Tax(True)
    End Sub
    Private Sub cena2bez_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cena2bez.Validating
        If sender.Text.Length > 0 Then
            If Not IsNumeric(sender.Text.Replace(",", ".")) Then
                If sender.Text.Length <= 1 Then
                    sender.Text = ""
                Else
                    sender.Text = sender.Text.Substring(0, sender.Text.Length - 1)
                End If
                MsgBox("Zadejte číslo", MsgBoxStyle.Information, "Chyba")
            End If
        End If
    End Sub
    Private Sub cena2bez_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cena2bez.TextChanged

    End Sub
    Private Sub cena3s_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cena3s.LostFocus
        cP3Tax(False)
    End Sub
    Private Sub cena3s_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cena3s.Validating
        If sender.Text.Length > 0 Then
            If Not IsNumeric(sender.Text.Replace(",", ".")) Then
                If sender.Text.Length <= 1 Then
                    sender.Text = ""
                Else
                    sender.Text = sender.Text.Substring(0, sender.Text.Length - 1)
                End If
                MsgBox("Zadejte číslo", MsgBoxStyle.Information, "Chyba")
            End If
        End If
    End Sub
    Private Sub cena3s_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cena3s.TextChanged

    End Sub
    Private Sub cena3bez_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cena3bez.LostFocus
        cP3Tax(True)
    End Sub
    Private Sub cena3bez_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cena3bez.Validating
        If sender.Text.Length > 0 Then
            If Not IsNumeric(sender.Text.Replace(",", ".")) Then
                If sender.Text.Length <= 1 Then
                    sender.Text = ""
                Else
                    Try
                        sender.Text = sender.Text.Substring(0, sender.Text.Length - 1)
                    Catch ex As Exception
                        log.WriteLog(ex.Message & vbCr & vbCr & Environment.StackTrace)
                    End Try
                End If
                MsgBox("Zadejte číslo", MsgBoxStyle.Information, "Chyba")
            End If
        End If
    End Sub
    Private Sub cena3bez_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cena3bez.TextChanged

    End Sub

    Private Function checkForm() As Boolean
        'METODA pro kontrolu formulare
        Return True    'vse OK
    End Function
    ''' <summary>
    ''' Returns a Double when the text parses after commas become dots; '12,5', for example, becomes
    ''' 12.5. Otherwise the original string is returned and bound as text. This happens for '' and
    ''' for '1,234.5', which turns into '1.234.5' and fails.
    ''' </summary>
    Private Function numParam(ByVal text As String) As Object
        Dim value As Double
        If Double.TryParse(text.Replace(",", "."), NumberStyles.Float Or NumberStyles.AllowThousands, CultureInfo.InvariantCulture, value) Then
            Return value
        End If
        Return text
    End Function
    ''' <summary>
    ''' Saves the form. OleDb binds ? placeholders by position, not by name, so every sqlParams.Add
    ''' must follow the order of the ? marks in the text. Rates, flags, indices, shelf life and
    ''' colour are written into the SQL as literals instead.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim reccount As Integer

        Dim Sql As String = ""
        Dim sqlParams As New List(Of Object)
        If checkForm() Then
            If isNew Then
                ' The value list is positional against cenik.fullRowsList. NULL goes to the first
                ' column, the id, and the rest follow the same 28-column order that the
                ' constructor reads by ordinal.
                Sql = "INSERT INTO cenik (" & cenik.fullRowsList & ") values ( null, "
                Sql += "?,"
                sqlParams.Add(ePopis.Text.Trim)
                Sql += "?,"
                sqlParams.Add(ePLU.Text.Trim)
                Sql += "?,"
                sqlParams.Add(numParam(cenans.Text))
                Sql += "?,"
                sqlParams.Add(numParam(cenaps.Text))
                Sql += "?,"
                sqlParams.Add(numParam(cena1s.Text))
                Sql += "?,"
                sqlParams.Add(numParam(cena2s.Text))
                Sql += "?,"
                sqlParams.Add(numParam(cena3s.Text))
                Sql += "" & dphnak.Text & ","
                Sql += "" & dphp.Text & ","
                Sql += "?,"
                sqlParams.Add(ePozn.Text.Trim)
                Sql += "?"
                sqlParams.Add(emj.Text)
                ' Both branches inline an integer, with 0 standing for no colour. CInt requires
                ' bCol to hold numeric text, which the constructor and ecol_DoubleClick set.
                If CInt(bCol.Text) <> 0 Then
                    Sql += "," & bCol.Text & ","
                Else
                    Sql += "," & 0 & ","
                End If
                Sql += "?,"
                sqlParams.Add(eSloz.Text)
                Sql += "?,"
                sqlParams.Add(eTPoz1.Text)
                Sql += "?,"
                sqlParams.Add(eTPoz2.Text)
                Sql += "" & "" & IIf(eNorm.Checked, "1", "0") & ","
                Sql += "?,"
                ' Weights, tolerances and tare are bound as text with commas changed to dots, not
                ' through numParam; '0,5', for example, is sent as '0.5'.
                sqlParams.Add(eNormVaha.Text.Replace(",", "."))
                Sql += "?,"
                sqlParams.Add(eTolHmotVal.Text.Replace(",", "."))
                Sql += "?,"
                sqlParams.Add(eTolProcVal.Text.Replace(",", "."))
                Sql += "?,"
                sqlParams.Add(eTara.Text.Replace(",", "."))
                Sql += "?,"
                sqlParams.Add(eBarCode.Text)
                Sql += "" & eE13Def.SelectedIndex & ","
                Sql += "" & "" & IIf(eAutoBC.Checked, "1", "0") & ","
                Sql += "?,"
                sqlParams.Add(eBCType.Text)
                ' The shelf life is inlined as a quoted string, so 30 becomes '30'; the UPDATE
                ' writes it unquoted.
                Sql += "'" & Convert.ToDouble(eTrvan.Value).ToString.Replace(",", ".") & "',"
                ' eDefSarze's index fills the column between shelf life and QR text.
                Sql += "" & eDefSarze.SelectedIndex & ","
                Sql += "?"
                sqlParams.Add(eQRText.Text)
                Sql += ")"


            Else
                ' The UPDATE names its columns, so their order is free, but parameters must still
                ' follow the ? marks. plu is bound after idmj because plu=? comes after idmj=? in
                ' the text.
                Sql = "UPDATE cenik SET "
                Sql += "popis=?,"
                sqlParams.Add(ePopis.Text.Trim)
                Sql += "cenaNak=?,"
                sqlParams.Add(numParam(cenans.Text))
                Sql += "cenaProd=?,"
                sqlParams.Add(numParam(cenaps.Text))
                Sql += "cenaProd1=?,"
                sqlParams.Add(numParam(cena1s.Text))
                Sql += "cenaProd2=?,"
                sqlParams.Add(numParam(cena2s.Text))
                Sql += "cenaProd3=?,"
                sqlParams.Add(numParam(cena3s.Text))
                Sql += "dphNak=" & dphnak.Text & ","
                Sql += "dphProd=" & dphp.Text & ","
                Sql += "pozn=?,"
                sqlParams.Add(ePozn.Text.Trim)
                Sql += "idmj=?"
                sqlParams.Add(emj.Text)
                Sql += ",plu=?,sloz=?,tpozn1=?,tpozn2=?,norm=" & IIf(eNorm.Checked, "1", "0")
                sqlParams.Add(ePLU.Text.Trim)
                sqlParams.Add(eSloz.Text)
                sqlParams.Add(eTPoz1.Text)
                sqlParams.Add(eTPoz2.Text)
                Sql += ",nvaha=?,tolerh=?,tolerp=?,atara=?,barcode=?"
                sqlParams.Add(eNormVaha.Text.Replace(",", "."))
                sqlParams.Add(eTolHmotVal.Text.Replace(",", "."))
                sqlParams.Add(eTolProcVal.Text.Replace(",", "."))
                sqlParams.Add(eTara.Text.Replace(",", "."))
                sqlParams.Add(eBarCode.Text)
                Sql += ",eandef=" & eE13Def.SelectedIndex & ",autobarcode=" & IIf(eAutoBC.Checked, "1", "0") & ",barcodetype=?"
                sqlParams.Add(eBCType.Text)
                Sql += ",trvanlivost=" & eTrvan.Value & ",qrtext=?"
                sqlParams.Add(eQRText.Text)
                ' buttcol is written only when bCol is non-empty and non-zero; otherwise the
                ' stored colour stays as it is.
                If bCol.Text.Length > 0 Then
                    If CInt(bCol.Text) <> 0 Then
                        Sql += ",buttcol=" & bCol.Text & ""
                    End If
                End If

                ' PuvID holds the id that the constructor loaded from column 0.
                Sql += " where id=" & PuvID.Text.Trim
            End If
            Dim mySconn As OleDbConnection = New OleDbConnection(database.SqlConnStr)
            Try
                mySconn.Open()

                Dim STrans As OleDbTransaction
                ' The single statement runs in a ReadCommitted transaction that is committed right
                ' after it.
                STrans = mySconn.BeginTransaction(IsolationLevel.ReadCommitted)

                Dim mySComm As OleDbCommand = New OleDbCommand(Sql, mySconn, STrans)
                For Each sqlParam As Object In sqlParams
                    ' The name "?" is ignored by OleDb; only the order in which parameters are
                    ' added matters.
                    mySComm.Parameters.AddWithValue("?", sqlParam)
                Next
                reccount = mySComm.ExecuteNonQuery()

                STrans.Commit()

                mySconn.Close()
                mySconn.Dispose()
                STrans.Dispose()
            Catch ex As Exception
                log.WriteLog(ex.Message & vbCr & vbCr & Environment.StackTrace)
                MsgBox(ex.Message, 16, "Chyba")
                ' Closing the connection rolls back the transaction; the dialog stays open.
                mySconn.Dispose()
                Exit Sub
            End Try
            ' Reached only after a commit; OK closes the dialog and tells the caller the row was
            ' saved.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If eQRText.Text.Length > 0 Then
            ' Opens a modal QRPrev preview of the QR text. Empty text shows an error instead.
            Dim qp As New QRPrev(eQRText.Text, 4, 7, "M")
            qp.ShowDialog()
        Else
            MsgBox("Zadejte text QR kódu", 16, "Chyba")
        End If
    End Sub

    Private Sub eBCType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eBCType.SelectedIndexChanged
        ' The EAN default choice applies only to the barcode type at index 4, so eE13Def is
        ' disabled for every other type.
        If eBCType.SelectedIndex = 4 Then
            eE13Def.Enabled = True
        Else
            eE13Def.Enabled = False
        End If
    End Sub

    Private Sub eAutoBC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eAutoBC.CheckedChanged
        ' Auto barcode clears and locks the manual box. Unticking unlocks it but does not restore
        ' the old text.
        If eAutoBC.Checked Then
            eBarCode.Text = ""
            eBarCode.ReadOnly = True
        Else
            eBarCode.ReadOnly = False
        End If


    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If eBarCode.Text.Length > 0 Then
            ' Previews the manual barcode using the chosen type's text. With auto barcode on, the
            ' box is empty, so the error is shown.
            Dim qp As New QRPrev(eBarCode.Text, eBCType.Text)
            qp.ShowDialog()
        Else
            MsgBox("Zadejte text QR kódu", 16, "Chyba")
        End If
    End Sub
End Class
