' Lets the user pick an edition and enter a company name and serial number, prefilling them from
' stored registry values on load. Editing any field re-runs license validation and shows or hides
' a validation picture. OK validates once more, writes the three values under both the
' current-user and local-machine hives, then reads the serial back to confirm before exiting.
' Choosing the free edition disables the fields, and OK then exits without validating or writing
' anything.
Imports Selroro.Common

Public Class RegistrationForm

    Private Sub bttnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnCancel.Click
        End
    End Sub

    Private Sub RegistrationForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Moving the index to 0 raises SelectedIndexChanged, so the fields are enabled or disabled
        ' before any stored values are applied.
        cmbVersion.SelectedIndex = 0

        Dim regVersion, regCompany, regSN As String

        regVersion = systemFunctions.RegValue("SOFTWARE\GarroZa\Logicity\", "LogicityVersion")
        regCompany = systemFunctions.RegValue("SOFTWARE\GarroZa\Logicity\", "CompanyName")
        regSN = systemFunctions.RegValue("SOFTWARE\GarroZa\Logicity\", "SerialNumber")

        ' Only the stored version decides whether the stored company and serial are shown; an
        ' empty version falls back to the free edition even if the other two values exist.
        If regVersion <> "" Then
            cmbVersion.Text = regVersion
            txtCompanyName.Text = regCompany
            txtSerialNumber.Text = regSN
        Else
            cmbVersion.Text = "Logicity (Free Version)"
        End If

    End Sub

    Private Sub bttnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnOk.Click
        If cmbVersion.Text <> "Logicity (Free Version)" Then
            ' And does not short-circuit, so validateLicense runs even for an empty serial, and an
            ' empty serial is rejected whatever it returns.
            If licenseFunctions.validateLicense(txtSerialNumber.Text, txtCompanyName.Text, cmbVersion.Text) = True And txtSerialNumber.Text <> "" Then
                ' Each call's result replaces the last one in writeOK; success is judged below by
                ' reading the serial back instead.
                Dim writeOK As Boolean = systemFunctions.WriteToRegistry(Microsoft.Win32.RegistryHive.CurrentUser, "SOFTWARE\GarroZa\Logicity\", "LogicityVersion", cmbVersion.Text)
                writeOK = systemFunctions.WriteToRegistry(Microsoft.Win32.RegistryHive.CurrentUser, "SOFTWARE\GarroZa\Logicity\", "CompanyName", txtCompanyName.Text)
                writeOK = systemFunctions.WriteToRegistry(Microsoft.Win32.RegistryHive.CurrentUser, "SOFTWARE\GarroZa\Logicity\", "SerialNumber", txtSerialNumber.Text)
                writeOK = systemFunctions.WriteToRegistry(Microsoft.Win32.RegistryHive.LocalMachine, "SOFTWARE\GarroZa\Logicity\", "LogicityVersion", cmbVersion.Text)
                writeOK = systemFunctions.WriteToRegistry(Microsoft.Win32.RegistryHive.LocalMachine, "SOFTWARE\GarroZa\Logicity\", "CompanyName", txtCompanyName.Text)
                writeOK = systemFunctions.WriteToRegistry(Microsoft.Win32.RegistryHive.LocalMachine, "SOFTWARE\GarroZa\Logicity\", "SerialNumber", txtSerialNumber.Text)

                Dim regSerialNumber As String

                regSerialNumber = systemFunctions.RegValue("SOFTWARE\GarroZa\Logicity\", "SerialNumber")
                ' A non-empty serial on read-back counts as success; otherwise the form stays open
                ' so the user can retry.
                If regSerialNumber <> "" Then
                    Call MsgBox("Thank you.  Your software is now registered.")
                    Call Application.Exit()
                Else
                    Call MsgBox("Error writing registration information to the registry.  Please ensure the currently logged in user has permissions to do so.")
                End If

            Else
                Call MsgBox("Invalid license code detected.  Please double check you have selected the correct version of Logicity, typed your company name exactly as it was specified in your licensing document and you have correctly entered your serial number.")
                Exit Sub
            End If
        Else
            ' The free edition skips validation and the registry writes entirely.
            Call MsgBox("Thank you.  Your software is now registered.")
            Call Application.Exit()
        End If
    End Sub

    Private Sub cmbVersion_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbVersion.SelectedIndexChanged
        ' In free mode pictValidated keeps whatever visibility it last had, since only the paid
        ' branch sets it.
        If cmbVersion.Text <> "Logicity (Free Version)" Then
            txtCompanyName.Enabled = True
            txtSerialNumber.Enabled = True
            If licenseFunctions.validateLicense(txtSerialNumber.Text, txtCompanyName.Text, cmbVersion.Text) = True And txtSerialNumber.Text <> "" Then
                pictValidated.Visible = True
            Else
                pictValidated.Visible = False
            End If
        Else
            txtCompanyName.Enabled = False
            txtSerialNumber.Enabled = False
        End If

    End Sub

    Private Sub txtSerialNumber_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSerialNumber.TextChanged
        ' The same check runs on every serial edit, so the picture follows each keystroke.
        If licenseFunctions.validateLicense(txtSerialNumber.Text, txtCompanyName.Text, cmbVersion.Text) = True And txtSerialNumber.Text <> "" Then
            pictValidated.Visible = True
        Else
            pictValidated.Visible = False
        End If
    End Sub

    Private Sub txtCompanyName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCompanyName.TextChanged
        ' Company name takes part in validation too, so changing it can hide a picture the serial
        ' had shown.
        If licenseFunctions.validateLicense(txtSerialNumber.Text, txtCompanyName.Text, cmbVersion.Text) = True And txtSerialNumber.Text <> "" Then
            pictValidated.Visible = True
        Else
            pictValidated.Visible = False
        End If
    End Sub
End Class
