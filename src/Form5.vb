''' <summary>
''' Each button hides this form, shows Form3, then calls seisekih_level1 or seisekih_level2
''' respectively; the Load handler is empty.
''' </summary>
Public Class Form5
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Hide() : Form3.Show() : seisekih_level1()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Hide() : Form3.Show() : seisekih_level2()
    End Sub

    Private Sub Form5_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
