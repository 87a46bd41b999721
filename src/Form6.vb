''' <summary>
''' Load starts a 2500 ms timer; its first tick stops the timer, hides this form and shows Form2.
''' </summary>
Public Class Form6
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Me.Show()
        Timer1.Stop()
        Me.Hide()
        Form2.Show()
    End Sub

    Private Sub Form6_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Timer1.Interval = 2500
        Timer1.Start()
    End Sub
End Class
