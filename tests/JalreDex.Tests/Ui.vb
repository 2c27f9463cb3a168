Imports Mono.Data.Sqlite
Imports JalreDex

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs a test against a fresh database and a fresh trial, and answers the program's modal windows
''' from inside their message loops: message boxes get Answer, other dialogs the actions queued by
''' OnDialog, in the order they open.
''' </summary>
Public Class Ui
    Implements IDisposable

    Public ReadOnly Messages As New List(Of String)
    Public Answer As DialogResult = DialogResult.Yes
    Public ReadOnly DbPath As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".mdb")
    Private ReadOnly actions As New Queue(Of Action(Of Form))
    Private ReadOnly seen As New HashSet(Of Form)
    Private WithEvents timer As New Timer With {.Interval = 50}

    Public Sub New(Optional ByVal consent As Boolean = True)
        Exec(IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "database.sql")))
        database.ConnStr = "provider=microsoft.jet.oledb.4.0;data source=" & DbPath
        For Each f In {"licence.cry", "keyfile.cry"}
            IO.File.Delete(IO.Path.Combine(Application.StartupPath, f))
        Next
        If consent Then Konfigurace.setKonf("souhlas", "True")
        If IO.Directory.Exists(FastReport.Report.PrintFolder) Then IO.Directory.Delete(FastReport.Report.PrintFolder, True)
        mainUI.selectedTB = Nothing
        timer.Start()
    End Sub

    Public Sub OnDialog(Of T As Form)(ByVal act As Action(Of T))
        actions.Enqueue(Sub(f) act(CType(f, T)))
    End Sub

    ''' <summary>Lets the message loop run until the condition holds (at most ten seconds).</summary>
    Public Shared Sub WaitFor(ByVal condition As Func(Of Boolean))
        Dim limit = Now.AddSeconds(10)
        While Not condition() AndAlso Now < limit
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub

    ''' <summary>What the report stand-in printed to the printer, or "" when nothing.</summary>
    Public Shared Function Printed(ByVal printer As String) As String
        Dim file = IO.Path.Combine(FastReport.Report.PrintFolder, printer & ".txt")
        Return If(IO.File.Exists(file), IO.File.ReadAllText(file), "")
    End Function

    Public Function Exec(ByVal sql As String) As Object
        Using c As New SqliteConnection("Data Source=" & DbPath)
            c.Open()
            Using cmd = c.CreateCommand()
                cmd.CommandText = sql
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs) Handles timer.Tick
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            If Not f.Visible OrElse Not f.Modal OrElse seen.Contains(f) Then Continue For
            seen.Add(f)
            If f.GetType().Name = "MessageBoxForm" Then
                Dim text = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Messages.Add(CStr(text.GetValue(f)))
                f.DialogResult = Answer
            ElseIf actions.Count > 0 Then
                Dim act = actions.Dequeue()
                f.BeginInvoke(New Action(Sub() act(f)))
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Dispose()
    End Sub
End Class
