Namespace Pdf
  ''' <summary>
  ''' Target PDF flavors, grouped as PDF/A archive levels, PDF/UA, PDF/X print exchange, plain
  ''' versions 1.3 to 1.7 and ZUGFeRD; Default is -1, which puts it outside the contiguous 0 to 16
  ''' range of the others.
  ''' </summary>
  Public Enum PdfFormat
    [Default] = -1

#Region "PDF /A"

    PDF_A_1A = 0
    PDF_A_1B = 1
    PDF_A_2A = 2
    PDF_A_2B = 3
    PDF_A_2U = 4
    PDF_A_3A = 5
    PDF_A_3B = 6
    PDF_A_3U = 7

#End Region

#Region "PDF /UA"

    PDF_UA_1 = 8

#End Region

#Region "X standard"

    PDF_X_1A = 9
    PDF_X_3 = 10

#End Region

#Region "Standard"

    PDF_1_3 = 11
    PDF_1_4 = 12
    PDF_1_5 = 13
    PDF_1_6 = 14
    PDF_1_7 = 15

#End Region

#Region "Special formats"

    ZUGFeRD = 16

#End Region

  End Enum

End Namespace

Namespace Pdf

  ''' <summary>
  ''' PDF-specific document that adds format conversion, the current format, the pages and
  ''' document-level scripts.
  ''' </summary>
  Public Interface IDocument
    Inherits Documents.IDocument, IPdfDocumentMetadataProvider

    Function ConvertToFormat(pdfFormat As PdfFormat) As Boolean

    ReadOnly Property PdfFormat As PdfFormat

    ReadOnly Property Pages As ICollection(Of IPage)

    ReadOnly Property JavaScripts As ICollection(Of Actions.IDocumentJavaScriptAction)

  End Interface

End Namespace
