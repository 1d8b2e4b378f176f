Imports System.Collections.Specialized
Imports System.ComponentModel

Namespace Collections
''' <summary>
''' A collection that reports its changes.
''' </summary>
Public Interface IObservableCollection(Of T)
    Inherits ICollection(Of T), INotifyCollectionChanged, INotifyPropertyChanged
End Interface

''' <summary>
''' A list that reports its changes (like ObservableCollection) and can take several items at once.
''' </summary>
Public Interface IObservableList(Of T)
    Inherits IList(Of T), IObservableCollection(Of T)
    Sub AddRange(items As IEnumerable(Of T))
End Interface

''' <summary>
''' An observable list that keeps or restores a sort order.
''' </summary>
Public Interface ISortableObservableList(Of T)
    Inherits Core.Collections.ISortableList(Of T), IObservableList(Of T)
End Interface
End Namespace
