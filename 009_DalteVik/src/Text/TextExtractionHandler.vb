' Reads a plain-text document's content back as a string. A stream is used when one is present,
' then a file at the stored path. Nothing is returned when neither is available.
Imports MELVANIA.Documents.Handlers
Imports MELVANIA.IO
Imports MELVANIA.Core

Namespace Text
Public Class TextExtractionHandler
    Inherits TextExtractionHandlerBase(Of IFile)

    Public Sub New(document As MELVANIA.Documents.IInternalDocumentProvider(Of IFile))

        MyBase.New(document)

    End Sub

    ''' <summary>
    ''' textExtractionOptions is ignored; the stream takes precedence even when a path is also set.
    ''' </summary>
    Public Overrides Function ExtractText(textExtractionOptions As ITextExtractionOptions) As String

        Dim document = DocumentProvider.GetDocument

        If document.Stream IsNot Nothing Then

            Return StreamReader.ReadToEnd(document.Stream)

        ElseIf System.IO.File.Exists(document.Path) Then

            Return System.IO.File.ReadAllText(document.Path)

        Else

            Return Nothing

        End If

    End Function

End Class
End Namespace
