' Main window: on load it reads settings through Konfigurace, shows trial or full-version status
' and the MAC address in the status strip, and stops early if the trial has run out. Otherwise it
' requires the license agreement to have been accepted, then places a mainUI panel inside Panel1
' and maximizes if configured. The menu items open modal dialogs. Closing asks for confirmation
' unless ShowExit was cleared for a restart.
Imports System.Drawing.Drawing2D


Public Class Form1

    ''' <summary>
    ''' Returns the StartPath field, which is captured from Application.StartupPath when the form
    ''' instance is created.
    ''' </summary>
    ReadOnly Property AppStartupPath()
        Get
            Return StartPath
        End Get
    End Property

#Region "Menu handling"

    ''' <summary>
    ''' Each menu handler opens its form with ShowDialog, so the handler returns only after that
    ''' dialog closes.
    ''' </summary>
    Private Sub AdresářToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AdresářToolStripMenuItem.Click
        Dim adr As New adresar(False)
        adr.ShowDialog()
    End Sub

    Private Sub CeníkToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CeníkToolStripMenuItem.Click
        Dim cen As New cenik(False)
        cen.ShowDialog()
    End Sub

    Private Sub MěrnéJednotkyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MěrnéJednotkyToolStripMenuItem.Click

        Dim munit As New MeasureUnitsForm()
        munit.ShowDialog()
    End Sub
#End Region
    ''' <summary>
    ''' While True, FormClosing asks the user to confirm. The setup handler sets it to False before
    ''' Application.Restart so the restart closes the window without the prompt.
    ''' </summary>
    Private ShowExit As Boolean = True
    Private StartPath = Application.StartupPath
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If ShowExit = True Then
            ' Answering No cancels the close. Answering Yes ends the message loop and exits the
            ' application.
            If MsgBox("Opravdu ukončit aplikaci?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Konec") = MsgBoxResult.No Then
                e.Cancel = True
            Else
                Try
                    Application.ExitThread()
                Catch ex As Exception

                End Try
                Me.Dispose()
                Application.Exit()

            End If
        End If
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim startinfo As New Konfigurace
        If startinfo.isTrial Then

            ' Remaining days are TrialPeriod minus TrialDays. For example, 30 minus 30 gives 0,
            ' which is below 1, so the trial is expired. Exit Sub then skips the agreement check,
            ' the mainUI panel and the maximize setting, and leaves the Číselníky menu disabled.
            If (startinfo.TrialPeriod - startinfo.TrialDays) < 1 Then
                TSVersion.Text = "Trial verze vypršela."
                MsgBox("Vaše trial verze již vypršela. Prosím kontaktujte svého dodavatele.", MsgBoxStyle.Exclamation, "TRIAL")
                ČíselníkyToolStripMenuItem.Enabled = False
                Exit Sub
            End If
        Else
            If startinfo.FyMacAddr = startinfo.MacAddr Then

            End If
        End If
        If startinfo.isTrial Then
            ' With 30 minus 29 the label reads "Trial verze zbývá : 1".
            TSVersion.Text = "Trial verze zbývá : " & (startinfo.TrialPeriod - startinfo.TrialDays)
        Else
            TSVersion.Text = "Plná verze"
            AktivaceToolStripMenuItem.Enabled = False

        End If
        TSAdapter.Text = "Mac adresa: " & startinfo.FyMacAddr
        TSVer.Text = "Verze: " + Application.ProductVersion


        ' Only the exact string "True" counts as accepted. Any other stored value shows the
        ' agreement dialog, and any result except OK ends the process through End.
        If Konfigurace.getKonf("souhlas") <> "True" Then
            Dim ji As New Licencniujednani
            Dim jires As DialogResult
            jires = ji.ShowDialog
            If jires <> Windows.Forms.DialogResult.OK Then
                MsgBox("Je potřeba potvrdit licenční ujednání, aby bylo možno program užívat.", MsgBoxStyle.Critical, "Chyba")
                Application.ExitThread()
                Me.Dispose()
                Application.Exit()
                End
            End If
        End If


        Dim pan As New mainUI
        pan.Top = 0 : pan.Left = 5
        ' The panel sits 5 pixels in from the left and is 5 pixels smaller than Panel1. Anchoring
        ' it on all four sides makes it resize along with Panel1.
        pan.Width = Panel1.Width - 5
        pan.Height = Panel1.Height - 5
        pan.Anchor = AnchorStyles.Bottom + AnchorStyles.Top + AnchorStyles.Left + AnchorStyles.Right
        Panel1.Controls.Add(pan)
        ' The value "A" for runMax starts the window maximized.
        If Konfigurace.getKonf("runMax") = "A" Then
            Me.WindowState = FormWindowState.Maximized
        End If
    End Sub

    Private Sub Form1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try

            ' Alpha values of 80 and 40 out of 255 make both gradient colors mostly transparent.
            Dim cb1 As Color = Color.FromArgb(80, Color.Teal)
            Dim cb2 As Color = Color.FromArgb(40, Color.PowderBlue)

            ' An empty ClientRectangle, as when the window is minimized, makes the brush
            ' constructor throw. The Catch absorbs this, so that paint is simply skipped.
            Dim brush As New LinearGradientBrush(ClientRectangle, cb1, cb2, LinearGradientMode.BackwardDiagonal)
            e.Graphics.FillRectangle(brush, ClientRectangle)

            brush.Dispose()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub VáhyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VáhyToolStripMenuItem.Click
        ' After SetUp closes, the application restarts so that Form1_Load reads the changed
        ' configuration again.
        Dim setup As New SetUp
        setup.ShowDialog()
        Try
            ShowExit = False
            Application.Restart()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub VáhyToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VáhyToolStripMenuItem1.Click
        Dim cen As New Vahy
        cen.ShowDialog()
    End Sub

    Private Sub SkupinyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SkupinyToolStripMenuItem.Click
        Dim skp As New skupiny
        skp.ShowDialog()
    End Sub

    Private Sub AktivaceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AktivaceToolStripMenuItem.Click
        Dim licbox As New Licence

        licbox.ShowDialog()
    End Sub

    Private Sub KonecToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KonecToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub OAplikaciToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OAplikaciToolStripMenuItem.Click
        Dim ab As New About
        ab.ShowDialog()
        ' The About form is disposed as soon as its dialog closes.
        ab.Dispose()
    End Sub

    Private Sub LicenčníPodmínkyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LicenčníPodmínkyToolStripMenuItem.Click
        ' Shows the same agreement dialog that Form1_Load requires on first run.
        Dim ji As New Licencniujednani
        Dim jires As DialogResult
        jires = ji.ShowDialog
        If jires <> Windows.Forms.DialogResult.OK Then
        End If
    End Sub
End Class
