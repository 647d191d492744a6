' Declares the controls and working state of a Windows Forms wizard. The controls include menu
' items that name insertable fields, and text boxes and check boxes for e-mail, save, print and
' viewer settings. There are also paired PDF password boxes and a grid of per-database credentials
' served by a BackgroundWorker. Beside the controls it keeps one-element scratch arrays of the
' shared list types, plus a context target and cursor position that a menu click can use to insert
' a field. The constructor builds the controls before any other use, and Dispose releases the
' component container before the base form.
Imports Selroro.Common
Imports CrystalDecisions.CrystalReports.Engine

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class WizardForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every menu item here is declared WithEvents, so any handler bound to it with a Handles
    ''' clause is attached and detached automatically whenever the field is assigned, including by
    ''' the designer code.
    ''' </summary>
    Friend WithEvents VMEngMfgLTEWOBaseID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMEngMfgLTEWOOprSeqNo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMEngMfgLTEResourceID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMEngMfgLTEIndirectID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMEngMfgECOECID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMEngMfgSRMID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CurrentDayNumberLeadingZeroToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CurrentMonthNumberLeadingZeroToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CurrentYearToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PurchaseReceiptEntryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMPurchasingRCOrderID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMPurchasingRCReceiverID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMEngMfgLTEWOLotID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMEngMfgLTEWOSplitID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMEngMfgLTEWOSubID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMEngMfgWinBaseID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMEngMfgWinCommodityCode As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMEngMfgWinDrawingFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMEngMfgWinDrawingNumber As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMEngMfgWinDrawingRevision As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMEngMfgWinLotID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMEngMfgWinPartID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMEngMfgWinProductCode As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMEngMfgWinSplitID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMEngMfgWinSubID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMEngMfgLTETransactionDate As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Because the file-name box and the encrypted-name radio button are WithEvents, their change
    ''' events can be handled the same way as the menu items.
    ''' </summary>
    Friend WithEvents txtEmailFileName As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents opFileNameEncrypted As System.Windows.Forms.RadioButton
    Friend WithEvents AutomaticInvoicingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMAutomaticInvoicingInvoiceID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMAutomaticInvoicingBillToName As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMAutomaticInvoicingContactEmail As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMAutomaticInvoicingContactFirstName As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMAutomaticInvoicingContactMiddleInitial As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMAutomaticInvoicingContactLastName As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMAutomaticInvoicingCustomerID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMAutomaticInvoicingCustomerName As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Encryption, read-receipt and password controls are plain WithEvents fields, so any link
    ''' between a check box and its password boxes has to be made in event handlers rather than
    ''' here.
    ''' </summary>
    Friend WithEvents cbPDFEncrypt As System.Windows.Forms.CheckBox
    Friend WithEvents cbReadReceipt As System.Windows.Forms.CheckBox
    Friend WithEvents txtPDFPassword As System.Windows.Forms.TextBox
    Friend WithEvents lblPdfPassword As System.Windows.Forms.Label
    Friend WithEvents lblSaveConfirmPassword As System.Windows.Forms.Label
    ''' <summary>
    ''' Each password box is paired with a confirmation box, one pair for saved output and one for
    ''' PDF output, so input can be compared against its confirmation before it is accepted.
    ''' </summary>
    Friend WithEvents txtSaveConfirmPassword As System.Windows.Forms.TextBox
    Friend WithEvents lblSavePassword As System.Windows.Forms.Label
    Friend WithEvents txtSavePassword As System.Windows.Forms.TextBox
    Friend WithEvents cbSaveEncryptPDF As System.Windows.Forms.CheckBox
    Friend WithEvents lblPDFConfirmPassword As System.Windows.Forms.Label
    Friend WithEvents txtPDFConfirmPassword As System.Windows.Forms.TextBox
    Friend WithEvents opViewerSendAsHTMLEmail As System.Windows.Forms.CheckBox
    Friend WithEvents opViewerOpenAsPDF As System.Windows.Forms.CheckBox
    Friend WithEvents opViewerSendAsEmail As System.Windows.Forms.CheckBox
    Friend WithEvents opViewerOpenAsXLS As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Saving, printing and e-mailing each have their own suppress-if-no-records check box, so the
    ''' three outputs can be set independently.
    ''' </summary>
    Friend WithEvents opSaveSuppressIfNoRecords As System.Windows.Forms.CheckBox
    Friend WithEvents opPrintSuppressIfNoRecords As System.Windows.Forms.CheckBox
    Friend WithEvents opEmailSuppressIfNoRecords As System.Windows.Forms.CheckBox
    Friend WithEvents opEmailUseSSL As System.Windows.Forms.CheckBox
    Friend WithEvents opFileNameDiscardSavedData As System.Windows.Forms.CheckBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents txtEmailBCC As System.Windows.Forms.TextBox
    Friend WithEvents txtEmailCC As System.Windows.Forms.TextBox
    Friend WithEvents opViewerViewFullscreen As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The timed-refresh text box holds the interval as free text next to its enabling check box,
    ''' so any numeric value must be parsed from the string before use.
    ''' </summary>
    Friend WithEvents txtViewerTimedRefresh As System.Windows.Forms.TextBox
    Friend WithEvents opViewerTimedRefresh As System.Windows.Forms.CheckBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents txtDatabaseName As System.Windows.Forms.TextBox
    Friend WithEvents txtDatabaseServer As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The grid's three column fields let code address cells through the column objects instead of
    ''' by hard-coded index or header text.
    ''' </summary>
    Friend WithEvents grdMultiDb As System.Windows.Forms.DataGridView
    Friend WithEvents Database As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Username As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Password As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chkMultiDBAuth As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' A BackgroundWorker's DoWork handler runs off the UI thread. Grid and check box values it
    ''' needs must therefore be read beforehand or passed to RunWorkerAsync, and any results applied
    ''' to controls in RunWorkerCompleted.
    ''' </summary>
    Friend WithEvents threadGetMultiDBAuth As System.ComponentModel.BackgroundWorker

    'We can make a custom structure, but use the parameterList class common to the product instead, since we'll need an array anyway

    Private iRecordNumber As Integer

    'allow any object to be assigned to contextTarget, since it will be either a toolstrip item or contextmenustrip

    Private ContextTarget As Object 'current context the user is working in
    Private ContextPosition As Integer 'current position of the cursor within the text box, used when inserting requested fields

    ' At the class level so the lists can be accessed by click actions


    'Required by the Windows Form Designer

    Private TempActionList(0) As actionList
    ''' <summary>
    ''' Each of these arrays is declared with upper bound 0, so it starts with exactly one element.
    ''' That element is Nothing for a class type or default-initialized for a structure, and growing
    ''' the array with ReDim Preserve keeps the entries already present.
    ''' </summary>
    Private TempParameterList(0) As parameterList
    Private TempViewerOptionList(0) As viewerOptionList
    Private TempEmailOptionList(0) As emailOptionList
    Private TempSaveOptionList(0) As saveOptionList
    Private TempPrintOptionList(0) As printOptionList
    Private TempMultiDBAuthList(0) As MultiDbAuthentication

    ''' <summary>
    ''' InitializeComponent must run first, because until it does every WithEvents control field
    ''' above is Nothing and touching one would throw.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The attribute makes the debugger step over this method by default when Just My Code is
    ''' enabled.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container is Nothing when no designer component needed it, hence the
        ' check. When disposing is False the call comes from finalization, and other managed
        ' objects must not be touched.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs whatever the value of disposing, so the form always gets to release
        ' its window handle and child controls.
        MyBase.Dispose(disposing)
    End Sub

End Class
