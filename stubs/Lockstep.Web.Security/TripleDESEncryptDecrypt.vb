' Stand-in for the outside library Lockstep.Web.Security, which no registry serves: only the member that
' ValnoTixForm calls. TripleDES in ECB mode with PKCS7 padding, the key being the MD5 hash of the key text;
' EncryptionClassLibrary's stand-in reads the same form back.
Imports System.Security.Cryptography
Imports System.Text

Namespace CryptographicProviders.TripleDESEncryptionProvider
    Public Class TripleDESEncryptDecrypt
        ''' <summary>
        ''' Encrypts text with TripleDES under the given key.
        ''' </summary>
        ''' <returns>The encrypted bytes as Base64</returns>
        Public Shared Function EncryptInfo(text As String, key As String) As String
            Using md5 As MD5 = MD5.Create(), tdes As TripleDES = TripleDES.Create()
                tdes.Key = md5.ComputeHash(Encoding.UTF8.GetBytes(key))
                tdes.Mode = CipherMode.ECB
                tdes.Padding = PaddingMode.PKCS7
                Dim plain As Byte() = Encoding.UTF8.GetBytes(text)
                Return Convert.ToBase64String(tdes.CreateEncryptor().TransformFinalBlock(plain, 0, plain.Length))
            End Using
        End Function
    End Class
End Namespace
