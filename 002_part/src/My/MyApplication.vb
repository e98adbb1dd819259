Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            ' Starts with the default Form1 instance from this part's own namespace.
            Me.MainForm = Global.携帯電話風ブラウザ.Form1
        End Sub
    End Class
End Namespace
