' Edits one wizard parameter whose value is a comma-separated list of start:end ranges. On load,
' the form fetches the wizard's parameter array and finds this parameter's slot from the group box
' caption. It then splits that slot's Value on commas into the list box. Add, Remove, Remove All
' and double-click change the list. OK joins the list back with commas, hands the array to
' WizardForm, disposes this form, then rebuilds and shows the wizard. A right-click menu inserts
' %NAME%-style tokens at the caret of the box it was opened on, using the target and caret stored
' just before the menu item is clicked.
Imports Selroro.Common
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ParameterRangeMultipleForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components is Nothing when the designer created no container-owned components, so the
        ' check stops the call from failing on an empty form. When disposing is False, the call
        ' comes from finalization, and the container is left alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs whether disposing is True or False and releases the form's own
        ' resources and child controls. It must stay even if the component cleanup above changes.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' GroupBox1's Text is more than a caption. Load passes it to WizardForm.getIndexFromName to
    ''' choose which parameter this form edits. It must therefore hold that parameter's name by the
    ''' time Load runs.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblParameterPrompt As System.Windows.Forms.Label
    ''' <summary>
    ''' Both buttons end the dialog by disposing this form and showing WizardForm again. Only OK
    ''' writes the edited list back into the parameter array.
    ''' </summary>
    Friend WithEvents bttnCancel As System.Windows.Forms.Button
    Friend WithEvents bttnOK As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Holds the left half of each start:end item. Add, Remove and Remove All return focus here so
    ''' the next range can be typed at once.
    ''' </summary>
    Friend WithEvents txtParameterStart As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Holds the right half of each start:end item. Add joins it to txtParameterStart with a colon,
    ''' and double-click fills it back from the part after the first colon.
    ''' </summary>
    Friend WithEvents txtParameterEnd As System.Windows.Forms.TextBox
    Friend WithEvents bttnAdd As System.Windows.Forms.Button
    ''' <summary>
    ''' Items added through Add always have the form start:end. Load can also add any non-empty
    ''' comma-separated piece of the stored Value as it stands. OK stores the items in display
    ''' order, so reordering the list changes the saved Value.
    ''' </summary>
    Friend WithEvents lstParameters As System.Windows.Forms.ListBox
    Friend WithEvents bttnRemoveAll As System.Windows.Forms.Button
    Friend WithEvents bttnRemove As System.Windows.Forms.Button
    ''' <summary>
    ''' Load disables this whole menu for one license string. That turns off every token insertion,
    ''' whatever the state of its sub-menus.
    ''' </summary>
    Friend WithEvents contextInsertVariables As System.Windows.Forms.ContextMenuStrip
    ''' <summary>
    ''' Only leaf items under these sub-menus have Click handlers. Each one calls insertVariable
    ''' with a fixed token string.
    ''' </summary>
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
    ''' <summary>
    ''' Groups the computer name and user name items, whose handlers insert %COMPUTER_NAME% and
    ''' %USER_NAME%.
    ''' </summary>
    Friend WithEvents SystemFunctionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ComputerNameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UserNameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Load disables this sub-menu unless the license string equals one exact value. Every item
    ''' below it is unreachable under any other license.
    ''' </summary>
    Friend WithEvents VisualManufacturingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AdminToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DocumentMaintenanceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Several items in different sub-menus insert the same token. For example, VMAdminDMID,
    ''' VMSalesCMID and VMEngMfgSRMID all insert %ID%, so the menu path chosen does not change the
    ''' text placed in the box.
    ''' </summary>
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
    ''' <summary>
    ''' These LTE work order items insert the WORKORDER_-prefixed tokens, such as
    ''' %WORKORDER_LOT_ID%. The manufacturing window items below insert the shorter forms, such as
    ''' %LOT_ID%.
    ''' </summary>
    Friend WithEvents VMEngMfgLTEWOLotID As System.Windows.Forms.ToolStripMenuItem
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
    ''' <summary>
    ''' The invoicing sub-menu's eight items, declared next, each insert one invoice, customer or
    ''' contact token.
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

#Region "Variables"
    ''' <summary>
    ''' Set once in Load from the group box caption and read again in OK. This way OK writes back to
    ''' the same array slot that Load read from.
    ''' </summary>
    Private iRecordNumber As Integer

    ''' <summary>
    ''' Typed as Object, so Text and SelectionStart on it are resolved by late binding at run time.
    ''' It holds whichever control was last right-clicked or last opened the menu, and stays Nothing
    ''' until one of those happens.
    ''' </summary>
    Private ContextTarget As Object
    ''' <summary>
    ''' A caret index into ContextTarget's text as it was when captured. insertVariable uses it
    ''' unchanged as the split point for Substring.
    ''' </summary>
    Private ContextPosition As Integer

    ''' <summary>
    ''' This two-element array is replaced in Load by the array from WizardForm.getParameterList.
    ''' Its declared size therefore never limits iRecordNumber, which indexes the returned array.
    ''' </summary>
    Private TempParameterList(1) As Selroro.Common.parameterList

#End Region

    Public Sub New()
        InitializeComponent()
    End Sub



    ''' <summary>
    ''' Cancel never writes to TempParameterList or calls putParameterList. List box edits are
    ''' dropped, and the parameter's Value stays as Load found it. Dispose closes this form before
    ''' the wizard is shown again.
    ''' </summary>
    Private Sub bttnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnCancel.Click
        Dispose()
        WizardForm.Show()
    End Sub

    ''' <summary>
    ''' The license checks run first and touch only the menus. The parameter array is then fetched
    ''' and the list is filled from the slot named by the caption.
    ''' </summary>
    Private Sub ParameterRangeMultipleForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Only an exact match with this string disables the whole insert menu. The check below is
        ' independent, so for this string both the menu and the sub-menu end up disabled.
        If getLicensedVersion = "Selroro (Free Version)" Then
            contextInsertVariables.Enabled = False
        End If

        ' Any license string other than this exact one disables only this sub-menu. The date, time
        ' and system items stay usable unless the whole menu was turned off above.
        If getLicensedVersion <> "Selroro for Visual Manufacturing Version 1.6" Then
            VisualManufacturingToolStripMenuItem.Enabled = False
        End If

        ' The fetch must come before the index lookup and the loop, since both read the returned
        ' array.
        TempParameterList = WizardForm.getParameterList

        ' getIndexFromName maps the caption text to a slot in the array just fetched. Every later
        ' read and the write-back in OK use this one index.
        iRecordNumber = WizardForm.getIndexFromName(GroupBox1.Text)
        ' Value is split on commas, and each non-empty piece becomes one list item. For example,
        ' "1:5,,10:20" splits into "1:5", "" and "10:20", and the empty piece is skipped, giving
        ' two items. An empty Value splits into a single empty piece, so the list starts empty.
        For i As Integer = 0 To TempParameterList(iRecordNumber).Value.Split(",").GetUpperBound(0)
            If TempParameterList(iRecordNumber).Value.Split(",")(i) <> "" Then
                lstParameters.Items.Add(TempParameterList(iRecordNumber).Value.Split(",")(i))
            End If
        Next
    End Sub

    ''' <summary>
    ''' OK rebuilds Value purely from the list box, so whatever is still typed in the two text boxes
    ''' but not added is not saved.
    ''' </summary>
    Private Sub bttnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnOK.Click

        ' Starting from an empty string means an empty list stores "" as the Value. Load later
        ' reads that back as an empty list.
        Dim sJoinedValues As String = ""
        ' The first item is taken alone and every later item is prefixed with a comma, so no
        ' leading or trailing comma appears. For example, items "1:5" and "10:20" give
        ' "1:5,10:20", which Load splits back into the same two items.
        For iLoop As Integer = 0 To lstParameters.Items.Count - 1
            If iLoop = 0 Then
                sJoinedValues = lstParameters.Items(iLoop)
            Else
                sJoinedValues = sJoinedValues + "," + lstParameters.Items(iLoop)
            End If
        Next

        ' Only the slot at iRecordNumber is assigned. Every other entry goes back to the wizard
        ' exactly as getParameterList returned it.
        TempParameterList(iRecordNumber).Value = sJoinedValues

        ' The array is handed back before this form is disposed and before rebuildParameterList
        ' runs. The wizard therefore already holds the updated array when it is rebuilt and shown.
        WizardForm.putParameterList(TempParameterList)

        ' Everything called after Dispose is on WizardForm, not on this form's controls or fields.
        Dispose()

        WizardForm.rebuildParameterList()
        WizardForm.Show()
    End Sub

    ''' <summary>
    ''' Add does not check either box. Start "1" and end "5" give the item "1:5", and two empty
    ''' boxes give ":". Because OK joins items with commas and Load splits on commas, a comma typed
    ''' into either box produces separate items on the next load.
    ''' </summary>
    Private Sub bttnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnAdd.Click
        lstParameters.Items.Add(txtParameterStart.Text & ":" & txtParameterEnd.Text)

        ' Clearing both boxes and focusing the start box lets the user type the next range
        ' straight away.
        txtParameterStart.Text = ""
        txtParameterEnd.Text = ""

        txtParameterStart.Focus()
    End Sub

    Private Sub bttnRemoveAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnRemoveAll.Click
        ' Only the list is cleared. Text still in the start and end boxes is kept.
        lstParameters.Items.Clear()
        txtParameterStart.Focus()
    End Sub

    Private Sub bttnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnRemove.Click
        ' SelectedIndex is -1 when nothing is selected. The guard keeps RemoveAt from being called
        ' with -1, and focus still returns to the start box either way.
        If lstParameters.SelectedIndex >= 0 Then
            lstParameters.Items.RemoveAt(lstParameters.SelectedIndex)
        End If
        txtParameterStart.Focus()
    End Sub

    ''' <summary>
    ''' A double-click moves the selected range back into the two boxes for editing. Because the
    ''' item is removed, pressing Add afterwards appends it at the end of the list rather than at
    ''' its old position.
    ''' </summary>
    Private Sub lstParameters_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstParameters.DoubleClick
        If lstParameters.SelectedIndex < 0 Then
            Exit Sub
        End If
        ' The item is split on colons. Part 0 goes to the start box and part 1 to the end box, so
        ' "10:20" puts "10" in the start box and "20" in the end box.
        txtParameterStart.Text = lstParameters.Items(lstParameters.SelectedIndex).Split(":")(0)
        txtParameterEnd.Text = lstParameters.Items(lstParameters.SelectedIndex).Split(":")(1)
        ' Both halves are read before removal, and nothing changes the selection in between, so
        ' SelectedIndex still points at the item just copied.
        lstParameters.Items.RemoveAt(lstParameters.SelectedIndex)

    End Sub

    ''' <summary>
    ''' Only the right button records a target. A left click moves the caret but leaves
    ''' ContextTarget and ContextPosition as they were. SelectionStart read here is the caret
    ''' position after the click.
    ''' </summary>
    Private Sub txtParameterStart_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtParameterStart.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ContextTarget = txtParameterStart
            ContextPosition = txtParameterStart.SelectionStart
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the start box handler, so a right-click in the end box makes it the insertion target
    ''' with its current caret.
    ''' </summary>
    Private Sub txtParameterEnd_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtParameterEnd.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ContextTarget = txtParameterEnd
            ContextPosition = txtParameterEnd.SelectionStart
        End If
    End Sub

    ''' <summary>
    ''' The menu may also open from the keyboard, so the box and caret are taken each time it opens.
    ''' </summary>
    Private Sub contextInsertVariables_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles contextInsertVariables.Opening
        ' SourceControl is the control that caused the menu to open. Storing it as Object means
        ' SelectionStart on the next line is read through late binding.
        ContextTarget = contextInsertVariables.SourceControl
        ContextPosition = ContextTarget.SelectionStart
    End Sub

    ''' <summary>
    ''' Shared by every menu item handler below. It relies on ContextTarget and ContextPosition
    ''' having been set by Opening or a right-click before an item is clicked, and it inserts the
    ''' token text literally without expanding it.
    ''' </summary>
    Private Sub insertVariable(ByVal variableName As String)

        ' ContextPosition is taken when the menu opens, so it lies within the text. For example,
        ' "AB" at position 1 with "%ID%" gives "A%ID%B" and the caret at 5.
        ContextTarget.Text = ContextTarget.Text.Substring(0, ContextPosition) + variableName + ContextTarget.Text.Substring(ContextPosition)
        ' Assigning Text resets the selection, so the caret is set after the token explicitly.
        ' When the menu next opens, Opening reads this caret back. Two inserts in a row therefore
        ' follow each other: %ID% then %NAME% at position 1 in "AB" gives "A%ID%B" and then
        ' "A%ID%%NAME%B".
        ContextTarget.SelectionStart = ContextPosition + variableName.Length

    End Sub

    ''' <summary>
    ''' The date and time handlers from here on each pass one fixed token to insertVariable. None of
    ''' them reads the clock. The token is left in the box as literal text.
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

    ''' <summary>
    ''' The computer name and user name handlers insert tokens only. No system value is read here.
    ''' </summary>
    Private Sub ComputerNameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComputerNameToolStripMenuItem.Click
        insertVariable("%COMPUTER_NAME%")
    End Sub

    Private Sub UserNameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserNameToolStripMenuItem.Click
        insertVariable("%USER_NAME%")
    End Sub

    ''' <summary>
    ''' The document maintenance ID item inserts the generic %ID% token, the same as the customer,
    ''' part, vendor and shop resource maintenance ID items further down.
    ''' </summary>
    Private Sub VMAdminDMID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMAdminDMID.Click
        insertVariable("%ID%")
    End Sub

    ''' <summary>
    ''' The customer order entry handlers insert %CUSTOMER_ID%, %CUSTOMER_PO_REF%, %ORDER_ID% and
    ''' %SALESREP_ID%. The estimating and order management handlers that follow reuse these same
    ''' tokens.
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

    ''' <summary>
    ''' The return material authorization handlers insert customer, new order, original order,
    ''' packlist and RMA ID tokens. The original order token is spelled %ORG_CUST_ORDER_ID%, with
    ''' ORG rather than ORIG.
    ''' </summary>
    Private Sub VMSalesRMACustID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMSalesRMACustID.Click
        insertVariable("%CUSTOMER_ID%")
    End Sub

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
    ''' The shipping handlers reuse the tokens %ORDER_ID%, %PACKLIST_ID% and %SALESREP_ID%, which
    ''' other sub-menus also insert.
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

    ''' <summary>
    ''' Among the inventory handlers, VMInventoryIBTID inserts %IBT_ID%. The IBT receipt and IBT
    ''' shipping ID items instead insert %ORDER_ID%.
    ''' </summary>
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
    ''' <summary>
    ''' The purchasing handlers insert %ORDER_ID% for both the purchase order ID and the requisition
    ''' ID items, alongside vendor, receiver and buyer tokens.
    ''' </summary>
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

    ''' <summary>
    ''' The estimating handlers under the engineering and manufacturing menu insert the same quote,
    ''' customer and sales rep tokens as the sales estimating window items.
    ''' </summary>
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
    ''' The labor ticket handlers insert employee, department, indirect code, operation, resource
    ''' and transaction tokens. The work order parts use the WORKORDER_-prefixed tokens.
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
    ''' The manufacturing window handlers insert the unprefixed IDs such as %BASE_ID% and %LOT_ID%.
    ''' The drawing number item inserts %DRAWING_ID%, and the drawing revision item inserts
    ''' %DRAWING_REV_NO%.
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
    ''' The engineering change item inserts %EC_ID%. It is the only handler in this form that
    ''' inserts that token.
    ''' </summary>
    Private Sub VMEngMfgECOECID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMEngMfgECOECID.Click
        insertVariable("%EC_ID%")
    End Sub

    Private Sub VMEngMfgSRMID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMEngMfgSRMID.Click
        insertVariable("%ID%")
    End Sub

    ''' <summary>
    ''' The invoicing handlers insert invoice, customer and contact tokens. The customer name item
    ''' inserts the bare %NAME%, and the middle initial item inserts %CONTACT_INITIAL%.
    ''' </summary>
    Private Sub VMAutomaticInvoicingInvoiceID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMAutomaticInvoicingInvoiceID.Click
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
        insertVariable("%CONTACT_EMAIL%")
    End Sub

End Class
