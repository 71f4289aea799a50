Namespace My
    Partial Friend Class MyApplication
        ''' <summary>
        ''' The application framework calls this at startup; the form's default instance becomes the
        ''' main form.
        ''' </summary>
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.SELVEREN.ElmeRixForm
        End Sub
    End Class
End Namespace
