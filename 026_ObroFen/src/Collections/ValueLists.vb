' Keeps value lists keyed by their Name and also exposes them as an IDictionary(Of String,
' ModelRowCollection), converting each ValueList to and from ModelRowCollection with CType on
' every read, write and enumeration. The two Update overloads take a table of names with change
' counts. For each name they either fetch or create a list and call AddRef, or call ReleaseRef on
' a list already held. AddCore subscribes to each added list's Disposed event, and the handler
' removes that name; RemoveKeyCore unsubscribes, so a disposed list drops out of the collection.
' Adding and removing run under the shared _syncObject lock.
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Collections
Imports ObroFen.Collections.Generic

Namespace Collections
Public Class ValueLists
    Inherits PeerToPeerDictionary(Of String, Common.ValueList).PeerToPeerMappedList
    Implements IDictionary(Of String, ModelRowCollection)

    ''' <summary>
    ''' Each value list is kept under its name.
    ''' </summary>
    Public Sub New()
        ' The key selector reads Name from each list, so callers never pass a key separately and
        ' the key always follows the list's Name.
        MyBase.New(Function(valueList As Common.ValueList) valueList.Name)
    End Sub

    ''' <summary>
    ''' Adapts the base enumerator of (String, ValueList) pairs into (String, ModelRowCollection)
    ''' pairs, converting each item when Current is read instead of copying the collection.
    ''' </summary>
    Private Class Enumerator
        Implements IEnumerator(Of KeyValuePair(Of String, ModelRowCollection))

        Public Sub New(ByVal enumerator As IEnumerator(Of KeyValuePair(Of String, Common.ValueList)))
            _enumerator = enumerator
        End Sub

#Region "IEnumerator(Of KeyValuePair(Of String, ModelRowCollection)) Implementation"

        Public Overloads ReadOnly Property Current() As KeyValuePair(Of String, ModelRowCollection) Implements IEnumerator(Of KeyValuePair(Of String, ModelRowCollection)).Current
            Get
                With _enumerator.Current
                    ' A new pair is built on every read, keeping the key and converting the value
                    ' with CType.
                    Return New KeyValuePair(Of String, ModelRowCollection)(.Key, CType(.Value, ModelRowCollection))
                End With
            End Get
        End Property

#End Region

#Region "IEnumerator Implementation"

        Private ReadOnly Property IEnumerator_Current() As Object Implements IEnumerator.Current
            Get
                Return Current
            End Get
        End Property

        Public Function MoveNext() As Boolean Implements IEnumerator.MoveNext
            Return _enumerator.MoveNext()
        End Function

        Public Sub Reset() Implements IEnumerator.Reset
            _enumerator.Reset()
        End Sub

#End Region

#Region "IDisposable Implementation"

        ''' <summary>
        ''' The disposedValue guard means repeated Dispose calls dispose the wrapped enumerator only
        ''' once.
        ''' </summary>
        Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
            If Not disposedValue Then
                If disposing Then
                    _enumerator.Dispose()
                End If
            End If
            disposedValue = True
        End Sub

#Region " IDisposable Support "
        ' Do not change this code. Put cleanup code in Dispose(ByVal disposing As Boolean) above.
        Private disposedValue As Boolean = False        ' To detect redundant calls

        ' This code added by Visual Basic to correctly implement the disposable pattern.
        Public Overloads Sub Dispose() Implements IDisposable.Dispose
            ' Do not change this code. Put cleanup code in Dispose(ByVal disposing As Boolean) above.
            Dispose(True)
            GC.SuppressFinalize(Me)
        End Sub
#End Region

#End Region

        ''' <summary>
        ''' Owned by this wrapper: disposing the wrapper disposes it.
        ''' </summary>
        Private ReadOnly _enumerator As IEnumerator(Of KeyValuePair(Of String, Common.ValueList))
    End Class

#Region "ModelRowCollection Implementation"

    Public Overloads Overrides Sub Clear() Implements ICollection(Of KeyValuePair(Of String, ModelRowCollection)).Clear
        MyBase.Clear()
    End Sub

    Private Overloads Function IDictionary_Contains(ByVal item As KeyValuePair(Of String, ModelRowCollection)) As Boolean Implements ICollection(Of KeyValuePair(Of String, ModelRowCollection)).Contains
        ' Matching is by reference: the key must exist and the stored list, after CType, must be
        ' the very object in item.Value, so an equal but distinct collection gives False.
        Return ContainsKey(item.Key) AndAlso CType(Me(item.Key), ModelRowCollection) Is item.Value
    End Function

    Public Overloads Overrides Function ContainsKey(ByVal key As String) As Boolean Implements IDictionary(Of String, ModelRowCollection).ContainsKey
        Return MyBase.ContainsKey(key)
    End Function

    Private Overloads Sub IDictionary_CopyTo(array() As KeyValuePair(Of String, ModelRowCollection), arrayIndex As Integer) Implements ICollection(Of KeyValuePair(Of String, ModelRowCollection)).CopyTo
        ' Enumerates through the non-generic IEnumerable, casts each entry to a (String,
        ' ValueList) pair and converts its value. It then builds an array and copies it into the
        ' target starting at arrayIndex; Array.CopyTo throws if the target lacks room.
        CType(Me, IEnumerable).Cast(Of Object).Select(Function(de) CType(de, KeyValuePair(Of String, Common.ValueList))).Select(
            Function(de) New With {.de = de, .item = New KeyValuePair(Of String, ModelRowCollection)(de.Key, CType(de.Value, ModelRowCollection))}
        ).Select(Function(e) e.item).ToArray().CopyTo(array, arrayIndex)
    End Sub

    Public Overrides ReadOnly Property Count() As Integer Implements ICollection(Of KeyValuePair(Of String, ModelRowCollection)).Count
        Get
            Return MyBase.Count
        End Get
    End Property

    Public Overrides ReadOnly Property IsReadOnly() As Boolean Implements ICollection(Of KeyValuePair(Of String, ModelRowCollection)).IsReadOnly
        Get
            Return MyBase.IsReadOnly
        End Get
    End Property

    ''' <summary>
    ''' The setter converts back to ValueList with CType and stores it under the given key through
    ''' the base indexer.
    ''' </summary>
    Private Property IDictionary_Item(ByVal key As String) As ModelRowCollection Implements IDictionary(Of String, ModelRowCollection).Item
        Get
            Return CType(Me(key), ModelRowCollection)
        End Get
        Set(ByVal value As ModelRowCollection)
            Me(key) = CType(value, Common.ValueList)
        End Set
    End Property

    Public Overrides ReadOnly Property Keys() As ICollection(Of String) Implements IDictionary(Of String, ModelRowCollection).Keys
        Get
            Return MyBase.Keys
        End Get
    End Property

    Private Function IDictionary_Remove(ByVal item As System.Collections.Generic.KeyValuePair(Of String, ObroFen.Data.Collections.ModelRowCollection)) As Boolean Implements System.Collections.Generic.ICollection(Of System.Collections.Generic.KeyValuePair(Of String, ObroFen.Data.Collections.ModelRowCollection)).Remove
        ' Removal happens only when both the key and the value's identity match, as checked by
        ' IDictionary_Contains; otherwise nothing changes and False is returned.
        If IDictionary_Contains(item) Then
            Return RemoveKey(item.Key)
        Else
            Return False
        End If
    End Function

    Private Function IDictionary_Remove(ByVal key As String) As Boolean Implements IDictionary(Of String, ModelRowCollection).Remove
        Return RemoveKey(key)
    End Function

    ''' <summary>
    ''' On a miss, value is left as the caller passed it rather than reset, and False is returned.
    ''' </summary>
    Public Overloads Function TryGetValue(ByVal key As String, ByRef value As ModelRowCollection) As Boolean Implements IDictionary(Of String, ModelRowCollection).TryGetValue
        Dim valueList As Common.ValueList = Nothing
        If MyBase.TryGetValue(key, valueList) Then
            value = CType(valueList, ModelRowCollection)
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Returns all current values list collection.
    ''' </summary>
    Public Overloads ReadOnly Property Values() As ICollection(Of ModelRowCollection) Implements IDictionary(Of String, ModelRowCollection).Values
        Get
            ' Returns an array snapshot: later additions or removals are not reflected, and the
            ' array, seen as ICollection, is fixed-size, so Add or Remove on it throws.
            Return MyBase.Values.Select(Of ModelRowCollection)(Function(valueList As Common.ValueList) CType(valueList, ModelRowCollection)).ToArray()
        End Get
    End Property

    Private Function GetEnumerator() As IEnumerator(Of KeyValuePair(Of String, ModelRowCollection)) Implements IEnumerable(Of KeyValuePair(Of String, ModelRowCollection)).GetEnumerator
        ' Wraps the base enumerator so that each item is converted as it is read.
        Return New Enumerator(MyBase.GetEnumerator)
    End Function

    ''' <summary>
    ''' On success the list's Disposed event is hooked, so disposing the list later removes its
    ''' entry through ValueList_Disposed. When the base add fails, ReleaseRef is called on the
    ''' rejected list and False is returned.
    ''' </summary>
    Protected Overrides Function AddCore(ByVal key As String, ByVal value As Common.ValueList) As Boolean
        SyncLock _syncObject
            If MyBase.AddCore(key, value) Then
                AddHandler value.Disposed, AddressOf ValueList_Disposed
                Return True
            Else
                value.ReleaseRef()
                Return False
            End If
        End SyncLock
    End Function

    Protected Overrides Function RemoveKeyCore(ByVal key As String) As Boolean
        ' The list is looked up before the lock is taken. Its Disposed handler is detached before
        ' the base removal, so disposing a removed list no longer calls RemoveKey.
        Dim value As Common.ValueList = MyBase.Item(key)
        SyncLock _syncObject
            If value IsNot Nothing Then
                RemoveHandler value.Disposed, AddressOf ValueList_Disposed
            End If
            Return MyBase.RemoveKeyCore(key)
        End SyncLock
    End Function

#Region "--- Initialize ---"

    ''' <summary>
    ''' Updates dataset based on respective module definition.
    ''' </summary>
    Public Overloads Sub Update(ByVal dsValueLists As DataSet, ByVal valueListDefinitions As CounterList(Of String))
        ' A positive count fetches or creates the list and calls AddRef, a negative count calls
        ' ReleaseRef on a list already held, and a zero count or an empty name is skipped.
        If valueListDefinitions.Count > 0 Then
            For Each valueListName As String In valueListDefinitions.ToArray
                If valueListName <> "" Then
                    Dim countChanged As Integer = valueListDefinitions.Item(valueListName)
                    If countChanged > 0 Then
                        Dim valueList As Common.ValueList
                        ' Repeats while the list obtained is disposed. Once its Disposed event has
                        ' removed it through ValueList_Disposed, ContainsKey fails and a fresh
                        ' list is created from dsValueLists. The loop stops on a live list or when
                        ' creation returns Nothing.
                        Do
                            If ContainsKey(valueListName) Then
                                valueList = Me(valueListName)
                                valueList.AddRef()
                            Else
                                valueList = CType(Common.CommonFunctions.CreateValueList(dsValueLists, valueListName), Common.ValueList)
                                If valueList IsNot Nothing Then
                                    Add(valueList)
                                End If
                            End If
                        Loop While valueList IsNot Nothing AndAlso valueList.IsDisposed
                        If valueList IsNot Nothing Then
                            ' Example: countChanged = 3 on an existing list gives one AddRef in
                            ' the loop above plus two here (counter 2 and 3); a newly created list
                            ' gets only these two. With countChanged = 1 this loop does not run.
                            For counter As Integer = 2 To countChanged
                                valueList.AddRef()
                            Next
                        End If
                    ElseIf countChanged < 0 Then
                        If ContainsKey(valueListName) Then
                            With Me(valueListName)
                                ' Example: countChanged = -2 runs counter from -1 to 0, calling
                                ' ReleaseRef twice; a name not in the collection is ignored.
                                For counter As Integer = countChanged + 1 To 0
                                    .ReleaseRef()
                                Next
                            End With
                        End If
                    End If
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Updates JSON data based on respective module definition.
    ''' </summary>
    Public Overloads Sub Update(ByVal dsValueLists As Data.DataSource.JSONProvider.Source, ByVal valueListDefinitions As CounterList(Of String))
        ' Same steps as the DataSet overload; only the source passed to CreateValueList differs.
        If valueListDefinitions.Count > 0 Then
            For Each valueListName As String In valueListDefinitions.ToArray
                If valueListName <> "" Then
                    Dim countChanged As Integer = valueListDefinitions.Item(valueListName)
                    If countChanged > 0 Then
                        Dim valueList As Common.ValueList
                        Do
                            If ContainsKey(valueListName) Then
                                valueList = Me(valueListName)
                                valueList.AddRef()
                            Else
                                valueList = CType(Common.CommonFunctions.CreateValueList(dsValueLists, valueListName), Common.ValueList)
                                If valueList IsNot Nothing Then
                                    Add(valueList)
                                End If
                            End If
                        Loop While valueList IsNot Nothing AndAlso valueList.IsDisposed
                        If valueList IsNot Nothing Then
                            For counter As Integer = 2 To countChanged
                                valueList.AddRef()
                            Next
                        End If
                    ElseIf countChanged < 0 Then
                        If ContainsKey(valueListName) Then
                            With Me(valueListName)
                                For counter As Integer = countChanged + 1 To 0
                                    .ReleaseRef()
                                Next
                            End With
                        End If
                    End If
                End If
            Next
        End If
    End Sub

#End Region

#End Region

#Region "Event Handlers"

    Private Sub ValueList_Disposed(ByVal sender As Object, ByVal e As EventArgs)
        ' Removes by the sender's Name, the key the constructor's selector produced when the list
        ' was added.
        RemoveKey(DirectCast(sender, Common.ValueList).Name)
    End Sub

#End Region

#Region "ICollection Implementation"

    Private Sub ICollection_Add(item As KeyValuePair(Of String, ModelRowCollection)) Implements ICollection(Of KeyValuePair(Of String, ModelRowCollection)).Add
        ' The key in item is ignored; the list is stored under its own Name.
        Add(CType(item.Value, Common.ValueList))
    End Sub

    Private Sub IDictionary_Add(key As String, value As ModelRowCollection) Implements IDictionary(Of String, ModelRowCollection).Add
        ' The key argument is ignored; the entry's key comes from value.Name through the
        ' constructor's selector.
        Add(CType(value, Common.ValueList))
    End Sub

#End Region

End Class
End Namespace
