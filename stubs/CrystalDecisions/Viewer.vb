' Stand-in for Crystal Reports (a renderer, not rebuilt): the report viewer control, with only the
' members that the programs call. It shows the report's text a page at a time.
Imports System.Drawing
Imports System.Windows.Forms
Imports CrystalDecisions.CrystalReports.Engine

Namespace CrystalDecisions.Windows.Forms

    Public Enum ToolPanelViewType
        None
        GroupTree
        ParameterPanel
    End Enum

    Public Class CrystalReportViewer
        Inherits UserControl

        Private ReadOnly pageText As New TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Both, _
                                                       .WordWrap = False, .Dock = DockStyle.Fill, .Font = New Font(FontFamily.GenericMonospace, 10)}
        Private ReadOnly navigation As New ToolStrip With {.Dock = DockStyle.Top}
        Private ReadOnly pageLabel As New ToolStripLabel
        Private source As Object
        Private pages As String() = {""}
        Private currentPage As Integer = 1

        Public Property ActiveViewIndex As Integer
        ''' <summary>
        ''' These switches are only stored and nothing on screen reads them, unlike the Crystal
        ''' Reports viewer, where they show or hide the matching toolbar buttons and panels.
        ''' </summary>
        Public Property ShowExportButton As Boolean
        Public Property ShowRefreshButton As Boolean
        Public Property ShowPrintButton As Boolean
        Public Property ShowZoomButton As Boolean
        Public Property ShowCloseButton As Boolean
        Public Property ShowTextSearchButton As Boolean
        Public Property ShowGroupTreeButton As Boolean
        Public Property EnableDrillDown As Boolean
        Public Property ToolPanelView As ToolPanelViewType

        Public Sub New()
            navigation.Items.Add("<", Nothing, Sub() ShowNthPage(currentPage - 1))
            navigation.Items.Add(pageLabel)
            navigation.Items.Add(">", Nothing, Sub() ShowNthPage(currentPage + 1))
            Controls.Add(pageText)
            Controls.Add(navigation)
        End Sub

        Public Property ShowPageNavigateButtons As Boolean
            Get
                Return navigation.Visible
            End Get
            Set(ByVal value As Boolean)
                navigation.Visible = value
            End Set
        End Property

        ''' <summary>A ReportDocument to show.</summary>
        Public Property ReportSource As Object
            Get
                Return source
            End Get
            Set(ByVal value As Object)
                ' Only a ReportDocument works here, because the cast fails for a report file path,
                ' which the Crystal Reports viewer also accepts as a source.
                source = value
                pages = CType(value, ReportDocument).GetPages()
                ShowNthPage(1)
            End Set
        End Property

        ''' <summary>1 fits the page width, 2 the whole page, any other value is a percentage.</summary>
        Public Sub Zoom(ByVal zoomLevel As Integer)
            pageText.Font = New Font(FontFamily.GenericMonospace, If(zoomLevel > 2, 10.0F * zoomLevel / 100, 10.0F))
        End Sub

        ''' <summary>Reads the report's rows again from its file and shows it from the first page.</summary>
        Public Sub RefreshReport()
            CType(source, ReportDocument).Refresh()
            ReportSource = source
        End Sub

        Public Function GetCurrentPageNumber() As Integer
            Return currentPage
        End Function

        Public Sub ShowLastPage()
            ShowNthPage(pages.Length)
        End Sub

        Public Sub ShowNthPage(ByVal pageNumber As Integer)
            currentPage = Math.Max(1, Math.Min(pageNumber, pages.Length))
            pageText.Text = pages(currentPage - 1)
            pageLabel.Text = "Page " & currentPage & " of " & pages.Length
        End Sub
    End Class

End Namespace
