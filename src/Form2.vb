Public Class Form2
    ' Starting a level sets dtss, the session's start that the grade file records.
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        dtss = Now
        Me.Hide() : Form1.Show()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        dtss = Now
        Me.Hide() : Form4.Show()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Hide() : Form5.Show()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        End
    End Sub
End Class
