' Loads a report action from MainForm into the wizard's controls, limits controls by licensed
' version, and sends parameter add and edit requests to the matching parameter dialog.
' WizardForm_Load fills TempActionList, TempParameterList and TempMultiDBAuthList from MainForm
' and sets iRecordNumber, which is either the index of the action being edited or the slot for a
' new one. clearCurrentParameters, addParameter and editParameter all read that shared state, so
' they depend on Load having run first. Closing the form cancels the parameter background work,
' disposes the wizard and shows MainForm again.
Imports Selroro.Common
Imports System.ComponentModel
Imports System.Security.Cryptography
Imports System.Drawing.Printing
Imports Microsoft.Win32
Imports CrystalDecisions.Shared

Partial Public Class WizardForm
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Removes every parameter whose actionID matches the ID of the action at iRecordNumber and
    ''' keeps the rest in their original order, then stores and redisplays the list. For example,
    ''' actionIDs 5, 7, 5 with a current action ID of 5 leave a one-entry list holding the 7. The
    ''' return value is always 1.
    ''' </summary>
    Public Function clearCurrentParameters()
        Dim counter As Integer
        counter = 0

        ' The list starts with one slot. If no parameter survives, the list passed on is a single
        ' Nothing element rather than an empty array.
        Dim NewParameterList(0) As Selroro.Common.parameterList

        ' A Nothing first slot is treated as an empty list, so the loop is skipped.
        If TempParameterList(0) IsNot Nothing Then
            For tempCounter As Integer = 0 To TempParameterList.GetUpperBound(0)
                If TempParameterList(tempCounter).actionID <> TempActionList(iRecordNumber).ID Then
                    ' The array grows one slot at a time, so counter is always the index of the
                    ' next free slot.
                    ReDim Preserve NewParameterList(counter)
                    NewParameterList(counter) = TempParameterList(tempCounter)
                    counter += 1
                End If
            Next

        End If
        ' The filtered list is stored before rebuildParameterList runs, so the rebuilt display no
        ' longer includes this action's parameters.
        Me.putParameterList(NewParameterList)
        rebuildParameterList()
        Return 1
    End Function


    ''' <summary>
    ''' Opens the entry dialog for the parameter picked in lstAvailParameters. One of four forms is
    ''' chosen by two tests: whether the parameter is a discrete value and whether it takes multiple
    ''' values. The chosen form gets the parameter name as its group box title and the stored prompt
    ''' as its label. Show is modeless, so this method returns before the user enters anything.
    ''' </summary>
    Public Sub addParameter()

        ' The parameter's index is looked up again by its display name each time a field of the
        ' record is needed.
        Select Case TempParameterList(getIndexFromName(lstAvailParameters.Text)).ParameterType


            Case DiscreteOrRangeKind.DiscreteValue

                If TempParameterList(getIndexFromName(lstAvailParameters.Text)).ParameterMultiple = False Then
                    ParameterDiscreteForm.GroupBox1.Text = lstAvailParameters.Text
                    ParameterDiscreteForm.lblParameterPrompt.Text = TempParameterList(getIndexFromName(lstAvailParameters.Text)).ParameterPrompt
                    ParameterDiscreteForm.Show()

                Else
                    ParameterDiscreteMultipleForm.GroupBox1.Text = lstAvailParameters.Text
                    ParameterDiscreteMultipleForm.lblParameterPrompt.Text = TempParameterList(getIndexFromName(lstAvailParameters.Text)).ParameterPrompt
                    ParameterDiscreteMultipleForm.Show()
                End If

            ' Every kind other than a discrete value goes to the range forms.
            Case Else

                If TempParameterList(getIndexFromName(lstAvailParameters.Text)).ParameterMultiple = False Then
                    ParameterRangeForm.GroupBox1.Text = lstAvailParameters.Text
                    ParameterRangeForm.lblParameterPrompt.Text = TempParameterList(getIndexFromName(lstAvailParameters.Text)).ParameterPrompt
                    ParameterRangeForm.Show()
                Else
                    ParameterRangeMultipleForm.GroupBox1.Text = lstAvailParameters.Text
                    ParameterRangeMultipleForm.lblParameterPrompt.Text = TempParameterList(getIndexFromName(lstAvailParameters.Text)).ParameterPrompt
                    ParameterRangeMultipleForm.Show()
                End If

        End Select


    End Sub


    ''' <summary>
    ''' Reopens the entry dialog for the parameter picked in lstSelectedParameters, using the same
    ''' four-way choice as addParameter. Here the prompt comes from getParameterPromptText instead
    ''' of the parameter record.
    ''' </summary>
    Public Sub editParameter()

        ' When getIndexFromName cannot find the name it returns -1, and then no dialog opens.
        If getIndexFromName(lstSelectedParameters.Text) <> -1 Then
            Select Case TempParameterList(getIndexFromName(lstSelectedParameters.Text)).ParameterType


                Case DiscreteOrRangeKind.DiscreteValue

                    If TempParameterList(getIndexFromName(lstSelectedParameters.Text)).ParameterMultiple = False Then
                        ParameterDiscreteForm.GroupBox1.Text = lstSelectedParameters.Text
                        ParameterDiscreteForm.lblParameterPrompt.Text = getParameterPromptText(lstSelectedParameters.Text)
                        ParameterDiscreteForm.Show()

                    Else
                        ParameterDiscreteMultipleForm.GroupBox1.Text = lstSelectedParameters.Text
                        ParameterDiscreteMultipleForm.lblParameterPrompt.Text = getParameterPromptText(lstSelectedParameters.Text)
                        ParameterDiscreteMultipleForm.Show()
                    End If

                Case Else
                    If TempParameterList(getIndexFromName(lstSelectedParameters.Text)).ParameterMultiple = False Then
                        ParameterRangeForm.GroupBox1.Text = lstSelectedParameters.Text
                        ParameterRangeForm.lblParameterPrompt.Text = getParameterPromptText(lstSelectedParameters.Text)
                        ParameterRangeForm.Show()
                    Else
                        ParameterRangeMultipleForm.GroupBox1.Text = lstSelectedParameters.Text
                        ParameterRangeMultipleForm.lblParameterPrompt.Text = getParameterPromptText(lstSelectedParameters.Text)
                        ParameterRangeMultipleForm.Show()
                    End If


            End Select
        End If

    End Sub
    ''' <summary>
    ''' Only requests cancellation of threadGetParameters and does not wait for it to stop. The
    ''' wizard is then disposed and MainForm is shown again.
    ''' </summary>
    Private Sub WizardForm_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        threadGetParameters.CancelAsync()
        Me.Dispose()
        MainForm.Show()
    End Sub

    ''' <summary>
    ''' Fills the wizard for either a new or an existing action. When items are selected in
    ''' MainForm, that action is loaded into the controls on every tab. Otherwise TempActionList
    ''' gains one slot at its end for the new action. The installed printers are listed last in both
    ''' cases.
    ''' </summary>
    Private Sub WizardForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' For the free version, the custom and encrypted file options, viewer options, logging,
        ' PDF encryption, read receipts, SSL and multi-database login are all disabled, so none of
        ' them can be changed.
        If licenseFunctions.getLicensedVersion() = "Selroro (Free Version)" Then
            opFileNameCustom.Enabled = False
            opFileNameEncrypted.Enabled = False
            contextInsertVariables.Enabled = False
            opViewerCloseButton.Enabled = False
            opViewerDrillDown.Enabled = False
            opViewerExportButton.Enabled = False
            opViewerGoToPageButton.Enabled = False
            opViewerGroupTree.Enabled = False
            opViewerNavigationControls.Enabled = False
            opViewerPrintButton.Enabled = False
            opViewerRefreshButton.Enabled = False
            opViewerSearchButton.Enabled = False
            opViewerZoomControl.Enabled = False
            opViewerOpenAsPDF.Enabled = False
            opViewerOpenAsXLS.Enabled = False
            opViewerSendAsEmail.Enabled = False
            opViewerSendAsHTMLEmail.Enabled = False
            opViewerViewFullscreen.Enabled = False
            opViewerTimedRefresh.Enabled = False
            txtViewerTimedRefresh.Enabled = False
            lblViewerDefaultZoomLevel.Enabled = False
            cmbViewerDefaultZoomLevel.Enabled = False
            chkEnableLogging.Enabled = False
            txtLoggingDirectory.Enabled = False
            bttnLogDirectory.Enabled = False
            txtLogFileName.Enabled = False
            cbReadReceipt.Enabled = False
            cbPDFEncrypt.Enabled = False
            txtPDFPassword.Enabled = False
            txtPDFConfirmPassword.Enabled = False
            cbSaveEncryptPDF.Enabled = False
            txtSavePassword.Enabled = False
            txtSaveConfirmPassword.Enabled = False
            opEmailUseSSL.Enabled = False
            chkMultiDBAuth.Enabled = False
        End If

        ' The menu item stays enabled only when the licensed version string equals this exact
        ' value.
        If licenseFunctions.getLicensedVersion() <> "Selroro for Visual Manufacturing Version 1.8" Then
            VisualManufacturingToolStripMenuItem.Enabled = False
        End If

        ' These lists are fetched before any control is filled, because everything below reads
        ' TempActionList.
        TempActionList = MainForm.getActionList()
        TempParameterList = MainForm.getParameterList()
        TempMultiDBAuthList = MainForm.getMultiDBAuthList()


        Dim counter As Integer
        ' With no items in MainForm the index stays 0. Otherwise it becomes the item count, which
        ' is the index one past the last action; for example, three actions give iRecordNumber 3.
        iRecordNumber = 0

        If MainForm.getTotalItemCount() > 0 Then
            iRecordNumber = MainForm.getTotalItemCount()

        End If

        ' Tab pages at indexes 2 through 5 start disabled, whether the action is new or being
        ' edited.
        tcWizard.TabPages.Item(2).Enabled = False
        tcWizard.TabPages.Item(3).Enabled = False
        tcWizard.TabPages.Item(4).Enabled = False
        tcWizard.TabPages.Item(5).Enabled = False



        ' The format lists are built before an edited action fills them in, so its formats stay
        ' chosen.
        buildEmailAttachmentFormatList()
        buildSaveAttachmentFormatList()

        If MainForm.getSelectedItemCount() > 0 Then
            ' When several items are selected, each pass overwrites iRecordNumber, so the last
            ' selected item decides which action is edited.
            For Each currentitem As Object In MainForm.getSelectedItems
                iRecordNumber = currentitem.Index
            Next

            txtDisplayName.Text = TempActionList(iRecordNumber).DisplayName

            opFileNameDiscardSavedData.Checked = TempActionList(iRecordNumber).DiscardSavedData
            ' The file type text picks the radio button. Any value other than the two known types
            ' selects the custom option, and the file name is loaded in all three cases.
            Select Case TempActionList(iRecordNumber).FileType
                Case "Crystal Report"
                    opFileNameCrystal.Checked = True
                    txtFileName.Text = TempActionList(iRecordNumber).FileName
                Case "Encrypted Report"
                    opFileNameEncrypted.Checked = True
                    txtFileName.Text = TempActionList(iRecordNumber).FileName
                Case Else
                    opFileNameCustom.Checked = True
                    txtFileName.Text = TempActionList(iRecordNumber).FileName
            End Select


            If TempActionList(iRecordNumber).DatabaseLogin = False Then
                opDatabaseInfoNone.Checked = True


            Else
                opDatabaseInfoSpecified.Checked = True

            End If


            ' The credentials are loaded whatever the DatabaseLogin flag is, so the boxes hold
            ' them even when no login is specified.
            txtUserName.Text = TempActionList(iRecordNumber).DatabaseUser


            txtPassword.Text = TempActionList(iRecordNumber).DatabasePassword
            txtDatabaseName.Text = TempActionList(iRecordNumber).DatabaseDB
            txtDatabaseServer.Text = TempActionList(iRecordNumber).DatabaseServer

            If TempActionList(iRecordNumber).ParametersSpecified = False Then
                opParameterSpecified.Checked = False

            Else
                opParameterSpecified.Checked = True
            End If

            cmbAction.Text = TempActionList(iRecordNumber).Action
            opViewerNavigationControls.Checked = TempActionList(iRecordNumber).ViewerOptions.NavigationControls
            opViewerPrintButton.Checked = TempActionList(iRecordNumber).ViewerOptions.PrintButton
            opViewerExportButton.Checked = TempActionList(iRecordNumber).ViewerOptions.ExportButton
            opViewerZoomControl.Checked = TempActionList(iRecordNumber).ViewerOptions.ZoomControl
            opViewerCloseButton.Checked = TempActionList(iRecordNumber).ViewerOptions.CloseButton
            opViewerRefreshButton.Checked = TempActionList(iRecordNumber).ViewerOptions.RefreshButton
            opViewerSearchButton.Checked = TempActionList(iRecordNumber).ViewerOptions.SearchButton
            opViewerDrillDown.Checked = TempActionList(iRecordNumber).ViewerOptions.DrillDown
            opViewerGroupTree.Checked = TempActionList(iRecordNumber).ViewerOptions.GroupTree
            opViewerGoToPageButton.Checked = TempActionList(iRecordNumber).ViewerOptions.GoToPageButton
            opViewerOpenAsPDF.Checked = TempActionList(iRecordNumber).ViewerOptions.OpenAsPDF
            opViewerOpenAsXLS.Checked = TempActionList(iRecordNumber).ViewerOptions.OpenAsXLS
            opViewerSendAsEmail.Checked = TempActionList(iRecordNumber).ViewerOptions.SendAsEmail
            opViewerSendAsHTMLEmail.Checked = TempActionList(iRecordNumber).ViewerOptions.SendAsHTMLEmail
            opViewerViewFullscreen.Checked = TempActionList(iRecordNumber).ViewerOptions.ViewFullscreen
            opViewerTimedRefresh.Checked = TempActionList(iRecordNumber).ViewerOptions.TimedRefresh
            txtViewerTimedRefresh.Text = TempActionList(iRecordNumber).ViewerOptions.TimedRefreshSpeed

            ' Code 1 shows Page Width, code 2 shows Whole Page, and the other listed codes show as
            ' percentages; for example, 150 shows "150%". A code not listed here leaves the combo
            ' box text unchanged.
            Select Case TempActionList(iRecordNumber).ViewerOptions.DefaultZoomLevel
                Case 1
                    cmbViewerDefaultZoomLevel.Text = "Page Width"

                Case 2
                    cmbViewerDefaultZoomLevel.Text = "Whole Page"
                Case 400
                    cmbViewerDefaultZoomLevel.Text = "400%"
                Case 300
                    cmbViewerDefaultZoomLevel.Text = "300%"
                Case 200
                    cmbViewerDefaultZoomLevel.Text = "200%"
                Case 150
                    cmbViewerDefaultZoomLevel.Text = "150%"
                Case 100
                    cmbViewerDefaultZoomLevel.Text = "100%"
                Case 75
                    cmbViewerDefaultZoomLevel.Text = "75%"
                Case 50
                    cmbViewerDefaultZoomLevel.Text = "50%"
                Case 25
                    cmbViewerDefaultZoomLevel.Text = "25%"
            End Select


            txtEmailRecipients.Text = TempActionList(iRecordNumber).EmailOptions.Recipients
            txtEmailSubject.Text = TempActionList(iRecordNumber).EmailOptions.Subject
            cmbEmailFormat.Text = TempActionList(iRecordNumber).EmailOptions.AttachmentFormat
            txtEmailMessageBody.Text = TempActionList(iRecordNumber).EmailOptions.Body

            txtEmailSMTPServer.Text = TempActionList(iRecordNumber).EmailOptions.SMTPServer
            txtEmailSMTPPort.Text = TempActionList(iRecordNumber).EmailOptions.SMTPPort
            chkEmailSMTPAuthentication.Checked = TempActionList(iRecordNumber).EmailOptions.SMTPAuthentication
            txtEmailSMTPUserName.Text = TempActionList(iRecordNumber).EmailOptions.SMTPUser
            txtEmailSMTPPassword.Text = TempActionList(iRecordNumber).EmailOptions.SMTPPassword
            txtEmailFromAddress.Text = TempActionList(iRecordNumber).EmailOptions.FromAddress
            txtEmailFileName.Text = TempActionList(iRecordNumber).EmailOptions.AttachmentFileName

            cbReadReceipt.Checked = TempActionList(iRecordNumber).EmailOptions.RequestReadReceipt
            opEmailSuppressIfNoRecords.Checked = TempActionList(iRecordNumber).EmailOptions.EmailSupressIfNoRecords
            opEmailUseSSL.Checked = TempActionList(iRecordNumber).EmailOptions.UseSSL
            txtEmailCC.Text = TempActionList(iRecordNumber).EmailOptions.CC
            txtEmailBCC.Text = TempActionList(iRecordNumber).EmailOptions.BCC

            ' A non-empty stored PDF password checks the encryption box and puts the same value in
            ' both the password and confirmation boxes, so the two agree. An empty password leaves
            ' these controls as they are.
            If TempActionList(iRecordNumber).EmailOptions.pdfPassword <> String.Empty Then
                cbPDFEncrypt.Checked = True
                txtPDFPassword.Text = TempActionList(iRecordNumber).EmailOptions.pdfPassword
                txtPDFConfirmPassword.Text = TempActionList(iRecordNumber).EmailOptions.pdfPassword
            End If


            cmbSaveFormat.Text = TempActionList(iRecordNumber).SaveOptions.FileFormat
            txtSaveDirectory.Text = TempActionList(iRecordNumber).SaveOptions.DestinationDirectory


            txtSaveFileName.Text = TempActionList(iRecordNumber).SaveOptions.FileName
            opSaveSuppressIfNoRecords.Checked = TempActionList(iRecordNumber).SaveOptions.SaveSupressIfNoRecords


            ' The saved-file PDF password follows the same rule as the email attachment password.
            If TempActionList(iRecordNumber).SaveOptions.pdfPassword <> String.Empty Then
                cbSaveEncryptPDF.Checked = True
                txtSavePassword.Text = TempActionList(iRecordNumber).SaveOptions.pdfPassword
                txtSaveConfirmPassword.Text = TempActionList(iRecordNumber).SaveOptions.pdfPassword
            End If

            opPrintSuppressIfNoRecords.Checked = TempActionList(iRecordNumber).PrintOptions.PrintSupressIfNoRecords


            ' An empty printer name selects the default printer. Orientation is loaded only when a
            ' named printer is stored.
            If TempActionList(iRecordNumber).PrintOptions.PrinterName <> "" Then
                opPrintSelectedPrinter.Checked = True
                ' The printer name is set as text here, before cmbPrinters receives its items at
                ' the end of Load.
                cmbPrinters.Text = TempActionList(iRecordNumber).PrintOptions.PrinterName
                cmbPrintOrientation.Text = TempActionList(iRecordNumber).PrintOptions.PrintOrientation
            Else
                opPrintDefaultPrinter.Checked = True
            End If

            ' The log directory and file name are filled in only when logging is enabled.
            If TempActionList(iRecordNumber).LoggingEnabled = True Then
                chkEnableLogging.Checked = True
                txtLoggingDirectory.Text = TempActionList(iRecordNumber).LogDirectory
                txtLogFileName.Text = TempActionList(iRecordNumber).LogFileName
            Else
                chkEnableLogging.Checked = False
            End If

            chkMultiDBAuth.Checked = TempActionList(iRecordNumber).DatabaseMulti

        Else
            ' For a new action the array is enlarged so that index iRecordNumber exists, and ReDim
            ' Preserve keeps the existing actions. For example, actions at indexes 0 to 2 gain a
            ' new last slot at index 3.
            ReDim Preserve TempActionList(iRecordNumber)
        End If

        ' Every installed printer is added to cmbPrinters, whether the action is new or being
        ' edited.
        For counter = 0 To Printing.PrinterSettings.InstalledPrinters.Count - 1
            cmbPrinters.Items.Add(Drawing.Printing.PrinterSettings.InstalledPrinters.Item(counter))

            ' For a new action the text is reset on every pass, so it ends on the last installed
            ' printer. An edited action keeps the printer name that was set earlier.
            If MainForm.getSelectedItemCount() = 0 Then
                cmbPrinters.Text = Drawing.Printing.PrinterSettings.InstalledPrinters.Item(counter)
            End If
        Next

    End Sub

End Class
