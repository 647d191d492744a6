' The licence functions. validateLicense is a stand-in: the maker's serial-number check cannot be
' had, so it refuses every licence and getLicensedVersion gives the free edition on every machine.
Public Module licenseFunctions

    Private Const RegistryPath As String = "SOFTWARE\GarroZa\Logicity\"

    ''' <summary>
    ''' The stored edition when its company and serial number pass validateLicense, else the free
    ''' edition.
    ''' </summary>
    Public Function getLicensedVersion() As String
        Dim version As String = systemFunctions.RegValue(RegistryPath, "LogicityVersion")
        If validateLicense(systemFunctions.RegValue(RegistryPath, "SerialNumber"), systemFunctions.RegValue(RegistryPath, "CompanyName"), version) Then
            Return version
        End If
        Return "Selroro (Free Version)"
    End Function

    ''' <summary>
    ''' The company of a valid licence, else "".
    ''' </summary>
    Public Function getLicensedCompany() As String
        If getLicensedVersion() = "Selroro (Free Version)" Then Return ""
        Return systemFunctions.RegValue(RegistryPath, "CompanyName")
    End Function

    ''' <summary>
    ''' Stand-in for the maker's serial-number check: it always refuses.
    ''' </summary>
    Public Function validateLicense(ByVal serialNumber As String, ByVal companyName As String, ByVal version As String) As Boolean
        Return False
    End Function

End Module
