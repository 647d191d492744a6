' Edits one wizard parameter as a range held in a single string of the form start:end. On load the
' form takes the parameter list from WizardForm, finds the entry named by the group box caption
' and splits its value into the start and end boxes. OK joins the boxes back, hands the list to
' the wizard and has it rebuild, while Cancel drops the edit. A context menu for the two boxes
' inserts %NAME% tokens at the caret, using ContextTarget and ContextPosition, which are set when
' the menu opens and read by insertVariable. Licence label checks in Load switch off the menu or
' its manufacturing submenu.
Imports Selroro.Common
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ParameterRangeForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These menu items are declared WithEvents so that the Handles clauses on the click handlers
    ''' near the end of the class can bind to them; removing WithEvents from any of them breaks
    ''' compilation of its handler.
    ''' </summary>
    Friend WithEvents ManufacturingWindowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMEngMfgWinBaseID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMEngMfgWinCommodityCode As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMEngMfgWinDrawingFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMEngMfgWinDrawingNumber As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMEngMfgWinDrawingRevision As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMEngMfgWinLotID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMEngMfgWinPartID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMEngMfgWinProductCode As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMEngMfgWinSplitID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMEngMfgWinSubID As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The shop resource maintenance item has one child here, VMEngMfgSRMID, which inserts the
    ''' generic %ID% token.
    ''' </summary>
    Friend WithEvents ShopResourceMaintenanceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMEngMfgSRMID As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The automatic invoicing items each map to one invoice, customer or contact token, handled in
    ''' the last group of click handlers.
    ''' </summary>
    Friend WithEvents AutomaticInvoicingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMAutomaticInvoicingInvoiceID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMAutomaticInvoicingCustomerID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMAutomaticInvoicingCustomerName As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMAutomaticInvoicingBillToName As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMAutomaticInvoicingContactFirstName As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMAutomaticInvoicingContactMiddleInitial As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMAutomaticInvoicingContactLastName As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMAutomaticInvoicingContactEmail As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Index into TempParameterList of the parameter being edited; set in Load and reused by OK, so
    ''' OK writes back to the same entry that Load read.
    ''' </summary>
    Private iRecordNumber As Integer

    ''' <summary>
    ''' The text box that a token will be inserted into; typed as Object, so Text and SelectionStart
    ''' are resolved late at run time and the object must expose both.
    ''' </summary>
    Private ContextTarget As Object
    ''' <summary>
    ''' Caret offset inside ContextTarget's text where the next token goes, from 0 to the text
    ''' length; insertVariable uses it as the Substring split point.
    ''' </summary>
    Private ContextPosition As Integer

    ''' <summary>
    ''' The two-element array declared here is replaced wholesale in Load by whatever
    ''' WizardForm.getParameterList returns, so its declared size has no effect once the form has
    ''' loaded.
    ''' </summary>
    Private TempParameterList(1) As Selroro.Common.parameterList

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only on an explicit dispose are the designer components released; during finalization
        ' they are left alone, and the base class is told in both cases.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub


    ''' <summary>
    ''' Cancel leaves the wizard's list untouched, because nothing from the text boxes has been
    ''' written into TempParameterList yet; only OK does that.
    ''' </summary>
    Private Sub bttnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnCancel.Click
        ' The form is disposed before the wizard is shown again, so this instance can't be
        ' reopened and a fresh one is needed for the next edit.
        Me.Dispose()
        WizardForm.Show()
    End Sub

    ''' <summary>
    ''' Load sets up the licence limits first and then fills the boxes, so the menu is already
    ''' restricted before the user can reach it.
    ''' </summary>
    Private Sub ParameterRangeForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The free-version label turns off the whole insert-variables menu, so neither box can
        ' receive tokens from it.
        If getLicensedVersion() = "Selroro (Free Version)" Then

            contextInsertVariables.Enabled = False

        End If


        ' This is an exact string match: any label other than the one compared here, the free
        ' label included, disables the manufacturing submenu.
        If getLicensedVersion() <> "Selroro for Visual Manufacturing Version 1.6" Then

            Me.VisualManufacturingToolStripMenuItem.Enabled = False

        End If


        ' The list comes from the wizard, and OK writes back this same array, so the wizard gets
        ' any change made through it.
        TempParameterList = WizardForm.getParameterList()
        ' The entry is found by the group box caption, so that caption must hold the parameter's
        ' name by the time Load runs or the index will point elsewhere.
        iRecordNumber = WizardForm.getIndexFromName(Me.GroupBox1.Text)

        ' A value without a colon is not treated as a range, and both boxes keep their designer
        ' text.
        If TempParameterList(iRecordNumber).Value.Contains(":") Then
            ' Split on the colon, for example 10:20 gives 10 in the start box and 20 in the end
            ' box.
            Me.txtParameterStart.Text = TempParameterList(iRecordNumber).Value.Split(":")(0)
            ' For a value such as 1:2:3 only the first two parts are shown, 1 and 2, and the 3 is
            ' not carried into either box.
            Me.txtParameterEnd.Text = TempParameterList(iRecordNumber).Value.Split(":")(1)
        End If


    End Sub


    ''' <summary>
    ''' OK always stores a range: empty boxes give just a colon, which on the next load splits into
    ''' two empty parts.
    ''' </summary>
    Private Sub bttnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnOK.Click
        ' For start 5 and end 9 the stored value becomes 5:9. A colon typed inside a box is stored
        ' as is, so on the next load it is read as another separator.
        TempParameterList(iRecordNumber).Value = Me.txtParameterStart.Text & ":" & Me.txtParameterEnd.Text

        ' The edited array goes back to the wizard before this form is disposed and before the
        ' rebuild, so the rebuild works from the new value.
        WizardForm.putParameterList(TempParameterList)

        ' Disposal comes before the rebuild and Show, matching Cancel, so control returns to a
        ' single visible wizard.
        Me.Dispose()
        WizardForm.rebuildParameterList()
        WizardForm.Show()
    End Sub

    ''' <summary>
    ''' A right click records this box and its caret so insertVariable targets the box the user
    ''' clicked rather than one left over from an earlier menu use.
    ''' </summary>
    Private Sub txtParameterStart_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtParameterStart.MouseUp

        ' Only the right button matters; a left click just moves the caret and leaves the recorded
        ' target alone.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ContextTarget = Me.txtParameterStart
            ContextPosition = Me.txtParameterStart.SelectionStart
        End If

    End Sub

    ''' <summary>
    ''' Mirrors the start box handler so that tokens chosen after a right click on the end box land
    ''' in the end box.
    ''' </summary>
    Private Sub txtParameterEnd_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtParameterEnd.MouseUp

        If e.Button = Windows.Forms.MouseButtons.Right Then
            ContextTarget = Me.txtParameterEnd
            ContextPosition = Me.txtParameterEnd.SelectionStart
        End If

    End Sub

    ''' <summary>
    ''' The menu may also open from the keyboard, so the box and caret are taken each time it opens.
    ''' </summary>
    Private Sub contextInsertVariables_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles contextInsertVariables.Opening
        ' SourceControl is the control the menu was opened on; it is expected to be one of the two
        ' text boxes, since SelectionStart is read from it next.
        ContextTarget = contextInsertVariables.SourceControl
        ' SelectionStart is the caret offset, or the start of the current selection; insertion
        ' happens there, and any selected text stays in place rather than being replaced.
        ContextPosition = ContextTarget.SelectionStart
    End Sub



    ''' <summary>
    ''' Inserts a placeholder into the box the menu was opened on, at the caret position recorded
    ''' when it opened.
    ''' </summary>
    Private Sub insertVariable(ByVal variableName As String)


        ' The text is cut at the recorded offset and the token goes between the two halves, for
        ' example text AB with offset 1 and token %ID% gives A%ID%B.
        ContextTarget.Text = ContextTarget.Text.Substring(0, ContextPosition) + variableName + ContextTarget.Text.Substring(ContextPosition)
        ' Puts the caret just after the inserted token, at 1 + 4 = 5 in the example above.
        ContextTarget.SelectionStart = ContextPosition + variableName.Length

    End Sub

    ''' <summary>
    ''' Each handler from here to the end of the class passes one fixed token to insertVariable; the
    ''' token text is inserted literally and this form does not expand it.
    ''' </summary>
    Private Sub CurrentDateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CurrentDateToolStripMenuItem.Click
        insertVariable("%CURRENT_DATE%")
    End Sub

    Private Sub CurrentDateAndTimeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CurrentDateAndTimeToolStripMenuItem.Click
        insertVariable("%CURRENT_DATE_TIME%")
    End Sub

    Private Sub CurrentDayNumberToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CurrentDayNumberToolStripMenuItem.Click
        insertVariable("%CURRENT_DAY_NUMBER%")
    End Sub

    ''' <summary>
    ''' The leading-zero variant is a separate token from the plain day number, so both can be
    ''' offered and told apart.
    ''' </summary>
    Private Sub CurrentDayNumberLeadingZeroToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CurrentDayNumberLeadingZeroToolStripMenuItem.Click
        insertVariable("%CURRENT_DAY_NUMBER_LEADING_ZERO%")
    End Sub

    Private Sub CurrentDayOfWeekToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CurrentDayOfWeekToolStripMenuItem.Click
        insertVariable("%CURRENT_DAY_OF_WEEK%")
    End Sub

    Private Sub CurrentHourToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CurrentHourToolStripMenuItem.Click
        insertVariable("%CURRENT_HOUR%")
    End Sub

    Private Sub CurrentMinuteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CurrentMinuteToolStripMenuItem.Click
        insertVariable("%CURRENT_MINUTE%")
    End Sub

    Private Sub CurrentMonthNameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CurrentMonthNameToolStripMenuItem.Click
        insertVariable("%CURRENT_MONTH_NAME%")
    End Sub

    Private Sub CurrentMonthNumberToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CurrentMonthNumberToolStripMenuItem.Click
        insertVariable("%CURRENT_MONTH_NUMBER%")
    End Sub

    ''' <summary>
    ''' As with the day number, the month number has a separate leading-zero token.
    ''' </summary>
    Private Sub CurrentMonthNumberLeadingZeroToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CurrentMonthNumberLeadingZeroToolStripMenuItem.Click
        insertVariable("%CURRENT_MONTH_NUMBER_LEADING_ZERO%")
    End Sub

    Private Sub CurrentSecondToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CurrentSecondToolStripMenuItem.Click
        insertVariable("%CURRENT_SECOND%")
    End Sub

    Private Sub CurrentTimeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CurrentTimeToolStripMenuItem.Click
        insertVariable("%CURRENT_TIME%")
    End Sub

    Private Sub CurrentYearToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CurrentYearToolStripMenuItem.Click
        insertVariable("%CURRENT_YEAR%")
    End Sub

    ''' <summary>
    ''' Machine and user tokens are inserted the same way as the date tokens, as literal text.
    ''' </summary>
    Private Sub ComputerNameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComputerNameToolStripMenuItem.Click
        insertVariable("%COMPUTER_NAME%")
    End Sub

    Private Sub UserNameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserNameToolStripMenuItem.Click
        insertVariable("%USER_NAME%")
    End Sub

    ''' <summary>
    ''' The generic %ID% token is shared by five menu items in this class, for document, customer
    ''' maintenance, part, vendor and shop resource maintenance screens, so the inserted text alone
    ''' does not tell which screen it was picked from.
    ''' </summary>
    Private Sub VMAdminDMID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMAdminDMID.Click
        insertVariable("%ID%")
    End Sub

    ''' <summary>
    ''' The customer order items insert tokens that other sales items also insert, for example
    ''' %CUSTOMER_ID% also comes from the entry, order management, return and estimating groups.
    ''' </summary>
    Private Sub VMSalesCOCustID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMSalesCOCustID.Click
        insertVariable("%CUSTOMER_ID%")
    End Sub

    Private Sub VMSalesCOPORef_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMSalesCOPORef.Click
        insertVariable("%CUSTOMER_PO_REF%")
    End Sub

    Private Sub VMSalesCOOrdId_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMSalesCOOrdId.Click
        insertVariable("%ORDER_ID%")
    End Sub

    Private Sub VMSalesCOSalesRep_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMSalesCOSalesRep.Click
        insertVariable("%SALESREP_ID%")
    End Sub

    ''' <summary>
    ''' Same token as the customer order group; only the menu location differs.
    ''' </summary>
    Private Sub VMSalesEWCustID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMSalesEWCustID.Click
        insertVariable("%CUSTOMER_ID%")
    End Sub

    Private Sub VMSalesEWQuoteID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMSalesEWQuoteID.Click
        insertVariable("%QUOTE_ID%")
    End Sub

    Private Sub VMSalesEWSalesRep_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMSalesEWSalesRep.Click
        insertVariable("%SALESREP_ID%")
    End Sub

    Private Sub VMSalesOMCustID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMSalesOMCustID.Click
        insertVariable("%CUSTOMER_ID%")
    End Sub

    Private Sub VMSalesOMPORef_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMSalesOMPORef.Click
        insertVariable("%CUSTOMER_PO_REF%")
    End Sub

    Private Sub VMSalesOMOrdID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMSalesOMOrdID.Click
        insertVariable("%ORDER_ID%")
    End Sub

    Private Sub VMSalesOMSalesRep_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMSalesOMSalesRep.Click
        insertVariable("%SALESREP_ID%")
    End Sub

    Private Sub VMSalesRMACustID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMSalesRMACustID.Click
        insertVariable("%CUSTOMER_ID%")
    End Sub

    ''' <summary>
    ''' The return items have separate tokens for the new and the original customer order.
    ''' </summary>
    Private Sub VMSalesRMANewCustOrderID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMSalesRMANewCustOrderID.Click
        insertVariable("%NEW_CUST_ORDER_ID%")
    End Sub

    Private Sub VMSalesRMAOrigCustOrderID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMSalesRMAOrigCustOrderID.Click
        insertVariable("%ORG_CUST_ORDER_ID%")
    End Sub

    Private Sub VMSalesRMAPacklistID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMSalesRMAPacklistID.Click
        insertVariable("%PACKLIST_ID%")
    End Sub

    Private Sub VMSalesRMAID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMSalesRMAID.Click
        insertVariable("%RMA_ID%")
    End Sub

    ''' <summary>
    ''' Shipping reuses the %ORDER_ID% and %PACKLIST_ID% tokens already offered elsewhere.
    ''' </summary>
    Private Sub VMSalesSHPOrderID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMSalesSHPOrderID.Click
        insertVariable("%ORDER_ID%")
    End Sub

    Private Sub VMSalesSHPPacklistID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMSalesSHPPacklistID.Click
        insertVariable("%PACKLIST_ID%")
    End Sub

    Private Sub VMSalesSHPSalesRep_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMSalesSHPSalesRep.Click
        insertVariable("%SALESREP_ID%")
    End Sub

    Private Sub VMSalesCMID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMSalesCMID.Click
        insertVariable("%ID%")
    End Sub

    Private Sub VMSalesCMSalesRep_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMSalesCMSalesRep.Click
        insertVariable("%SALESREP_ID%")
    End Sub

    Private Sub VMInventoryPMID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMInventoryPMID.Click
        insertVariable("%ID%")
    End Sub

    Private Sub VMInventoryPMProductCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMInventoryPMProductCode.Click
        insertVariable("%PRODUCT_CODE%")
    End Sub

    Private Sub VMInventoryPMCommodityCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMInventoryPMCommodityCode.Click
        insertVariable("%COMMODITY_CODE%")
    End Sub

    ''' <summary>
    ''' The transfer item itself inserts %IBT_ID%, but the receipt and shipping transfer items below
    ''' insert %ORDER_ID% instead.
    ''' </summary>
    Private Sub VMInventoryIBTID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMInventoryIBTID.Click
        insertVariable("%IBT_ID%")
    End Sub

    ''' <summary>
    ''' Although the item is the receipt's transfer ID, the token inserted is %ORDER_ID%.
    ''' </summary>
    Private Sub VMInventoryIBTReceiptIBTID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMInventoryIBTReceiptIBTID.Click
        insertVariable("%ORDER_ID%")
    End Sub

    Private Sub VMInventoryIBTReceiptShipperID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMInventoryIBTReceiptShipperID.Click
        insertVariable("%SHIPPER_ID%")
    End Sub

    Private Sub VMInventoryIBTReceiptReceiverID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMInventoryIBTReceiptReceiverID.Click
        insertVariable("%RECEIVER_ID%")
    End Sub

    ''' <summary>
    ''' Like the receipt item above, the shipping transfer item inserts %ORDER_ID%.
    ''' </summary>
    Private Sub VMInventoryIBTShippingIBTID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMInventoryIBTShippingIBTID.Click
        insertVariable("%ORDER_ID%")
    End Sub

    Private Sub VMInventoryIBTShippingPacklistID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMInventoryIBTShippingPacklistID.Click
        insertVariable("%PACKLIST_ID%")
    End Sub

    Private Sub VMPurchasingPOOrderID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMPurchasingPOOrderID.Click
        insertVariable("%ORDER_ID%")
    End Sub

    Private Sub VMPurchasingPOVendorID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMPurchasingPOVendorID.Click
        insertVariable("%VENDOR_ID%")
    End Sub

    Private Sub VMPurchasingRCOrderID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMPurchasingRCOrderID.Click
        insertVariable("%ORDER_ID%")
    End Sub

    Private Sub VMPurchasingRCReceiverID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMPurchasingRCReceiverID.Click
        insertVariable("%RECEIVER_ID%")
    End Sub

    ''' <summary>
    ''' The requisition ID item also inserts %ORDER_ID%, the same token as the purchase order and
    ''' receiver order items.
    ''' </summary>
    Private Sub VMPurchasingPRRequisitionID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMPurchasingPRRequisitionID.Click
        insertVariable("%ORDER_ID%")
    End Sub

    Private Sub VMPurchasingPRVendorID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMPurchasingPRVendorID.Click
        insertVariable("%VENDOR_ID%")
    End Sub

    Private Sub VMPurchasingPRBuyer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMPurchasingPRBuyer.Click
        insertVariable("%BUYER%")
    End Sub

    Private Sub VMPurchasingVMID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMPurchasingVMID.Click
        insertVariable("%ID%")
    End Sub

    Private Sub VMEngMfgEstimatingQuoteID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMEngMfgEstimatingQuoteID.Click
        insertVariable("%QUOTE_ID%")
    End Sub

    Private Sub VMEngMfgEstimatingCustomerID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMEngMfgEstimatingCustomerID.Click
        insertVariable("%CUSTOMER_ID%")
    End Sub

    Private Sub VMEngMfgEstimatingSalesRepID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMEngMfgEstimatingSalesRepID.Click
        insertVariable("%SALESREP_ID%")
    End Sub

    ''' <summary>
    ''' The labour ticket items insert work order and transaction tokens, with the work order split
    ''' into base, lot, split and sub parts.
    ''' </summary>
    Private Sub VMEngMfgLTEEmployeeID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMEngMfgLTEEmployeeID.Click
        insertVariable("%EMPLOYEE_ID%")
    End Sub

    Private Sub VMEngMfgLTEDepartmentID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMEngMfgLTEDepartmentID.Click
        insertVariable("%DEPARTMENT_ID%")
    End Sub

    Private Sub VMEngMfgLTEIndirectID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMEngMfgLTEIndirectID.Click
        insertVariable("%INDIRECT_CODE%")
    End Sub

    Private Sub VMEngMfgLTEWOOprSeqNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMEngMfgLTEWOOprSeqNo.Click
        insertVariable("%OPERATION_SEQ_NO%")
    End Sub

    Private Sub VMEngMfgLTEResourceID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMEngMfgLTEResourceID.Click
        insertVariable("%RESOURCE_ID%")
    End Sub

    Private Sub VMEngMfgLTETransactionDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMEngMfgLTETransactionDate.Click
        insertVariable("%TRANSACTION_DATE%")
    End Sub

    Private Sub VMEngMfgLTETransactionID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMEngMfgLTETransactionID.Click
        insertVariable("%TRANSACTION_ID%")
    End Sub

    ''' <summary>
    ''' The work order parts here use WORKORDER_ prefixed tokens, unlike the manufacturing window
    ''' items below, which use unprefixed BASE_ID, LOT_ID, SPLIT_ID and SUB_ID.
    ''' </summary>
    Private Sub VMEngMfgLTEWOBaseID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMEngMfgLTEWOBaseID.Click
        insertVariable("%WORKORDER_BASE_ID%")
    End Sub

    Private Sub VMEngMfgLTEWOLotID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMEngMfgLTEWOLotID.Click
        insertVariable("%WORKORDER_LOT_ID%")
    End Sub

    Private Sub VMEngMfgLTEWOSplitID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMEngMfgLTEWOSplitID.Click
        insertVariable("%WORKORDER_SPLIT_ID%")
    End Sub

    Private Sub VMEngMfgLTEWOSubID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMEngMfgLTEWOSubID.Click
        insertVariable("%WORKORDER_SUB_ID%")
    End Sub

    ''' <summary>
    ''' Manufacturing window items, each mapped to one token through insertVariable.
    ''' </summary>
    Private Sub VMEngMfgWinBaseID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMEngMfgWinBaseID.Click
        insertVariable("%BASE_ID%")
    End Sub

    Private Sub VMEngMfgWinCommodityCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMEngMfgWinCommodityCode.Click
        insertVariable("%COMMODITY_CODE%")
    End Sub

    Private Sub VMEngMfgWinDrawingFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMEngMfgWinDrawingFile.Click
        insertVariable("%DRAWING_FILE%")
    End Sub

    ''' <summary>
    ''' The drawing number item inserts %DRAWING_ID% rather than a token spelled with NUMBER.
    ''' </summary>
    Private Sub VMEngMfgWinDrawingNumber_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMEngMfgWinDrawingNumber.Click
        insertVariable("%DRAWING_ID%")
    End Sub

    Private Sub VMEngMfgWinDrawingRevision_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMEngMfgWinDrawingRevision.Click
        insertVariable("%DRAWING_REV_NO%")
    End Sub

    Private Sub VMEngMfgWinLotID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMEngMfgWinLotID.Click
        insertVariable("%LOT_ID%")
    End Sub

    Private Sub VMEngMfgWinPartID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMEngMfgWinPartID.Click
        insertVariable("%PART_ID%")
    End Sub

    Private Sub VMEngMfgWinProductCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMEngMfgWinProductCode.Click
        insertVariable("%PRODUCT_CODE%")
    End Sub

    Private Sub VMEngMfgWinSplitID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMEngMfgWinSplitID.Click
        insertVariable("%SPLIT_ID%")
    End Sub

    Private Sub VMEngMfgWinSubID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMEngMfgWinSubID.Click
        insertVariable("%SUB_ID%")
    End Sub

    ''' <summary>
    ''' The engineering change item inserts %EC_ID%.
    ''' </summary>
    Private Sub VMEngMfgECOECID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMEngMfgECOECID.Click
        insertVariable("%EC_ID%")
    End Sub

    ''' <summary>
    ''' The shop resource item shares the generic %ID% token.
    ''' </summary>
    Private Sub VMEngMfgSRMID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMEngMfgSRMID.Click
        insertVariable("%ID%")
    End Sub

    ''' <summary>
    ''' Automatic invoicing tokens start here, all inserted the same way as the others.
    ''' </summary>
    Private Sub VMAutomaticInvoicingInvoiceID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMAutomaticInvoicingInvoiceID.Click
        insertVariable("%INVOICE_ID%")
    End Sub

    Private Sub VMAutomaticInvoicingCustomerID_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VMAutomaticInvoicingCustomerID.Click
        insertVariable("%CUSTOMER_ID%")
    End Sub

    ''' <summary>
    ''' The customer name item inserts the short token %NAME%.
    ''' </summary>
    Private Sub VMAutomaticInvoicingCustomerName_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VMAutomaticInvoicingCustomerName.Click
        insertVariable("%NAME%")
    End Sub

    Private Sub VMAutomaticInvoicingBillToName_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VMAutomaticInvoicingBillToName.Click
        insertVariable("%BILL_TO_NAME%")
    End Sub

    Private Sub VMAutomaticInvoicingContactFirstName_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VMAutomaticInvoicingContactFirstName.Click
        insertVariable("%CONTACT_FIRST_NAME%")
    End Sub

    ''' <summary>
    ''' The middle initial item inserts %CONTACT_INITIAL%.
    ''' </summary>
    Private Sub VMAutomaticInvoicingContactMiddleInitial_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VMAutomaticInvoicingContactMiddleInitial.Click
        insertVariable("%CONTACT_INITIAL%")
    End Sub

    Private Sub VMAutomaticInvoicingContactLastName_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VMAutomaticInvoicingContactLastName.Click
        insertVariable("%CONTACT_LAST_NAME%")
    End Sub

    ''' <summary>
    ''' The contact email token is the last one offered, and like every handler above it inserts at
    ''' the position recorded when the menu opened.
    ''' </summary>
    Private Sub VMAutomaticInvoicingContactEmail_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VMAutomaticInvoicingContactEmail.Click
        insertVariable("%CONTACT_EMAIL%")
    End Sub

End Class
