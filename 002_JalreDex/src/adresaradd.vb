' Provides a dialog for adding or editing one row of the adresar table over OleDb. The constructor
' picks the mode from its optional id: -1 means a new record, and any other value loads that row
' into the controls and keeps its id in puvID. The save button runs checkForm, then builds an
' INSERT or UPDATE whose text fields go through positional ? parameters, runs it inside a
' transaction and closes the dialog with OK. Cancel closes it without saving. Failures are passed
' to log.WriteLog and also shown in a message box.
Imports System.Data.OleDb
Imports System.Drawing.Drawing2D

Public Class adresaradd

    ''' <summary>
    ''' Set once in the constructor and read on save to choose between INSERT and UPDATE.
    ''' </summary>
    Private isNew As Boolean = False

    Public Sub New(Optional ByVal paramid As Integer = -1)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        isNew = (paramid = -1)
        ' Edit mode reads columns by ordinal, so it depends on the table's column order. Columns 1
        ' to 4 use GetString, while the later text columns go through GetValue(...).ToString(),
        ' which turns a database null into an empty string.
        If Not isNew Then
            Dim conn As New OleDbConnection(database.SqlConnStr)
            Dim cmd As New OleDbCommand("Select * FROM adresar where id=" & paramid & "", conn)
            Try
                conn.Open()
                Try
                    Dim jedna As OleDb.OleDbDataReader

                    jedna = cmd.ExecuteReader
                    If jedna.Read() Then
                        puvID.Text = jedna.GetValue(0).ToString()
                        id.Text = jedna.GetValue(0).ToString()
                        eICO.Text = jedna.GetString(1)
                        eDIC.Text = jedna.GetString(2)
                        eJmeno.Text = jedna.GetString(3)
                        eAdresa.Text = jedna.GetString(4)
                        ' Column 5 encodes the two check boxes: 0 checks both eDodavatel and
                        ' eOdberatel, 1 checks only eDodavatel, and 2 checks only eOdberatel. Any
                        ' other value leaves both boxes as the designer set them. The save code
                        ' writes the same mapping.
                        Select Case jedna.GetInt32(5)
                            Case 0
                                eDodavatel.Checked = True
                                eOdberatel.Checked = True
                            Case 1
                                eDodavatel.Checked = True
                                eOdberatel.Checked = False
                            Case 2
                                eDodavatel.Checked = False
                                eOdberatel.Checked = True
                        End Select
                        ePoznamka.Text = jedna.GetValue(6).ToString()
                        ePlatce.Checked = (jedna.GetInt32(7) = 1)
                        ' The stored cena value is used directly as an index, so it must fall
                        ' within eCenaP's item count. Otherwise the exception is caught by the
                        ' inner handler.
                        eCenaP.SelectedIndex = jedna.GetInt32(8)
                        eSleva.Value = jedna.GetInt32(9)
                        eKontOsoba.Text = jedna.GetValue(10).ToString()
                        eCisloU.Text = jedna.GetValue(11).ToString()
                        eTel.Text = jedna.GetValue(12).ToString()
                        eTel2.Text = jedna.GetValue(13).ToString()
                        eEmail.Text = jedna.GetValue(14).ToString()
                        eDodaci.Text = jedna.GetValue(15).ToString()
                    End If
                    jedna.Close()
                Catch ex As Exception
                    log.WriteLog(ex.Message & vbCr & vbCr & Environment.StackTrace)
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Chyba")
                End Try
                ' The connection is closed after the inner Try, so a failed read still releases
                ' it. If Open itself fails, the outer handler reports the error instead.
                conn.Close()
                conn.Dispose()
            Catch ex As Exception
                log.WriteLog(ex.Message & vbCr & vbCr & Environment.StackTrace)
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Chyba")
            End Try
        Else
            ' A new record starts on the first price option, so SelectedIndex is never -1 when the
            ' cena value is built into the SQL.
            eCenaP.SelectedIndex = 0
        End If
    End Sub

    Private Sub adresaradd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    ''' <summary>
    ''' Draws a semi-transparent teal to powder-blue diagonal gradient over the whole client area on
    ''' every repaint. The brush is disposed each time.
    ''' </summary>
    Private Sub adresaradd_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Dim bgBlue As Color = Color.FromArgb(80, Color.Teal)
        Dim bgWhite As Color = Color.FromArgb(40, Color.PowderBlue)
        Dim brush As New LinearGradientBrush(Me.ClientRectangle, bgBlue, bgWhite, LinearGradientMode.BackwardDiagonal)
        e.Graphics.FillRectangle(brush, Me.ClientRectangle)
        brush.Dispose()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' Nothing happens unless checkForm passes. The SQL text and the hodnoty list are built side by
    ''' side, then the list is bound in order and the statement is executed.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim sqlDotaz As String = ""
        Dim hodnoty As New List(Of String)
        If checkForm() Then
            If isNew Then
                sqlDotaz = "INSERT INTO adresar (ico, dic, firma, adresa, typ, poznamka, platce, cena, sleva, konto, cisuctu, telefon, telefon2, email, dodacia) values ("
                ' OleDb binds ? placeholders by position. Each "?" appended must be paired with a
                ' hodnoty.Add in the same order, because the parameters are added from this list
                ' and their names are ignored. Both branches produce 11 placeholders and 11
                ' values.
                sqlDotaz = sqlDotaz & "?," : hodnoty.Add(eICO.Text.Trim())
                sqlDotaz = sqlDotaz & "?," : hodnoty.Add(eDIC.Text.Trim())
                sqlDotaz = sqlDotaz & "?," : hodnoty.Add(eJmeno.Text.Trim())
                sqlDotaz = sqlDotaz & "?," : hodnoty.Add(eAdresa.Text.Trim())
                ' checkForm guarantees at least one box is checked, so exactly one of these three
                ' lines adds a typ value, and the column list stays aligned with the values.
                If eDodavatel.Checked And eOdberatel.Checked Then sqlDotaz = sqlDotaz & "0,"
                If eDodavatel.Checked And Not eOdberatel.Checked Then sqlDotaz = sqlDotaz & "1,"
                If Not eDodavatel.Checked And eOdberatel.Checked Then sqlDotaz = sqlDotaz & "2,"
                sqlDotaz = sqlDotaz & "?," : hodnoty.Add(ePoznamka.Text.Trim())
                ' platce, cena and sleva are written as literals in the SQL text rather than as
                ' parameters, so they take no entry in hodnoty.
                sqlDotaz = sqlDotaz & "" & IIf(ePlatce.Checked, "1", "0") & ","
                sqlDotaz = sqlDotaz & "" & eCenaP.SelectedIndex & ","
                sqlDotaz = sqlDotaz & "" & eSleva.Value & ","
                sqlDotaz = sqlDotaz & "?," : hodnoty.Add(eKontOsoba.Text.Trim())
                sqlDotaz = sqlDotaz & "?," : hodnoty.Add(eCisloU.Text.Trim())
                sqlDotaz = sqlDotaz & "?," : hodnoty.Add(eTel.Text.Trim())
                sqlDotaz = sqlDotaz & "?," : hodnoty.Add(eTel2.Text.Trim())
                sqlDotaz = sqlDotaz & "?," : hodnoty.Add(eEmail.Text.Trim())
                sqlDotaz = sqlDotaz & "?" : hodnoty.Add(eDodaci.Text.Trim())
                sqlDotaz = sqlDotaz & ")"
            Else
                sqlDotaz = "UPDATE adresar SET "
                sqlDotaz = sqlDotaz & "ico=?," : hodnoty.Add(eICO.Text.Trim())
                sqlDotaz = sqlDotaz & "dic=?," : hodnoty.Add(eDIC.Text.Trim())
                sqlDotaz = sqlDotaz & "firma=?," : hodnoty.Add(eJmeno.Text.Trim())
                sqlDotaz = sqlDotaz & "adresa=?," : hodnoty.Add(eAdresa.Text.Trim())
                If eDodavatel.Checked And eOdberatel.Checked Then sqlDotaz = sqlDotaz & "typ=0,"
                If eDodavatel.Checked And Not eOdberatel.Checked Then sqlDotaz = sqlDotaz & "typ=1,"
                If Not eDodavatel.Checked And eOdberatel.Checked Then sqlDotaz = sqlDotaz & "typ=2,"
                sqlDotaz = sqlDotaz & "poznamka=?," : hodnoty.Add(ePoznamka.Text.Trim())
                sqlDotaz = sqlDotaz & "platce=" & IIf(ePlatce.Checked, "1", "0") & ","
                sqlDotaz = sqlDotaz & "cena=" & eCenaP.SelectedIndex & ","
                sqlDotaz = sqlDotaz & "sleva=" & eSleva.Value & ","
                sqlDotaz = sqlDotaz & "konto=?," : hodnoty.Add(eKontOsoba.Text.Trim())
                sqlDotaz = sqlDotaz & "cisuctu=?," : hodnoty.Add(eCisloU.Text.Trim())
                sqlDotaz = sqlDotaz & "telefon=?," : hodnoty.Add(eTel.Text.Trim())
                sqlDotaz = sqlDotaz & "telefon2=?," : hodnoty.Add(eTel2.Text.Trim())
                sqlDotaz = sqlDotaz & "email=?," : hodnoty.Add(eEmail.Text.Trim())
                sqlDotaz = sqlDotaz & "dodacia=?" : hodnoty.Add(eDodaci.Text.Trim())
                ' The row is found by the id captured in puvID when the form was loaded.
                sqlDotaz = sqlDotaz & " where id=" & puvID.Text.Trim()
            End If
            Dim conn As New OleDbConnection(database.SqlConnStr)
            Try
                Dim radek As Integer
                conn.Open()
                ' The single statement runs inside a ReadCommitted transaction, which is committed
                ' only after ExecuteNonQuery returns.
                Dim transaction As OleDbTransaction = conn.BeginTransaction(IsolationLevel.ReadCommitted)
                Dim veta As New OleDbCommand(sqlDotaz, conn, transaction)
                For Each hodnota As String In hodnoty
                    veta.Parameters.AddWithValue("?", hodnota)
                Next
                radek = veta.ExecuteNonQuery()
                transaction.Commit()
                conn.Close()
                conn.Dispose()
                transaction.Dispose()
            Catch ex As Exception
                log.WriteLog(ex.Message & vbCr & vbCr & Environment.StackTrace)
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Chyba")
                ' Closing the connection rolls back the transaction; the dialog stays open.
                conn.Dispose()
                ' Leaving here skips setting DialogResult, so the user can correct the data and
                ' try again.
                Exit Sub
            End Try
            ' Reached only after a successful commit. Assigning DialogResult closes the modal
            ' dialog and reports OK to the caller.
            DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    ''' <summary>
    ''' Checks every rule, collects all failures into one message, and returns False if any rule
    ''' fails. Lengths are tested on untrimmed text, so a field of only spaces passes here and is
    ''' saved as an empty string after the Trim on save.
    ''' </summary>
    Private Function checkForm() As Boolean
        checkForm = True

        Dim err As String = ""
        If eICO.Text.Length = 0 Then
            err = err & "IČO musí být vyplněno" & vbCrLf
            checkForm = False
        End If
        If eDIC.Text.Length = 0 Then
            err = err & "DIČ musí být vyplněno" & vbCrLf
            checkForm = False
        End If
        If eJmeno.Text.Length = 0 Then
            err = err & "Jméno (firma) musí být vyplněno" & vbCrLf
            checkForm = False
        End If
        If eAdresa.Text.Length = 0 Then
            err = err & "Adresa musí být vyplněna" & vbCrLf
            checkForm = False
        End If
        ' At least one of eDodavatel and eOdberatel must be checked, because the save code has no
        ' typ value for neither.
        If (Not eDodavatel.Checked) And (Not eOdberatel.Checked) Then
            err = err & "Vyberte alespoň jeden typ zákazníka (dodavatel, odběratel)" & vbCrLf
            checkForm = False
        End If

        ' All failures are shown together in a single message box rather than one box per field.
        If err.Length > 0 Then
            MsgBox(err, MsgBoxStyle.Critical, "Uložení")
        End If

    End Function

End Class
