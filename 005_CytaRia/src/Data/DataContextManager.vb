' Tracks, for each named data context of a workflow Activity, the DataAccessManager instances
' loaded into it, indexed by primary key, and a stack of the UIds that have been made current.
' DataContextManagerCollection creates and looks up DataContextManager objects by context name
' after RedirectContext normalizes the name, and hands itself to each one. Each DataContextManager
' owns its managers: it subscribes to their primary-key change events, disposes them when they are
' replaced or removed, and serializes them with the current-UId stack. Current UIds are resolved
' through the event bus, not the local dictionary, so the stack can outlive the manager it points
' to.
Imports CytaRia.Data
Imports System.Activities
Imports CytaRia.Contracts
Imports CytaRia.Interop
Imports Lib04.EventBus
Imports Lib04
Imports Lib04.Common.Enums

Namespace Data
''' <summary>
''' Universal class to manage remote contexts connected to current Activity
''' </summary>
<Serializable>
Public Class DataContextManager
    Implements IDisposable, System.Runtime.Serialization.ISerializable, Contracts.IServiceProvider

    ''' <summary>
    ''' Sentinel accepted by the DataAccessManager(pKeyOrUId) getter; when passed, the lookup uses
    ''' CurrentPKey.
    ''' </summary>
    Public Const csCurrentPKey As String = "3e93b4a2-0b8b-4a38-8b6d-97d6d40aca29"

    Private _context, _mainTableName As String
    ''' <summary>
    ''' Top of the stack is the current manager; entries whose UId no longer resolves are skipped or
    ''' popped lazily.
    ''' </summary>
    Protected _currentUIds As New Stack(Of String)
    Protected _dataAccessManangers As New Dictionary(Of String, DataAccessManager)

    Sub New(collection As DataContextManagerCollection, context As String, mainTableName As String)
        _collection = collection
        _context = context
        _mainTableName = mainTableName
    End Sub

    ''' <summary>
    ''' Rebuilds the UId stack in the order GetObjectData wrote it, bottom first, and then the
    ''' managers. _collection is not restored here.
    ''' </summary>
    Protected Sub New(info As System.Runtime.Serialization.SerializationInfo, context As System.Runtime.Serialization.StreamingContext)
        _context = info.GetString("Context")
        _mainTableName = info.GetString("MainTableName")
        Dim validUidsCount As Integer = info.GetInt32("ValidUidsCount")
        For i As Integer = 0 To validUidsCount - 1
            _currentUIds.Push(info.GetString("ValidUid" & i))
        Next
        Dim count As Integer = CInt(info.GetUInt32("Count"))
        For i As Integer = 0 To count - 1
            Try 'To avoid exception when new added members are not present in old versions
                ' An entry written as Nothing during serialization is skipped, and a failing entry
                ' is swallowed so the remaining items still load.
                Dim item = info.GetValue("Item" & i, GetType(DataAccessManager))
                If item IsNot Nothing Then
                    ' Before indexing the item by PKey, this asks it for an Action(Of
                    ' DataContextManager) service and invokes that action with this manager.
                    DirectCast(item, DataAccessManager).GetService(Of Action(Of DataContextManager))().Invoke(Me)
                    _dataAccessManangers.Add(DirectCast(item, DataAccessManager).PKey, CType(item, DataAccessManager))
                End If

            Catch
            End Try
        Next
    End Sub

    Protected Overridable Sub GetObjectData(info As System.Runtime.Serialization.SerializationInfo, context As System.Runtime.Serialization.StreamingContext)
        info.AddValue("Context", _context)
        info.AddValue("MainTableName", _mainTableName)
        ' Only UIds that still resolve through FromUId(uid) are saved. Stack.ToArray lists the top
        ' first.
        Dim validUids = (From c In (From uid In _currentUIds.ToArray Select New With {.uid = uid, .dam = FromUId(uid)}) Where c.dam IsNot Nothing Select c.uid).ToArray
        Dim count = validUids.Length
        info.AddValue("ValidUidsCount", count)
        ' Reversal puts the bottom first, so pushing in index order on load restores the top.
        ' Example: stack C,B,A (top first) is saved as A,B,C, and pushing A, then B, then C gives
        ' C on top again.
        Array.Reverse(validUids)
        For i As Integer = 0 To count - 1
            info.AddValue("ValidUid" & i, validUids(i))
        Next
        Dim idx = 0
        ' The full count is written even if an item fails. A failed item is stored as Nothing, so
        ' the indices stay contiguous.
        info.AddValue("Count", _dataAccessManangers.Count)
        For Each item In _dataAccessManangers
            Try
                info.AddValue("Item" & idx, item.Value, GetType(DataAccessManager))
            Catch
                info.AddValue("Item" & idx, Nothing, GetType(DataAccessManager))
            Finally
                idx += 1
            End Try
        Next
    End Sub
    Private Sub GetObjectData_ISerializable(info As System.Runtime.Serialization.SerializationInfo, context As System.Runtime.Serialization.StreamingContext) Implements System.Runtime.Serialization.ISerializable.GetObjectData
        GetObjectData(info, context)
    End Sub

    ''' <summary>
    ''' Disposes every owned manager. The UId stack is left as it is.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        For Each item In _dataAccessManangers
            item.Value.Dispose()
        Next
        _dataAccessManangers.Clear()
    End Sub

    Public Function GetService(serviceType As Type) As Object Implements System.IServiceProvider.GetService
        Dim svc As Object = Nothing
        If serviceType Is Nothing Then Return Nothing
        ' A request for DataContextManagerCollection passes a setter that assigns _collection. Any
        ' other type this object is assignable to returns Me.
        If Common.GenericDelegateHelper.[TryCast](Of DataContextManagerCollection)(serviceType, Sub(value) Me._collection = value, svc) Then Return svc
        If serviceType.IsAssignableFrom(Me.GetType) Then Return Me
        Return Nothing
    End Function

    Public Function GetService(Of TService)() As TService Implements Contracts.IServiceProvider.GetService
        Return DirectCast(GetService(GetType(TService)), TService)
    End Function

    ''' <summary>
    ''' Get the current schema of the manager
    ''' </summary>
    Public ReadOnly Property Context As String
        Get
            Return _context
        End Get
    End Property

    Public ReadOnly Property MainTableName As String
        Get
            Return _mainTableName
        End Get
    End Property

    ''' <summary>
    ''' Null-safe. It is True only for a key indexed in this context.
    ''' </summary>
    Default Public ReadOnly Property ContainsPKey(pKey As String) As Boolean
        Get
            Return Not pKey Is Nothing AndAlso _dataAccessManangers.ContainsKey(pKey)
        End Get
    End Property

    ''' <summary>
    ''' Assigning a manager pushes its UId. Assigning Nothing pops one entry, which restores the
    ''' previously current manager.
    ''' </summary>
    Public Property Current As DataAccessManager
        Get
            If _currentUIds.Count = 0 Then Return Nothing
            ' This overload also pops stale UIds from the top until one resolves.
            Return FromUId()
        End Get
        Set(value As DataAccessManager)
            If Not value Is Nothing Then
                _currentUIds.Push(value.UId)
            ElseIf _currentUIds.Count > 0 Then
                _currentUIds.Pop()
            End If
        End Set
    End Property

    Public ReadOnly Property CurrentPKey As String
        Get
            Dim res = FromUId()
            Return If(res IsNot Nothing, res.PKey, Nothing)
        End Get
    End Property

    Public ReadOnly Property DataAccessManager(pKeyOrUId As String) As DataAccessManager
        Get
            Dim res As DataAccessManager = Nothing
            ' The sentinel is swapped for the current PKey. If nothing is current, the result is
            ' Nothing.
            If pKeyOrUId = csCurrentPKey Then pKeyOrUId = CurrentPKey
            If pKeyOrUId Is Nothing Then Return Nothing
            ' The local PKey index is tried first. Otherwise the string is treated as a UId and
            ' resolved through the event bus.
            If _dataAccessManangers.TryGetValue(pKeyOrUId, res) Then Return res
            Return FromUId(pKeyOrUId)
        End Get
    End Property

    ''' <summary>
    ''' Add or replace a PKEY WF in the contexts
    ''' </summary>
    ''' <param name="asCurrent">just the same as affecting [WFCurrent] to the new [WF]</param>
    Public WriteOnly Property DataAccessManager(firm As String, pKey As String, uid As String, asCurrent As Boolean) As System.Data.DataSet
        Set(value As System.Data.DataSet)
            ' An empty or Nothing pKey is ignored without adding anything.
            If pKey <> "" Then
                Dim dam = CytaRia.Data.DataAccessManager.CreateInstance(Me, firm, pKey, value, uid)
                AddHandler dam.MainTablePKeyChanged, AddressOf DataAccessManager_MainTablePKeyChanged
                ' Removal must come before Add, because Dictionary.Add throws on an existing key.
                ' Passing uid makes the old manager's stack entry take the new UId in the same
                ' position, so the current order survives the replacement.
                RemoveData(pKey, uid)
                _dataAccessManangers.Add(pKey, dam)
                If asCurrent Then
                    Current = dam
                End If
            End If
        End Set
    End Property

    ''' <summary>
    ''' With Nothing, the oldPKey entry is removed and its UId is dropped from the stack. Otherwise
    ''' the old entry is replaced by the document's data under its own PKey and UId.
    ''' </summary>
    Public WriteOnly Property DataAccessManager(firm As String, oldPKey As String, asCurrent As Boolean) As WFDataDocument
        Set(value As WFDataDocument)
            If value Is Nothing Then
                RemoveData(oldPKey)
            Else
                RemoveData(oldPKey, value.UId)
                DataAccessManager(firm, value.PKey, value.UId, asCurrent) = value.Data
            End If
        End Set
    End Property

    ''' <summary>
    ''' Returns the topmost manager that still resolves and pops any UIds that do not. An empty
    ''' stack gives Nothing.
    ''' </summary>
    Private Function FromUId() As DataAccessManager
        While _currentUIds.Count > 0
            Dim dam = FromUId(_currentUIds.Peek())
            If dam IsNot Nothing Then Return dam
            _currentUIds.Pop()
        End While
        Return Nothing
    End Function

    Private Function FromUId(uid As String) As DataAccessManager
        If uid IsNot Nothing Then
            ' Sends a BusinessServiceCall for the UId through the bus inline. The response is read
            ' as a dictionary keyed by that UId, and the first DataAccessManager in its enumerable
            ' value is returned.
            Dim eventArgs = New Lib04.EventBus.EventArgs(enumEventBusAction.BusinessServiceCall, uid, Nothing, Nothing, Nothing, Nothing)
            EventBus.Backbone.Singleton.DispatchServiceRequest(eventArgs.this, enumEventBusRunAt.Inline)
            Dim responses = If(DirectCast(eventArgs.Response, Dictionary(Of String, Object)) IsNot Nothing AndAlso DirectCast(eventArgs.Response, Dictionary(Of String, Object)).ContainsKey(uid), TryCast(DirectCast(eventArgs.Response, Dictionary(Of String, Object))(uid), IEnumerable), Nothing)
            If responses IsNot Nothing Then
                For Each item In responses
                    If TypeOf item Is DataAccessManager Then
                        Return DirectCast(item, DataAccessManager)
                    End If
                Next
            End If
            eventArgs = Nothing
        End If
        Return Nothing
    End Function
    Public Property InitialPKey As String

    Public ReadOnly Property PKeysLIFO As String()
        Get
            ' Lists PKeys top first and skips UIds that do not resolve. Unlike FromUId(), it
            ' leaves the stack unchanged.
            Return (From c In (From uid In _currentUIds.ToArray Select New With {.uid = uid, .dam = FromUId(uid)}) Where c.dam IsNot Nothing Select c.dam.PKey).ToArray
        End Get
    End Property

    Public Sub RemoveData(pKey As String)
        RemoveData(pKey, Nothing)
    End Sub

    ''' <summary>
    ''' Drops or replaces the removed manager's UId anywhere in the stack while keeping the other
    ''' entries in order. Example: stack C,B,A (top first), removing B with newUId X, gives C,X,A.
    ''' With newUId Nothing, it gives C,A.
    ''' </summary>
    Private Sub RemoveData(pKey As String, newUId As String)
        If pKey <> "" AndAlso _dataAccessManangers.ContainsKey(pKey) Then
            Dim dam = _dataAccessManangers(pKey)
            Dim stk As New Stack(Of String)
            Do While _currentUIds.Count > 0
                Dim uid = _currentUIds.Pop()
                If uid <> dam.UId Then
                    stk.Push(uid)
                ElseIf newUId IsNot Nothing Then
                    stk.Push(newUId)
                End If
            Loop
            ' The first loop reversed the order into stk. Popping stk back restores the original
            ' order.
            Do While stk.Count > 0
                _currentUIds.Push(stk.Pop())
            Loop
            ' The handler is detached before disposing, so the disposed manager no longer calls
            ' back into this context.
            RemoveHandler dam.MainTablePKeyChanged, AddressOf DataAccessManager_MainTablePKeyChanged
            dam.Dispose()
            _dataAccessManangers.Remove(pKey)
        End If
    End Sub

    Private Sub DataAccessManager_MainTablePKeyChanged(sender As Object, e As System.EventArgs)
        Dim dam = DirectCast(sender, DataAccessManager)
        ' A blank new key, or one already held by another manager, is refused by rolling the
        ' manager back.
        If dam.MainTablePKey = "" OrElse _dataAccessManangers.ContainsKey(dam.MainTablePKey) Then
            dam.RollbackMainTablePKey()
        Else
            ' The manager is indexed under the new key before the old key is removed, and the
            ' change is committed only after the index reflects it.
            _dataAccessManangers.Add(dam.MainTablePKey, dam)
            If dam.PKey <> "" Then _dataAccessManangers.Remove(dam.PKey)
            dam.CommitMainTablePKey()
        End If
    End Sub

    ''' <summary>
    ''' Applies only to managers present now. Managers added later keep their own setting.
    ''' </summary>
    Public WriteOnly Property IncludeUnChangedData As Boolean
        Set(value As Boolean)
            For Each dam In _dataAccessManangers.Values
                dam.IncludeUnchangedData = value
            Next
        End Set
    End Property

    Private _collection As DataContextManagerCollection
    Public ReadOnly Property Activity As Activity
        Get
            ' Returns Nothing until a collection has been supplied through the constructor or
            ' GetService.
            Return If(_collection Is Nothing, Nothing, _collection.Activity)
        End Get
    End Property

    Public ReadOnly Property Collection As DataContextManagerCollection
        Get
            Return _collection
        End Get
    End Property
End Class

Public MustInherit Class DataContextManagerCollection
    Implements IDisposable, Contracts.IServiceProvider
    ''' <summary>
    ''' Keys are context names after RedirectContext. Access through the indexer, CreateContext,
    ''' RemoveContext and DataContextManagers is serialized on this dictionary.
    ''' </summary>
    Protected _dataContextManagers As New Dictionary(Of String, DataContextManager)
    Protected _activity As Activity
    Protected Sub New()

    End Sub
    Protected Sub New(activity As Activity)
        _activity = activity
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each item In _dataContextManagers
            item.Value.Dispose()
        Next
        _dataContextManagers.Clear()
    End Sub

    Public Function GetService(serviceType As Type) As Object Implements System.IServiceProvider.GetService
        Dim svc As Object = Nothing
        If serviceType Is Nothing Then Return Nothing
        ' An Activity request passes SetActivity as the setter, so derived classes can intercept
        ' rebinding.
        If Common.GenericDelegateHelper.[TryCast](Of Activity)(serviceType, AddressOf SetActivity, svc) Then Return svc
        If serviceType.IsAssignableFrom(Me.GetType) Then Return Me
        Return Nothing
    End Function

    Public Function GetService(Of TService)() As TService Implements Contracts.IServiceProvider.GetService
        Return GetService(GetType(TService))
    End Function

    Public Function ContainsContext(context As String) As Boolean
        ' RedirectContext is applied, so aliased names match their target context.
        Return Not context Is Nothing AndAlso _dataContextManagers.ContainsKey(RedirectContext(context))
    End Function

    ''' <summary>
    ''' Get-or-create. An existing context is returned unchanged even if mainTableName differs. A
    ''' Nothing argument returns Nothing.
    ''' </summary>
    Public Function CreateContext(context As String, mainTableName As String) As DataContextManager
        If context Is Nothing OrElse mainTableName Is Nothing Then Return Nothing
        Dim dcm As DataContextManager = Nothing
        context = RedirectContext(context)
        SyncLock _dataContextManagers
            If Not _dataContextManagers.TryGetValue(context, dcm) Then
                dcm = New DataContextManager(Me, context, mainTableName)
                _dataContextManagers.Add(context, dcm)
            End If
        End SyncLock
        Return dcm
    End Function


    Default Public ReadOnly Property DataContextManager(context As String) As DataContextManager
        Get
            Dim dcm As DataContextManager = Nothing
            SyncLock _dataContextManagers
                Return If(context IsNot Nothing AndAlso _dataContextManagers.TryGetValue(RedirectContext(context), dcm), dcm, Nothing)
            End SyncLock
        End Get
    End Property

    ''' <summary>
    ''' RedirectContext tolerates Nothing. The removed context's managers are disposed before it is
    ''' dropped.
    ''' </summary>
    Public Sub RemoveContext(context As String)
        context = RedirectContext(context)
        SyncLock _dataContextManagers
            If context IsNot Nothing AndAlso _dataContextManagers.ContainsKey(context) Then
                _dataContextManagers(context).Dispose()
                _dataContextManagers.Remove(context)
            End If
        End SyncLock
    End Sub

    Public ReadOnly Property DataContextManagers As List(Of DataContextManager)
        Get
            SyncLock _dataContextManagers
                ' Returns a snapshot list, so callers can enumerate it outside the lock.
                Return _dataContextManagers.Values.ToList
            End SyncLock
        End Get
    End Property

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.AggressiveInlining)>
    Private Function RedirectContext(context As String) As String
        ' A Nothing name is compared as empty and returned unchanged. Example: "P6.ABCD1234" has
        ' length 11 and does not end with "HASH", so it maps to "P6.ABCD". "P6.PSTY" maps to
        ' "P6.ADRS". Any other name is returned as is.
        If (If(context Is Nothing, String.Empty, context)).StartsWith("P6.", StringComparison.CurrentCultureIgnoreCase) Then
            Select Case context.Length
                Case 11 'Like a pkey
                    If Not context.EndsWith("HASH", StringComparison.CurrentCultureIgnoreCase) Then Return context.Substring(0, 7)
                Case Else 'P6.PSTY
                    If "P6.PSTY".Equals(context, StringComparison.CurrentCultureIgnoreCase) Then Return "P6.ADRS"
            End Select
        End If
        Return context
    End Function

    Public ReadOnly Property Activity As Activity
        Get
            Return _activity
        End Get
    End Property

    Protected Overridable Sub SetActivity(activity As Activity)
        _activity = activity
    End Sub

End Class
End Namespace
