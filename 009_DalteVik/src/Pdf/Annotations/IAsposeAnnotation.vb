' Lets wrapper types expose their underlying Aspose.Pdf annotation object.
Imports Aspose.Pdf.Annotations

Namespace Pdf.Annotations
	Public Interface IAsposeAnnotation
		ReadOnly Property Annotation As Annotation
	End Interface
End Namespace
