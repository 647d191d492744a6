<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ParameterRangeMultipleForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only when disposing is True. On the finalizer path
        ' (False) other managed objects may already be finalized, so they are left alone.
        ' components stays Nothing when the form holds no designer components, so the check also
        ' prevents a NullReferenceException.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths, so the window handle and the controls owned by the
        ' form are always released, even when components is Nothing.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these fields. Assigning a new object to one of them
    ''' moves its handlers to the new instance and detaches them from the old one, so the fields
    ''' should not be swapped out at run time.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblParameterPrompt As System.Windows.Forms.Label
    Friend WithEvents bttnCancel As System.Windows.Forms.Button
    Friend WithEvents bttnOK As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtParameterStart As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtParameterEnd As System.Windows.Forms.TextBox
    Friend WithEvents bttnAdd As System.Windows.Forms.Button
    Friend WithEvents lstParameters As System.Windows.Forms.ListBox
    Friend WithEvents bttnRemoveAll As System.Windows.Forms.Button
    Friend WithEvents bttnRemove As System.Windows.Forms.Button
    ''' <summary>
    ''' A single context menu is declared here. Every insert-variable entry below sits under it, so
    ''' it can be attached to more than one text box.
    ''' </summary>
    Friend WithEvents contextInsertVariables As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuInsertVariable As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DateAndTimeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CurrentDateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CurrentDateAndTimeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CurrentDayNumberToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CurrentDayNumberLeadingZeroToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CurrentDayOfWeekToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CurrentHourToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CurrentMinuteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CurrentMonthNameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CurrentMonthNumberToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CurrentMonthNumberLeadingZeroToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CurrentSecondToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CurrentTimeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CurrentYearToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SystemFunctionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ComputerNameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UserNameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VisualManufacturingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AdminToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DocumentMaintenanceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMAdminDMID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CustomerMaintenanceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMSalesCMID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMSalesCMSalesRep As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CustomerOrderEntryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMSalesCOCustID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMSalesCOPORef As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMSalesCOOrdId As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMSalesCOSalesRep As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EstimatingWindowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMSalesEWCustID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMSalesEWQuoteID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMSalesEWSalesRep As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OrderManagementWindowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMSalesOMCustID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMSalesOMPORef As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMSalesOMOrdID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMSalesOMSalesRep As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReturnMaterialAuthorizationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMSalesRMACustID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMEngMfgLTEWOLotID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMEngMfgLTEWOSplitID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMEngMfgLTEWOSubID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ManufacturingWindowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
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
    Friend WithEvents ShopResourceMaintenanceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMEngMfgSRMID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AutomaticInvoicingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMAutomaticInvoicingInvoiceID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMAutomaticInvoicingCustomerID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMAutomaticInvoicingCustomerName As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMAutomaticInvoicingBillToName As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMAutomaticInvoicingContactFirstName As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMAutomaticInvoicingContactMiddleInitial As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMAutomaticInvoicingContactLastName As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VMAutomaticInvoicingContactEmail As System.Windows.Forms.ToolStripMenuItem

#Region "Variables"
    ''' <summary>
    ''' This starts at 0 until it is assigned, so code reading it before then sees 0, not an error.
    ''' </summary>
    Private iRecordNumber As Integer

    ''' <summary>
    ''' Declared As Object, so any control can be stored here. Reaching control-specific members
    ''' such as Text or SelectionStart needs a cast first. It stays Nothing until assigned, so it
    ''' should be checked before use.
    ''' </summary>
    Private ContextTarget As Object
    ''' <summary>
    ''' An Integer that defaults to 0. Used as a character offset, 0 means the start of the text.
    ''' Any value stored here should stay within 0 and the target's text length, or string inserts
    ''' at that offset will throw.
    ''' </summary>
    Private ContextPosition As Integer

    ''' <summary>
    ''' In VB the number in the declaration is the upper bound, not the count. So (1) gives two
    ''' slots, indices 0 and 1. Index 2 or higher throws IndexOutOfRangeException unless the array
    ''' is resized with ReDim.
    ''' </summary>
    Private TempParameterList(1) As Selroro.Common.parameterList

#End Region

    ''' <summary>
    ''' The WithEvents fields above stay Nothing until InitializeComponent assigns them. Any setup
    ''' that reads or changes controls must come after this call, or it will hit Nothing references.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
