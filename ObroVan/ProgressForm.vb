''' <summary>
''' Runs a list of report actions while showing progress, and opens a single report or solution file
''' when the list has not been supplied. Load takes the action list either from loadActionList, from
''' a file named on the command line, or from a file the user picks. A .rpt or .ert file is wrapped
''' in a one-entry "ViewDirect" action and shown at once; any other file is read as a solution into
''' the shared arrays. Those arrays, together with iRecordNumber, are the state every method shares.
''' processActionList walks the list, showing "View" actions modally and handing e-mail, save and
''' print to the background worker, whose completion handler resumes the walk at the next entry.
''' </summary>
Public Class ProgressForm

    ''' <summary>
    ''' Index of the action being processed, taken from the entry's ID; the worker thread and the
    ''' completion handler both read it, so it must not change while a report runs.
    ''' </summary>
    Private iRecordNumber As Integer
    ''' <summary>
    ''' One-slot arrays until loadActionList or readSolution replaces them; slot 0 is filled
    ''' directly when a single report is opened.
    ''' </summary>
    Private ActiveActionList(0) As Selroro.Common.actionList
    Private ActiveParameterList(0) As Selroro.Common.parameterList
    Private ActiveSettingsList(0) As Selroro.Common.settingsList
    Private ActiveViewerOptionList(0) As Selroro.Common.viewerOptionList
    Private ActiveEmailOptionList(0) As Selroro.Common.emailOptionList
    Private ActiveSaveOptionList(0) As Selroro.Common.saveOptionList
    Private ActivePrintOptionList(0) As Selroro.Common.printOptionList
    Private ActiveMultiDBAuthList(0) As Selroro.Common.MultiDbAuthentication

    Public Function getActionList() As Array
        getActionList = ActiveActionList
    End Function

    Public Function getParameterList() As Array
        getParameterList = ActiveParameterList
    End Function

    ''' <summary>
    ''' Gives the action index last set by processActionList, or 0 before any action has run.
    ''' </summary>
    Public Function getCurrentAction() As Integer
        getCurrentAction = iRecordNumber
    End Function

    Private Sub ProgressForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.BringToFront()

        'Process RRD and Normal Report Files
        Dim bReportOpened As Boolean = False
        Dim KeepExistingData As Boolean = True
        ' The registry setting overrides the default only when it is non-empty and the licensed
        ' version is not the free one; its text is converted implicitly to Boolean, so it must
        ' read as a Boolean value.
        If Len(Selroro.Common.SystemFunctions.RegValue("SOFTWARE\GarroZa\Logicity\", "ViewRptKeepSavedData")) <> 0 And Selroro.Common.LicenseFunctions.getLicensedVersion() <> "Selroro (Free Version)" Then
            KeepExistingData = Selroro.Common.SystemFunctions.RegValue("SOFTWARE\GarroZa\Logicity\", "ViewRptKeepSavedData")
        End If
        ' A filled first slot means loadActionList already supplied the list, so no file is opened
        ' and the code goes straight to dispatch below.
        If IsNothing(ActiveActionList(0)) = False Then
            lblProcessingFile.Text = "Processing current RRD file"
        Else
            ' Element 0 of the argument array is the program path, so an upper bound of 0 means no
            ' file was passed.
            If Not (System.Environment.GetCommandLineArgs.GetUpperBound(0) = 0) Then
                Dim sFileName As String = System.Environment.GetCommandLineArgs(1)
                lblProcessingFile.Text = "Processing " & System.IO.Path.GetFileName(sFileName)
                Me.Refresh()
                ' The suffix test ignores case, so "SALES.RPT" and "sales.rpt" both take this
                ' branch.
                If sFileName.EndsWith("rpt", StringComparison.OrdinalIgnoreCase) = True Then
                    Me.Visible = True
                    Me.Refresh()
                    ' Builds the default viewer, e-mail, save and print options that the single
                    ' direct-view action will point to.
                    ActiveViewerOptionList(0) = New Selroro.Common.viewerOptionList(True, True, True, True, True, True, True, True, True, True, 1, True, True, True, True, False, False, 0)
                    ActiveEmailOptionList(0) = New Selroro.Common.emailOptionList("", "", "", "", "", "", "", "", 25, False, "", "", "", False, "", True, False)
                    ActiveSaveOptionList(0) = New Selroro.Common.saveOptionList("", "", "", "", True)
                    ActivePrintOptionList(0) = New Selroro.Common.printOptionList("", "Portrait", True)
                    ' iRecordNumber is still 0 here, so this fills the one slot that ViewerForm is
                    ' told to show.
                    ActiveActionList(iRecordNumber) = New Selroro.Common.actionList(0, sFileName, sFileName, "", KeepExistingData, False, "", "", "", "", False, False, "ViewDirect", ActiveViewerOptionList(0), ActiveEmailOptionList(0), ActiveSaveOptionList(0), ActivePrintOptionList(0), False, "", "")
                    Dim oform As New ViewerForm(0, ActiveActionList, ActiveParameterList, ActiveSettingsList, ActiveMultiDBAuthList)
                    Me.Hide()
                    Me.Refresh()
                    ' ShowDialog blocks until the viewer closes; the form then closes, and
                    ' bReportOpened skips the solution load and the dispatch at the end.
                    oform.ShowDialog()
                    bReportOpened = True
                    Me.Close()
                ElseIf sFileName.EndsWith("ert", StringComparison.OrdinalIgnoreCase) = True Then
                    Me.Visible = True
                    Me.Refresh()
                    ActiveViewerOptionList(0) = New Selroro.Common.viewerOptionList(True, True, True, True, True, True, True, True, True, True, 1, True, True, True, True, False, False, 0)
                    ActiveEmailOptionList(0) = New Selroro.Common.emailOptionList("", "", "", "", "", "", "", "", 25, False, "", "", "", False, "", True, False)
                    ActiveSaveOptionList(0) = New Selroro.Common.saveOptionList("", "", "", "", True)
                    ActivePrintOptionList(0) = New Selroro.Common.printOptionList("", "Portrait", True)
                    ' Same as the .rpt branch, except that the entry is tagged "Encrypted Report".
                    ActiveActionList(iRecordNumber) = New Selroro.Common.actionList(0, sFileName, sFileName, "Encrypted Report", KeepExistingData, False, "", "", "", "", False, False, "ViewDirect", ActiveViewerOptionList(0), ActiveEmailOptionList(0), ActiveSaveOptionList(0), ActivePrintOptionList(0), False, "", "")
                    Dim oform As New ViewerForm(0, ActiveActionList, ActiveParameterList, ActiveSettingsList, ActiveMultiDBAuthList)
                    Me.Hide()
                    Me.Refresh()
                    oform.ShowDialog()
                    bReportOpened = True
                    Me.Close()
                End If

                If bReportOpened = False Then
                    Dim sTokenValue As String = ""
                    ' An upper bound above 1 means a second argument follows the file name; it is
                    ' used as the token only on a licensed version, and otherwise stays empty.
                    If System.Environment.GetCommandLineArgs.GetUpperBound(0) > 1 Then
                        If Not Selroro.Common.LicenseFunctions.getLicensedVersion = "Selroro (Free Version)" Then
                            sTokenValue = System.Environment.GetCommandLineArgs(2)
                        End If
                    End If

                    Try
                        ' Any file that is neither .rpt nor .ert is read as a solution, which
                        ' refills all four shared arrays.
                        Selroro.Common.fileIO.readSolution(sFileName, ActiveActionList, ActiveParameterList, ActiveSettingsList, ActiveMultiDBAuthList)
                    Catch ex As Exception
                        ' A decryption padding failure is reported as a wrong password, matched on
                        ' the exact message text; after either message, End stops the whole
                        ' application.
                        If ex.Message = "Padding is invalid and cannot be removed." Then
                            MsgBox("Invalid password.", MsgBoxStyle.Critical)
                        Else
                            MsgBox("Unable to open solution file.  " & ex.Message, MsgBoxStyle.Critical)
                        End If
                        End
                    End Try

                    ' Swaps variables in actions and parameters using the command-line token, or
                    ' an empty string when none was given.
                    Selroro.Common.fileIO.replaceVariables(ActiveActionList, sTokenValue)
                    Selroro.Common.fileIO.replaceVariables_Parameters(ActiveParameterList, sTokenValue)
                End If

            Else
                ' Nothing was passed on the command line, so the user picks the file; cancelling
                ' the dialog ends the application.
                Dim oOpenFileDialog As New OpenFileDialog

                ' The free version cannot choose encrypted .ert files.
                If Selroro.Common.LicenseFunctions.getLicensedVersion = "Selroro (Free Version)" Then
                    oOpenFileDialog.Filter = "RPT Files|*.rpt|RRD Files|*.rrd"
                Else
                    oOpenFileDialog.Filter = "RPT Files|*.rpt|Encrypted RPT Files|*.ert|RRD Files|*.rrd"
                End If

                If oOpenFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Dim sFileName As String = oOpenFileDialog.FileName
                    lblProcessingFile.Text = "Processing " & System.IO.Path.GetFileName(sFileName)
                    Me.Refresh()
                    If sFileName.EndsWith("rpt", StringComparison.OrdinalIgnoreCase) = True Then
                        Me.Visible = True
                        Me.Refresh()
                        ActiveViewerOptionList(0) = New Selroro.Common.viewerOptionList(True, True, True, True, True, True, True, True, True, True, 1, True, True, True, True, False, False, 0)
                        ActiveEmailOptionList(0) = New Selroro.Common.emailOptionList("", "", "", "", "", "", "", "", 25, False, "", "", "", False, "", True, False)
                        ActiveSaveOptionList(0) = New Selroro.Common.saveOptionList("", "", "", "", True)
                        ActivePrintOptionList(0) = New Selroro.Common.printOptionList("", "Portrait", True)
                        ' Unlike the command-line path, a picked .rpt file is tagged "Crystal
                        ' Report".
                        ActiveActionList(iRecordNumber) = New Selroro.Common.actionList(0, sFileName, sFileName, "Crystal Report", KeepExistingData, False, "", "", "", "", False, False, "ViewDirect", ActiveViewerOptionList(0), ActiveEmailOptionList(0), ActiveSaveOptionList(0), ActivePrintOptionList(0), False, "", "")
                        Dim oform As New ViewerForm(0, ActiveActionList, ActiveParameterList, ActiveSettingsList, ActiveMultiDBAuthList)
                        Me.Hide()
                        Me.Refresh()
                        oform.ShowDialog()
                        bReportOpened = True
                        Me.Close()

                    ElseIf sFileName.EndsWith("ert", StringComparison.OrdinalIgnoreCase) = True Then

                        Me.Visible = True
                        Me.Refresh()
                        ActiveViewerOptionList(0) = New Selroro.Common.viewerOptionList(True, True, True, True, True, True, True, True, True, True, 1, True, True, True, True, False, False, 0)
                        ActiveEmailOptionList(0) = New Selroro.Common.emailOptionList("", "", "", "", "", "", "", "", 25, False, "", "", "", False, "", True, False)
                        ActiveSaveOptionList(0) = New Selroro.Common.saveOptionList("", "", "", "", True)
                        ActivePrintOptionList(0) = New Selroro.Common.printOptionList("", "Portrait", True)
                        ActiveActionList(iRecordNumber) = New Selroro.Common.actionList(0, sFileName, sFileName, "Encrypted Report", KeepExistingData, False, "", "", "", "", False, False, "ViewDirect", ActiveViewerOptionList(0), ActiveEmailOptionList(0), ActiveSaveOptionList(0), ActivePrintOptionList(0), False, "", "")
                        Dim oform As New ViewerForm(0, ActiveActionList, ActiveParameterList, ActiveSettingsList, ActiveMultiDBAuthList)
                        Me.Hide()
                        Me.Refresh()
                        oform.ShowDialog()
                        bReportOpened = True
                        Me.Close()

                    End If
                    ' A solution picked here never has a token, so the variables below are
                    ' replaced with an empty string.
                    If bReportOpened = False Then
                        Try
                            Selroro.Common.fileIO.readSolution(oOpenFileDialog.FileName, ActiveActionList, ActiveParameterList, ActiveSettingsList, ActiveMultiDBAuthList)
                        Catch ex As Exception
                            If ex.Message = "Padding is invalid and cannot be removed." Then
                                MsgBox("Invalid password.", MsgBoxStyle.Critical)
                            Else
                                MsgBox("Unable to open solution file.  " & ex.Message, MsgBoxStyle.Critical)
                            End If
                            End
                        End Try
                        Selroro.Common.fileIO.replaceVariables(ActiveActionList, "")
                        Selroro.Common.fileIO.replaceVariables_Parameters(ActiveParameterList, "")
                        lblProcessingFile.Text = "Processing file: " & System.IO.Path.GetFileName(sFileName)
                        Me.Visible = True
                    End If
                Else
                    End
                End If
            End If
        End If
        If bReportOpened = False Then
            ' If any of the four workspace flags in the first settings entry is set, the list is
            ' handed to WorkspaceForm instead of being run here.
            If ActiveSettingsList(0).workspaceMode = True Or ActiveSettingsList(0).workspaceModeDetails = True Or ActiveSettingsList(0).workspaceModeLargeIcons = True Or ActiveSettingsList(0).workspaceModeSmallIcons = True Then
                Dim oform As New WorkspaceForm(ActiveActionList, ActiveParameterList, ActiveSettingsList, ActiveMultiDBAuthList)
                Me.Hide()
                oform.ShowDialog()
                Me.Close()
            Else 'Else run as normal

                ' This can return while the worker is still busy with an e-mail, save or print
                ' action; the form then stays open and the completion handler carries on.
                Call processActionList(0)

                ' Closes only when nothing is pending and no error was logged; otherwise the form
                ' switches to an error state so the user can open the error details.
                If threadRunReport.IsBusy = False And bttnError.Visible = False Then
                    Me.Close()
                ElseIf bttnError.Visible = True Then 'Error state
                    progressBar1.Style = System.Windows.Forms.ProgressBarStyle.Blocks
                    progressBar1.Value = 100
                    lblProcessingReport.Visible = False
                    lblProcessingFile.Text = "Errors detected.  Press error button for details."
                    bttnCancel.Text = "Close"
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Replaces all four shared arrays with the caller's lists and resolves their variables with no
    ''' token. Setting Visible shows the form for the first time, which raises Load; because slot 0
    ''' is now filled, Load runs the list. Close is called afterwards, and the function always
    ''' returns True.
    ''' </summary>
    Public Function loadActionList(ByVal actList As Array, ByVal parmList As Array, ByVal setList As Array, ByVal authList As Array) As Boolean
        ActiveActionList = actList
        ActiveParameterList = parmList
        ActiveSettingsList = setList
        ActiveMultiDBAuthList = authList

        Selroro.Common.fileIO.replaceVariables(ActiveActionList, "")
        Selroro.Common.fileIO.replaceVariables_Parameters(ActiveParameterList, "")

        Me.Visible = True

        Me.Close()
        loadActionList = True
    End Function

    ''' <summary>
    ''' Runs actions from index startAt to the end. "View" actions run in order on the UI thread,
    ''' while the first e-mail, save or print action starts the worker and stops the loop. The loop
    ''' restarts at iRecordNumber + 1 when the worker finishes, or straight away through a recursive
    ''' call when a file is missing.
    ''' </summary>
    Public Sub processActionList(ByVal startAt)
        For i = CInt(startAt) To ActiveActionList.GetUpperBound(0)
            lblProcessingReport.Text = "Currently running action: " & ActiveActionList(i).DisplayName
            ' Shows a 1-based count, e.g. the entry with ID 2 in a five-entry list shows "3 / 5".
            lblItemsComplete.Text = (ActiveActionList(i).ID + 1).ToString & " / " & (ActiveActionList.GetUpperBound(0) + 1).ToString
            ' The ID, not the loop index, drives resumption and every later lookup, so each
            ' entry's ID must equal its position in the array.
            iRecordNumber = ActiveActionList(i).ID

            If ActiveActionList(i).FileType = "Crystal Report" Then
                Dim oFileExists As New System.IO.FileInfo(ActiveActionList(i).FileName)
                If oFileExists.Exists = True Then

                    ' "View" blocks in a modal viewer and the loop goes on; the other three
                    ' actions run on the worker, and the loop exits because the worker can run
                    ' only one job at a time.
                    Select Case ActiveActionList(i).Action
                        Case "View"
                            Dim oform As New ViewerForm(iRecordNumber, ActiveActionList, ActiveParameterList, ActiveSettingsList, ActiveMultiDBAuthList)
                            Me.Hide()
                            oform.ShowDialog()
                            Me.Show()
                        Case "E-mail"
                            Me.threadRunReport.RunWorkerAsync("E-mail")
                            Exit For
                        Case "Save"
                            Me.threadRunReport.RunWorkerAsync("Save")
                            Exit For
                        Case "Print"
                            Me.threadRunReport.RunWorkerAsync("Print")
                            Exit For
                    End Select

                Else
                    ' A missing file is logged and the rest of the list is run by a recursive
                    ' call; Exit For then keeps this loop from running those entries a second
                    ' time.
                    bttnError.Visible = True
                    ErrorForm.putError(ActiveActionList(i).FileName, "File not found.")
                    processActionList(iRecordNumber + 1)
                    Exit For
                End If
            ElseIf ActiveActionList(i).FileType = "Encrypted Report" Then
                Dim oFileExists As New System.IO.FileInfo(ActiveActionList(i).FileName)
                If oFileExists.Exists = True Then

                    Select Case ActiveActionList(i).Action
                        Case "View"
                            Dim oform As New ViewerForm(iRecordNumber, ActiveActionList, ActiveParameterList, ActiveSettingsList, ActiveMultiDBAuthList)
                            Me.Hide()
                            oform.ShowDialog()
                            Me.Show()
                        Case "E-mail"
                            Me.threadRunReport.RunWorkerAsync("E-mail")
                            Exit For
                        Case "Save"
                            Me.threadRunReport.RunWorkerAsync("Save")
                            Exit For
                        Case "Print"
                            Me.threadRunReport.RunWorkerAsync("Print")
                            Exit For
                    End Select

                Else
                    bttnError.Visible = True
                    ErrorForm.putError(ActiveActionList(i).FileName, "File not found.")
                    processActionList(iRecordNumber + 1)
                    Exit For
                End If
            Else
                ' Any other file type is opened through the shell with its associated program,
                ' without waiting; Dispose only releases the Process object.
                Dim proc As New Process
                Dim procstartinfo = New ProcessStartInfo(ActiveActionList(i).FileName)
                proc.StartInfo = procstartinfo
                proc.Start()
                proc.Dispose()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Runs on a worker thread; an exception thrown by runReport reaches the completion handler
    ''' through e.Error.
    ''' </summary>
    Private Sub threadRunReport_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles threadRunReport.DoWork
        Dim worker As System.ComponentModel.BackgroundWorker = CType(sender, System.ComponentModel.BackgroundWorker)
        e.Result = runReport(CStr(e.Argument), worker, e)
    End Sub

    ''' <summary>
    ''' Runs on the UI thread once the worker finishes, logs any failure against the current action,
    ''' and then resumes the list or closes the form.
    ''' </summary>
    Private Sub threadRunReport_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles threadRunReport.RunWorkerCompleted
        If e.Error IsNot Nothing Then
            bttnError.Visible = True
            ErrorForm.putError(ActiveActionList(iRecordNumber).FileName, e.Error.Message)
        End If
        ' If more entries follow, the walk continues; on the last entry the form closes only when
        ' no error was logged, so the user can still read the errors.
        If iRecordNumber <> ActiveActionList.GetUpperBound(0) Then
            processActionList(iRecordNumber + 1)
        ElseIf bttnError.Visible = False Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Loads the Crystal report for the entry at iRecordNumber and passes it to the e-mail, save or
    ''' print routine named by Action. It returns True whenever no exception is thrown, and an
    ''' unmatched Action only loads the report.
    ''' </summary>
    Public Function runReport(ByVal Action As String, ByVal worker As System.ComponentModel.BackgroundWorker, ByVal e As System.ComponentModel.DoWorkEventArgs) As Boolean

        Dim oReport As CrystalDecisions.CrystalReports.Engine.ReportDocument = Selroro.Common.crystalReportsFunctions.getCrystalReport(ActiveActionList, ActiveParameterList, ActiveMultiDBAuthList, iRecordNumber)

        Select Case Action
            Case "E-mail"
                Selroro.Common.crystalReportsFunctions.emailCrystalReport(oReport, ActiveActionList, iRecordNumber)

            Case "Save"
                Selroro.Common.crystalReportsFunctions.saveCrystalReport(oReport, ActiveActionList, iRecordNumber)

            Case "Print"
                Selroro.Common.crystalReportsFunctions.printCrystalReport(oReport, ActiveActionList, iRecordNumber)

        End Select

        runReport = True

    End Function

    Private Sub bttnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnCancel.Click
        ' The same Close is used after errors, when the button reads "Close".
        Me.Close()
    End Sub

    Private Sub bttnError_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnError.Click
        ' Shows the errors collected through ErrorForm.putError during this run.
        ErrorForm.ShowDialog()
    End Sub

End Class
