Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' Rijndael (AES) in CBC mode for the passwords and codes kept in settings.xml and Preset.txt.
''' The key is derived from the pass phrase, salt, hash name and iteration count; keySize is in
''' bits and initVector is the IV as text. The cipher text is Base64.
''' </summary>
Public Class RijndaelCrypt

    Public Shared Function Encrypt(ByVal plainText As String, ByVal passPhrase As String, ByVal saltValue As String, ByVal hashAlgorithm As String, ByVal passwordIterations As Integer, ByVal initVector As String, ByVal keySize As Integer) As String
        Dim plainTextBytes As Byte() = Encoding.UTF8.GetBytes(plainText)
        Dim symmetricKey As RijndaelManaged = CreateKey(passPhrase, saltValue, hashAlgorithm, passwordIterations, initVector, keySize)

        Using memoryStream As New MemoryStream
            Using cryptoStream As New CryptoStream(memoryStream, symmetricKey.CreateEncryptor(), CryptoStreamMode.Write)
                cryptoStream.Write(plainTextBytes, 0, plainTextBytes.Length)
                cryptoStream.FlushFinalBlock()
                Return Convert.ToBase64String(memoryStream.ToArray())
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Throws when the text is not Base64 (FormatException) or was made with another key
    ''' (CryptographicException on the padding); callers take that as a wrong code.
    ''' </summary>
    Public Shared Function Decrypt(ByVal cipherText As String, ByVal passPhrase As String, ByVal saltValue As String, ByVal hashAlgorithm As String, ByVal passwordIterations As Integer, ByVal initVector As String, ByVal keySize As Integer) As String
        Dim cipherTextBytes As Byte() = Convert.FromBase64String(cipherText)
        Dim symmetricKey As RijndaelManaged = CreateKey(passPhrase, saltValue, hashAlgorithm, passwordIterations, initVector, keySize)

        Using memoryStream As New MemoryStream(cipherTextBytes)
            Using cryptoStream As New CryptoStream(memoryStream, symmetricKey.CreateDecryptor(), CryptoStreamMode.Read)
                Using plainStream As New MemoryStream
                    cryptoStream.CopyTo(plainStream)
                    Return Encoding.UTF8.GetString(plainStream.ToArray())
                End Using
            End Using
        End Using
    End Function

    Private Shared Function CreateKey(ByVal passPhrase As String, ByVal saltValue As String, ByVal hashAlgorithm As String, ByVal passwordIterations As Integer, ByVal initVector As String, ByVal keySize As Integer) As RijndaelManaged
        Dim saltValueBytes As Byte() = Encoding.ASCII.GetBytes(saltValue)
        Dim password As New PasswordDeriveBytes(passPhrase, saltValueBytes, hashAlgorithm, passwordIterations)

        Dim symmetricKey As New RijndaelManaged
        symmetricKey.Mode = CipherMode.CBC
        symmetricKey.KeySize = keySize
        symmetricKey.Key = password.GetBytes(keySize \ 8)
        symmetricKey.IV = Encoding.ASCII.GetBytes(initVector)
        Return symmetricKey
    End Function

End Class
