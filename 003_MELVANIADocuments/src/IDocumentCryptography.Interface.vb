''' <summary>
''' Certificate-based encryption and decryption of a document, each returning a document of the type
''' parameter.
''' </summary>
Public Interface IDocumentCryptography(Of TDocument)

  Function Encrypt(certificate As System.Security.Cryptography.X509Certificates.X509Certificate2) As TDocument
  Function Decrypt(certificate As System.Security.Cryptography.X509Certificates.X509Certificate2) As TDocument

End Interface
