Partial Class ParameterDiscreteMultipleForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ParameterDiscreteMultipleForm))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.bttnRemoveAll = New System.Windows.Forms.Button
        Me.bttnRemove = New System.Windows.Forms.Button
        Me.lstParameters = New System.Windows.Forms.ListBox
        Me.bttnAdd = New System.Windows.Forms.Button
        Me.lblParameterPrompt = New System.Windows.Forms.Label
        Me.txtParameterValue = New System.Windows.Forms.TextBox
        Me.bttnCancel = New System.Windows.Forms.Button
        Me.bttnOK = New System.Windows.Forms.Button
        Me.contextInsertVariables = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuInsertVariable = New System.Windows.Forms.ToolStripMenuItem
        Me.DateAndTimeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CurrentDateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CurrentDateAndTimeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CurrentDayNumberToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CurrentDayNumberLeadingZeroToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CurrentDayOfWeekToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CurrentHourToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CurrentMinuteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CurrentMonthNameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CurrentMonthNumberToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CurrentMonthNumberLeadingZeroToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CurrentSecondToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CurrentTimeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CurrentYearToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SystemFunctionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ComputerNameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UserNameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VisualManufacturingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AdminToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DocumentMaintenanceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VMAdminDMID = New System.Windows.Forms.ToolStripMenuItem
        Me.SalesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CustomerMaintenanceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VMSalesCMID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMSalesCMSalesRep = New System.Windows.Forms.ToolStripMenuItem
        Me.CustomerOrderEntryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VMSalesCOCustID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMSalesCOPORef = New System.Windows.Forms.ToolStripMenuItem
        Me.VMSalesCOOrdId = New System.Windows.Forms.ToolStripMenuItem
        Me.VMSalesCOSalesRep = New System.Windows.Forms.ToolStripMenuItem
        Me.EstimatingWindowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VMSalesEWCustID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMSalesEWQuoteID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMSalesEWSalesRep = New System.Windows.Forms.ToolStripMenuItem
        Me.OrderManagementWindowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VMSalesOMCustID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMSalesOMPORef = New System.Windows.Forms.ToolStripMenuItem
        Me.VMSalesOMOrdID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMSalesOMSalesRep = New System.Windows.Forms.ToolStripMenuItem
        Me.ReturnMaterialAuthorizationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VMSalesRMACustID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMSalesRMANewCustOrderID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMSalesRMAOrigCustOrderID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMSalesRMAPacklistID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMSalesRMAID = New System.Windows.Forms.ToolStripMenuItem
        Me.ShippingEntryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VMSalesSHPOrderID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMSalesSHPPacklistID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMSalesSHPSalesRep = New System.Windows.Forms.ToolStripMenuItem
        Me.INventorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.InterBranchTransferEntryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VMInventoryIBTID = New System.Windows.Forms.ToolStripMenuItem
        Me.InterBranchTransferReceiptEntryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VMInventoryIBTReceiptIBTID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMInventoryIBTReceiptShipperID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMInventoryIBTReceiptReceiverID = New System.Windows.Forms.ToolStripMenuItem
        Me.InterBranchTransferShippingEntryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VMInventoryIBTShippingIBTID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMInventoryIBTShippingPacklistID = New System.Windows.Forms.ToolStripMenuItem
        Me.PartMaintenanceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VMInventoryPMCommodityCode = New System.Windows.Forms.ToolStripMenuItem
        Me.VMInventoryPMID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMInventoryPMProductCode = New System.Windows.Forms.ToolStripMenuItem
        Me.PurchasingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PurchaseOrderEntryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VMPurchasingPOOrderID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMPurchasingPOVendorID = New System.Windows.Forms.ToolStripMenuItem
        Me.PurchaseReceiptEntryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VMPurchasingRCOrderID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMPurchasingRCReceiverID = New System.Windows.Forms.ToolStripMenuItem
        Me.PurchaseRequisitionEntryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VMPurchasingPRBuyer = New System.Windows.Forms.ToolStripMenuItem
        Me.VMPurchasingPRRequisitionID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMPurchasingPRVendorID = New System.Windows.Forms.ToolStripMenuItem
        Me.VendorMaintenanceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VMPurchasingVMID = New System.Windows.Forms.ToolStripMenuItem
        Me.EngMfgToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EngineeringChangeNoticeEntryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VMEngMfgECOECID = New System.Windows.Forms.ToolStripMenuItem
        Me.EstimatingWindowToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.VMEngMfgEstimatingCustomerID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMEngMfgEstimatingQuoteID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMEngMfgEstimatingSalesRepID = New System.Windows.Forms.ToolStripMenuItem
        Me.LaborTicketEntryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VMEngMfgLTEEmployeeID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMEngMfgLTEDepartmentID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMEngMfgLTEIndirectID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMEngMfgLTEWOOprSeqNo = New System.Windows.Forms.ToolStripMenuItem
        Me.VMEngMfgLTEResourceID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMEngMfgLTETransactionDate = New System.Windows.Forms.ToolStripMenuItem
        Me.VMEngMfgLTETransactionID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMEngMfgLTEWOBaseID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMEngMfgLTEWOLotID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMEngMfgLTEWOSplitID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMEngMfgLTEWOSubID = New System.Windows.Forms.ToolStripMenuItem
        Me.ManufacturingWindowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VMEngMfgWinBaseID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMEngMfgWinCommodityCode = New System.Windows.Forms.ToolStripMenuItem
        Me.VMEngMfgWinDrawingFile = New System.Windows.Forms.ToolStripMenuItem
        Me.VMEngMfgWinDrawingNumber = New System.Windows.Forms.ToolStripMenuItem
        Me.VMEngMfgWinDrawingRevision = New System.Windows.Forms.ToolStripMenuItem
        Me.VMEngMfgWinLotID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMEngMfgWinPartID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMEngMfgWinProductCode = New System.Windows.Forms.ToolStripMenuItem
        Me.VMEngMfgWinSplitID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMEngMfgWinSubID = New System.Windows.Forms.ToolStripMenuItem
        Me.ShopResourceMaintenanceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VMEngMfgSRMID = New System.Windows.Forms.ToolStripMenuItem
        Me.AutomaticInvoicingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VMAutomaticInvoicingInvoiceID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMAutomaticInvoicingCustomerID = New System.Windows.Forms.ToolStripMenuItem
        Me.VMAutomaticInvoicingCustomerName = New System.Windows.Forms.ToolStripMenuItem
        Me.VMAutomaticInvoicingBillToName = New System.Windows.Forms.ToolStripMenuItem
        Me.VMAutomaticInvoicingContactFirstName = New System.Windows.Forms.ToolStripMenuItem
        Me.VMAutomaticInvoicingContactMiddleInitial = New System.Windows.Forms.ToolStripMenuItem
        Me.VMAutomaticInvoicingContactLastName = New System.Windows.Forms.ToolStripMenuItem
        Me.VMAutomaticInvoicingContactEmail = New System.Windows.Forms.ToolStripMenuItem
        Me.GroupBox1.SuspendLayout()
        Me.contextInsertVariables.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.bttnRemoveAll)
        Me.GroupBox1.Controls.Add(Me.bttnRemove)
        Me.GroupBox1.Controls.Add(Me.lstParameters)
        Me.GroupBox1.Controls.Add(Me.bttnAdd)
        Me.GroupBox1.Controls.Add(Me.lblParameterPrompt)
        Me.GroupBox1.Controls.Add(Me.txtParameterValue)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(390, 212)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Parameter Name"
        '
        'bttnRemoveAll
        '
        Me.bttnRemoveAll.Image = CType(resources.GetObject("bttnRemoveAll.Image"), System.Drawing.Image)
        Me.bttnRemoveAll.Location = New System.Drawing.Point(102, 182)
        Me.bttnRemoveAll.Name = "bttnRemoveAll"
        Me.bttnRemoveAll.Size = New System.Drawing.Size(90, 23)
        Me.bttnRemoveAll.TabIndex = 5
        Me.bttnRemoveAll.Text = "Remove All"
        Me.bttnRemoveAll.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bttnRemoveAll.UseVisualStyleBackColor = True
        '
        'bttnRemove
        '
        Me.bttnRemove.Image = CType(resources.GetObject("bttnRemove.Image"), System.Drawing.Image)
        Me.bttnRemove.Location = New System.Drawing.Point(6, 182)
        Me.bttnRemove.Name = "bttnRemove"
        Me.bttnRemove.Size = New System.Drawing.Size(90, 23)
        Me.bttnRemove.TabIndex = 4
        Me.bttnRemove.Text = "Remove"
        Me.bttnRemove.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bttnRemove.UseVisualStyleBackColor = True
        '
        'lstParameters
        '
        Me.lstParameters.FormattingEnabled = True
        Me.lstParameters.Location = New System.Drawing.Point(6, 107)
        Me.lstParameters.Name = "lstParameters"
        Me.lstParameters.Size = New System.Drawing.Size(310, 69)
        Me.lstParameters.TabIndex = 3
        '
        'bttnAdd
        '
        Me.bttnAdd.Image = CType(resources.GetObject("bttnAdd.Image"), System.Drawing.Image)
        Me.bttnAdd.Location = New System.Drawing.Point(326, 78)
        Me.bttnAdd.Name = "bttnAdd"
        Me.bttnAdd.Size = New System.Drawing.Size(58, 23)
        Me.bttnAdd.TabIndex = 2
        Me.bttnAdd.Text = "Add"
        Me.bttnAdd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bttnAdd.UseVisualStyleBackColor = True
        '
        'lblParameterPrompt
        '
        Me.lblParameterPrompt.AutoSize = True
        Me.lblParameterPrompt.Location = New System.Drawing.Point(6, 25)
        Me.lblParameterPrompt.Name = "lblParameterPrompt"
        Me.lblParameterPrompt.Size = New System.Drawing.Size(91, 13)
        Me.lblParameterPrompt.TabIndex = 1
        Me.lblParameterPrompt.Text = "Parameter Prompt"
        '
        'txtParameterValue
        '
        Me.txtParameterValue.ContextMenuStrip = Me.contextInsertVariables
        Me.txtParameterValue.Location = New System.Drawing.Point(6, 81)
        Me.txtParameterValue.Name = "txtParameterValue"
        Me.txtParameterValue.Size = New System.Drawing.Size(310, 20)
        Me.txtParameterValue.TabIndex = 0
        '
        'bttnCancel
        '
        Me.bttnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bttnCancel.Image = CType(resources.GetObject("bttnCancel.Image"), System.Drawing.Image)
        Me.bttnCancel.Location = New System.Drawing.Point(338, 228)
        Me.bttnCancel.Name = "bttnCancel"
        Me.bttnCancel.Size = New System.Drawing.Size(64, 27)
        Me.bttnCancel.TabIndex = 16
        Me.bttnCancel.Text = "Cancel"
        Me.bttnCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bttnCancel.UseVisualStyleBackColor = True
        '
        'bttnOK
        '
        Me.bttnOK.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bttnOK.Image = CType(resources.GetObject("bttnOK.Image"), System.Drawing.Image)
        Me.bttnOK.Location = New System.Drawing.Point(267, 228)
        Me.bttnOK.Name = "bttnOK"
        Me.bttnOK.Size = New System.Drawing.Size(64, 27)
        Me.bttnOK.TabIndex = 17
        Me.bttnOK.Text = "OK"
        Me.bttnOK.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bttnOK.UseVisualStyleBackColor = True
        '
        'contextInsertVariables
        '
        Me.contextInsertVariables.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuInsertVariable})
        Me.contextInsertVariables.Name = "ContextMenuStrip1"
        Me.contextInsertVariables.Size = New System.Drawing.Size(149, 26)
        '
        'ToolStripMenuInsertVariable
        '
        Me.ToolStripMenuInsertVariable.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DateAndTimeToolStripMenuItem, Me.SystemFunctionsToolStripMenuItem, Me.VisualManufacturingToolStripMenuItem})
        Me.ToolStripMenuInsertVariable.Image = CType(resources.GetObject("ToolStripMenuInsertVariable.Image"), System.Drawing.Image)
        Me.ToolStripMenuInsertVariable.Name = "ToolStripMenuInsertVariable"
        Me.ToolStripMenuInsertVariable.Size = New System.Drawing.Size(148, 22)
        Me.ToolStripMenuInsertVariable.Text = "Insert Variable"
        '
        'DateAndTimeToolStripMenuItem
        '
        Me.DateAndTimeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CurrentDateToolStripMenuItem, Me.CurrentDateAndTimeToolStripMenuItem, Me.CurrentDayNumberToolStripMenuItem, Me.CurrentDayNumberLeadingZeroToolStripMenuItem, Me.CurrentDayOfWeekToolStripMenuItem, Me.CurrentHourToolStripMenuItem, Me.CurrentMinuteToolStripMenuItem, Me.CurrentMonthNameToolStripMenuItem, Me.CurrentMonthNumberToolStripMenuItem, Me.CurrentMonthNumberLeadingZeroToolStripMenuItem, Me.CurrentSecondToolStripMenuItem, Me.CurrentTimeToolStripMenuItem, Me.CurrentYearToolStripMenuItem})
        Me.DateAndTimeToolStripMenuItem.Image = CType(resources.GetObject("DateAndTimeToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DateAndTimeToolStripMenuItem.Name = "DateAndTimeToolStripMenuItem"
        Me.DateAndTimeToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.DateAndTimeToolStripMenuItem.Text = "Date and Time"
        '
        'CurrentDateToolStripMenuItem
        '
        Me.CurrentDateToolStripMenuItem.Name = "CurrentDateToolStripMenuItem"
        Me.CurrentDateToolStripMenuItem.Size = New System.Drawing.Size(280, 22)
        Me.CurrentDateToolStripMenuItem.Text = "Current Date"
        '
        'CurrentDateAndTimeToolStripMenuItem
        '
        Me.CurrentDateAndTimeToolStripMenuItem.Name = "CurrentDateAndTimeToolStripMenuItem"
        Me.CurrentDateAndTimeToolStripMenuItem.Size = New System.Drawing.Size(280, 22)
        Me.CurrentDateAndTimeToolStripMenuItem.Text = "Current Date Time"
        '
        'CurrentDayNumberToolStripMenuItem
        '
        Me.CurrentDayNumberToolStripMenuItem.Name = "CurrentDayNumberToolStripMenuItem"
        Me.CurrentDayNumberToolStripMenuItem.Size = New System.Drawing.Size(280, 22)
        Me.CurrentDayNumberToolStripMenuItem.Text = "Current Day Number"
        '
        'CurrentDayNumberLeadingZeroToolStripMenuItem
        '
        Me.CurrentDayNumberLeadingZeroToolStripMenuItem.Name = "CurrentDayNumberLeadingZeroToolStripMenuItem"
        Me.CurrentDayNumberLeadingZeroToolStripMenuItem.Size = New System.Drawing.Size(280, 22)
        Me.CurrentDayNumberLeadingZeroToolStripMenuItem.Text = "Current Day Number (Leading Zero)"
        '
        'CurrentDayOfWeekToolStripMenuItem
        '
        Me.CurrentDayOfWeekToolStripMenuItem.Name = "CurrentDayOfWeekToolStripMenuItem"
        Me.CurrentDayOfWeekToolStripMenuItem.Size = New System.Drawing.Size(280, 22)
        Me.CurrentDayOfWeekToolStripMenuItem.Text = "Current Day of Week"
        '
        'CurrentHourToolStripMenuItem
        '
        Me.CurrentHourToolStripMenuItem.Name = "CurrentHourToolStripMenuItem"
        Me.CurrentHourToolStripMenuItem.Size = New System.Drawing.Size(280, 22)
        Me.CurrentHourToolStripMenuItem.Text = "Current Hour"
        '
        'CurrentMinuteToolStripMenuItem
        '
        Me.CurrentMinuteToolStripMenuItem.Name = "CurrentMinuteToolStripMenuItem"
        Me.CurrentMinuteToolStripMenuItem.Size = New System.Drawing.Size(280, 22)
        Me.CurrentMinuteToolStripMenuItem.Text = "Current Minute"
        '
        'CurrentMonthNameToolStripMenuItem
        '
        Me.CurrentMonthNameToolStripMenuItem.Name = "CurrentMonthNameToolStripMenuItem"
        Me.CurrentMonthNameToolStripMenuItem.Size = New System.Drawing.Size(280, 22)
        Me.CurrentMonthNameToolStripMenuItem.Text = "Current Month Name"
        '
        'CurrentMonthNumberToolStripMenuItem
        '
        Me.CurrentMonthNumberToolStripMenuItem.Name = "CurrentMonthNumberToolStripMenuItem"
        Me.CurrentMonthNumberToolStripMenuItem.Size = New System.Drawing.Size(280, 22)
        Me.CurrentMonthNumberToolStripMenuItem.Text = "Current Month Number"
        '
        'CurrentMonthNumberLeadingZeroToolStripMenuItem
        '
        Me.CurrentMonthNumberLeadingZeroToolStripMenuItem.Name = "CurrentMonthNumberLeadingZeroToolStripMenuItem"
        Me.CurrentMonthNumberLeadingZeroToolStripMenuItem.Size = New System.Drawing.Size(280, 22)
        Me.CurrentMonthNumberLeadingZeroToolStripMenuItem.Text = "Current Month Number (Leading Zero)"
        '
        'CurrentSecondToolStripMenuItem
        '
        Me.CurrentSecondToolStripMenuItem.Name = "CurrentSecondToolStripMenuItem"
        Me.CurrentSecondToolStripMenuItem.Size = New System.Drawing.Size(280, 22)
        Me.CurrentSecondToolStripMenuItem.Text = "Current Second"
        '
        'CurrentTimeToolStripMenuItem
        '
        Me.CurrentTimeToolStripMenuItem.Name = "CurrentTimeToolStripMenuItem"
        Me.CurrentTimeToolStripMenuItem.Size = New System.Drawing.Size(280, 22)
        Me.CurrentTimeToolStripMenuItem.Text = "Current Time"
        '
        'CurrentYearToolStripMenuItem
        '
        Me.CurrentYearToolStripMenuItem.Name = "CurrentYearToolStripMenuItem"
        Me.CurrentYearToolStripMenuItem.Size = New System.Drawing.Size(280, 22)
        Me.CurrentYearToolStripMenuItem.Text = "Current Year"
        '
        'SystemFunctionsToolStripMenuItem
        '
        Me.SystemFunctionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ComputerNameToolStripMenuItem, Me.UserNameToolStripMenuItem})
        Me.SystemFunctionsToolStripMenuItem.Image = CType(resources.GetObject("SystemFunctionsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SystemFunctionsToolStripMenuItem.Name = "SystemFunctionsToolStripMenuItem"
        Me.SystemFunctionsToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.SystemFunctionsToolStripMenuItem.Text = "System Functions"
        '
        'ComputerNameToolStripMenuItem
        '
        Me.ComputerNameToolStripMenuItem.Name = "ComputerNameToolStripMenuItem"
        Me.ComputerNameToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.ComputerNameToolStripMenuItem.Text = "Computer Name"
        '
        'UserNameToolStripMenuItem
        '
        Me.UserNameToolStripMenuItem.Name = "UserNameToolStripMenuItem"
        Me.UserNameToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.UserNameToolStripMenuItem.Text = "User Name"
        '
        'VisualManufacturingToolStripMenuItem
        '
        Me.VisualManufacturingToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AdminToolStripMenuItem, Me.SalesToolStripMenuItem, Me.INventorToolStripMenuItem, Me.PurchasingToolStripMenuItem, Me.EngMfgToolStripMenuItem, Me.AutomaticInvoicingToolStripMenuItem})
        Me.VisualManufacturingToolStripMenuItem.Image = CType(resources.GetObject("VisualManufacturingToolStripMenuItem.Image"), System.Drawing.Image)
        Me.VisualManufacturingToolStripMenuItem.Name = "VisualManufacturingToolStripMenuItem"
        Me.VisualManufacturingToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.VisualManufacturingToolStripMenuItem.Text = "Visual Manufacturing"
        '
        'AdminToolStripMenuItem
        '
        Me.AdminToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DocumentMaintenanceToolStripMenuItem})
        Me.AdminToolStripMenuItem.Name = "AdminToolStripMenuItem"
        Me.AdminToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.AdminToolStripMenuItem.Text = "Admin"
        '
        'DocumentMaintenanceToolStripMenuItem
        '
        Me.DocumentMaintenanceToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VMAdminDMID})
        Me.DocumentMaintenanceToolStripMenuItem.Name = "DocumentMaintenanceToolStripMenuItem"
        Me.DocumentMaintenanceToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.DocumentMaintenanceToolStripMenuItem.Text = "Document Maintenance"
        '
        'VMAdminDMID
        '
        Me.VMAdminDMID.Name = "VMAdminDMID"
        Me.VMAdminDMID.Size = New System.Drawing.Size(144, 22)
        Me.VMAdminDMID.Text = "Document ID"
        '
        'SalesToolStripMenuItem
        '
        Me.SalesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CustomerMaintenanceToolStripMenuItem, Me.CustomerOrderEntryToolStripMenuItem, Me.EstimatingWindowToolStripMenuItem, Me.OrderManagementWindowToolStripMenuItem, Me.ReturnMaterialAuthorizationToolStripMenuItem, Me.ShippingEntryToolStripMenuItem})
        Me.SalesToolStripMenuItem.Name = "SalesToolStripMenuItem"
        Me.SalesToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.SalesToolStripMenuItem.Text = "Sales"
        '
        'CustomerMaintenanceToolStripMenuItem
        '
        Me.CustomerMaintenanceToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VMSalesCMID, Me.VMSalesCMSalesRep})
        Me.CustomerMaintenanceToolStripMenuItem.Name = "CustomerMaintenanceToolStripMenuItem"
        Me.CustomerMaintenanceToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.CustomerMaintenanceToolStripMenuItem.Text = "Customer Maintenance"
        '
        'VMSalesCMID
        '
        Me.VMSalesCMID.Name = "VMSalesCMID"
        Me.VMSalesCMID.Size = New System.Drawing.Size(140, 22)
        Me.VMSalesCMID.Text = "Customer ID"
        '
        'VMSalesCMSalesRep
        '
        Me.VMSalesCMSalesRep.Name = "VMSalesCMSalesRep"
        Me.VMSalesCMSalesRep.Size = New System.Drawing.Size(140, 22)
        Me.VMSalesCMSalesRep.Text = "Sales Rep ID"
        '
        'CustomerOrderEntryToolStripMenuItem
        '
        Me.CustomerOrderEntryToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VMSalesCOCustID, Me.VMSalesCOPORef, Me.VMSalesCOOrdId, Me.VMSalesCOSalesRep})
        Me.CustomerOrderEntryToolStripMenuItem.Name = "CustomerOrderEntryToolStripMenuItem"
        Me.CustomerOrderEntryToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.CustomerOrderEntryToolStripMenuItem.Text = "Customer Order Entry"
        '
        'VMSalesCOCustID
        '
        Me.VMSalesCOCustID.Name = "VMSalesCOCustID"
        Me.VMSalesCOCustID.Size = New System.Drawing.Size(145, 22)
        Me.VMSalesCOCustID.Text = "Customer ID"
        '
        'VMSalesCOPORef
        '
        Me.VMSalesCOPORef.Name = "VMSalesCOPORef"
        Me.VMSalesCOPORef.Size = New System.Drawing.Size(145, 22)
        Me.VMSalesCOPORef.Text = "Customer PO"
        '
        'VMSalesCOOrdId
        '
        Me.VMSalesCOOrdId.Name = "VMSalesCOOrdId"
        Me.VMSalesCOOrdId.Size = New System.Drawing.Size(145, 22)
        Me.VMSalesCOOrdId.Text = "Our Order ID"
        '
        'VMSalesCOSalesRep
        '
        Me.VMSalesCOSalesRep.Name = "VMSalesCOSalesRep"
        Me.VMSalesCOSalesRep.Size = New System.Drawing.Size(145, 22)
        Me.VMSalesCOSalesRep.Text = "Sales Rep"
        '
        'EstimatingWindowToolStripMenuItem
        '
        Me.EstimatingWindowToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VMSalesEWCustID, Me.VMSalesEWQuoteID, Me.VMSalesEWSalesRep})
        Me.EstimatingWindowToolStripMenuItem.Name = "EstimatingWindowToolStripMenuItem"
        Me.EstimatingWindowToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.EstimatingWindowToolStripMenuItem.Text = "Estimating Window"
        '
        'VMSalesEWCustID
        '
        Me.VMSalesEWCustID.Name = "VMSalesEWCustID"
        Me.VMSalesEWCustID.Size = New System.Drawing.Size(140, 22)
        Me.VMSalesEWCustID.Text = "Customer ID"
        '
        'VMSalesEWQuoteID
        '
        Me.VMSalesEWQuoteID.Name = "VMSalesEWQuoteID"
        Me.VMSalesEWQuoteID.Size = New System.Drawing.Size(140, 22)
        Me.VMSalesEWQuoteID.Text = "Quote ID"
        '
        'VMSalesEWSalesRep
        '
        Me.VMSalesEWSalesRep.Name = "VMSalesEWSalesRep"
        Me.VMSalesEWSalesRep.Size = New System.Drawing.Size(140, 22)
        Me.VMSalesEWSalesRep.Text = "Sales Rep"
        '
        'OrderManagementWindowToolStripMenuItem
        '
        Me.OrderManagementWindowToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VMSalesOMCustID, Me.VMSalesOMPORef, Me.VMSalesOMOrdID, Me.VMSalesOMSalesRep})
        Me.OrderManagementWindowToolStripMenuItem.Name = "OrderManagementWindowToolStripMenuItem"
        Me.OrderManagementWindowToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.OrderManagementWindowToolStripMenuItem.Text = "Order Management Window"
        '
        'VMSalesOMCustID
        '
        Me.VMSalesOMCustID.Name = "VMSalesOMCustID"
        Me.VMSalesOMCustID.Size = New System.Drawing.Size(145, 22)
        Me.VMSalesOMCustID.Text = "Customer ID"
        '
        'VMSalesOMPORef
        '
        Me.VMSalesOMPORef.Name = "VMSalesOMPORef"
        Me.VMSalesOMPORef.Size = New System.Drawing.Size(145, 22)
        Me.VMSalesOMPORef.Text = "Customer PO"
        '
        'VMSalesOMOrdID
        '
        Me.VMSalesOMOrdID.Name = "VMSalesOMOrdID"
        Me.VMSalesOMOrdID.Size = New System.Drawing.Size(145, 22)
        Me.VMSalesOMOrdID.Text = "Our Order ID"
        '
        'VMSalesOMSalesRep
        '
        Me.VMSalesOMSalesRep.Name = "VMSalesOMSalesRep"
        Me.VMSalesOMSalesRep.Size = New System.Drawing.Size(145, 22)
        Me.VMSalesOMSalesRep.Text = "Sales Rep"
        '
        'ReturnMaterialAuthorizationToolStripMenuItem
        '
        Me.ReturnMaterialAuthorizationToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VMSalesRMACustID, Me.VMSalesRMANewCustOrderID, Me.VMSalesRMAOrigCustOrderID, Me.VMSalesRMAPacklistID, Me.VMSalesRMAID})
        Me.ReturnMaterialAuthorizationToolStripMenuItem.Name = "ReturnMaterialAuthorizationToolStripMenuItem"
        Me.ReturnMaterialAuthorizationToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.ReturnMaterialAuthorizationToolStripMenuItem.Text = "Return Material Authorization"
        '
        'VMSalesRMACustID
        '
        Me.VMSalesRMACustID.Name = "VMSalesRMACustID"
        Me.VMSalesRMACustID.Size = New System.Drawing.Size(149, 22)
        Me.VMSalesRMACustID.Text = "Customer ID"
        '
        'VMSalesRMANewCustOrderID
        '
        Me.VMSalesRMANewCustOrderID.Name = "VMSalesRMANewCustOrderID"
        Me.VMSalesRMANewCustOrderID.Size = New System.Drawing.Size(149, 22)
        Me.VMSalesRMANewCustOrderID.Text = "New Order"
        '
        'VMSalesRMAOrigCustOrderID
        '
        Me.VMSalesRMAOrigCustOrderID.Name = "VMSalesRMAOrigCustOrderID"
        Me.VMSalesRMAOrigCustOrderID.Size = New System.Drawing.Size(149, 22)
        Me.VMSalesRMAOrigCustOrderID.Text = "Original Order"
        '
        'VMSalesRMAPacklistID
        '
        Me.VMSalesRMAPacklistID.Name = "VMSalesRMAPacklistID"
        Me.VMSalesRMAPacklistID.Size = New System.Drawing.Size(149, 22)
        Me.VMSalesRMAPacklistID.Text = "Packlist"
        '
        'VMSalesRMAID
        '
        Me.VMSalesRMAID.Name = "VMSalesRMAID"
        Me.VMSalesRMAID.Size = New System.Drawing.Size(149, 22)
        Me.VMSalesRMAID.Text = "RMA ID"
        '
        'ShippingEntryToolStripMenuItem
        '
        Me.ShippingEntryToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VMSalesSHPOrderID, Me.VMSalesSHPPacklistID, Me.VMSalesSHPSalesRep})
        Me.ShippingEntryToolStripMenuItem.Name = "ShippingEntryToolStripMenuItem"
        Me.ShippingEntryToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.ShippingEntryToolStripMenuItem.Text = "Shipping Entry"
        '
        'VMSalesSHPOrderID
        '
        Me.VMSalesSHPOrderID.Name = "VMSalesSHPOrderID"
        Me.VMSalesSHPOrderID.Size = New System.Drawing.Size(128, 22)
        Me.VMSalesSHPOrderID.Text = "Order ID"
        '
        'VMSalesSHPPacklistID
        '
        Me.VMSalesSHPPacklistID.Name = "VMSalesSHPPacklistID"
        Me.VMSalesSHPPacklistID.Size = New System.Drawing.Size(128, 22)
        Me.VMSalesSHPPacklistID.Text = "Packlist ID"
        '
        'VMSalesSHPSalesRep
        '
        Me.VMSalesSHPSalesRep.Name = "VMSalesSHPSalesRep"
        Me.VMSalesSHPSalesRep.Size = New System.Drawing.Size(128, 22)
        Me.VMSalesSHPSalesRep.Text = "Sales Rep"
        '
        'INventorToolStripMenuItem
        '
        Me.INventorToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InterBranchTransferEntryToolStripMenuItem, Me.InterBranchTransferReceiptEntryToolStripMenuItem, Me.InterBranchTransferShippingEntryToolStripMenuItem, Me.PartMaintenanceToolStripMenuItem})
        Me.INventorToolStripMenuItem.Name = "INventorToolStripMenuItem"
        Me.INventorToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.INventorToolStripMenuItem.Text = "Inventory"
        '
        'InterBranchTransferEntryToolStripMenuItem
        '
        Me.InterBranchTransferEntryToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VMInventoryIBTID})
        Me.InterBranchTransferEntryToolStripMenuItem.Name = "InterBranchTransferEntryToolStripMenuItem"
        Me.InterBranchTransferEntryToolStripMenuItem.Size = New System.Drawing.Size(264, 22)
        Me.InterBranchTransferEntryToolStripMenuItem.Text = "Inter Branch Transfer Entry"
        '
        'VMInventoryIBTID
        '
        Me.VMInventoryIBTID.Name = "VMInventoryIBTID"
        Me.VMInventoryIBTID.Size = New System.Drawing.Size(105, 22)
        Me.VMInventoryIBTID.Text = "IBT ID"
        '
        'InterBranchTransferReceiptEntryToolStripMenuItem
        '
        Me.InterBranchTransferReceiptEntryToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VMInventoryIBTReceiptIBTID, Me.VMInventoryIBTReceiptShipperID, Me.VMInventoryIBTReceiptReceiverID})
        Me.InterBranchTransferReceiptEntryToolStripMenuItem.Name = "InterBranchTransferReceiptEntryToolStripMenuItem"
        Me.InterBranchTransferReceiptEntryToolStripMenuItem.Size = New System.Drawing.Size(264, 22)
        Me.InterBranchTransferReceiptEntryToolStripMenuItem.Text = "Inter Branch Transfer Receipt Entry"
        '
        'VMInventoryIBTReceiptIBTID
        '
        Me.VMInventoryIBTReceiptIBTID.Name = "VMInventoryIBTReceiptIBTID"
        Me.VMInventoryIBTReceiptIBTID.Size = New System.Drawing.Size(132, 22)
        Me.VMInventoryIBTReceiptIBTID.Text = "IBT ID"
        '
        'VMInventoryIBTReceiptShipperID
        '
        Me.VMInventoryIBTReceiptShipperID.Name = "VMInventoryIBTReceiptShipperID"
        Me.VMInventoryIBTReceiptShipperID.Size = New System.Drawing.Size(132, 22)
        Me.VMInventoryIBTReceiptShipperID.Text = "Shipper ID"
        '
        'VMInventoryIBTReceiptReceiverID
        '
        Me.VMInventoryIBTReceiptReceiverID.Name = "VMInventoryIBTReceiptReceiverID"
        Me.VMInventoryIBTReceiptReceiverID.Size = New System.Drawing.Size(132, 22)
        Me.VMInventoryIBTReceiptReceiverID.Text = "Receiver ID"
        '
        'InterBranchTransferShippingEntryToolStripMenuItem
        '
        Me.InterBranchTransferShippingEntryToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VMInventoryIBTShippingIBTID, Me.VMInventoryIBTShippingPacklistID})
        Me.InterBranchTransferShippingEntryToolStripMenuItem.Name = "InterBranchTransferShippingEntryToolStripMenuItem"
        Me.InterBranchTransferShippingEntryToolStripMenuItem.Size = New System.Drawing.Size(264, 22)
        Me.InterBranchTransferShippingEntryToolStripMenuItem.Text = "Inter Branch Transfer Shipping Entry"
        '
        'VMInventoryIBTShippingIBTID
        '
        Me.VMInventoryIBTShippingIBTID.Name = "VMInventoryIBTShippingIBTID"
        Me.VMInventoryIBTShippingIBTID.Size = New System.Drawing.Size(128, 22)
        Me.VMInventoryIBTShippingIBTID.Text = "IBT ID"
        '
        'VMInventoryIBTShippingPacklistID
        '
        Me.VMInventoryIBTShippingPacklistID.Name = "VMInventoryIBTShippingPacklistID"
        Me.VMInventoryIBTShippingPacklistID.Size = New System.Drawing.Size(128, 22)
        Me.VMInventoryIBTShippingPacklistID.Text = "Shipper ID"
        '
        'PartMaintenanceToolStripMenuItem
        '
        Me.PartMaintenanceToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VMInventoryPMCommodityCode, Me.VMInventoryPMID, Me.VMInventoryPMProductCode})
        Me.PartMaintenanceToolStripMenuItem.Name = "PartMaintenanceToolStripMenuItem"
        Me.PartMaintenanceToolStripMenuItem.Size = New System.Drawing.Size(264, 22)
        Me.PartMaintenanceToolStripMenuItem.Text = "Part Maintenance"
        '
        'VMInventoryPMCommodityCode
        '
        Me.VMInventoryPMCommodityCode.Name = "VMInventoryPMCommodityCode"
        Me.VMInventoryPMCommodityCode.Size = New System.Drawing.Size(169, 22)
        Me.VMInventoryPMCommodityCode.Text = "Commodity Code"
        '
        'VMInventoryPMID
        '
        Me.VMInventoryPMID.Name = "VMInventoryPMID"
        Me.VMInventoryPMID.Size = New System.Drawing.Size(169, 22)
        Me.VMInventoryPMID.Text = "Part ID"
        '
        'VMInventoryPMProductCode
        '
        Me.VMInventoryPMProductCode.Name = "VMInventoryPMProductCode"
        Me.VMInventoryPMProductCode.Size = New System.Drawing.Size(169, 22)
        Me.VMInventoryPMProductCode.Text = "Product Code"
        '
        'PurchasingToolStripMenuItem
        '
        Me.PurchasingToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PurchaseOrderEntryToolStripMenuItem, Me.PurchaseReceiptEntryToolStripMenuItem, Me.PurchaseRequisitionEntryToolStripMenuItem, Me.VendorMaintenanceToolStripMenuItem})
        Me.PurchasingToolStripMenuItem.Name = "PurchasingToolStripMenuItem"
        Me.PurchasingToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.PurchasingToolStripMenuItem.Text = "Purchasing"
        '
        'PurchaseOrderEntryToolStripMenuItem
        '
        Me.PurchaseOrderEntryToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VMPurchasingPOOrderID, Me.VMPurchasingPOVendorID})
        Me.PurchaseOrderEntryToolStripMenuItem.Name = "PurchaseOrderEntryToolStripMenuItem"
        Me.PurchaseOrderEntryToolStripMenuItem.Size = New System.Drawing.Size(214, 22)
        Me.PurchaseOrderEntryToolStripMenuItem.Text = "Purchase Order Entry"
        '
        'VMPurchasingPOOrderID
        '
        Me.VMPurchasingPOOrderID.Name = "VMPurchasingPOOrderID"
        Me.VMPurchasingPOOrderID.Size = New System.Drawing.Size(141, 22)
        Me.VMPurchasingPOOrderID.Text = "Our Order ID"
        '
        'VMPurchasingPOVendorID
        '
        Me.VMPurchasingPOVendorID.Name = "VMPurchasingPOVendorID"
        Me.VMPurchasingPOVendorID.Size = New System.Drawing.Size(141, 22)
        Me.VMPurchasingPOVendorID.Text = "Vendor ID"
        '
        'PurchaseReceiptEntryToolStripMenuItem
        '
        Me.PurchaseReceiptEntryToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VMPurchasingRCOrderID, Me.VMPurchasingRCReceiverID})
        Me.PurchaseReceiptEntryToolStripMenuItem.Name = "PurchaseReceiptEntryToolStripMenuItem"
        Me.PurchaseReceiptEntryToolStripMenuItem.Size = New System.Drawing.Size(214, 22)
        Me.PurchaseReceiptEntryToolStripMenuItem.Text = "Purchase Receipt Entry"
        '
        'VMPurchasingRCOrderID
        '
        Me.VMPurchasingRCOrderID.Name = "VMPurchasingRCOrderID"
        Me.VMPurchasingRCOrderID.Size = New System.Drawing.Size(132, 22)
        Me.VMPurchasingRCOrderID.Text = "Order ID"
        '
        'VMPurchasingRCReceiverID
        '
        Me.VMPurchasingRCReceiverID.Name = "VMPurchasingRCReceiverID"
        Me.VMPurchasingRCReceiverID.Size = New System.Drawing.Size(132, 22)
        Me.VMPurchasingRCReceiverID.Text = "Receiver ID"
        '
        'PurchaseRequisitionEntryToolStripMenuItem
        '
        Me.PurchaseRequisitionEntryToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VMPurchasingPRBuyer, Me.VMPurchasingPRRequisitionID, Me.VMPurchasingPRVendorID})
        Me.PurchaseRequisitionEntryToolStripMenuItem.Name = "PurchaseRequisitionEntryToolStripMenuItem"
        Me.PurchaseRequisitionEntryToolStripMenuItem.Size = New System.Drawing.Size(214, 22)
        Me.PurchaseRequisitionEntryToolStripMenuItem.Text = "Purchase Requisition Entry"
        '
        'VMPurchasingPRBuyer
        '
        Me.VMPurchasingPRBuyer.Name = "VMPurchasingPRBuyer"
        Me.VMPurchasingPRBuyer.Size = New System.Drawing.Size(147, 22)
        Me.VMPurchasingPRBuyer.Text = "Requestor"
        '
        'VMPurchasingPRRequisitionID
        '
        Me.VMPurchasingPRRequisitionID.Name = "VMPurchasingPRRequisitionID"
        Me.VMPurchasingPRRequisitionID.Size = New System.Drawing.Size(147, 22)
        Me.VMPurchasingPRRequisitionID.Text = "Requisition ID"
        '
        'VMPurchasingPRVendorID
        '
        Me.VMPurchasingPRVendorID.Name = "VMPurchasingPRVendorID"
        Me.VMPurchasingPRVendorID.Size = New System.Drawing.Size(147, 22)
        Me.VMPurchasingPRVendorID.Text = "Vendor ID"
        '
        'VendorMaintenanceToolStripMenuItem
        '
        Me.VendorMaintenanceToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VMPurchasingVMID})
        Me.VendorMaintenanceToolStripMenuItem.Name = "VendorMaintenanceToolStripMenuItem"
        Me.VendorMaintenanceToolStripMenuItem.Size = New System.Drawing.Size(214, 22)
        Me.VendorMaintenanceToolStripMenuItem.Text = "Vendor Maintenance"
        '
        'VMPurchasingVMID
        '
        Me.VMPurchasingVMID.Name = "VMPurchasingVMID"
        Me.VMPurchasingVMID.Size = New System.Drawing.Size(126, 22)
        Me.VMPurchasingVMID.Text = "Vendor ID"
        '
        'EngMfgToolStripMenuItem
        '
        Me.EngMfgToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EngineeringChangeNoticeEntryToolStripMenuItem, Me.EstimatingWindowToolStripMenuItem1, Me.LaborTicketEntryToolStripMenuItem, Me.ManufacturingWindowToolStripMenuItem, Me.ShopResourceMaintenanceToolStripMenuItem})
        Me.EngMfgToolStripMenuItem.Name = "EngMfgToolStripMenuItem"
        Me.EngMfgToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.EngMfgToolStripMenuItem.Text = "Eng/Mfg"
        '
        'EngineeringChangeNoticeEntryToolStripMenuItem
        '
        Me.EngineeringChangeNoticeEntryToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VMEngMfgECOECID})
        Me.EngineeringChangeNoticeEntryToolStripMenuItem.Name = "EngineeringChangeNoticeEntryToolStripMenuItem"
        Me.EngineeringChangeNoticeEntryToolStripMenuItem.Size = New System.Drawing.Size(249, 22)
        Me.EngineeringChangeNoticeEntryToolStripMenuItem.Text = "Engineering Change Notice Entry"
        '
        'VMEngMfgECOECID
        '
        Me.VMEngMfgECOECID.Name = "VMEngMfgECOECID"
        Me.VMEngMfgECOECID.Size = New System.Drawing.Size(111, 22)
        Me.VMEngMfgECOECID.Text = "ECN ID"
        '
        'EstimatingWindowToolStripMenuItem1
        '
        Me.EstimatingWindowToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VMEngMfgEstimatingCustomerID, Me.VMEngMfgEstimatingQuoteID, Me.VMEngMfgEstimatingSalesRepID})
        Me.EstimatingWindowToolStripMenuItem1.Name = "EstimatingWindowToolStripMenuItem1"
        Me.EstimatingWindowToolStripMenuItem1.Size = New System.Drawing.Size(249, 22)
        Me.EstimatingWindowToolStripMenuItem1.Text = "Estimating Window"
        '
        'VMEngMfgEstimatingCustomerID
        '
        Me.VMEngMfgEstimatingCustomerID.Name = "VMEngMfgEstimatingCustomerID"
        Me.VMEngMfgEstimatingCustomerID.Size = New System.Drawing.Size(140, 22)
        Me.VMEngMfgEstimatingCustomerID.Text = "Customer ID"
        '
        'VMEngMfgEstimatingQuoteID
        '
        Me.VMEngMfgEstimatingQuoteID.Name = "VMEngMfgEstimatingQuoteID"
        Me.VMEngMfgEstimatingQuoteID.Size = New System.Drawing.Size(140, 22)
        Me.VMEngMfgEstimatingQuoteID.Text = "Quote ID"
        '
        'VMEngMfgEstimatingSalesRepID
        '
        Me.VMEngMfgEstimatingSalesRepID.Name = "VMEngMfgEstimatingSalesRepID"
        Me.VMEngMfgEstimatingSalesRepID.Size = New System.Drawing.Size(140, 22)
        Me.VMEngMfgEstimatingSalesRepID.Text = "Sales Rep"
        '
        'LaborTicketEntryToolStripMenuItem
        '
        Me.LaborTicketEntryToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VMEngMfgLTEEmployeeID, Me.VMEngMfgLTEDepartmentID, Me.VMEngMfgLTEIndirectID, Me.VMEngMfgLTEWOOprSeqNo, Me.VMEngMfgLTEResourceID, Me.VMEngMfgLTETransactionDate, Me.VMEngMfgLTETransactionID, Me.VMEngMfgLTEWOBaseID, Me.VMEngMfgLTEWOLotID, Me.VMEngMfgLTEWOSplitID, Me.VMEngMfgLTEWOSubID})
        Me.LaborTicketEntryToolStripMenuItem.Name = "LaborTicketEntryToolStripMenuItem"
        Me.LaborTicketEntryToolStripMenuItem.Size = New System.Drawing.Size(249, 22)
        Me.LaborTicketEntryToolStripMenuItem.Text = "Labor Ticket Entry"
        '
        'VMEngMfgLTEEmployeeID
        '
        Me.VMEngMfgLTEEmployeeID.Name = "VMEngMfgLTEEmployeeID"
        Me.VMEngMfgLTEEmployeeID.Size = New System.Drawing.Size(176, 22)
        Me.VMEngMfgLTEEmployeeID.Text = "Employee ID"
        '
        'VMEngMfgLTEDepartmentID
        '
        Me.VMEngMfgLTEDepartmentID.Name = "VMEngMfgLTEDepartmentID"
        Me.VMEngMfgLTEDepartmentID.Size = New System.Drawing.Size(176, 22)
        Me.VMEngMfgLTEDepartmentID.Text = "Department ID"
        '
        'VMEngMfgLTEIndirectID
        '
        Me.VMEngMfgLTEIndirectID.Name = "VMEngMfgLTEIndirectID"
        Me.VMEngMfgLTEIndirectID.Size = New System.Drawing.Size(176, 22)
        Me.VMEngMfgLTEIndirectID.Text = "Indirect ID"
        '
        'VMEngMfgLTEWOOprSeqNo
        '
        Me.VMEngMfgLTEWOOprSeqNo.Name = "VMEngMfgLTEWOOprSeqNo"
        Me.VMEngMfgLTEWOOprSeqNo.Size = New System.Drawing.Size(176, 22)
        Me.VMEngMfgLTEWOOprSeqNo.Text = "Oper Seq No"
        '
        'VMEngMfgLTEResourceID
        '
        Me.VMEngMfgLTEResourceID.Name = "VMEngMfgLTEResourceID"
        Me.VMEngMfgLTEResourceID.Size = New System.Drawing.Size(176, 22)
        Me.VMEngMfgLTEResourceID.Text = "Resource ID"
        '
        'VMEngMfgLTETransactionDate
        '
        Me.VMEngMfgLTETransactionDate.Name = "VMEngMfgLTETransactionDate"
        Me.VMEngMfgLTETransactionDate.Size = New System.Drawing.Size(176, 22)
        Me.VMEngMfgLTETransactionDate.Text = "Transaction Date"
        '
        'VMEngMfgLTETransactionID
        '
        Me.VMEngMfgLTETransactionID.Name = "VMEngMfgLTETransactionID"
        Me.VMEngMfgLTETransactionID.Size = New System.Drawing.Size(176, 22)
        Me.VMEngMfgLTETransactionID.Text = "Transaction ID"
        '
        'VMEngMfgLTEWOBaseID
        '
        Me.VMEngMfgLTEWOBaseID.Name = "VMEngMfgLTEWOBaseID"
        Me.VMEngMfgLTEWOBaseID.Size = New System.Drawing.Size(176, 22)
        Me.VMEngMfgLTEWOBaseID.Text = "Work Order Base ID"
        '
        'VMEngMfgLTEWOLotID
        '
        Me.VMEngMfgLTEWOLotID.Name = "VMEngMfgLTEWOLotID"
        Me.VMEngMfgLTEWOLotID.Size = New System.Drawing.Size(176, 22)
        Me.VMEngMfgLTEWOLotID.Text = "Work Order Lot ID"
        '
        'VMEngMfgLTEWOSplitID
        '
        Me.VMEngMfgLTEWOSplitID.Name = "VMEngMfgLTEWOSplitID"
        Me.VMEngMfgLTEWOSplitID.Size = New System.Drawing.Size(176, 22)
        Me.VMEngMfgLTEWOSplitID.Text = "Work Order Split ID"
        '
        'VMEngMfgLTEWOSubID
        '
        Me.VMEngMfgLTEWOSubID.Name = "VMEngMfgLTEWOSubID"
        Me.VMEngMfgLTEWOSubID.Size = New System.Drawing.Size(176, 22)
        Me.VMEngMfgLTEWOSubID.Text = "Work Order Sub ID"
        '
        'ManufacturingWindowToolStripMenuItem
        '
        Me.ManufacturingWindowToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VMEngMfgWinBaseID, Me.VMEngMfgWinCommodityCode, Me.VMEngMfgWinDrawingFile, Me.VMEngMfgWinDrawingNumber, Me.VMEngMfgWinDrawingRevision, Me.VMEngMfgWinLotID, Me.VMEngMfgWinPartID, Me.VMEngMfgWinProductCode, Me.VMEngMfgWinSplitID, Me.VMEngMfgWinSubID})
        Me.ManufacturingWindowToolStripMenuItem.Name = "ManufacturingWindowToolStripMenuItem"
        Me.ManufacturingWindowToolStripMenuItem.Size = New System.Drawing.Size(249, 22)
        Me.ManufacturingWindowToolStripMenuItem.Text = "Manufacturing Window"
        '
        'VMEngMfgWinBaseID
        '
        Me.VMEngMfgWinBaseID.Name = "VMEngMfgWinBaseID"
        Me.VMEngMfgWinBaseID.Size = New System.Drawing.Size(169, 22)
        Me.VMEngMfgWinBaseID.Text = "Base ID/Job ID"
        '
        'VMEngMfgWinCommodityCode
        '
        Me.VMEngMfgWinCommodityCode.Name = "VMEngMfgWinCommodityCode"
        Me.VMEngMfgWinCommodityCode.Size = New System.Drawing.Size(169, 22)
        Me.VMEngMfgWinCommodityCode.Text = "Commodity Code"
        '
        'VMEngMfgWinDrawingFile
        '
        Me.VMEngMfgWinDrawingFile.Name = "VMEngMfgWinDrawingFile"
        Me.VMEngMfgWinDrawingFile.Size = New System.Drawing.Size(169, 22)
        Me.VMEngMfgWinDrawingFile.Text = "Drawing File"
        '
        'VMEngMfgWinDrawingNumber
        '
        Me.VMEngMfgWinDrawingNumber.Name = "VMEngMfgWinDrawingNumber"
        Me.VMEngMfgWinDrawingNumber.Size = New System.Drawing.Size(169, 22)
        Me.VMEngMfgWinDrawingNumber.Text = "Drawing Number"
        '
        'VMEngMfgWinDrawingRevision
        '
        Me.VMEngMfgWinDrawingRevision.Name = "VMEngMfgWinDrawingRevision"
        Me.VMEngMfgWinDrawingRevision.Size = New System.Drawing.Size(169, 22)
        Me.VMEngMfgWinDrawingRevision.Text = "Drawing Revision"
        '
        'VMEngMfgWinLotID
        '
        Me.VMEngMfgWinLotID.Name = "VMEngMfgWinLotID"
        Me.VMEngMfgWinLotID.Size = New System.Drawing.Size(169, 22)
        Me.VMEngMfgWinLotID.Text = "Eng ID/Lot ID"
        '
        'VMEngMfgWinPartID
        '
        Me.VMEngMfgWinPartID.Name = "VMEngMfgWinPartID"
        Me.VMEngMfgWinPartID.Size = New System.Drawing.Size(169, 22)
        Me.VMEngMfgWinPartID.Text = "Part ID"
        '
        'VMEngMfgWinProductCode
        '
        Me.VMEngMfgWinProductCode.Name = "VMEngMfgWinProductCode"
        Me.VMEngMfgWinProductCode.Size = New System.Drawing.Size(169, 22)
        Me.VMEngMfgWinProductCode.Text = "Product Code"
        '
        'VMEngMfgWinSplitID
        '
        Me.VMEngMfgWinSplitID.Name = "VMEngMfgWinSplitID"
        Me.VMEngMfgWinSplitID.Size = New System.Drawing.Size(169, 22)
        Me.VMEngMfgWinSplitID.Text = "Split ID"
        '
        'VMEngMfgWinSubID
        '
        Me.VMEngMfgWinSubID.Name = "VMEngMfgWinSubID"
        Me.VMEngMfgWinSubID.Size = New System.Drawing.Size(169, 22)
        Me.VMEngMfgWinSubID.Text = "Sub ID"
        '
        'ShopResourceMaintenanceToolStripMenuItem
        '
        Me.ShopResourceMaintenanceToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VMEngMfgSRMID})
        Me.ShopResourceMaintenanceToolStripMenuItem.Name = "ShopResourceMaintenanceToolStripMenuItem"
        Me.ShopResourceMaintenanceToolStripMenuItem.Size = New System.Drawing.Size(249, 22)
        Me.ShopResourceMaintenanceToolStripMenuItem.Text = "Shop Resource Maintenance"
        '
        'VMEngMfgSRMID
        '
        Me.VMEngMfgSRMID.Name = "VMEngMfgSRMID"
        Me.VMEngMfgSRMID.Size = New System.Drawing.Size(85, 22)
        Me.VMEngMfgSRMID.Text = "ID"
        '
        'AutomaticInvoicingToolStripMenuItem
        '
        Me.AutomaticInvoicingToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VMAutomaticInvoicingInvoiceID, Me.VMAutomaticInvoicingCustomerID, Me.VMAutomaticInvoicingCustomerName, Me.VMAutomaticInvoicingBillToName, Me.VMAutomaticInvoicingContactFirstName, Me.VMAutomaticInvoicingContactMiddleInitial, Me.VMAutomaticInvoicingContactLastName, Me.VMAutomaticInvoicingContactEmail})
        Me.AutomaticInvoicingToolStripMenuItem.Name = "AutomaticInvoicingToolStripMenuItem"
        Me.AutomaticInvoicingToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.AutomaticInvoicingToolStripMenuItem.Text = "Automatic Invoicing"
        '
        'VMAutomaticInvoicingInvoiceID
        '
        Me.VMAutomaticInvoicingInvoiceID.Name = "VMAutomaticInvoicingInvoiceID"
        Me.VMAutomaticInvoicingInvoiceID.Size = New System.Drawing.Size(188, 22)
        Me.VMAutomaticInvoicingInvoiceID.Text = "Invoice ID"
        '
        'VMAutomaticInvoicingCustomerID
        '
        Me.VMAutomaticInvoicingCustomerID.Name = "VMAutomaticInvoicingCustomerID"
        Me.VMAutomaticInvoicingCustomerID.Size = New System.Drawing.Size(188, 22)
        Me.VMAutomaticInvoicingCustomerID.Text = "Customer ID"
        '
        'VMAutomaticInvoicingCustomerName
        '
        Me.VMAutomaticInvoicingCustomerName.Name = "VMAutomaticInvoicingCustomerName"
        Me.VMAutomaticInvoicingCustomerName.Size = New System.Drawing.Size(188, 22)
        Me.VMAutomaticInvoicingCustomerName.Text = "Customer Name"
        '
        'VMAutomaticInvoicingBillToName
        '
        Me.VMAutomaticInvoicingBillToName.Name = "VMAutomaticInvoicingBillToName"
        Me.VMAutomaticInvoicingBillToName.Size = New System.Drawing.Size(188, 22)
        Me.VMAutomaticInvoicingBillToName.Text = "Bill To Name"
        '
        'VMAutomaticInvoicingContactFirstName
        '
        Me.VMAutomaticInvoicingContactFirstName.Name = "VMAutomaticInvoicingContactFirstName"
        Me.VMAutomaticInvoicingContactFirstName.Size = New System.Drawing.Size(188, 22)
        Me.VMAutomaticInvoicingContactFirstName.Text = "Contact First Name"
        '
        'VMAutomaticInvoicingContactMiddleInitial
        '
        Me.VMAutomaticInvoicingContactMiddleInitial.Name = "VMAutomaticInvoicingContactMiddleInitial"
        Me.VMAutomaticInvoicingContactMiddleInitial.Size = New System.Drawing.Size(188, 22)
        Me.VMAutomaticInvoicingContactMiddleInitial.Text = "Contact Middle Initial"
        '
        'VMAutomaticInvoicingContactLastName
        '
        Me.VMAutomaticInvoicingContactLastName.Name = "VMAutomaticInvoicingContactLastName"
        Me.VMAutomaticInvoicingContactLastName.Size = New System.Drawing.Size(188, 22)
        Me.VMAutomaticInvoicingContactLastName.Text = "Contact Last Name"
        '
        'VMAutomaticInvoicingContactEmail
        '
        Me.VMAutomaticInvoicingContactEmail.Name = "VMAutomaticInvoicingContactEmail"
        Me.VMAutomaticInvoicingContactEmail.Size = New System.Drawing.Size(188, 22)
        Me.VMAutomaticInvoicingContactEmail.Text = "Contact E-mail"
        '
        'ParameterDiscreteMultipleForm
        '
        Me.AcceptButton = Me.bttnAdd
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.bttnCancel
        Me.ClientSize = New System.Drawing.Size(414, 266)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.bttnOK)
        Me.Controls.Add(Me.bttnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ParameterDiscreteMultipleForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Enter Values"
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.contextInsertVariables.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblParameterPrompt As System.Windows.Forms.Label
    Friend WithEvents txtParameterValue As System.Windows.Forms.TextBox
    Friend WithEvents bttnCancel As System.Windows.Forms.Button
    Friend WithEvents bttnOK As System.Windows.Forms.Button
    Friend WithEvents lstParameters As System.Windows.Forms.ListBox
    Friend WithEvents bttnAdd As System.Windows.Forms.Button
    Friend WithEvents bttnRemoveAll As System.Windows.Forms.Button
    Friend WithEvents bttnRemove As System.Windows.Forms.Button
    Friend WithEvents contextInsertVariables As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuInsertVariable As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DateAndTimeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CurrentDateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CurrentDateAndTimeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CurrentDayNumberToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CurrentDayNumberLeadingZeroToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CurrentDayOfWeekToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CurrentHourToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CurrentMinuteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CurrentMonthNameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CurrentMonthNumberToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CurrentMonthNumberLeadingZeroToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CurrentSecondToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CurrentTimeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CurrentYearToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SystemFunctionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ComputerNameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UserNameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VisualManufacturingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AdminToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DocumentMaintenanceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMAdminDMID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CustomerMaintenanceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMSalesCMID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMSalesCMSalesRep As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CustomerOrderEntryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMSalesCOCustID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMSalesCOPORef As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMSalesCOOrdId As System.Windows.Forms.ToolStripMenuItem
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
    Friend WithEvents VMSalesRMANewCustOrderID As System.Windows.Forms.ToolStripMenuItem

    Friend WithEvents VMSalesRMAOrigCustOrderID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMSalesRMAPacklistID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMSalesRMAID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShippingEntryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMSalesSHPOrderID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMSalesSHPPacklistID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMSalesSHPSalesRep As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents INventorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InterBranchTransferEntryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMInventoryIBTID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InterBranchTransferReceiptEntryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMInventoryIBTReceiptIBTID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMInventoryIBTReceiptShipperID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMInventoryIBTReceiptReceiverID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InterBranchTransferShippingEntryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMInventoryIBTShippingIBTID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMInventoryIBTShippingPacklistID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PartMaintenanceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMInventoryPMCommodityCode As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMInventoryPMID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMInventoryPMProductCode As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PurchasingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PurchaseOrderEntryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMPurchasingPOOrderID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMPurchasingPOVendorID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PurchaseReceiptEntryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMPurchasingRCOrderID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMPurchasingRCReceiverID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PurchaseRequisitionEntryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMPurchasingPRBuyer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMPurchasingPRRequisitionID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMPurchasingPRVendorID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VendorMaintenanceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMPurchasingVMID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EngMfgToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EngineeringChangeNoticeEntryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMEngMfgECOECID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EstimatingWindowToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMEngMfgEstimatingCustomerID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMEngMfgEstimatingQuoteID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMEngMfgEstimatingSalesRepID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LaborTicketEntryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMEngMfgLTEEmployeeID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMEngMfgLTEDepartmentID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMEngMfgLTEIndirectID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMEngMfgLTEWOOprSeqNo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMEngMfgLTEResourceID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMEngMfgLTETransactionDate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMEngMfgLTETransactionID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMEngMfgLTEWOBaseID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMEngMfgLTEWOLotID As System.Windows.Forms.ToolStripMenuItem
End Class
