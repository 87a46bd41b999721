Namespace My
    Partial Friend Class MyApplication
        ' Form6, the splash, is the main form; its timer opens the menu.
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.bunsu_kasan.Form6
        End Sub
    End Class
End Namespace
