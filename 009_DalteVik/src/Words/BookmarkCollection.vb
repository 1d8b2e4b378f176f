' Wraps each bookmark in the Aspose document and exposes them as a read-only collection. The
' wrappers are built once in the constructor, so bookmarks added to or removed from the document
' later are not reflected. Lookup is by position or by case-insensitive name, and Contains uses
' the name lookup.
Imports Aspose.Words
Namespace Words
    Public Class BookmarkCollection
        Implements IReadOnlyCollection(Of DalteVik.Words.Bookmark)

        Protected AsposeDocument As Aspose.Words.Document

        Friend _items As New List(Of Bookmark)

        Friend Sub New(doc As Aspose.Words.Document)
            AsposeDocument = doc
            ' Wrappers share the source document so each bookmark can later extract and export its
            ' own content.
            For Each abm As Aspose.Words.Bookmark In AsposeDocument.Range.Bookmarks
                _items.Add(New Bookmark(AsposeDocument, abm))
            Next
        End Sub

        Friend Sub Clear()
            _items?.Clear()
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As Bookmark
            Get
                Return _items(index)
            End Get
        End Property

        Default Public ReadOnly Property Item(name As String) As Bookmark
            Get
                ' Uses an ordinal comparison that ignores case, so "Total" finds "TOTAL". The
                ' first match wins, and an unknown name returns Nothing instead of throwing.
                Return _items.FirstOrDefault(Function(bm) String.Compare(bm.Name, name, StringComparison.OrdinalIgnoreCase) = 0)
            End Get
        End Property

        Public ReadOnly Property Items As ObjectModel.ReadOnlyCollection(Of Bookmark)
            Get
                ' Gives a read-only view over the internal list, so Clear and other internal
                ' changes show through it.
                Return _items.AsReadOnly()
            End Get
        End Property

        Public ReadOnly Property Count As Integer Implements IReadOnlyCollection(Of Bookmark).Count
            Get
                Return _items.Count
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator(Of Bookmark) Implements IEnumerable(Of Bookmark).GetEnumerator
            Return _items.GetEnumerator()
        End Function

        Private Function IEnumerable_GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function

        Public Function Contains(bookmarkName As String) As Boolean
            ' True when some bookmark's name matches, ignoring case.
            Return Me(bookmarkName) IsNot Nothing
        End Function

    End Class
End Namespace
