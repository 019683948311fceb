Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' One-way hash of a text, returned as Base64.
''' </summary>
Public Class clHash

    Public Enum GenOp
        ghdoSHA384
        ghdoSHA512
    End Enum

    ''' <summary>
    ''' Hashes the UTF-8 bytes of the text and returns Base64: a 64-byte SHA-512 digest becomes 88
    ''' characters, a 48-byte SHA-384 digest 64.
    ''' </summary>
    Public Function Compute(ByVal strText As String, ByVal Operation As GenOp) As String
        Dim oAlg As HashAlgorithm
        ' Any value other than ghdoSHA512 selects SHA-384.
        If Operation = GenOp.ghdoSHA512 Then oAlg = SHA512.Create() Else oAlg = SHA384.Create()
        Using oAlg
            Return Convert.ToBase64String(oAlg.ComputeHash(Encoding.UTF8.GetBytes(strText)))
        End Using
    End Function

End Class
