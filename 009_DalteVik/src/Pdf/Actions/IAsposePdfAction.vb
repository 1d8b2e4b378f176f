' Lets wrapper types expose the Aspose.Pdf action object they hold.
Imports Aspose.Pdf.Annotations

Namespace Pdf.Actions
	Friend Interface IAsposePdfAction
		ReadOnly Property Action As PdfAction
	End Interface
End Namespace
