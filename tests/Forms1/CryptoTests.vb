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
                c.txtPassword.Text = "key12345iv678901"
                c.txtSource.Text = "Meet me at noon."
                c.btnEncrypt.PerformClick()
                cipher = c.txtResult.Text
                c.txtSource.Text = cipher
                c.btnDecrypt.PerformClick()
                plain = c.txtResult.Text
                c.Close()
            End Sub)
        ui.Run(AddressOf Crypto.Main)
        Dim des As New DESCryptoServiceProvider()
        Dim expected = des.CreateEncryptor(Encoding.ASCII.GetBytes("key12345"), Encoding.ASCII.GetBytes("iv678901")).TransformFinalBlock(Encoding.ASCII.GetBytes("Meet me at noon."), 0, 16)
        Assert.Equal(Convert.ToBase64String(expected), cipher)
        Assert.Equal("Meet me at noon.", plain)
    End Sub

    <Fact>
    Public Sub PasswordOfAnotherLengthIsRefused()
        Dim c As Crypto = Nothing
        Dim ui As New Ui()
        ui.When("Form1",
            Sub(f)
                c = CType(f, Crypto)
                c.txtPassword.Text = "fifteen chars.."
                c.txtSource.Text = "text"
                c.btnEncrypt.PerformClick()
                Assert.Equal("", c.txtResult.Text)
                c.Close()
            End Sub)
        ui.When("Invalid Password",
            Sub(box)
                Assert.Equal("Password must be exactly 16 characters long!", Ui.Message(box))
                Ui.Press(box, "OK")
            End Sub)
        ui.Run(AddressOf Crypto.Main)
    End Sub

    <Fact>
    Public Sub DecryptOfTextThatIsNotCiphertextIsRefused()
        Dim ui As New Ui()
        ui.When("Form1",
            Sub(f)
                Dim c = CType(f, Crypto)
                c.txtPassword.Text = "key12345iv678901"
                c.txtSource.Text = "not encrypted!"
                c.btnDecrypt.PerformClick()
                Assert.Equal("", c.txtResult.Text)
                c.Close()
            End Sub)
        ui.When("Decryption Failed",
            Sub(box)
                Assert.Equal("Source text is not valid encrypted data.", Ui.Message(box))
                Ui.Press(box, "OK")
            End Sub)
        ui.Run(AddressOf Crypto.Main)
    End Sub
End Class
