' Shows one report from a list of actions in a Crystal Reports viewer window, and lets the user
' print it, export it, open it as PDF or Excel, or mail it. The constructor stores the caller's
' action, parameter, settings and authentication arrays, plus the index of the action to display,
' and every handler reads that action's entry. Load applies the action's viewer options and then
' starts a BackgroundWorker. Its DoWork builds the ReportDocument into the crReport field through
' getCrystalReport, and RunWorkerCompleted binds that document to the viewer on the UI thread. The
' toolbar handlers, the refresh timer and printing all use the same crReport, so before the first
' run completes they act on the empty document the field starts with. Features beyond viewing and
' plain export are enabled only when getLicensedVersion returns something other than the
' free-edition string.
Imports System
Imports System.IO
Imports System.Xml
Imports CrystalDecisions
Imports System.Array
Imports System.ComponentModel
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Selroro.Common
Imports Selroro.Common.licenseFunctions
Imports Selroro.Common.systemFunctions
Imports Selroro.Common.fileIO
Imports Selroro.Common.crystalReportsFunctions
Imports System.Runtime.InteropServices
Imports System.Net
Imports System.Windows.Forms

Public Class ViewerForm
    ''' <summary>
    ''' Index into ActiveActionList of the action this window shows. Options, file type, file name
    ''' and action kind are all read from that entry, so it must be a valid index for the arrays
    ''' passed in.
    ''' </summary>
    Dim iRecordNumber As Integer
    ''' <summary>
    ''' These arrays are declared with one element, but the constructor replaces each one with the
    ''' caller's array, so their real sizes are whatever the caller passed.
    ''' </summary>
    Dim ActiveActionList(0) As actionList
    Dim ActiveParameterList(0) As parameterList
    Dim ActiveSettingsList(0) As settingsList
    Dim ActiveMultiDBAuthList(0) As MultiDbAuthentication
    ''' <summary>
    ''' Copy of the action's GroupTree option, kept so that the tool panel can be hidden after the
    ''' zoom is applied.
    ''' </summary>
    Dim showGroupTree As Boolean
    ''' <summary>
    ''' Zoom level from the action's viewer options, passed unchanged to the viewer's Zoom.
    ''' </summary>
    Dim defaultZoomLevel As Integer
    ''' <summary>
    ''' Report used by the viewer, the exports and printing. It starts as an empty document and is
    ''' replaced by runReport each time the background worker runs.
    ''' </summary>
    Dim crReport As New ReportDocument
    ''' <summary>
    ''' This signature matches PrintReport, so the print routine can be posted to the form's message
    ''' queue with BeginInvoke.
    ''' </summary>
    Private Delegate Function showPrintDialog() As Boolean

    ''' <summary>
    ''' Takes the shared lists and the index of the entry to display. Arrays are reference types, so
    ''' the fields point at the caller's arrays and see any later change the caller makes to them.
    ''' </summary>
    Public Sub New(ByVal recordNumber As Integer, ByVal actList As Array, ByVal parmList As Array, ByVal setList As Array, ByVal authList As Array)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        iRecordNumber = recordNumber
        ActiveActionList = actList
        ActiveParameterList = parmList
        ActiveSettingsList = setList
        ActiveMultiDBAuthList = authList

    End Sub
    ''' <summary>
    ''' Disposing here releases the form's controls, including the report viewer, once the window
    ''' has closed.
    ''' </summary>
    Private Sub ViewerForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

        Me.Dispose()

    End Sub
    ''' <summary>
    ''' The order matters. Window options are applied before the worker starts, so the viewer is
    ''' configured before RunWorkerCompleted assigns its ReportSource.
    ''' </summary>
    Private Sub ViewerForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' Licensing is decided by comparing getLicensedVersion with one exact free-edition string.
        ' Any other value counts as a paid license and collapses the ad panel.
        If getLicensedVersion() <> "Selroro (Free Version)" Then
            Me.SplitContainer1.Panel2Collapsed = True
        Else
            Me.SplitContainer1.Panel2Collapsed = False
            ' GetHostEntry throws when the host can't be resolved, which skips Navigate. The empty
            ' Catch then leaves the panel blank instead of failing the load.
            Try
                Dim adHostName As String = "www.vendor.example"
                Dns.GetHostEntry(adHostName)
                Me.webAdPanel.Navigate("http://" + adHostName + "/banners.html")

            Catch ex As Exception

            End Try

        End If


        Me.CrystalReportViewer1.Focus()


        'load actionlist items
        If ActiveActionList(iRecordNumber).DisplayName <> "" Then Me.Text = ActiveActionList(iRecordNumber).DisplayName

        ' Each viewer option is copied from the action's ViewerOptions inside one Try. If any
        ' assignment throws, the user sees one message and every assignment after it is skipped,
        ' leaving those controls at their designer defaults.
        Try
            Me.CrystalReportViewer1.ShowPageNavigateButtons = ActiveActionList(iRecordNumber).ViewerOptions.NavigationControls
            Me.tsPrint.Visible = ActiveActionList(iRecordNumber).ViewerOptions.PrintButton
            Me.CrystalReportViewer1.ShowPrintButton = ActiveActionList(iRecordNumber).ViewerOptions.PrintButton
            Me.tsExport.Visible = ActiveActionList(iRecordNumber).ViewerOptions.ExportButton
            Me.tsOpenAsPDF.Visible = ActiveActionList(iRecordNumber).ViewerOptions.OpenAsPDF
            Me.tsOpenAsXLS.Visible = ActiveActionList(iRecordNumber).ViewerOptions.OpenAsXLS
            Me.tsSendAsEmail.Visible = ActiveActionList(iRecordNumber).ViewerOptions.SendAsEmail
            Me.tsSendAsHTMLEmail.Visible = ActiveActionList(iRecordNumber).ViewerOptions.SendAsHTMLEmail
            ' An encrypted report never gets the viewer's built-in export button, whatever
            ' ExportButton says. The toolbar export button still follows ExportButton, but for
            ' such reports it offers a format list without the .rpt entry.
            If ActiveActionList(iRecordNumber).FileType <> "Encrypted Report" Then
                Me.CrystalReportViewer1.ShowExportButton = ActiveActionList(iRecordNumber).ViewerOptions.ExportButton
            Else
                Me.CrystalReportViewer1.ShowExportButton = False
            End If
            Me.CrystalReportViewer1.ShowZoomButton = ActiveActionList(iRecordNumber).ViewerOptions.ZoomControl
            Me.CrystalReportViewer1.ShowCloseButton = ActiveActionList(iRecordNumber).ViewerOptions.CloseButton
            Me.tsRefresh.Visible = ActiveActionList(iRecordNumber).ViewerOptions.RefreshButton
            Me.CrystalReportViewer1.ShowTextSearchButton = ActiveActionList(iRecordNumber).ViewerOptions.SearchButton
            Me.CrystalReportViewer1.EnableDrillDown = ActiveActionList(iRecordNumber).ViewerOptions.DrillDown

            Me.CrystalReportViewer1.ShowGroupTreeButton = ActiveActionList(iRecordNumber).ViewerOptions.GroupTree
            showGroupTree = ActiveActionList(iRecordNumber).ViewerOptions.GroupTree

            defaultZoomLevel = ActiveActionList(iRecordNumber).ViewerOptions.DefaultZoomLevel
            Me.CrystalReportViewer1.Zoom(defaultZoomLevel)

            Me.CrystalReportViewer1.ShowGroupTreeButton = showGroupTree

            ' When the group tree is off, the tool panel is hidden as well, so the viewer opens
            ' without its side panel. When it is on, the viewer's default panel is kept.
            If showGroupTree = False Then
                Me.CrystalReportViewer1.ToolPanelView = Windows.Forms.ToolPanelViewType.None
            End If


        Catch ex As Exception
            MsgBox("Error applying window settings.", MsgBoxStyle.Information)
        End Try


        If getLicensedVersion() <> "Selroro (Free Version)" Then
            ' Full-screen clears the control box, maximizes the window and removes the border
            ' before SetWinFullScreen receives the handle, so the window is already borderless
            ' when that call runs.
            If ActiveActionList(iRecordNumber).ViewerOptions.ViewFullscreen = True Then
                Me.ControlBox = False
                Me.WindowState = FormWindowState.Maximized
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
                SetWinFullScreen(Me.Handle)
            End If

        End If

        If getLicensedVersion() <> "Selroro (Free Version)" Then
            If ActiveActionList(iRecordNumber).ViewerOptions.TimedRefresh = True Then
                Me.Timer1.Enabled = True
                ' TimedRefreshSpeed is in seconds and Interval is in milliseconds, so a speed of
                ' 30 gives 30000. A Windows Forms Timer rejects intervals below 1, and this line
                ' is outside any Try, so the speed must be at least 1 here.
                Me.Timer1.Interval = ActiveActionList(iRecordNumber).ViewerOptions.TimedRefreshSpeed * 1000
                Me.Timer1.Start()
            Else
                Me.Timer1.Enabled = False
            End If
        End If

        'run report here
        threadRunReport.RunWorkerAsync()
        ' The progress bar stays visible until RunWorkerCompleted hides it, whether the load
        ' succeeded or failed.
        tsProgressBar.Visible = True

    End Sub
    ''' <summary>
    ''' Runs on a thread-pool thread, so runReport must not touch controls. BackgroundWorker catches
    ''' any exception runReport throws and hands it to RunWorkerCompleted as e.Error.
    ''' </summary>
    Private Sub threadRunReport_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles threadRunReport.DoWork

        Dim worker As BackgroundWorker = CType(sender, BackgroundWorker)
        ' e.Result gets runReport's return value, which RunWorkerCompleted does not read; success
        ' or failure is reported only through e.Error.
        e.Result = runReport(e.Argument, worker, e)

    End Sub
    ''' <summary>
    ''' Runs back on the UI thread, where the viewer control may be touched. If getCrystalReport
    ''' threw, the user is told why, and crReport still holds the previous document, which is what
    ''' gets shown.
    ''' </summary>
    Private Sub threadRunReport_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles threadRunReport.RunWorkerCompleted

        If e.Error IsNot Nothing Then MsgBox("Unable to load report.  " & e.Error.Message, MsgBoxStyle.Exclamation)
        CrystalReportViewer1.ReportSource = crReport

        Try

            ' Asking for the last page number makes the format engine paginate the report through
            ' to its end, here on the UI thread. Errors are ignored so that a report that can't be
            ' paginated is still shown.
            crReport.FormatEngine.GetLastPageNumber(New CrystalDecisions.Shared.ReportPageRequestContext)

        Catch ex As Exception

        End Try

        ' Hidden in every case, including after an error.
        tsProgressBar.Visible = False

    End Sub
    ''' <summary>
    ''' Replaces crReport with the document getCrystalReport builds from the stored lists and the
    ''' current index. The field is written on the worker thread and read by RunWorkerCompleted on
    ''' the UI thread; BackgroundWorker raises RunWorkerCompleted only after DoWork returns, which
    ''' orders the write before the read.
    ''' </summary>
    Function runReport(ByVal Action As String, ByVal worker As BackgroundWorker, ByVal e As DoWorkEventArgs) As Boolean


        crReport = getCrystalReport(ActiveActionList, ActiveParameterList, ActiveMultiDBAuthList, iRecordNumber)


        Return True

    End Function
    Private Sub tsExport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsExport.Click


        ' Each row is one export choice. Column 0 is the SaveFileDialog filter pair
        ' "description|pattern", and column 1 is the format key that exportGetType and the Select
        ' Case below understand.
        Dim strExportFormats(,) As String
        Dim i As Integer


        ' Encrypted reports use the same list without the Crystal Reports row, so they can't be
        ' saved out as .rpt.
        If ActiveActionList(iRecordNumber).FileType <> "Encrypted Report" Then
            strExportFormats = {{"CSV File (*.csv)|*.csv", "CharacterSeparatedValues"},
                                {"Crystal Reports File (*.rpt)|*.rpt", "CrystalReport"}, _
                        {"Editable RTF File (*.rtf)|*.rtf", "EditableRTF"}, _
                        {"Excel File (97-2003) (*.xls)|*.xls", "Excel"}, _
                        {"Excel File (97-2003) Data-Only (*.xls)|*.xls", "ExcelRecord"}, _
                        {"Excel Workbook Data-Only (*.xlsx)|*.xlsx", "ExcelWorkbook"}, _
                        {"HTML 3.2 (*.html)|*.html", "HTML32"}, _
                        {"HTML 4.0 (*.html)|*.html", "HTML40"}, _
                        {"PDF File (*.pdf)|*.pdf", "PortableDocFormat"}, _
                        {"Rich Text File (*.rtf)|*.rtf", "RichText"}, _
                        {"Tab Seperated Text (*.tab)|*.tab", "TabSeperatedText"}, _
                        {"Text File (*.txt)|*.txt", "Text"}, _
                        {"Word File (*.doc)|*.doc", "WordForWindows"}, _
                        {"XML File (*.xml)|*.xml", "XML"}}

        Else
            strExportFormats = {{"CSV File (*.csv)|*.csv", "CharacterSeparatedValues"},
                                {"Editable RTF File (*.rtf)|*.rtf", "EditableRTF"}, _
                        {"Excel File (97-2003) (*.xls)|*.xls", "Excel"}, _
                        {"Excel File (97-2003) Data-Only (*.xls)|*.xls", "ExcelRecord"}, _
                        {"Excel Workbook Data-Only (*.xlsx)|*.xlsx", "ExcelWorkbook"}, _
                        {"HTML 3.2 (*.html)|*.html", "HTML32"}, _
                        {"HTML 4.0 (*.html)|*.html", "HTML40"}, _
                        {"PDF File (*.pdf)|*.pdf", "PortableDocFormat"}, _
                        {"Rich Text File (*.rtf)|*.rtf", "RichText"}, _
                        {"Tab Seperated Text (*.tab)|*.tab", "TabSeperatedText"}, _
                        {"Text File (*.txt)|*.txt", "Text"}, _
                        {"Word File (*.doc)|*.doc", "WordForWindows"}, _
                        {"XML File (*.xml)|*.xml", "XML"}}

        End If

        ' The filter is built by joining the rows' filter pairs with "|", starting from row 0.
        sfdExport.Filter = strExportFormats(0, 0)
        ' The dialog's FilterIndex is 1-based and is mapped back to row FilterIndex - 1, so the
        ' filter must hold every row of the chosen array, in order. A normal report's array
        ' includes the .rpt row and this check admits it; an encrypted report's array lacks that
        ' row, so the mapping holds in both cases. For example, a normal report's PDF entry is the
        ' 9th filter item, so FilterIndex is 9, the row is 8 and the key is PortableDocFormat; for
        ' an encrypted report it is FilterIndex 8, row 7.
        For i = 1 To strExportFormats.GetLength(0) - 1

            If strExportFormats(i, 1) = "CrystalReport" Then
                If ActiveActionList(iRecordNumber).FileType <> "Encrypted Report" Then
                    sfdExport.Filter &= "|" & strExportFormats(i, 0)
                End If
            Else
                sfdExport.Filter &= "|" & strExportFormats(i, 0)
            End If

        Next
        ' Cleared so that the dialog does not offer the file name from an earlier export.
        Me.sfdExport.FileName = ""

        If Me.sfdExport.ShowDialog = Windows.Forms.DialogResult.OK Then

            Dim objCrExportOptions As CrystalDecisions.Shared.ExportOptions = New CrystalDecisions.Shared.ExportOptions()

            Try

                objCrExportOptions.ExportFormatType = exportGetType(strExportFormats(sfdExport.FilterIndex - 1, 1))

                objCrExportOptions.ExportDestinationType = ExportDestinationType.DiskFile

                Dim objDiskOpts As DiskFileDestinationOptions = New DiskFileDestinationOptions
                objDiskOpts.DiskFileName = sfdExport.FileName
                objCrExportOptions.ExportDestinationOptions = objDiskOpts

                ' Every option below comes from readFormatsConfigFile with the format key as
                ' section, the property name as key and a string default. The value is converted
                ' to the property's type on assignment, so a stored value that won't convert
                ' throws and ends in the "Unable to export report" message. The keys with no Case
                ' here (CrystalReport, TabSeperatedText and XML) keep the empty format options of
                ' the new ExportOptions.
                Select Case strExportFormats(sfdExport.FilterIndex - 1, 1)
                    Case "CharacterSeparatedValues"
                        Dim objFmtOpts As CharacterSeparatedValuesFormatOptions = ExportOptions.CreateCharacterSeparatedValuesFormatOptions
                        With objFmtOpts
                            .ExportMode = readFormatsConfigFile("CharacterSeparatedValues", "ExportMode", "0")
                            .Delimiter = readFormatsConfigFile("CharacterSeparatedValues", "Delimiter", "")
                            .SeparatorText = readFormatsConfigFile("CharacterSeparatedValues", "SeparatorText", ",")
                            .ReportSectionsOption = readFormatsConfigFile("CharacterSeparatedValues", "ReportSectionsOption", "1")
                            .GroupSectionsOption = readFormatsConfigFile("CharacterSeparatedValues", "GroupSectionsOption", "0")
                        End With
                        objCrExportOptions.ExportFormatOptions = objFmtOpts

                    Case "EditableRTF"
                        Dim objFmtOpts As EditableRTFExportFormatOptions = New EditableRTFExportFormatOptions()
                        With objFmtOpts
                            .FirstPageNumber = readFormatsConfigFile("EditableRTF", "FirstPageNumber", "1")
                            .InsertPageBreaks = readFormatsConfigFile("EditableRTF", "InsertPageBreaks", "False")
                            .LastPageNumber = readFormatsConfigFile("EditableRTF", "LastPageNumber", "999")
                            .PrintOnLoad = readFormatsConfigFile("EditableRTF", "PrintOnLoad", "False")
                            .UsePageRange = readFormatsConfigFile("EditableRTF", "UsePageRange", "False")
                        End With
                        objCrExportOptions.ExportFormatOptions = objFmtOpts

                    Case "Excel"
                        Dim objFmtOpts As New ExcelFormatOptions
                        With objFmtOpts
                            .ConvertDateValuesToString = readFormatsConfigFile("Excel", "ConvertDateValuesToString", "False")
                            .ExcelAreaGroupNumber = readFormatsConfigFile("Excel", "ExcelAreaGroupNumber", "0")
                            .ExcelAreaType = readFormatsConfigFile("Excel", "ExcelAreaType", "0")
                            .ExcelConstantColumnWidth = readFormatsConfigFile("Excel", "ExcelConstantColumnWidth", "36")
                            .ExcelTabHasColumnHeadings = readFormatsConfigFile("Excel", "ExcelTabHasColumnHeadings", "False")
                            .ExcelUseConstantColumnWidth = readFormatsConfigFile("Excel", "ExcelUseConstantColumnWidth", "False")
                            .ExportPageBreaksForEachPage = readFormatsConfigFile("Excel", "ExportPageBreaksForEachPage", "False")
                            .ExportPageHeadersAndFooters = readFormatsConfigFile("Excel", "ExportPageHeadersAndFooters", "1")
                            .FirstPageNumber = readFormatsConfigFile("Excel", "FirstPageNumber", "1")
                            .LastPageNumber = readFormatsConfigFile("Excel", "LastPageNumber", "999")
                            .ShowGridLines = readFormatsConfigFile("Excel", "ShowGridLines", "False")
                            .UsePageRange = readFormatsConfigFile("Excel", "UsePageRange", "False")
                        End With
                        objCrExportOptions.ExportFormatOptions = objFmtOpts

                    Case "ExcelRecord"
                        Dim objFmtOpts As New ExcelDataOnlyFormatOptions
                        With objFmtOpts
                            .ExcelAreaGroupNumber = readFormatsConfigFile("ExcelRecord", "ExcelAreaGroupNumber", "0")
                            .ExcelAreaType = readFormatsConfigFile("ExcelRecord", "ExcelAreaType", "0")
                            .ExcelConstantColumnWidth = readFormatsConfigFile("ExcelRecord", "ExcelConstantColumnWidth", "36")
                            .ExcelUseConstantColumnWidth = readFormatsConfigFile("ExcelRecord", "ExcelUseConstantColumnWidth", "False")
                            .ExportImages = readFormatsConfigFile("ExcelRecord", "ExportImages", "False")
                            .ExportObjectFormatting = readFormatsConfigFile("ExcelRecord", "ExportObjectFormatting", "False")
                            .ExportPageHeaderAndPageFooter = readFormatsConfigFile("ExcelRecord", "ExportPageHeaderAndPageFooter", "True")
                            .MaintainColumnAlignment = readFormatsConfigFile("ExcelRecord", "MaintainColumnAlignment", "False")
                            .MaintainRelativeObjectPosition = readFormatsConfigFile("ExcelRecord", "MaintainRelativeObjectPosition", "False")
                            .ShowGroupOutlines = readFormatsConfigFile("ExcelRecord", "ShowGroupOutlines", "False")
                            .SimplifyPageHeaders = readFormatsConfigFile("ExcelRecord", "SimplifyPageHeaders", "True")
                            .UseWorksheetFunctionsForSummaries = readFormatsConfigFile("ExcelRecord", "UseWorksheetFunctionsForSummaries", "False")
                        End With
                        objCrExportOptions.ExportFormatOptions = objFmtOpts

                    ' The workbook export uses the same data-only option type as ExcelRecord but
                    ' reads its own ExcelWorkbook section, so the two can be configured
                    ' separately.
                    Case "ExcelWorkbook"
                        Dim objFmtOpts As New ExcelDataOnlyFormatOptions
                        With objFmtOpts
                            .ExcelAreaGroupNumber = readFormatsConfigFile("ExcelWorkbook", "ExcelAreaGroupNumber", "0")
                            .ExcelAreaType = readFormatsConfigFile("ExcelWorkbook", "ExcelAreaType", "0")
                            .ExcelConstantColumnWidth = readFormatsConfigFile("ExcelWorkbook", "ExcelConstantColumnWidth", "36")
                            .ExcelUseConstantColumnWidth = readFormatsConfigFile("ExcelWorkbook", "ExcelUseConstantColumnWidth", "False")
                            .ExportImages = readFormatsConfigFile("ExcelWorkbook", "ExportImages", "False")
                            .ExportObjectFormatting = readFormatsConfigFile("ExcelWorkbook", "ExportObjectFormatting", "False")
                            .ExportPageHeaderAndPageFooter = readFormatsConfigFile("ExcelWorkbook", "ExportPageHeaderAndPageFooter", "True")
                            .MaintainColumnAlignment = readFormatsConfigFile("ExcelWorkbook", "MaintainColumnAlignment", "False")
                            .MaintainRelativeObjectPosition = readFormatsConfigFile("ExcelWorkbook", "MaintainRelativeObjectPosition", "False")
                            .ShowGroupOutlines = readFormatsConfigFile("ExcelWorkbook", "ShowGroupOutlines", "False")
                            .SimplifyPageHeaders = readFormatsConfigFile("ExcelWorkbook", "SimplifyPageHeaders", "True")
                            .UseWorksheetFunctionsForSummaries = readFormatsConfigFile("ExcelWorkbook", "UseWorksheetFunctionsForSummaries", "False")
                        End With
                        objCrExportOptions.ExportFormatOptions = objFmtOpts

                    ' The HTML exports take the base folder from the chosen file's directory and
                    ' pass the full chosen path as the HTML file name.
                    Case "HTML32"
                        Dim objFmtOpts As HTMLFormatOptions = New HTMLFormatOptions()
                        objFmtOpts.HTMLBaseFolderName = System.IO.Path.GetDirectoryName(sfdExport.FileName)
                        objFmtOpts.HTMLFileName = sfdExport.FileName
                        With objFmtOpts
                            .FirstPageNumber = readFormatsConfigFile("HTML32", "FirstPageNumber", "1")
                            .HTMLEnableSeparatedPages = readFormatsConfigFile("HTML32", "HTMLEnableSeparatedPages", "True")
                            .HTMLHasPageNavigator = readFormatsConfigFile("HTML32", "HTMLHasPageNavigator", "True")
                            .LastPageNumber = readFormatsConfigFile("HTML32", "LastPageNumber", "999")
                            .UsePageRange = readFormatsConfigFile("HTML32", "UsePageRange", "False")
                        End With
                        objCrExportOptions.ExportFormatOptions = objFmtOpts

                    Case "HTML40"
                        Dim objFmtOpts As HTMLFormatOptions = New HTMLFormatOptions()
                        objFmtOpts.HTMLBaseFolderName = System.IO.Path.GetDirectoryName(sfdExport.FileName)
                        objFmtOpts.HTMLFileName = sfdExport.FileName
                        With objFmtOpts
                            .FirstPageNumber = readFormatsConfigFile("HTML40", "FirstPageNumber", "1")
                            .HTMLEnableSeparatedPages = readFormatsConfigFile("HTML40", "HTMLEnableSeparatedPages", "True")
                            .HTMLHasPageNavigator = readFormatsConfigFile("HTML40", "HTMLHasPageNavigator", "True")
                            .LastPageNumber = readFormatsConfigFile("HTML40", "LastPageNumber", "999")
                            .UsePageRange = readFormatsConfigFile("HTML40", "UsePageRange", "False")
                        End With
                        objCrExportOptions.ExportFormatOptions = objFmtOpts

                    Case "PortableDocFormat"
                        Dim objFmtOpts As PdfFormatOptions = ExportOptions.CreatePdfFormatOptions()
                        With objFmtOpts
                            .CreateBookmarksFromGroupTree = readFormatsConfigFile("PortableDocFormat", "CreateBookmarksFromGroupTree", "False")
                            .FirstPageNumber = readFormatsConfigFile("PortableDocFormat", "FirstPageNumber", "1")
                            .LastPageNumber = readFormatsConfigFile("PortableDocFormat", "LastPageNumber", "999")
                            .PrintOnLoad = readFormatsConfigFile("PortableDocFormat", "PrintOnLoad", "False")
                            .UsePageRange = readFormatsConfigFile("PortableDocFormat", "UsePageRange", "False")
                        End With
                        objCrExportOptions.ExportFormatOptions = objFmtOpts

                    ' RichText reads its own section but fills the same option type that
                    ' EditableRTF uses.
                    Case "RichText"
                        Dim objFmtOpts As EditableRTFExportFormatOptions = New EditableRTFExportFormatOptions()
                        With objFmtOpts
                            .FirstPageNumber = readFormatsConfigFile("RichText", "FirstPageNumber", "1")
                            .InsertPageBreaks = readFormatsConfigFile("RichText", "InsertPageBreaks", "False")
                            .LastPageNumber = readFormatsConfigFile("RichText", "LastPageNumber", "999")
                            .PrintOnLoad = readFormatsConfigFile("RichText", "PrintOnLoad", "False")
                            .UsePageRange = readFormatsConfigFile("RichText", "UsePageRange", "False")
                        End With
                        objCrExportOptions.ExportFormatOptions = objFmtOpts

                    ' Only characters per inch and lines per page are configured for plain text;
                    ' no page range is applied.
                    Case "Text"
                        Dim objFmtOpts As New TextFormatOptions
                        With objFmtOpts
                            .CharactersPerInch = readFormatsConfigFile("Text", "CharactersPerInch", "12")
                            .LinesPerPage = readFormatsConfigFile("Text", "LinesPerPage", "60")
                        End With
                        objCrExportOptions.ExportFormatOptions = objFmtOpts

                    Case "WordForWindows"
                        Dim objFmtOpts As New PdfRtfWordFormatOptions
                        With objFmtOpts
                            .FirstPageNumber = readFormatsConfigFile("WordForWindows", "FirstPageNumber", "1")
                            .LastPageNumber = readFormatsConfigFile("WordForWindows", "LastPageNumber", "999")
                            .PrintOnLoad = readFormatsConfigFile("WordForWindows", "PrintOnLoad", "False")
                            .UsePageRange = readFormatsConfigFile("WordForWindows", "UsePageRange", "False")
                        End With
                        objCrExportOptions.ExportFormatOptions = objFmtOpts


                End Select

                ' Writes to the chosen path with the options built above. A failure here or in any
                ' earlier step of the Try shows one message and skips "Export complete".
                crReport.Export(objCrExportOptions)

            Catch ex As Exception

                MsgBox("Unable to export report", MsgBoxStyle.Exclamation)
                Exit Sub

            End Try

            MsgBox("Export complete", MsgBoxStyle.Information)

        End If


    End Sub
    ''' <summary>
    ''' Licensed only. Exports the report as PDF to the temp folder and opens the file in its
    ''' associated program. The name is the report file's base name plus .pdf, so a FileName of
    ''' Sales.rpt becomes Sales.pdf under the temp path; GetTempPath ends in a separator, so plain
    ''' concatenation gives a valid path.
    ''' </summary>
    Private Sub tsOpenAsPDF_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsOpenAsPDF.Click

        Try
            If getLicensedVersion() <> "Selroro (Free Version)" Then

                Dim filePath As String
                filePath = System.IO.Path.GetTempPath()
                Dim fileName As String = System.IO.Path.GetFileNameWithoutExtension(ActiveActionList(iRecordNumber).FileName)
                Dim objCrExportOptions As CrystalDecisions.Shared.ExportOptions = New CrystalDecisions.Shared.ExportOptions()
                Dim objDiskOpts As DiskFileDestinationOptions = New DiskFileDestinationOptions

                ' The fresh ExportOptions created above is dropped here. The report's own
                ' ExportOptions object is changed in place, so these settings stay on crReport for
                ' later exports.
                objCrExportOptions = crReport.ExportOptions
                objCrExportOptions.ExportDestinationOptions = objDiskOpts
                objCrExportOptions.ExportDestinationType = ExportDestinationType.DiskFile
                objCrExportOptions.ExportFormatType = ExportFormatType.PortableDocFormat
                ' The report's options may still hold an earlier export's format options.
                objCrExportOptions.ExportFormatOptions = Nothing
                objDiskOpts.DiskFileName = filePath & fileName & ".pdf"
                crReport.Export(objCrExportOptions)

                ' A ProcessStartInfo holding only a document path starts it through the shell
                ' under the default shell-execute setting, which opens the document in the program
                ' associated with its extension.
                Dim proc As New System.Diagnostics.Process()
                Dim procInfo As New System.Diagnostics.ProcessStartInfo(objDiskOpts.DiskFileName)
                proc.StartInfo = procInfo
                proc.Start()

            Else

                MsgBox("This feature is only availble in Selroro Pro.  To purchase a license, please go to www.vendor.example.", MsgBoxStyle.Information)
            End If

        Catch ex As Exception

            MsgBox("Unable to export report", MsgBoxStyle.Exclamation)
            Exit Sub
        End Try

    End Sub
    ''' <summary>
    ''' Same steps as tsOpenAsPDF_Click, but with the Excel format and the .xls extension. Both
    ''' write to the temp folder under the report's base name.
    ''' </summary>
    Private Sub tsOpenAsXLS_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsOpenAsXLS.Click

        Try
            If getLicensedVersion() <> "Selroro (Free Version)" Then

                Dim filePath As String
                filePath = System.IO.Path.GetTempPath()
                Dim fileName As String = System.IO.Path.GetFileNameWithoutExtension(ActiveActionList(iRecordNumber).FileName)
                Dim objCrExportOptions As CrystalDecisions.Shared.ExportOptions = New CrystalDecisions.Shared.ExportOptions()
                Dim objDiskOpts As DiskFileDestinationOptions = New DiskFileDestinationOptions

                objCrExportOptions = crReport.ExportOptions
                objCrExportOptions.ExportDestinationOptions = objDiskOpts
                objCrExportOptions.ExportDestinationType = ExportDestinationType.DiskFile
                objCrExportOptions.ExportFormatType = ExportFormatType.Excel
                ' The report's options may still hold an earlier export's format options.
                objCrExportOptions.ExportFormatOptions = Nothing
                objDiskOpts.DiskFileName = filePath & fileName & ".xls"
                crReport.Export(objCrExportOptions)

                Dim proc As New System.Diagnostics.Process()
                Dim procInfo As New System.Diagnostics.ProcessStartInfo(objDiskOpts.DiskFileName)
                proc.StartInfo = procInfo
                proc.Start()

            Else
                MsgBox("This feature is only availble in Selroro Pro.  To purchase a license, please go to www.vendor.example.", MsgBoxStyle.Information)
            End If

        Catch ex As Exception

            MsgBox("Unable to export report", MsgBoxStyle.Exclamation)
            Exit Sub
        End Try

    End Sub
    ''' <summary>
    ''' Lets the user choose a format and page range in FormatForm, exports to the temp folder, then
    ''' starts an external mail program with the file attached.
    ''' </summary>
    Private Sub tsSendAsEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsSendAsEmail.Click

        Try

            If getLicensedVersion() <> "Selroro (Free Version)" Then


                ' The page count is found by jumping to the last page and reading its number, then
                ' returning to the page the user was on. For example, on page 3 of 12, pageNumber
                ' is 3 and pageCount is 12, and ShowNthPage(3) restores the view.
                Dim pageNumber As Integer = CrystalReportViewer1.GetCurrentPageNumber
                Me.CrystalReportViewer1.ShowLastPage()
                Dim pageCount As Integer = CrystalReportViewer1.GetCurrentPageNumber
                Me.CrystalReportViewer1.ShowNthPage(pageNumber)

                Dim frmFormat As New FormatForm
                'send the Format Form object the min and max number of pages
                frmFormat.setPageBounds(1, pageCount)
                frmFormat.setReportType(ActiveActionList(iRecordNumber).FileType)
                frmFormat.ShowDialog()
                If frmFormat.DialogResult = Windows.Forms.DialogResult.OK Then


                    ' The chosen key is passed to both exportGetType and exportGetExtension. A key
                    ' they don't recognise gives NoFormat and no file extension.
                    Dim exportFormat As String = frmFormat.getFormat


                    'start export code
                    Dim filePath As String
                    filePath = System.IO.Path.GetTempPath()
                    Dim fileName As String = System.IO.Path.GetFileNameWithoutExtension(ActiveActionList(iRecordNumber).FileName)

                    Dim objCrExportOptions As CrystalDecisions.Shared.ExportOptions = New CrystalDecisions.Shared.ExportOptions()
                    Dim objDiskOpts As DiskFileDestinationOptions = New DiskFileDestinationOptions
                    Dim objPdfRtfWordOptns As PdfRtfWordFormatOptions = New PdfRtfWordFormatOptions

                    objCrExportOptions = crReport.ExportOptions
                    objCrExportOptions.ExportDestinationOptions = objDiskOpts
                    objCrExportOptions.ExportDestinationType = ExportDestinationType.DiskFile
                    objCrExportOptions.ExportFormatType = exportGetType(exportFormat)
                    ' The report's options may still hold an earlier export's format options.
                    objCrExportOptions.ExportFormatOptions = Nothing

                    ' Only these three formats get the page range chosen in FormatForm. Other
                    ' formats export with their default options.
                    If exportFormat = "PortableDocFormat" Or exportFormat = "WordForWindows" Or exportFormat = "RichText" Then
                        ' These three keys share PdfRtfWordFormatOptions, so one option object
                        ' carries FormatForm's first page, last page and range switch.
                        objPdfRtfWordOptns.FirstPageNumber = frmFormat.getFirstPage
                        objPdfRtfWordOptns.LastPageNumber = frmFormat.getLastPage
                        objPdfRtfWordOptns.UsePageRange = frmFormat.usePageRange
                        objCrExportOptions.ExportFormatOptions = objPdfRtfWordOptns
                    End If

                    ' For example, the key WordForWindows on a report file Sales.rpt gives
                    ' Sales.doc in the temp folder.
                    objDiskOpts.DiskFileName = filePath & fileName & exportGetExtension(exportFormat)
                    crReport.Export(objCrExportOptions)

                    ' The path is wrapped in double quotes inside the /a argument, so a path with
                    ' spaces reaches the mail program as one argument. Process.Start throws if the
                    ' program can't be started, which ends in the export error message with its
                    ' reason.
                    System.Diagnostics.Process.Start("Outlook.exe", "/a """ & objDiskOpts.DiskFileName & """")

                End If

            Else

                MsgBox("This feature is only availble in Selroro Pro.  To purchase a license, please go to www.vendor.example.", MsgBoxStyle.Information)
            End If

        Catch ex As Exception

            MsgBox("Unable to export report.  " & ex.Message, MsgBoxStyle.Exclamation)
            Exit Sub

        End Try

    End Sub
    ''' <summary>
    ''' Licensed only. Exports the report as HTML 4.0 into the temp folder. Separated pages and the
    ''' page navigator are turned off, so the output is not split into per-page files.
    ''' </summary>
    Private Sub tsSendAsHTMLEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsSendAsHTMLEmail.Click

        Try
            If getLicensedVersion() <> "Selroro (Free Version)" Then

                Dim emailAttachments As New ArrayList
                Dim tempPath As String = System.IO.Path.GetTempPath()
                Dim fileName As String = System.IO.Path.GetFileNameWithoutExtension(ActiveActionList(iRecordNumber).FileName)

                Dim objCrExportOptions As CrystalDecisions.Shared.ExportOptions = New CrystalDecisions.Shared.ExportOptions()
                Dim objDiskOpts As DiskFileDestinationOptions = New DiskFileDestinationOptions


                ' As in the other handlers, the report's own ExportOptions is reused, and its
                ' format options are replaced here with the HTML ones.
                objCrExportOptions = crReport.ExportOptions
                objCrExportOptions.ExportDestinationOptions = objDiskOpts
                objCrExportOptions.ExportDestinationType = ExportDestinationType.DiskFile
                Dim objHtmlFmtOptns As HTMLFormatOptions = New HTMLFormatOptions
                objHtmlFmtOptns.HTMLEnableSeparatedPages = False
                objHtmlFmtOptns.HTMLHasPageNavigator = False
                objCrExportOptions.ExportFormatOptions = objHtmlFmtOptns
                objCrExportOptions.ExportFormatType = ExportFormatType.HTML40

                'custom code for exporting as HTML (must write an HTML file


                objHtmlFmtOptns.HTMLBaseFolderName = tempPath
                objHtmlFmtOptns.HTMLFileName = fileName & ".htm"

                ' The disk path points into a subfolder of the temp folder named after the report,
                ' while the HTML options name the temp folder as the base and give only the bare
                ' file name.
                objDiskOpts.DiskFileName = tempPath & fileName & "\" & fileName & ".htm"

                crReport.Export(objCrExportOptions)

            Else

                MsgBox("This feature is only availble in Selroro Pro.  To purchase a license, please go to www.vendor.example.", MsgBoxStyle.Information)
            End If

        Catch ex As Exception

            MsgBox("Unable to export report.  " & ex.Message, MsgBoxStyle.Exclamation)

        End Try
    End Sub
    ''' <summary>
    ''' Maps a format key to the Crystal Reports export enum. Keys must match the strings here
    ''' exactly, and any unknown key yields NoFormat rather than an error.
    ''' </summary>
    Private Function exportGetType(ByVal strType As String) As ExportFormatType
        Select Case strType
            Case "CharacterSeparatedValues"
                Return ExportFormatType.CharacterSeparatedValues
            Case "CrystalReport"
                Return ExportFormatType.CrystalReport
            Case "EditableRTF"
                Return ExportFormatType.EditableRTF
            Case "Excel"
                Return ExportFormatType.Excel
            Case "ExcelRecord"
                Return ExportFormatType.ExcelRecord
            Case "ExcelWorkbook"
                Return ExportFormatType.ExcelWorkbook
            Case "HTML32"
                Return ExportFormatType.HTML32
            Case "HTML40"
                Return ExportFormatType.HTML40
            Case "NoFormat"
                Return ExportFormatType.NoFormat
            Case "PortableDocFormat"
                Return ExportFormatType.PortableDocFormat
            Case "RichText"
                Return ExportFormatType.RichText
            Case "TabSeperatedText"
                Return ExportFormatType.TabSeperatedText
            Case "Text"
                Return ExportFormatType.Text
            Case "WordForWindows"
                Return ExportFormatType.WordForWindows
            Case "XML"
                Return ExportFormatType.XML
            Case Else
                Return ExportFormatType.NoFormat
        End Select
    End Function
    ''' <summary>
    ''' Returns the file extension, with its leading dot, for a format key; callers append it
    ''' directly to the base name. An unknown key returns Nothing, which string concatenation treats
    ''' as empty, so the file gets no extension.
    ''' </summary>
    Private Function exportGetExtension(ByVal strType As String) As String
        Select Case strType
            Case "CharacterSeparatedValues"
                Return ".csv"
            Case "CrystalReport"
                Return ".rpt"
            Case "EditableRTF"
                Return ".rtf"
            Case "Excel"
                Return ".xls"
            Case "ExcelRecord"
                Return ".xls"
            Case "ExcelWorkbook"
                Return ".xlsx"
            Case "HTML32"
                Return ".html"
            Case "HTML40"
                Return ".html"
            Case "NoFormat"
                Return ".tmp"
            Case "PortableDocFormat"
                Return ".pdf"
            Case "RichText"
                Return ".rtf"
            Case "TabSeperatedText"
                Return ".tab"
            Case "Text"
                Return ".txt"
            Case "WordForWindows"
                Return ".doc"
            Case "XML"
                Return ".xml"
            Case Else
                Return Nothing
        End Select
    End Function
    ''' <summary>
    ''' Closing raises FormClosed, which disposes the form.
    ''' </summary>
    Private Sub tsClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsClose.Click

        Me.Close()

    End Sub
    Private Sub tsHelpAbout_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsHelpAbout.Click

        'about form here
        AboutBox.ShowDialog()

    End Sub
    ''' <summary>
    ''' ViewDirect actions and actions with no parameters specified use the viewer's own
    ''' RefreshReport. Actions with parameters restart the worker, which rebuilds crReport through
    ''' getCrystalReport from the stored parameter list.
    ''' </summary>
    Private Sub tsRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsRefresh.Click

        Try

            'If the report is view direct mode then get the latest version of the file and then reload the report
            If ActiveActionList(iRecordNumber).Action = "ViewDirect" Then

                Me.CrystalReportViewer1.RefreshReport()

            Else

                If ActiveActionList(iRecordNumber).ParametersSpecified = False Then
                    Me.CrystalReportViewer1.RefreshReport()
                Else
                    ' If the worker is still running from an earlier start, RunWorkerAsync throws
                    ' InvalidOperationException, and the Catch below falls back to a viewer
                    ' refresh.
                    threadRunReport.RunWorkerAsync()
                    tsProgressBar.Visible = True
                End If

            End If

        Catch ex As Exception

            ' Any failure while choosing or starting a refresh ends in a plain viewer refresh.
            Me.CrystalReportViewer1.RefreshReport()

        End Try

    End Sub
    ''' <summary>
    ''' BeginInvoke posts PrintReport to the form's message queue, so the click handler returns
    ''' before the modal print dialog opens. PrintReport's Boolean result is discarded.
    ''' </summary>
    Private Sub tsPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsPrint.Click

        Dim prtReportDelegate As New showPrintDialog(AddressOf PrintReport)
        Me.BeginInvoke(prtReportDelegate)
    End Sub
    ''' <summary>
    ''' Opens a print dialog preset with the report's printer and the page range from 1 to the last
    ''' page, then prints with the settings the user picks. It returns False only when something in
    ''' the Try throws, after showing the exception message; cancelling the dialog still returns
    ''' True.
    ''' </summary>
    Public Function PrintReport() As Boolean

        Dim blnPrintSuccessful As Boolean = True
        Try
            ' Same page-count step as tsSendAsEmail_Click: move to the last page, read its number,
            ' then go back to the current page.
            Dim pageNumber As Integer = CrystalReportViewer1.GetCurrentPageNumber
            Me.CrystalReportViewer1.ShowLastPage()
            Dim pageCount As Integer = CrystalReportViewer1.GetCurrentPageNumber
            Me.CrystalReportViewer1.ShowNthPage(pageNumber)

            Dim ReportPrintDialog As New PrintDialog

            'enable choosing specific pages to print
            ReportPrintDialog.AllowSomePages = True
            'enable choosing text and object
            ReportPrintDialog.AllowSelection = True
            'show available printers properly
            ReportPrintDialog.PrinterSettings.PrinterName = crReport.PrintOptions.PrinterName
            'set page contraints
            ReportPrintDialog.PrinterSettings.FromPage = 1
            ' ToPage is the count found above, for example 12 for a 12-page report, so the
            ' dialog's page range starts out covering the whole report.
            ReportPrintDialog.PrinterSettings.ToPage = pageCount

            If ReportPrintDialog.ShowDialog = DialogResult.OK Then

                Dim objPageSetting As New System.Drawing.Printing.PageSettings
                ' A fresh PageSettings is passed rather than one taken from the dialog; the
                ' printer and page choices come from the dialog's PrinterSettings.
                crReport.PrintToPrinter(ReportPrintDialog.PrinterSettings, objPageSetting, False)
            End If

        Catch ex As Exception

            MsgBox(ex.Message)
            blnPrintSuccessful = False
        End Try

        Return blnPrintSuccessful

    End Function
    ''' <summary>
    ''' Collapses the panel for this window only. The next ViewerForm runs the license check in Load
    ''' again and shows the panel.
    ''' </summary>
    Private Sub btnCloseWebAdPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCloseWebAdPanel.Click
        MsgBox("In order to hide this panel permanently, upgrade to Selroro Pro.", MsgBoxStyle.Information)
        Me.SplitContainer1.Panel2Collapsed = True
        Exit Sub
    End Sub
    ''' <summary>
    ''' Same branching as tsRefresh_Click, run on every tick while timed refresh is on. Change the
    ''' two together so they stay consistent.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Try

            'If the report is view direct mode then get the latest version of the file and then reload the report
            If ActiveActionList(iRecordNumber).Action = "ViewDirect" Then

                Me.CrystalReportViewer1.RefreshReport()

            Else

                If ActiveActionList(iRecordNumber).ParametersSpecified = False Then
                    Me.CrystalReportViewer1.RefreshReport()
                Else
                    ' A tick that arrives while the worker is still busy makes RunWorkerAsync
                    ' throw, so the Catch refreshes the viewer instead of starting a second run.
                    threadRunReport.RunWorkerAsync()
                    tsProgressBar.Visible = True
                End If

            End If

        Catch ex As Exception

            Me.CrystalReportViewer1.RefreshReport()

        End Try

    End Sub
End Class
