Imports System.IO
Imports System.Security.Cryptography
''' <summary>
''' Encrypts and decrypts a whole file with AES, keyed from the password by Rfc2898DeriveBytes.
''' The random salt is written in front of the encrypted bytes.
''' </summary>
Module CryptoStuff
    Public Sub EncryptFile(ByVal password As String, ByVal inFile As String, ByVal outFile As String)
        ' Dim salt(15) gives 16 bytes, because the bound is the upper index. DecryptFile takes
        ' exactly the first 16 bytes back as the salt, so the two lengths must stay equal.
        Dim salt(15) As Byte
        Using random As New RNGCryptoServiceProvider()
            random.GetBytes(salt)
        End Using
        Dim data() As Byte = File.ReadAllBytes(inFile)
        Using aes As Aes = MakeAes(password, salt), encryptor As ICryptoTransform = aes.CreateEncryptor()
            ' The output file is the 16 salt bytes followed by the ciphertext, and the whole file
            ' is handled in memory.
            File.WriteAllBytes(outFile, salt.Concat(encryptor.TransformFinalBlock(data, 0, data.Length)).ToArray())
        End Using
    End Sub

    Public Sub DecryptFile(ByVal password As String, ByVal inFile As String, ByVal outFile As String)
        Dim data() As Byte = File.ReadAllBytes(inFile)
        ' A wrong password derives a different key, so the padding check in TransformFinalBlock
        ' usually throws a CryptographicException.
        Using aes As Aes = MakeAes(password, data.Take(16).ToArray()), decryptor As ICryptoTransform = aes.CreateDecryptor()
            File.WriteAllBytes(outFile, decryptor.TransformFinalBlock(data, 16, data.Length - 16))
        End Using
    End Sub

    Private Function MakeAes(ByVal password As String, ByVal salt() As Byte) As Aes
        Dim aes As Aes = Aes.Create()
        ' Key and IV come from one derivation stream: 32 bytes for the key, then the next 16 for
        ' the IV. The same password and salt reproduce both, so the IV is never stored, and
        ' swapping the two GetBytes calls would break every existing file.
        Using key As New Rfc2898DeriveBytes(password, salt, 10000)
            aes.Key = key.GetBytes(32)
            aes.IV = key.GetBytes(16)
        End Using
        Return aes
    End Function
End Module
