' Counts how many times each value was added, keeping the distinct values in a peer list next to a
' value-to-count map. The map's creation callback is what registers a new value in the list. Add
' must therefore go through the map's indexer, so that a value's first occurrence lands in both.
Option Explicit On
Option Infer Off
Option Strict On


Namespace Collections.Generic
    Public Class CounterList(Of TValue)
        Private _items As New PeerToPeerDictionary(Of TValue, TValue).PeerToPeerMappedList(Function(value As TValue) value)
        ''' <summary>
        ''' Gives 0 as the starting count for a new value, which Add then raises to 1.
        ''' </summary>
        Private _map As New AllowNullDictionary(Of TValue, Integer)(Function(value As TValue) 'If item not present, add it
                                                                        _items.Add(value)
                                                                        Return 0
                                                                    End Function)
        Public Sub Add(value As TValue)
            _map(value) += 1
        End Sub

        ''' <summary>
        ''' Number of distinct values, not the sum of their counts.
        ''' </summary>
        Public ReadOnly Property Count As Integer
            Get
                Return _map.Count
            End Get
        End Property

        Public Property Count(item As TValue) As Integer
            Get
                ' Checked first so that reading the count of an absent value returns 0 without the
                ' callback adding it to the list.
                If Not _map.ContainsKey(item) Then Return 0
                Return _map(item)
            End Get
            Set(value As Integer)
                _map(item) = value
            End Set
        End Property

        Default Public ReadOnly Property Item(index As Integer) As TValue
            Get
                Return _items.Value(index)
            End Get
        End Property

        Public Function Remove(value As TValue) As Integer
            ' Returns the count left. A value added twice gives 1 and stays listed; at 1 the
            ' result is 0 and the value leaves both the map and the list.
            Dim RemainingCount As Integer = _map(value) - 1
            If RemainingCount = 0 Then
                _map.Remove(value)
                _items.RemoveKey(value)
            Else
                _map(value) = RemainingCount
            End If
            Return RemainingCount
        End Function

        ''' <summary>
        ''' Returns all values in the current <see cref="CounterList(Of TValue)"/>
        ''' </summary>
        ''' <returns>An array of the values in the current <see cref="CounterList(Of TValue)"/></returns>
        Public Function ToArray() As TValue()
            ' Each distinct value appears once, whatever its count.
            Return _items.Keys.ToArray
        End Function
    End Class
End Namespace
