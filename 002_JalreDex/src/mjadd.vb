Imports System.Data.OleDb

''' <summary>
''' Dialog for adding or editing one row of the mj table; it closes by setting DialogResult.
''' </summary>
Public Class mjadd
    ''' <summary>
    ''' Decided once in the constructor and read by SaveData to choose between insert and update.
    ''' </summary>
    Dim isNew As Boolean = False

    Sub New(ByVal idmj As String)

        ' This call is required by the designer.
        InitializeComponent()

        ' An empty code means a new unit; any other value loads that row.
        isNew = (idmj = "")

        If Not isNew Then
            Dim ole_Conn As New OleDbConnection(database.SqlConnStr)
            Dim ole_Cmd As OleDbCommand = New OleDbCommand("Select idmj, popis FROM mj where idmj=?", ole_Conn)
            ' OleDb binds ? placeholders by position, not by name, so the order of AddWithValue
            ' calls must follow the order of the ? marks.
            ole_Cmd.Parameters.AddWithValue("?", idmj)
            Try
                ole_Conn.Open()
                ' The inner Try logs a failed read but still reaches Close and Dispose; the outer
                ' one catches a failed Open, in which case both are skipped.
                Try
                    Dim dataReader As OleDbDataReader = ole_Cmd.ExecuteReader()
                    If dataReader.Read() Then
                        aIdmj.Text = dataReader.GetString(0)
                        ' GetValue(...).ToString turns a null description into empty text, whereas
                        ' GetString would throw on it.
                        aPopis.Text = dataReader.GetValue(1).ToString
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
            ' The code is the key of the row, so it is not changed when editing.
            aIdmj.Enabled = False
        End If
    End Sub

    Private Sub mjadd_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        ' Alpha 80 and 40 of 255 make the gradient translucent, so the form's own background shows
        ' through it.
        Dim newColor0 As Color = Color.FromArgb(80, Color.Teal)
        Dim newColor1 As Color = Color.FromArgb(40, Color.PowderBlue)
        Dim LGBrush As New Drawing2D.LinearGradientBrush(Me.ClientRectangle, newColor0, newColor1, Drawing2D.LinearGradientMode.BackwardDiagonal)
        e.Graphics.FillRectangle(LGBrush, Me.ClientRectangle)
        LGBrush.Dispose()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        SaveData()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub SaveData()
        Dim Sql As String = ""
        If aIdmj.Text.Length = 0 Then
            MsgBox("Kód musí být vyplněn", vbInformation, "Uložení")
            Exit Sub
        End If

        If isNew Then
            ' Both statements take the description first and the code second, so the same two
            ' parameters below serve insert and update.
            Sql = "insert into mj (popis, idmj) values (?, ?)"
        Else
            Sql = "update mj set popis=? where idmj=?"
        End If

        Try
            Dim ole_Conn As New OleDbConnection(database.SqlConnStr)
            Dim ole_Cmd As OleDbCommand = New OleDbCommand(Sql, ole_Conn)
            ole_Cmd.Parameters.AddWithValue("?", aPopis.Text)
            ole_Cmd.Parameters.AddWithValue("?", aIdmj.Text)
            ole_Conn.Open()
            ole_Cmd.ExecuteNonQuery()
            ole_Conn.Close()
            ole_Conn.Dispose()
        Catch ex As Exception
            log.WriteLog(ex.Message & vbCr & vbCr & Environment.StackTrace)
            MsgBox(ex.Message, vbCritical, "Chyba")
            ' On failure DialogResult stays unset, so the dialog remains open with the typed
            ' values for another try.
            Exit Sub
        End Try

        ' Setting DialogResult on a modal form closes it and hands OK back to the caller of
        ' ShowDialog.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
