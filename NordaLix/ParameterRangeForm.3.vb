Imports Selroro.Common
Partial Public Class ParameterRangeForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each handler inserts one fixed placeholder that is filled in later when invoices are
    ''' generated, so keep its spelling and percent signs unchanged.
    ''' </summary>
    Private Sub VMAutomaticInvoicingCustomerID_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VMAutomaticInvoicingCustomerID.Click
        insertVariable("%CUSTOMER_ID%")
    End Sub

    Private Sub VMAutomaticInvoicingCustomerName_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VMAutomaticInvoicingCustomerName.Click
        ' The customer-name token is plain %NAME%, not %CUSTOMER_NAME%.
        insertVariable("%NAME%")
    End Sub

    Private Sub VMAutomaticInvoicingBillToName_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VMAutomaticInvoicingBillToName.Click
        insertVariable("%BILL_TO_NAME%")
    End Sub

    Private Sub VMAutomaticInvoicingContactFirstName_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VMAutomaticInvoicingContactFirstName.Click
        insertVariable("%CONTACT_FIRST_NAME%")
    End Sub

    Private Sub VMAutomaticInvoicingContactMiddleInitial_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VMAutomaticInvoicingContactMiddleInitial.Click
        ' The middle-initial token is %CONTACT_INITIAL%, without MIDDLE, unlike the menu item's
        ' name.
        insertVariable("%CONTACT_INITIAL%")
    End Sub

    Private Sub VMAutomaticInvoicingContactLastName_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VMAutomaticInvoicingContactLastName.Click
        insertVariable("%CONTACT_LAST_NAME%")
    End Sub

    Private Sub VMAutomaticInvoicingContactEmail_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VMAutomaticInvoicingContactEmail.Click
        insertVariable("%CONTACT_EMAIL%")
    End Sub

End Class
