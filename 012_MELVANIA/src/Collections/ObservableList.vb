Imports System.Collections.ObjectModel
Imports MELVANIA.Collections

Namespace Collections
''' <summary>
''' IObservableList(Of T)
''' </summary>
Public Class ObservableList(Of T)
    Inherits ObservableCollection(Of T)
    Implements IObservableList(Of T)

    ''' <summary>
    ''' Change notifications come from ObservableCollection; the constructors copy the given items,
    ''' so later changes to the source are not reflected.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(list As List(Of T))
        MyBase.New(list)
    End Sub

    Public Sub New(collection As IEnumerable(Of T))
        MyBase.New(collection)
    End Sub

    ''' <summary>
    ''' Adds the items one by one, each with its own CollectionChanged. Nothing adds nothing.
    ''' </summary>
    Public Sub AddRange(items As IEnumerable(Of T)) Implements IObservableList(Of T).AddRange
        If items Is Nothing Then Return
        For Each item As T In items
            Me.Add(item)
        Next
    End Sub

End Class
End Namespace
