' Shows an array of actions in a list view and opens the selected ones when a row is
' double-clicked. The constructor stores four arrays supplied by the caller. The load handler sets
' up the columns and the view mode from the first settings entry, then builds the rows. Each row's
' Tag holds its action's array index, and the double-click handler uses it to look the action up
' again. The same arrays are passed on to the viewer form, and help buttons open a guide, an about
' box or a debug dump.
Imports Selroro.Common

Public Class WorkspaceForm

#Region "Module Level Variables"
    ''' <summary>
    ''' Each array starts with a single empty slot; the constructor replaces it with the caller's
    ''' array.
    ''' </summary>
    Dim ActiveActionList() As actionList = New actionList(0) {}
    Dim ActiveParameterList() As parameterList = New parameterList(0) {}
    Dim ActiveSettingsList() As settingsList = New settingsList(0) {}
    Dim ActiveMultiDBAuthList() As MultiDbAuthentication = New MultiDbAuthentication(0) {}
    Dim listviewitem As ListViewItem
    Dim currentFilePath As String
#End Region

#Region "Initialize Form"
    ''' <summary>
    ''' Only array references are stored, so this form, the caller and any viewer form it opens all
    ''' work on the same array objects.
    ''' </summary>
    Public Sub New(ByVal actList As Array, ByVal parmList As Array, ByVal setList As Array, ByVal authList As Array)
        InitializeComponent()
        ActiveActionList = actList
        ActiveParameterList = parmList
        ActiveSettingsList = setList
        ActiveMultiDBAuthList = authList
    End Sub
#End Region

#Region "Form Level Functions"
    Function getSelectedItemCount() As Integer
        Return listView1.SelectedItems.Count
    End Function

    Function getTotalItemCount() As Integer
        Return listView1.Items.Count
    End Function

    Function getSelectedItems() As Object
        Return listView1.SelectedItems()
    End Function

    ''' <summary>
    ''' Clears and refills the rows on every call, skipping Nothing slots. A "Custom" file type gets
    ''' image 4 whatever its action. An action other than View, Print, E-mail or Save keeps the
    ''' item's default image index.
    ''' </summary>
    Sub rebuildList()
        Dim i As Integer
        listView1.Items.Clear()
        For i = 0 To ActiveActionList.GetUpperBound(0)
            If Not ActiveActionList(i) Is Nothing Then
                listviewitem = New ListViewItem(ActiveActionList(i).DisplayName)
                listviewitem.SubItems.Add(ActiveActionList(i).FileName)
                ' The item keeps its action's array index, since Nothing entries get no row.
                listviewitem.Tag = i
                If ActiveActionList(i).FileType = "Custom" Then
                    listviewitem.ImageIndex = 4
                ElseIf ActiveActionList(i).Action = "View" Then
                    listviewitem.ImageIndex = 0
                ElseIf ActiveActionList(i).Action = "Print" Then
                    listviewitem.ImageIndex = 1
                ElseIf ActiveActionList(i).Action = "E-mail" Then
                    listviewitem.ImageIndex = 2
                ElseIf ActiveActionList(i).Action = "Save" Then
                    listviewitem.ImageIndex = 3
                End If
                listView1.Items.Add(listviewitem)
            End If
        Next
        autofitColumns()
    End Sub

    Public Sub autofitColumns()
        For Each ch As ColumnHeader In listView1.Columns
            ' The special width -2 makes the list view size each column automatically.
            ch.Width = -2
        Next
    End Sub

    Private Sub helpContents()
        Dim myProcess As New Process
        ' The guide is expected in the executable's folder and is opened through the shell's
        ' association for that file.
        Dim myProcessStartInfo As New ProcessStartInfo(Application.StartupPath & "\" & "Selroro v1.5 - User Guide.pdf")
        myProcess.StartInfo = myProcessStartInfo
        myProcess.Start()
    End Sub

    Private Sub helpAbout()
        AboutBox.ShowDialog()
    End Sub

    Private Sub writeDebug()
        Dim saveFile As New SaveFileDialog()

        saveFile.Filter = "Text Files|*.txt"
        If saveFile.ShowDialog() = DialogResult.OK Then
            ' Only the action and parameter lists are written, and only when the dialog returns
            ' OK.
            fileIO.writeDebugUnload(ActiveActionList, ActiveParameterList, saveFile.FileName)
            currentFilePath = saveFile.FileName
        End If
    End Sub

#End Region

#Region "Form Level Events"
    Private Sub WorkspaceForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' assign the image list to the list view
        listView1.SmallImageList = imageList1
        listView1.LargeImageList = imageList1

        Dim columnHeader1 As ColumnHeader = New ColumnHeader()
        Dim columnHeader2 As ColumnHeader = New ColumnHeader()

        columnHeader1.Text = "Display Name"
        columnHeader2.Text = "File Name"

        listView1.Columns.Add(columnHeader1)
        listView1.Columns.Add(columnHeader2)

        ' set listview display mode
        If ActiveSettingsList(0).workspaceModeDetails = True Or ActiveSettingsList(0).workspaceMode = True Then
            listView1.View = View.Details
        ElseIf ActiveSettingsList(0).workspaceModeLargeIcons = True Then
            listView1.View = View.LargeIcon
        ElseIf ActiveSettingsList(0).workspaceModeSmallIcons = True Then
            listView1.View = View.SmallIcon
        End If

        rebuildList()
        autofitColumns()
    End Sub

    Private Sub LargeIconsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Columns are resized again because the view has changed.
        listView1.View = View.LargeIcon
        autofitColumns()
    End Sub

    Private Sub listView1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles listView1.MouseDoubleClick
        Dim itemIndex As Integer
        Dim selectedItem As Object
        If listView1.SelectedItems.Count > 0 Then
            For Each selectedItem In listView1.SelectedItems
                ' The Tag maps the row back to its action. With a Nothing slot at index 1, the
                ' rows for actions 0 and 2 carry tags 0 and 2.
                itemIndex = selectedItem.Tag
                If ActiveActionList(itemIndex).FileType = "Crystal Report" Then
                    ' The viewer opens modally, so several selected reports are shown one after
                    ' another.
                    Dim viewSelectedRecordWindow As New ViewerForm(itemIndex, ActiveActionList, ActiveParameterList, ActiveSettingsList, ActiveMultiDBAuthList)
                    viewSelectedRecordWindow.ShowDialog()
                Else
                    Dim myProcess As New Process
                    ' Any other file type is handed to the shell by its file name.
                    Dim myProcessStartInfo As New ProcessStartInfo(ActiveActionList(itemIndex).FileName)
                    myProcess.StartInfo = myProcessStartInfo
                    myProcess.Start()
                End If
            Next
        End If


    End Sub

    Private Sub bttnHelpContents_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnHelpContents.Click
        helpContents()
    End Sub

    Private Sub bttnHelpDebug_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnHelpDebug.Click
        writeDebug()
    End Sub

    Private Sub bttnHelpAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnHelpAbout.Click
        helpAbout()
    End Sub

#End Region

End Class
