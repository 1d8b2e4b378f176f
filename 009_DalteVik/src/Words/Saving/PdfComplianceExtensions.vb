Namespace Words.Saving
  Public Module PdfComplianceExtensions

    <Runtime.CompilerServices.Extension>
    Friend Function ToAsposePdfCompliance(pdfCompliance As PdfCompliance) As Aspose.Words.Saving.PdfCompliance
      Select Case pdfCompliance
        Case PdfCompliance.PdfA1a
          Return Aspose.Words.Saving.PdfCompliance.PdfA1a
        Case PdfCompliance.PdfA1b
          Return Aspose.Words.Saving.PdfCompliance.PdfA1b
        ' Any local level other than the two PDF/A-1 ones is written as Pdf15.
        Case Else
          Return Aspose.Words.Saving.PdfCompliance.Pdf15
      End Select
    End Function

    <Runtime.CompilerServices.Extension>
    Friend Function ToPdfCompliance(pdfCompliance As Aspose.Words.Saving.PdfCompliance) As PdfCompliance
      Select Case pdfCompliance
        Case Aspose.Words.Saving.PdfCompliance.PdfA1a
          Return PdfCompliance.PdfA1a
        Case Aspose.Words.Saving.PdfCompliance.PdfA1b
          Return PdfCompliance.PdfA1b
        ' Likewise, any Aspose level besides PdfA1a and PdfA1b reads back as Pdf15.
        Case Else
          Return PdfCompliance.Pdf15
      End Select
    End Function
  End Module
End Namespace
