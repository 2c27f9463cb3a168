' Shows the rows of the vahy table in ListView1 and lets the user add, edit or delete them.
' LoadData fills the list from the first four fields of each row. Every add, edit and delete
' handler calls LoadData again afterwards, so the list matches the database. Adding and editing
' both go through the modal VahyAdd dialog: -1 is passed for a new row, and the id text from the
' selected row's first column is passed for an edit. Database errors go to the log and to a
' message box.
Imports System.Data.OleDb
Imports System.Drawing.Drawing2D
Imports System.Linq

Public Class Vahy

  Private Sub Vahy_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    LoadData()
  End Sub

  ''' <summary>
  ''' Rebuilds ListView1 from scratch. The inner Try covers reading, so a read failure still reaches
  ''' Close; the outer Try covers opening the connection.
  ''' </summary>
  Private Sub LoadData()

    Dim DbConnection As OleDbConnection = New OleDbConnection(database.SqlConnStr)
    Dim cmd As OleDbCommand = New OleDbCommand("Select * FROM vahy", DbConnection)
    Try
      DbConnection.Open()
      Try
        Dim reader As OleDbDataReader = cmd.ExecuteReader()
        ListView1.Items.Clear()
        ListView1.BeginUpdate()

        While reader.Read

          ' Columns 0, 2 and 3 are read as Int32 and column 1 as a string, each turned into text
          ' for the item. A NULL or other type throws, and the inner Catch keeps the rows already
          ' added.
          ListView1.Items.Add(New ListViewItem(New String() {reader.GetInt32(0), _
                                                                reader.GetString(1), reader.GetInt32(2), reader.GetInt32(3)}))
        End While

        ListView1.EndUpdate()
        reader.Close()

      Catch ex As Exception
        ' Without this, the BeginUpdate above would leave drawing suspended after an error.
        ListView1.EndUpdate()
        log.WriteLog(ex.Message + vbCr + vbCr + Environment.StackTrace)
        MsgBox(ex.Message, MsgBoxStyle.Critical, "Chyba")
      End Try
      DbConnection.Close()
      DbConnection.Dispose()
    Catch ex As Exception
      log.WriteLog(ex.Message + vbCr + vbCr + Environment.StackTrace)
      MsgBox(ex.Message, MsgBoxStyle.Critical, "Chyba")
    End Try
  End Sub

  Private Sub Vahy_Paint(ByVal sender As Object, _
                                ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint


    Dim lgBrush As LinearGradientBrush
    ' Alpha 80 and 40 keep both ends translucent. The brush is rebuilt on every paint from the
    ' current ClientRectangle.
    Dim cTop As Color = Color.FromArgb(80, Color.Teal)
    Dim cBottom As Color = Color.FromArgb(40, Color.PowderBlue)

    lgBrush = New LinearGradientBrush(Me.ClientRectangle, cTop, _
                                          cBottom, LinearGradientMode.BackwardDiagonal)
    e.Graphics.FillRectangle(lgBrush, Me.ClientRectangle)
    lgBrush.Dispose()

  End Sub

  Private Sub Button2_Click_1(sender As Object, e As EventArgs) Handles Button2.Click
    Dim dlgAddWeight As VahyAdd
    ' The list is reloaded once the dialog closes, whatever its result.
    dlgAddWeight = New VahyAdd(-1)
    dlgAddWeight.ShowDialog()
    dlgAddWeight.Dispose()
    LoadData()
  End Sub

  Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
    If ListView1.SelectedItems.Count > 0 Then
      ' The first subitem holds the id that LoadData read from column 0.
      Dim _id As String = ListView1.Items(ListView1.SelectedItems(0).Index).SubItems(0).Text
      Dim dlgAddWeight As VahyAdd
      dlgAddWeight = New VahyAdd(_id)
      dlgAddWeight.ShowDialog()
      dlgAddWeight.Dispose()
      LoadData()
    End If
  End Sub

  Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
    If ListView1.SelectedItems.Count > 0 Then
      If MsgBox("Opravdu položku smazat ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Smazat") = MsgBoxResult.Yes Then

        Dim _id As String = ListView1.Items(ListView1.SelectedItems(0).Index).SubItems(0).Text
        Dim sqlString As String = ""

        sqlString = "delete from vahy where id=?"

        Dim dbConnection As OleDbConnection = New OleDbConnection(database.ConnStr)
        Try


          Dim SQLcommand As OleDbCommand = New OleDbCommand(sqlString, dbConnection)
          ' OleDb binds parameters by position to each ?, so the name @id is not matched. CInt
          ' throws on non-numeric text, and the Catch logs that.
          SQLcommand.Parameters.AddWithValue("@id", CInt(_id))
          dbConnection.Open()
          SQLcommand.ExecuteNonQuery()
          dbConnection.Close()
          dbConnection.Dispose()
        Catch ex As Exception
          log.WriteLog(ex.Message + vbCr + vbCr + Environment.StackTrace)
          MsgBox(ex.Message, MsgBoxStyle.Critical, "Chyba")
          dbConnection.Dispose()
        End Try

        LoadData()
      End If
    Else
      MsgBox("Vyberte položku ze seznamu", MsgBoxStyle.Information, "Smazat")
    End If
  End Sub

  Private Sub Button4_Click_1(sender As Object, e As EventArgs) Handles Button4.Click
    ' On a form shown with ShowDialog, setting DialogResult closes it.
    Me.DialogResult = Windows.Forms.DialogResult.Cancel
  End Sub

  Private Sub ListView1_DoubleClick(sender As Object, e As EventArgs) Handles ListView1.DoubleClick
    If ListView1.SelectedItems.Count > 0 Then
      Dim _id As String = ListView1.Items(ListView1.SelectedItems(0).Index).SubItems(0).Text
      Dim dlgAddWeight As VahyAdd
      dlgAddWeight = New VahyAdd(_id)
      dlgAddWeight.ShowDialog()
      dlgAddWeight.Dispose()
      LoadData()
    Else
      ' Unlike Button1, double-clicking with no selection shows a hint.
      MsgBox("Vyberte položku ze seznamu", MsgBoxStyle.Information, "Oprava")
    End If
  End Sub

  Private Sub ListView1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView1.SelectedIndexChanged

  End Sub
End Class
