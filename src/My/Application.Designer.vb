Namespace My
    ' The compiler's My.Application for WindowsForms starts the program; this part names the main form.
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.QuizButtons.Form1
        End Sub
    End Class
End Namespace
