' Runs a tabbed wizard, tabs 0 to 5, that builds or edits one report action stored at
' TempActionList(iRecordNumber), together with its viewer, email, save and print options,
' parameters and per-database sign-ins. Next and Back move between tabs and check input, and
' tcWizard_SelectedIndexChanged turns tabs 2 to 5 on or off and sets the Next caption on each tab
' change. Choosing a report file or ticking the parameter or multi-database boxes starts a
' BackgroundWorker that reads the report; its completed handler refreshes the lists and re-enables
' the tab it locked. Finishing copies every control value into the temp records, hands the arrays
' to MainForm, disposes this form and shows MainForm again.
Imports System.ComponentModel
Imports System.IO
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Microsoft.Win32
Imports Selroro.Common

Partial Public Class WizardForm
    Inherits System.Windows.Forms.Form

#Region "Next/Back/Cancel Events"

    ''' <summary>
    ''' Each press first makes sure the current action and the four slot-0 option objects exist. It
    ''' then acts on the current tab: it checks input and moves forward, or on the final tab (or tab
    ''' 1 for a Custom file) saves everything and closes.
    ''' </summary>
    Private Sub bttnNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bttnNext.Click

        Dim i, j As Integer

        ' The action record is created first, using whatever the option slots hold at that moment.
        ' Both save paths later assign the slot-0 option objects to it explicitly, so it ends up
        ' pointing at them either way.
        If TempActionList(iRecordNumber) Is Nothing Then
            TempActionList(iRecordNumber) = New actionList(iRecordNumber, "", "", "", True, False, "", "", "", "", _
                        False, False, "", TempViewerOptionList(0), TempEmailOptionList(0), TempSaveOptionList(0), TempPrintOptionList(0), False, "", "")
        End If

        ' Defaults for a new action: every viewer button on, zoom code 1, no timed refresh.
        If TempViewerOptionList(0) Is Nothing Then
            TempViewerOptionList(0) = New viewerOptionList(True, True, True, True, True, True, True, True, True, True, 1, True, True, True, True, False, False, 0)
        End If

        If TempEmailOptionList(0) Is Nothing Then
            ' SMTP port defaults to 25 here, the same fallback used when the port box is left
            ' empty on Finish.
            TempEmailOptionList(0) = New emailOptionList("", "", "", "", "", "", "", "", 25, False, "", "", "", False, "", True, False)
        End If

        If TempSaveOptionList(0) Is Nothing Then
            TempSaveOptionList(0) = New saveOptionList("", "", "", "", True)
        End If

        If TempPrintOptionList(0) Is Nothing Then
            TempPrintOptionList(0) = New printOptionList("", "Portrait", True)
        End If

        Select Case tcWizard.SelectedIndex
            ' Tab 0 only needs a display name. A Custom file type has no later tabs, so the button
            ' is relabelled Finish for tab 1.
            Case 0
                If txtDisplayName.Text <> "" Then
                    tcWizard.SelectTab(tcWizard.SelectedIndex + 1)
                    bttnBack.Enabled = True
                Else
                    MsgBox("Please enter a display name.")
                End If

                If opFileNameCustom.Checked = True Then
                    bttnNext.Text = "Finish"
                End If
            ' Tab 1 needs a file name. Crystal and encrypted reports unlock tabs 2 to 5. A Custom
            ' file is saved right away with database, parameter and action fields cleared.
            Case 1
                If txtFileName.Text <> "" Then

                    If opFileNameCrystal.Checked = True Then
                        tcWizard.TabPages(2).Enabled = True
                        ' Restoring the saved multi-database flag raises
                        ' chkMultiDBAuth_CheckedChanged, so a True value starts loading the
                        ' report's database list in the background.
                        chkMultiDBAuth.Checked = TempActionList(iRecordNumber).DatabaseMulti
                        tcWizard.TabPages(3).Enabled = True
                        tcWizard.TabPages(4).Enabled = True
                        tcWizard.TabPages(5).Enabled = True
                        tcWizard.SelectTab(tcWizard.SelectedIndex + 1)
                    ElseIf opFileNameEncrypted.Checked Then
                        tcWizard.TabPages(2).Enabled = True
                        tcWizard.TabPages(3).Enabled = True
                        tcWizard.TabPages(4).Enabled = True
                        tcWizard.TabPages(5).Enabled = True
                        tcWizard.SelectTab(tcWizard.SelectedIndex + 1)
                    ElseIf opFileNameCustom.Checked Then
                        With TempActionList(iRecordNumber)
                            .ID = TempActionList(iRecordNumber).ID
                            .Action = ""
                            .DatabaseLogin = False
                            .DatabasePassword = ""
                            .DatabaseUser = ""
                            .DisplayName = txtDisplayName.Text
                            .FileName = txtFileName.Text
                            .FileType = "Custom"
                            .DiscardSavedData = opFileNameDiscardSavedData.Checked
                            .ParametersSpecified = False
                            .ViewerOptions = TempViewerOptionList(0)
                            .EmailOptions = TempEmailOptionList(0)
                            .SaveOptions = TempSaveOptionList(0)
                            .PrintOptions = TempPrintOptionList(0)
                            .LoggingEnabled = chkEnableLogging.Checked
                            .LogDirectory = txtLoggingDirectory.Text
                            .LogFileName = txtLogFileName.Text
                        End With

                        ' Only the action list goes back to MainForm on this path; parameter and
                        ' multi-database lists are left as they are.
                        My.Forms.MainForm.putActionList(TempActionList)
                        ' Every control value has already been copied into the temp records, so
                        ' the form can be disposed before MainForm rebuilds and shows its list.
                        Me.Dispose()
                        My.Forms.MainForm.rebuildList()
                        My.Forms.MainForm.Show()
                    End If
                Else
                    MsgBox("Please enter a file name.")
                End If
            ' Tab 2 turns each grid row into a MultiDbAuthentication entry, using cell 0 as the
            ' database name, cell 1 as the user and cell 2 as the password. Rows with an empty
            ' user are skipped and leave any existing entry untouched.
            Case 2
                Dim iUB As Integer
                Dim bFound As Boolean

                iUB = TempMultiDBAuthList.GetUpperBound(0)

                For i = 0 To grdMultiDb.Rows.Count - 1
                    If grdMultiDb.Rows.Item(i).Cells(1).Value <> "" Then
                        ' An empty list is one Nothing slot, which the first sign-in fills.
                        If TempMultiDBAuthList(0) Is Nothing Then
                            ' On an empty list iUB is 0, so the first row fills slot 0. After that
                            ' slot 0 is set, so every later row takes the search branch below.
                            TempMultiDBAuthList(iUB) = _
                                New MultiDbAuthentication(TempActionList(iRecordNumber).ID, grdMultiDb.Rows.Item(i).Cells(0).Value, _
                                grdMultiDb.Rows.Item(i).Cells(1).Value, grdMultiDb.Rows.Item(i).Cells(2).Value)
                        Else
                            bFound = False
                            ' An entry matches on both action ID and database name, and a match
                            ' gets its user and password overwritten. For example, with entries
                            ' (ID 3, "Sales") and (ID 3, "HR"), a row for "HR" updates the second
                            ' entry and nothing is appended.
                            For j = 0 To TempMultiDBAuthList.GetUpperBound(0)
                                If TempMultiDBAuthList(j).actionID = TempActionList(iRecordNumber).ID And TempMultiDBAuthList(j).DatabaseName = grdMultiDb.Rows.Item(i).Cells(0).Value Then
                                    TempMultiDBAuthList(j).DatabaseUser = grdMultiDb.Rows.Item(i).Cells(1).Value
                                    TempMultiDBAuthList(j).DatabasePass = grdMultiDb.Rows.Item(i).Cells(2).Value
                                    bFound = True
                                End If
                            Next

                            If Not bFound Then
                                ' With no match, the array grows by one and the new entry goes in
                                ' the last slot. iUB is kept in step so the next append grows from
                                ' the right bound.
                                ReDim Preserve TempMultiDBAuthList(iUB + 1)
                                iUB = iUB + 1
                                TempMultiDBAuthList(TempMultiDBAuthList.GetUpperBound(0)) = _
                                    New MultiDbAuthentication(TempActionList(iRecordNumber).ID, grdMultiDb.Rows.Item(i).Cells(0).Value, _
                                    grdMultiDb.Rows.Item(i).Cells(1).Value, grdMultiDb.Rows.Item(i).Cells(2).Value)
                            End If

                        End If
                    End If
                Next

                tcWizard.SelectTab(tcWizard.SelectedIndex + 1)
            Case 3
                tcWizard.SelectTab(tcWizard.SelectedIndex + 1)
            ' Tab 5 is the last one for report files, so stepping onto it relabels Next as Finish.
            Case 4
                tcWizard.SelectTab(tcWizard.SelectedIndex + 1)
                bttnNext.Text = "Finish"
            ' The final tab collects every option from the controls, writes SMTP defaults to the
            ' registry and saves the finished action with its parameter and multi-database lists.
            Case 5
                Dim iPort As Integer
                Dim sPdfPassword As String
                Dim iZoomLevel As Integer

                ' Zoom text is stored as a number. Page Width is 1 and Whole Page is 2, and
                ' percentages keep their value, so "150%" becomes 150. Text not listed here leaves
                ' iZoomLevel at 0.
                Select Case cmbViewerDefaultZoomLevel.Text
                    Case "Page Width"
                        iZoomLevel = 1
                    Case "Whole Page"
                        iZoomLevel = 2
                    Case "400%"
                        iZoomLevel = 400
                    Case "300%"
                        iZoomLevel = 300
                    Case "200%"
                        iZoomLevel = 200
                    Case "150%"
                        iZoomLevel = 150
                    Case "100%"
                        iZoomLevel = 100
                    Case "75%"
                        iZoomLevel = 75
                    Case "50%"
                        iZoomLevel = 50
                    Case "25%"
                        iZoomLevel = 25
                End Select

                ' An empty refresh box is set to 0 first, so Convert.ToInt32 below gets "0" and
                ' not an empty string.
                If txtViewerTimedRefresh.Text = "" Then txtViewerTimedRefresh.Text = 0

                'Setting Viewer Options List
                With TempViewerOptionList(0)
                    .CloseButton = opViewerCloseButton.Checked
                    .DefaultZoomLevel = iZoomLevel
                    .DrillDown = opViewerDrillDown.Checked
                    .ExportButton = opViewerExportButton.Checked
                    .GroupTree = opViewerGroupTree.Checked
                    .GoToPageButton = opViewerGoToPageButton.Checked
                    .NavigationControls = opViewerNavigationControls.Checked
                    .PrintButton = opViewerPrintButton.Checked
                    .RefreshButton = opViewerRefreshButton.Checked
                    .SearchButton = opViewerSearchButton.Checked
                    .ZoomControl = opViewerZoomControl.Checked
                    .OpenAsPDF = opViewerOpenAsPDF.Checked
                    .OpenAsXLS = opViewerOpenAsXLS.Checked
                    .SendAsEmail = opViewerSendAsEmail.Checked
                    .SendAsHTMLEmail = opViewerSendAsHTMLEmail.Checked
                    .ViewFullscreen = opViewerViewFullscreen.Checked
                    .TimedRefresh = opViewerTimedRefresh.Checked
                    .TimedRefreshSpeed = Convert.ToInt32(txtViewerTimedRefresh.Text)
                End With

                ' An empty port box falls back to 25. Any other text goes through CInt, which
                ' raises an exception if the text is not numeric.
                If txtEmailSMTPPort.Text <> "" Then
                    iPort = CInt(txtEmailSMTPPort.Text)
                Else
                    iPort = 25
                End If

                sPdfPassword = ""

                ' The PDF password for email attachments is taken from the confirm box, and only
                ' when PDF encryption is ticked. Otherwise it is cleared.
                If cbPDFEncrypt.Checked = True Then
                    sPdfPassword = txtPDFConfirmPassword.Text
                Else
                    sPdfPassword = ""
                End If

                With TempEmailOptionList(0)
                    .AttachmentFormat = cmbEmailFormat.Text
                    .Body = txtEmailMessageBody.Text
                    .Recipients = txtEmailRecipients.Text
                    .Subject = txtEmailSubject.Text
                    .SMTPServer = txtEmailSMTPServer.Text
                    .SMTPPort = iPort
                    .SMTPAuthentication = chkEmailSMTPAuthentication.Checked
                    .SMTPUser = txtEmailSMTPUserName.Text
                    .SMTPPassword = txtEmailSMTPPassword.Text
                    .FromAddress = txtEmailFromAddress.Text
                    .AttachmentFileName = txtEmailFileName.Text
                    .pdfPassword = sPdfPassword
                    .RequestReadReceipt = cbReadReceipt.Checked
                    .EmailSupressIfNoRecords = opEmailSuppressIfNoRecords.Checked
                    .UseSSL = opEmailUseSSL.Checked
                    .CC = txtEmailCC.Text
                    .BCC = txtEmailBCC.Text
                End With

                ' The SMTP server, port, authentication flag and user name are stored as defaults
                ' under both the current-user and local-machine hives. The SMTP password is not
                ' written. The port is stored as raw text, so an empty box is saved as empty even
                ' though the option uses 25.
                systemFunctions.WriteToRegistry(RegistryHive.CurrentUser, "SOFTWARE\GarroZa\Logicity\", "DefaultSMTPServer", txtEmailSMTPServer.Text)
                systemFunctions.WriteToRegistry(RegistryHive.LocalMachine, "SOFTWARE\GarroZa\Logicity\", "DefaultSMTPServer", txtEmailSMTPServer.Text)
                systemFunctions.WriteToRegistry(RegistryHive.CurrentUser, "SOFTWARE\GarroZa\Logicity\", "DefaultSMTPPort", txtEmailSMTPPort.Text)
                systemFunctions.WriteToRegistry(RegistryHive.LocalMachine, "SOFTWARE\GarroZa\Logicity\", "DefaultSMTPPort", txtEmailSMTPPort.Text)
                systemFunctions.WriteToRegistry(RegistryHive.CurrentUser, "SOFTWARE\GarroZa\Logicity\", "DefaultSMTPAuthentication", chkEmailSMTPAuthentication.Checked)
                systemFunctions.WriteToRegistry(RegistryHive.LocalMachine, "SOFTWARE\GarroZa\Logicity\", "DefaultSMTPAuthentication", chkEmailSMTPAuthentication.Checked)
                systemFunctions.WriteToRegistry(RegistryHive.CurrentUser, "SOFTWARE\GarroZa\Logicity\", "DefaultSMTPUser", txtEmailSMTPUserName.Text)
                systemFunctions.WriteToRegistry(RegistryHive.LocalMachine, "SOFTWARE\GarroZa\Logicity\", "DefaultSMTPUser", txtEmailSMTPUserName.Text)

                ' sPdfPassword is reused here. The save password follows the same rule as the email one,
                ' with its own checkbox and confirm box.
                If cbSaveEncryptPDF.Checked = True Then
                    sPdfPassword = txtSaveConfirmPassword.Text
                Else
                    sPdfPassword = ""
                End If

                With TempSaveOptionList(0)
                    .DestinationDirectory = txtSaveDirectory.Text
                    .FileFormat = cmbSaveFormat.Text
                    .FileName = txtSaveFileName.Text
                    .pdfPassword = sPdfPassword
                    .SaveSupressIfNoRecords = opSaveSuppressIfNoRecords.Checked
                End With

                ' The printer name and orientation are read from the combos even when the default
                ' printer option has disabled them.
                With TempPrintOptionList(0)
                    .PrinterName = cmbPrinters.Text
                    .PrintOrientation = cmbPrintOrientation.Text
                    .PrintSupressIfNoRecords = opPrintSuppressIfNoRecords.Checked
                End With

                With TempActionList(iRecordNumber)
                    ' The action's ID is set to its slot index. Parameter and multi-database
                    ' entries are tied to an action by this ID through their actionID field.
                    .ID = iRecordNumber
                    .Action = cmbAction.Text
                    .DatabaseLogin = opDatabaseInfoSpecified.Checked
                    .DatabasePassword = txtPassword.Text
                    .DatabaseUser = txtUserName.Text
                    .DatabaseDB = txtDatabaseName.Text
                    .DatabaseServer = txtDatabaseServer.Text
                    .DatabaseMulti = chkMultiDBAuth.Checked
                    .DisplayName = txtDisplayName.Text
                    .FileName = txtFileName.Text
                    .DiscardSavedData = opFileNameDiscardSavedData.Checked

                    ' Any non-encrypted report reaching this tab is stored as a Crystal Report,
                    ' since a Custom file is saved and closed from tab 1.
                    If opFileNameEncrypted.Checked = True Then
                        .FileType = "Encrypted Report"
                    Else
                        .FileType = "Crystal Report"
                    End If
                    .ParametersSpecified = opParameterSpecified.Checked
                    .ViewerOptions = TempViewerOptionList(0)
                    .EmailOptions = TempEmailOptionList(0)
                    .SaveOptions = TempSaveOptionList(0)
                    .PrintOptions = TempPrintOptionList(0)
                    .LoggingEnabled = chkEnableLogging.Checked
                    .LogDirectory = txtLoggingDirectory.Text
                    .LogFileName = txtLogFileName.Text
                End With

                ' All three arrays are passed to MainForm before the form is disposed, because
                ' disposal releases the controls and state they were built from.
                My.Forms.MainForm.putActionList(TempActionList)
                My.Forms.MainForm.putParameterList(TempParameterList)
                My.Forms.MainForm.putMultiDBAuthList(TempMultiDBAuthList)
                Me.Dispose()
                My.Forms.MainForm.rebuildList()
                My.Forms.MainForm.Show()
            Case Else
                tcWizard.SelectTab(tcWizard.SelectedIndex + 1)
        End Select
    End Sub

    ''' <summary>
    ''' Leaving tab 1 returns to the first tab, so Back is disabled and the caption reset. SelectTab
    ''' also raises tcWizard_SelectedIndexChanged, which may set the caption again for report files.
    ''' </summary>
    Private Sub bttnBack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bttnBack.Click
        Select Case tcWizard.SelectedIndex
            Case 1
                tcWizard.SelectTab(tcWizard.SelectedIndex - 1)
                bttnBack.Enabled = False
                bttnNext.Text = "Next"

            ' Going back from tab 4 resets a Finish caption to Next.
            Case 4
                tcWizard.SelectTab(tcWizard.SelectedIndex - 1)
                bttnNext.Text = "Next"

            Case Else
                tcWizard.SelectTab(tcWizard.SelectedIndex - 1)

        End Select
    End Sub

    Private Sub bttnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bttnCancel.Click
        Me.Close()
    End Sub

#End Region

#Region "Step 1 of 5"

    ''' <summary>
    ''' Each file-type option sets the browse filter and rebuilds both attachment-format lists,
    ''' since the formats on offer depend on the file type.
    ''' </summary>
    Private Sub opFileNameCrystal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opFileNameCrystal.CheckedChanged
        openFileDialog1.Filter = "Crystal Reports|*.rpt"
        bttnNext.Text = "Next"
        buildEmailAttachmentFormatList()
        buildSaveAttachmentFormatList()
    End Sub

    Private Sub opFileNameCustom_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opFileNameCustom.CheckedChanged
        openFileDialog1.Filter = "All Files|*.*"
        ' A Custom file makes tab 1 the last step, so the caption changes only while that tab is
        ' shown.
        If tcWizard.SelectedIndex = 1 Then
            bttnNext.Text = "Finish"
        End If
        buildEmailAttachmentFormatList()
        buildSaveAttachmentFormatList()
    End Sub

    Private Sub opFileNameEncrypted_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opFileNameEncrypted.CheckedChanged
        openFileDialog1.Filter = "Encrypted Crystal Reports|*.ert"
        bttnNext.Text = "Next"
        buildEmailAttachmentFormatList()
        buildSaveAttachmentFormatList()
    End Sub

    Private Sub bttnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnBrowse.Click
        openFileDialog1.ShowDialog()
    End Sub

    ''' <summary>
    ''' The chosen path becomes the report file, and the email attachment path is filled in from it.
    ''' If parameters are set to be specified, the old ones are cleared and the new file's
    ''' parameters load in the background, with tab 3 locked until
    ''' threadGetParameters_RunWorkerCompleted re-enables it.
    ''' </summary>
    Private Sub openFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles openFileDialog1.FileOk
        Dim sDecryptedFile As String

        txtFileName.Text = openFileDialog1.FileName

        fillInEmailAttachmentPath()

        If opParameterSpecified.Checked = True Then
            clearCurrentParameters()
            tcWizard.TabPages(3).Enabled = False
            If opFileNameEncrypted.Checked = True Then
                ' Encrypted reports are decrypted first, and the worker gets the returned value in
                ' place of the original path. An empty result is treated as failure: a message is
                ' shown and no load is started.
                sDecryptedFile = Crypt.DecryptFile(txtFileName.Text)
                If sDecryptedFile = "" Then
                    MsgBox("Unable to decrypt the Crystal Report file. Please verify your registration and try again.", MsgBoxStyle.Exclamation)
                    Exit Sub
                Else
                    threadGetParameters.RunWorkerAsync(sDecryptedFile)
                End If
            Else
                threadGetParameters.RunWorkerAsync(txtFileName.Text)
            End If
            progressBar1.Visible = True
        End If

    End Sub

#End Region

#Region "Step 2 of 5"

    Private Sub opDatabaseInfoNone_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opDatabaseInfoNone.CheckedChanged
        txtUserName.Enabled = False
        txtPassword.Enabled = False
        txtDatabaseName.Enabled = False
        txtDatabaseServer.Enabled = False
    End Sub

    Private Sub opDatabaseInfoSpecified_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opDatabaseInfoSpecified.CheckedChanged
        txtUserName.Enabled = True
        txtPassword.Enabled = True
        txtDatabaseName.Enabled = True
        txtDatabaseServer.Enabled = True
        txtDisplayName.Focus()
    End Sub

    Private Sub chkMultiDBAuth_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMultiDBAuth.CheckedChanged
        Dim sDecryptedFile As String

        ' Multi-database sign-ins are refused on the free edition, and the box is forced back off.
        ' Ticking it locks tab 2 while threadGetMultiDBAuth reads the report's databases;
        ' unticking it clears the grid.
        If licenseFunctions.getLicensedVersion <> "Selroro (Free Version)" Then
            If chkMultiDBAuth.Checked = True Then
                tcWizard.TabPages(2).Enabled = False
                If opFileNameEncrypted.Checked = True Then
                    sDecryptedFile = Crypt.DecryptFile(txtFileName.Text)
                    If sDecryptedFile = "" Then
                        MsgBox("Unable to decrypt the Crystal Report file. Please verify your registration and try again.", MsgBoxStyle.Exclamation)
                        Exit Sub
                    Else
                        threadGetMultiDBAuth.RunWorkerAsync(sDecryptedFile)
                    End If
                Else
                    threadGetMultiDBAuth.RunWorkerAsync(txtFileName.Text)
                End If
                progressBar1.Visible = True
            Else
                grdMultiDb.Rows.Clear()
            End If
        Else
            chkMultiDBAuth.Checked = False
        End If
    End Sub

#End Region

#Region "Step 3 of 5"

    Private Sub opParameterSpecified_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opParameterSpecified.CheckedChanged
        Dim sDecryptedFile As String

        ' Only ticking the option starts a load, following the same decrypt-then-load steps as the
        ' file dialog. Unticking it does nothing here.
        If opParameterSpecified.Checked = True Then
            tcWizard.TabPages(3).Enabled = False
            If opFileNameEncrypted.Checked = True Then
                sDecryptedFile = Crypt.DecryptFile(txtFileName.Text)
                If sDecryptedFile = "" Then
                    MsgBox("Unable to decrypt the Crystal Report file. Please verify your registration and try again.", MsgBoxStyle.Exclamation)
                    Exit Sub
                Else
                    threadGetParameters.RunWorkerAsync(sDecryptedFile)
                End If
            Else
                threadGetParameters.RunWorkerAsync(txtFileName.Text)
            End If
            progressBar1.Visible = True
        End If
    End Sub

    Private Sub threadGetParameters_DoWork(ByVal sender As Object, _
     ByVal e As DoWorkEventArgs) _
     Handles threadGetParameters.DoWork
        Dim worker As BackgroundWorker = CType(sender, BackgroundWorker)

        ' Runs on the worker thread, so getParameters receives the worker and event args and must
        ' not touch controls directly.
        e.Result = getParameters(e.Argument, worker, e)
    End Sub

    Private Sub threadGetParameters_RunWorkerCompleted( _
        ByVal sender As Object, _
        ByVal e As RunWorkerCompletedEventArgs) _
        Handles threadGetParameters.RunWorkerCompleted

        ' e.Result is not read here. rebuildParameterList refreshes the parameter lists, and the
        ' tab locked at load start is re-enabled.
        rebuildParameterList()

        progressBar1.Visible = False
        tcWizard.TabPages(3).Enabled = True

    End Sub

    Private Sub threadGetMultiDBAuth_DoWork(ByVal sender As Object, _
     ByVal e As DoWorkEventArgs) _
     Handles threadGetMultiDBAuth.DoWork
        Dim worker As BackgroundWorker = CType(sender, BackgroundWorker)

        ' getMultiDb receives the report path, or the decrypted value, and its return value
        ' becomes the result handed to the completed handler.
        e.Result = getMultiDb(e.Argument, worker, e)

    End Sub

    Private Sub threadGetMultiDBAuth_RunWorkerCompleted( _
        ByVal sender As Object, _
        ByVal e As RunWorkerCompletedEventArgs) _
        Handles threadGetMultiDBAuth.RunWorkerCompleted

        ' e.Result holds the collection of multi db auth objects.

        rebuildMultiDBAuthList(e.Result)

        progressBar1.Visible = False
        tcWizard.TabPages(2).Enabled = True

    End Sub

#End Region

#Region "Step 4 Of 5"

    ''' <summary>
    ''' Runs on every tab change. When a Crystal or encrypted report file is set, tabs 2 to 5 are
    ''' enabled and the caption is Finish only on tab 5. Otherwise tabs 2 to 5 are disabled, and on
    ''' tab 1 the caption becomes Finish unless the Crystal option is picked. For example, a Custom
    ''' file shown on tab 1 gets Finish.
    ''' </summary>
    Private Sub tcWizard_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tcWizard.SelectedIndexChanged
        If opFileNameCrystal.Checked = True And txtFileName.Text <> "" Then
            tcWizard.TabPages(2).Enabled = True
            tcWizard.TabPages(3).Enabled = True
            tcWizard.TabPages(4).Enabled = True
            tcWizard.TabPages(5).Enabled = True
            If tcWizard.SelectedIndex = 5 Then
                bttnNext.Text = "Finish"
            Else
                bttnNext.Text = "Next"
            End If
        ElseIf opFileNameEncrypted.Checked = True And txtFileName.Text <> "" Then
            tcWizard.TabPages(2).Enabled = True
            tcWizard.TabPages(3).Enabled = True
            tcWizard.TabPages(4).Enabled = True
            tcWizard.TabPages(5).Enabled = True
            If tcWizard.SelectedIndex = 5 Then
                bttnNext.Text = "Finish"
            Else
                bttnNext.Text = "Next"
            End If
        Else
            tcWizard.TabPages(2).Enabled = False
            tcWizard.TabPages(3).Enabled = False
            tcWizard.TabPages(4).Enabled = False
            tcWizard.TabPages(5).Enabled = False
            If tcWizard.SelectedIndex = 1 And opFileNameCrystal.Checked = False Then
                bttnNext.Text = "Finish"
            End If

        End If
    End Sub

    Private Sub bttnParamAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bttnParamAdd.Click
        ' Adding needs a selected available parameter; an index of -1 means nothing is selected.
        If lstAvailParameters.SelectedIndex <> -1 Then
            addParameter()
        End If
    End Sub

    Private Sub lstAvailParameters_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstAvailParameters.DoubleClick
        If lstAvailParameters.SelectedIndex <> -1 Then
            addParameter()
        End If
    End Sub

    Private Sub bttnParamEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bttnParamEdit.Click
        editParameter()
    End Sub

    Private Sub lstSelectedParameters_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstSelectedParameters.DoubleClick
        editParameter()
    End Sub

    ''' <summary>
    ''' Clicking one parameter list clears the other's selection, so Add versus Edit/Delete always
    ''' matches the list last clicked.
    ''' </summary>
    Private Sub lstAvailParameters_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstAvailParameters.MouseClick
        lstSelectedParameters.SelectedItems.Clear()
    End Sub

    Private Sub lstSelectedParameters_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstSelectedParameters.MouseClick
        lstAvailParameters.SelectedItems.Clear()
    End Sub

    Private Sub lstAvailParameters_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstAvailParameters.SelectedIndexChanged
        If lstAvailParameters.SelectedIndex <> -1 Then
            bttnParamAdd.Enabled = True
            bttnParamEdit.Enabled = False
            bttnParamDelete.Enabled = False
        End If
    End Sub

    Private Sub lstSelectedParameters_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstSelectedParameters.SelectedIndexChanged
        bttnParamAdd.Enabled = False
        bttnParamEdit.Enabled = True
        bttnParamDelete.Enabled = True
    End Sub

    Private Sub bttnParamDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnParamDelete.Click
        ' The selected parameter is found by its display text. Deleting only empties its Value
        ' instead of removing the entry, and the rebuild refreshes both lists from that.
        TempParameterList(getIndexFromName(lstSelectedParameters.Text)).Value = ""
        rebuildParameterList()
        bttnParamEdit.Enabled = False
        bttnParamDelete.Enabled = False

    End Sub

#End Region

#Region "Step 5 Of 5"

    Private Sub cmbAction_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbAction.SelectedIndexChanged
        ' One panel is shown per action. Any other combo text leaves the panels as they were.
        If cmbAction.Text = "View" Then
            panelView.Visible = True
            panelEmail.Visible = False
            panelPrint.Visible = False
            panelSave.Visible = False
        ElseIf cmbAction.Text = "E-mail" Then
            panelEmail.Visible = True
            panelView.Visible = False
            panelPrint.Visible = False
            panelSave.Visible = False
        ElseIf cmbAction.Text = "Print" Then
            panelPrint.Visible = True
            panelView.Visible = False
            panelEmail.Visible = False
            panelSave.Visible = False
        ElseIf cmbAction.Text = "Save" Then
            panelSave.Visible = True
            panelView.Visible = False
            panelEmail.Visible = False
            panelPrint.Visible = False
        End If
    End Sub

    Private Sub opPrintSelectedPrinter_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opPrintSelectedPrinter.CheckedChanged
        cmbPrinters.Enabled = True
        cmbPrintOrientation.Enabled = True
    End Sub

    Private Sub opPrintDefaultPrinter_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opPrintDefaultPrinter.CheckedChanged
        cmbPrinters.Enabled = False
        cmbPrintOrientation.Enabled = False
    End Sub

    Private Sub bttnSaveDirectory_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bttnSaveDirectory.Click
        Dim oFolderDialog As New FolderBrowserDialog

        oFolderDialog.Description = "Which directory do you want to use?"

        If oFolderDialog.ShowDialog() = DialogResult.OK Then
            txtSaveDirectory.Text = oFolderDialog.SelectedPath
            ' fillInSavePath runs after the directory box is set, so it sees the new folder.
            fillInSavePath()
        End If
    End Sub

    Private Sub bttnLogDirectory_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bttnLogDirectory.Click
        Dim oFolderDialog As New FolderBrowserDialog

        oFolderDialog.Description = "Which directory do you want to use?"

        If oFolderDialog.ShowDialog() = DialogResult.OK Then
            txtLoggingDirectory.Text = oFolderDialog.SelectedPath
            ' The log file name comes from what FileNameWithoutExtension returns for the report
            ' path, with ".csv" added.
            txtLogFileName.Text = FileNameWithoutExtension(txtFileName.Text) & ".csv"
        End If
    End Sub

    Private Sub opParameterPromptUser_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles opParameterPromptUser.Click
        Dim otherParameters() As parameterList
        Dim j As Integer
        Dim i As Integer

        ' Switching to prompting drops every parameter entry owned by this action and keeps
        ' entries of other actions. For example, entries with action IDs 0, 2, 2 and current ID 2
        ' leave one entry, for action 0. If none are kept, the array stays one Nothing slot, the
        ' same empty form checked through TempParameterList(0) elsewhere.
        If opParameterPromptUser.Checked Then
            ReDim otherParameters(0)
            j = 0

            If TempParameterList(0) IsNot Nothing Then
                For i = 0 To TempParameterList.GetUpperBound(0)
                    If TempParameterList(i).actionID <> TempActionList(iRecordNumber).ID Then
                        ReDim Preserve otherParameters(j)
                        otherParameters(j) = TempParameterList(i)
                        j = j + 1
                    End If
                Next
            End If

            putParameterList(otherParameters)

            rebuildParameterList()
        End If
    End Sub

    Private Sub chkEmailSMTPAuthentication_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEmailSMTPAuthentication.CheckedChanged
        ' The SMTP user and password boxes are editable only while authentication is ticked, but
        ' both are still read on Finish either way.
        If chkEmailSMTPAuthentication.Checked = True Then
            txtEmailSMTPUserName.Enabled = True
            txtEmailSMTPPassword.Enabled = True
        Else
            txtEmailSMTPUserName.Enabled = False
            txtEmailSMTPPassword.Enabled = False
        End If
    End Sub

#End Region

End Class
