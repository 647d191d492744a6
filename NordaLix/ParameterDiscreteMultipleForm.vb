Option Strict Off
Option Explicit On
Imports Selroro.Common

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ParameterDiscreteMultipleForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only release the designer's component container on an explicit Dispose call; when the
        ' finalizer runs, disposing is False and managed objects must not be touched. components
        ' stays Nothing when the designer added no non-visual components, hence the check.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call comes last so the form's own handle and child controls are released after
        ' the components they may depend on.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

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

    ''' <summary>
    ''' A class-level Integer, so it starts at 0 for every new instance of the form.
    ''' </summary>
    Private iRecordNumber As Integer

    ''' <summary>
    ''' Dim at class level makes both fields Private. ContextTarget is typed Object, so with Option
    ''' Strict Off any member access on it is late bound and fails only at run time if the member is
    ''' absent. ContextPosition starts at 0 until it is set.
    ''' </summary>
    Dim ContextTarget As Object, ContextPosition As Integer

    ''' <summary>
    ''' In Visual Basic the declared bound is the upper index, so this array has two slots, indexes
    ''' 0 and 1, not one. Growing it needs ReDim Preserve if the existing entries must be kept.
    ''' </summary>
    Private TempParameterList(1) As parameterList

    ''' <summary>
    ''' InitializeComponent must run before anything else touches a control or menu item. Until it
    ''' does, every WithEvents field above is Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
