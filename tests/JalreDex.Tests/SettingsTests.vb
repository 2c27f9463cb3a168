Imports JalreDex

Public Class SettingsTests
    <Fact>
    Public Sub SettingsOpenWithStoredValuesAndPrintersAndReadBackAsSaved()
        ' The installed printers are read up front so they can be compared with the drop-down
        ' list.
        Dim printers = Drawing.Printing.PrinterSettings.InstalledPrinters.Cast(Of String)().ToArray()
        Using ui As New Ui()
            Using s As New SetUp()
                s.Show()
                ' A fresh database opens with port 1, the first protocol and 250.
                Assert.Equal({1D, 0, 250D}, {s.PortNo.Value, s.Proto.SelectedIndex, s.CasTime.Value})
                Assert.Equal(printers, s.baPrinter.Items.Cast(Of String)())
                s.cFIRMA.Text = "Firma s.r.o." : s.PortNo.Value = 3 : s.Proto.SelectedIndex = 3 : s.ComSpeed.SelectedIndex = 1
                ' autoMin "x" is not a number and reads back as 0.
                s.ChRVstup.Checked = False : s.WriteAlibi.Checked = True : s.autoMin.Text = "x" : s.bastitek.Text = "/tmp/b.frx"
                s.paPrinter.SelectedIndex = printers.Length - 1
                ' Button1 saves the settings and disposes the form.
                s.Button1.PerformClick()
                Assert.True(s.IsDisposed)
            End Using
            Using s As New SetUp()
                s.Show()
                ' Reopening reads every value back; ComSpeed index 1 shows 115200.
                Assert.Equal({"Firma s.r.o.", "3", "3", "115200", "False", "True", "0", "/tmp/b.frx", printers.Last()},
                             {s.cFIRMA.Text, CStr(s.PortNo.Value), CStr(s.Proto.SelectedIndex), s.ComSpeed.Text, CStr(s.ChRVstup.Checked),
                              CStr(s.WriteAlibi.Checked), s.autoMin.Text, s.bastitek.Text, s.paPrinter.Text})
                Dim designer As String = Nothing, closedByButton = False
                ' Two dialogs are answered in order. The first is cancelled through its
                ' DialogResult; in the second, the text of its first control is captured and it is
                ' closed through its CancelButton.
                ui.OnDialog(Of Form)(Sub(d) d.DialogResult = DialogResult.Cancel)
                ui.OnDialog(Of Form)(Sub(d)
                                         designer = d.Controls(0).Text
                                         d.CancelButton?.PerformClick()
                                         closedByButton = d.DialogResult = DialogResult.Cancel
                                         d.Close()
                                     End Sub)
                ' The tab holding MyButton1 is selected first, because PerformClick does nothing
                ' on a button that cannot be selected while hidden.
                CType(s.MyButton1.Parent.Parent, TabControl).SelectedTab = CType(s.MyButton1.Parent, TabPage)
                s.MyButton1.PerformClick()
                Assert.Contains("[stitky.hmot]", designer)
                Assert.True(closedByButton)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub DefinitionWithoutSpacesKeepsEveryField()
        ' Elements without whitespace between them must all still be read. def(0) is the
        ' DEFINITION text, and def(1) holds one name/tag list per Field.
        Dim file = IO.Path.GetTempFileName()
        IO.File.WriteAllText(file, "<Root><DEFINITION>Štítek</DEFINITION><Field><NAME>a</NAME><TAG>b</TAG></Field><Field><NAME>c</NAME><TAG>d</TAG></Field></Root>")
        Dim def = Definitions.getDefinition(file)
        Assert.Equal("Štítek", def(0))
        Assert.Equal({"a|b", "c|d"}, CType(def(1), ArrayList).Cast(Of ArrayList)().Select(Function(i) i(0) & "|" & i(1)))
    End Sub
End Class
