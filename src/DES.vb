Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' Encrypts strings with TripleDES, keyed by the MD5 hash of the ASCII secret and by default in ECB
''' mode, and writes the ciphertext as uppercase hex; Desencriptar parses that hex and reverses it.
''' The Ciclo methods repeat the operation, each pass encrypting the hex text of the previous one,
''' so the output grows with every cycle. AES.CicloEncriptar uses CicloEncriptar to derive its salt.
''' </summary>
Public Class DES

    Public Shared Function Encriptar(ByVal InputString As String, ByVal SecretKey As String, Optional ByVal CyphMode As CipherMode = CipherMode.ECB) As String
        Try
            Dim TripleDESWorker As New TripleDESCryptoServiceProvider()
            Dim InputBytes() As Byte = UTF8Encoding.UTF8.GetBytes(InputString)
            Dim HashMD5 As New MD5CryptoServiceProvider()
            Dim TripleDESKey() As Byte
            ' MD5 yields 16 bytes, which TripleDES takes as a two-key key.
            TripleDESKey = HashMD5.ComputeHash(ASCIIEncoding.ASCII.GetBytes(SecretKey))
            TripleDESWorker.Key = TripleDESKey
            TripleDESWorker.Mode = CyphMode
            Dim DESEncryptTransform As System.Security.Cryptography.ICryptoTransform = TripleDESWorker.CreateEncryptor()
            Dim DESCyphStream As System.IO.MemoryStream = New System.IO.MemoryStream()
            Dim DESEncryptStream As New System.Security.Cryptography.CryptoStream(DESCyphStream, DESEncryptTransform, System.Security.Cryptography.CryptoStreamMode.Write)
            DESEncryptStream.Write(InputBytes, 0, InputBytes.Length)
            ' PKCS7 pads to 8-byte blocks: 5 input bytes give 8 cipher bytes, and 8 give 16.
            DESEncryptStream.FlushFinalBlock()
            Dim DESCypherString As New Text.StringBuilder
            Dim DESCypherStringArray() As Byte

            DESCypherStringArray = DESCyphStream.ToArray
            DESCyphStream.Close()
            Dim i As Integer
            ' Each byte becomes two uppercase hex digits, so the result is twice the cipher
            ' length.
            For i = 0 To UBound(DESCypherStringArray)
                DESCypherString.AppendFormat("{0:X2}", DESCypherStringArray(i))
            Next

            Return DESCypherString.ToString

        Catch ex As System.Security.Cryptography.CryptographicException
            Return ""
        End Try
    End Function

    Public Shared Function Desencriptar(ByVal InputString As String, ByVal SecretKey As String, Optional ByVal CyphMode As CipherMode = CipherMode.ECB) As String

        ' In VB, Nothing also equals String.Empty, so a null input returns "" too.
        If InputString = String.Empty Then Return ""

        Dim TripleDESWorker As New TripleDESCryptoServiceProvider()
        ' The array covers one byte per hex pair: "0A1B" gives 2 bytes, indexes 0 to 1.
        Dim TripleDESBytes(0 To CInt((InputString.Length / 2) - 1)) As Byte
        Dim HashMD5 As New MD5CryptoServiceProvider()

        TripleDESWorker.Key = HashMD5.ComputeHash(ASCIIEncoding.ASCII.GetBytes(SecretKey))
        TripleDESWorker.Mode = CyphMode
        For i As Integer = 0 To TripleDESBytes.Length - 1
            ' Non-hex characters make Convert.ToByte throw, and this method doesn't catch that.
            TripleDESBytes(i) = Convert.ToByte(InputString.Substring(i * 2, 2), 16)
        Next

        Dim _MemStream As New System.IO.MemoryStream
        Dim CryptoDecryptStream As System.Security.Cryptography.CryptoStream
        Dim DSCryptTransform As System.Security.Cryptography.ICryptoTransform
        DSCryptTransform = TripleDESWorker.CreateDecryptor()
        CryptoDecryptStream = New Security.Cryptography.CryptoStream(_MemStream, DSCryptTransform, Security.Cryptography.CryptoStreamMode.Write)
        CryptoDecryptStream.Write(TripleDESBytes, 0, TripleDESBytes.Length)
        ' Strips the padding; a wrong key or altered data throws CryptographicException to the
        ' caller.
        CryptoDecryptStream.FlushFinalBlock()
        Dim DESDecryptedBytes() As Byte
        DESDecryptedBytes = _MemStream.ToArray
        _MemStream.Close()

        Return UTF8Encoding.UTF8.GetString(DESDecryptedBytes)
    End Function

    Public Shared Function CicloEncriptar(str As String, Optional pass As String = "", Optional CICLOS As Integer = 1) As String
        Dim x As Integer = 0
        Dim result As String = str
        ' CICLOS of zero or less returns str unchanged. Each pass grows the text: 5 bytes become
        ' 16 hex characters, those 16 bytes encrypt to 24, giving 48 characters.
        While x < CICLOS
            result = Encriptar(result, pass, CipherMode.ECB)
            x += 1
        End While
        Return result
    End Function
    Public Shared Function CicloDesencriptar(str As String, Optional pass As String = "", Optional CICLOS As Integer = 1) As String
        Dim x As Integer = 0
        Dim result As String = str
        ' Every layer uses the same key, so CICLOS calls of Desencriptar undo CICLOS layers of
        ' CicloEncriptar.
        While x < CICLOS
            result = Desencriptar(result, pass, CipherMode.ECB)
            x += 1
        End While
        Return result
    End Function
End Class
