' Stand-in for Windows' task scheduler (a host, not rebuilt), with only the members NordaLix
' calls. Each task is a text file in the task folder (SELRORO_TASKS, else "selroro-tasks" in the
' temp folder): its account, program, command line, working folder and one line per trigger.
Imports System.IO
Imports System.Windows.Forms

Public Class TaskCollection
    Implements IEnumerable(Of String)

    Friend Shared ReadOnly Property Folder As String
        Get
            Dim path As String = Environment.GetEnvironmentVariable("SELRORO_TASKS")
            If String.IsNullOrEmpty(path) Then path = IO.Path.Combine(IO.Path.GetTempPath(), "selroro-tasks")
            Return Directory.CreateDirectory(path).FullName
        End Get
    End Property

    ''' <summary>The names of the saved tasks.</summary>
    Public Function GetEnumerator() As IEnumerator(Of String) Implements IEnumerable(Of String).GetEnumerator
        Return Directory.GetFiles(Folder).Select(Function(f) Path.GetFileName(f)).ToList().GetEnumerator()
    End Function

    Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
        Return GetEnumerator()
    End Function

    Public Function Add(ByVal name As String, ByVal user As String) As Task
        Return New Task(name, user)
    End Function

    Public Sub Remove(ByVal name As String)
        File.Delete(Path.Combine(Folder, name))
    End Sub
End Class

Public Class Task
    Public ReadOnly Property Name As String
    Public Property ApplicationName As String = ""
    Public Property CommandLine As String = ""
    Public Property WorkingDirectory As String = ""
    Public ReadOnly Property Triggers As New TriggerList
    Private account As String

    Friend Sub New(ByVal name As String, ByVal account As String)
        Me.Name = name
        Me.account = account
    End Sub

    ''' <summary>The account the task runs as; the password is not kept.</summary>
    Public Sub SetAccountInfo(ByVal user As String, ByVal password As String)
        account = user
    End Sub

    Private Function Describe() As String
        Return "Account: " & account & Environment.NewLine & "ApplicationName: " & ApplicationName & Environment.NewLine & _
               "CommandLine: " & CommandLine & Environment.NewLine & "WorkingDirectory: " & WorkingDirectory & Environment.NewLine & _
               String.Join(Environment.NewLine, Triggers.Select(Function(t) "Trigger: " & t.ToString()))
    End Function

    Public Sub Save()
        File.WriteAllText(Path.Combine(TaskCollection.Folder, Name), Describe())
    End Sub

    ''' <summary>Shows the task's fields.</summary>
    Public Sub ShowProperties()
        ' This window only shows the task as read-only text, so nothing in it can change or save
        ' the task, unlike the Windows task property sheet, which edits the task and saves it.
        Dim window As New Form With {.Text = Name & " Properties", .ClientSize = New Drawing.Size(520, 220), .StartPosition = FormStartPosition.CenterScreen}
        window.Controls.Add(New TextBox With {.Name = "txtProperties", .Multiline = True, .ReadOnly = True, .Dock = DockStyle.Fill, .Text = Describe()})
        window.ShowDialog()
    End Sub
End Class

Public Class TriggerList
    Inherits List(Of Trigger)

    Public Overloads Function Add() As Trigger
        Dim trigger As New Trigger
        MyBase.Add(trigger)
        Return trigger
    End Function
End Class

Public Class Trigger
    Public Enum Types
        Once
        Daily
        ByWeek
        MonthlyByDay
        MonthlyByDayInWeek
    End Enum

    <Flags()> Public Enum Days
        Sunday = 1
        Monday = 2
        Tuesday = 4
        Wednesday = 8
        Thursday = 16
        Friday = 32
        Saturday = 64
    End Enum

    <Flags()> Public Enum Months
        January = 1
        February = 2
        March = 4
        April = 8
        May = 16
        June = 32
        July = 64
        August = 128
        September = 256
        October = 512
        November = 1024
        December = 2048
    End Enum

    <Flags()> Public Enum TriggerFlags
        None = 0
        Disabled = 4
    End Enum

    Public Property TriggerType As Types
    Public Property BeginDay As Date = Date.Today
    Public Property StartTime As Date
    Public Property DaysInterval As Short
    Public Property WeeksInterval As Short
    Public Property DayOfTheWeek As Days
    Public Property Month As Months
    ''' <summary>The week of the month: 1 to 4, or 5 for the last.</summary>
    Public Property Week As Integer
    ''' <summary>The days of the month as bits: day n is 2^(n-1).</summary>
    Public Property Day As Integer
    Public Property Flags As TriggerFlags

    Public Overrides Function ToString() As String
        Dim text As String = TriggerType.ToString() & " from " & BeginDay.ToString("yyyy-MM-dd") & " at " & StartTime.ToString("HH:mm")
        Select Case TriggerType
            Case Types.Daily
                Return text & " every " & DaysInterval & " days"
            Case Types.ByWeek
                Return text & " every " & Math.Max(WeeksInterval, 1S) & " weeks on " & DayOfTheWeek.ToString()
            Case Types.MonthlyByDay
                Return text & " in " & Month.ToString() & " on day bits " & Day
            Case Else
                Return text & " in " & Month.ToString() & " in week " & Week & " on " & DayOfTheWeek.ToString()
        End Select
    End Function
End Class
