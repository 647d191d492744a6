Imports System.IO
Imports System.Security.Cryptography
Imports System.Text
Imports System.Windows.Forms

''' <summary>
''' Encryption of reports and solution files: RijndaelManaged with a key and IV made from a text
''' code (the licensed company, or a solution's password), and the password prompt.
''' </summary>
Public Class Crypt

    Public Shared Function CreateKey(ByVal code As String) As Byte()
        Return SHA256.Create().ComputeHash(Encoding.UTF8.GetBytes(code))
    End Function

    Public Shared Function CreateIV(ByVal code As String) As Byte()
        Return MD5.Create().ComputeHash(Encoding.UTF8.GetBytes(code))
    End Function

    Friend Shared Function Transform(ByVal data As Byte(), ByVal code As String, ByVal encrypt As Boolean) As Byte()
        Using rm As New RijndaelManaged
            Dim transformer As ICryptoTransform
            If encrypt Then
                transformer = rm.CreateEncryptor(CreateKey(code), CreateIV(code))
            Else
                transformer = rm.CreateDecryptor(CreateKey(code), CreateIV(code))
            End If
            Return transformer.TransformFinalBlock(data, 0, data.Length)
        End Using
    End Function

    ''' <summary>
    ''' Decrypts a report file with the licensed company's key into a .tmp file in the temp folder
    ''' and returns its path; "" when it cannot.
    ''' </summary>
    Public Shared Function DecryptFile(ByVal fileName As String) As String
        Try
            Dim plain As Byte() = Transform(File.ReadAllBytes(fileName), licenseFunctions.getLicensedCompany(), False)
            Dim tempFile As String = Path.GetTempFileName()
            File.WriteAllBytes(tempFile, plain)
            Return tempFile
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Asks for a password; with confirm, asks twice until both match. Returns what was typed, or
    ''' "" when cancelled.
    ''' </summary>
    Public Shared Function GetPassword(ByVal confirm As Boolean) As String
        Dim form As New Form With {.Text = "Password", .FormBorderStyle = FormBorderStyle.FixedDialog, .MaximizeBox = False, _
                                   .MinimizeBox = False, .StartPosition = FormStartPosition.CenterScreen, .ClientSize = New Drawing.Size(300, 110)}
        Dim txtPassword As New TextBox With {.Name = "txtPassword", .PasswordChar = "*"c, .Location = New Drawing.Point(120, 12), .Width = 168}
        Dim txtConfirm As New TextBox With {.Name = "txtConfirm", .PasswordChar = "*"c, .Location = New Drawing.Point(120, 40), .Width = 168, .Visible = confirm}
        Dim bttnOk As New Button With {.Name = "bttnOk", .Text = "OK", .DialogResult = DialogResult.OK, .Location = New Drawing.Point(132, 76)}
        Dim bttnCancel As New Button With {.Name = "bttnCancel", .Text = "Cancel", .DialogResult = DialogResult.Cancel, .Location = New Drawing.Point(213, 76)}
        form.Controls.AddRange(New Control() {New Label With {.Text = "Password:", .Location = New Drawing.Point(12, 15), .AutoSize = True}, txtPassword, _
                                              New Label With {.Text = "Confirm password:", .Location = New Drawing.Point(12, 43), .AutoSize = True, .Visible = confirm}, _
                                              txtConfirm, bttnOk, bttnCancel})
        form.AcceptButton = bttnOk
        form.CancelButton = bttnCancel
        Do
            If form.ShowDialog() <> DialogResult.OK Then Return ""
            If Not confirm OrElse txtPassword.Text = txtConfirm.Text Then Return txtPassword.Text
            MsgBox("The passwords do not match.", MsgBoxStyle.Exclamation)
        Loop
    End Function

End Class
