''' <summary>
''' Lets the user edit the value of one wizard parameter in a single text box and insert
''' percent-delimited placeholder tokens into it from a context menu. On load the form takes the
''' parameter list from WizardForm and finds its entry by the group box caption. OK writes the text
''' back into that entry, returns the list to WizardForm, has it rebuild its list and shows it
''' again. Cancel shows the wizard without writing anything back. The menu handlers share two
''' fields, the target control and the caret position, which are recorded when the menu opens and
''' then used by insertVariable to splice each token into the text.
''' </summary>
Public Class ParameterDiscreteForm

    ''' <summary>
    ''' Index of the edited entry in TempParameterList. Load sets it and OK reuses it, so both must
    ''' address the same array, the one fetched in Load.
    ''' </summary>
    Dim iRecordNumber As Integer

    ''' <summary>
    ''' Declared as Object, so Text and SelectionStart on it are resolved at run time. Any control
    ''' stored here must expose both properties or insertVariable fails when it runs.
    ''' </summary>
    Dim ContextTarget As Object
    ''' <summary>
    ''' Caret index in ContextTarget's text, taken before a menu item is clicked so the token lands
    ''' where the caret was when the menu was raised.
    ''' </summary>
    Dim ContextPosition As Integer

    ''' <summary>
    ''' The declared size of two elements (indexes 0 and 1) does not last, because Load replaces the
    ''' whole array with the one WizardForm returns.
    ''' </summary>
    Dim TempParameterList(1) As Selroro.Common.parameterList

    ''' <summary>
    ''' Leaves the parameter as it was: the box's text is never copied into TempParameterList and
    ''' putParameterList is not called on this path.
    ''' </summary>
    Private Sub bttnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnCancel.Click
        ' Only this form is disposed. WizardForm is a separate instance, so calling Show on it
        ' afterwards still works.
        Me.Dispose()
        WizardForm.Show()
    End Sub

    ''' <summary>
    ''' The edition checks run before the data load. They only change which menu entries are enabled
    ''' and do not affect the value shown in the box.
    ''' </summary>
    Private Sub ParameterDiscreteForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Exact string comparison against one fixed edition name. When it matches, the whole
        ' insert-variables menu is disabled; any other edition leaves it enabled.
        If Selroro.Common.licenseFunctions.getLicensedVersion() = "Selroro (Free Version)" Then
            Me.contextInsertVariables.Enabled = False
        End If

        ' The opposite test: this submenu stays enabled only for one exact edition string, and any
        ' other value, including other paid editions, disables it.
        If Selroro.Common.licenseFunctions.getLicensedVersion() <> "Selroro for Visual Manufacturing Version 1.6" Then
            Me.VisualManufacturingToolStripMenuItem.Enabled = False
        End If

        ' The list comes from WizardForm as a whole array. The entry edited here is chosen in the
        ' next step.
        TempParameterList = WizardForm.getParameterList()

        ' Set iRecordNumber
        iRecordNumber = WizardForm.getIndexFromName(Me.GroupBox1.Text)

        ' Load global data values into the form
        Me.txtParameterValue.Text = TempParameterList(iRecordNumber).Value
    End Sub

    ''' <summary>
    ''' The order matters: write the value, hand the list back, dispose, rebuild, then show, so the
    ''' rebuild works on the list that already holds the new text.
    ''' </summary>
    Private Sub bttnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnOK.Click

        ' Load the form values into the global data array
        TempParameterList(iRecordNumber).Value = Me.txtParameterValue.Text

        ' The list is returned before rebuildParameterList is called. Swapping these two calls
        ' would rebuild from the list without this edit.
        WizardForm.putParameterList(TempParameterList)
        Me.Dispose()
        ' Called after this form is disposed. It relies only on WizardForm's own state, which
        ' putParameterList updated just before.
        WizardForm.rebuildParameterList()
        WizardForm.Show()

    End Sub

    ''' <summary>
    ''' Covers a right click in the box: it records the same two fields that the Opening handler
    ''' records, so whichever of the two runs later sets the final values, and both read the same
    ''' box and caret.
    ''' </summary>
    Private Sub txtParameterValue_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtParameterValue.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ContextTarget = txtParameterValue
            ' SelectionStart is the caret index, or the start of the selection when text is
            ' selected. A selected range is not replaced; the token goes in front of it.
            ContextPosition = txtParameterValue.SelectionStart
        End If
    End Sub

    ''' <summary>
    ''' The menu may also open from the keyboard, so the box and caret are taken each time it opens.
    ''' </summary>
    Private Sub contextInsertVariables_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles contextInsertVariables.Opening
        ' SourceControl is the control the context menu was raised for, so the same menu could
        ' serve other boxes without changes to this handler.
        ContextTarget = contextInsertVariables.SourceControl
        ' Read through the Object field, so it is late-bound. A source control without
        ' SelectionStart would raise an error here at run time.
        ContextPosition = ContextTarget.SelectionStart
    End Sub

    ''' <summary>
    ''' Splices a placeholder token into the target's text at ContextPosition and moves the caret
    ''' just past it. The target and ContextPosition are recorded when the menu opens, so the
    ''' position lies within the text.
    ''' </summary>
    Private Sub insertVariable(ByVal variableName As String)
        ' Example: the text is "AB-12", ContextPosition is 2 and the token is "%ID%". Substring(0,
        ' 2) gives "AB" and Substring(2) gives "-12", so the result is "AB%ID%-12". With empty
        ' text and position 0, the result is the token alone.
        ContextTarget.Text = ContextTarget.Text.Substring(0, ContextPosition) + variableName + ContextTarget.Text.Substring(ContextPosition)
        ' Continuing the example: 2 + 4 = 6, which puts the caret right after the closing percent
        ' sign, before "-12", so another insert goes after this token.
        ContextTarget.SelectionStart = ContextPosition + variableName.Length

    End Sub

    ''' <summary>
    ''' The handlers from here to the end differ only in the literal token passed. Each fills the
    ''' token in at the recorded position through insertVariable and does not check what the token
    ''' means.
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
    ''' The leading-zero variant is a separate token string, not an option on the plain day-number
    ''' token, so each variant needs its own menu item and handler.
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
    ''' Same pattern as the day tokens: the month number with and without a leading zero are two
    ''' distinct literals.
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
    ''' These two tokens are independent of date and time. Like the others, they are stored as typed
    ''' text and not resolved here.
    ''' </summary>
    Private Sub ComputerNameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComputerNameToolStripMenuItem.Click
        insertVariable("%COMPUTER_NAME%")
    End Sub

    Private Sub UserNameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserNameToolStripMenuItem.Click
        insertVariable("%USER_NAME%")
    End Sub

    ''' <summary>
    ''' The entries from here on belong to the submenu that Load disables for most editions. Its
    ''' handlers still run only when their items are clicked, so the edition check is the only gate.
    ''' </summary>
    Private Sub VMAdminDMID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMAdminDMID.Click
        insertVariable("%ID%")
    End Sub

    Private Sub VMSalesCOCustID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMSalesCOCustID.Click
        ' The same customer token is inserted by several items in different submenus. The stored
        ' value therefore does not show which menu path produced it.
        insertVariable("%CUSTOMER_ID%")
    End Sub

    Private Sub VMSalesCOPORef_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMSalesCOPORef.Click
        insertVariable("%CUSTOMER_PO_REF%")
    End Sub

    Private Sub VMSalesCOOrdId_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMSalesCOOrdId.Click
        ' Order-ID items in several submenus, including shipping, inter-branch transfer and
        ' purchasing, all insert this one literal.
        insertVariable("%ORDER_ID%")
    End Sub

    Private Sub VMSalesCOSalesRep_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMSalesCOSalesRep.Click
        insertVariable("%SALESREP_ID%")
    End Sub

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

    Private Sub VMSalesRMANewCustOrderID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMSalesRMANewCustOrderID.Click
        insertVariable("%NEW_CUST_ORDER_ID%")
    End Sub

    Private Sub VMSalesRMAOrigCustOrderID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMSalesRMAOrigCustOrderID.Click
        ' The token text is fixed here and differs from the item's name. Any code that reads the
        ' stored value must match this exact spelling.
        insertVariable("%ORG_CUST_ORDER_ID%")
    End Sub

    Private Sub VMSalesRMAPacklistID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMSalesRMAPacklistID.Click
        insertVariable("%PACKLIST_ID%")
    End Sub

    Private Sub VMSalesRMAID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMSalesRMAID.Click
        insertVariable("%RMA_ID%")
    End Sub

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
        ' Shares the bare "%ID%" token with the admin, part, vendor and service items, so every
        ' one of them writes identical text.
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

    Private Sub VMInventoryIBTID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMInventoryIBTID.Click
        ' Only this transfer item inserts the IBT token. The receipt and shipping transfer-ID
        ' items below insert the order-ID token instead.
        insertVariable("%IBT_ID%")
    End Sub

    Private Sub VMInventoryIBTReceiptIBTID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMInventoryIBTReceiptIBTID.Click
        insertVariable("%ORDER_ID%")
    End Sub

    Private Sub VMInventoryIBTReceiptShipperID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMInventoryIBTReceiptShipperID.Click
        insertVariable("%SHIPPER_ID%")
    End Sub

    Private Sub VMInventoryIBTReceiptReceiverID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMInventoryIBTReceiptReceiverID.Click
        insertVariable("%RECEIVER_ID%")
    End Sub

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

    Private Sub VMPurchasingPRRequisitionID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMPurchasingPRRequisitionID.Click
        ' The requisition item reuses the order-ID token as well, so a requisition value and an
        ' order value look the same once stored.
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

    Private Sub VMEngMfgLTEEmployeeID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMEngMfgLTEEmployeeID.Click
        ' The labor-ticket items insert one token each, such as employee, department, operation
        ' and work-order parts. All of them go through the same splice, so several can be combined
        ' in one value.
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

    Private Sub VMEngMfgLTEWOBaseID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMEngMfgLTEWOBaseID.Click
        ' The work-order base, lot, split and sub items each insert their own token, separate from
        ' the shorter BASE, LOT, SPLIT and SUB tokens used by the window items below.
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

    Private Sub VMEngMfgWinBaseID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMEngMfgWinBaseID.Click
        ' Base, lot, split and sub here use the short tokens, distinct from the work-order tokens
        ' above even where the labels look alike.
        insertVariable("%BASE_ID%")
    End Sub

    Private Sub VMEngMfgWinCommodityCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMEngMfgWinCommodityCode.Click
        insertVariable("%COMMODITY_CODE%")
    End Sub

    Private Sub VMEngMfgWinDrawingFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMEngMfgWinDrawingFile.Click
        insertVariable("%DRAWING_FILE%")
    End Sub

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

    Private Sub VMEngMfgECOECID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMEngMfgECOECID.Click
        insertVariable("%EC_ID%")
    End Sub

    Private Sub VMEngMfgSRMID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMEngMfgSRMID.Click
        insertVariable("%ID%")
    End Sub

    Private Sub VMAutomaticInvoicingInvoiceID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMAutomaticInvoicingInvoiceID.Click
        ' The invoicing items mix identifiers and names. Name and contact tokens are still plain
        ' literals, and no lookup happens when they are inserted.
        insertVariable("%INVOICE_ID%")
    End Sub

    Private Sub VMAutomaticInvoicingCustomerID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMAutomaticInvoicingCustomerID.Click
        insertVariable("%CUSTOMER_ID%")
    End Sub

    Private Sub VMAutomaticInvoicingCustomerName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMAutomaticInvoicingCustomerName.Click
        insertVariable("%NAME%")
    End Sub

    Private Sub VMAutomaticInvoicingBillToName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMAutomaticInvoicingBillToName.Click
        insertVariable("%BILL_TO_NAME%")
    End Sub

    Private Sub VMAutomaticInvoicingContactFirstName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMAutomaticInvoicingContactFirstName.Click
        insertVariable("%CONTACT_FIRST_NAME%")
    End Sub

    Private Sub VMAutomaticInvoicingContactMiddleInitial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMAutomaticInvoicingContactMiddleInitial.Click
        insertVariable("%CONTACT_INITIAL%")
    End Sub

    Private Sub VMAutomaticInvoicingContactLastName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMAutomaticInvoicingContactLastName.Click
        insertVariable("%CONTACT_LAST_NAME%")
    End Sub

    Private Sub VMAutomaticInvoicingContactEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMAutomaticInvoicingContactEmail.Click
        ' The last menu handler. Like every one before it, it assumes the Opening handler has
        ' already set ContextTarget and ContextPosition.
        insertVariable("%CONTACT_EMAIL%")
    End Sub
End Class
