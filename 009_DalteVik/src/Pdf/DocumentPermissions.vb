Imports System
Imports System.IO
Imports Aspose.Pdf
Imports Aspose.Pdf.Facades
Namespace Pdf

    ''' <summary>
    ''' Reads and changes the print permission of a PDF loaded from a stream.
    ''' </summary>
    Public Class DocumentPermissions
        Implements IDisposable

        Private disposedValue As Boolean

        ' IDisposable
        Protected Overridable Sub Dispose(disposing As Boolean)
            If Not Me.disposedValue Then
                If disposing Then
                    Me._fileSecurity.Dispose()
                    Me._fileInfo.Dispose()
                    Me._documentPrivileges = Nothing
                    Me._document = Nothing
                End If
            End If
            Me.disposedValue = True
        End Sub

#Region " IDisposable Support "
        ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
        Public Sub Dispose() Implements IDisposable.Dispose
            ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
            Dispose(True)
            GC.SuppressFinalize(Me)
        End Sub
#End Region


        Private _document As Aspose.Pdf.Document
        Public Sub New(ByVal s As Stream)
            ' The stream is loaded without a password.
            Me._document = New Aspose.Pdf.Document(s)
            Me._fileSecurity = New Aspose.Pdf.Facades.PdfFileSecurity(_document)
            Me._fileInfo = New Aspose.Pdf.Facades.PdfFileInfo(_document)
            ' AllowPrint reads and writes this privilege object. Changes reach the document only
            ' when Save passes it to SetPrivilege.
            _documentPrivileges = _fileInfo.GetDocumentPrivilege()
        End Sub

        Private _fileSecurity As Aspose.Pdf.Facades.PdfFileSecurity
        Private _fileInfo As Aspose.Pdf.Facades.PdfFileInfo
        Private _documentPrivileges As Aspose.Pdf.Facades.DocumentPrivilege

        Public Property AllowPrint() As Boolean
            Get
                Return _documentPrivileges.AllowPrint
            End Get
            Set(ByVal value As Boolean)
                _documentPrivileges.AllowPrint = value
            End Set
        End Property


        Public Sub Save(ByVal stream As Stream)
            ' The privileges must be applied before saving, or the AllowPrint change is missing
            ' from the output.
            _fileSecurity.SetPrivilege(_documentPrivileges)
            _document.Save(stream)

        End Sub

        Public Sub Save(ByVal fp As String)
            _fileSecurity.SetPrivilege(_documentPrivileges)
            _document.Save(fp)

        End Sub

    End Class
End Namespace
