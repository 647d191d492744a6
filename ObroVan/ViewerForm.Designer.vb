<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ViewerForm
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ViewerForm))
        Me.threadRunReport = New System.ComponentModel.BackgroundWorker
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.tsDropHelp = New System.Windows.Forms.ToolStripDropDownButton
        Me.tsHelpAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.tsProgressBar = New System.Windows.Forms.ToolStripProgressBar
        Me.tsRefresh = New System.Windows.Forms.ToolStripButton
        Me.tsPrint = New System.Windows.Forms.ToolStripButton
        Me.tsExport = New System.Windows.Forms.ToolStripButton
        Me.tsOpenAsPDF = New System.Windows.Forms.ToolStripButton
        Me.tsOpenAsXLS = New System.Windows.Forms.ToolStripButton
        Me.tsSendAsEmail = New System.Windows.Forms.ToolStripButton
        Me.tsSendAsHTMLEmail = New System.Windows.Forms.ToolStripButton
        Me.tsClose = New System.Windows.Forms.ToolStripButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.CrystalReportViewer1 = New CrystalDecisions.Windows.Forms.CrystalReportViewer
        Me.webAdPanel = New System.Windows.Forms.WebBrowser
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip
        Me.btnCloseWebAdPanel = New System.Windows.Forms.ToolStripButton
        Me.sfdExport = New System.Windows.Forms.SaveFileDialog
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'threadRunReport
        '
        Me.threadRunReport.WorkerReportsProgress = True
        Me.threadRunReport.WorkerSupportsCancellation = True
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsDropHelp, Me.tsProgressBar, Me.tsRefresh, Me.tsPrint, Me.tsExport, Me.tsOpenAsPDF, Me.tsOpenAsXLS, Me.tsSendAsEmail, Me.tsSendAsHTMLEmail, Me.tsClose})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(792, 25)
        Me.ToolStrip1.TabIndex = 3
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tsDropHelp
        '
        Me.tsDropHelp.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsDropHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsHelpAbout})
        Me.tsDropHelp.Image = CType(resources.GetObject("tsDropHelp.Image"), System.Drawing.Image)
        Me.tsDropHelp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsDropHelp.Name = "tsDropHelp"
        Me.tsDropHelp.Size = New System.Drawing.Size(57, 22)
        Me.tsDropHelp.Text = "Help"
        '
        'tsHelpAbout
        '
        Me.tsHelpAbout.Name = "tsHelpAbout"
        Me.tsHelpAbout.Size = New System.Drawing.Size(152, 22)
        Me.tsHelpAbout.Text = "About"
        '
        'tsProgressBar
        '
        Me.tsProgressBar.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsProgressBar.MarqueeAnimationSpeed = 75
        Me.tsProgressBar.Name = "tsProgressBar"
        Me.tsProgressBar.Size = New System.Drawing.Size(100, 22)
        Me.tsProgressBar.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        '
        'tsRefresh
        '
        Me.tsRefresh.Image = CType(resources.GetObject("tsRefresh.Image"), System.Drawing.Image)
        Me.tsRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsRefresh.Name = "tsRefresh"
        Me.tsRefresh.Size = New System.Drawing.Size(65, 22)
        Me.tsRefresh.Text = "&Refresh"
        '
        'tsPrint
        '
        Me.tsPrint.Image = CType(resources.GetObject("tsPrint.Image"), System.Drawing.Image)
        Me.tsPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsPrint.Name = "tsPrint"
        Me.tsPrint.Size = New System.Drawing.Size(49, 22)
        Me.tsPrint.Text = "&Print"
        '
        'tsExport
        '
        Me.tsExport.Image = CType(resources.GetObject("tsExport.Image"), System.Drawing.Image)
        Me.tsExport.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsExport.Name = "tsExport"
        Me.tsExport.Size = New System.Drawing.Size(59, 22)
        Me.tsExport.Text = "&Export"
        '
        'tsOpenAsPDF
        '
        Me.tsOpenAsPDF.Image = CType(resources.GetObject("tsOpenAsPDF.Image"), System.Drawing.Image)
        Me.tsOpenAsPDF.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsOpenAsPDF.Name = "tsOpenAsPDF"
        Me.tsOpenAsPDF.Size = New System.Drawing.Size(90, 22)
        Me.tsOpenAsPDF.Text = "Open As &PDF"
        '
        'tsOpenAsXLS
        '
        Me.tsOpenAsXLS.Image = CType(resources.GetObject("tsOpenAsXLS.Image"), System.Drawing.Image)
        Me.tsOpenAsXLS.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsOpenAsXLS.Name = "tsOpenAsXLS"
        Me.tsOpenAsXLS.Size = New System.Drawing.Size(88, 22)
        Me.tsOpenAsXLS.Text = "Open As &XLS"
        '
        'tsSendAsEmail
        '
        Me.tsSendAsEmail.Image = CType(resources.GetObject("tsSendAsEmail.Image"), System.Drawing.Image)
        Me.tsSendAsEmail.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsSendAsEmail.Name = "tsSendAsEmail"
        Me.tsSendAsEmail.Size = New System.Drawing.Size(97, 22)
        Me.tsSendAsEmail.Text = "&Send As E-mail"
        '
        'tsSendAsHTMLEmail
        '
        Me.tsSendAsHTMLEmail.Image = CType(resources.GetObject("tsSendAsHTMLEmail.Image"), System.Drawing.Image)
        Me.tsSendAsHTMLEmail.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsSendAsHTMLEmail.Name = "tsSendAsHTMLEmail"
        Me.tsSendAsHTMLEmail.Size = New System.Drawing.Size(126, 22)
        Me.tsSendAsHTMLEmail.Text = "Send As &HTML E-mail"
        '
        'tsClose
        '
        Me.tsClose.Image = CType(resources.GetObject("tsClose.Image"), System.Drawing.Image)
        Me.tsClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsClose.Name = "tsClose"
        Me.tsClose.Size = New System.Drawing.Size(53, 20)
        Me.tsClose.Text = "Close"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.SplitContainer1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 25)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(792, 548)
        Me.Panel1.TabIndex = 4
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.CrystalReportViewer1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.webAdPanel)
        Me.SplitContainer1.Panel2.Controls.Add(Me.ToolStrip2)
        Me.SplitContainer1.Size = New System.Drawing.Size(792, 548)
        Me.SplitContainer1.SplitterDistance = 647
        Me.SplitContainer1.TabIndex = 3
        Me.SplitContainer1.TabStop = False
        '
        'CrystalReportViewer1
        '
        Me.CrystalReportViewer1.ActiveViewIndex = -1
        Me.CrystalReportViewer1.AutoSize = True
        Me.CrystalReportViewer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CrystalReportViewer1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CrystalReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CrystalReportViewer1.Location = New System.Drawing.Point(0, 0)
        Me.CrystalReportViewer1.Name = "CrystalReportViewer1"
        Me.CrystalReportViewer1.ShowExportButton = False
        Me.CrystalReportViewer1.ShowRefreshButton = False
        Me.CrystalReportViewer1.Size = New System.Drawing.Size(647, 548)
        Me.CrystalReportViewer1.TabIndex = 0
        '
        'webAdPanel
        '
        Me.webAdPanel.AllowNavigation = False
        Me.webAdPanel.AllowWebBrowserDrop = False
        Me.webAdPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.webAdPanel.IsWebBrowserContextMenuEnabled = False
        Me.webAdPanel.Location = New System.Drawing.Point(0, 25)
        Me.webAdPanel.MinimumSize = New System.Drawing.Size(20, 20)
        Me.webAdPanel.Name = "webAdPanel"
        Me.webAdPanel.ScriptErrorsSuppressed = True
        Me.webAdPanel.ScrollBarsEnabled = False
        Me.webAdPanel.Size = New System.Drawing.Size(141, 523)
        Me.webAdPanel.TabIndex = 2
        Me.webAdPanel.WebBrowserShortcutsEnabled = False
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCloseWebAdPanel})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(141, 25)
        Me.ToolStrip2.TabIndex = 1
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'btnCloseWebAdPanel
        '
        Me.btnCloseWebAdPanel.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnCloseWebAdPanel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCloseWebAdPanel.Image = CType(resources.GetObject("btnCloseWebAdPanel.Image"), System.Drawing.Image)
        Me.btnCloseWebAdPanel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCloseWebAdPanel.Name = "btnCloseWebAdPanel"
        Me.btnCloseWebAdPanel.Size = New System.Drawing.Size(23, 22)
        Me.btnCloseWebAdPanel.Text = "Close"
        '
        'ViewerForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(792, 573)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ViewerForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Selroro"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents threadRunReport As System.ComponentModel.BackgroundWorker
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents tsProgressBar As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents tsExport As System.Windows.Forms.ToolStripButton
    Friend WithEvents sfdExport As System.Windows.Forms.SaveFileDialog
    Friend WithEvents tsClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsDropHelp As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tsHelpAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsRefresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents CrystalReportViewer1 As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents webAdPanel As System.Windows.Forms.WebBrowser
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnCloseWebAdPanel As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsOpenAsPDF As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsOpenAsXLS As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsSendAsEmail As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsSendAsHTMLEmail As System.Windows.Forms.ToolStripButton
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
