' Maintains the rows of the skupiny table: an id, a description and a color stored as an ARGB
' integer in text form. LoadData reads every row, ordered by ids, into DataArray and puts the
' descriptions into ListBox1 in the same order, so a list index is also a DataArray index.
' Selecting an item fills the edit fields and clears isNew. AddButton clears the fields and sets
' isNew, which bsave reads to choose between an insert and an update. Saving and deleting each run
' in their own transaction and then call LoadData to rebuild both lists.
Imports System.Data.OleDb
Public Class skupiny
    ' Call the "ColorDialog" to pick a color and set "FullOpen" to "True".
    Private Sub ColorLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorLabel.Click
        Dim MyDialog As New ColorDialog()
        ' Shows the custom color part of the dialog.
        MyDialog.FullOpen = True
        ' Update the screen if the user clicks OK.
        If MyDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' sender is the clicked label, so its color is set late-bound. ebuttcol keeps the
            ' color as ToArgb text, so opaque red becomes "-65536", and bsave stores that text.
            sender.backcolor = MyDialog.Color
            ebuttcol.Text = MyDialog.Color.ToArgb
        End If

    End Sub

    Private Sub skupiny_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Selecting index 0 raises SelectedIndexChanged, which fills the edit fields. On an empty
        ' table nothing is selected and isNew stays True.
        Call LoadData()
        If (ListBox1.Items.Count > 0) Then
            ListBox1.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Each entry is an ArrayList of (id as Int32, description, color text), kept in the same order
    ''' as ListBox1's items.
    ''' </summary>
    Dim DataArray As New ArrayList

    Private Sub LoadData()
        Dim mlist As New ArrayList
        Dim sSQL As String = "SELECT * FROM skupiny order by ids"

        Dim objConn As New OleDbConnection(database.SqlConnStr)
        Dim objCmd As New OleDbCommand(sSQL, objConn)

        Dim atemp As ArrayList

        ' Rebuilt from scratch on every call, so rows deleted elsewhere do not linger.
        DataArray = New ArrayList
        Try
            objConn.Open()
            Try
                Dim objDR As OleDbDataReader
                objDR = objCmd.ExecuteReader()
                Do While (objDR.Read = True)
                    atemp = New ArrayList
                    atemp.Add(objDR.GetInt32(0))
                    atemp.Add(objDR.GetString(1))
                    ' The color column is read through GetValue and ToString, so a DBNull color
                    ' becomes "" and the selection handler treats it as no color.
                    atemp.Add(objDR.GetValue(2).ToString)
                    DataArray.Add(atemp)

                    mlist.Add(objDR.GetString(1))
                Loop
                ' Items are added only after all rows are read, in the same order as DataArray, so
                ' the two stay aligned by index.
                ListBox1.Items.Clear()
                ListBox1.BeginUpdate()
                Dim astring As String() = DirectCast(mlist.ToArray(GetType(String)), String())
                ListBox1.Items.AddRange(astring)
                ListBox1.EndUpdate()

                'Close DataReader
                objDR.Close()
            Catch ex As Exception
                log.WriteLog(ex.Message & Chr(13) & Chr(13) & System.Environment.StackTrace)
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Chyba")
            End Try
            objConn.Close()
            objConn.Dispose()

        Catch ex As Exception
            log.WriteLog(ex.Message & Chr(13) & Chr(13) & System.Environment.StackTrace)
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Chyba")
        End Try
    End Sub

    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        ' Setting DialogResult closes the form when it is shown modally, with Cancel as the
        ' result.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        Try
            Dim atemp As ArrayList
            ' The lookup relies on the index alignment that LoadData sets up.
            atemp = DataArray(ListBox1.SelectedIndex)

            IdBox.Text = atemp(0)
            popis.Text = atemp(1)
            ebuttcol.Text = atemp(2)
            ' The background is reset first, so a row with empty color text shows the default
            ' control color instead of the previous row's color.
            ColorLabel.BackColor = Color.FromKnownColor(KnownColor.Control)
            If (ebuttcol.Text <> "") Then
                ColorLabel.BackColor = Color.FromArgb(atemp(2))
            End If

            ' From now on, bsave updates the row whose id is in IdBox.
            isNew = False
        Catch ex As Exception
            log.WriteLog(ex.Message & Chr(13) & Chr(13) & System.Environment.StackTrace)
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Chyba")
        End Try
    End Sub

    ''' <summary>
    ''' Chooses insert or update in bsave. It is True until a row is selected or saved.
    ''' </summary>
    Private isNew As Boolean = True

    Private Sub AddButton_Click(sender As System.Object, e As System.EventArgs) Handles AddButton.Click
        isNew = True
        ' -1 is only a placeholder until the insert returns the real id.
        IdBox.Text = -1
        popis.Text = ""
        ColorLabel.BackColor = Color.FromKnownColor(KnownColor.Control)
        ebuttcol.Text = ""
    End Sub

    Private Sub bsave_Click(sender As System.Object, e As System.EventArgs) Handles bsave.Click
        ' An ARGB value of 0 is fully transparent black, which is stored as no color ("").
        If ebuttcol.Text = "0" Then
            ebuttcol.Text = ""
        End If
        Dim sSQL As String = ""
        If isNew = True Then
            sSQL = "insert into skupiny (popis, barva) values (?, ?)"
        Else
            sSQL = "update skupiny set popis=?, barva=? where ids=?"
        End If


        If sSQL <> "" Then
            Dim objConn As New OleDbConnection(database.ConnStr)
            Try
                Dim objCmd As OleDbCommand
                objConn.Open()
                Dim objTran As OleDbTransaction
                objTran = objConn.BeginTransaction(IsolationLevel.ReadCommitted)
                objCmd = New OleDbCommand(sSQL, objConn, objTran)
                ' OleDb binds parameters by position, so the order of these additions must match
                ' the order of the ? marks. ids comes last and only for the update.
                objCmd.Parameters.AddWithValue("@popis", popis.Text)
                objCmd.Parameters.AddWithValue("@barva", ebuttcol.Text)
                If isNew = False Then
                    objCmd.Parameters.AddWithValue("@ids", IdBox.Text)
                End If
                Dim CountOfChanges As Integer
                CountOfChanges = objCmd.ExecuteNonQuery()
                ' A new group takes its id, so that the next save updates it.
                If isNew Then
                    objCmd.Parameters.Clear()
                    ' Run on the same connection and transaction, @@Identity returns the id
                    ' created by the insert above.
                    objCmd.CommandText = "Select @@Identity"
                    IdBox.Text = objCmd.ExecuteScalar()
                End If
                objTran.Commit()
                isNew = False
                objConn.Close()
                objConn.Dispose()
                objTran.Dispose()
            Catch ex As Exception
                log.WriteLog(ex.Message & Chr(13) & Chr(13) & System.Environment.StackTrace)
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Chyba")
                objConn.Dispose()
            End Try
        End If

        ' LoadData runs even after a failed save, so the list shows the table as it is. The edit
        ' fields keep their text.
        Call LoadData()
    End Sub

    Private Sub bdele_Click(sender As System.Object, e As System.EventArgs) Handles bdele.Click
        ' With nothing selected, the button does nothing.
        If ListBox1.SelectedIndex < 0 Then
            Exit Sub
        End If
        If MsgBox("Opravdu skupinu smazat ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Dim atemp As ArrayList
            atemp = DataArray(ListBox1.SelectedIndex)

            ' The id comes from DataArray, where it was read as an Int32 from the table.
            Dim sSQL As String = "delete from skupiny where ids=" & atemp(0)
            Dim objConn As New OleDbConnection(database.ConnStr)
            Try
                Dim objCmd As OleDbCommand
                objConn.Open()
                Dim objTran As OleDbTransaction
                objTran = objConn.BeginTransaction(IsolationLevel.ReadCommitted)
                objCmd = New OleDbCommand(sSQL, objConn, objTran)
                Dim CountOfChanges As Integer
                CountOfChanges = objCmd.ExecuteNonQuery()
                objTran.Commit()
                objConn.Close()
                objConn.Dispose()
                objTran.Dispose()
            Catch ex As Exception
                log.WriteLog(ex.Message & Chr(13) & Chr(13) & System.Environment.StackTrace)
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Chyba")
                objConn.Dispose()
            End Try

            ' LoadData runs only after a confirmed delete, whether or not the delete succeeded.
            Call LoadData()
        End If
    End Sub
End Class
