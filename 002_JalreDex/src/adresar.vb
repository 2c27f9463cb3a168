''' <summary>
''' A Windows form that lists the rows of the adresar table in ListView1, with search, add, edit and
''' delete buttons that each reload the list from the database afterwards. LoadData builds the list,
''' narrowed by the text kept in filter, and every change made through the form is followed by
''' another LoadData call. When the form is built with selecting set to True, a double-click stores
''' the row's id in selID and closes the form with OK, and the caller reads it through SelectedID.
''' The shared GetAdresy reads the same table without a form instance and returns each row as a list
''' ordered like StruAdr.
''' </summary>
Public Class adresar

    ''' <summary>
    ''' Search text set only by sButton_Click; an empty string makes LoadData skip the WHERE clause
    ''' and show every row.
    ''' </summary>
    Private filter As String = ""
    ''' <summary>
    ''' Fixed by the constructor; decides whether a double-click picks a row or opens the editor.
    ''' </summary>
    Private isSelection As Boolean = False
    ''' <summary>
    ''' Stays -1 until a double-click in selection mode picks a row.
    ''' </summary>
    Private selID As Integer = -1

    ''' <summary>
    ''' Meaningful to a caller only after the form returned OK in selection mode; otherwise it is
    ''' -1.
    ''' </summary>
    Public ReadOnly Property SelectedID() As Integer
        Get
            Return selID
        End Get
    End Property

    ''' <summary>
    ''' The members count from 0 to 15 in the same order as the columns GetAdresy reads, so
    ''' row(StruAdr.firma) is index 3 of an inner list.
    ''' </summary>
    Public Enum StruAdr
        id
        ico
        dic
        firma
        adresa
        typ
        poznamka
        platce
        cena
        sleva
        konto
        cisuctu
        telefon
        telefon2
        email
        dodacia
    End Enum

    ''' <summary>
    ''' On any error the message is logged and shown, and the rows collected up to that point are
    ''' returned, so the caller can get a partial or empty list rather than an exception.
    ''' </summary>
    Public Shared ReadOnly Property GetAdresy() As ArrayList
        Get
            Dim arr2 As ArrayList
            Dim arr As ArrayList = New ArrayList

            Dim SQL As String = "SELECT * FROM adresar"

            Dim SqlConn As OleDb.OleDbConnection
            Dim Command As OleDb.OleDbCommand
            SqlConn = New OleDb.OleDbConnection(database.SqlConnStr)
            Command = New OleDb.OleDbCommand(SQL, SqlConn)
            Try
                SqlConn.Open()
                Try
                    Dim Dr As OleDb.OleDbDataReader
                    Dr = Command.ExecuteReader
                    Do While Dr.Read
                        arr2 = New ArrayList
                        ' GetString and GetInt32 throw on a null column, which ends the loop in
                        ' the inner Catch with only the earlier rows kept.
                        arr2.Add(CInt(Dr.GetValue(0).ToString))
                        arr2.Add(Dr.GetString(1))
                        arr2.Add(Dr.GetString(2))
                        arr2.Add(Dr.GetString(3))
                        arr2.Add(Dr.GetString(4))
                        arr2.Add(Dr.GetInt32(5))
                        ' GetValue(...).ToString turns a null poznamka or dodacia into an empty
                        ' string instead of throwing.
                        arr2.Add(Dr.GetValue(6).ToString)
                        arr2.Add(Dr.GetInt32(7))
                        arr2.Add(Dr.GetInt32(8))
                        arr2.Add(Dr.GetInt32(9))
                        arr2.Add(Dr.GetString(10))
                        arr2.Add(Dr.GetString(11))
                        arr2.Add(Dr.GetString(12))
                        arr2.Add(Dr.GetString(13))
                        arr2.Add(Dr.GetString(14))
                        arr2.Add(Dr.GetValue(15).ToString)
                        arr.Add(arr2)
                    Loop
                    Dr.Close()
                Catch ex As Exception
                    log.WriteLog(ex.Message & vbCr & vbCr & Environment.StackTrace)
                    MsgBox(ex.Message(), MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Chyba")
                End Try
                ' Reached after the inner Catch, so the connection is closed even when reading
                ' failed.
                SqlConn.Close()
                SqlConn.Dispose()
            Catch ex As Exception
                log.WriteLog(ex.Message & vbCr & vbCr & Environment.StackTrace)
                MsgBox(ex.Message(), MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Chyba")
            End Try
            Return arr
        End Get
    End Property


    ''' <summary>
    ''' Passing True makes a double-click return the picked id instead of opening the editor.
    ''' </summary>
    Sub New(Optional ByVal selecting As Boolean = False)

        ' This call is required by the designer.
        InitializeComponent()

        isSelection = selecting
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub adresar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadData()
    End Sub
    ''' <summary>
    ''' Called on load and after every search, add, edit and delete, so the list always shows the
    ''' table as it is now.
    ''' </summary>
    Private Sub LoadData()

        Dim acolArr As ArrayList = New ArrayList
        Dim SQL As String = "SELECT * FROM adresar"
        If (filter.Length > 0) Then
            ' The fields are joined with no separator, so a term can match across a boundary. An
            ' ico ending in "12" followed by a dic starting "34" matches "1234". & takes an empty
            ' (null) field as empty text.
            SQL += " WHERE ico&dic&firma&adresa&poznamka&konto&cisuctu&telefon&telefon2&email&dodacia LIKE ?"
        End If

        Dim SqlConn As OleDb.OleDbConnection
        Dim Command As OleDb.OleDbCommand
        SqlConn = New OleDb.OleDbConnection(database.SqlConnStr)
        Command = New OleDb.OleDbCommand(SQL, SqlConn)
        If (filter.Length > 0) Then
            ' OleDb binds ? markers by position, so the name is ignored; the % signs make it a
            ' substring match, e.g. filter "Praha" becomes "%Praha%".
            Command.Parameters.AddWithValue("@filter", "%" + filter + "%")
        End If

        ' Indexed by the typ column; a value outside 0 to 2 throws and lands in the inner Catch.
        Dim typy() As String = New String() {"Obojí", "Dodavatel", "Odběratel"}

        Try
            SqlConn.Open()
            Try
                Dim Dr As OleDb.OleDbDataReader
                Dr = Command.ExecuteReader
                Do While Dr.Read

                    ' Subitem order is id, ico, dic, firma, type label, adresa, dodacia, konto,
                    ' telefon, telefon2; the buttons read the id back from SubItems(0).
                    acolArr.Add(New ListViewItem((New String() {Dr.GetValue(0).ToString, Dr.GetString(1), Dr.GetString(2), Dr.GetString(3), typy(Dr.GetInt32(5)), Dr.GetString(4), Dr.GetValue(15).ToString, Dr.GetValue(10).ToString, Dr.GetValue(12).ToString, Dr.GetValue(13).ToString})))
                Loop
                ' The list is cleared only after every row was read, so a failure during the read
                ' leaves the previous contents on screen.
                ListView1.Items.Clear()
                ListView1.BeginUpdate()
                Dim array() As ListViewItem = DirectCast(acolArr.ToArray(GetType(ListViewItem)), ListViewItem())
                ListView1.Items.AddRange(array)
                ListView1.EndUpdate()
                Dr.Close()
            Catch ex As Exception
                log.WriteLog(ex.Message & vbCr & vbCr & Environment.StackTrace)
                MsgBox(ex.Message(), MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Chyba")
            End Try
            SqlConn.Close()
            SqlConn.Dispose()
        Catch ex As Exception
            log.WriteLog(ex.Message & vbCr & vbCr & Environment.StackTrace)
            MsgBox(ex.Message(), MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Chyba")
        End Try
    End Sub

    Private Sub adresar_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        ' Alphas 80 and 40 let the form's background show through the gradient, which covers the
        ' whole client area on every paint.
        Dim color1 As Color = Color.FromArgb(80, Color.Teal)
        Dim color2 As Color = Color.FromArgb(40, Color.PowderBlue)
        Dim buffer As New Drawing2D.LinearGradientBrush(Me.ClientRectangle, color1, color2, Drawing2D.LinearGradientMode.BackwardDiagonal)
        e.Graphics.FillRectangle(buffer, Me.ClientRectangle)
        buffer.Dispose()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' -1 is passed where the edit buttons pass a row id, and the list is reloaded after the
        ' dialog closes.
        Dim form As JalreDex.adresaradd = New JalreDex.adresaradd(-1)
        form.ShowDialog()
        form.Dispose()
        LoadData()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If (ListView1.SelectedItems.Count > 0) Then
            ' Index maps the selected item back to the same entry in Items; CType below fails if
            ' the text is not a whole number.
            Dim adrid As String = ListView1.Items(ListView1.SelectedItems(0).Index).SubItems(0).Text
            Dim form As JalreDex.adresaradd = New JalreDex.adresaradd(CType(adrid, Integer))
            form.ShowDialog()
            form.Dispose()
            LoadData()
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If (ListView1.SelectedItems.Count > 0) Then
            ' The row is deleted by the id in the first subitem, and LoadData runs whether or not
            ' the delete succeeded.
            If MsgBox("Opravdu položku smazat ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Smazat") = MsgBoxResult.Yes Then
                Try
                    Dim conn As New OleDb.OleDbConnection(database.SqlConnStr)
                    Dim cmd As New OleDb.OleDbCommand("delete from adresar where id=?", conn)
                    cmd.Parameters.AddWithValue("?", CInt(ListView1.SelectedItems(0).SubItems(0).Text))
                    conn.Open()
                    cmd.ExecuteNonQuery()
                    conn.Close()
                    conn.Dispose()
                Catch ex As Exception
                    log.WriteLog(ex.Message & vbCr & vbCr & Environment.StackTrace)
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Chyba")
                End Try
                LoadData()
            End If
        Else
            MsgBox("Vyberte položku ze seznamu", MsgBoxStyle.Information, "Smazat")
        End If
    End Sub

    Private Sub ListView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.DoubleClick
        If (isSelection) Then
            If (ListView1.SelectedItems.Count > 0) Then
                Dim adrid As String = ListView1.Items(ListView1.SelectedItems(0).Index).SubItems(0).Text
                selID = CType(adrid, Integer)
            End If
            ' Set even with no row selected, in which case selID keeps its earlier value; setting
            ' DialogResult closes a form shown with ShowDialog.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            If (ListView1.SelectedItems.Count > 0) Then
                Dim adrid As String = ListView1.Items(ListView1.SelectedItems(0).Index).SubItems(0).Text
                Dim form As JalreDex.adresaradd = New JalreDex.adresaradd(CType(adrid, Integer))
                form.ShowDialog()
                form.Dispose()
                LoadData()
            End If
        End If
    End Sub

    Private Sub sButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sButton.Click
        ' An empty box clears the filter, so the next LoadData shows all rows again.
        If (seachBox.Text.Length = 0) Then
            filter = ""
            LoadData()
        Else
            filter = seachBox.Text
            LoadData()
        End If
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged

    End Sub
End Class
