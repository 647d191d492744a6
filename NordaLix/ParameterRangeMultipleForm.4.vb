Partial Public Class ParameterRangeMultipleForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each handler is bound through its Handles clause, so the menu item must stay a WithEvents
    ''' member with this exact name. Renaming the item in the designer without editing the clause
    ''' stops the form from compiling.
    ''' </summary>
    Private Sub VMInventoryIBTShippingPacklistID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMInventoryIBTShippingPacklistID.Click
        ' Every token is upper case and wrapped in a percent sign on each side. New menu items
        ' should use the same form so their tokens look like the existing ones.
        insertVariable("%PACKLIST_ID%")
    End Sub
    ''' <summary>
    ''' The receiver's order item below inserts this same %ORDER_ID% string. The expression text
    ''' alone does not show which menu produced it.
    ''' </summary>
    Private Sub VMPurchasingPOOrderID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMPurchasingPOOrderID.Click
        insertVariable("%ORDER_ID%")
    End Sub
    Private Sub VMPurchasingPOVendorID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMPurchasingPOVendorID.Click
        ' %VENDOR_ID% is shared with the requisition vendor item.
        insertVariable("%VENDOR_ID%")
    End Sub

    Private Sub VMPurchasingRCOrderID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMPurchasingRCOrderID.Click
        ' This is the same token as the purchase order's order item, so both menus produce
        ' identical text.
        insertVariable("%ORDER_ID%")
    End Sub
    Private Sub VMPurchasingRCReceiverID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMPurchasingRCReceiverID.Click
        insertVariable("%RECEIVER_ID%")
    End Sub
    Private Sub VMPurchasingPRRequisitionID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMPurchasingPRRequisitionID.Click
        insertVariable("%ORDER_ID%")
    End Sub
    Private Sub VMPurchasingPRVendorID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMPurchasingPRVendorID.Click
        insertVariable("%VENDOR_ID%")
    End Sub
    Private Sub VMPurchasingPRBuyer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMPurchasingPRBuyer.Click
        insertVariable("%BUYER%")
    End Sub

    ''' <summary>
    ''' %ID% is a bare, unprefixed token that the SRM item also inserts. The resulting expression
    ''' does not record which of the two was chosen.
    ''' </summary>
    Private Sub VMPurchasingVMID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMPurchasingVMID.Click
        insertVariable("%ID%")
    End Sub

    Private Sub VMEngMfgEstimatingQuoteID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMEngMfgEstimatingQuoteID.Click
        insertVariable("%QUOTE_ID%")
    End Sub
    Private Sub VMEngMfgEstimatingCustomerID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMEngMfgEstimatingCustomerID.Click
        ' %CUSTOMER_ID% is also inserted by the automatic invoicing customer item.
        insertVariable("%CUSTOMER_ID%")
    End Sub
    Private Sub VMEngMfgEstimatingSalesRepID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMEngMfgEstimatingSalesRepID.Click
        insertVariable("%SALESREP_ID%")
    End Sub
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
        ' The token name differs from the menu item name. Renaming the item does not change the
        ' text inserted, and the token string must be edited on its own.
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
        insertVariable("%BASE_ID%")
    End Sub
    Private Sub VMEngMfgWinCommodityCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMEngMfgWinCommodityCode.Click
        insertVariable("%COMMODITY_CODE%")
    End Sub
    Private Sub VMEngMfgWinDrawingFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMEngMfgWinDrawingFile.Click
        insertVariable("%DRAWING_FILE%")
    End Sub
    Private Sub VMEngMfgWinDrawingNumber_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMEngMfgWinDrawingNumber.Click
        ' The drawing number item inserts %DRAWING_ID%, not a token spelled after the menu name.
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
    ''' The engineering change item inserts %EC_ID% rather than repeating the ECO part of its name.
    ''' </summary>
    Private Sub VMEngMfgECOECID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMEngMfgECOECID.Click
        insertVariable("%EC_ID%")
    End Sub

    Private Sub VMEngMfgSRMID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMEngMfgSRMID.Click
        insertVariable("%ID%")
    End Sub

    Private Sub VMAutomaticInvoicingInvoiceID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMAutomaticInvoicingInvoiceID.Click
        insertVariable("%INVOICE_ID%")
    End Sub
    Private Sub VMAutomaticInvoicingCustomerID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMAutomaticInvoicingCustomerID.Click
        insertVariable("%CUSTOMER_ID%")
    End Sub
    Private Sub VMAutomaticInvoicingCustomerName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMAutomaticInvoicingCustomerName.Click
        ' The customer name item inserts the unqualified %NAME%, while the bill-to item uses
        ' %BILL_TO_NAME%. Keep the two spellings distinct.
        insertVariable("%NAME%")
    End Sub
    Private Sub VMAutomaticInvoicingBillToName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMAutomaticInvoicingBillToName.Click
        insertVariable("%BILL_TO_NAME%")
    End Sub
    Private Sub VMAutomaticInvoicingContactFirstName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMAutomaticInvoicingContactFirstName.Click
        insertVariable("%CONTACT_FIRST_NAME%")
    End Sub
    Private Sub VMAutomaticInvoicingContactMiddleInitial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMAutomaticInvoicingContactMiddleInitial.Click
        ' The middle initial item inserts %CONTACT_INITIAL%, which drops the word "middle" used in
        ' the item name.
        insertVariable("%CONTACT_INITIAL%")
    End Sub
    Private Sub VMAutomaticInvoicingContactLastName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMAutomaticInvoicingContactLastName.Click
        insertVariable("%CONTACT_LAST_NAME%")
    End Sub
    Private Sub VMAutomaticInvoicingContactEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMAutomaticInvoicingContactEmail.Click
        insertVariable("%CONTACT_EMAIL%")
    End Sub

End Class
