Imports System.Text
Imports AlibiPamet

''' <summary>AlibiPamet against the stand-in scale at the far end of its port.</summary>
Public Class ScaleTests
    ''' <summary>
    ''' Gives the lowercase CRC16 over every character of the text, in the same form the alibi file
    ''' and the records list use.
    ''' </summary>
    Private Shared Function Crc(ByVal text As String) As String
        Return crcClass.CalcCRC(Encoding.ASCII.GetBytes(text), text.Length).ToLower()
    End Function

    ''' <summary>Records 1 and 150 as the scale stored them, and record 2 whose text was changed afterwards.</summary>
    Private Shared Function Start(ByVal m As Modals, ByVal ParamArray settings() As String) As SerialPorts
        ' The scale settings are applied before the memory file is written and before the port is
        ' opened.
        m.Scale(settings)
        ' Each line holds a record number, timestamp, stored CRC and text, separated by tabs.
        ' Record 2 keeps the CRC of its old text, so it is the one that should fail the check.
        IO.File.WriteAllLines(IO.Path.Combine(m.ScaleDir, "alibi.txt"), {
            "1" & vbTab & "261215101500" & vbTab & Crc("ST,   1.250kg") & vbTab & "ST,   1.250kg",
            "2" & vbTab & "261215101600" & vbTab & Crc("ST,   2.500kg") & vbTab & "ST,   9.999kg",
            "150" & vbTab & "261215101700" & vbTab & Crc("ST,   0.500kg") & vbTab & "ST,   0.500kg"})
        Dim form As New SerialPorts()
        form.Show()
        ' When no serial port is found, a device path is added so that index 0 exists and the open
        ' button has a port to use.
        If form.SP.Items.Count = 0 Then form.SP.Items.Add("/dev/ttyS0")
        form.SP.SelectedIndex = 0
        form.OpenButt.PerformClick()
        Return form
    End Function

    ''' <summary>Clicks a read button and returns the rows of the records list that opens, then closes it.</summary>
    Private Shared Function Read(ByVal m As Modals, ByVal button As Button) As String()
        Dim rows As String() = Nothing
        ' The handler is set up before the click that starts the read, because the records list
        ' opens only as a result of that click.
        m.OnDialog(Of DataList)(Sub(d)
                                    ' Each row becomes its trimmed subitem texts joined with |, in
                                    ' the form id/time|stored CRC|text|computed CRC|status.
                                    rows = d.ListView1.Items.Cast(Of ListViewItem)().Select(Function(i) String.Join("|", i.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text.Trim()))).ToArray()
                                    d.Button2.PerformClick()
                                End Sub)
        button.PerformClick()
        ' The click can return before the list has been handled, so the test polls until the
        ' handler has filled rows.
        Modals.WaitFor(Function() rows IsNot Nothing)
        Return rows
    End Function

    <Fact>
    Public Sub OpenSendsClockAndCloseStopsReading()
        Using m As New Modals(), form = Start(m, "protocol=3", "clock=-86400")
            ' The scale starts a day behind. Opening the port sends the clock, so the test waits
            ' until the settings file no longer holds the old offset.
            Modals.WaitFor(Function() Not IO.File.ReadAllText(IO.Path.Combine(m.ScaleDir, "scale.txt")).Contains("clock=-86400"))
            Dim clock = IO.File.ReadAllLines(IO.Path.Combine(m.ScaleDir, "scale.txt")).Single(Function(l) l.StartsWith("clock=")).Substring(6)
            ' After the clock is set, the remaining offset must lie within five of zero in either
            ' direction.
            Assert.InRange(Double.Parse(clock, Globalization.CultureInfo.InvariantCulture), -5, 5)
            Assert.True(form.Panel2.Enabled)
            form.CloseButt.PerformClick()
            Assert.False(form.Panel2.Enabled)
            Assert.True(form.OpenButt.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub LastBlockListsRecordsAndMarksChangedText()
        Using m As New Modals(), form = Start(m, "protocol=3")
            ' Record 1's stored and computed CRCs agree, giving OK. Record 2's text was changed,
            ' so the CRC of 9.999 differs from the stored one and gives !!. Record 150 does not
            ' appear in this block.
            Assert.Equal({"#1/261215101500|" & Crc("ST,   1.250kg") & "|ST,   1.250kg|" & Crc("ST,   1.250kg") & "|OK",
                          "#2/261215101600|" & Crc("ST,   2.500kg") & "|ST,   9.999kg|" & Crc("ST,   9.999kg") & "|!!"}, Read(m, form.Button2))
            ' Once the read ends, no Reading window is left open and the port controls are enabled
            ' again.
            Assert.False(Application.OpenForms.OfType(Of Reading)().Any())
            Assert.True(form.Panel2.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ChosenBlockListsItsRecords()
        Using m As New Modals(), form = Start(m, "protocol=3")
            ' Block entry 1 yields record 150, so only its id and timestamp are compared.
            form.idBlok.SelectedIndex = 1
            Assert.Equal({"#150/261215101700"}, Read(m, form.Button3).Select(Function(r) r.Split("|"c)(0)))
        End Using
    End Sub

    <Fact>
    Public Sub FastReadListsWholeMemoryAndReturnsTo9600()
        Using m As New Modals(), form = Start(m, "protocol=3")
            ' The whole memory lists records 1, 2 and 150 in that order, and only record 2 is
            ' marked !!.
            Assert.Equal({"OK", "!!", "OK"}, Read(m, form.Button1).Select(Function(r) r.Split("|"c)(4)))
            ' ComPort is a non-public property, so it is fetched by reflection and its BaudRate is
            ' read through late binding.
            Dim port As Object = GetType(SerialPorts).GetProperty("ComPort", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(form)
            Assert.Equal(9600, port.BaudRate)
        End Using
    End Sub

    <Fact>
    Public Sub TextOutsideAReadShowsInOutput()
        ' With protocol 1 and an unstable weight, the scale sends weight lines unprompted. With no
        ' read running, these lines must reach the output box.
        Using m As New Modals(), form = Start(m, "protocol=1", "weight=2.5", "stable=0")
            Modals.WaitFor(Function() form.output.Text.Contains("US,GS,01,   2.500 kg"))
            Assert.Contains("US,GS,01,   2.500 kg", form.output.Text)
            form.CloseButt.PerformClick()
        End Using
    End Sub

    <Fact>
    Public Sub WeighingStoredByScaleIsListedOk()
        Using m As New Modals(), form = Start(m, "protocol=3", "weight=3.5")
            Dim port As Object = GetType(SerialPorts).GetProperty("ComPort", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(form)
            ' A command written straight to the open port makes the scale store the weight as a
            ' new record, which the output announces as #151.
            port.Write(ChrW(7) & "R" & vbCrLf)
            Modals.WaitFor(Function() form.output.Text.Contains("#151-"))
            form.idBlok.SelectedIndex = 1
            ' Block 1 now holds records 150 and 151, and both must pass the CRC check.
            Assert.Equal({"OK", "OK"}, Read(m, form.Button3).Select(Function(r) r.Split("|"c)(4)))
        End Using
    End Sub

    <Fact>
    Public Sub ChangedProgramIsRefused()
        Dim config = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString())
        ' The path mirrors the per-user application data folder under the config directory that
        ' the child process receives through XDG_CONFIG_HOME.
        Dim cry = IO.Path.Combine(config, "AlibiPamet", "AlibiPamet", GetType(SerialPorts).Assembly.GetName().Version.ToString(), "app.cry")
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(cry))
        ' A Base64 UTF-8 fingerprint that does not match the executable's CRC32 is planted, so the
        ' program must report an error and end.
        IO.File.WriteAllText(cry, Convert.ToBase64String(Encoding.UTF8.GetBytes("00000000")))
        Dim start As New ProcessStartInfo("mono", """" & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "AlibiPamet.exe") & """") With {.UseShellExecute = False}
        start.EnvironmentVariables("XDG_CONFIG_HOME") = config
        Using program = Process.Start(start)
            Try
                ' The program ends only once its message box is answered; Return is sent until it has ended.
                Dim limit = Now.AddSeconds(30)
                While Not program.WaitForExit(500) AndAlso Now < limit
                    Process.Start("xdotool", "search --name ^Chyba$ windowfocus key Return").WaitForExit(5000)
                End While
                Assert.True(program.HasExited)
            Finally
                ' A program still running after the time limit is killed so that it does not
                ' outlive the test.
                If Not program.HasExited Then program.Kill()
            End Try
        End Using
    End Sub

    ''' <summary>Lines as showData hands them on: a long record, a stray one-letter line, a header with a blank line, a "###" marker, a header on the last line.</summary>
    <Fact>
    Public Sub ListTakesLongBlankAndMarkedRecordsAndALastHeader()
        Dim longText = New String("A"c, 300)
        ' Every line after the first starts with a line feed, as left behind when text is split on
        ' carriage returns.
        Dim lines = {"#1/261215101500-" & Crc(longText), vbLf & longText, vbLf & "x", vbLf & "#2/261215101600-abcd", vbLf,
                     vbLf & "#3/261215101700-0000", vbLf & "###", vbLf & "ST", vbLf & "##END", vbLf & "#4/261215101800-1234"}
        Dim rows = Function(d As DataList) d.ListView1.Items.Cast(Of ListViewItem)().Select(Function(i) String.Join("|", i.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text.Trim()))).ToArray()
        Using d As New DataList(lines)
            d.Show()
            ' The 300-character text is kept whole and the stray x line is dropped. A blank line
            ' gives empty text with CRC ffff. The ### marker is skipped, so ST becomes record 3's
            ' text. The header after ##END is not listed.
            Assert.Equal({"#1/261215101500|" & Crc(longText) & "|" & longText & "|" & Crc(longText) & "|OK", "#2/261215101600|abcd||ffff|!!",
                          "#3/261215101700|0000|ST|" & Crc("ST") & "|!!"}, rows(d))
            ' After a filter, rows carry only id, stored CRC and text, without the computed CRC or
            ' status.
            Dim listed = {"#1/261215101500|" & Crc(longText) & "|" & longText, "#2/261215101600|abcd|", "#3/261215101700|0000|ST"}
            d.TextBox1.Text = "/26"
            d.Button1.PerformClick()
            Assert.Equal(listed, rows(d))
            d.TextBox1.Text = ""
            d.Button1.PerformClick()
            Assert.Equal(listed, rows(d))
        End Using
    End Sub

    <Fact>
    Public Sub FilterListsRecordsWhoseIdHoldsTheText()
        Using m As New Modals(), form = Start(m, "protocol=3")
            Dim found As New List(Of String), all = -1
            m.OnDialog(Of DataList)(Sub(d)
                                        ' #1 matches only record 1 and 2/ matches only record 2,
                                        ' so each search adds exactly one id to found.
                                        For Each search As String In {"#1", "2/"}
                                            d.TextBox1.Text = search
                                            d.Button1.PerformClick()
                                            found.AddRange(d.ListView1.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text.Trim()))
                                        Next
                                        d.TextBox1.Text = ""
                                        d.Button1.PerformClick()
                                        all = d.ListView1.Items.Count
                                        d.Button2.PerformClick()
                                    End Sub)
            form.Button2.PerformClick()
            ' all stays at -1 until the handler has run, so it also serves as the completion flag.
            Modals.WaitFor(Function() all >= 0)
            Assert.Equal({"#1/261215101500", "#2/261215101600"}, found)
            Assert.Equal(2, all)
        End Using
    End Sub
End Class
