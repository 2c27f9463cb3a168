''' <summary>
''' On-screen keyboard: a small non-modal window whose keys type into defTextBox.
''' </summary>
Public Class klavesnice
    Inherits System.Windows.Forms.Form

    Public defTextBox As TextBox

    Public Sub New(Optional ByVal parent As Form = Nothing)
        Me.Owner = parent
        Me.Text = "Klávesnice"
        Me.FormBorderStyle = FormBorderStyle.FixedToolWindow
        Me.ShowInTaskbar = False
        Me.TopMost = True
        ' The grid is 12 columns by 4 rows of 40-pixel cells, plus a 4-pixel margin each side,
        ' which gives 488 by 168.
        Me.ClientSize = New Size(12 * 40 + 8, 4 * 40 + 8)
        Dim rows() As String = {"1234567890", "QWERTZUIOP", "ASDFGHJKL", "YXCVBNM,.-"}
        For r As Integer = 0 To rows.Length - 1
            For c As Integer = 0 To rows(r).Length - 1
                AddKey(rows(r).Substring(c, 1), c, r, 1)
            Next
        Next
        ' Backspace spans columns 10 and 11 to the right of the digits. Space spans columns 9 to
        ' 11 on the third row, after its nine letters.
        AddKey("←", 10, 0, 2)
        AddKey(" ", 9, 2, 3)
    End Sub

    Private Sub AddKey(ByVal key As String, ByVal col As Integer, ByVal row As Integer, ByVal width As Integer)
        Dim b As New Button
        b.Text = key
        b.Location = New Point(4 + col * 40, 4 + row * 40)
        ' Each key is 2 pixels narrower than its cells, which leaves a gap. A three-cell key is
        ' 118 wide.
        b.Size = New Size(width * 40 - 2, 38)
        AddHandler b.Click, AddressOf Key_Click
        Me.Controls.Add(b)
    End Sub

    Private Sub Key_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Keys do nothing until the owner assigns defTextBox.
        If defTextBox Is Nothing Then Exit Sub
        Dim key As String = CType(sender, Button).Text
        ' The action is chosen by the button's label, so every key other than the arrow appends
        ' its text, space included.
        If key = "←" Then
            If defTextBox.Text.Length > 0 Then defTextBox.Text = defTextBox.Text.Substring(0, defTextBox.Text.Length - 1)
        Else
            defTextBox.Text &= key
        End If
    End Sub

    ' Closing only hides the window, so the owner can show it again.
    Private Sub klavesnice_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub
End Class
