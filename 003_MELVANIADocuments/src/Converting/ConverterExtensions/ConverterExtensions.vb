' Maps converter values to the printer names used for them.
Namespace Converting.ConverterExtensions

  Public Module ConverterExtensions

    Public Function GetPrinterName(converter As Converter) As String
      Select Case converter
        Case Converter.Amyuni
          Return "Amyuni PDF Converter"
        Case Converter.PDF995
          Return "PDF995"
        Case Converter.AdobePDF
          Return "Adobe PDF"
        Case Converter.UniversalPdfPrinter
          Return "UNIVERSAL PDF PRINTER"
        ' Auto, Aspose and a Nothing argument fall through here; Nothing is treated as Aspose, so
        ' its name is returned.
        Case Else
          If converter Is Nothing Then converter = Converter.Aspose
          Return converter.Name
      End Select
    End Function

  End Module

End Namespace
