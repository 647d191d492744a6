''' <summary>
''' The files that could not be run, with their errors; ProgressForm adds them and shows the list.
''' </summary>
Public Class ErrorForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents lstErrors As New ListView With {.Name = "lstErrors", .View = View.Details, .Dock = DockStyle.Fill, .FullRowSelect = True}
    Friend WithEvents bttnClose As New Button With {.Name = "bttnClose", .Text = "Close", .Dock = DockStyle.Bottom, .DialogResult = DialogResult.OK}

    Public Sub New()
        lstErrors.Columns.Add("File", 300)
        lstErrors.Columns.Add("Error", 200)
        Controls.Add(lstErrors)
        Controls.Add(bttnClose)
        AcceptButton = bttnClose
        ClientSize = New Drawing.Size(520, 240)
        StartPosition = FormStartPosition.CenterParent
        Text = "Errors"
    End Sub

    Public Sub putError(ByVal fileName As String, ByVal message As String)
        lstErrors.Items.Add(New ListViewItem(New String() {fileName, message}))
    End Sub

End Class
