Imports System.Security.Cryptography
Imports Selroro.Common

''' <summary>C1: solution files, and C2: the variables filled in before a run.</summary>
Public Class SolutionFileTests

    ''' <summary>
    ''' Sets one non-default value in each option object, a parameter and a setting, writes the
    ''' solution and reads it back. The single Nothing login must come back as one Nothing entry.
    ''' </summary>
    <Fact>
    Public Sub PlainSolutionKeepsEveryValueAndAnEmptyList()
        Dim action As actionList = Sample.Action(0, "/r/sales.rpt", "E-mail")
        action.DatabaseMulti = True
        action.EmailOptions.Recipients = "a@example.test"
        action.EmailOptions.SMTPPort = 2525
        action.SaveOptions.SaveSupressIfNoRecords = False
        action.PrintOptions.PrintOrientation = "Landscape"
        action.ViewerOptions.DefaultZoomLevel = 150
        Dim solution As New Sample(action)
        solution.Parameters = {New parameterList(0, "Region", "Which region?", "1", True, "a:b")}
        solution.Settings(0).workspaceModeSmallIcons = True
        ' A fresh temp file for each test keeps tests from reading each other's solutions.
        Dim back As Sample = Sample.Read(solution.Write(Sample.TempFile(".rrd")))

        Assert.Equal("a@example.test", back.Actions(0).EmailOptions.Recipients)
        Assert.Equal(2525, back.Actions(0).EmailOptions.SMTPPort)
        Assert.False(back.Actions(0).SaveOptions.SaveSupressIfNoRecords)
        Assert.Equal("Landscape", back.Actions(0).PrintOptions.PrintOrientation)
        Assert.Equal(150, back.Actions(0).ViewerOptions.DefaultZoomLevel)
        Assert.True(back.Actions(0).DatabaseMulti)
        Assert.Equal("a:b", back.Parameters(0).Value)
        Assert.True(back.Parameters(0).ParameterMultiple)
        Assert.True(back.Settings(0).workspaceModeSmallIcons)
        Assert.Single(back.Logins)
        Assert.Null(back.Logins(0))
    End Sub

    <Fact>
    Public Sub EncryptedSolutionIsUnreadableOnDiskAndReadsBack()
        ' With Encrypted set, the report name must not appear anywhere in the file's text, yet
        ' reading the file still restores it.
        Dim solution As New Sample(Sample.Action(0, "/r/secret-name.rpt", "Save"))
        solution.Settings(0).Encrypted = True
        Dim fileName As String = solution.Write(Sample.TempFile(".rrd"))
        Assert.DoesNotContain("secret-name", IO.File.ReadAllText(fileName))
        Assert.Equal("/r/secret-name.rpt", Sample.Read(fileName).Actions(0).FileName)
    End Sub

    <Fact>
    Public Sub PasswordSolutionNeedsItsPassword()
        Dim solution As New Sample(Sample.Action(0, "/r/secret-name.rpt", "Save"))
        solution.Settings(0).Password = "s3cret"
        Dim fileName As String = solution.Write(Sample.TempFile(".rrd"))
        Assert.DoesNotContain("secret-name", IO.File.ReadAllText(fileName))

        ' Reading a password-protected file opens the password prompt, which Watch fills in on its
        ' timer. The right password restores both the actions and the password setting.
        Dim right As New Ui With {.Password = "s3cret"}, back As Sample = Nothing
        right.Watch(Sub() back = Sample.Read(fileName))
        Assert.Equal("/r/secret-name.rpt", back.Actions(0).FileName)
        Assert.Equal("s3cret", back.Settings(0).Password)

        ' With a wrong password, decryption fails on its padding, so the read raises a
        ' CryptographicException rather than returning wrong data.
        Dim wrong As New Ui With {.Password = "guess"}, raised As Exception = Nothing
        wrong.Watch(Sub() raised = Record.Exception(Sub() Sample.Read(fileName)))
        Assert.IsAssignableFrom(Of CryptographicException)(raised)
        Assert.Equal("Padding is invalid and cannot be removed.", raised.Message)
    End Sub

    ''' <summary>
    ''' Traced with id C42: %CUSTOMER_ID%, %ORDER_ID% and %WORKORDER_BASE_ID% all become C42, and
    ''' the leading-zero month gives two digits. The user and computer names come from Environment,
    ''' and the lone % in "100%" is left alone. Nothing entries in both arrays raise no error.
    ''' </summary>
    <Fact>
    Public Sub VariablesAreFilledInActionsOptionsAndParameters()
        Dim action As actionList = Sample.Action(0, "/r/%CUSTOMER_ID%.rpt", "Save")
        action.SaveOptions.FileName = "Order %ORDER_ID% %CURRENT_YEAR%-%CURRENT_MONTH_NUMBER_LEADING_ZERO%.pdf"
        action.EmailOptions.Subject = "For %USER_NAME% on %COMPUTER_NAME%, 100% done"
        Dim parameters() As parameterList = {New parameterList(0, "Order", "", "0", False, "%ORDER_ID%,%WORKORDER_BASE_ID%"), Nothing}

        fileIO.replaceVariables({action, Nothing}, "C42")
        fileIO.replaceVariables_Parameters(parameters, "C42")

        Assert.Equal("/r/C42.rpt", action.FileName)
        Assert.Equal("Order C42 " & Now.Year & "-" & Now.ToString("MM") & ".pdf", action.SaveOptions.FileName)
        Assert.Equal("For " & Environment.UserName & " on " & Environment.MachineName & ", 100% done", action.EmailOptions.Subject)
        Assert.Equal("C42,C42", parameters(0).Value)
    End Sub
End Class
