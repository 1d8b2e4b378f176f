Namespace Cryptography

    Public Interface IEncryptor(Of TDecrypted, TEncrypted)

        Function Encrypt(decryptedValue As TDecrypted) As TEncrypted

    End Interface

    Public Interface IDecryptor(Of TEncrypted, TDecrypted)

        Function Decrypt(encryptedValue As TEncrypted) As TDecrypted

    End Interface

End Namespace
