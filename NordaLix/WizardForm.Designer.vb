Partial Class WizardForm
    Inherits System.Windows.Forms.Form

    Private WithEvents tcWizard As System.Windows.Forms.TabControl
    Private WithEvents tabDisplayName As System.Windows.Forms.TabPage
    Friend WithEvents txtDisplayName As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Private WithEvents tabFileName As System.Windows.Forms.TabPage
    Friend WithEvents bttnBrowse As System.Windows.Forms.Button
    Friend WithEvents txtFileName As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents opFileNameCustom As System.Windows.Forms.RadioButton
    Friend WithEvents opFileNameCrystal As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents tabDatabaseInfo As System.Windows.Forms.TabPage
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtUserName As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents opDatabaseInfoSpecified As System.Windows.Forms.RadioButton
    Friend WithEvents opDatabaseInfoNone As System.Windows.Forms.RadioButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Private WithEvents tabParameters As System.Windows.Forms.TabPage
    Friend WithEvents opParameterSpecified As System.Windows.Forms.RadioButton
    Friend WithEvents opParameterPromptUser As System.Windows.Forms.RadioButton
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Private WithEvents tabAction As System.Windows.Forms.TabPage
    Private WithEvents progressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents bttnCancel As System.Windows.Forms.Button
    Friend WithEvents bttnNext As System.Windows.Forms.Button
    Friend WithEvents bttnBack As System.Windows.Forms.Button
    Private WithEvents openFileDialog1 As System.Windows.Forms.OpenFileDialog
    Private WithEvents threadGetParameters As System.ComponentModel.BackgroundWorker
    Private WithEvents label12 As System.Windows.Forms.Label
    Private WithEvents label11 As System.Windows.Forms.Label
    Private WithEvents lstSelectedParameters As System.Windows.Forms.ListBox
    Private WithEvents bttnParamDelete As System.Windows.Forms.Button
    Private WithEvents bttnParamEdit As System.Windows.Forms.Button
    Private WithEvents bttnParamAdd As System.Windows.Forms.Button
    Private WithEvents lstAvailParameters As System.Windows.Forms.ListBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cmbAction As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents panelView As System.Windows.Forms.Panel
    Friend WithEvents opViewerExportButton As System.Windows.Forms.CheckBox
    Friend WithEvents opViewerPrintButton As System.Windows.Forms.CheckBox
    Friend WithEvents opViewerNavigationControls As System.Windows.Forms.CheckBox
    Friend WithEvents lblViewerDefaultZoomLevel As System.Windows.Forms.Label
    Friend WithEvents opViewerGroupTree As System.Windows.Forms.CheckBox
    Friend WithEvents opViewerDrillDown As System.Windows.Forms.CheckBox
    Friend WithEvents opViewerSearchButton As System.Windows.Forms.CheckBox
    Friend WithEvents opViewerRefreshButton As System.Windows.Forms.CheckBox
    Friend WithEvents opViewerCloseButton As System.Windows.Forms.CheckBox
    Friend WithEvents cmbViewerDefaultZoomLevel As System.Windows.Forms.ComboBox
    Friend WithEvents opViewerZoomControl As System.Windows.Forms.CheckBox
    Friend WithEvents panelEmail As System.Windows.Forms.Panel
    Friend WithEvents txtEmailRecipients As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtEmailMessageBody As System.Windows.Forms.TextBox
    Friend WithEvents txtEmailSubject As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents cmbEmailFormat As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents panelPrint As System.Windows.Forms.Panel
    Friend WithEvents opPrintSelectedPrinter As System.Windows.Forms.RadioButton
    Friend WithEvents opPrintDefaultPrinter As System.Windows.Forms.RadioButton
    Friend WithEvents cmbPrinters As System.Windows.Forms.ComboBox
    Friend WithEvents panelSave As System.Windows.Forms.Panel
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents cmbSaveFormat As System.Windows.Forms.ComboBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.tcWizard = New System.Windows.Forms.TabControl
        Me.tabDisplayName = New System.Windows.Forms.TabPage
        Me.tabFileName = New System.Windows.Forms.TabPage
        Me.tabDatabaseInfo = New System.Windows.Forms.TabPage
        Me.tabParameters = New System.Windows.Forms.TabPage
        Me.tabLogging = New System.Windows.Forms.TabPage
        Me.tabAction = New System.Windows.Forms.TabPage
        Me.progressBar1 = New System.Windows.Forms.ProgressBar
        Me.bttnBack = New System.Windows.Forms.Button
        Me.bttnNext = New System.Windows.Forms.Button
        Me.bttnCancel = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtDisplayName = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.opFileNameCrystal = New System.Windows.Forms.RadioButton
        Me.opFileNameEncrypted = New System.Windows.Forms.RadioButton
        Me.opFileNameCustom = New System.Windows.Forms.RadioButton
        Me.txtFileName = New System.Windows.Forms.TextBox
        Me.bttnBrowse = New System.Windows.Forms.Button
        Me.opFileNameDiscardSavedData = New System.Windows.Forms.CheckBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.opDatabaseInfoNone = New System.Windows.Forms.RadioButton
        Me.opDatabaseInfoSpecified = New System.Windows.Forms.RadioButton
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtUserName = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtPassword = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.txtDatabaseName = New System.Windows.Forms.TextBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.txtDatabaseServer = New System.Windows.Forms.TextBox
        Me.chkMultiDBAuth = New System.Windows.Forms.CheckBox
        Me.grdMultiDb = New System.Windows.Forms.DataGridView
        Me.Database = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Username = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Password = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.opParameterPromptUser = New System.Windows.Forms.RadioButton
        Me.opParameterSpecified = New System.Windows.Forms.RadioButton
        Me.label11 = New System.Windows.Forms.Label
        Me.lstAvailParameters = New System.Windows.Forms.ListBox
        Me.bttnParamAdd = New System.Windows.Forms.Button
        Me.bttnParamEdit = New System.Windows.Forms.Button
        Me.bttnParamDelete = New System.Windows.Forms.Button
        Me.label12 = New System.Windows.Forms.Label
        Me.lstSelectedParameters = New System.Windows.Forms.ListBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.chkEnableLogging = New System.Windows.Forms.CheckBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.txtLoggingDirectory = New System.Windows.Forms.TextBox
        Me.bttnLogDirectory = New System.Windows.Forms.Button
        Me.Label26 = New System.Windows.Forms.Label
        Me.txtLogFileName = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.cmbAction = New System.Windows.Forms.ComboBox
        Me.panelView = New System.Windows.Forms.Panel
        Me.panelEmail = New System.Windows.Forms.Panel
        Me.panelPrint = New System.Windows.Forms.Panel
        Me.panelSave = New System.Windows.Forms.Panel
        Me.opViewerNavigationControls = New System.Windows.Forms.CheckBox
        Me.opViewerPrintButton = New System.Windows.Forms.CheckBox
        Me.opViewerExportButton = New System.Windows.Forms.CheckBox
        Me.opViewerZoomControl = New System.Windows.Forms.CheckBox
        Me.opViewerCloseButton = New System.Windows.Forms.CheckBox
        Me.opViewerRefreshButton = New System.Windows.Forms.CheckBox
        Me.opViewerSearchButton = New System.Windows.Forms.CheckBox
        Me.opViewerDrillDown = New System.Windows.Forms.CheckBox
        Me.opViewerGroupTree = New System.Windows.Forms.CheckBox
        Me.opViewerGoToPageButton = New System.Windows.Forms.CheckBox
        Me.opViewerOpenAsPDF = New System.Windows.Forms.CheckBox
        Me.opViewerOpenAsXLS = New System.Windows.Forms.CheckBox
        Me.opViewerSendAsEmail = New System.Windows.Forms.CheckBox
        Me.opViewerSendAsHTMLEmail = New System.Windows.Forms.CheckBox
        Me.opViewerViewFullscreen = New System.Windows.Forms.CheckBox
        Me.opViewerTimedRefresh = New System.Windows.Forms.CheckBox
        Me.txtViewerTimedRefresh = New System.Windows.Forms.TextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.lblViewerDefaultZoomLevel = New System.Windows.Forms.Label
        Me.cmbViewerDefaultZoomLevel = New System.Windows.Forms.ComboBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtEmailRecipients = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.txtEmailCC = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.txtEmailBCC = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtEmailSubject = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.cmbEmailFormat = New System.Windows.Forms.ComboBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.txtEmailFileName = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.txtEmailMessageBody = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.txtEmailSMTPServer = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.txtEmailSMTPPort = New System.Windows.Forms.TextBox
        Me.opEmailUseSSL = New System.Windows.Forms.CheckBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.txtEmailFromAddress = New System.Windows.Forms.TextBox
        Me.chkEmailSMTPAuthentication = New System.Windows.Forms.CheckBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.txtEmailSMTPUserName = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.txtEmailSMTPPassword = New System.Windows.Forms.TextBox
        Me.cbReadReceipt = New System.Windows.Forms.CheckBox
        Me.opEmailSuppressIfNoRecords = New System.Windows.Forms.CheckBox
        Me.cbPDFEncrypt = New System.Windows.Forms.CheckBox
        Me.lblPdfPassword = New System.Windows.Forms.Label
        Me.txtPDFPassword = New System.Windows.Forms.TextBox
        Me.lblPDFConfirmPassword = New System.Windows.Forms.Label
        Me.txtPDFConfirmPassword = New System.Windows.Forms.TextBox
        Me.opPrintDefaultPrinter = New System.Windows.Forms.RadioButton
        Me.opPrintSelectedPrinter = New System.Windows.Forms.RadioButton
        Me.cmbPrinters = New System.Windows.Forms.ComboBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.cmbPrintOrientation = New System.Windows.Forms.ComboBox
        Me.opPrintSuppressIfNoRecords = New System.Windows.Forms.CheckBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.cmbSaveFormat = New System.Windows.Forms.ComboBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtSaveDirectory = New System.Windows.Forms.TextBox
        Me.bttnSaveDirectory = New System.Windows.Forms.Button
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtSaveFileName = New System.Windows.Forms.TextBox
        Me.opSaveSuppressIfNoRecords = New System.Windows.Forms.CheckBox
        Me.cbSaveEncryptPDF = New System.Windows.Forms.CheckBox
        Me.lblSavePassword = New System.Windows.Forms.Label
        Me.txtSavePassword = New System.Windows.Forms.TextBox
        Me.lblSaveConfirmPassword = New System.Windows.Forms.Label
        Me.txtSaveConfirmPassword = New System.Windows.Forms.TextBox
        Me.openFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.FolderBrowserDialog = New System.Windows.Forms.FolderBrowserDialog
        Me.threadGetParameters = New System.ComponentModel.BackgroundWorker
        Me.threadGetMultiDBAuth = New System.ComponentModel.BackgroundWorker
        Me.contextInsertVariables = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CurrentDateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CurrentTimeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CurrentDateAndTimeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CurrentDayOfWeekToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CurrentDayNumberToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CurrentDayNumberLeadingZeroToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CurrentHourToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CurrentMinuteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CurrentSecondToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CurrentMonthNameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CurrentMonthNumberToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CurrentMonthNumberLeadingZeroToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CurrentYearToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DateAndTimeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ComputerNameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UserNameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SystemFunctionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VMAdminDMID = New System.Windows.Forms.ToolStripMenuItem
        Me.DocumentMaintenanceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AdminToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VMSalesCOOrdId = New System.Windows.Forms.ToolStripMenuItem
        Me.VMSalesCOCustID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMSalesCOPORef = New System.Windows.Forms.ToolStripMenuItem
        Me.VMSalesCOSalesRep = New System.Windows.Forms.ToolStripMenuItem
        Me.CustomerOrderEntryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VMSalesEWQuoteID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMSalesEWCustID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMSalesEWSalesRep = New System.Windows.Forms.ToolStripMenuItem
        Me.EstimatingWindowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VMSalesOMOrdID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMSalesOMCustID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMSalesOMPORef = New System.Windows.Forms.ToolStripMenuItem
        Me.VMSalesOMSalesRep = New System.Windows.Forms.ToolStripMenuItem
        Me.OrderManagementWindowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VMSalesRMAID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMSalesRMACustID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMSalesRMAPacklistID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMSalesRMAOrigCustOrderID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMSalesRMANewCustOrderID = New System.Windows.Forms.ToolStripMenuItem
        Me.ReturnMaterialAuthorizationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VMSalesSHPPacklistID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMSalesSHPOrderID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMSalesSHPSalesRep = New System.Windows.Forms.ToolStripMenuItem
        Me.ShippingEntryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VMSalesCMID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMSalesCMSalesRep = New System.Windows.Forms.ToolStripMenuItem
        Me.CustomerMaintenanceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VMAutomaticInvoicingInvoiceID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMAutomaticInvoicingCustomerID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMAutomaticInvoicingCustomerName = New System.Windows.Forms.ToolStripMenuItem
        Me.VMAutomaticInvoicingBillToName = New System.Windows.Forms.ToolStripMenuItem
        Me.VMAutomaticInvoicingContactFirstName = New System.Windows.Forms.ToolStripMenuItem
        Me.VMAutomaticInvoicingContactMiddleInitial = New System.Windows.Forms.ToolStripMenuItem
        Me.VMAutomaticInvoicingContactLastName = New System.Windows.Forms.ToolStripMenuItem
        Me.VMAutomaticInvoicingContactEmail = New System.Windows.Forms.ToolStripMenuItem
        Me.AutomaticInvoicingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SalesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VMInventoryPMID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMInventoryPMProductCode = New System.Windows.Forms.ToolStripMenuItem
        Me.VMInventoryPMCommodityCode = New System.Windows.Forms.ToolStripMenuItem
        Me.PartMaintenanceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VMInventoryIBTID = New System.Windows.Forms.ToolStripMenuItem
        Me.InterBranchTransferEntryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VMInventoryIBTReceiptIBTID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMInventoryIBTReceiptShipperID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMInventoryIBTReceiptReceiverID = New System.Windows.Forms.ToolStripMenuItem
        Me.InterBranchTransferReceiptEntryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VMInventoryIBTShippingIBTID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMInventoryIBTShippingPacklistID = New System.Windows.Forms.ToolStripMenuItem
        Me.InterBranchTransferShippingEntryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.INventorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VMPurchasingPOOrderID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMPurchasingPOVendorID = New System.Windows.Forms.ToolStripMenuItem
        Me.PurchaseOrderEntryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VMPurchasingPRRequisitionID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMPurchasingPRVendorID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMPurchasingPRBuyer = New System.Windows.Forms.ToolStripMenuItem
        Me.PurchaseRequisitionEntryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VMPurchasingRCOrderID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMPurchasingRCReceiverID = New System.Windows.Forms.ToolStripMenuItem
        Me.PurchaseReceiptEntryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VMPurchasingVMID = New System.Windows.Forms.ToolStripMenuItem
        Me.VendorMaintenanceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PurchasingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VMEngMfgEstimatingQuoteID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMEngMfgEstimatingCustomerID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMEngMfgEstimatingSalesRepID = New System.Windows.Forms.ToolStripMenuItem
        Me.EstimatingWindowToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.VMEngMfgLTETransactionID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMEngMfgLTETransactionDate = New System.Windows.Forms.ToolStripMenuItem
        Me.VMEngMfgLTEEmployeeID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMEngMfgLTEDepartmentID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMEngMfgLTEWOBaseID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMEngMfgLTEWOLotID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMEngMfgLTEWOSplitID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMEngMfgLTEWOSubID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMEngMfgLTEWOOprSeqNo = New System.Windows.Forms.ToolStripMenuItem
        Me.VMEngMfgLTEResourceID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMEngMfgLTEIndirectID = New System.Windows.Forms.ToolStripMenuItem
        Me.LaborTicketEntryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VMEngMfgWinBaseID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMEngMfgWinLotID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMEngMfgWinSplitID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMEngMfgWinSubID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMEngMfgWinPartID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMEngMfgWinProductCode = New System.Windows.Forms.ToolStripMenuItem
        Me.VMEngMfgWinCommodityCode = New System.Windows.Forms.ToolStripMenuItem
        Me.VMEngMfgWinDrawingFile = New System.Windows.Forms.ToolStripMenuItem
        Me.VMEngMfgWinDrawingNumber = New System.Windows.Forms.ToolStripMenuItem
        Me.VMEngMfgWinDrawingRevision = New System.Windows.Forms.ToolStripMenuItem
        Me.ManufacturingWindowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VMEngMfgECOECID = New System.Windows.Forms.ToolStripMenuItem
        Me.EngineeringChangeNoticeEntryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VMEngMfgSRMID = New System.Windows.Forms.ToolStripMenuItem
        Me.ShopResourceMaintenanceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EngMfgToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VisualManufacturingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuInsertVariable = New System.Windows.Forms.ToolStripMenuItem
        Me.tcWizard.SuspendLayout()
        Me.contextInsertVariables.SuspendLayout()
        CType(Me.grdMultiDb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.tcWizard.Location = New System.Drawing.Point(8, 8)
        Me.tcWizard.Name = "tcWizard"
        Me.tcWizard.Size = New System.Drawing.Size(604, 462)
        Me.tcWizard.Controls.Add(Me.tabDisplayName)
        Me.tcWizard.Controls.Add(Me.tabFileName)
        Me.tcWizard.Controls.Add(Me.tabDatabaseInfo)
        Me.tcWizard.Controls.Add(Me.tabParameters)
        Me.tcWizard.Controls.Add(Me.tabLogging)
        Me.tcWizard.Controls.Add(Me.tabAction)
        Me.tabDisplayName.Padding = New System.Windows.Forms.Padding(3)
        Me.tabDisplayName.UseVisualStyleBackColor = True
        Me.tabDisplayName.Location = New System.Drawing.Point(4, 22)
        Me.tabDisplayName.Name = "tabDisplayName"
        Me.tabDisplayName.Size = New System.Drawing.Size(596, 436)
        Me.tabDisplayName.Text = "Display Name"
        Me.tabDisplayName.Controls.Add(Me.Label2)
        Me.tabDisplayName.Controls.Add(Me.Label3)
        Me.tabDisplayName.Controls.Add(Me.txtDisplayName)
        Me.tabFileName.Padding = New System.Windows.Forms.Padding(3)
        Me.tabFileName.UseVisualStyleBackColor = True
        Me.tabFileName.Location = New System.Drawing.Point(4, 22)
        Me.tabFileName.Name = "tabFileName"
        Me.tabFileName.Size = New System.Drawing.Size(596, 436)
        Me.tabFileName.Text = "File Name"
        Me.tabFileName.Controls.Add(Me.Label1)
        Me.tabFileName.Controls.Add(Me.Label4)
        Me.tabFileName.Controls.Add(Me.GroupBox1)
        Me.tabFileName.Controls.Add(Me.txtFileName)
        Me.tabFileName.Controls.Add(Me.bttnBrowse)
        Me.tabFileName.Controls.Add(Me.opFileNameDiscardSavedData)
        Me.tabDatabaseInfo.Padding = New System.Windows.Forms.Padding(3)
        Me.tabDatabaseInfo.UseVisualStyleBackColor = True
        Me.tabDatabaseInfo.Location = New System.Drawing.Point(4, 22)
        Me.tabDatabaseInfo.Name = "tabDatabaseInfo"
        Me.tabDatabaseInfo.Size = New System.Drawing.Size(596, 436)
        Me.tabDatabaseInfo.Text = "Database Info"
        Me.tabDatabaseInfo.Controls.Add(Me.Label5)
        Me.tabDatabaseInfo.Controls.Add(Me.Label6)
        Me.tabDatabaseInfo.Controls.Add(Me.opDatabaseInfoNone)
        Me.tabDatabaseInfo.Controls.Add(Me.opDatabaseInfoSpecified)
        Me.tabDatabaseInfo.Controls.Add(Me.Label7)
        Me.tabDatabaseInfo.Controls.Add(Me.txtUserName)
        Me.tabDatabaseInfo.Controls.Add(Me.Label8)
        Me.tabDatabaseInfo.Controls.Add(Me.txtPassword)
        Me.tabDatabaseInfo.Controls.Add(Me.Label37)
        Me.tabDatabaseInfo.Controls.Add(Me.txtDatabaseName)
        Me.tabDatabaseInfo.Controls.Add(Me.Label38)
        Me.tabDatabaseInfo.Controls.Add(Me.txtDatabaseServer)
        Me.tabDatabaseInfo.Controls.Add(Me.chkMultiDBAuth)
        Me.tabDatabaseInfo.Controls.Add(Me.grdMultiDb)
        Me.tabParameters.Padding = New System.Windows.Forms.Padding(3)
        Me.tabParameters.UseVisualStyleBackColor = True
        Me.tabParameters.Location = New System.Drawing.Point(4, 22)
        Me.tabParameters.Name = "tabParameters"
        Me.tabParameters.Size = New System.Drawing.Size(596, 436)
        Me.tabParameters.Text = "Parameters"
        Me.tabParameters.Controls.Add(Me.Label9)
        Me.tabParameters.Controls.Add(Me.Label10)
        Me.tabParameters.Controls.Add(Me.opParameterPromptUser)
        Me.tabParameters.Controls.Add(Me.opParameterSpecified)
        Me.tabParameters.Controls.Add(Me.label11)
        Me.tabParameters.Controls.Add(Me.lstAvailParameters)
        Me.tabParameters.Controls.Add(Me.bttnParamAdd)
        Me.tabParameters.Controls.Add(Me.bttnParamEdit)
        Me.tabParameters.Controls.Add(Me.bttnParamDelete)
        Me.tabParameters.Controls.Add(Me.label12)
        Me.tabParameters.Controls.Add(Me.lstSelectedParameters)
        Me.tabLogging.Padding = New System.Windows.Forms.Padding(3)
        Me.tabLogging.UseVisualStyleBackColor = True
        Me.tabLogging.Location = New System.Drawing.Point(4, 22)
        Me.tabLogging.Name = "tabLogging"
        Me.tabLogging.Size = New System.Drawing.Size(596, 436)
        Me.tabLogging.Text = "Logging"
        Me.tabLogging.Controls.Add(Me.Label23)
        Me.tabLogging.Controls.Add(Me.Label24)
        Me.tabLogging.Controls.Add(Me.chkEnableLogging)
        Me.tabLogging.Controls.Add(Me.Label25)
        Me.tabLogging.Controls.Add(Me.txtLoggingDirectory)
        Me.tabLogging.Controls.Add(Me.bttnLogDirectory)
        Me.tabLogging.Controls.Add(Me.Label26)
        Me.tabLogging.Controls.Add(Me.txtLogFileName)
        Me.tabAction.Padding = New System.Windows.Forms.Padding(3)
        Me.tabAction.UseVisualStyleBackColor = True
        Me.tabAction.Location = New System.Drawing.Point(4, 22)
        Me.tabAction.Name = "tabAction"
        Me.tabAction.Size = New System.Drawing.Size(596, 436)
        Me.tabAction.Text = "Action"
        Me.tabAction.Controls.Add(Me.Label13)
        Me.tabAction.Controls.Add(Me.Label14)
        Me.tabAction.Controls.Add(Me.Label15)
        Me.tabAction.Controls.Add(Me.cmbAction)
        Me.tabAction.Controls.Add(Me.panelView)
        Me.tabAction.Controls.Add(Me.panelEmail)
        Me.tabAction.Controls.Add(Me.panelPrint)
        Me.tabAction.Controls.Add(Me.panelSave)
        Me.progressBar1.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.progressBar1.Visible = False
        Me.progressBar1.Location = New System.Drawing.Point(8, 482)
        Me.progressBar1.Name = "progressBar1"
        Me.progressBar1.Size = New System.Drawing.Size(200, 20)
        Me.bttnBack.Enabled = False
        Me.bttnBack.Location = New System.Drawing.Point(356, 480)
        Me.bttnBack.Name = "bttnBack"
        Me.bttnBack.Size = New System.Drawing.Size(80, 23)
        Me.bttnBack.Text = "< Back"
        Me.bttnNext.Location = New System.Drawing.Point(442, 480)
        Me.bttnNext.Name = "bttnNext"
        Me.bttnNext.Size = New System.Drawing.Size(80, 23)
        Me.bttnNext.Text = "Next"
        Me.bttnCancel.Location = New System.Drawing.Point(528, 480)
        Me.bttnCancel.Name = "bttnCancel"
        Me.bttnCancel.Size = New System.Drawing.Size(80, 23)
        Me.bttnCancel.Text = "Cancel"
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Display Name"
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(16, 44)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Enter the name this action is shown under."
        Me.txtDisplayName.ContextMenuStrip = Me.contextInsertVariables
        Me.txtDisplayName.Location = New System.Drawing.Point(16, 72)
        Me.txtDisplayName.Name = "txtDisplayName"
        Me.txtDisplayName.Size = New System.Drawing.Size(560, 20)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "File Name"
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(16, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Choose the kind of file this action runs, and the file."
        Me.GroupBox1.Location = New System.Drawing.Point(16, 64)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(560, 100)
        Me.GroupBox1.Text = "File Type"
        Me.GroupBox1.Controls.Add(Me.opFileNameCrystal)
        Me.GroupBox1.Controls.Add(Me.opFileNameEncrypted)
        Me.GroupBox1.Controls.Add(Me.opFileNameCustom)
        Me.opFileNameCrystal.Checked = True
        Me.opFileNameCrystal.TabStop = True
        Me.opFileNameCrystal.Location = New System.Drawing.Point(16, 22)
        Me.opFileNameCrystal.Name = "opFileNameCrystal"
        Me.opFileNameCrystal.Size = New System.Drawing.Size(260, 20)
        Me.opFileNameCrystal.Text = "Crystal Report"
        Me.opFileNameEncrypted.Location = New System.Drawing.Point(16, 45)
        Me.opFileNameEncrypted.Name = "opFileNameEncrypted"
        Me.opFileNameEncrypted.Size = New System.Drawing.Size(260, 20)
        Me.opFileNameEncrypted.Text = "Encrypted Crystal Report"
        Me.opFileNameCustom.Location = New System.Drawing.Point(16, 68)
        Me.opFileNameCustom.Name = "opFileNameCustom"
        Me.opFileNameCustom.Size = New System.Drawing.Size(260, 20)
        Me.opFileNameCustom.Text = "Custom File"
        Me.txtFileName.ContextMenuStrip = Me.contextInsertVariables
        Me.txtFileName.Location = New System.Drawing.Point(16, 178)
        Me.txtFileName.Name = "txtFileName"
        Me.txtFileName.Size = New System.Drawing.Size(470, 20)
        Me.bttnBrowse.Location = New System.Drawing.Point(494, 176)
        Me.bttnBrowse.Name = "bttnBrowse"
        Me.bttnBrowse.Size = New System.Drawing.Size(82, 23)
        Me.bttnBrowse.Text = "Browse..."
        Me.opFileNameDiscardSavedData.Location = New System.Drawing.Point(16, 210)
        Me.opFileNameDiscardSavedData.Name = "opFileNameDiscardSavedData"
        Me.opFileNameDiscardSavedData.Size = New System.Drawing.Size(300, 20)
        Me.opFileNameDiscardSavedData.Text = "Discard the report's saved data"
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(16, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Database Info"
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(16, 40)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Choose how the report logs on to its database."
        Me.opDatabaseInfoNone.Checked = True
        Me.opDatabaseInfoNone.TabStop = True
        Me.opDatabaseInfoNone.Location = New System.Drawing.Point(16, 64)
        Me.opDatabaseInfoNone.Name = "opDatabaseInfoNone"
        Me.opDatabaseInfoNone.Size = New System.Drawing.Size(260, 20)
        Me.opDatabaseInfoNone.Text = "Use the report's own login"
        Me.opDatabaseInfoSpecified.Location = New System.Drawing.Point(16, 88)
        Me.opDatabaseInfoSpecified.Name = "opDatabaseInfoSpecified"
        Me.opDatabaseInfoSpecified.Size = New System.Drawing.Size(260, 20)
        Me.opDatabaseInfoSpecified.Text = "Use this login:"
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(36, 116)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "User name:"
        Me.txtUserName.ContextMenuStrip = Me.contextInsertVariables
        Me.txtUserName.Location = New System.Drawing.Point(140, 113)
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.Size = New System.Drawing.Size(200, 20)
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(36, 142)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Password:"
        Me.txtPassword.ContextMenuStrip = Me.contextInsertVariables
        Me.txtPassword.PasswordChar = "*"c
        Me.txtPassword.Location = New System.Drawing.Point(140, 139)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Size = New System.Drawing.Size(200, 20)
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(36, 168)
        Me.Label37.Name = "Label37"
        Me.Label37.Text = "Database:"
        Me.txtDatabaseName.ContextMenuStrip = Me.contextInsertVariables
        Me.txtDatabaseName.Location = New System.Drawing.Point(140, 165)
        Me.txtDatabaseName.Name = "txtDatabaseName"
        Me.txtDatabaseName.Size = New System.Drawing.Size(200, 20)
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(36, 194)
        Me.Label38.Name = "Label38"
        Me.Label38.Text = "Server:"
        Me.txtDatabaseServer.ContextMenuStrip = Me.contextInsertVariables
        Me.txtDatabaseServer.Location = New System.Drawing.Point(140, 191)
        Me.txtDatabaseServer.Name = "txtDatabaseServer"
        Me.txtDatabaseServer.Size = New System.Drawing.Size(200, 20)
        Me.chkMultiDBAuth.Location = New System.Drawing.Point(16, 224)
        Me.chkMultiDBAuth.Name = "chkMultiDBAuth"
        Me.chkMultiDBAuth.Size = New System.Drawing.Size(400, 20)
        Me.chkMultiDBAuth.Text = "Log on to each database of the report separately"
        Me.grdMultiDb.AllowUserToAddRows = False
        Me.grdMultiDb.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdMultiDb.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Database, Me.Username, Me.Password})
        Me.grdMultiDb.Location = New System.Drawing.Point(16, 250)
        Me.grdMultiDb.Name = "grdMultiDb"
        Me.grdMultiDb.Size = New System.Drawing.Size(560, 170)
        Me.Database.HeaderText = "Database"
        Me.Database.ReadOnly = True
        Me.Database.Width = 200
        Me.Database.Name = "Database"
        Me.Username.HeaderText = "User name"
        Me.Username.Width = 150
        Me.Username.Name = "Username"
        Me.Password.HeaderText = "Password"
        Me.Password.Width = 150
        Me.Password.Name = "Password"
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(16, 16)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "Parameters"
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(16, 40)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "Prompt for the report's parameters when it runs, or give their values here."
        Me.opParameterPromptUser.Checked = True
        Me.opParameterPromptUser.TabStop = True
        Me.opParameterPromptUser.Location = New System.Drawing.Point(16, 64)
        Me.opParameterPromptUser.Name = "opParameterPromptUser"
        Me.opParameterPromptUser.Size = New System.Drawing.Size(260, 20)
        Me.opParameterPromptUser.Text = "Prompt the user"
        Me.opParameterSpecified.Location = New System.Drawing.Point(16, 88)
        Me.opParameterSpecified.Name = "opParameterSpecified"
        Me.opParameterSpecified.Size = New System.Drawing.Size(260, 20)
        Me.opParameterSpecified.Text = "Use these values:"
        Me.label11.AutoSize = True
        Me.label11.Location = New System.Drawing.Point(16, 118)
        Me.label11.Name = "label11"
        Me.label11.Text = "Parameters:"
        Me.lstAvailParameters.Location = New System.Drawing.Point(16, 136)
        Me.lstAvailParameters.Name = "lstAvailParameters"
        Me.lstAvailParameters.Size = New System.Drawing.Size(230, 264)
        Me.bttnParamAdd.Location = New System.Drawing.Point(258, 160)
        Me.bttnParamAdd.Name = "bttnParamAdd"
        Me.bttnParamAdd.Size = New System.Drawing.Size(80, 23)
        Me.bttnParamAdd.Text = "Add >"
        Me.bttnParamEdit.Enabled = False
        Me.bttnParamEdit.Location = New System.Drawing.Point(258, 190)
        Me.bttnParamEdit.Name = "bttnParamEdit"
        Me.bttnParamEdit.Size = New System.Drawing.Size(80, 23)
        Me.bttnParamEdit.Text = "Edit"
        Me.bttnParamDelete.Enabled = False
        Me.bttnParamDelete.Location = New System.Drawing.Point(258, 220)
        Me.bttnParamDelete.Name = "bttnParamDelete"
        Me.bttnParamDelete.Size = New System.Drawing.Size(80, 23)
        Me.bttnParamDelete.Text = "Delete"
        Me.label12.AutoSize = True
        Me.label12.Location = New System.Drawing.Point(350, 118)
        Me.label12.Name = "label12"
        Me.label12.Text = "Parameters with values:"
        Me.lstSelectedParameters.Location = New System.Drawing.Point(350, 136)
        Me.lstSelectedParameters.Name = "lstSelectedParameters"
        Me.lstSelectedParameters.Size = New System.Drawing.Size(226, 264)
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(16, 16)
        Me.Label23.Name = "Label23"
        Me.Label23.Text = "Logging"
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(16, 40)
        Me.Label24.Name = "Label24"
        Me.Label24.Text = "Add a line to a log file each time this action runs."
        Me.chkEnableLogging.Location = New System.Drawing.Point(16, 64)
        Me.chkEnableLogging.Name = "chkEnableLogging"
        Me.chkEnableLogging.Size = New System.Drawing.Size(260, 20)
        Me.chkEnableLogging.Text = "Enable logging"
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(16, 96)
        Me.Label25.Name = "Label25"
        Me.Label25.Text = "Log directory:"
        Me.txtLoggingDirectory.ContextMenuStrip = Me.contextInsertVariables
        Me.txtLoggingDirectory.Location = New System.Drawing.Point(120, 93)
        Me.txtLoggingDirectory.Name = "txtLoggingDirectory"
        Me.txtLoggingDirectory.Size = New System.Drawing.Size(380, 20)
        Me.bttnLogDirectory.Location = New System.Drawing.Point(508, 91)
        Me.bttnLogDirectory.Name = "bttnLogDirectory"
        Me.bttnLogDirectory.Size = New System.Drawing.Size(68, 23)
        Me.bttnLogDirectory.Text = "Browse..."
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(16, 124)
        Me.Label26.Name = "Label26"
        Me.Label26.Text = "Log file name:"
        Me.txtLogFileName.ContextMenuStrip = Me.contextInsertVariables
        Me.txtLogFileName.Location = New System.Drawing.Point(120, 121)
        Me.txtLogFileName.Name = "txtLogFileName"
        Me.txtLogFileName.Size = New System.Drawing.Size(380, 20)
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(16, 12)
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "Action"
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(16, 34)
        Me.Label14.Name = "Label14"
        Me.Label14.Text = "Choose what this action does with the report."
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(16, 60)
        Me.Label15.Name = "Label15"
        Me.Label15.Text = "Action:"
        Me.cmbAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAction.Items.AddRange(New Object() {"View", "E-mail", "Print", "Save"})
        Me.cmbAction.Location = New System.Drawing.Point(120, 57)
        Me.cmbAction.Name = "cmbAction"
        Me.cmbAction.Size = New System.Drawing.Size(200, 21)
        Me.panelView.Visible = False
        Me.panelView.Location = New System.Drawing.Point(8, 88)
        Me.panelView.Name = "panelView"
        Me.panelView.Size = New System.Drawing.Size(580, 340)
        Me.panelView.Controls.Add(Me.opViewerNavigationControls)
        Me.panelView.Controls.Add(Me.opViewerPrintButton)
        Me.panelView.Controls.Add(Me.opViewerExportButton)
        Me.panelView.Controls.Add(Me.opViewerZoomControl)
        Me.panelView.Controls.Add(Me.opViewerCloseButton)
        Me.panelView.Controls.Add(Me.opViewerRefreshButton)
        Me.panelView.Controls.Add(Me.opViewerSearchButton)
        Me.panelView.Controls.Add(Me.opViewerDrillDown)
        Me.panelView.Controls.Add(Me.opViewerGroupTree)
        Me.panelView.Controls.Add(Me.opViewerGoToPageButton)
        Me.panelView.Controls.Add(Me.opViewerOpenAsPDF)
        Me.panelView.Controls.Add(Me.opViewerOpenAsXLS)
        Me.panelView.Controls.Add(Me.opViewerSendAsEmail)
        Me.panelView.Controls.Add(Me.opViewerSendAsHTMLEmail)
        Me.panelView.Controls.Add(Me.opViewerViewFullscreen)
        Me.panelView.Controls.Add(Me.opViewerTimedRefresh)
        Me.panelView.Controls.Add(Me.txtViewerTimedRefresh)
        Me.panelView.Controls.Add(Me.Label36)
        Me.panelView.Controls.Add(Me.lblViewerDefaultZoomLevel)
        Me.panelView.Controls.Add(Me.cmbViewerDefaultZoomLevel)
        Me.panelEmail.Visible = False
        Me.panelEmail.Location = New System.Drawing.Point(8, 88)
        Me.panelEmail.Name = "panelEmail"
        Me.panelEmail.Size = New System.Drawing.Size(580, 340)
        Me.panelEmail.Controls.Add(Me.Label17)
        Me.panelEmail.Controls.Add(Me.txtEmailRecipients)
        Me.panelEmail.Controls.Add(Me.Label34)
        Me.panelEmail.Controls.Add(Me.txtEmailCC)
        Me.panelEmail.Controls.Add(Me.Label35)
        Me.panelEmail.Controls.Add(Me.txtEmailBCC)
        Me.panelEmail.Controls.Add(Me.Label18)
        Me.panelEmail.Controls.Add(Me.txtEmailSubject)
        Me.panelEmail.Controls.Add(Me.Label19)
        Me.panelEmail.Controls.Add(Me.cmbEmailFormat)
        Me.panelEmail.Controls.Add(Me.Label33)
        Me.panelEmail.Controls.Add(Me.txtEmailFileName)
        Me.panelEmail.Controls.Add(Me.Label27)
        Me.panelEmail.Controls.Add(Me.txtEmailMessageBody)
        Me.panelEmail.Controls.Add(Me.Label29)
        Me.panelEmail.Controls.Add(Me.txtEmailSMTPServer)
        Me.panelEmail.Controls.Add(Me.Label30)
        Me.panelEmail.Controls.Add(Me.txtEmailSMTPPort)
        Me.panelEmail.Controls.Add(Me.opEmailUseSSL)
        Me.panelEmail.Controls.Add(Me.Label28)
        Me.panelEmail.Controls.Add(Me.txtEmailFromAddress)
        Me.panelEmail.Controls.Add(Me.chkEmailSMTPAuthentication)
        Me.panelEmail.Controls.Add(Me.Label31)
        Me.panelEmail.Controls.Add(Me.txtEmailSMTPUserName)
        Me.panelEmail.Controls.Add(Me.Label32)
        Me.panelEmail.Controls.Add(Me.txtEmailSMTPPassword)
        Me.panelEmail.Controls.Add(Me.cbReadReceipt)
        Me.panelEmail.Controls.Add(Me.opEmailSuppressIfNoRecords)
        Me.panelEmail.Controls.Add(Me.cbPDFEncrypt)
        Me.panelEmail.Controls.Add(Me.lblPdfPassword)
        Me.panelEmail.Controls.Add(Me.txtPDFPassword)
        Me.panelEmail.Controls.Add(Me.lblPDFConfirmPassword)
        Me.panelEmail.Controls.Add(Me.txtPDFConfirmPassword)
        Me.panelPrint.Visible = False
        Me.panelPrint.Location = New System.Drawing.Point(8, 88)
        Me.panelPrint.Name = "panelPrint"
        Me.panelPrint.Size = New System.Drawing.Size(580, 340)
        Me.panelPrint.Controls.Add(Me.opPrintDefaultPrinter)
        Me.panelPrint.Controls.Add(Me.opPrintSelectedPrinter)
        Me.panelPrint.Controls.Add(Me.cmbPrinters)
        Me.panelPrint.Controls.Add(Me.Label16)
        Me.panelPrint.Controls.Add(Me.cmbPrintOrientation)
        Me.panelPrint.Controls.Add(Me.opPrintSuppressIfNoRecords)
        Me.panelSave.Visible = False
        Me.panelSave.Location = New System.Drawing.Point(8, 88)
        Me.panelSave.Name = "panelSave"
        Me.panelSave.Size = New System.Drawing.Size(580, 340)
        Me.panelSave.Controls.Add(Me.Label20)
        Me.panelSave.Controls.Add(Me.cmbSaveFormat)
        Me.panelSave.Controls.Add(Me.Label21)
        Me.panelSave.Controls.Add(Me.txtSaveDirectory)
        Me.panelSave.Controls.Add(Me.bttnSaveDirectory)
        Me.panelSave.Controls.Add(Me.Label22)
        Me.panelSave.Controls.Add(Me.txtSaveFileName)
        Me.panelSave.Controls.Add(Me.opSaveSuppressIfNoRecords)
        Me.panelSave.Controls.Add(Me.cbSaveEncryptPDF)
        Me.panelSave.Controls.Add(Me.lblSavePassword)
        Me.panelSave.Controls.Add(Me.txtSavePassword)
        Me.panelSave.Controls.Add(Me.lblSaveConfirmPassword)
        Me.panelSave.Controls.Add(Me.txtSaveConfirmPassword)
        Me.opViewerNavigationControls.CheckState = System.Windows.Forms.CheckState.Checked
        Me.opViewerNavigationControls.Checked = True
        Me.opViewerNavigationControls.Location = New System.Drawing.Point(8, 8)
        Me.opViewerNavigationControls.Name = "opViewerNavigationControls"
        Me.opViewerNavigationControls.Size = New System.Drawing.Size(260, 20)
        Me.opViewerNavigationControls.Text = "Navigation controls"
        Me.opViewerPrintButton.CheckState = System.Windows.Forms.CheckState.Checked
        Me.opViewerPrintButton.Checked = True
        Me.opViewerPrintButton.Location = New System.Drawing.Point(8, 30)
        Me.opViewerPrintButton.Name = "opViewerPrintButton"
        Me.opViewerPrintButton.Size = New System.Drawing.Size(260, 20)
        Me.opViewerPrintButton.Text = "Print button"
        Me.opViewerExportButton.CheckState = System.Windows.Forms.CheckState.Checked
        Me.opViewerExportButton.Checked = True
        Me.opViewerExportButton.Location = New System.Drawing.Point(8, 52)
        Me.opViewerExportButton.Name = "opViewerExportButton"
        Me.opViewerExportButton.Size = New System.Drawing.Size(260, 20)
        Me.opViewerExportButton.Text = "Export button"
        Me.opViewerZoomControl.CheckState = System.Windows.Forms.CheckState.Checked
        Me.opViewerZoomControl.Checked = True
        Me.opViewerZoomControl.Location = New System.Drawing.Point(8, 74)
        Me.opViewerZoomControl.Name = "opViewerZoomControl"
        Me.opViewerZoomControl.Size = New System.Drawing.Size(260, 20)
        Me.opViewerZoomControl.Text = "Zoom control"
        Me.opViewerCloseButton.CheckState = System.Windows.Forms.CheckState.Checked
        Me.opViewerCloseButton.Checked = True
        Me.opViewerCloseButton.Location = New System.Drawing.Point(8, 96)
        Me.opViewerCloseButton.Name = "opViewerCloseButton"
        Me.opViewerCloseButton.Size = New System.Drawing.Size(260, 20)
        Me.opViewerCloseButton.Text = "Close button"
        Me.opViewerRefreshButton.CheckState = System.Windows.Forms.CheckState.Checked
        Me.opViewerRefreshButton.Checked = True
        Me.opViewerRefreshButton.Location = New System.Drawing.Point(8, 118)
        Me.opViewerRefreshButton.Name = "opViewerRefreshButton"
        Me.opViewerRefreshButton.Size = New System.Drawing.Size(260, 20)
        Me.opViewerRefreshButton.Text = "Refresh button"
        Me.opViewerSearchButton.CheckState = System.Windows.Forms.CheckState.Checked
        Me.opViewerSearchButton.Checked = True
        Me.opViewerSearchButton.Location = New System.Drawing.Point(8, 140)
        Me.opViewerSearchButton.Name = "opViewerSearchButton"
        Me.opViewerSearchButton.Size = New System.Drawing.Size(260, 20)
        Me.opViewerSearchButton.Text = "Search button"
        Me.opViewerDrillDown.CheckState = System.Windows.Forms.CheckState.Checked
        Me.opViewerDrillDown.Checked = True
        Me.opViewerDrillDown.Location = New System.Drawing.Point(8, 162)
        Me.opViewerDrillDown.Name = "opViewerDrillDown"
        Me.opViewerDrillDown.Size = New System.Drawing.Size(260, 20)
        Me.opViewerDrillDown.Text = "Drill down"
        Me.opViewerGroupTree.CheckState = System.Windows.Forms.CheckState.Checked
        Me.opViewerGroupTree.Checked = True
        Me.opViewerGroupTree.Location = New System.Drawing.Point(8, 184)
        Me.opViewerGroupTree.Name = "opViewerGroupTree"
        Me.opViewerGroupTree.Size = New System.Drawing.Size(260, 20)
        Me.opViewerGroupTree.Text = "Group tree"
        Me.opViewerGoToPageButton.CheckState = System.Windows.Forms.CheckState.Checked
        Me.opViewerGoToPageButton.Checked = True
        Me.opViewerGoToPageButton.Location = New System.Drawing.Point(290, 8)
        Me.opViewerGoToPageButton.Name = "opViewerGoToPageButton"
        Me.opViewerGoToPageButton.Size = New System.Drawing.Size(260, 20)
        Me.opViewerGoToPageButton.Text = "Go to page button"
        Me.opViewerOpenAsPDF.CheckState = System.Windows.Forms.CheckState.Checked
        Me.opViewerOpenAsPDF.Checked = True
        Me.opViewerOpenAsPDF.Location = New System.Drawing.Point(290, 30)
        Me.opViewerOpenAsPDF.Name = "opViewerOpenAsPDF"
        Me.opViewerOpenAsPDF.Size = New System.Drawing.Size(260, 20)
        Me.opViewerOpenAsPDF.Text = "Open as PDF"
        Me.opViewerOpenAsXLS.CheckState = System.Windows.Forms.CheckState.Checked
        Me.opViewerOpenAsXLS.Checked = True
        Me.opViewerOpenAsXLS.Location = New System.Drawing.Point(290, 52)
        Me.opViewerOpenAsXLS.Name = "opViewerOpenAsXLS"
        Me.opViewerOpenAsXLS.Size = New System.Drawing.Size(260, 20)
        Me.opViewerOpenAsXLS.Text = "Open as XLS"
        Me.opViewerSendAsEmail.CheckState = System.Windows.Forms.CheckState.Checked
        Me.opViewerSendAsEmail.Checked = True
        Me.opViewerSendAsEmail.Location = New System.Drawing.Point(290, 74)
        Me.opViewerSendAsEmail.Name = "opViewerSendAsEmail"
        Me.opViewerSendAsEmail.Size = New System.Drawing.Size(260, 20)
        Me.opViewerSendAsEmail.Text = "Send as e-mail"
        Me.opViewerSendAsHTMLEmail.CheckState = System.Windows.Forms.CheckState.Checked
        Me.opViewerSendAsHTMLEmail.Checked = True
        Me.opViewerSendAsHTMLEmail.Location = New System.Drawing.Point(290, 96)
        Me.opViewerSendAsHTMLEmail.Name = "opViewerSendAsHTMLEmail"
        Me.opViewerSendAsHTMLEmail.Size = New System.Drawing.Size(260, 20)
        Me.opViewerSendAsHTMLEmail.Text = "Send as HTML e-mail"
        Me.opViewerViewFullscreen.Location = New System.Drawing.Point(290, 118)
        Me.opViewerViewFullscreen.Name = "opViewerViewFullscreen"
        Me.opViewerViewFullscreen.Size = New System.Drawing.Size(260, 20)
        Me.opViewerViewFullscreen.Text = "View full screen"
        Me.opViewerTimedRefresh.Location = New System.Drawing.Point(290, 140)
        Me.opViewerTimedRefresh.Name = "opViewerTimedRefresh"
        Me.opViewerTimedRefresh.Size = New System.Drawing.Size(104, 20)
        Me.opViewerTimedRefresh.Text = "Refresh every"
        Me.txtViewerTimedRefresh.Enabled = False
        Me.txtViewerTimedRefresh.Location = New System.Drawing.Point(400, 139)
        Me.txtViewerTimedRefresh.Name = "txtViewerTimedRefresh"
        Me.txtViewerTimedRefresh.Size = New System.Drawing.Size(50, 20)
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(456, 142)
        Me.Label36.Name = "Label36"
        Me.Label36.Text = "seconds"
        Me.lblViewerDefaultZoomLevel.AutoSize = True
        Me.lblViewerDefaultZoomLevel.Location = New System.Drawing.Point(8, 216)
        Me.lblViewerDefaultZoomLevel.Name = "lblViewerDefaultZoomLevel"
        Me.lblViewerDefaultZoomLevel.Text = "Default zoom:"
        Me.cmbViewerDefaultZoomLevel.Text = "Page Width"
        Me.cmbViewerDefaultZoomLevel.Items.AddRange(New Object() {"Page Width", "Whole Page", "400%", "300%", "200%", "150%", "100%", "75%", "50%", "25%"})
        Me.cmbViewerDefaultZoomLevel.Location = New System.Drawing.Point(120, 213)
        Me.cmbViewerDefaultZoomLevel.Name = "cmbViewerDefaultZoomLevel"
        Me.cmbViewerDefaultZoomLevel.Size = New System.Drawing.Size(150, 21)
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(8, 8)
        Me.Label17.Name = "Label17"
        Me.Label17.Text = "To:"
        Me.txtEmailRecipients.ContextMenuStrip = Me.contextInsertVariables
        Me.txtEmailRecipients.Location = New System.Drawing.Point(90, 5)
        Me.txtEmailRecipients.Name = "txtEmailRecipients"
        Me.txtEmailRecipients.Size = New System.Drawing.Size(190, 20)
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(8, 34)
        Me.Label34.Name = "Label34"
        Me.Label34.Text = "CC:"
        Me.txtEmailCC.Location = New System.Drawing.Point(90, 31)
        Me.txtEmailCC.Name = "txtEmailCC"
        Me.txtEmailCC.Size = New System.Drawing.Size(190, 20)
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(8, 60)
        Me.Label35.Name = "Label35"
        Me.Label35.Text = "BCC:"
        Me.txtEmailBCC.Location = New System.Drawing.Point(90, 57)
        Me.txtEmailBCC.Name = "txtEmailBCC"
        Me.txtEmailBCC.Size = New System.Drawing.Size(190, 20)
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(8, 86)
        Me.Label18.Name = "Label18"
        Me.Label18.Text = "Subject:"
        Me.txtEmailSubject.ContextMenuStrip = Me.contextInsertVariables
        Me.txtEmailSubject.Location = New System.Drawing.Point(90, 83)
        Me.txtEmailSubject.Name = "txtEmailSubject"
        Me.txtEmailSubject.Size = New System.Drawing.Size(190, 20)
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(8, 112)
        Me.Label19.Name = "Label19"
        Me.Label19.Text = "Format:"
        Me.cmbEmailFormat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEmailFormat.Location = New System.Drawing.Point(90, 109)
        Me.cmbEmailFormat.Name = "cmbEmailFormat"
        Me.cmbEmailFormat.Size = New System.Drawing.Size(190, 21)
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(8, 138)
        Me.Label33.Name = "Label33"
        Me.Label33.Text = "Attachment:"
        Me.txtEmailFileName.ContextMenuStrip = Me.contextInsertVariables
        Me.txtEmailFileName.Location = New System.Drawing.Point(90, 135)
        Me.txtEmailFileName.Name = "txtEmailFileName"
        Me.txtEmailFileName.Size = New System.Drawing.Size(190, 20)
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(8, 164)
        Me.Label27.Name = "Label27"
        Me.Label27.Text = "Message:"
        Me.txtEmailMessageBody.ContextMenuStrip = Me.contextInsertVariables
        Me.txtEmailMessageBody.Multiline = True
        Me.txtEmailMessageBody.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtEmailMessageBody.Location = New System.Drawing.Point(90, 161)
        Me.txtEmailMessageBody.Name = "txtEmailMessageBody"
        Me.txtEmailMessageBody.Size = New System.Drawing.Size(190, 110)
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(296, 8)
        Me.Label29.Name = "Label29"
        Me.Label29.Text = "SMTP server:"
        Me.txtEmailSMTPServer.ContextMenuStrip = Me.contextInsertVariables
        Me.txtEmailSMTPServer.Location = New System.Drawing.Point(390, 5)
        Me.txtEmailSMTPServer.Name = "txtEmailSMTPServer"
        Me.txtEmailSMTPServer.Size = New System.Drawing.Size(180, 20)
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(296, 34)
        Me.Label30.Name = "Label30"
        Me.Label30.Text = "Port:"
        Me.txtEmailSMTPPort.ContextMenuStrip = Me.contextInsertVariables
        Me.txtEmailSMTPPort.Location = New System.Drawing.Point(390, 31)
        Me.txtEmailSMTPPort.Name = "txtEmailSMTPPort"
        Me.txtEmailSMTPPort.Size = New System.Drawing.Size(60, 20)
        Me.opEmailUseSSL.Location = New System.Drawing.Point(460, 32)
        Me.opEmailUseSSL.Name = "opEmailUseSSL"
        Me.opEmailUseSSL.Size = New System.Drawing.Size(110, 20)
        Me.opEmailUseSSL.Text = "Use SSL"
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(296, 60)
        Me.Label28.Name = "Label28"
        Me.Label28.Text = "From:"
        Me.txtEmailFromAddress.ContextMenuStrip = Me.contextInsertVariables
        Me.txtEmailFromAddress.Location = New System.Drawing.Point(390, 57)
        Me.txtEmailFromAddress.Name = "txtEmailFromAddress"
        Me.txtEmailFromAddress.Size = New System.Drawing.Size(180, 20)
        Me.chkEmailSMTPAuthentication.Location = New System.Drawing.Point(296, 84)
        Me.chkEmailSMTPAuthentication.Name = "chkEmailSMTPAuthentication"
        Me.chkEmailSMTPAuthentication.Size = New System.Drawing.Size(260, 20)
        Me.chkEmailSMTPAuthentication.Text = "The server needs a login"
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(296, 110)
        Me.Label31.Name = "Label31"
        Me.Label31.Text = "User name:"
        Me.txtEmailSMTPUserName.ContextMenuStrip = Me.contextInsertVariables
        Me.txtEmailSMTPUserName.Enabled = False
        Me.txtEmailSMTPUserName.Location = New System.Drawing.Point(390, 107)
        Me.txtEmailSMTPUserName.Name = "txtEmailSMTPUserName"
        Me.txtEmailSMTPUserName.Size = New System.Drawing.Size(180, 20)
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(296, 136)
        Me.Label32.Name = "Label32"
        Me.Label32.Text = "Password:"
        Me.txtEmailSMTPPassword.ContextMenuStrip = Me.contextInsertVariables
        Me.txtEmailSMTPPassword.Enabled = False
        Me.txtEmailSMTPPassword.PasswordChar = "*"c
        Me.txtEmailSMTPPassword.Location = New System.Drawing.Point(390, 133)
        Me.txtEmailSMTPPassword.Name = "txtEmailSMTPPassword"
        Me.txtEmailSMTPPassword.Size = New System.Drawing.Size(180, 20)
        Me.cbReadReceipt.Location = New System.Drawing.Point(296, 162)
        Me.cbReadReceipt.Name = "cbReadReceipt"
        Me.cbReadReceipt.Size = New System.Drawing.Size(260, 20)
        Me.cbReadReceipt.Text = "Request a read receipt"
        Me.opEmailSuppressIfNoRecords.CheckState = System.Windows.Forms.CheckState.Checked
        Me.opEmailSuppressIfNoRecords.Checked = True
        Me.opEmailSuppressIfNoRecords.Location = New System.Drawing.Point(296, 186)
        Me.opEmailSuppressIfNoRecords.Name = "opEmailSuppressIfNoRecords"
        Me.opEmailSuppressIfNoRecords.Size = New System.Drawing.Size(280, 20)
        Me.opEmailSuppressIfNoRecords.Text = "Send nothing when there are no records"
        Me.cbPDFEncrypt.Enabled = False
        Me.cbPDFEncrypt.Location = New System.Drawing.Point(296, 210)
        Me.cbPDFEncrypt.Name = "cbPDFEncrypt"
        Me.cbPDFEncrypt.Size = New System.Drawing.Size(260, 20)
        Me.cbPDFEncrypt.Text = "Encrypt the PDF"
        Me.lblPdfPassword.AutoSize = True
        Me.lblPdfPassword.Enabled = False
        Me.lblPdfPassword.Location = New System.Drawing.Point(296, 236)
        Me.lblPdfPassword.Name = "lblPdfPassword"
        Me.lblPdfPassword.Text = "Password:"
        Me.txtPDFPassword.Enabled = False
        Me.txtPDFPassword.PasswordChar = "*"c
        Me.txtPDFPassword.Location = New System.Drawing.Point(390, 233)
        Me.txtPDFPassword.Name = "txtPDFPassword"
        Me.txtPDFPassword.Size = New System.Drawing.Size(180, 20)
        Me.lblPDFConfirmPassword.AutoSize = True
        Me.lblPDFConfirmPassword.Enabled = False
        Me.lblPDFConfirmPassword.Location = New System.Drawing.Point(296, 262)
        Me.lblPDFConfirmPassword.Name = "lblPDFConfirmPassword"
        Me.lblPDFConfirmPassword.Text = "Confirm:"
        Me.txtPDFConfirmPassword.Enabled = False
        Me.txtPDFConfirmPassword.PasswordChar = "*"c
        Me.txtPDFConfirmPassword.Location = New System.Drawing.Point(390, 259)
        Me.txtPDFConfirmPassword.Name = "txtPDFConfirmPassword"
        Me.txtPDFConfirmPassword.Size = New System.Drawing.Size(180, 20)
        Me.opPrintDefaultPrinter.Checked = True
        Me.opPrintDefaultPrinter.TabStop = True
        Me.opPrintDefaultPrinter.Location = New System.Drawing.Point(8, 8)
        Me.opPrintDefaultPrinter.Name = "opPrintDefaultPrinter"
        Me.opPrintDefaultPrinter.Size = New System.Drawing.Size(260, 20)
        Me.opPrintDefaultPrinter.Text = "Default printer"
        Me.opPrintSelectedPrinter.Location = New System.Drawing.Point(8, 32)
        Me.opPrintSelectedPrinter.Name = "opPrintSelectedPrinter"
        Me.opPrintSelectedPrinter.Size = New System.Drawing.Size(106, 20)
        Me.opPrintSelectedPrinter.Text = "This printer:"
        Me.cmbPrinters.Enabled = False
        Me.cmbPrinters.Location = New System.Drawing.Point(120, 30)
        Me.cmbPrinters.Name = "cmbPrinters"
        Me.cmbPrinters.Size = New System.Drawing.Size(250, 21)
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(8, 62)
        Me.Label16.Name = "Label16"
        Me.Label16.Text = "Orientation:"
        Me.cmbPrintOrientation.Enabled = False
        Me.cmbPrintOrientation.Text = "Portrait"
        Me.cmbPrintOrientation.Items.AddRange(New Object() {"Portrait", "Landscape"})
        Me.cmbPrintOrientation.Location = New System.Drawing.Point(120, 59)
        Me.cmbPrintOrientation.Name = "cmbPrintOrientation"
        Me.cmbPrintOrientation.Size = New System.Drawing.Size(150, 21)
        Me.opPrintSuppressIfNoRecords.CheckState = System.Windows.Forms.CheckState.Checked
        Me.opPrintSuppressIfNoRecords.Checked = True
        Me.opPrintSuppressIfNoRecords.Location = New System.Drawing.Point(8, 92)
        Me.opPrintSuppressIfNoRecords.Name = "opPrintSuppressIfNoRecords"
        Me.opPrintSuppressIfNoRecords.Size = New System.Drawing.Size(300, 20)
        Me.opPrintSuppressIfNoRecords.Text = "Print nothing when there are no records"
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(8, 8)
        Me.Label20.Name = "Label20"
        Me.Label20.Text = "Format:"
        Me.cmbSaveFormat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSaveFormat.Location = New System.Drawing.Point(100, 5)
        Me.cmbSaveFormat.Name = "cmbSaveFormat"
        Me.cmbSaveFormat.Size = New System.Drawing.Size(250, 21)
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(8, 36)
        Me.Label21.Name = "Label21"
        Me.Label21.Text = "Directory:"
        Me.txtSaveDirectory.ContextMenuStrip = Me.contextInsertVariables
        Me.txtSaveDirectory.Location = New System.Drawing.Point(100, 33)
        Me.txtSaveDirectory.Name = "txtSaveDirectory"
        Me.txtSaveDirectory.Size = New System.Drawing.Size(380, 20)
        Me.bttnSaveDirectory.Location = New System.Drawing.Point(488, 31)
        Me.bttnSaveDirectory.Name = "bttnSaveDirectory"
        Me.bttnSaveDirectory.Size = New System.Drawing.Size(80, 23)
        Me.bttnSaveDirectory.Text = "Browse..."
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(8, 64)
        Me.Label22.Name = "Label22"
        Me.Label22.Text = "File name:"
        Me.txtSaveFileName.ContextMenuStrip = Me.contextInsertVariables
        Me.txtSaveFileName.Location = New System.Drawing.Point(100, 61)
        Me.txtSaveFileName.Name = "txtSaveFileName"
        Me.txtSaveFileName.Size = New System.Drawing.Size(380, 20)
        Me.opSaveSuppressIfNoRecords.CheckState = System.Windows.Forms.CheckState.Checked
        Me.opSaveSuppressIfNoRecords.Checked = True
        Me.opSaveSuppressIfNoRecords.Location = New System.Drawing.Point(8, 92)
        Me.opSaveSuppressIfNoRecords.Name = "opSaveSuppressIfNoRecords"
        Me.opSaveSuppressIfNoRecords.Size = New System.Drawing.Size(300, 20)
        Me.opSaveSuppressIfNoRecords.Text = "Save nothing when there are no records"
        Me.cbSaveEncryptPDF.Enabled = False
        Me.cbSaveEncryptPDF.Location = New System.Drawing.Point(8, 118)
        Me.cbSaveEncryptPDF.Name = "cbSaveEncryptPDF"
        Me.cbSaveEncryptPDF.Size = New System.Drawing.Size(260, 20)
        Me.cbSaveEncryptPDF.Text = "Encrypt the PDF"
        Me.lblSavePassword.AutoSize = True
        Me.lblSavePassword.Enabled = False
        Me.lblSavePassword.Location = New System.Drawing.Point(8, 146)
        Me.lblSavePassword.Name = "lblSavePassword"
        Me.lblSavePassword.Text = "Password:"
        Me.txtSavePassword.Enabled = False
        Me.txtSavePassword.PasswordChar = "*"c
        Me.txtSavePassword.Location = New System.Drawing.Point(100, 143)
        Me.txtSavePassword.Name = "txtSavePassword"
        Me.txtSavePassword.Size = New System.Drawing.Size(200, 20)
        Me.lblSaveConfirmPassword.AutoSize = True
        Me.lblSaveConfirmPassword.Enabled = False
        Me.lblSaveConfirmPassword.Location = New System.Drawing.Point(8, 172)
        Me.lblSaveConfirmPassword.Name = "lblSaveConfirmPassword"
        Me.lblSaveConfirmPassword.Text = "Confirm:"
        Me.txtSaveConfirmPassword.Enabled = False
        Me.txtSaveConfirmPassword.PasswordChar = "*"c
        Me.txtSaveConfirmPassword.Location = New System.Drawing.Point(100, 169)
        Me.txtSaveConfirmPassword.Name = "txtSaveConfirmPassword"
        Me.txtSaveConfirmPassword.Size = New System.Drawing.Size(200, 20)
        Me.threadGetParameters.WorkerSupportsCancellation = True
        Me.threadGetMultiDBAuth.WorkerSupportsCancellation = True
        '
        'contextInsertVariables
        '
        Me.contextInsertVariables.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuInsertVariable})
        Me.contextInsertVariables.Name = "contextInsertVariables"
        Me.CurrentDateToolStripMenuItem.Name = "CurrentDateToolStripMenuItem"
        Me.CurrentDateToolStripMenuItem.Text = "Current Date"
        Me.CurrentTimeToolStripMenuItem.Name = "CurrentTimeToolStripMenuItem"
        Me.CurrentTimeToolStripMenuItem.Text = "Current Time"
        Me.CurrentDateAndTimeToolStripMenuItem.Name = "CurrentDateAndTimeToolStripMenuItem"
        Me.CurrentDateAndTimeToolStripMenuItem.Text = "Current Date and Time"
        Me.CurrentDayOfWeekToolStripMenuItem.Name = "CurrentDayOfWeekToolStripMenuItem"
        Me.CurrentDayOfWeekToolStripMenuItem.Text = "Current Day of Week"
        Me.CurrentDayNumberToolStripMenuItem.Name = "CurrentDayNumberToolStripMenuItem"
        Me.CurrentDayNumberToolStripMenuItem.Text = "Current Day Number"
        Me.CurrentDayNumberLeadingZeroToolStripMenuItem.Name = "CurrentDayNumberLeadingZeroToolStripMenuItem"
        Me.CurrentDayNumberLeadingZeroToolStripMenuItem.Text = "Current Day Number (Leading Zero)"
        Me.CurrentHourToolStripMenuItem.Name = "CurrentHourToolStripMenuItem"
        Me.CurrentHourToolStripMenuItem.Text = "Current Hour"
        Me.CurrentMinuteToolStripMenuItem.Name = "CurrentMinuteToolStripMenuItem"
        Me.CurrentMinuteToolStripMenuItem.Text = "Current Minute"
        Me.CurrentSecondToolStripMenuItem.Name = "CurrentSecondToolStripMenuItem"
        Me.CurrentSecondToolStripMenuItem.Text = "Current Second"
        Me.CurrentMonthNameToolStripMenuItem.Name = "CurrentMonthNameToolStripMenuItem"
        Me.CurrentMonthNameToolStripMenuItem.Text = "Current Month Name"
        Me.CurrentMonthNumberToolStripMenuItem.Name = "CurrentMonthNumberToolStripMenuItem"
        Me.CurrentMonthNumberToolStripMenuItem.Text = "Current Month Number"
        Me.CurrentMonthNumberLeadingZeroToolStripMenuItem.Name = "CurrentMonthNumberLeadingZeroToolStripMenuItem"
        Me.CurrentMonthNumberLeadingZeroToolStripMenuItem.Text = "Current Month Number (Leading Zero)"
        Me.CurrentYearToolStripMenuItem.Name = "CurrentYearToolStripMenuItem"
        Me.CurrentYearToolStripMenuItem.Text = "Current Year"
        Me.DateAndTimeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CurrentDateToolStripMenuItem, Me.CurrentTimeToolStripMenuItem, Me.CurrentDateAndTimeToolStripMenuItem, Me.CurrentDayOfWeekToolStripMenuItem, Me.CurrentDayNumberToolStripMenuItem, Me.CurrentDayNumberLeadingZeroToolStripMenuItem, Me.CurrentHourToolStripMenuItem, Me.CurrentMinuteToolStripMenuItem, Me.CurrentSecondToolStripMenuItem, Me.CurrentMonthNameToolStripMenuItem, Me.CurrentMonthNumberToolStripMenuItem, Me.CurrentMonthNumberLeadingZeroToolStripMenuItem, Me.CurrentYearToolStripMenuItem})
        Me.DateAndTimeToolStripMenuItem.Name = "DateAndTimeToolStripMenuItem"
        Me.DateAndTimeToolStripMenuItem.Text = "Date and Time"
        Me.ComputerNameToolStripMenuItem.Name = "ComputerNameToolStripMenuItem"
        Me.ComputerNameToolStripMenuItem.Text = "Computer Name"
        Me.UserNameToolStripMenuItem.Name = "UserNameToolStripMenuItem"
        Me.UserNameToolStripMenuItem.Text = "User Name"
        Me.SystemFunctionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ComputerNameToolStripMenuItem, Me.UserNameToolStripMenuItem})
        Me.SystemFunctionsToolStripMenuItem.Name = "SystemFunctionsToolStripMenuItem"
        Me.SystemFunctionsToolStripMenuItem.Text = "System"
        Me.VMAdminDMID.Name = "VMAdminDMID"
        Me.VMAdminDMID.Text = "ID"
        Me.DocumentMaintenanceToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VMAdminDMID})
        Me.DocumentMaintenanceToolStripMenuItem.Name = "DocumentMaintenanceToolStripMenuItem"
        Me.DocumentMaintenanceToolStripMenuItem.Text = "Document Maintenance"
        Me.AdminToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DocumentMaintenanceToolStripMenuItem})
        Me.AdminToolStripMenuItem.Name = "AdminToolStripMenuItem"
        Me.AdminToolStripMenuItem.Text = "Admin"
        Me.VMSalesCOOrdId.Name = "VMSalesCOOrdId"
        Me.VMSalesCOOrdId.Text = "Order ID"
        Me.VMSalesCOCustID.Name = "VMSalesCOCustID"
        Me.VMSalesCOCustID.Text = "Customer ID"
        Me.VMSalesCOPORef.Name = "VMSalesCOPORef"
        Me.VMSalesCOPORef.Text = "Customer PO Ref"
        Me.VMSalesCOSalesRep.Name = "VMSalesCOSalesRep"
        Me.VMSalesCOSalesRep.Text = "Sales Rep ID"
        Me.CustomerOrderEntryToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VMSalesCOOrdId, Me.VMSalesCOCustID, Me.VMSalesCOPORef, Me.VMSalesCOSalesRep})
        Me.CustomerOrderEntryToolStripMenuItem.Name = "CustomerOrderEntryToolStripMenuItem"
        Me.CustomerOrderEntryToolStripMenuItem.Text = "Customer Order Entry"
        Me.VMSalesEWQuoteID.Name = "VMSalesEWQuoteID"
        Me.VMSalesEWQuoteID.Text = "Quote ID"
        Me.VMSalesEWCustID.Name = "VMSalesEWCustID"
        Me.VMSalesEWCustID.Text = "Customer ID"
        Me.VMSalesEWSalesRep.Name = "VMSalesEWSalesRep"
        Me.VMSalesEWSalesRep.Text = "Sales Rep ID"
        Me.EstimatingWindowToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VMSalesEWQuoteID, Me.VMSalesEWCustID, Me.VMSalesEWSalesRep})
        Me.EstimatingWindowToolStripMenuItem.Name = "EstimatingWindowToolStripMenuItem"
        Me.EstimatingWindowToolStripMenuItem.Text = "Estimating Window"
        Me.VMSalesOMOrdID.Name = "VMSalesOMOrdID"
        Me.VMSalesOMOrdID.Text = "Order ID"
        Me.VMSalesOMCustID.Name = "VMSalesOMCustID"
        Me.VMSalesOMCustID.Text = "Customer ID"
        Me.VMSalesOMPORef.Name = "VMSalesOMPORef"
        Me.VMSalesOMPORef.Text = "Customer PO Ref"
        Me.VMSalesOMSalesRep.Name = "VMSalesOMSalesRep"
        Me.VMSalesOMSalesRep.Text = "Sales Rep ID"
        Me.OrderManagementWindowToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VMSalesOMOrdID, Me.VMSalesOMCustID, Me.VMSalesOMPORef, Me.VMSalesOMSalesRep})
        Me.OrderManagementWindowToolStripMenuItem.Name = "OrderManagementWindowToolStripMenuItem"
        Me.OrderManagementWindowToolStripMenuItem.Text = "Order Management Window"
        Me.VMSalesRMAID.Name = "VMSalesRMAID"
        Me.VMSalesRMAID.Text = "RMA ID"
        Me.VMSalesRMACustID.Name = "VMSalesRMACustID"
        Me.VMSalesRMACustID.Text = "Customer ID"
        Me.VMSalesRMAPacklistID.Name = "VMSalesRMAPacklistID"
        Me.VMSalesRMAPacklistID.Text = "Packlist ID"
        Me.VMSalesRMAOrigCustOrderID.Name = "VMSalesRMAOrigCustOrderID"
        Me.VMSalesRMAOrigCustOrderID.Text = "Original Customer Order ID"
        Me.VMSalesRMANewCustOrderID.Name = "VMSalesRMANewCustOrderID"
        Me.VMSalesRMANewCustOrderID.Text = "New Customer Order ID"
        Me.ReturnMaterialAuthorizationToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VMSalesRMAID, Me.VMSalesRMACustID, Me.VMSalesRMAPacklistID, Me.VMSalesRMAOrigCustOrderID, Me.VMSalesRMANewCustOrderID})
        Me.ReturnMaterialAuthorizationToolStripMenuItem.Name = "ReturnMaterialAuthorizationToolStripMenuItem"
        Me.ReturnMaterialAuthorizationToolStripMenuItem.Text = "Return Material Authorization"
        Me.VMSalesSHPPacklistID.Name = "VMSalesSHPPacklistID"
        Me.VMSalesSHPPacklistID.Text = "Packlist ID"
        Me.VMSalesSHPOrderID.Name = "VMSalesSHPOrderID"
        Me.VMSalesSHPOrderID.Text = "Order ID"
        Me.VMSalesSHPSalesRep.Name = "VMSalesSHPSalesRep"
        Me.VMSalesSHPSalesRep.Text = "Sales Rep ID"
        Me.ShippingEntryToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VMSalesSHPPacklistID, Me.VMSalesSHPOrderID, Me.VMSalesSHPSalesRep})
        Me.ShippingEntryToolStripMenuItem.Name = "ShippingEntryToolStripMenuItem"
        Me.ShippingEntryToolStripMenuItem.Text = "Shipping Entry"
        Me.VMSalesCMID.Name = "VMSalesCMID"
        Me.VMSalesCMID.Text = "Customer ID"
        Me.VMSalesCMSalesRep.Name = "VMSalesCMSalesRep"
        Me.VMSalesCMSalesRep.Text = "Sales Rep ID"
        Me.CustomerMaintenanceToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VMSalesCMID, Me.VMSalesCMSalesRep})
        Me.CustomerMaintenanceToolStripMenuItem.Name = "CustomerMaintenanceToolStripMenuItem"
        Me.CustomerMaintenanceToolStripMenuItem.Text = "Customer Maintenance"
        Me.VMAutomaticInvoicingInvoiceID.Name = "VMAutomaticInvoicingInvoiceID"
        Me.VMAutomaticInvoicingInvoiceID.Text = "Invoice ID"
        Me.VMAutomaticInvoicingCustomerID.Name = "VMAutomaticInvoicingCustomerID"
        Me.VMAutomaticInvoicingCustomerID.Text = "Customer ID"
        Me.VMAutomaticInvoicingCustomerName.Name = "VMAutomaticInvoicingCustomerName"
        Me.VMAutomaticInvoicingCustomerName.Text = "Customer Name"
        Me.VMAutomaticInvoicingBillToName.Name = "VMAutomaticInvoicingBillToName"
        Me.VMAutomaticInvoicingBillToName.Text = "Bill To Name"
        Me.VMAutomaticInvoicingContactFirstName.Name = "VMAutomaticInvoicingContactFirstName"
        Me.VMAutomaticInvoicingContactFirstName.Text = "Contact First Name"
        Me.VMAutomaticInvoicingContactMiddleInitial.Name = "VMAutomaticInvoicingContactMiddleInitial"
        Me.VMAutomaticInvoicingContactMiddleInitial.Text = "Contact Middle Initial"
        Me.VMAutomaticInvoicingContactLastName.Name = "VMAutomaticInvoicingContactLastName"
        Me.VMAutomaticInvoicingContactLastName.Text = "Contact Last Name"
        Me.VMAutomaticInvoicingContactEmail.Name = "VMAutomaticInvoicingContactEmail"
        Me.VMAutomaticInvoicingContactEmail.Text = "Contact E-mail"
        Me.AutomaticInvoicingToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VMAutomaticInvoicingInvoiceID, Me.VMAutomaticInvoicingCustomerID, Me.VMAutomaticInvoicingCustomerName, Me.VMAutomaticInvoicingBillToName, Me.VMAutomaticInvoicingContactFirstName, Me.VMAutomaticInvoicingContactMiddleInitial, Me.VMAutomaticInvoicingContactLastName, Me.VMAutomaticInvoicingContactEmail})
        Me.AutomaticInvoicingToolStripMenuItem.Name = "AutomaticInvoicingToolStripMenuItem"
        Me.AutomaticInvoicingToolStripMenuItem.Text = "Automatic Invoicing"
        Me.SalesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CustomerOrderEntryToolStripMenuItem, Me.EstimatingWindowToolStripMenuItem, Me.OrderManagementWindowToolStripMenuItem, Me.ReturnMaterialAuthorizationToolStripMenuItem, Me.ShippingEntryToolStripMenuItem, Me.CustomerMaintenanceToolStripMenuItem, Me.AutomaticInvoicingToolStripMenuItem})
        Me.SalesToolStripMenuItem.Name = "SalesToolStripMenuItem"
        Me.SalesToolStripMenuItem.Text = "Sales"
        Me.VMInventoryPMID.Name = "VMInventoryPMID"
        Me.VMInventoryPMID.Text = "Part ID"
        Me.VMInventoryPMProductCode.Name = "VMInventoryPMProductCode"
        Me.VMInventoryPMProductCode.Text = "Product Code"
        Me.VMInventoryPMCommodityCode.Name = "VMInventoryPMCommodityCode"
        Me.VMInventoryPMCommodityCode.Text = "Commodity Code"
        Me.PartMaintenanceToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VMInventoryPMID, Me.VMInventoryPMProductCode, Me.VMInventoryPMCommodityCode})
        Me.PartMaintenanceToolStripMenuItem.Name = "PartMaintenanceToolStripMenuItem"
        Me.PartMaintenanceToolStripMenuItem.Text = "Part Maintenance"
        Me.VMInventoryIBTID.Name = "VMInventoryIBTID"
        Me.VMInventoryIBTID.Text = "IBT ID"
        Me.InterBranchTransferEntryToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VMInventoryIBTID})
        Me.InterBranchTransferEntryToolStripMenuItem.Name = "InterBranchTransferEntryToolStripMenuItem"
        Me.InterBranchTransferEntryToolStripMenuItem.Text = "Inter Branch Transfer Entry"
        Me.VMInventoryIBTReceiptIBTID.Name = "VMInventoryIBTReceiptIBTID"
        Me.VMInventoryIBTReceiptIBTID.Text = "IBT ID"
        Me.VMInventoryIBTReceiptShipperID.Name = "VMInventoryIBTReceiptShipperID"
        Me.VMInventoryIBTReceiptShipperID.Text = "Shipper ID"
        Me.VMInventoryIBTReceiptReceiverID.Name = "VMInventoryIBTReceiptReceiverID"
        Me.VMInventoryIBTReceiptReceiverID.Text = "Receiver ID"
        Me.InterBranchTransferReceiptEntryToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VMInventoryIBTReceiptIBTID, Me.VMInventoryIBTReceiptShipperID, Me.VMInventoryIBTReceiptReceiverID})
        Me.InterBranchTransferReceiptEntryToolStripMenuItem.Name = "InterBranchTransferReceiptEntryToolStripMenuItem"
        Me.InterBranchTransferReceiptEntryToolStripMenuItem.Text = "Inter Branch Transfer Receipt Entry"
        Me.VMInventoryIBTShippingIBTID.Name = "VMInventoryIBTShippingIBTID"
        Me.VMInventoryIBTShippingIBTID.Text = "IBT ID"
        Me.VMInventoryIBTShippingPacklistID.Name = "VMInventoryIBTShippingPacklistID"
        Me.VMInventoryIBTShippingPacklistID.Text = "Packlist ID"
        Me.InterBranchTransferShippingEntryToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VMInventoryIBTShippingIBTID, Me.VMInventoryIBTShippingPacklistID})
        Me.InterBranchTransferShippingEntryToolStripMenuItem.Name = "InterBranchTransferShippingEntryToolStripMenuItem"
        Me.InterBranchTransferShippingEntryToolStripMenuItem.Text = "Inter Branch Transfer Shipping Entry"
        Me.INventorToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PartMaintenanceToolStripMenuItem, Me.InterBranchTransferEntryToolStripMenuItem, Me.InterBranchTransferReceiptEntryToolStripMenuItem, Me.InterBranchTransferShippingEntryToolStripMenuItem})
        Me.INventorToolStripMenuItem.Name = "INventorToolStripMenuItem"
        Me.INventorToolStripMenuItem.Text = "Inventory"
        Me.VMPurchasingPOOrderID.Name = "VMPurchasingPOOrderID"
        Me.VMPurchasingPOOrderID.Text = "Order ID"
        Me.VMPurchasingPOVendorID.Name = "VMPurchasingPOVendorID"
        Me.VMPurchasingPOVendorID.Text = "Vendor ID"
        Me.PurchaseOrderEntryToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VMPurchasingPOOrderID, Me.VMPurchasingPOVendorID})
        Me.PurchaseOrderEntryToolStripMenuItem.Name = "PurchaseOrderEntryToolStripMenuItem"
        Me.PurchaseOrderEntryToolStripMenuItem.Text = "Purchase Order Entry"
        Me.VMPurchasingPRRequisitionID.Name = "VMPurchasingPRRequisitionID"
        Me.VMPurchasingPRRequisitionID.Text = "Requisition ID"
        Me.VMPurchasingPRVendorID.Name = "VMPurchasingPRVendorID"
        Me.VMPurchasingPRVendorID.Text = "Vendor ID"
        Me.VMPurchasingPRBuyer.Name = "VMPurchasingPRBuyer"
        Me.VMPurchasingPRBuyer.Text = "Buyer"
        Me.PurchaseRequisitionEntryToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VMPurchasingPRRequisitionID, Me.VMPurchasingPRVendorID, Me.VMPurchasingPRBuyer})
        Me.PurchaseRequisitionEntryToolStripMenuItem.Name = "PurchaseRequisitionEntryToolStripMenuItem"
        Me.PurchaseRequisitionEntryToolStripMenuItem.Text = "Purchase Requisition Entry"
        Me.VMPurchasingRCOrderID.Name = "VMPurchasingRCOrderID"
        Me.VMPurchasingRCOrderID.Text = "Order ID"
        Me.VMPurchasingRCReceiverID.Name = "VMPurchasingRCReceiverID"
        Me.VMPurchasingRCReceiverID.Text = "Receiver ID"
        Me.PurchaseReceiptEntryToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VMPurchasingRCOrderID, Me.VMPurchasingRCReceiverID})
        Me.PurchaseReceiptEntryToolStripMenuItem.Name = "PurchaseReceiptEntryToolStripMenuItem"
        Me.PurchaseReceiptEntryToolStripMenuItem.Text = "Purchase Receipt Entry"
        Me.VMPurchasingVMID.Name = "VMPurchasingVMID"
        Me.VMPurchasingVMID.Text = "Vendor ID"
        Me.VendorMaintenanceToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VMPurchasingVMID})
        Me.VendorMaintenanceToolStripMenuItem.Name = "VendorMaintenanceToolStripMenuItem"
        Me.VendorMaintenanceToolStripMenuItem.Text = "Vendor Maintenance"
        Me.PurchasingToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PurchaseOrderEntryToolStripMenuItem, Me.PurchaseRequisitionEntryToolStripMenuItem, Me.PurchaseReceiptEntryToolStripMenuItem, Me.VendorMaintenanceToolStripMenuItem})
        Me.PurchasingToolStripMenuItem.Name = "PurchasingToolStripMenuItem"
        Me.PurchasingToolStripMenuItem.Text = "Purchasing"
        Me.VMEngMfgEstimatingQuoteID.Name = "VMEngMfgEstimatingQuoteID"
        Me.VMEngMfgEstimatingQuoteID.Text = "Quote ID"
        Me.VMEngMfgEstimatingCustomerID.Name = "VMEngMfgEstimatingCustomerID"
        Me.VMEngMfgEstimatingCustomerID.Text = "Customer ID"
        Me.VMEngMfgEstimatingSalesRepID.Name = "VMEngMfgEstimatingSalesRepID"
        Me.VMEngMfgEstimatingSalesRepID.Text = "Sales Rep ID"
        Me.EstimatingWindowToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VMEngMfgEstimatingQuoteID, Me.VMEngMfgEstimatingCustomerID, Me.VMEngMfgEstimatingSalesRepID})
        Me.EstimatingWindowToolStripMenuItem1.Name = "EstimatingWindowToolStripMenuItem1"
        Me.EstimatingWindowToolStripMenuItem1.Text = "Estimating Window"
        Me.VMEngMfgLTETransactionID.Name = "VMEngMfgLTETransactionID"
        Me.VMEngMfgLTETransactionID.Text = "Transaction ID"
        Me.VMEngMfgLTETransactionDate.Name = "VMEngMfgLTETransactionDate"
        Me.VMEngMfgLTETransactionDate.Text = "Transaction Date"
        Me.VMEngMfgLTEEmployeeID.Name = "VMEngMfgLTEEmployeeID"
        Me.VMEngMfgLTEEmployeeID.Text = "Employee ID"
        Me.VMEngMfgLTEDepartmentID.Name = "VMEngMfgLTEDepartmentID"
        Me.VMEngMfgLTEDepartmentID.Text = "Department ID"
        Me.VMEngMfgLTEWOBaseID.Name = "VMEngMfgLTEWOBaseID"
        Me.VMEngMfgLTEWOBaseID.Text = "Work Order Base ID"
        Me.VMEngMfgLTEWOLotID.Name = "VMEngMfgLTEWOLotID"
        Me.VMEngMfgLTEWOLotID.Text = "Work Order Lot ID"
        Me.VMEngMfgLTEWOSplitID.Name = "VMEngMfgLTEWOSplitID"
        Me.VMEngMfgLTEWOSplitID.Text = "Work Order Split ID"
        Me.VMEngMfgLTEWOSubID.Name = "VMEngMfgLTEWOSubID"
        Me.VMEngMfgLTEWOSubID.Text = "Work Order Sub ID"
        Me.VMEngMfgLTEWOOprSeqNo.Name = "VMEngMfgLTEWOOprSeqNo"
        Me.VMEngMfgLTEWOOprSeqNo.Text = "Operation Sequence No"
        Me.VMEngMfgLTEResourceID.Name = "VMEngMfgLTEResourceID"
        Me.VMEngMfgLTEResourceID.Text = "Resource ID"
        Me.VMEngMfgLTEIndirectID.Name = "VMEngMfgLTEIndirectID"
        Me.VMEngMfgLTEIndirectID.Text = "Indirect Code"
        Me.LaborTicketEntryToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VMEngMfgLTETransactionID, Me.VMEngMfgLTETransactionDate, Me.VMEngMfgLTEEmployeeID, Me.VMEngMfgLTEDepartmentID, Me.VMEngMfgLTEWOBaseID, Me.VMEngMfgLTEWOLotID, Me.VMEngMfgLTEWOSplitID, Me.VMEngMfgLTEWOSubID, Me.VMEngMfgLTEWOOprSeqNo, Me.VMEngMfgLTEResourceID, Me.VMEngMfgLTEIndirectID})
        Me.LaborTicketEntryToolStripMenuItem.Name = "LaborTicketEntryToolStripMenuItem"
        Me.LaborTicketEntryToolStripMenuItem.Text = "Labor Ticket Entry"
        Me.VMEngMfgWinBaseID.Name = "VMEngMfgWinBaseID"
        Me.VMEngMfgWinBaseID.Text = "Base ID"
        Me.VMEngMfgWinLotID.Name = "VMEngMfgWinLotID"
        Me.VMEngMfgWinLotID.Text = "Lot ID"
        Me.VMEngMfgWinSplitID.Name = "VMEngMfgWinSplitID"
        Me.VMEngMfgWinSplitID.Text = "Split ID"
        Me.VMEngMfgWinSubID.Name = "VMEngMfgWinSubID"
        Me.VMEngMfgWinSubID.Text = "Sub ID"
        Me.VMEngMfgWinPartID.Name = "VMEngMfgWinPartID"
        Me.VMEngMfgWinPartID.Text = "Part ID"
        Me.VMEngMfgWinProductCode.Name = "VMEngMfgWinProductCode"
        Me.VMEngMfgWinProductCode.Text = "Product Code"
        Me.VMEngMfgWinCommodityCode.Name = "VMEngMfgWinCommodityCode"
        Me.VMEngMfgWinCommodityCode.Text = "Commodity Code"
        Me.VMEngMfgWinDrawingFile.Name = "VMEngMfgWinDrawingFile"
        Me.VMEngMfgWinDrawingFile.Text = "Drawing File"
        Me.VMEngMfgWinDrawingNumber.Name = "VMEngMfgWinDrawingNumber"
        Me.VMEngMfgWinDrawingNumber.Text = "Drawing Number"
        Me.VMEngMfgWinDrawingRevision.Name = "VMEngMfgWinDrawingRevision"
        Me.VMEngMfgWinDrawingRevision.Text = "Drawing Revision"
        Me.ManufacturingWindowToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VMEngMfgWinBaseID, Me.VMEngMfgWinLotID, Me.VMEngMfgWinSplitID, Me.VMEngMfgWinSubID, Me.VMEngMfgWinPartID, Me.VMEngMfgWinProductCode, Me.VMEngMfgWinCommodityCode, Me.VMEngMfgWinDrawingFile, Me.VMEngMfgWinDrawingNumber, Me.VMEngMfgWinDrawingRevision})
        Me.ManufacturingWindowToolStripMenuItem.Name = "ManufacturingWindowToolStripMenuItem"
        Me.ManufacturingWindowToolStripMenuItem.Text = "Manufacturing Window"
        Me.VMEngMfgECOECID.Name = "VMEngMfgECOECID"
        Me.VMEngMfgECOECID.Text = "EC ID"
        Me.EngineeringChangeNoticeEntryToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VMEngMfgECOECID})
        Me.EngineeringChangeNoticeEntryToolStripMenuItem.Name = "EngineeringChangeNoticeEntryToolStripMenuItem"
        Me.EngineeringChangeNoticeEntryToolStripMenuItem.Text = "Engineering Change Notice Entry"
        Me.VMEngMfgSRMID.Name = "VMEngMfgSRMID"
        Me.VMEngMfgSRMID.Text = "Resource ID"
        Me.ShopResourceMaintenanceToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VMEngMfgSRMID})
        Me.ShopResourceMaintenanceToolStripMenuItem.Name = "ShopResourceMaintenanceToolStripMenuItem"
        Me.ShopResourceMaintenanceToolStripMenuItem.Text = "Shop Resource Maintenance"
        Me.EngMfgToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EstimatingWindowToolStripMenuItem1, Me.LaborTicketEntryToolStripMenuItem, Me.ManufacturingWindowToolStripMenuItem, Me.EngineeringChangeNoticeEntryToolStripMenuItem, Me.ShopResourceMaintenanceToolStripMenuItem})
        Me.EngMfgToolStripMenuItem.Name = "EngMfgToolStripMenuItem"
        Me.EngMfgToolStripMenuItem.Text = "Eng/Mfg"
        Me.VisualManufacturingToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AdminToolStripMenuItem, Me.SalesToolStripMenuItem, Me.INventorToolStripMenuItem, Me.PurchasingToolStripMenuItem, Me.EngMfgToolStripMenuItem})
        Me.VisualManufacturingToolStripMenuItem.Name = "VisualManufacturingToolStripMenuItem"
        Me.VisualManufacturingToolStripMenuItem.Text = "Visual Manufacturing"
        Me.ToolStripMenuInsertVariable.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DateAndTimeToolStripMenuItem, Me.SystemFunctionsToolStripMenuItem, Me.VisualManufacturingToolStripMenuItem})
        Me.ToolStripMenuInsertVariable.Name = "ToolStripMenuInsertVariable"
        Me.ToolStripMenuInsertVariable.Text = "Insert Variable"
        '
        'WizardForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(620, 515)
        Me.Controls.Add(Me.tcWizard)
        Me.Controls.Add(Me.progressBar1)
        Me.Controls.Add(Me.bttnBack)
        Me.Controls.Add(Me.bttnNext)
        Me.Controls.Add(Me.bttnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "WizardForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Action Wizard"
        Me.tcWizard.ResumeLayout(False)
        Me.contextInsertVariables.ResumeLayout(False)
        CType(Me.grdMultiDb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub


    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtSaveDirectory As System.Windows.Forms.TextBox
    Friend WithEvents bttnSaveDirectory As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents txtSaveFileName As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents tabLogging As System.Windows.Forms.TabPage
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtLogFileName As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents bttnLogDirectory As System.Windows.Forms.Button
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txtLoggingDirectory As System.Windows.Forms.TextBox
    Friend WithEvents chkEnableLogging As System.Windows.Forms.CheckBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents opViewerGoToPageButton As System.Windows.Forms.CheckBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents txtEmailFromAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents txtEmailSMTPUserName As System.Windows.Forms.TextBox
    Friend WithEvents chkEmailSMTPAuthentication As System.Windows.Forms.CheckBox
    Friend WithEvents txtEmailSMTPPort As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txtEmailSMTPServer As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents txtEmailSMTPPassword As System.Windows.Forms.TextBox
    Friend WithEvents contextInsertVariables As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuInsertVariable As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DateAndTimeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CurrentDateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CurrentTimeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CurrentDateAndTimeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CurrentDayOfWeekToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CurrentDayNumberToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CurrentHourToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CurrentMinuteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CurrentMonthNameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CurrentMonthNumberToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CurrentSecondToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SystemFunctionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ComputerNameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UserNameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VisualManufacturingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CustomerOrderEntryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMSalesCOCustID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMSalesCOOrdId As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmbPrintOrientation As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents AdminToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DocumentMaintenanceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMAdminDMID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMSalesCOPORef As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMSalesCOSalesRep As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EstimatingWindowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMSalesEWCustID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMSalesEWQuoteID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMSalesEWSalesRep As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OrderManagementWindowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem


    Friend WithEvents VMSalesOMCustID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMSalesOMPORef As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMSalesOMOrdID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMSalesOMSalesRep As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReturnMaterialAuthorizationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMSalesRMACustID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMSalesRMAPacklistID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMSalesRMAID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShippingEntryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMSalesSHPOrderID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMSalesSHPPacklistID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMSalesSHPSalesRep As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CustomerMaintenanceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMSalesCMID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMSalesCMSalesRep As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMSalesRMAOrigCustOrderID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMSalesRMANewCustOrderID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents INventorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PartMaintenanceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMInventoryPMID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMInventoryPMProductCode As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMInventoryPMCommodityCode As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InterBranchTransferEntryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMInventoryIBTID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InterBranchTransferReceiptEntryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMInventoryIBTReceiptIBTID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMInventoryIBTReceiptShipperID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMInventoryIBTReceiptReceiverID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InterBranchTransferShippingEntryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMInventoryIBTShippingIBTID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMInventoryIBTShippingPacklistID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PurchasingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PurchaseOrderEntryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMPurchasingPOOrderID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMPurchasingPOVendorID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PurchaseRequisitionEntryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMPurchasingPRRequisitionID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMPurchasingPRVendorID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMPurchasingPRBuyer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VendorMaintenanceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EngMfgToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EstimatingWindowToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LaborTicketEntryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ManufacturingWindowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMPurchasingVMID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMEngMfgEstimatingQuoteID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMEngMfgEstimatingCustomerID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMEngMfgEstimatingSalesRepID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EngineeringChangeNoticeEntryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShopResourceMaintenanceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMEngMfgLTETransactionID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMEngMfgLTEEmployeeID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMEngMfgLTEDepartmentID As System.Windows.Forms.ToolStripMenuItem
End Class
