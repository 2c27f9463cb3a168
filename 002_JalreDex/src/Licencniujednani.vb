' Shows text in RichTextBox1 and lets the user print it, cancel, or confirm agreement through the
' souhlas checkbox. Printing flows from Button2_Click through PreparePrintDocument to
' Print_PrintPage. The text is wrapped in the shared streamToPrint reader just before Print is
' called, and each PrintPage call resumes reading where the previous page stopped. Button3 stores
' "souhlas" as "True" via Konfigurace.setKonf only when the box is checked.
Imports System.Drawing.Printing
Imports System.IO

Public Class Licencniujednani
    ''' <summary>
    ''' Shared state between Button2_Click and Print_PrintPage; it must be set before Print starts,
    ''' because every page reads onward from it.
    ''' </summary>
    Private streamToPrint As StreamReader
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Dim dialog As PrintDialog = New PrintDialog()

        dialog.Document = PreparePrintDocument()

        If dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Copies the printer chosen in the dialog onto the document, so the print goes there
            ' and not to the default printer.
            dialog.Document.PrinterSettings = dialog.PrinterSettings

            Dim byteArray() As [Byte] = System.Text.Encoding.UTF8.GetBytes(RichTextBox1.Text)
            Dim stream As New MemoryStream(byteArray)
            ' The reader is built only after the user picks OK, so cancelling the dialog leaves
            ' the field unchanged.
            streamToPrint = New StreamReader(stream)
            dialog.Document.Print()
        End If
    End Sub

    Private Function PreparePrintDocument() As PrintDocument
        Dim doc As New PrintDocument()
        AddHandler doc.PrintPage, AddressOf Print_PrintPage
        Return doc
    End Function
    Private Sub Print_PrintPage(ByVal sender As Object, ByVal ev As PrintPageEventArgs)
        ' ... prepare data...

        Dim linesPerPage As Single = 0
        Dim xPos As Single
        Dim yPos As Single
        Dim line As String
        Dim textSize As SizeF

        ' ... draw data to page..

        ' Print each line of the file.
        xPos = ev.MarginBounds.Left
        yPos = ev.MarginBounds.Top
        line = Nothing
        textSize = New SizeF()
        ' Despite its name, linesPerPage holds the current vertical position: it starts at the top
        ' margin and grows by each drawn line's measured height.
        linesPerPage = yPos
        Dim f As Font = RichTextBox1.Font

        Do While linesPerPage < ev.MarginBounds.Top + ev.MarginBounds.Size.Height
            line = streamToPrint.ReadLine()
            Dim printFormat As StringFormat = StringFormat.GenericTypographic
            printFormat.Alignment = StringAlignment.Near
            printFormat.LineAlignment = StringAlignment.Near
            printFormat.FormatFlags = StringFormatFlags.LineLimit
            printFormat.Trimming = StringTrimming.Word
            ' Draw text 
            If line Is Nothing Then
                Exit Do
            End If
            ' An empty line becomes a space so that MeasureString returns a real height and blank
            ' lines still move the position down.
            If line.Equals("") Then
                line = " "
            End If
            ' Measuring against the margin width lets long lines wrap: a line that wraps onto two
            ' rows adds two row heights to the position.
            textSize = ev.Graphics.MeasureString(line, f, _
             New SizeF(ev.MarginBounds.Size.Width, ev.MarginBounds.Size.Height), _
             printFormat)
            ev.Graphics.DrawString(line, f, Brushes.Black, _
             New RectangleF(xPos, linesPerPage, ev.MarginBounds.Size.Width, _
             ev.MarginBounds.Size.Height), printFormat)

            linesPerPage += textSize.Height
        Loop

        ' line is still set only when the loop stopped because the page filled, so another
        ' PrintPage call follows; reaching the end of the text stops printing.
        If line IsNot Nothing Then
            ev.HasMorePages = True
        Else
            ev.HasMorePages = False
        End If

    End Sub

    Private Sub Licencniujednani_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        ' If the box is unchecked, the form closes as Cancel and nothing is stored.
        If Not souhlas.Checked Then
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Exit Sub
        End If
        Konfigurace.setKonf("souhlas", "True")
        Me.DialogResult = System.Windows.Forms.DialogResult.OK


    End Sub

    Private Sub RichTextBox1_TextChanged(sender As System.Object, e As System.EventArgs) Handles RichTextBox1.TextChanged

    End Sub
End Class
