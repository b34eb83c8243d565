Imports System.Security.Cryptography
Imports System.Text
Imports System.IO

''' <summary>
''' Converts text to Base64 DES ciphertext and back, using the same key derivation and
''' initialization vector in both directions so that Decrypt reverses Encrypt. Each method takes the
''' key's first eight characters as UTF-8 bytes, writes the data through a CryptoStream into a
''' MemoryStream, then converts the buffered bytes. Neither method keeps state between calls. Any
''' exception becomes the return value "-1".
''' </summary>
Public Class Encryption64

    ''' <summary>
    ''' Key of the values this library keeps encrypted (parameters, share credentials).
    ''' </summary>
    Friend Const ChiaveVellelio As String = "Vellelio"

    Public Shared Function Decrypt(ByVal stringToDecrypt As String, ByVal sEncryptionKey As String) As String
        Dim Key() As Byte = {}
        Dim IV() As Byte = {&H12, &H34, &H56, &H78, &H90, &HAB, &HCD, &HEF}
        Dim inputByteArray(stringToDecrypt.Length) As Byte

        Try
            ' DES needs exactly eight key bytes, so a key shorter than eight characters, or one
            ' with multibyte characters, fails here or in CreateDecryptor and yields "-1".
            Key = System.Text.Encoding.UTF8.GetBytes(Left(sEncryptionKey, 8))

            Dim des As New DESCryptoServiceProvider()

            ' Text that is not valid Base64 throws here.
            inputByteArray = Convert.FromBase64String(stringToDecrypt)

            Dim ms As New MemoryStream()
            Dim cs As New CryptoStream(ms,
            des.CreateDecryptor(Key, IV), CryptoStreamMode.Write)

            cs.Write(inputByteArray, 0, inputByteArray.Length)
            ' Flushing the final block removes the padding; a wrong key usually makes that check
            ' throw.
            cs.FlushFinalBlock()

            Dim utf8Encoding As System.Text.Encoding = System.Text.Encoding.UTF8
            Return utf8Encoding.GetString(ms.ToArray)
        Catch e As System.Exception
            Return "-1"
        End Try

    End Function


    Public Shared Function Encrypt(ByVal stringToEncrypt As String, ByVal SEncryptionKey As String) As String
        Try
            Dim key() As Byte = {}
            Dim IV() As Byte = {&H12, &H34, &H56, &H78, &H90, &HAB, &HCD, &HEF}
            Dim inputByteArray() As Byte

            key = System.Text.Encoding.UTF8.GetBytes(Left(SEncryptionKey, 8))

            Dim des As New DESCryptoServiceProvider()
            inputByteArray = Encoding.UTF8.GetBytes(stringToEncrypt)

            Dim ms As New MemoryStream()
            Dim cs As New CryptoStream(ms, des.CreateEncryptor(key, IV), CryptoStreamMode.Write)

            cs.Write(inputByteArray, 0, inputByteArray.Length)
            cs.FlushFinalBlock()

            ' Eight bytes of input such as "abcdefgh" gain a full padding block, giving 16 bytes
            ' and 24 Base64 characters.
            Return Convert.ToBase64String(ms.ToArray)
        Catch e As System.Exception
            Return "-1"

        End Try

    End Function


End Class
