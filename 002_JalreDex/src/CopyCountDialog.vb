''' <summary>
''' Collects a count from on-screen keys and keeps it only as the text of pocetk, which setPocKopii
''' reads and writes. Digit keys append a digit only when the resulting number stays below 999. Plus
''' and minus step the value, and a clear key deletes the last character. Empty text is read as 1
''' both by the property and by the step buttons.
''' </summary>
Public Class CopyCountDialog
    Public Property setPocKopii() As Integer
        Get
            ' Reading the property also writes "1" back into an empty box, so the dialog's display
            ' changes as a side effect.
            If pocetk.Text = "" Then
                pocetk.Text = "1"
            End If
            Return CInt(pocetk.Text)
        End Get
        Set(value As Integer)
            pocetk.Text = CStr(value)
        End Set
    End Property
    Private Sub Num1_Click(sender As Object, e As EventArgs) Handles Num1.Click
        ' The candidate number is tested before appending. With "99", pressing 1 gives 991 and is
        ' accepted, but pressing 9 gives 999 and is refused, so typed entry tops out at 998.
        If CInt(pocetk.Text & "1") < 999 Then
            pocetk.Text = pocetk.Text & "1"
        End If
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If pocetk.Text = "" Then
            pocetk.Text = "1"
        End If
        ' Decrement stops at 1. Empty text is first set to "1" so that CInt never parses an empty
        ' string.
        If CInt(pocetk.Text) > 1 Then
            pocetk.Text = CStr(CInt(pocetk.Text) - 1)
        End If
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If pocetk.Text = "" Then
            pocetk.Text = "1"
        End If
        ' Unlike typing, stepping up can reach 999.
        If CInt(pocetk.Text) < 999 Then
            pocetk.Text = CStr(CInt(pocetk.Text) + 1)
        End If
    End Sub
    Private Sub Num2_Click(sender As Object, e As EventArgs) Handles Num2.Click
        If CInt(pocetk.Text & "2") < 999 Then
            pocetk.Text = pocetk.Text & "2"
        End If
    End Sub
    Private Sub Num3_Click(sender As Object, e As EventArgs) Handles Num3.Click
        If CInt(pocetk.Text & "3") < 999 Then
            pocetk.Text = pocetk.Text & "3"
        End If
    End Sub
    Private Sub Num4_Click(sender As Object, e As EventArgs) Handles Num4.Click
        If CInt(pocetk.Text & "4") < 999 Then
            pocetk.Text = pocetk.Text & "4"
        End If
    End Sub
    Private Sub Num5_Click(sender As Object, e As EventArgs) Handles Num5.Click
        If CInt(pocetk.Text & "5") < 999 Then
            pocetk.Text = pocetk.Text & "5"
        End If
    End Sub
    Private Sub Num6_Click(sender As Object, e As EventArgs) Handles Num6.Click
        If CInt(pocetk.Text & "6") < 999 Then
            pocetk.Text = pocetk.Text & "6"
        End If
    End Sub
    Private Sub Num7_Click(sender As Object, e As EventArgs) Handles Num7.Click
        If CInt(pocetk.Text & "7") < 999 Then
            pocetk.Text = pocetk.Text & "7"
        End If
    End Sub
    Private Sub Num8_Click(sender As Object, e As EventArgs) Handles Num8.Click
        If CInt(pocetk.Text & "8") < 999 Then
            pocetk.Text = pocetk.Text & "8"
        End If
    End Sub
    Private Sub Num9_Click(sender As Object, e As EventArgs) Handles Num9.Click
        If CInt(pocetk.Text & "9") < 999 Then
            pocetk.Text = pocetk.Text & "9"
        End If
    End Sub
    Private Sub Num0_Click(sender As Object, e As EventArgs) Handles Num0.Click
        ' On empty text this produces "0". A later 5 gives "05", which CInt reads as 5.
        If CInt(pocetk.Text & "0") < 999 Then
            pocetk.Text = pocetk.Text & "0"
        End If
    End Sub
    Private Sub NumC_Click(sender As Object, e As EventArgs) Handles NumC.Click
        ' A single remaining character becomes empty text rather than "0".
        If pocetk.Text.Length > 1 Then
            pocetk.Text = pocetk.Text.Substring(0, pocetk.Text.Length - 1)
        Else
            pocetk.Text = ""
        End If
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Setting DialogResult closes a form shown with ShowDialog and reports OK to the caller.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
