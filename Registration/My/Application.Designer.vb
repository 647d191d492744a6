Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Registration.RegistrationForm
        End Sub

    End Class

End Namespace
