Imports System.Windows.Forms

''' <summary>
''' Registry reads and writes, the Windows user name, and full-screen placement of a form, each a
''' standalone call with no shared state.
''' </summary>
Public Module systemFunctions

    ''' <summary>
    ''' The current user's value, else the local machine's, else "".
    ''' </summary>
    Public Function RegValue(ByVal path As String, ByVal name As String) As String
        ' The current user hive is tried first, so a per-user value overrides a machine-wide one.
        For Each hive As RegistryKey In New RegistryKey() {Registry.CurrentUser, Registry.LocalMachine}
            Using key As RegistryKey = hive.OpenSubKey(path)
                If key IsNot Nothing AndAlso key.GetValue(name) IsNot Nothing Then
                    Return key.GetValue(name).ToString()
                End If
            End Using
        Next
        ' Missing in both hives gives an empty string, not Nothing.
        Return ""
    End Function

    Public Function WriteToRegistry(ByVal hive As RegistryHive, ByVal path As String, ByVal name As String, ByVal value As Object) As Boolean
        Try
            ' CreateSubKey opens or creates the path; any failure lands in the catch and returns
            ' False.
            Using key As RegistryKey = RegistryKey.OpenBaseKey(hive, RegistryView.Default).CreateSubKey(path)
                key.SetValue(name, value)
            End Using
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function GetUserName() As String
        Return Environment.UserName
    End Function

    ''' <summary>
    ''' Spreads the window over the whole screen it is on and keeps it on top.
    ''' </summary>
    Public Sub SetWinFullScreen(ByVal hWnd As IntPtr)
        Dim window As Control = Control.FromHandle(hWnd)
        If window Is Nothing Then Exit Sub
        window.Bounds = Screen.FromControl(window).Bounds
        ' The handle must belong to a Form, or this cast throws.
        CType(window, Form).TopMost = True
    End Sub

End Module
