Imports System.Collections.ObjectModel
Imports System.Collections.Specialized
Imports System.ComponentModel

Imports MELVANIA.ComponentModel
Imports MELVANIA.Core.Collections

Namespace Collections
''' <summary>
''' Base for observable collections that can insert items in sorted position. Subclasses decide,
''' through CompareToFirst and CompareToLast, when an item belongs at either end. Items that
''' implement INotifyPropertyChanged are subscribed on insert and unsubscribed on remove.
''' </summary>
Public MustInherit Class SortableObservableCollectionBase(Of T)
  Inherits ObservableCollection(Of T)
  Implements ISortableObservableList(Of T)
  Implements IObservableList(Of T)

  ''' <summary>
  ''' Returns True when the item belongs before the current first element. It is only asked when
  ''' Count &gt; 0.
  ''' </summary>
  Protected MustOverride Function CompareToFirst(ByVal item As T) As Boolean
  Protected MustOverride Function CompareToLast(ByVal Item As T) As Boolean

  Public Sub New()
    MyBase.New()
  End Sub

  Public Sub New(collection As IEnumerable(Of T))
    MyBase.New(collection)
  End Sub

  Public Sub New(list As List(Of T))
    MyBase.New(list)
  End Sub

  ''' <summary>
  ''' Adds the items one by one at the end, like Add; Nothing adds nothing.
  ''' </summary>
  Public Sub AddRange(items As IEnumerable(Of T)) Implements IObservableList(Of T).AddRange
    If items Is Nothing Then Return
    For Each item As T In items
      Add(item)
    Next
  End Sub

  Protected Overloads Sub OnCollectionChanged()
    OnCollectionChanged(New NotifyCollectionChangedEventArgs(NotifyCollectionChangedAction.Reset))
  End Sub

  Protected ReadOnly Property ListItems() As List(Of T)
    Get
      ' The constructors here leave Items as a List(Of T). If Items were any other IList, this
      ' would return Nothing, and Sort and BinarySearch would fail.
      Return TryCast(MyBase.Items, List(Of T))
    End Get
  End Property

  ''' <summary>
  ''' Inserts the specified item in the observable collection.
  ''' </summary>
  ''' <param name="index">The index.</param>
  ''' <param name="item">The item.</param>
  Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As T)
    MyBase.InsertItem(index, item)
    PropertyChangedHandler.TryAddHandler(item, AddressOf ItemPropertyChangedEventHandler)
  End Sub

  ''' <summary>
  ''' Removes the item from the observable collection at the specified index.
  ''' </summary>
  ''' <param name="index">The zero-based index.</param>
  ''' <exception cref="System.ArgumentOutOfRangeException">
  ''' index is less than 0.-or-index is equal to or greater than T:System.Collections.ObjectModel.ObservableCollection`1.Count.
  ''' </exception>
  Protected Overrides Sub RemoveItem(ByVal index As Integer)
    ' The handler must be detached before the base removal, because afterwards the index no longer
    ' points at this item.
    PropertyChangedHandler.TryRemoveHandler(MyBase.Items.Item(index), AddressOf ItemPropertyChangedEventHandler)
    MyBase.RemoveItem(index)
  End Sub

  Protected Overridable Sub ItemPropertyChangedEventHandler(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
    ' Any property change on any item is reported under the collection's type name, not under the
    ' item's property name.
    OnPropertyChanged(New PropertyChangedEventArgs(Me.GetType().Name))
  End Sub

  ''' <summary>
  ''' Adds the item and returns the zero based index where the item is distributed.
  ''' </summary>
  ''' <param name="item">T.</param>
  ''' <returns>System.Int32.</returns>
  Public Overridable Function AddSorted(ByVal item As T) As Integer Implements ISortableObservableList(Of T).AddSorted
    If Count = 0 Then
      Add(item)
      Return 0
    Else
      If CompareToFirst(item) Then
        Insert(0, item)
        Return 0
      ElseIf CompareToLast(item) Then
        Add(item)
        Return Count - 1
      Else
        ' This assumes the list is already ordered the way the default comparer orders it. When
        ' the item is not found, BinarySearch returns the bitwise complement of the next larger
        ' element's index. For example, -3 gives insert index 2. When the item is found at 4, it
        ' is inserted after the equal element, at 5.
        Dim searchIndex = BinarySearch(item)
        Dim insertIndex As Integer = 0

        If searchIndex < 0 Then
          insertIndex = Global.System.Math.Abs(searchIndex) - 1
        Else
          insertIndex = searchIndex + 1
        End If

        Insert(insertIndex, item)
        Return insertIndex
      End If
    End If
  End Function

  Protected Overridable Function BinarySearch(ByVal item As T) As Integer
    Return ListItems.BinarySearch(item)
  End Function

  Public Overridable Sub Sort() Implements ISortableObservableList(Of T).Sort
    ' The sort rearranges the inner list directly, so no per-item events fire. A single Reset is
    ' raised afterwards so bound views reload.
    ListItems.Sort()
    OnCollectionChanged()
  End Sub

  Public Sub Sort(comparer As IComparer(Of T)) Implements ISortableObservableList(Of T).Sort
    ListItems.Sort(comparer)
    OnCollectionChanged()
  End Sub

  Public Sub Sort(index As Integer, count As Integer, comparer As IComparer(Of T)) Implements ISortableObservableList(Of T).Sort
    ListItems.Sort(index, count, comparer)
    OnCollectionChanged()
  End Sub

  Public Sub Sort(comparison As Comparison(Of T)) Implements ISortableObservableList(Of T).Sort
    ListItems.Sort(comparison)
    OnCollectionChanged()
  End Sub

End Class


End Namespace
