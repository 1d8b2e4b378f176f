Imports fa = Aspose.Pdf.Annotations
Imports vn = MELVANIA.Documents.Pdf.Annotations
Imports Documents = MELVANIA.Documents

Namespace Pdf.Annotations
  ''' <summary>
  ''' Wraps an Aspose text annotation. The icon and state are cached in fields when the object is
  ''' built and written back to the Aspose object only when they change, while IsOpen reads and
  ''' writes the Aspose object directly.
  ''' </summary>
  Public Class TextAnnotation : Inherits DalteVik.Pdf.Annotations.MarkupAnnotation(Of fa.TextAnnotation) : Implements vn.ITextAnnotation

    ''' <summary>
    ''' Filled from GenericAdapter.Icon in the constructor; the getter returns this field and never
    ''' reads the Aspose object again.
    ''' </summary>
    Private _iconName As vn.IconName
    ''' <summary>
    ''' Filled from GenericAdapter.State in the constructor. An Aspose state outside the eight
    ''' mapped values makes construction throw NotImplementedException.
    ''' </summary>
    Private _state As vn.AnnotationState

    Friend Sub New(annotation As fa.TextAnnotation, page As Documents.Pdf.IPage)
      MyBase.New(annotation, page)
      ' The annotation type is fixed to Text before the cached fields are filled.
      Me.AnnotationType = Documents.Pdf.Annotations.AnnotationType.Text
      Me._iconName = Me.GetIconName(Me.GenericAdapter.Icon)
      Me._state = Me.GetAnnotationState(Me.GenericAdapter.State)
    End Sub

    Public Sub New(page As Page, rect As System.Drawing.Rectangle, link As String)
      ' Create builds the Aspose annotation first, so the wrapping constructor fills its caches
      ' from that new object.
      Me.New(Create(page, rect, link), page)
    End Sub

    Public Property IsOpen As Boolean Implements Documents.Pdf.Annotations.ITextAnnotation.IsOpen
      Get
        Return Me.GenericAdapter.Open
      End Get
      Set(value As Boolean)
        ' There is no cached field here, so the value always comes from and goes to the Aspose
        ' object.
        Me.SetProperty(Me.GenericAdapter.Open, value)
      End Set
    End Property

    Public Property IconName As Documents.Pdf.Annotations.IconName Implements Documents.Pdf.Annotations.ITextAnnotation.IconName
      Get
        Return Me._iconName
      End Get
      Set(value As Documents.Pdf.Annotations.IconName)
        ' The Aspose icon is updated only when SetProperty returns True, so the field and the
        ' adapter change together.
        If Me.SetProperty(Me._iconName, value) Then
          Me.GenericAdapter.Icon = Me.GetIconName(value)
        End If
      End Set
    End Property

    ''' <summary>
    ''' Shadows hides the base class member named State, so callers that reach this object through a
    ''' base-class reference get that member, not this property.
    ''' </summary>
    Public Shadows Property State As Documents.Pdf.Annotations.AnnotationState Implements Documents.Pdf.Annotations.ITextAnnotation.State
      Get
        Return Me._state
      End Get
      Set(value As Documents.Pdf.Annotations.AnnotationState)
        If Me.SetProperty(Me._state, value) Then
          Me.GenericAdapter.State = Me.GetAnnotationState(value)
        End If
      End Set
    End Property

    Public Property StateModel As Documents.Pdf.Annotations.AnnotationStateModel Implements Documents.Pdf.Annotations.ITextAnnotation.StateModel
      Get
        ' The model is derived from the cached state and has no storage of its own.
        Return Me.State.StateModel
      End Get
      Set(value As Documents.Pdf.Annotations.AnnotationStateModel)
        ' The model cannot be set on its own; only State changes it.
        Throw New NotSupportedException
      End Set
    End Property

    Private Shared Function Create(page As Page, rect As System.Drawing.Rectangle, link As String) As fa.TextAnnotation
      ' Places the annotation on the Aspose page wrapped by page and converts the System.Drawing
      ' rectangle with Rectangle.FromRect.
      Dim annotation As New fa.TextAnnotation(page.NestedObject, Aspose.Pdf.Rectangle.FromRect(rect))
      ' A border of width 0 is attached, so no border line is drawn.
      annotation.Border = New fa.Border(annotation) With {.Width = 0}
      Return annotation
    End Function

    ''' <summary>
    ''' Maps Aspose icons to wrapper icons. Any icon without its own case, Note included, falls to
    ''' Case Else and becomes Note.
    ''' </summary>
    Private Function GetIconName(icon As fa.TextIcon) As Documents.Pdf.Annotations.IconName
      Select Case icon
        Case fa.TextIcon.Comment : Return vn.IconName.Comment
        Case fa.TextIcon.Key : Return vn.IconName.Key
        Case fa.TextIcon.Help : Return vn.IconName.Help
        Case fa.TextIcon.NewParagraph : Return vn.IconName.NewParagraph
        Case fa.TextIcon.Paragraph : Return vn.IconName.Paragraph
        Case fa.TextIcon.Insert : Return vn.IconName.Insert
        Case fa.TextIcon.Check : Return vn.IconName.Check
        Case fa.TextIcon.Cross : Return vn.IconName.Cross
        Case fa.TextIcon.Circle : Return vn.IconName.Circle
        Case fa.TextIcon.Star : Return vn.IconName.Star
        Case Else : Return vn.IconName.Note
      End Select
    End Function

    ''' <summary>
    ''' This reverse mapping compares with Is, so only the predefined IconName instances match.
    ''' Note, Nothing and any other instance all reach the final Return as TextIcon.Note. For
    ''' example, Star maps to Star and back to Star.
    ''' </summary>
    Private Function GetIconName(iconName As vn.IconName) As fa.TextIcon
      If iconName Is vn.IconName.Comment Then
        Return fa.TextIcon.Comment
      ElseIf iconName Is vn.IconName.Key Then
        Return fa.TextIcon.Key
      ElseIf iconName Is vn.IconName.Help Then
        Return fa.TextIcon.Help
      ElseIf iconName Is vn.IconName.NewParagraph Then
        Return fa.TextIcon.NewParagraph
      ElseIf iconName Is vn.IconName.Paragraph Then
        Return fa.TextIcon.Paragraph
      ElseIf iconName Is vn.IconName.Insert Then
        Return fa.TextIcon.Insert
      ElseIf iconName Is vn.IconName.Check Then
        Return fa.TextIcon.Check
      ElseIf iconName Is vn.IconName.Cross Then
        Return fa.TextIcon.Cross
      ElseIf iconName Is vn.IconName.Circle Then
        Return fa.TextIcon.Circle
      ElseIf iconName Is vn.IconName.Star Then
        Return fa.TextIcon.Star
      End If
      Return fa.TextIcon.Note
    End Function

    ''' <summary>
    ''' This mapping has no fallback, unlike the icon mapping: any Aspose state without a case
    ''' throws NotImplementedException.
    ''' </summary>
    Private Function GetAnnotationState(annotationState As fa.AnnotationState) As vn.AnnotationState
      Select Case annotationState
        Case fa.AnnotationState.Marked : Return vn.AnnotationState.Marked
        Case fa.AnnotationState.Unmarked : Return vn.AnnotationState.Unmarked
        Case fa.AnnotationState.Accepted : Return vn.AnnotationState.Accepted
        Case fa.AnnotationState.Rejected : Return vn.AnnotationState.Rejected
        Case fa.AnnotationState.Cancelled : Return vn.AnnotationState.Cancelled
        Case fa.AnnotationState.Completed : Return vn.AnnotationState.Completed
        Case fa.AnnotationState.None : Return vn.AnnotationState.None
        Case fa.AnnotationState.Undefined : Return vn.AnnotationState.Undefined
        Case Else
          Throw New NotImplementedException
      End Select
    End Function

    ''' <summary>
    ''' Comparison is by reference with Is. Nothing or any instance other than the eight predefined
    ''' states throws NotImplementedException.
    ''' </summary>
    Private Function GetAnnotationState(annotationState As vn.AnnotationState) As fa.AnnotationState
      If annotationState Is vn.AnnotationState.Marked Then
        Return fa.AnnotationState.Marked
      ElseIf annotationState Is vn.AnnotationState.Unmarked Then
        Return fa.AnnotationState.Unmarked
      ElseIf annotationState Is vn.AnnotationState.Accepted Then
        Return fa.AnnotationState.Accepted
      ElseIf annotationState Is vn.AnnotationState.Rejected Then
        Return fa.AnnotationState.Rejected
      ElseIf annotationState Is vn.AnnotationState.Cancelled Then
        Return fa.AnnotationState.Cancelled
      ElseIf annotationState Is vn.AnnotationState.Completed Then
        Return fa.AnnotationState.Completed
      ElseIf annotationState Is vn.AnnotationState.None Then
        Return fa.AnnotationState.None
      ElseIf annotationState Is vn.AnnotationState.Undefined Then
        Return fa.AnnotationState.Undefined
      Else
        Throw New NotImplementedException
      End If
    End Function

  End Class
End Namespace
