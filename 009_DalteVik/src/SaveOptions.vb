' Runs a second pass over output already written as PDF, applying metadata, stationery,
' optimisation and flattening through the project's Pdf document wrapper and writing the result
' back over the same target. Each public PostSave overload passes a factory for a disposable
' document to a private PostSaveCore. That document is loaded from the path, from a copy of the
' stream, or is one the caller already holds. PostSaveCore first checks the format and whether any
' work is requested. The target is rewritten only when the document-level pass reports a change.
Imports System.IO
Imports MELVANIA.Core
Imports MELVANIA.Documents
Imports MELVANIA.Documents.Pdf
Imports MELVANIA.Documents.Saving
Imports MELVANIA.Documents.Stationeries
Imports MELVANIA.IO
Imports DalteVik.Exceptions

Public Class SaveOptions
    Inherits MELVANIA.Documents.Saving.SaveOptions


#Region "Post Save"
    ''' <summary>
    ''' Post-save work is attempted only for PDF output; all other formats are left exactly as the
    ''' main save wrote them.
    ''' </summary>
    Protected Overridable Function PostSavePreConditions() As Boolean

        Return SaveFormat = SaveFormat.Pdf

    End Function

    ''' <summary>
    ''' Work is needed when Metadata is set or when this instance also supplies stationery;
    ''' otherwise reloading the file would be wasted.
    ''' </summary>
    Protected Overridable Function IsPostSaveRequired() As Boolean

        Return Metadata IsNot Nothing OrElse TypeOf Me Is IStationeryProvider

    End Function

    Private Function PostSaveCore() As Boolean

        Return PostSavePreConditions() AndAlso
            IsPostSaveRequired()

    End Function

    Public Overrides Sub PostSave(path As String)

        Try

            ' The document is loaded here from the saved file and wrapped so the Using block in
            ' PostSaveCore disposes it.
            PostSaveCore(path, Function(x) New Disposable(Of DalteVik.Pdf.Document)(New DalteVik.Pdf.Document(x)))

        Catch ex As SystemException

            Throw

        Catch ex As ApplicationException

            Throw

        Catch ex As Exception

            Throw New AsposeException(ex)

        End Try

    End Sub

    Public Overloads Sub PostSave(path As String, doc As DalteVik.Pdf.Document)

        Try

            ' The lambda ignores the path and wraps the caller's document, passing False to the
            ' wrapper where the loading overloads pass no flag.
            PostSaveCore(path, Function()

                                   Return New Disposable(Of DalteVik.Pdf.Document)(doc, False)

                               End Function)

        Catch ex As SystemException

            Throw

        Catch ex As ApplicationException

            Throw

        Catch ex As Exception

            Throw New AsposeException(ex)

        End Try

    End Sub

    Private Sub PostSaveCore(path As String,
                             loadDocFunc As LoadDisposableDocument(Of String))

        If PostSaveCore() Then

            Using doc = loadDocFunc.Invoke(path)

                ' The file is overwritten only when the document-level pass reports a change.
                If PostSaveCore(doc.Item) Then

                    doc.Item.GetInternalAsposeDocument.Save(path)

                End If

            End Using

        End If

    End Sub

    Public Overrides Sub PostSave(stream As System.IO.Stream)

        Try

            ' The copy is created only if the load lambda actually runs, so it can still be
            ' Nothing in the Finally block.
            Dim copy As System.IO.Stream = Nothing

            Try

                PostSaveCore(stream, Function()

                                         ' The document reads from a copy because the original
                                         ' stream is truncated and rewritten below while the
                                         ' document is still open.
                                         copy = MELVANIA.IO.Stream.Copy(stream)

                                         Dim document = New DalteVik.Pdf.Document(copy)

                                         Return New Disposable(Of DalteVik.Pdf.Document)(document)

                                     End Function)

            Finally

                ' By this point PostSaveCore's Using has already disposed the document built on
                ' this copy.
                copy?.Dispose()

            End Try

        Catch ex As Exception

            Throw New AsposeException(ex)

        End Try

    End Sub

    Public Overloads Sub PostSave(stream As System.IO.Stream, doc As DalteVik.Pdf.Document)

        Try

            PostSaveCore(stream, Function()

                                   Return New Disposable(Of DalteVik.Pdf.Document)(doc, False)

                               End Function)

        Catch ex As SystemException

            Throw

        Catch ex As ApplicationException

            Throw

        Catch ex As Exception

            Throw New AsposeException(ex)

        End Try

    End Sub

    Private Sub PostSaveCore(stream As System.IO.Stream,
                             loadDocFunc As LoadDisposableDocument(Of System.IO.Stream))

        If PostSaveCore() Then

            Using doc = loadDocFunc.Invoke(stream)

                If PostSaveCore(doc.Item) Then

                    ' Truncation keeps stale bytes from trailing the new content: a 10,000-byte
                    ' original rewritten as 8,000 bytes would otherwise keep its last 2,000 bytes.
                    If stream.Length > 0 Then
                        stream.SetLength(0)
                    End If

                    doc.Item.GetInternalAsposeDocument.Save(stream)

                End If

            End Using

        End If

    End Sub

    ''' <summary>
    ''' Returns True when the document was changed and should be saved again.
    ''' </summary>
    Public Overridable Overloads Function PostSave(document As Pdf.Document) As Boolean

        Try

            Return PostSaveCore(document)

        Catch ex As SystemException

            Throw

        Catch ex As ApplicationException

            Throw

        Catch ex As Exception

            Throw New AsposeException(ex)

        End Try

    End Function

    Private Function PostSaveCore(document As Pdf.Document) As Boolean

        ' Metadata is applied first, and its result seeds the change flag.
        Dim preserveMetadata = ApplyMetadata(document)

        If document IsNot Nothing Then

            Dim stationery = TryCast(Me, IStationeryProvider)?.Stationery

            ' Or rather than OrElse, so ApplyStationery runs even when metadata already reported a
            ' change; stationery is Nothing when this instance is not a provider.
            preserveMetadata = preserveMetadata Or
                document.StationeryHandler.ApplyStationery(stationery)

        End If

        Dim pdfOptions = TryCast(Me, IPdfSaveOptions)

        If pdfOptions IsNot Nothing Then

            If pdfOptions.Optimize Then

                document.Optimize()
                ' Optimising or flattening always counts as a change, whatever the earlier steps
                ' returned.
                preserveMetadata = True

            End If

            If pdfOptions.Flatten Then

                document.Flatten()
                preserveMetadata = True

            End If

        End If

        Return preserveMetadata

    End Function

    Private Function ApplyMetadata(document As Pdf.Document) As Boolean

        ' The overload is chosen by runtime type: DocumentProperties gets its own call, and
        ' anything else goes through the general Metadata overload.
        Dim properties = TryCast(Metadata, DocumentProperties)

        If properties IsNot Nothing Then

            Return document.ApplyMetadata(properties)

        Else

            Return document.ApplyMetadata(Metadata)

        End If

    End Function
#End Region


    Public Sub New(saveFormat As SaveFormat)
        MyBase.New(saveFormat)
    End Sub

    Friend Function CreateWordsPageSet() As Aspose.Words.Saving.PageSet

        ' Builds one inclusive range starting at PageIndex and spanning PageCount pages; PageIndex
        ' 2 with PageCount 3 gives pages 2 to 4.
        Return New Aspose.Words.Saving.PageSet(New Aspose.Words.Saving.PageRange() {New Aspose.Words.Saving.PageRange(PageIndex, PageCount + PageIndex - 1)})

    End Function
End Class
