Imports System.Security.Cryptography
Imports System.Text

Namespace TalneDex.Secutiry
    Public Class SecurityMethods
        'AES with a key and IV derived from the key text: the same text and key give the same string
        Public Shared Function Encrypt(ByVal Text As String, ByVal Key As String) As String
            Dim KeyBytes As Byte() = Encoding.UTF8.GetBytes(Key)
            Using Cipher As Aes = Aes.Create()
                Cipher.Key = SHA256.Create().ComputeHash(KeyBytes)
                Cipher.IV = MD5.Create().ComputeHash(KeyBytes)
                Dim Data As Byte() = Encoding.UTF8.GetBytes(Text)
                Return Convert.ToBase64String(Cipher.CreateEncryptor().TransformFinalBlock(Data, 0, Data.Length))
            End Using
        End Function
    End Class
End Namespace
