Imports System.Security.Cryptography
Imports System.Linq
Imports System.Text
Imports System.IO

''' <summary>
''' Encrypts strings with Rijndael in CBC mode to Base64 text and decrypts them back, deriving the
''' key from a passphrase, salt, hash name and iteration count through PasswordDeriveBytes, and the
''' IV from the ASCII bytes of a string. The Ciclo wrappers fix SHA1, a 256-bit key and a constant
''' 16-character IV. They build the salt by running DES.CicloEncriptar on the passphrase keyed with
''' itself, so encrypting and decrypting must use the same pass and ciclos. Decrypt and both
''' wrappers return an empty string on any exception.
''' </summary>
Public Class AES

    Public Shared Function Encrypt(ByVal plainText As String, ByVal passPhrase As String, ByVal saltValue As String, ByVal hashAlgorithm As String, ByVal passwordIterations As Integer, ByVal initVector As String, ByVal keySize As Integer) As String

        ' The block size is the default 128 bits, so the IV string must give exactly 16 ASCII
        ' bytes; characters outside ASCII become '?'.
        Dim initVectorBytes As Byte() = Encoding.ASCII.GetBytes(initVector)

        Dim saltValueBytes As Byte() = Encoding.ASCII.GetBytes(saltValue)
        Dim plainTextBytes As Byte() = Encoding.UTF8.GetBytes(plainText)
        Dim password As New PasswordDeriveBytes(passPhrase, saltValueBytes, hashAlgorithm, passwordIterations)
        ' keySize is in bits: 256 \ 8 gives a 32-byte key.
        Dim keyBytes As Byte() = password.GetBytes(keySize \ 8)

        ' Default PKCS7 padding rounds the output up to the next 16-byte multiple: 5 plaintext
        ' bytes give 16 cipher bytes, and 16 give 32.
        Dim symmetricKey As New RijndaelManaged() With {.Mode = CipherMode.CBC}
        Dim encryptor As ICryptoTransform = symmetricKey.CreateEncryptor(keyBytes, initVectorBytes)

        Dim memoryStream As New MemoryStream()
        Dim cryptoStream As New CryptoStream(memoryStream, encryptor, CryptoStreamMode.Write)
        cryptoStream.Write(plainTextBytes, 0, plainTextBytes.Length)
        ' Writes the padded last block; without it the final block never reaches memoryStream.
        cryptoStream.FlushFinalBlock()

        Dim cipherTextBytes() As Byte = memoryStream.ToArray()
        memoryStream.Close()
        cryptoStream.Close()

        Dim cipherText As String = Convert.ToBase64String(cipherTextBytes)
        Return cipherText
    End Function

    Public Shared Function Decrypt(ByVal cipherText As String, ByVal passPhrase As String, ByVal saltValue As String, ByVal hashAlgorithm As String, ByVal passwordIterations As Integer, ByVal initVector As String, ByVal keySize As Integer) As String

        ' Bad Base64 or a wrong key (failing padding check) both end in the Catch and yield "".
        Try
            Dim initVectorBytes As Byte() = Encoding.ASCII.GetBytes(initVector)

            Dim saltValueBytes As Byte() = Encoding.ASCII.GetBytes(saltValue)
            Dim cipherTextBytes() As Byte = Convert.FromBase64String(cipherText)
            Dim password As New PasswordDeriveBytes(passPhrase, saltValueBytes, hashAlgorithm, passwordIterations)
            Dim keyBytes As Byte() = password.GetBytes(keySize \ 8)

            Dim symmetricKey As New RijndaelManaged() With {.Mode = CipherMode.CBC}
            Dim decryptor As ICryptoTransform = symmetricKey.CreateDecryptor(keyBytes, initVectorBytes)
            Dim memoryStream As New MemoryStream(cipherTextBytes)
            Dim cryptoStream As New CryptoStream(memoryStream, decryptor, CryptoStreamMode.Read)
            ' A VB array bound is the upper index, so this buffer holds cipherTextBytes.Length + 1
            ' bytes, and the plaintext is never longer than the ciphertext.
            Dim plainTextBytes(cipherTextBytes.Length) As Byte
            Dim decryptedByteCount As Integer = cryptoStream.Read(plainTextBytes, 0, plainTextBytes.Length)

            memoryStream.Close()
            cryptoStream.Close()

            ' decryptedByteCount trims the unused tail of the oversized buffer.
            Dim plainText As String = Encoding.UTF8.GetString(plainTextBytes, 0, decryptedByteCount)
            Return plainText
        Catch ex As Exception
            Return ""
        End Try
    End Function

    Public Shared Function CicloEncriptar(txt As String, Optional pass As String = "", Optional ciclos As Integer = 1) As String
        ' ciclos is both the PBKDF iteration count and the number of DES passes that build the
        ' salt.
        If ciclos < 1 Then ciclos = 1
        If pass = "" Then pass = "!GFrcm*z7Gl%dGVyYWN0!XZlJDNN!¡wxN5"
        Try
            ' The salt is the hex text from DES.CicloEncriptar, fixed for a given pass and ciclos;
            ' a 10-byte pass with ciclos 1 pads to 16 bytes, giving a 32-character salt.
            Return AES.Encrypt(txt, pass, DES.CicloEncriptar(pass, pass, ciclos), "SHA1", ciclos, "41B2c3s$e5F6g8H/", 256)
        Catch de As Exception
            Return ""
        End Try
    End Function
    Public Shared Function CicloDesencriptar(txt As String, Optional pass As String = "", Optional ciclos As Integer = 1) As String
        If ciclos < 1 Then ciclos = 1
        If pass = "" Then pass = "!GFrcm*z7Gl%dGVyYWN0!XZlJDNN!¡wxN5"
        Try
            ' Rebuilds the same salt, so txt decrypts only with the pass and ciclos used by
            ' CicloEncriptar.
            Return AES.Decrypt(txt, pass, DES.CicloEncriptar(pass, pass, ciclos), "SHA1", ciclos, "41B2c3s$e5F6g8H/", 256)
        Catch de As Exception
            Return ""
        End Try
    End Function
End Class
