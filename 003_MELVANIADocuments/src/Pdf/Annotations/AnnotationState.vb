Namespace Pdf.Annotations
	''' <summary>
	''' Annotation states, each tied to the state model it belongs to. Instances exist only as the
	''' shared fields.
	''' </summary>
	Public Class AnnotationState
		Inherits Enumeration
#Region "Constructors"

		Private Sub New(id As Integer, name As String)
			MyBase.New(id, name)
		End Sub

		Private Sub New(id As Integer, name As String, stateModel As AnnotationStateModel)
			Me.New(id, name)
			Me._StateModel = stateModel
		End Sub

#End Region

#Region "Static Fields and Types"

		Public Shared ReadOnly Marked As AnnotationState
		Public Shared ReadOnly Unmarked As AnnotationState

		Public Shared ReadOnly Accepted As AnnotationState
		Public Shared ReadOnly Rejected As AnnotationState
		Public Shared ReadOnly Cancelled As AnnotationState
		Public Shared ReadOnly Completed As AnnotationState
		Public Shared ReadOnly None As AnnotationState

		Public Shared ReadOnly Undefined As AnnotationState

		Shared Sub New()
			' Ids follow construction order: Marked 0, Unmarked 1, Accepted 2 through None 6, and
			' Undefined 7.
			Dim i As Integer = -1
			Marked = New AnnotationState(System.Threading.Interlocked.Increment(i), "Marked", AnnotationStateModel.Marked)
			' Marked and Unmarked belong to the Marked model. The next five states belong to
			' Review.
			Unmarked = New AnnotationState(System.Threading.Interlocked.Increment(i), "Unmarked", AnnotationStateModel.Marked)

			Accepted = New AnnotationState(System.Threading.Interlocked.Increment(i), "Accepted", AnnotationStateModel.Review)
			Rejected = New AnnotationState(System.Threading.Interlocked.Increment(i), "Rejected", AnnotationStateModel.Review)
			Cancelled = New AnnotationState(System.Threading.Interlocked.Increment(i), "Cancelled", AnnotationStateModel.Review)
			Completed = New AnnotationState(System.Threading.Interlocked.Increment(i), "Completed", AnnotationStateModel.Review)
			None = New AnnotationState(System.Threading.Interlocked.Increment(i), "None", AnnotationStateModel.Review)

			' Built without a model, so StateModel is Nothing for Undefined.
			Undefined = New AnnotationState(System.Threading.Interlocked.Increment(i), "Undefined")
		End Sub

#End Region

#Region "Public Properties"
		Private ReadOnly _StateModel As AnnotationStateModel
		Public ReadOnly Property StateModel As AnnotationStateModel
			Get
				Return Me._StateModel
			End Get
		End Property
#End Region

	End Class
End Namespace
