<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProgressForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ProgressForm))
        Me.progressBar1 = New System.Windows.Forms.ProgressBar()
        Me.bttnCancel = New System.Windows.Forms.Button()
        Me.threadRunReport = New System.ComponentModel.BackgroundWorker()
        Me.lblProcessingFile = New System.Windows.Forms.Label()
        Me.lblProcessingReport = New System.Windows.Forms.Label()
        Me.lblItemsComplete = New System.Windows.Forms.Label()
        Me.bttnError = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'progressBar1
        '
        Me.progressBar1.Location = New System.Drawing.Point(28, 60)
        Me.progressBar1.Margin = New System.Windows.Forms.Padding(4)
        Me.progressBar1.MarqueeAnimationSpeed = 75
        Me.progressBar1.Name = "progressBar1"
        Me.progressBar1.Size = New System.Drawing.Size(323, 28)
        Me.progressBar1.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.progressBar1.TabIndex = 17
        '
        'bttnCancel
        '
        Me.bttnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bttnCancel.Image = CType(resources.GetObject("bttnCancel.Image"), System.Drawing.Image)
        Me.bttnCancel.Location = New System.Drawing.Point(431, 55)
        Me.bttnCancel.Margin = New System.Windows.Forms.Padding(4)
        Me.bttnCancel.Name = "bttnCancel"
        Me.bttnCancel.Size = New System.Drawing.Size(85, 33)
        Me.bttnCancel.TabIndex = 18
        Me.bttnCancel.Text = "Cancel"
        Me.bttnCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bttnCancel.UseVisualStyleBackColor = True
        '
        'threadRunReport
        '
        Me.threadRunReport.WorkerReportsProgress = True
        Me.threadRunReport.WorkerSupportsCancellation = True
        '
        'lblProcessingFile
        '
        Me.lblProcessingFile.AutoSize = True
        Me.lblProcessingFile.BackColor = System.Drawing.Color.Transparent
        Me.lblProcessingFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProcessingFile.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(82, Byte), Integer))
        Me.lblProcessingFile.Location = New System.Drawing.Point(24, 9)
        Me.lblProcessingFile.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblProcessingFile.Name = "lblProcessingFile"
        Me.lblProcessingFile.Size = New System.Drawing.Size(132, 20)
        Me.lblProcessingFile.TabIndex = 26
        Me.lblProcessingFile.Text = "Processing file..."
        '
        'lblProcessingReport
        '
        Me.lblProcessingReport.AutoSize = True
        Me.lblProcessingReport.BackColor = System.Drawing.Color.Transparent
        Me.lblProcessingReport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProcessingReport.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(82, Byte), Integer))
        Me.lblProcessingReport.Location = New System.Drawing.Point(24, 36)
        Me.lblProcessingReport.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblProcessingReport.Name = "lblProcessingReport"
        Me.lblProcessingReport.Size = New System.Drawing.Size(192, 20)
        Me.lblProcessingReport.TabIndex = 27
        Me.lblProcessingReport.Text = "Currently running action:"
        '
        'lblItemsComplete
        '
        Me.lblItemsComplete.AutoSize = True
        Me.lblItemsComplete.Location = New System.Drawing.Point(359, 64)
        Me.lblItemsComplete.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblItemsComplete.Name = "lblItemsComplete"
        Me.lblItemsComplete.Size = New System.Drawing.Size(0, 17)
        Me.lblItemsComplete.TabIndex = 28
        '
        'bttnError
        '
        Me.bttnError.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bttnError.Image = CType(resources.GetObject("bttnError.Image"), System.Drawing.Image)
        Me.bttnError.Location = New System.Drawing.Point(359, 60)
        Me.bttnError.Margin = New System.Windows.Forms.Padding(4)
        Me.bttnError.Name = "bttnError"
        Me.bttnError.Size = New System.Drawing.Size(40, 28)
        Me.bttnError.TabIndex = 29
        Me.bttnError.UseVisualStyleBackColor = True
        Me.bttnError.Visible = False
        '
        'ProgressForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(559, 108)
        Me.Controls.Add(Me.bttnError)
        Me.Controls.Add(Me.lblItemsComplete)
        Me.Controls.Add(Me.lblProcessingReport)
        Me.Controls.Add(Me.lblProcessingFile)
        Me.Controls.Add(Me.bttnCancel)
        Me.Controls.Add(Me.progressBar1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "ProgressForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Logicity"
        Me.TransparencyKey = System.Drawing.Color.Red
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents progressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents bttnCancel As System.Windows.Forms.Button
    Friend WithEvents threadRunReport As System.ComponentModel.BackgroundWorker
    Friend WithEvents lblProcessingFile As System.Windows.Forms.Label
    Friend WithEvents lblProcessingReport As System.Windows.Forms.Label
    Friend WithEvents lblItemsComplete As System.Windows.Forms.Label
    Friend WithEvents bttnError As System.Windows.Forms.Button
End Class
