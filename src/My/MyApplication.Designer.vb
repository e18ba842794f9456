Namespace My
    Partial Friend Class MyApplication
        ' Form2 is the main window; its menu opens the print window printForm.
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.kaipoj1.Form2
        End Sub
    End Class
End Namespace
