' Stand-in for System.Data.OleDb and the Jet (Access) engine, which Mono and Linux lack. It declares
' the OleDb types the program calls and hands the work to SQLite through Mono.Data.Sqlite, the
' database being the connection string's data source. It speaks the Jet SQL of the given
' statements: "?" placeholders bound by position, & and + joining text, Format(), iif(), isnull(),
' double-quoted text literals, back-quoted names and "Select @@Identity".
Imports System.Text
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Enum OleDbType
        [Date] = 7
    End Enum

    Public Class OleDbParameter
        Public Value As Object
        Public OleDbType As OleDbType
    End Class

    Public Class OleDbParameterCollection
        Inherits List(Of OleDbParameter)

        Public Function AddWithValue(ByVal name As String, ByVal value As Object) As OleDbParameter
            ' The name is dropped, so parameters bind only by their order; the real provider also
            ' binds ? by position but keeps the name as ParameterName.
            Dim p As New OleDbParameter With {.Value = value}
            Add(p)
            Return p
        End Function
    End Class

    Public Class OleDbConnection
        Implements IDisposable

        Friend ReadOnly Inner As SqliteConnection

        Shared Sub New()
            SqliteFunction.RegisterFunction(GetType(JetFormat))
            SqliteFunction.RegisterFunction(GetType(JetIsNull))
        End Sub

        Public Sub New(ByVal connectionString As String)
            Dim m = RegularExpressions.Regex.Match(connectionString, "data source=([^;]+)", RegularExpressions.RegexOptions.IgnoreCase)
            If Not m.Success Then Throw New ArgumentException("No data source in the connection string.")
            Inner = New SqliteConnection("Data Source=" & m.Groups(1).Value.Trim() & ";Version=3;FailIfMissing=True")
        End Sub

        Public Sub Open()
            Inner.Open()
        End Sub

        Public Sub Close()
            Inner.Close()
        End Sub

        Public Function BeginTransaction(ByVal level As IsolationLevel) As OleDbTransaction
            Return New OleDbTransaction(Inner.BeginTransaction(level))
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Inner.Dispose()
        End Sub
    End Class

    Public Class OleDbTransaction
        Implements IDisposable

        Friend ReadOnly Inner As SqliteTransaction

        Friend Sub New(ByVal inner As SqliteTransaction)
            Me.Inner = inner
        End Sub

        Public Sub Commit()
            Inner.Commit()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Inner.Dispose()
        End Sub
    End Class

    Public Class OleDbCommand
        Public CommandText As String
        Public ReadOnly Parameters As New OleDbParameterCollection
        Private ReadOnly connection As OleDbConnection
        Private ReadOnly transaction As OleDbTransaction

        Public Sub New(ByVal sql As String, ByVal connection As OleDbConnection, Optional ByVal transaction As OleDbTransaction = Nothing)
            CommandText = sql
            Me.connection = connection
            Me.transaction = transaction
        End Sub

        Friend Function ToSqlite() As SqliteCommand
            Dim cmd As New SqliteCommand(JetSql.Translate(CommandText), connection.Inner)
            If transaction IsNot Nothing Then cmd.Transaction = transaction.Inner
            For Each p In Parameters
                ' Only each parameter's Value is passed on; an OleDbType set on it is ignored,
                ' whereas the real provider converts the value to that type before sending it.
                cmd.Parameters.Add(New SqliteParameter With {.Value = If(p.Value, DBNull.Value)})
            Next
            Return cmd
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(ToSqlite().ExecuteReader())
        End Function

        Public Function ExecuteNonQuery() As Integer
            Return ToSqlite().ExecuteNonQuery()
        End Function

        Public Function ExecuteScalar() As Object
            Return ToSqlite().ExecuteScalar()
        End Function
    End Class

    ''' <summary>
    ''' Reads values as Jet's reader gives them to this program: numbers and text convert as the
    ''' getter asks, since SQLite keeps whatever type a value was written with.
    ''' </summary>
    Public Class OleDbDataReader
        Private ReadOnly inner As SqliteDataReader

        Friend Sub New(ByVal inner As SqliteDataReader)
            Me.inner = inner
        End Sub

        Public Function Read() As Boolean
            Return inner.Read()
        End Function

        Public Sub Close()
            inner.Close()
        End Sub

        Public Function IsDBNull(ByVal i As Integer) As Boolean
            Return inner.IsDBNull(i)
        End Function

        Public Function GetValue(ByVal i As Integer) As Object
            Return inner.GetValue(i)
        End Function

        Public Function GetString(ByVal i As Integer) As String
            If inner.IsDBNull(i) Then Throw New InvalidCastException("Column " & i & " is null.")
            Return Convert.ToString(inner.GetValue(i))
        End Function

        Public Function GetInt32(ByVal i As Integer) As Integer
            ' The real OleDbDataReader throws InvalidCastException unless the column already holds
            ' a 32-bit integer; here any convertible value is converted, so text "12" gives 12 and
            ' 2.5 gives 2, as Convert rounds halves to even.
            Return Convert.ToInt32(inner.GetValue(i))
        End Function

        Public Function GetDouble(ByVal i As Integer) As Double
            Return Convert.ToDouble(inner.GetValue(i))
        End Function
    End Class

    Public Class OleDbDataAdapter
        Private ReadOnly command As OleDbCommand

        Public Sub New(ByVal sql As String, ByVal connection As OleDbConnection)
            command = New OleDbCommand(sql, connection)
        End Sub

        Public Function Fill(ByVal data As DataSet, ByVal table As String) As Integer
            Using adapter As New SqliteDataAdapter(command.ToSqlite())
                Return adapter.Fill(data, table)
            End Using
        End Function
    End Class

    ''' <summary>Jet's Format(value, format), as Visual Basic formats it.</summary>
    <SqliteFunction(Name:="jet_format", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Public Class JetFormat
        Inherits SqliteFunction

        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If args(0) Is Nothing OrElse TypeOf args(0) Is DBNull Then Return DBNull.Value
            Return Microsoft.VisualBasic.Strings.Format(args(0), Convert.ToString(args(1)))
        End Function
    End Class

    ''' <summary>Jet's isnull(value): -1 (true) for a null, else 0.</summary>
    <SqliteFunction(Name:="jet_isnull", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Public Class JetIsNull
        Inherits SqliteFunction

        Public Overrides Function Invoke(ByVal args() As Object) As Object
            Return If(args(0) Is Nothing OrElse TypeOf args(0) Is DBNull, -1, 0)
        End Function
    End Class

    ''' <summary>Rewrites the program's Jet SQL as SQLite SQL.</summary>
    Friend Class JetSql
        Public Shared Function Translate(ByVal jet As String) As String
            If jet.Trim().Equals("Select @@Identity", StringComparison.OrdinalIgnoreCase) Then Return "SELECT last_insert_rowid()"
            Dim tokens = Tokenize(jet)
            Dim pre(tokens.Count - 1) As String, post(tokens.Count - 1) As String
            For k As Integer = 0 To tokens.Count - 1
                Dim t = tokens(k)
                If (t.Equals("format", StringComparison.OrdinalIgnoreCase) OrElse t.Equals("isnull", StringComparison.OrdinalIgnoreCase)) AndAlso NextToken(tokens, k, 1) >= 0 AndAlso tokens(NextToken(tokens, k, 1)) = "(" Then
                    tokens(k) = "jet_" & t.ToLowerInvariant()
                ElseIf t = "+" Then
                    ' The given statements use + only to join text, which Jet does as SQLite's ||.
                    tokens(k) = "||"
                ElseIf t = "&" Then
                    ' Jet's & joins text and takes a null as empty text.
                    tokens(k) = "||"
                    Dim l = OperandStart(tokens, NextToken(tokens, k, -1)), le = NextToken(tokens, k, -1)
                    Dim r = NextToken(tokens, k, 1), re = OperandEnd(tokens, NextToken(tokens, k, 1))
                    pre(l) &= "ifnull(" : post(le) = ",'')" & post(le)
                    pre(r) &= "ifnull(" : post(re) = ",'')" & post(re)
                End If
            Next
            Dim sb As New StringBuilder
            For k As Integer = 0 To tokens.Count - 1
                sb.Append(pre(k)).Append(tokens(k)).Append(post(k))
            Next
            Return sb.ToString()
        End Function

        ' Text literals in '' or "" become '' literals, `names` become "names"; words, spaces
        ' and single characters stand as they are.
        Private Shared Function Tokenize(ByVal sql As String) As List(Of String)
            Dim tokens As New List(Of String)
            Dim i As Integer = 0
            While i < sql.Length
                Dim c = sql(i)
                Dim j = i + 1
                If c = "'"c OrElse c = """"c OrElse c = "`"c Then
                    Dim text As New StringBuilder
                    While j < sql.Length
                        If sql(j) = c Then
                            If j + 1 < sql.Length AndAlso sql(j + 1) = c Then
                                text.Append(c) : j += 2 : Continue While
                            End If
                            Exit While
                        End If
                        text.Append(sql(j)) : j += 1
                    End While
                    j += 1
                    If c = "`"c Then
                        tokens.Add("""" & text.ToString().Replace("""", """""") & """")
                    Else
                        tokens.Add("'" & text.ToString().Replace("'", "''") & "'")
                    End If
                ElseIf Char.IsLetterOrDigit(c) OrElse c = "_"c OrElse c = "@"c OrElse c = "."c Then
                    While j < sql.Length AndAlso (Char.IsLetterOrDigit(sql(j)) OrElse sql(j) = "_"c OrElse sql(j) = "@"c OrElse sql(j) = "."c)
                        j += 1
                    End While
                    tokens.Add(sql.Substring(i, j - i))
                ElseIf Char.IsWhiteSpace(c) Then
                    While j < sql.Length AndAlso Char.IsWhiteSpace(sql(j))
                        j += 1
                    End While
                    tokens.Add(" ")
                Else
                    tokens.Add(c.ToString())
                End If
                i = j
            End While
            Return tokens
        End Function

        Private Shared Function NextToken(ByVal tokens As List(Of String), ByVal k As Integer, ByVal stepBy As Integer) As Integer
            k += stepBy
            While k >= 0 AndAlso k < tokens.Count AndAlso tokens(k) = " "
                k += stepBy
            End While
            Return If(k >= 0 AndAlso k < tokens.Count, k, -1)
        End Function

        ' The first token of the operand that ends at k: a word, a literal, or a (group) with the
        ' function name before it.
        Private Shared Function OperandStart(ByVal tokens As List(Of String), ByVal k As Integer) As Integer
            If tokens(k) <> ")" Then Return k
            Dim depth = 0
            Do
                If tokens(k) = ")" Then depth += 1
                If tokens(k) = "(" Then depth -= 1
                If depth = 0 Then Exit Do
                k -= 1
            Loop
            Dim name = NextToken(tokens, k, -1)
            Return If(name >= 0 AndAlso Char.IsLetter(tokens(name)(0)), name, k)
        End Function

        Private Shared Function OperandEnd(ByVal tokens As List(Of String), ByVal k As Integer) As Integer
            Dim open = NextToken(tokens, k, 1)
            If tokens(k) <> "(" Then
                If open < 0 OrElse tokens(open) <> "(" OrElse Not Char.IsLetter(tokens(k)(0)) Then Return k
                k = open
            End If
            Dim depth = 0
            Do
                If tokens(k) = "(" Then depth += 1
                If tokens(k) = ")" Then depth -= 1
                If depth = 0 Then Return k
                k += 1
            Loop
        End Function
    End Class
End Namespace
