''' <summary>
''' Shows a modal dialog for choosing an export format and, for some formats, a page range. The
''' caller sets the report type before the form loads, because the Load handler fills the format
''' list and reads that type to decide whether to offer the Crystal Reports format. The caller may
''' also pre-fill the range with setPageBounds. The OK and Cancel buttons set DialogResult, and the
''' caller then reads the choices through getFormat, getFirstPage, getLastPage and usePageRange.
''' Choosing a format enables the page-range group only for PDF, Word and RichText.
''' </summary>
Public Class FormatForm
    Dim reportType As String
    Public Sub setReportType(ByVal type)
        reportType = type

    End Sub
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
    ''' <summary>
    ''' The bounds are stored only as text in the two boxes, and getFirstPage and getLastPage
    ''' convert them later with CInt.
    ''' </summary>
    Public Sub setPageBounds(ByVal min, ByVal max)
        txtPageRangeFrom.Text = min
        txtPageRangeTo.Text = max
    End Sub
    Public Function getFormat() As String
        Return cmbFormat.SelectedValue
    End Function
    Public Function getFirstPage() As Integer
        If rbPageRangeAll.Checked Then
            Return 1
        End If
        ' CInt throws on empty or non-numeric text; for example, "3" gives 3.
        Return CInt(txtPageRangeFrom.Text)

    End Function
    Public Function getLastPage() As Integer
        If rbPageRangeAll.Checked Then
            ' Zero is not a real page number here; usePageRange returns False in this same case.
            Return 0
        End If
        Return CInt(txtPageRangeTo.Text)

    End Function
    ''' <summary>
    ''' This returns True whenever All is unchecked, even if the page-range group is disabled for
    ''' the chosen format.
    ''' </summary>
    Public Function usePageRange() As Boolean
        If rbPageRangeAll.Checked Then
            Return False
        End If
        Return True

    End Function

    Private Sub rbPageRangeAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbPageRangeAll.CheckedChanged
        If rbPageRangeAll.Checked Then
            txtPageRangeFrom.Enabled = False
            txtPageRangeTo.Enabled = False
        Else
            txtPageRangeFrom.Enabled = True
            txtPageRangeTo.Enabled = True
        End If


    End Sub

    Private Sub FormatForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        populateFormats()
    End Sub

    ''' <summary>
    ''' The list is filled in a fixed order on every call, so calling this again appends duplicate
    ''' rows. Any exception is only shown in a message box, which leaves the list partly filled and
    ''' the default unselected.
    ''' </summary>
    Public Sub populateFormats()
        Dim r As Data.DataRow
        Try

            r = dsFormats.Tables("Format").NewRow
            r("ID") = "CharacterSeparatedValues"
            r("Description") = "CSV File (*.csv)"
            dsFormats.Tables("Format").Rows.Add(r)

            ' Special case for Encrypted Reports.  -> They can only be exported as PDF, no Crystal Format.
            If Not (reportType = "Encrypted Report") Then
                r = dsFormats.Tables("Format").NewRow
                r("ID") = "CrystalReport"
                r("Description") = "Crystal Reports File (*.rpt)"
                dsFormats.Tables("Format").Rows.Add(r)

            End If

            r = dsFormats.Tables("Format").NewRow
            r("ID") = "EditableRTF"
            r("Description") = "Editable RTF File (*.rtf)"
            dsFormats.Tables("Format").Rows.Add(r)

            r = dsFormats.Tables("Format").NewRow
            r("ID") = "Excel"
            r("Description") = "Excel File (97-2003) (*.xls)"
            dsFormats.Tables("Format").Rows.Add(r)

            r = dsFormats.Tables("Format").NewRow
            r("ID") = "ExcelRecord"
            r("Description") = "Excel File (97-2003) Data-Only (*.xls)"
            dsFormats.Tables("Format").Rows.Add(r)

            r = dsFormats.Tables("Format").NewRow
            r("ID") = "ExcelWorkbook"
            r("Description") = "Microsoft Excel Workbook Data-Only (*xlsx)"
            dsFormats.Tables("Format").Rows.Add(r)

            r = dsFormats.Tables("Format").NewRow
            r("ID") = "PortableDocFormat"
            r("Description") = "PDF File (*.pdf)"
            dsFormats.Tables("Format").Rows.Add(r)

            r = dsFormats.Tables("Format").NewRow
            r("ID") = "RichText"
            r("Description") = "Rich Text File (*.rtf)"
            dsFormats.Tables("Format").Rows.Add(r)

            r = dsFormats.Tables("Format").NewRow
            r("ID") = "TabSeperatedText"
            r("Description") = "Tab Seperated Text (*.tab)"
            dsFormats.Tables("Format").Rows.Add(r)


            r = dsFormats.Tables("Format").NewRow
            r("ID") = "Text"
            r("Description") = "Text File (*.txt)"
            dsFormats.Tables("Format").Rows.Add(r)

            r = dsFormats.Tables("Format").NewRow
            r("ID") = "WordForWindows"
            r("Description") = "Word File (*.doc)"
            dsFormats.Tables("Format").Rows.Add(r)

            r = dsFormats.Tables("Format").NewRow
            r("ID") = "XML"
            r("Description") = "XML File (*.xml)"
            dsFormats.Tables("Format").Rows.Add(r)

            ' PDF is the default selection; through cmbFormat_SelectedValueChanged, this enables
            ' the page-range group.
            cmbFormat.SelectedValue = "PortableDocFormat"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Only the PortableDocFormat, WordForWindows and RichText IDs enable range selection; every
    ''' other format disables the whole group.
    ''' </summary>
    Private Sub cmbFormat_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFormat.SelectedValueChanged
        If cmbFormat.SelectedValue = "PortableDocFormat" Or cmbFormat.SelectedValue = "WordForWindows" Or cmbFormat.SelectedValue = "RichText" Then
            gbPageRange.Enabled = True
        Else
            gbPageRange.Enabled = False

        End If

    End Sub
End Class
