' Keeps a list of values together with a dictionary from each value's key, as returned by GetKey,
' to that value. Adds and inserts map a key only when it is not Nothing and not yet mapped, so the
' first item with a key wins. Removal unmaps a key only when the removed item is the mapped one.
' Key lookups answer False, -1 or Nothing for a Nothing or unknown key instead of throwing.
Option Strict On
Option Explicit On
Namespace Collections.Generic

    Partial Public MustInherit Class MappedList(Of TKey, TValue)
        Inherits List(Of TValue)

        Private _map As Dictionary(Of TKey, TValue)

        ''' <summary>
        ''' A Nothing comparer gives the dictionary the default equality comparer for TKey.
        ''' </summary>
        Protected Sub New(comparer As IEqualityComparer(Of TKey))
            _map = New Dictionary(Of TKey, TValue)(comparer)
        End Sub

        Protected Sub New()
            MyClass.New(Nothing)
        End Sub

        Protected Overrides Sub AddCore(item As TValue)
            MyBase.AddCore(item)
            Dim key As TKey = GetKey(item)
            If key IsNot Nothing AndAlso Not _map.ContainsKey(key) Then
                _map.Add(key, item)
            End If
        End Sub

        Protected Overrides Sub InsertCore(index As Integer, item As TValue)
            MyBase.InsertCore(index, item)
            Dim key As TKey = GetKey(item)
            If key IsNot Nothing AndAlso Not _map.ContainsKey(key) Then
                _map.Add(key, item)
            End If
        End Sub

        Protected Overrides Sub RemoveAtCore(index As Integer)
            Dim item As TValue = MyBase.Item(index)
            Dim key As TKey = GetKey(item)
            Dim mapped As TValue = Nothing
            ' The Equals check keeps a mapping that belongs to an earlier duplicate. Once the
            ' mapped item itself is removed, its key stays unmapped even if another item with that
            ' key remains.
            If key IsNot Nothing AndAlso _map.TryGetValue(key, mapped) AndAlso Object.Equals(mapped, item) Then
                _map.Remove(key)
            End If
            MyBase.RemoveAtCore(index)
        End Sub

        Public Overrides Sub Clear()
            MyBase.Clear()
            _map.Clear()
        End Sub

        Public Overridable Function ContainsKey(key As TKey) As Boolean
            If key Is Nothing Then
                Return False
            End If

            Return _map.ContainsKey(key)
        End Function

        ''' <summary>
        ''' Resolves the key to its mapped value, then returns the list position of the first item
        ''' equal to it.
        ''' </summary>
        Public Overridable Overloads Function IndexOf(item As TKey) As Integer
            Dim res As Integer = -1

            If item IsNot Nothing AndAlso _map.ContainsKey(item) Then
                res = IndexOf(_map(item))
            End If

            Return res
        End Function

        Public Overloads Overrides Function IndexOf(item As TValue) As Integer
            Return MyBase.IndexOf(item)
        End Function

        Default Public Overridable Overloads ReadOnly Property Item(key As TKey) As TValue
            Get
                Dim value As TValue = Nothing

                If key IsNot Nothing AndAlso _map.TryGetValue(key, value) Then
                    Return value
                Else
                    Return Nothing
                End If
            End Get
        End Property

        Default Public Overloads Overrides Property Item(index As Integer) As TValue
            Get
                Return MyBase.Item(index)
            End Get
            Set(value As TValue)
                MyBase.Item(index) = value
            End Set
        End Property

        Public Overridable Function TryGetValue(key As TKey, ByRef value As TValue) As Boolean
            If key Is Nothing Then
                Return False
            End If

            Return _map.TryGetValue(key, value)
        End Function

    End Class

End Namespace
