' Extracts plain text from an Aspose PDF document. The instance method fetches the document from
' the provider, the document overload sets up a PdfExtractor, and the stream overload reads its
' text back. GetContentByTextDevice instead runs a TextDevice page by page.
Imports System.IO
Imports System.Text
Imports Aspose.Pdf
Imports Aspose.Pdf.Devices
Imports Aspose.Pdf.Facades
Imports Aspose.Pdf.Text
Imports DalteVik.Exceptions
Imports MELVANIA
Imports MELVANIA.Core
Imports MELVANIA.Core.IO
Imports MELVANIA.Documents
Imports MELVANIA.Documents.Handlers

Namespace Pdf

    Namespace Handlers
        Public Class TextExtractionHandler
            Inherits TextExtractionHandlerBase(Of Aspose.Pdf.Document)

#Region " Konstruktor "

            Friend Sub New(documentProvider As IInternalDocumentProvider(Of Aspose.Pdf.Document))
                MyBase.New(documentProvider)
            End Sub


#End Region

#Region " Public "

            Public Overrides Function ExtractText(textExtractionOptions As Documents.Handlers.ITextExtractionOptions) As String
                Return ExtractText(DocumentProvider.GetDocument, textExtractionOptions)
            End Function

#End Region


            Friend Shared Overloads Function ExtractText(document As Aspose.Pdf.Document, textExtractionOptions As Documents.Handlers.ITextExtractionOptions) As String
                ' An empty document returns an empty string before the range is read or any
                ' extractor is created.
                If document.Pages.Count = 0 Then
                    Return String.Empty
                End If

                Dim range = textExtractionOptions.Range

                Try
                    Dim textExtractor As New PdfExtractor()
                    textExtractor.BindPdf(document)
                    textExtractor.StartPage = range.Start
                    ' Only the end page is clamped: range 2 to 50 on a 10-page document extracts
                    ' pages 2 to 10, while Start is passed unchanged.
                    textExtractor.EndPage = If(range.End > document.Pages.Count, document.Pages.Count, range.End)

                    Return ExtractText(textExtractor)
                Catch ex As InvalidPasswordException
                    ' Aspose's password error becomes the program's IncorrectPasswordException
                    ' with the same message; other exceptions pass through.
                    Throw New IncorrectPasswordException(ex.Message)
                End Try
            End Function

            Friend Shared Overloads Function ExtractText(extractor As Aspose.Pdf.Facades.PdfExtractor) As String

                extractor.ExtractText()
                Using textStream = New MemoryStream
                    extractor.GetText(textStream, False)
                    textStream.Flush()
                    ' Writing left the position at the end of the stream, so it is reset to 0, or
                    ' the reader would return an empty string.
                    textStream.Position = 0

                    Using reader = New StreamReader(textStream)
                        Return reader.ReadToEnd()
                    End Using
                End Using
            End Function

            Friend Shared Function GetContentByTextDevice(document As Aspose.Pdf.Document, range As MELVANIA.IRange) As String
                Dim text = New StringBuilder
                Dim textOptions As New Aspose.Pdf.Text.TextExtractionOptions(Aspose.Pdf.Text.TextExtractionOptions.TextFormattingMode.Pure)
                Dim encoding = System.Text.Encoding.UTF8

                Dim device = New TextDevice(textOptions, encoding)

                ' The range is inclusive and not clamped, and Aspose pages are indexed from 1.
                For i = range.Start To range.End
                    Dim page = document.Pages(i)

                    Using textStream = New MemoryStream()
                        device.Process(page, textStream)
                        text.AppendLine(MELVANIA.IO.StreamReader.ReadToEnd(textStream, encoding))
                    End Using
                Next

                ' Drops the newline appended after the last page: pages with text A and B build A,
                ' newline, B, newline and return A, newline, B. An empty range leaves the builder
                ' empty, and the negative length then makes ToString throw
                ' ArgumentOutOfRangeException.
                Return text.ToString(0, text.Length - System.Environment.NewLine.Length)
            End Function
        End Class
    End Namespace

End Namespace
