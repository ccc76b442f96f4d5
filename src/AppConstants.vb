Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' LookupKey is a Shared field, not a Const, so code can reassign it.
''' </summary>
Public NotInheritable Class AppConstants

    ''' <summary>
    ''' Name of current program.
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared LookupKey As String = "JCam"

    ''' <summary>
    ''' Encrypts text with AES under a key made from the given key string. The result is Base64 of
    ''' a random IV followed by the cipher text; an empty string stays empty.
    ''' </summary>
    Public Shared Function Encrypt(ByVal text As String, ByVal key As String) As String
        If String.IsNullOrEmpty(text) Then Return String.Empty
        Using cipher As Aes = CreateCipher(key)
            cipher.GenerateIV()
            Dim plain As Byte() = Encoding.UTF8.GetBytes(text)
            Dim encrypted As Byte() = cipher.CreateEncryptor().TransformFinalBlock(plain, 0, plain.Length)
            Return Convert.ToBase64String(cipher.IV.Concat(encrypted).ToArray())
        End Using
    End Function

    ''' <summary>
    ''' Reverses Encrypt with the same key; an empty string stays empty.
    ''' </summary>
    Public Shared Function Decrypt(ByVal text As String, ByVal key As String) As String
        If String.IsNullOrEmpty(text) Then Return String.Empty
        Dim data As Byte() = Convert.FromBase64String(text)
        Using cipher As Aes = CreateCipher(key)
            cipher.IV = data.Take(16).ToArray()
            Return Encoding.UTF8.GetString(cipher.CreateDecryptor().TransformFinalBlock(data, 16, data.Length - 16))
        End Using
    End Function

    Private Shared Function CreateCipher(ByVal key As String) As Aes
        Dim cipher As Aes = Aes.Create()
        Using hash As SHA256 = SHA256.Create()
            cipher.Key = hash.ComputeHash(Encoding.UTF8.GetBytes(key))
        End Using
        Return cipher
    End Function
End Class
