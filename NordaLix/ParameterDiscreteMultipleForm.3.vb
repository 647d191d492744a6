Partial Public Class ParameterDiscreteMultipleForm
    Inherits System.Windows.Forms.Form

#Region "Object Handlers"
    ''' <summary>
    ''' Each handler is bound through its Handles clause, so renaming a menu item here or in the
    ''' form designer must be done in both places or the click silently stops inserting
    ''' anything.
    ''' </summary>
    Private Sub VMEngMfgLTEResourceID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMEngMfgLTEResourceID.Click
        Me.insertVariable("%RESOURCE_ID%")
    End Sub

    Private Sub VMEngMfgLTETransactionDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMEngMfgLTETransactionDate.Click
        Me.insertVariable("%TRANSACTION_DATE%")
    End Sub

    Private Sub VMEngMfgLTETransactionID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMEngMfgLTETransactionID.Click
        Me.insertVariable("%TRANSACTION_ID%")
    End Sub

    ''' <summary>
    ''' The LTE work order entries use WORKORDER_ prefixed tokens, while the Win entries below
    ''' use bare names such as %BASE_ID% and %LOT_ID%; the two sets are distinct tokens and must
    ''' not be merged.
    ''' </summary>
    Private Sub VMEngMfgLTEWOBaseID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMEngMfgLTEWOBaseID.Click
        Me.insertVariable("%WORKORDER_BASE_ID%")
    End Sub

    Private Sub VMEngMfgLTEWOLotID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMEngMfgLTEWOLotID.Click
        Me.insertVariable("%WORKORDER_LOT_ID%")
    End Sub

    Private Sub VMEngMfgLTEWOSplitID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMEngMfgLTEWOSplitID.Click
        Me.insertVariable("%WORKORDER_SPLIT_ID%")
    End Sub

    Private Sub VMEngMfgLTEWOSubID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMEngMfgLTEWOSubID.Click
        Me.insertVariable("%WORKORDER_SUB_ID%")
    End Sub

    ''' <summary>
    ''' Tokens are passed as literal strings wrapped in percent signs, and the literal, not the
    ''' menu caption, is what gets inserted, so spelling and case matter.
    ''' </summary>
    Private Sub VMEngMfgWinBaseID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMEngMfgWinBaseID.Click
        Me.insertVariable("%BASE_ID%")
    End Sub

    Private Sub VMEngMfgWinCommodityCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMEngMfgWinCommodityCode.Click
        Me.insertVariable("%COMMODITY_CODE%")
    End Sub

    Private Sub VMEngMfgWinDrawingFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMEngMfgWinDrawingFile.Click
        Me.insertVariable("%DRAWING_FILE%")
    End Sub

    ''' <summary>
    ''' The Drawing Number entry inserts %DRAWING_ID%, not a token named after the caption.
    ''' </summary>
    Private Sub VMEngMfgWinDrawingNumber_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMEngMfgWinDrawingNumber.Click
        Me.insertVariable("%DRAWING_ID%")
    End Sub

    ''' <summary>
    ''' The Drawing Revision entry inserts %DRAWING_REV_NO%.
    ''' </summary>
    Private Sub VMEngMfgWinDrawingRevision_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMEngMfgWinDrawingRevision.Click
        Me.insertVariable("%DRAWING_REV_NO%")
    End Sub

    Private Sub VMEngMfgWinLotID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMEngMfgWinLotID.Click
        Me.insertVariable("%LOT_ID%")
    End Sub

    Private Sub VMEngMfgWinPartID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMEngMfgWinPartID.Click
        Me.insertVariable("%PART_ID%")
    End Sub

    Private Sub VMEngMfgWinProductCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMEngMfgWinProductCode.Click
        Me.insertVariable("%PRODUCT_CODE%")
    End Sub

    Private Sub VMEngMfgWinSplitID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMEngMfgWinSplitID.Click
        Me.insertVariable("%SPLIT_ID%")
    End Sub

    Private Sub VMEngMfgWinSubID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMEngMfgWinSubID.Click
        Me.insertVariable("%SUB_ID%")
    End Sub

    Private Sub VMEngMfgECOECID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMEngMfgECOECID.Click
        Me.insertVariable("%EC_ID%")
    End Sub

    ''' <summary>
    ''' The SRM entry inserts the generic %ID% token with no prefix.
    ''' </summary>
    Private Sub VMEngMfgSRMID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMEngMfgSRMID.Click
        Me.insertVariable("%ID%")
    End Sub

    Private Sub VMAutomaticInvoicingInvoiceID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMAutomaticInvoicingInvoiceID.Click
        Me.insertVariable("%INVOICE_ID%")
    End Sub

    Private Sub VMAutomaticInvoicingCustomerID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMAutomaticInvoicingCustomerID.Click
        Me.insertVariable("%CUSTOMER_ID%")
    End Sub

    ''' <summary>
    ''' The Customer Name entry inserts the bare %NAME% token, unlike the prefixed contact and
    ''' bill-to tokens beside it.
    ''' </summary>
    Private Sub VMAutomaticInvoicingCustomerName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMAutomaticInvoicingCustomerName.Click
        Me.insertVariable("%NAME%")
    End Sub

    Private Sub VMAutomaticInvoicingBillToName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMAutomaticInvoicingBillToName.Click
        Me.insertVariable("%BILL_TO_NAME%")
    End Sub

    Private Sub VMAutomaticInvoicingContactFirstName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMAutomaticInvoicingContactFirstName.Click
        Me.insertVariable("%CONTACT_FIRST_NAME%")
    End Sub

    ''' <summary>
    ''' The Middle Initial entry inserts %CONTACT_INITIAL%, which is shorter than the caption
    ''' suggests.
    ''' </summary>
    Private Sub VMAutomaticInvoicingContactMiddleInitial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMAutomaticInvoicingContactMiddleInitial.Click
        Me.insertVariable("%CONTACT_INITIAL%")
    End Sub

    Private Sub VMAutomaticInvoicingContactLastName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMAutomaticInvoicingContactLastName.Click
        Me.insertVariable("%CONTACT_LAST_NAME%")
    End Sub

    Private Sub VMAutomaticInvoicingContactEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMAutomaticInvoicingContactEmail.Click
        Me.insertVariable("%CONTACT_EMAIL%")
    End Sub

#End Region

End Class
