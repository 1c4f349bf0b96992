Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Public Class Crypto
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    <System.STAThread()> _
    Public Shared Sub Main()
        System.Windows.Forms.Application.Run(New Crypto())
    End Sub

    Private Sub btnEncrypt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDecrypt.Click, btnEncrypt.Click
        If txtPassword.Text.Length <> 16 Then
            MessageBox.Show("Password must be exactly 16 characters long!", "Invalid Password", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            txtPassword.Focus()
            Exit Sub
        End If

        'Source string will be txtSource.Text
        Dim sSource As String = txtSource.Text
        'Key will be first 8 characters of password
        Dim sKey As String = txtPassword.Text.Substring(0, 8)
        'IV will be second 8 characters of password
        Dim sIV As String = txtPassword.Text.Substring(8, 8)

        'Create an instance of DES
        Dim des As New DESCryptoServiceProvider()

        'Get bytes of string and load into memory stream
        Dim ms As New MemoryStream(Encoding.ASCII.GetBytes(sSource), False)

        'Set Key Property of DES Algorithm to bytes of key string
        des.Key = Encoding.ASCII.GetBytes(sKey)

        'Set IV Property of DES Algorithm to bytes of IV string
        des.IV = Encoding.ASCII.GetBytes(sIV)

        'Initialize String to receive encrypted/decrypted source
        Dim sResult As String
        If CType(sender, System.Windows.Forms.Button).Name = "btnEncrypt" Then
            'Encryption
            Dim bPlain As Byte() = Encoding.UTF8.GetBytes(sSource)
            sResult = Convert.ToBase64String(des.CreateEncryptor.TransformFinalBlock(bPlain, 0, bPlain.Length))
        Else
            'Decryption
            Try
                Dim bCipher As Byte() = Convert.FromBase64String(sSource)
                sResult = New String(Encoding.UTF8.GetChars(des.CreateDecryptor.TransformFinalBlock(bCipher, 0, bCipher.Length)))
            Catch ex As FormatException
                MessageBox.Show("Source text is not valid encrypted data.", "Decryption Failed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            Catch ex As CryptographicException
                MessageBox.Show("Unable to decrypt the source text with this password.", "Decryption Failed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End Try
        End If

        'Display results
        txtResult.Text = sResult
    End Sub
End Class
