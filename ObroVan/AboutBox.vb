''' <summary>
''' The program's title, version and description, from its assembly information.
''' </summary>
Public Class AboutBox
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblAbout As New Label With {.Name = "lblAbout", .Dock = DockStyle.Fill, .Padding = New Padding(12)}
    Friend WithEvents bttnOk As New Button With {.Name = "bttnOk", .Text = "OK", .Dock = DockStyle.Bottom, .DialogResult = DialogResult.OK}

    Public Sub New()
        ' The label is added before the button, so WinForms docks the button at the bottom first
        ' and the label fills the rest; added the other way round, the label would take the whole
        ' form and the button would cover its lower edge.
        Controls.Add(lblAbout)
        Controls.Add(bttnOk)
        ' Enter clicks OK, and its DialogResult closes the box when it is shown with ShowDialog.
        AcceptButton = bttnOk
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        ClientSize = New Drawing.Size(360, 160)
        StartPosition = FormStartPosition.CenterParent
    End Sub

    Private Sub AboutBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Text = "About " & My.Application.Info.Title
        lblAbout.Text = My.Application.Info.Title & vbCrLf & "Version " & My.Application.Info.Version.ToString() & vbCrLf & vbCrLf & _
                        My.Application.Info.Description & vbCrLf & My.Application.Info.Copyright
    End Sub

End Class
