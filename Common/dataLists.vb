' The solution's data: its actions with their option objects, the actions' parameters, the
' solution's settings and the per-database logins. The empty constructors serve fileIO.

<Serializable()> Public Class actionList
    ''' <summary>
    ''' Identifies the action. findAction looks it up by this value, and parameterList and
    ''' MultiDbAuthentication entries refer to it through their actionID.
    ''' </summary>
    Public Property ID As Integer
    Public Property DisplayName As String
    ''' <summary>
    ''' Loaded directly or through Crypt.DecryptFile; its base name also names a default e-mail
    ''' attachment.
    ''' </summary>
    Public Property FileName As String
    ''' <summary>
    ''' Only the exact value "Encrypted Report" sends the file through decryption; any other value
    ''' loads it as it is.
    ''' </summary>
    Public Property FileType As String
    ''' <summary>
    ''' When set, getCrystalReport refreshes the report right after loading it.
    ''' </summary>
    Public Property DiscardSavedData As Boolean
    ''' <summary>
    ''' Gates one SetDatabaseLogon call with the four values below, passed in the order user,
    ''' password, server, database.
    ''' </summary>
    Public Property DatabaseLogin As Boolean
    Public Property DatabaseUser As String
    Public Property DatabasePassword As String
    Public Property DatabaseDB As String
    Public Property DatabaseServer As String
    ''' <summary>
    ''' Gates applying the parameterList entries whose actionID matches ID.
    ''' </summary>
    Public Property ParametersSpecified As Boolean
    ''' <summary>
    ''' Gates the per-table logins from MultiDbAuthentication, which are applied after any single
    ''' login.
    ''' </summary>
    Public Property DatabaseMulti As Boolean
    ''' <summary>
    ''' Written as the third field of each log line.
    ''' </summary>
    Public Property Action As String
    ''' <summary>
    ''' Any of the four option objects may be Nothing; replaceVariables skips a Nothing one.
    ''' </summary>
    Public Property ViewerOptions As viewerOptionList
    Public Property EmailOptions As emailOptionList
    Public Property SaveOptions As saveOptionList
    Public Property PrintOptions As printOptionList
    ''' <summary>
    ''' When false, writeLog returns without touching the file. Otherwise LogDirectory and
    ''' LogFileName are combined into the path each outcome is appended to.
    ''' </summary>
    Public Property LoggingEnabled As Boolean
    Public Property LogDirectory As String
    Public Property LogFileName As String

    ''' <summary>
    ''' The parameterless constructor lets XmlSerializer rebuild the object when a solution is read.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Copies each argument to the property of the same name without checks, so Nothing strings and
    ''' option objects are stored as given.
    ''' </summary>
    Public Sub New(ByVal ID As Integer, ByVal DisplayName As String, ByVal FileName As String, ByVal FileType As String, _
                   ByVal DiscardSavedData As Boolean, ByVal DatabaseLogin As Boolean, ByVal DatabaseUser As String, _
                   ByVal DatabasePassword As String, ByVal DatabaseDB As String, ByVal DatabaseServer As String, _
                   ByVal ParametersSpecified As Boolean, ByVal DatabaseMulti As Boolean, ByVal Action As String, _
                   ByVal ViewerOptions As viewerOptionList, ByVal EmailOptions As emailOptionList, _
                   ByVal SaveOptions As saveOptionList, ByVal PrintOptions As printOptionList, _
                   ByVal LoggingEnabled As Boolean, ByVal LogDirectory As String, ByVal LogFileName As String)
        Me.ID = ID
        Me.DisplayName = DisplayName
        Me.FileName = FileName
        Me.FileType = FileType
        Me.DiscardSavedData = DiscardSavedData
        Me.DatabaseLogin = DatabaseLogin
        Me.DatabaseUser = DatabaseUser
        Me.DatabasePassword = DatabasePassword
        Me.DatabaseDB = DatabaseDB
        Me.DatabaseServer = DatabaseServer
        Me.ParametersSpecified = ParametersSpecified
        Me.DatabaseMulti = DatabaseMulti
        Me.Action = Action
        Me.ViewerOptions = ViewerOptions
        Me.EmailOptions = EmailOptions
        Me.SaveOptions = SaveOptions
        Me.PrintOptions = PrintOptions
        Me.LoggingEnabled = LoggingEnabled
        Me.LogDirectory = LogDirectory
        Me.LogFileName = LogFileName
    End Sub
End Class

<Serializable()> Public Class viewerOptionList
    ''' <summary>
    ''' Every viewer setting is Boolean or Integer. replaceVariables rewrites only String
    ''' properties, so it never changes this object.
    ''' </summary>
    Public Property NavigationControls As Boolean
    Public Property PrintButton As Boolean
    Public Property ExportButton As Boolean
    Public Property ZoomControl As Boolean
    Public Property CloseButton As Boolean
    Public Property RefreshButton As Boolean
    Public Property SearchButton As Boolean
    Public Property DrillDown As Boolean
    Public Property GroupTree As Boolean
    Public Property GoToPageButton As Boolean
    Public Property DefaultZoomLevel As Integer
    Public Property OpenAsPDF As Boolean
    Public Property OpenAsXLS As Boolean
    Public Property SendAsEmail As Boolean
    Public Property SendAsHTMLEmail As Boolean
    Public Property ViewFullscreen As Boolean
    Public Property TimedRefresh As Boolean
    Public Property TimedRefreshSpeed As Integer

    Public Sub New()
    End Sub

    Public Sub New(ByVal NavigationControls As Boolean, ByVal PrintButton As Boolean, ByVal ExportButton As Boolean, _
                   ByVal ZoomControl As Boolean, ByVal CloseButton As Boolean, ByVal RefreshButton As Boolean, _
                   ByVal SearchButton As Boolean, ByVal DrillDown As Boolean, ByVal GroupTree As Boolean, _
                   ByVal GoToPageButton As Boolean, ByVal DefaultZoomLevel As Integer, ByVal OpenAsPDF As Boolean, _
                   ByVal OpenAsXLS As Boolean, ByVal SendAsEmail As Boolean, ByVal SendAsHTMLEmail As Boolean, _
                   ByVal ViewFullscreen As Boolean, ByVal TimedRefresh As Boolean, ByVal TimedRefreshSpeed As Integer)
        Me.NavigationControls = NavigationControls
        Me.PrintButton = PrintButton
        Me.ExportButton = ExportButton
        Me.ZoomControl = ZoomControl
        Me.CloseButton = CloseButton
        Me.RefreshButton = RefreshButton
        Me.SearchButton = SearchButton
        Me.DrillDown = DrillDown
        Me.GroupTree = GroupTree
        Me.GoToPageButton = GoToPageButton
        Me.DefaultZoomLevel = DefaultZoomLevel
        Me.OpenAsPDF = OpenAsPDF
        Me.OpenAsXLS = OpenAsXLS
        Me.SendAsEmail = SendAsEmail
        Me.SendAsHTMLEmail = SendAsHTMLEmail
        Me.ViewFullscreen = ViewFullscreen
        Me.TimedRefresh = TimedRefresh
        Me.TimedRefreshSpeed = TimedRefreshSpeed
    End Sub
End Class

<Serializable()> Public Class emailOptionList
    ''' <summary>
    ''' Recipients, CC and BCC each hold addresses separated by commas or semicolons. Recipients
    ''' also appears in the "Sent to" log outcome.
    ''' </summary>
    Public Property Recipients As String
    Public Property CC As String
    Public Property BCC As String
    Public Property Subject As String
    Public Property Body As String
    ''' <summary>
    ''' Matched by name in exportFormat, where an unknown name means PDF. A name starting with
    ''' "Inline HTML" may put the HTML in the message body.
    ''' </summary>
    Public Property AttachmentFormat As String
    ''' <summary>
    ''' Empty means the report's base name plus the format's extension.
    ''' </summary>
    Public Property AttachmentFileName As String
    Public Property SMTPServer As String
    Public Property SMTPPort As Integer
    ''' <summary>
    ''' SMTPUser and SMTPPassword are used only when this is set.
    ''' </summary>
    Public Property SMTPAuthentication As Boolean
    Public Property SMTPUser As String
    Public Property SMTPPassword As String
    Public Property FromAddress As String
    Public Property RequestReadReceipt As Boolean
    Public Property pdfPassword As String
    ''' <summary>
    ''' Checked by runOutput: when set and the report has no rows, nothing is sent and "Suppressed:
    ''' no records" is logged.
    ''' </summary>
    Public Property EmailSupressIfNoRecords As Boolean
    Public Property UseSSL As Boolean

    Public Sub New()
    End Sub

    Public Sub New(ByVal Recipients As String, ByVal CC As String, ByVal BCC As String, ByVal Subject As String, _
                   ByVal Body As String, ByVal AttachmentFormat As String, ByVal AttachmentFileName As String, _
                   ByVal SMTPServer As String, ByVal SMTPPort As Integer, ByVal SMTPAuthentication As Boolean, _
                   ByVal SMTPUser As String, ByVal SMTPPassword As String, ByVal FromAddress As String, _
                   ByVal RequestReadReceipt As Boolean, ByVal pdfPassword As String, _
                   ByVal EmailSupressIfNoRecords As Boolean, ByVal UseSSL As Boolean)
        Me.Recipients = Recipients
        Me.CC = CC
        Me.BCC = BCC
        Me.Subject = Subject
        Me.Body = Body
        Me.AttachmentFormat = AttachmentFormat
        Me.AttachmentFileName = AttachmentFileName
        Me.SMTPServer = SMTPServer
        Me.SMTPPort = SMTPPort
        Me.SMTPAuthentication = SMTPAuthentication
        Me.SMTPUser = SMTPUser
        Me.SMTPPassword = SMTPPassword
        Me.FromAddress = FromAddress
        Me.RequestReadReceipt = RequestReadReceipt
        Me.pdfPassword = pdfPassword
        Me.EmailSupressIfNoRecords = EmailSupressIfNoRecords
        Me.UseSSL = UseSSL
    End Sub
End Class

<Serializable()> Public Class saveOptionList
    ''' <summary>
    ''' Combined with FileName into the output path. Both strings pass through replaceVariables,
    ''' where a %CURRENT_DATE% token becomes yyyy-MM-dd, with no slashes.
    ''' </summary>
    Public Property DestinationDirectory As String
    ''' <summary>
    ''' Chooses the export type only; its extension is not added to FileName.
    ''' </summary>
    Public Property FileFormat As String
    Public Property FileName As String
    Public Property pdfPassword As String
    ''' <summary>
    ''' Checked by runOutput in the same way as the e-mail flag.
    ''' </summary>
    Public Property SaveSupressIfNoRecords As Boolean

    Public Sub New()
    End Sub

    Public Sub New(ByVal DestinationDirectory As String, ByVal FileFormat As String, ByVal FileName As String, _
                   ByVal pdfPassword As String, ByVal SaveSupressIfNoRecords As Boolean)
        Me.DestinationDirectory = DestinationDirectory
        Me.FileFormat = FileFormat
        Me.FileName = FileName
        Me.pdfPassword = pdfPassword
        Me.SaveSupressIfNoRecords = SaveSupressIfNoRecords
    End Sub
End Class

<Serializable()> Public Class printOptionList
    ''' <summary>
    ''' Empty keeps the report's own printer.
    ''' </summary>
    Public Property PrinterName As String
    ''' <summary>
    ''' Only the exact text "Landscape" turns the page; anything else, empty included, prints
    ''' portrait.
    ''' </summary>
    Public Property PrintOrientation As String
    Public Property PrintSupressIfNoRecords As Boolean

    Public Sub New()
    End Sub

    Public Sub New(ByVal PrinterName As String, ByVal PrintOrientation As String, ByVal PrintSupressIfNoRecords As Boolean)
        Me.PrinterName = PrinterName
        Me.PrintOrientation = PrintOrientation
        Me.PrintSupressIfNoRecords = PrintSupressIfNoRecords
    End Sub
End Class

<Serializable()> Public Class parameterList
    ''' <summary>
    ''' Must equal the owning action's ID, or getCrystalReport never applies this parameter.
    ''' </summary>
    Public Property actionID As Integer
    ''' <summary>
    ''' The report parameter that SetParameterValue sets.
    ''' </summary>
    Public Property ParameterName As String
    Public Property ParameterPrompt As String
    ''' <summary>
    ''' The report's prompting kind as text: "0" for a discrete value, else a range.
    ''' </summary>
    Public Property ParameterType As String
    ''' <summary>
    ''' When set, Value is split at commas into several values.
    ''' </summary>
    Public Property ParameterMultiple As Boolean
    ''' <summary>
    ''' Empty means getCrystalReport skips the parameter; replaceVariables_Parameters replaces
    ''' tokens in it.
    ''' </summary>
    Public Property Value As String

    Public Sub New()
    End Sub

    Public Sub New(ByVal actionID As Integer, ByVal ParameterName As String, ByVal ParameterPrompt As String, _
                   ByVal ParameterType As String, ByVal ParameterMultiple As Boolean, ByVal Value As String)
        Me.actionID = actionID
        Me.ParameterName = ParameterName
        Me.ParameterPrompt = ParameterPrompt
        Me.ParameterType = ParameterType
        Me.ParameterMultiple = ParameterMultiple
        Me.Value = Value
    End Sub
End Class

<Serializable()> Public Class settingsList
    Public Property workspaceMode As Boolean
    Public Property workspaceModeDetails As Boolean
    Public Property workspaceModeLargeIcons As Boolean
    Public Property workspaceModeSmallIcons As Boolean
    ''' <summary>
    ''' writeSolutionV1 looks only at the first settings entry. There a non-empty Password encrypts
    ''' the file with the password and takes precedence over Encrypted, which uses the licensed
    ''' company's code.
    ''' </summary>
    Public Property Encrypted As Boolean
    Public Property Password As String

    Public Sub New()
    End Sub

    Public Sub New(ByVal workspaceMode As Boolean, ByVal workspaceModeDetails As Boolean, ByVal workspaceModeLargeIcons As Boolean, _
                   ByVal workspaceModeSmallIcons As Boolean, ByVal Encrypted As Boolean, ByVal Password As String)
        Me.workspaceMode = workspaceMode
        Me.workspaceModeDetails = workspaceModeDetails
        Me.workspaceModeLargeIcons = workspaceModeLargeIcons
        Me.workspaceModeSmallIcons = workspaceModeSmallIcons
        Me.Encrypted = Encrypted
        Me.Password = Password
    End Sub
End Class

<Serializable()> Public Class MultiDbAuthentication
    Public Property actionID As Integer
    ''' <summary>
    ''' Applied to each report table whose connection database name equals DatabaseName, for the
    ''' action given by actionID; DatabasePass becomes that table's password.
    ''' </summary>
    Public Property DatabaseName As String
    Public Property DatabaseUser As String
    Public Property DatabasePass As String

    Public Sub New()
    End Sub

    Public Sub New(ByVal actionID As Integer, ByVal DatabaseName As String, ByVal DatabaseUser As String, ByVal DatabasePass As String)
        Me.actionID = actionID
        Me.DatabaseName = DatabaseName
        Me.DatabaseUser = DatabaseUser
        Me.DatabasePass = DatabasePass
    End Sub
End Class
