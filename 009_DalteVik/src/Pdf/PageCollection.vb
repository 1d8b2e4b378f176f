' Keeps a list of Page wrappers in step with the pages of an Aspose PDF document, and can collect
' text fragments across them. The constructor mirrors the existing pages, and Add appends a
' document page and its wrapper together. Removing or clearing also deletes the matching document
' pages. List changes run under the collection's SyncRoot lock, and the ICollection(Of IPage)
' members map onto the same list.
Imports System.Collections.ObjectModel
Imports MELVANIA.Documents.Pdf
Imports DalteVik.Pdf.Text

Namespace Pdf
    Public Class PageCollection
        Inherits Collection(Of Page)
        Implements ICollection(Of IPage)

        Private _syncRoot As Object
        Private _document As Aspose.Pdf.Document

        Friend Sub New(document As Aspose.Pdf.Document)
            _document = document
            _syncRoot = DirectCast(Me, ICollection).SyncRoot

            ' Pages are added through Items directly, which skips InsertItem, so loading neither
            ' locks nor touches the document. Nothing pages are skipped.
            For Each asposePage As Aspose.Pdf.Page In _document.Pages
                If asposePage IsNot Nothing Then
                    Items.Add(New Page(asposePage))
                End If
            Next
        End Sub

        Public Overloads Function Add() As Page
            ' MyBase.Add calls InsertItem, which takes the same lock again. SyncLock is re-entrant
            ' for the same thread, so this does not deadlock.
            SyncLock _syncRoot
                Dim newPage = New Page(_document.Pages.Add())
                MyBase.Add(newPage)
                Return newPage
            End SyncLock
        End Function

        Public Overloads Function Add(size As System.Drawing.Size) As Page
            Dim newPage = Add()
            newPage.NestedObject.SetPageSize(size.Width, size.Height)
            Return newPage
        End Function

        Friend Overloads Function Add(size As Aspose.Imaging.Size) As Page
            Return Add(New System.Drawing.Size(size.Width, size.Height))
        End Function

        ''' <summary>
        ''' Changes only the wrapper list; document pages are created by Add().
        ''' </summary>
        Protected Overrides Sub InsertItem(index As Integer, item As Page)
            SyncLock _syncRoot
                MyBase.InsertItem(index, item)
            End SyncLock
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            SyncLock _syncRoot
                ' Aspose page numbers start at 1, so list index 0 deletes document page 1. The
                ' document page is deleted first, so the list is left untouched if that delete
                ' throws.
                _document.Pages.Delete(index + 1)
                MyBase.RemoveItem(index)
            End SyncLock
        End Sub

        Protected Overrides Sub ClearItems()
            SyncLock _syncRoot
                _document.Pages.Delete()
                MyBase.ClearItems()
            End SyncLock
        End Sub

        Public Function GetTextFragments() As TextFragmentCollection
            Return GetTextFragmentsCore(TextFragmentAbsorber.Default())
        End Function

        Public Function GetTextFragments(absorber As TextFragmentAbsorber) As TextFragmentCollection
            Return GetTextFragmentsCore(absorber)
        End Function

        Private Function GetTextFragmentsCore(absorber As TextFragmentAbsorber) As TextFragmentCollection
            Dim fragments As New List(Of TextFragment)

            ' Fragments are gathered page by page in list order with the same absorber, so the
            ' results follow page order.
            For Each item As Page In Me
                fragments.AddRange(item.GetTextFragmentsCore(absorber))
            Next

            Return New TextFragmentCollection(fragments)
        End Function

        Private ReadOnly Property IPageCollection_Count As Integer Implements ICollection(Of IPage).Count
            Get
                Return Count
            End Get
        End Property

        Private ReadOnly Property IPageCollection_IsReadOnly As Boolean Implements ICollection(Of IPage).IsReadOnly
            Get
                Return Items.IsReadOnly
            End Get
        End Property

        ''' <summary>
        ''' Every call appends a new document page and copies the given item onto it with Override,
        ''' so Count grows by one.
        ''' </summary>
        Private Sub IPageCollection_Add(item As IPage) Implements ICollection(Of IPage).Add
            Dim pdfPage = TryCast(item, Page)

            If pdfPage Is Nothing Then
                pdfPage = Add()
                pdfPage.Override(item)
                Return
            End If

            ' An existing Page is likewise applied to a newly appended document page.
            pdfPage = Add()
            pdfPage.Override(item)
        End Sub

        Private Sub IPageCollection_Clear() Implements ICollection(Of IPage).Clear
            Clear()
        End Sub

        Private Function IPageCollection_Contains(item As IPage) As Boolean Implements ICollection(Of IPage).Contains
            ' An IPage that is not a Page is never contained.
            Return (item Is Nothing OrElse TypeOf item Is Page) AndAlso MyBase.Contains(TryCast(item, Page))
        End Function

        Private Sub IPageCollection_CopyTo(array() As IPage, arrayIndex As Integer) Implements ICollection(Of IPage).CopyTo
            Items.OfType(Of IPage)().ToList().CopyTo(array, arrayIndex)
        End Sub

        Private Function IPageCollection_Remove(item As IPage) As Boolean Implements ICollection(Of IPage).Remove
            ' Removing a Page also deletes its document page through RemoveItem. Any other IPage
            ' is not removed and returns False.
            Return (item Is Nothing OrElse TypeOf item Is Page) AndAlso MyBase.Remove(TryCast(item, Page))
        End Function

        Private Function IPageCollection_GetEnumerator() As IEnumerator(Of IPage) Implements IEnumerable(Of IPage).GetEnumerator
            Return Items.GetEnumerator()
        End Function

    End Class
End Namespace
