' Reads a Crystal Reports file to copy its main-report parameter definitions into the shared
' TempParameterList and to gather the distinct database names used by the report and its
' subreports. It also derives export and attachment file names from the chosen format and refills
' the parameter list boxes and database grid. All of this works on the form's shared arrays
' (TempActionList, TempParameterList, TempMultiDBAuthList and the option lists), keyed by
' iRecordNumber. getParameters and getMultiDb take a BackgroundWorker and its DoWorkEventArgs,
' while rebuildParameterList and rebuildMultiDBAuthList redraw the controls from the shared data.
Imports CrystalDecisions.CrystalReports.Engine
Imports Selroro.Common
Imports System.IO
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports Edanmo.TaskScheduler
Imports System.ComponentModel

Partial Public Class WizardForm
	Inherits System.Windows.Forms.Form

#Region "API Functions"

    ''' <summary>
    ''' Returns False, after showing a message, when the path is empty, the file is missing or the
    ''' report will not load. Otherwise it merges each main-report parameter into TempParameterList
    ''' and returns True, including when cancellation is pending. Names not yet stored for this
    ''' action are appended. Names already stored keep their Value but get fresh prompt text,
    ''' prompting type and multi-value flag from the report.
    ''' </summary>
    Public Function getParameters(ByVal reportFile As String, ByVal worker As BackgroundWorker, ByVal e As DoWorkEventArgs) As Boolean
        Dim i As Integer
        If TempActionList(iRecordNumber) Is Nothing Then
            ' Default entries for the current action slot and for slot 0 of each option list are
            ' created only when absent, so existing settings are never overwritten.
            TempActionList(iRecordNumber) = New actionList(iRecordNumber, "", "", "", True, False, "", "", "", "", False, False, "", TempViewerOptionList(0), TempEmailOptionList(0), TempSaveOptionList(0), TempPrintOptionList(0), False, "", "")
        End If
        If TempViewerOptionList(0) Is Nothing Then
            TempViewerOptionList(0) = New viewerOptionList(True, True, True, True, True, True, True, True, True, True, 1, True, True, True, True, False, False, 0)
        End If
        If TempEmailOptionList(0) Is Nothing Then
            TempEmailOptionList(0) = New emailOptionList("", "", "", "", "", "", "", "", 25, False, "", "", "", False, "", True, False)
        End If
        If TempSaveOptionList(0) Is Nothing Then
            TempSaveOptionList(0) = New saveOptionList("", "", "", "", True)
        End If
        If TempPrintOptionList(0) Is Nothing Then
            TempPrintOptionList(0) = New printOptionList("", "Portrait", True)
        End If
        ' An empty path is rejected here because constructing a FileInfo from an empty string
        ' throws.
        If reportFile = "" Then
            MsgBox("The path to the Crystal Reports file defined on the File Name tab is not accessible from this machine.  The parameters tab will not function correctly until this issue is resolved.", MsgBoxStyle.Exclamation)
            Return False
        End If

        Dim fiCrystalFileName As FileInfo = New FileInfo(reportFile)
        If Not fiCrystalFileName.Exists Then
            MsgBox("The path to the Crystal Reports file defined on the File Name tab is not accessible from this machine.  The parameters tab will not function correctly until this issue is resolved.", MsgBoxStyle.Exclamation)
            Return False
        End If
        Dim crpt As ReportDocument = New ReportDocument
        ' A report that fails to load stays not loaded, which the check below reports.
        Try
            ' Load errors are swallowed so that the IsLoaded check below decides the outcome with
            ' a single message.
            crpt.Load(reportFile)
        Catch ex As Exception
        End Try
        Try
            ' Only a file whose name ends in "tmp" and that sits directly in the system temp
            ' folder is deleted; the folder must match exactly. For example, with a temp path of
            ' C:\Temp\, C:\Temp\r1.tmp is deleted but C:\Temp\sub\r1.tmp is kept. Any delete
            ' failure is ignored.
            If reportFile.EndsWith("tmp") Then
                If Path.GetDirectoryName(reportFile) & "\" = System.IO.Path.GetTempPath() Then
                    File.Delete(reportFile)
                End If
            End If
        Catch ex As Exception
        End Try
        Try
            ' IsLoaded is read inside a Try so that an exception from the report object gets the
            ' same message as an unloaded report.
            If Not crpt.IsLoaded Then
                MsgBox("Unable to load the Crystal Report file.  The parameters tab will not function correctly until this issue is resolved.", MsgBoxStyle.Exclamation)
                Return False
            End If
        Catch ex As Exception
            MsgBox("Unable to load the Crystal Report file.  The parameters tab will not function correctly until this issue is resolved.", MsgBoxStyle.Exclamation)
            Return False
        End Try
        ' j is the index at which a new parameter is appended. It is recomputed for every
        ' main-report parameter from the current upper bound: with entries 0..2, j becomes 3. A
        ' Nothing slot 0 counts as an empty list, so j is 0 and slot 0 is filled.
        Dim j As Integer = 0
        For i = 0 To crpt.ParameterFields.Count - 1
            ' On cancellation the flag is set and the remaining iterations do nothing, but the
            ' loop still runs to the end.
            If worker.CancellationPending Then
                e.Cancel = True
            Else
                ' An empty ReportName marks a main-report parameter; parameters that belong to
                ' subreports are not copied.
                If crpt.ParameterFields(i).ReportName = "" Then
                    '  This is a parameter in the main report
                    If TempParameterList(0) IsNot Nothing Then
                        'there are parameters in the list
                        j = TempParameterList.GetUpperBound(0) + 1
                    Else
                        'there are no parameters in the list
                        j = 0
                    End If
                    ' k counts entries whose name and action ID both match; only whether it is
                    ' zero matters.
                    Dim k As Integer = 0
                    If TempParameterList(0) IsNot Nothing Then
                        For n As Integer = 0 To TempParameterList.GetUpperBound(0)
                            If TempParameterList(n).ParameterName = crpt.ParameterFields(i).Name And TempParameterList(n).actionID = TempActionList(iRecordNumber).ID Then
                                k += 1
                            End If
                        Next n
                    End If
                    If k = 0 Then
                        ' ReDim Preserve grows the array by one slot and keeps the existing
                        ' entries.
                        ReDim Preserve TempParameterList(j)
                        ' The new entry stores iRecordNumber as its action ID and starts with an
                        ' empty Value, so rebuildParameterList lists it as available.
                        TempParameterList(j) = New parameterList(iRecordNumber, crpt.ParameterFields(i).Name, crpt.ParameterFields(i).PromptText, crpt.ParameterFields(i).PromptingType, crpt.ParameterFields(i).EnableAllowMultipleValue, "")
                    Else
                        ' k is above zero, so getIndexFromName finds a match and does not return
                        ' -1.
                        With TempParameterList(getIndexFromName(crpt.ParameterFields(i).Name))
                            .ParameterPrompt = crpt.ParameterFields(i).PromptText
                            .ParameterType = crpt.ParameterFields(i).PromptingType
                            .ParameterMultiple = crpt.ParameterFields(i).EnableAllowMultipleValue
                        End With
                    End If
                End If
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' Loads the file named in txtFileName directly, without the existence checks that
    ''' getParameters makes, so load errors reach the caller. Returns the prompt of the last
    ''' parameter whose name matches, or "" when none matches.
    ''' </summary>
    Public Function getParameterPromptText(ByVal parameterName) As Object
        Dim i As Integer
        Dim crpt As ReportDocument = New ReportDocument
        Dim promptText As String = ""
        crpt.Load(txtFileName.Text)
        For i = 0 To crpt.ParameterFields.Count - 1
            If crpt.ParameterFields(i).Name = parameterName Then promptText = crpt.ParameterFields(i).PromptText
        Next
        Return promptText
    End Function

    ''' <summary>
    ''' Returns the shared array itself, so changes the caller makes to its elements show up in the
    ''' form's list.
    ''' </summary>
    Public Function getParameterList() As Array
        Return TempParameterList
    End Function

    ''' <summary>
    ''' Replaces the shared array with the caller's array and always returns 1.
    ''' </summary>
    Public Function putParameterList(ByVal parameterList As Array) As Integer
        TempParameterList = parameterList
        Return 1
    End Function

    ''' <summary>
    ''' Scans every entry and keeps the last one whose name and action ID match the current action.
    ''' Returns -1 when the list is empty (slot 0 is Nothing) or nothing matches.
    ''' </summary>
    Public Function getIndexFromName(ByVal parameterName) As Integer
        Dim i As Integer
        getIndexFromName = -1
        If TempParameterList(0) IsNot Nothing Then
            For i = 0 To TempParameterList.GetUpperBound(0)
                If TempParameterList(i).ParameterName = parameterName And TempParameterList(i).actionID = TempActionList(iRecordNumber).ID Then getIndexFromName = i
            Next
        End If
        Return getIndexFromName
    End Function

    ''' <summary>
    ''' Runs the same path, file and load checks as getParameters but reports failure by returning
    ''' an empty Collection. Otherwise it returns each distinct database name from the main report's
    ''' tables and then from every subreport's tables.
    ''' </summary>
    Public Function getMultiDb(ByVal reportFile As String, ByVal worker As BackgroundWorker, ByVal e As DoWorkEventArgs) As Collection
        Dim i, j As Integer
        If TempActionList(iRecordNumber) Is Nothing Then
            TempActionList(iRecordNumber) = New actionList(iRecordNumber, "", "", "", True, False, "", "", "", "", False, False, "", TempViewerOptionList(0), TempEmailOptionList(0), TempSaveOptionList(0), TempPrintOptionList(0), False, "", "")
        End If
        ' The result is assigned to the function name so that every early Return hands back the
        ' same, possibly empty, Collection.
        getMultiDb = New Collection
        If reportFile = "" Then
            MsgBox("The path to the Crystal Reports file defined on the File Name tab is not accessible from this machine.  The authentication tab will not function correctly until this issue is resolved.", MsgBoxStyle.Exclamation)
            Return getMultiDb
        End If

        Dim fiCrystalFileName As FileInfo = New FileInfo(reportFile)
        If Not fiCrystalFileName.Exists Then
            MsgBox("The path to the Crystal Reports file defined on the File Name tab is not accessible from this machine.  The authentication tab will not function correctly until this issue is resolved.", MsgBoxStyle.Exclamation)
            Return getMultiDb
        End If

        Dim crpt As ReportDocument = New ReportDocument
        ' A report that fails to load stays not loaded, which the check below reports.
        Try
            crpt.Load(reportFile)
        Catch ex As Exception
        End Try
        Try
            If reportFile.EndsWith("tmp") Then
                If Path.GetDirectoryName(reportFile) & "\" = System.IO.Path.GetTempPath() Then
                    File.Delete(reportFile)
                End If
            End If
        Catch ex As Exception
        End Try
        Try
            If Not crpt.IsLoaded Then
                MsgBox("Unable to load the Crystal Report file.  The authentication tab will not function correctly until this issue is resolved.", MsgBoxStyle.Exclamation)
                Return getMultiDb
            End If
        Catch ex As Exception
            MsgBox("Unable to load the Crystal Report file.  The authentication tab will not function correctly until this issue is resolved.", MsgBoxStyle.Exclamation)
            Return getMultiDb
        End Try

        For i = 0 To crpt.Database.Tables.Count - 1
            ' Each name is also used as its Collection key, so Contains skips repeats. Tables in
            ' Sales, Sales and HR give two entries: Sales, then HR.
            If Not getMultiDb.Contains(crpt.Database.Tables(i).LogOnInfo.ConnectionInfo.DatabaseName.ToString()) Then
                getMultiDb.Add(crpt.Database.Tables(i).LogOnInfo.ConnectionInfo.DatabaseName.ToString(), crpt.Database.Tables(i).LogOnInfo.ConnectionInfo.DatabaseName.ToString())
            End If
        Next

        For i = 0 To crpt.Subreports.Count - 1
            ' Subreport tables are read through each subreport's own ReportDocument, so databases
            ' used only by a subreport are listed too.
            Dim rdSubReport As ReportDocument = CType(crpt.Subreports(i), ReportDocument)
            For j = 0 To rdSubReport.Database.Tables.Count - 1
                If Not getMultiDb.Contains(rdSubReport.Database.Tables(j).LogOnInfo.ConnectionInfo.DatabaseName.ToString()) Then
                    getMultiDb.Add(rdSubReport.Database.Tables(j).LogOnInfo.ConnectionInfo.DatabaseName.ToString(), rdSubReport.Database.Tables(j).LogOnInfo.ConnectionInfo.DatabaseName.ToString())
                End If
            Next
        Next

        Return getMultiDb
    End Function

    ''' <summary>
    ''' Sets the save file name to the report's bare file name plus the extension for the chosen
    ''' format, dropping the directory. For example, C:\Reports\Sales.rpt with the PDF format gives
    ''' Sales.pdf. Unlisted formats get ".ext". Always returns True.
    ''' </summary>
    Public Function fillInSavePath()
        Select Case cmbSaveFormat.Text
            Case "Adobe Acrobat (PDF)"
                txtSaveFileName.Text = FileNameWithoutExtension(txtFileName.Text) & ".pdf"
            Case "Crystal Reports (RPT)"
                txtSaveFileName.Text = FileNameWithoutExtension(txtFileName.Text) & ".rpt"
            Case "HTML 3.2"
                txtSaveFileName.Text = FileNameWithoutExtension(txtFileName.Text) & ".html"
            Case "HTML 4.0"
                txtSaveFileName.Text = FileNameWithoutExtension(txtFileName.Text) & ".html"
            Case "Microsoft Excel 97-2000 (XLS)"
                txtSaveFileName.Text = FileNameWithoutExtension(txtFileName.Text) & ".xls"
            Case "Microsoft Excel 97-2000 - Data Only (XLS)"
                txtSaveFileName.Text = FileNameWithoutExtension(txtFileName.Text) & ".xls"
            Case "Microsoft Excel Workbook Data-Only (XLSX)"
                txtSaveFileName.Text = FileNameWithoutExtension(txtFileName.Text) & ".xlsx"
            Case "Microsoft Word (DOC)"
                txtSaveFileName.Text = FileNameWithoutExtension(txtFileName.Text) & ".doc"
            Case "Rich Text Format (RTF)"
                txtSaveFileName.Text = FileNameWithoutExtension(txtFileName.Text) & ".rtf"
            Case "Separated Values (CSV)"
                txtSaveFileName.Text = FileNameWithoutExtension(txtFileName.Text) & ".csv"
            Case "Tab Separated Text (TTX)"
                txtSaveFileName.Text = FileNameWithoutExtension(txtFileName.Text) & ".ttx"
            Case "Text (TXT)"
                txtSaveFileName.Text = FileNameWithoutExtension(txtFileName.Text) & ".txt"
            Case Else
                txtSaveFileName.Text = FileNameWithoutExtension(txtFileName.Text) & ".ext"
        End Select
        Return True
    End Function

    ''' <summary>
    ''' Builds the attachment name with the same format-to-extension mapping as fillInSavePath, but
    ''' from cmbEmailFormat into txtEmailFileName.
    ''' </summary>
    Public Function fillInEmailAttachmentPath()
        Select Case cmbEmailFormat.Text
            Case "Adobe Acrobat (PDF)"
                txtEmailFileName.Text = FileNameWithoutExtension(txtFileName.Text) & ".pdf"
            Case "Crystal Reports (RPT)"
                txtEmailFileName.Text = FileNameWithoutExtension(txtFileName.Text) & ".rpt"
            Case "HTML 3.2"
                txtEmailFileName.Text = FileNameWithoutExtension(txtFileName.Text) & ".html"
            Case "HTML 4.0"
                txtEmailFileName.Text = FileNameWithoutExtension(txtFileName.Text) & ".html"
            Case "Microsoft Excel 97-2000 (XLS)"
                txtEmailFileName.Text = FileNameWithoutExtension(txtFileName.Text) & ".xls"
            Case "Microsoft Excel 97-2000 - Data Only (XLS)"
                txtEmailFileName.Text = FileNameWithoutExtension(txtFileName.Text) & ".xls"
            Case "Microsoft Excel Workbook Data-Only (XLSX)"
                txtEmailFileName.Text = FileNameWithoutExtension(txtFileName.Text) & ".xlsx"
            Case "Microsoft Word (DOC)"
                txtEmailFileName.Text = FileNameWithoutExtension(txtFileName.Text) & ".doc"
            Case "Rich Text Format (RTF)"
                txtEmailFileName.Text = FileNameWithoutExtension(txtFileName.Text) & ".rtf"
            Case "Separated Values (CSV)"
                txtEmailFileName.Text = FileNameWithoutExtension(txtFileName.Text) & ".csv"
            Case "Tab Separated Text (TTX)"
                txtEmailFileName.Text = FileNameWithoutExtension(txtFileName.Text) & ".ttx"
            Case "Text (TXT)"
                txtEmailFileName.Text = FileNameWithoutExtension(txtFileName.Text) & ".txt"
            Case Else
                txtEmailFileName.Text = FileNameWithoutExtension(txtFileName.Text) & ".ext"
        End Select
        Return True
    End Function

    Public Function FileNameWithoutExtension(ByVal FullPath As String) As String
        Return System.IO.Path.GetFileNameWithoutExtension(FullPath)
    End Function
    ''' <summary>
    ''' Empties both list boxes, then shows each parameter whose action ID equals iRecordNumber.
    ''' Those with an empty Value go to the available list and the rest to the selected list.
    ''' Returns 1.
    ''' </summary>
    Public Function rebuildParameterList() As Integer
        Dim i As Integer

        lstAvailParameters.Items.Clear()

        lstSelectedParameters.Items.Clear()

        If TempParameterList(0) IsNot Nothing Then
            For i = 0 To TempParameterList.GetUpperBound(0)
                If TempParameterList(i).actionID = iRecordNumber Then
                    If TempParameterList(i).Value = "" Then
                        lstAvailParameters.Items.Add(TempParameterList(i).ParameterName)
                    Else
                        lstSelectedParameters.Items.Add(TempParameterList(i).ParameterName)
                    End If
                End If
            Next
        End If

        bttnNext.Focus()
        Return 1
    End Function

    ''' <summary>
    ''' Adds one grid row per database name, with column 0 holding the name and columns 1 and 2
    ''' holding the user and password, both blank at first. It then copies credentials from each
    ''' non-null TempMultiDBAuthList entry whose action ID and database name match a row. When
    ''' several entries match, the later one wins.
    ''' </summary>
    Public Function rebuildMultiDBAuthList(ByVal colDbNames As Collection) As Boolean
        Dim strDbName As String
        Dim i, j As Integer
        For Each strDbName In colDbNames
            grdMultiDb.Rows.Add(strDbName, "", "")
        Next

        For i = 0 To grdMultiDb.Rows.Count - 1
            For j = 0 To TempMultiDBAuthList.GetUpperBound(0)
                ' Nothing slots are skipped one by one here, unlike the parameter code, which
                ' treats a Nothing slot 0 as an empty list.
                If TempMultiDBAuthList(j) IsNot Nothing Then
                    If TempMultiDBAuthList(j).actionID = TempActionList(iRecordNumber).ID And grdMultiDb.Rows(i).Cells(0).Value = TempMultiDBAuthList(j).DatabaseName Then
                        grdMultiDb.Rows(i).Cells(1).Value = TempMultiDBAuthList(j).DatabaseUser
                        grdMultiDb.Rows(i).Cells(2).Value = TempMultiDBAuthList(j).DatabasePass
                    End If
                End If
            Next
        Next
        Return True
    End Function

#End Region

End Class
