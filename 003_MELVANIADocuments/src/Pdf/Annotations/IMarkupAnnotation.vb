Imports System.Collections.ObjectModel
Imports System.Runtime.CompilerServices

Namespace Pdf.Annotations
	Public Module IMarkupAnnotationExtensions
		''' <summary>
		''' Set Reply of parent annotation
		''' </summary>
		''' <param name="childAnnotation">Child annotation</param>
		''' <param name="parentAnnotation">Parent annotation</param>
		<Extension()>
		Public Sub SetInReplyTo(childAnnotation As IMarkupAnnotation, parentAnnotation As IAnnotation)
			' A null child is ignored silently.
			If childAnnotation IsNot Nothing Then
				' InReplyTo is set even when the parent is not a markup annotation. In that case
				' no parent collection records the child.
				childAnnotation.InReplyTo = parentAnnotation

				Dim parentMarkupAnnotation As IMarkupAnnotation = TryCast(parentAnnotation, IMarkupAnnotation)
				If parentMarkupAnnotation IsNot Nothing Then
					' Children does not check for duplicates. Calling this twice with the same
					' pair lists the child twice.
					parentMarkupAnnotation.Children.Add(childAnnotation)
				End If
			End If
		End Sub
	End Module

	<DebuggerDisplay("Title={Title}, Subject={Subject}")>
	Public MustInherit Class MarkupAnnotation
		Inherits Annotation
		Implements IMarkupAnnotation

#Region "Fields"
		Private _created As DateTimeOffset?
		Private _title As String
		Private _subject As String
		Private _inReplyTo As IAnnotation
#End Region

#Region "Constructors"

		Public Sub New()
			MyBase.New
		End Sub

		Public Sub New(page As IPage)
			MyBase.New(page)
		End Sub

#End Region

#Region "Public Properties"
		Public Overridable Property Created() As DateTimeOffset? Implements IMarkupAnnotation.Created
			Get
				Return _created
			End Get
			Set(value As DateTimeOffset?)
				MyBase.SetProperty(_created, value, "Created")
			End Set
		End Property

		Public Overridable Property Title() As String Implements IMarkupAnnotation.Title
			Get
				Return _title
			End Get
			Set(value As String)
				MyBase.SetProperty(_title, value, "Title")
			End Set
		End Property

		Public Overridable Property Subject() As String Implements IMarkupAnnotation.Subject
			Get
				Return _subject
			End Get
			Set(value As String)
				MyBase.SetProperty(_subject, value, "Subject")
			End Set
		End Property

		''' <summary>
		''' Specifies another Annotation as inReplyTo.
		''' </summary>
		Public Overridable Property InReplyTo() As IAnnotation Implements IMarkupAnnotation.InReplyTo, MELVANIA.Core.Collections.IHierarchicalItem(Of IAnnotation).Parent
			Get
				Return _inReplyTo
			End Get
			Set(value As IAnnotation)
				MyBase.SetProperty(_inReplyTo, value, "InReplyTo")
			End Set
		End Property

#End Region

#Region "IHierarchicalItem<IAnnotation> Interface"
		''' <summary>
		''' Only links the child to its parent. Unlike SetInReplyTo, this never adds the child to
		''' the parent's Children.
		''' </summary>
		Private Sub SetParent(parent As IAnnotation) Implements MELVANIA.Core.Collections.IHierarchicalItem(Of IAnnotation).SetParent
			Me.InReplyTo = parent
		End Sub

		''' <summary>
		''' The same collection instance lives for the whole object, so handlers attached to it stay
		''' valid. It is created per annotation, never shared.
		''' </summary>
		Public ReadOnly Property Children() As ObservableCollection(Of IAnnotation)
			Get
				Return _Children
			End Get
		End Property

		''' <summary>
		''' Exposes the observable collection through the hierarchy interface, so adds made via
		''' either view reach the same list.
		''' </summary>
		Private Shadows ReadOnly Property BS_Core_Collections_IHierarchicalItem_Children As ICollection(Of IAnnotation) Implements MELVANIA.Core.Collections.IHierarchicalItem(Of IAnnotation).Children
			Get
				Return Me.Children
			End Get
		End Property

		Private ReadOnly _Children As New ObservableCollection(Of IAnnotation)

#End Region
	End Class
End Namespace
