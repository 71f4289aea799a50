Imports System.Security.Cryptography
Imports System.Text

Namespace Library.Encryption
    Public Module Encryption

#Region "ID"
        Public Const ID = "{2E7B50B3-26E2-4912-B3AF-243E3BD37622}"
#End Region

#Region "Private Objects"
        ' Key placeholder: supply the real 32-byte key.
        Private credentialKey() As Byte = New Byte(31) {}
#End Region

#Region "Public Functions"

        ''' <summary>
        ''' Encrypt and Decrypt share the one module-level key, so a value round-trips only between
        ''' these two functions.
        ''' </summary>
        Public Function EncryptCredential(plainCredential As String) As String
            Dim EncryptedCriteria As String = Encrypt(plainCredential, credentialKey)
            Return EncryptedCriteria
        End Function

        Public Function DecryptCredential(encryptedCredential As String) As String
            Dim PlainCredentrial As String = Decrypt(encryptedCredential, credentialKey)
            Return PlainCredentrial
        End Function


        ''' <summary>
        ''' The generator is given lowercase letters and digits as its character sets and KeySize as
        ''' its length. ApplicationLog uses it with 150 for test lines.
        ''' </summary>
        Public Function KeyGenerator(KeySize As Integer) As String
            Dim TmpRandom As New RandomKeyGenerator
            TmpRandom.KeyLetters = "abcdefghijklmnopqrstuvwxyz"
            TmpRandom.KeyNumbers = "0123456789"
            TmpRandom.KeyChars = KeySize
            Return TmpRandom.Generate()
        End Function

#End Region

#Region "Private Functions"

        ''' <summary>
        ''' RijndaelManaged uses CBC mode with PKCS7 padding by default. The caller supplies the
        ''' key, and the IV is fixed.
        ''' </summary>
        Private Function Encrypt(plainText As String, key() As Byte) As String
            ' INPUTS: plaintext, key
            ' OUTPUT: base64-encoded ciphertext 
            Dim tDESalg As RijndaelManaged = New RijndaelManaged

            ' IV placeholder: supply the real 16-byte IV.
            Dim encryptor As ICryptoTransform = tDESalg.CreateEncryptor(key, New Byte(15) {})
            ' Encoding.Unicode gives two bytes per character. For example, "abc" gives 6 bytes,
            ' padded to one 16-byte block, producing 24 Base64 characters.
            Dim plainBytes As [Byte]() = Encoding.Unicode.GetBytes(plainText)
            Return Convert.ToBase64String(encryptor. _
                TransformFinalBlock(plainBytes, 0, plainBytes.Length))
        End Function

        Private Function Decrypt(encryptedText As String, key() As Byte) As String
            ' INPUTS: encryptedText, key (byte array)
            ' OUTPUT: plaintext (string)
            Dim tDESalg As RijndaelManaged = New RijndaelManaged

            ' IV placeholder: supply the real 16-byte IV.
            Dim decryptor As ICryptoTransform = tDESalg.CreateDecryptor(key, New Byte(15) {})
            ' Invalid Base64 raises FormatException, and a wrong key or bad padding raises
            ' CryptographicException. Neither is caught, so both reach the caller.
            Dim encryptedBytes() As Byte = Convert.FromBase64String(encryptedText)
            Return Encoding.Unicode.GetString(decryptor. _
              TransformFinalBlock(encryptedBytes, 0, encryptedBytes.Length))

        End Function

#End Region

    End Module
End Namespace
