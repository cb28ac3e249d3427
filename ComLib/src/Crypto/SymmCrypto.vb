Imports System.Security.Cryptography
Imports System.Text

Namespace Crypto
    ''' <summary>
    ''' Symmetric (AES) encryption of a text under a key string. The result is Base64 text, so it
    ''' can be stored in the registry data files. Decrypting with another key or from damaged text
    ''' throws a CryptographicException or a FormatException.
    ''' </summary>
    Public Class SymmCrypto

        Public Function Encrypting(ByVal source As String, ByVal key As String) As String
            Dim data As Byte() = Encoding.UTF8.GetBytes(source)
            Using aes As Aes = CreateAes(key), md5 As MD5 = MD5.Create()
                Dim plain As Byte() = md5.ComputeHash(data).Concat(data).ToArray()
                Dim encrypted As Byte() = aes.CreateEncryptor().TransformFinalBlock(plain, 0, plain.Length)
                Return Convert.ToBase64String(encrypted)
            End Using
        End Function

        Public Function Decrypting(ByVal source As String, ByVal key As String) As String
            Dim encrypted As Byte() = Convert.FromBase64String(source)
            Using aes As Aes = CreateAes(key), md5 As MD5 = MD5.Create()
                Dim plain As Byte() = aes.CreateDecryptor().TransformFinalBlock(encrypted, 0, encrypted.Length)
                If plain.Length < 16 Then Throw New CryptographicException("Bad data.")
                Dim data As Byte() = plain.Skip(16).ToArray()
                ' The digest in front of the text tells a wrong key from the right one.
                If Not md5.ComputeHash(data).SequenceEqual(plain.Take(16)) Then Throw New CryptographicException("Bad data.")
                Return Encoding.UTF8.GetString(data)
            End Using
        End Function

        Private Shared Function CreateAes(ByVal key As String) As Aes
            Dim aes As Aes = Aes.Create()
            Using sha As SHA256 = SHA256.Create(), md5 As MD5 = MD5.Create()
                Dim keyBytes As Byte() = Encoding.UTF8.GetBytes(If(key, ""))
                aes.Key = sha.ComputeHash(keyBytes)
                aes.IV = md5.ComputeHash(keyBytes)
            End Using
            Return aes
        End Function

    End Class
End Namespace
