<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.txtEncryptString = New System.Windows.Forms.TextBox
        Me.lblEncryptionCode = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.chkOverride = New System.Windows.Forms.CheckBox
        Me.txtInputFile = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.ofdInput = New System.Windows.Forms.OpenFileDialog
        Me.btnBrowseInput = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtOutputFile = New System.Windows.Forms.TextBox
        Me.btnOutputBrowse = New System.Windows.Forms.Button
        Me.sfdOutput = New System.Windows.Forms.SaveFileDialog
        Me.bttnOk = New System.Windows.Forms.Button
        Me.bttnCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'txtEncryptString
        '
        Me.txtEncryptString.Enabled = False
        Me.txtEncryptString.Location = New System.Drawing.Point(104, 85)
        Me.txtEncryptString.Name = "txtEncryptString"
        Me.txtEncryptString.Size = New System.Drawing.Size(246, 20)
        Me.txtEncryptString.TabIndex = 2
        '
        'lblEncryptionCode
        '
        Me.lblEncryptionCode.AutoSize = True
        Me.lblEncryptionCode.Location = New System.Drawing.Point(13, 88)
        Me.lblEncryptionCode.Name = "lblEncryptionCode"
        Me.lblEncryptionCode.Size = New System.Drawing.Size(88, 13)
        Me.lblEncryptionCode.TabIndex = 3
        Me.lblEncryptionCode.Text = "Encryption Code:"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(422, 32)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "BellaRo"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(13, 41)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(421, 41)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "This application allows you to encrypt Crystal Report files. For a user to be abl" & _
            "e to open an encrypted file, the Encryption Code has to match their registered C" & _
            "ompany Name."
        '
        'chkOverride
        '
        Me.chkOverride.AutoSize = True
        Me.chkOverride.Location = New System.Drawing.Point(356, 87)
        Me.chkOverride.Name = "chkOverride"
        Me.chkOverride.Size = New System.Drawing.Size(66, 17)
        Me.chkOverride.TabIndex = 17
        Me.chkOverride.Text = "Override"
        Me.chkOverride.UseVisualStyleBackColor = True
        '
        'txtInputFile
        '
        Me.txtInputFile.Location = New System.Drawing.Point(104, 111)
        Me.txtInputFile.Name = "txtInputFile"
        Me.txtInputFile.ReadOnly = True
        Me.txtInputFile.Size = New System.Drawing.Size(246, 20)
        Me.txtInputFile.TabIndex = 18
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(13, 114)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 13)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Input File:"
        '
        'ofdInput
        '
        Me.ofdInput.Filter = "Crystal Report Files|*.rpt"
        '
        'btnBrowseInput
        '
        Me.btnBrowseInput.Location = New System.Drawing.Point(356, 111)
        Me.btnBrowseInput.Name = "btnBrowseInput"
        Me.btnBrowseInput.Size = New System.Drawing.Size(25, 20)
        Me.btnBrowseInput.TabIndex = 20
        Me.btnBrowseInput.Text = "..."
        Me.btnBrowseInput.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(13, 140)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 13)
        Me.Label4.TabIndex = 21
        Me.Label4.Text = "Output File: "
        '
        'txtOutputFile
        '
        Me.txtOutputFile.Location = New System.Drawing.Point(104, 137)
        Me.txtOutputFile.Name = "txtOutputFile"
        Me.txtOutputFile.ReadOnly = True
        Me.txtOutputFile.Size = New System.Drawing.Size(246, 20)
        Me.txtOutputFile.TabIndex = 22
        '
        'btnOutputBrowse
        '
        Me.btnOutputBrowse.Location = New System.Drawing.Point(356, 136)
        Me.btnOutputBrowse.Name = "btnOutputBrowse"
        Me.btnOutputBrowse.Size = New System.Drawing.Size(25, 20)
        Me.btnOutputBrowse.TabIndex = 23
        Me.btnOutputBrowse.Text = "..."
        Me.btnOutputBrowse.UseVisualStyleBackColor = True
        '
        'sfdOutput
        '
        Me.sfdOutput.DefaultExt = "ert"
        Me.sfdOutput.Filter = "Encrypted Report Files|*.ert"
        '
        'bttnOk
        '
        Me.bttnOk.Image = CType(resources.GetObject("bttnOk.Image"), System.Drawing.Image)
        Me.bttnOk.Location = New System.Drawing.Point(288, 172)
        Me.bttnOk.Name = "bttnOk"
        Me.bttnOk.Size = New System.Drawing.Size(64, 27)
        Me.bttnOk.TabIndex = 24
        Me.bttnOk.Text = "&Ok"
        Me.bttnOk.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bttnOk.UseVisualStyleBackColor = True
        '
        'bttnCancel
        '
        Me.bttnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bttnCancel.Image = CType(resources.GetObject("bttnCancel.Image"), System.Drawing.Image)
        Me.bttnCancel.Location = New System.Drawing.Point(358, 172)
        Me.bttnCancel.Name = "bttnCancel"
        Me.bttnCancel.Size = New System.Drawing.Size(64, 27)
        Me.bttnCancel.TabIndex = 25
        Me.bttnCancel.Text = "Cancel"
        Me.bttnCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bttnCancel.UseVisualStyleBackColor = True
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(437, 211)
        Me.Controls.Add(Me.bttnOk)
        Me.Controls.Add(Me.bttnCancel)
        Me.Controls.Add(Me.btnOutputBrowse)
        Me.Controls.Add(Me.txtOutputFile)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.btnBrowseInput)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtInputFile)
        Me.Controls.Add(Me.chkOverride)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblEncryptionCode)
        Me.Controls.Add(Me.txtEncryptString)
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BellaRo"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtEncryptString As System.Windows.Forms.TextBox
    Friend WithEvents lblEncryptionCode As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents chkOverride As System.Windows.Forms.CheckBox
    Friend WithEvents txtInputFile As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ofdInput As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnBrowseInput As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtOutputFile As System.Windows.Forms.TextBox
    Friend WithEvents btnOutputBrowse As System.Windows.Forms.Button
    Friend WithEvents sfdOutput As System.Windows.Forms.SaveFileDialog
    Friend WithEvents bttnOk As System.Windows.Forms.Button
    Friend WithEvents bttnCancel As System.Windows.Forms.Button

End Class
