Imports System.Reflection

''' <summary>
''' Drives a form from a test: runs the steps once the form is shown, answers every message box
''' that opens meanwhile (recording its text) and closes the form when the steps are done.
''' </summary>
Public Class Ui
    Public ReadOnly Messages As New List(Of String)
    Public Answer As DialogResult = DialogResult.OK
    ''' <summary>What the password prompt is given.</summary>
    Public Password As String = ""
    ''' <summary>What the Open and Save dialogs are given, when set.</summary>
    Public FileName As String
    ''' <summary>Prints each message as it is answered.</summary>
    Public Echo As Boolean
    ''' <summary>Handlers of other windows by form type name, called on each tick while the window is open.</summary>
    Public ReadOnly Handlers As New Dictionary(Of String, Action(Of Form))
    Private WithEvents watcher As New Timer With {.Interval = 50}

    ''' <summary>Pumps messages until the condition holds, for at most 30 seconds.</summary>
    Public Shared Function WaitFor(ByVal condition As Func(Of Boolean)) As Boolean
        Dim deadline As DateTime = DateTime.Now.AddSeconds(30)
        While Not condition() AndAlso DateTime.Now < deadline
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Return condition()
    End Function

    ''' <summary>A program's default instance of a form (My.Forms), as its own code reaches it.</summary>
    Public Shared Function DefaultForm(ByVal programType As Type, ByVal name As String) As Form
        Dim forms As Object = programType.Assembly.GetType(programType.Namespace & ".My.MyProject").GetProperty("Forms", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
        Return CType(forms.GetType().GetProperty(name).GetValue(forms), Form)
    End Function

    Public Shared Function Find(Of T As Control)(ByVal form As Control, ByVal name As String) As T
        Return CType(form.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>Shows the form modally, runs the steps on its thread and returns when it closes.</summary>
    Public Sub Run(ByVal form As Form, ByVal steps As Action)
        Dim failure As Exception = Nothing
        AddHandler form.Shown, Sub() form.BeginInvoke(Sub()
                                                           Try
                                                               steps()
                                                           Catch ex As Exception
                                                               failure = ex
                                                           End Try
                                                           If Not form.IsDisposed Then form.Close()
                                                       End Sub)
        watcher.Start()
        form.ShowDialog()
        watcher.Stop()
        If failure IsNot Nothing Then Throw New Exception("A step failed.", failure)
    End Sub

    ''' <summary>Runs the steps on this thread while answering message boxes and password prompts.</summary>
    Public Sub Watch(ByVal steps As Action)
        watcher.Start()
        steps()
        watcher.Stop()
    End Sub

    ''' <summary>Calls a form's private event handler, for code that runs behind a gate the form's Load closes.</summary>
    Public Shared Sub Handle(ByVal form As Object, ByVal handler As String)
        form.GetType().GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, New Object() {form, EventArgs.Empty})
    End Sub

    Private Sub watcher_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles watcher.Tick
        For Each open As Form In Application.OpenForms.Cast(Of Form).ToList()
            If open.GetType().Name = "MessageBoxForm" AndAlso open.Visible Then
                Messages.Add(CStr(open.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(open)))
                If Echo Then Console.WriteLine("message: " & Messages.Last())
                open.DialogResult = Answer
            ElseIf open.Text = "Password" AndAlso open.Visible Then
                Find(Of TextBox)(open, "txtPassword").Text = Password
                Find(Of TextBox)(open, "txtConfirm").Text = Password
                open.DialogResult = DialogResult.OK
            ElseIf open.GetType().Name = "DialogForm" AndAlso open.Visible AndAlso FileName IsNot Nothing Then
                open.Controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = FileName
                open.Controls.OfType(Of Button).First(Function(b) b.Text = "Save" OrElse b.Text = "Open").PerformClick()
            ElseIf Handlers.ContainsKey(open.GetType().Name) AndAlso open.Visible Then
                Handlers(open.GetType().Name)(open)
            End If
        Next
    End Sub
End Class
