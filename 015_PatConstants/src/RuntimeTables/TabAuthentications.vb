' Holds the column names for a signature identifier and a public key.
Namespace RuntimeTables
    Public Class TabAuthentications
        Public Const csSignatureIdentifier As String = "SIGNATUREIDENTIFIER"
        Public Const csPublicKey As String = "PUBLICKEY"
    End Class
End Namespace
