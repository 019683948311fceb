Imports System.Security.Cryptography
Imports System.Text

Namespace Global.NorreLio.Obberen.Common

    ''' <summary>
    ''' Symmetric encryption of the settings files' fields. The passphrase given by the caller keys
    ''' an AES cipher (key SHA-256, IV MD5 of the passphrase); the result is Base64 text, so it can
    ''' stand in an XML file.
    ''' </summary>
    Public Class clEncryption

        Public Function uEncryptString(ByVal strText As String, ByVal strKey As String) As String
            Using oAes As Aes = CreateCipher(strKey), oEnc As ICryptoTransform = oAes.CreateEncryptor()
                Dim bytInput As Byte() = Encoding.UTF8.GetBytes(strText)
                Return Convert.ToBase64String(oEnc.TransformFinalBlock(bytInput, 0, bytInput.Length))
            End Using
        End Function

        Public Function uDecryptString(ByVal strText As String, ByVal strKey As String) As String
            Using oAes As Aes = CreateCipher(strKey), oDec As ICryptoTransform = oAes.CreateDecryptor()
                Dim bytInput As Byte() = Convert.FromBase64String(strText)
                Return Encoding.UTF8.GetString(oDec.TransformFinalBlock(bytInput, 0, bytInput.Length))
            End Using
        End Function

        Private Function CreateCipher(ByVal strKey As String) As Aes
            Dim oAes As Aes = Aes.Create()
            Dim bytKey As Byte() = Encoding.UTF8.GetBytes(strKey)
            Using oSha As SHA256 = SHA256.Create(), oMd5 As MD5 = MD5.Create()
                oAes.Key = oSha.ComputeHash(bytKey)
                oAes.IV = oMd5.ComputeHash(bytKey)
            End Using
            Return oAes
        End Function

    End Class

End Namespace
