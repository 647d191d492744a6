Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.BellaRo.MainForm
        End Sub

    End Class

End Namespace
