Imports System.Data
Imports System.Data.OleDb
Public Class MeasureUnitsForm
    ''' <summary>
    ''' Holds the first-column text of every row in mj, filled once by the constructor and exposed
    ''' read-only through MJList; later reloads of the list view do not update it.
    ''' </summary>
    Private MyMJList As ArrayList
    Public ReadOnly Property MJList() As ArrayList
        Get
            Return (MyMJList)
        End Get
    End Property
    ''' <summary>
    ''' The unit list is read before InitializeComponent, so it does not depend on any control. On a
    ''' connection or read error, the error is logged and shown, and MJList keeps only the rows read
    ''' before the failure, possibly none.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        MyMJList = New ArrayList

        Dim conn As New OleDbConnection(SqlConnStr)
        Dim cmd As New OleDbCommand("Select * FROM mj", conn)
        Try
            conn.Open()


            Try
                Dim DR As OleDbDataReader = cmd.ExecuteReader

                While DR.Read
                    ' GetString throws if column 0 holds DBNull or a non-string value, so one such
                    ' row ends the read at that point.
                    MyMJList.Add(DR.GetString(0))
                End While
                DR.Close()
            Catch ex As Exception
                WriteLog(ex.Message & vbCr & vbCr & Environment.StackTrace)
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Chyba")
            End Try

            conn.Close()
            conn.Dispose()
        Catch ex As Exception
            WriteLog(ex.Message & vbCr & vbCr & Environment.StackTrace)
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Chyba")
        End Try


        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Rebuilds the list view from mj, one item per row with columns 0 and 1. The form load, add,
    ''' edit and delete handlers all call this, so the view reflects the table after each change.
    ''' </summary>
    Private Sub LoadData()
        Dim conn As New OleDbConnection(SqlConnStr)
        Dim cmd As New OleDbCommand("SELECT * FROM mj", conn)

        Try
            conn.Open()


            Try
                Dim DR As OleDbDataReader = cmd.ExecuteReader
                ' Clear runs only after ExecuteReader succeeds, so a failed query leaves the
                ' previous items in place.
                Me.ListView1.Items.Clear()
                Me.ListView1.BeginUpdate()
                While DR.Read
                    Me.ListView1.Items.Add(New ListViewItem(New String() {DR.GetString(0), DR.GetString(1)}))
                End While
                Me.ListView1.EndUpdate()
                DR.Close()
            Catch ex As Exception
                ' EndUpdate is repeated here so that a read failure between BeginUpdate and
                ' EndUpdate does not leave the list view with painting suspended.
                Me.ListView1.EndUpdate()
                WriteLog(ex.Message & vbCr & vbCr & Environment.StackTrace)
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Chyba")
            End Try

            conn.Close()
            conn.Dispose()
        Catch ex As Exception
            WriteLog(ex.Message & vbCr & vbCr & Environment.StackTrace)
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Chyba")
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Passing an empty string opens mjadd with no existing unit, unlike the edit paths, which
        ' pass the selected first-column text. The list is reloaded however the dialog closed.
        Dim dialog As New mjadd("")
        dialog.ShowDialog()
        dialog.Dispose()
        LoadData()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

    Private Sub ListView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.DoubleClick
        If Me.ListView1.SelectedItems.Count > 0 Then
            ' The first subitem holds the column-0 value that the delete handler binds to idmj, so
            ' it is the key passed to mjadd here too.
            Dim MyText As String = Me.ListView1.Items(Me.ListView1.SelectedItems(0).Index).SubItems(0).Text
            Dim dialog As New mjadd(MyText)
            dialog.ShowDialog()
            dialog.Dispose()
            LoadData()
        Else
            MsgBox("Vyberte položku ze seznamu", MsgBoxStyle.Information, "Oprava")
        End If
    End Sub

    Private Sub MeasureUnitsForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadData()
    End Sub

    Private Sub MeasureUnitsForm_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        ' Alpha values of 80 and 40 make both colours partly transparent over the form background.
        ' The brush is created and disposed on every paint.
        Dim c1 As Drawing.Color = Drawing.Color.FromArgb(80, Drawing.Color.Teal)
        Dim c2 As Drawing.Color = Drawing.Color.FromArgb(40, Drawing.Color.PowderBlue)
        Dim lgb As New System.Drawing.Drawing2D.LinearGradientBrush(Me.ClientRectangle, c1, c2, Drawing.Drawing2D.LinearGradientMode.BackwardDiagonal)
        e.Graphics.FillRectangle(lgb, Me.ClientRectangle)
        lgb.Dispose()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Unlike the double-click handler, this does nothing when no item is selected.
        If Me.ListView1.SelectedItems.Count > 0 Then
            Dim MyText As String = Me.ListView1.Items(Me.ListView1.SelectedItems(0).Index).SubItems(0).Text
            Dim dialog As New mjadd(MyText)
            dialog.ShowDialog()
            dialog.Dispose()
            LoadData()
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If Me.ListView1.SelectedItems.Count > 0 Then
            ' Nothing is deleted unless the user confirms with Yes.
            If MsgBox("Opravdu položku smazat ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Smazat") = vbYes Then
                Dim Myparm As String = Me.ListView1.Items(Me.ListView1.SelectedItems(0).Index).SubItems(0).Text

                Dim command As String = ""


                command = "delete from mj where idmj=?"

                Dim conn As New OleDbConnection(SqlConnStr)
                Try
                    conn.Open()

                    Dim trans As OleDbTransaction = conn.BeginTransaction(IsolationLevel.ReadCommitted)

                    Dim cmd As New OleDbCommand(command, conn, trans)
                    ' OleDb binds "?" placeholders by position, not by name, so the order in which
                    ' parameters are added is what matters here.
                    cmd.Parameters.AddWithValue("@idmj", Myparm)
                    cmd.ExecuteNonQuery()
                    trans.Commit()
                    conn.Close()
                    conn.Dispose()
                    trans.Dispose()
                Catch ex As Exception
                    WriteLog(ex.Message & vbCr & vbCr & Environment.StackTrace)
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Chyba")
                    ' Closing the connection rolls back the transaction.
                    conn.Dispose()
                End Try
                ' Reloads after both success and failure, so the view shows whatever the table now
                ' holds.
                LoadData()
            End If
        Else
            MsgBox("Vyberte položku ze seznamu", MsgBoxStyle.Information, "Smazat")
        End If
    End Sub
End Class
