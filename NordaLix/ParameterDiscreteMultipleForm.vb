' Edits one wizard parameter as a list of separate values that is stored as a single
' comma-separated string. On load, the form takes the parameter list from WizardForm and finds the
' entry whose name matches the group box caption. It then splits that entry's value into the list
' box. OK joins the list box items back into the entry, hands the list back to WizardForm,
' rebuilds it and shows the wizard again; Cancel shows the wizard without writing anything back. A
' context menu inserts fixed %TOKEN% strings at the caret of whichever text box opened it, using
' the target and caret saved by the Opening or right-button MouseUp handlers.
Option Strict Off
Option Explicit On
Imports Selroro.Common

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ParameterDiscreteMultipleForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components is only created when the designer added non-control components, so it can be
        ' Nothing; managed parts are released only when disposing is True, not during
        ' finalization.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call must run in every case, because it releases the window handle and the
        ' controls.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These items are declared WithEvents so that the Handles clauses further down can attach to
    ''' them; each click handler inserts one token.
    ''' </summary>
    Friend WithEvents VMEngMfgLTEWOSplitID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMEngMfgLTEWOSubID As System.Windows.Forms.ToolStripMenuItem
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
    Friend WithEvents ShopResourceMaintenanceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMEngMfgSRMID As System.Windows.Forms.ToolStripMenuItem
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
    ''' Index into TempParameterList of the parameter this form edits. It is set once in Load and
    ''' read again by bttnOK_Click, which writes the joined value to that same slot.
    ''' </summary>
    Private iRecordNumber As Integer

    ''' <summary>
    ''' ContextTarget is typed Object, so insertVariable reads .Text and .SelectionStart on it by
    ''' late binding, which Option Strict Off permits. A target without those members fails only at
    ''' run time. ContextPosition is the caret index captured in the same handler as the target.
    ''' </summary>
    Dim ContextTarget As Object, ContextPosition As Integer

    ''' <summary>
    ''' The two-element array declared here is replaced as a whole in Load by the array that
    ''' WizardForm.getParameterList returns.
    ''' </summary>
    Private TempParameterList(1) As parameterList

    ''' <summary>
    ''' InitializeComponent must run before any control is touched, because it creates the controls
    ''' and the WithEvents fields the handlers rely on.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Cancel does not call putParameterList, so any adds or removes made in the list box are
    ''' discarded and the wizard keeps its earlier value.
    ''' </summary>
    Private Sub bttnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnCancel.Click
        Me.Dispose()
        ' The handler keeps running after Dispose, because only the form's window and controls are
        ' released, not the executing method.
        WizardForm.Show()
    End Sub

    ''' <summary>
    ''' Runs before the form is shown. Licence checks come first, and then the list box is filled
    ''' from the stored comma-separated value.
    ''' </summary>
    Private Sub ParameterDiscreteMultipleForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The check is an exact string match on the licence name; for the free version the whole
        ' insert-variables menu is disabled.
        If licenseFunctions.getLicensedVersion() = "Selroro (Free Version)" Then
            contextInsertVariables.Enabled = False
        End If

        ' Every licence string other than this exact one disables the Visual Manufacturing
        ' submenu. The free version therefore also loses it, although its whole menu is already
        ' disabled.
        If (licenseFunctions.getLicensedVersion() <> "Selroro for Visual Manufacturing Version 1.6") Then
            VisualManufacturingToolStripMenuItem.Enabled = False
        End If

        ' Both the slot index and the value being split depend on this list, so it has to be
        ' loaded before the lookup below.
        TempParameterList = WizardForm.getParameterList()

        ' The parameter is found by the group box caption, so the caption must be set to the
        ' parameter's name before the form loads for the right slot to be edited.
        iRecordNumber = WizardForm.getIndexFromName(GroupBox1.Text)

        Dim i As Integer = 0
        ' The value is split on commas and the loop runs to the last index of the split array. For
        ' example, "a,,b" splits into {"a", "", "b"} with an upper bound of 2. An empty value
        ' splits into one empty piece, leaving the list box empty.
        For i = 0 To TempParameterList(iRecordNumber).Value.Split(",").GetUpperBound(0)
            ' Empty pieces are skipped, so in the "a,,b" example only "a" and "b" become list
            ' items. Blank entries therefore do not survive a save and reload.
            If TempParameterList(iRecordNumber).Value.Split(",")(i) <> "" Then
                lstParameters.Items.Add(TempParameterList(iRecordNumber).Value.Split(",")(i))
            End If
        Next i
    End Sub

    ''' <summary>
    ''' Builds the new value from the list box in display order and then hands control back to the
    ''' wizard.
    ''' </summary>
    Private Sub bttnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnOK.Click
        Dim i As Integer
        Dim sJoinedValues As String
        sJoinedValues = ""

        ' For items a, b and c this produces "a,b,c". With no items, the loop body never runs and
        ' the value becomes the empty string. An item that itself contains a comma is written
        ' unchanged and comes back as two items the next time the form loads.
        For i = 0 To lstParameters.Items.Count - 1
            ' Items(i) is an Object; under Option Strict Off it is converted to String implicitly
            ' here and in the concatenation below.
            If (i = 0) Then sJoinedValues = lstParameters.Items(i)
            If (i > 0) Then sJoinedValues = sJoinedValues & "," & lstParameters.Items(i)
        Next i

        ' Only the slot found in Load changes; every other entry in the array is passed back
        ' exactly as it was fetched.
        TempParameterList(iRecordNumber).Value = sJoinedValues

        ' The list is handed back before rebuildParameterList runs, so the rebuild sees the new
        ' value.
        WizardForm.putParameterList(TempParameterList)
        Me.Dispose()
        ' The rebuild is called only on OK, because Cancel makes no change to the list.
        WizardForm.rebuildParameterList()
        WizardForm.Show()
    End Sub

    ''' <summary>
    ''' The text is added exactly as typed, with no trimming or duplicate check. An empty text adds
    ''' an empty item, which the join writes as an empty piece (for example "a,,b") and Load later
    ''' drops.
    ''' </summary>
    Private Sub bttnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnAdd.Click
        lstParameters.Items.Add(txtParameterValue.Text)
        ' The box is cleared and focused so that the next value can be typed straight away.
        txtParameterValue.Text = ""
        txtParameterValue.Focus()
    End Sub

    Private Sub bttnRemoveAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnRemoveAll.Click
        ' Clears only the list box; the stored value does not change unless OK is pressed
        ' afterwards.
        lstParameters.Items.Clear()
        txtParameterValue.Focus()
    End Sub

    Private Sub bttnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnRemove.Click
        ' SelectedIndex is -1 when nothing is selected, and RemoveAt(-1) would throw, so the guard
        ' makes the button do nothing in that case.
        If lstParameters.SelectedIndex >= 0 Then
            lstParameters.Items.RemoveAt(lstParameters.SelectedIndex)
        End If
        ' Focus returns to the value box whether or not anything was removed.
        txtParameterValue.Focus()
    End Sub

    ''' <summary>
    ''' Moves the double-clicked entry back into the value box for editing. Any text already in the
    ''' box is overwritten, and pressing Add puts the entry at the end of the list, not at its old
    ''' position.
    ''' </summary>
    Private Sub lstParameters_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstParameters.DoubleClick
        ' A double-click on empty space leaves SelectedIndex at -1, so the handler stops before
        ' reading an item.
        If lstParameters.SelectedIndex < 0 Then Exit Sub
        ' The item is read before RemoveAt because the selection changes once the item is removed.
        txtParameterValue.Text = lstParameters.Items(lstParameters.SelectedIndex)
        lstParameters.Items.RemoveAt(lstParameters.SelectedIndex)
    End Sub

    ''' <summary>
    ''' ContextTarget and ContextPosition are set when the menu opens, and by a right-button MouseUp
    ''' on the value box.
    ''' </summary>
    Private Sub insertVariable(ByVal variableName As String)
        ' The token is inserted without replacing any selected text, because only SelectionStart
        ' is used. For example, with text "AB", position 1 and token "%X%", the result is "A%X%B".
        ' ContextPosition must not exceed the current text length, or Substring throws.
        ContextTarget.Text = ContextTarget.Text.Substring(0, ContextPosition) + variableName + ContextTarget.Text.Substring(ContextPosition)
        ' In that example the caret goes to 1 + 3 = 4, just after the token, so repeated inserts
        ' follow one another in order.
        ContextTarget.SelectionStart = ContextPosition + variableName.Length
    End Sub

    ''' <summary>
    ''' A right-button release on the value box saves the box and its caret, so a menu item clicked
    ''' afterwards inserts at the caret position the user left.
    ''' </summary>
    Private Sub txtParameterValue_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtParameterValue.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ContextTarget = txtParameterValue
            ' The caret is read on mouse-up, before the menu takes focus.
            ContextPosition = txtParameterValue.SelectionStart
        End If
    End Sub

    ''' <summary>
    ''' The menu may also open from the keyboard, so the box and caret are taken each time it opens.
    ''' </summary>
    Private Sub contextInsertVariables_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles contextInsertVariables.Opening
        ' SourceControl is the control the menu was opened from, so the same menu can serve any
        ' text control it is attached to.
        ContextTarget = contextInsertVariables.SourceControl
        ' Late-bound read; the source control must expose SelectionStart, or this line fails at
        ' run time when the menu opens.
        ContextPosition = ContextTarget.SelectionStart
    End Sub

    Private Sub CurrentDateToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CurrentDateToolStripMenuItem.Click
        ' This and each handler below pass one fixed token to insertVariable. The token is stored
        ' in the value as literal text; this form does nothing to expand it.
        insertVariable("%CURRENT_DATE%")
    End Sub

    Private Sub CurrentDateAndTimeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CurrentDateAndTimeToolStripMenuItem.Click
        ' Each time token has its own menu item, and every item here inserts a distinct string.
        insertVariable("%CURRENT_DATE_TIME%")
    End Sub

    Private Sub CurrentDayNumberToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CurrentDayNumberToolStripMenuItem.Click
        insertVariable("%CURRENT_DAY_NUMBER%")
    End Sub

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

    Private Sub ComputerNameToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComputerNameToolStripMenuItem.Click
        ' The computer and user name tokens come from the general menu, not from the
        ' licence-limited Visual Manufacturing submenu.
        insertVariable("%COMPUTER_NAME%")
    End Sub

    Private Sub UserNameToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UserNameToolStripMenuItem.Click
        insertVariable("%USER_NAME%")
    End Sub

    ''' <summary>
    ''' The same token can come from several menu items. For example, %ID% is inserted here and by
    ''' the CM, PM, VM and SRM items, so the stored text does not record which menu it came from.
    ''' </summary>
    Private Sub VMAdminDMID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMAdminDMID.Click
        insertVariable("%ID%")
    End Sub

    ''' <summary>
    ''' %CUSTOMER_ID% is also inserted by the EW, OM, RMA, estimating and invoicing items; the token
    ''' text is the same in every case.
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
        ' The RMA items insert two separate order tokens, %NEW_CUST_ORDER_ID% and
        ' %ORG_CUST_ORDER_ID%, so the new and original orders can both appear in one value.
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

    Private Sub VMInventoryIBTID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMInventoryIBTID.Click
        insertVariable("%IBT_ID%")
    End Sub

    ''' <summary>
    ''' The IBT receipt and shipping ID items insert %ORDER_ID%, while the IBT ID item above inserts
    ''' %IBT_ID%; the two are different strings.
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
        ' The requisition ID item also inserts %ORDER_ID%, the same token as the purchase order
        ' and receiver order items.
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
        insertVariable("%EMPLOYEE_ID%")
    End Sub

    Private Sub VMEngMfgLTEDepartmentID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMEngMfgLTEDepartmentID.Click
        insertVariable("%DEPARTMENT_ID%")
    End Sub

    Private Sub VMEngMfgLTEIndirectID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMEngMfgLTEIndirectID.Click
        ' The indirect item inserts %INDIRECT_CODE%, so its label and its token differ.
        insertVariable("%INDIRECT_CODE%")
    End Sub

    Private Sub VMEngMfgLTEWOOprSeqNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMEngMfgLTEWOOprSeqNo.Click
        insertVariable("%OPERATION_SEQ_NO%")
    End Sub

#Region "Object Handlers"
    ''' <summary>
    ''' The handlers in this region call Me.insertVariable, which is the same method the unqualified
    ''' calls above use.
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

    Private Sub VMEngMfgLTEWOBaseID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMEngMfgLTEWOBaseID.Click
        ' The four work order parts (base, lot, split and sub) each have their own token. The
        ' split and sub items use fields declared WithEvents at the top of the class.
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

    Private Sub VMEngMfgWinBaseID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMEngMfgWinBaseID.Click
        Me.insertVariable("%BASE_ID%")
    End Sub

    Private Sub VMEngMfgWinCommodityCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMEngMfgWinCommodityCode.Click
        Me.insertVariable("%COMMODITY_CODE%")
    End Sub

    Private Sub VMEngMfgWinDrawingFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMEngMfgWinDrawingFile.Click
        Me.insertVariable("%DRAWING_FILE%")
    End Sub

    Private Sub VMEngMfgWinDrawingNumber_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMEngMfgWinDrawingNumber.Click
        ' The drawing number item inserts %DRAWING_ID% and the revision item inserts
        ' %DRAWING_REV_NO%, so the tokens differ from the menu labels.
        Me.insertVariable("%DRAWING_ID%")
    End Sub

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

    Private Sub VMEngMfgSRMID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMEngMfgSRMID.Click
        ' The shop resource item inserts the generic %ID% token, the same string as the other ID
        ' items listed earlier.
        Me.insertVariable("%ID%")
    End Sub

    Private Sub VMAutomaticInvoicingInvoiceID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMAutomaticInvoicingInvoiceID.Click
        Me.insertVariable("%INVOICE_ID%")
    End Sub

    Private Sub VMAutomaticInvoicingCustomerID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMAutomaticInvoicingCustomerID.Click
        Me.insertVariable("%CUSTOMER_ID%")
    End Sub

    Private Sub VMAutomaticInvoicingCustomerName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMAutomaticInvoicingCustomerName.Click
        ' The customer name item inserts %NAME%, not a customer-prefixed token; only the bill-to
        ' name uses a prefixed form.
        Me.insertVariable("%NAME%")
    End Sub

    Private Sub VMAutomaticInvoicingBillToName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMAutomaticInvoicingBillToName.Click
        Me.insertVariable("%BILL_TO_NAME%")
    End Sub

    Private Sub VMAutomaticInvoicingContactFirstName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMAutomaticInvoicingContactFirstName.Click
        Me.insertVariable("%CONTACT_FIRST_NAME%")
    End Sub

    Private Sub VMAutomaticInvoicingContactMiddleInitial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMAutomaticInvoicingContactMiddleInitial.Click
        ' The middle-initial item inserts %CONTACT_INITIAL%, which differs from the menu item's
        ' name.
        Me.insertVariable("%CONTACT_INITIAL%")
    End Sub

    Private Sub VMAutomaticInvoicingContactLastName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMAutomaticInvoicingContactLastName.Click
        Me.insertVariable("%CONTACT_LAST_NAME%")
    End Sub

    Private Sub VMAutomaticInvoicingContactEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMAutomaticInvoicingContactEmail.Click
        ' The last invoicing item is handled like every other menu item; all of them rely on
        ' ContextTarget having been set when the menu opened.
        Me.insertVariable("%CONTACT_EMAIL%")
    End Sub

#End Region

End Class
