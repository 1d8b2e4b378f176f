Namespace Pdf.Annotations
	Public Class TextMarkupAnnotation
		Inherits MarkupAnnotation
		Implements ITextMarkupAnnotation

#Region "Fields"
		Private _quadrilaterals As IList(Of IQuadrilateral)
#End Region

#Region "Constructors"

		Public Sub New(page As IPage)
			MyBase.New(page)
		End Sub
#End Region

#Region "Properties"
		Public Overridable Property Quadrilaterals As IList(Of IQuadrilateral) Implements ITextMarkupAnnotation.Quadrilaterals
			Get
				Return _quadrilaterals
			End Get
			Set(value As IList(Of IQuadrilateral))
				MyBase.SetProperty(_quadrilaterals, value, "Quadrilateral")
			End Set
		End Property
#End Region

#Region "Public members"
		''' <summary>
		''' True only for kinds in the "TextMarkupAnnotation" group: Highlight, Underline, Squiggly
		''' and StrikeOut. A null value throws NullReferenceException.
		''' </summary>
		Public Shared Function CanSetTextAnnotationType(value As Pdf.Annotations.AnnotationType) As Boolean
			Return String.Equals(value.Group, "TextMarkupAnnotation", StringComparison.Ordinal)
		End Function
#End Region
	End Class
End Namespace
