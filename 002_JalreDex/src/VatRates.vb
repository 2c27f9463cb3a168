''' <summary>
''' Loads the VAT rates once, in the constructor, from the first column of the dph table into
''' DPHList as integers. Errors are logged and shown to the user but never thrown, so the list may
''' be empty or partial.
''' </summary>
Class VatRates

    Private MyDPHList As ArrayList

    Public ReadOnly Property DPHList() As ArrayList
        Get
            Return MyDPHList
        End Get
    End Property

    Public Sub New()
        ' naplni seznam DPH sazeb
        MyDPHList = New ArrayList()
        Dim cn As New OleDb.OleDbConnection(database.SqlConnStr)
        Dim cmd As New OleDb.OleDbCommand("Select * FROM dph", cn)
        Try
            cn.Open()

            Try
                ' GetInt32 needs the first column to hold a non-null 32-bit integer; otherwise
                ' reading stops and the rows already added stay in the list.
                Dim dr As OleDb.OleDbDataReader = cmd.ExecuteReader
                Do While dr.Read()
                    MyDPHList.Add(dr.GetInt32(0))
                Loop
                dr.Close()
            Catch ex1 As Exception
                log.WriteLog(ex1.Message & vbCr & vbCr & Environment.StackTrace)
                MsgBox(ex1.Message, MsgBoxStyle.Critical, "Chyba")
            End Try

            cn.Close()
            cn.Dispose()
        Catch ex2 As Exception
            log.WriteLog(ex2.Message & vbCr & vbCr & Environment.StackTrace)
            MsgBox(ex2.Message, MsgBoxStyle.Critical, "Chyba")
        End Try
    End Sub
End Class
