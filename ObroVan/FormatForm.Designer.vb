<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormatForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormatForm))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.gbPageRange = New System.Windows.Forms.GroupBox
        Me.txtPageRangeTo = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtPageRangeFrom = New System.Windows.Forms.TextBox
        Me.rbPageRangeSpecified = New System.Windows.Forms.RadioButton
        Me.rbPageRangeAll = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmbFormat = New System.Windows.Forms.ComboBox
        Me.dsFormats = New System.Data.DataSet
        Me.dtFormat = New System.Data.DataTable
        Me.DataColumn1 = New System.Data.DataColumn
        Me.DataColumn2 = New System.Data.DataColumn
        Me.Panel1.SuspendLayout()
        Me.gbPageRange.SuspendLayout()
        CType(Me.dsFormats, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFormat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnCancel)
        Me.Panel1.Controls.Add(Me.btnOK)
        Me.Panel1.Controls.Add(Me.gbPageRange)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.cmbFormat)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(288, 182)
        Me.Panel1.TabIndex = 0
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(96, 149)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 40
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(15, 149)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 30
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'gbPageRange
        '
        Me.gbPageRange.Controls.Add(Me.txtPageRangeTo)
        Me.gbPageRange.Controls.Add(Me.Label3)
        Me.gbPageRange.Controls.Add(Me.Label2)
        Me.gbPageRange.Controls.Add(Me.txtPageRangeFrom)
        Me.gbPageRange.Controls.Add(Me.rbPageRangeSpecified)
        Me.gbPageRange.Controls.Add(Me.rbPageRangeAll)
        Me.gbPageRange.Location = New System.Drawing.Point(15, 33)
        Me.gbPageRange.Name = "gbPageRange"
        Me.gbPageRange.Size = New System.Drawing.Size(257, 100)
        Me.gbPageRange.TabIndex = 20
        Me.gbPageRange.TabStop = False
        Me.gbPageRange.Text = "Page Range"
        '
        'txtPageRangeTo
        '
        Me.txtPageRangeTo.Enabled = False
        Me.txtPageRangeTo.Location = New System.Drawing.Point(167, 65)
        Me.txtPageRangeTo.Name = "txtPageRangeTo"
        Me.txtPageRangeTo.Size = New System.Drawing.Size(66, 20)
        Me.txtPageRangeTo.TabIndex = 40
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(138, 68)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(23, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "To:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 68)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(33, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "From:"
        '
        'txtPageRangeFrom
        '
        Me.txtPageRangeFrom.Enabled = False
        Me.txtPageRangeFrom.Location = New System.Drawing.Point(45, 65)
        Me.txtPageRangeFrom.Name = "txtPageRangeFrom"
        Me.txtPageRangeFrom.Size = New System.Drawing.Size(66, 20)
        Me.txtPageRangeFrom.TabIndex = 30
        '
        'rbPageRangeSpecified
        '
        Me.rbPageRangeSpecified.AutoSize = True
        Me.rbPageRangeSpecified.Location = New System.Drawing.Point(6, 42)
        Me.rbPageRangeSpecified.Name = "rbPageRangeSpecified"
        Me.rbPageRangeSpecified.Size = New System.Drawing.Size(88, 17)
        Me.rbPageRangeSpecified.TabIndex = 20
        Me.rbPageRangeSpecified.Text = "Page Range:"
        Me.rbPageRangeSpecified.UseVisualStyleBackColor = True
        '
        'rbPageRangeAll
        '
        Me.rbPageRangeAll.AutoSize = True
        Me.rbPageRangeAll.Checked = True
        Me.rbPageRangeAll.Location = New System.Drawing.Point(6, 19)
        Me.rbPageRangeAll.Name = "rbPageRangeAll"
        Me.rbPageRangeAll.Size = New System.Drawing.Size(36, 17)
        Me.rbPageRangeAll.TabIndex = 10
        Me.rbPageRangeAll.TabStop = True
        Me.rbPageRangeAll.Text = "All"
        Me.rbPageRangeAll.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Export Format:"
        '
        'cmbFormat
        '
        Me.cmbFormat.DataSource = Me.dtFormat
        Me.cmbFormat.DisplayMember = "Description"
        Me.cmbFormat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFormat.FormattingEnabled = True
        Me.cmbFormat.Location = New System.Drawing.Point(105, 6)
        Me.cmbFormat.Name = "cmbFormat"
        Me.cmbFormat.Size = New System.Drawing.Size(167, 21)
        Me.cmbFormat.TabIndex = 10
        Me.cmbFormat.ValueMember = "ID"
        '
        'dsFormats
        '
        Me.dsFormats.DataSetName = "Formats"
        Me.dsFormats.Tables.AddRange(New System.Data.DataTable() {Me.dtFormat})
        '
        'dtFormat
        '
        Me.dtFormat.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2})
        Me.dtFormat.TableName = "Format"
        '
        'DataColumn1
        '
        Me.DataColumn1.ColumnName = "ID"
        '
        'DataColumn2
        '
        Me.DataColumn2.ColumnName = "Description"
        '
        'FormatForm
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(288, 182)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormatForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Export Options"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.gbPageRange.ResumeLayout(False)
        Me.gbPageRange.PerformLayout()
        CType(Me.dsFormats, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFormat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbFormat As System.Windows.Forms.ComboBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents gbPageRange As System.Windows.Forms.GroupBox
    Friend WithEvents txtPageRangeTo As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtPageRangeFrom As System.Windows.Forms.TextBox
    Friend WithEvents rbPageRangeSpecified As System.Windows.Forms.RadioButton
    Friend WithEvents rbPageRangeAll As System.Windows.Forms.RadioButton
    Friend WithEvents dsFormats As System.Data.DataSet
    Friend WithEvents dtFormat As System.Data.DataTable
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents DataColumn2 As System.Data.DataColumn
End Class
