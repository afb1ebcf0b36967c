''' <summary>
''' Closes itself on the first timer tick, after a delay in milliseconds read from
''' LblIntervalloTimer's text when loading.
''' </summary>
Public Class FrmComando

    Private Sub FrmComando_Load(sender As Object, e As EventArgs) Handles Me.Load
        Timer1.Enabled = True
        Timer1.Interval = CInt(Val(LblIntervalloTimer.Text))
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Closing on the first tick means the form shows for exactly one interval.
        Me.Close()
    End Sub

End Class
