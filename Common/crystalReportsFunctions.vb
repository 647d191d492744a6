Imports System.IO
Imports System.Net
Imports System.Net.Mail
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

''' <summary>
''' Loads an action's report with its logins and parameter values, and runs its E-mail, Save and
''' Print actions.
''' </summary>
Public Module crystalReportsFunctions

    ''' <summary>
    ''' Builds the report for the action whose ID is id. Decryption, refresh, login and parameters
    ''' are applied in that order, each only when the action's settings ask for it. The e-mail, save
    ''' and print routines then take the returned report.
    ''' </summary>
    Public Function getCrystalReport(ByVal actions() As actionList, ByVal parameters() As parameterList, _
                                     ByVal logins() As MultiDbAuthentication, ByVal id As Integer) As ReportDocument
        Dim action As actionList = findAction(actions, id)
        Dim report As New ReportDocument
        If action.FileType = "Encrypted Report" Then
            ' DecryptFile writes the decrypted report to a temp file under the licensed company's
            ' code and returns its path, or an empty path if it fails.
            report.Load(Crypt.DecryptFile(action.FileName))
        Else
            report.Load(action.FileName)
        End If
        If action.DiscardSavedData Then report.Refresh()
        If action.DatabaseLogin Then
            report.SetDatabaseLogon(action.DatabaseUser, action.DatabasePassword, action.DatabaseServer, action.DatabaseDB)
        End If
        If action.DatabaseMulti Then
            ' Tables of the main report and of every subreport are visited together, so the
            ' per-database logins reach subreport tables too.
            For Each table As Table In report.Database.Tables.Concat(report.Subreports.SelectMany(Function(s) s.Database.Tables))
                For Each login As MultiDbAuthentication In logins
                    ' A login applies when it belongs to this action and names the table's
                    ' database. If several match, each is applied in turn and the last one wins.
                    If login IsNot Nothing AndAlso login.actionID = id AndAlso login.DatabaseName = table.LogOnInfo.ConnectionInfo.DatabaseName Then
                        Dim logOnInfo As TableLogOnInfo = table.LogOnInfo
                        logOnInfo.ConnectionInfo.UserID = login.DatabaseUser
                        logOnInfo.ConnectionInfo.Password = login.DatabasePass
                        table.ApplyLogOnInfo(logOnInfo)
                    End If
                Next
            Next
        End If
        If action.ParametersSpecified Then
            For Each parameter As parameterList In parameters
                ' Parameters of other actions, and parameters with an empty value, are skipped.
                If parameter IsNot Nothing AndAlso parameter.actionID = id AndAlso parameter.Value <> "" Then
                    report.SetParameterValue(parameter.ParameterName, parameterValues(parameter))
                End If
            Next
        End If
        Return report
    End Function

    ''' <summary>
    ''' A single value, a comma list for a multiple parameter, "start:end" for a range.
    ''' </summary>
    Private Function parameterValues(ByVal parameter As parameterList) As ParameterValues
        ' Example: a multiple parameter with Value "1,5,9" and type "0" gives three discrete
        ' values. Items are not trimmed, so "1, 5" yields " 5".
        Dim values As New ParameterValues
        Dim items As String() = If(parameter.ParameterMultiple, parameter.Value.Split(","c), New String() {parameter.Value})
        For Each item As String In items
            If parameter.ParameterType = "0" Then
                values.Add(New ParameterDiscreteValue With {.Value = item})
            Else
                ' Splitting at most twice keeps any later colons in the end value: "10:20" gives
                ' 10 to 20, "a:b:c" gives a to "b:c", and "10" with no colon gives 10 to 10.
                Dim bounds As String() = item.Split(New Char() {":"c}, 2)
                values.Add(New ParameterRangeValue With {.StartValue = bounds(0), .EndValue = bounds(bounds.Length - 1)})
            End If
        Next
        Return values
    End Function

    Private Function findAction(ByVal actions() As actionList, ByVal id As Integer) As actionList
        ' Nothing entries are skipped; First throws InvalidOperationException when no action has
        ' the ID.
        Return actions.First(Function(a) a IsNot Nothing AndAlso a.ID = id)
    End Function

    ''' <summary>
    ''' The export type and file extension of a format as the wizard's format lists name it.
    ''' </summary>
    Private Function exportFormat(ByVal format As String, ByRef extension As String) As ExportFormatType
        ' Any name not listed, an empty one included, falls back to PDF with ".pdf". Both Inline
        ' HTML names export the same as their plain HTML names; emailCrystalReport makes the
        ' inline choice.
        Select Case format
            Case "Crystal Reports (RPT)"
                extension = ".rpt"
                Return ExportFormatType.CrystalReport
            Case "HTML 3.2", "Inline HTML 3.2 (Pro Version Only)"
                extension = ".html"
                Return ExportFormatType.HTML32
            Case "HTML 4.0", "Inline HTML 4.0 (Pro Version Only)"
                extension = ".html"
                Return ExportFormatType.HTML40
            Case "Microsoft Excel 97-2000 (XLS)"
                extension = ".xls"
                Return ExportFormatType.Excel
            Case "Microsoft Excel 97-2000 - Data Only (XLS)"
                extension = ".xls"
                Return ExportFormatType.ExcelRecord
            Case "Microsoft Excel Workbook Data-Only (XLSX)"
                extension = ".xlsx"
                Return ExportFormatType.ExcelWorkbook
            Case "Microsoft Word (DOC)"
                extension = ".doc"
                Return ExportFormatType.WordForWindows
            Case "Rich Text Format (RTF)"
                extension = ".rtf"
                Return ExportFormatType.RichText
            Case "Separated Values (CSV)"
                extension = ".csv"
                Return ExportFormatType.CharacterSeparatedValues
            Case "Tab Separated Text (TTX)"
                extension = ".ttx"
                Return ExportFormatType.TabSeperatedText
            Case "Text (TXT)"
                extension = ".txt"
                Return ExportFormatType.Text
            Case Else
                extension = ".pdf"
                Return ExportFormatType.PortableDocFormat
        End Select
    End Function

    Public Sub emailCrystalReport(ByVal report As ReportDocument, ByVal actions() As actionList, ByVal id As Integer)
        Dim action As actionList = findAction(actions, id)
        Dim options As emailOptionList = action.EmailOptions
        ' The lambda runs inside runOutput, so a failure in export or sending is logged rather
        ' than thrown, and the returned text becomes the log outcome.
        runOutput(report, action, options.EmailSupressIfNoRecords, Function()
            Dim extension As String = ""
            Dim formatType As ExportFormatType = exportFormat(options.AttachmentFormat, extension)
            Dim fileName As String = options.AttachmentFileName
            ' Default name: the report file's base name plus the format's extension. For example,
            ' "C:\r\Sales.rpt" with "Text (TXT)" gives "Sales.txt", placed in the temp folder.
            If fileName = "" Then fileName = Path.GetFileNameWithoutExtension(action.FileName) & extension
            fileName = Path.Combine(Path.GetTempPath(), fileName)
            report.ExportToDisk(formatType, fileName)

            Using message As New MailMessage()
                message.From = New MailAddress(options.FromAddress)
                addAddresses(message.To, options.Recipients)
                addAddresses(message.CC, options.CC)
                addAddresses(message.Bcc, options.BCC)
                message.Subject = options.Subject
                ' On a non-free license an Inline HTML format sends the exported HTML as the body
                ' with no attachment. Any other format, or the free license, attaches the file and
                ' uses the configured body.
                If options.AttachmentFormat.StartsWith("Inline HTML") AndAlso licenseFunctions.getLicensedVersion() <> "Selroro (Free Version)" Then
                    message.Body = File.ReadAllText(fileName)
                    message.IsBodyHtml = True
                Else
                    message.Body = options.Body
                    message.Attachments.Add(New Attachment(fileName))
                End If
                If options.RequestReadReceipt Then
                    ' Requests a read receipt addressed back to the From address.
                    message.Headers.Add("Disposition-Notification-To", options.FromAddress)
                End If
                Using client As New SmtpClient(options.SMTPServer, options.SMTPPort)
                    client.EnableSsl = options.UseSSL
                    If options.SMTPAuthentication Then
                        client.Credentials = New NetworkCredential(options.SMTPUser, options.SMTPPassword)
                    End If
                    client.Send(message)
                End Using
            End Using
            Return "Sent to " & options.Recipients
        End Function)
    End Sub

    Private Sub addAddresses(ByVal addresses As MailAddressCollection, ByVal list As String)
        For Each address As String In list.Split(New Char() {","c, ";"c}, StringSplitOptions.RemoveEmptyEntries)
            addresses.Add(address.Trim())
        Next
    End Sub

    Public Sub saveCrystalReport(ByVal report As ReportDocument, ByVal actions() As actionList, ByVal id As Integer)
        Dim action As actionList = findAction(actions, id)
        Dim options As saveOptionList = action.SaveOptions
        ' The path is fixed before output. The extension exportFormat returns is discarded, so
        ' FileName is written as given with nothing appended.
        Dim fileName As String = Path.Combine(options.DestinationDirectory, options.FileName)
        runOutput(report, action, options.SaveSupressIfNoRecords, Function()
            report.ExportToDisk(exportFormat(options.FileFormat, ""), fileName)
            Return "Saved to " & fileName
        End Function)
    End Sub

    Public Sub printCrystalReport(ByVal report As ReportDocument, ByVal actions() As actionList, ByVal id As Integer)
        Dim action As actionList = findAction(actions, id)
        Dim options As printOptionList = action.PrintOptions
        runOutput(report, action, options.PrintSupressIfNoRecords, Function()
            ' An empty printer name keeps the report's own printer; any orientation other than
            ' exactly "Landscape" prints portrait.
            If options.PrinterName <> "" Then report.PrintOptions.PrinterName = options.PrinterName
            If options.PrintOrientation = "Landscape" Then
                report.PrintOptions.PaperOrientation = PaperOrientation.Landscape
            Else
                report.PrintOptions.PaperOrientation = PaperOrientation.Portrait
            End If
            ' Prints one uncollated copy.
            report.PrintToPrinter(1, False, 0, 0)
            Return "Printed"
        End Function)
    End Sub

    ''' <summary>
    ''' Logs that it did nothing when suppress-if-no-records is set and the report has no records;
    ''' else runs the output and logs its outcome, or its failure.
    ''' </summary>
    Private Sub runOutput(ByVal report As ReportDocument, ByVal action As actionList, ByVal suppress As Boolean, ByVal output As Func(Of String))
        ' Because of AndAlso, Rows.Count is read only when suppression is on.
        If suppress AndAlso report.Rows.Count = 0 Then
            writeLog(action, "Suppressed: no records")
            Exit Sub
        End If
        Try
            writeLog(action, output())
        Catch ex As Exception
            writeLog(action, "Failed: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Appends date and time, display name, action and outcome to the action's log file when
    ''' logging is enabled.
    ''' </summary>
    Private Sub writeLog(ByVal action As actionList, ByVal outcome As String)
        If Not action.LoggingEnabled Then Exit Sub
        ' Each line holds four quoted CSV fields with inner quotes doubled, so the outcome Failed:
        ' bad "x" is written as "Failed: bad ""x""". AppendAllText creates the file if it is
        ' absent.
        File.AppendAllText(Path.Combine(action.LogDirectory, action.LogFileName), _
            String.Join(",", New String() {DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss"), action.DisplayName, action.Action, outcome} _
                        .Select(Function(field) """" & field.Replace("""", """""") & """")) & Environment.NewLine)
    End Sub

End Module
