Namespace Cryptography

    ''' <summary>
    ''' One-way conversion from the plain type to the stored type.
    ''' </summary>
    Public Interface IEncryptor(Of TDecrypted, TEncrypted)

        Function Encrypt(decryptedValue As TDecrypted) As TEncrypted

    End Interface

    ''' <summary>
    ''' Type parameters run encrypted-first, so this reverses an IEncryptor over the same pair of
    ''' types.
    ''' </summary>
    Public Interface IDecryptor(Of TEncrypted, TDecrypted)

        Function Decrypt(encryptedValue As TEncrypted) As TDecrypted

    End Interface

    ''' <summary>
    ''' Encrypts TDecrypted values to TEncrypted and back.
    ''' </summary>
    Public Interface ICryptoProvider(Of TDecrypted, TEncrypted)
        Inherits IEncryptor(Of TDecrypted, TEncrypted), IDecryptor(Of TEncrypted, TDecrypted)
    End Interface

End Namespace
