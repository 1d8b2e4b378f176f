Imports System.Drawing
Imports System.Xml.Linq

Namespace Global.MELVANIA.Documents.OCR.HOCR

    ''' <summary>Writes an OCR result as hOCR (XHTML with the recognised words and their boxes).</summary>
    Public Interface ICreator
        Function Create(ocrResult As IOcrResult) As String
    End Interface

    ''' <summary>
    ''' hOCR of one page: one ocr_page, an ocr_line per line and an ocrx_word per word, each with
    ''' its bounding box in image pixels.
    ''' </summary>
    Public Class Creator
        Implements ICreator

        Private Shared ReadOnly Xhtml As XNamespace = "http://www.w3.org/1999/xhtml"

        Public Function Create(ocrResult As IOcrResult) As String Implements ICreator.Create
            If ocrResult Is Nothing Then Throw New ArgumentNullException(NameOf(ocrResult))

            Dim page As New XElement(Xhtml + "div",
                                     New XAttribute("class", "ocr_page"),
                                     New XAttribute("id", "page_1"),
                                     New XAttribute("title", $"bbox 0 0 {ocrResult.ImageSize.Width} {ocrResult.ImageSize.Height}"))
            Dim lineNumber = 0
            Dim wordNumber = 0
            For Each line In If(ocrResult.Lines, New List(Of IOcrLine)())
                lineNumber += 1
                Dim words = If(line.Words, New List(Of IOcrWord)())
                Dim lineElement As New XElement(Xhtml + "span",
                                                New XAttribute("class", "ocr_line"),
                                                New XAttribute("id", $"line_1_{lineNumber}"),
                                                New XAttribute("title", BoundingBox(words.Select(Function(w) w.Rectangle))))
                For Each word In words
                    wordNumber += 1
                    lineElement.Add(New XElement(Xhtml + "span",
                                                 New XAttribute("class", "ocrx_word"),
                                                 New XAttribute("id", $"word_1_{wordNumber}"),
                                                 New XAttribute("title", BoundingBox({word.Rectangle})),
                                                 word.Text))
                    lineElement.Add(" ")
                Next
                page.Add(lineElement)
            Next

            Dim html As New XElement(Xhtml + "html",
                                     New XElement(Xhtml + "head",
                                                  New XElement(Xhtml + "title"),
                                                  New XElement(Xhtml + "meta", New XAttribute("name", "ocr-system"), New XAttribute("content", "MELVANIA")),
                                                  New XElement(Xhtml + "meta", New XAttribute("name", "ocr-capabilities"), New XAttribute("content", "ocr_page ocr_line ocrx_word"))),
                                     New XElement(Xhtml + "body", page))
            Return New XDocument(New XDocumentType("html", "-//W3C//DTD XHTML 1.0 Transitional//EN", "http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd", Nothing), html).ToString()
        End Function

        Private Shared Function BoundingBox(rectangles As IEnumerable(Of RectangleF)) As String
            Dim list = rectangles.ToList()
            If list.Count = 0 Then Return "bbox 0 0 0 0"
            Dim left = CInt(Global.System.Math.Floor(list.Min(Function(r) r.Left)))
            Dim top = CInt(Global.System.Math.Floor(list.Min(Function(r) r.Top)))
            Dim right = CInt(Global.System.Math.Ceiling(list.Max(Function(r) r.Right)))
            Dim bottom = CInt(Global.System.Math.Ceiling(list.Max(Function(r) r.Bottom)))
            Return $"bbox {left} {top} {right} {bottom}"
        End Function

    End Class

End Namespace
