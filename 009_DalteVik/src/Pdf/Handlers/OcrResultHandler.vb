' Makes the stored document searchable by passing its Convert call a callback that returns an hOCR
' string for each page image. Each string comes from the OCR result whose PageIndex matches a
' running counter. The counter starts at 0 and rises by one on every callback, even a failed one,
' so the callback must run once per page in page order. Save and SaveAsync go straight to the same
' document.
Imports MELVANIA.Core
Imports MELVANIA.Diagnostics.Logging
Imports MELVANIA.Documents.OCR.HOCR.ICreatorExtensions

Namespace Pdf.Handlers

    Public Class OcrResultHandler
        Inherits MELVANIA.Documents.OCR.Handlers.OcrResultHandlerBase

#Region " Konstruktor "
        Friend Sub New(document As Document)
            _document = document
        End Sub

#End Region

        Private ReadOnly _document As Document

        Public Overrides Function Apply(ocrResults As IReadOnlyList(Of MELVANIA.Documents.OCR.IOcrResult), progress As IProgress(Of MELVANIA.IPercentageReport)) As Boolean
            Dim currentPageIndex%

            Dim hocrCreator As MELVANIA.Documents.OCR.HOCR.ICreator = New MELVANIA.Documents.OCR.HOCR.Creator()

            ' The image argument is not read, so the page is identified only by currentPageIndex.
            ' Example: with results for PageIndex 0, 1 and 3, the third callback (counter 2) finds
            ' no match, logs a warning and returns Nothing. The fourth callback still finds index
            ' 3.
            Dim newsearchablepdf = _document.GetInternalDocument().Convert(
                        Function(image)
                            Dim hocrString As String = Nothing

                            Try
                                ' A result with no PageIndex never matches, and if several results
                                ' share an index the first one wins.
                                Dim pageOcrResult = ocrResults.FirstOrDefault(Function(ocrResult) ocrResult.PageIndex.HasValue AndAlso ocrResult.PageIndex = currentPageIndex)

                                If pageOcrResult Is Nothing Then
                                    Logger.GetOrCreateLogger()?.Confirm(LogLevel.Warning)?.Log("Unable to find an IOcrResult for page index " & currentPageIndex,
                                                "OcrResults-Count: " & ocrResults.Count & Environment.NewLine &
                                                "OcrResult-PageIndexes: " & String.Join(",", ocrResults.Select(Function(ocrResult) ocrResult.PageIndex)),
                                                "Document")
                                Else
                                    hocrString = hocrCreator.Create(pageOcrResult)
                                End If
                            Catch ex As Exception
                                ' Errors are logged and swallowed, so that page yields Nothing and
                                ' the conversion goes on.
                                ex.Log()
                            Finally
                                currentPageIndex += 1
                            End Try

                            Return hocrString
                        End Function)


            Return newsearchablepdf
        End Function

        Public Overrides Sub Save(file As MELVANIA.IO.IFile, saveOptions As MELVANIA.Documents.Saving.ISaveOptions)
            ' _document must implement IDocumentSaver, or DirectCast throws InvalidCastException;
            ' SaveAsync needs the same.
            DirectCast(_document, MELVANIA.Documents.Saving.IDocumentSaver).Save(file, saveOptions)
        End Sub

        Public Overrides Async Function SaveAsync(file As MELVANIA.IO.IFile, saveOptions As MELVANIA.Documents.Saving.ISaveOptions, cancellationToken As Threading.CancellationToken) As Task
            Await DirectCast(_document, MELVANIA.Documents.Saving.IDocumentSaver).SaveAsync(file, saveOptions, cancellationToken)
        End Function

    End Class

End Namespace
