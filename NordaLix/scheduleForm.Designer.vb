<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ScheduleForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ScheduleForm))
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmbFrequency = New System.Windows.Forms.ComboBox
        Me.bttnOK = New System.Windows.Forms.Button
        Me.bttnCancel = New System.Windows.Forms.Button
        Me.panelDaily = New System.Windows.Forms.Panel
        Me.dtpDailyStartDate = New System.Windows.Forms.DateTimePicker
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.nudDailyDays = New System.Windows.Forms.NumericUpDown
        Me.opDailyEvery = New System.Windows.Forms.RadioButton
        Me.opDailyWeekdays = New System.Windows.Forms.RadioButton
        Me.opDailyEveryDay = New System.Windows.Forms.RadioButton
        Me.Label4 = New System.Windows.Forms.Label
        Me.dtpDailyStartTime = New System.Windows.Forms.DateTimePicker
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.panelWeekly = New System.Windows.Forms.Panel
        Me.cbWeeklySunday = New System.Windows.Forms.CheckBox
        Me.cbWeeklySaturday = New System.Windows.Forms.CheckBox
        Me.cbWeeklyFriday = New System.Windows.Forms.CheckBox
        Me.cbWeeklyThursday = New System.Windows.Forms.CheckBox
        Me.cbWeeklyWednesday = New System.Windows.Forms.CheckBox
        Me.cbWeeklyTuesday = New System.Windows.Forms.CheckBox
        Me.cbWeeklyMonday = New System.Windows.Forms.CheckBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.nudWeeklyWeeks = New System.Windows.Forms.NumericUpDown
        Me.Label9 = New System.Windows.Forms.Label
        Me.dtpWeeklyStartTime = New System.Windows.Forms.DateTimePicker
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.panelMonthly = New System.Windows.Forms.Panel
        Me.cbMonthlyWeekdayDay = New System.Windows.Forms.ComboBox
        Me.cbMonthlyWeekdayIncrement = New System.Windows.Forms.ComboBox
        Me.nudMonthlyDay = New System.Windows.Forms.NumericUpDown
        Me.chkMonthlyDec = New System.Windows.Forms.CheckBox
        Me.chkMonthlyNov = New System.Windows.Forms.CheckBox
        Me.chkMonthlyOct = New System.Windows.Forms.CheckBox
        Me.chkMonthlySep = New System.Windows.Forms.CheckBox
        Me.chkMonthlyAug = New System.Windows.Forms.CheckBox
        Me.chkMonthlyJul = New System.Windows.Forms.CheckBox
        Me.chkMonthlyJun = New System.Windows.Forms.CheckBox
        Me.chkMonthlyMay = New System.Windows.Forms.CheckBox
        Me.chkMonthlyApr = New System.Windows.Forms.CheckBox
        Me.chkMonthlyMar = New System.Windows.Forms.CheckBox
        Me.chkMonthlyFeb = New System.Windows.Forms.CheckBox
        Me.chkMonthlyJan = New System.Windows.Forms.CheckBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.opMonthlyWeekday = New System.Windows.Forms.RadioButton
        Me.opMonthlyDay = New System.Windows.Forms.RadioButton
        Me.dtpMonthlyStartTime = New System.Windows.Forms.DateTimePicker
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtUserName = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtPassword = New System.Windows.Forms.TextBox
        Me.panelDaily.SuspendLayout()
        CType(Me.nudDailyDays, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelWeekly.SuspendLayout()
        CType(Me.nudWeeklyWeeks, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelMonthly.SuspendLayout()
        CType(Me.nudMonthlyDay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 43)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Frequency:"
        '
        'cmbFrequency
        '
        Me.cmbFrequency.FormattingEnabled = True
        Me.cmbFrequency.Items.AddRange(New Object() {"Daily", "Weekly", "Monthly"})
        Me.cmbFrequency.Location = New System.Drawing.Point(95, 40)
        Me.cmbFrequency.Name = "cmbFrequency"
        Me.cmbFrequency.Size = New System.Drawing.Size(156, 21)
        Me.cmbFrequency.TabIndex = 2
        Me.cmbFrequency.Text = "Daily"
        '
        'bttnOK
        '
        Me.bttnOK.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bttnOK.Image = CType(resources.GetObject("bttnOK.Image"), System.Drawing.Image)
        Me.bttnOK.Location = New System.Drawing.Point(138, 343)
        Me.bttnOK.Name = "bttnOK"
        Me.bttnOK.Size = New System.Drawing.Size(64, 27)
        Me.bttnOK.TabIndex = 21
        Me.bttnOK.Text = "OK"
        Me.bttnOK.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bttnOK.UseVisualStyleBackColor = True
        '
        'bttnCancel
        '
        Me.bttnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bttnCancel.Image = CType(resources.GetObject("bttnCancel.Image"), System.Drawing.Image)
        Me.bttnCancel.Location = New System.Drawing.Point(205, 343)
        Me.bttnCancel.Name = "bttnCancel"
        Me.bttnCancel.Size = New System.Drawing.Size(64, 27)
        Me.bttnCancel.TabIndex = 22
        Me.bttnCancel.Text = "Cancel"
        Me.bttnCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bttnCancel.UseVisualStyleBackColor = True
        '
        'panelDaily
        '
        Me.panelDaily.Controls.Add(Me.dtpDailyStartDate)
        Me.panelDaily.Controls.Add(Me.Label6)
        Me.panelDaily.Controls.Add(Me.Label5)
        Me.panelDaily.Controls.Add(Me.nudDailyDays)
        Me.panelDaily.Controls.Add(Me.opDailyEvery)
        Me.panelDaily.Controls.Add(Me.opDailyWeekdays)
        Me.panelDaily.Controls.Add(Me.opDailyEveryDay)
        Me.panelDaily.Controls.Add(Me.Label4)
        Me.panelDaily.Controls.Add(Me.dtpDailyStartTime)
        Me.panelDaily.Controls.Add(Me.Label3)
        Me.panelDaily.Controls.Add(Me.Label2)
        Me.panelDaily.Location = New System.Drawing.Point(12, 67)
        Me.panelDaily.Name = "panelDaily"
        Me.panelDaily.Size = New System.Drawing.Size(254, 225)
        Me.panelDaily.TabIndex = 20
        '
        'dtpDailyStartDate
        '
        Me.dtpDailyStartDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDailyStartDate.Location = New System.Drawing.Point(6, 195)
        Me.dtpDailyStartDate.Name = "dtpDailyStartDate"
        Me.dtpDailyStartDate.Size = New System.Drawing.Size(93, 20)
        Me.dtpDailyStartDate.TabIndex = 8
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(3, 179)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 13)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Start date:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(123, 146)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(31, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Days"
        '
        'nudDailyDays
        '
        Me.nudDailyDays.Enabled = False
        Me.nudDailyDays.Location = New System.Drawing.Point(83, 144)
        Me.nudDailyDays.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
        Me.nudDailyDays.Name = "nudDailyDays"
        Me.nudDailyDays.Size = New System.Drawing.Size(34, 20)
        Me.nudDailyDays.TabIndex = 7
        Me.nudDailyDays.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'opDailyEvery
        '
        Me.opDailyEvery.AutoSize = True
        Me.opDailyEvery.Location = New System.Drawing.Point(6, 144)
        Me.opDailyEvery.Name = "opDailyEvery"
        Me.opDailyEvery.Size = New System.Drawing.Size(52, 17)
        Me.opDailyEvery.TabIndex = 6
        Me.opDailyEvery.Text = "Every"
        Me.opDailyEvery.UseVisualStyleBackColor = True
        '
        'opDailyWeekdays
        '
        Me.opDailyWeekdays.AutoSize = True
        Me.opDailyWeekdays.Location = New System.Drawing.Point(6, 121)
        Me.opDailyWeekdays.Name = "opDailyWeekdays"
        Me.opDailyWeekdays.Size = New System.Drawing.Size(76, 17)
        Me.opDailyWeekdays.TabIndex = 5
        Me.opDailyWeekdays.Text = "Weekdays"
        Me.opDailyWeekdays.UseVisualStyleBackColor = True
        '
        'opDailyEveryDay
        '
        Me.opDailyEveryDay.AutoSize = True
        Me.opDailyEveryDay.Checked = True
        Me.opDailyEveryDay.Location = New System.Drawing.Point(6, 98)
        Me.opDailyEveryDay.Name = "opDailyEveryDay"
        Me.opDailyEveryDay.Size = New System.Drawing.Size(74, 17)
        Me.opDailyEveryDay.TabIndex = 4
        Me.opDailyEveryDay.TabStop = True
        Me.opDailyEveryDay.Text = "Every Day"
        Me.opDailyEveryDay.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(3, 82)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Perform this task:"
        '
        'dtpDailyStartTime
        '
        Me.dtpDailyStartTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtpDailyStartTime.Location = New System.Drawing.Point(6, 49)
        Me.dtpDailyStartTime.Name = "dtpDailyStartTime"
        Me.dtpDailyStartTime.ShowUpDown = True
        Me.dtpDailyStartTime.Size = New System.Drawing.Size(93, 20)
        Me.dtpDailyStartTime.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(3, 33)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(54, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Start time:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(3, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(244, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Select the time and day you want this task to start."
        '
        'panelWeekly
        '
        Me.panelWeekly.Controls.Add(Me.cbWeeklySunday)
        Me.panelWeekly.Controls.Add(Me.cbWeeklySaturday)
        Me.panelWeekly.Controls.Add(Me.cbWeeklyFriday)
        Me.panelWeekly.Controls.Add(Me.cbWeeklyThursday)
        Me.panelWeekly.Controls.Add(Me.cbWeeklyWednesday)
        Me.panelWeekly.Controls.Add(Me.cbWeeklyTuesday)
        Me.panelWeekly.Controls.Add(Me.cbWeeklyMonday)
        Me.panelWeekly.Controls.Add(Me.Label11)
        Me.panelWeekly.Controls.Add(Me.Label10)
        Me.panelWeekly.Controls.Add(Me.nudWeeklyWeeks)
        Me.panelWeekly.Controls.Add(Me.Label9)
        Me.panelWeekly.Controls.Add(Me.dtpWeeklyStartTime)
        Me.panelWeekly.Controls.Add(Me.Label7)
        Me.panelWeekly.Controls.Add(Me.Label8)
        Me.panelWeekly.Location = New System.Drawing.Point(12, 67)
        Me.panelWeekly.Name = "panelWeekly"
        Me.panelWeekly.Size = New System.Drawing.Size(257, 225)
        Me.panelWeekly.TabIndex = 21
        Me.panelWeekly.Visible = False
        '
        'cbWeeklySunday
        '
        Me.cbWeeklySunday.AutoSize = True
        Me.cbWeeklySunday.Location = New System.Drawing.Point(115, 203)
        Me.cbWeeklySunday.Name = "cbWeeklySunday"
        Me.cbWeeklySunday.Size = New System.Drawing.Size(62, 17)
        Me.cbWeeklySunday.TabIndex = 11
        Me.cbWeeklySunday.Text = "Sunday"
        Me.cbWeeklySunday.UseVisualStyleBackColor = True
        '
        'cbWeeklySaturday
        '
        Me.cbWeeklySaturday.AutoSize = True
        Me.cbWeeklySaturday.Location = New System.Drawing.Point(115, 180)
        Me.cbWeeklySaturday.Name = "cbWeeklySaturday"
        Me.cbWeeklySaturday.Size = New System.Drawing.Size(68, 17)
        Me.cbWeeklySaturday.TabIndex = 10
        Me.cbWeeklySaturday.Text = "Saturday"
        Me.cbWeeklySaturday.UseVisualStyleBackColor = True
        '
        'cbWeeklyFriday
        '
        Me.cbWeeklyFriday.AutoSize = True
        Me.cbWeeklyFriday.Location = New System.Drawing.Point(115, 157)
        Me.cbWeeklyFriday.Name = "cbWeeklyFriday"
        Me.cbWeeklyFriday.Size = New System.Drawing.Size(54, 17)
        Me.cbWeeklyFriday.TabIndex = 9
        Me.cbWeeklyFriday.Text = "Friday"
        Me.cbWeeklyFriday.UseVisualStyleBackColor = True
        '
        'cbWeeklyThursday
        '
        Me.cbWeeklyThursday.AutoSize = True
        Me.cbWeeklyThursday.Location = New System.Drawing.Point(115, 134)
        Me.cbWeeklyThursday.Name = "cbWeeklyThursday"
        Me.cbWeeklyThursday.Size = New System.Drawing.Size(70, 17)
        Me.cbWeeklyThursday.TabIndex = 8
        Me.cbWeeklyThursday.Text = "Thursday"
        Me.cbWeeklyThursday.UseVisualStyleBackColor = True
        '
        'cbWeeklyWednesday
        '
        Me.cbWeeklyWednesday.AutoSize = True
        Me.cbWeeklyWednesday.Location = New System.Drawing.Point(6, 180)
        Me.cbWeeklyWednesday.Name = "cbWeeklyWednesday"
        Me.cbWeeklyWednesday.Size = New System.Drawing.Size(83, 17)
        Me.cbWeeklyWednesday.TabIndex = 7
        Me.cbWeeklyWednesday.Text = "Wednesday"
        Me.cbWeeklyWednesday.UseVisualStyleBackColor = True
        '
        'cbWeeklyTuesday
        '
        Me.cbWeeklyTuesday.AutoSize = True
        Me.cbWeeklyTuesday.Location = New System.Drawing.Point(6, 157)
        Me.cbWeeklyTuesday.Name = "cbWeeklyTuesday"
        Me.cbWeeklyTuesday.Size = New System.Drawing.Size(67, 17)
        Me.cbWeeklyTuesday.TabIndex = 6
        Me.cbWeeklyTuesday.Text = "Tuesday"
        Me.cbWeeklyTuesday.UseVisualStyleBackColor = True
        '
        'cbWeeklyMonday
        '
        Me.cbWeeklyMonday.AutoSize = True
        Me.cbWeeklyMonday.Checked = True
        Me.cbWeeklyMonday.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbWeeklyMonday.Location = New System.Drawing.Point(6, 134)
        Me.cbWeeklyMonday.Name = "cbWeeklyMonday"
        Me.cbWeeklyMonday.Size = New System.Drawing.Size(64, 17)
        Me.cbWeeklyMonday.TabIndex = 5
        Me.cbWeeklyMonday.Text = "Monday"
        Me.cbWeeklyMonday.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(3, 118)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(179, 13)
        Me.Label11.TabIndex = 10
        Me.Label11.Text = "Select the day(s) of the week below:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(83, 82)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(38, 13)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "weeks"
        '
        'nudWeeklyWeeks
        '
        Me.nudWeeklyWeeks.Location = New System.Drawing.Point(43, 80)
        Me.nudWeeklyWeeks.Name = "nudWeeklyWeeks"
        Me.nudWeeklyWeeks.Size = New System.Drawing.Size(34, 20)
        Me.nudWeeklyWeeks.TabIndex = 4
        Me.nudWeeklyWeeks.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(3, 82)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(34, 13)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "Every"
        '
        'dtpWeeklyStartTime
        '
        Me.dtpWeeklyStartTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtpWeeklyStartTime.Location = New System.Drawing.Point(6, 49)
        Me.dtpWeeklyStartTime.Name = "dtpWeeklyStartTime"
        Me.dtpWeeklyStartTime.ShowUpDown = True
        Me.dtpWeeklyStartTime.Size = New System.Drawing.Size(93, 20)
        Me.dtpWeeklyStartTime.TabIndex = 3
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(3, 33)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(54, 13)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Start time:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(3, 9)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(244, 13)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "Select the time and day you want this task to start."
        '
        'panelMonthly
        '
        Me.panelMonthly.Controls.Add(Me.cbMonthlyWeekdayDay)
        Me.panelMonthly.Controls.Add(Me.cbMonthlyWeekdayIncrement)
        Me.panelMonthly.Controls.Add(Me.nudMonthlyDay)
        Me.panelMonthly.Controls.Add(Me.chkMonthlyDec)
        Me.panelMonthly.Controls.Add(Me.chkMonthlyNov)
        Me.panelMonthly.Controls.Add(Me.chkMonthlyOct)
        Me.panelMonthly.Controls.Add(Me.chkMonthlySep)
        Me.panelMonthly.Controls.Add(Me.chkMonthlyAug)
        Me.panelMonthly.Controls.Add(Me.chkMonthlyJul)
        Me.panelMonthly.Controls.Add(Me.chkMonthlyJun)
        Me.panelMonthly.Controls.Add(Me.chkMonthlyMay)
        Me.panelMonthly.Controls.Add(Me.chkMonthlyApr)
        Me.panelMonthly.Controls.Add(Me.chkMonthlyMar)
        Me.panelMonthly.Controls.Add(Me.chkMonthlyFeb)
        Me.panelMonthly.Controls.Add(Me.chkMonthlyJan)
        Me.panelMonthly.Controls.Add(Me.Label14)
        Me.panelMonthly.Controls.Add(Me.opMonthlyWeekday)
        Me.panelMonthly.Controls.Add(Me.opMonthlyDay)
        Me.panelMonthly.Controls.Add(Me.dtpMonthlyStartTime)
        Me.panelMonthly.Controls.Add(Me.Label12)
        Me.panelMonthly.Controls.Add(Me.Label13)
        Me.panelMonthly.Location = New System.Drawing.Point(12, 67)
        Me.panelMonthly.Name = "panelMonthly"
        Me.panelMonthly.Size = New System.Drawing.Size(257, 225)
        Me.panelMonthly.TabIndex = 22
        Me.panelMonthly.Visible = False
        '
        'cbMonthlyWeekdayDay
        '
        Me.cbMonthlyWeekdayDay.Enabled = False
        Me.cbMonthlyWeekdayDay.FormattingEnabled = True
        Me.cbMonthlyWeekdayDay.Items.AddRange(New Object() {"Monday", "Tuesday", "Wednesday", "Thursday", "Friday", "Saturday", "Sunday"})
        Me.cbMonthlyWeekdayDay.Location = New System.Drawing.Point(130, 105)
        Me.cbMonthlyWeekdayDay.Name = "cbMonthlyWeekdayDay"
        Me.cbMonthlyWeekdayDay.Size = New System.Drawing.Size(109, 21)
        Me.cbMonthlyWeekdayDay.TabIndex = 8
        Me.cbMonthlyWeekdayDay.Text = "Monday"
        '
        'cbMonthlyWeekdayIncrement
        '
        Me.cbMonthlyWeekdayIncrement.Enabled = False
        Me.cbMonthlyWeekdayIncrement.FormattingEnabled = True
        Me.cbMonthlyWeekdayIncrement.Items.AddRange(New Object() {"first", "second", "third", "fourth", "last"})
        Me.cbMonthlyWeekdayIncrement.Location = New System.Drawing.Point(56, 105)
        Me.cbMonthlyWeekdayIncrement.Name = "cbMonthlyWeekdayIncrement"
        Me.cbMonthlyWeekdayIncrement.Size = New System.Drawing.Size(65, 21)
        Me.cbMonthlyWeekdayIncrement.TabIndex = 7
        Me.cbMonthlyWeekdayIncrement.Text = "first"
        '
        'nudMonthlyDay
        '
        Me.nudMonthlyDay.Location = New System.Drawing.Point(57, 83)
        Me.nudMonthlyDay.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
        Me.nudMonthlyDay.Name = "nudMonthlyDay"
        Me.nudMonthlyDay.Size = New System.Drawing.Size(34, 20)
        Me.nudMonthlyDay.TabIndex = 5
        Me.nudMonthlyDay.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'chkMonthlyDec
        '
        Me.chkMonthlyDec.AutoSize = True
        Me.chkMonthlyDec.Checked = True
        Me.chkMonthlyDec.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMonthlyDec.Location = New System.Drawing.Point(196, 196)
        Me.chkMonthlyDec.Name = "chkMonthlyDec"
        Me.chkMonthlyDec.Size = New System.Drawing.Size(46, 17)
        Me.chkMonthlyDec.TabIndex = 20
        Me.chkMonthlyDec.Text = "Dec"
        Me.chkMonthlyDec.UseVisualStyleBackColor = True
        '
        'chkMonthlyNov
        '
        Me.chkMonthlyNov.AutoSize = True
        Me.chkMonthlyNov.Checked = True
        Me.chkMonthlyNov.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMonthlyNov.Location = New System.Drawing.Point(196, 173)
        Me.chkMonthlyNov.Name = "chkMonthlyNov"
        Me.chkMonthlyNov.Size = New System.Drawing.Size(46, 17)
        Me.chkMonthlyNov.TabIndex = 19
        Me.chkMonthlyNov.Text = "Nov"
        Me.chkMonthlyNov.UseVisualStyleBackColor = True
        '
        'chkMonthlyOct
        '
        Me.chkMonthlyOct.AutoSize = True
        Me.chkMonthlyOct.Checked = True
        Me.chkMonthlyOct.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMonthlyOct.Location = New System.Drawing.Point(196, 150)
        Me.chkMonthlyOct.Name = "chkMonthlyOct"
        Me.chkMonthlyOct.Size = New System.Drawing.Size(43, 17)
        Me.chkMonthlyOct.TabIndex = 18
        Me.chkMonthlyOct.Text = "Oct"
        Me.chkMonthlyOct.UseVisualStyleBackColor = True
        '
        'chkMonthlySep
        '
        Me.chkMonthlySep.AutoSize = True
        Me.chkMonthlySep.Checked = True
        Me.chkMonthlySep.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMonthlySep.Location = New System.Drawing.Point(130, 196)
        Me.chkMonthlySep.Name = "chkMonthlySep"
        Me.chkMonthlySep.Size = New System.Drawing.Size(45, 17)
        Me.chkMonthlySep.TabIndex = 17
        Me.chkMonthlySep.Text = "Sep"
        Me.chkMonthlySep.UseVisualStyleBackColor = True
        '
        'chkMonthlyAug
        '
        Me.chkMonthlyAug.AutoSize = True
        Me.chkMonthlyAug.Checked = True
        Me.chkMonthlyAug.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMonthlyAug.Location = New System.Drawing.Point(130, 173)
        Me.chkMonthlyAug.Name = "chkMonthlyAug"
        Me.chkMonthlyAug.Size = New System.Drawing.Size(45, 17)
        Me.chkMonthlyAug.TabIndex = 16
        Me.chkMonthlyAug.Text = "Aug"
        Me.chkMonthlyAug.UseVisualStyleBackColor = True
        '
        'chkMonthlyJul
        '
        Me.chkMonthlyJul.AutoSize = True
        Me.chkMonthlyJul.Checked = True
        Me.chkMonthlyJul.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMonthlyJul.Location = New System.Drawing.Point(130, 150)
        Me.chkMonthlyJul.Name = "chkMonthlyJul"
        Me.chkMonthlyJul.Size = New System.Drawing.Size(39, 17)
        Me.chkMonthlyJul.TabIndex = 15
        Me.chkMonthlyJul.Text = "Jul"
        Me.chkMonthlyJul.UseVisualStyleBackColor = True
        '
        'chkMonthlyJun
        '
        Me.chkMonthlyJun.AutoSize = True
        Me.chkMonthlyJun.Checked = True
        Me.chkMonthlyJun.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMonthlyJun.Location = New System.Drawing.Point(67, 196)
        Me.chkMonthlyJun.Name = "chkMonthlyJun"
        Me.chkMonthlyJun.Size = New System.Drawing.Size(43, 17)
        Me.chkMonthlyJun.TabIndex = 14
        Me.chkMonthlyJun.Text = "Jun"
        Me.chkMonthlyJun.UseVisualStyleBackColor = True
        '
        'chkMonthlyMay
        '
        Me.chkMonthlyMay.AutoSize = True
        Me.chkMonthlyMay.Checked = True
        Me.chkMonthlyMay.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMonthlyMay.Location = New System.Drawing.Point(67, 173)
        Me.chkMonthlyMay.Name = "chkMonthlyMay"
        Me.chkMonthlyMay.Size = New System.Drawing.Size(46, 17)
        Me.chkMonthlyMay.TabIndex = 13
        Me.chkMonthlyMay.Text = "May"
        Me.chkMonthlyMay.UseVisualStyleBackColor = True
        '
        'chkMonthlyApr
        '
        Me.chkMonthlyApr.AutoSize = True
        Me.chkMonthlyApr.Checked = True
        Me.chkMonthlyApr.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMonthlyApr.Location = New System.Drawing.Point(67, 150)
        Me.chkMonthlyApr.Name = "chkMonthlyApr"
        Me.chkMonthlyApr.Size = New System.Drawing.Size(42, 17)
        Me.chkMonthlyApr.TabIndex = 12
        Me.chkMonthlyApr.Text = "Apr"
        Me.chkMonthlyApr.UseVisualStyleBackColor = True
        '
        'chkMonthlyMar
        '
        Me.chkMonthlyMar.AutoSize = True
        Me.chkMonthlyMar.Checked = True
        Me.chkMonthlyMar.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMonthlyMar.Location = New System.Drawing.Point(6, 196)
        Me.chkMonthlyMar.Name = "chkMonthlyMar"
        Me.chkMonthlyMar.Size = New System.Drawing.Size(44, 17)
        Me.chkMonthlyMar.TabIndex = 11
        Me.chkMonthlyMar.Text = "Mar"
        Me.chkMonthlyMar.UseVisualStyleBackColor = True
        '
        'chkMonthlyFeb
        '
        Me.chkMonthlyFeb.AutoSize = True
        Me.chkMonthlyFeb.Checked = True
        Me.chkMonthlyFeb.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMonthlyFeb.Location = New System.Drawing.Point(6, 173)
        Me.chkMonthlyFeb.Name = "chkMonthlyFeb"
        Me.chkMonthlyFeb.Size = New System.Drawing.Size(44, 17)
        Me.chkMonthlyFeb.TabIndex = 10
        Me.chkMonthlyFeb.Text = "Feb"
        Me.chkMonthlyFeb.UseVisualStyleBackColor = True
        '
        'chkMonthlyJan
        '
        Me.chkMonthlyJan.AutoSize = True
        Me.chkMonthlyJan.Checked = True
        Me.chkMonthlyJan.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMonthlyJan.Location = New System.Drawing.Point(6, 150)
        Me.chkMonthlyJan.Name = "chkMonthlyJan"
        Me.chkMonthlyJan.Size = New System.Drawing.Size(43, 17)
        Me.chkMonthlyJan.TabIndex = 9
        Me.chkMonthlyJan.Text = "Jan"
        Me.chkMonthlyJan.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(3, 134)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(82, 13)
        Me.Label14.TabIndex = 11
        Me.Label14.Text = "Of the month(s):"
        '
        'opMonthlyWeekday
        '
        Me.opMonthlyWeekday.AutoSize = True
        Me.opMonthlyWeekday.Location = New System.Drawing.Point(6, 106)
        Me.opMonthlyWeekday.Name = "opMonthlyWeekday"
        Me.opMonthlyWeekday.Size = New System.Drawing.Size(44, 17)
        Me.opMonthlyWeekday.TabIndex = 6
        Me.opMonthlyWeekday.Text = "The"
        Me.opMonthlyWeekday.UseVisualStyleBackColor = True
        '
        'opMonthlyDay
        '
        Me.opMonthlyDay.AutoSize = True
        Me.opMonthlyDay.Checked = True
        Me.opMonthlyDay.Location = New System.Drawing.Point(6, 83)
        Me.opMonthlyDay.Name = "opMonthlyDay"
        Me.opMonthlyDay.Size = New System.Drawing.Size(44, 17)
        Me.opMonthlyDay.TabIndex = 4
        Me.opMonthlyDay.TabStop = True
        Me.opMonthlyDay.Text = "Day"
        Me.opMonthlyDay.UseVisualStyleBackColor = True
        '
        'dtpMonthlyStartTime
        '
        Me.dtpMonthlyStartTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtpMonthlyStartTime.Location = New System.Drawing.Point(6, 49)
        Me.dtpMonthlyStartTime.Name = "dtpMonthlyStartTime"
        Me.dtpMonthlyStartTime.ShowUpDown = True
        Me.dtpMonthlyStartTime.Size = New System.Drawing.Size(93, 20)
        Me.dtpMonthlyStartTime.TabIndex = 3
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(3, 33)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(54, 13)
        Me.Label12.TabIndex = 7
        Me.Label12.Text = "Start time:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(3, 9)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(244, 13)
        Me.Label13.TabIndex = 6
        Me.Label13.Text = "Select the time and day you want this task to start."
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(9, 9)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(251, 13)
        Me.Label15.TabIndex = 23
        Me.Label15.Text = "Schedule this solution to run automatically:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(9, 295)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(70, 13)
        Me.Label16.TabIndex = 24
        Me.Label16.Text = "Run As User:"
        '
        'txtUserName
        '
        Me.txtUserName.Location = New System.Drawing.Point(85, 292)
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.Size = New System.Drawing.Size(184, 20)
        Me.txtUserName.TabIndex = 25
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(9, 320)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(56, 13)
        Me.Label17.TabIndex = 26
        Me.Label17.Text = "Password:"
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(85, 317)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(184, 20)
        Me.txtPassword.TabIndex = 27
        '
        'ScheduleForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(281, 374)
        Me.Controls.Add(Me.txtPassword)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.txtUserName)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.bttnOK)
        Me.Controls.Add(Me.bttnCancel)
        Me.Controls.Add(Me.cmbFrequency)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.panelDaily)
        Me.Controls.Add(Me.panelWeekly)
        Me.Controls.Add(Me.panelMonthly)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ScheduleForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Schedule Solution"
        Me.panelDaily.ResumeLayout(False)
        Me.panelDaily.PerformLayout()
        CType(Me.nudDailyDays, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelWeekly.ResumeLayout(False)
        Me.panelWeekly.PerformLayout()
        CType(Me.nudWeeklyWeeks, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelMonthly.ResumeLayout(False)
        Me.panelMonthly.PerformLayout()
        CType(Me.nudMonthlyDay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbFrequency As System.Windows.Forms.ComboBox
    Friend WithEvents bttnOK As System.Windows.Forms.Button
    Friend WithEvents bttnCancel As System.Windows.Forms.Button
    Friend WithEvents panelDaily As System.Windows.Forms.Panel
    Friend WithEvents dtpDailyStartTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents nudDailyDays As System.Windows.Forms.NumericUpDown
    Friend WithEvents opDailyEvery As System.Windows.Forms.RadioButton
    Friend WithEvents opDailyWeekdays As System.Windows.Forms.RadioButton
    Friend WithEvents opDailyEveryDay As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dtpDailyStartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents panelWeekly As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents nudWeeklyWeeks As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents dtpWeeklyStartTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cbWeeklySunday As System.Windows.Forms.CheckBox
    Friend WithEvents cbWeeklySaturday As System.Windows.Forms.CheckBox
    Friend WithEvents cbWeeklyFriday As System.Windows.Forms.CheckBox
    Friend WithEvents cbWeeklyThursday As System.Windows.Forms.CheckBox
    Friend WithEvents cbWeeklyWednesday As System.Windows.Forms.CheckBox
    Friend WithEvents cbWeeklyTuesday As System.Windows.Forms.CheckBox
    Friend WithEvents cbWeeklyMonday As System.Windows.Forms.CheckBox
    Friend WithEvents panelMonthly As System.Windows.Forms.Panel
    Friend WithEvents dtpMonthlyStartTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents chkMonthlyDec As System.Windows.Forms.CheckBox
    Friend WithEvents chkMonthlyNov As System.Windows.Forms.CheckBox
    Friend WithEvents chkMonthlyOct As System.Windows.Forms.CheckBox
    Friend WithEvents chkMonthlySep As System.Windows.Forms.CheckBox
    Friend WithEvents chkMonthlyAug As System.Windows.Forms.CheckBox
    Friend WithEvents chkMonthlyJul As System.Windows.Forms.CheckBox
    Friend WithEvents chkMonthlyJun As System.Windows.Forms.CheckBox
    Friend WithEvents chkMonthlyMay As System.Windows.Forms.CheckBox
    Friend WithEvents chkMonthlyApr As System.Windows.Forms.CheckBox
    Friend WithEvents chkMonthlyMar As System.Windows.Forms.CheckBox
    Friend WithEvents chkMonthlyFeb As System.Windows.Forms.CheckBox
    Friend WithEvents chkMonthlyJan As System.Windows.Forms.CheckBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents opMonthlyWeekday As System.Windows.Forms.RadioButton
    Friend WithEvents opMonthlyDay As System.Windows.Forms.RadioButton
    Friend WithEvents cbMonthlyWeekdayDay As System.Windows.Forms.ComboBox
    Friend WithEvents cbMonthlyWeekdayIncrement As System.Windows.Forms.ComboBox
    Friend WithEvents nudMonthlyDay As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtUserName As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
End Class
