<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.bttnNew = New System.Windows.Forms.ToolStripButton()
        Me.bttnOpen = New System.Windows.Forms.ToolStripButton()
        Me.bttnSave = New System.Windows.Forms.ToolStripButton()
        Me.bttnSaveAs = New System.Windows.Forms.ToolStripButton()
        Me.bttnExecuteRRD = New System.Windows.Forms.ToolStripButton()
        Me.bttnSetPassword = New System.Windows.Forms.ToolStripButton()
        Me.bttnEncrypt = New System.Windows.Forms.ToolStripButton()
        Me.WorkspaceModeDropDownButton = New System.Windows.Forms.ToolStripDropDownButton()
        Me.bttnWorkspaceModeDetails = New System.Windows.Forms.ToolStripMenuItem()
        Me.bttnWorkspaceModeLargeIcons = New System.Windows.Forms.ToolStripMenuItem()
        Me.bttnWorkspaceModeSmallIcons = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.bttnHelpContents = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.bttnHelpDebug = New System.Windows.Forms.ToolStripMenuItem()
        Me.bttnHelpAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.bttnSchedule = New System.Windows.Forms.ToolStripButton()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.bttnMoveDown = New System.Windows.Forms.Button()
        Me.bttnMoveUp = New System.Windows.Forms.Button()
        Me.bttnRemoveAction = New System.Windows.Forms.Button()
        Me.bttnEditAction = New System.Windows.Forms.Button()
        Me.bttnAddAction = New System.Windows.Forms.Button()
        Me.listView1 = New System.Windows.Forms.ListView()
        Me.imageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuItemFileNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuItemFileOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.menuItemFileSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuItemFileSaveAs = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.menuItemFileExecute = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.menuItemFileExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuItemEditAddAction = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuItemEditEditAction = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuItemEditRemoveAction = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.menuItemEditMoveUp = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuItemEditMoveDown = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparatorProFeatures = New System.Windows.Forms.ToolStripSeparator()
        Me.menuItemEditSetPassword = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuItemEditEncrypt = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuItemEditWorkspaceMode = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuItemEditWorkspaceModeDetails = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuItemEditWorkspaceModeLargeIcons = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuItemEditWorkspaceModeSmallIcons = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.menuItemEditSchedule = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuItemHelpContents = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.menuItemHelpWriteDebug = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuItemHelpAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.bttnNew, Me.bttnOpen, Me.bttnSave, Me.bttnSaveAs, Me.bttnExecuteRRD, Me.bttnSetPassword, Me.bttnEncrypt, Me.WorkspaceModeDropDownButton, Me.ToolStripDropDownButton1, Me.bttnSchedule})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(766, 25)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'bttnNew
        '
        Me.bttnNew.Image = CType(resources.GetObject("bttnNew.Image"), System.Drawing.Image)
        Me.bttnNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bttnNew.Name = "bttnNew"
        Me.bttnNew.Size = New System.Drawing.Size(48, 22)
        Me.bttnNew.Text = "&New"
        '
        'bttnOpen
        '
        Me.bttnOpen.Image = CType(resources.GetObject("bttnOpen.Image"), System.Drawing.Image)
        Me.bttnOpen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bttnOpen.Name = "bttnOpen"
        Me.bttnOpen.Size = New System.Drawing.Size(53, 22)
        Me.bttnOpen.Text = "&Open"
        '
        'bttnSave
        '
        Me.bttnSave.Enabled = False
        Me.bttnSave.Image = CType(resources.GetObject("bttnSave.Image"), System.Drawing.Image)
        Me.bttnSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bttnSave.Name = "bttnSave"
        Me.bttnSave.Size = New System.Drawing.Size(51, 22)
        Me.bttnSave.Text = "&Save"
        '
        'bttnSaveAs
        '
        Me.bttnSaveAs.Enabled = False
        Me.bttnSaveAs.Image = CType(resources.GetObject("bttnSaveAs.Image"), System.Drawing.Image)
        Me.bttnSaveAs.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bttnSaveAs.Name = "bttnSaveAs"
        Me.bttnSaveAs.Size = New System.Drawing.Size(66, 22)
        Me.bttnSaveAs.Text = "Save &As"
        '
        'bttnExecuteRRD
        '
        Me.bttnExecuteRRD.Enabled = False
        Me.bttnExecuteRRD.Image = CType(resources.GetObject("bttnExecuteRRD.Image"), System.Drawing.Image)
        Me.bttnExecuteRRD.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bttnExecuteRRD.Name = "bttnExecuteRRD"
        Me.bttnExecuteRRD.Size = New System.Drawing.Size(90, 22)
        Me.bttnExecuteRRD.Text = "E&xecute RRD"
        '
        'bttnSetPassword
        '
        Me.bttnSetPassword.CheckOnClick = True
        Me.bttnSetPassword.Enabled = False
        Me.bttnSetPassword.Image = CType(resources.GetObject("bttnSetPassword.Image"), System.Drawing.Image)
        Me.bttnSetPassword.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bttnSetPassword.Name = "bttnSetPassword"
        Me.bttnSetPassword.Size = New System.Drawing.Size(92, 22)
        Me.bttnSetPassword.Text = "Set &Password"
        '
        'bttnEncrypt
        '
        Me.bttnEncrypt.CheckOnClick = True
        Me.bttnEncrypt.Enabled = False
        Me.bttnEncrypt.Image = CType(resources.GetObject("bttnEncrypt.Image"), System.Drawing.Image)
        Me.bttnEncrypt.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bttnEncrypt.Name = "bttnEncrypt"
        Me.bttnEncrypt.Size = New System.Drawing.Size(64, 22)
        Me.bttnEncrypt.Text = "&Encrypt"
        '
        'WorkspaceModeDropDownButton
        '
        Me.WorkspaceModeDropDownButton.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.bttnWorkspaceModeDetails, Me.bttnWorkspaceModeLargeIcons, Me.bttnWorkspaceModeSmallIcons})
        Me.WorkspaceModeDropDownButton.Enabled = False
        Me.WorkspaceModeDropDownButton.Image = CType(resources.GetObject("WorkspaceModeDropDownButton.Image"), System.Drawing.Image)
        Me.WorkspaceModeDropDownButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.WorkspaceModeDropDownButton.Name = "WorkspaceModeDropDownButton"
        Me.WorkspaceModeDropDownButton.Size = New System.Drawing.Size(118, 22)
        Me.WorkspaceModeDropDownButton.Text = "Workspace Mode"
        '
        'bttnWorkspaceModeDetails
        '
        Me.bttnWorkspaceModeDetails.Name = "bttnWorkspaceModeDetails"
        Me.bttnWorkspaceModeDetails.Size = New System.Drawing.Size(141, 22)
        Me.bttnWorkspaceModeDetails.Text = "Details"
        '
        'bttnWorkspaceModeLargeIcons
        '
        Me.bttnWorkspaceModeLargeIcons.Name = "bttnWorkspaceModeLargeIcons"
        Me.bttnWorkspaceModeLargeIcons.Size = New System.Drawing.Size(141, 22)
        Me.bttnWorkspaceModeLargeIcons.Text = "Large Icons"
        '
        'bttnWorkspaceModeSmallIcons
        '
        Me.bttnWorkspaceModeSmallIcons.Name = "bttnWorkspaceModeSmallIcons"
        Me.bttnWorkspaceModeSmallIcons.Size = New System.Drawing.Size(141, 22)
        Me.bttnWorkspaceModeSmallIcons.Text = "Small Icons"
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.bttnHelpContents, Me.ToolStripSeparator7, Me.bttnHelpDebug, Me.bttnHelpAbout})
        Me.ToolStripDropDownButton1.Image = CType(resources.GetObject("ToolStripDropDownButton1.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(57, 22)
        Me.ToolStripDropDownButton1.Text = "&Help"
        '
        'bttnHelpContents
        '
        Me.bttnHelpContents.Image = CType(resources.GetObject("bttnHelpContents.Image"), System.Drawing.Image)
        Me.bttnHelpContents.Name = "bttnHelpContents"
        Me.bttnHelpContents.Size = New System.Drawing.Size(200, 22)
        Me.bttnHelpContents.Text = "Contents"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(197, 6)
        '
        'bttnHelpDebug
        '
        Me.bttnHelpDebug.Name = "bttnHelpDebug"
        Me.bttnHelpDebug.Size = New System.Drawing.Size(200, 22)
        Me.bttnHelpDebug.Text = "Write Debug Unload File"
        '
        'bttnHelpAbout
        '
        Me.bttnHelpAbout.Name = "bttnHelpAbout"
        Me.bttnHelpAbout.Size = New System.Drawing.Size(200, 22)
        Me.bttnHelpAbout.Text = "About"
        '
        'bttnSchedule
        '
        Me.bttnSchedule.Enabled = False
        Me.bttnSchedule.Image = CType(resources.GetObject("bttnSchedule.Image"), System.Drawing.Image)
        Me.bttnSchedule.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bttnSchedule.Name = "bttnSchedule"
        Me.bttnSchedule.Size = New System.Drawing.Size(70, 22)
        Me.bttnSchedule.Text = "Schedule"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 401)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(766, 22)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.IsSplitterFixed = True
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 49)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.bttnMoveDown)
        Me.SplitContainer1.Panel1.Controls.Add(Me.bttnMoveUp)
        Me.SplitContainer1.Panel1.Controls.Add(Me.bttnRemoveAction)
        Me.SplitContainer1.Panel1.Controls.Add(Me.bttnEditAction)
        Me.SplitContainer1.Panel1.Controls.Add(Me.bttnAddAction)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.listView1)
        Me.SplitContainer1.Size = New System.Drawing.Size(766, 352)
        Me.SplitContainer1.SplitterDistance = 180
        Me.SplitContainer1.TabIndex = 2
        Me.SplitContainer1.TabStop = False
        '
        'bttnMoveDown
        '
        Me.bttnMoveDown.Enabled = False
        Me.bttnMoveDown.Image = CType(resources.GetObject("bttnMoveDown.Image"), System.Drawing.Image)
        Me.bttnMoveDown.Location = New System.Drawing.Point(3, 157)
        Me.bttnMoveDown.Name = "bttnMoveDown"
        Me.bttnMoveDown.Size = New System.Drawing.Size(129, 27)
        Me.bttnMoveDown.TabIndex = 20
        Me.bttnMoveDown.Text = "Move &Down"
        Me.bttnMoveDown.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bttnMoveDown.UseVisualStyleBackColor = True
        '
        'bttnMoveUp
        '
        Me.bttnMoveUp.Enabled = False
        Me.bttnMoveUp.Image = CType(resources.GetObject("bttnMoveUp.Image"), System.Drawing.Image)
        Me.bttnMoveUp.Location = New System.Drawing.Point(3, 123)
        Me.bttnMoveUp.Name = "bttnMoveUp"
        Me.bttnMoveUp.Size = New System.Drawing.Size(129, 27)
        Me.bttnMoveUp.TabIndex = 19
        Me.bttnMoveUp.Text = "Move &Up"
        Me.bttnMoveUp.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bttnMoveUp.UseVisualStyleBackColor = True
        '
        'bttnRemoveAction
        '
        Me.bttnRemoveAction.Enabled = False
        Me.bttnRemoveAction.Image = CType(resources.GetObject("bttnRemoveAction.Image"), System.Drawing.Image)
        Me.bttnRemoveAction.Location = New System.Drawing.Point(3, 69)
        Me.bttnRemoveAction.Name = "bttnRemoveAction"
        Me.bttnRemoveAction.Size = New System.Drawing.Size(129, 27)
        Me.bttnRemoveAction.TabIndex = 18
        Me.bttnRemoveAction.Text = "&Remove Action"
        Me.bttnRemoveAction.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bttnRemoveAction.UseVisualStyleBackColor = True
        '
        'bttnEditAction
        '
        Me.bttnEditAction.Enabled = False
        Me.bttnEditAction.Image = CType(resources.GetObject("bttnEditAction.Image"), System.Drawing.Image)
        Me.bttnEditAction.Location = New System.Drawing.Point(3, 36)
        Me.bttnEditAction.Name = "bttnEditAction"
        Me.bttnEditAction.Size = New System.Drawing.Size(129, 27)
        Me.bttnEditAction.TabIndex = 17
        Me.bttnEditAction.Text = "&Edit Action"
        Me.bttnEditAction.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bttnEditAction.UseVisualStyleBackColor = True
        '
        'bttnAddAction
        '
        Me.bttnAddAction.Enabled = False
        Me.bttnAddAction.Image = CType(resources.GetObject("bttnAddAction.Image"), System.Drawing.Image)
        Me.bttnAddAction.Location = New System.Drawing.Point(3, 3)
        Me.bttnAddAction.Name = "bttnAddAction"
        Me.bttnAddAction.Size = New System.Drawing.Size(129, 27)
        Me.bttnAddAction.TabIndex = 16
        Me.bttnAddAction.Text = "&Add Action"
        Me.bttnAddAction.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bttnAddAction.UseVisualStyleBackColor = True
        '
        'listView1
        '
        Me.listView1.AllowColumnReorder = True
        Me.listView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.listView1.Enabled = False
        Me.listView1.FullRowSelect = True
        Me.listView1.Location = New System.Drawing.Point(0, 0)
        Me.listView1.MultiSelect = False
        Me.listView1.Name = "listView1"
        Me.listView1.Size = New System.Drawing.Size(582, 352)
        Me.listView1.TabIndex = 19
        Me.listView1.UseCompatibleStateImageBehavior = False
        '
        'imageList1
        '
        Me.imageList1.ImageStream = CType(resources.GetObject("imageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.imageList1.Images.SetKeyName(0, "magnifier.png")
        Me.imageList1.Images.SetKeyName(1, "printer.png")
        Me.imageList1.Images.SetKeyName(2, "email.png")
        Me.imageList1.Images.SetKeyName(3, "page_save.png")
        Me.imageList1.Images.SetKeyName(4, "wrench.png")
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.EditToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(766, 24)
        Me.MenuStrip1.TabIndex = 3
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuItemFileNew, Me.menuItemFileOpen, Me.ToolStripSeparator1, Me.menuItemFileSave, Me.menuItemFileSaveAs, Me.ToolStripSeparator3, Me.menuItemFileExecute, Me.ToolStripSeparator2, Me.menuItemFileExit})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'menuItemFileNew
        '
        Me.menuItemFileNew.Image = CType(resources.GetObject("menuItemFileNew.Image"), System.Drawing.Image)
        Me.menuItemFileNew.Name = "menuItemFileNew"
        Me.menuItemFileNew.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.menuItemFileNew.Size = New System.Drawing.Size(151, 22)
        Me.menuItemFileNew.Text = "&New"
        '
        'menuItemFileOpen
        '
        Me.menuItemFileOpen.Image = CType(resources.GetObject("menuItemFileOpen.Image"), System.Drawing.Image)
        Me.menuItemFileOpen.Name = "menuItemFileOpen"
        Me.menuItemFileOpen.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.menuItemFileOpen.Size = New System.Drawing.Size(151, 22)
        Me.menuItemFileOpen.Text = "&Open"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(148, 6)
        '
        'menuItemFileSave
        '
        Me.menuItemFileSave.Enabled = False
        Me.menuItemFileSave.Image = CType(resources.GetObject("menuItemFileSave.Image"), System.Drawing.Image)
        Me.menuItemFileSave.Name = "menuItemFileSave"
        Me.menuItemFileSave.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.menuItemFileSave.Size = New System.Drawing.Size(151, 22)
        Me.menuItemFileSave.Text = "&Save"
        '
        'menuItemFileSaveAs
        '
        Me.menuItemFileSaveAs.Enabled = False
        Me.menuItemFileSaveAs.Image = CType(resources.GetObject("menuItemFileSaveAs.Image"), System.Drawing.Image)
        Me.menuItemFileSaveAs.Name = "menuItemFileSaveAs"
        Me.menuItemFileSaveAs.Size = New System.Drawing.Size(151, 22)
        Me.menuItemFileSaveAs.Text = "Save As..."
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(148, 6)
        '
        'menuItemFileExecute
        '
        Me.menuItemFileExecute.Enabled = False
        Me.menuItemFileExecute.Image = CType(resources.GetObject("menuItemFileExecute.Image"), System.Drawing.Image)
        Me.menuItemFileExecute.Name = "menuItemFileExecute"
        Me.menuItemFileExecute.Size = New System.Drawing.Size(151, 22)
        Me.menuItemFileExecute.Text = "Execute"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(148, 6)
        '
        'menuItemFileExit
        '
        Me.menuItemFileExit.Name = "menuItemFileExit"
        Me.menuItemFileExit.Size = New System.Drawing.Size(151, 22)
        Me.menuItemFileExit.Text = "E&xit"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuItemEditAddAction, Me.menuItemEditEditAction, Me.menuItemEditRemoveAction, Me.ToolStripSeparator4, Me.menuItemEditMoveUp, Me.menuItemEditMoveDown, Me.ToolStripSeparatorProFeatures, Me.menuItemEditSetPassword, Me.menuItemEditEncrypt, Me.menuItemEditWorkspaceMode, Me.ToolStripSeparator6, Me.menuItemEditSchedule})
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.EditToolStripMenuItem.Text = "Edit"
        '
        'menuItemEditAddAction
        '
        Me.menuItemEditAddAction.Enabled = False
        Me.menuItemEditAddAction.Image = CType(resources.GetObject("menuItemEditAddAction.Image"), System.Drawing.Image)
        Me.menuItemEditAddAction.Name = "menuItemEditAddAction"
        Me.menuItemEditAddAction.Size = New System.Drawing.Size(167, 22)
        Me.menuItemEditAddAction.Text = "Add Action"
        '
        'menuItemEditEditAction
        '
        Me.menuItemEditEditAction.Enabled = False
        Me.menuItemEditEditAction.Image = CType(resources.GetObject("menuItemEditEditAction.Image"), System.Drawing.Image)
        Me.menuItemEditEditAction.Name = "menuItemEditEditAction"
        Me.menuItemEditEditAction.Size = New System.Drawing.Size(167, 22)
        Me.menuItemEditEditAction.Text = "Edit Action"
        '
        'menuItemEditRemoveAction
        '
        Me.menuItemEditRemoveAction.Enabled = False
        Me.menuItemEditRemoveAction.Image = CType(resources.GetObject("menuItemEditRemoveAction.Image"), System.Drawing.Image)
        Me.menuItemEditRemoveAction.Name = "menuItemEditRemoveAction"
        Me.menuItemEditRemoveAction.Size = New System.Drawing.Size(167, 22)
        Me.menuItemEditRemoveAction.Text = "Remove Action"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(164, 6)
        '
        'menuItemEditMoveUp
        '
        Me.menuItemEditMoveUp.Enabled = False
        Me.menuItemEditMoveUp.Image = CType(resources.GetObject("menuItemEditMoveUp.Image"), System.Drawing.Image)
        Me.menuItemEditMoveUp.Name = "menuItemEditMoveUp"
        Me.menuItemEditMoveUp.Size = New System.Drawing.Size(167, 22)
        Me.menuItemEditMoveUp.Text = "Move Up"
        '
        'menuItemEditMoveDown
        '
        Me.menuItemEditMoveDown.Enabled = False
        Me.menuItemEditMoveDown.Image = CType(resources.GetObject("menuItemEditMoveDown.Image"), System.Drawing.Image)
        Me.menuItemEditMoveDown.Name = "menuItemEditMoveDown"
        Me.menuItemEditMoveDown.Size = New System.Drawing.Size(167, 22)
        Me.menuItemEditMoveDown.Text = "Move Down"
        '
        'ToolStripSeparatorProFeatures
        '
        Me.ToolStripSeparatorProFeatures.Name = "ToolStripSeparatorProFeatures"
        Me.ToolStripSeparatorProFeatures.Size = New System.Drawing.Size(164, 6)
        '
        'menuItemEditSetPassword
        '
        Me.menuItemEditSetPassword.CheckOnClick = True
        Me.menuItemEditSetPassword.Enabled = False
        Me.menuItemEditSetPassword.Name = "menuItemEditSetPassword"
        Me.menuItemEditSetPassword.Size = New System.Drawing.Size(167, 22)
        Me.menuItemEditSetPassword.Text = "Set Password"
        '
        'menuItemEditEncrypt
        '
        Me.menuItemEditEncrypt.CheckOnClick = True
        Me.menuItemEditEncrypt.Enabled = False
        Me.menuItemEditEncrypt.Name = "menuItemEditEncrypt"
        Me.menuItemEditEncrypt.Size = New System.Drawing.Size(167, 22)
        Me.menuItemEditEncrypt.Text = "Encrypt"
        '
        'menuItemEditWorkspaceMode
        '
        Me.menuItemEditWorkspaceMode.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuItemEditWorkspaceModeDetails, Me.menuItemEditWorkspaceModeLargeIcons, Me.menuItemEditWorkspaceModeSmallIcons})
        Me.menuItemEditWorkspaceMode.Enabled = False
        Me.menuItemEditWorkspaceMode.Name = "menuItemEditWorkspaceMode"
        Me.menuItemEditWorkspaceMode.Size = New System.Drawing.Size(167, 22)
        Me.menuItemEditWorkspaceMode.Text = "Workspace Mode"
        '
        'menuItemEditWorkspaceModeDetails
        '
        Me.menuItemEditWorkspaceModeDetails.Name = "menuItemEditWorkspaceModeDetails"
        Me.menuItemEditWorkspaceModeDetails.Size = New System.Drawing.Size(141, 22)
        Me.menuItemEditWorkspaceModeDetails.Text = "Details"
        '
        'menuItemEditWorkspaceModeLargeIcons
        '
        Me.menuItemEditWorkspaceModeLargeIcons.Name = "menuItemEditWorkspaceModeLargeIcons"
        Me.menuItemEditWorkspaceModeLargeIcons.Size = New System.Drawing.Size(141, 22)
        Me.menuItemEditWorkspaceModeLargeIcons.Text = "Large Icons"
        '
        'menuItemEditWorkspaceModeSmallIcons
        '
        Me.menuItemEditWorkspaceModeSmallIcons.Name = "menuItemEditWorkspaceModeSmallIcons"
        Me.menuItemEditWorkspaceModeSmallIcons.Size = New System.Drawing.Size(141, 22)
        Me.menuItemEditWorkspaceModeSmallIcons.Text = "Small Icons"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(164, 6)
        '
        'menuItemEditSchedule
        '
        Me.menuItemEditSchedule.Enabled = False
        Me.menuItemEditSchedule.Name = "menuItemEditSchedule"
        Me.menuItemEditSchedule.Size = New System.Drawing.Size(167, 22)
        Me.menuItemEditSchedule.Text = "Schedule"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuItemHelpContents, Me.ToolStripSeparator5, Me.menuItemHelpWriteDebug, Me.menuItemHelpAbout})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'menuItemHelpContents
        '
        Me.menuItemHelpContents.Image = CType(resources.GetObject("menuItemHelpContents.Image"), System.Drawing.Image)
        Me.menuItemHelpContents.Name = "menuItemHelpContents"
        Me.menuItemHelpContents.Size = New System.Drawing.Size(200, 22)
        Me.menuItemHelpContents.Text = "Contents"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(197, 6)
        '
        'menuItemHelpWriteDebug
        '
        Me.menuItemHelpWriteDebug.Name = "menuItemHelpWriteDebug"
        Me.menuItemHelpWriteDebug.Size = New System.Drawing.Size(200, 22)
        Me.menuItemHelpWriteDebug.Text = "Write Debug Unload File"
        '
        'menuItemHelpAbout
        '
        Me.menuItemHelpAbout.Name = "menuItemHelpAbout"
        Me.menuItemHelpAbout.Size = New System.Drawing.Size(200, 22)
        Me.menuItemHelpAbout.Text = "About"
        '
        'MainForm
        '
        Me.AcceptButton = Me.bttnAddAction
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(766, 423)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "NordaLix"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents bttnNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Private WithEvents bttnEditAction As System.Windows.Forms.Button
    Private WithEvents bttnAddAction As System.Windows.Forms.Button
    Private WithEvents listView1 As System.Windows.Forms.ListView
    Private WithEvents imageList1 As System.Windows.Forms.ImageList
    Friend WithEvents bttnOpen As System.Windows.Forms.ToolStripButton
    Friend WithEvents bttnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents bttnSaveAs As System.Windows.Forms.ToolStripButton
    Friend WithEvents bttnExecuteRRD As System.Windows.Forms.ToolStripButton
    Friend WithEvents bttnSetPassword As System.Windows.Forms.ToolStripButton
    Friend WithEvents bttnEncrypt As System.Windows.Forms.ToolStripButton
    Private WithEvents bttnRemoveAction As System.Windows.Forms.Button
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents bttnHelpDebug As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuItemFileNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuItemFileOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuItemFileExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menuItemFileSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuItemFileSaveAs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menuItemFileExecute As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menuItemEditEncrypt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuItemEditWorkspaceMode As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuItemEditAddAction As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuItemEditEditAction As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuItemEditRemoveAction As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menuItemHelpContents As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menuItemHelpAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuItemEditMoveUp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuItemEditMoveDown As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparatorProFeatures As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents bttnMoveUp As System.Windows.Forms.Button
    Friend WithEvents bttnMoveDown As System.Windows.Forms.Button
    Friend WithEvents menuItemEditSetPassword As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bttnSchedule As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menuItemEditSchedule As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bttnHelpContents As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents bttnHelpAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuItemHelpWriteDebug As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WorkspaceModeDropDownButton As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents bttnWorkspaceModeDetails As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bttnWorkspaceModeLargeIcons As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bttnWorkspaceModeSmallIcons As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuItemEditWorkspaceModeDetails As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuItemEditWorkspaceModeLargeIcons As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuItemEditWorkspaceModeSmallIcons As System.Windows.Forms.ToolStripMenuItem

End Class
