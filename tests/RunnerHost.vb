''' <summary>
''' Tests.exe starts the runner's window as "Selroro Desktop.exe" starts it, with this process's
''' arguments, which the window reads from the command line. Messages are answered, the Open dialog
''' is given OPEN_FILE, and each viewer is closed once it shows its report; each is printed as it
''' comes, then "ended" once the runner returns.
''' </summary>
Module RunnerHost
    <STAThread>
    Sub Main()
        Dim ui As New Ui With {.FileName = Environment.GetEnvironmentVariable("OPEN_FILE"), .Echo = True}
        Dim shown As New List(Of String), read As Action(Of Form) = ObroVanTests.ReadViewer(shown)
        ui.Handlers("ViewerForm") = Sub(viewer)
                                        read(viewer)
                                        If shown.Count > 0 Then Console.WriteLine("viewer: " & shown(0).Split({Environment.NewLine}, StringSplitOptions.None)(0))
                                        shown.Clear()
                                    End Sub
        ui.Watch(AddressOf ObroVan.Main.Main)
        Console.WriteLine("ended")
    End Sub
End Module
