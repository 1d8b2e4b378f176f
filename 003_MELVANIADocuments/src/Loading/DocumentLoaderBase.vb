' Base class for loaders that build a document from a file path or a stream. Subclasses supply the
' two synchronous loads. Calls made through the interface with a path go through wrappers that
' catch an IOException, log it as a warning, and retry by opening the file with
' FileShare.ReadWrite and loading from the stream. The async members run the synchronous loads on
' MELVANIA.Threading.Thread.RunAsync and pass the cancellation token along.
Imports System.Threading

Imports MELVANIA.IO
Imports MELVANIA.Diagnostics.Logging

Namespace Loading

    Public MustInherit Class DocumentLoaderBase(Of TLoadOptions, TDocument)
        Implements IDocumentLoader(Of TLoadOptions, TDocument)

        Public MustOverride Function LoadDocument(path As String, loadOptions As TLoadOptions) As TDocument
        Public MustOverride Function LoadDocument(stream As System.IO.Stream, loadOptions As TLoadOptions) As TDocument Implements IDocumentLoader(Of TLoadOptions, TDocument).LoadDocument

        ''' <summary>
        ''' Only an IOException from the direct path load triggers the retry, and an exception from
        ''' the stream retry propagates to the caller.
        ''' </summary>
        Public Function LoadDocumentImplementation(path As String, loadOptions As TLoadOptions) As TDocument Implements IDocumentLoader(Of TLoadOptions, TDocument).LoadDocument
            Dim document As TDocument = Nothing

            Try
                document = LoadDocument(path, loadOptions)
            Catch ex As System.IO.IOException
                ex.Log(LogLevel.Warning)

                ' Sharing ReadWrite lets the file be opened even while another process holds it
                ' open for writing.
                Using stream As System.IO.Stream = File.ReadFile(path, System.IO.FileShare.ReadWrite)
                    document = LoadDocument(stream, loadOptions)
                End Using
            End Try

            Return document
        End Function

        Public Overridable Async Function LoadDocumentAsync(path As String, loadOptions As TLoadOptions, cancellationToken As CancellationToken) As Task(Of TDocument)
            Return Await MELVANIA.Threading.Thread.RunAsync(Of String, TLoadOptions, TDocument)(AddressOf LoadDocument, path, loadOptions, cancellationToken)
        End Function

        ''' <summary>
        ''' This calls the overridable path overload, so a subclass override of that overload
        ''' changes what is attempted first.
        ''' </summary>
        Private Async Function LoadDocumentImplementationAsync(path As String, loadOptions As TLoadOptions, cancellationToken As CancellationToken) As Task(Of TDocument) Implements IDocumentLoader(Of TLoadOptions, TDocument).LoadDocumentAsync
            Dim document As TDocument = Nothing
            Dim ioException As System.IO.IOException = Nothing

            Try
                document = Await LoadDocumentAsync(path, loadOptions, cancellationToken)
            Catch ex As System.IO.IOException
                ioException = ex
                ex.Log(LogLevel.Warning)
            End Try

            ' The fallback sits outside the Catch block because Visual Basic does not allow Await
            ' inside Catch, so the caught exception is only recorded there.
            If ioException IsNot Nothing Then
                Using stream As System.IO.Stream = Await File.ReadFileAsync(path, System.IO.FileShare.ReadWrite, cancellationToken)
                    document = Await LoadDocumentAsync(stream, loadOptions, cancellationToken)
                End Using
            End If

            Return document
        End Function

        ''' <summary>
        ''' The stream stays owned by the caller and is not disposed here.
        ''' </summary>
        Public Overridable Async Function LoadDocumentAsync(stream As System.IO.Stream, loadOptions As TLoadOptions, cancellationToken As CancellationToken) As Task(Of TDocument) Implements IDocumentLoader(Of TLoadOptions, TDocument).LoadDocumentAsync
            Return Await MELVANIA.Threading.Thread.RunAsync(Of System.IO.Stream, TLoadOptions, TDocument)(AddressOf LoadDocument, stream, loadOptions, cancellationToken)
        End Function

    End Class

End Namespace
