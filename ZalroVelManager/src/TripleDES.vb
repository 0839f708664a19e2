Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' Triple DES (CBC, PKCS7) over the text's UTF-8 bytes, Base64 text out: the strings that the web
''' service's TripleDES reads with the same key and IV.
''' </summary>
Public Class TripleDES
    Private ReadOnly key() As Byte
    Private ReadOnly iv() As Byte

    Public Sub New(ByVal key() As Byte, ByVal iv() As Byte)
        Me.key = key
        Me.iv = iv
    End Sub

    Public Function Encrypt(ByVal plainText As String) As String
        Using alg As SymmetricAlgorithm = System.Security.Cryptography.TripleDES.Create()
            alg.Mode = CipherMode.CBC
            alg.Padding = PaddingMode.PKCS7
            Dim data() As Byte = Encoding.UTF8.GetBytes(plainText)
            Using encryptor As ICryptoTransform = alg.CreateEncryptor(key, iv)
                Return Convert.ToBase64String(encryptor.TransformFinalBlock(data, 0, data.Length))
            End Using
        End Using
    End Function
End Class
