Namespace My

    ' The application framework starts the program with RBForm as its main form.
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = New RBForm
        End Sub
    End Class

End Namespace
