''' <summary>
''' Licence dialog that shows a licence key built from a key file and Konfigurace.FyMacAddr, derives
''' the matching activation code from that key, and activates the program when the user enters it.
''' Licence_Load must run first because it fills both key and act, which the copy and activate
''' buttons then use.
''' </summary>
Public Class Licence

    Dim key As String = ""
    Dim act As String = ""

    Private Sub Licence_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim cc As Simplecrypto = New Simplecrypto
        Dim A, B, L, rawKey As String
        Dim lk As Double
        ' Interleaves four 2-character pieces of the key file with three 4-character pieces of the
        ' FyMacAddr string into 20 characters, so the key file needs at least 8 and that string at
        ' least 12 characters.
        rawKey = cc.GetKeyFile.Trim.Substring(0, 2) & _
            Konfigurace.FyMacAddr.ToString.Substring(0, 4) & _
            cc.GetKeyFile.Trim.Substring(2, 2) & _
            Konfigurace.FyMacAddr.ToString.Substring(4, 4) & _
            cc.GetKeyFile.Trim.Substring(4, 2) & _
            Konfigurace.FyMacAddr.ToString.Substring(8, 4) & _
            cc.GetKeyFile.Trim.Substring(6, 2)

        key = rawKey.Substring(0, 4) & "-" & rawKey.Substring(4, 4) & "-" & _
            rawKey.Substring(8, 4) & "-" & rawKey.Substring(12, 4) & "-" & _
            rawKey.Substring(16)
        LicenceKeyBox.Text = key

        A = key.Replace("-", "").Substring(0, 8)
        B = key.Replace("-", "").Substring(8, 12)

        lk = B.Length / 2

        Dim bi As ArrayList = New ArrayList
        For p As Integer = 0 To B.Length - 2 Step 2
            bi.Add(Convert.ToByte(B.Substring(p, 2), 16))
        Next
        Dim ai As ArrayList = New ArrayList
        For p As Integer = 0 To A.Length - 1 Step 1
            ai.Add(Convert.ToByte(A.Substring(p, 1), 16))
        Next

        L = ""
        For p As Integer = 0 To bi.Count - 1
            ' Each byte from a digit pair of B is XORed with one hex digit of A and written in hex
            ' without zero padding, so 0x0A Xor 0x03 gives just "9" and L can be 6 to 12
            ' characters long.
            L &= Convert.ToString(bi(p) Xor ai(p), 16)
        Next

        act = (L.Substring(0, 4) & "-" & L.Substring(4, 4) & "-" & L.Substring(8)).ToUpper
        Label3.Text = act

    End Sub



    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Clipboard.SetText(LicenceKeyBox.Text)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Compares case-sensitively with the uppercased, dash-grouped code built in Licence_Load,
        ' after trimming surrounding spaces.
        If ActivationKeyBox.Text.Trim = act Then

            Dim cc As Simplecrypto = New Simplecrypto
            cc.EncrytpLic("full" & ":" & Konfigurace.FyMacAddr.ToString)

            MsgBox("Program byl aktivován a je potřeba jej znovu spustit", MsgBoxStyle.Information, "Licence")
            Application.Restart()
        Else
            MsgBox("Aktivační klíč není platný.", MsgBoxStyle.Critical, "Licence")
        End If
    End Sub
End Class
