Imports System.Security.Cryptography
Imports System.Text
Imports Example1

''' <summary>014: DES with the key and IV taken from a 16-character password.</summary>
Public Class CryptoTests

    <Fact>
    Public Sub EncryptGivesTheDesCiphertextAndDecryptGivesBackTheText()
        Dim cipher, plain As String
        Dim ui As New Ui()
        ui.When("Form1",
            Sub(f)
                Dim c = CType(f, Crypto)
                ' The 16-character password supplies an 8-byte DES key from its first half and an
                ' 8-byte IV from its second half, as the expected ciphertext below is built.
                c.txtPassword.Text = "key12345iv678901"
                c.txtSource.Text = "Meet me at noon."
                c.btnEncrypt.PerformClick()
                cipher = c.txtResult.Text
                ' The ciphertext is fed back as source text so that Decrypt must return the
                ' original message.
                c.txtSource.Text = cipher
                c.btnDecrypt.PerformClick()
                plain = c.txtResult.Text
                c.Close()
            End Sub)
        ui.Run(AddressOf Crypto.Main)
        Dim des As New DESCryptoServiceProvider()
        ' The 16-byte message is two DES blocks. The provider's default CBC mode and PKCS7 padding
        ' add a full third block, which gives 24 bytes that the form shows as Base64.
        Dim expected = des.CreateEncryptor(Encoding.ASCII.GetBytes("key12345"), Encoding.ASCII.GetBytes("iv678901")).TransformFinalBlock(Encoding.ASCII.GetBytes("Meet me at noon."), 0, 16)
        Assert.Equal(Convert.ToBase64String(expected), cipher)
        Assert.Equal("Meet me at noon.", plain)
    End Sub

    ''' <summary>A password of another length, and text to decrypt that is not ciphertext, each give their message box and no result.</summary>
    <Theory>
    <InlineData("fifteen chars..", "text", "btnEncrypt", "Invalid Password", "Password must be exactly 16 characters long!")>
    <InlineData("key12345iv678901", "not encrypted!", "btnDecrypt", "Decryption Failed", "Source text is not valid encrypted data.")>
    Public Sub RefusedInputGivesItsMessageAndNoResult(password As String, source As String, button As String, title As String, message As String)
        Dim ui As New Ui()
        ui.When("Form1",
            Sub(f)
                Dim c = CType(f, Crypto)
                c.txtPassword.Text = password
                c.txtSource.Text = source
                ' The button is found by name, so one theory covers both Encrypt and Decrypt.
                CType(c.Controls.Find(button, True).Single(), Button).PerformClick()
                ' This runs after the click returns, which is only once the message-box step below
                ' has answered the modal box.
                Assert.Equal("", c.txtResult.Text)
                c.Close()
            End Sub)
        ui.When(title,
            Sub(box)
                Assert.Equal(message, Ui.Message(box))
                Ui.Press(box, "OK")
            End Sub)
        ui.Run(AddressOf Crypto.Main)
    End Sub
End Class
