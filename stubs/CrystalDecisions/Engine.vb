' Stand-in for Crystal Reports (a renderer, not rebuilt): the report engine, with only the members
' that the programs call.
'
' A report file is plain text, one item a line (blank lines and lines starting with # are skipped):
'   TITLE <text>
'   PARAMETER <name>|<prompt>|discrete or range|single or multiple[|<subreport>]
'   TABLE <table>|<database>
'   SUBREPORT <subreport>|<table>|<database>    a subreport and one of its tables
'   ROW <text>                                  a data row; a report without rows has no records
' The report's text is its title, then each parameter with the values it was given, each table
' with the user it logs on as, then the rows. Export writes that text to the chosen file in every
' format; printing writes it, with the printer, orientation and pages, to a file in the spool
' folder (SELRORO_SPOOL, else "selroro-spool" in the temp folder).
Imports System.Collections.ObjectModel
Imports System.Drawing.Printing
Imports System.IO
Imports CrystalDecisions.Shared

Namespace CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument
        Public Const LinesPerPage As Integer = 40

        Public Property FileName As String = ""
        Public Property Name As String = ""
        Public Property IsLoaded As Boolean
        Public ReadOnly Property ParameterFields As New ParameterFields
        Public ReadOnly Property Database As New Database
        Public ReadOnly Property Subreports As New Subreports
        Public ReadOnly Property Rows As New List(Of String)
        Public ReadOnly Property ExportOptions As New ExportOptions
        Public ReadOnly Property PrintOptions As New PrintOptions
        Public ReadOnly Property FormatEngine As New FormatEngine(Me)
        Private title As String = ""

        Public Sub Load(ByVal fileName As String)
            Me.FileName = fileName
            For Each line As String In File.ReadAllLines(fileName)
                Dim fields As String() = line.Split(New Char() {" "c}, 2)
                Dim values As String() = If(fields.Length > 1, fields(1).Split("|"c), New String() {""})
                Select Case fields(0)
                    Case "TITLE"
                        title = fields(1)
                    Case "PARAMETER"
                        ParameterFields.Add(New ParameterField With {.Name = values(0), .PromptText = values(1), _
                            .PromptingType = If(values(2) = "range", DiscreteOrRangeKind.RangeValue, DiscreteOrRangeKind.DiscreteValue), _
                            .EnableAllowMultipleValue = values(3) = "multiple", .ReportName = If(values.Length > 4, values(4), "")})
                    Case "TABLE"
                        Database.Tables.Add(New Table(values(0), values(1)))
                    Case "SUBREPORT"
                        Dim subreport As ReportDocument = Subreports.FirstOrDefault(Function(s) s.Name = values(0))
                        If subreport Is Nothing Then
                            subreport = New ReportDocument With {.Name = values(0), .IsLoaded = True}
                            Subreports.Add(subreport)
                        End If
                        subreport.Database.Tables.Add(New Table(values(1), values(2)))
                    Case "ROW"
                        Rows.Add(If(fields.Length > 1, fields(1), ""))
                    Case "", "#"
                    Case Else
                        If Not line.StartsWith("#") Then Throw New InvalidDataException("Not a report line: " & line)
                End Select
            Next
            IsLoaded = True
        End Sub

        ''' <summary>Discards the rows held in memory and reads them again from the report file.</summary>
        Public Sub Refresh()
            Rows.Clear()
            Rows.AddRange(File.ReadAllLines(FileName).Where(Function(l) l.Split(" "c)(0) = "ROW").Select(Function(l) If(l.Length > 4, l.Substring(4), "")))
        End Sub

        Public Sub SetDatabaseLogon(ByVal user As String, ByVal password As String, ByVal server As String, ByVal databaseName As String)
            For Each table As Table In AllTables()
                table.LogOnInfo.ConnectionInfo.UserID = user
                table.LogOnInfo.ConnectionInfo.Password = password
                If server <> "" Then table.LogOnInfo.ConnectionInfo.ServerName = server
                If databaseName <> "" Then table.LogOnInfo.ConnectionInfo.DatabaseName = databaseName
            Next
        End Sub

        Friend Function AllTables() As IEnumerable(Of Table)
            Return Database.Tables.Concat(Subreports.SelectMany(Function(s) s.Database.Tables))
        End Function

        ''' <summary>Sets a parameter's values: one value, or a ParameterValues list.</summary>
        Public Sub SetParameterValue(ByVal name As String, ByVal value As Object)
            Dim field As ParameterField = ParameterFields.FirstOrDefault(Function(f) f.Name = name)
            If field Is Nothing Then Throw New ArgumentException("The report has no parameter " & name & ".")
            field.CurrentValues.Clear()
            If TypeOf value Is ParameterValues Then
                For Each item As Object In CType(value, ParameterValues)
                    field.CurrentValues.Add(item)
                Next
            Else
                field.CurrentValues.Add(value)
            End If
        End Sub

        Public Function GetText() As String
            Dim text As New List(Of String) From {title}
            For Each field As ParameterField In ParameterFields
                text.Add(field.Name & ": " & String.Join(", ", field.CurrentValues.Select(Function(v) v.ToString())))
            Next
            For Each table As Table In AllTables()
                text.Add(table.Name & " (" & table.LogOnInfo.ConnectionInfo.DatabaseName & "): " & table.LogOnInfo.ConnectionInfo.UserID)
            Next
            text.AddRange(Rows)
            Return String.Join(Environment.NewLine, text)
        End Function

        Public Function GetPages() As String()
            Dim lines As String() = GetText().Split(New String() {Environment.NewLine}, StringSplitOptions.None)
            Return Enumerable.Range(0, (lines.Length + LinesPerPage - 1) \ LinesPerPage) _
                .Select(Function(p) String.Join(Environment.NewLine, lines.Skip(p * LinesPerPage).Take(LinesPerPage))).ToArray()
        End Function

        Public Sub Export(ByVal options As ExportOptions)
            File.WriteAllText(CType(options.ExportDestinationOptions, DiskFileDestinationOptions).DiskFileName, GetText())
        End Sub

        Public Sub Export()
            Export(ExportOptions)
        End Sub

        Public Sub ExportToDisk(ByVal formatType As ExportFormatType, ByVal fileName As String)
            Export(New ExportOptions With {.ExportFormatType = formatType, .ExportDestinationType = ExportDestinationType.DiskFile, _
                                           .ExportDestinationOptions = New DiskFileDestinationOptions With {.DiskFileName = fileName}})
        End Sub

        ''' <summary>
        ''' The collated argument is ignored and copies is only written into the spool file as a
        ''' number, whereas Crystal Reports sends that many copies, collated or not, to the printer.
        ''' </summary>
        Public Sub PrintToPrinter(ByVal copies As Integer, ByVal collated As Boolean, ByVal startPageN As Integer, ByVal endPageN As Integer)
            Dim pages As String() = GetPages()
            If endPageN = 0 Then
                startPageN = 1
                endPageN = pages.Length
            End If
            Dim folder As String = Environment.GetEnvironmentVariable("SELRORO_SPOOL")
            If String.IsNullOrEmpty(folder) Then folder = Path.Combine(Path.GetTempPath(), "selroro-spool")
            Directory.CreateDirectory(folder)
            File.WriteAllText(Path.Combine(folder, DateTime.Now.ToString("yyyyMMddHHmmssfff") & "-" & Guid.NewGuid().ToString("N").Substring(0, 6) & ".txt"), _
                "Printer: " & PrintOptions.PrinterName & Environment.NewLine & "Orientation: " & PrintOptions.PaperOrientation.ToString() & _
                Environment.NewLine & "Copies: " & copies & Environment.NewLine & "Pages: " & startPageN & "-" & endPageN & Environment.NewLine & _
                String.Join(Environment.NewLine, pages.Skip(startPageN - 1).Take(endPageN - startPageN + 1)))
        End Sub

        ''' <summary>
        ''' Only the printer name, copies and page range are taken from printerSettings;
        ''' pageSettings and reformatReportPageSettings are ignored here, whereas Crystal Reports
        ''' applies the page settings to the print job.
        ''' </summary>
        Public Sub PrintToPrinter(ByVal printerSettings As PrinterSettings, ByVal pageSettings As PageSettings, ByVal reformatReportPageSettings As Boolean)
            PrintOptions.PrinterName = printerSettings.PrinterName
            If printerSettings.PrintRange = PrintRange.SomePages Then
                PrintToPrinter(printerSettings.Copies, printerSettings.Collate, printerSettings.FromPage, printerSettings.ToPage)
            Else
                PrintToPrinter(printerSettings.Copies, printerSettings.Collate, 0, 0)
            End If
        End Sub
    End Class

    Public Class PrintOptions
        Public Property PrinterName As String = ""
        Public Property PaperOrientation As PaperOrientation = PaperOrientation.DefaultPaperOrientation
    End Class

    Public Class FormatEngine
        Private ReadOnly report As ReportDocument

        Friend Sub New(ByVal report As ReportDocument)
            Me.report = report
        End Sub

        ''' <summary>
        ''' The context argument is ignored and a page is a fixed block of LinesPerPage text lines,
        ''' whereas Crystal Reports counts the pages of the formatted report layout.
        ''' </summary>
        Public Function GetLastPageNumber(ByVal context As ReportPageRequestContext) As Integer
            Return report.GetPages().Length
        End Function
    End Class

    Public Class Database
        Public ReadOnly Property Tables As New Tables
    End Class

    Public Class Tables
        Inherits Collection(Of Table)
    End Class

    Public Class Table
        Public ReadOnly Property Name As String
        Public ReadOnly Property LogOnInfo As New TableLogOnInfo

        Friend Sub New(ByVal name As String, ByVal databaseName As String)
            Me.Name = name
            LogOnInfo.TableName = name
            LogOnInfo.ConnectionInfo.DatabaseName = databaseName
        End Sub

        Public Sub ApplyLogOnInfo(ByVal logOnInfo As TableLogOnInfo)
            Me.LogOnInfo.ConnectionInfo = logOnInfo.ConnectionInfo
        End Sub
    End Class

    Public Class Subreports
        Inherits Collection(Of ReportDocument)
    End Class

End Namespace
