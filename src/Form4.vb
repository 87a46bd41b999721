''' <summary>
''' Level 2: the drill of Form1 under its own title, saved to the level 2 grade file.
''' </summary>
Public Class Form4
    Inherits Form1

    Public Sub New()
        Label1.Text = "分数の足し算レベル２"
    End Sub

    Protected Overrides Sub Button3_Click(sender As Object, e As EventArgs)
        Call seisekil2()
        End
    End Sub
End Class
