' Starts the program either as a windowless export or as a window showing a progress form.
' "--quiet", followed by a template path and an optional output path, runs ObroVan_Console, but
' only when the template ends with "rrd". Without "--quiet", the progress form is shown modally.
Imports System.Runtime.InteropServices
Public Class Main
    <STAThread()> _
    Public Shared Sub Main()

        Dim template As String = ""
        Dim outputFile As String = ""
        Dim quiet As Boolean = False


        ' Index 0 holds the executable path and is skipped. The arguments taken as template or
        ' output are still matched as options later.
        For i = 1 To Environment.GetCommandLineArgs().GetUpperBound(0)

            Select Case Environment.GetCommandLineArgs()(i).ToLower
                Case "--quiet"
                    quiet = True
                    ' With no argument after --quiet the template stays empty, and nothing runs.
                    If Environment.GetCommandLineArgs.GetUpperBound(0) > i Then
                        template = Environment.GetCommandLineArgs()(i + 1)
                    End If
                    ' An output path is read only when an argument follows the template.
                    If Environment.GetCommandLineArgs.GetUpperBound(0) > i + 1 Then
                        outputFile = Environment.GetCommandLineArgs()(i + 2)
                    End If
            End Select
        Next

        If quiet Then
            ' A quiet run whose template does not end in "rrd", including an empty template, exits
            ' without doing anything.
            If template.EndsWith("rrd") Then
                Dim quietRun As New ObroVan_Console
                quietRun.Execute(template, outputFile)
            End If

        Else

            Dim progress As New ProgressForm
            progress.ShowDialog()
        End If



    End Sub
End Class
