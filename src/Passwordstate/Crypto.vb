Imports System.Configuration
Imports System.Security.Cryptography
Imports System.Text

Namespace Passwordstate

    Public Class Crypto

        ' Text XORed with the key (UTF-8 bytes, key repeated), written as lower-case hex, so it is safe in an HTML attribute.
        Public Shared Function XOREncryption(ByVal Key As String, ByVal Text As String) As String
            Dim b = XorBytes(Key, Encoding.UTF8.GetBytes(If(Text, "")))
            Return String.Concat(b.Select(Function(x) x.ToString("x2")))
        End Function

        ' The inverse of XOREncryption; "" for text that is not such hex.
        Public Shared Function XORDecryption(ByVal Key As String, ByVal Text As String) As String
            Try
                Dim b = Enumerable.Range(0, Text.Length \ 2).Select(Function(i) Convert.ToByte(Text.Substring(2 * i, 2), 16)).ToArray()
                Return If(Text.Length Mod 2 = 0, Encoding.UTF8.GetString(XorBytes(Key, b)), "")
            Catch ex As FormatException
                Return ""
            End Try
        End Function

        Private Shared Function XorBytes(Key As String, b() As Byte) As Byte()
            Dim k = Encoding.UTF8.GetBytes(Key)
            Return b.Select(Function(x, i) x Xor k(i Mod k.Length)).ToArray()
        End Function

        ' A stored secret back to text: base64 (or bytes) of 16-byte IV || AES-256-CBC (PKCS7) ciphertext of the UTF-8 text,
        ' key = appSettings "EncryptionKey" (base64 of 32 bytes). "" for Nothing, DBNull or empty.
        Public Shared Function AES_Decrypt(ByVal Value As Object) As String
            Dim data() As Byte = If(TypeOf Value Is Byte(), CType(Value, Byte()), Nothing)
            If data Is Nothing AndAlso TypeOf Value Is String AndAlso CStr(Value) <> "" Then data = Convert.FromBase64String(CStr(Value))
            If data Is Nothing OrElse data.Length = 0 Then Return ""
            Using aes As Aes = Aes.Create()
                aes.Key = Convert.FromBase64String(ConfigurationManager.AppSettings("EncryptionKey"))
                aes.IV = data.Take(16).ToArray()
                Using dec = aes.CreateDecryptor()
                    Return Encoding.UTF8.GetString(dec.TransformFinalBlock(data, 16, data.Length - 16))
                End Using
            End Using
        End Function

    End Class

End Namespace
