' Signs or certifies a PDF with a PKCS7 certificate read from a stream or a file, then saves the
' result. Every constructor ends in the one that wraps the Aspose document in a PdfFileSignature,
' and all signing, certifying and saving go through that object. The class disposes the document
' only when it opened it from a path or stream; a document passed in stays with the caller. Save
' refuses to run after Dispose.
Imports System.IO
Imports Aspose.Pdf.Forms
Imports Aspose.Pdf.Facades
Imports System.Drawing

Namespace Pdf
    ''' <summary>
    ''' Use DocumentSigner instead
    ''' </summary>
    <Obsolete("10.03.2021 jdo: Use DocumentSigner instead!")>
    Public Class PDFSignature
        Implements IDisposable
        Private disposedValue As Boolean
        Private disposeDocument As Boolean
        Private _document As Aspose.Pdf.Document
        Private _pdfFileSignature As PdfFileSignature

        Private _Reason As String

        Protected Overridable Sub Dispose(disposing As Boolean)
            If Not disposedValue Then
                If disposing Then
                    _pdfFileSignature?.Dispose()
                    ' Only documents opened by the path or stream constructors are disposed here.
                    ' Those constructors set the flag after the chained constructor returns.
                    If disposeDocument Then _document?.Dispose()
                End If
                _document = Nothing
                _pdfFileSignature = Nothing
            End If
            disposedValue = True
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Dispose(True)
            GC.SuppressFinalize(Me)
        End Sub

        ''' <summary>
        ''' Runs once before the first instance is created, so the PDF license is set before any
        ''' Aspose document is opened here.
        ''' </summary>
        Shared Sub New()
            License.SetLicense(License.LicenseType.PDF)
        End Sub

        Public Sub New(path As String)
            Me.New(New Aspose.Pdf.Document(path))

            'Document will automatically disposed
            Me.disposeDocument = True
        End Sub

        Public Sub New(stream As Stream)
            Me.New(New Aspose.Pdf.Document(stream))

            'Document will automatically disposed
            Me.disposeDocument = True
        End Sub

        ''' <summary>
        ''' Uses the Aspose document inside the given Document without taking ownership, so
        ''' disposing this object leaves it open.
        ''' </summary>
        Public Sub New(doc As Document)
            Me.New(doc.GetInternalAsposeDocument())
        End Sub

        Friend Sub New(doc As Aspose.Pdf.Document)
            Me._document = doc
            Me._pdfFileSignature = New PdfFileSignature(doc)
        End Sub

        Public Property Reason As String
            Set(value As String)
                _Reason = value
            End Set
            Get
                Return _Reason
            End Get
        End Property

        ''' <summary>
        ''' Fills an empty or whitespace field name with the first entry of GetSignNames(True). The
        ''' name is left unchanged when a name was given or that list is empty. ByRef lets the
        ''' public Sign overloads pass their own parameter and use the chosen name on the next line.
        ''' </summary>
        Private Shared Sub Sign(this As PdfFileSignature, ByRef signFieldName As String)
            If String.IsNullOrWhiteSpace(signFieldName) Then
                Dim signNames As IList = DirectCast(this.GetSignNames(True), IList)
                If signNames.Count >= 1 Then
                    signFieldName = CStr(signNames(0))
                End If
            End If
        End Sub

        Public Sub Sign(signature As Stream, signaturePassword As System.Security.SecureString, signFieldName As String)
            Sign(Me._pdfFileSignature, signFieldName)
            Me.Sign(Me.GetPKCS7Signature(signature, signaturePassword), signFieldName)
        End Sub

        Public Sub Sign(signature As Stream, signaturePassword As System.Security.SecureString)
            Me.Sign(signature, signaturePassword, String.Empty)
        End Sub

        Public Sub Sign(signature As String, signaturePassword As System.Security.SecureString, signFieldName As String)
            Sign(Me._pdfFileSignature, signFieldName)
            Me.Sign(Me.GetPKCS7Signature(signature, signaturePassword), signFieldName)
        End Sub

        Public Sub Sign(signature As String, signaturePassword As System.Security.SecureString)
            Me.Sign(signature, signaturePassword, String.Empty)
        End Sub

        ''' <summary>
        ''' Signs the named field with the given certificate. An empty name is passed on unchanged
        ''' here, because only the stream and path overloads pick a default field.
        ''' </summary>
        Public Sub Sign(signature As PKCS7, signFieldName As String)
            Me._pdfFileSignature.Sign(signFieldName, signature)
        End Sub

        Public Sub Certify(signatureStream As Stream, signaturePassword As System.Security.SecureString)
            Dim signature As PKCS7 = Me.GetPKCS7Signature(signatureStream, signaturePassword)
            ' Certifies with NoChanges, so the MDP permissions recorded with the signature allow
            ' no later changes to the document.
            Dim docMDP = New DocMDPSignature(signature, DocMDPAccessPermissions.NoChanges)

            Me._pdfFileSignature.Certify(0, String.Empty, String.Empty, String.Empty, False, System.Drawing.Rectangle.Empty, docMDP)
        End Sub

        Private Function GetPKCS7Signature(stream As Stream, streamPassword As System.Security.SecureString) As PKCS7
            ' The secure password is turned into a plain string because the PKCS7 constructor
            ' takes one. ShowProperties is switched off on every PKCS7 built here.
            Dim pkcs As PKCS7 = New PKCS7(stream, MELVANIA.Security.SecureString.ConvertToString(streamPassword))
            pkcs.ShowProperties = False
            Return pkcs
        End Function
        Private Function GetPKCS7Signature(path As String, streamPassword As System.Security.SecureString) As PKCS7
            Dim pkcs As PKCS7 = New PKCS7(path, MELVANIA.Security.SecureString.ConvertToString(streamPassword))
            pkcs.ShowProperties = False
            Return pkcs
        End Function

        Public Sub Save(stream As Stream)
            ' After Dispose the signer is Nothing, so this check raises ObjectDisposedException
            ' where a NullReferenceException would otherwise occur.
            If Me.disposedValue Then
                Throw New ObjectDisposedException("_pdfFileSignature")
            End If
            Me._pdfFileSignature.Save(stream)
        End Sub

        ''' <summary>
        ''' Saves the signed document to the givven path
        ''' </summary>
        ''' <param name="path"></param>
        Public Sub Save(path As String)
            If Me.disposedValue Then
                Throw New ObjectDisposedException("_pdfFileSignature")
            End If
            Me._pdfFileSignature.Save(path)
        End Sub

    End Class
End Namespace
