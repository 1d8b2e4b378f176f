Imports MELVANIA.Documents.Pdf.Annotations

Namespace Pdf.Annotations
	Public Module IAnnotationExtensions
		<System.Runtime.CompilerServices.Extension>
		Public Function GetPageNumber(annotation As IAnnotation) As Integer
			' A page number of 0 counts as valid. Only -1 or lower falls back to the lowest page
			' among the annotation's quadrilaterals.
			Return If(annotation.Page.PageNumber > -1,
			   annotation.Page.PageNumber,
			   TryCast(annotation, IQuadrilateralAnnotation)?.GetPageNumber())
		End Function
	End Module
End Namespace
