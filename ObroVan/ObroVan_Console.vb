' Runs a saved solution file without a user. Execute loads the file's actions, parameters,
' settings and database logins into the shared arrays and substitutes a token value. It stops if
' any action or setting needs interactive display. Otherwise processActionList walks the actions
' in order and obtains a report for each, which it e-mails, saves or prints. iRecordNumber holds
' the ID of the current action, and the getters return the same arrays the loader fills.
Imports Selroro.Common

Public Class ObroVan_Console
    ''' <summary>
    ''' A console is allocated only to show an error message and wait for a key. FreeConsole then
    ''' releases it.
    ''' </summary>
    Public Declare Function AllocConsole Lib "kernel32" () As Integer

    Public Declare Function FreeConsole Lib "kernel32" () As Integer

    Private iRecordNumber As Integer
    ''' <summary>
    ''' Each list starts as a one-element array whose only element is Nothing. Execute checks that
    ''' empty first slot to tell whether a solution is already loaded.
    ''' </summary>
    Private ActiveActionList(0) As actionList
    Private ActiveParameterList(0) As parameterList
    Private ActiveSettingsList(0) As settingsList
    Private ActiveViewerOptionList(0) As viewerOptionList
    Private ActiveEmailOptionList(0) As emailOptionList
    Private ActiveSaveOptionList(0) As saveOptionList
    Private ActivePrintOptionList(0) As printOptionList
    Private ActiveMultiDBAuthList(0) As MultiDbAuthentication

    Public Function getActionList() As Array
        Return ActiveActionList
    End Function

    Public Function getParameterList() As Array
        Return ActiveParameterList
    End Function

    Public Function getCurrentAction() As Integer
        Return iRecordNumber
    End Function

    Public Sub Execute(ByVal filename As String, ByVal replace_value As String)
        Dim blnKeepSavedData As Boolean = True

        ' The registry value replaces the default of True only when it is non-empty and the
        ' license is not the free one.
        If systemFunctions.RegValue("SOFTWARE\GarroZa\Logicity\", "ViewRptKeepSavedData") <> "" And licenseFunctions.getLicensedVersion() <> "Selroro (Free Version)" Then
            blnKeepSavedData = CBool(systemFunctions.RegValue("SOFTWARE\GarroZa\Logicity\", "ViewRptKeepSavedData"))
        End If

        ' If actions are already loaded, nothing happens. Otherwise at least one command-line
        ' argument besides the program path is required, and without one the process ends.
        If Not ActiveActionList(0) Is Nothing Then
        ElseIf System.Environment.GetCommandLineArgs().GetUpperBound(0) > 0 Then
            Dim tokenValue = ""
            ' The replacement token is applied only for non-free licenses. Otherwise an empty
            ' token is passed to both substitution calls.
            If replace_value <> "" Then
                If licenseFunctions.getLicensedVersion() <> "Selroro (Free Version)" Then
                    tokenValue = replace_value
                End If
            End If

            'Open Solution

            Try
                fileIO.readSolution(filename, ActiveActionList, ActiveParameterList, _
                                    ActiveSettingsList, ActiveMultiDBAuthList)
                fileIO.replaceVariables(ActiveActionList, tokenValue)
                fileIO.replaceVariables_Parameters(ActiveParameterList, tokenValue)

                Dim i As Integer
                ' A single View action anywhere aborts the whole run before any action is
                ' processed.
                For i = 0 To ActiveActionList.GetUpperBound(0)
                    If ActiveActionList(i).Action.Equals("View") Then
                        If Convert.ToBoolean(AllocConsole()) Then
                            System.Console.WriteLine("RRD contains View Action and it cannot be processed in the scheduling mode")
                            System.Console.ReadKey()
                            FreeConsole()
                        End If
                        Exit Sub
                    End If
                Next
                ' Any of the four workspace flags being set on any settings entry also aborts the
                ' run.
                For i = 0 To ActiveSettingsList.GetUpperBound(0)
                    If ActiveSettingsList(i).workspaceMode Or ActiveSettingsList(i).workspaceModeDetails Or _
                       ActiveSettingsList(i).workspaceModeLargeIcons Or ActiveSettingsList(i).workspaceModeSmallIcons Then
                        If Convert.ToBoolean(AllocConsole()) Then
                            System.Console.WriteLine("RRD is in workspace mode and it cannot be processed in the scheduling mode")
                            System.Console.ReadKey()
                            FreeConsole()
                        End If
                        Exit Sub
                    End If
                Next
            Catch ex As Exception
                ' An exception while reading or checking shows a message and then ends the
                ' process, so processActionList is never reached.
                If Convert.ToBoolean(AllocConsole()) Then
                    System.Console.WriteLine("Error has occurred while processing (reading the file)")
                    System.Console.ReadKey()
                    FreeConsole()
                End If
                End
            End Try

            processActionList(0)
        Else
            End
        End If
    End Sub

    ''' <summary>
    ''' startAt is an Object converted to the loop's Integer start. Each action's ID is stored in
    ''' iRecordNumber before the report lookup, because the helper calls receive that ID.
    ''' </summary>
    Public Sub processActionList(ByVal startAt As Object)
        Dim iCount As Integer
        For iCount = startAt To ActiveActionList.GetUpperBound(0)
            iRecordNumber = ActiveActionList(iCount).ID

            Dim fiRPT As New System.IO.FileInfo(ActiveActionList(iCount).FileName)
            Dim cryRpt As CrystalDecisions.CrystalReports.Engine.ReportDocument = _
            crystalReportsFunctions.getCrystalReport(ActiveActionList, ActiveParameterList, _
            ActiveMultiDBAuthList, iRecordNumber)
            ' Action values other than E-mail, Save or Print get a report but no output, and the
            ' loop moves on to the next action.
            Select Case ActiveActionList(iCount).Action
                Case "E-mail"
                    crystalReportsFunctions.emailCrystalReport(cryRpt, ActiveActionList, iRecordNumber)
                Case "Save"
                    crystalReportsFunctions.saveCrystalReport(cryRpt, ActiveActionList, iRecordNumber)
                Case "Print"
                    crystalReportsFunctions.printCrystalReport(cryRpt, ActiveActionList, iRecordNumber)
            End Select
        Next
    End Sub

End Class
