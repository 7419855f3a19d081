' Stand-in for the outside library EncryptionClassLibrary, which no registry serves: only the members that
' ValnoTixForm calls. Symmetric decrypts what Lockstep.Web.Security's stand-in writes: TripleDES in ECB mode
' with PKCS7 padding, the key being the MD5 hash of the key's bytes.
Imports System.Security.Cryptography
Imports System.Text

Namespace Encryption
    ''' <summary>
    ''' Bytes that are set as text or as Base64 and read as text.
    ''' </summary>
    Public Class Data
        Friend Bytes As Byte() = New Byte() {}

        Public Property Text As String
            Get
                Return Encoding.UTF8.GetString(Bytes)
            End Get
            Set(value As String)
                Bytes = Encoding.UTF8.GetBytes(value)
            End Set
        End Property

        Public WriteOnly Property Base64 As String
            Set(value As String)
                Bytes = Convert.FromBase64String(value)
            End Set
        End Property
    End Class

    Public Class Symmetric
        Public Enum Provider
            TripleDES
        End Enum

        Public ReadOnly Property Key As New Data()

        Public Sub New(provider As Provider)
        End Sub

        ''' <summary>
        ''' Decrypts the data with Key; throws a CryptographicException when it was not encrypted under Key.
        ''' </summary>
        Public Function Decrypt(encrypted As Data) As Data
            Using md5 As MD5 = MD5.Create(), tdes As TripleDES = TripleDES.Create()
                tdes.Key = md5.ComputeHash(Key.Bytes)
                tdes.Mode = CipherMode.ECB
                tdes.Padding = PaddingMode.PKCS7
                Return New Data With {.Bytes = tdes.CreateDecryptor().TransformFinalBlock(encrypted.Bytes, 0, encrypted.Bytes.Length)}
            End Using
        End Function
    End Class
End Namespace
