Imports System.Security.Cryptography

Namespace Tool
''' <summary>
''' AES with a key and IV derived from the given key text; the cipher travels as Base64.
''' </summary>
Public Class Cryptography
    ''' <summary>
    ''' The UTF-8 bytes are encrypted in one final block and returned as Base64. The same key text
    ''' always derives the same key and IV, so Decrypt with that text reverses it.
    ''' </summary>
    Public Shared Function Encrypt(plain As String, key As String) As String
        Using aes As Aes = CreateAes(key), enc As ICryptoTransform = aes.CreateEncryptor
            Dim data As Byte() = Text.Encoding.UTF8.GetBytes(plain)
            Return Convert.ToBase64String(enc.TransformFinalBlock(data, 0, data.Length))
        End Using
    End Function

    Public Shared Function Decrypt(cipher As String, key As String) As String
        Using aes As Aes = CreateAes(key), dec As ICryptoTransform = aes.CreateDecryptor
            Dim data As Byte() = Convert.FromBase64String(cipher)
            ' This reverses Encrypt step by step: Base64 is decoded, then decrypted, then read
            ' back as UTF-8.
            Return Text.Encoding.UTF8.GetString(dec.TransformFinalBlock(data, 0, data.Length))
        End Using
    End Function

    Private Shared Function CreateAes(key As String) As Aes
        Dim aes As Aes = Aes.Create()
        ' The fixed salt and iteration count make the derivation repeatable; changing either makes
        ' earlier ciphertext undecryptable.
        Using derive As New Rfc2898DeriveBytes(key, Text.Encoding.UTF8.GetBytes("ShakenHagakiMaker"), 1000)
            ' The key takes the first 32 bytes of the derived stream and the IV the next 16, so
            ' swapping these calls changes both.
            aes.Key = derive.GetBytes(32)
            aes.IV = derive.GetBytes(16)
        End Using
        Return aes
    End Function
End Class
End Namespace
