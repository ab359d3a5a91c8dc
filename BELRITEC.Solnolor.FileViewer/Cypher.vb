''' <summary>
''' Encrypts the registration details kept in My.Settings: AES with the key below and a new IV for
''' each call, the IV stored before the cipher text, all as Base64.
''' </summary>
Public Class Cypher
    Private Shared ReadOnly Key() As Byte = New Rfc2898DeriveBytes("BELRITEC.Solnolor.FileViewer", Encoding.UTF8.GetBytes("Cypher.Key"), 1000).GetBytes(32)

    Public Function Encrypt(ByVal plainText As String) As String
        Using Algorithm As Aes = Aes.Create()
            Algorithm.Key = Key
            Dim PlainBytes() As Byte = Encoding.UTF8.GetBytes(plainText)
            Dim CipherBytes() As Byte = Algorithm.CreateEncryptor().TransformFinalBlock(PlainBytes, 0, PlainBytes.Length)
            Return Convert.ToBase64String(Algorithm.IV.Concat(CipherBytes).ToArray())
        End Using
    End Function

    ''' <summary>
    ''' An empty string, as the settings hold before anything was stored, gives an empty string.
    ''' </summary>
    Public Function Decrypt(ByVal inputString As String) As String
        If inputString.Length = 0 Then Return ""
        Dim InputBytes() As Byte = Convert.FromBase64String(inputString)
        Using Algorithm As Aes = Aes.Create()
            Algorithm.Key = Key
            Algorithm.IV = InputBytes.Take(16).ToArray()
            Return Encoding.UTF8.GetString(Algorithm.CreateDecryptor().TransformFinalBlock(InputBytes, 16, InputBytes.Length - 16))
        End Using
    End Function
End Class
