Namespace Pdf.Annotations

	''' <summary>
	''' Two state models, Marked (id 0) and Review (id 1).
	''' </summary>
	Public Class AnnotationStateModel
		Inherits Enumeration
#Region "Fields"
		Public Shared ReadOnly Marked As AnnotationStateModel
		Public Shared ReadOnly Review As AnnotationStateModel

		Shared Sub New()
			Dim i As Integer = -1
			Marked = New AnnotationStateModel(System.Threading.Interlocked.Increment(i), "Marked")
			Review = New AnnotationStateModel(System.Threading.Interlocked.Increment(i), "Review")
		End Sub

#End Region

#Region "Constructors"

		Private Sub New(id As Integer, name As String)
			MyBase.New(id, name)
		End Sub
#End Region

#Region "Public Methods"
		Public Function GetDefaultAnnotationState() As AnnotationState
			' A reference check works here because each model exists once as a shared field.
			If Me Is Marked Then
				Return AnnotationState.Unmarked
			End If

			' Every model other than Marked, including Review, defaults to None.
			Return AnnotationState.None
		End Function
#End Region

	End Class

End Namespace
