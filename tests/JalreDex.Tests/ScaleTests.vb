Imports JalreDex

''' <summary>JalreDex weighing from the stand-in scale at the far end of COM1.</summary>
Public Class ScaleTests
    ''' <summary>
    ''' Writes the scale state file before the program starts, switches RVstup to N and sets Proto.
    ''' Each name=value setting then becomes a config row; a value is cut at any further "=".
    ''' Finally it starts the program as LabelTests does.
    ''' </summary>
    Private Shared Function Start(ByVal ui As Ui, ByVal proto As Integer, ParamArray settings() As String) As mainUI
        ui.Scale({"protocol=" & proto, "weight=1.25", "stable=1"})
        ui.Exec("update config set cval = 'N' where cid = 'RVstup'; update config set cval = '" & proto & "' where cid = 'Proto';" &
                String.Concat(settings.Select(Function(s) "insert into config (cid, cval) values ('" & s.Split("="c)(0) & "', '" & s.Split("="c)(1) & "');")))
        Return LabelTests.Start(ui)
    End Function

    ''' <summary>
    ''' The weight text is trimmed and has a point and three decimals. The assert reports the last
    ''' values seen when ten seconds pass without a match.
    ''' </summary>
    Private Shared Sub WaitForWeight(ByVal p As mainUI, ByVal weight As String, ByVal stat As String)
        Modals.WaitFor(Function() p.hmotnost.Text.Trim() = weight AndAlso p.vahastat.Text = stat)
        Assert.Equal({weight, stat}, {p.hmotnost.Text.Trim(), p.vahastat.Text})
    End Sub

    <Theory>
    <InlineData(0)>
    <InlineData(1)>
    <InlineData(2)>
    <InlineData(3)>
    <InlineData(4)>
    Public Sub WeightFollowsScaleAndIsPrinted(ByVal proto As Integer)
        Using ui As New Ui()
            Dim p = Start(ui, proto)
            WaitForWeight(p, "1.250", "ST")
            ' Rewriting the state file changes what the program reads next, here an unstable 2.5.
            ui.Scale("protocol=" & proto, "weight=2.5", "stable=0")
            WaitForWeight(p, "2.500", "US")
            LabelTests.Choose(p)
            p.Button1.PerformClick()
            Modals.WaitFor(Function() p.PanelButts.Enabled AndAlso ui.Printed("default") <> "")
            ' The unstable weight still prints: 2,5 − 0,25 = 2,25.
            Assert.Contains("Netto: 2,25 kg", ui.Printed("default"))
        End Using
    End Sub

    <Fact>
    Public Sub TareAndZeroButtonsActOnScale()
        Using ui As New Ui()
            Dim p = Start(ui, 3)
            WaitForWeight(p, "1.250", "ST")
            ' With protocol 3 the tare button is shown. Taring at 1.25 reads 0.000, and a scale
            ' tare of 1.25 on a weight of 2 reads 0.750.
            Assert.True(p.taraButt.Visible)
            p.taraButt.PerformClick()
            WaitForWeight(p, "0.000", "ST")
            ui.Scale("protocol=3", "weight=2", "stable=1", "tare=1.25")
            WaitForWeight(p, "0.750", "ST")
            p.zeroButt.PerformClick()
            WaitForWeight(p, "0.000", "ST")
            ' The zero request shows in the state file as zero=2, the weight at that moment.
            Assert.Contains("zero=2", IO.File.ReadAllText(IO.Path.Combine(ui.ScaleDir, "scale.txt")))
        End Using
    End Sub

    <Fact>
    Public Sub AlibiLabelWaitsForScaleRecordAndPrintsIt()
        Using ui As New Ui()
            ' With WriteAlibi set, the scale writes one tab-separated alibi line. Its fields are
            ' the number, a time stamp starting yyMMddHH, the CRC and the weight reply, and the
            ' label carries the number and the CRC.
            Dim p = Start(ui, 3, "WriteAlibi=A")
            WaitForWeight(p, "1.250", "ST")
            LabelTests.Choose(p)
            p.Button1.PerformClick()
            Modals.WaitFor(Function() p.PanelButts.Enabled AndAlso ui.Printed("default") <> "")
            Dim record = IO.File.ReadAllLines(IO.Path.Combine(ui.ScaleDir, "alibi.txt")).Single().Split(vbTab(0))
            Assert.Equal({"1", "ST,   1.250kg"}, {record(0), record(3)})
            Assert.Equal(Now.ToString("yyMMddHH"), record(1).Substring(0, 8))
            Assert.Contains("Alibi: 1 CRC: " & record(2), ui.Printed("default"))
        End Using
    End Sub

    <Fact>
    Public Sub AlibiReplyCutBeforeItsWeightIsShown()
        Using ui As New Ui()
            Dim p = Start(ui, 3, "WriteAlibi=A")
            WaitForWeight(p, "1.250", "ST")
            ' AlibiInput is private. Setting it makes the next serial data be taken as an alibi
            ' reply, and alibiText shows that reply whole.
            GetType(mainUI).GetField("AlibiInput", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(p, True)
            p.SerialPort.Arrive("#7-abcd")
            Assert.Equal("#7-abcd", p.alibiText.Text)
        End Using
    End Sub

    <Fact>
    Public Sub AutomaticPrintingPrintsEachNewStableLoadOnce()
        Using ui As New Ui()
            ' These settings turn automatic printing on, and a steady load of 1.25 must print
            ' once. The second wait runs its full ten seconds to show that no second label
            ' follows.
            Dim p = Start(ui, 3, "autoTisk=A", "autoTime=1", "autoMin=0,1", "autoProc=0")
            LabelTests.Choose(p)
            WaitForWeight(p, "1.250", "ST")
            Dim labels = Function() ui.Printed("default").Split({"----"}, StringSplitOptions.RemoveEmptyEntries).Length - 1
            Modals.WaitFor(Function() labels() = 1)
            Modals.WaitFor(Function() labels() > 1)
            Assert.Equal(1, labels())
            ' Only after the scale returns to 0 does the same load count as new and print again.
            ui.Scale("protocol=3", "weight=0", "stable=1")
            WaitForWeight(p, "0.000", "ST")
            ui.Scale("protocol=3", "weight=1.25", "stable=1")
            Modals.WaitFor(Function() labels() = 2)
            Assert.Equal(2, labels())
        End Using
    End Sub
End Class
