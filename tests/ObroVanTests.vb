Imports System.IO
Imports CrystalDecisions.CrystalReports.Engine
Imports Selroro.Common

''' <summary>
''' O1 to O7 and C3: the runner, its viewer, and the report functions.
''' </summary>
Public Class ObroVanTests
    ''' <summary>
    ''' xUnit builds a new instance of the class for each test, so every test gets its own empty
    ''' folder. Sample.TempFile with an empty extension gives a fresh GUID-named path in the temp
    ''' folder, and CreateDirectory turns that path into the folder.
    ''' </summary>
    Private ReadOnly folder As String = Directory.CreateDirectory(Sample.TempFile("")).FullName
    ''' <summary>
    ''' This is the report every test starts from. A test that rewrites it, as the no-records test
    ''' does, changes only its own folder's copy.
    ''' </summary>
    Private ReadOnly report As String = Path.Combine(folder, "Sales.rpt")

    ''' <summary>
    ''' Writes the line-based report the tests load. Later assertions rely on its title "Sales by
    ''' region", the row "North;1200.00", the Region and Period parameters, and the SalesDB and
    ''' ReturnsDB databases of its table and subreport.
    ''' </summary>
    Public Sub New()
        File.WriteAllLines(report, {"TITLE Sales by region", "PARAMETER Region|Which region?|discrete|multiple", _
            "PARAMETER Period|Which dates?|range|single", "TABLE Orders|SalesDB", "SUBREPORT Returns|ReturnLines|ReturnsDB", _
            "ROW North;1200.00", "ROW South;830.50"})
    End Sub

    ''' <summary>
    ''' Builds a Save action on the shared report that writes Text (TXT) output into this test's
    ''' folder under the given name, which may hold variables such as %CURRENT_YEAR%.
    ''' </summary>
    Private Function SaveAction(ByVal id As Integer, ByVal fileName As String) As actionList
        Dim action As actionList = Sample.Action(id, report, "Save")
        action.SaveOptions = New saveOptionList(folder, "Text (TXT)", fileName, "", True)
        Return action
    End Function

    ''' <summary>
    ''' Turns on parameters for action id and replaces the solution's whole parameter list with two
    ''' entries for it. Region holds comma-separated values, and Period holds a start and an end
    ''' split by a colon, which the saved output shows as "start to end".
    ''' </summary>
    Private Function WithParameters(ByVal solution As Sample, ByVal id As Integer) As Sample
        solution.Actions(id).ParametersSpecified = True
        solution.Parameters = {New parameterList(id, "Region", "", "0", True, "North,%ORDER_ID%West"), _
                               New parameterList(id, "Period", "", "1", False, "%CURRENT_YEAR%-01-01:%CURRENT_YEAR%-12-31")}
        Return solution
    End Function

    ''' <summary>Runs the runner as a scheduled task starts it, and returns what it printed.</summary>
    Private Function RunQuiet(ByVal ParamArray args() As String) As String
        Return Run("Selroro Desktop.exe", args)
    End Function

    ''' <summary>Starts the runner's window in a process of its own (RunnerHost), and returns what it showed.</summary>
    Private Function RunWindow(ByVal openFile As String, ByVal ParamArray args() As String) As String
        ' The child process inherits this variable. Passing Nothing removes it, so the host's Open
        ' dialog is then left unanswered.
        Environment.SetEnvironmentVariable("OPEN_FILE", openFile)
        Return Run("Tests.exe", args)
    End Function

    Private Function Run(ByVal program As String, ByVal args() As String) As String
        ' Runs the program under mono from the test assembly's folder, quoting the path and each
        ' argument so that names with spaces reach it as single arguments.
        Dim start As New ProcessStartInfo("mono", """" & Path.Combine(Path.GetDirectoryName(GetType(ObroVanTests).Assembly.Location), program) & """ " & _
                                          String.Join(" ", args.Select(Function(a) """" & a & """"))) With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardInput = True}
        Using runner As Process = Process.Start(start)
            ' Sends one character and then end of input, so any read the child makes from standard
            ' input returns instead of waiting.
            runner.StandardInput.Write("x")
            runner.StandardInput.Close()
            ' Reading all output before waiting keeps the child from blocking on a full pipe. The
            ' 60-second wait then fails the test if the child never exits.
            Dim output As String = runner.StandardOutput.ReadToEnd()
            Assert.True(runner.WaitForExit(60000))
            Return output
        End Using
    End Function

    ''' <summary>
    ''' One quiet run carries a save, a mail and a print action, with the id "C42" passed after the
    ''' solution path. The SMTP port and the mail and spool folders come from the environment the
    ''' tests run in.
    ''' </summary>
    <Fact>
    Public Sub QuietRunSavesMailsAndPrintsWithTheValuesFilledIn()
        Dim emailAction As actionList = Sample.Action(1, report, "E-mail")
        emailAction.EmailOptions = New emailOptionList("to@example.test", "", "", "Sales %CURRENT_YEAR%", "See attached.", _
            "Text (TXT)", "sales.txt", "127.0.0.1", CInt(Environment.GetEnvironmentVariable("SELRORO_SMTP_PORT")), False, "", "", _
            "from@example.test", False, "", True, False)
        Dim printAction As actionList = Sample.Action(2, report, "Print")
        printAction.PrintOptions = New printOptionList("Office", "Landscape", True)
        printAction.LoggingEnabled = True
        printAction.LogDirectory = folder
        printAction.LogFileName = "run.csv"
        Dim solution As Sample = WithParameters(New Sample(SaveAction(0, "Sales %CURRENT_YEAR%.txt"), emailAction, printAction), 0)
        ' Counts the mails already in the shared folder, so that mails from earlier tests don't
        ' count toward the one expected here.
        Dim mailBefore As Integer = Directory.GetFiles(Environment.GetEnvironmentVariable("SELRORO_MAIL")).Length

        RunQuiet("--quiet", solution.Write(Path.Combine(folder, "run.rrd")), "C42")

        Dim saved As String = File.ReadAllText(Path.Combine(folder, "Sales " & Now.Year & ".txt"))
        Assert.Contains("Region: North, West", saved)
        Assert.Contains("Period: " & Now.Year & "-01-01 to " & Now.Year & "-12-31", saved)
        Dim mails As String() = Directory.GetFiles(Environment.GetEnvironmentVariable("SELRORO_MAIL"))
        Assert.Equal(mailBefore + 1, mails.Length)
        ' Max takes the file name that sorts last, so this relies on the mail and spool folders
        ' naming files in the order they arrive.
        Assert.Contains("Subject: Sales " & Now.Year, File.ReadAllText(mails.Max()))
        Dim spooled As String = File.ReadAllText(Directory.GetFiles(Environment.GetEnvironmentVariable("SELRORO_SPOOL")).Max())
        Assert.Contains("Printer: Office", spooled)
        Assert.Contains("Orientation: Landscape", spooled)
        ' EndsWith checks only the last line of the CSV log, which must end with the quoted action
        ' name, action type and result.
        Assert.EndsWith(",""Action 2"",""Print"",""Printed""" & Environment.NewLine, File.ReadAllText(Path.Combine(folder, "run.csv")))
    End Sub

    ''' <summary>
    ''' Covers three refusals: a solution holding a View action, one in workspace mode, and a file
    ''' without the .rrd extension, for which nothing at all is printed.
    ''' </summary>
    <Fact>
    Public Sub QuietRunRefusesViewActionsWorkspaceModeAndOtherFiles()
        Dim viewing As New Sample(SaveAction(0, "viewing.txt"), Sample.Action(1, report, "View"))
        Assert.Contains("RRD contains View Action", RunQuiet("--quiet", viewing.Write(Path.Combine(folder, "view.rrd"))))
        Dim workspace As New Sample(SaveAction(0, "workspace.txt"))
        workspace.Settings(0).workspaceModeDetails = True
        Assert.Contains("RRD is in workspace mode", RunQuiet("--quiet", workspace.Write(Path.Combine(folder, "workspace.rrd"))))
        Assert.Equal("", RunQuiet("--quiet", New Sample(SaveAction(0, "other.txt")).Write(Path.Combine(folder, "solution.txt"))))
        ' Finding no .txt output besides the solution file itself shows that none of the three
        ' Save actions ran.
        Assert.Empty(Directory.GetFiles(folder, "*.txt").Select(Function(f) Path.GetFileName(f)).Except({"solution.txt"}))
    End Sub

    <Fact>
    Public Sub QuietFlagAfterAnotherArgumentStillRunsTheSolution()
        RunQuiet("extra", "--quiet", New Sample(SaveAction(0, "late.txt")).Write(Path.Combine(folder, "late.rrd")))
        Assert.True(File.Exists(Path.Combine(folder, "late.txt")))
    End Sub

    ''' <summary>
    ''' Starts the window three ways: with a report path as an argument, with an upper-case copy
    ''' picked through the Open dialog, and with a broken solution. For the broken one the test
    ''' expects only the message line and no "ended".
    ''' </summary>
    <Fact>
    Public Sub WindowRunOpensReportsWhateverTheirCaseAndSaysWhyASolutionCannotBeRead()
        ' On a case-sensitive file system SALES.RPT is a separate file from Sales.rpt, so opening
        ' it shows that the extension is matched whatever its case.
        Dim capitals As String = Path.Combine(folder, "SALES.RPT"), broken As String = Path.Combine(folder, "broken.rrd")
        File.Copy(report, capitals)
        File.WriteAllText(broken, "not a solution")
        Assert.Equal("viewer: " & report & "|Sales by region" & Environment.NewLine & "ended" & Environment.NewLine, RunWindow(Nothing, report))
        Assert.Equal("viewer: " & capitals & "|Sales by region" & Environment.NewLine & "ended" & Environment.NewLine, RunWindow(capitals))
        Assert.Equal("message: Unable to open solution file.  " & broken & " is not a solution file." & Environment.NewLine, RunWindow(Nothing, broken))
    End Sub

    ''' <summary>Records the text a viewer shows once its report is loaded, then closes it.</summary>
    Friend Shared Function ReadViewer(ByVal shown As List(Of String)) As Action(Of Form)
        ' Runs on every watcher tick while the viewer is open. It does nothing until the report is
        ' loaded, then records "window title|first text box text" once and closes the window, so
        ' no second entry is taken.
        Return Sub(viewer)
                   Dim control As Control = Ui.Find(Of Control)(viewer, "CrystalReportViewer1")
                   If CType(control, CrystalDecisions.Windows.Forms.CrystalReportViewer).ReportSource Is Nothing Then Return
                   shown.Add(viewer.Text & "|" & control.Controls.OfType(Of TextBox)().First().Text)
                   viewer.Close()
               End Sub
    End Function

    <Fact>
    Public Sub ViewerShowsTheReportWithItsParameters()
        Dim solution As Sample = WithParameters(New Sample(Sample.Action(0, report, "View")), 0)
        Dim shown As New List(Of String), ui As New Ui
        ui.Handlers("ViewerForm") = ReadViewer(shown)
        Call New ObroVan.ViewerForm(0, solution.Actions, solution.Parameters, solution.Settings, solution.Logins).Show()
        ui.Watch(Sub() Ui.WaitFor(Function() shown.Count = 1))
        ' The viewer is given the parameters as they stand, so %ORDER_ID% is expected unchanged
        ' rather than filled in.
        Assert.StartsWith("Action 0|Sales by region" & Environment.NewLine & "Region: North, %ORDER_ID%West", Assert.Single(shown))

        Dim broken As String = Path.Combine(folder, "broken.rpt")
        File.WriteAllText(broken, "not a report")
        ' A file that is not a report must end in a message box giving the loader's reason, which
        ' ui.Messages records while Watch pumps messages.
        Call New ObroVan.ViewerForm(0, {Sample.Action(0, broken, "View")}, solution.Parameters, solution.Settings, solution.Logins).Show()
        ui.Watch(Sub() Ui.WaitFor(Function() shown.Count = 2))
        Assert.Equal({"Unable to load report.  Not a report line: not a report"}, ui.Messages)
    End Sub

    ''' <summary>
    ''' Runs four actions in order: a view, a save of a missing file, a save of a broken report and
    ''' a good save. Waiting for saved.txt shows that the run carries on past both failures.
    ''' </summary>
    <Fact>
    Public Sub ProgressRunViewsSavesAndListsTheMissingFileAndTheFailedReport()
        Dim missing As actionList = SaveAction(1, "missing.txt"), broken As actionList = SaveAction(2, "broken.txt")
        missing.FileName = Path.Combine(folder, "missing.rpt")
        broken.FileName = Path.Combine(folder, "broken.rpt")
        File.WriteAllText(broken.FileName, "not a report")
        Dim solution As New Sample(Sample.Action(0, report, "View"), missing, broken, SaveAction(3, "saved.txt"))
        Dim shown As New List(Of String), ui As New Ui
        ui.Handlers("ViewerForm") = ReadViewer(shown)

        ui.Watch(Sub()
                     Call New ObroVan.ProgressForm().loadActionList(solution.Actions, solution.Parameters, solution.Settings, solution.Logins)
                     Ui.WaitFor(Function() File.Exists(Path.Combine(folder, "saved.txt")))
                 End Sub)

        Assert.StartsWith("Action 0|Sales by region", Assert.Single(shown))
        Assert.Contains("North;1200.00", File.ReadAllText(Path.Combine(folder, "saved.txt")))
        Assert.False(File.Exists(Path.Combine(folder, "missing.txt")))
        ' ErrorForm is reached through the program's My.Forms default instance, as the progress
        ' form reaches it. That instance lives for the whole test process, so only its last two
        ' rows are compared.
        Dim errors As ListView = Ui.Find(Of ListView)(Ui.DefaultForm(GetType(ObroVan.ErrorForm), "ErrorForm"), "lstErrors")
        Assert.Equal({missing.FileName & "|File not found.", broken.FileName & "|Not a report line: not a report"}, _
                     errors.Items.Cast(Of ListViewItem).Select(Function(i) i.Text & "|" & i.SubItems(1).Text).Skip(errors.Items.Count - 2))
    End Sub

    <Fact>
    Public Sub WorkspaceOpensTheActionOfTheRowDoubleClicked()
        ' The action array starts with Nothing, and the list's first row must open action 1, not
        ' the Nothing entry at index 0.
        Dim solution As New Sample(Nothing, Sample.Action(1, report, "View"))
        Dim workspace As New ObroVan.WorkspaceForm(solution.Actions, solution.Parameters, solution.Settings, solution.Logins)
        Dim shown As New List(Of String), ui As New Ui
        ui.Handlers("ViewerForm") = ReadViewer(shown)
        ui.Run(workspace, Sub()
                              Dim list As ListView = Ui.Find(Of ListView)(workspace, "listView1")
                              list.Items(0).Selected = True
                              ' There is no real double-click here, so the private handler is
                              ' called by reflection after the row is selected.
                              workspace.GetType().GetMethod("listView1_MouseDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
                                  .Invoke(workspace, {list, New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0)})
                          End Sub)
        Assert.StartsWith("Action 1|Sales by region", Assert.Single(shown))
    End Sub

    <Fact>
    Public Sub ReportTakesTheActionsLoginsPerDatabase()
        ' Action 0 logs in as "everyone" with per-database logins on. Only the ReturnsDB login
        ' belongs to action 0, so ReturnLines uses returns-user. The SalesDB login belongs to
        ' action 1, so Orders keeps the action's own user.
        Dim action As actionList = Sample.Action(0, report, "Save")
        action.DatabaseLogin = True
        action.DatabaseUser = "everyone"
        action.DatabaseMulti = True
        Dim logins() As MultiDbAuthentication = {New MultiDbAuthentication(0, "ReturnsDB", "returns-user", "pw"), _
                                                 New MultiDbAuthentication(1, "SalesDB", "other-action", "pw")}
        Dim loaded As ReportDocument = crystalReportsFunctions.getCrystalReport({action}, {Nothing}, logins, 0)
        Assert.Contains("Orders (SalesDB): everyone" & Environment.NewLine & "ReturnLines (ReturnsDB): returns-user", loaded.GetText())
    End Sub

    <Fact>
    Public Sub EncryptedReportIsDecryptedWithTheLicensedCompanysKey()
        ' Encrypts the plain report with Rijndael, using a key and IV that Crypt derives from the
        ' licensed company string. getCrystalReport is then expected to decrypt it because the
        ' action's file type is "Encrypted Report".
        Dim plain As Byte() = File.ReadAllBytes(report), key As String = licenseFunctions.getLicensedCompany()
        Dim encrypted As String = Path.Combine(folder, "Sales.ert")
        File.WriteAllBytes(encrypted, New Security.Cryptography.RijndaelManaged().CreateEncryptor(Crypt.CreateKey(key), Crypt.CreateIV(key)).TransformFinalBlock(plain, 0, plain.Length))
        Dim action As actionList = Sample.Action(0, encrypted, "View")
        action.FileType = "Encrypted Report"
        Assert.StartsWith("Sales by region", crystalReportsFunctions.getCrystalReport({action}, {Nothing}, {Nothing}, 0).GetText())
    End Sub

    <Fact>
    Public Sub FormatFormGivesTheChosenFormatAndPages()
        ' Pages 1 to 5 are allowed. Choosing a range and changing only the From box to 2 leaves
        ' the last page at the upper bound, which gives 2-5 with the range flag on.
        Dim chooser As New ObroVan.FormatForm, chosen As String = ""
        chooser.setPageBounds(1, 5)
        Call New Ui().Run(chooser, Sub()
                                       Ui.Find(Of ComboBox)(chooser, "cmbFormat").SelectedValue = "WordForWindows"
                                       Ui.Find(Of RadioButton)(chooser, "rbPageRangeSpecified").Checked = True
                                       Ui.Find(Of TextBox)(chooser, "txtPageRangeFrom").Text = "2"
                                       Ui.Find(Of Button)(chooser, "btnOK").PerformClick()
                                   End Sub)
        Assert.Equal(DialogResult.OK, chooser.DialogResult)
        Assert.Equal("WordForWindows 2-5 True", chooser.getFormat() & " " & chooser.getFirstPage() & "-" & chooser.getLastPage() & " " & chooser.usePageRange())
    End Sub

    <Fact>
    Public Sub NoRecordsSuppressesTheOutputAndLogsIt()
        ' Rewrites the report with a title and no ROW lines, so the save finds no records. No file
        ' is written, and the log records the suppression instead.
        File.WriteAllLines(report, {"TITLE Empty"})
        Dim action As actionList = SaveAction(0, "empty.txt")
        action.LoggingEnabled = True
        action.LogDirectory = folder
        action.LogFileName = "log.csv"
        crystalReportsFunctions.saveCrystalReport(crystalReportsFunctions.getCrystalReport({action}, {Nothing}, {Nothing}, 0), {action}, 0)
        Assert.False(File.Exists(Path.Combine(folder, "empty.txt")))
        Assert.EndsWith(",""Action 0"",""Save"",""Suppressed: no records""" & Environment.NewLine, File.ReadAllText(Path.Combine(folder, "log.csv")))
    End Sub
End Class
