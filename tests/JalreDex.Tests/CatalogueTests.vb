Imports JalreDex

Public Class CatalogueTests
    <Fact>
    Public Sub GroupsAreAddedRenamedColouredAndDeleted()
        ' The main form is shown first so that its menu items can open each dialog.
        Using ui As New Ui(), f As New Form1()
            f.Show()
            ui.OnDialog(Of skupiny)(Sub(d)
                                        ' Each pass clicks add, types a name and saves, which
                                        ' creates Maso and then Uzeniny.
                                        For Each name In {"Maso", "Uzeniny"}
                                            d.AddButton.PerformClick()
                                            d.popis.Text = name
                                            d.bsave.PerformClick()
                                        Next
                                        d.popis.Text = "Uzeniny 2"
                                        d.bsave.PerformClick()
                                        d.ListBox1.SelectedIndex = 0
                                        d.popis.Text = "Drůbež"
                                        ' The colour is typed as a number and must come back
                                        ' unchanged from the barva column.
                                        d.ebuttcol.Text = "-65536"
                                        d.bsave.PerformClick()
                                        d.ListBox1.SelectedIndex = 1
                                        ' Deleting the second group leaves only the first, so the
                                        ' query returns a single popis|barva pair.
                                        d.bdele.PerformClick()
                                        d.Button4.PerformClick()
                                    End Sub)
            f.SkupinyToolStripMenuItem.PerformClick()
            ' group_concat joins every remaining group, so any leftover row would show up in this
            ' string.
            Assert.Equal("Drůbež|-65536", ui.Exec("select group_concat(popis || '|' || barva) from skupiny"))
        End Using
    End Sub

    <Fact>
    Public Sub ArticleNeedsGroupThenPluAndNameAndIsSavedEditedDeleted()
        Using ui As New Ui(), f As New Form1()
            f.Show()
            ' The answer is OK here because the only message expected is the notice about missing
            ' groups.
            ui.Answer = DialogResult.OK
            Dim listOpen = False
            ui.OnDialog(Of cenik)(Sub(c)
                ' Adding an article with no groups defined gives that notice. The price list must
                ' stay open instead of opening the article dialog.
                c.Button2.PerformClick()
                listOpen = c.Visible
                c.Button4.PerformClick()
            End Sub)
            f.CeníkToolStripMenuItem.PerformClick()
            Assert.Equal({"Nadefinujte prosím nějaké skupiny"}, ui.Messages)
            Assert.True(listOpen)

            ui.Messages.Clear()
            ' From here on the delete confirmation is answered Yes, so the article is really
            ' removed.
            ui.Answer = DialogResult.Yes
            ' Two groups are inserted so that index 1 of the group box is Drůbež.
            ui.Exec("insert into skupiny (popis) values ('Maso'); insert into skupiny (popis) values ('Drůbež')")
            Dim loaded As String = Nothing, listed As String = Nothing
            ui.OnDialog(Of cenik)(Sub(c)
                                      c.Button2.PerformClick()
                                      ' The first row is selected and edited. The listed values
                                      ' are read after that edit dialog has closed.
                                      c.ListView1.Items(0).Selected = True
                                      c.Button1.PerformClick()
                                      ' With the first subitem skipped, the row reads PLU,
                                      ' internal number, name, group, price and unit.
                                      listed = String.Join("|", c.ListView1.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem)().Skip(1).Select(Function(s) s.Text))
                                      c.ListView1.Items(0).Selected = True
                                      c.Button3.PerformClick()
                                      c.Button4.PerformClick()
                                  End Sub)
            ui.OnDialog(Of artikly)(Sub(a)
                                        ' Saving the empty form must fail on the missing PLU. With
                                        ' PLU set, it must then fail on the missing name, so the
                                        ' two messages arrive in that order.
                                        a.bsave.PerformClick()
                                        a.plu.Text = "1234"
                                        a.bsave.PerformClick()
                                        a.popis.Text = "Kuře"
                                        a.skupina.SelectedIndex = 1
                                        a.typean.SelectedIndex = 2
                                        ' Price and tare are typed with a decimal comma and must
                                        ' come back unchanged as text.
                                        a.intcislo.Text = "77" : a.cena.Text = "99,5" : a.mj.Text = "kg" : a.koef.Text = "1" : a.zmj.Text = "kg"
                                        a.trvanl.Text = "14" : a.sarze.Text = "S1" : a.aNarozeno.Text = "CZ" : a.aTara.Text = "0,25"
                                        ' The last installed printer is chosen, which is the same
                                        ' one the assertion looks up.
                                        a.myPrinter.SelectedIndex = a.myPrinter.Items.Count - 1
                                        a.stitek.Text = "/tmp/a.frx"
                                        a.bsave.PerformClick()
                                    End Sub)
            ui.OnDialog(Of artikly)(Sub(a)
                                        ' The values are read as the edit dialog opens, so they
                                        ' show what the first save stored.
                                        loaded = String.Join("|", a.plu.Text, a.popis.Text, a.skupina.Text, a.cena.Text, a.trvanl.Text, a.sarze.Text, a.aNarozeno.Text, a.aTara.Text, a.myPrinter.Text, a.stitek.Text)
                                        a.popis.Text = "Kuře celé"
                                        a.bsave.PerformClick()
                                    End Sub)
            f.CeníkToolStripMenuItem.PerformClick()
            ' Three messages arrive in order: missing PLU, missing name, then the delete
            ' confirmation.
            Assert.Equal({"EAN ID musí být vyplněno", "Popis musí být vyplněn", "Opravdu chcete položku smazat?"}, ui.Messages)
            Dim printer = Drawing.Printing.PrinterSettings.InstalledPrinters.Cast(Of String)().Last()
            Assert.Equal("1234|Kuře|Drůbež|99,5|14|S1|CZ|0,25|" & printer & "|/tmp/a.frx", loaded)
            Assert.Equal("1234|77|Kuře celé|Drůbež|99,5|kg", listed)
            Assert.Equal(0L, ui.Exec("select count(*) from artikly"))
        End Using
    End Sub

    <Fact>
    Public Sub ArticleWithoutPriceOpensAgainAndUnsavedOneStaysOpen()
        Using ui As New Ui(), f As New Form1()
            f.Show()
            ui.Exec("insert into skupiny (popis) values ('Maso')")
            Dim values As String = Nothing, kept = False
            ui.OnDialog(Of cenik)(Sub(c)
                                      ' Two articles are added, the first row is edited, and one
                                      ' more is added whose save fails.
                                      c.Button2.PerformClick()
                                      c.Button2.PerformClick()
                                      c.ListView1.Items(0).Selected = True
                                      c.Button1.PerformClick()
                                      c.Button2.PerformClick()
                                      c.Button4.PerformClick()
                                  End Sub)
            ui.OnDialog(Of artikly)(Sub(a)
                                        ' Price and coefficient are left empty, yet the save must
                                        ' still succeed.
                                        a.plu.Text = "1" : a.popis.Text = "Kuře" : a.cena.Text = "" : a.koef.Text = ""
                                        a.bsave.PerformClick()
                                    End Sub)
            ui.OnDialog(Of artikly)(Sub(a)
                                        a.plu.Text = "2" : a.popis.Text = "Vepřové"
                                        a.bsave.PerformClick()
                                    End Sub)
            ui.OnDialog(Of artikly)(Sub(a)
                                        ' Neither saved article was given a price, coefficient or
                                        ' shelf life, so whichever row is first reloads all three
                                        ' as 0.
                                        values = a.cena.Text & "|" & a.koef.Text & "|" & a.trvanl.Text
                                        a.Button4.PerformClick()
                                    End Sub)
            ui.OnDialog(Of artikly)(Sub(a)
                                        a.plu.Text = "3" : a.popis.Text = "Hovězí"
                                        ' A save run under WithoutDatabase must fail and leave
                                        ' DialogResult at None, so the form stays open with its
                                        ' input.
                                        Ui.WithoutDatabase(Sub() a.bsave.PerformClick())
                                        kept = a.DialogResult = DialogResult.None
                                        a.Button4.PerformClick()
                                    End Sub)
            f.CeníkToolStripMenuItem.PerformClick()
            Assert.Equal("0|0|0", values)
            Assert.True(kept)
            ' Only the first two saves count, so the failed third leaves two articles.
            Assert.Equal(2L, ui.Exec("select count(*) from artikly"))
        End Using
    End Sub

    <Fact>
    Public Sub KeyboardTypesIntoPluBeforeAnyBoxIsEntered()
        Using ui As New Ui(), f As New Form1()
            f.Show()
            ui.Exec("insert into skupiny (popis) values ('Maso')")
            Dim typed As String = Nothing
            ui.OnDialog(Of cenik)(Sub(c)
                c.Button2.PerformClick()
                c.Button4.PerformClick()
            End Sub)
            ui.OnDialog(Of artikly)(Sub(a)
                ' Button2 opens the on-screen keyboard, which is found as the single open
                ' klavesnice form.
                a.Button2.PerformClick()
                ' Pressing 7 before any text box has had focus must type into the PLU box.
                Application.OpenForms.OfType(Of klavesnice)().Single().Controls.OfType(Of Button)().First(Function(b) b.Text = "7").PerformClick()
                typed = a.plu.Text
                a.Button4.PerformClick()
            End Sub)
            f.CeníkToolStripMenuItem.PerformClick()
            Assert.Equal("7", typed)
        End Using
    End Sub

    <Fact>
    Public Sub ListsClosedWithKonecGiveTheMainWindowBack()
        Using ui As New Ui(), f As New Form1()
            f.Show()
            ui.OnDialog(Of cenik)(Sub(c) c.Button4.PerformClick())
            f.CeníkToolStripMenuItem.PerformClick()
            ui.OnDialog(Of adresar)(Sub(a) a.Button4.PerformClick())
            f.AdresářToolStripMenuItem.PerformClick()
            ui.OnDialog(Of MeasureUnitsForm)(Sub(m) m.Button4.PerformClick())
            f.MěrnéJednotkyToolStripMenuItem.PerformClick()
            ' Closing each of the three lists with its Konec button must leave the main window
            ' enabled.
            Assert.True(f.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub AddressIsCheckedSavedReopenedSearchedAndDeleted()
        Using ui As New Ui(), f As New Form1()
            f.Show()
            Dim fields As String() = Nothing, found = -1, notFound = -1
            ui.OnDialog(Of adresar)(Sub(a)
                                        ' The address is added, the first row is edited, searched
                                        ' for and then deleted, with the two adresaradd handlers
                                        ' matching the add and the edit in turn.
                                        a.Button2.PerformClick()
                                        a.ListView1.Items(0).Selected = True
                                        a.Button1.PerformClick()
                                        ' Search ignores case: lowercase brno finds the record
                                        ' saved as Brno, xyz finds nothing, and an empty search
                                        ' lists everything again.
                                        a.seachBox.Text = "brno" : a.sButton.PerformClick() : found = a.ListView1.Items.Count
                                        a.seachBox.Text = "xyz" : a.sButton.PerformClick() : notFound = a.ListView1.Items.Count
                                        a.seachBox.Text = "" : a.sButton.PerformClick()
                                        a.ListView1.Items(0).Selected = True
                                        ' Deleting the only record must leave the adresar table
                                        ' empty.
                                        a.Button3.PerformClick()
                                        a.Button4.PerformClick()
                                    End Sub)
            ui.OnDialog(Of adresaradd)(Sub(d)
                                           ' Saving the empty form gives one message that lists
                                           ' every missing field on its own CRLF-ended line,
                                           ' ending with the customer-type rule.
                                           d.Button1.PerformClick()
                                           d.eICO.Text = "1" : d.eDIC.Text = "2" : d.eJmeno.Text = "Novák" : d.eAdresa.Text = "Brno"
                                           ' Ticking supplier meets the customer-type rule for
                                           ' this record.
                                           d.eDodavatel.Checked = True : d.ePoznamka.Text = "p" : d.eKontOsoba.Text = "k" : d.eCisloU.Text = "u"
                                           d.eTel.Text = "t1" : d.eTel2.Text = "t2" : d.eEmail.Text = "e" : d.eDodaci.Text = "d"
                                           d.Button1.PerformClick()
                                       End Sub)
            ui.OnDialog(Of adresaradd)(Sub(d)
                                           ' The fields are read as the edit dialog opens, so they
                                           ' show what the save stored, in the order of the
                                           ' expected array.
                                           fields = {d.eICO.Text, d.eDIC.Text, d.eJmeno.Text, d.eAdresa.Text, d.ePoznamka.Text, d.eKontOsoba.Text, d.eCisloU.Text, d.eTel.Text, d.eTel2.Text, d.eEmail.Text, d.eDodaci.Text}
                                           d.Button1.PerformClick()
                                       End Sub)
            f.AdresářToolStripMenuItem.PerformClick()
            Assert.Equal("IČO musí být vyplněno" & vbCrLf & "DIČ musí být vyplněno" & vbCrLf & "Jméno (firma) musí být vyplněno" & vbCrLf &
                         "Adresa musí být vyplněna" & vbCrLf & "Vyberte alespoň jeden typ zákazníka (dodavatel, odběratel)" & vbCrLf, ui.Messages(0))
            Assert.Equal({"1", "2", "Novák", "Brno", "p", "k", "u", "t1", "t2", "e", "d"}, fields)
            Assert.Equal({1, 0}, {found, notFound})
            Assert.Equal(0L, ui.Exec("select count(*) from adresar"))
        End Using
    End Sub

    <Fact>
    Public Sub AddressWithoutNoteIsFoundAndUnsavedOneStaysOpen()
        Using ui As New Ui(), f As New Form1()
            f.Show()
            ' The row is inserted directly with only these columns set, and it must still be found
            ' by its address.
            ui.Exec("insert into adresar (ico, dic, firma, adresa, typ, platce, cena, sleva) values ('1', '2', 'Novák', 'Brno', 0, 0, 0, 0)")
            Dim found = -1, kept = False
            ui.OnDialog(Of adresar)(Sub(a)
                                        a.seachBox.Text = "brno" : a.sButton.PerformClick() : found = a.ListView1.Items.Count
                                        a.Button2.PerformClick()
                                        a.Button4.PerformClick()
                                    End Sub)
            ui.OnDialog(Of adresaradd)(Sub(d)
                                           ' Here the other customer type is ticked, so the form
                                           ' is complete apart from the failing save.
                                           d.eICO.Text = "3" : d.eDIC.Text = "4" : d.eJmeno.Text = "Dvořák" : d.eAdresa.Text = "Praha" : d.eOdberatel.Checked = True
                                           ' A save under WithoutDatabase must keep the dialog
                                           ' open, with DialogResult still None.
                                           Ui.WithoutDatabase(Sub() d.Button1.PerformClick())
                                           kept = d.DialogResult = DialogResult.None
                                           d.Button4.PerformClick()
                                       End Sub)
            f.AdresářToolStripMenuItem.PerformClick()
            Assert.Equal(1, found)
            Assert.True(kept)
        End Using
    End Sub

    <Fact>
    Public Sub UnitsAreAddedEditedDeleted()
        Using ui As New Ui(), f As New Form1()
            f.Show()
            Dim listed As String = Nothing
            ui.OnDialog(Of MeasureUnitsForm)(Sub(m)
                                                 ' The form adds a unit, edits the first row, then
                                                 ' adds again, and the three mjadd handlers match
                                                 ' these steps in turn.
                                                 m.Button2.PerformClick()
                                                 m.ListView1.Items(0).Selected = True
                                                 m.Button1.PerformClick()
                                                 m.Button2.PerformClick()
                                                 listed = String.Join("|", m.ListView1.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text & "=" & i.SubItems(1).Text))
                                                 m.ListView1.Items(0).Selected = True
                                                 ' Deleting the first row, kg, leaves only ks in the
                                                 ' mj table.
                                                 m.Button3.PerformClick()
                                                 m.Button4.PerformClick()
                                             End Sub)
            ui.OnDialog(Of mjadd)(Sub(d)
                d.aIdmj.Text = "kg"
                d.aPopis.Text = "kilo"
                d.Button1.PerformClick()
            End Sub)
            ui.OnDialog(Of mjadd)(Sub(d)
                ' The edit keeps idmj and appends gram to the loaded kilo, so the row reads
                ' kg=kilogram.
                d.aPopis.Text = d.aPopis.Text & "gram"
                d.Button1.PerformClick()
            End Sub)
            ui.OnDialog(Of mjadd)(Sub(d)
                d.aIdmj.Text = "ks"
                d.aPopis.Text = "kus"
                d.Button1.PerformClick()
            End Sub)
            f.MěrnéJednotkyToolStripMenuItem.PerformClick()
            Assert.Equal("kg=kilogram|ks=kus", listed)
            Assert.Equal("ks", ui.Exec("select group_concat(idmj) from mj"))
        End Using
    End Sub

    <Fact>
    Public Sub ScalesNeedDescriptionAndAreAddedEditedDeleted()
        Using ui As New Ui(), f As New Form1()
            f.Show()
            Dim listed As String = Nothing
            ui.OnDialog(Of Vahy)(Sub(v)
                                     v.Button2.PerformClick()
                                     v.ListView1.Items(0).Selected = True
                                     v.Button1.PerformClick()
                                     ' With the first subitem skipped, the row shows description,
                                     ' port number and protocol index.
                                     listed = String.Join("|", v.ListView1.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem)().Skip(1).Select(Function(s) s.Text))
                                     v.ListView1.Items(0).Selected = True
                                     v.Button3.PerformClick()
                                     v.Button4.PerformClick()
                                 End Sub)
            Dim kept = False
            ui.OnDialog(Of VahyAdd)(Sub(d)
                                        ' The first save, with no description, gives the first
                                        ' message. The second, under WithoutDatabase, fails and
                                        ' keeps the dialog open. The third saves.
                                        d.Button1.PerformClick()
                                        ' Port 3 and protocol index 1 are what the list shows
                                        ' after the description.
                                        d.aPopis.Text = "Váha 1" : d.ComPortUpDown.Value = 3 : d.sProto.SelectedIndex = 1
                                        Ui.WithoutDatabase(Sub() d.Button1.PerformClick())
                                        kept = d.DialogResult = DialogResult.None
                                        d.Button1.PerformClick()
                                    End Sub)
            ui.OnDialog(Of VahyAdd)(Sub(d)
                ' The edit appends A to the loaded description, which gives Váha 1A in the list.
                d.aPopis.Text &= "A"
                d.Button1.PerformClick()
            End Sub)
            f.VáhyToolStripMenuItem1.PerformClick()
            Assert.Equal("Popis musí být vyplněn", ui.Messages.First())
            ' The last message is the delete confirmation, after which the vahy table must be
            ' empty.
            Assert.Equal("Opravdu položku smazat ?", ui.Messages.Last())
            Assert.True(kept)
            Assert.Equal("Váha 1A|3|1", listed)
            Assert.Equal(0L, ui.Exec("select count(*) from vahy"))
        End Using
    End Sub
End Class
