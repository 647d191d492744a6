Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RegistrationForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RegistrationForm))
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmbVersion = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtCompanyName = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.bttnCancel = New System.Windows.Forms.Button
        Me.bttnOk = New System.Windows.Forms.Button
        Me.pictValidated = New System.Windows.Forms.PictureBox
        Me.txtSerialNumber = New System.Windows.Forms.TextBox
        CType(Me.pictValidated, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(13, 45)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(423, 52)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "If you have purchased a license for your version of Logicity, please enter your i" & _
            "nformation here in order to activate your features.  If you wish to use the free" & _
            " version, simply click OK."
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(423, 25)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "Product Registration"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(13, 109)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(84, 13)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Logicity Version:"
        '
        'cmbVersion
        '
        Me.cmbVersion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbVersion.FormattingEnabled = True
        Me.cmbVersion.Items.AddRange(New Object() {"Logicity (Free Version)", "Logicity Professional Version 1.8", "Logicity for Visual Manufacturing Version 1.8"})
        Me.cmbVersion.Location = New System.Drawing.Point(113, 106)
        Me.cmbVersion.Name = "cmbVersion"
        Me.cmbVersion.Size = New System.Drawing.Size(302, 21)
        Me.cmbVersion.TabIndex = 1
        Me.cmbVersion.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(13, 136)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(85, 13)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "Company Name:"
        '
        'txtCompanyName
        '
        Me.txtCompanyName.Enabled = False
        Me.txtCompanyName.Location = New System.Drawing.Point(113, 133)
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.Size = New System.Drawing.Size(302, 20)
        Me.txtCompanyName.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(13, 162)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(76, 13)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = "Serial Number:"
        '
        'bttnCancel
        '
        Me.bttnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bttnCancel.Image = CType(resources.GetObject("bttnCancel.Image"), System.Drawing.Image)
        Me.bttnCancel.Location = New System.Drawing.Point(351, 196)
        Me.bttnCancel.Name = "bttnCancel"
        Me.bttnCancel.Size = New System.Drawing.Size(64, 27)
        Me.bttnCancel.TabIndex = 5
        Me.bttnCancel.Text = "Cancel"
        Me.bttnCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bttnCancel.UseVisualStyleBackColor = True
        '
        'bttnOk
        '
        Me.bttnOk.Image = CType(resources.GetObject("bttnOk.Image"), System.Drawing.Image)
        Me.bttnOk.Location = New System.Drawing.Point(281, 196)
        Me.bttnOk.Name = "bttnOk"
        Me.bttnOk.Size = New System.Drawing.Size(64, 27)
        Me.bttnOk.TabIndex = 4
        Me.bttnOk.Text = "&Ok"
        Me.bttnOk.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bttnOk.UseVisualStyleBackColor = True
        '
        'pictValidated
        '
        Me.pictValidated.Image = CType(resources.GetObject("pictValidated.Image"), System.Drawing.Image)
        Me.pictValidated.Location = New System.Drawing.Point(421, 159)
        Me.pictValidated.Name = "pictValidated"
        Me.pictValidated.Size = New System.Drawing.Size(18, 20)
        Me.pictValidated.TabIndex = 26
        Me.pictValidated.TabStop = False
        Me.pictValidated.Visible = False
        '
        'txtSerialNumber
        '
        Me.txtSerialNumber.Location = New System.Drawing.Point(113, 159)
        Me.txtSerialNumber.Name = "txtSerialNumber"
        Me.txtSerialNumber.Size = New System.Drawing.Size(302, 20)
        Me.txtSerialNumber.TabIndex = 3
        '
        'RegistrationForm
        '
        Me.AcceptButton = Me.bttnOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.bttnCancel
        Me.ClientSize = New System.Drawing.Size(451, 232)
        Me.Controls.Add(Me.txtSerialNumber)
        Me.Controls.Add(Me.pictValidated)
        Me.Controls.Add(Me.bttnOk)
        Me.Controls.Add(Me.bttnCancel)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtCompanyName)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cmbVersion)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RegistrationForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Product Registration"
        CType(Me.pictValidated, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbVersion As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtCompanyName As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents bttnCancel As System.Windows.Forms.Button
    Friend WithEvents bttnOk As System.Windows.Forms.Button
    Friend WithEvents pictValidated As System.Windows.Forms.PictureBox
    Friend WithEvents txtSerialNumber As System.Windows.Forms.TextBox

End Class
