' Abstract annotation list for one page that keeps its own copy of the items and reports each
' change to derived hook methods. Add, Remove and Clear first update the internal Items collection
' and then call AddItem, RemoveItem or ClearItems, so a subclass can mirror the change. Count,
' Contains, CopyTo and enumeration read Items alone. ReadAnnotations is abstract and, by default,
' runs during construction.
Imports System.Collections.ObjectModel
Imports System.Collections.Generic
Imports System

Namespace Pdf.Annotations
    Public MustInherit Class AnnotationCollection(Of TAnnotation As IAnnotation, TPage As IPage)
        Implements ICollection(Of IAnnotation)

        ''' <summary>
        ''' Every public constructor chains here, so Items exists before Page is set and before
        ''' ReadAnnotations can run.
        ''' </summary>
        Private Sub New()
            Items = New Collection(Of IAnnotation)
        End Sub

        Public Sub New(ByVal page As TPage)
            Me.New(page, True)
        End Sub

        Public Sub New(ByVal page As TPage, ByVal invokeReadAnnotation As Boolean)
            Me.New()
            Me.Page = page
            ' ReadAnnotations runs inside the base constructor, before any derived constructor
            ' body, so an override can rely on Page and Items but not on fields the derived
            ' constructor assigns; pass False to call it later.
            If invokeReadAnnotation Then
                Me.ReadAnnotations()
            End If
        End Sub

        Protected ReadOnly Items As ICollection(Of IAnnotation)
        Protected ReadOnly Page As TPage

        Public MustOverride Sub ReadAnnotations()

        Protected MustOverride Sub AddItem(ByVal item As TAnnotation)

        Protected MustOverride Sub RemoveItem(ByVal item As TAnnotation)

        Protected MustOverride Sub ClearItems()

        Public Sub CopyTo(array() As IAnnotation, arrayIndex As Integer) Implements ICollection(Of IAnnotation).CopyTo
            Items.CopyTo(array, arrayIndex)
        End Sub

        Public ReadOnly Property Count() As Integer Implements ICollection(Of IAnnotation).Count
            Get
                Return Items.Count
            End Get
        End Property

        ''' <summary>
        ''' Mirrors Items, which as a plain Collection is writable, so this reports False.
        ''' </summary>
        Public ReadOnly Property IsReadOnly() As Boolean Implements ICollection(Of IAnnotation).IsReadOnly
            Get
                Return Items.IsReadOnly
            End Get
        End Property

        Public Sub Add(ByVal item As IAnnotation) Implements ICollection(Of IAnnotation).Add
            ' AddItem needs item to be a TAnnotation. The cast runs before Items is updated.
            Dim annotation = CType(item, TAnnotation)
            Items.Add(item)
            AddItem(annotation)
        End Sub

        Public Function Remove(ByVal item As IAnnotation) As Boolean Implements ICollection(Of IAnnotation).Remove
            ' The returned flag reflects only whether Items held the item; RemoveItem is called in
            ' either case, after Items has changed.
            Dim returnValue = Items.Remove(item)
            RemoveItem(CType(item, TAnnotation))
            Return returnValue
        End Function

        Public Sub Clear() Implements ICollection(Of IAnnotation).Clear
            Items.Clear()
            ' Items is emptied before ClearItems runs, so the hook sees an empty collection.
            ClearItems()
        End Sub

        Public Function Contains(ByVal item As IAnnotation) As Boolean Implements ICollection(Of IAnnotation).Contains
            Return Items.Contains(item)
        End Function

        Public Function GetEnumerator() As IEnumerator(Of IAnnotation) Implements IEnumerable(Of IAnnotation).GetEnumerator
            Return Items.GetEnumerator()
        End Function

        Private Function IEnumerable_GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Items.GetEnumerator()
        End Function
    End Class
End Namespace
