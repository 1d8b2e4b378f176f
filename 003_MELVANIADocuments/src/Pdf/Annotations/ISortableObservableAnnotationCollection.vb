Namespace Pdf.Annotations
	''' <summary>
	''' Annotation collection kept sorted by AnnotationComparer.Default in every constructor.
	''' </summary>
	Public Class SortableObservableAnnotationCollection
		Inherits MELVANIA.Core.Collections.SortableObservableCollection(Of IAnnotation, AnnotationComparer)
		Public Sub New()
			MyBase.New(AnnotationComparer.Default)
		End Sub

		Public Sub New(collection As IEnumerable(Of IAnnotation))
			MyBase.New(collection, AnnotationComparer.Default)
		End Sub

		Public Sub New(list As IList(Of IAnnotation))
			MyBase.New(list, AnnotationComparer.Default)
		End Sub

		Public Function GetAnnotationByName(name As String) As IAnnotation
			Return AnnotationCollectionExtensions.GetAnnotationByName(Me.Items, name)
		End Function

		Public Function RemoveAnnotationByName(name As String) As Boolean
			Return AnnotationCollectionExtensions.RemoveAnnotationByName(Me.Items, name)
		End Function
	End Class

	''' <summary>
	''' Extension methods for IAnnotation collection.
	''' </summary>
	Public Module AnnotationCollectionExtensions
		''' <summary>
		''' Looks for annotation by its name.
		''' </summary>
		<Runtime.CompilerServices.Extension>
		Public Function GetAnnotationByName(items As IEnumerable(Of IAnnotation), name As String) As IAnnotation
			' A null collection yields Nothing instead of throwing.
			If items Is Nothing Then
				Return Nothing
			End If

			' Exact, case-sensitive match that returns the first hit. A null name matches an
			' annotation whose Name is null.
			Return items.FirstOrDefault(Function(x) String.Equals(x.Name, name, StringComparison.Ordinal))
		End Function

		''' <summary>
		''' Looks for annotation by its name and removes it.
		''' </summary>
		<Runtime.CompilerServices.Extension>
		Public Function RemoveAnnotationByName(items As ICollection(Of IAnnotation), name As String) As Boolean
			' When several annotations share a name, only the first is removed. Returns False when
			' none matches.
			Dim annot As IAnnotation = GetAnnotationByName(items, name)

			If annot IsNot Nothing Then
				Return items.Remove(annot)
			Else
				Return False
			End If
		End Function
	End Module
End Namespace
