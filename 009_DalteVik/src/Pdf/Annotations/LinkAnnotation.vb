' Wraps an Aspose link annotation, exposing its action, any URI action and the link target. The
' internal constructor wraps an existing Aspose link. The public constructor first builds a new
' one with an invisible border and a URI action. Link and UriAction are resolved once in the
' constructor and are not refreshed when Action is set later.
Imports DalteVik.Pdf.Actions
Imports MELVANIA.Documents.Pdf.Actions
Imports MELVANIA.Documents.Pdf.Annotations

Namespace Pdf.Annotations
	Public Class LinkAnnotation
		Inherits Annotation(Of Aspose.Pdf.Annotations.LinkAnnotation)
		Implements ILinkAnnotation

		Private _Link As String
		Private _action As IAction
		Private _uriAction As IAction
		Private _quadrilaterals As IList(Of IQuadrilateral)

		Friend Sub New(ByVal annotation As Aspose.Pdf.Annotations.LinkAnnotation, ByVal page As MELVANIA.Documents.Pdf.IPage)
			MyBase.New(annotation, page)
			' Goes through the base setter, so a subclass that overrides CanSetAnnotationType can
			' refuse it.
			AnnotationType = MELVANIA.Documents.Pdf.Annotations.AnnotationType.Link

			_action = ActionFactory.Create(annotation.Action)
			_uriAction = GetUriAction(annotation)
			' Must follow the _uriAction assignment: GetDestination reads UriAction, which returns
			' that field.
			_Link = GetDestination()
		End Sub

		Public Sub New(ByVal page As Page, ByVal rectangle As System.Drawing.Rectangle, ByVal link As String)
			Me.New(Create(page, rectangle, link), page)
		End Sub

		Public ReadOnly Property Link As String Implements ILinkAnnotation.Link
			Get
				Return _Link
			End Get
		End Property

		Public Property Action As MELVANIA.Documents.Pdf.Actions.IAction Implements ILinkAnnotation.Action
			Get
				Return _action
			End Get
			Set(ByVal value As IAction)
				' A value that is not an IAsposePdfAction, or Nothing, clears the Aspose action.
				If SetProperty(_action, value) Then GenericAdapter.Action = TryCast(value, IAsposePdfAction)?.Action
			End Set
		End Property

		Public Property UriAction As IUriAction Implements ILinkAnnotation.UriAction
			Get
				Return DirectCast(_uriAction, IUriAction)
			End Get
			Set(ByVal value As IUriAction)
				' Always throws; _uriAction is assigned only in the constructor.
				Throw New NotSupportedException()
			End Set
		End Property

		Public Property Quadrilaterals As IList(Of IQuadrilateral) Implements ILinkAnnotation.Quadrilaterals
			Get
				' Kept in memory only: nothing here writes quadrilaterals to the Aspose
				' annotation, and the list is Nothing until set.
				Return _quadrilaterals
			End Get
			Set(ByVal value As IList(Of IQuadrilateral))
				SetProperty(_quadrilaterals, value)
			End Set
		End Property

		Private Function GetUriAction(ByVal annotation As Aspose.Pdf.Annotations.LinkAnnotation) As IUriAction
			Dim goToUriActionType = GetType(Aspose.Pdf.Annotations.GoToURIAction)
			' Takes the first entry in Actions that is a GoToURIAction or derives from it.
			Dim goToUriAction = DirectCast(annotation.Actions.FirstOrDefault(Function(x) goToUriActionType.IsAssignableFrom(x.GetType())), Aspose.Pdf.Annotations.GoToURIAction)
			Return If(goToUriAction Is Nothing, Nothing, New UriAction(goToUriAction))
		End Function

		Private Function GetDestination() As String
			If UriAction IsNot Nothing Then Return UriAction.Destination
			Dim goToUriAction = TryCast(GenericAdapter.Action, Aspose.Pdf.Annotations.GoToURIAction)
			' Falls back to the single Action property when Actions holds no URI action; with
			' neither, Link is an empty string.
			Return If(goToUriAction Is Nothing, String.Empty, goToUriAction.URI)
		End Function

		Private Shared Function Create(ByVal page As Page, ByVal rect As System.Drawing.Rectangle, ByVal link As String) As Aspose.Pdf.Annotations.LinkAnnotation
			' Only builds the Aspose object; nothing here adds it to the page's annotation list.
			Dim annotation = New Aspose.Pdf.Annotations.LinkAnnotation(page.NestedObject, Aspose.Pdf.Rectangle.FromRect(rect))
			annotation.Border = New Aspose.Pdf.Annotations.Border(annotation) With {.Width = 0}
			annotation.Action = New Aspose.Pdf.Annotations.GoToURIAction(link)
			Return annotation
		End Function
	End Class
End Namespace
