''' <summary>
''' A string-keyed store of arbitrary values that implements IDictionary(Of String, Object) by
''' handing each operation to the Dictionary held in Items. Lookups, duplicate keys and missing keys
''' therefore behave as that Dictionary's do. GetItem adds a typed read on top of the indexer, and
''' because Items is Protected, subclasses can reach the same store directly.
''' </summary>
Public Class PropertyCollection

    Implements IDictionary(Of String, Object)

    ''' <summary>
    ''' Created with the default string comparer, so keys are case-sensitive: "Name" and "name" are
    ''' two separate entries.
    ''' </summary>
    Protected Items As Dictionary(Of String, Object)

    Public Sub New()
        Me.Items = New Dictionary(Of String, Object)
    End Sub

    Public ReadOnly Property Count As Integer _
                                      Implements ICollection(Of KeyValuePair(Of String, Object)).Count
        Get
            Return Items.Count
        End Get
    End Property

    Public ReadOnly Property IsReadOnly As Boolean _
                                           Implements ICollection(Of KeyValuePair(Of String, Object)).IsReadOnly
        Get
            ' The collection is never read-only, so Add, Remove, Clear and the indexer setter all
            ' change Items directly.
            Return False
        End Get
    End Property

    Default Public Property Item(key As String) As Object _
                                                    Implements IDictionary(Of String, Object).Item
        Get
            ' An absent key throws KeyNotFoundException here, so use ContainsKey or TryGetValue to
            ' probe for a key first.
            Return Me.Items(key)
        End Get
        Set(value As Object)
            ' Assigning overwrites an existing key or adds a new one, while Add throws when the
            ' key is already present.
            Me.Items(key) = value
        End Set
    End Property

    Public Function [GetItem](Of T)(key As String) As T

        ' Reads through the indexer, so a missing key still throws, and a stored value that cannot
        ' be converted to T raises an InvalidCastException.
        Return CType(Me(key), T)

    End Function

    Public ReadOnly Property Keys As ICollection(Of String) _
                                 Implements IDictionary(Of String, Object).Keys
        Get
            Return Me.Items.Keys
        End Get
    End Property

    Public ReadOnly Property Values As ICollection(Of Object) _
                                   Implements IDictionary(Of String, Object).Values
        Get
            Return Me.Items.Values
        End Get
    End Property

    Public Sub Add(item As KeyValuePair(Of String, Object)) _
                   Implements ICollection(Of KeyValuePair(Of String, Object)).Add
        ' Throws ArgumentException when the key already exists, and ArgumentNullException when the
        ' key is Nothing.
        Me.Items.Add(item.Key, item.Value)
    End Sub

    Public Sub Add(key As String,
                   value As Object) _
                   Implements IDictionary(Of String, Object).Add
        Me.Items.Add(key, value)
    End Sub

    Public Sub Clear() _
               Implements ICollection(Of KeyValuePair(Of String, Object)).Clear
        Me.Items.Clear()
    End Sub

    Public Sub CopyTo(array() As KeyValuePair(Of String, Object),
                      arrayIndex As Integer) _
                      Implements ICollection(Of KeyValuePair(Of String, Object)).CopyTo
        ' Dictionary implements this CopyTo only through the interface, so the cast is needed to
        ' reach it.
        DirectCast(Me.Items, ICollection(Of KeyValuePair(Of String, Object))).CopyTo(array, arrayIndex)
    End Sub

    Public Function Contains(item As KeyValuePair(Of String, Object)) _
                             As Boolean Implements ICollection(Of KeyValuePair(Of String, Object)).Contains
        ' Returns True only when a pair with this key and an equal value is present; a matching
        ' key alone is not enough.
        Return Me.Items.Contains(item)
    End Function

    Public Function ContainsKey(key As String) As Boolean _
                                                  Implements IDictionary(Of String, Object).ContainsKey
        Return Me.Items.ContainsKey(key)
    End Function

    Public Function GetEnumerator() As IEnumerator(Of KeyValuePair(Of String, Object)) _
                                       Implements IEnumerable(Of KeyValuePair(Of String, Object)).GetEnumerator
        Return Me.Items.GetEnumerator()
    End Function

    Public Function Remove(item As KeyValuePair(Of String, Object)) As Boolean _
                                                                       Implements ICollection(Of KeyValuePair(Of String, Object)).Remove
        ' The pair form goes through the interface and removes the entry only when both the key
        ' and the value match.
        Return DirectCast(Me.Items, ICollection(Of KeyValuePair(Of String, Object))).Remove(item)
    End Function

    Public Function Remove(key As String) As Boolean _
                                          Implements IDictionary(Of String, Object).Remove
        ' Returns False for an absent key instead of throwing.
        Return Me.Items.Remove(key)
    End Function

    Public Function TryGetValue(key As String,
                                ByRef value As Object) _
                                   As Boolean Implements IDictionary(Of String, Object).TryGetValue
        ' On a miss, value is set to Nothing and the method returns False.
        Return Me.Items.TryGetValue(key, value)
    End Function

    Private Function IEnumerable_GetEnumerator() As IEnumerator _
                                                    Implements IEnumerable.GetEnumerator
        ' Non-generic enumeration goes through the generic enumerator, so both yield the same
        ' KeyValuePair items.
        Return DirectCast(Me, IEnumerable(Of KeyValuePair(Of String, Object))).GetEnumerator()
    End Function

End Class
