' Lets the user schedule the currently open solution as a scheduled task that runs the program's
' executable with the current command line. The OK handler names the job after the open file and
' removes any job already using that name. It then sets the account and the launch details from
' MainForm, adds one trigger built from the panel that matches the frequency text, and saves. The
' other handlers only show panels or enable inputs; the OK handler reads the controls directly. OK
' disposes the form only on success, and Cancel always does.
Imports Edanmo.TaskScheduler

Public Class ScheduleForm

    ''' <summary>
    ''' Scheduler task collection used two ways: enumerating it yields job names as strings, and Add
    ''' returns the Task to configure, keyed by job name.
    ''' </summary>
    Private m_TaskScheduler As New TaskCollection

    ''' <summary>
    ''' Disposing rather than hiding ends this form instance, so each scheduling session starts from
    ''' a fresh form.
    ''' </summary>
    Private Sub bttnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bttnCancel.Click
        'clean up and close the form
        Me.Dispose()
    End Sub

    Private Sub opDailyEvery_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles opDailyEvery.CheckedChanged
        ' The day-interval box only matters for the "every N days" option, so it is enabled only
        ' while that option is checked.
        If opDailyEvery.Checked Then
            nudDailyDays.Enabled = True
        Else
            nudDailyDays.Enabled = False
        End If
    End Sub

    Private Sub bttnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bttnOK.Click

        ' The flag variables start at zero and only gain values in the branch that matches the
        ' chosen frequency.
        Dim DayFlags As Trigger.Days
        Dim MonthsFlags As Trigger.Months
        Dim WeeksOfTheMonthFlags As Integer
        Dim DayOfTheWeekFlags As Integer

        Try

            ' The job name uses only the file name, not its folder: a solution file "report.sln"
            ' becomes job "report.sln.job", so same-named files in different folders share one
            ' job.
            Dim solutionFile As String = System.IO.Path.GetFileName(MainForm.getCurrentFilePath())

            'remove the job if it already exists
            For Each taskName As String In m_TaskScheduler
                ' Only the first matching name is removed, and the loop exits at once so it does
                ' not keep enumerating a collection it has just changed.
                If taskName = solutionFile & ".job" Then
                    m_TaskScheduler.Remove(taskName)
                    Exit For
                End If
            Next

            'add the task

            Dim newTask As Edanmo.TaskScheduler.Task = m_TaskScheduler.Add(solutionFile & ".job", Selroro.Common.systemFunctions.GetUserName())
            ' A blank password only triggers this warning; the task is still created and saved
            ' with an empty password.
            If txtPassword.Text = "" Then
                MsgBox("Please be advised, scheduling tasks without a password filled in will likely fail.", MsgBoxStyle.OkOnly Or MsgBoxStyle.Information)

            End If
            ' These credentials come from the form fields, which can differ from the user name
            ' passed to Add above.
            newTask.SetAccountInfo(txtUserName.Text, txtPassword.Text)

            With newTask
                .ApplicationName = MainForm.getSelroroExecutable()
                .CommandLine = MainForm.getCurrentCommandLine()
                ' The working directory is the folder of the open file, so relative paths in the
                ' command line resolve next to the solution.
                .WorkingDirectory = System.IO.Path.GetDirectoryName(MainForm.getCurrentFilePath())


                ' If the text matches none of the three cases, no trigger is added and the task is
                ' still saved.
                Select Case cmbFrequency.Text
                    Case "Daily"
                        If opDailyWeekdays.Checked Then

                            'create the actual trigger
                            With .Triggers.Add
                                ' "Every weekday" is expressed as a weekly trigger on Monday
                                ' through Friday, because a daily trigger has no way to skip
                                ' weekends.
                                .TriggerType = Trigger.Types.ByWeek
                                ' Date and time come from separate pickers and are parsed from
                                ' their displayed text, so each picker's format must be one CDate
                                ' can read.
                                .BeginDay = CDate(dtpDailyStartDate.Text)
                                .StartTime() = CDate(dtpDailyStartTime.Text)
                                .DayOfTheWeek = Trigger.Days.Monday Or Trigger.Days.Tuesday Or Trigger.Days.Wednesday Or Trigger.Days.Thursday Or Trigger.Days.Friday
                                .Flags = Trigger.TriggerFlags.None
                            End With
                        Else

                            'create the actual trigger
                            With .Triggers.Add
                                .TriggerType = Trigger.Types.Daily
                                .BeginDay = CDate(dtpDailyStartDate.Text)
                                .StartTime() = CDate(dtpDailyStartTime.Text)
                                ' The numeric box's value becomes the day interval, for example 3
                                ' to run every third day.
                                .DaysInterval = CShort(nudDailyDays.Value)
                                .Flags = Trigger.TriggerFlags.None
                            End With
                        End If

                    Case "Weekly"

                        'get the day values for the trigger
                        If cbWeeklyMonday.Checked Then
                            ' Each checked box adds its day value exactly once, so the sum
                            ' combines the chosen days; if no box is checked DayFlags stays 0.
                            DayFlags += Trigger.Days.Monday
                        End If

                        If cbWeeklyTuesday.Checked Then
                            DayFlags += Trigger.Days.Tuesday
                        End If

                        If cbWeeklyWednesday.Checked Then
                            DayFlags += Trigger.Days.Wednesday
                        End If

                        If cbWeeklyThursday.Checked Then
                            DayFlags += Trigger.Days.Thursday
                        End If

                        If cbWeeklyFriday.Checked Then
                            DayFlags += Trigger.Days.Friday
                        End If

                        If cbWeeklySaturday.Checked Then
                            DayFlags += Trigger.Days.Saturday
                        End If

                        If cbWeeklySunday.Checked Then
                            DayFlags += Trigger.Days.Sunday
                        End If

                        'create the actual trigger
                        With .Triggers.Add
                            .TriggerType = Trigger.Types.ByWeek
                            .StartTime() = CDate(dtpWeeklyStartTime.Text)
                            .DayOfTheWeek = DayFlags
                            ' The weeks box sets the gap between runs, for example 2 to run on the
                            ' chosen days every other week.
                            .WeeksInterval = CShort(nudWeeklyWeeks.Value)
                            .Flags = Trigger.TriggerFlags.None
                        End With

                    Case "Monthly"
                        If chkMonthlyJan.Checked Then
                            ' Months are combined the same way as weekly days: each checked month
                            ' adds its value once, and no checks leaves MonthsFlags at 0.
                            MonthsFlags += Trigger.Months.January
                        End If

                        If chkMonthlyFeb.Checked Then
                            MonthsFlags += Trigger.Months.February
                        End If

                        If chkMonthlyMar.Checked Then
                            MonthsFlags += Trigger.Months.March
                        End If

                        If chkMonthlyApr.Checked Then
                            MonthsFlags += Trigger.Months.April
                        End If

                        If chkMonthlyMay.Checked Then
                            MonthsFlags += Trigger.Months.May
                        End If

                        If chkMonthlyJun.Checked Then
                            MonthsFlags += Trigger.Months.June
                        End If

                        If chkMonthlyJul.Checked Then
                            MonthsFlags += Trigger.Months.July
                        End If

                        If chkMonthlyAug.Checked Then
                            MonthsFlags += Trigger.Months.August
                        End If

                        If chkMonthlySep.Checked Then
                            MonthsFlags += Trigger.Months.September
                        End If

                        If chkMonthlyOct.Checked Then
                            MonthsFlags += Trigger.Months.October
                        End If

                        If chkMonthlyNov.Checked Then
                            MonthsFlags += Trigger.Months.November
                        End If

                        If chkMonthlyDec.Checked Then
                            MonthsFlags += Trigger.Months.December
                        End If

                        ' The ordinal labels map to week numbers 1 through 4, and "last" maps to
                        ' 5; any other text leaves the value at 0.
                        Select Case cbMonthlyWeekdayIncrement.Text
                            Case "first"
                                WeeksOfTheMonthFlags = 1
                            Case "second"
                                WeeksOfTheMonthFlags = 2
                            Case "third"
                                WeeksOfTheMonthFlags = 3
                            Case "fourth"
                                WeeksOfTheMonthFlags = 4
                            Case "last"
                                WeeksOfTheMonthFlags = 5
                        End Select

                        ' Only one weekday can be picked here, so this is a plain assignment
                        ' rather than an accumulated sum.
                        Select Case cbMonthlyWeekdayDay.Text
                            Case "Sunday"
                                DayOfTheWeekFlags = Trigger.Days.Sunday
                            Case "Monday"
                                DayOfTheWeekFlags = Trigger.Days.Monday
                            Case "Tuesday"
                                DayOfTheWeekFlags = Trigger.Days.Tuesday
                            Case "Wednesday"
                                DayOfTheWeekFlags = Trigger.Days.Wednesday
                            Case "Thursday"
                                DayOfTheWeekFlags = Trigger.Days.Thursday
                            Case "Friday"
                                DayOfTheWeekFlags = Trigger.Days.Friday
                            Case "Saturday"
                                DayOfTheWeekFlags = Trigger.Days.Saturday
                        End Select

                        'create the actual trigger
                        'week and month stimulus is where the magic happens
                        If opMonthlyWeekday.Checked Then
                            With .Triggers.Add
                                ' This trigger fires on the chosen weekday within the chosen week
                                ' of each selected month, for example the second Tuesday of March
                                ' and June.
                                .TriggerType = Trigger.Types.MonthlyByDayInWeek
                                .StartTime() = CDate(dtpMonthlyStartTime.Text)
                                .Month = MonthsFlags
                                .Week = WeeksOfTheMonthFlags
                                .DayOfTheWeek = DayOfTheWeekFlags
                                .Flags = Trigger.TriggerFlags.None
                            End With
                        Else
                            With .Triggers.Add
                                .TriggerType = Trigger.Types.MonthlyByDay
                                ' The day of the month becomes a single bit at position day minus
                                ' one: day 1 gives 1, day 3 gives 2^2 = 4, and day 31 gives 2^30 =
                                ' 1073741824, which still fits in an Integer.
                                .Day = CInt(2 ^ CDbl(nudMonthlyDay.Value - 1))
                                .StartTime() = CDate(dtpMonthlyStartTime.Text)
                                .Month = MonthsFlags
                                .Flags = Trigger.TriggerFlags.None
                            End With
                        End If


                End Select
                ' Nothing is stored until Save runs, so any exception raised earlier leaves the
                ' existing job already removed but no new one written.
                .Save()

                Dim question As Integer = MsgBox("Solution successfully scheduled.  Would you like to view the advanced properties?", MsgBoxStyle.YesNo)
                If question = vbYes Then
                    ' The advanced properties are opened while the task object is still in scope,
                    ' before the form is disposed; both answers end by closing the form.
                    .ShowProperties()
                    Me.Dispose()
                Else
                    Me.Dispose()
                End If
            End With

        Catch ex As Exception

            ' Any failure, including a bad date parse or a scheduler error, is shown as the full
            ' exception text, and the form stays open so the user can adjust and retry.
            MsgBox(ex.ToString)

        End Try
    End Sub

    Private Sub cmbFrequency_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFrequency.SelectedIndexChanged
        ' Exactly one of the three panels is left visible for a matching text; other text leaves
        ' the panels unchanged.
        Select Case cmbFrequency.Text
            Case "Daily"
                panelDaily.Visible = True
                panelWeekly.Visible = False
                panelMonthly.Visible = False
            Case "Weekly"
                panelWeekly.Visible = True
                panelDaily.Visible = False
                panelMonthly.Visible = False
            Case "Monthly"
                panelMonthly.Visible = True
                panelDaily.Visible = False
                panelWeekly.Visible = False
        End Select
    End Sub

    Private Sub opMonthlyDay_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opMonthlyDay.CheckedChanged
        ' The day-number box is only relevant to the day-of-month option, so it is enabled only
        ' while that option is checked.
        If opMonthlyDay.Checked Then
            nudMonthlyDay.Enabled = True
        Else
            nudMonthlyDay.Enabled = False
        End If
    End Sub

    Private Sub opMonthlyWeekday_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opMonthlyWeekday.CheckedChanged
        ' The week and weekday combo boxes belong to the weekday option and are enabled or
        ' disabled together with it.
        If opMonthlyWeekday.Checked Then
            cbMonthlyWeekdayIncrement.Enabled = True
            cbMonthlyWeekdayDay.Enabled = True
        Else
            cbMonthlyWeekdayIncrement.Enabled = False
            cbMonthlyWeekdayDay.Enabled = False
        End If
    End Sub

    Private Sub ScheduleForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If System.Environment.UserDomainName.ToString <> "" Then
            txtUserName.Text = System.Environment.UserDomainName.ToString + "\" + System.Environment.UserName.ToString
        Else
            txtUserName.Text = System.Environment.UserName.ToString
        End If
    End Sub

End Class
