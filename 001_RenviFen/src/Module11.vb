Imports System.Data.SqlClient
Imports System.Math
Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' Module members can be used without qualification anywhere in the RenviFen namespace.
''' </summary>
Module Module11

    ''' <summary>
    ''' Text encryption built on AES/Rijndael in CBC mode, with the key derived from a passphrase by
    ''' PBKDF2 (Rfc2898DeriveBytes). Text encrypted here can be read back by Decrypt only with the
    ''' same passPhrase, saltValue, passwordIterations, initVector and keySize. Changing any one of
    ''' them makes stored values unreadable.
    ''' </summary>
    Public Class RijndaelSimple
        ''' <summary>
        ''' keySize is in bits and must be 128, 192 or 256, which gives 16, 24 or 32 key bytes.
        ''' Other values make CreateEncryptor throw. The output is Base64. With the default PKCS7
        ''' padding, the ciphertext is always a whole number of 16-byte blocks. For example, 5 UTF-8
        ''' bytes become 16 bytes, which is 24 Base64 characters, and exactly 16 bytes become 32
        ''' bytes, which is 44 characters.
        ''' </summary>
        Public Shared Function Encrypt(ByVal plainText As String, ByVal passPhrase As String, ByVal saltValue As String, ByVal hashAlgorithm As String, ByVal passwordIterations As Integer, ByVal initVector As String, ByVal keySize As Integer) As String


            Dim initVectorBytes As Byte()

            ' ASCII bytes, one per character. The IV must be exactly 16 characters to match the
            ' 128-bit block size, or CreateEncryptor throws. Non-ASCII characters become "?" and
            ' shrink the key space.
            initVectorBytes = Encoding.ASCII.GetBytes(initVector)


            Dim saltValueBytes As Byte()
            ' Rfc2898DeriveBytes rejects a salt shorter than 8 bytes, so saltValue needs at least
            ' 8 ASCII characters.
            saltValueBytes = Encoding.ASCII.GetBytes(saltValue)


            Dim plainTextBytes As Byte()
            ' The plaintext is encoded as UTF-8, which is why Decrypt decodes with UTF-8. Using
            ' ASCII on either side would turn accented characters into "?".
            plainTextBytes = Encoding.UTF8.GetBytes(plainText)

            ' Derivation uses HMAC-SHA1 with the given iteration count. The same inputs always
            ' produce the same key, which is what lets Decrypt rebuild it.
            Dim Password As New Rfc2898DeriveBytes(passPhrase, saltValueBytes, passwordIterations)

            ' keySize / 8 is a Double that CInt rounds. For example, 256 gives 32 bytes.
            Dim keyBytes As Byte() = Password.GetBytes(CInt(keySize / 8))
            Dim symmetricKey As New RijndaelManaged()
            ' CBC needs the same IV on both sides. The padding keeps its default of PKCS7.
            symmetricKey.Mode = CipherMode.CBC
            ' Key and IV are given explicitly, so the random values RijndaelManaged generates on
            ' construction are never used.
            Dim encryptor As ICryptoTransform = symmetricKey.CreateEncryptor(keyBytes, initVectorBytes)
            Dim memoryStream As New MemoryStream()
            Dim cryptoStream As New CryptoStream(memoryStream, encryptor, CryptoStreamMode.Write)
            cryptoStream.Write(plainTextBytes, 0, plainTextBytes.Length)
            ' FlushFinalBlock writes the last padded block. Without it, ToArray would miss up to
            ' 16 bytes and Decrypt would fail on padding.
            cryptoStream.FlushFinalBlock()
            ' The array is read before the streams are closed. MemoryStream.ToArray still works
            ' after Close, but reading it first keeps the order independent of that detail.
            Dim cipherTextBytes As Byte() = memoryStream.ToArray()
            memoryStream.Close()
            cryptoStream.Close()
            ' Base64 makes the bytes storable as text. Its length is 4 * ceil(n / 3) for n cipher
            ' bytes.
            Dim cipherText As String = Convert.ToBase64String(cipherTextBytes)
            Return cipherText

        End Function

        ''' <summary>
        ''' This must mirror Encrypt's parameters exactly. A wrong passphrase, salt, IV or key size
        ''' usually shows up as a CryptographicException about bad padding, not as garbled text.
        ''' </summary>
        Public Shared Function Decrypt(ByVal cipherText As String, ByVal passPhrase As String, ByVal saltValue As String, ByVal hashAlgorithm As String, ByVal passwordIterations As Integer, ByVal initVector As String, ByVal keySize As Integer) As String

            ' Convert strings defining encryption key characteristics into byte
            ' arrays. Let us assume that strings only contain ASCII codes.
            ' If strings include Unicode characters, use Unicode, UTF7, or UTF8
            ' encoding.
            Dim initVectorBytes As Byte()
            initVectorBytes = Encoding.ASCII.GetBytes(initVector)
            Dim saltValueBytes As Byte()
            saltValueBytes = Encoding.ASCII.GetBytes(saltValue)
            ' Convert our ciphertext into a byte array.
            Dim cipherTextBytes As Byte()
            ' Throws FormatException if the stored value is not valid Base64, for example plain
            ' text that was never encrypted.
            cipherTextBytes = Convert.FromBase64String(cipherText)
            ' First, we must create a password, from which the key will be 
            ' derived. This password will be generated from the specified 
            ' passphrase and salt value. Password creation can be done in
            ' several iterations.

            Dim Password As New Rfc2898DeriveBytes(passPhrase, saltValueBytes, passwordIterations)

            ' Use the password to generate pseudo-random bytes for the encryption
            ' key. Specify the size of the key in bytes (instead of bits).
            Dim keyBytes As Byte() = Password.GetBytes(CInt(keySize / 8))

            ' Create uninitialized Rijndael encryption object.
            Dim symmetricKey As New RijndaelManaged()

            ' It is reasonable to set encryption mode to Cipher Block Chaining
            ' (CBC). Use default options for other symmetric key parameters.
            symmetricKey.Mode = CipherMode.CBC

            ' Generate decryptor from the existing key bytes and initialization 
            ' vector. Key size will be defined based on the number of the key 
            ' bytes.
            Dim decryptor As ICryptoTransform = symmetricKey.CreateDecryptor(keyBytes, initVectorBytes)


            ' Define memory stream which will be used to hold encrypted data.
            Dim memoryStream As New MemoryStream(cipherTextBytes)

            ' Define crypto stream which will be used to decrypt the data.
            Dim cryptoStream As New CryptoStream(memoryStream, decryptor, CryptoStreamMode.Read)

            ' Since at this point we don't know what the size of decrypted data
            ' will be, allocate the buffer long enough to hold ciphertext;
            ' plaintext is never longer than ciphertext.
            Dim plainTextBytes As Byte()
            ' ReDim takes an upper bound, so the buffer holds cipherTextBytes.Length + 1 bytes.
            ' Only decryptedByteCount of them are used further down.
            ReDim plainTextBytes(cipherTextBytes.Length)

            ' Start decrypting.
            Dim decryptedByteCount As Integer = cryptoStream.Read(plainTextBytes,
                                                                  0,
                                                                  plainTextBytes.Length)

            ' Close both streams.
            memoryStream.Close()
            cryptoStream.Close()

            ' Convert decrypted data into a string.
            Dim plainText As String
            ' Decoding stops at decryptedByteCount. This drops the unused tail of the buffer,
            ' including the extra byte from ReDim.
            plainText = Encoding.UTF8.GetString(plainTextBytes, 0, decryptedByteCount)

            ' Return decrypted string.
            Return plainText
        End Function

    End Class


End Module
