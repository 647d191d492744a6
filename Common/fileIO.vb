Imports System.IO
Imports System.Reflection
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Text
Imports System.Xml.Serialization

''' <summary>
''' The solution's whole content as written to a .rrd file.
''' </summary>
Public Class solutionFile
    Public Actions As actionList()
    Public Parameters As parameterList()
    Public Settings As settingsList()
    Public Logins As MultiDbAuthentication()
End Class

''' <summary>
''' Solution files, the %...% variables, the debug dump, deep copies and the export formats
''' configuration.
''' A solution file is a header line, "Selroro Solution V1", followed by the solution as XML. An
''' encrypted solution's header ends in " Encrypted" (key from the licensed company), a
''' password-protected one's in " Password" (key from the password); the XML then follows as
''' base64 text of the encrypted bytes.
''' </summary>
Public Module fileIO

    Private Const Header As String = "Selroro Solution V1"

    ''' <summary>
    ''' The tokens of documents, all replaced with the value given on the command line.
    ''' </summary>
    Private ReadOnly DocumentTokens As String() = { _
        "%ID%", "%BASE_ID%", "%LOT_ID%", "%SPLIT_ID%", "%SUB_ID%", "%NAME%", "%BILL_TO_NAME%", "%BUYER%", _
        "%COMMODITY_CODE%", "%PRODUCT_CODE%", "%CONTACT_EMAIL%", "%CONTACT_FIRST_NAME%", "%CONTACT_INITIAL%", _
        "%CONTACT_LAST_NAME%", "%CUSTOMER_ID%", "%CUSTOMER_PO_REF%", "%DEPARTMENT_ID%", "%DRAWING_FILE%", _
        "%DRAWING_ID%", "%DRAWING_REV_NO%", "%EC_ID%", "%EMPLOYEE_ID%", "%IBT_ID%", "%INDIRECT_CODE%", _
        "%INVOICE_ID%", "%NEW_CUST_ORDER_ID%", "%ORG_CUST_ORDER_ID%", "%OPERATION_SEQ_NO%", "%ORDER_ID%", _
        "%PACKLIST_ID%", "%PART_ID%", "%QUOTE_ID%", "%RECEIVER_ID%", "%RESOURCE_ID%", "%RMA_ID%", _
        "%SALESREP_ID%", "%SHIPPER_ID%", "%TRANSACTION_DATE%", "%TRANSACTION_ID%", "%VENDOR_ID%", _
        "%WORKORDER_BASE_ID%", "%WORKORDER_LOT_ID%", "%WORKORDER_SPLIT_ID%", "%WORKORDER_SUB_ID%"}

    Public Sub writeSolutionV1(ByVal actions() As actionList, ByVal parameters() As parameterList, ByVal settings() As settingsList, _
                               ByVal logins() As MultiDbAuthentication, ByVal fileName As String)
        Dim xml As New StringWriter
        Dim content As New solutionFile With {.Actions = actions, .Parameters = parameters, .Settings = settings, .Logins = logins}
        Call New XmlSerializer(GetType(solutionFile)).Serialize(xml, content)
        Dim kind As String = "", code As String = Nothing
        If settings(0) IsNot Nothing AndAlso settings(0).Password <> "" Then
            kind = " Password"
            code = settings(0).Password
        ElseIf settings(0) IsNot Nothing AndAlso settings(0).Encrypted Then
            kind = " Encrypted"
            code = licenseFunctions.getLicensedCompany()
        End If
        Dim text As String = xml.ToString()
        If code IsNot Nothing Then text = Convert.ToBase64String(Crypt.Transform(Encoding.UTF8.GetBytes(text), code, True))
        File.WriteAllText(fileName, Header & kind & vbCrLf & text)
    End Sub

    ''' <summary>
    ''' Reads a solution into the four lists. A wrong password raises the decryption's
    ''' CryptographicException.
    ''' </summary>
    Public Sub readSolution(ByVal fileName As String, ByRef actions() As actionList, ByRef parameters() As parameterList, _
                            ByRef settings() As settingsList, ByRef logins() As MultiDbAuthentication)
        Dim lines As String() = File.ReadAllText(fileName).Split(New String() {vbCrLf}, 2, StringSplitOptions.None)
        If Not lines(0).StartsWith(Header) Then Throw New InvalidDataException(fileName & " is not a solution file.")
        Dim xml As String = lines(1)
        Dim code As String = Nothing
        If lines(0) = Header & " Password" Then
            code = Crypt.GetPassword(False)
        ElseIf lines(0) = Header & " Encrypted" Then
            code = licenseFunctions.getLicensedCompany()
        End If
        If code IsNot Nothing Then xml = Encoding.UTF8.GetString(Crypt.Transform(Convert.FromBase64String(xml), code, False))
        Dim content As solutionFile = CType(New XmlSerializer(GetType(solutionFile)).Deserialize(New StringReader(xml)), solutionFile)
        actions = content.Actions
        parameters = content.Parameters
        settings = content.Settings
        logins = content.Logins
    End Sub

    ''' <summary>
    ''' Replaces the variables in every text of the actions and their option objects.
    ''' </summary>
    Public Sub replaceVariables(ByVal actions() As actionList, ByVal value As String)
        For Each action As actionList In actions
            If action IsNot Nothing Then
                For Each item As Object In New Object() {action, action.ViewerOptions, action.EmailOptions, action.SaveOptions, action.PrintOptions}
                    If item IsNot Nothing Then
                        For Each prop As PropertyInfo In item.GetType().GetProperties()
                            If prop.PropertyType Is GetType(String) AndAlso prop.GetValue(item, Nothing) IsNot Nothing Then
                                prop.SetValue(item, replaceTokens(CStr(prop.GetValue(item, Nothing)), value), Nothing)
                            End If
                        Next
                    End If
                Next
            End If
        Next
    End Sub

    Public Sub replaceVariables_Parameters(ByVal parameters() As parameterList, ByVal value As String)
        For Each parameter As parameterList In parameters
            If parameter IsNot Nothing AndAlso parameter.Value IsNot Nothing Then
                parameter.Value = replaceTokens(parameter.Value, value)
            End If
        Next
    End Sub

    Private Function replaceTokens(ByVal text As String, ByVal value As String) As String
        Dim now As DateTime = DateTime.Now
        ' The date alone is allowed in file names, so it carries no slashes.
        text = text.Replace("%CURRENT_DATE_TIME%", now.ToString()) _
                   .Replace("%CURRENT_DATE%", now.ToString("yyyy-MM-dd")) _
                   .Replace("%CURRENT_TIME%", now.ToLongTimeString()) _
                   .Replace("%CURRENT_DAY_NUMBER_LEADING_ZERO%", now.ToString("dd")) _
                   .Replace("%CURRENT_DAY_NUMBER%", now.Day.ToString()) _
                   .Replace("%CURRENT_DAY_OF_WEEK%", now.DayOfWeek.ToString()) _
                   .Replace("%CURRENT_HOUR%", now.ToString("HH")) _
                   .Replace("%CURRENT_MINUTE%", now.ToString("mm")) _
                   .Replace("%CURRENT_SECOND%", now.ToString("ss")) _
                   .Replace("%CURRENT_MONTH_NAME%", now.ToString("MMMM")) _
                   .Replace("%CURRENT_MONTH_NUMBER_LEADING_ZERO%", now.ToString("MM")) _
                   .Replace("%CURRENT_MONTH_NUMBER%", now.Month.ToString()) _
                   .Replace("%CURRENT_YEAR%", now.Year.ToString()) _
                   .Replace("%COMPUTER_NAME%", Environment.MachineName) _
                   .Replace("%USER_NAME%", systemFunctions.GetUserName())
        For Each token As String In DocumentTokens
            text = text.Replace(token, value)
        Next
        Return text
    End Function

    ''' <summary>
    ''' Writes every property of every action, its option objects and every parameter, a line each.
    ''' </summary>
    Public Sub writeDebugUnload(ByVal actions() As actionList, ByVal parameters() As parameterList, ByVal fileName As String)
        Dim dump As New StringBuilder
        For Each item As Object In actions.Cast(Of Object).Concat(parameters)
            If item IsNot Nothing Then
                dump.AppendLine(item.GetType().Name)
                For Each prop As PropertyInfo In item.GetType().GetProperties()
                    Dim propValue As Object = prop.GetValue(item, Nothing)
                    If propValue IsNot Nothing AndAlso prop.PropertyType.Namespace = GetType(actionList).Namespace Then
                        For Each optionProp As PropertyInfo In prop.PropertyType.GetProperties()
                            dump.AppendLine("    " & prop.Name & "." & optionProp.Name & " = " & CStr(optionProp.GetValue(propValue, Nothing)))
                        Next
                    Else
                        dump.AppendLine("    " & prop.Name & " = " & CStr(propValue))
                    End If
                Next
            End If
        Next
        File.WriteAllText(fileName, dump.ToString())
    End Sub

    Public Function DeepCopy(ByVal obj As Object) As Object
        Dim stream As New MemoryStream
        Dim formatter As New BinaryFormatter
        formatter.Serialize(stream, obj)
        stream.Position = 0
        Return formatter.Deserialize(stream)
    End Function

    ''' <summary>
    ''' A value of Formats.ini beside the program ("[section]" headings, "key=value" lines), or the
    ''' default when the file or key is absent.
    ''' </summary>
    Public Function readFormatsConfigFile(ByVal section As String, ByVal key As String, ByVal defaultValue As String) As String
        Dim configFile As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Formats.ini")
        If Not File.Exists(configFile) Then Return defaultValue
        Dim currentSection As String = ""
        For Each line As String In File.ReadAllLines(configFile)
            line = line.Trim()
            If line.StartsWith("[") Then
                currentSection = line.Trim("["c, "]"c)
            ElseIf currentSection = section AndAlso line.StartsWith(key & "=") Then
                Return line.Substring(key.Length + 1)
            End If
        Next
        Return defaultValue
    End Function

End Module
