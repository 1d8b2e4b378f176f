' Splits a PDF stream into one memory stream per page with Aspose's PdfFileEditor, after the
' shared constructor has set the PDF license.
Imports MELVANIA.Documents.Saving
Imports MELVANIA.Documents.Handlers

Namespace Pdf
  Public Class DocumentEditor

    Shared Sub New()
      License.SetLicense(License.LicenseType.PDF)
    End Sub

    Public Function SplitToPages(ByVal inputStream As System.IO.Stream) As System.IO.MemoryStream()
      Dim tmpDocument As Aspose.Pdf.Facades.PdfFileEditor = New Aspose.Pdf.Facades.PdfFileEditor()

      Try
        Return tmpDocument.SplitToPages(inputStream)

      Catch SystemException As System.SystemException
        Throw
      Catch ApplicationException As System.ApplicationException
        Throw
      Catch ASException As System.Exception
        Throw New DalteVik.Exceptions.AsposeException(ASException)
      End Try
    End Function

  End Class

End Namespace
