' Drives the wizard's format, encryption and variable-insertion controls. Changing either format
' combo box refills a path when a file name is present. It also enables the PDF encryption
' checkbox and its password boxes only for the PDF entry combined with the returned license
' string, and the encryption checkboxes then switch their own labels and password boxes. The two
' build routines fill the combo boxes with the exact item texts those handlers compare against. A
' right-click on a listed text box stores that box and its caret offset in ContextTarget and
' ContextPosition, and each variable menu item later hands a %TOKEN% string to insertVariable,
' which splices it in there.
Imports Selroro.Common
Imports Edanmo.TaskScheduler
Imports Microsoft.Win32
Imports System.Security
Imports System.Runtime.InteropServices

Partial Public Class WizardForm
    Inherits System.Windows.Forms.Form

    ' Insert Function Variables
    ' =========================

    ' Functions
    ' =========

    ' Controls
    ' --------

    Private Sub cmbSaveFormat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSaveFormat.SelectedIndexChanged

        ' The path is refreshed only when a file name has been typed; with an empty name
        ' fillInSavePath is skipped, so changing the format alone builds no path.
        If txtSaveFileName.Text <> "" Then
            fillInSavePath()
        End If

        ' The encryption options need both the PDF item and a license string other than "Selroro
        ' (Free Version)". Any other returned text enables them. The item text must match the
        ' entry added in buildSaveAttachmentFormatList exactly, and SelectedItem must not be
        ' Nothing when this runs. `And` evaluates both sides, so the license is queried on every
        ' selection change. The password boxes are enabled only while cbSaveEncryptPDF is checked.
        If cmbSaveFormat.SelectedItem.ToString() = "Adobe Acrobat (PDF)" And licenseFunctions.getLicensedVersion() <> "Selroro (Free Version)" Then
            ' The checkbox becomes usable, but the password boxes take its current Checked value.
            ' A box ticked earlier and then disabled by a non-PDF format comes back here with its
            ' passwords enabled. The labels are not touched in this handler; only
            ' cbSaveEncryptPDF_CheckedChanged switches them.
            cbSaveEncryptPDF.Enabled = True
            txtSavePassword.Enabled = cbSaveEncryptPDF.Checked
            txtSaveConfirmPassword.Enabled = cbSaveEncryptPDF.Checked
        Else
            ' Disabling the checkbox does not change its Checked value, so CheckedChanged does not
            ' fire and a later switch back to PDF restores the earlier choice.
            cbSaveEncryptPDF.Enabled = False
            txtSavePassword.Enabled = False
            txtSaveConfirmPassword.Enabled = False
        End If

    End Sub

    Private Sub cmbEmailFormat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbEmailFormat.SelectedIndexChanged

        ' Same guard as the save side: with an empty attachment name fillInEmailAttachmentPath is
        ' skipped.
        If txtEmailFileName.Text <> "" Then
            fillInEmailAttachmentPath()
        End If

        ' The same rule applies to the e-mail attachment: PDF format plus any license string other
        ' than "Selroro (Free Version)". The text must match the entry in
        ' buildEmailAttachmentFormatList, and SelectedItem must not be Nothing. The password boxes
        ' are enabled only while cbPDFEncrypt is checked.
        If cmbEmailFormat.SelectedItem.ToString() = "Adobe Acrobat (PDF)" And licenseFunctions.getLicensedVersion() <> "Selroro (Free Version)" Then
            ' As on the save side, the password boxes mirror cbPDFEncrypt.Checked, while
            ' lblPdfPassword and lblPDFConfirmPassword keep whatever state
            ' cbPDFEncrypt_CheckedChanged last gave them.
            cbPDFEncrypt.Enabled = True
            txtPDFPassword.Enabled = cbPDFEncrypt.Checked
            txtPDFConfirmPassword.Enabled = cbPDFEncrypt.Checked
        Else
            ' Checked is kept while the checkbox is disabled, so returning to PDF re-enables the
            ' passwords if it was ticked.
            cbPDFEncrypt.Enabled = False
            txtPDFPassword.Enabled = False
            txtPDFConfirmPassword.Enabled = False
        End If

    End Sub

    Private Sub cbPDFEncrypt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPDFEncrypt.CheckedChanged

        ' Labels and boxes switch together on every Checked change without looking at the format
        ' or license; the format handler is what keeps the checkbox itself disabled outside PDF.
        If cbPDFEncrypt.Checked Then
            lblPdfPassword.Enabled = True
            txtPDFPassword.Enabled = True
            lblPDFConfirmPassword.Enabled = True
            txtPDFConfirmPassword.Enabled = True
        Else
            lblPdfPassword.Enabled = False
            txtPDFPassword.Enabled = False
            lblPDFConfirmPassword.Enabled = False
            txtPDFConfirmPassword.Enabled = False
        End If

    End Sub

    Private Sub cbSaveEncryptPDF_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSaveEncryptPDF.CheckedChanged

        ' Counterpart of cbPDFEncrypt_CheckedChanged for the save page: labels and password boxes
        ' follow Checked regardless of format or license.
        If cbSaveEncryptPDF.Checked Then
            lblSavePassword.Enabled = True
            txtSavePassword.Enabled = True
            lblSaveConfirmPassword.Enabled = True
            txtSaveConfirmPassword.Enabled = True
        Else
            lblSavePassword.Enabled = False
            txtSavePassword.Enabled = False
            lblSaveConfirmPassword.Enabled = False
            txtSaveConfirmPassword.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Reads cmbSaveFormat.Text rather than SelectedItem, so it does not dereference a selected
    ''' item. Trim makes a name of only spaces count as empty, and because And evaluates every
    ''' operand, the license is queried on each keystroke.
    ''' </summary>
    Private Sub txtSaveFileName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSaveFileName.TextChanged

        ' This only ever enables the checkbox, and only for the PDF format outside the free license.
        ' Clearing the name leaves it as it was.
        If txtSaveFileName.Text.Trim.Length > 0 And cmbSaveFormat.Text = "Adobe Acrobat (PDF)" And licenseFunctions.getLicensedVersion() <> "Selroro (Free Version)" Then
            ' Only the checkbox is enabled here; the password boxes keep the state set by the
            ' format and checkbox handlers.
            cbSaveEncryptPDF.Enabled = True
        End If

    End Sub

    Private Sub buildEmailAttachmentFormatList()

        ' Clearing first lets the list be rebuilt any number of times without duplicate entries.
        ' The previous selection goes with the removed items, so a caller must select again.
        cmbEmailFormat.Items.Clear()

        ' PDF is always added first, so it sits at index 0 in either variant of the list. Its text
        ' must stay identical to the literal compared in cmbEmailFormat_SelectedIndexChanged, or
        ' encryption can never be enabled.
        cmbEmailFormat.Items.Add("Adobe Acrobat (PDF)")

        ' RPT is left out while opFileNameEncrypted is checked, which shifts every later entry by
        ' one. With RPT the list holds 12 items and "Inline HTML 3.2 (Pro Version Only)" is at
        ' index 2; without it, 11 items and index 1. Code that finds entries by index rather than
        ' text therefore depends on this checkbox.
        If Not opFileNameEncrypted.Checked Then

            cmbEmailFormat.Items.Add("Crystal Reports (RPT)")

        End If

        ' These two entries carry the "(Pro Version Only)" suffix, while the save list uses plain
        ' "HTML 3.2" and "HTML 4.0", so text comparisons must use the string of the list being
        ' read. No license check happens when they are added.
        cmbEmailFormat.Items.Add("Inline HTML 3.2 (Pro Version Only)")
        cmbEmailFormat.Items.Add("Inline HTML 4.0 (Pro Version Only)")
        cmbEmailFormat.Items.Add("Microsoft Excel 97-2000 (XLS)")
        cmbEmailFormat.Items.Add("Microsoft Excel 97-2000 - Data Only (XLS)")
        cmbEmailFormat.Items.Add("Microsoft Excel Workbook Data-Only (XLSX)")
        cmbEmailFormat.Items.Add("Microsoft Word (DOC)")
        cmbEmailFormat.Items.Add("Rich Text Format (RTF)")
        cmbEmailFormat.Items.Add("Separated Values (CSV)")
        cmbEmailFormat.Items.Add("Tab Separated Text (TTX)")
        cmbEmailFormat.Items.Add("Text (TXT)")

    End Sub

    Private Sub buildSaveAttachmentFormatList()

        ' Same rebuild pattern as the e-mail list: clear, PDF first, optional RPT, then the fixed
        ' entries.
        cmbSaveFormat.Items.Clear()

        cmbSaveFormat.Items.Add("Adobe Acrobat (PDF)")

        ' Shares the opFileNameEncrypted rule with the e-mail list: 12 items with RPT, 11 without,
        ' and index-based lookups shift by one accordingly.
        If Not opFileNameEncrypted.Checked Then

            cmbSaveFormat.Items.Add("Crystal Reports (RPT)")

        End If

        ' No suffix on the HTML entries here, unlike the e-mail list.
        cmbSaveFormat.Items.Add("HTML 3.2")
        cmbSaveFormat.Items.Add("HTML 4.0")
        cmbSaveFormat.Items.Add("Microsoft Excel 97-2000 (XLS)")
        cmbSaveFormat.Items.Add("Microsoft Excel 97-2000 - Data Only (XLS)")
        cmbSaveFormat.Items.Add("Microsoft Excel Workbook Data-Only (XLSX)")
        cmbSaveFormat.Items.Add("Microsoft Word (DOC)")
        cmbSaveFormat.Items.Add("Rich Text Format (RTF)")
        cmbSaveFormat.Items.Add("Separated Values (CSV)")
        cmbSaveFormat.Items.Add("Tab Separated Text (TTX)")
        cmbSaveFormat.Items.Add("Text (TXT)")

    End Sub

    Private Sub opViewerTimedRefresh_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opViewerTimedRefresh.CheckedChanged

        ' The interval box is editable only while timed refresh is chosen; disabling it does not
        ' clear what was typed.
        If opViewerTimedRefresh.Checked Then
            txtViewerTimedRefresh.Enabled = True
        Else
            txtViewerTimedRefresh.Enabled = False
        End If

    End Sub


    ' Insert Variable Text Boxes
    ' --------------------------

    Private Sub txtDisplayName_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtDisplayName.MouseUp

        ' A right-click records this box as the insertion target and the caret offset within it,
        ' and insertVariable later uses both. Other buttons leave the previously recorded target
        ' in place, so a left-click elsewhere does not redirect a pending insert.
        If e.Button = MouseButtons.Right Then
            ContextTarget = txtDisplayName
            ' SelectionStart is read at mouse-up. If text is selected it is the start of the
            ' selection, so the variable goes in front of the selected text rather than replacing
            ' it.
            ContextPosition = txtDisplayName.SelectionStart
        End If

    End Sub

    Private Sub txtFileName_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtFileName.MouseUp

        ' Same capture as txtDisplayName_MouseUp; each handler below differs only in the box it
        ' records.
        If e.Button = MouseButtons.Right Then
            ContextTarget = txtFileName
            ContextPosition = txtFileName.SelectionStart
        End If

    End Sub

    Private Sub txtUserName_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtUserName.MouseUp

        If e.Button = MouseButtons.Right Then
            ContextTarget = txtUserName
            ContextPosition = txtUserName.SelectionStart
        End If

    End Sub

    Private Sub txtPassword_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtPassword.MouseUp

        If e.Button = MouseButtons.Right Then
            ' The password box is captured like any other, so a token inserted here becomes
            ' literal text inside the password field.
            ContextTarget = txtPassword
            ContextPosition = txtPassword.SelectionStart
        End If

    End Sub

    Private Sub txtDatabaseName_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtDatabaseName.MouseUp

        If e.Button = MouseButtons.Right Then
            ContextTarget = txtDatabaseName
            ContextPosition = txtDatabaseName.SelectionStart
        End If

    End Sub

    Private Sub txtDatabaseServer_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtDatabaseServer.MouseUp

        If e.Button = MouseButtons.Right Then
            ContextTarget = txtDatabaseServer
            ContextPosition = txtDatabaseServer.SelectionStart
        End If

    End Sub

    Private Sub txtEmailSMTPServer_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtEmailSMTPServer.MouseUp

        If e.Button = MouseButtons.Right Then
            ContextTarget = txtEmailSMTPServer
            ContextPosition = txtEmailSMTPServer.SelectionStart
        End If

    End Sub

    Private Sub txtEmailSMTPPort_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtEmailSMTPPort.MouseUp

        If e.Button = MouseButtons.Right Then
            ' The port box takes tokens like the text fields; nothing in this capture restricts it
            ' to digits.
            ContextTarget = txtEmailSMTPPort
            ContextPosition = txtEmailSMTPPort.SelectionStart
        End If

    End Sub

    Private Sub txtEmailSMTPUserName_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtEmailSMTPUserName.MouseUp

        If e.Button = MouseButtons.Right Then
            ContextTarget = txtEmailSMTPUserName
            ContextPosition = txtEmailSMTPUserName.SelectionStart
        End If

    End Sub

    Private Sub txtEmailSMTPPassword_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtEmailSMTPPassword.MouseUp

        If e.Button = MouseButtons.Right Then
            ContextTarget = txtEmailSMTPPassword
            ContextPosition = txtEmailSMTPPassword.SelectionStart
        End If

    End Sub

    Private Sub txtEmailFromAddress_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtEmailFromAddress.MouseUp

        If e.Button = MouseButtons.Right Then
            ContextTarget = txtEmailFromAddress
            ContextPosition = txtEmailFromAddress.SelectionStart
        End If

    End Sub

    Private Sub txtEmailRecipients_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtEmailRecipients.MouseUp

        If e.Button = MouseButtons.Right Then
            ContextTarget = txtEmailRecipients
            ContextPosition = txtEmailRecipients.SelectionStart
        End If

    End Sub

    Private Sub txtEmailSubject_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtEmailSubject.MouseUp

        If e.Button = MouseButtons.Right Then
            ContextTarget = txtEmailSubject
            ContextPosition = txtEmailSubject.SelectionStart
        End If

    End Sub

    Private Sub txtEmailFileName_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtEmailFileName.MouseUp

        If e.Button = MouseButtons.Right Then
            ContextTarget = txtEmailFileName
            ContextPosition = txtEmailFileName.SelectionStart
        End If

    End Sub

    Private Sub txtEmailMessageBody_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtEmailMessageBody.MouseUp

        If e.Button = MouseButtons.Right Then
            ContextTarget = txtEmailMessageBody
            ContextPosition = txtEmailMessageBody.SelectionStart
        End If

    End Sub

    Private Sub txtSaveDirectory_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtSaveDirectory.MouseUp

        If e.Button = MouseButtons.Right Then
            ' One of the four boxes whose Name insertVariable checks before allowing date-time or
            ' time tokens.
            ContextTarget = txtSaveDirectory
            ContextPosition = txtSaveDirectory.SelectionStart
        End If

    End Sub

    Private Sub txtSaveFileName_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtSaveFileName.MouseUp

        If e.Button = MouseButtons.Right Then
            ' Also in insertVariable's restricted set.
            ContextTarget = txtSaveFileName
            ContextPosition = txtSaveFileName.SelectionStart
        End If

    End Sub

    Private Sub txtLoggingDirectory_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtLoggingDirectory.MouseUp

        If e.Button = MouseButtons.Right Then
            ' Also in insertVariable's restricted set.
            ContextTarget = txtLoggingDirectory
            ContextPosition = txtLoggingDirectory.SelectionStart
        End If

    End Sub

    Private Sub txtLogFileName_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtLogFileName.MouseUp

        If e.Button = MouseButtons.Right Then
            ' Last of the four restricted boxes; the other captured boxes accept every token.
            ContextTarget = txtLogFileName
            ContextPosition = txtLogFileName.SelectionStart
        End If

    End Sub


    ' Insert Variable Functions
    ' -------------------------

    Private Sub insertVariable(ByVal variableName As String)

        ' Only %CURRENT_DATE_TIME% and %CURRENT_TIME% are refused, and only in the two save and
        ' two logging path boxes; %CURRENT_DATE% or %CURRENT_HOUR% still pass into them. Boxes are
        ' compared by Name, so ContextTarget must already be set by a right-click or reading Name
        ' throws NullReferenceException. Or and And evaluate every operand, so the Name
        ' comparisons run for every token.
        If (variableName = "%CURRENT_DATE_TIME%" Or variableName = "%CURRENT_TIME%") And _
            (ContextTarget.Name = txtSaveDirectory.Name Or ContextTarget.Name = txtSaveFileName.Name Or _
             ContextTarget.Name = txtLoggingDirectory.Name Or ContextTarget.Name = txtLogFileName.Name) Then

            ' A refusal leaves the text and caret unchanged.
            MsgBox("This variable cannot be inserted due to file naming constraints.")

        Else

            ' Splices the token at the stored offset. Example: Text "Report_.pdf", ContextPosition
            ' 7 and "%CURRENT_DATE%" (14 characters) give "Report_%CURRENT_DATE%.pdf".
            ' ContextPosition must not exceed the current text length; if the text was shortened
            ' after the right-click, Substring throws ArgumentOutOfRangeException.
            ContextTarget.Text = _
                ContextTarget.Text.Substring(0, ContextPosition) + _
                variableName + _
                ContextTarget.Text.Substring(ContextPosition)

            ' Places the caret just after the token, at 7 + 14 = 21 in the example.
            ' ContextPosition itself is not advanced; it changes only on the next right-click
            ' capture.
            ContextTarget.SelectionStart = ContextPosition + variableName.Length

        End If

    End Sub


    ' Current Date and Time
    ' ---------------------

    Private Sub CurrentDateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CurrentDateToolStripMenuItem.Click
        ' Each menu handler only names a token; the refusal rule and splicing live in
        ' insertVariable, so a new menu entry follows this same one-line pattern.
        insertVariable("%CURRENT_DATE%")
    End Sub

    Private Sub CurrentDateAndTimeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CurrentDateAndTimeToolStripMenuItem.Click
        ' One of the two tokens insertVariable refuses in the path and log-name boxes.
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
        ' Unlike %CURRENT_TIME%, this token is allowed in the file and directory boxes.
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
        ' The second refused token; it shows the message instead of inserting when the target is a
        ' path box.
        insertVariable("%CURRENT_TIME%")
    End Sub

    Private Sub CurrentYearToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CurrentYearToolStripMenuItem.Click
        insertVariable("%CURRENT_YEAR%")
    End Sub

    ' System
    ' ------

    Private Sub ComputerNameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComputerNameToolStripMenuItem.Click
        ' System tokens take the same path and no box restriction applies to them.
        insertVariable("%COMPUTER_NAME%")
    End Sub

    Private Sub UserNameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserNameToolStripMenuItem.Click
        insertVariable("%USER_NAME%")
    End Sub

    ' Administration
    ' --------------

    Private Sub VMAdminDMID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMAdminDMID.Click
        ' %ID% is also produced by the sales, inventory, purchasing and engineering items whose
        ' names end in ID, so the inserted text is the same whichever heading it came from.
        insertVariable("%ID%")
    End Sub

    ' Sales
    ' -----

    Private Sub VMSalesCOCustID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMSalesCOCustID.Click
        ' %CUSTOMER_ID% is inserted by six separate items across the sales, engineering and
        ' invoicing menus.
        insertVariable("%CUSTOMER_ID%")
    End Sub

    Private Sub VMSalesCOPORef_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMSalesCOPORef.Click
        insertVariable("%CUSTOMER_PO_REF%")
    End Sub

    Private Sub VMSalesCOOrdId_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMSalesCOOrdId.Click
        ' %ORDER_ID% comes from eight items in total, including receipt, shipping and requisition
        ' items below.
        insertVariable("%ORDER_ID%")
    End Sub

    Private Sub VMSalesCOSalesRep_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMSalesCOSalesRep.Click
        ' %SALESREP_ID% is likewise shared by six items.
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
        ' The token is spelled %ORG_CUST_ORDER_ID%, unlike the item name; any code that resolves
        ' tokens has to match this exact text.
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

    ' Inventory
    ' ---------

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
        ' This receipt item inserts %ORDER_ID% rather than a token of its own, as does the
        ' shipping item below.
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

    ' Purchasing
    ' ----------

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
        ' The requisition item also inserts %ORDER_ID%.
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

    ' Engineering
    ' -----------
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
        ' Inserts %INDIRECT_CODE% although the item name ends in ID.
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
        ' The drawing-number item inserts %DRAWING_ID%.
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

    ' Automatic Invoicing
    ' ------------------

    Private Sub VMAutomaticInvoicingInvoiceID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMAutomaticInvoicingInvoiceID.Click
        ' Invoicing tokens follow the same one-line pattern.
        insertVariable("%INVOICE_ID%")
    End Sub

    Private Sub VMAutomaticInvoicingCustomerID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMAutomaticInvoicingCustomerID.Click
        insertVariable("%CUSTOMER_ID%")
    End Sub

    Private Sub VMAutomaticInvoicingCustomerName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMAutomaticInvoicingCustomerName.Click
        ' The customer-name item inserts the bare %NAME% token.
        insertVariable("%NAME%")
    End Sub

    Private Sub VMAutomaticInvoicingBillToName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMAutomaticInvoicingBillToName.Click
        insertVariable("%BILL_TO_NAME%")
    End Sub

    Private Sub VMAutomaticInvoicingContactFirstName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMAutomaticInvoicingContactFirstName.Click
        insertVariable("%CONTACT_FIRST_NAME%")
    End Sub

    Private Sub VMAutomaticInvoicingContactMiddleInitial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMAutomaticInvoicingContactMiddleInitial.Click
        ' The middle-initial item inserts %CONTACT_INITIAL%.
        insertVariable("%CONTACT_INITIAL%")
    End Sub

    Private Sub VMAutomaticInvoicingContactLastName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMAutomaticInvoicingContactLastName.Click
        insertVariable("%CONTACT_LAST_NAME%")
    End Sub

    Private Sub VMAutomaticInvoicingContactEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VMAutomaticInvoicingContactEmail.Click
        ' Like every handler here, this one relies on a prior right-click having set ContextTarget
        ' and ContextPosition.
        insertVariable("%CONTACT_EMAIL%")
    End Sub

End Class
