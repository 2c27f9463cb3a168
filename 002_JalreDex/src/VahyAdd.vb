' Dialog for creating or editing one row of the vahy table through OleDb. The constructor picks
' the mode from its argument: -1 means a new row, and any other value loads that row's id, popis,
' comport and typp into the controls. Saving runs a parameterised insert or update, and it sets
' DialogResult to OK only when the command succeeds. Each operation opens and closes its own
' connection, and errors are logged and shown in a message box.
Imports System.Data.OleDb

Public Class VahyAdd
    ''' <summary>
    ''' Set once in the constructor. SaveData reads it to choose between insert and update, and to
    ''' decide whether to bind the id parameter.
    ''' </summary>
    Dim isNew As Boolean = False

    Sub New(Optional idVahy As Integer = -1)

        ' This call is required by the designer.
        InitializeComponent()

        isNew = (idVahy = -1)

        If Not isNew Then
            Dim ole_Conn As New OleDbConnection(database.SqlConnStr)
            Dim ole_Cmd As OleDbCommand = New OleDbCommand("Select * FROM vahy where id=" & idVahy & "", ole_Conn)
            Try
                Dim dataReader As OleDbDataReader
                ole_Conn.Open()
                Try
                    dataReader = ole_Cmd.ExecuteReader()
                    ' Columns are read by position: 0 id, 1 popis, 2 comport, and 3 the protocol
                    ' index fed straight into sProto. When no row matches, the controls keep their
                    ' defaults.
                    If dataReader.Read() Then
                        IdTextBox.Text = dataReader.GetInt32(0).ToString
                        aPopis.Text = dataReader.GetString(1)

                        ComPortUpDown.Value = dataReader.GetInt32(2)
                        sProto.SelectedIndex = dataReader.GetInt32(3)

                    End If
                    dataReader.Close()
                Catch ex As Exception
                    log.WriteLog(ex.Message & vbCr & vbCr & Environment.StackTrace)
                    MsgBox(ex.Message, vbCritical, "Chyba")
                End Try
                ' Reached even after a read error, because the inner Catch handles it, so the
                ' connection is still closed.
                ole_Conn.Close()
                ole_Conn.Dispose()
            Catch ex As Exception
                log.WriteLog(ex.Message & vbCr & vbCr & Environment.StackTrace)
                MsgBox(ex.Message, vbCritical, "Chyba")
            End Try
        Else
            ' New rows start on the first protocol entry, so a valid index is bound on save.
            sProto.SelectedIndex = 0
        End If


    End Sub

    Private Sub VahyAdd_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs)

        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub VahyAdd_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        ' Define a new Color object.
        ' Any variables defined inside Sub that begin with Dim (such as this one)
        ' are available only in that Sub.
        Dim newColor0 As Color = Color.FromArgb(80, Color.Teal)
        Dim newColor1 As Color = Color.FromArgb(40, Color.PowderBlue)


        ' Both colours are semi-transparent (alpha 80 and 40 out of 255). The gradient is drawn
        ' over the whole client area on every repaint.
        Dim LGBrush As New Drawing2D.LinearGradientBrush(Me.ClientRectangle, newColor0, newColor1, Drawing2D.LinearGradientMode.BackwardDiagonal)

        e.Graphics.FillRectangle(LGBrush, Me.ClientRectangle)
        LGBrush.Dispose()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        SaveData()
    End Sub

    ''' <summary>
    ''' Returns False and warns, naming the existing row's popis, when a row already uses the
    ''' address. Otherwise it returns True, including when the query fails, since the catches leave
    ''' rr unchanged. It connects with database.ConnStr, not SqlConnStr.
    ''' </summary>
    Private Function checkIP(ipa As String)
        Dim rr = True
        Dim ole_Conn As New OleDbConnection(database.ConnStr)
        Dim ole_Cmd As OleDbCommand = New OleDbCommand("Select * FROM vahy where ipadd=?", ole_Conn)
        ole_Cmd.Parameters.AddWithValue("?", ipa)
        Try
            Dim dataReader As OleDbDataReader
            ole_Conn.Open()
            Try
                dataReader = ole_Cmd.ExecuteReader()
                If dataReader.Read() Then
                    rr = False
                    MsgBox("IP adresa " & ipa & " je již použita pro " & dataReader.GetString(1) & ".", vbCritical, "Chyba")
                End If
                dataReader.Close()
            Catch ex As Exception
                log.WriteLog(ex.Message & vbCr & vbCr & Environment.StackTrace)
                MsgBox(ex.Message, vbCritical, "Chyba")
            End Try
            ole_Conn.Close()
            ole_Conn.Dispose()
        Catch ex As Exception
            log.WriteLog(ex.Message & vbCr & vbCr & Environment.StackTrace)
            MsgBox(ex.Message, vbCritical, "Chyba")
        End Try
        Return rr
    End Function

    Private Sub Button4_Click_2(sender As Object, e As EventArgs) Handles Button4.Click
        ' Cancel closes the dialog without saving.
        Me.DialogResult = DialogResult.Cancel
    End Sub
    Private Sub SaveData()
        Dim Sql As String = ""
        If aPopis.Text.Length = 0 Then
            MsgBox("Popis musí být vyplněn", vbInformation, "Uložení")
            Exit Sub
        End If

        If isNew Then
            ' OleDb binds ? placeholders by position, not by name. The parameters below must
            ' therefore be added in column order, with the id last to match the WHERE clause.
            Sql = "insert into vahy (popis, comport, typp) values (?, ?, ?)"

        Else
            Sql = "update vahy set popis=?,  comport=?, typp=? where id=?"
        End If

        Dim ole_Conn As New OleDbConnection(database.SqlConnStr)
        Try
            Dim ole_Cmd As OleDbCommand = New OleDbCommand(Sql, ole_Conn)
            ole_Cmd.Parameters.AddWithValue("?", aPopis.Text)
            ole_Cmd.Parameters.AddWithValue("?", CInt(ComPortUpDown.Value))
            ole_Cmd.Parameters.AddWithValue("?", sProto.SelectedIndex)
            If Not isNew Then
                ' If the constructor found no row, the text is empty, so CInt throws and the Catch
                ' below reports it.
                ole_Cmd.Parameters.AddWithValue("?", CInt(IdTextBox.Text))
            End If
            Dim retVal As Integer
            ole_Conn.Open()

            retVal = ole_Cmd.ExecuteNonQuery()

            ole_Conn.Close()
            ole_Conn.Dispose()
        Catch ex As Exception
            log.WriteLog(ex.Message & vbCr & vbCr & Environment.StackTrace)
            MsgBox(ex.Message, vbCritical, "Chyba")
            ' The dialog stays open.
            ole_Conn.Dispose()
            Exit Sub
        End Try

        ' Setting DialogResult closes a dialog shown with ShowDialog and tells the caller the row
        ' was saved.
        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub

    Private Sub sProto_SelectedIndexChanged(sender As Object, e As EventArgs) Handles sProto.SelectedIndexChanged
    End Sub
End Class
