Public Class Form3
    ''' <summary>
    ''' Closing rather than hiding gives a fresh Form3 next time, since seisekih_level1/2 add the
    ''' columns each time they fill it.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close() : Form2.Show()
    End Sub
End Class
