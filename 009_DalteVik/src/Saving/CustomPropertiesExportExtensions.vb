Namespace Saving
Friend Module CustomPropertiesExportExtensions

	<System.Runtime.CompilerServices.Extension()>
	Friend Function ToAsposeCustomPropertiesExport(value As CustomPropertiesExport) As Aspose.Words.Saving.PdfCustomPropertiesExport
		' Any value other than Standard or Metadata, including undefined enum values, maps to None
		' rather than throwing.
		Select Case value
			Case CustomPropertiesExport.Standard
				Return Aspose.Words.Saving.PdfCustomPropertiesExport.Standard
			Case CustomPropertiesExport.Metadata
				Return Aspose.Words.Saving.PdfCustomPropertiesExport.Metadata
			Case Else
				Return Aspose.Words.Saving.PdfCustomPropertiesExport.None
		End Select
	End Function

End Module
End Namespace
