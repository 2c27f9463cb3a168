''' <summary>
''' Supplies OLE DB connection strings and connections for a Jet database file in the Data folder
''' under Form1.AppStartupPath, plus the DataGrid column layout for the orders grid. SqlConnStr
''' returns the same ConnStr, so TestSqlDB, openDB and openSqlDB all reach that one file. The open
''' methods return the connection even when opening failed, so callers must check its state and
''' close it themselves.
''' </summary>
Class database
    Public Shared ConnStr As String = "provider=microsoft.jet.oledb.4.0;data source=" & Form1.AppStartupPath & "/Data/database.mdb"
    ''' <summary>
    ''' Builds a server-style string from the SQLConnString, SQLUser and SQLPass settings; since Or
    ''' does not short-circuit, all three are read even when the first is blank, and any blank one
    ''' gives a warning box and an empty result.
    ''' </summary>
    Private ReadOnly Property PuvSqlConnStr() As String
        Get
            If Konfigurace.getKonf("SQLConnString") = "" Or _
                Konfigurace.getKonf("SQLUser") = "" Or _
                Konfigurace.getKonf("SQLPass") = "" Then
                MsgBox("Není nastavena databáze, prosím nastavte databázi v nastavení aplikace", MsgBoxStyle.Critical, "Error")
                Return ""
            Else
                Return "Database=JalreDex;Data Source=" & Konfigurace.getKonf("SQLConnString") & ";User Id=" & Konfigurace.getKonf("SQLUser") & ";Password=" & Konfigurace.getKonf("SQLPass") & ";Character Set=utf8;Max Pool Size=600;pooling=false;"
            End If
        End Get
    End Property
    ''' <summary>
    ''' Returns the Jet file string, not the settings-based one, so every caller of this property
    ''' works against the local database file.
    ''' </summary>
    Public Shared ReadOnly Property SqlConnStr() As String
        Get
            Return ConnStr
        End Get
    End Property

    ''' <summary>
    ''' Returns True when the connection opens and closes without error, and also when the string is
    ''' empty, because the test is then skipped; on failure it logs the message and stack trace,
    ''' asks the user to check the settings and returns False.
    ''' </summary>
    Public Shared Function TestSqlDB() As Boolean
        Dim result As Boolean = True
        Dim SqlConn As String = SqlConnStr
        If SqlConn <> "" Then
            Try
                Dim connection As New System.Data.OleDb.OleDbConnection(SqlConn)
                connection.Open()
                connection.Close()
            Catch exP As Exception
                log.WriteLog(exP.Message & vbCr & vbCr & exP.StackTrace)
                MsgBox("Chyba připojení k databázi, prosím překontrolujte nastavení." & vbCrLf & vbCrLf & exP.Message, MsgBoxStyle.Critical, "Error")
                result = False
            End Try
        End If
        Return result
    End Function

    Public Function openDB() As OleDb.OleDbConnection
        ' Otevre databazi a nastavi connection
        Dim connection As New OleDb.OleDbConnection(ConnStr)

        Try
            ' otevreni db
            connection.Open()
        Catch Ex As Exception
            ' Only a generic message box reports the failure; the exception detail is dropped and
            ' nothing is logged, unlike TestSqlDB.
            MsgBox("Nepodařilo se otevřít soubor databáze.")
        End Try

        Return connection
    End Function

    Public Function openSqlDB() As OleDb.OleDbConnection
        ' Otevre databazi a nastavi connection
        Dim connection As New OleDb.OleDbConnection(SqlConnStr)

        Try
            ' otevreni db
            connection.Open()
        Catch Ex As Exception
            MsgBox("Nepodařilo se otevřít soubor databáze.")
        End Try

        Return connection
    End Function

    ''' <summary>
    ''' Builds a new style on each call with seven read-only text columns; each MappingName must
    ''' match a column name in the bound table, and the empty NullText shows database nulls as blank
    ''' cells.
    ''' </summary>
    Public Shared Function ObjedGridHeader() As DataGridTableStyle
        ' Vrací hlavičku pro DataGrid Zakázek
        Dim col As DataGridTextBoxColumn
        Dim tableStyle As New DataGridTableStyle

        col = New DataGridTextBoxColumn
        With col
            .MappingName = "_ID"
            ' Widths are in pixels: 10 for the number, 50 for each date and 180 for the customer
            ' name.
            .Width = 10
            .ReadOnly = True
            .NullText = ""
            .Alignment = HorizontalAlignment.Right
            .HeaderText = "Číslo"
        End With
        tableStyle.GridColumnStyles.Add(col)

        col = New DataGridTextBoxColumn
        With col
            .MappingName = "_DATUMZ"
            .Width = 50
            .ReadOnly = True
            .NullText = ""
            .Alignment = HorizontalAlignment.Left
            .HeaderText = "Datum vložení"
        End With
        tableStyle.GridColumnStyles.Add(col)

        col = New DataGridTextBoxColumn
        With col
            .MappingName = "_ZAK"
            .Width = 180
            .ReadOnly = True
            .NullText = ""
            .Alignment = HorizontalAlignment.Left
            .HeaderText = "Zákazník"
        End With
        tableStyle.GridColumnStyles.Add(col)

        col = New DataGridTextBoxColumn
        With col
            .MappingName = "_DATUMDOD"
            .Width = 50
            .ReadOnly = True
            .NullText = ""
            .Alignment = HorizontalAlignment.Left
            .HeaderText = "Pož.datum dod."
        End With
        tableStyle.GridColumnStyles.Add(col)

        col = New DataGridTextBoxColumn
        With col
            .MappingName = "_DATUMEXP"
            .Width = 50
            .ReadOnly = True
            .NullText = ""
            .Alignment = HorizontalAlignment.Left
            .HeaderText = "Datum expedice"
        End With
        tableStyle.GridColumnStyles.Add(col)

        col = New DataGridTextBoxColumn
        With col
            .MappingName = "_DATUMVYK"
            .Width = 50
            .ReadOnly = True
            .NullText = ""
            .Alignment = HorizontalAlignment.Left
            .HeaderText = "Datum vykrytí"
        End With
        tableStyle.GridColumnStyles.Add(col)

        col = New DataGridTextBoxColumn
        With col
            .MappingName = "_DATUMFA"
            .Width = 50
            .ReadOnly = True
            .NullText = ""
            .Alignment = HorizontalAlignment.Left
            .HeaderText = "Datum fakturace"
        End With
        tableStyle.GridColumnStyles.Add(col)

        Return tableStyle
    End Function

End Class
