' Signature data (certificate stream, signer name, date, location, reason and contact) is
' disposable. A signature field exposes its current signature, signs with a signature plus a
' SecureString password, and returns both its certificate and an image for a requested MIME type
' as streams.
Imports System.IO
Imports System.IO.Stream
Imports System.Security

Namespace Pdf.Forms

    Public Interface ISignature
        Inherits IDisposable

        Property Certificate As Stream

        Property Name As String

        Property [Date] As Date

        Property Location As String

        Property Reason As String
        Property Contact As String

    End Interface

    Public Interface ISignatureField
        Inherits IField

        ReadOnly Property Signature As ISignature

        Sub Sign(signature As ISignature, password As SecureString)

        Function GetCertificate() As Stream

        Function GetImage(mimeType As String) As Stream

    End Interface

End Namespace
