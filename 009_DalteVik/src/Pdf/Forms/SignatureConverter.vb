Imports System.Security
Imports MELVANIA.Documents.Pdf.Forms

Namespace Pdf.Forms

  ''' <summary>
  ''' Turns the platform's signature (certificate file and signer details) into the toolkit's
  ''' PKCS#7 signature.
  ''' </summary>
  Friend NotInheritable Class SignatureConverter

    Friend Function Convert(signature As ISignature, password As SecureString) As Aspose.Pdf.Forms.Signature
      Dim result = Convert(signature.Certificate, password)
      result.Reason = signature.Reason
      result.Location = signature.Location
      result.ContactInfo = signature.Contact
      If signature.Date <> Date.MinValue Then result.Date = signature.Date
      Return result
    End Function

    Friend Function Convert(certificate As IO.Stream, password As SecureString) As Aspose.Pdf.Forms.Signature
      If certificate.CanSeek Then certificate.Position = 0
      Return New Aspose.Pdf.Forms.PKCS7(certificate, New Global.System.Net.NetworkCredential(String.Empty, password).Password)
    End Function

  End Class

End Namespace
