' Stand-in for Kellerman Software's .NET Encryption Library, which no registry serves. Only the
' members that the program calls: AES from the framework, with keys derived from the password and
' a message authentication code, so that damaged text or a wrong password throws.
Imports System.Security.Cryptography

Namespace KellermanSoftware.NetEncryptionLibrary

    Public Class Encryption
        Private Const Marker As String = "0xAA"
        Private Const SaltSize As Integer = 16
        Private Const MacSize As Integer = 32

        ''' <summary>The user name and licence key are taken and not checked.</summary>
        Public Sub New(ByVal userName As String, ByVal licenseKey As String)
        End Sub

        ''' <summary>Returns "0xAA" followed by salt, cipher text and MAC in Base64.</summary>
        Public Function EncryptString(ByVal provider As Integer, ByVal password As String, ByVal text As String) As String
            Dim salt(SaltSize - 1) As Byte
            Using random As RandomNumberGenerator = RandomNumberGenerator.Create()
                random.GetBytes(salt)
            End Using
            Dim keys = DeriveKeys(password, salt)
            Dim plain = System.Text.Encoding.UTF8.GetBytes(text)
            Dim cipher As Byte()
            Using aes = CreateAes(keys), encryptor = aes.CreateEncryptor()
                cipher = encryptor.TransformFinalBlock(plain, 0, plain.Length)
            End Using
            Dim data = salt.Concat(cipher).ToArray()
            Return Marker & Convert.ToBase64String(data.Concat(Mac(keys, data, data.Length)).ToArray())
        End Function

        ''' <summary>Turns text from EncryptString back; throws on text it cannot decrypt.</summary>
        Public Function DecryptString(ByVal provider As Integer, ByVal password As String, ByVal text As String) As String
            If text Is Nothing OrElse Not text.StartsWith(Marker, StringComparison.Ordinal) Then
                Throw New CryptographicException("The text is not encrypted.")
            End If
            Dim data = Convert.FromBase64String(text.Substring(Marker.Length))
            Dim length = data.Length - MacSize
            If length < SaltSize Then
                Throw New CryptographicException("The encrypted text is damaged.")
            End If
            Dim keys = DeriveKeys(password, data.Take(SaltSize).ToArray())
            If Not Mac(keys, data, length).SequenceEqual(data.Skip(length)) Then
                Throw New CryptographicException("The encrypted text is damaged or the password is wrong.")
            End If
            Using aes = CreateAes(keys), decryptor = aes.CreateDecryptor()
                Return System.Text.Encoding.UTF8.GetString(decryptor.TransformFinalBlock(data, SaltSize, length - SaltSize))
            End Using
        End Function

        ''' <summary>80 bytes: the AES key (0-31), its IV (32-47) and the MAC key (48-79).</summary>
        Private Shared Function DeriveKeys(ByVal password As String, ByVal salt As Byte()) As Byte()
            Using derive As New Rfc2898DeriveBytes(password, salt, 10000)
                Return derive.GetBytes(80)
            End Using
        End Function

        Private Shared Function CreateAes(ByVal keys As Byte()) As Aes
            Dim aes As Aes = Aes.Create()
            aes.Key = keys.Take(32).ToArray()
            aes.IV = keys.Skip(32).Take(16).ToArray()
            Return aes
        End Function

        Private Shared Function Mac(ByVal keys As Byte(), ByVal data As Byte(), ByVal length As Integer) As Byte()
            Using hmac As New HMACSHA256(keys.Skip(48).ToArray())
                Return hmac.ComputeHash(data, 0, length)
            End Using
        End Function

    End Class

End Namespace
