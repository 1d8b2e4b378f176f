' Presents one level of a PDF's bookmarks as a collection of Outline wrappers: either the
' document's top level, when built from the Aspose document, or the children of a parent Outline.
' The wrappers are built once from the Aspose collection at construction. Add, Clear and Remove
' then change both the local list and the Aspose collection, the Aspose side through
' Invoker.Invoke. Only the top-level instance holds the document, so CreateRootBookmark and the
' XML import and export need that instance. Bookmarks changed through Aspose directly or by XML
' import do not appear in Count or enumeration until a new collection is built.
#Region "Imports"

Imports System.Collections.ObjectModel
Imports AsposePdf = Aspose.Pdf.Facades
Imports MELVANIA.Documents.Pdf.Actions
Imports MELVANIA.IO
Imports MELVANIA.Threading
Imports AsposeOutlineCollection = Aspose.Pdf.OutlineCollection
Imports AsposePdfOutlineItemCollection = Aspose.Pdf.OutlineItemCollection

#End Region

Namespace Pdf.Outlines

    ''' <summary>
    ''' This object provides access to all root bookmarks.
    ''' </summary>
    Public Class OutlineCollection
        Implements IDisposable
        Implements IPdfDocumentProvider
        Implements ICollection(Of Outline)

        Private disposedValue As Boolean

        ''' <summary>
        ''' Only drops the document reference, after which CreateRootBookmark throws just as it does
        ''' for a child level.
        ''' </summary>
        Protected Overridable Sub Dispose(disposing As Boolean)
            If Not disposedValue Then
                _Document = Nothing
            End If
            disposedValue = True
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Dispose(True)
        End Sub

#Region "Define Variables"

        Private _Document As Aspose.Pdf.Document 'must be private and ensure that no methods dispose this nested object
        Private _Parent As Outline

#End Region

#Region "Define Methods"

        Friend Sub New(ByVal doc As Aspose.Pdf.Document)
            If doc Is Nothing Then Throw New ArgumentNullException("doc")
            _Document = doc
            Initialize(doc.Outlines)
        End Sub

        ''' <summary>
        ''' Child level: no document is stored, so NestedObject is Nothing for this instance.
        ''' </summary>
        Friend Sub New(ByVal outlines As ICollection(Of AsposePdfOutlineItemCollection), ByVal parent As Outline)
            Initialize(outlines, parent)
        End Sub

        ''' <summary>
        ''' Each Aspose item becomes an Outline with the same parent, so all wrappers at one level
        ''' share one parent.
        ''' </summary>
        Private Sub Initialize(ByVal outlines As ICollection(Of AsposePdfOutlineItemCollection), Optional ByVal parent As Outline = Nothing)
            Items = New Collection(Of Outline)
            _Parent = parent
            For Each item In outlines
                Items.Add(New Outline(item, parent))
            Next
        End Sub

#End Region

#Region "Define Properties"

        Private _Items As Collection(Of Outline)

        Protected Property Items As Collection(Of Outline)
            Get
                Return _Items
            End Get
            Set(value As Collection(Of Outline))
                _Items = value
            End Set
        End Property


        Friend ReadOnly Property Parent As Outline
            Get
                Return _Parent
            End Get
        End Property


        Public ReadOnly Property NestedObject As Aspose.Pdf.Document Implements IPdfDocumentProvider.NestedObject
            Get
                Return _Document
            End Get
        End Property

#End Region

#Region "Define Methods6.1"

        ''' <summary>
        ''' Finds the document's top-level Aspose OutlineCollection, against which new outline items
        ''' are built. For a child level it starts at the parent's Aspose item and reads each item's
        ''' Parent property by reflection, climbing while the value is still an
        ''' OutlineItemCollection; the first value that is not one is the top-level collection.
        ''' Example: when the parent is bookmark B under A under the top level, B's Parent is A and
        ''' A's Parent is the top-level collection, so the loop stops after two climbs.
        ''' </summary>
        Private Function GetRootOutline() As AsposeOutlineCollection
            Dim result As AsposeOutlineCollection
            If Not Parent Is Nothing Then
                Dim currentOutline As ICollection(Of AsposePdfOutlineItemCollection) = Parent.NestedOutlineItem
                Dim grandparentOutline As AsposePdfOutlineItemCollection = Nothing
                Do
                    grandparentOutline = TryCast(currentOutline, Aspose.Pdf.OutlineItemCollection)
                    If Not grandparentOutline Is Nothing Then
                        currentOutline = 
                            CType(
                                grandparentOutline?.GetType().
                                GetProperty("Parent").
                                GetValue(grandparentOutline),
                                ICollection(Of Aspose.Pdf.OutlineItemCollection)
                                )
                    End If
                Loop Until grandparentOutline Is Nothing
                result = CType(currentOutline, 
                    Aspose.Pdf.OutlineCollection)
            Else
                result = _Document.Outlines
            End If
            Return result
        End Function

        ''' <summary>
        ''' Gives the Aspose collection this instance mirrors: the parent's item for a child level,
        ''' otherwise the document's top-level outlines.
        ''' </summary>
        Private Function GetCurrentOutline() As ICollection(Of AsposePdfOutlineItemCollection)
            Dim result As ICollection(Of AsposePdfOutlineItemCollection)
            If Not Parent Is Nothing Then
                result = Parent.NestedOutlineItem
            Else
                result = NestedObject.Outlines
            End If
            Return result
        End Function

        Public Sub CreateRootBookmark(ByVal title As String)
            Invoker.Invoke(Sub() CreateRootBookmarkCore(title))
        End Sub

        ''' <summary>
        ''' Only the top-level instance can do this. The new level-1 bookmark points to page 1 with
        ''' XYZ display. Any existing bookmarks are extracted, deleted and reattached as its
        ''' children, so it becomes the single top-level entry. Example: top-level Intro and Chapter
        ''' 1 end up under title. The local Items list is not updated.
        ''' </summary>
        Friend Sub CreateRootBookmarkCore(ByVal title As String)
            If NestedObject Is Nothing Then Throw New InvalidOperationException(String.Format("{0} must be called from the root {1}!", "CreateRootBookmark", GetType(OutlineCollection).Name))
            Dim editor = New AsposePdf.PdfBookmarkEditor(NestedObject)
            Dim bookmarks = editor.ExtractBookmarks()
            Dim bookmark = New AsposePdf.Bookmark With {
                .Action = DirectCast(MELVANIA.Documents.Pdf.Actions.ActionType.GoTo, MELVANIA.Enumeration(Of Integer)).Name,
                .PageNumber = 1,
                .Level = 1,
                .Title = title,
                .PageDisplay = "XYZ"
            }
            If bookmarks.Count > 0 Then
                bookmark.ChildItems = bookmarks
                editor.DeleteBookmarks()
            End If
            editor.CreateBookmarks(bookmark)
        End Sub

#End Region


#Region "Collection Methods"

        Public ReadOnly Property Count As Integer Implements ICollection(Of Outline).Count
            Get
                Return Items.Count
            End Get
        End Property

        Public ReadOnly Property IsReadOnly As Boolean Implements ICollection(Of Outline).IsReadOnly
            Get
                Return False
            End Get
        End Property

        Public Sub Add(ByVal item As Outline) Implements ICollection(Of Outline).Add
            Items.Add(item)
            Invoker.Invoke(Sub() GetCurrentOutline().Add(item.NestedOutlineItem))
        End Sub

        Public Sub Clear() Implements ICollection(Of Outline).Clear
            Items.Clear()
            Invoker.Invoke(Sub() GetCurrentOutline().Clear())
        End Sub

        ''' <summary>
        ''' Contains and CopyTo look only at the local list.
        ''' </summary>
        Public Function Contains(item As Outline) As Boolean Implements ICollection(Of Outline).Contains
            Return Items.Contains(item)
        End Function

        Public Sub CopyTo(array() As Outline, arrayIndex As Integer) Implements ICollection(Of Outline).CopyTo
            Items.CopyTo(array, arrayIndex)
        End Sub

        ''' <summary>
        ''' Deletes the bookmark through Aspose before touching the local list; the return value
        ''' reports only whether the local list held the item.
        ''' </summary>
        Public Function Remove(item As Outline) As Boolean Implements ICollection(Of Outline).Remove
            Invoker.Invoke(Sub() item.Delete())
            Return Items.Remove(item)
        End Function

        Public Function GetEnumerator() As IEnumerator(Of Outline) Implements IEnumerable(Of Outline).GetEnumerator
            Return Items.GetEnumerator()
        End Function

        Private Function System_Collections_IEnumerable_GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Items.GetEnumerator()
        End Function

#End Region

#Region "Add Bookmark"

#Region "Define Methods4.5"

        ''' <summary>
        ''' An empty title is rejected with ArgumentNullException just like a missing one.
        ''' </summary>
        Public Function Add(ByVal action As IAction, ByVal title As String) As Outline
            If action Is Nothing Then Throw New ArgumentNullException("action")
            If String.IsNullOrEmpty(title) Then Throw New ArgumentNullException("title")
            Return Me.Add(CreateOutlineItem(), action, title)
        End Function

        ''' <summary>
        ''' New Aspose items are constructed against the document's top-level collection even when
        ''' this instance is a child level; the public Add then attaches them to this level's Aspose
        ''' collection.
        ''' </summary>
        Private Function CreateOutlineItem() As AsposePdfOutlineItemCollection
            Return New AsposePdfOutlineItemCollection(GetRootOutline())
        End Function

        Private Function Add(ByVal outline As AsposePdfOutlineItemCollection, ByVal action As IAction, ByVal title As String) As Outline
            ' An action that does not implement IAsposePdfAction leaves the Aspose action set to
            ' Nothing, but the title is still applied.
            outline.Action = TryCast(action, DalteVik.Pdf.Actions.IAsposePdfAction)?.Action
            outline.Title = title
            Return Add(outline)
        End Function

        Private Function Add(ByVal outline As AsposePdfOutlineItemCollection) As Outline
            ' The wrapper takes this level's parent, then the public Add stores it locally and in
            ' Aspose.
            Dim item = New Outline(outline, Parent)
            Add(item)
            Return item
        End Function

#End Region

#Region "Define Methods4.7"


        ''' <summary>
        ''' Imports the bookmarks from a xml stream.
        ''' </summary>
        ''' <param name="stream">Stream to xml document with bookmarks.</param>
        Public Sub ImportFromXml(ByVal stream As IO.Stream)
            Dim editor = New AsposePdf.PdfBookmarkEditor(NestedObject)
            ' ResetPosition is applied to the stream before the import; the path overload has no
            ' such step.
            MELVANIA.IO.Stream.ResetPosition(stream)
            editor.ImportBookmarksWithXML(stream)
        End Sub

        ''' <summary>
        ''' Imports the bookmarks from a xml file.
        ''' </summary>
        ''' <param name="path">Path to xml document with bookmarks.</param>
        Public Sub ImportFromXml(ByVal path As String)
            Dim editor = New AsposePdf.PdfBookmarkEditor(NestedObject)
            editor.ImportBookmarksWithXML(path)
        End Sub


        ''' <summary>
        ''' Exports the bookmarks into a xml stream.
        ''' </summary>
        ''' <param name="stream">Stream to xml document with bookmarks.</param>
        Public Sub ExportToXml(ByVal stream As IO.Stream)
            ' Writes the bookmarks currently in the document, which may differ from the local
            ' list.
            Dim editor = New AsposePdf.PdfBookmarkEditor(NestedObject)
            editor.ExportBookmarksToXML(stream)
        End Sub

        ''' <summary>
        ''' Exports the bookmarks into a xml file.
        ''' </summary>
        ''' <param name="path">Path to xml document with bookmarks.</param>
        Public Sub ExportToXml(ByVal path As String)
            Dim editor = New AsposePdf.PdfBookmarkEditor(NestedObject)
            editor.ExportBookmarksToXML(path)
        End Sub


#End Region

#End Region

    End Class

End Namespace
