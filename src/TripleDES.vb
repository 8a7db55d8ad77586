' Triple DES over a text key, as the transaction forms, laporan, Form1 and frmotpweb use it:
' New TripleDES(key), then dub/Encrypt/EncryptData to encrypt a password or PIN before it is
' sent, and Decrypt/DecryptData/Dekripsi to decrypt. The 3DES key is the MD5 of the key text
' (UTF-8), ECB mode, PKCS7 padding; the cipher text travels as base64.
' It uses no other type of the program, so the stand-in server (stubs/server) builds it too.
Public Class TripleDES

    Private ReadOnly des As New System.Security.Cryptography.TripleDESCryptoServiceProvider

    Public Sub New(ByVal key As String)
        Using md5 As New System.Security.Cryptography.MD5CryptoServiceProvider
            des.Key = md5.ComputeHash(System.Text.Encoding.UTF8.GetBytes(key))
        End Using
        des.Mode = System.Security.Cryptography.CipherMode.ECB
        des.Padding = System.Security.Cryptography.PaddingMode.PKCS7
    End Sub

    Public Function Encrypt(ByVal plaintext As String) As String
        Dim data As Byte() = System.Text.Encoding.UTF8.GetBytes(plaintext)
        Return Convert.ToBase64String(des.CreateEncryptor().TransformFinalBlock(data, 0, data.Length))
    End Function

    Public Function Decrypt(ByVal encryptedtext As String) As String
        Dim data As Byte() = Convert.FromBase64String(encryptedtext)
        Return System.Text.Encoding.UTF8.GetString(des.CreateDecryptor().TransformFinalBlock(data, 0, data.Length))
    End Function

    Public Function dub(ByVal plaintext As String) As String
        Return Encrypt(plaintext)
    End Function

    Public Function EncryptData(ByVal plaintext As String) As String
        Return Encrypt(plaintext)
    End Function

    Public Function DecryptData(ByVal encryptedtext As String) As String
        Return Decrypt(encryptedtext)
    End Function

    Public Function Dekripsi(ByVal encryptedtext As String) As String
        Return Decrypt(encryptedtext)
    End Function

End Class
