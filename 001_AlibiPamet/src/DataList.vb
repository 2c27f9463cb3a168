''' <summary>
''' Shows the text lines passed to the constructor as a list of commands. A line starting with a
''' single "#" is a header, split into two columns at its first "-", and the next line that does not
''' start with "#" is its command. On load, each command also gets a checksum from crcClass and a
''' flag showing whether the checksum matches the header's second part. The search button rebuilds
''' the list without those two columns, filtered or not.
''' </summary>
Public Class DataList
    Dim inData() As String
    ''' <summary>
    ''' The array is kept as given and read again on every load and search; lines starting with "##"
    ''' are ignored in every pass.
    ''' </summary>
    Public Sub New(ByVal data() As String)
        InitializeComponent()
        inData = data
    End Sub
    Private Sub DataList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The inner search moves r itself, so the command line it takes is not visited again as a
        ' possible header.
        For r As Integer = 0 To inData.Length - 1
            Dim tmp As String = inData(r)
            If tmp.Trim().Length > 0 Then
                If Not tmp.Trim().StartsWith("##") Then
                    If tmp.Trim().StartsWith("#") Then
                        ' A limit of two keeps any later dashes in the second part: "#a-1f-2"
                        ' gives header(0) "#a" and header(1) "1f-2".
                        Dim header As String() = tmp.Split(New Char() {"-"c}, 2)
                        Dim searching As Boolean = True
                        Dim markersSkipped As Integer = 0
                        ' A header on the last line, or followed only by "#" lines, lists nothing.
                        Do While searching And r < inData.Length - 1
                            r += 1
                            Dim command As String = inData(r)
                            If Not command.Trim().StartsWith("#") Then
                                ' Line feeds are dropped and each "@@" becomes CR LF before
                                ' hashing, so one stored line can stand for a multi-line command.
                                command = command.Replace(vbLf, "").Replace("@@", vbCrLf)
                                Dim bytes() As Byte = System.Text.ASCIIEncoding.ASCII.GetBytes(command)
                                Dim crc As String = crcClass.CalcCRC(bytes, bytes.Length)
                                ' Only the checksum is lowered, so upper case or spaces in
                                ' header(1) give "!!".
                                ListView1.Items.Add(New ListViewItem(New String() {header(0), header(1), command, crc.ToLower(), CStr(IIf(crc.ToLower() <> header(1), "!!", "OK"))}))
                                searching = False
                            Else
                                If markersSkipped = 0 Then
                                    markersSkipped += 1
                                Else
                                    ' Stepping back over a second "#" line lets the outer loop's
                                    ' own increment land on it, so it is read as the next header.
                                    r = r - 1
                                    searching = False
                                End If
                            End If
                        Loop
                    End If
                End If
            End If
        Next
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ListView1.BeginUpdate()
        ListView1.Items.Clear()

        If (TextBox1.Text.Trim().Length > 0) Then
            For r As Integer = 0 To inData.Length - 1
                Dim tmp As String = inData(r)
                If tmp.Trim().Length > 0 Then
                    If Not tmp.Trim().StartsWith("##") Then
                        If tmp.Trim().StartsWith("#") Then
                            Dim header As String() = tmp.Split(New Char() {"-"c}, 2)
                            ' "#" marker lines after the header are skipped, as on load.
                            Do
                                r += 1
                            Loop While r < inData.Length - 1 AndAlso inData(r).Trim().StartsWith("#")
                            If r >= inData.Length Then Exit For
                            Dim command As String = inData(r)
                            ' The box text may match anywhere in header(0), including its leading
                            ' "#", and the match is case-sensitive.
                            If (header(0).IndexOf(TextBox1.Text) >= 0) Then
                                ListView1.Items.Add(New ListViewItem(New String() {header(0), header(1), command}))
                            End If
                        End If
                    End If
                End If
            Next
        Else
            For r As Integer = 0 To inData.Length - 1
                Dim tmp As String = inData(r)
                If tmp.Trim().Length > 0 Then
                    If Not tmp.Trim().StartsWith("##") Then
                        If tmp.Trim().StartsWith("#") Then
                            Dim header As String() = tmp.Split(New Char() {"-"c}, 2)
                            Dim searching As Boolean = True
                            ' Unlike on load, any number of "#" lines are passed over here before
                            ' the command.
                            Do While searching And r < inData.Length - 1
                                r += 1
                                Dim command As String = inData(r)
                                ' "#" lines before the command are skipped, as on load.
                                If Not command.Trim().StartsWith("#") Then
                                    ListView1.Items.Add(New ListViewItem(New String() {header(0), header(1), command}))
                                    searching = False
                                End If
                            Loop
                        End If
                    End If
                End If
            Next
        End If

        ListView1.EndUpdate()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Setting DialogResult closes the form when it is shown as a dialog and returns Cancel to
        ' the caller.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged

    End Sub
End Class
