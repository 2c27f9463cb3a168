' Stand-in for the FastReport report engine and its printing, which no package registry serves
' here. It is not a rebuild: it reads the text objects of an .frx template, fills one label per
' row of the registered table and "prints" the labels as plain text, appended to a file named after
' the printer in the folder "print" beside the program.
Imports System.Text.RegularExpressions

Namespace Global.FastReport

    Public Class PrintSettings
        Public Printer As String = ""
        ''' <summary>
        ''' Never read in this stub: PrintPrepared writes the pages straight to the file, while in
        ''' FastReport a true value shows the print dialog first.
        ''' </summary>
        Public ShowDialog As Boolean = True
        Public Copies As Short = 1
    End Class

    Public Class DataSourceBase
        Public Enabled As Boolean
        Public Table As DataTable
    End Class

    Public Class Report
        Public ReadOnly PrintSettings As New PrintSettings
        Private templatePath As String
        Private texts As New List(Of String)
        Private sources As New Dictionary(Of String, DataSourceBase)(StringComparer.OrdinalIgnoreCase)
        Private pages As New List(Of String)

        Public Shared ReadOnly Property PrintFolder As String
            Get
                Return IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "print")
            End Get
        End Property

        Public Sub Load(ByVal path As String)
            If String.IsNullOrEmpty(path) Then Throw New ArgumentException("Report file name is empty.")
            Dim doc = XDocument.Load(path)
            templatePath = path
            texts.Clear()
            For Each el In doc.Descendants()
                If el.Attribute("Text") IsNot Nothing Then texts.Add(el.Attribute("Text").Value)
            Next
        End Sub

        Public Sub RegisterData(ByVal data As DataSet, ByVal name As String)
            sources(name) = New DataSourceBase With {.Table = data.Tables(name)}
        End Sub

        Public Function GetDataSource(ByVal name As String) As DataSourceBase
            Return sources(name)
        End Function

        Public Function Prepare(ByVal append As Boolean) As Boolean
            If Not append Then pages.Clear()
            For Each src In sources
                If Not src.Value.Enabled OrElse src.Value.Table Is Nothing Then Continue For
                For Each row As DataRow In src.Value.Table.Rows
                    Dim label As New Text.StringBuilder
                    For Each t In texts
                        label.AppendLine(Regex.Replace(t, "\[([^\[\].]+)\.([^\[\]]+)\]",
                            Function(m) If(m.Groups(1).Value.Equals(src.Key, StringComparison.OrdinalIgnoreCase) AndAlso row.Table.Columns.Contains(m.Groups(2).Value), row(m.Groups(2).Value).ToString(), m.Value)))
                    Next
                    pages.Add(label.ToString())
                Next
            Next
            Return True
        End Function

        Public Sub PrintPrepared()
            IO.Directory.CreateDirectory(PrintFolder)
            Dim printer = If(String.IsNullOrEmpty(PrintSettings.Printer), "default", PrintSettings.Printer)
            Dim out As New Text.StringBuilder
            For copy As Integer = 1 To Math.Max(1, CInt(PrintSettings.Copies))
                For Each p In pages
                    out.Append(p).AppendLine("----")
                Next
            Next
            IO.File.AppendAllText(IO.Path.Combine(PrintFolder, printer & ".txt"), out.ToString())
        End Sub

        Public Sub Design()
            Dim text As New Text.StringBuilder("Report: " & templatePath & vbCrLf)
            For Each src In sources
                text.AppendLine("Data: " & src.Key)
                If src.Value.Table IsNot Nothing Then
                    For Each c As DataColumn In src.Value.Table.Columns
                        text.AppendLine("  [" & src.Key & "." & c.ColumnName & "]")
                    Next
                End If
            Next
            ' FastReport opens its full report designer here; this stub only shows the registered
            ' sources and their columns as read-only [source.column] lines.
            Using f As New Form With {.Text = "Report designer (stand-in)", .Width = 400, .Height = 500}
                f.Controls.Add(New TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Vertical, .Dock = DockStyle.Fill, .Text = text.ToString()})
                Dim closeButton As New Button With {.Text = "Close", .Dock = DockStyle.Bottom, .DialogResult = DialogResult.Cancel}
                f.Controls.Add(closeButton)
                f.CancelButton = closeButton
                f.ShowDialog()
            End Using
        End Sub
    End Class
End Namespace
