Imports Mono.Data.Sqlite
Imports JalreDex

''' <summary>Runs a test against a fresh database, a fresh trial and an empty print folder.</summary>
Public Class Ui
    Inherits Modals

    ''' <summary>
    ''' A separate SQLite file is used for each test. Exec builds its schema from database.sql
    ''' before the program's connection string points at it.
    ''' </summary>
    Public ReadOnly DbPath As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".mdb")

    Public Sub New(Optional ByVal consent As Boolean = True)
        Exec(IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "database.sql")))
        database.ConnStr = "provider=microsoft.jet.oledb.4.0;data source=" & DbPath
        ' Removing the licence files gives each test a fresh trial. Clearing PrintFolder and
        ' selectedTB keeps printed text and the keypad target from carrying over between tests.
        For Each f In {"licence.cry", "keyfile.cry"}
            IO.File.Delete(IO.Path.Combine(Application.StartupPath, f))
        Next
        If consent Then Konfigurace.setKonf("souhlas", "True")
        If IO.Directory.Exists(FastReport.Report.PrintFolder) Then IO.Directory.Delete(FastReport.Report.PrintFolder, True)
        mainUI.selectedTB = Nothing
    End Sub

    Public Overrides Sub Dispose()
        ' Serial ports are closed before the base class disposes the open forms.
        For Each panel In Application.OpenForms.OfType(Of Form1)().SelectMany(Function(f) f.Panel1.Controls.OfType(Of mainUI)())
            If panel.SerialPort IsNot Nothing Then panel.SerialPort.Close()
        Next
        MyBase.Dispose()
    End Sub

    ''' <summary>Runs the action while the database file cannot be opened.</summary>
    Public Shared Sub WithoutDatabase(ByVal act As Action)
        Dim good = database.ConnStr
        ' A path that does not exist makes opening fail; Finally restores the string even if act
        ' throws.
        database.ConnStr = good & ".missing"
        Try
            act()
        Finally
            database.ConnStr = good
        End Try
    End Sub

    ''' <summary>What the report stand-in printed to the printer, or "" when nothing.</summary>
    Public Shared Function Printed(ByVal printer As String) As String
        Dim file = IO.Path.Combine(FastReport.Report.PrintFolder, printer & ".txt")
        Return If(IO.File.Exists(file), IO.File.ReadAllText(file), "")
    End Function

    Public Function Exec(ByVal sql As String) As Object
        ' Opens a new connection for each call. ExecuteScalar returns the first column of the
        ' first row, so count(*) comes back as a Long.
        Using c As New SqliteConnection("Data Source=" & DbPath)
            c.Open()
            Using cmd = c.CreateCommand()
                cmd.CommandText = sql
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function
End Class
