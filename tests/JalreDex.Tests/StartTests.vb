Imports JalreDex

Public Class StartTests
    Private Shared Function MainPanel(ByVal f As Form1) As mainUI
        ' Returns Nothing when the form shows no main panel, as after an expired trial.
        Return f.Panel1.Controls.OfType(Of mainUI)().SingleOrDefault()
    End Function

    <Fact>
    Public Sub FirstStartWritesTrialAndShowsGroupButtons()
        ' Ui deleted the licence files, so this start writes licence.cry and reports 30 trial days
        ' left.
        Using ui As New Ui(), f As New Form1()
            ui.Exec("insert into skupiny (popis) values ('Maso')")
            f.Show()
            Assert.True(IO.File.Exists(IO.Path.Combine(Application.StartupPath, "licence.cry")))
            Assert.Equal("Trial verze zbývá : 30", f.TSVersion.Text)
            Assert.Equal("Mac adresa: " & Konfigurace.FyMacAddr, f.TSAdapter.Text)
            Assert.Equal("Verze: " & f.ProductVersion, f.TSVer.Text)
            Assert.Equal({"Maso"}, MainPanel(f).StatusPanel.Controls.Cast(Of Control)().Select(Function(b) b.Text))
        End Using
    End Sub

    <Fact>
    Public Sub AgreementIsShownUntilConsentIsStored()
        ' With consent:=False, souhlas is unset, so Show opens the agreement. Ticking and
        ' confirming stores souhlas as True, and the main panel appears.
        Using ui As New Ui(consent:=False), f As New Form1()
            ui.OnDialog(Of Licencniujednani)(Sub(d)
                                                 d.souhlas.Checked = True
                                                 d.Button3.PerformClick()
                                             End Sub)
            f.Show()
            Assert.Equal("True", Konfigurace.getKonf("souhlas"))
            Assert.NotNull(MainPanel(f))
        End Using
    End Sub

    <Fact>
    Public Sub AgreementWithoutTickIsRefused()
        ' Confirming without the tick cancels the dialog and stores nothing.
        Using ui As New Ui(consent:=False), d As New Licencniujednani()
            d.Show()
            d.Button3.PerformClick()
            Assert.Equal(DialogResult.Cancel, d.DialogResult)
            Assert.Equal("", Konfigurace.getKonf("souhlas"))
        End Using
    End Sub

    <Fact>
    Public Sub ExpiredTrialHidesMainPanel()
        Using ui As New Ui(), f As New Form1()
            ' Writes an encrypted trial record started 31 days ago, in seconds since 1970, one day
            ' past the 30-day trial. Answer OK closes the expiry message, after which the menu is
            ' disabled and no main panel is shown.
            Dim started = (Date.UtcNow.AddDays(-31) - New Date(1970, 1, 1)).TotalSeconds
            Call New Simplecrypto().EncrytpLic("trial:" & started)
            ui.Answer = DialogResult.OK
            f.Show()
            Assert.Equal({"Vaše trial verze již vypršela. Prosím kontaktujte svého dodavatele."}, ui.Messages)
            Assert.False(f.ČíselníkyToolStripMenuItem.Enabled)
            Assert.Null(MainPanel(f))
        End Using
    End Sub

    <Fact>
    Public Sub ActivationShowsKeyAndRefusesWrongOne()
        Using ui As New Ui(), f As New Form1()
            f.Show()
            Dim key As String = Nothing
            ' The activation dialog shows a licence key of five groups of four characters, and the
            ' made-up activation key is refused with one message.
            ui.OnDialog(Of Licence)(Sub(d)
                                        key = d.LicenceKeyBox.Text
                                        d.ActivationKeyBox.Text = "0000-0000-0000"
                                        d.Button2.PerformClick()
                                        d.Button3.PerformClick()
                                    End Sub)
            f.AktivaceToolStripMenuItem.PerformClick()
            Assert.Matches("^\w{4}-\w{4}-\w{4}-\w{4}-\w{4}$", key)
            Assert.Equal({"Aktivační klíč není platný."}, ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub AboutAndExitAsk()
        Using ui As New Ui(), f As New Form1()
            f.Show()
            Dim title As String = Nothing
            ui.OnDialog(Of About)(Sub(d)
                                      title = d.LabelProductName.Text
                                      d.OKButton.PerformClick()
                                  End Sub)
            f.OAplikaciToolStripMenuItem.PerformClick()
            Assert.Equal("JalreDex", title)
            ' Answering No to the exit question leaves the form open.
            ui.Answer = DialogResult.No
            f.KonecToolStripMenuItem.PerformClick()
            Assert.Equal({"Opravdu ukončit aplikaci?"}, ui.Messages)
            Assert.True(f.Visible)
        End Using
    End Sub
End Class
