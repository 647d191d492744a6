Imports Selroro.Common

Partial Public Class ParameterRangeMultipleForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Nothing is written back here, so the wizard keeps the value it had before the dialog opened.
    ''' </summary>
    Private Sub bttnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnCancel.Click
        Dispose()
        WizardForm.Show()
    End Sub

    Private Sub ParameterDiscreteForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The licence is matched by exact string. The free version loses the whole insert menu.
        If getLicensedVersion = "Selroro (Free Version)" Then
            contextInsertVariables.Enabled = False
        End If

        ' Any licence other than this exact string, including the free one, disables the
        ' manufacturing submenu.
        If getLicensedVersion <> "Selroro for Visual Manufacturing Version 1.6" Then
            VisualManufacturingToolStripMenuItem.Enabled = False
        End If

        TempParameterList = WizardForm.getParameterList

        ' The group box caption is the lookup key, so it must match a parameter name known to the
        ' wizard.
        iRecordNumber = WizardForm.getIndexFromName(GroupBox1.Text)
        ' The stored value is comma-separated. Empty pieces are skipped, so an empty value or
        ' doubled commas add no blank rows.
        For substring As Integer = 0 To TempParameterList(iRecordNumber).Value.Split(",").GetUpperBound(0)
            If TempParameterList(iRecordNumber).Value.Split(",")(substring) <> "" Then
                lstParameters.Items.Add(TempParameterList(iRecordNumber).Value.Split(",")(substring))
            End If
        Next
    End Sub

    Private Sub bttnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnOK.Click

        ' The items are joined back with commas, so a comma typed into a start or end value turns
        ' into two entries on the next load. With zero items, an empty string is stored.
        Dim sTempParameterList As String = ""
        For iLoop As Integer = 0 To lstParameters.Items.Count - 1
            If iLoop = 0 Then
                sTempParameterList = lstParameters.Items(iLoop)
            Else
                sTempParameterList = sTempParameterList + "," + lstParameters.Items(iLoop)
            End If
        Next

        ' Writing into TempParameterList and handing it back must happen before
        ' rebuildParameterList, or the rebuilt list shows the old value.
        TempParameterList(iRecordNumber).Value = sTempParameterList

        WizardForm.putParameterList(TempParameterList)

        Dispose()

        WizardForm.rebuildParameterList()
        WizardForm.Show()
    End Sub

    Private Sub bttnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnAdd.Click
        ' The range is stored as "start:end" with no checks. Blank boxes still add an entry, which
        ' is ":" when both are empty.
        lstParameters.Items.Add(txtParameterStart.Text & ":" & txtParameterEnd.Text)

        ' The boxes are cleared and focus returns to the start box, ready for the next range.
        txtParameterStart.Text = ""
        txtParameterEnd.Text = ""

        txtParameterStart.Focus()
    End Sub

    Private Sub bttnRemoveAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnRemoveAll.Click
        ' Only the on-screen list is cleared. The parameter changes only when OK is pressed.
        lstParameters.Items.Clear()
        txtParameterStart.Focus()
    End Sub

    Private Sub bttnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnRemove.Click
        ' SelectedIndex is -1 when nothing is selected, and RemoveAt would reject that.
        If lstParameters.SelectedIndex >= 0 Then
            lstParameters.Items.RemoveAt(lstParameters.SelectedIndex)
        End If
        txtParameterStart.Focus()
    End Sub

    Private Sub lstParameters_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstParameters.DoubleClick
        ' A double-click on empty space leaves no selection, so there is nothing to load.
        If lstParameters.SelectedIndex < 0 Then
            Exit Sub
        End If
        ' Each entry must contain a ':', or index 1 does not exist. For "1:2:3", only "1" and "2"
        ' come back, and the removal below drops the "3".
        txtParameterStart.Text = lstParameters.Items(lstParameters.SelectedIndex).Split(":")(0)
        txtParameterEnd.Text = lstParameters.Items(lstParameters.SelectedIndex).Split(":")(1)
        ' The entry leaves the list while it is edited in the boxes. Add puts it back at the end,
        ' not in its old place.
        lstParameters.Items.RemoveAt(lstParameters.SelectedIndex)

    End Sub

    Private Sub txtParameterStart_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtParameterStart.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' The target box and caret are saved at the right-click so that a later menu choice
            ' inserts at that spot, not wherever focus moves.
            ContextTarget = txtParameterStart
            ContextPosition = txtParameterStart.SelectionStart
        End If
    End Sub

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
        ContextTarget = contextInsertVariables.SourceControl
        ContextPosition = ContextTarget.SelectionStart
    End Sub

    Private Sub insertVariable(ByVal variableName As String)

        ' ContextPosition is taken when the menu opens, so it lies within the text. For example,
        ' "AB" at position 1 with "%ID%" gives "A%ID%B" and the caret at 5.
        ContextTarget.Text = ((ContextTarget.Text.Substring(0, ContextPosition)) + variableName) + ContextTarget.Text.Substring(ContextPosition)
        ' The caret goes after the inserted token so that several tokens can be chained in a row.
        ContextTarget.SelectionStart = ContextPosition + variableName.Length

    End Sub

    ''' <summary>
    ''' Each handler inserts a fixed token as literal text, and this form never expands it. A
    ''' token's spelling is what later code sees, so a rename changes saved parameters.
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

    Private Sub ComputerNameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComputerNameToolStripMenuItem.Click
        insertVariable("%COMPUTER_NAME%")
    End Sub

    Private Sub UserNameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserNameToolStripMenuItem.Click
        insertVariable("%USER_NAME%")
    End Sub

    ''' <summary>
    ''' Several menu items share one token. For example, %CUSTOMER_ID%, %ORDER_ID% and %SALESREP_ID%
    ''' are each reached from different windows.
    ''' </summary>
    Private Sub VMAdminDMID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMAdminDMID.Click
        insertVariable("%ID%")
    End Sub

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

End Class
