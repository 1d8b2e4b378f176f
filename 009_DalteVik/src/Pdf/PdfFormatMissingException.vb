' Raised when an Aspose PdfFormat value has no counterpart in the MELVANIA PdfFormat type; the
' message gives the value's name and number.
Imports AsposePdf = Aspose.Pdf

Namespace Pdf
    Public Class PdfFormatMissingException
        Inherits DalteVik.Exceptions.AsposeException

        Friend Sub New(ByVal pdfFormat As AsposePdf.PdfFormat)
            MyBase.New($"The Aspose PdfFormat {pdfFormat} ({Convert.ToInt32(pdfFormat)}) is missing in {GetType(MELVANIA.Documents.Pdf.PdfFormat).FullName}.")
        End Sub

    End Class
End Namespace
