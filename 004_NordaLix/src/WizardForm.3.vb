Partial Public Class WizardForm
    Inherits System.Windows.Forms.Form

End Class
