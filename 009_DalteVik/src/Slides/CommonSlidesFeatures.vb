' Adapts an Aspose Slides presentation to the document metadata and loading abstractions. The
' metadata class reads and writes the title and author in the presentation's document properties,
' exposes the creation time read-only, and looks up other properties by name. The loader opens
' presentations from a path or a stream and translates failures into the project's exceptions.
Imports MELVANIA.Documents
Imports MELVANIA.Documents.Loading

Namespace Slides

    Public Class DocumentMetadata
        Inherits DocumentMetadataBase

        Friend ReadOnly Document As Aspose.Slides.Presentation

        Friend Sub New(doc As Aspose.Slides.Presentation)
            Me.Document = doc
        End Sub

        Public Overrides Property Title As String
            Get
                Return Document.DocumentProperties.Title
            End Get

            Set(value As String)
                Document.DocumentProperties.Title = value
            End Set
        End Property

        Public Overrides Property Author As String
            Get
                Return Document.DocumentProperties.Author
            End Get

            Set(value As String)
                Document.DocumentProperties.Author = value
            End Set
        End Property

        Public Overrides Property [Date] As Date?
            Get
                Return Document.DocumentProperties.CreatedTime
            End Get

            Set(value As Date?)
                ' The creation time is read-only here; any assignment, including Nothing, throws.
                Throw New InvalidOperationException("Date cannot be set")
            End Set
        End Property

        Public Overrides Sub Add(name As String, value As Object)
            Throw New NotImplementedException
        End Sub

        Public Overrides Function [Get](name As String) As Object
            Return Invoker.Invoke(Of String, Object)(Function(x) Document.DocumentProperties(x), name)
        End Function
    End Class

End Namespace

Namespace Slides.Loading
    Friend Class SlidesDocumentLoader
        Inherits OfficeDocumentLoaderBase(Of Aspose.Slides.LoadOptions, Aspose.Slides.Presentation)

        Public Overrides Function LoadDocument(ByVal path As String, ByVal loadOptions As Aspose.Slides.LoadOptions) As Aspose.Slides.Presentation
            Try
                ' The file stream is disposed as soon as the presentation is built from it.
                ' Failures are mapped by the same rules as in the stream overload.
                Using stream = ReadFile(path)
                    Return LoadDocument(stream, loadOptions)
                End Using
            Catch ex As SystemException
                Throw
            Catch ex As ApplicationException
                Throw
            Catch ex As Aspose.Slides.InvalidPasswordException
                Throw New Exceptions.IncorrectPasswordException(ex)
            Catch ex As Exception
                Throw New Exceptions.AsposeException(ex)
            End Try
        End Function

        Public Overrides Function LoadDocument(ByVal stream As System.IO.Stream, ByVal loadOptions As Aspose.Slides.LoadOptions) As Aspose.Slides.Presentation
            ' Catch clauses are tried in order. A SystemException or ApplicationException is
            ' rethrown unchanged, and a wrong password becomes IncorrectPasswordException. Any
            ' other failure is wrapped in AsposeException.
            Try
                MELVANIA.IO.Stream.ResetPosition(stream)
                Return New Aspose.Slides.Presentation(stream, loadOptions)
            Catch ex As SystemException
                Throw
            Catch ex As ApplicationException
                Throw
            Catch ex As Aspose.Slides.InvalidPasswordException
                Throw New Exceptions.IncorrectPasswordException(ex)
            Catch ex As Exception
                Throw New Exceptions.AsposeException(ex)
            End Try
        End Function

    End Class
End Namespace
