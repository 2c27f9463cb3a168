Imports JalreDex

Public Class LabelTests
    Private Shared ReadOnly Template As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Data", "stitek.frx")

    ''' <summary>Starts the program with one group and one article (PLU 12, 99,5 Kč/kg, 10 days, tare 0,25), manual entry on.</summary>
    Friend Shared Function Start(ByVal ui As Ui, Optional ByVal eanType As Integer = 1, Optional ByVal printer As String = "") As mainUI
        ' Seeds group 1 and the one article straight into the database. It also sets the three
        ' template paths, kaPrinter to Karton (so carton labels land in Printed("Karton")) and the
        ' company name printed on labels. eanType goes into eanpref and printer into tiskarna.
        ' printer is spliced into a quoted SQL literal, so it must not contain an apostrophe.
        ui.Exec("insert into skupiny (popis, barva) values ('Maso', '');" &
                "insert into artikly (plu, intid, popis, stitek, eanpref, ean, cena, mj, koefmj, mjz, trvanlivost, slozeni, poznamka1, poznamka2, poznamka3, kalib, kalibhm, vbaleni, barva, ids, sarze, sarzepevna, narozeno, vykrmeno, porazeno, atara, tiskarna) " &
                "values ('12', '77', 'Kuře', '', " & eanType & ", '', 99.5, 'kg', 1, 'kg', 10, '', '', '', '', 0, 0, 0, '', 1, 'S1', 0, 'CZ', 'SK', 'AT', 0.25, '" & printer & "');" &
                "insert into config (cid, cval) values ('baStitek', '" & Template & "'), ('kaStitek', '" & Template & "'), ('paStitek', '" & Template & "'), ('kaPrinter', 'Karton'), ('firma', 'Firma')")
        ' Seeding happens before Show, so the first group list already includes Maso. The main
        ' panel is the single mainUI inside Panel1.
        Dim f As New Form1()
        f.Show()
        Return f.Panel1.Controls.OfType(Of mainUI)().Single()
    End Function

    ''' <summary>Adds an article of group 1 at 1 Kč/kg.</summary>
    Private Shared Sub AddArticle(ByVal ui As Ui, ByVal plu As Integer, ByVal intid As String, ByVal name As String)
        ' Fields not listed keep their column defaults. plu, intid and name are spliced into
        ' quoted literals, so intid and name must not contain an apostrophe; an empty intid is
        ' allowed.
        ui.Exec("insert into artikly (plu, intid, popis, eanpref, cena, mj, koefmj, mjz, trvanlivost, slozeni, barva, ids) values ('" & plu & "', '" & intid & "', '" & name & "', 1, 1, 'kg', 1, 'kg', 1, '', '', 1)")
    End Sub

    ''' <summary>
    ''' The first click opens the first group and the second picks the first article shown, so
    ''' afterwards Kuře is the chosen article, as the first test checks.
    ''' </summary>
    Friend Shared Sub Choose(ByVal p As mainUI)
        CType(p.StatusPanel.Controls(0), Button).PerformClick()
        CType(p.StatusPanel.Controls(0), Button).PerformClick()
    End Sub

    ''' <summary>
    ''' Waits until PanelButts is enabled again so the next step does not race the print. WaitFor
    ''' gives up silently after ten seconds, leaving any failure to the caller's asserts.
    ''' </summary>
    Friend Shared Sub PrintItem(ByVal p As mainUI, ByVal gross As String)
        p.hmotnost.Text = gross
        p.Button1.PerformClick()
        Modals.WaitFor(Function() p.PanelButts.Enabled)
    End Sub

    <Fact>
    Public Sub ItemLabelNeedsArticleThenPrintsWeightPriceEanDatesAndGrowsTotals()
        Using ui As New Ui()
            Dim p = Start(ui, printer:="Etikety")
            ' Without a chosen article, the three print buttons together leave exactly one message
            ' and PanelButts stays enabled.
            p.Button1.PerformClick()
            p.Button2.PerformClick()
            p.Button3.PerformClick()
            Assert.Equal({"Vyberte nejprve položku"}, ui.Messages)
            Assert.True(p.PanelButts.Enabled)
            Choose(p)
            ' Choosing copies batch, the three origins and the tare from the article row into the
            ' form. The tare is shown with a decimal comma.
            Assert.Equal({"Kuře", "S1", "CZ", "SK", "AT", "0,25"}, {p.PolozkaName.Text, p.aSarze.Text, p.aNarozeno.Text, p.Fattened.Text, p.aPorazeno.Text, p.Tare.Text})
            ' Gross 1,5 less tare 0,25 gives net 1,25, and the price is 1,25 × 99,5 = 124,375.
            PrintItem(p, "1,5")
            Dim today = Now.Date
            ' The EAN is 21, then 00120 for PLU 12, then 12437 (the price in hundredths with the
            ' last digit cut), then check digit 7. Odd positions sum to 8 and even positions to 15
            ' × 3 = 45; the total is 53, and 7 brings it to 60. Use-by is the label date plus the
            ' article's 10 days, and the Alibi and CRC fields stay empty with no scale record.
            Assert.Equal("Kuře" & vbLf & "Netto: 1,25 kg  Kusů: 1" & vbLf & "Cena: 124,375 Kč  (99,5 Kč/kg)" & vbLf & "EAN: 2100120124377" & vbLf &
                         "Šarže: S1" & vbLf & "Datum: " & today.ToString() & "  Spotřebujte do: " & today.AddDays(10).ToString() & vbLf &
                         "Narozeno: CZ  Vykrmeno: SK  Poraženo: AT" & vbLf & "Firma, " & vbLf & "Alibi:  CRC: " & vbLf & "S1CZ01" & vbLf & "----" & vbLf,
                         ui.Printed("Etikety"))
            ' One item adds its net 1,25 and one piece to both the carton and the pallet totals.
            Assert.Equal({"1,25", "1,25", "1", "1,25", "1"}, {p.hmnetto.Text, p.hmKart.Text, p.mnKart.Text, p.hmPal.Text, p.mnPal.Text})
            ' Printing an item label leaves no row in stitky.
            Assert.Equal(0L, ui.Exec("select count(*) from stitky"))
        End Using
    End Sub

    <Fact>
    Public Sub SavedBatchAndOriginStayWithArticle()
        Using ui As New Ui()
            Dim p = Start(ui)
            ' These settings are inserted after Start and still take effect at the next print,
            ' which writes the typed batch and origins back to the article row.
            ui.Exec("insert into config (cid, cval) values ('saveSarze', 'A'), ('saveZeme', 'A')")
            Choose(p)
            p.aSarze.Text = "S2" : p.aNarozeno.Text = "PL" : p.Fattened.Text = "DE" : p.aPorazeno.Text = "CZ"
            PrintItem(p, "1")
            Assert.Equal("S2|PL|DE|CZ", ui.Exec("select sarze || '|' || narozeno || '|' || vykrmeno || '|' || porazeno from artikly"))
        End Using
    End Sub

    <Fact>
    Public Sub CartonAndPalletPrintTotalsThenReset()
        Using ui As New Ui()
            Dim p = Start(ui)
            Choose(p)
            PrintItem(p, "1,5")
            ' The second net is 2,25 − 0,25 = 2, so the carton holds 1,25 + 2 = 3,25 kg in 2
            ' pieces. Its price is 3,25 × 99,5 = 323,375, giving EAN 21 00120 32337 with check
            ' digit 4.
            PrintItem(p, "2,25")
            p.Button2.PerformClick()
            Assert.Contains("Netto: 3,25 kg  Kusů: 2" & vbLf & "Cena: 323,375 Kč  (99,5 Kč/kg)" & vbLf & "EAN: 2100120323374", ui.Printed("Karton"))
            p.Button3.PerformClick()
            ' Both item labels and the pallet label go to the default printer, so the pallet label
            ' is the third part between "----" marks. It still totals 3,25 kg, so printing the
            ' carton did not clear the pallet totals.
            Assert.Contains("Netto: 3,25 kg  Kusů: 2", ui.Printed("default").Split({"----"}, StringSplitOptions.None)(2))
            ' Printing the pallet clears both the carton and the pallet totals.
            Assert.Equal({"0", "0", "0", "0"}, {p.hmKart.Text, p.mnKart.Text, p.hmPal.Text, p.mnPal.Text})
        End Using
    End Sub

    <Fact>
    Public Sub ReprintNeedsALabelThenPrintsItAgain()
        Using ui As New Ui()
            Dim p = Start(ui)
            ' Reprint is refused both before and after choosing an article, because no label has
            ' been printed yet.
            p.Button6.PerformClick()
            Choose(p)
            p.Button6.PerformClick()
            Assert.Equal({"Nebyl tištěn žádný štítek", "Nebyl tištěn žádný štítek"}, ui.Messages)
            Assert.Equal(0L, ui.Exec("select count(*) from stitky"))
            PrintItem(p, "1,5")
            p.Button6.PerformClick()
            ' Each label ends with "----" and a line feed, so this split leaves exactly the
            ' printed labels. The reprint must match the first label character for character.
            Dim labels = ui.Printed("default").Split({"----" & vbLf}, StringSplitOptions.RemoveEmptyEntries)
            Assert.Equal(2, labels.Length)
            Assert.Equal(labels(0), labels(1))
        End Using
    End Sub

    <Fact>
    Public Sub FailedPrintsAreReportedKeepCartonTotalsAndAreNotRepeated()
        Using ui As New Ui()
            Dim p = Start(ui)
            ' baPrinter and kaPrinter both name a printer that does not exist, so the item print
            ' and the carton print both fail.
            ui.Exec("insert into config (cid, cval) values ('baPrinter', 'missing/printer'); update config set cval = 'missing/printer' where cid = 'kaPrinter'")
            Choose(p)
            PrintItem(p, "1,5")
            p.Button2.PerformClick()
            ' Each failed print gives one message. The failed item still counts into the carton
            ' totals, and the failed carton leaves them in place.
            Assert.Equal(2, ui.Messages.Count)
            Assert.Equal(0L, ui.Exec("select count(*) from stitky"))
            Assert.Equal({"1,25", "1"}, {p.hmKart.Text, p.mnKart.Text})
            ui.Exec("delete from config where cid = 'baPrinter'; update config set cval = 'Karton' where cid = 'kaPrinter'")
            PrintItem(p, "2,25")
            ' Only the new label's Netto line (2,25 − 0,25 = 2) reaches the default printer, so
            ' the failed item is not sent again.
            Assert.Equal({"Netto: 2 kg  Kusů: 1"}, ui.Printed("default").Split(vbLf(0)).Where(Function(l) l.StartsWith("Netto")))
            p.Button2.PerformClick()
            ' The carton totals the failed item's 1,25 plus the new 2, which is 3,25 kg in 2
            ' pieces.
            Assert.Contains("Netto: 3,25 kg  Kusů: 2", ui.Printed("Karton"))
        End Using
    End Sub

    <Fact>
    Public Sub CopiesDialogCountIsUsedByNextItemLabel()
        Using ui As New Ui()
            Dim p = Start(ui)
            Choose(p)
            ' The action is queued before the click that opens the dialog, and Modals runs it once
            ' the dialog shows. The keys pressed end with NumC twice and then 3, and the count
            ' shown must be 3.
            ui.OnDialog(Of CopyCountDialog)(Sub(d)
                                                d.Num1.PerformClick()
                                                d.Button2.PerformClick()
                                                d.Button1.PerformClick()
                                                d.NumC.PerformClick()
                                                d.NumC.PerformClick()
                                                d.Num3.PerformClick()
                                                d.Button3.PerformClick()
                                            End Sub)
            p.Button12.PerformClick()
            Assert.Equal("3", p.pocetk.Text)
            PrintItem(p, "1")
            ' Splitting on "----" yields one part per label plus the trailing line feed, hence the
            ' −1. One print with a count of 3 gives three labels.
            Assert.Equal(3, ui.Printed("default").Split({"----"}, StringSplitOptions.RemoveEmptyEntries).Length - 1)
        End Using
    End Sub

    <Fact>
    Public Sub KeypadTypesIntoLastBoxAndNetIsGrossLessTare()
        Using ui As New Ui()
            Dim p = Start(ui)
            ' Ui resets mainUI.selectedTB, so with no box focused the keypad types into Tare. Keys
            ' 1 . 5 9 then C leave 1.5 (C removes the last character), and net is 2 − 1,5 = 0,5.
            p.hmotnost.Text = "2"
            p.Num1.PerformClick() : p.NumPoint.PerformClick() : p.Num5.PerformClick() : p.Num9.PerformClick() : p.NumC.PerformClick()
            Assert.Equal({"1.5", "0,5"}, {p.Tare.Text, p.hmnetto.Text})
            ' Focusing a box makes it the keypad target. Button8 opens the klavesnice form, whose
            ' Z key appends to that same box.
            p.aNarozeno.Focus()
            p.Num7.PerformClick()
            Assert.Equal("7", p.aNarozeno.Text)
            p.Button8.PerformClick()
            Dim kb = Application.OpenForms.OfType(Of klavesnice)().Single()
            kb.Controls.Cast(Of Button)().First(Function(b) b.Text = "Z").PerformClick()
            Assert.Equal("7Z", p.aNarozeno.Text)
            kb.Close()
        End Using
    End Sub

    <Fact>
    Public Sub SearchAndPagingListArticlesAndGroupsShownAgainStartAtPage1()
        Using ui As New Ui()
            Dim p = Start(ui)
            ' The 40 added articles plus Kuře make 41 in the first group, enough that
            ' ForwardButton is enabled on its listing.
            For i = 1 To 40
                AddArticle(ui, 100 + i, "", "A" & i)
            Next
            ' The search finds Kuře by its intid 77 and none of the added articles.
            p.hledej.Text = "77"
            p.bSearch.PerformClick()
            Assert.Equal({"Kuře"}, p.StatusPanel.Controls.Cast(Of Control)().Select(Function(b) b.Text))
            p.GroupButton.PerformClick()
            CType(p.StatusPanel.Controls(0), Button).PerformClick()
            Dim first = p.StatusPanel.Controls(0).Text
            Assert.True(p.ForwardButton.Enabled)
            p.ForwardButton.PerformClick()
            Assert.NotEqual(first, p.StatusPanel.Controls(0).Text)
            p.bBack.PerformClick()
            Assert.Equal(first, p.StatusPanel.Controls(0).Text)
            Dim shown As New List(Of String)
            ' Leaving the article pages through GroupButton or bSearch must show the group list
            ' from page 1, with bBack disabled and Maso first.
            For Each back As Button In {p.GroupButton, p.bSearch}
                p.ForwardButton.PerformClick()
                back.PerformClick()
                shown.Add(p.lNadpis.Text & "|" & p.bBack.Enabled & "|" & p.StatusPanel.Controls(0).Text)
                CType(p.StatusPanel.Controls(0), Button).PerformClick()
            Next
            Assert.Empty(ui.Messages)
            Assert.Equal({"Sortiment strana 1 z 1|False|Maso", "Sortiment strana 1 z 1|False|Maso"}, shown)
        End Using
    End Sub

    <Fact>
    Public Sub UseByDateWorksBothWays()
        Using ui As New Ui()
            Dim p = Start(ui)
            Choose(p)
            ' With chDatspo ticked, aDatum is the use-by date and the label date is 10 days
            ' earlier. Unticked, aDatum is the label date and use-by is 10 days later.
            p.aDatum.Value = Now.Date.AddDays(20)
            p.chDatspo.Checked = True
            PrintItem(p, "1")
            Assert.Contains("Datum: " & Now.Date.AddDays(10).ToString() & "  Spotřebujte do: " & Now.Date.AddDays(20).ToString(), ui.Printed("default"))
            p.chDatspo.Checked = False
            PrintItem(p, "1")
            Assert.Contains("Datum: " & Now.Date.AddDays(20).ToString() & "  Spotřebujte do: " & Now.Date.AddDays(30).ToString(), ui.Printed("default"))
            Assert.Equal(Drawing.Color.Red, p.aDatum.CalendarMonthBackground)
        End Using
    End Sub

    <Fact>
    Public Sub ForwardAndBackPageThroughGroupsAndMatches()
        Using ui As New Ui()
            Dim p = Start(ui)
            ' Adds 40 groups, 40 articles whose name and intid start with S, and 40 named N…, so
            ' both the group list and the S matches run past one page.
            For i = 1 To 40
                ui.Exec("insert into skupiny (popis, barva) values ('G" & i & "', '')")
                AddArticle(ui, 100 + i, "S" & i, "S" & i)
                AddArticle(ui, 200 + i, "", "N" & i)
            Next
            ' Collects the distinct first letters of the shown buttons, so a page holding only G
            ' groups or only S articles yields one letter.
            Dim texts = Function() p.StatusPanel.Controls.Cast(Of Control)().Select(Function(b) b.Text.Substring(0, 1)).Distinct()
            ' With the search box empty, bSearch lists the groups. Paging forward shows only G
            ' groups, and going back returns to the page with Maso first.
            p.bSearch.PerformClick()
            p.ForwardButton.PerformClick()
            Assert.Equal({"G"}, texts())
            p.bBack.PerformClick()
            Assert.Equal("Maso", p.StatusPanel.Controls(0).Text)
            p.ForwardButton.PerformClick()
            CType(p.StatusPanel.Controls(0), Button).PerformClick()
            Assert.Equal("Sortiment strana 1 z 1", p.lNadpis.Text)
            ' Searching S must page forward and back through S matches only, and no step may raise
            ' a message.
            p.hledej.Text = "S"
            p.bSearch.PerformClick()
            p.ForwardButton.PerformClick()
            Assert.Equal({"S"}, texts())
            p.bBack.PerformClick()
            Assert.Equal({"S"}, texts())
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub NetFollowsTypedGross()
        Using ui As New Ui()
            Dim p = Start(ui)
            Choose(p)
            ' Net follows the typed gross without a print: 1,5 − 0,25 = 1,25.
            p.hmotnost.Text = "1,5"
            Assert.Equal("1,25", p.hmnetto.Text)
        End Using
    End Sub

    <Fact>
    Public Sub OwnEanIsKeptOnItemCartonAndPallet()
        Using ui As New Ui()
            ' eanType 0 keeps the article's own ean instead of building one.
            Dim p = Start(ui, eanType:=0)
            ui.Exec("update artikly set ean = '8594001234567'")
            Choose(p)
            PrintItem(p, "1,5")
            p.Button2.PerformClick()
            PrintItem(p, "1,5")
            p.Button3.PerformClick()
            ' Two items and the pallet print to the default printer, each with the article's own
            ' EAN. Splitting on that line therefore gives 4 parts, and the carton label goes to
            ' Karton.
            Assert.Equal(3, ui.Printed("default").Split({"EAN: 8594001234567" & vbLf}, StringSplitOptions.None).Length - 1)
            Assert.Contains("EAN: 8594001234567" & vbLf, ui.Printed("Karton"))
        End Using
    End Sub

    <Theory>
    <InlineData(1, "2100120124377")>
    <InlineData(2, "2700120124379")>
    <InlineData(3, "2800120012505")>
    <InlineData(4, "2900120012502")>
    <InlineData(0, "")>
    Public Sub EanOfEachTypeCarriesPriceOrWeightAndCheckDigit(ByVal eanType As Integer, ByVal ean As String)
        Using ui As New Ui()
            Dim p = Start(ui)
            ' GenerateEAN is private, so it is called by reflection with PLU, price per kg, net
            ' weight and type. Type 3 yields 28 00120 01250 5, carrying the weight 1,25 as 01250
            ' grams. Its check sum is 9 + 12 × 3 = 45, and 5 brings it to 50. Types 1 and 2 carry
            ' the price as 12437, and type 0 gives an empty string.
            Dim generate = GetType(mainUI).GetMethod("GenerateEAN", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            Assert.Equal(ean, generate.Invoke(p, New Object() {"12", 99.5, 1.25, eanType}))
        End Using
    End Sub
End Class
