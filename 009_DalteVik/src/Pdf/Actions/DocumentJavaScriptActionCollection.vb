' Keeps a list of wrappers for the document-level JavaScript entries of a toolkit Document, filled
' once from the document's JavaScript keys when the collection is built. Add, Remove and Clear
' change both that list and the document's JavaScript map, matching entries by the action's Name.
' Count, Contains, CopyTo and enumeration answer from the list alone, so entries that other code
' puts into the document after construction are not seen here.
Imports System.Collections.Generic
Imports MELVANIA.Documents.Pdf.Actions
Imports Aspose.Pdf

Namespace Pdf.Actions
	Public Class DocumentJavaScriptActionCollection
		Implements ICollection(Of IDocumentJavaScriptAction)
		Implements ICollection

		''' <summary>
		''' Local mirror of the document's scripts; the read members use only this list, so it must
		''' stay in step with Document.JavaScript.
		''' </summary>
		Protected ReadOnly Items As ICollection(Of IDocumentJavaScriptAction)
		Friend ReadOnly Document As Document

		''' <see cref="ICollection"/>
		Private _SyncRoot As New Object
		''' <see cref="ICollection"/>
		Private _IsSynchronized As Boolean = True


		Friend Sub New(document As Document)
			Items = New List(Of IDocumentJavaScriptAction)
			Me.Document = document
			' Loading runs in the constructor, so the list reflects the document's scripts as they
			' were at construction.
			ReadItems()
		End Sub

		Private Sub ReadItems()

			Try

				' One wrapper per key, carrying the key as its name and the script stored under
				' that key.
				For Each key As String In Me.Document.JavaScript.Keys
					Items.Add(New DocumentJavaScriptAction(key, Me.Document.JavaScript(key)))
				Next

			Catch ex As Exception
				' A failure is logged and swallowed, so construction still succeeds and the
				' collection keeps the entries it read before the failure.
				ex.Log(NameOf(DocumentJavaScriptActionCollection), NameOf(ReadItems))
			End Try

		End Sub

		''' <see cref="ICollection(Of T)"/>
		Public ReadOnly Property Count As Integer Implements ICollection(Of IDocumentJavaScriptAction).Count, ICollection.Count
			Get
				Return Items.Count
			End Get
		End Property

		''' <see cref="ICollection(Of T)"/>
		Public ReadOnly Property IsReadOnly As Boolean Implements ICollection(Of IDocumentJavaScriptAction).IsReadOnly
			Get
				Return Items.IsReadOnly
			End Get
		End Property

		''' <see cref="ICollection(Of T)"/>
		Public Sub Add(item As IDocumentJavaScriptAction) Implements ICollection(Of IDocumentJavaScriptAction).Add
			Items.Add(item)
			' The document entry is keyed by the action's name, not by the wrapper.
			Me.Document.JavaScript(item.Name) = item.JavaScript
		End Sub

		''' <see cref="ICollection(Of T)"/>
		Public Function Remove(item As IDocumentJavaScriptAction) As Boolean Implements ICollection(Of IDocumentJavaScriptAction).Remove
			' The document is asked to drop the name only when the list held the item; True means
			' both removals succeeded.
			Return Items.Remove(item) AndAlso
						  Me.Document.JavaScript.Remove(item.Name)
		End Function

		''' <see cref="ICollection(Of T)"/>
		Public Sub Clear() Implements ICollection(Of IDocumentJavaScriptAction).Clear
			For Each item As IDocumentJavaScriptAction In Items
				' Names are removed from the document before the list is cleared, because the loop
				' needs the list to know which names to drop.
				Me.Document.JavaScript.Remove(item.Name)
			Next item
			Items.Clear()
		End Sub

		''' <see cref="ICollection(Of T)"/>
		Public Sub CopyTo(array() As IDocumentJavaScriptAction, arrayIndex As Integer) Implements ICollection(Of IDocumentJavaScriptAction).CopyTo
			Items.CopyTo(array, arrayIndex)
		End Sub

		''' <see cref="ICollection(Of T)"/>
		Public Function Contains(item As IDocumentJavaScriptAction) As Boolean Implements ICollection(Of IDocumentJavaScriptAction).Contains
			Return Items.Contains(item)
		End Function

		''' <see cref="ICollection(Of T)"/>
		Public Function GetEnumerator() As IEnumerator(Of IDocumentJavaScriptAction) Implements ICollection(Of IDocumentJavaScriptAction).GetEnumerator
			Return Items.GetEnumerator
		End Function

		''' <see cref="ICollection"/>
		Private Function GetEnumeratorNonGeneric() As IEnumerator Implements IEnumerable.GetEnumerator
			Return Items.GetEnumerator
		End Function

		''' <see cref="ICollection"/>
		Public ReadOnly Property SyncRoot As Object Implements ICollection.SyncRoot
			Get
				Return _SyncRoot
			End Get
		End Property

		''' <see cref="ICollection"/>
		Public ReadOnly Property IsSynchronized As Boolean Implements ICollection.IsSynchronized
			Get
				Return _IsSynchronized
			End Get
		End Property

		''' <see cref="ICollection"/>
		Public Sub CopyTo(array As Array, index As Integer) Implements ICollection.CopyTo

		End Sub

	End Class

End Namespace
