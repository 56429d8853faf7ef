' Encrypts and decrypts strings with Rijndael in CBC mode, using a key derived from a passphrase
' and salt by Rfc2898DeriveBytes. Encrypt returns the ciphertext as Base64, and Decrypt reverses
' it. Both calls must get the same passphrase, salt, iteration count, vector and key size, or
' decryption throws or yields wrong text. The shared Default fields are values callers can pass
' in; neither method reads them.
Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Public NotInheritable Class AesCrypto
    '--------- Şifrelemede kullanılan anahtar kelime
    Public Shared DefaultPassPhrase As String = "<PASSPHRASE>"

    Public Shared DefaultSalt As String = "<SALT_VALUE>"

    '--------- Hash iterasyonu 
    Public Shared DefaultIterationCount As Integer = 2

    Public Shared DefaultInitVector As String = "@1B2c3D4e5F6g7H8"

    '--------- Şifreleme algoritmasının anahtar boyutu (128, 192, or 256)
    Public Shared DefaultKeySize As Integer = 256

    Public Shared Function Encrypt(PlainText As String, mkod As String, svector As String, hashtipi As String, hashiterasyon As Integer, vector As String, bitboyutu As Integer) As String
        Dim initVectorBytes As Byte()
        ' RijndaelManaged defaults to 128-bit blocks, so the vector must give exactly 16 ASCII
        ' bytes.
        initVectorBytes = System.Text.Encoding.ASCII.GetBytes(vector)

        Dim saltValueBytes As Byte()
        saltValueBytes = System.Text.Encoding.ASCII.GetBytes(svector)


        Dim plainTextBytes As Byte()
        plainTextBytes = System.Text.Encoding.UTF8.GetBytes(PlainText)


        Dim password As New Rfc2898DeriveBytes(mkod, saltValueBytes, hashiterasyon)


        Dim keyBytes As Byte()
        ' Example: bitboyutu 256 gives 256 / 8 = 32 key bytes. Only 128, 192 and 256 give a valid
        ' key length.
        keyBytes = password.GetBytes(CType(bitboyutu / 8, Integer))


        Dim symmetricaLkey As New RijndaelManaged()
        symmetricaLkey.Mode = CipherMode.CBC


        Dim encryptor As ICryptoTransform
        encryptor = symmetricaLkey.CreateEncryptor(keyBytes, initVectorBytes)

        Dim memoryStream As New System.IO.MemoryStream()
        Dim cryptoStream As New CryptoStream(memoryStream, encryptor, CryptoStreamMode.Write)
        cryptoStream.Write(plainTextBytes, 0, plainTextBytes.Length)
        ' FlushFinalBlock writes the padded last block. Without it, ToArray would miss the final
        ' bytes.
        cryptoStream.FlushFinalBlock()


        Dim cipherTextBytes As Byte()
        cipherTextBytes = memoryStream.ToArray()
        memoryStream.Close()
        cryptoStream.Close()


        Dim cipherText As String
        ' Base64 keeps the ciphertext storable as plain text.
        cipherText = Convert.ToBase64String(cipherTextBytes)

        Return cipherText
    End Function

    Public Shared Function Decrypt(CipherText As String, mkod As String, svector As String, hashtipi As String, hashiterasyon As Integer, vector As String, bitboyutu As Integer) As String
            Dim initVectorBytes As Byte()
            initVectorBytes = System.Text.Encoding.ASCII.GetBytes(vector)

            Dim saltValueBytes As Byte()
            saltValueBytes = System.Text.Encoding.ASCII.GetBytes(svector)

            Dim cipherTextBytes As Byte()
            ' Input that is not valid Base64 throws here, before any decryption.
            cipherTextBytes = Convert.FromBase64String(CipherText)

            Dim password As New Rfc2898DeriveBytes(mkod, saltValueBytes, hashiterasyon)

            Dim keyBytes As Byte()
            keyBytes = password.GetBytes(CType(bitboyutu / 8, Integer))

            Dim symmetricKey As New RijndaelManaged()
            symmetricKey.Mode = CipherMode.CBC

            Dim decryptor As ICryptoTransform
            decryptor = symmetricKey.CreateDecryptor(keyBytes, initVectorBytes)

            Dim memoryStream As New MemoryStream(cipherTextBytes)
            Dim cryptoStream As New CryptoStream(memoryStream, decryptor, CryptoStreamMode.Read)
            Dim plainTextBytes As Byte()
            ' The plaintext is never longer than the ciphertext, so this buffer of Length + 1
            ' bytes is big enough.
            ReDim plainTextBytes(cipherTextBytes.Length)
            Dim decryptedByteCount As Integer
            Try
                Dim readCount As Integer
                Do
                    ' Read can return fewer bytes than requested, so the loop keeps reading until
                    ' it returns 0.
                    readCount = cryptoStream.Read(plainTextBytes, decryptedByteCount, plainTextBytes.Length - decryptedByteCount)
                    decryptedByteCount += readCount
                Loop While readCount > 0 AndAlso decryptedByteCount < plainTextBytes.Length
            Finally
                memoryStream.Close()
                cryptoStream.Close()
                decryptor.Dispose()
                symmetricKey.Clear()
            End Try

            Dim PLAINTEXT As String
            ' Only the bytes actually decrypted are decoded, which drops the padding and the
            ' unused tail of the buffer.
            PLAINTEXT = Encoding.UTF8.GetString(plainTextBytes, 0, decryptedByteCount)

            Return PLAINTEXT
    End Function

End Class
