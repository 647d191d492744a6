<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ParameterRangeForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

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

    ''' <summary>
    ''' Starts at 0 until code assigns it.
    ''' </summary>
    Private iRecordNumber As Integer

    ''' <summary>
    ''' Declared as Object, so using it as a control needs a cast or late binding. It stays Nothing
    ''' until code assigns it.
    ''' </summary>
    Private ContextTarget As Object
    ''' <summary>
    ''' Starts at 0 until assigned. The type gives no guarantee that it is within the current text
    ''' length, so check it before inserting at it.
    ''' </summary>
    Private ContextPosition As Integer

    ''' <summary>
    ''' The (1) is the upper bound, not the count, so this array has two elements at indexes 0 and
    ''' 1. Index 2 is out of range, and resizing must keep that rule in mind.
    ''' </summary>
    Private TempParameterList(1) As Selroro.Common.parameterList

    ''' <summary>
    ''' The controls are Nothing until InitializeComponent runs. Any setup that reads or wires them
    ''' must come after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The disposing flag is False when this runs from the finalizer, and managed objects must
        ' not be touched then. The Nothing check skips forms that never created a component
        ' container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call always runs, even when components is Nothing, so the form's own handle and
        ' child controls are still released.
        MyBase.Dispose(disposing)
    End Sub

End Class
