Imports System.IO
Public Class log
    Public Shared Sub WriteLog(messa As String)

        If Not Directory.Exists(Form1.AppStartupPath & "\log") Then

            Directory.CreateDirectory(Form1.AppStartupPath & "\log")

        End If
        Try
            ' Month and day are not zero-padded. For example, month 3 and day 5 end the name in
            ' 35.txt. Each day's messages are appended to one file.
            Dim objWriter As System.IO.StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(Form1.AppStartupPath & "\log" & "\log-" & Now.Year & Now.Month & Now.Day & ".txt", True)
            objWriter.WriteLine("=============================")
            objWriter.WriteLine(Now.ToString)
            objWriter.WriteLine("=============================")
            objWriter.Write(messa & vbCr & vbCr)
            objWriter.Close()
        Catch ex As Exception

        End Try

    End Sub
End Class
