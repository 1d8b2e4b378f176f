Namespace Pdf

    ''' <summary>
    ''' An embedded file of a PDF: the platform file specification together with the toolkit file
    ''' specification that the document's embedded files hold.
    ''' </summary>
    Public Class FileSpecification
        Inherits MELVANIA.Documents.Pdf.FileSpecification

        Friend ReadOnly asposeFileSpecification As Aspose.Pdf.FileSpecification

        ''' <summary>Wraps a file the document already embeds.</summary>
        Friend Sub New(specification As Aspose.Pdf.FileSpecification)
            MyBase.New(New MELVANIA.IO.File(specification.Contents, specification.MIMEType, specification.Name), specification.Name, True)
            asposeFileSpecification = specification
            Description = specification.Description
        End Sub

        Public Sub New(stream As System.IO.Stream, mimeType As String, name As String)
            MyBase.New(New MELVANIA.IO.File(stream, mimeType, name), name, True)
            asposeFileSpecification = CreateAsposeFileSpecification(File, name)
        End Sub

        Public Sub New(file As MELVANIA.IO.IFile)
            MyBase.New(file)
            asposeFileSpecification = CreateAsposeFileSpecification(file, System.IO.Path.GetFileName(file.Path))
        End Sub

        Public Sub New(other As MELVANIA.Documents.Pdf.IFileSpecification)
            MyBase.New(other.File, other.FileName)
            Description = other.Description
            Relation = other.Relation
            asposeFileSpecification = CreateAsposeFileSpecification(other.File, If(other.FileName, System.IO.Path.GetFileName(other.File.Path)))
            asposeFileSpecification.Description = other.Description
        End Sub

        ''' <summary>The toolkit specification holds a copy of the content under the file's name.</summary>
        Private Shared Function CreateAsposeFileSpecification(file As MELVANIA.IO.IFile, name As String) As Aspose.Pdf.FileSpecification
            Dim content As New System.IO.MemoryStream()
            If file.Stream IsNot Nothing Then
                If file.Stream.CanSeek Then file.Stream.Position = 0
                file.Stream.CopyTo(content)
                If file.Stream.CanSeek Then file.Stream.Position = 0
            Else
                Using source = System.IO.File.OpenRead(file.Path)
                    source.CopyTo(content)
                End Using
            End If
            content.Position = 0
            Return New Aspose.Pdf.FileSpecification(content, name) With {.MIMEType = file.MimeType}
        End Function

    End Class

End Namespace
