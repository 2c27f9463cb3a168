''' <summary>
''' Moves a light-green highlight across four labels, one step per Timer1 tick, so it bounces back
''' and forth (Label1, 2, 3, 4, 3, 2, then repeats). The current step is kept in cnt between ticks.
''' </summary>
Public Class Reading
    ''' <summary>
    ''' cnt is the step to show on the next tick (1 to 6), so the first tick highlights Label1. A
    ''' value outside 1 to 6 matches no case, and cnt would then never advance.
    ''' </summary>
    Private cnt As Integer = 1

    ''' <summary>
    ''' Every case sets all four labels, which clears the previous highlight whichever label held
    ''' it.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Select Case cnt
            Case 1
                Me.Label1.BackColor = Color.LightGreen
                Me.Label2.BackColor = Color.Transparent
                Me.Label3.BackColor = Color.Transparent
                Me.Label4.BackColor = Color.Transparent
                cnt = 2
            Case 2
                Me.Label1.BackColor = Color.Transparent
                Me.Label2.BackColor = Color.LightGreen
                Me.Label3.BackColor = Color.Transparent
                Me.Label4.BackColor = Color.Transparent
                cnt = 3
            Case 3
                Me.Label1.BackColor = Color.Transparent
                Me.Label2.BackColor = Color.Transparent
                Me.Label3.BackColor = Color.LightGreen
                Me.Label4.BackColor = Color.Transparent
                cnt = 4
            Case 4
                Me.Label1.BackColor = Color.Transparent
                Me.Label2.BackColor = Color.Transparent
                Me.Label3.BackColor = Color.Transparent
                Me.Label4.BackColor = Color.LightGreen
                cnt = 5
            ' Steps 5 and 6 reuse Label3 and Label2 for the return sweep, so a full cycle takes
            ' six ticks.
            Case 5
                Me.Label1.BackColor = Color.Transparent
                Me.Label2.BackColor = Color.Transparent
                Me.Label3.BackColor = Color.LightGreen
                Me.Label4.BackColor = Color.Transparent
                cnt = 6
            Case 6
                Me.Label1.BackColor = Color.Transparent
                Me.Label2.BackColor = Color.LightGreen
                Me.Label3.BackColor = Color.Transparent
                Me.Label4.BackColor = Color.Transparent
                cnt = 1
        End Select
    End Sub
End Class
