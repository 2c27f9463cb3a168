Imports System.IO
Public Class log
    Public Shared Sub WriteLog(messa As String)

        ' The log folder under Form1.AppStartupPath is created on first use; this check sits
        ' outside the Try, so a failure here reaches the caller.
        If Not Directory.Exists(Form1.AppStartupPath & "\log") Then

            Directory.CreateDirectory(Form1.AppStartupPath & "\log")

        End If
        ' Any error while opening or writing the file is caught and ignored.
        Try
            ' Each day's messages are appended to one file, named like log-20260305.txt.
            Dim objWriter As System.IO.StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(Form1.AppStartupPath & "\log" & "\log-" & Now.ToString("yyyyMMdd") & ".txt", True)
            ' Each entry is the current time framed by separator lines, then the message and two
            ' carriage returns.
            objWriter.WriteLine("=============================")
            objWriter.WriteLine(Now.ToString)
            objWriter.WriteLine("=============================")
            objWriter.Write(messa & vbCr & vbCr)
            objWriter.Close()
        Catch ex As Exception

        End Try

    End Sub
End Class
