Imports Selroro.Common

''' <summary>
''' Solutions for tests, as the designer builds them: actions with their option objects,
''' parameters, one settings record and per-database logins.
''' </summary>
Public Class Sample
    Public Actions() As actionList
    ''' <summary>
    ''' The array fields default to one element each: no parameter, no login, and a settings record
    ''' whose flags are all off. This lets a solution be written without setting them, and tests
    ''' replace or change them.
    ''' </summary>
    Public Parameters() As parameterList = {Nothing}
    Public Settings() As settingsList = {New settingsList(False, False, False, False, False, "")}
    Public Logins() As MultiDbAuthentication = {Nothing}

    ''' <summary>
    ''' Fills every option object with defaults so that a written solution holds a full action. The
    ''' name "Action " &amp; id is what viewer titles and log lines show.
    ''' </summary>
    Public Shared Function Action(ByVal id As Integer, ByVal fileName As String, ByVal actionName As String) As actionList
        Return New actionList(id, "Action " & id, fileName, "Crystal Report", True, False, "", "", "", "", False, False, actionName, _
            New viewerOptionList(True, True, True, True, True, True, True, True, True, True, 1, True, True, True, True, False, False, 0), _
            New emailOptionList("", "", "", "", "", "", "", "", 25, False, "", "", "", False, "", True, False), _
            New saveOptionList("", "", "", "", True), New printOptionList("", "Portrait", True), False, "", "")
    End Function

    Public Sub New(ByVal ParamArray actions() As actionList)
        Me.Actions = actions
    End Sub

    Public Function Write(ByVal fileName As String) As String
        fileIO.writeSolutionV1(Actions, Parameters, Settings, Logins, fileName)
        Return fileName
    End Function

    Public Shared Function Read(ByVal fileName As String) As Sample
        Dim solution As New Sample()
        fileIO.readSolution(fileName, solution.Actions, solution.Parameters, solution.Settings, solution.Logins)
        Return solution
    End Function

    ''' <summary>
    ''' A GUID in "N" form gives a unique name of 32 hex digits in the temp folder. An empty
    ''' extension gives a bare name, which the tests use for a folder.
    ''' </summary>
    Public Shared Function TempFile(ByVal extension As String) As String
        Return IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N") & extension)
    End Function
End Class
