Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' Symmetric encryption of short texts such as the trial dates: the key is derived from a pass
''' phrase and a salt, and the cipher text travels as Base64.
''' </summary>
Public Class RijndaelSimple

    ''' <summary>
    ''' Turns the text into UTF-8 bytes, encrypts them in one TransformFinalBlock call (which adds
    ''' the padding) and returns Base64; Decrypt reverses this only when it is given the same pass
    ''' phrase, salt, hash, iterations, vector and key size.
    ''' </summary>
    Public Shared Function Encrypt(ByVal plainText As String, ByVal passPhrase As String, ByVal saltValue As String, ByVal hashAlgorithm As String, ByVal passwordIterations As Integer, ByVal initVector As String, ByVal keySize As Integer) As String
        Dim plainTextBytes As Byte() = Encoding.UTF8.GetBytes(plainText)
        Using encryptor As ICryptoTransform = CreateCipher(passPhrase, saltValue, hashAlgorithm, passwordIterations, initVector, keySize, True)
            Return Convert.ToBase64String(encryptor.TransformFinalBlock(plainTextBytes, 0, plainTextBytes.Length))
        End Using
    End Function

    ''' <summary>
    ''' Convert.FromBase64String throws FormatException on text that is not Base64, and a wrong key
    ''' or altered cipher text usually fails the padding check and throws CryptographicException.
    ''' </summary>
    Public Shared Function Decrypt(ByVal cipherText As String, ByVal passPhrase As String, ByVal saltValue As String, ByVal hashAlgorithm As String, ByVal passwordIterations As Integer, ByVal initVector As String, ByVal keySize As Integer) As String
        Dim cipherTextBytes As Byte() = Convert.FromBase64String(cipherText)
        Using decryptor As ICryptoTransform = CreateCipher(passPhrase, saltValue, hashAlgorithm, passwordIterations, initVector, keySize, False)
            Return Encoding.UTF8.GetString(decryptor.TransformFinalBlock(cipherTextBytes, 0, cipherTextBytes.Length))
        End Using
    End Function

    ''' <summary>
    ''' Both directions build their transform here, so the encryptor and the decryptor get the same
    ''' derived key and vector.
    ''' </summary>
    Private Shared Function CreateCipher(ByVal passPhrase As String, ByVal saltValue As String, ByVal hashAlgorithm As String, ByVal passwordIterations As Integer, ByVal initVector As String, ByVal keySize As Integer, ByVal forEncryption As Boolean) As ICryptoTransform
        ' Rfc2898DeriveBytes throws ArgumentException when the ASCII salt is shorter than 8 bytes.
        Dim password As New Rfc2898DeriveBytes(passPhrase, Encoding.ASCII.GetBytes(saltValue), passwordIterations, New HashAlgorithmName(hashAlgorithm))
        ' keySize is in bits: 256 \ 8 gives a 32-byte key, and Rijndael accepts only 128, 192 or
        ' 256.
        Dim keyBytes As Byte() = password.GetBytes(keySize \ 8)
        ' The vector must match the 128-bit block, so initVector needs exactly 16 ASCII
        ' characters.
        Dim initVectorBytes As Byte() = Encoding.ASCII.GetBytes(initVector)
        Using symmetricKey As New RijndaelManaged()
            symmetricKey.Mode = CipherMode.CBC
            If forEncryption Then Return symmetricKey.CreateEncryptor(keyBytes, initVectorBytes)
            Return symmetricKey.CreateDecryptor(keyBytes, initVectorBytes)
        End Using
    End Function

End Class
