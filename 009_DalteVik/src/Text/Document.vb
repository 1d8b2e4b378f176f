' Wraps plain text from a file or stream as a document that can be saved as PDF or HTML. Loading
' stores the raw content in an IFile, and SetDocument attaches a TextExtractionHandler that reads
' it back. Each public Save passes a target-specific SaveCore as a callback to the inherited Save.
' SaveCore extracts the text, then either renders it into a PDF document or wraps it in HTML.
' Generic helpers do that work for both path and stream targets.
Imports MELVANIA.IO
Imports MELVANIA.Core
Imports MELVANIA.Documents
Imports MELVANIA.Documents.Handlers
Imports MELVANIA.Documents.Internal
Imports MELVANIA.Documents.Loading
Imports MELVANIA.Documents.Saving
Imports MELVANIA.Documents.Web

Namespace Text
Public Class Document
    Inherits DocumentBase(Of IFile)

    Public Sub New()

        Dim factory As New Saving.SaveOptionsFactory()
        ' The verifier is given the same factory instance that the handler receives.
        Dim verifier As New Saving.SaveOptionsVerifier(factory)
        SaveOptionsHandler = New SaveOptionsHandler(factory, verifier)

    End Sub

    Protected Overrides Sub SetDocument(document As IFile)

        MyBase.SetDocument(document)
        ' A fresh extraction handler is attached for every document that is set.
        SetTextExtractionHandler(New TextExtractionHandler(Me))

    End Sub

    Protected Overrides Function LoadDocument(path As String, loadOptions As ILoadOptions) As IFile

        ' loadOptions is ignored; the path is simply wrapped in a File.
        Return New File(path)

    End Function

    Protected Overrides Function LoadDocument(stream As System.IO.Stream, loadOptions As ILoadOptions) As IFile

        Dim fileFactory As IFileFactory = New MemoryStreamFactory
        ' The stream is tagged as text/plain with Nothing as the third argument.
        Return fileFactory.Create(stream, "text/plain", Nothing)

    End Function

    Public Overrides Sub Save(path As String, saveOptions As ISaveOptions)

        Save(saveOptions, Sub(x) SaveCore(path, x))

    End Sub

    Private Sub SaveCore(path As String, saveOptions As ISaveOptions)

        ' Text is read at save time, so it reflects the current IFile; it can be Nothing when
        ' there is neither a stream nor an existing file.
        Dim text = TextExtractionHandler.ExtractText

        ' Options that are neither PDF nor HTML fall through and write nothing.
        If TypeOf saveOptions Is IPdfSaveOptions Then

            CreatePdfDocument(text, path, Sub(targetArg, pdfDocumentArg) pdfDocumentArg.Save(targetArg, saveOptions))

        ElseIf TypeOf saveOptions Is IHtmlSaveOptions Then

            WriteHtmlDocument(text, path, AddressOf System.IO.File.WriteAllText)

        End If

    End Sub

    Public Overrides Sub Save(stream As System.IO.Stream, saveOptions As ISaveOptions)

        Save(saveOptions, Sub(x) SaveCore(stream, x))

    End Sub

    Private Sub SaveCore(stream As System.IO.Stream, saveOptions As ISaveOptions)

        Dim text = TextExtractionHandler.ExtractText

        If TypeOf saveOptions Is IPdfSaveOptions Then

            CreatePdfDocument(text, stream, Sub(targetArg, pdfDocumentArg) pdfDocumentArg.Save(targetArg, saveOptions))

        ElseIf TypeOf saveOptions Is IHtmlSaveOptions Then
            WriteHtmlDocument(text, stream, Sub(targetArg As Global.System.IO.Stream, html As String)
                                                Using sw = StreamWriterFactory.CreateUnboundStreamWriter(targetArg)
                                                    sw.Write(html)
                                                End Using
                                            End Sub)

        End If

    End Sub

    Private Sub CreatePdfDocument(Of TTarget)(text As String, target As TTarget, saveCallback As Action(Of TTarget, DalteVik.Pdf.Document))

        ' The PDF document is disposed as soon as the callback returns, so the callback must
        ' finish saving inside it.
        Using pdfDocument = Pdf.DocumentFactory.CreateTextDocument(text)
            saveCallback.Invoke(target, pdfDocument)
        End Using

    End Sub

    Private Sub WriteHtmlDocument(Of TTarget)(text As String, target As TTarget, saveCallback As Action(Of TTarget, String))

        ' The whole text is appended as one block before the HTML is produced.
        Dim htmlBuilder = New HtmlDocumentBuilder()
        htmlBuilder.AppendText(text)
        Dim html = htmlBuilder.GetHtml()

        saveCallback.Invoke(target, html)

    End Sub

    Public Overrides Sub Close()

        ' The loaded IFile is disposed before the base class closes.
        DirectCast(Document, IDisposable)?.Dispose()
        MyBase.Close()

    End Sub
End Class
End Namespace
