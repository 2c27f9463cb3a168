' Settings form that copies stored configuration strings into its controls when it loads and
' writes them back when Button1 is clicked. Each value is read with Konfigurace.getKonf and
' written with Konfigurace.setKonf under a string key, and check boxes are stored as "A" for
' checked and "N" for unchecked. Printer combo boxes are filled from the installed printers, and
' the label file boxes get their paths from file dialogs. The form is disposed only when every
' write reports success, and another button opens the report designer bound to the stitky table.
Imports System.Drawing.Drawing2D

Public Class SetUp
  Private Sub SetUp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    cFIRMA.Text = Konfigurace.getKonf("firma").Trim
    cAdresa.Text = Konfigurace.getKonf("adresa").Trim
    cICO.Text = Konfigurace.getKonf("mICO").Trim
    TaxIdBox.Text = Konfigurace.getKonf("mDIC").Trim
    cUcet.Text = Konfigurace.getKonf("mUcet").Trim
    regist.Text = Konfigurace.getKonf("mRegis").Trim
    ' A flag counts as set only when the stored value is exactly "A". Blank or any other text
    ' leaves the box unchecked.
    cMaxim.Checked = (Konfigurace.getKonf("runMax") = "A")
    addEAN.Checked = (Konfigurace.getKonf("addEAN") = "A")
    addPLU.Checked = (Konfigurace.getKonf("addPLU") = "A")
    saveSarze.Checked = (Konfigurace.getKonf("saveSarze") = "A")
    saveZeme.Checked = (Konfigurace.getKonf("saveZeme") = "A")
    kodyZeme.Text = Konfigurace.getKonf("kodyZeme").Trim
    DatabaseServerBox.Text = Konfigurace.getKonf("SQLConnString").Trim
    DatabaseUserBox.Text = Konfigurace.getKonf("SQLUser").Trim
    SQLPass.Text = Konfigurace.getKonf("SQLPass").Trim
    ' COMPort and Proto are converted with CInt without a blank check, unlike SortOrder below, so
    ' these keys are expected to hold numbers.
    PortNo.Value = CInt(Konfigurace.getKonf("COMPort").Trim)
    Proto.SelectedIndex = CInt(Konfigurace.getKonf("Proto").Trim)
    ' A blank SortOrder selects the first entry.
    If Konfigurace.getKonf("SortOrder") <> "" Then sortOrder.SelectedIndex = CInt(Konfigurace.getKonf("SortOrder").Trim) Else sortOrder.SelectedIndex = 0
    ' CasTime, autoProc, AutoMin and autoTime are applied only when the stored text is non-blank
    ' and numeric. Otherwise the control keeps its designer value.
    If Konfigurace.getKonf("CasTime") <> "" Then If IsNumeric(Konfigurace.getKonf("CasTime")) Then CasTime.Value = CInt(Konfigurace.getKonf("CasTime"))
    ' The round trip through CDbl rewrites the number in its plain form, so a stored "05" is shown
    ' as "5".
    If Konfigurace.getKonf("autoProc") <> "" Then If IsNumeric(Konfigurace.getKonf("autoProc")) Then autoProc.Text = CStr(CDbl(Konfigurace.getKonf("autoProc")))
    If Konfigurace.getKonf("AutoMin") <> "" Then If IsNumeric(Konfigurace.getKonf("AutoMin")) Then autoMin.Text = Konfigurace.getKonf("AutoMin")
    autoTisk.Checked = (Konfigurace.getKonf("autoTisk") = "A")
    If Konfigurace.getKonf("autoTime") <> "" Then If IsNumeric(Konfigurace.getKonf("autoTime")) Then autoTime.Value = CInt(Konfigurace.getKonf("autoTime"))
    ChRVstup.Checked = (Konfigurace.getKonf("RVstup") = "A")

    bastitek.Text = Konfigurace.getKonf("baStitek").Trim
    kaStitek.Text = Konfigurace.getKonf("kaStitek").Trim
    paStitek.Text = Konfigurace.getKonf("paStitek").Trim
    obStitek.Text = Konfigurace.getKonf("obStitek").Trim
    exStitek.Text = Konfigurace.getKonf("exStitek").Trim

    fillPrinter(baPrinter, Konfigurace.getKonf("baPrinter").Trim)
    fillPrinter(kaPrinter, Konfigurace.getKonf("kaPrinter").Trim)
    fillPrinter(paPrinter, Konfigurace.getKonf("paPrinter").Trim)
    fillPrinter(obPrinter, Konfigurace.getKonf("obPrinter").Trim)
    fillPrinter(exPrinter, Konfigurace.getKonf("exPrinter").Trim)
    WriteAlibi.Checked = (Konfigurace.getKonf("WriteAlibi") = "A")
    ' The saved speed is matched against the combo items by text. If nothing matches, including a
    ' blank value, index 0 is selected, and if several match, the last one wins.
    Dim cs As String = Konfigurace.getKonf("ComSpeed").Trim
    Dim csIndex As Integer = 0
    Dim i As Integer = 0
    For Each c As Object In ComSpeed.Items
      If c.ToString = cs Then csIndex = i
      i += 1
    Next
    ComSpeed.SelectedIndex = csIndex
  End Sub
  ''' <summary>
  ''' Refills the combo with the name of every installed printer and selects the one equal to
  ''' prName. If prName is blank or unknown, the first printer is selected.
  ''' </summary>
  Private Sub fillPrinter(ByVal field As ComboBox, Optional ByVal prName As String = "")
    field.Items.Clear()
    Dim i As Integer = 0
    Dim ind As Integer = 0
    For Each c As Object In Printing.PrinterSettings.InstalledPrinters
      field.Items.Add(c)
      ' c is typed Object, so this is a late-bound comparison against the printer name string.
      If prName = c Then ind = i
      i += 1
    Next
    field.SelectedIndex = ind
  End Sub

  ''' <summary>
  ''' Repaints the whole client area with a translucent gradient from teal (alpha 80) to powder blue
  ''' (alpha 40) along the backward diagonal. A new brush is created and disposed on each paint.
  ''' </summary>
  Private Sub SetUp_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
    Dim linGrBrush As LinearGradientBrush
    Dim fromColor As Color = Color.FromArgb(80, Color.Teal)
    Dim toColor As Color = Color.FromArgb(40, Color.PowderBlue)
    linGrBrush = New LinearGradientBrush(Me.ClientRectangle, fromColor, toColor, LinearGradientMode.BackwardDiagonal)
    e.Graphics.FillRectangle(linGrBrush, Me.ClientRectangle)
    linGrBrush.Dispose()
  End Sub

  ''' <summary>
  ''' Blank or non-numeric values in autoMin and autoProc are replaced with "0" before saving. The
  ''' dot-to-comma replacement affects only the test, so "1.5" passes as "1,5" but is saved with its
  ''' dot.
  ''' </summary>
  Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
    If autoMin.Text.Trim = "" Then autoMin.Text = "0"
    If Not IsNumeric(autoMin.Text.Trim.Replace(".", ",")) Then autoMin.Text = "0"
    If autoProc.Text.Trim = "" Then autoProc.Text = "0"
    If Not IsNumeric(autoProc.Text.Trim.Replace(".", ",")) Then autoProc.Text = "0"
    Dim res As Boolean

    ' And, unlike AndAlso, evaluates every operand, so every key is written even after an earlier
    ' setKonf returns False. res is True only if all the writes returned True. Check boxes become
    ' "A"/"N", and the numeric controls are stored as strings.
    res = Konfigurace.setKonf("firma", cFIRMA.Text) And _
    Konfigurace.setKonf("adresa", cAdresa.Text) And _
    Konfigurace.setKonf("mICO", cICO.Text) And _
    Konfigurace.setKonf("mDIC", TaxIdBox.Text) And _
    Konfigurace.setKonf("mUcet", cUcet.Text) And _
    Konfigurace.setKonf("mRegis", regist.Text) And _
    Konfigurace.setKonf("runMax", IIf(cMaxim.Checked = True, "A", "N")) And _
    Konfigurace.setKonf("addEAN", IIf(addEAN.Checked = True, "A", "N")) And _
    Konfigurace.setKonf("addPLU", IIf(addPLU.Checked = True, "A", "N")) And _
    Konfigurace.setKonf("SQLConnString", DatabaseServerBox.Text) And _
    Konfigurace.setKonf("SQLUser", DatabaseUserBox.Text) And _
    Konfigurace.setKonf("SQLPass", SQLPass.Text) And _
    Konfigurace.setKonf("COMPort", CStr(PortNo.Value)) And _
    Konfigurace.setKonf("COMSpeed", ComSpeed.SelectedItem.ToString) And _
    Konfigurace.setKonf("Proto", CStr(Proto.SelectedIndex)) And _
    Konfigurace.setKonf("CasTime", CStr(CasTime.Value)) And _
    Konfigurace.setKonf("SortOrder", CStr(sortOrder.SelectedIndex)) And _
    Konfigurace.setKonf("saveSarze", IIf(saveSarze.Checked = True, "A", "N")) And _
    Konfigurace.setKonf("saveZeme", IIf(saveZeme.Checked = True, "A", "N")) And _
    Konfigurace.setKonf("kodyZeme", kodyZeme.Text) And _
    Konfigurace.setKonf("autoTisk", IIf(autoTisk.Checked = True, "A", "N")) And _
    Konfigurace.setKonf("RVstup", IIf(ChRVstup.Checked = True, "A", "N")) And _
    Konfigurace.setKonf("WriteAlibi", IIf(WriteAlibi.Checked = True, "A", "N")) And _
    Konfigurace.setKonf("autoProc", autoProc.Text) And _
    Konfigurace.setKonf("autoTime", CStr(autoTime.Value)) And _
    Konfigurace.setKonf("autoMin", autoMin.Text) And _
    Konfigurace.setKonf("baStitek", bastitek.Text) And _
    Konfigurace.setKonf("kaStitek", kaStitek.Text) And _
    Konfigurace.setKonf("paStitek", paStitek.Text) And _
    Konfigurace.setKonf("obStitek", obStitek.Text) And _
    Konfigurace.setKonf("exStitek", exStitek.Text) And _
    Konfigurace.setKonf("baPrinter", baPrinter.SelectedItem.ToString) And _
    Konfigurace.setKonf("kaPrinter", kaPrinter.SelectedItem.ToString) And _
    Konfigurace.setKonf("paPrinter", paPrinter.SelectedItem.ToString) And _
    Konfigurace.setKonf("obPrinter", obPrinter.SelectedItem.ToString) And _
    Konfigurace.setKonf("exPrinter", exPrinter.SelectedItem.ToString)
    ' Closing happens only on full success, so after a failed write the form stays open with the
    ' user's edits intact.
    If res Then Dispose()
  End Sub

  ''' <summary>
  ''' Lets the user pick an .frx report and opens it in the designer with the stitky table as data.
  ''' If the dialog is cancelled, the new empty report is still bound and opened.
  ''' </summary>
  Private Sub MyButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyButton1.Click
    Dim OpenFileDialog1 As FileDialog
    OpenFileDialog1 = New OpenFileDialog()
    Dim report As New FastReport.Report
    OpenFileDialog1.Title = "Vyberte report"
    OpenFileDialog1.Filter = "Reporty (*.frx)|*.frx"
    If OpenFileDialog1.ShowDialog = DialogResult.OK Then
      report.Load(OpenFileDialog1.FileName)
    End If

    Try 'Propojení na data
      ' The connection string comes from database.SqlConnStr and is used through OleDb.
      Dim SqlConnection1 As New OleDb.OleDbConnection(database.SqlConnStr)
      SqlConnection1.Open()
      Dim SqlDataSetCommand1 As New OleDb.OleDbDataAdapter("SELECT * FROM stitky", SqlConnection1)
      Dim UserDataSet1 As New DataSet()
      SqlDataSetCommand1.Fill(UserDataSet1, "stitky")
      ' The DataSet holds the filled rows independently of the connection, so the connection can
      ' be released before the report uses the data.
      SqlConnection1.Dispose()
      ' The data is registered under the name "stitky", which the GetDataSource call on the next
      ' line relies on to enable it.
      report.RegisterData(UserDataSet1, "stitky")
      report.GetDataSource("stitky").Enabled = True
      report.Prepare(True)
      report.Design()
    Catch ex As Exception
      ' Any failure in connecting, filling or preparing is logged with its stack trace and shown
      ' to the user, and the designer is not opened.
      log.WriteLog(ex.Message & Chr(13) & vbCr & ex.StackTrace)
      MsgBox(ex.Message, MsgBoxStyle.Critical, "Chyba")
    End Try
  End Sub

  ''' <summary>
  ''' Buttons 2 to 6 share one pattern: each picks an .frx file (or any file) and puts its full path
  ''' into one of the five label path boxes. RestoreDirectory returns the working directory to where
  ''' it was before the dialog.
  ''' </summary>
  Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
    Dim diag As New OpenFileDialog
    diag.Filter = "Sestavy (*.frx)|*.frx|Všechny soubory (*.*)|*.*"
    diag.RestoreDirectory = True
    If diag.ShowDialog = Windows.Forms.DialogResult.OK Then bastitek.Text = diag.FileName
  End Sub

  Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
    Dim diag As New OpenFileDialog
    diag.Filter = "Sestavy (*.frx)|*.frx|Všechny soubory (*.*)|*.*"
    diag.RestoreDirectory = True
    If diag.ShowDialog = Windows.Forms.DialogResult.OK Then kaStitek.Text = diag.FileName
  End Sub

  Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
    Dim diag As New OpenFileDialog
    diag.Filter = "Sestavy (*.frx)|*.frx|Všechny soubory (*.*)|*.*"
    diag.RestoreDirectory = True
    If diag.ShowDialog = Windows.Forms.DialogResult.OK Then paStitek.Text = diag.FileName
  End Sub

  Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
    Dim diag As New OpenFileDialog
    diag.Filter = "Sestavy (*.frx)|*.frx|Všechny soubory (*.*)|*.*"
    diag.RestoreDirectory = True
    If diag.ShowDialog = Windows.Forms.DialogResult.OK Then obStitek.Text = diag.FileName
  End Sub

  Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
    Dim diag As New OpenFileDialog
    diag.Filter = "Sestavy (*.frx)|*.frx|Všechny soubory (*.*)|*.*"
    diag.RestoreDirectory = True
    If diag.ShowDialog = Windows.Forms.DialogResult.OK Then exStitek.Text = diag.FileName
  End Sub

  Private Sub Label20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label20.Click

  End Sub

  ''' <summary>
  ''' Runs on every edit, so clearing the box or typing a partial value shows the error at once. The
  ''' value is not blocked, because Button1 replaces non-numeric text with "0" when saving.
  ''' </summary>
  Private Sub autoMin_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles autoMin.TextChanged
    If Not IsNumeric(autoMin.Text.Trim.Replace(".", ",")) Then MsgBox("Minimální odchylka musí být číslo", MsgBoxStyle.Critical, "Chyba")
  End Sub

  Private Sub Label24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label24.Click

  End Sub
End Class
