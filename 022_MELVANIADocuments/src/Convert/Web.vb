Namespace Convert

 Public Class Web

  ''' <summary>
  ''' The content goes into the body unchanged, so markup in it renders as markup. Braces in it are
  ''' safe because it is a format argument, and Nothing gives an empty body.
  ''' </summary>
  Public Shared Function ConvertPlainText(ByVal content As String) As String
   Return String.Format("<html><head><title></title></head><body>{0}</body></html>", content)
  End Function

 End Class

End Namespace

Namespace Convert
 Public Class Status

#Region "Enum"
  ''' <summary>
  ''' After Ok = 0, members take 1, 2, 3 and so on in declaration order, so inserting or reordering
  ''' one renumbers every later member.
  ''' </summary>
  Public Enum Attribute
   Ok = 0
   ErrorFileDestinationInvalid
   ErrorFileNotSupported
   ErrorCantChangeStandardPrinter
   ErrorCantChangeStandardPrinterButOk
   ErrorDirectoryCanNotCreate
   ErrorCanNotDeleteFile
   ErrorFileCanNotCopy
   ErrorFileSourceInvalid
   ErrorFileNotExists
   ErrorFileReadOnly
   ErrorEmptyFileName
   ErrorOmniPageFileNotSupported
   ErrorCantCreateStationery 'bedeutet das verwendete Dokument kann nicht als Fax ohne Stationery versendet werden, da zum stationery keine passende Faxeinstellung existiert.
   ErrorCantOpenWordDocument
   ModiNotInstalled
   PrinterOffline
   PrinterNotInstalled
   PrinterNotChosen
   PrinterNoFileAssociation
   'Adobe PDF printer ist der Drucker, welches das PDF Dokument herstellt.
   AdobePDFErrorSetDistiller
   AdobePDFErrorDistillerNoSettings
   AdobePDFCanNotCopyToTemp
   AdobePDFCanNotCopyToDestination
   AdobePDFErrorResetDistillerButOk
   AdobePDFAnotherPrintInProgress

   '--- Universal PDF Printer
   UniversalPdfPrinterCantWriteConfigFile

   '--- PDF 995
   PDF995NoAccessToIniDir 'No Access to the Data-Directory
   PDF995IniNotFound
   PDF995CantDeleteWaitFile
   PDF995CanNotCopyToDestination
   PDF995GetOmni


   All2PdfErrorAtOmniFormat
   Aborted
   Incomplete
   Failed
   None
   UnhandledException
   CoverTargetNotValid
  End Enum
#End Region

  Public Sub New()
   MyBase.New()
  End Sub

 End Class
End Namespace
