' Defines an abstract row that lives in a ModelRowContainer. The constructor checks the
' container's row type and gets the row's index in that container; that index then keys the row's
' entries in the shared properties tries. Value access goes through the Item, ItemArray, StreamIn
' and StreamOut overloads, which turn positions or names into ModelColumn objects and then call
' the column-based members. Where a column is not in this row's container, several overloads read
' it from BasedOn instead. Property-change subscriptions are held by the container rather than the
' row, and a change to a relation's parent column in a ModelTable first rewrites foreign-key index
' entries. Row state changes go through SetRowState, which raises the preview event, notifies
' observers and then raises a RowState change; nested types cache per-relation child views and
' per-column property wrappers.
Imports System.Runtime.CompilerServices

Namespace Data

Partial Public MustInherit Class ModelRowBase
    Inherits ModelRowContainerBase.ModelRowContainerBaseService
    Implements System.ComponentModel.IDataErrorInfo, System.ComponentModel.INotifyPropertyChanged, ObroFen.Interfaces.IServiceProvider, ObroFen.Interfaces.IObjectIdentifierSupport, ObroFen.Interfaces.ITransactionEx, System.ComponentModel.ICustomTypeDescriptor
#Region " Revertible Changes "
    ''' <summary>
    ''' Empty attribute collection shared by every row and returned by GetAttributes, so no row
    ''' reports class-level attributes through the type descriptor.
    ''' </summary>
    Private Shared ReadOnly _attributes As New System.ComponentModel.AttributeCollection()
    ''' <summary>
    ''' Starts as Detached. SetRowState raises events when it changes this field; Dispose writes it
    ''' directly, so that write raises no RowState notification.
    ''' </summary>
    Friend _rowState As DataRowState = DataRowState.Detached
    ''' <summary>
    ''' Defaults to custom and can be changed only through the Friend setter of CreatedBy.
    ''' </summary>
    Private _createdBy As ObroFen.Common.Enums.enumCreatedByMode = ObroFen.Common.Enums.enumCreatedByMode.custom
    ''' <summary>
    ''' Set once in the constructor. It keys this row in the properties trie, its bitwise complement
    ''' keys the logical-removed trie, and Dispose removes the row from its container only while it
    ''' is zero or more.
    ''' </summary>
    Friend _containerRowIndex As Integer

#End Region
#Region " Events + Method-Callers "

#Region " GetBoundControl "
    ''' <summary>
    ''' Carries either a ModelColumn or a column name, depending on the constructor used; the other
    ''' one stays Nothing. Handlers of GetBoundControl add the WPF elements bound to that column.
    ''' </summary>
    Public Class BoundControlEventArgs
        Inherits EventArgs
        Public Sub New(ByVal mc As ModelColumn)
            _mc = mc
        End Sub
        Public Sub New(ByVal colName As String)
            _colName = colName
        End Sub

        Private _colName As String
        Public ReadOnly Property ColumnName() As String
            Get
                Return _colName
            End Get
        End Property

        Private _mc As ModelColumn
        Public ReadOnly Property ModelColumn() As ModelColumn
            Get
                Return _mc
            End Get
        End Property

        ''' <summary>
        ''' A set, so an element reported by more than one handler appears once in BoundControls.
        ''' </summary>
        Private _boundControls As New HashSet(Of System.Windows.FrameworkElement)
        Public Sub AddControl(ByVal fe As System.Windows.FrameworkElement)
            If _boundControls.Contains(fe) = False Then _boundControls.Add(fe)
        End Sub
        Public ReadOnly Property BoundControls() As IEnumerable(Of System.Windows.FrameworkElement)
            Get
                Return _boundControls
            End Get
        End Property
    End Class

    Public Event GetBoundControl(ByVal sender As Object, ByVal e As ModelRowBase.BoundControlEventArgs)

    ''' <summary>
    ''' Raises synchronously: when this returns, every handler has run and the caller reads the
    ''' collected elements from e.BoundControls.
    ''' </summary>
    Public Sub OnGetBoundControl(ByVal e As BoundControlEventArgs)
        RaiseEvent GetBoundControl(Me, e)
    End Sub
#End Region

#End Region
#Region " New "

    ''' <summary>
    ''' MyBase.New runs before the row-type check, so a mismatch throws ArgumentException only after
    ''' the base part has been built with this container.
    ''' </summary>
    Friend Sub New(ByVal container As ModelRowContainer)
        MyBase.New(container)
        ' Passes when RowType is this row's runtime type or one of its base types; a row of an
        ' unrelated type is refused.
        If container.RowType.IsAssignableFrom(Me.GetType) = False Then Throw New ArgumentException("Container does not support current row type.")
        Me._containerRowIndex = CreateContainerRowIndex(container, Me)
    End Sub


#End Region
#Region " Properties "

    ''' <summary>
    ''' Key = (Not index) - 1, which is -index - 2. Row 0 gets key -2 and row 5 gets Not 5 = -6,
    ''' minus 1 = -7. For any non-negative index the key is -2 or lower, so it cannot clash with the
    ''' non-negative keys of GetPropertiesTrieIndex or with the -1 parent argument.
    ''' </summary>
    Protected Friend NotOverridable Overrides Function GetLogicalRemovedTrieIndex(ByVal ensureIndex As Boolean) As Integer
        Dim trie = GetPropertiesStorage()
        Dim logicalRemovedTrieFirstKey As Integer = (Not _containerRowIndex) - 1
        If ensureIndex Then
            Return trie.IndexOf(-1, GetType(Integer), logicalRemovedTrieFirstKey)
        Else
            Return trie.TryIndexOf(-1, GetType(Integer), logicalRemovedTrieFirstKey)
        End If
    End Function

    ''' <summary>
    ''' Uses the container row index itself as the key under parent -1, so row 5 uses key 5 here and
    ''' key -7 in the logical-removed trie. ensureIndex chooses IndexOf over TryIndexOf.
    ''' </summary>
    Protected Friend NotOverridable Overrides Function GetPropertiesTrieIndex(ByVal ensureIndex As Boolean) As Integer
        Dim trie = GetPropertiesStorage()
        If ensureIndex Then
            Return trie.IndexOf(-1, GetType(Integer), _containerRowIndex)
        Else
            Return trie.TryIndexOf(-1, GetType(Integer), _containerRowIndex)
        End If
    End Function

#End Region
#Region " Overloads "
#Region " PropertyChanged handling "
    ''' <summary>
    ''' Subscriptions are stored by the container against this row, not in a delegate field of the
    ''' row; a Nothing column means the handler is registered for the row as a whole.
    ''' </summary>
    Public Sub [AddHandler](ByVal handler As System.ComponentModel.PropertyChangedEventHandler)
        _container.[AddHandler](handler, Me, Nothing)
    End Sub
    Public Sub [AddHandler](ByVal handler As System.ComponentModel.PropertyChangedEventHandler, ByVal ParamArray columns() As ModelColumn)
        ' A Nothing or empty column list falls back to a row-wide registration, so AddHandler(h)
        ' and AddHandler(h, New ModelColumn() {}) do the same thing.
        Dim c = If(columns Is Nothing, 0, columns.Length)
        If c = 0 Then
            _container.[AddHandler](handler, Me, Nothing)
        Else
            For x = 0 To c - 1
                _container.[AddHandler](handler, Me, columns(x))
            Next
        End If
    End Sub
    Public Sub [AddHandler](ByVal handler As System.ComponentModel.PropertyChangedEventHandler, ByVal ParamArray propertyNames() As String)
        Dim c = If(propertyNames Is Nothing, 0, propertyNames.Length)
        If c = 0 Then
            _container.[AddHandler](handler, Me, Nothing)
        Else
            For x = 0 To c - 1
                ' The argument order (handler, name, row) selects the container's name-based
                ' overload, while the column overloads pass (handler, row, column).
                _container.[AddHandler](handler, propertyNames(x), Me)
            Next
        End If
    End Sub


    ''' <summary>
    ''' These overloads mirror the AddHandler overloads argument for argument, so a handler is
    ''' removed by calling the matching overload with the same columns or names.
    ''' </summary>
    Public Sub [RemoveHandler](ByVal handler As System.ComponentModel.PropertyChangedEventHandler)
        _container.[RemoveHandler](handler, Me, Nothing)
    End Sub
    Public Sub [RemoveHandler](ByVal handler As System.ComponentModel.PropertyChangedEventHandler, ByVal ParamArray columns() As ModelColumn)
        Dim c = If(columns Is Nothing, 0, columns.Length)
        If c = 0 Then
            _container.[RemoveHandler](handler, Me, Nothing)
        Else
            For x = 0 To c - 1
                _container.[RemoveHandler](handler, Me, columns(x))
            Next
        End If
    End Sub
    Public Sub [RemoveHandler](ByVal handler As System.ComponentModel.PropertyChangedEventHandler, ByVal ParamArray propertyNames() As String)
        Dim c = If(propertyNames Is Nothing, 0, propertyNames.Length)
        If c = 0 Then
            _container.[RemoveHandler](handler, Me, Nothing)
        Else
            For x = 0 To c - 1
                _container.[RemoveHandler](handler, propertyNames(x), Me)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Add and remove go straight to the container, so attaching through this event is the same as
    ''' calling the row's AddHandler(handler) with no columns.
    ''' </summary>
    Public Custom Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        AddHandler(ByVal value As System.ComponentModel.PropertyChangedEventHandler)
            _container.[AddHandler](value, Me, Nothing)
        End AddHandler
        RemoveHandler(ByVal value As System.ComponentModel.PropertyChangedEventHandler)
            _container.[RemoveHandler](value, Me, Nothing)
        End RemoveHandler
        RaiseEvent(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
            ' Only this RaiseEvent path checks _SuppressEvents; callers that invoke the
            ' OnPropertyChanged overloads directly are not stopped here.
            If _SuppressEvents Then Return
            ' Only the Data-namespace arguments carry a Column, so only they go through the
            ' foreign-key handling overload; any other argument type is forwarded unchanged.
            If TypeOf e Is ObroFen.Data.ComponentModel.PropertyChangedEventArgs Then
                OnPropertyChanged(DirectCast(e, ObroFen.Data.ComponentModel.PropertyChangedEventArgs))
            Else
                OnPropertyChanged(Me, e)
            End If
        End RaiseEvent
    End Event


    ''' <summary>
    ''' Wraps the old and new values in typed arguments. When omitted they take the default of
    ''' TValue, for example 0 for Integer. These arguments are forwarded directly and skip the
    ''' foreign-key handling.
    ''' </summary>
    Protected Overloads Sub OnPropertyChanged(Of TValue)(ByVal propertyName As String, Optional ByVal oldValue As TValue = Nothing, Optional ByVal newValue As TValue = Nothing)
        OnPropertyChanged(Me, New ObroFen.ComponentModel.PropertyChangedEventArgs(Of TValue)(propertyName, oldValue, newValue))
    End Sub

    ''' <summary>
    ''' This argument type is from ObroFen.ComponentModel, not ObroFen.Data.ComponentModel, so it is
    ''' forwarded at once without any column or index work.
    ''' </summary>
    Protected Overloads Sub OnPropertyChanged(ByVal e As ObroFen.ComponentModel.PropertyChangedEventArgs)
        OnPropertyChanged(Me, e)
    End Sub
    ''' <summary>
    ''' Handles a column-level change. If the column is a relation's parent key in a table, this
    ''' keeps that key unique and re-keys the dependent foreign-key index entries from the old value
    ''' to the new one, and only then forwards the event.
    ''' </summary>
    Protected Overrides Sub OnPropertyChanged(ByVal e As ObroFen.Data.ComponentModel.PropertyChangedEventArgs)
        Dim column = e.Column
        ' When e.Column is Nothing, nothing is forwarded and the event is dropped.
        If column IsNot Nothing Then
            ' All three must hold: the row is attached, the column belongs to a ModelTable, and
            ' the container's relations list the column as a parent column.
            If Me._rowState <> DataRowState.Detached AndAlso TypeOf column.Container Is ModelTable AndAlso _container.Relations.IsParentColumn(column) Then
                Dim enconstr = False
                Dim uvi = _container.IndexContainer.GetUniqueIndex(column)
                ' Looks up, in the column's unique index, the row that already holds the new
                ' value; with no unique index, parent stays Nothing and the conflict step is
                ' skipped.
                Dim parent As ModelRowBase = If(uvi Is Nothing, Nothing, uvi(e.NewValue))
                ' True only when some other row already holds the new value. If no row is found,
                ' or the row found is this one, the existing values are left as they are.
                If If(parent, Me) IsNot Me Then
                    Dim newValue As Func(Of Object)
                    ' Picks a replacement-key generator by the column type: a random Integer or
                    ' Double retried until the unique index has no row for it, or a new
                    ' 32-hex-digit GUID string for String. For example, if row A is set to key 7
                    ' while row B already holds 7, B gets a random unused Integer.
                    If column.PropertyType IsNot GetType(String) Then
                        If column.PropertyType Is GetType(Integer) Then
                            newValue = Function()
                                           Dim v As Integer
                                           Do
                                               v = ObroFen.Common.CommonFunctions.Random.Next()
                                           Loop While uvi(v) IsNot Nothing
                                           Return v
                                       End Function
                        ElseIf column.PropertyType Is GetType(Double) Then
                            newValue = Function()
                                           Dim v As Double
                                           Do
                                               v = ObroFen.Common.CommonFunctions.Random.NextDouble()
                                           Loop While uvi(v) IsNot Nothing
                                           Return v
                                       End Function
                        Else
                            ' Any other key type has no generator, and the conflicting row keeps
                            ' its value.
                            newValue = Nothing
                        End If
                    Else
                        newValue = Function() Guid.NewGuid().ToString("N")
                    End If
                    ' Gives the conflicting row the generated value through its Item setter, so
                    ' the new value set on this row is the only copy left in the unique index.
                    If newValue IsNot Nothing Then parent.Item(column) = newValue()
                End If
                Try
                    ' The Finally calls ExitForeignKeyConstraints only when enconstr is True after
                    ' this call, so the exit stays paired with the enter even if a Transcode
                    ' throws.
                    column.EnterForeignKeyConstraints(enconstr)
                    For Each fkc In column.ForeignKeyConstraints
                        ' For each foreign-key constraint on the column, the index container's
                        ' entries are moved from e.OldValue to e.NewValue.
                        _container.IndexContainer.Transcode(fkc, e.OldValue, e.NewValue)
                    Next
                Finally
                    If enconstr Then column.ExitForeignKeyConstraints()
                End Try
            End If
            ' Runs after the index work, so listeners already see the re-keyed indexes. It also
            ' runs for columns that skipped the relation branch.
            OnPropertyChanged(Me, e)
        End If
    End Sub

    ''' <summary>
    ''' Goes through RaiseEvent, so it honours _SuppressEvents; because the arguments are plain
    ''' ones, it never reaches the foreign-key path.
    ''' </summary>
    Protected Overloads Sub OnPropertyChanged(ByVal name As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(name))
    End Sub

#End Region
#Region " PreviewRowStateChanged "
    ''' <summary>
    ''' The base handler runs first, then each delegate is called in turn with Me as sender,
    ''' whatever row was passed in. An exception from a handler stops the handlers after it.
    ''' </summary>
    Protected Overrides Sub OnPreviewRowStateChanged(ByVal row As ModelRowBase, ByVal e As ObroFen.ComponentModel.PropertyChangedEventArgs(Of DataRowState))
        MyBase.OnPreviewRowStateChanged(Me, e)
        If _previewRowStateChanged IsNot Nothing Then
            For Each element In _previewRowStateChanged.GetInvocationList
                Dim handler = DirectCast(element, EventHandler(Of ObroFen.ComponentModel.PropertyChangedEventArgs(Of DataRowState)))
                handler(Me, e)
            Next
        End If
    End Sub
    Public Custom Event PreviewRowStateChanged As EventHandler(Of ObroFen.ComponentModel.PropertyChangedEventArgs(Of DataRowState))
        AddHandler(ByVal value As EventHandler(Of ObroFen.ComponentModel.PropertyChangedEventArgs(Of DataRowState)))
            ' Nothing handlers are ignored. The first handler is stored as it is, and later ones
            ' are combined into one multicast delegate.
            If value IsNot Nothing Then
                If _previewRowStateChanged Is Nothing Then
                    _previewRowStateChanged = value
                Else
                    _previewRowStateChanged = DirectCast([Delegate].Combine(_previewRowStateChanged, value), EventHandler(Of ObroFen.ComponentModel.PropertyChangedEventArgs(Of DataRowState)))
                End If
            End If
        End AddHandler
        RemoveHandler(ByVal value As EventHandler(Of ObroFen.ComponentModel.PropertyChangedEventArgs(Of DataRowState)))
            If value IsNot Nothing AndAlso _previewRowStateChanged IsNot Nothing Then
                ' Delegate.Remove returns Nothing once the last handler is gone; the
                ' invocation-list check also clears the field if an empty delegate is left.
                _previewRowStateChanged = DirectCast([Delegate].Remove(_previewRowStateChanged, value), EventHandler(Of ObroFen.ComponentModel.PropertyChangedEventArgs(Of DataRowState)))
                If _previewRowStateChanged IsNot Nothing Then
                    Dim list = _previewRowStateChanged.GetInvocationList
                    If list Is Nothing OrElse list.Length = 0 Then _previewRowStateChanged = Nothing
                End If
            End If
        End RemoveHandler
        RaiseEvent(ByVal sender As Object, ByVal e As ObroFen.ComponentModel.PropertyChangedEventArgs(Of DataRowState))
            ' Raising goes through OnPreviewRowStateChanged, so the base handling runs before the
            ' subscribed handlers.
            OnPreviewRowStateChanged(Me, e)
        End RaiseEvent
    End Event
#End Region
#Region " RowStateChanged "
    ''' <summary>
    ''' Preview handlers run first, then every live observer. Each observer call has its own empty
    ''' Catch, so an exception from one observer is discarded and the rest still get the
    ''' notification.
    ''' </summary>
    Protected Overridable Sub OnRowStateChanged(ByVal e As ObroFen.ComponentModel.PropertyChangedEventArgs(Of DataRowState))
        OnPreviewRowStateChanged(Me, e)
        If _observers IsNot Nothing Then
            For Each observer In GetObservers(Of ModelRowBase.IObserver)()
                Try
                    observer.OnRowStateChanged(Me, e)
                Catch
                End Try
            Next
        End If
    End Sub
#End Region

#Region " RowIdentifier "
    Protected Sub RefreshRowIdentifier(ByVal rowIdentifier As String)
        ' Unregisters while the old identifier is still set, before it is replaced.
        If String.IsNullOrEmpty(_rowIdentifier) = False Then ObroFen.Collections.Instances.UnRegister(Me)
        ' A Nothing or empty argument is replaced by a new GUID in N format, so the row never
        ' registers with an empty identifier.
        _rowIdentifier = If(String.IsNullOrEmpty(rowIdentifier), Guid.NewGuid().ToString("N"), rowIdentifier)
        ' The weak reference is created once and reused across later refreshes, so the registry
        ' always gets the same key object for this row.
        _weakReferenceKey = If(_weakReferenceKey, New ObroFen.Common.Generic.WeakReference(Of ObroFen.Interfaces.IObjectIdentifierSupport)(Me))
        ObroFen.Collections.Instances.Register(Me)
    End Sub

    Public ReadOnly Property ObjectIdentifier() As String Implements ObroFen.Interfaces.IObjectIdentifierSupport.ObjectIdentifier
        Get
            ' Creates and registers an identifier on first read; in Visual Basic, comparing with
            ' "" is also True when the field is Nothing.
            If _rowIdentifier = "" Then RefreshRowIdentifier(Guid.NewGuid().ToString("N"))
            Return _rowIdentifier
        End Get
    End Property

    ''' <summary>
    ''' Private interface implementation, reachable only through IObjectIdentifierSupport.
    ''' </summary>
    Private ReadOnly Property WeakReferenceKey() As ObroFen.Common.Generic.WeakReference(Of ObroFen.Interfaces.IObjectIdentifierSupport) Implements ObroFen.Interfaces.IObjectIdentifierSupport.WeakReferenceKey
        Get
            Return _weakReferenceKey
        End Get
    End Property

#End Region
#End Region

#Region " Dispose() "

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only the first disposing call does the cleanup; later calls, and calls with disposing
        ' False, only pass the flag on to the base class.
        If disposing AndAlso _isDisposed = False Then
            If _rowIdentifier <> "" Then ObroFen.Collections.Instances.UnRegister(Me)
            ' The flag is set before the cleanup steps run, so a call that comes back into Dispose
            ' during them takes the Else branch.
            _isDisposed = True
            CleanUpPropertyChangedHandlers()
            ' A negative container row index means the row holds no slot in the container, so
            ' there is nothing to remove.
            If Me._containerRowIndex >= 0 Then RemoveRowFromContainer()
            MyBase.Dispose(True)
            ' Observers are told after MyBase.Dispose; each call swallows its own exceptions, so
            ' every observer is reached.
            If Me._observers IsNot Nothing Then
                For Each observer In GetObservers(Of ModelRowBase.IObserver)()
                    Try
                        observer.OnRowDisposed(Me)
                    Catch
                        'do nothing
                    End Try
                Next
            End If
            ' Set directly rather than through SetRowState, so disposal raises no RowState change
            ' events.
            Me._rowState = DataRowState.Detached
        Else
            MyBase.Dispose(disposing)
        End If
    End Sub

#End Region
#Region " Transaction-Support "

    ''' <summary>
    ''' Accepts the changes made to this row.
    ''' </summary>
    Protected Sub AcceptChanges(ByVal rowState As DataRowState)
        ' The caller passes the state to act on; the method does not read _rowState itself.
        ' Deleted rows are disposed; Detached is left alone; Added, Modified and Unchanged become
        ' Unchanged.
        Select Case rowState
            Case DataRowState.Deleted
                Me.Dispose()
                ' When Dispose reaches the Dispose(Boolean) override with disposing True, that
                ' override has already set _rowState to Detached, so this call finds no change and
                ' raises nothing.
                SetRowState(DataRowState.Detached)
            Case DataRowState.Detached
            Case Else
                SetRowState(DataRowState.Unchanged)
        End Select
    End Sub

    ''' <summary>
    ''' Deletes this row; a detached or added row is disposed, otherwise the RowState is set to DataRowState.Deleted.
    ''' </summary>
    Protected Sub Delete(ByVal rowState As DataRowState)
        ' Detached and Added rows have no committed state to keep, so they are disposed at once.
        ' Unchanged and Modified rows stay in place marked Deleted until AcceptChanges disposes
        ' them or RejectChanges restores them.
        If rowState = DataRowState.Detached OrElse rowState = DataRowState.Added Then
            Me.Dispose()
            Me.SetRowState(DataRowState.Detached)
        Else
            Me.SetRowState(DataRowState.Deleted)
        End If
    End Sub

    ''' <summary>
    ''' Discards the changes made to this row; a detached or added row is disposed.
    ''' </summary>
    Protected Sub RejectChanges(ByVal rowState As DataRowState)
        ' Unlike Delete, no SetRowState follows the Dispose here. Every other state, Deleted
        ' included, goes back to Unchanged, which undoes an earlier Delete.
        If rowState = DataRowState.Detached OrElse rowState = DataRowState.Added Then
            Me.Dispose()
        Else
            Me.SetRowState(DataRowState.Unchanged)
        End If
    End Sub

    ''' <summary>
    ''' Gets the RowState of this row.
    ''' </summary>
    Public Overridable ReadOnly Property State() As DataRowState Implements ObroFen.Interfaces.ITransactionEx.State
        Get
            Return _rowState
        End Get
    End Property

    ''' <summary>
    ''' Does nothing when the state is unchanged. Otherwise the field is updated before any
    ''' notification, so handlers that read State see the new value. The row-state handlers (preview
    ''' and observers) then run, followed by the RowState property change; for example Unchanged to
    ''' Modified carries old Unchanged and new Modified.
    ''' </summary>
    Protected Friend Overridable Sub SetRowState(ByVal value As DataRowState)
        If _rowState <> value Then
            Dim e As New ObroFen.ComponentModel.PropertyChangedEventArgs(Of DataRowState)("RowState", _rowState, value)
            _rowState = value
            Me.OnRowStateChanged(e)
            OnPropertyChanged(e)
        End If
    End Sub

#End Region
#Region " ICustomTypeDescriptor "
    ''' <summary>
    ''' The descriptor members are Protected but reached through ICustomTypeDescriptor, for example
    ''' by data binding or property grids. Subclasses may override them.
    ''' </summary>
    Protected Overridable Function GetAttributes() As System.ComponentModel.AttributeCollection Implements System.ComponentModel.ICustomTypeDescriptor.GetAttributes
        Return _attributes
    End Function
    Protected Overridable Function GetClassName() As String Implements System.ComponentModel.ICustomTypeDescriptor.GetClassName
        Return Me.GetType.FullName
    End Function
    Protected Overridable Function GetComponentName() As String Implements System.ComponentModel.ICustomTypeDescriptor.GetComponentName
        ' Reading ObjectIdentifier creates and registers an identifier on first use, so asking for
        ' the component name can register the row.
        Return Me.ObjectIdentifier
    End Function
    Protected Overridable Function GetConverter() As System.ComponentModel.TypeConverter Implements System.ComponentModel.ICustomTypeDescriptor.GetConverter
        ' No converter, default event, default property or editor is offered for rows.
        Return Nothing
    End Function
    Protected Overridable Function GetDefaultEvent() As System.ComponentModel.EventDescriptor Implements System.ComponentModel.ICustomTypeDescriptor.GetDefaultEvent
        Return Nothing
    End Function
    Protected Overridable Function GetDefaultProperty() As System.ComponentModel.PropertyDescriptor Implements System.ComponentModel.ICustomTypeDescriptor.GetDefaultProperty
        Return Nothing
    End Function
    Protected Overridable Function GetEditor(ByVal editorBaseType As System.Type) As Object Implements System.ComponentModel.ICustomTypeDescriptor.GetEditor
        Return Nothing
    End Function
    Protected Overridable Function GetEvents() As System.ComponentModel.EventDescriptorCollection Implements System.ComponentModel.ICustomTypeDescriptor.GetEvents
        ' Delegates to the filtered overload, which returns Nothing, so no event descriptors are
        ' exposed either way.
        Return GetEvents(Nothing)
    End Function
    Protected Overridable Function GetEvents(ByVal attributes() As System.Attribute) As System.ComponentModel.EventDescriptorCollection Implements System.ComponentModel.ICustomTypeDescriptor.GetEvents
        Return Nothing
    End Function
    Protected Overridable Function GetProperties() As System.ComponentModel.PropertyDescriptorCollection Implements System.ComponentModel.ICustomTypeDescriptor.GetProperties
        ' Property descriptors come from the container for this row's runtime type, not from
        ' reflection on the row class.
        Return Me._container.GetItemProperties(Me.GetType)
    End Function
    Protected Overridable Function GetProperties(ByVal attributes() As System.Attribute) As System.ComponentModel.PropertyDescriptorCollection Implements System.ComponentModel.ICustomTypeDescriptor.GetProperties
        ' A Nothing or empty filter returns the container's full descriptor list unfiltered.
        If attributes Is Nothing OrElse attributes.Length = 0 Then
            Return Me.GetProperties
        Else
            ' Casts each item to PropertyDescriptor and keeps those whose attributes satisfy the
            ' filter according to Matches.
            Dim col = From item In DirectCast(Me._container.GetItemProperties(Me.GetType), System.Collections.IEnumerable) Select pd = CType(item, System.ComponentModel.PropertyDescriptor) Where Matches(pd.Attributes, attributes) Select pd
            Return New System.ComponentModel.PropertyDescriptorCollection(col.ToArray)
        End If
    End Function
    Protected Overridable Function GetPropertyOwner(ByVal pd As System.ComponentModel.PropertyDescriptor) As Object Implements System.ComponentModel.ICustomTypeDescriptor.GetPropertyOwner
        Return Me
    End Function
    ''' <summary>
    ''' Groups the property's attributes by exact runtime type. Each filter attribute must Match at
    ''' least one attribute of its type; if the property has none of that type, the filter passes
    ''' only if it is its type's default. For example, Browsable(True) passes on a property with no
    ''' Browsable attribute, and Browsable(False) fails. A Nothing filter always passes.
    ''' </summary>
    Protected Overridable Function Matches(ByVal attributes As System.ComponentModel.AttributeCollection, ByVal filter() As System.Attribute) As Boolean
        Dim dict As New Dictionary(Of Type, Lib04.Collections.Generic.List(Of System.Attribute))
        If filter IsNot Nothing Then
            For Each at As System.Attribute In attributes
                Dim l As Lib04.Collections.Generic.List(Of System.Attribute)
                If dict.ContainsKey(at.GetType) Then
                    l = dict(at.GetType)
                Else
                    l = New Lib04.Collections.Generic.List(Of System.Attribute)
                    dict.Add(at.GetType, l)
                End If
                l.Add(at)
            Next
            For Each at In filter
                If dict.ContainsKey(at.GetType) Then
                    Dim eq = False
                    For Each cat In dict(at.GetType)
                        ' Stops at the first attribute of the type that matches.
                        eq = eq OrElse cat.Match(at)
                        If eq Then Exit For
                    Next
                    If Not eq Then Return False
                Else
                    If Not at.IsDefaultAttribute() Then Return False
                End If
            Next
        End If
        Return True
    End Function


#End Region
#Region " IServiceProvider "
    Public Overloads Function GetService(Of TService)() As TService Implements ObroFen.Interfaces.IServiceProvider.GetService
        ' A Nothing result converts to the default of TService.
        Return CType(GetService(GetType(TService)), TService)
    End Function

    ''' <summary>
    ''' Checks in order: this row, then BasedOn, then the container. The first match wins, so a type
    ''' this row implements never reaches BasedOn. Nothing is returned when there is no container.
    ''' </summary>
    Public Overridable Overloads Function GetService(ByVal serviceType As System.Type) As Object Implements System.IServiceProvider.GetService
        If serviceType.IsAssignableFrom(Me.GetType) Then
            Return Me
        ElseIf serviceType.IsAssignableFrom(Me.BasedOn.GetType) Then
            Return Me.BasedOn
        ElseIf _container IsNot Nothing Then
            Return _container.GetService(serviceType)
        End If
        Return Nothing
    End Function

#End Region
#Region " IDataErrorInfo "
    ''' <summary>
    ''' Row-level errors map to RowError and per-column errors to ColumnError(name), so WPF binding
    ''' validation reads these through IDataErrorInfo.
    ''' </summary>
    Private ReadOnly Property [Error]() As String Implements System.ComponentModel.IDataErrorInfo.Error
        Get
            Return Me.RowError
        End Get
    End Property
    Private ReadOnly Property IDataErrorInfo_Item(ByVal columnName As String) As String Implements System.ComponentModel.IDataErrorInfo.Item
        Get
            Return Me.ColumnError(columnName)
        End Get
    End Property

#End Region
#Region " Observers "

    <MethodImpl(MethodImplOptions.AggressiveInlining)>
    Private Shared Function GetObserver(ByVal observer As Object) As ModelRowBase.IObserver
        ' An entry may be the observer itself or a WeakReference to it. A collected weak target
        ' gives Nothing, and an entry of any other type makes the cast throw.
        Return CType(If(TypeOf observer Is System.WeakReference, CType(observer, System.WeakReference).Target, observer), ModelRowBase.IObserver)
    End Function

    ''' <summary>
    ''' _observers is Nothing, a single entry or an Object() array of entries. Because this is an
    ''' iterator, the field is read when enumeration starts, not when the method is called. Dead
    ''' weak entries unwrap to Nothing, fail the TypeOf test and are skipped.
    ''' </summary>
    Protected Iterator Function GetObservers(Of TObserver As ModelRowBase.IObserver)() As IEnumerable(Of ModelRowBase.IObserver)
        Dim observer As Object = Me._observers
        If observer IsNot Nothing Then
            If TypeOf observer Is Object() Then
                Dim observerArray = CType(observer, Object())
                For i = 0 To observerArray.Length - 1
                    observer = ModelRowBase.GetObserver(observerArray(i))
                    If TypeOf observer Is TObserver Then
                        Yield CType(observer, ModelRowBase.IObserver)
                    End If
                Next
            Else
                observer = ModelRowBase.GetObserver(observer)
                If TypeOf observer Is TObserver Then
                    Yield CType(observer, ModelRowBase.IObserver)
                End If
            End If
        End If
    End Function


    Public Sub RemoveObserver(ByVal observer As ModelRowBase.IObserver)
        If observer IsNot Nothing AndAlso Me._observers IsNot Nothing Then
            If TypeOf Me._observers Is Object() Then
                Dim observerArray = CType(Me._observers, Object())
                Dim len = observerArray.Length
                Dim newObservers As New List(Of Object)(len - 1)
                ' With more than two entries, the array is rebuilt, dropping dead weak entries
                ' along the way.
                If len > 2 Then
                    ' Loop through the observers, only copying the ones that
                    ' are still alive and removing any that have the handler we're
                    ' interested in removing
                    For i = len - 1 To 0 Step -1
                        Dim tempObserver = ModelRowBase.GetObserver(observerArray(i))
                        If tempObserver Is observer Then
                            observer = Nothing
                        ElseIf tempObserver IsNot Nothing Then
                            newObservers.Add(observerArray(i))
                        End If
                    Next

                    ' Falls back to Nothing for no entries and to the bare entry (possibly still a
                    ' WeakReference) for one. For more, the reversed copy restores the original
                    ' order; for example, removing B from [A, B, C] collects C then A and stores
                    ' [A, C].
                    Select Case newObservers.Count
                        Case 0
                            Me._observers = Nothing
                        Case 1
                            Me._observers = newObservers(0)
                        Case Else
                            newObservers.Reverse()
                            Me._observers = newObservers.ToArray()
                    End Select
                    Return
                ElseIf ModelRowBase.GetObserver(observerArray(0)) Is observer Then
                    Me._observers = observerArray(1)
                ElseIf ModelRowBase.GetObserver(observerArray(1)) Is observer Then
                    Me._observers = observerArray(0)
                Else
                    Exit Sub
                End If
                ' If the entry left behind is a dead weak reference, the field is cleared.
                If ModelRowBase.GetObserver(Me._observers) Is Nothing Then Me._observers = Nothing
            ElseIf If(ModelRowBase.GetObserver(Me._observers), observer) Is observer Then
                Me._observers = Nothing
            End If
        End If
    End Sub
#End Region
#Region " Item basiert "
#Region " Item-Property "

    ''' <summary>
    ''' The getter accepts 0 to Count - 1; with three columns, index 3 throws ArgumentException.
    ''' Both accessors resolve the position through ColumnBuffer and use the ModelColumn overload.
    ''' </summary>
    Default Public Overloads Property Item(ByVal index As Integer) As Object
        Get
            If index < 0 OrElse index >= _container._columns.Count Then Throw New ArgumentException("index '" & index & "' out of range")
            Return Me.Item(_container._columns.ColumnBuffer(index))
        End Get
        Set(ByVal value As Object)
            Me.Item(_container._columns.ColumnBuffer(index)) = value
        End Set
    End Property

    ''' <summary>
    ''' Same position lookup as above, with mulId passed through to the ModelColumn overload.
    ''' </summary>
    Default Public Overloads Property Item(ByVal index As Integer, ByVal mulId As String) As Object
        Get
            If index < 0 OrElse index >= _container._columns.Count Then Throw New ArgumentException("index '" & index & "' out of range")
            Return Me.Item(_container._columns.ColumnBuffer(index), mulId)
        End Get
        Set(ByVal value As Object)
            Me.Item(_container._columns.ColumnBuffer(index), mulId) = value
        End Set
    End Property

    ''' <summary>
    ''' Read-only: reading a specific DataRowVersion goes through the ModelColumn overload.
    ''' </summary>
    Default Public Overloads ReadOnly Property Item(ByVal index As Integer, ByVal rowVersion As DataRowVersion) As Object
        Get
            If index < 0 OrElse index >= _container._columns.Count Then Throw New ArgumentException("index '" & index & "' out of range")
            Return Me.Item(_container._columns.ColumnBuffer(index), rowVersion)
        End Get
    End Property

    Default Public Overloads ReadOnly Property Item(ByVal index As Integer, ByVal mulid As String, ByVal rowVersion As DataRowVersion) As Object
        Get
            If index < 0 OrElse index >= _container._columns.Count Then Throw New ArgumentException("index '" & index & "' out of range")
            Return Me.Item(_container._columns.ColumnBuffer(index), mulid, rowVersion)
        End Get
    End Property


    ''' <summary>
    ''' Looks the name up in this row's own container only. An unknown name throws in the getter;
    ''' the setter has no such check and passes the lookup result, possibly Nothing, to the
    ''' ModelColumn overload.
    ''' </summary>
    Default Public Overridable Overloads Property Item(ByVal columnName As String) As Object
        Get
            Dim column = Me._container._columns(columnName)
            If column Is Nothing Then Throw New ArgumentException("Column '" & columnName & "' not found.")
            Return Me.Item(column)
        End Get
        Set(ByVal value As Object)
            Me.Item(Me._container._columns(columnName)) = value
        End Set
    End Property

    ''' <summary>
    ''' Name-based form of the mulId overload, with the same unknown-name handling as the
    ''' single-name overload.
    ''' </summary>
    Default Public Overridable Overloads Property Item(ByVal columnName As String, ByVal mulId As String) As Object
        Get
            Dim column = Me._container._columns(columnName)
            If column Is Nothing Then Throw New ArgumentException("Column '" & columnName & "' not found.")
            Return Me.Item(column, mulId)
        End Get
        Set(ByVal value As Object)
            Me.Item(Me._container._columns(columnName), mulId) = value
        End Set
    End Property

    ''' <summary>
    ''' Name-based, read-only version lookup; an unknown name throws ArgumentException.
    ''' </summary>
    Default Public Overridable Overloads ReadOnly Property Item(ByVal columnName As String, ByVal rowVersion As DataRowVersion) As Object
        Get
            Dim column = Me._container._columns(columnName)
            If column Is Nothing Then Throw New ArgumentException("Column '" & columnName & "' not found.")
            Return Me.Item(column, rowVersion)
        End Get
    End Property

    Default Public Overridable Overloads ReadOnly Property Item(ByVal columnName As String, ByVal mulId As String, ByVal rowVersion As DataRowVersion) As Object
        Get
            Dim column = Me._container._columns(columnName)
            If column Is Nothing Then Throw New ArgumentException("Column '" & columnName & "' not found.")
            Return Me.Item(column, mulId, rowVersion)
        End Get
    End Property


    ''' <summary>
    ''' The getter returns values in the container's column order. The setter writes positions up to
    ''' the shorter of the two lengths, so with three columns and five values only the first three
    ''' are used. Each failed assignment is swallowed, so one bad value does not stop the rest.
    ''' </summary>
    Public Overridable Overloads Property ItemArray() As Object()
        Get
            Return (From column In Me._container._columns Select Me.Item(column)).ToArray
        End Get
        Set(ByVal value As Object())
            For i As Integer = 0 To Math.Min(If(value Is Nothing, 0, value.Length), Me._container._columns.Count) - 1
                Try
                    Me.Item(Me._container._columns.ColumnBuffer(i)) = value(i)
                Catch
                    'do nothing
                End Try
            Next
        End Set
    End Property

    ''' <summary>
    ''' Columns outside this container are read from BasedOn, so a view row can return values it
    ''' does not itself hold. A Nothing list returns the full own-column array.
    ''' </summary>
    Public Overloads ReadOnly Property ItemArray(ByVal ParamArray modelColumns() As ModelColumn) As Object()
        Get
            Dim parent = Me.BasedOn
            Dim ownColumns = Me._container._columns
            If modelColumns Is Nothing Then Return Me.ItemArray
            Return (From column In modelColumns Select If(ownColumns.Contains(column), Me.Item(column), parent.Item(column))).ToArray
        End Get
    End Property


    ''' <summary>
    ''' Each name is looked up in this container first, then in BasedOn's container. Unknown names
    ''' are dropped, so the result can be shorter than columnNames. The setter only writes this
    ''' container's columns and skips the rest.
    ''' </summary>
    Public Overloads Property ItemArray(ByVal ParamArray columnNames() As String) As Object()
        Get
            Dim parent = Me.BasedOn
            Dim ownColumns = Me._container._columns
            Dim parentColumns = parent._container._columns
            Dim selectedColumns = From columnName In columnNames Select columnName, column = If(ownColumns(columnName), parentColumns(columnName)) Where column IsNot Nothing Select column
            Return Me.ItemArray(selectedColumns.ToArray)
        End Get
        Set(ByVal value() As Object)
            Dim columns = Me._container._columns
            For i As Integer = 0 To Math.Min(If(value Is Nothing, 0, value.Length), columnNames.Length) - 1
                Try
                    Dim c = columns(columnNames(i))
                    If c IsNot Nothing Then Me.Item(c) = value(i)
                Catch
                End Try
            Next
        End Set
    End Property

    ''' <summary>
    ''' Same column order as ItemArray, read at the given row version.
    ''' </summary>
    Public Overloads ReadOnly Property ItemArray(ByVal rowVersion As DataRowVersion) As Object()
        Get
            Return (From column In _container._columns Select Me.Item(column, rowVersion)).ToArray
        End Get
    End Property

    ''' <summary>
    ''' Version-aware form of the ModelColumn selection, with the same BasedOn fallback for columns
    ''' outside this container.
    ''' </summary>
    Public Overloads ReadOnly Property ItemArray(ByVal rowVersion As DataRowVersion, ByVal ParamArray modelColumns() As ModelColumn) As Object()
        Get
            If modelColumns Is Nothing Then Return Me.ItemArray(rowVersion)
            Dim parent = Me.BasedOn
            Dim ownColumns = Me._container._columns
            Return (From column In modelColumns Select If(ownColumns.Contains(column), Me.Item(column, rowVersion), parent.Item(column, rowVersion))).ToArray
        End Get
    End Property

    ''' <summary>
    ''' Writes by position through the column-based StreamIn rather than Item, stopping at the
    ''' shorter length and swallowing each failure.
    ''' </summary>
    Friend Sub StreamIn(ByVal values() As Object)
        For i As Integer = 0 To Math.Min(If(values Is Nothing, 0, values.Length), Me._container._columns.Count) - 1
            Try
                StreamIn(Me._container._columns.ColumnBuffer(i), values(i))
            Catch
            End Try
        Next
    End Sub

    ''' <summary>
    ''' values and modelColumns are paired by position; Nothing columns and failed writes are
    ''' skipped.
    ''' </summary>
    Friend Sub StreamIn(ByVal values() As Object, ByVal ParamArray modelColumns() As ModelColumn)
        Dim ownColumns = Me._container._columns

        For i As Integer = 0 To Math.Min(If(values Is Nothing, 0, values.Length), modelColumns.Length) - 1
            Try
                Dim c = modelColumns(i)
                If c IsNot Nothing Then
                    StreamIn(c, values(i))
                End If
            Catch
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Names are looked up only in this row's own container, unlike the ItemArray name getter, so
    ''' names known only to BasedOn are skipped.
    ''' </summary>
    Friend Sub StreamIn(ByVal values() As Object, ByVal ParamArray columnNames() As String)
        Dim ownColumns = Me._container._columns

        For i As Integer = 0 To Math.Min(If(values Is Nothing, 0, values.Length), columnNames.Length) - 1
            Try
                Dim c = ownColumns(columnNames(i))
                If c IsNot Nothing Then
                    StreamIn(c, values(i))
                End If
            Catch
            End Try
        Next
    End Sub

#End Region
#Region " Column "

    ''' <summary>
    ''' Produces one entry per own column in container order, through the column-based StreamOut.
    ''' </summary>
    Friend Function StreamOut() As Object()
        Return (From column In Me._container._columns Select Me.StreamOut(column)).ToArray
    End Function

    Friend Function StreamOut(ByVal ParamArray modelColumns() As ModelColumn) As Object()
        Dim parent = Me.BasedOn
        Dim ownColumns = Me._container._columns
        If modelColumns Is Nothing Then Return Me.StreamOut
        ' Same selection rule as ItemArray: own columns from this row, all others from BasedOn.
        Return (From column In modelColumns Select If(ownColumns.Contains(column), Me.StreamOut(column), parent.StreamOut(column))).ToArray
    End Function


    Friend Function StreamOut(ByVal ParamArray columnNames() As String) As Object()
        Dim parent = Me.BasedOn
        Dim ownColumns = Me._container._columns
        Dim parentColumns = parent._container._columns
        ' Resolves names own-first, then BasedOn's container, and drops unknown names before
        ' delegating.
        Dim selectedColumns = From columnName In columnNames Select columnName, column = If(ownColumns(columnName), parentColumns(columnName)) Where column IsNot Nothing Select column
        Return Me.StreamOut(selectedColumns.ToArray)
    End Function


    Friend Function StreamOut(ByVal rowVersion As DataRowVersion) As Object()
        Return (From column In Me._container._columns Select Me.StreamOut(column, rowVersion)).ToArray
    End Function

    Friend Function StreamOut(ByVal rowVersion As DataRowVersion, ByVal ParamArray modelColumns() As ModelColumn) As Object()
        If modelColumns Is Nothing Then Return Me.StreamOut(rowVersion)
        Dim parent = Me.BasedOn
        Dim ownColumns = Me._container._columns
        ' Version-aware form; a Nothing list falls back to all own columns at that version.
        Return (From column In modelColumns Select If(ownColumns.Contains(column), Me.StreamOut(column, rowVersion), parent.StreamOut(column, rowVersion))).ToArray
    End Function

#End Region
#End Region
#Region " ColumnError "

    ''' <summary>
    ''' Resolves the name or position to a column and defers to the column-based overload.
    ''' </summary>
    Public Overridable Overloads ReadOnly Property ColumnConstraints(ByVal columnName As String) As PatConstants.enumConstraints
        Get
            Return Me.ColumnConstraints(Me._container._columns(columnName))
        End Get
    End Property

    Public Overloads ReadOnly Property ColumnConstraints(ByVal index As Integer) As PatConstants.enumConstraints
        Get
            Return Me.ColumnConstraints(Me._container._columns.ColumnBuffer(index))
        End Get
    End Property

    ''' <summary>
    ''' Column- and position-based forms route to the name-based ColumnError, which is also what
    ''' IDataErrorInfo reads.
    ''' </summary>
    Public Overloads Property ColumnError(ByVal column As ModelColumn) As String
        Get
            Return Me.ColumnError(column.Name)
        End Get
        Set(ByVal value As String)
            Me.ColumnError(column.Name) = value
        End Set
    End Property

    Public Overloads Property ColumnError(ByVal index As Integer) As String
        Get
            Return Me.ColumnError(Me._container._columns.ColumnBuffer(index).Name)
        End Get
        Set(ByVal value As String)
            Me.ColumnError(Me._container._columns.ColumnBuffer(index).Name) = value
        End Set
    End Property

    ''' <summary>
    ''' Same routing for validation messages: everything ends at the name-based overload.
    ''' </summary>
    Public Overloads Property ValidationMessage(ByVal column As ModelColumn) As String
        Get
            Return Me.ValidationMessage(column.Name)
        End Get
        Set(ByVal value As String)
            Me.ValidationMessage(column.Name) = value
        End Set
    End Property

    Public Overloads Property ValidationMessage(ByVal index As Integer) As String
        Get
            Return Me.ValidationMessage(Me._container._columns.ColumnBuffer(index).Name)
        End Get
        Set(ByVal value As String)
            Me.ValidationMessage(Me._container._columns.ColumnBuffer(index).Name) = value
        End Set
    End Property


#End Region
#Region " Container "
    Public ReadOnly Property Container() As ModelRowContainer
        Get
            Return Me._container
        End Get
    End Property

    ''' <summary>
    ''' Stable index from construction that keys this row's trie entries, unlike RowIndex, which is
    ''' the row's current position in _rows.
    ''' </summary>
    Public ReadOnly Property ContainerRowIndex() As Integer
        Get
            Return _containerRowIndex
        End Get
    End Property

    ''' <summary>
    ''' Only assembly code can change this value; elsewhere it is read-only.
    ''' </summary>
    Public Property CreatedBy() As ObroFen.Common.Enums.enumCreatedByMode
        Get
            Return _createdBy
        End Get
        Friend Set(ByVal value As ObroFen.Common.Enums.enumCreatedByMode)
            _createdBy = value
        End Set
    End Property
#End Region
#Region " DetailView "

    ''' <summary>
    ''' Hidden alias of DetailViews. Each read builds a new DetailViewCollection value over the same
    ''' trie node.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public ReadOnly Property DetailView() As ModelRowBase.DetailViewCollection
        Get
            Return GetDetailViews(Me)
        End Get
    End Property

    Public ReadOnly Property DetailViews() As ModelRowBase.DetailViewCollection
        Get
            Return GetDetailViews(Me)
        End Get
    End Property

    ''' <summary>
    ''' Handle to this row's node in a detail-view trie. The node's children are keyed by relation
    ''' name and hold cached ModelView objects; the row index is read back from the trie's HashCode
    ''' for the node.
    ''' </summary>
    Public Structure DetailViewCollection
        Private _trie As ModelRowContainerBase.DetailViewTrie
        Private ReadOnly _containerRowIndex As Integer
        Private ReadOnly _trieIndex As Integer

        Public Sub New(ByVal trie As ModelRowContainerBase.DetailViewTrie, ByVal trieIndex As Integer)
            Me._trie = trie
            Me._containerRowIndex = Me._trie.HashCode(trieIndex)
            Me._trieIndex = trieIndex
        End Sub

        ''' <summary>
        ''' A negative trie index means there is no node, so there is nothing to clear. Otherwise
        ''' each cached view is disposed before the node's children are cleared, all under the rows'
        ''' write lock.
        ''' </summary>
        Public Sub Clear()
            If Me._trieIndex >= 0 Then
                SyncLock Me._trie.Container._rows.WriteSyncObject
                    For Each i In Me._trie.GetChildren(Me._trieIndex)
                        Dim value = Me._trie.Value(i)
                        If value IsNot Nothing Then value.Dispose()
                    Next
                    Me._trie.Clear(Me._trieIndex)
                End SyncLock
            End If
        End Sub

        ''' <summary>
        ''' Returns the cached child view for a relation, creating it on first use. A cached view
        ''' that was disposed is dropped and rebuilt. A live view whose relation's parent table is
        ''' container.BasedOn has its ItemsSource switched to the current child-index list.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal relationName As String) As ModelView
            Get
                Dim view As ModelView = Nothing
                Dim result As ModelView
                Dim i As Integer
                Dim container = CType(Me._trie.Container, ModelRowContainer)
                Dim mr = container.GetRow(Me._containerRowIndex)
                ' Returns Nothing when the row is no longer in the container or the relation name
                ' is empty.
                If mr Is Nothing OrElse String.IsNullOrEmpty(relationName) Then
                    result = Nothing
                Else
                    SyncLock container._rows
                        i = Me._trie.TryIndexOf(Me._trieIndex, relationName)
                    End SyncLock
                    If i <> -1 Then
                        Dim rel = container.Relations.Relation(relationName)
                        view = Me._trie.Value(i)
                        If view.IsDisposed Then
                            SyncLock container._rows
                                Me._trie.RemoveAt(i)
                            End SyncLock
                            view = Nothing
                        ElseIf rel IsNot Nothing AndAlso rel.ParentTable Is container.BasedOn Then
                            Dim parentIndex = container.IndexContainer.TryGetIndex(rel.ChildColumn)
                            ' Looks up, in the child column's index, the rows whose child value
                            ' equals the parent row's parent-column value; for example, parent
                            ' value 42 gives the index entry for 42.
                            Dim valueList = If(parentIndex Is Nothing, Nothing, parentIndex(mr.BasedOn.Item(rel.ParentColumn)))
                            If valueList IsNot Nothing AndAlso view.ItemsSource IsNot valueList Then
                                ' The new ItemsSource is applied inside ModelRowView.RefreshTree,
                                ' which supplies the queue of pending refresh actions.
                                ModelRowView.RefreshTree(Sub(pendingRefreshActions As System.Collections.Queue) view.ItemsSource(pendingRefreshActions) = valueList)
                            End If
                        End If
                        If view IsNot Nothing Then Return view
                    End If
                    ' The view is created outside the lock, so the lock is not held while the view
                    ' is built.
                    view = container.CreateChildView(relationName, mr)
                    If view IsNot Nothing Then
                        Dim existing As ModelView = Nothing
                        SyncLock container._rows
                            ' Checks again under the lock: if another caller stored a view in the
                            ' meantime, the new one is disposed and the stored one is returned, so
                            ' each relation keeps one cached view.
                            If Me._trie.TryGetValue(Me._trieIndex, relationName, existing) >= 0 Then
                                view.Dispose()
                                view = existing
                                Return view
                            End If
                            Me._trie.Value(Me._trie.IndexOf(Me._trieIndex, relationName)) = view
                        End SyncLock
                    End If
                    result = view
                End If
                Return result
            End Get
        End Property

        ''' <summary>
        ''' Does nothing without a queue or with a negative row index. Views are gathered under the
        ''' lock and then processed outside it: disposed ones are removed from the trie, and the
        ''' others are checked for a new child list.
        ''' </summary>
        Public Sub Refresh(ByVal pendingRefreshActions As System.Collections.Queue)
            If pendingRefreshActions IsNot Nothing AndAlso Me._containerRowIndex >= 0 Then
                Dim trie = Me._trie
                Dim refreshIndices() As ValueTuple(Of Integer, String, ModelView)
                Dim container = CType(Me._trie.Container, ModelRowContainer)
                Dim mr = container.GetRow(Me._containerRowIndex)
                If mr IsNot Nothing Then
                    SyncLock container._rows
                        ' Each tuple holds the trie index, the relation name stored as the key,
                        ' and the cached view; empty slots are left out.
                        refreshIndices = (From trieIndex In trie.GetChildren(Me._trieIndex) Select trieIndex, view = trie.Value(trieIndex) Where view IsNot Nothing Select (trieIndex, trie.Key(trieIndex), view)).ToArray
                    End SyncLock
                    For x = 0 To refreshIndices.Length - 1
                        Dim relationName = refreshIndices(x).Item2
                        Dim view = refreshIndices(x).Item3
                        If view.IsDisposed Then
                            SyncLock container._rows
                                Me._trie.RemoveAt(refreshIndices(x).Item1)
                            End SyncLock
                        Else ' not disposed
                            Dim rel = container.Relations.Relation(relationName)
                            Dim parentIndex = container.IndexContainer.TryGetIndex(rel.ChildColumn)
                            Dim valueList = If(parentIndex Is Nothing, Nothing, parentIndex(mr.BasedOn.Item(rel.ParentColumn)))
                            If valueList IsNot Nothing AndAlso view.ItemsSource IsNot valueList Then
                                Try
                                Finally
                                    ' Enqueues the view and then its new list as a consecutive
                                    ' pair, so whoever drains the queue must read them two at a
                                    ' time.
                                    pendingRefreshActions.Enqueue(view)
                                    pendingRefreshActions.Enqueue(valueList)
                                End Try
                            End If
                        End If
                    Next
                End If
            End If
        End Sub

        ''' <summary>
        ''' Keys ignore case, so relation names that differ only in case collapse into one entry,
        ''' and the later one wins. Empty slots and a negative trie index add nothing.
        ''' </summary>
        Public Function ToDictionary() As Dictionary(Of String, ModelView)
            Dim dict As New Dictionary(Of String, ModelView)(StringComparer.OrdinalIgnoreCase)
            If Me._trieIndex >= 0 Then
                For Each i In Me._trie.GetChildren(Me._trieIndex)
                    Dim view = Me._trie.Value(i)
                    If view IsNot Nothing Then dict(Me._trie.Key(i)) = view
                Next
            End If
            Return dict
        End Function
    End Structure


#End Region
#Region " Equals "
    ''' <summary>
    ''' Two rows are equal when their containers have the same columns by name and type, in the same
    ''' order, and every value matches. Primitive values are compared with a late-bound =, so
    ''' Integer 5 equals 5; others use Equals, and Nothing equals only Nothing. As an Overloads
    ''' member it is chosen only for ModelBase-typed arguments; Object.Equals and GetHashCode are
    ''' unchanged.
    ''' </summary>
    Public Overloads Function Equals(ByVal row As ModelRowBase) As Boolean
        If row IsNot Nothing AndAlso Me._container._columns.Count = row._container._columns.Count Then
            Dim result = True
            For i = 0 To Me._container._columns.Count - 1
                Dim ownColumn = Me._container._columns.ColumnBuffer(i)
                Dim otherColumn = row._container._columns.ColumnBuffer(i)
                result = ownColumn.Name = otherColumn.Name AndAlso ownColumn.PropertyType.Equals(otherColumn.PropertyType)
                If Not result Then Return False
                If ownColumn.PropertyType.IsPrimitive Then
                    result = Me.Item(ownColumn) = row.Item(otherColumn)
                ElseIf Me.Item(ownColumn) IsNot Nothing Then
                    result = Me.Item(ownColumn).Equals(row.Item(otherColumn))
                Else
                    result = row.Item(otherColumn) Is Nothing
                End If
                If Not result Then Return False
            Next
            ' With zero columns the loop never runs and result stays True, so two column-less rows
            ' compare equal.
            Return result
        Else
            Return False
        End If
    End Function
#End Region
#Region " ExtendedProperties "
    Public ReadOnly Property ExtendedProperties() As ObroFen.Collections.ExtendedPropertiesCollection
        Get
            ' A new wrapper is built on every read, tied to this row.
            Return New ObroFen.Collections.ExtendedPropertiesCollection(Me)
        End Get
    End Property
#End Region
#Region " InnerRow "
    Public Overridable ReadOnly Property InnerRow() As ModelRow
        Get
            ' Returns Nothing here; subclasses that wrap another row override it.
            Return Nothing
        End Get
    End Property
#End Region
#Region " IsWellFormed "
    Public Function IsWellFormed(ByVal relation As ModelRelation) As Boolean
        Return Me.IsWellFormed(relation, New HashSet(Of ModelRowBase))
    End Function

    ''' <summary>
    ''' Follows the relation from child value to parent row up the chain. The chain is well formed
    ''' when it ends at a row with no parent. More than one parent returns False, and so does a row
    ''' met twice, which the distinct set catches: A to B to A gives False, while A to B to a row
    ''' with no parent gives True.
    ''' </summary>
    Protected Overridable Function IsWellFormed(ByVal relation As ModelRelation, ByVal distinct As HashSet(Of ModelRowBase)) As Boolean
        If distinct.Add(Me) Then
            Dim cvUvi = Me._container.IndexContainer.GetIndex(relation.ParentColumn)
            Dim prows = cvUvi.Item(Me.Item(relation.ChildColumn))
            Select Case prows.Count
                Case 0
                    Return True
                Case 1
                    Return prows(0).IsWellFormed(relation, distinct)
                Case Else
                    Return False
            End Select
        End If
        Return False
    End Function
#End Region
#Region " LoadDataRow() "
    Public Overridable Sub LoadDataRow(ByVal source As DataRow, Optional ByVal keyColumnName As String = Nothing)
        ' A Nothing source does nothing, and OnDataLoaded is not called either.
        If source IsNot Nothing Then
            If keyColumnName IsNot Nothing Then
                ' With a key column name, columns are matched by the value GetColumnFunction
                ' computes on both sides, case-insensitively, rather than by raw column name.
                Dim cache1 As New ObroFen.Collections.Generic.PeerToPeerDictionary(Of String, ModelColumn).fw(StringComparer.OrdinalIgnoreCase)
                For Each c In Me._container._columns
                    cache1.Add(ObroFen.Common.CommonFunctions.GetColumnFunction(c.GetEffectiveColumn(Me), keyColumnName), c)
                Next
                For Each column As DataColumn In source.Table.Columns
                    Dim mc = cache1(ObroFen.Common.CommonFunctions.GetColumnFunction(column, source, Nothing))
                    ' NVL turns the source value into the column's type, falling back to
                    ' mc.DefaultValue, and reads the Default row version.
                    If mc IsNot Nothing Then Me.Item(mc) = ObroFen.Common.CommonFunctions.NVL(source, column, mc.DefaultValue, mc.PropertyType, DataRowVersion.Default)
                Next
            Else
                ' Without a key, source columns are matched to own columns by name; source columns
                ' with no match are ignored.
                For Each column As DataColumn In source.Table.Columns
                    Dim mc = Me._container._columns(column.ColumnName)
                    If mc IsNot Nothing Then Me.Item(mc) = ObroFen.Common.CommonFunctions.NVL(source, column, mc.DefaultValue, mc.PropertyType, DataRowVersion.Default)
                Next
            End If
            ' Runs once, after all values have been assigned, so overrides see the fully loaded
            ' row.
            Me.OnDataLoaded(source)
        End If
    End Sub

    ''' <summary>
    ''' Empty hook for subclasses.
    ''' </summary>
    Protected Overridable Sub OnDataLoaded(ByVal source As DataRow)

    End Sub

#End Region
#Region " ParentRow "
    ''' <summary>
    ''' Only a container nested in a relation has a parent. This row's child-column value is looked
    ''' up in the unique index of the parent column, and the match's BasedOn row is returned; no
    ''' relation, no index or no match gives Nothing.
    ''' </summary>
    Public Overridable ReadOnly Property ParentRow() As ModelRow
        Get
            Dim result As ModelRow
            Dim rel = Me._container.NestedInRelation
            If rel IsNot Nothing Then
                Dim index = Me._container.IndexContainer.GetUniqueIndex(rel.ParentColumn)
                Dim r = If(index Is Nothing, Nothing, index(Me.Item(rel.ChildColumn)))
                result = If(r Is Nothing, Nothing, r.BasedOn)
            Else
                result = Nothing
            End If
            Return result
        End Get
    End Property

#End Region
#Region " RowIndex "
    Public Property RowIndex() As Integer
        Get
            ' Position found by searching the container's row list, not the stored
            ' ContainerRowIndex.
            Return Me._container._rows.IndexOf(Me)
        End Get
        Set(ByVal value As Integer)
            ' Places this row into the given slot of the container's row list.
            Me._container._rows(value) = Me
        End Set
    End Property

    Friend Sub OnRowIndexChanged(ByVal newRowIndex As Integer)
        ' The old value is always reported as -1, whatever the previous position was.
        Me.OnPropertyChanged(New ObroFen.ComponentModel.PropertyChangedEventArgs(Of Integer)("RowIndex", -1, newRowIndex))
    End Sub
#End Region
#Region " StatusView "
    Public ReadOnly Property StatusView() As ObroFen.Data.Specialized.StatusView
        Get
            ' Nothing unless the container provides a status view.
            Return If(TypeOf Me._container Is ObroFen.Interfaces.IStatusViewProvider, CType(Me._container, ObroFen.Interfaces.IStatusViewProvider).StatusView, Nothing)
        End Get

    End Property

#End Region
#Region " ToString() "
    Public Overloads Overrides Function ToString() As String
        Try
            ' Builds "Container.Type: v1, v2"; a result over 100 characters is cut to its first 99
            ' plus " ...". Any exception falls back to the base ToString.
            Dim result As String = ""
            If Me._container IsNot Nothing Then result = Me._container.Name & "."
            result = result & Me.GetType.Name & ": "
            result = result & String.Join(", ", Me.ItemArray)
            If result.Length > 100 Then result = result.Substring(0, 99) & " ..."
            Return result
        Catch ex As Exception
        End Try
        Return MyBase.ToString()
    End Function
#End Region
#Region " UniversalDocumentProperties "

    Public ReadOnly Property UniversalDocumentProperties() As ModelRowBase.UniversalDocumentPropertyCollection
        Get
            ' The collection is cached in ExtendedProperties. The first read creates it; later
            ' reads call Refresh so it matches the current columns.
            Dim props = Me.ExtendedProperties
            Dim result = CType(props(UniversalDocumentPropertyCollection.ExtendedPropertiesIdentifier), UniversalDocumentPropertyCollection)
            If result Is Nothing Then
                result = New UniversalDocumentPropertyCollection(Me)
                props(UniversalDocumentPropertyCollection.ExtendedPropertiesIdentifier) = result
            Else
                result.Refresh()
            End If
            Return result
        End Get
    End Property

    ''' <summary>
    ''' Represents the value of a column within a row.
    ''' </summary>
    Public NotInheritable Class UniversalDocumentProperty
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' One shared argument instance is reused for every "Value" notification.
        ''' </summary>
        Private Shared ReadOnly _pcea As New System.ComponentModel.PropertyChangedEventArgs("Value")

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Public Sub New(ByVal containerRow As ModelRowBase, ByVal containerColumn As ModelColumn)
            ' ContainerCell addresses the value as this row and container see it; TableCell
            ' addresses the underlying ModelRow and root column in the table.
            Me._ContainerCell = New ModelRowBase.Cell(Of ModelRowBase)(containerRow, containerColumn)
            If TypeOf containerRow Is ModelRow Then
                Me._TableCell = New ModelRowBase.Cell(Of ModelRow)(CType(containerRow, ModelRow), containerColumn)
            Else
                ' A view row is mapped to its table row. If BasedOn does not belong to the root
                ' column's container, GetRow(column) is followed, and a Nothing result leaves the
                ' table cell's row as Nothing.
                Dim column = containerColumn.Root
                Dim row = containerRow.BasedOn
                If row.Container IsNot column.Container Then row = row.GetRow(column)?.BasedOn()
                Me._TableCell = New ModelRowBase.Cell(Of ModelRow)(row, column)
            End If
        End Sub

        Private ReadOnly _ContainerCell As ModelRowBase.Cell(Of ModelRowBase)
        Public ReadOnly Property ContainerCell() As ModelRowBase.Cell(Of ModelRowBase)
            Get
                Return Me._ContainerCell
            End Get
        End Property

        Private ReadOnly _TableCell As ModelRowBase.Cell(Of ModelRow)
        Public ReadOnly Property TableCell() As ModelRowBase.Cell(Of ModelRow)
            Get
                Return Me._TableCell
            End Get
        End Property

        Public ReadOnly Property Name() As String
            Get
                Return Me.TableCell.Column.Name
            End Get
        End Property

        ''' <summary>
        ''' Raised by the owning collection when the row reports a change to this column.
        ''' </summary>
        Friend Sub OnPropertyChanged()
            RaiseEvent PropertyChanged(Me, _pcea)
        End Sub

        Public ReadOnly Property PropertyType() As Type
            Get
                Return Me.ContainerCell.Column.PropertyType
            End Get
        End Property

        Public ReadOnly Property Table() As ModelTable
            Get
                Return CType(Me.TableCell.Row.Container, ModelTable)
            End Get
        End Property

        Public Property Value() As Object
            Get
                ' Reads and writes go through the container cell, so change handling and row
                ' events for that row apply.
                Return Me.ContainerCell.Row.Item(Me.ContainerCell.Column)
            End Get
            Set(ByVal value As Object)
                Me.ContainerCell.Row.Item(Me.ContainerCell.Column) = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Immutable pair of row and column used to address a single value.
    ''' </summary>
    Public Structure Cell(Of TModelRow As ModelRowBase)
        Public Sub New(ByVal row As TModelRow, ByVal column As ModelColumn)
            Me._Row = row
            Me._Column = column
        End Sub

        Private ReadOnly _Column As ModelColumn
        Public ReadOnly Property Column() As ModelColumn
            Get
                Return Me._Column
            End Get
        End Property

        Private ReadOnly _Row As TModelRow
        Public ReadOnly Property Row() As TModelRow
            Get
                Return Me._Row
            End Get
        End Property
    End Structure

    ''' <summary>
    ''' Holds one wrapper per column of the owner's container, stored by ColumnIndex.
    ''' </summary>
    Public NotInheritable Class UniversalDocumentPropertyCollection
        Implements IEnumerable(Of UniversalDocumentProperty)
        ''' <summary>
        ''' Generated once per process, so the cache key in ExtendedProperties differs between runs.
        ''' </summary>
        Public Shared ReadOnly ExtendedPropertiesIdentifier As String = Guid.NewGuid.ToString("N")
        Private _properties() As UniversalDocumentProperty
        Private ReadOnly _owner As ModelRowBase

        Public Sub New(ByVal owner As ModelRowBase)
            Me._owner = owner
            Me.Refresh()
            ' Subscribes to column-collection changes and to the owner's row-wide property
            ' changes. Detach removes both; the new delegates it builds equal the originals
            ' because they share method and target.
            AddHandler owner._container._columns.CollectionChanged, AddressOf OnColumnsChanged
            owner._container.[AddHandler](New System.ComponentModel.PropertyChangedEventHandler(AddressOf OnPropertyChanged), owner, Nothing)
        End Sub

        Friend Sub Detach()
            RemoveHandler Me._owner._container._columns.CollectionChanged, AddressOf OnColumnsChanged
            Me._owner._container.[RemoveHandler](New System.ComponentModel.PropertyChangedEventHandler(AddressOf OnPropertyChanged), Me._owner, Nothing)
        End Sub

        Public Function GetEnumerator() As IEnumerator(Of UniversalDocumentProperty) Implements IEnumerable(Of UniversalDocumentProperty).GetEnumerator
            Return GetProperties(_properties).GetEnumerator()
        End Function

        Private Function IEnumerable_GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function

        Private Shared Iterator Function GetProperties(ByVal properties() As UniversalDocumentProperty) As IEnumerable(Of UniversalDocumentProperty)
            If properties IsNot Nothing Then
                For i = 0 To properties.Length - 1
                    Yield properties(i)
                Next
            End If
        End Function

        Default Public ReadOnly Property Item(ByVal column As ModelColumn) As UniversalDocumentProperty
            Get
                ' Columns from another container, or with an index past the array, give Nothing.
                If column.Container IsNot Me._owner.Container OrElse column.ColumnIndex >= Me._properties.Length Then Return Nothing
                Return Me._properties(column.ColumnIndex)
            End Get
        End Property

        ''' <summary>
        ''' Rebuilds the array, then announces "UniversalDocumentProperties" with plain arguments,
        ''' which skip the foreign-key path.
        ''' </summary>
        Private Sub OnColumnsChanged(ByVal sender As Object, ByVal e As System.Collections.Specialized.NotifyCollectionChangedEventArgs)
            Me.Refresh()
            Me._owner.OnPropertyChanged(Me._owner, New System.ComponentModel.PropertyChangedEventArgs("UniversalDocumentProperties"))
        End Sub

        Private Sub OnPropertyChanged(ByVal sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs)
            ' Only Data-namespace arguments carry a column; expression columns are ignored. A
            ' Nothing column passes the type test and then throws on ColumnIndex, which the Catch
            ' swallows.
            If _properties IsNot Nothing AndAlso TypeOf e Is ObroFen.Data.ComponentModel.PropertyChangedEventArgs Then
                Dim c = CType(e, ObroFen.Data.ComponentModel.PropertyChangedEventArgs).Column
                If TypeOf c IsNot ModelExpression Then
                    Try
                        Dim index = c.ColumnIndex
                        If index >= 0 AndAlso index < Me._properties.Length Then
                            Me._properties(index).OnPropertyChanged()
                        End If
                    Catch
                        'do nothing
                    End Try
                End If
            End If
        End Sub

        ''' <summary>
        ''' Keeps each wrapper whose column still belongs to the owner's container, moving it to the
        ''' column's current index, and creates wrappers only for empty slots. For example, a column
        ''' moved from index 2 to 0 keeps its wrapper, now in slot 0, so subscribers keep the same
        ''' object; with no columns the array is empty.
        ''' </summary>
        Friend Sub Refresh()
            Dim container = Me._owner._container
            Dim columns = container._columns
            Dim properties(columns.Count - 1) As UniversalDocumentProperty
            If Me._properties IsNot Nothing Then
                For i = 0 To _properties.Length - 1
                    Dim c = _properties(i).ContainerCell.Column
                    If c.Container Is container Then
                        properties(c.ColumnIndex) = Me._properties(i)
                    End If
                Next
            End If

            For i = 0 To columns.Count - 1
                If properties(i) Is Nothing Then properties(i) = New UniversalDocumentProperty(Me._owner, columns(i))
            Next
            Me._properties = properties
        End Sub

    End Class
#End Region

#Region " ValueList "
    Public ReadOnly Property ValueList() As ObroFen.Common.Generic.DefaultReadOnlyProperty(Of String, ObroFen.Data.Collections.ModelRowCollection)
        Get
            ' Built from this row's container, not from the row's own values.
            Return GetValueList(Me._container)
        End Get
    End Property
#End Region


End Class
End Namespace
