Partial Public Class ParameterRangeMultipleForm
    Inherits System.Windows.Forms.Form

End Class
