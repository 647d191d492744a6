Imports System.Security.Cryptography
Imports Selroro.Common

''' <summary>B1: BellaRo encrypts a report file with the key from the encryption code.</summary>
Public Class BellaRoTests

    <Fact>
    Public Sub FreeEditionIsToldAndTheWindowCloses()
        ' closed turns True when FormClosed fires, and the callback given to Run stores its
        ' negation, so openAfterLoad False means the window had already closed by the time Run
        ' called back.
        Dim form As New BellaRo.MainForm, ui As New Ui, closed As Boolean = False, openAfterLoad As Boolean = True
        AddHandler form.FormClosed, Sub() closed = True
        ui.Run(form, Sub() openAfterLoad = Not closed)
        Assert.False(openAfterLoad)
        ' Assert.Single also fails if the free edition showed more than one message.
        Assert.StartsWith("Encrypting report files requires Selroro Pro or greater.", Assert.Single(ui.Messages))
    End Sub

    <Fact>
    Public Sub OkEncryptsTheReportWithTheCodesKey()
        Dim report As String = Sample.TempFile(".rpt"), encrypted As String = Sample.TempFile(".ert")
        IO.File.WriteAllText(report, "TITLE Sales" & vbLf & "ROW a;b")
        Dim form As New BellaRo.MainForm, ui As New Ui
        Ui.Find(Of TextBox)(form, "txtEncryptString").Text = "Acme Ltd"
        Ui.Find(Of TextBox)(form, "txtInputFile").Text = report
        Ui.Find(Of TextBox)(form, "txtOutputFile").Text = encrypted
        ' The messages shown while bttnOk_Click runs are what the next assert reads from
        ' ui.Messages.
        ui.Watch(Sub() Ui.Handle(form, "bttnOk_Click"))

        Assert.Equal({"Encrypted Report file created at " & encrypted & "."}, ui.Messages)
        Dim cipher As Byte() = IO.File.ReadAllBytes(encrypted)
        Assert.NotEqual(IO.File.ReadAllBytes(report), cipher)
        ' A fresh RijndaelManaged, with its default CBC mode and PKCS7 padding, decrypts with a
        ' key and IV both made from the code text, so getting the report's bytes back shows the
        ' file was encrypted with that pair.
        Dim plain As Byte() = New RijndaelManaged().CreateDecryptor(Crypt.CreateKey("Acme Ltd"), Crypt.CreateIV("Acme Ltd")).TransformFinalBlock(cipher, 0, cipher.Length)
        Assert.Equal(IO.File.ReadAllBytes(report), plain)
    End Sub

    <Fact>
    Public Sub DecryptFileUsesTheLicensedCompanysKey()
        Dim report As String = Sample.TempFile(".rpt"), encrypted As String = Sample.TempFile(".ert")
        IO.File.WriteAllText(report, "TITLE Sales")
        Dim key As String = licenseFunctions.getLicensedCompany()
        Dim plain As Byte() = IO.File.ReadAllBytes(report)
        ' The cipher file is built the same way but from the licensed company's name, so
        ' DecryptFile must take its key from the licence rather than from a typed code.
        IO.File.WriteAllBytes(encrypted, New RijndaelManaged().CreateEncryptor(Crypt.CreateKey(key), Crypt.CreateIV(key)).TransformFinalBlock(plain, 0, plain.Length))

        Dim decrypted As String = Crypt.DecryptFile(encrypted)
        ' GetTempPath ends with a separator and GetDirectoryName does not, hence the appended one;
        ' the decrypted copy must land directly in the temp folder.
        Assert.Equal(IO.Path.GetTempPath(), IO.Path.GetDirectoryName(decrypted) & IO.Path.DirectorySeparatorChar)
        Assert.Equal(plain, IO.File.ReadAllBytes(decrypted))
        ' The plain report is not valid cipher text under that key, and DecryptFile is expected to
        ' give an empty string for it rather than throw.
        Assert.Equal("", Crypt.DecryptFile(report))
    End Sub
End Class
