Namespace Pdf.Annotations

	Public Module AnnotationFilterExtensions
		<System.Runtime.CompilerServices.Extension>
		Public Function IsEmpty(annotationFilter As IAnnotationFilter) As Boolean
			' Counts as empty when null, or when IsExtended has no value and Text is null or "". A
			' filter with IsExtended set to False is not empty.
			Return annotationFilter Is Nothing OrElse (Not annotationFilter.IsExtended.HasValue AndAlso String.IsNullOrEmpty(annotationFilter.Text))
		End Function
	End Module
End Namespace
