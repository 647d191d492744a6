Imports System.IO
Imports NordaLix
Imports Selroro.Common

''' <summary>
''' N1 to N9: the designer's main window, wizard, parameter dialogs and scheduler, used through the
''' default instances by which the program's forms reach each other. The test runner's own
''' arguments reach the window's start as a solution to open, so each window first says it cannot
''' open it.
''' </summary>
<Collection("registry")>
Public Class NordaLixTests
    ''' <summary>
    ''' Sample.TempFile("") gives a fresh temp path, which is made into a folder; xUnit builds a new
    ''' instance for each test, so each test keeps its report, solutions and outputs in its own
    ''' folder.
    ''' </summary>
    Private ReadOnly folder As String = Directory.CreateDirectory(Sample.TempFile("")).FullName
    Private ReadOnly report As String = Path.Combine(folder, "Sales.rpt")
    Private ReadOnly ui As New Ui
    ''' <summary>
    ''' This goes through the same default-instance lookup as Form below, so it is the window that
    ''' the wizard and dialogs talk back to.
    ''' </summary>
    Private ReadOnly main As MainForm = CType(Ui.DefaultForm(GetType(MainForm), "MainForm"), MainForm)

    ''' <summary>
    ''' Each PARAMETER line gives the name, the prompt, discrete or range, and single or multiple;
    ''' Reason carries a fifth field with the subreport's name, which OpenParameter relies on to see
    ''' only the three main-report parameters listed.
    ''' </summary>
    Public Sub New()
        ' The subreport's parameter comes first, ahead of the three of the main report.
        File.WriteAllLines(report, {"TITLE Sales", "PARAMETER Reason|Why returned?|discrete|single|Returns", _
            "PARAMETER Region|Which region?|discrete|multiple", "PARAMETER Period|Which dates?|range|single", _
            "PARAMETER Customer|Which customer?|discrete|single", "TABLE Orders|SalesDB", "ROW North;1200.00"})
    End Sub

    ''' <summary>
    ''' This looks up the program's default instance of the named form, so a wizard or dialog the
    ''' program has opened can be driven while it shows.
    ''' </summary>
    Private Function Form(ByVal name As String) As Form
        Return Ui.DefaultForm(GetType(MainForm), name)
    End Function

    Private Sub Click(ByVal owner As Control, ByVal name As String)
        Ui.Find(Of Button)(owner, name).PerformClick()
    End Sub

    ''' <summary>The main window's toolbar buttons are ToolStrip items.</summary>
    Private Sub Tool(ByVal name As String)
        ' This searches a toolStrip1 found anywhere below the window together with the window's
        ' top-level ToolStrips, flattens their items and clicks the first one with the given name;
        ' First throws when no item has that name, which fails the test.
        main.Controls.Find("toolStrip1", True).Concat(main.Controls.OfType(Of ToolStrip)()).OfType(Of ToolStrip)() _
            .SelectMany(Function(t) t.Items.OfType(Of ToolStripItem)()).First(Function(i) i.Name = name).PerformClick()
    End Sub

    ''' <summary>
    ''' These are the texts of listView1's rows in display order, which the move and remove asserts
    ''' compare.
    ''' </summary>
    Private Function Listed() As String()
        Return Ui.Find(Of ListView)(main, "listView1").Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToArray()
    End Function

    ''' <summary>New solution, Add Action, the display name, and on to the file step.</summary>
    Private Function StartWizard(ByVal name As String) As Form
        Tool("bttnNew")
        Click(main, "bttnAddAction")
        Dim wizard As Form = Form("WizardForm")
        Ui.Find(Of TextBox)(wizard, "txtDisplayName").Text = name
        Click(wizard, "bttnNext")
        Return wizard
    End Function

    ''' <summary>From the file step to the report's parameters, and opens the dialog of one.</summary>
    Private Sub OpenParameter(ByVal wizard As Form, ByVal name As String)
        Ui.Find(Of TextBox)(wizard, "txtFileName").Text = report
        ' Two Next clicks go from the file step on to the parameter step.
        Click(wizard, "bttnNext")
        Click(wizard, "bttnNext")
        ' The available list may fill only after this radio button changes, so its count is polled
        ' below instead of read at once.
        Ui.Find(Of RadioButton)(wizard, "opParameterSpecified").Checked = True
        Dim available As ListBox = Ui.Find(Of ListBox)(wizard, "lstAvailParameters")
        ' The assert fails if WaitFor gives False; the 3 is Region, Period and Customer, with the
        ' subreport's Reason left out.
        Assert.True(Ui.WaitFor(Function() available.Items.Count = 3))
        ' Items are parameter names held as strings, so setting SelectedItem to a name selects
        ' that row before Add opens its value dialog.
        available.SelectedItem = name
        Click(wizard, "bttnParamAdd")
    End Sub

    ''' <summary>Runs the wizard from Add Action through its steps, as a user clicks them.</summary>
    Private Sub AddSaveActionWithRangeParameter(ByVal name As String)
        Dim wizard As Form = StartWizard(name)
        OpenParameter(wizard, "Period")
        ' Period is a range parameter, so Add opens the range dialog, and its prompt is the second
        ' field of Period's PARAMETER line.
        Dim range As Form = Form("ParameterRangeForm")
        Assert.Equal("Which dates?", Ui.Find(Of Label)(range, "lblParameterPrompt").Text)
        Ui.Find(Of TextBox)(range, "txtParameterStart").Text = "2026-01-01"
        Ui.Find(Of TextBox)(range, "txtParameterEnd").Text = "2026-03-31"
        Click(range, "bttnOK")
        ' Two Next clicks reach the action step; the final Next after the save fields finishes the
        ' wizard and adds the action to the main list.
        Click(wizard, "bttnNext")
        Click(wizard, "bttnNext")
        Ui.Find(Of ComboBox)(wizard, "cmbAction").Text = "Save"
        Ui.Find(Of ComboBox)(wizard, "cmbSaveFormat").Text = "Text (TXT)"
        Ui.Find(Of TextBox)(wizard, "txtSaveDirectory").Text = folder
        Ui.Find(Of TextBox)(wizard, "txtSaveFileName").Text = name & ".txt"
        Click(wizard, "bttnNext")
    End Sub

    <Fact>
    Public Sub WizardAddsASaveActionWithItsRangeParameterAndItRuns()
        Dim solution As String = Path.Combine(folder, "weekly.rrd")
        ' FileName is what the test gives to the program's file prompts, and the save below takes
        ' it, as the window title then shows.
        ui.FileName = solution
        ui.Run(main, Sub()
                         AddSaveActionWithRangeParameter("Weekly")
                         Assert.Equal({"Weekly"}, Listed())
                         ' A trailing * in the title marks unsaved changes, and saving replaces
                         ' the title with "NordaLix - " followed by the solution's path.
                         Assert.EndsWith("*", main.Text)
                         Tool("bttnSave")
                         Assert.Equal("NordaLix - " & solution, main.Text)
                         Ui.Find(Of ListView)(main, "listView1").Items(0).Selected = True
                         Tool("bttnExecuteRRD")
                         ' The wait's result is not asserted, but if the output never appears,
                         ' ReadAllText below throws and fails the test.
                         Ui.WaitFor(Function() File.Exists(Path.Combine(folder, "Weekly.txt")))
                     End Sub)
        ' The reread solution's parameter list may hold Nothing entries, hence the IsNot Nothing
        ' guard inside Single.
        Dim back As Sample = Sample.Read(solution)
        Assert.Equal("Save", back.Actions(0).Action)
        ' A range is kept in the solution as start:end, while the report output shows start to
        ' end, the same form that ParameterRangeValue.ToString builds in the stub.
        Assert.Equal("2026-01-01:2026-03-31", back.Parameters.Single(Function(p) p IsNot Nothing AndAlso p.ParameterName = "Period").Value)
        Assert.Contains("Period: 2026-01-01 to 2026-03-31", File.ReadAllText(Path.Combine(folder, "Weekly.txt")))
    End Sub

    <Fact>
    Public Sub CustomFileFinishesAtTheFileStep()
        ui.Run(main, Sub()
                         Dim wizard As Form = StartWizard("Notes")
                         ' With a custom file the wizard ends at the file step: one Next adds the
                         ' action and disposes of the wizard, with no parameter or action steps.
                         Ui.Find(Of RadioButton)(wizard, "opFileNameCustom").Checked = True
                         Ui.Find(Of TextBox)(wizard, "txtFileName").Text = report
                         Click(wizard, "bttnNext")
                         Assert.True(wizard.IsDisposed)
                     End Sub)
        ' getActionList returns an Object that holds an actionList array, hence the cast.
        Dim actions() As actionList = CType(main.getActionList(), actionList())
        Assert.Equal("Custom", actions(0).FileType)
        Assert.Equal("Notes", actions(0).DisplayName)
    End Sub
    <Fact>
    Public Sub MovingAndRemovingRealignIdsWithParametersAndLogins()
        ' Worked case: parameters belong to actions 0 and 2, logins to 1 and 2. Move Down on the
        ' first row gives Action 1, Action 0, Action 2. Removing the new first row drops Action 1
        ' along with its login "second", and the rest are renumbered by position: Action 0 keeps
        ' ID 0 with "first", and Action 2 becomes 1 with "third".
        Dim actions() As actionList = {Sample.Action(0, report, "View"), Sample.Action(1, report, "Save"), Sample.Action(2, report, "Print")}
        Dim parameters() As parameterList = {New parameterList(0, "Region", "", "0", False, "first"), New parameterList(2, "Region", "", "0", False, "third")}
        Dim logins() As MultiDbAuthentication = {New MultiDbAuthentication(1, "SalesDB", "second", ""), New MultiDbAuthentication(2, "SalesDB", "third", "")}
        Dim list As ListView = Ui.Find(Of ListView)(main, "listView1")
        ' Every prompt in this run is answered No, so the unsaved-changes prompt raised when the
        ' edited solution's window closes does not save it.
        ui.Answer = DialogResult.No
        ui.Run(main, Sub()
                         Tool("bttnNew")
                         main.putActionList(actions)
                         main.putParameterList(parameters)
                         main.putMultiDBAuthList(logins)
                         ' The put calls only replace the lists, and rebuildList fills listView1
                         ' from them, which the row selections below need.
                         main.rebuildList()
                         list.Items(0).Selected = True
                         Click(main, "bttnMoveDown")
                         Assert.Equal({"Action 1", "Action 0", "Action 2"}, Listed())
                         list.Items(0).Selected = True
                         Click(main, "bttnRemoveAction")
                     End Sub)
        Dim kept() As actionList = CType(main.getActionList(), actionList())
        Assert.Equal({"Action 0:0", "Action 2:1"}, kept.Select(Function(a) a.DisplayName & ":" & a.ID))
        Assert.Equal({"first:0", "third:1"}, CType(main.getParameterList(), parameterList()).Select(Function(p) p.Value & ":" & p.actionID))
        Assert.Equal({"third:1"}, CType(main.getMultiDBAuthList(), MultiDbAuthentication()).Select(Function(l) l.DatabaseUser & ":" & l.actionID))
    End Sub

    <Fact>
    Public Sub EditFillsTheWizardFromTheActionAndKeepsItOnFinish()
        ' The attachment is named Sales.doc under a Word format, so that the trace below can show
        ' the extension following a format change.
        Dim action As actionList = Sample.Action(0, report, "Save")
        action.SaveOptions.FileFormat = "Text (TXT)"
        action.EmailOptions.AttachmentFormat = "Microsoft Word (DOC)"
        action.EmailOptions.AttachmentFileName = "Sales.doc"
        Dim shown As String = ""
        ui.Answer = DialogResult.No
        ui.Run(main, Sub()
                         Tool("bttnNew")
                         main.putActionList({action})
                         main.rebuildList()
                         Ui.Find(Of ListView)(main, "listView1").Items(0).Selected = True
                         Click(main, "bttnEditAction")
                         Dim wizard As Form = Form("WizardForm")
                         shown = String.Join("|", {"txtDisplayName", "txtFileName", "cmbAction", "cmbSaveFormat", "cmbEmailFormat"} _
                                             .Select(Function(n) wizard.Controls.Find(n, True)(0).Text))
                         ' Changing the email format renames the attachment from Sales.doc to
                         ' Sales.xlsx and keeps the base name; the last field of shown checks
                         ' this.
                         Ui.Find(Of ComboBox)(wizard, "cmbEmailFormat").Text = "Microsoft Excel Workbook Data-Only (XLSX)"
                         shown &= "|" & Ui.Find(Of TextBox)(wizard, "txtEmailFileName").Text
                         ' This jumps to the tab at index 5, from which Next finishes the wizard
                         ' and writes the edited action back, so the save format stays Text (TXT)
                         ' while the email format takes the new value.
                         Ui.Find(Of TabControl)(wizard, "tcWizard").SelectedIndex = 5
                         Click(wizard, "bttnNext")
                     End Sub)
        Assert.Equal("Action 0|" & report & "|Save|Text (TXT)|Microsoft Word (DOC)|Sales.xlsx", shown)
        Dim kept As actionList = CType(main.getActionList(), actionList())(0)
        Assert.Equal("Text (TXT)|Microsoft Excel Workbook Data-Only (XLSX)", kept.SaveOptions.FileFormat & "|" & kept.EmailOptions.AttachmentFormat)
    End Sub

    <Fact>
    Public Sub WeeklyScheduleSavesATaskThatRunsTheSolutionQuietly()
        Dim solution As String = Path.Combine(folder, "nightly.rrd")
        Dim tasks As String = Directory.CreateDirectory(Path.Combine(folder, "tasks")).FullName
        ' This points the stub scheduler's TaskCollection.Folder at this test's tasks folder; it
        ' is cleared after Run so that later tests fall back to the temp default.
        Environment.SetEnvironmentVariable("SELRORO_TASKS", tasks)
        ui.FileName = solution
        ' No declines the closing question about advanced properties, so the task's modal
        ' properties window is never opened during the run.
        ui.Answer = DialogResult.No
        ui.Run(main, Sub()
                         Tool("bttnNew")
                         main.putActionList({Sample.Action(0, report, "Save")})
                         ' The solution is saved before scheduling because the task's command line
                         ' names the saved file, as --quiet followed by the quoted path.
                         Tool("bttnSave")
                         Tool("bttnSchedule")
                         Dim schedule As Form = Form("ScheduleForm")
                         Ui.Find(Of ComboBox)(schedule, "cmbFrequency").Text = "Weekly"
                         Ui.Find(Of CheckBox)(schedule, "cbWeeklyMonday").Checked = True
                         ' The password goes to the task's account info, which the stub drops, so
                         ' it must not show up in the task file.
                         Ui.Find(Of TextBox)(schedule, "txtPassword").Text = "secret"
                         Click(schedule, "bttnOK")
                     End Sub)
        Environment.SetEnvironmentVariable("SELRORO_TASKS", Nothing)
        Assert.Contains("Solution successfully scheduled.  Would you like to view the advanced properties?", ui.Messages)
        ' The task is named after the solution file with .job added, and the stub writes it as one
        ' text file of Account, ApplicationName, CommandLine, WorkingDirectory and Trigger lines.
        Dim task As String = File.ReadAllText(Path.Combine(tasks, "nightly.rrd.job"))
        Assert.Contains("Selroro Desktop.exe", task)
        Assert.Contains("CommandLine: --quiet """ & solution & """", task)
        ' The stub's Trigger.ToString starts with the type name, ByWeek for the weekly choice, and
        ' ends with the day flags, which here are Monday alone.
        Assert.Contains("Trigger: ByWeek", task)
        Assert.Contains("on Monday", task)
        Assert.DoesNotContain("secret", task)
    End Sub

    <Fact>
    Public Sub FreeEditionRefusesSolutionsWithEncryptedReports()
        Dim encrypted As actionList = Sample.Action(0, Path.Combine(folder, "Sales.ert"), "View")
        ' This FileType marks the action's report as encrypted, and the free edition refuses such
        ' a solution at open, leaving the list empty.
        encrypted.FileType = "Encrypted Report"
        ui.FileName = New Sample(encrypted).Write(Path.Combine(folder, "encrypted.rrd"))
        ui.Run(main, Sub()
                         Tool("bttnOpen")
                         Assert.Empty(Listed())
                     End Sub)
        Assert.Contains("This solution file contains Encrypted Reports which are only supported by Selroro Pro or greater. Please check your registration and try again.", ui.Messages)
    End Sub

    <Fact>
    Public Sub MultipleValuesAreKeptAsACommaList()
        Dim shownAgain As String() = Nothing, kept As String = ""
        ui.Answer = DialogResult.No
        ui.Run(main, Sub()
                         Dim wizard As Form = StartWizard("Regions")
                         OpenParameter(wizard, "Region")
                         Dim values As Form = Form("ParameterDiscreteMultipleForm")
                         ' Each value is typed and added in turn; OK stores them, and the edit
                         ' below reopens the same dialog to read the list back.
                         For Each value As String In {"North", "South"}
                             Ui.Find(Of TextBox)(values, "txtParameterValue").Text = value
                             Click(values, "bttnAdd")
                         Next
                         Click(values, "bttnOK")
                         Dim selected As ListBox = Ui.Find(Of ListBox)(wizard, "lstSelectedParameters")
                         selected.SelectedItem = "Region"
                         Click(wizard, "bttnParamEdit")
                         values = Form("ParameterDiscreteMultipleForm")
                         shownAgain = Ui.Find(Of ListBox)(values, "lstParameters").Items.Cast(Of String).ToArray()
                         Click(values, "bttnCancel")
                         ' The wizard is held as a Form, so getParameterList is called by
                         ' reflection; the value, the multiple entries joined by commas, is read
                         ' before Cancel closes the wizard.
                         kept = CType(wizard.GetType().GetMethod("getParameterList").Invoke(wizard, Nothing), parameterList()) _
                             .First(Function(p) p IsNot Nothing AndAlso p.ParameterName = "Region").Value
                         Click(wizard, "bttnCancel")
                     End Sub)
        Assert.Equal("North,South", kept)
        Assert.Equal({"North", "South"}, shownAgain)
    End Sub

    <Fact>
    Public Sub CancelAtTheUnsavedChangesPromptKeepsTheSolution()
        ui.Answer = DialogResult.Cancel
        ui.Run(main, Sub()
                         Tool("bttnNew")
                         main.putActionList({Sample.Action(0, report, "Save")})
                         main.rebuildList()
                         ' With unsaved changes, New, Open and Close each raise the save prompt,
                         ' and Cancel leaves both the list and the window as they were.
                         Tool("bttnNew")
                         Assert.Equal({"Action 0"}, Listed())
                         Tool("bttnOpen")
                         main.Close()
                         Assert.Equal({"Action 0"}, Listed())
                         Assert.False(main.IsDisposed)
                         ' This switches to No at the end so that the window can close when Run
                         ' finishes instead of being held open by Cancel again.
                         ui.Answer = DialogResult.No
                     End Sub)
        Assert.Contains("The solution file has changed.  Do you want to save the changes?", ui.Messages)
    End Sub

    <Fact>
    Public Sub DebugFileIsWrittenAndSaveKeepsTheSolutionsPath()
        Dim solution As String = Path.Combine(folder, "debug.rrd"), debug As String = Path.Combine(folder, "debug.txt")
        ui.FileName = solution
        ui.Run(main, Sub()
                         Tool("bttnNew")
                         main.putActionList({Sample.Action(0, report, "Save")})
                         Tool("bttnSave")
                         ' The file prompt now answers with the debug path for the debug command,
                         ' and the next save must ignore it and keep the solution's own path.
                         ui.FileName = debug
                         Ui.Handle(main, "bttnHelpDebug_Click")
                         main.putActionList({Sample.Action(0, report, "Print")})
                         Tool("bttnSave")
                         Assert.Equal("NordaLix - " & solution, main.Text)
                     End Sub)
        ' The debug file begins with the action list's dump, and the solution reread from its path
        ' holds the second save's Print action, so the second save wrote there and not to
        ' debug.txt.
        Assert.StartsWith("actionList", File.ReadAllText(debug))
        Assert.Equal("Print", Sample.Read(solution).Actions(0).Action)
    End Sub

    ''' <summary>Fills the wizard's per-database logins of an edited action, as its grid shows them, and returns what is kept.</summary>
    Private Function EditLogins(ByVal saved() As MultiDbAuthentication, ByVal ParamArray users() As String) As String()
        Dim kept As String() = Nothing
        ui.Answer = DialogResult.No
        ui.Run(main, Sub()
                         Tool("bttnNew")
                         main.putActionList({Sample.Action(0, report, "Save")})
                         main.putMultiDBAuthList(saved)
                         main.rebuildList()
                         Ui.Find(Of ListView)(main, "listView1").Items(0).Selected = True
                         Click(main, "bttnEditAction")
                         Dim wizard As WizardForm = CType(Form("WizardForm"), WizardForm)
                         Dim tabs As TabControl = Ui.Find(Of TabControl)(wizard, "tcWizard")
                         ' Index 2 is the database login step, and rebuildMultiDBAuthList fills
                         ' grdMultiDb with one row per name in the given order; column 1 of each
                         ' row takes the user.
                         tabs.SelectedIndex = 2
                         Dim names As New Microsoft.VisualBasic.Collection
                         For Each name As String In {"SalesDB", "ReturnsDB", "CrmDB"}
                             names.Add(name)
                         Next
                         wizard.rebuildMultiDBAuthList(names)
                         For i As Integer = 0 To users.Length - 1
                             Ui.Find(Of DataGridView)(wizard, "grdMultiDb").Rows(i).Cells(1).Value = users(i)
                         Next
                         ' Next leaves the login step with the grid's users kept, and the jump to
                         ' index 5 followed by Next finishes the edit.
                         Click(wizard, "bttnNext")
                         tabs.SelectedIndex = 5
                         Click(wizard, "bttnNext")
                         ' Each kept login reads as actionID:database:user, in list order.
                         kept = CType(main.getMultiDBAuthList(), MultiDbAuthentication()).Select(Function(l) l.actionID & ":" & l.DatabaseName & ":" & l.DatabaseUser).ToArray()
                     End Sub)
        Return kept
    End Function

    <Fact>
    Public Sub PerDatabaseLoginsOfAnotherActionAreKept()
        ' Action 1's SalesDB login stays first and untouched, and action 0's three grid rows are
        ' added after it.
        Assert.Equal({"1:SalesDB:other", "0:SalesDB:sales", "0:ReturnsDB:returns", "0:CrmDB:crm"}, _
                     EditLogins({New MultiDbAuthentication(1, "SalesDB", "other", "")}, "sales", "returns", "crm"))
    End Sub

    <Fact>
    Public Sub PerDatabaseLoginsAreUpdatedThenAdded()
        ' Action 0's saved SalesDB login, user "old", is updated to "sales" in place, and
        ' ReturnsDB and CrmDB, which had no login, are added after it.
        Assert.Equal({"0:SalesDB:sales", "0:ReturnsDB:returns", "0:CrmDB:crm"}, _
                     EditLogins({New MultiDbAuthentication(0, "SalesDB", "old", "")}, "sales", "returns", "crm"))
    End Sub
End Class
