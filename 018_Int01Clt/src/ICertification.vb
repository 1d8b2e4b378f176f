''' <summary>
''' Client certificate import that reports success, and server certificate registration.
''' </summary>
Public Interface ICertification
    Function ImportClientCertification() As Boolean
    Sub RegisterServerCertification()
End Interface
