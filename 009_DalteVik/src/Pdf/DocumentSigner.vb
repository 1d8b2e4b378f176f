Imports System.Security
Imports Aspose.Pdf
Imports MELVANIA.Documents
Imports MELVANIA.Documents.Pdf
Imports MELVANIA.Documents.Pdf.Forms
Imports MELVANIA.IO
Imports MELVANIA.Security.Cryptography.X509Certificates

Namespace Pdf

  Partial Public NotInheritable Class DocumentSigner
    Implements IDisposable

    ''' <summary>
    ''' Set after the first Dispose call, so later calls skip the disposal block.
    ''' </summary>
    Private disposedValue As Boolean
    Private _pdfFileSignature As Aspose.Pdf.Facades.PdfFileSignature

    ''' <summary>
    ''' With disposing True, both the signature facade and the form passed to the constructor are
    ''' disposed, so the form is unusable once the signer is disposed. With False, only the
    ''' references are dropped.
    ''' </summary>
    Protected Sub Dispose(disposing As Boolean)
      If Not Me.disposedValue Then
        If disposing Then
          Me._pdfFileSignature.Dispose()
          Me._form.Dispose()
        End If
        Me._pdfFileSignature = Nothing
        Me._form = Nothing
      End If
      Me.disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
      Me.Dispose(disposing:=True)
    End Sub

    ''' <summary>
    ''' Runs once for the type before any instance exists, so the Aspose PDF license is set before
    ''' any facade is created.
    ''' </summary>
    Shared Sub New()
      License.SetLicense(License.LicenseType.PDF)
    End Sub

    Public Sub New(form As DalteVik.Pdf.Forms.Form)
      Me._form = form
      ' The facade works on the form's own internal Aspose document, so signing changes that
      ' document object.
      Me._pdfFileSignature = New Aspose.Pdf.Facades.PdfFileSignature(form.GetInternalAsposeDocument)
    End Sub

    Public Sub Sign(signatureField As ISignatureField, signature As ISignature, password As SecureString)
      Me.Sign(signatureField.FullName, signature, password)
    End Sub

    Public Sub Sign(fieldName As String, signature As ISignature, password As SecureString)
      Dim converter As New Forms.SignatureConverter
      ' SignatureConverter turns the signature and password into an Aspose signature, which is
      ' applied to the field with the given full name.
      Me._pdfFileSignature.Sign(fieldName, converter.Convert(signature, password))
    End Sub

    Public Sub Certify(signature As ISignature, password As SecureString)
      Dim converter As New Forms.SignatureConverter
      ' Only the signature's certificate is used, with the NoChanges permission, so the certified
      ' document permits no further changes.
      Dim asposeDocMdPSignature As New Aspose.Pdf.Forms.DocMDPSignature(converter.Convert(signature.Certificate, password), Aspose.Pdf.Forms.DocMDPAccessPermissions.NoChanges)
      ' The reason, contact and location are empty and visible is False with an empty rectangle,
      ' so no visible signature appearance is placed.
      Me._pdfFileSignature.Certify(0, String.Empty, String.Empty, String.Empty, False, System.Drawing.Rectangle.Empty, asposeDocMdPSignature)
    End Sub

    Public Sub Save(stream As IO.Stream)
      Me._pdfFileSignature.Save(stream)
    End Sub

    Public Sub Save(path As String)
      Me._pdfFileSignature.Save(path)
    End Sub

    Public Async Function SaveAsync(stream As IO.Stream, cancellationToken As Threading.CancellationToken) As Threading.Tasks.Task
      ' Passes the synchronous Save overload, its argument and the token to RunAsync and awaits
      ' the result.
      Await MELVANIA.Threading.Thread.RunAsync(AddressOf Me.Save, stream, cancellationToken)
    End Function

    Public Async Function SaveAsync(path As String, cancellationToken As Threading.CancellationToken) As Threading.Tasks.Task
      Await MELVANIA.Threading.Thread.RunAsync(AddressOf Me.Save, path, cancellationToken)
    End Function

  End Class

End Namespace
