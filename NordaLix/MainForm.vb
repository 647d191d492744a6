' Main editing window for a solution file: an ordered list of actions plus parameter, settings and
' multi-database credential arrays, with parameter and credential rows tied to actions through
' actionID. The file commands load or write all four arrays and track unsaved state through
' dataIsDirty and dataIsClean, which drive the Save controls and the window title. The list view
' mirrors ActiveActionList and is rebuilt after every change. Remove and move build new arrays,
' renumber IDs with AlignActionListIDs, then swap them in. Each toolbar button and its menu twin
' call one shared routine, and the toggles copy the clicked control's check onto its twin.
Imports System.Windows.Forms
Imports Selroro.Common

Public Class MainForm
    ''' <summary>
    ''' Stays Nothing until a file is read or newFile runs, and rebuildList calls GetUpperBound on
    ''' it, so it must be assigned before the list view is rebuilt.
    ''' </summary>
    Private ActiveActionList() As actionList
    ''' <summary>
    ''' Rows point at actions through actionID; Load fills slot 0 with a blank entry so the array is
    ''' never empty.
    ''' </summary>
    Private ActiveParameterList() As parameterList = New parameterList(0) {}
    ''' <summary>
    ''' Only element 0 is ever read or written: it holds the workspace mode flags, the Encrypted
    ''' flag and the Password for the whole solution.
    ''' </summary>
    Private ActiveSettingsList() As settingsList = New settingsList(0) {}
    ''' <summary>
    ''' Per-action database credentials, matched to actions by actionID in the same way as the
    ''' parameter rows.
    ''' </summary>
    Private ActiveMultiDBAuthList() As MultiDbAuthentication = New MultiDbAuthentication(0) {}
    ''' <summary>
    ''' Reused by rebuildList for each row; removeAction and the move routines declare a local of
    ''' the same name that hides this field.
    ''' </summary>
    Private listviewitem As ListViewItem
    Private currentFilePath As String
    ''' <summary>
    ''' Written by Load, dataIsDirty and dataIsClean; read by CheckUnsavedChanges and setFormTitle
    ''' to decide on the save prompt and the trailing asterisk.
    ''' </summary>
    Private unsavedChanges As Boolean

    ''' <summary>
    ''' The getters hand out the live arrays rather than copies, so a caller that edits an element
    ''' edits the form's data directly.
    ''' </summary>
    Public Function getActionList() As System.Array
        getActionList = ActiveActionList
    End Function

    Public Function getParameterList() As System.Array
        getParameterList = ActiveParameterList
    End Function

    Public Function getMultiDBAuthList() As System.Array
        getMultiDBAuthList = ActiveMultiDBAuthList
    End Function

    ''' <summary>
    ''' Only putActionList marks the solution dirty; the other put functions swap their array
    ''' without touching the Save controls or the title. Every put returns 1.
    ''' </summary>
    Public Function putActionList(ByVal actionList As System.Array) As Integer
        ActiveActionList = actionList
        dataIsDirty()
        putActionList = 1
    End Function

    Public Function putParameterList(ByVal parameterList As System.Array) As Integer
        ActiveParameterList = parameterList
        putParameterList = 1
    End Function

    Public Function putSettingsList(ByVal settingsList As System.Array) As Integer
        ActiveSettingsList = settingsList
        putSettingsList = 1
    End Function

    Public Function putMultiDBAuthList(ByVal authList As System.Array) As Integer
        ActiveMultiDBAuthList = authList
        putMultiDBAuthList = 1
    End Function

    Public Function getSelectedItemCount() As Integer
        getSelectedItemCount = listView1.SelectedItems.Count
    End Function

    Public Function getTotalItemCount() As Integer
        getTotalItemCount = listView1.Items.Count
    End Function

    ''' <summary>
    ''' Untyped, so it returns the ListView's selected-item collection as Object; removeAction and
    ''' the move routines iterate it late-bound and read each item's Index.
    ''' </summary>
    Public Function getSelectedItems()
        getSelectedItems = listView1.SelectedItems
    End Function

    Public Function getCurrentFilePath() As String
        getCurrentFilePath = currentFilePath
    End Function

    Public Function getSelroroExecutable() As String
        ' The path is wrapped in double quotes so a startup folder containing spaces survives on a
        ' command line.
        getSelroroExecutable = """" + System.IO.Path.Combine(Application.StartupPath(), "Selroro Desktop.exe ") + """"
    End Function

    Public Function getCurrentCommandLine() As String
        ' Built from currentFilePath, so an unsaved solution gives --quiet followed by an empty
        ' quoted string.
        getCurrentCommandLine = "--quiet """ + currentFilePath + """"
    End Function

    ''' <summary>
    ''' Clears the view and adds one row per non-Nothing action in array order. Because Nothing
    ''' slots are skipped, a list view index equals the array index only while no Nothing entry
    ''' precedes it, and removeAction and the move routines rely on that match.
    ''' </summary>
    Public Sub rebuildList()
        Dim row As Integer

        listView1.Items.Clear()

        For row = 0 To ActiveActionList.GetUpperBound(0)
            If Not ActiveActionList(row) Is Nothing Then
                listviewitem = New ListViewItem(ActiveActionList(row).DisplayName)
                listviewitem.SubItems.Add(ActiveActionList(row).FileName)
                ' File type Custom takes priority over the action; an action matching none of the
                ' four names leaves ImageIndex at its default, so the row shows no icon.
                If ActiveActionList(row).FileType = "Custom" Then
                    listviewitem.ImageIndex = 4
                ElseIf ActiveActionList(row).Action = "View" Then
                    listviewitem.ImageIndex = 0
                ElseIf ActiveActionList(row).Action = "Print" Then
                    listviewitem.ImageIndex = 1
                ElseIf ActiveActionList(row).Action = "E-mail" Then
                    listviewitem.ImageIndex = 2
                ElseIf ActiveActionList(row).Action = "Save" Then
                    listviewitem.ImageIndex = 3
                End If
                listView1.Items.Add(listviewitem)
            End If
        Next row

        Me.autofitColumns()
    End Sub

    Public Sub autofitColumns()
        Dim columnHeader As ColumnHeader
        For Each columnHeader In listView1.Columns
            ' -2 is the ListView autosize width; Load, rebuildList and Resize all reapply it so
            ' the columns follow content and window size.
            columnHeader.Width = -2
        Next columnHeader
    End Sub

    Private Sub MainForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Cancel at the save prompt keeps the window open.
        e.Cancel = Not CheckUnsavedChanges()
    End Sub

    Private Sub MainForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Releases the form's resources once the close has gone through, which only happens after
        ' FormClosing did not cancel.
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Seeds the lists, builds the two detail columns and switches off the pro-only controls for
    ''' the free license, then, when a path is passed on the command line, opens it with the same
    ''' steps as openFile.
    ''' </summary>
    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim columnHeader As ColumnHeader
        Dim file As String

        'Check registration.
        If licenseFunctions.getLicensedVersion = "Selroro (Free Version)" Then
            bttnSetPassword.Enabled = False
            menuItemEditSetPassword.Enabled = False
            bttnEncrypt.Enabled = False
            menuItemEditEncrypt.Enabled = False
            WorkspaceModeDropDownButton.Enabled = False
            menuItemEditWorkspaceMode.Enabled = False
            ToolStripSeparatorProFeatures.Enabled = False
        End If

        listView1.View = View.Details
        listView1.SmallImageList = imageList1

        columnHeader = New ColumnHeader()
        columnHeader.Text = "Display Name"
        listView1.Columns.Add(columnHeader)

        columnHeader = New ColumnHeader()
        columnHeader.Text = "File Name"
        listView1.Columns.Add(columnHeader)

        Me.autofitColumns()

        currentFilePath = ""

        ' Slot 0 of each list is filled so guiCheckSettings, setPassword, encryptRRD and
        ' setWorkspaceMode can read ActiveSettingsList(0) before any file is opened.
        ActiveParameterList(0) = New parameterList(0, "", "", "", False, "")
        ActiveSettingsList(0) = New settingsList(False, False, False, False, False, "")
        ActiveMultiDBAuthList(0) = New MultiDbAuthentication(0, "", "", "")

        'Read passed command line argument if any.
        Dim args As String() = Environment.GetCommandLineArgs()
        ' args(0) is the program path, so an upper bound above 0 means at least one argument was
        ' passed; only args(1) is used.
        If args.GetUpperBound(0) > 0 Then
            file = args(1)
            Try
                readSolution(file, ActiveActionList, ActiveParameterList, ActiveSettingsList, ActiveMultiDBAuthList)
            Catch ex As Exception
                ' A wrong password surfaces as a padding failure from .NET symmetric decryption,
                ' so only that message becomes "Invalid password."
                If ex.Message = "Padding is invalid and cannot be removed." Then
                    MsgBox("Invalid password.", MsgBoxStyle.Critical)
                Else
                    MsgBox("Unable to open solution file.  " & ex.Message, MsgBoxStyle.Critical)
                End If
                ' Leaving here skips the control enabling below and leaves currentFilePath empty,
                ' so the window stays as an untitled session.
                Exit Sub
            End Try
            ' Unlike openFile, this path has no scan for Encrypted Report actions before the list
            ' is rebuilt.
            rebuildList()
            currentFilePath = file
            dataIsClean()
            bttnSaveAs.Enabled = True
            menuItemFileSaveAs.Enabled = True
            listView1.Enabled = True
            bttnAddAction.Enabled = True
            menuItemEditAddAction.Enabled = True
            WorkspaceModeDropDownButton.Enabled = True
            menuItemEditWorkspaceMode.Enabled = True
            bttnSetPassword.Enabled = True
            menuItemEditSetPassword.Enabled = True
            bttnEncrypt.Enabled = True
            menuItemEditEncrypt.Enabled = True
            bttnEditAction.Enabled = False
            menuItemEditEditAction.Enabled = False
            bttnRemoveAction.Enabled = False
            menuItemEditRemoveAction.Enabled = False
            bttnSchedule.Enabled = True
            menuItemEditSchedule.Enabled = True
            bttnExecuteRRD.Enabled = True
            menuItemFileExecute.Enabled = True
            ' Runs after the blanket enabling above so it can disable whichever of Set Password or
            ' Encrypt conflicts with the loaded settings.
            guiCheckSettings()

            currentFilePath = file
            unsavedChanges = False
        End If

    End Sub

    Private Sub MainForm_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        Me.autofitColumns()
    End Sub

    ''' <summary>
    ''' Pushes ActiveSettingsList(0) onto the controls. The first true mode flag, checked in the
    ''' order details, large icons, small icons, gets its button and menu checked; checks are only
    ''' set, never cleared here. If both Encrypted and a non-empty Password are present, the
    ''' Password block runs last: Set Password ends checked, Encrypt unchecked, and both are
    ''' disabled.
    ''' </summary>
    Private Sub guiCheckSettings()

        If ActiveSettingsList(0).workspaceModeDetails = True Then
            bttnWorkspaceModeDetails.Checked = True
            menuItemEditWorkspaceModeDetails.Checked = True
        ElseIf ActiveSettingsList(0).workspaceModeLargeIcons = True Then
            bttnWorkspaceModeLargeIcons.Checked = True
            menuItemEditWorkspaceModeLargeIcons.Checked = True
        ElseIf ActiveSettingsList(0).workspaceModeSmallIcons = True Then
            bttnWorkspaceModeSmallIcons.Checked = True
            menuItemEditWorkspaceModeSmallIcons.Checked = True
        End If

        If ActiveSettingsList(0).Encrypted = True Then
            bttnEncrypt.Checked = True
            menuItemEditEncrypt.Checked = True
            bttnSetPassword.Checked = False
            menuItemEditSetPassword.Checked = False
            bttnSetPassword.Enabled = False
            menuItemEditSetPassword.Enabled = False
        Else
            bttnEncrypt.Checked = False
            menuItemEditEncrypt.Checked = False
        End If

        If ActiveSettingsList(0).Password <> "" Then
            bttnSetPassword.Checked = True
            menuItemEditSetPassword.Checked = True
            bttnEncrypt.Checked = False
            menuItemEditEncrypt.Checked = False
            bttnEncrypt.Enabled = False
            menuItemEditEncrypt.Enabled = False
        Else
            bttnSetPassword.Checked = False
            menuItemEditSetPassword.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Opens the same WizardForm instance as editAction, and only when a row is selected.
    ''' </summary>
    Private Sub listView1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles listView1.MouseDoubleClick
        If listView1.SelectedItems.Count > 0 Then
            WizardForm.Show()
        End If
    End Sub

    ''' <summary>
    ''' Reads only the first selected item. Example with three rows: index 0 disables Move Up, index
    ''' 2 disables Move Down, index 1 enables both; with a single row both stay off.
    ''' </summary>
    Private Sub listView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listView1.SelectedIndexChanged
        If listView1.SelectedItems.Count > 0 Then
            bttnRemoveAction.Enabled = True
            menuItemEditRemoveAction.Enabled = True
            bttnEditAction.Enabled = True
            menuItemEditEditAction.Enabled = True
            bttnExecuteRRD.Enabled = True
            menuItemFileExecute.Enabled = True

            If listView1.SelectedItems(0).Index = 0 Then
                bttnMoveUp.Enabled = False
                menuItemEditMoveUp.Enabled = False
            Else
                bttnMoveUp.Enabled = True
                menuItemEditMoveUp.Enabled = True
            End If

            If listView1.SelectedItems(0).Index = listView1.Items.Count - 1 Then
                bttnMoveDown.Enabled = False
                menuItemEditMoveDown.Enabled = False
            Else
                bttnMoveDown.Enabled = True
                menuItemEditMoveDown.Enabled = True
            End If
        Else
            bttnRemoveAction.Enabled = False
            menuItemEditRemoveAction.Enabled = False
            bttnEditAction.Enabled = False
            menuItemEditEditAction.Enabled = False
            bttnMoveUp.Enabled = False
            menuItemEditMoveUp.Enabled = False
            bttnMoveDown.Enabled = False
            menuItemEditMoveDown.Enabled = False
            bttnExecuteRRD.Enabled = False
            menuItemFileExecute.Enabled = False
        End If
    End Sub

    Private Sub setFormTitle()

        Dim fileStatus As String = ""
        Dim filePath As String

        ' Example: an unsaved new solution shows "NordaLix - [Untitled]*".
        If currentFilePath = "" Then
            filePath = "[Untitled]"
        Else
            filePath = currentFilePath
        End If

        If unsavedChanges = True Then
            fileStatus = "*"
        End If

        Me.Text = "NordaLix - " + filePath + fileStatus
    End Sub

    ''' <summary>
    ''' dataIsDirty and dataIsClean keep unsavedChanges, the Save controls and the title in step, so
    ''' changes to the flag should go through them.
    ''' </summary>
    Private Sub dataIsDirty()
        unsavedChanges = True
        bttnSave.Enabled = True
        menuItemFileSave.Enabled = True
        setFormTitle()
    End Sub

    Private Sub dataIsClean()
        unsavedChanges = False
        bttnSave.Enabled = False
        menuItemFileSave.Enabled = False
        setFormTitle()
    End Sub

    ''' <summary>
    ''' Replaces only the action and parameter arrays with single empty slots; ActiveSettingsList
    ''' and ActiveMultiDBAuthList keep their current contents.
    ''' </summary>
    Private Sub newFile()

        Dim tempAction(0) As actionList
        Dim tempParam(0) As parameterList
        If Not CheckUnsavedChanges() Then Exit Sub
        ' putActionList marks the data dirty, so dataIsClean must run after it or the new solution
        ' would open flagged as changed.
        putActionList(tempAction)
        putParameterList(tempParam)
        rebuildList()
        currentFilePath = ""
        dataIsClean()
        listView1.Enabled = True
        bttnAddAction.Enabled = True
        menuItemEditAddAction.Enabled = True
        WorkspaceModeDropDownButton.Enabled = True
        menuItemEditWorkspaceMode.Enabled = True
        bttnSetPassword.Enabled = True
        menuItemEditSetPassword.Enabled = True
        bttnEncrypt.Enabled = True
        menuItemEditEncrypt.Enabled = True
        bttnSaveAs.Enabled = True
        menuItemFileSaveAs.Enabled = True
        bttnEditAction.Enabled = False
        menuItemEditEditAction.Enabled = False
        bttnRemoveAction.Enabled = False
        menuItemEditRemoveAction.Enabled = False
        bttnExecuteRRD.Enabled = True
        menuItemFileExecute.Enabled = True
        ' Schedule stays off while currentFilePath is empty; saveFile and saveFileAs switch it
        ' back on.
        bttnSchedule.Enabled = False
        menuItemEditSchedule.Enabled = False
    End Sub

    ''' <summary>
    ''' Cancelling the save prompt or the file dialog returns before anything is read, leaving the
    ''' current solution in place.
    ''' </summary>
    Private Sub openFile()

        Dim openFileDialog As OpenFileDialog
        Dim row As Integer

        If Not CheckUnsavedChanges() Then Exit Sub

        openFileDialog = New OpenFileDialog
        openFileDialog.Filter = "RRD Files|*.rrd"

        If openFileDialog.ShowDialog() = DialogResult.OK Then
            Try
                readSolution(openFileDialog.FileName, ActiveActionList, ActiveParameterList, ActiveSettingsList, ActiveMultiDBAuthList)
            Catch ex As Exception
                If ex.Message = "Padding is invalid and cannot be removed." Then
                    MsgBox("Invalid password.", MsgBoxStyle.Critical)
                Else
                    MsgBox("Unable to open solution file.  " & ex.Message, MsgBoxStyle.Critical)
                End If
                Exit Sub
            End Try

            ' On the free license the first action whose file type is Encrypted Report stops the
            ' open, before the list view, path or controls are updated.
            If licenseFunctions.getLicensedVersion = "Selroro (Free Version)" Then
                For row = 0 To ActiveActionList.GetUpperBound(0)
                    If Not ActiveActionList(row) Is Nothing Then
                        If ActiveActionList(row).FileType = "Encrypted Report" Then
                            MsgBox("This solution file contains Encrypted Reports which are only supported by Selroro Pro or greater. Please check your registration and try again.", MsgBoxStyle.Exclamation)
                            Exit Sub
                        End If
                    End If
                Next row
            End If

            rebuildList()
            ' The path is set before dataIsClean so the title it builds shows the newly opened
            ' file.
            currentFilePath = openFileDialog.FileName
            dataIsClean()
            bttnSaveAs.Enabled = True
            menuItemFileSaveAs.Enabled = True
            listView1.Enabled = True
            bttnAddAction.Enabled = True
            menuItemEditAddAction.Enabled = True
            WorkspaceModeDropDownButton.Enabled = True
            menuItemEditWorkspaceMode.Enabled = True
            bttnSetPassword.Enabled = True
            menuItemEditSetPassword.Enabled = True
            bttnEncrypt.Enabled = True
            menuItemEditEncrypt.Enabled = True
            bttnEditAction.Enabled = False
            menuItemEditEditAction.Enabled = False
            bttnRemoveAction.Enabled = False
            menuItemEditRemoveAction.Enabled = False
            bttnSchedule.Enabled = True
            menuItemEditSchedule.Enabled = True
            bttnExecuteRRD.Enabled = True
            menuItemFileExecute.Enabled = True
            guiCheckSettings()
        End If

    End Sub

    ''' <summary>
    ''' False when the user cancels at the prompt, so the caller stops.
    ''' </summary>
    Private Function CheckUnsavedChanges() As Boolean
        ' Yes runs saveFile and then returns True whether or not a Save dialog was confirmed; No
        ' discards; only Cancel returns False.
        If unsavedChanges = True Then
            Select Case MsgBox("The solution file has changed.  Do you want to save the changes?", MsgBoxStyle.YesNoCancel)
                Case MsgBoxResult.Yes
                    saveFile()
                Case MsgBoxResult.No
                    'Do nothing.
                Case MsgBoxResult.Cancel
                    Return False
            End Select
        End If
        Return True
    End Function

    ''' <summary>
    ''' With no path yet it falls back to a Save dialog; cancelling it leaves the path and the dirty
    ''' state as they were. Schedule is enabled after either branch, including a cancel.
    ''' </summary>
    Private Sub saveFile()
        Dim saveFileDialog As SaveFileDialog

        If currentFilePath = "" Then
            saveFileDialog = New SaveFileDialog
            saveFileDialog.Filter = "RRD Files|*.rrd"
            If saveFileDialog.ShowDialog = DialogResult.OK Then
                writeSolutionV1(ActiveActionList, ActiveParameterList, ActiveSettingsList, ActiveMultiDBAuthList, saveFileDialog.FileName)
                currentFilePath = saveFileDialog.FileName
                dataIsClean()
            End If
        Else
            writeSolutionV1(ActiveActionList, ActiveParameterList, ActiveSettingsList, ActiveMultiDBAuthList, currentFilePath)
            dataIsClean()
        End If

        bttnSchedule.Enabled = True
        menuItemEditSchedule.Enabled = True
    End Sub

    ''' <summary>
    ''' Always asks for a name; on OK the solution's current path moves to the new file.
    ''' </summary>
    Private Sub saveFileAs()
        Dim saveFileDialog As SaveFileDialog

        saveFileDialog = New SaveFileDialog
        saveFileDialog.Filter = "RRD Files|*.rrd"

        If saveFileDialog.ShowDialog = DialogResult.OK Then
            writeSolutionV1(ActiveActionList, ActiveParameterList, ActiveSettingsList, ActiveMultiDBAuthList, saveFileDialog.FileName)
            currentFilePath = saveFileDialog.FileName
            dataIsClean()
        End If

        bttnSchedule.Enabled = True
        menuItemEditSchedule.Enabled = True
    End Sub

    Private Sub addAction()
        If listView1.SelectedItems.Count > 0 Then
            ' Clearing the selection means getSelectedItemCount returns 0 while the wizard is open
            ' for a new action, whereas editAction opens it with a row still selected.
            listView1.SelectedItems.Clear()
        End If
        WizardForm.Show()
    End Sub

    ''' <summary>
    ''' Rebuilds every array without the selected action, keeps only the parameter and credential
    ''' rows whose actionID still belongs to a remaining action, renumbers the IDs, then stores all
    ''' three arrays.
    ''' </summary>
    Private Sub removeAction()
        Dim row As Integer
        Dim col As Integer
        Dim count As Integer
        Dim listviewitem As Object
        Dim tempActionList(0) As actionList
        Dim newActionListCounter As Integer = 0
        Dim tempParameterList(0) As parameterList
        Dim newParameterListCounter As Integer = 0
        Dim tempMultiDBAuthList() As MultiDbAuthentication
        Dim newMultiDBAuthListCounter As Integer = 0

        'Copy ActiveActionList excluding removed items into a temp array.
        For row = 0 To ActiveActionList.GetUpperBound(0)
            For Each listviewitem In getSelectedItems()
                If row <> listviewitem.Index Then

                    ReDim Preserve tempActionList(newActionListCounter)
                    tempActionList(newActionListCounter) = ActiveActionList(row)
                    newActionListCounter += 1

                End If
            Next listviewitem
        Next row

        'Copy corresponding ActiveParameterList elements into a temp array.
        If ActiveParameterList(0) IsNot Nothing And tempActionList(0) IsNot Nothing Then
            For row = 0 To ActiveParameterList.GetUpperBound(0)
                'Iterate through the temp actionlist to see if the corresponding parameter is required.
                count = 0
                For col = 0 To tempActionList.GetUpperBound(0)
                    If ActiveParameterList(row).actionID = tempActionList(col).ID Then
                        count += 1
                    End If
                Next col
                If count > 0 Then
                    ReDim Preserve tempParameterList(newParameterListCounter)
                    tempParameterList(newParameterListCounter) = ActiveParameterList(row)
                    newParameterListCounter += 1
                End If
            Next row
        End If

        'Copy corresponding ActiveMultiDBAuthList elements into a temp array.
        ReDim tempMultiDBAuthList(0)
        newMultiDBAuthListCounter = 0
        For row = 0 To ActiveMultiDBAuthList.GetUpperBound(0)
            For col = 0 To tempActionList.GetUpperBound(0)
                If Not ActiveMultiDBAuthList(row) Is Nothing AndAlso _
                Not tempActionList(col) Is Nothing AndAlso _
                ActiveMultiDBAuthList(row).actionID = tempActionList(col).ID Then
                    If newMultiDBAuthListCounter > 0 Then
                        ReDim Preserve tempMultiDBAuthList(tempMultiDBAuthList.GetUpperBound(0) + 1)
                    End If
                    tempMultiDBAuthList(tempMultiDBAuthList.GetUpperBound(0)) = _
                    New MultiDbAuthentication( _
                    ActiveMultiDBAuthList(row).actionID, _
                    ActiveMultiDBAuthList(row).DatabaseName, _
                    ActiveMultiDBAuthList(row).DatabaseUser, _
                    ActiveMultiDBAuthList(row).DatabasePass)
                    newMultiDBAuthListCounter += 1
                End If
            Next col
        Next row

        ' Renumbering runs on the temporary arrays before they replace the live ones, so parameter
        ' and credential rows move to the new IDs together with their actions.
        AlignActionListIDs(tempActionList, tempParameterList, tempMultiDBAuthList)
        putActionList(tempActionList)
        putParameterList(tempParameterList)
        putMultiDBAuthList(tempMultiDBAuthList)
        rebuildList()

        bttnEditAction.Enabled = False
        menuItemEditEditAction.Enabled = False
        bttnRemoveAction.Enabled = False
        menuItemEditRemoveAction.Enabled = False
        bttnMoveDown.Enabled = False
        menuItemEditMoveDown.Enabled = False
        bttnMoveUp.Enabled = False
        menuItemEditMoveUp.Enabled = False
    End Sub

    ''' <summary>
    ''' Sets each action's ID to its array index and remaps parameter and credential actionIDs from
    ''' old to new. Omitted lists default to the form's live arrays through the getters. A Nothing
    ''' array or Nothing first action returns with nothing changed.
    ''' </summary>
    Private Sub AlignActionListIDs(ByRef ActionList1() As actionList, Optional ByRef ParameterList1() As parameterList = Nothing, Optional ByRef MultiDBAuthList() As MultiDbAuthentication = Nothing)

        Dim newID As Integer
        Dim oldID As Integer
        Dim row As Integer

        Try
            If ActionList1 Is Nothing Then
                Exit Sub
            End If

            If ActionList1(0) Is Nothing Then
                Exit Sub
            End If

            If ParameterList1 Is Nothing Then
                ParameterList1 = getParameterList()
            End If

            If MultiDBAuthList Is Nothing Then
                MultiDBAuthList = getMultiDBAuthList()
            End If

            ' The new IDs are gathered in maps and applied after the loop. Example: actions with
            ' old IDs 1 and 0 in that order. Applied at once, a parameter with actionID 1 would
            ' become 0 for the first action, then match the second action's old ID 0 and become 1.
            Dim newParameterMap(ParameterList1.GetUpperBound(0)) As Integer
            Dim newDBAuthMap(MultiDBAuthList.GetUpperBound(0)) As Integer

            For newID = 0 To ActionList1.GetUpperBound(0)
                If Not ActionList1(newID) Is Nothing Then
                    oldID = ActionList1(newID).ID
                    ActionList1(newID).ID = newID
                    For row = 0 To ParameterList1.GetUpperBound(0)
                        If Not ParameterList1(row) Is Nothing Then
                            If ParameterList1(row).actionID = oldID Then
                                newParameterMap(row) = newID
                            End If
                        End If
                    Next row
                    For row = 0 To MultiDBAuthList.GetUpperBound(0)
                        If Not MultiDBAuthList(row) Is Nothing Then
                            If MultiDBAuthList(row).actionID = oldID Then
                                newDBAuthMap(row) = newID
                            End If
                        End If
                    Next row
                End If
            Next newID

            ' A row that matched no action keeps its map default, so its actionID becomes 0.
            For row = 0 To ParameterList1.GetUpperBound(0)
                If Not ParameterList1(row) Is Nothing Then
                    ParameterList1(row).actionID = newParameterMap(row)
                End If
            Next row

            For row = 0 To MultiDBAuthList.GetUpperBound(0)
                If Not MultiDBAuthList(row) Is Nothing Then
                    MultiDBAuthList(row).actionID = newDBAuthMap(row)
                End If
            Next row

        Catch ex As Exception
            'Ignore errors.
        End Try

    End Sub

    ''' <summary>
    ''' Copies the actions in order, and at the row just above the selection writes the selected
    ''' action first and that row second. Example: three actions with index 2 selected gives a0, a2,
    ''' a1. Adding 1 to row inside the loop skips the element already placed.
    ''' </summary>
    Private Sub moveActionUp()
        Dim row As Integer
        Dim listviewitem As Object
        Dim tempActionList(0) As actionList
        Dim newActionListCounter As Integer = 0

        'Swap the selected action and the immediately preceding action in a temp array.
        For row = 0 To ActiveActionList.GetUpperBound(0)
            For Each listviewitem In getSelectedItems()
                If row <> listviewitem.Index - 1 Then
                    ReDim Preserve tempActionList(newActionListCounter)
                    tempActionList(newActionListCounter) = ActiveActionList(row)
                    newActionListCounter += 1
                Else
                    ReDim Preserve tempActionList(newActionListCounter)
                    tempActionList(newActionListCounter) = ActiveActionList(row + 1)
                    newActionListCounter += 1
                    ReDim Preserve tempActionList(newActionListCounter)
                    tempActionList(newActionListCounter) = ActiveActionList(row)
                    newActionListCounter += 1
                    row += 1
                End If
            Next listviewitem
        Next row

        ' With only the action list passed, the live parameter and credential arrays are
        ' renumbered in place so their rows follow the moved actions.
        AlignActionListIDs(tempActionList)
        putActionList(tempActionList)
        rebuildList()

        ' The rebuilt list has no selection, so every selection-dependent control is switched off.
        bttnRemoveAction.Enabled = False
        menuItemEditRemoveAction.Enabled = False
        bttnEditAction.Enabled = False
        menuItemEditEditAction.Enabled = False
        bttnMoveUp.Enabled = False
        menuItemEditMoveUp.Enabled = False
        bttnMoveDown.Enabled = False
        menuItemEditMoveDown.Enabled = False
    End Sub

    ''' <summary>
    ''' Mirror of moveActionUp: at the selected row it writes the next action first, then the
    ''' selected one. Example: three actions with index 0 selected gives a1, a0, a2.
    ''' </summary>
    Private Sub moveActionDown()
        Dim row As Integer
        Dim listviewitem As Object
        Dim tempActionList(0) As actionList
        Dim newActionListCounter As Integer = 0

        'Swap the selected action and the immediately succeeding action in a temp array.
        For row = 0 To ActiveActionList.GetUpperBound(0)
            For Each listviewitem In getSelectedItems()
                If row <> listviewitem.Index Then
                    ReDim Preserve tempActionList(newActionListCounter)
                    tempActionList(newActionListCounter) = ActiveActionList(row)
                    newActionListCounter += 1
                Else
                    ReDim Preserve tempActionList(newActionListCounter)
                    tempActionList(newActionListCounter) = ActiveActionList(row + 1)
                    newActionListCounter += 1
                    ReDim Preserve tempActionList(newActionListCounter)
                    tempActionList(newActionListCounter) = ActiveActionList(row)
                    newActionListCounter += 1
                    row += 1
                End If
            Next listviewitem
        Next row

        AlignActionListIDs(tempActionList)
        putActionList(tempActionList)
        rebuildList()

        bttnRemoveAction.Enabled = False
        menuItemEditRemoveAction.Enabled = False
        bttnEditAction.Enabled = False
        menuItemEditEditAction.Enabled = False
        bttnMoveUp.Enabled = False
        menuItemEditMoveUp.Enabled = False
        bttnMoveDown.Enabled = False
        menuItemEditMoveDown.Enabled = False
    End Sub

    ''' <summary>
    ''' Copies of all four arrays go to a new ObroVan.ProgressForm through loadActionList; the
    ''' editor's arrays are not passed.
    ''' </summary>
    Private Sub executeRRD()
        Dim runForm As ObroVan.ProgressForm
        Dim tempActionList() As actionList
        Dim tempParamList() As parameterList = New parameterList(0) {}
        Dim tempSettingList() As settingsList = New settingsList(0) {}
        Dim tempMultiDBAuthList() As MultiDbAuthentication

        runForm = New ObroVan.ProgressForm
        tempMultiDBAuthList = New MultiDbAuthentication(0) {}
        'deep copy is needed to keep original reference intact
        tempActionList = DeepCopy(Me.ActiveActionList)
        tempParamList = DeepCopy(Me.ActiveParameterList)
        tempSettingList = DeepCopy(Me.ActiveSettingsList)
        tempMultiDBAuthList = DeepCopy(Me.ActiveMultiDBAuthList)
        runForm.loadActionList(tempActionList, tempParamList, tempSettingList, tempMultiDBAuthList)
    End Sub

    Private Sub editAction()
        If listView1.SelectedItems.Count > 0 Then
            WizardForm.Show()
        End If
    End Sub

    ''' <summary>
    ''' A caller of Menu makes the menu item the source of the check and anything else makes the
    ''' button the source. Checking clears Encrypted, disables Encrypt and stores the result of
    ''' Crypt.GetPassword(True); unchecking clears the password and re-enables Encrypt. Either way
    ''' the solution becomes dirty.
    ''' </summary>
    Private Sub setPassword(ByVal caller As Object)
        If licenseFunctions.getLicensedVersion <> "Selroro (Free Version)" Then
            If caller = "Menu" Then
                bttnSetPassword.Checked = menuItemEditSetPassword.Checked
            Else
                menuItemEditSetPassword.Checked = bttnSetPassword.Checked
            End If
            If bttnSetPassword.Checked = True Then
                bttnEncrypt.Checked = False
                menuItemEditEncrypt.Checked = False
                ActiveSettingsList(0).Encrypted = False
                bttnEncrypt.Enabled = False
                menuItemEditEncrypt.Enabled = False
                menuItemEditSetPassword.Checked = True
                ActiveSettingsList(0).Password = Crypt.GetPassword(True)
            Else
                bttnEncrypt.Enabled = True
                menuItemEditEncrypt.Enabled = True
                menuItemEditSetPassword.Checked = False
                ActiveSettingsList(0).Password = ""
            End If
            dataIsDirty()
        Else
            ' On the free license only this message appears; no control or setting changes.
            MsgBox("This feature is only availble in Selroro Pro.  To purchase a license, please go to www.vendor-suite.example.", MsgBoxStyle.Information)
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Mirror of setPassword: turning encryption on clears the stored password and disables Set
    ''' Password, so the settings never hold both at once through these toggles.
    ''' </summary>
    Private Sub encryptRRD(ByVal caller As Object)
        If licenseFunctions.getLicensedVersion <> "Selroro (Free Version)" Then
            If caller = "Menu" Then
                bttnEncrypt.Checked = menuItemEditEncrypt.Checked
            Else
                menuItemEditEncrypt.Checked = bttnEncrypt.Checked
            End If
            If bttnEncrypt.Checked = True Then
                bttnSetPassword.Checked = False
                menuItemEditSetPassword.Checked = False
                ActiveSettingsList(0).Password = ""
                bttnSetPassword.Enabled = False
                menuItemEditSetPassword.Enabled = False
                menuItemEditEncrypt.Checked = True
                ActiveSettingsList(0).Encrypted = True
            Else
                bttnSetPassword.Enabled = True
                menuItemEditSetPassword.Enabled = True
                menuItemEditEncrypt.Checked = False
                ActiveSettingsList(0).Encrypted = False
            End If
            dataIsDirty()
        Else
            MsgBox("This feature is only availble in Selroro Pro.  To purchase a license, please go to www.vendor-suite.example.", MsgBoxStyle.Information)
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Copies the three checks from the clicked group to the other group, then writes the first
    ''' checked mode into the settings. With none checked all three flags and workspaceMode are
    ''' cleared. guiCheckSettings then re-syncs the controls from the stored settings.
    ''' </summary>
    Private Sub setWorkspaceMode(ByVal caller As Object)
        If licenseFunctions.getLicensedVersion <> "Selroro (Free Version)" Then

            If caller = "Menu" Then
                bttnWorkspaceModeDetails.Checked = menuItemEditWorkspaceModeDetails.Checked
                bttnWorkspaceModeLargeIcons.Checked = menuItemEditWorkspaceModeLargeIcons.Checked
                bttnWorkspaceModeSmallIcons.Checked = menuItemEditWorkspaceModeSmallIcons.Checked
            Else
                menuItemEditWorkspaceModeDetails.Checked = bttnWorkspaceModeDetails.Checked
                menuItemEditWorkspaceModeLargeIcons.Checked = bttnWorkspaceModeLargeIcons.Checked
                menuItemEditWorkspaceModeSmallIcons.Checked = bttnWorkspaceModeSmallIcons.Checked
            End If

            If menuItemEditWorkspaceModeDetails.Checked = True Then
                ActiveSettingsList(0).workspaceModeDetails = True
                ActiveSettingsList(0).workspaceModeLargeIcons = False
                ActiveSettingsList(0).workspaceModeSmallIcons = False
            ElseIf menuItemEditWorkspaceModeLargeIcons.Checked = True Then
                ActiveSettingsList(0).workspaceModeLargeIcons = True
                ActiveSettingsList(0).workspaceModeDetails = False
                ActiveSettingsList(0).workspaceModeSmallIcons = False
            ElseIf menuItemEditWorkspaceModeSmallIcons.Checked = True Then
                ActiveSettingsList(0).workspaceModeSmallIcons = True
                ActiveSettingsList(0).workspaceModeDetails = False
                ActiveSettingsList(0).workspaceModeLargeIcons = False
            Else
                ActiveSettingsList(0).workspaceModeDetails = False
                ActiveSettingsList(0).workspaceModeLargeIcons = False
                ActiveSettingsList(0).workspaceModeSmallIcons = False
                ActiveSettingsList(0).workspaceMode = False
            End If

            dataIsDirty()
            guiCheckSettings()

        Else
            MsgBox("This feature is only availble in Selroro Pro.  To purchase a license, please go to www.vendor-suite.example.", MsgBoxStyle.Information)
            Exit Sub
        End If
    End Sub

    Private Sub scheduleRRD()
        ScheduleForm.Show()
    End Sub

    Private Sub helpContents()
        ' Starts the user guide PDF in the application folder as a process, letting the system's
        ' associated viewer open it.
        Dim helpDoc As Process = New Process()
        Dim userGuide As ProcessStartInfo
        userGuide = New ProcessStartInfo(Application.StartupPath + "\User Guide.pdf")
        helpDoc.StartInfo = userGuide
        helpDoc.Start()
    End Sub

    Private Sub helpAbout()
        AboutBox.ShowDialog()
    End Sub

    ''' <summary>
    ''' Only the action and parameter arrays go to writeDebugUnload, at the text file chosen in the
    ''' dialog.
    ''' </summary>
    Private Sub writeDebug()
        Dim saveFileDialog As SaveFileDialog

        saveFileDialog = New SaveFileDialog
        saveFileDialog.Filter = "Text Files|*.txt"

        If saveFileDialog.ShowDialog = DialogResult.OK Then
            writeDebugUnload(ActiveActionList, ActiveParameterList, saveFileDialog.FileName)
        End If
    End Sub

    Private Sub menuItemFileNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuItemFileNew.Click
        newFile()
    End Sub

    Private Sub bttnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnNew.Click
        newFile()
    End Sub

    Private Sub menuItemFileOpen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuItemFileOpen.Click
        openFile()
    End Sub

    Private Sub bttnOpen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bttnOpen.Click
        openFile()
    End Sub

    Private Sub menuItemFileSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuItemFileSave.Click
        saveFile()
    End Sub

    Private Sub bttnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnSave.Click
        saveFile()
    End Sub

    Private Sub menuItemFileSaveAs_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuItemFileSaveAs.Click
        saveFileAs()
    End Sub

    Private Sub bttnSaveAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnSaveAs.Click
        saveFileAs()
    End Sub

    Private Sub menuItemFileExecute_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuItemFileExecute.Click
        executeRRD()
    End Sub

    Private Sub bttnExecuteRRD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnExecuteRRD.Click
        executeRRD()
    End Sub


    Private Sub menuItemFileExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuItemFileExit.Click
        ' Close raises FormClosing, so Exit gets the same unsaved-changes prompt as the window's
        ' close button.
        Me.Close()
    End Sub

    Private Sub menuItemEditAddAction_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuItemEditAddAction.Click
        addAction()
    End Sub

    Private Sub bttnAddAction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnAddAction.Click
        addAction()
    End Sub

    Private Sub menuItemEditEditAction_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuItemEditEditAction.Click
        editAction()
    End Sub

    Private Sub bttnEditAction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnEditAction.Click
        editAction()
    End Sub

    Private Sub menuItemEditRemoveAction_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuItemEditRemoveAction.Click
        removeAction()
    End Sub

    Private Sub bttnRemoveAction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnRemoveAction.Click
        removeAction()
    End Sub

    Private Sub menuItemEditMoveUp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuItemEditMoveUp.Click
        moveActionUp()
    End Sub

    Private Sub bttnMoveUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnMoveUp.Click
        moveActionUp()
    End Sub

    Private Sub menuItemEditMoveDown_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuItemEditMoveDown.Click
        moveActionDown()
    End Sub

    Private Sub bttnMoveDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnMoveDown.Click
        moveActionDown()
    End Sub

    Private Sub menuItemEditSetPassword_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuItemEditSetPassword.Click
        ' The caller text tells setPassword which of the two controls was clicked; encryptRRD and
        ' setWorkspaceMode read the same Menu or Button tag.
        setPassword("Menu")
    End Sub

    Private Sub bttnSetPassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnSetPassword.Click
        setPassword("Button")
    End Sub

    Private Sub menuItemEditEncrypt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuItemEditEncrypt.Click
        encryptRRD("Menu")
    End Sub

    Private Sub bttnEncrypt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnEncrypt.Click
        encryptRRD("Button")
    End Sub

    Private Sub menuItemEditWorkspaceModeDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuItemEditWorkspaceModeDetails.Click
        ' The handler flips its own check, then clears the other two menu modes so at most one
        ' stays checked. Clicking an already checked Details leaves none checked, and
        ' setWorkspaceMode then clears every mode flag.
        If sender.Checked = True Then
            sender.Checked = False
        Else
            sender.Checked = True
        End If
        menuItemEditWorkspaceModeLargeIcons.Checked = False
        menuItemEditWorkspaceModeSmallIcons.Checked = False
        setWorkspaceMode("Menu")
    End Sub

    Private Sub menuItemEditWorkspaceModeLargeIcons_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuItemEditWorkspaceModeLargeIcons.Click
        If sender.Checked = True Then
            sender.Checked = False
        Else
            sender.Checked = True
        End If
        menuItemEditWorkspaceModeDetails.Checked = False
        menuItemEditWorkspaceModeSmallIcons.Checked = False
        setWorkspaceMode("Menu")
    End Sub

    Private Sub menuItemEditWorkspaceModeSmallIcons_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuItemEditWorkspaceModeSmallIcons.Click
        If sender.Checked = True Then
            sender.Checked = False
        Else
            sender.Checked = True
        End If
        menuItemEditWorkspaceModeDetails.Checked = False
        menuItemEditWorkspaceModeLargeIcons.Checked = False
        setWorkspaceMode("Menu")
    End Sub


    Private Sub bttnWorkspaceModeDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnWorkspaceModeDetails.Click
        ' Same pattern for the toolbar group; passing Button makes the menu items follow the
        ' buttons.
        If sender.Checked = True Then
            sender.Checked = False
        Else
            sender.Checked = True
        End If
        bttnWorkspaceModeLargeIcons.Checked = False
        bttnWorkspaceModeSmallIcons.Checked = False
        setWorkspaceMode("Button")
    End Sub

    Private Sub bttnWorkspaceModeLargeIcons_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnWorkspaceModeLargeIcons.Click
        If sender.Checked = True Then
            sender.Checked = False
        Else
            sender.Checked = True
        End If
        bttnWorkspaceModeDetails.Checked = False
        bttnWorkspaceModeSmallIcons.Checked = False
        setWorkspaceMode("Button")
    End Sub

    Private Sub bttnWorkspaceModeSmallIcons_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnWorkspaceModeSmallIcons.Click
        If sender.Checked = True Then
            sender.Checked = False
        Else
            sender.Checked = True
        End If
        bttnWorkspaceModeDetails.Checked = False
        bttnWorkspaceModeLargeIcons.Checked = False
        setWorkspaceMode("Button")
    End Sub

    Private Sub menuItemEditSchedule_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuItemEditSchedule.Click
        scheduleRRD()
    End Sub

    Private Sub bttnSchedule_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnSchedule.Click
        scheduleRRD()
    End Sub

    Private Sub menuItemHelpContents_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuItemHelpContents.Click
        helpContents()
    End Sub

    Private Sub bttnHelpContents_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnHelpContents.Click
        helpContents()
    End Sub

    Private Sub menuItemHelpWriteDebug_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuItemHelpWriteDebug.Click
        ' The menu item and the toolbar button both write the same debug dump.
        writeDebug()
    End Sub

    Private Sub bttnHelpDebug_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnHelpDebug.Click
        writeDebug()
    End Sub

    Private Sub menuItemHelpAbout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuItemHelpAbout.Click
        helpAbout()
    End Sub

    Private Sub bttnHelpAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnHelpAbout.Click
        helpAbout()
    End Sub
End Class
