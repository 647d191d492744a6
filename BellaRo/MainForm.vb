Imports Selroro.Common

Imports System.IO
Imports System.Security.Cryptography

''' <summary>
''' Lets a licensed user encrypt a report file with a code that defaults to the licensed company, so
''' that Crypt.DecryptFile can open it under the same registration.
''' </summary>
Public Class MainForm

    ''' <summary>
    ''' On the free license the form shows a message and closes. Otherwise the code box starts with
    ''' the licensed company, the same text DecryptFile uses as its code.
    ''' </summary>
    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If licenseFunctions.getLicensedVersion = "Selroro (Free Version)" Then
            MsgBox("Encrypting report files requires Selroro Pro or greater. Please check your registration and try again.", MsgBoxStyle.Exclamation)
            Me.Close()
        End If

        txtEncryptString.Text = licenseFunctions.getLicensedCompany
    End Sub

    ''' <summary>
    ''' Checking the box unlocks the code box only after OK on the warning. Unchecking restores the
    ''' licensed company and locks the box again, so a changed code does not survive unchecking.
    ''' </summary>
    Private Sub chkOverride_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOverride.CheckedChanged
        If chkOverride.Checked Then
            If MsgBox("WARNING! Editing the encryption code will cause the encrypted file to NOT open under the " & _
            "current Selroro registration. Only do this if you are certain you wish to do this.", MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
                txtEncryptString.Enabled = True
            End If
        Else
            txtEncryptString.Text = licenseFunctions.getLicensedCompany
            txtEncryptString.Enabled = False
        End If
    End Sub

    Private Sub btnBrowseInput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowseInput.Click
        If ofdInput.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtInputFile.Text = ofdInput.FileName
        End If
    End Sub

    Private Sub btnOutputBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOutputBrowse.Click
        If sfdOutput.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtOutputFile.Text = sfdOutput.FileName
        End If
    End Sub

    ''' <summary>
    ''' Nothing happens unless the code, input and output boxes are all non-empty. FileMode.Create
    ''' replaces any existing output file.
    ''' </summary>
    Private Sub bttnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnOk.Click
        If txtEncryptString.Text <> "" And txtInputFile.Text <> "" And txtOutputFile.Text <> "" Then

            Dim infile As FileStream
            Dim outfile As FileStream

            Try
                infile = New FileStream(txtInputFile.Text, FileMode.Open, FileAccess.Read)
                outfile = New FileStream(txtOutputFile.Text, FileMode.Create)
            Catch ex As Exception
                If infile IsNot Nothing Then infile.Close()
                MsgBox("Unable to encrypt file. " & ex.ToString)
                Exit Sub
            End Try

            ' Each read fills at most the first 4096 of the buffer's 4097 elements.
            Dim buffer(4096) As Byte
            Dim thisPass As Integer
            Dim totalSoFar As Long = 0
            Dim totalLength As Long = infile.Length

            ' The key is the SHA-256 hash of the code's UTF-8 bytes (32 bytes) and the IV is its
            ' MD5 hash (16 bytes). Crypt.Transform derives them the same way, so equal codes give
            ' equal key and IV.
            Dim key As Byte() = Crypt.CreateKey(txtEncryptString.Text)
            Dim IV As Byte() = Crypt.CreateIV(txtEncryptString.Text)
            Dim rm As New RijndaelManaged
            Dim cstream As CryptoStream
            Try
                cstream = New CryptoStream(outfile, rm.CreateEncryptor(key, IV), CryptoStreamMode.Write)
            Catch ex As Exception
                MsgBox("Unable to encrypt file. " & ex.ToString)
                Exit Sub
            End Try
            Try
                ' Reads until the input's length is reached: a 10000-byte file takes passes of
                ' 4096, 4096 and 1808 bytes.
                While totalSoFar < totalLength
                    thisPass = infile.Read(buffer, 0, 4096)
                    cstream.Write(buffer, 0, thisPass)
                    totalSoFar += thisPass
                End While

                ' FlushFinalBlock pads and writes the last partial block; without it the output
                ' would lack its final block.
                cstream.FlushFinalBlock()
                cstream.Close()
                infile.Close()
                outfile.Close()
            Catch ex As Exception
                infile.Close()
                outfile.Close()
                MsgBox("Unable to encrypt file. " & ex.ToString)
                Exit Sub
            End Try

            MsgBox("Encrypted Report file created at " & txtOutputFile.Text & ".")

            ' Only the paths are cleared, so the same code is reused for the next file.
            txtInputFile.Text = ""
            txtOutputFile.Text = ""
        End If
    End Sub

    Private Sub bttnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttnCancel.Click
        Me.Close()
    End Sub
End Class
