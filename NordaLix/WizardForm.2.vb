Imports Selroro.Common

Partial Public Class WizardForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    ''' <summary>
    ''' In VB, (0) is the upper bound, so each working list starts with one element rather than
    ''' empty.
    ''' </summary>
    Private TempActionList(0) As actionList
    Private TempParameterList(0) As parameterList
    Private TempViewerOptionList(0) As viewerOptionList
    Private TempEmailOptionList(0) As emailOptionList
    Private TempSaveOptionList(0) As saveOptionList
    Private TempPrintOptionList(0) As printOptionList
    Private TempMultiDBAuthList(0) As MultiDbAuthentication

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing when the designer adds no components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
