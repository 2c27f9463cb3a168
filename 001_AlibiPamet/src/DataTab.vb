''' <summary>
''' Keeps entries in an in-memory DataTable with a date column and two text columns, created with
''' the instance; AddToDB appends one row.
''' </summary>
Public Class DataTab
    Private MainTable As DataTable = NewTable()

    Public Function NewTable() As DataTable
        Dim a As New DataTable()
        a.Columns.Add("datum", GetType(DateTime))
        a.Columns.Add("cas", GetType(String))
        a.Columns.Add("prikaz", GetType(String))
        Return a
    End Function
    Public Sub AddToDB(ByVal datum As DateTime, ByVal cas As String, ByVal prikaz As String)
        MainTable.Rows.Add(datum, cas, prikaz)
    End Sub

End Class
