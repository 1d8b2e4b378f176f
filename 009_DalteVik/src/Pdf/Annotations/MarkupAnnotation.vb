' Base for wrappers of toolkit markup annotations. The creation date is read once when the wrapper
' is built, and Title and Subject go to the toolkit object through SetProperty. The reply target,
' the parent and the children live only in wrapper fields. The non-generic class fixes the type
' parameter to the toolkit's base markup annotation type.
Imports System.Collections.Generic
Imports MELVANIA.Documents.Pdf
Imports MELVANIA.Documents.Pdf.Annotations

Namespace Pdf.Annotations
	Public MustInherit Class MarkupAnnotation
		Inherits MarkupAnnotation(Of Aspose.Pdf.Annotations.MarkupAnnotation)

		Friend Sub New(annotation As Aspose.Pdf.Annotations.MarkupAnnotation, page As IPage)
			MyBase.New(annotation, page)
		End Sub
	End Class

  Public MustInherit Class MarkupAnnotation(Of TAnnotation As Aspose.Pdf.Annotations.MarkupAnnotation)
    Inherits Annotation(Of TAnnotation)
    Implements IMarkupAnnotation

    Friend Sub New(annotation As TAnnotation, page As IPage)
      MyBase.New(annotation, page)
      ' The date is captured once, so later changes to the toolkit's creation date are not seen.
      ' The DateTimeOffset offset follows the DateTime's Kind: zero for UTC and the local offset
      ' otherwise.
      _created = New DateTimeOffset(GenericAdapter.CreationDate)
    End Sub

    Private _created As DateTimeOffset?
    ''' <see cref="IMarkupAnnotation"/>
    Public Property Created As DateTimeOffset? Implements IMarkupAnnotation.Created
      Get
        Return _created
      End Get
      Set(value As DateTimeOffset?)
        ' Created can be read but never set, because any assignment throws.
        Throw New NotSupportedException
      End Set
    End Property

    ''' <see cref="IMarkupAnnotation"/>
    Public Property Title As String Implements IMarkupAnnotation.Title
      Get
        Return GenericAdapter.Title
      End Get
      Set(value As String)
        Me.SetProperty(GenericAdapter.Title, value, NameOf(Title))
      End Set
    End Property
    ''' <see cref="IMarkupAnnotation"/>
    Public Property Subject As String Implements IMarkupAnnotation.Subject
      Get
        Return GenericAdapter.Subject
      End Get
      Set(value As String)
        Me.SetProperty(GenericAdapter.Subject, value, NameOf(Subject))
      End Set
    End Property


    Private _inReplyTo As IAnnotation
    Public Property InReplyTo As IAnnotation Implements IMarkupAnnotation.InReplyTo
      Get
        Return _inReplyTo
      End Get
      Set(value As IAnnotation)
        ' Only the wrapper field changes; the toolkit's own InReplyTo is left as it is.
        Me.SetProperty(_inReplyTo, value, NameOf(InReplyTo))
      End Set
    End Property

    ''' <see cref="IHierarchicalItem"/>
    Private _IHierarchicalItemParent As IAnnotation
    ''' <see cref="IHierarchicalItem"/>
    Private _IHierarchicalItemChildren As ICollection(Of IAnnotation) = New ObjectModel.Collection(Of IAnnotation)
    ''' <see cref="IHierarchicalItem"/>
    Public ReadOnly Property Parent As IAnnotation Implements IMarkupAnnotation.Parent
      Get
        Return _IHierarchicalItemParent
      End Get
    End Property
    ''' <see cref="IHierarchicalItem"/>
    Public ReadOnly Property Children As ICollection(Of IAnnotation) Implements IMarkupAnnotation.Children
      Get
        Return _IHierarchicalItemChildren
      End Get
    End Property
    ''' <see cref="IHierarchicalItem"/>
    Public Sub SetParent(parent As IAnnotation) Implements IMarkupAnnotation.SetParent
      ' Only the parent link is stored; this annotation is not added to the parent's Children.
      _IHierarchicalItemParent = parent
    End Sub

  End Class
End Namespace
