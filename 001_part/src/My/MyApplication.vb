Namespace My

    Partial Friend Class MyApplication

        Public Sub New()
            ' Changes held in My.Settings are saved automatically at shutdown.
            Me.SaveMySettingsOnExit = True
        End Sub

        Protected Overrides Sub OnCreateMainForm()
            ' Starts the application with this part's default Form1 instance.
            Me.MainForm = Global.携帯電話指導用ブラウザ.Form1
        End Sub
    End Class
End Namespace
