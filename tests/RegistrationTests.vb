Imports Registration
Imports Selroro.Common

''' <summary>
''' R1 and the licence rules it rests on. The run keeps the registry in a folder of its own
''' (HOME and MONO_REGISTRY_PATH in the README's test command).
''' </summary>
<Collection("registry")>
Public Class RegistrationTests
    Implements IDisposable

    ''' <summary>
    ''' This key holds the registration values in both CurrentUser and LocalMachine. All tests here
    ''' share it, which is why the class sits in the "registry" collection, where xUnit doesn't run
    ''' tests in parallel with each other.
    ''' </summary>
    Private Const Path As String = "SOFTWARE\GarroZa\Logicity\"

    ''' <summary>
    ''' Runs after each test and deletes the whole SOFTWARE\GarroZa key from both hives. The False
    ''' argument lets the delete pass when the key was never written.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Registry.CurrentUser.DeleteSubKeyTree("SOFTWARE\GarroZa", False)
        Registry.LocalMachine.DeleteSubKeyTree("SOFTWARE\GarroZa", False)
    End Sub

    ''' <summary>
    ''' With nothing stored, the form offers the free edition with the company and serial boxes
    ''' disabled. OK thanks the user, yet no serial number is stored.
    ''' </summary>
    <Fact>
    Public Sub FreeEditionIsChosenAndOkThanksAndExits()
        Dim form As New RegistrationForm, ui As New Ui
        Dim shownEdition As String = "", namesEnabled As Boolean = True
        ui.Run(form, Sub()
                         shownEdition = Ui.Find(Of ComboBox)(form, "cmbVersion").Text
                         namesEnabled = Ui.Find(Of TextBox)(form, "txtCompanyName").Enabled Or Ui.Find(Of TextBox)(form, "txtSerialNumber").Enabled
                         Ui.Find(Of Button)(form, "bttnOk").PerformClick()
                     End Sub)
        Assert.Equal("Logicity (Free Version)", shownEdition)
        Assert.False(namesEnabled)
        Assert.Equal({"Thank you.  Your software is now registered."}, ui.Messages)
        Assert.Equal("", systemFunctions.RegValue(Path, "SerialNumber"))
    End Sub

    ''' <summary>
    ''' A paid edition with a serial that doesn't validate keeps the tick hidden. OK then shows the
    ''' invalid-licence message, leaves the form open and stores nothing.
    ''' </summary>
    <Fact>
    Public Sub PaidEditionIsRefusedWithoutTickAndTheWindowStays()
        Dim form As New RegistrationForm, ui As New Ui
        Dim ticked As Boolean = True, stillOpen As Boolean = False
        ui.Run(form, Sub()
                         Ui.Find(Of ComboBox)(form, "cmbVersion").SelectedIndex = 1
                         Ui.Find(Of TextBox)(form, "txtCompanyName").Text = "Acme"
                         Ui.Find(Of TextBox)(form, "txtSerialNumber").Text = "1234-5678"
                         ticked = Ui.Find(Of PictureBox)(form, "pictValidated").Visible
                         Ui.Find(Of Button)(form, "bttnOk").PerformClick()
                         stillOpen = form.Visible
                     End Sub)
        Assert.False(ticked)
        Assert.True(stillOpen)
        Assert.StartsWith("Invalid license code detected.", Assert.Single(ui.Messages))
        Assert.Equal("", systemFunctions.RegValue(Path, "SerialNumber"))
    End Sub

    ''' <summary>
    ''' Values written to CurrentUser are expected in the form's three boxes when it opens.
    ''' </summary>
    <Fact>
    Public Sub StoredRegistrationIsShown()
        systemFunctions.WriteToRegistry(RegistryHive.CurrentUser, Path, "LogicityVersion", "Logicity Professional Version 1.8")
        systemFunctions.WriteToRegistry(RegistryHive.CurrentUser, Path, "CompanyName", "Acme")
        systemFunctions.WriteToRegistry(RegistryHive.CurrentUser, Path, "SerialNumber", "1234")
        Dim form As New RegistrationForm, shown As String = ""
        Call New Ui().Run(form, Sub() shown = Ui.Find(Of ComboBox)(form, "cmbVersion").Text & "|" & _
                              Ui.Find(Of TextBox)(form, "txtCompanyName").Text & "|" & Ui.Find(Of TextBox)(form, "txtSerialNumber").Text)
        Assert.Equal("Logicity Professional Version 1.8|Acme|1234", shown)
    End Sub

    ''' <summary>
    ''' The licence check starts at the free edition and stays there after a paid edition, company
    ''' and serial are stored in LocalMachine, because the serial doesn't validate. The company then
    ''' reads as empty.
    ''' </summary>
    <Fact>
    Public Sub StoredPaidEditionIsRefusedSoTheFreeEditionRuns()
        Assert.Equal("Selroro (Free Version)", licenseFunctions.getLicensedVersion())
        systemFunctions.WriteToRegistry(RegistryHive.LocalMachine, Path, "LogicityVersion", "Selroro Professional Version 1.8")
        systemFunctions.WriteToRegistry(RegistryHive.LocalMachine, Path, "CompanyName", "Acme")
        systemFunctions.WriteToRegistry(RegistryHive.LocalMachine, Path, "SerialNumber", "1234")
        Assert.Equal("Selroro (Free Version)", licenseFunctions.getLicensedVersion())
        Assert.Equal("", licenseFunctions.getLicensedCompany())
    End Sub

    ''' <summary>
    ''' Traces the read order: with nothing stored the result is "", a LocalMachine value alone
    ''' gives "machine", and once CurrentUser also holds a value it wins with "user".
    ''' </summary>
    <Fact>
    Public Sub RegistryReadFallsBackFromCurrentUserToLocalMachine()
        Assert.Equal("", systemFunctions.RegValue(Path, "DefaultSMTPServer"))
        Assert.True(systemFunctions.WriteToRegistry(RegistryHive.LocalMachine, Path, "DefaultSMTPServer", "machine"))
        Assert.Equal("machine", systemFunctions.RegValue(Path, "DefaultSMTPServer"))
        systemFunctions.WriteToRegistry(RegistryHive.CurrentUser, Path, "DefaultSMTPServer", "user")
        Assert.Equal("user", systemFunctions.RegValue(Path, "DefaultSMTPServer"))
    End Sub
End Class
