' Keeps a model row's values in column storage slots, one for the current version and one for the
' original version, and moves the row through its DataRowState lifecycle by allocating,
' duplicating, swapping and freeing those two slots. Readers pick a slot by requested version,
' fall back to the other slot and finally to the column default, while expression columns are
' evaluated once and cached at the row's container index. Writers copy an Unchanged row's current
' data into an original slot before its first change, raise PropertyChanged per changed column and
' then mark the row Modified. The class also keeps per-row constraint and message entries in the
' table's tries, walks nested and self relations to reach parent, child, ancestor and descendant
' rows, and rebuilds a row tree from an ADO.NET DataRow. PendingChildRows holds child rows created
' for an owner that cannot yet place them in the real child table.
Imports System.Runtime.CompilerServices
Imports PatConstants
Imports ObroFen.Collections.Generic
Imports ObroFen.Common
Imports ObroFen.Common.Enums
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Expressions
Imports ObroFen.Data.Storage.StorageManager
Imports ObroFen.Interfaces
Imports ObroFen.Interfaces.Generic
Imports DataColumn = System.Data.DataColumn
Imports Lib04Functions = Lib04.Common.CommonFunctions.CommonFunctions

Namespace Data
    Partial Public Class ModelRow
        Inherits ModelRowBase

        ''' <summary>
        ''' Selects child tables for the includeAuxiliaryTables overloads of AcceptChanges and
        ''' RejectChanges: true only for a Specialized.ModelTable whose TableKind is auxiliary or
        ''' virtual; any other ModelTable subtype yields false.
        ''' </summary>
        Shared _isAuxiliaryTable As Func(Of ModelTable, Boolean) =
            Function(mt) TypeOf mt Is Specialized.ModelTable AndAlso
                         (CType(mt, Specialized.ModelTable).TableKind = enumTableKind.TKIND_AUXILIARY OrElse
                          CType(mt, Specialized.ModelTable).TableKind = enumTableKind.TKIND_VIRTUAL)

        ''' <summary>
        ''' Slot of the current version in every column storage, or -1 when the row has no current
        ''' data, as after Delete. It is taken from the table in the constructor and passed to the
        ''' storage calls as it is.
        ''' </summary>
        Friend _currentStorageIndex As Integer = -1
        ''' <summary>
        ''' Slot of the original version, or -1 when there is none. Every assignment in this class
        ''' stores it encoded as (Not x) - 1, that is -x - 2, so slot 5 is kept as -7 and a set
        ''' value can never collide with -1. Applying the same expression again decodes it: (Not -7)
        ''' - 1 = 5. The encoded value is what goes to the storages, FreeStorage and
        ''' DuplicateStorage.
        ''' </summary>
        Friend _originalStorageIndex As Integer = -1

        ''' <summary>
        ''' Initializes a new instance of <c>ModelRow</c> object.
        ''' </summary>
        ''' <param name="table">A <see cref="Table"/> instance from which this object will be created.</param>
        Public Sub New(table As ModelTable)
            MyBase.New(table)
            ' The current slot is requested from the table for this instance; the original slot
            ' stays -1 until the first edit, SetModified or a load with old values creates it.
            _currentStorageIndex = table.GetStorageIndex(Me)
        End Sub

        ''' <summary>
        ''' Commits all the changes made to this row since <see cref="AcceptChanges"/> was last called.
        ''' </summary>
        Public Overrides Sub AcceptChanges()
            ' Accepting discards the original version: its slot is freed and reset to -1, leaving
            ' the current slot as the row's only data, and then the base class settles the row
            ' state.
            CleanUpStorage(_originalStorageIndex)
            MyBase.AcceptChanges(_rowState)
        End Sub

        Public Overloads Sub AcceptChanges(includeAuxiliaryTables As Boolean)
            ' Rows of auxiliary and virtual child tables are accepted first, through the selector
            ' overload of TopDown, and this row last.
            If includeAuxiliaryTables Then
                TopDown(_isAuxiliaryTable, Sub(childRow) CType(childRow, ModelRow).AcceptChanges())
            End If
            AcceptChanges()
        End Sub

        ''' <summary>
        ''' Marks a row for deletion.
        ''' </summary>
        Public Overrides Sub Delete()
            ' Child rows of nested relations and well-formed rows of a self relation are deleted
            ' first; rows already Deleted or Detached are skipped so Delete is not applied to them
            ' again.
            TopDown(
                Sub(childRow)
                    Select Case childRow.State
                        Case DataRowState.Unchanged, DataRowState.Added, DataRowState.Modified
                            childRow.Delete()
                    End Select
                End Sub)

            ' Without an original slot (an unedited or an Added row) the current slot itself is
            ' reused as the original, encoded, and the current slot cleared; no data is copied.
            ' Example: current 3 and original -1 become current -1 and original -5.
            If _currentStorageIndex >= 0 Then
                If _originalStorageIndex = -1 Then
                    _originalStorageIndex = (Not _currentStorageIndex) - 1
                    _currentStorageIndex = -1
                Else
                    ' An edited row already keeps its pre-edit values in the original slot, so the
                    ' current slot is simply freed.
                    CleanUpStorage(_currentStorageIndex)
                End If
            End If

            ' A row holding neither slot reaches only the base state change.
            Delete(_rowState)
        End Sub

        ''' <summary>
        ''' Rolls back all changes made to this row since the last call to <see cref="AcceptChanges"/>.
        ''' </summary>
        Public Overrides Sub RejectChanges()

            ' Only a row holding an original version has anything to roll back; otherwise only the
            ' base state change runs.
            If _originalStorageIndex <> -1 Then
                If _currentStorageIndex <> -1 Then

                    ' The current values are captured before the slots change, so the loop below
                    ' can report old and new values for each column after the restore.
                    Dim v = ItemArray
                    ' The original slot is decoded and becomes the current one, so the restored
                    ' data is not copied; the old current slot is freed afterwards. Example:
                    ' original -7 becomes current 5.
                    Dim oldStorageIndex As Integer = _currentStorageIndex

                    '  ok, now restore the row from the original storage index
                    _currentStorageIndex = (Not _originalStorageIndex) - 1

                    'discard the old current storage
                    CleanUpStorage(oldStorageIndex)

                    ' notify about every column whose value has changed
                    If _rowState <> DataRowState.Detached Then
                        Dim newValue As Object
                        Dim upperBound As Integer = v.Length - 1

                        ' Columns are walked by position up to the captured array's length; for
                        ' each one the container service indexer decides whether notifications
                        ' apply, and an event is raised only when Lib04Functions.Equals finds the
                        ' value changed.
                        For i As Integer = 0 To upperBound

                            Dim column = _container._columns.ColumnBuffer(i)

                            If CType(Me, ModelRowContainerBase.ModelRowContainerBaseService)(column) Then

                                newValue = column._columnStorage.GetValueAsObject(_currentStorageIndex)
                                If Not Lib04Functions.Equals(v(i), newValue) Then _
                                    OnPropertyChanged(New ComponentModel.Generic.PropertyChangedEventArgs(Of Object)(column, v(i), newValue))
                            End If
                        Next
                    End If
                Else
                    ' A row emptied by Delete has only an original slot, which is decoded back
                    ' into the current slot, undoing Delete's move.
                    _currentStorageIndex = (Not _originalStorageIndex) - 1
                End If
                ' In both branches the original slot now serves as the current one, so the field
                ' is cleared without freeing that slot.
                _originalStorageIndex = -1
            End If

            MyBase.RejectChanges(_rowState)
        End Sub

        Public Overloads Sub RejectChanges(includeAuxiliaryTables As Boolean)
            ' Rows of auxiliary and virtual child tables are rolled back first, then this row.
            If includeAuxiliaryTables Then
                TopDown(_isAuxiliaryTable, Sub(childRow) CType(childRow, ModelRow).RejectChanges())
            End If
            RejectChanges()
        End Sub

        ''' <summary>
        ''' Marks a row that is not deleted as added; deleted child rows are disposed,
        ''' all other child rows are marked as added too.
        ''' </summary>
        Public Overrides Sub SetAdded()
            ' A deleted row is left as it is. Otherwise the original version is dropped, because
            ' an added row carries only current data, and the state becomes Added.
            If _rowState <> DataRowState.Deleted Then
                CleanUpStorage(_originalStorageIndex)
                SetRowState(DataRowState.Added)

                ' Child rows follow: deleted ones are disposed rather than revived, every other
                ' one is marked Added recursively through its own SetAdded.
                TopDown(Sub(childRow)
                            If childRow.State = DataRowState.Deleted Then
                                childRow.Dispose()
                            Else
                                childRow.SetAdded()
                            End If
                        End Sub)
            End If
        End Sub

        ''' <summary>
        ''' Marks the row as modified, creating the missing current or original storage.
        ''' </summary>
        Public Overrides Sub SetModified()
            ' SetModified leaves both slots in place. A row with neither slot returns without any
            ' state change; a row with only an original slot gets a current copy of it; a row with
            ' only a current slot gets an encoded copy of it as original.
            If _currentStorageIndex = -1 Then
                If _originalStorageIndex = -1 Then Exit Sub
                _currentStorageIndex = Table.DuplicateStorage(_originalStorageIndex)
            ElseIf _originalStorageIndex = -1 Then
                _originalStorageIndex = (Not Table.DuplicateStorage(_currentStorageIndex)) - 1
            End If

            ' Rows that already held both slots only change state.
            SetRowState(DataRowState.Modified)
        End Sub

        ''' <summary>
        ''' Clears both storage units (if any)
        ''' </summary>
        Friend Sub CleanUpStorage(reason As enumClearStorageReason)
            ' Only the removal of a live row also removes its child rows from their tables; when
            ' the row is disposed, Dispose handles the children itself and this method only frees
            ' the slots.
            If reason = enumClearStorageReason.removeRow AndAlso Not (_isDisposed OrElse _isDisposing) Then
                ' The lambda receives each child table with an array snapshot of its matching
                ' rows, so removing them does not disturb the enumeration.
                TopDown(Sub(childTable, childRows)
                            For childRowIndex As Integer = 0 To childRows.Length - 1
                                childTable.RemoveRow(childRows(childRowIndex))
                            Next
                        End Sub)
            End If

            ' Both slots are freed and their fields reset; the original field is passed in its
            ' encoded form.
            CleanUpStorage(_currentStorageIndex)
            CleanUpStorage(_originalStorageIndex)
        End Sub

        ''' <summary>
        ''' Frees one slot and resets the caller's field through ByRef, so a second call for the
        ''' same field does nothing. This overload is the one chosen whenever an Integer field is
        ''' passed, as in AcceptChanges.
        ''' </summary>
        Private Sub CleanUpStorage(ByRef storageIndex As Integer)
            If storageIndex <> -1 Then
                Table.FreeStorage(storageIndex)
                storageIndex = -1
            End If
        End Sub

        ''' <summary>
        ''' Copies the value at one slot to another slot in every column storage of the container.
        ''' </summary>
        Private Sub CopyStorage(sourceStorageIndex As Integer, destinationStorageIndex As Integer)
            Dim columns = Container.Columns
            For i As Integer = 0 To columns.Count - 1
                columns(i)._columnStorage.Copy(sourceStorageIndex, destinationStorageIndex)
            Next
        End Sub

        ''' <summary>
        ''' Follows a slot relocated to another index. If the old index is the current slot the
        ''' field takes the new index directly; any other old index is treated as the original slot
        ''' and the new one is stored encoded. Every column storage then moves its data.
        ''' </summary>
        Friend Sub MoveStorage(oldStorageIndex As Integer, newStorageIndex As Integer)
            If _currentStorageIndex = oldStorageIndex Then
                _currentStorageIndex = newStorageIndex
            Else
                _originalStorageIndex = (Not newStorageIndex) - 1
            End If
            Dim columns = Container.Columns
            For i As Integer = 0 To columns.Count - 1
                columns(i)._columnStorage.Move(oldStorageIndex, newStorageIndex)
            Next
        End Sub

        ''' <summary>
        ''' Gets the data stored in the column specified.
        ''' </summary>
        ''' <param name="column">The model column for which to return value data.</param>
        ''' <returns>The data of the indicated version.</returns>
        Public Overrides Function [Get](Of TProperty)(column As Generic.ModelColumn(Of TProperty)) _
            As TProperty
            ' Reads prefer the current slot; a row with only an original slot reads that one; a
            ' row with neither returns the column default. The column storage is read through its
            ' typed Storage(Of TProperty) form.
            If column Is Nothing Then Throw New ArgumentNullException(NameOf(column))

            '  if the row is NOT deleted (or the row is deleted but also holds current data),
            '  try to return the current value
            If _currentStorageIndex <> -1 Then
                Return CType(column._columnStorage, Storage(Of TProperty)).GetValue(_currentStorageIndex)
                '  else, try to return the original value
            ElseIf _originalStorageIndex <> -1 Then
                Return CType(column._columnStorage, Storage(Of TProperty)).GetValue(_originalStorageIndex)
            End If

            '  no storage index available - only the default value
            Return column.DefaultValue
        End Function

        ''' <summary>
        ''' Gets the data stored in the multi-value member specified.
        ''' </summary>
        ''' <param name="column">The model column of a multi-value property for which to return value data.</param>
        ''' <param name="mulId">The index of the multi-value member for which to return value data.</param>
        ''' <returns>The multi-value member data of an indicated version.</returns>
        Public Overrides Function [Get](Of TProperty)(
                                                     column As Generic.ModelColumn(Of TProperty),
                                                     mulId As String) _
            As TProperty
            ' Same slot order as the single-value Get, with mulId selecting the member inside the
            ' stored value.
            If column Is Nothing Then Throw New ArgumentNullException(NameOf(column))

            '  if the row is NOT deleted (or the row is deleted but also holds current data),
            '  try to return the current value
            If _currentStorageIndex <> -1 Then
                Return CType(column._columnStorage, Storage(Of TProperty)).GetValue(_currentStorageIndex, mulId)
                '  else, try to return the original value
            ElseIf _originalStorageIndex <> -1 Then
                Return _
                    CType(column._columnStorage, Storage(Of TProperty)).GetValue(_originalStorageIndex, mulId)
            End If

            '  no storage index available - only the default value
            Return column.DefaultValue
        End Function

        ''' <summary>
        ''' Gets the data stored in the column and version specified.
        ''' </summary>
        ''' <param name="column">The model column for which to return value data.</param>
        ''' <param name="mulId">The index of the multi-value member for which to return value data.</param>
        ''' <param name="rowVersion">One of the <see cref="DataRowVersion"/> values.</param>
        ''' <returns>The data of the indicated version.</returns>
        Public Overrides Function [Get](Of TProperty)(
                                                     column As Generic.ModelColumn(Of TProperty),
                                                     mulId As String,
                                                     rowVersion As DataRowVersion) _
            As TProperty
            ' The requested version is tried first and the other slot second: Original reads the
            ' original slot, then the current one; any other version, including Proposed and
            ' Default, reads current, then original. Example: an unedited row asked for Original
            ' has no original slot and returns its current value.
            Dim storageIndex1 As Integer
            Dim storageIndex2 As Integer

            '  set the first and second version
            If rowVersion = DataRowVersion.Original Then
                storageIndex1 = _originalStorageIndex
                storageIndex2 = _currentStorageIndex
            Else
                storageIndex1 = _currentStorageIndex
                storageIndex2 = _originalStorageIndex
            End If

            ' The null check comes after the slot choice, which reads only fields, so nothing
            ' observable happens before it.
            If column Is Nothing Then Throw New ArgumentNullException(NameOf(column))

            '  try to return the first version
            If storageIndex1 <> -1 Then
                Return CType(column._columnStorage, Storage(Of TProperty)).GetValue(storageIndex1, mulId)
            ElseIf storageIndex2 <> -1 Then
                '  try to return the second version
                Return CType(column._columnStorage, Storage(Of TProperty)).GetValue(storageIndex2, mulId)
            End If

            '  no storage index available - only the default value
            Return column.DefaultValue
        End Function

        ''' <summary>
        ''' Gets the data stored in the column and version specified.
        ''' </summary>
        ''' <param name="column">The model column for which to return value data.</param>
        ''' <param name="rowVersion">One of the <see cref="DataRowVersion"/> values.</param>
        ''' <returns>The data of the indicated version.</returns>
        Public Overrides Function [Get](
                                        Of TProperty)(column As Generic.ModelColumn(Of TProperty), rowVersion As DataRowVersion) _
            As TProperty
            ' Same two-slot order as the mulId overload, without a member id.
            Dim storageIndex1 As Integer
            Dim storageIndex2 As Integer

            '  set the first and second version
            If rowVersion = DataRowVersion.Original Then
                storageIndex1 = _originalStorageIndex
                storageIndex2 = _currentStorageIndex
            Else
                storageIndex1 = _currentStorageIndex
                storageIndex2 = _originalStorageIndex
            End If

            If column Is Nothing Then Throw New ArgumentNullException(NameOf(column))

            '  try to return the first version
            If storageIndex1 <> -1 Then
                Return CType(column._columnStorage, Storage(Of TProperty)).GetValue(storageIndex1)
            ElseIf storageIndex2 <> -1 Then
                '  try to return the second version
                Return CType(column._columnStorage, Storage(Of TProperty)).GetValue(storageIndex2)
            End If

            '  no storage index available - only the default value
            Return column.DefaultValue
        End Function

        Public Overridable Overloads Function [Get](Of TProperty)(expression As Generic.ModelExpression(Of TProperty)) _
            As TProperty
            ' Expression values are cached in the expression's own storage at the row's container
            ' index, not at a storage slot. On a miss the expression is evaluated for this row and
            ' stored, so later reads return the cached value; Set(expression) is the path that
            ' replaces it.
            Dim value As TProperty
            With CType(expression._columnStorage, Storage(Of TProperty))
                If Not .TryGetValue(_containerRowIndex, value) Then
                    value = CType(expression, IModelExpression(Of TProperty)).Evaluate(Me, False)
                    .SetValue(_containerRowIndex, value)
                End If
            End With
            Return value
        End Function

        ''' <summary>
        ''' Gets a value that indicates whether the column contains an empty value.
        ''' </summary>
        ''' <param name="column">The column for which to query.</param>
        ''' <returns><c>True</c> if the value stored inside the column is an empty value; <c>False</c> otherwise.</returns>
        Public Overrides Function IsEmpty(column As ModelColumn) As Boolean
            ' Expressions are checked at the container index, like their cached values. For
            ' columns the current slot decides when it exists; otherwise a row with no slot counts
            ' as empty and a row with only an original slot is checked there.
            If TypeOf column Is ModelExpression Then
                Return column.IsEmpty(_containerRowIndex)
            ElseIf _currentStorageIndex <> -1 Then
                Return column.IsEmpty(_currentStorageIndex)
            Else
                Return _originalStorageIndex = -1 OrElse column.IsEmpty(_originalStorageIndex)
            End If
        End Function

        ''' <summary>
        ''' Gets a value that indicates whether the column contains an empty value in the version specified.
        ''' </summary>
        ''' <param name="column">The column for which to query.</param>
        ''' <param name="rowVersion">One of the <see cref="DataRowVersion"/> values.</param>
        ''' <returns><c>True</c> if the value stored inside the column is an empty value; <c>False</c> otherwise.</returns>
        Public Overrides Function IsEmpty(
                                         column As ModelColumn,
                                         rowVersion As DataRowVersion) _
            As Boolean
            ' Original is honoured only when an original slot exists; every other case falls back
            ' exactly as in the single-argument IsEmpty.
            If TypeOf column Is ModelExpression Then
                Return column.IsEmpty(_containerRowIndex)
            ElseIf rowVersion = DataRowVersion.Original AndAlso _originalStorageIndex <> -1 Then
                Return column.IsEmpty(_originalStorageIndex)
            ElseIf _currentStorageIndex <> -1 Then
                Return column.IsEmpty(_currentStorageIndex)
            Else
                Return _originalStorageIndex = -1 OrElse column.IsEmpty(_originalStorageIndex)
            End If
        End Function

        ''' <summary>
        ''' Gets or sets the data in the specified column.
        ''' </summary>
        ''' <param name="columnName">The name of the column from which to retrieve or store data.</param>
        ''' <returns>The data stored in the specified column.</returns>
        ''' <filterpriority>1</filterpriority>
        Default Public Overrides Property Item(columnName As String) As Object
            Get
                ' TryGetColumn resolves the name either to a column of this row or to the VALUEDB
                ' column of the first child row of a nested child table with that name; the row it
                ' returns is the one read. Names it cannot resolve go to the base implementation.
                Dim row As ModelRow = Nothing
                Dim column = TryGetColumn(columnName, row)
                If column IsNot Nothing Then
                    Return row(column)
                Else
                    Return MyBase.Item(columnName)
                End If
            End Get
            Set(value As Object)
                ' Writes follow the same resolution, so assigning to a nested child table's name
                ' writes the VALUEDB column of that child's first row.
                Dim row As ModelRow = Nothing
                Dim column = TryGetColumn(columnName, row)
                If column IsNot Nothing Then
                    row(column) = value
                Else
                    MyBase.Item(columnName) = value
                End If
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the data stored in the multi-value member specified.
        ''' </summary>
        ''' <param name="columnName">The name of the column from which to retrieve or store multi-value member data.</param>
        ''' <param name="mulId">The index of the multi-value member from which to retrieve or store data.</param>
        ''' <returns>The data stored in the specified column and multi-value member.</returns>
        ''' <filterpriority>1</filterpriority>
        Default Public Overrides Property Item(
                                      columnName As String,
                                      mulId As String) _
            As Object
            Get
                ' Same resolution as the single-name indexer, with mulId passed on to the resolved
                ' row.
                Dim row As ModelRow = Nothing
                Dim column = TryGetColumn(columnName, row)
                If column IsNot Nothing Then
                    Return row(column, mulId)
                Else
                    Return MyBase.Item(columnName, mulId)
                End If
            End Get
            Set(value As Object)
                Dim row As ModelRow = Nothing
                Dim column = TryGetColumn(columnName, row)
                If column IsNot Nothing Then
                    row(column, mulId) = value
                Else
                    MyBase.Item(columnName, mulId) = value
                End If
            End Set
        End Property

        ''' <summary>
        ''' Gets the data in the specified column and version.
        ''' </summary>
        ''' <param name="columnName">The name of the column from which to retrieve data.</param>
        ''' <param name="mulId">The index of the multi-value member from which to retrieve or store data.</param>
        ''' <param name="rowVersion">One of the <see cref="DataRowVersion"/> values.</param>
        ''' <returns>The <see cref="Object"/> stored in the specified column and DataRowVersion.</returns>
        ''' <filterpriority>1</filterpriority>
        Default Public Overrides ReadOnly Property Item(
                                               columnName As String,
                                               mulId As String,
                                               rowVersion As DataRowVersion) _
            As Object
            Get
                ' Same resolution, reading the requested version from the resolved row.
                Dim row As ModelRow = Nothing
                Dim column = TryGetColumn(columnName, row)
                If column IsNot Nothing Then
                    Return row(column, mulId, rowVersion)
                Else
                    Return MyBase.Item(columnName, mulId, rowVersion)
                End If
            End Get
        End Property

        Default Public Overrides ReadOnly Property Item(columnName As String, rowVersion As DataRowVersion) As Object
            Get
                ' Same resolution, reading the requested version from the resolved row.
                Dim row As ModelRow = Nothing
                Dim column = TryGetColumn(columnName, row)
                If column IsNot Nothing Then
                    Return row(column, rowVersion)
                Else
                    Return MyBase.Item(columnName, rowVersion)
                End If
            End Get
        End Property

        ''' <summary>
        ''' Sets the data stored in (or retrieves the data stored in) the model column specified.
        ''' </summary>
        ''' <param name="column">The model column of which to retrieve (or into which to store) value data.</param>
        ''' <returns>The data stored in the table specified.</returns>
        Default Public Overrides Property Item(column As ModelColumn) As Object
            Get
                ' Expression columns ignore slots and use the cache at the container index,
                ' evaluating on a miss exactly as Get(expression) does but through the untyped
                ' interface.
                If column Is Nothing Then Throw New ArgumentNullException(NameOf(column))

                If TypeOf column Is ModelExpression Then
                    Dim value As Object = Nothing
                    With column._columnStorage
                        If Not .TryGetValueAsObject(_containerRowIndex, value) Then
                            value = CType(column, IModelExpression).EvaluateAsObject(Me, False)
                            .SetValueAsObject(_containerRowIndex, value)
                        End If
                    End With
                    Return value

                    '  if the row is NOT deleted (or the row is deleted but also holds current data),
                    '  return the current value
                ElseIf _currentStorageIndex <> -1 Then
                    Return column._columnStorage.GetValueAsObject(_currentStorageIndex)

                    '  else, try to return the original value
                ElseIf _originalStorageIndex <> -1 Then
                    Return column._columnStorage.GetValueAsObject(_originalStorageIndex)
                Else
                    '  no storage index available - only the default value
                    Return column.DefaultValue
                End If
            End Get
            Set(value As Object)
                ' Writes are silently ignored for a null or read-only column and for a row without
                ' a current slot, such as one emptied by Delete.
                If column IsNot Nothing AndAlso Not column.IsReadOnly AndAlso _currentStorageIndex <> -1 Then
                    ' Notifications are wanted only for rows that are in a table and for columns
                    ' the container service indexer accepts; detached rows are filled quietly.
                    Dim raisePropertyChanged =
                            _rowState <> DataRowState.Detached AndAlso
                            CType(Me, ModelRowContainerBase.ModelRowContainerBaseService)(column)
                    ' Before the first change of an Unchanged row its current data is duplicated
                    ' into an encoded original slot, so RejectChanges and the Original version
                    ' still return the pre-edit values.
                    If _rowState = DataRowState.Unchanged AndAlso _originalStorageIndex = -1 Then _
                        _originalStorageIndex = (Not Table.DuplicateStorage(_currentStorageIndex)) - 1

                    If raisePropertyChanged Then
                        Dim oldValue = column._columnStorage.GetValueAsObject(_currentStorageIndex)
                        ' The event fires only when the storage accepts the value,
                        ' TrySetValueAsObject returning True, and Lib04Functions.Equals sees a
                        ' difference from the value read beforehand.
                        If _
                            column._columnStorage.TrySetValueAsObject(_currentStorageIndex, value) AndAlso
                            Not Lib04Functions.Equals(oldValue, value) Then _
                            OnPropertyChanged(
                                New _
                                    ComponentModel.Generic.PropertyChangedEventArgs(Of Object)(column, oldValue, value))
                    Else
                        column._columnStorage.TrySetValueAsObject(_currentStorageIndex, value)
                    End If

                    ' The state moves from Unchanged to Modified even when the storage rejected
                    ' the value or it was equal; Added, Modified and Detached rows keep their
                    ' state.
                    If _rowState = DataRowState.Unchanged Then _
                        SetRowState(DataRowState.Modified)
                End If
            End Set
        End Property

        ''' <summary>
        ''' gets or sets the multi-value member data in the specified multi-value column
        ''' </summary>
        ''' <param name="column">The multi-value model column for which to return value data.</param>
        ''' <param name="mulId">The index of the multi-value member for which to return value data.</param>
        ''' <returns>The data stored inside multi-value member.</returns>
        Default Public Overrides Property Item(
                                      column As ModelColumn,
                                      mulId As String) _
            As Object
            Get
                ' Same reading rules as the single-value indexer; expressions ignore mulId and
                ' return their cached value.
                If column Is Nothing Then Throw New ArgumentNullException(NameOf(column))

                If TypeOf column Is ModelExpression Then
                    Dim value As Object = Nothing
                    With column._columnStorage
                        If Not .TryGetValueAsObject(_containerRowIndex, value) Then
                            value = CType(column, IModelExpression).EvaluateAsObject(Me, False)
                            .SetValueAsObject(_containerRowIndex, value)
                        End If
                    End With
                    Return value

                    '  if the row is NOT deleted (or the row is deleted but also holds current data),
                    '  return the current value
                ElseIf _currentStorageIndex <> -1 Then
                    Return column._columnStorage.GetValueAsObject(_currentStorageIndex, mulId)

                    '  else, try to return the original value
                ElseIf _originalStorageIndex <> -1 Then
                    Return column._columnStorage.GetValueAsObject(_originalStorageIndex, mulId)
                Else
                    '  no storage index available - only the default value
                    Return column.DefaultValue
                End If
            End Get
            Set(value As Object)
                ' Same write rules as the single-value setter, applied to the multi-value member
                ' named by mulId.
                If column IsNot Nothing AndAlso Not column.IsReadOnly AndAlso _currentStorageIndex <> -1 Then
                    Dim raisePropertyChanged =
                            _rowState <> DataRowState.Detached AndAlso
                            CType(Me, ModelRowContainerBase.ModelRowContainerBaseService)(column)
                    ' The original snapshot copies the whole current slot, all columns and
                    ' members, not only the member being written.
                    If _rowState = DataRowState.Unchanged AndAlso _originalStorageIndex = -1 Then _
                        _originalStorageIndex = (Not Table.DuplicateStorage(_currentStorageIndex)) - 1

                    If raisePropertyChanged Then
                        Dim oldValue = column._columnStorage.GetValueAsObject(_currentStorageIndex, mulId)
                        If _
                            column._columnStorage.TrySetValueAsObject(_currentStorageIndex, mulId, value) AndAlso
                            Not Lib04Functions.Equals(oldValue, value) Then _
                            OnPropertyChanged(
                                New _
                                    ComponentModel.Generic.PropertyChangedEventArgs(Of Object)(column, oldValue, value))
                    Else
                        column._columnStorage.TrySetValueAsObject(_currentStorageIndex, mulId, value)
                    End If

                    ' As in the single-value setter, an Unchanged row becomes Modified whether or
                    ' not the value was accepted.
                    If _rowState = DataRowState.Unchanged Then _
                        SetRowState(DataRowState.Modified)
                End If
            End Set
        End Property

        ''' <summary>
        ''' Gets the data stored in the specified model column and version.
        ''' </summary>
        ''' <param name="column">The model column for which to return value data.</param>
        ''' <param name="rowVersion">One of the <see cref="DataRowVersion"/> values.</param>
        ''' <returns>The data of the indicated version.</returns>
        Default Public Overrides ReadOnly Property Item(column As ModelColumn, rowVersion As DataRowVersion) As Object
            Get
                ' The requested version is tried first and the other slot second; expression
                ' columns ignore the version and return their cached value.
                Dim storageIndex1 As Integer
                Dim storageIndex2 As Integer

                '  set the first and second version
                If rowVersion = DataRowVersion.Original Then
                    storageIndex1 = _originalStorageIndex
                    storageIndex2 = _currentStorageIndex
                Else
                    storageIndex1 = _currentStorageIndex
                    storageIndex2 = _originalStorageIndex
                End If

                If column Is Nothing Then Throw New ArgumentNullException(NameOf(column))
                If TypeOf column Is ModelExpression Then
                    Dim value As Object = Nothing
                    With column._columnStorage
                        If Not .TryGetValueAsObject(_containerRowIndex, value) Then
                            value = CType(column, IModelExpression).EvaluateAsObject(Me, False)
                            .SetValueAsObject(_containerRowIndex, value)
                        End If
                    End With
                    Return value

                    '  if the row is NOT deleted (or the row is deleted but also holds current data),
                    '  return the current value
                ElseIf storageIndex1 <> -1 Then
                    Return column._columnStorage.GetValueAsObject(storageIndex1)

                    '  else, try to return the original value
                ElseIf storageIndex2 <> -1 Then
                    Return column._columnStorage.GetValueAsObject(storageIndex2)
                Else
                    '  no storage index available - only the default value
                    Return column.DefaultValue
                End If
            End Get
        End Property

        ''' <summary>
        ''' Same version handling as the overload above, with mulId selecting the member.
        ''' </summary>
        Default Public Overrides ReadOnly Property Item(column As ModelColumn, mulId As String, rowVersion As DataRowVersion) _
            As Object
            Get
                Dim storageIndex1 As Integer
                Dim storageIndex2 As Integer

                '  set the first and second version
                If rowVersion = DataRowVersion.Original Then
                    storageIndex1 = _originalStorageIndex
                    storageIndex2 = _currentStorageIndex
                Else
                    storageIndex1 = _currentStorageIndex
                    storageIndex2 = _originalStorageIndex
                End If

                If column Is Nothing Then Throw New ArgumentNullException(NameOf(column))
                If TypeOf column Is ModelExpression Then
                    Dim value As Object = Nothing
                    With column._columnStorage
                        If Not .TryGetValueAsObject(_containerRowIndex, value) Then
                            value = CType(column, IModelExpression).EvaluateAsObject(Me, False)
                            .SetValueAsObject(_containerRowIndex, value)
                        End If
                    End With
                    Return value

                    '  if the row is NOT deleted (or the row is deleted but also holds current data),
                    '  return the current value
                ElseIf storageIndex1 <> -1 Then
                    Return column._columnStorage.GetValueAsObject(storageIndex1, mulId)

                    '  else, try to return the original value
                ElseIf storageIndex2 <> -1 Then
                    Return column._columnStorage.GetValueAsObject(storageIndex2, mulId)
                Else
                    '  no storage index available - only the default value
                    Return column.DefaultValue
                End If
            End Get
        End Property

        ''' <summary>
        ''' Gets (or sets) all of the values of this row.
        ''' </summary>
        ''' <value>The values of this row.</value>
        ''' <returns>An array of values.</returns>
        Public Overrides Property ItemArray As Object()
            Get
                ' The array has one entry per container column. A row in the Deleted state reads
                ' every column from its original slot, any other row from its current slot.
                Dim columns = _container.Columns
                Dim j = columns.Count - 1
                Dim values(j) As Object
                Dim i As Integer

                '  a deleted row is read from the original storage, any other row from the current storage
                If _rowState = DataRowState.Deleted Then
                    ' Columns are read two per iteration while i is below j, the last index; the
                    ' last column is read separately when j is even, meaning the count is odd.
                    ' Example: 5 columns give j = 4, pairs (0,1) and (2,3), then index 4; 4
                    ' columns give j = 3 and the pairs cover all. With 0 columns j = -1, the array
                    ' is empty and nothing is read.
                    While i < j
                        values(i) = columns(i)._columnStorage.GetValueAsObject(_originalStorageIndex)
                        i = i + 1
                        values(i) = columns(i)._columnStorage.GetValueAsObject(_originalStorageIndex)
                        i = i + 1
                    End While
                    If (j And 1) = 0 Then _
                        values(j) = columns(j)._columnStorage.GetValueAsObject(_originalStorageIndex)
                Else
                    While i < j
                        values(i) = columns(i)._columnStorage.GetValueAsObject(_currentStorageIndex)
                        i = i + 1
                        values(i) = columns(i)._columnStorage.GetValueAsObject(_currentStorageIndex)
                        i = i + 1
                    End While
                    If (j And 1) = 0 Then _
                        values(j) = columns(j)._columnStorage.GetValueAsObject(_currentStorageIndex)
                End If

                Return values
            End Get
            Set(value As Object())

                ' A null array changes nothing. Only the first min(column count, array length)
                ' columns are written; extra values are ignored and columns without a value keep
                ' theirs.
                If value Is Nothing Then Exit Property

                With _container._columns
                    Dim columnCount = .Count
                    Dim valueCount = value.Length
                    If valueCount < columnCount Then _
                        columnCount = valueCount

                    ' Every exception inside is swallowed, so a failure partway keeps the columns
                    ' already written and skips the change to Modified.
                    Try
                        ' Rows without a current slot, such as one emptied by Delete, are left
                        ' untouched.
                        If _currentStorageIndex <> -1 Then
                            ' Same original snapshot as the single-column setters, taken once
                            ' before any column changes.
                            If _rowState = DataRowState.Unchanged AndAlso _originalStorageIndex = -1 Then _
                                _originalStorageIndex = (Not Table.DuplicateStorage(_currentStorageIndex)) - 1

                            Dim i As Integer
                            Dim column As ModelColumn

                            ' Detached rows are written pairwise without notifications and without
                            ' any state change, skipping read-only columns; the tail handles an
                            ' odd count. Example: 3 columns write (0,1) in the loop, then index 2
                            ' because 3 And 1 = 1; 1 column skips the loop and writes index 0.
                            If _rowState = DataRowState.Detached Then
                                While i < columnCount - 1
                                    column = .ColumnBuffer(i)
                                    If Not column.IsReadOnly Then
                                        column._columnStorage.SetValueAsObject(_currentStorageIndex, value(i))
                                    End If

                                    column = .ColumnBuffer(i + 1)
                                    If Not column.IsReadOnly Then
                                        column._columnStorage.SetValueAsObject(_currentStorageIndex, value(i + 1))
                                    End If

                                    i += 2
                                End While
                                If (columnCount And 1) = 1 Then
                                    column = .ColumnBuffer(columnCount - 1)
                                    If Not column.IsReadOnly Then
                                        column._columnStorage.SetValueAsObject(_currentStorageIndex, value(columnCount - 1))
                                    End If
                                End If
                                Return
                            End If

                            Dim oldValue As Object

                            ' Rows in a table use the same pairwise walk but read each old value
                            ' and raise PropertyChanged for a changed column when the container
                            ' service indexer accepts it; read-only columns are skipped.
                            While i < columnCount - 1
                                column = .ColumnBuffer(i)
                                If Not column.IsReadOnly Then
                                    If CType(Me, ModelRowContainerBase.ModelRowContainerBaseService)(column) Then
                                        oldValue = column._columnStorage.GetValueAsObject(_currentStorageIndex)
                                        column._columnStorage.SetValueAsObject(_currentStorageIndex, value(i))
                                        If Not Lib04Functions.Equals(oldValue, value(i)) Then _
                                            OnPropertyChanged(New ComponentModel.Generic.PropertyChangedEventArgs(Of Object)(column, oldValue, value(i)))
                                    Else
                                        column._columnStorage.SetValueAsObject(_currentStorageIndex, value(i))
                                    End If
                                End If

                                column = .ColumnBuffer(i + 1)
                                If Not column.IsReadOnly Then
                                    If CType(Me, ModelRowContainerBase.ModelRowContainerBaseService)(column) Then
                                        oldValue = column._columnStorage.GetValueAsObject(_currentStorageIndex)
                                        column._columnStorage.SetValueAsObject(_currentStorageIndex, value(i + 1))
                                        If Not Lib04Functions.Equals(oldValue, value(i + 1)) Then _
                                            OnPropertyChanged(New ComponentModel.Generic.PropertyChangedEventArgs(Of Object)(column, oldValue, value(i + 1)))
                                    Else
                                        column._columnStorage.SetValueAsObject(_currentStorageIndex, value(i + 1))
                                    End If
                                End If

                                i += 2
                            End While
                            If (columnCount And 1) = 1 Then
                                column = .ColumnBuffer(columnCount - 1)
                                If Not column.IsReadOnly Then
                                    If CType(Me, ModelRowContainerBase.ModelRowContainerBaseService)(column) Then
                                        oldValue = column._columnStorage.GetValueAsObject(_currentStorageIndex)
                                        column._columnStorage.SetValueAsObject(_currentStorageIndex,
                                                                               value(columnCount - 1))
                                        If Not Lib04Functions.Equals(oldValue, value(columnCount - 1)) Then _
                                            OnPropertyChanged(New ComponentModel.Generic.PropertyChangedEventArgs(Of Object)(column, oldValue, value(columnCount - 1)))
                                    Else
                                        column._columnStorage.SetValueAsObject(_currentStorageIndex,
                                                                               value(columnCount - 1))
                                    End If
                                End If
                            End If

                            ' The state change happens once, after all columns, and only from
                            ' Unchanged.
                            If _rowState = DataRowState.Unchanged Then _
                                SetRowState(DataRowState.Modified)

                        End If

                    Catch
                    End Try
                End With
            End Set
        End Property

        Friend Sub Load(
                       values As Object(),
                       oldValues As Object(),
                       rowState As DataRowState,
                       rowErrorText As String,
                       columnErrors As Dictionary(Of String, String))
            ' Load refuses deleted and disposed rows. When values is Nothing nothing happens at
            ' all, not even the error texts.
            If _rowState = DataRowState.Deleted OrElse _isDisposed Then _
                Throw New InvalidOperationException(
                    "Load(Object(), Object()) MUST NOT be used for deleted or disposed instance.")

            'begin of input data load
            If values IsNot Nothing Then
                Dim valueCount = values.Length
                Dim columns = _container._columns.ColumnBuffer
                Dim isDetached = _rowState = DataRowState.Detached
                Dim oldValue As Object

                ' Every container column is written: positions beyond the values array get the
                ' column default, so a short array resets the remaining columns. Data goes through
                ' StreamIn and StreamOut, the storages' streamed form, and read-only columns are
                ' written too.
                For columnIndex As Integer = 0 To _container._columns.Count - 1
                    Dim column = columns(columnIndex)
                    Dim value As Object =
                            If(columnIndex < valueCount,
                               values(columnIndex),
                               column.DefaultValue)
                    ' For a row in a table the service indexer decides per column whether the old
                    ' streamed value is compared and PropertyChanged raised.
                    If _rowState <> DataRowState.Detached AndAlso CType(Me, ModelRowContainerBase.ModelRowContainerBaseService)(column) Then
                        oldValue = column._columnStorage.StreamOut(_currentStorageIndex)
                        column._columnStorage.StreamIn(_currentStorageIndex, value)
                        If Not Lib04Functions.Equals(oldValue, value) Then
                            OnPropertyChanged(
                                New _
                                    ComponentModel.Generic.PropertyChangedEventArgs(Of Object)(column, oldValue, value))
                        End If
                    Else
                        column._columnStorage.StreamIn(_currentStorageIndex, value)
                    End If
                Next
                'end of input data load

                'begin of oldValues
                If oldValues IsNot Nothing Then
                    ' Old values need an original slot; it starts as a copy of the freshly loaded
                    ' current data, so columns beyond the oldValues array end up with their
                    ' current values as original.
                    If _originalStorageIndex = -1 Then _
                        _originalStorageIndex = (Not Table.DuplicateStorage(_currentStorageIndex)) - 1

                    For columnIndex As Integer = 0 To oldValues.Length - 1
                        columns(columnIndex)._columnStorage.StreamIn(_originalStorageIndex, oldValues(columnIndex))
                    Next
                ElseIf _originalStorageIndex <> -1 Then
                    ' Without old values any previous original version is dropped, leaving the row
                    ' with current data only.
                    CleanUpStorage(_originalStorageIndex)
                End If
                'end of oldValues

                'set row error
                RowError = rowErrorText

                'set column error if needed
                If columnErrors IsNot Nothing Then
                    For Each item As KeyValuePair(Of String, String) In columnErrors
                        ColumnError(item.Key) = item.Value
                    Next
                End If

                ' A detached row gets the target state written directly before AddRow, so the
                ' table receives it already in that state. A negative AddRow result means it was
                ' not added: the row goes back to Detached and is disposed. A successful add ends
                ' with Preserve.
                If isDetached Then
                    _rowState = rowState
                    If CType(_container, ModelTable).AddRow(Me, False) < 0 Then
                        _rowState = DataRowState.Detached
                        Dispose()
                        Return
                    End If
                    Preserve()
                    Return
                End If
                ' A row already in a table changes state through SetRowState instead.
                SetRowState(rowState)
            End If
        End Sub

        Friend Overloads Sub LoadDataRow(
                              source As DataRow,
                              columnMapping As DataColumn())
            ' columnMapping is positional: entry i names the source DataColumn for destination
            ' column i, and a Nothing entry loads the destination default. Destination columns
            ' beyond the mapping's length keep their values.
            If _rowState = DataRowState.Deleted OrElse _isDisposed Then _
                Throw New InvalidOperationException(
                    "LoadDataRow(DataRow, DataColumn(), ModelColumn, ModelColumn) MUST NOT be used for deleted or disposed instance.")

            'begin of input data load
            If source IsNot Nothing AndAlso columnMapping IsNot Nothing Then

                Dim columns = _container._columns.ColumnBuffer
                Dim isDetached = _rowState = DataRowState.Detached

                For columnIndex As Integer = 0 To columnMapping.Length - 1

                    Dim sourceColumn = columnMapping(columnIndex)
                    Dim destinationColumn = columns(columnIndex)
                    ' CommonFunctions.NVL reads the source column in the Default version, with the
                    ' destination's default and property type passed along.
                    Dim value =
                            If(sourceColumn Is Nothing,
                               destinationColumn.DefaultValue,
                               CommonFunctions.NVL(source, sourceColumn, destinationColumn.DefaultValue, destinationColumn.PropertyType, DataRowVersion.Default))

                    ' Same notification rule as Load; afterwards each mapped column also takes
                    ' over the source column's error text.
                    If _rowState <> DataRowState.Detached AndAlso CType(Me, ModelRowContainerBase.ModelRowContainerBaseService)(destinationColumn) Then
                        Dim oldValue =
                                destinationColumn._columnStorage.StreamOut(_currentStorageIndex)
                        destinationColumn._columnStorage.StreamIn(_currentStorageIndex, value)
                        If Not Lib04Functions.Equals(oldValue, value) Then _
                            OnPropertyChanged(
                                New _
                                    ComponentModel.Generic.PropertyChangedEventArgs(Of Object)(destinationColumn,
                                                                                               oldValue, value))
                    Else
                        destinationColumn._columnStorage.StreamIn(_currentStorageIndex, value)
                    End If

                    'error set for the column
                    If sourceColumn IsNot Nothing Then _
                        ColumnError(destinationColumn) = source.GetColumnError(sourceColumn)
                Next
                'end of input data load

                If source.RowState = DataRowState.Modified Then

                    ' A Modified source brings its Original version: an original slot is created
                    ' from the current data if missing, then each mapped column is overwritten
                    ' with the source's Original value; unmapped columns keep the copied current
                    ' value. For any other source state the original slot is dropped.
                    If _originalStorageIndex = -1 Then _
                        _originalStorageIndex = (Not Table.DuplicateStorage(_currentStorageIndex)) - 1

                    For columnIndex As Integer = 0 To columnMapping.Length - 1
                        Dim sourceColumn = columnMapping(columnIndex)
                        Dim destinationColumn = columns(columnIndex)
                        If sourceColumn IsNot Nothing Then _
                            destinationColumn._columnStorage.StreamIn(_originalStorageIndex,
                                                                      CommonFunctions.NVL(source,
                                                                          sourceColumn,
                                                                          destinationColumn.DefaultValue,
                                                                          destinationColumn.PropertyType,
                                                                          DataRowVersion.Original))
                    Next
                ElseIf _originalStorageIndex <> -1 Then
                    CleanUpStorage(_originalStorageIndex)
                End If

                'set row error
                RowError = source.RowError

                ' As in Load, a detached row is added already in the source's state and disposed
                ' if AddRow refuses it. OnDataLoaded runs afterwards in every outcome of this
                ' branch, including after a refused row was disposed.
                If isDetached Then
                    _rowState = source.RowState
                    If CType(_container, ModelTable).AddRow(Me, False) < 0 Then
                        _rowState = DataRowState.Detached
                        Dispose()
                    Else
                        Preserve()
                    End If
                Else
                    SetRowState(source.RowState)
                End If

                'notify derived class that the data load has finished
                OnDataLoaded(source)
            End If
        End Sub

        Friend Overloads Sub LoadDataRow(
                              source As DataSource.JSONProvider.Row,
                              columnMapping As DataSource.JSONProvider.Column())
            ' Same algorithm for rows of the JSON provider; NVL gets no property type here, a
            ' refused row returns straight after disposal, and no OnDataLoaded call follows.
            If _rowState = DataRowState.Deleted OrElse _isDisposed Then _
                Throw New InvalidOperationException(
                    "LoadDataRow(DataRow, DataColumn(), ModelColumn, ModelColumn) MUST NOT be used for deleted or disposed instance.")

            'begin of input data load
            If source IsNot Nothing AndAlso columnMapping IsNot Nothing Then

                Dim columns = _container._columns.ColumnBuffer
                Dim isDetached = _rowState = DataRowState.Detached

                For columnIndex As Integer = 0 To columnMapping.Length - 1

                    Dim sourceColumn = columnMapping(columnIndex)
                    Dim destinationColumn = columns(columnIndex)
                    Dim value =
                            If(sourceColumn Is Nothing,
                               destinationColumn.DefaultValue,
                               CommonFunctions.NVL(source, sourceColumn, destinationColumn.DefaultValue, DataRowVersion.Default))

                    If _rowState <> DataRowState.Detached AndAlso CType(Me, ModelRowContainerBase.ModelRowContainerBaseService)(destinationColumn) Then
                        Dim oldValue =
                                destinationColumn._columnStorage.StreamOut(_currentStorageIndex)
                        destinationColumn._columnStorage.StreamIn(_currentStorageIndex, value)
                        If Not Lib04Functions.Equals(oldValue, value) Then _
                            OnPropertyChanged(
                                New _
                                    ComponentModel.Generic.PropertyChangedEventArgs(Of Object)(destinationColumn,
                                                                                               oldValue, value))
                    Else
                        destinationColumn._columnStorage.StreamIn(_currentStorageIndex, value)
                    End If

                    'error set for the column
                    If sourceColumn IsNot Nothing Then _
                        ColumnError(destinationColumn) = source.GetColumnError(sourceColumn)
                Next
                'end of input data load

                If source.RowState = DataRowState.Modified Then

                    If _originalStorageIndex = -1 Then _
                        _originalStorageIndex = (Not Table.DuplicateStorage(_currentStorageIndex)) - 1

                    For columnIndex As Integer = 0 To columnMapping.Length - 1
                        Dim sourceColumn = columnMapping(columnIndex)
                        Dim destinationColumn = columns(columnIndex)
                        If sourceColumn IsNot Nothing Then _
                            destinationColumn._columnStorage.StreamIn(_originalStorageIndex,
                                                                      CommonFunctions.NVL(source,
                                                                          sourceColumn,
                                                                          destinationColumn.DefaultValue,
                                                                          DataRowVersion.Original))
                    Next
                ElseIf _originalStorageIndex <> -1 Then
                    CleanUpStorage(_originalStorageIndex)
                End If

                'set row error
                RowError = source.RowError

                If isDetached Then
                    _rowState = source.RowState
                    If CType(_container, ModelTable).AddRow(Me, False) < 0 Then
                        _rowState = DataRowState.Detached
                        Dispose()
                        Return
                    End If
                    Preserve()
                    Return
                End If
                SetRowState(source.RowState)
            End If
        End Sub

        ''' <summary>
        ''' Sets the data stored in (or retrieves the data stored in) the model column specified.
        ''' </summary>
        ''' <typeparam name="TProperty">The managed type of the specified column.</typeparam>
        ''' <param name="column">The model column of which to retrieve (or into which to store) value data.</param>
        ''' <param name="value">The value to store (or retrieve) in the specified column.</param>
        Public Overrides Sub [Set](Of TProperty)(column As Generic.ModelColumn(Of TProperty), value As TProperty)
            ' Same guards as the Item setter: null or read-only columns and rows without a current
            ' slot are ignored. The notification flag is computed here and handed to SetCore.
            If column IsNot Nothing AndAlso Not column.IsReadOnly AndAlso _currentStorageIndex <> -1 Then _
                SetCore(Of TProperty)(column, value, _rowState <> DataRowState.Detached AndAlso CType(Me, ModelRowContainerBase.ModelRowContainerBaseService)(column))
        End Sub

        ''' <summary>
        ''' Sets the data stored in (or retrieves the data stored in) the model column as well as in the
        ''' specified multi-value member.
        ''' </summary>
        ''' <typeparam name="TProperty">The managed type of the specified column.</typeparam>
        ''' <param name="column">The model column of which to retrieve (or into which to store) value data.</param>
        ''' <param name="mulId">The index of the multi-value member for which to return value data.</param>
        ''' <param name="value">The value to store (or retrieve) in the specified column and multi-value member.</param>
        Public Overrides Sub [Set](
                                  Of TProperty)(
                                               column As Generic.ModelColumn(Of TProperty),
                                               mulId As String,
                                               value As TProperty)
            ' Same guards and flag as the single-value Set, for the member named by mulId.
            If column IsNot Nothing AndAlso Not column.IsReadOnly AndAlso _currentStorageIndex <> -1 Then _
                SetCore(Of TProperty)(column, mulId, value, _rowState <> DataRowState.Detached AndAlso CType(Me, ModelRowContainerBase.ModelRowContainerBaseService)(column))
        End Sub

        ''' <summary>
        ''' Sets the data stored in (or retrieves the data stored in) the model expression.
        ''' </summary>
        ''' <typeparam name="TProperty">The managed type of the specified column.</typeparam>
        ''' <param name="expression">The model expression of which to retrieve (or into which to store) value data.</param>
        ''' <param name="value">The value to store (or retrieve) in the specified model expression.</param>
        Friend Overloads Sub [Set](Of TProperty)(
                                      expression As Generic.ModelExpression(Of TProperty),
                                      value As TProperty)
            ' Updates the expression cache at the container index rather than a storage slot.
            With CType(expression._columnStorage, Storage(Of TProperty))
                Dim oldValue As TProperty
                Dim exists As Boolean = .TryGetValue(_containerRowIndex, oldValue)
                Dim isEqual As Boolean = expression.Equals(oldValue, value)
                ' The value is stored when nothing was cached or it differs under
                ' expression.Equals; the event fires only on a difference, so a first value equal
                ' to oldValue is stored without notification.
                If Not exists OrElse Not isEqual Then
                    .SetValue(_containerRowIndex, value)
                    If Not isEqual Then
                        OnPropertyChanged(
                            New ComponentModel.Generic.PropertyChangedEventArgs(Of TProperty)(expression, oldValue,
                                                                                              value))
                    End If
                End If
            End With

        End Sub

        ''' <summary>
        ''' Write path behind the setters: an Unchanged row's current data is first copied into an
        ''' encoded original slot, the current slot is written, PropertyChanged is raised only when
        ''' the storage accepted a different value, and an Unchanged row ends Modified. Callers have
        ''' already checked the column, its read-only flag and the current slot.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Private Sub SetCore(column As ModelColumn, value As Object, raisePropertyChanged As Boolean)

            If _rowState = DataRowState.Unchanged AndAlso _originalStorageIndex = -1 Then
                _originalStorageIndex = (Not Table.DuplicateStorage(_currentStorageIndex)) - 1
            End If

            If raisePropertyChanged Then
                Dim oldValue = column._columnStorage.GetValueAsObject(_currentStorageIndex)
                If _
                    column._columnStorage.TrySetValueAsObject(_currentStorageIndex, value) AndAlso
                    Not Lib04Functions.Equals(oldValue, value) Then
                    OnPropertyChanged(
                        New _
                            ComponentModel.Generic.PropertyChangedEventArgs(Of Object)(column, oldValue, value))
                End If
            Else
                column._columnStorage.TrySetValueAsObject(_currentStorageIndex, value)
            End If

            If _rowState = DataRowState.Unchanged Then
                SetRowState(DataRowState.Modified)
            End If
        End Sub

        ''' <summary>
        ''' Same sequence as the single-value SetCore, for the member named by mulId.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Private Sub SetCore(column As ModelColumn, mulId As String, value As Object, raisePropertyChanged As Boolean)

            If _rowState = DataRowState.Unchanged AndAlso _originalStorageIndex = -1 Then _
                _originalStorageIndex = (Not Table.DuplicateStorage(_currentStorageIndex)) - 1

            If raisePropertyChanged Then
                Dim oldValue = column._columnStorage.GetValueAsObject(_currentStorageIndex, mulId)
                If _
                    column._columnStorage.TrySetValueAsObject(_currentStorageIndex, mulId, value) AndAlso
                    Not Lib04Functions.Equals(oldValue, value) Then
                    OnPropertyChanged(
                        New _
                            ComponentModel.Generic.PropertyChangedEventArgs(Of Object)(column, oldValue, value))
                End If
            Else
                column._columnStorage.TrySetValueAsObject(_currentStorageIndex, mulId, value)
            End If

            If _rowState = DataRowState.Unchanged Then _
                SetRowState(DataRowState.Modified)
        End Sub

        ''' <summary>
        ''' Typed variant: values go through Storage(Of TProperty), change detection uses
        ''' ModelColumn(Of TProperty).Equals, and the event carries typed old and new values.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Private Sub SetCore(Of TProperty)(
                                         column As Generic.ModelColumn(Of TProperty),
                                         value As TProperty,
                                         raisePropertyChanged As Boolean)

            If _rowState = DataRowState.Unchanged AndAlso _originalStorageIndex = -1 Then _
                _originalStorageIndex = (Not Table.DuplicateStorage(_currentStorageIndex)) - 1

            With CType(column._columnStorage, Storage(Of TProperty))
                If raisePropertyChanged Then
                    Dim oldValue = .GetValue(_currentStorageIndex)
                    If .TrySetValue(_currentStorageIndex, value) AndAlso
                       Not Generic.ModelColumn(Of TProperty).Equals(value, oldValue) Then
                        OnPropertyChanged(
                            New _
                                ComponentModel.Generic.PropertyChangedEventArgs(Of TProperty)(column,
                                                                                              oldValue, value))
                    End If
                Else
                    .TrySetValue(_currentStorageIndex, value)
                End If
            End With

            If _rowState = DataRowState.Unchanged Then _
                SetRowState(DataRowState.Modified)
        End Sub

        ''' <summary>
        ''' Typed variant for a multi-value member, with the same sequence and equality rule as the
        ''' typed single-value SetCore.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Private Sub SetCore(Of TProperty)(
                                         column As Generic.ModelColumn(Of TProperty),
                                         mulId As String,
                                         value As TProperty,
                                         raisePropertyChanged As Boolean)

            If _rowState = DataRowState.Unchanged AndAlso _originalStorageIndex = -1 Then _
                _originalStorageIndex = (Not Table.DuplicateStorage(_currentStorageIndex)) - 1

            With CType(column._columnStorage, Storage(Of TProperty))
                If raisePropertyChanged Then
                    Dim oldValue = .GetValue(_currentStorageIndex, mulId)
                    If .TrySetValue(_currentStorageIndex, mulId, value) AndAlso
                       Not Generic.ModelColumn(Of TProperty).Equals(value, oldValue) Then
                        OnPropertyChanged(
                            New _
                                ComponentModel.Generic.PropertyChangedEventArgs(Of TProperty)(column,
                                                                                              oldValue, value))
                    End If
                Else
                    .TrySetValue(_currentStorageIndex, mulId, value)
                End If
            End With

            If _rowState = DataRowState.Unchanged Then SetRowState(DataRowState.Modified)
        End Sub

        ''' <summary>
        ''' Writes a streamed value into the current slot only when it differs from the slot's
        ''' streamed content under Lib04Functions.Equals; an equal value leaves the row and its
        ''' state untouched. A change always raises PropertyChanged, without the container service
        ''' check the setters make, and turns an Unchanged row into Modified.
        ''' </summary>
        Friend Overrides Sub StreamIn(column As ModelColumn, value As Object)
            Dim oldValue = column._columnStorage.StreamOut(_currentStorageIndex)

            If Not Lib04Functions.Equals(oldValue, value) Then
                column._columnStorage.StreamIn(_currentStorageIndex, value)
                OnPropertyChanged(New ComponentModel.Generic.PropertyChangedEventArgs(Of Object)(column, oldValue, value))

                If _rowState = DataRowState.Unchanged Then
                    SetRowState(DataRowState.Modified)
                End If
            End If
        End Sub

        ''' <summary>
        ''' Gets the data stored in the column specified.
        ''' </summary>
        ''' <param name="column">The model column for which to return value data.</param>
        ''' <returns>The data of the indicated version.</returns>
        Friend Overrides Function StreamOut(column As ModelColumn) As Object
            ' Same slot order as the Item getter but returns the storages' streamed form;
            ' expressions still return their cached evaluated value.
            If column Is Nothing Then Throw New ArgumentNullException(NameOf(column))
            If TypeOf column Is ModelExpression Then
                Dim value As Object = Nothing
                With column._columnStorage
                    If Not .TryGetValueAsObject(_containerRowIndex, value) Then
                        value = CType(column, IModelExpression).EvaluateAsObject(Me, False)
                        .SetValueAsObject(_containerRowIndex, value)
                    End If
                End With
                Return value

                '  if the row is NOT deleted (or the row is deleted but also holds current data),
                '  return the current value
            ElseIf _currentStorageIndex <> -1 Then
                Return column._columnStorage.StreamOut(_currentStorageIndex)

                '  else, try to return the original value
            ElseIf _originalStorageIndex <> -1 Then
                Return column._columnStorage.StreamOut(_originalStorageIndex)
            End If

            '  no storage index available - only the default value
            Return column.DefaultValue
        End Function

        ''' <summary>
        ''' Gets the data stored in the column and version specified.
        ''' </summary>
        ''' <param name="column">The model column for which to return value data.</param>
        ''' <param name="rowVersion">One of the <see cref="DataRowVersion"/> values.</param>
        ''' <returns>The data of the indicated version.</returns>
        Friend Overrides Function StreamOut(column As ModelColumn, rowVersion As DataRowVersion) As Object
            ' Version-aware streamed read: the requested version first, the other slot second,
            ' then the column default; expressions ignore the version.
            Dim storageIndex1 As Integer
            Dim storageIndex2 As Integer

            '  set the first and second version
            If rowVersion = DataRowVersion.Original Then
                storageIndex1 = _originalStorageIndex
                storageIndex2 = _currentStorageIndex
            Else
                storageIndex1 = _currentStorageIndex
                storageIndex2 = _originalStorageIndex
            End If

            If column Is Nothing Then Throw New ArgumentNullException(NameOf(column))
            If TypeOf column Is ModelExpression Then
                Dim value As Object = Nothing
                With column._columnStorage
                    If Not .TryGetValueAsObject(_containerRowIndex, value) Then
                        value = CType(column, IModelExpression).EvaluateAsObject(Me, False)
                        .SetValueAsObject(_containerRowIndex, value)
                    End If
                End With
                Return value

                '  if the row is NOT deleted (or the row is deleted but also holds current data),
                '  return the current value
            ElseIf storageIndex1 <> -1 Then
                Return column._columnStorage.StreamOut(storageIndex1)

                '  else, try to return the original value
            ElseIf storageIndex2 <> -1 Then
                Return column._columnStorage.StreamOut(storageIndex2)
            End If

            '  no storage index available - only the default value
            Return column.DefaultValue
        End Function

        Public Overrides Sub UpdateItemOptimisticLock(
                                                     column As ModelColumn,
                                                     value As Object,
                                                     version As DataRowVersion)
            ' Writes one value into the current and/or original version. The current slot is
            ' updated like the Item setter when it exists and version contains the Current flag;
            ' DataRowVersion values are Original 256, Current 512, Proposed 1024 and Default 1536,
            ' so Current and Default qualify (1536 And 512 = 512) while Original does not (256 And
            ' 512 = 0). The read-only flag is not consulted here.
            If column Is Nothing Then Exit Sub

            If _currentStorageIndex <> -1 AndAlso (version And DataRowVersion.Current) = DataRowVersion.Current Then
                Dim raisePropertyChanged =
                        _rowState <> DataRowState.Detached AndAlso
                        CType(Me, ModelRowContainerBase.ModelRowContainerBaseService)(column)
                If _rowState = DataRowState.Unchanged AndAlso _originalStorageIndex = -1 Then _
                    _originalStorageIndex = (Not Table.DuplicateStorage(_currentStorageIndex)) - 1

                If raisePropertyChanged Then
                    Dim oldValue = column._columnStorage.GetValueAsObject(_currentStorageIndex)
                    If _
                        column._columnStorage.TrySetValueAsObject(_currentStorageIndex, value) AndAlso
                        Not Lib04Functions.Equals(oldValue, value) Then
                        OnPropertyChanged(
                            New _
                                ComponentModel.Generic.PropertyChangedEventArgs(Of Object)(column, oldValue, value))
                    End If
                Else
                    column._columnStorage.TrySetValueAsObject(_currentStorageIndex, value)
                End If

                If _rowState = DataRowState.Unchanged Then
                    SetRowState(DataRowState.Modified)
                End If
            End If

            ' Whatever the version, an existing original slot receives the value too, so both
            ' versions agree for this column. Example: an Unchanged row updated with Default first
            ' gets an original copy of the old data, then both slots hold the new value while the
            ' state is Modified.
            If _originalStorageIndex <> -1 Then _
                column._columnStorage.SetValueAsObject(_originalStorageIndex, value)
        End Sub

        Public Overrides Sub UpdateItemOptimisticLock(
                                                               column As ModelColumn,
                                                               value As Object,
                                                               mulId As String,
                                                               version As DataRowVersion)
            ' Same two-step update as the overload above, applied to the member named by mulId in
            ' both slots.
            If column Is Nothing Then Exit Sub

            If _currentStorageIndex <> -1 AndAlso (version And DataRowVersion.Current) = DataRowVersion.Current Then
                Dim raisePropertyChanged =
                        _rowState <> DataRowState.Detached AndAlso
                        CType(Me, ModelRowContainerBase.ModelRowContainerBaseService)(column)
                If _rowState = DataRowState.Unchanged AndAlso _originalStorageIndex = -1 Then _
                    _originalStorageIndex = (Not Table.DuplicateStorage(_currentStorageIndex)) - 1

                If raisePropertyChanged Then
                    Dim oldValue = column._columnStorage.GetValueAsObject(_currentStorageIndex, mulId)
                    If _
                        column._columnStorage.TrySetValueAsObject(_currentStorageIndex, mulId, value) AndAlso
                        Not Lib04Functions.Equals(oldValue, value) Then
                        OnPropertyChanged(
                            New _
                                ComponentModel.Generic.PropertyChangedEventArgs(Of Object)(column, oldValue, value))
                    End If
                Else
                    column._columnStorage.TrySetValueAsObject(_currentStorageIndex, mulId, value)
                End If

                If _rowState = DataRowState.Unchanged Then _
                    SetRowState(DataRowState.Modified)
            End If

            If _originalStorageIndex <> -1 Then _
                column._columnStorage.SetValueAsObject(_originalStorageIndex, mulId, value)
        End Sub

        ''' <summary>
        ''' Lazy storage for the <see cref="SelfRelationView"/> property.
        ''' </summary>
        Private _selfRelationView As ModelView

        ''' <summary>
        ''' Relation the cached self-relation view was built on; ResetSelfRelationView uses it to
        ''' detach the handler from its parent column.
        ''' </summary>
        Private _selfRelation As ModelRelation

        ''' <summary>
        ''' Gets the self-relation views of this row, one for each nested child table.
        ''' </summary>
        Public ReadOnly Property RootSelfRelationViews As _
            New RootSelfRelationViewCollection(Me)


        ''' <summary>
        ''' Caches one self-relation view per child table name for the owning row, built on demand
        ''' and disposed together.
        ''' </summary>
        Public Class RootSelfRelationViewCollection
            Implements System.IDisposable

            ''' <summary>
            ''' Keyed by the child table name exactly as passed; the dictionary also serves as the
            ''' lock for lookups and Dispose.
            ''' </summary>
            Private ReadOnly _views As New Dictionary(Of String, ModelView)
            Private ReadOnly _owner As ModelRow
            ''' <summary>
            ''' The owner's table is captured at construction and used in the nesting check of the
            ''' indexer.
            ''' </summary>
            Private ReadOnly _table As ModelTable

            Public Sub New(owner As ModelRow)
                _owner = owner
                _table = owner.Table
            End Sub

            ''' <summary>
            ''' The views are taken out and the cache cleared under the lock, then disposed outside
            ''' it; each Dispose exception is swallowed so every view is still disposed.
            ''' </summary>
            Public Sub Dispose() Implements System.IDisposable.Dispose
                Dim views As ModelView()
                SyncLock _views
                    views = _views.Values.ToArray
                    _views.Clear()
                End SyncLock

                For Each item As ModelView In views
                    Try
                        item.Dispose()
                    Catch
                    End Try
                Next
            End Sub

            Default Public ReadOnly Property View(childTableName As String) As ModelView
                Get
                    ' An empty name returns Nothing. A view is built and cached only when the
                    ' named table exists among the owner's tables, has a preferred self relation
                    ' and is nested in the owner's table; otherwise Nothing is returned and not
                    ' cached, so the check repeats on the next call.
                    If String.IsNullOrEmpty(childTableName) Then Return Nothing
                    Dim result As ModelView
                    SyncLock _views
                        If _views.ContainsKey(childTableName) Then
                            result = _views(childTableName)
                        Else
                            Dim childTable = _owner.Table.Tables(childTableName)
                            Dim relation = childTable?.GetPreferredSelfRelation()
                            If relation IsNot Nothing AndAlso _table.Relations.NestedIn(childTable) Is _table Then
                                result = _owner.CreateSelfRelationView(relation)
                                _views.Add(childTableName, result)
                            End If
                        End If
                    End SyncLock
                    Return result
                End Get
            End Property
        End Class

        ''' <summary>
        ''' Gets a view of this row's hierarchy built on the preferred self relation of its table.
        ''' </summary>
        Public ReadOnly Property SelfRelationView As ModelView
            Get
                ' Built lazily from the table's preferred self relation; when the table has none,
                ' Nothing is returned and the lookup is retried on every access. After building, a
                ' handler on the relation's parent column resets the view whenever that column
                ' changes on this row, because the view is anchored on this row's value of that
                ' column.
                If _selfRelationView Is Nothing Then
                    _selfRelation = Me.Table.GetPreferredSelfRelation
                    If _selfRelation IsNot Nothing Then
                        _selfRelationView = CreateSelfRelationView(_selfRelation)
                        Me.AddHandler(AddressOf ResetSelfRelationView, New ModelColumn() {_selfRelation.ParentColumn})
                    End If
                End If
                Return _selfRelationView
            End Get
        End Property

        ''' <summary>
        ''' With ensureInstance False only the cached view is returned, Nothing if it was never
        ''' built, and no view is created.
        ''' </summary>
        Friend ReadOnly Property SelfRelationView(ensureInstance As Boolean) As ModelView
            Get
                Return If(ensureInstance, Me.SelfRelationView, _selfRelationView)
            End Get
        End Property

        Private Sub ResetSelfRelationView(sender As Object, e As System.ComponentModel.PropertyChangedEventArgs)
            ' The handler is removed and both fields cleared before the getter runs again, so a
            ' new view and a fresh handler are created for the relation as it is now. Deleted and
            ' detached rows get no new view until the next access and send no notifications;
            ' observers and PropertyChanged receive old and new views, observer exceptions are
            ' swallowed, and the old view is disposed last, after listeners have seen it.
            Dim oldView = _selfRelationView
            Me.RemoveHandler(AddressOf ResetSelfRelationView, New ModelColumn() {_selfRelation.ParentColumn})
            _selfRelation = Nothing
            _selfRelationView = Nothing
            If Me.State <> DataRowState.Deleted AndAlso Me.State <> DataRowState.Detached Then
                Dim eventArgs =
                        CommonFunctions.CreatePropertyChangedEventArgs(Of ModelView)(NameOf(SelfRelationView), oldView, Me.SelfRelationView)
                If _observers IsNot Nothing Then
                    For Each observer As ModelRow.IObserver In Me.GetObservers(Of ModelRow.IObserver)()
                        Try
                            observer.OnSelfRelationViewChanged(Me, eventArgs)
                        Catch
                        End Try
                    Next
                End If
                Me.OnPropertyChanged(eventArgs)
            End If
            oldView.Dispose()
        End Sub

#Region " BeginSetConstraints/EndSetConstraints "

        ''' <summary>
        ''' Begins the set constraints.
        ''' </summary>
        Friend Function BeginSetConstraints() As enumConstraints
            ' Takes this row's node out of the table's constraint trie, resets the index to -1 and
            ' returns the node's row-level value, or NONE when the row had no node;
            ' EndSetConstraints then announces the result.
            If _constraintsIndex <> -1 Then
                With CType(_container, ModelTable).Constraints
                    Dim rowConstraints = .Value(_constraintsIndex)
                    .RemoveAt(_constraintsIndex)
                    _constraintsIndex = -1
                    Return rowConstraints
                End With
            Else
                Return enumConstraints.NONE
            End If
        End Function

        ''' <summary>
        ''' Gets an effective set of constraints for a child table.
        ''' </summary>
        ''' <param name="childTableName">The name of the child table for which to get metadata.</param>
        ''' <returns>A bitwise combination of <see cref="enumConstraints"/> values.</returns>
        Public Overrides ReadOnly Property ChildRowConstraints(childTableName As String) As enumConstraints
            Get
                Dim value As enumConstraints
                ' TryGetValue signals a missing entry with -1, which like a missing row node
                ' yields NONE.
                If _constraintsIndex = -1 OrElse
                   CType(_container, ModelTable).Constraints.TryGetValue(_constraintsIndex, childTableName, value) = -1 _
                    Then
                    Return enumConstraints.NONE
                Else
                    Return value
                End If
            End Get
        End Property

        ''' <summary>
        ''' Gets an effective set of constraints for a column.
        ''' </summary>
        ''' <param name="column">The <see cref="ModelColumn"/> for which to get metadata.</param>
        ''' <returns>A bitwise combination of <see cref="enumConstraints"/> values.</returns>
        Public Overrides ReadOnly Property ColumnConstraints(column As ModelColumn) As enumConstraints
            Get
                ' Row-level bits apply to every column except the preferred-self-relation flag,
                ' which is masked out; a column-specific entry is OR-ed on top. Example: row value
                ' A Or CONSTRANT_PREFERRED_SELF_RELATION with column entry B gives A Or B.
                If _constraintsIndex = -1 Then Return enumConstraints.NONE

                With CType(_container, ModelTable).Constraints
                    Dim rowConstraints = .Value(_constraintsIndex) And (Not enumConstraints.CONSTRANT_PREFERRED_SELF_RELATION)
                    Dim columnConstraintsValue As enumConstraints
                    If column IsNot Nothing AndAlso
                       .TryGetValue(_constraintsIndex, column.Name, columnConstraintsValue) <> -1 Then
                        Return columnConstraintsValue Or rowConstraints
                    Else
                        Return rowConstraints
                    End If
                End With
            End Get
        End Property

        ''' <summary>
        ''' End the set constraints.
        ''' </summary>
        Friend Sub EndSetConstraints()
            ' Raised for ColumnConstraints as a whole, with no column named, so listeners reread
            ' the constraints of every column.
            Me.OnPropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(NameOf(ColumnConstraints)))
        End Sub

#End Region '"BeginSetConstraints/EndSetConstraints"

#Region " RowConstraints/SetRowConstraints "

        Public Overrides Property RowConstraints As PatConstants.enumConstraints
            Get
                ' Reads the row node's own value, or Nothing (zero) without a node; assigning
                ' routes through SetRowConstraints so observers, PropertyChanged and the parent
                ' propagation all happen.
                If _constraintsIndex <> -1 Then
                    Return CType(_container, ModelTable).Constraints.Value(_constraintsIndex)
                Else
                    Return Nothing
                End If
            End Get
            Set(value As PatConstants.enumConstraints)
                SetRowConstraints(Me.RowConstraints, value)
            End Set
        End Property

        Friend Overrides Sub SetConstraintsCore(
                                               childTableOrColumnName As String,
                                               value As enumConstraints)
            Dim constraintsTrie = CType(_container, ModelTable).Constraints
            ' Sets or clears one named entry under this row's node. The enum converts to Boolean,
            ' so any non-zero value creates the row node on demand, via IndexOf with the container
            ' index, and stores the entry.
            If value Then
                If _constraintsIndex = -1 Then _
                    _constraintsIndex = _
                        constraintsTrie.IndexOf(-1, String.Empty, _containerRowIndex)
                constraintsTrie(_constraintsIndex, childTableOrColumnName) = value
            Else
                ' Zero clears the entry; the row node is removed only when that entry existed, the
                ' node's own value is zero and it has no other children, so nodes that still carry
                ' data are kept.
                If _constraintsIndex <> -1 Then
                    If constraintsTrie.Remove(_constraintsIndex, childTableOrColumnName) Then
                        If constraintsTrie.Value(_constraintsIndex) = 0 Then
                            If Not constraintsTrie.HasChildren(_constraintsIndex) Then
                                constraintsTrie.RemoveAt(_constraintsIndex)
                                _constraintsIndex = -1
                            End If
                        End If
                    End If
                End If
            End If
        End Sub

        Friend Overrides Sub SetRowConstraints(oldValue As enumConstraints, newValue As enumConstraints)
            ' An unchanged value returns before any trie update or notification; this early return
            ' is also what ends the upward propagation below.
            If oldValue = newValue Then Return

            Dim constraintsTrie = CType(_container, ModelTable).Constraints
            Dim eventArgs =
                    New ObroFen.ComponentModel.PropertyChangedEventArgs(
                        Of enumConstraints)(NameOf(RowConstraints), oldValue, newValue)

            ' Non-zero values create the node if needed. Zero removes the node only when it has no
            ' child entries; otherwise only its own value is cleared, so column and child-table
            ' entries survive.
            If newValue Then
                If _constraintsIndex = -1 Then _
                    _constraintsIndex = constraintsTrie.IndexOf(-1, String.Empty, _containerRowIndex)
                constraintsTrie.Value(_constraintsIndex) = newValue
            ElseIf _constraintsIndex <> -1 Then
                If constraintsTrie.HasChildren(_constraintsIndex) Then
                    constraintsTrie.Value(_constraintsIndex) = Nothing
                Else
                    constraintsTrie.RemoveAt(_constraintsIndex)
                    _constraintsIndex = -1
                End If
            End If

            ' Observers are notified first, each exception swallowed, then PropertyChanged is
            ' raised with the old and new values.
            If _observers IsNot Nothing Then
                For Each observer As ModelRow.IObserver In Me.GetObservers(Of ModelRow.IObserver)()
                    Try
                        observer.OnRowConstraintsChanged(Me, eventArgs)
                    Catch
                    End Try
                Next
            End If

            Me.OnPropertyChanged(eventArgs)

            ' The parent row is then asked to merge the new value's HAS_NOT_MASTER_DATA bit, which
            ' may recurse further up.
            Me.ParentRow?.SetRowConstraintsBottomUp(newValue)
        End Sub

        Protected Sub SetRowConstraintsBottomUp(value As enumConstraints)
            ' Only CONSTRAINT_HAS_NOT_MASTER_DATA travels upward, and this path only ever adds it.
            ' If the child's value lacks the bit or the parent already has it, old and new are
            ' equal and SetRowConstraints returns at once, ending the chain; otherwise the parent
            ' updates, notifies and passes the bit on to its own parent.
            Dim oldValue = Me.RowConstraints
            Me.SetRowConstraints(oldValue, oldValue Or (value And enumConstraints.CONSTRAINT_HAS_NOT_MASTER_DATA))
        End Sub

#End Region

        ''' <summary>
        ''' Lazy storage for the <see cref="RowConstraints"/> property.
        ''' </summary>
        Private _constraintsIndex As Integer = -1

        ''' <summary>
        ''' Attempts to get all the constraint metadata for this row instance. Returns <c>True</c>
        ''' if this row contains any constraint metadata, <c>False</c> otherwise.
        ''' </summary>
        ''' <param name="rowConstraints">
        ''' Returns the constraints applied to this row instance.
        ''' </param>
        ''' <param name="childRowConstraints">
        ''' Returns the child rel constraints applied to this row instance.
        ''' </param>
        ''' <param name="columnConstraints">
        ''' Returns the column constraints applied to this row instance.
        ''' </param>
        ''' <returns>Returns <c>True</c> if this row contains any constraint metadata, <c>False</c> otherwise.</returns>
        Friend Function TryGetConstraints(
                                         ByRef rowConstraints As enumConstraints,
                                         ByRef childRowConstraints As Dictionary(Of String, enumConstraints),
                                         ByRef columnConstraints As Dictionary(Of String, enumConstraints)) _
            As Boolean
            ' Without a node only rowConstraints is reset; both dictionary arguments are left as
            ' the caller passed them.
            If _constraintsIndex = -1 Then
                rowConstraints = Nothing
                Return False
            End If

            Dim constraintsTrie = CType(_container, ModelTable).Constraints
            Dim columns = _container._columns

            ' Entries under the node are split by name: a name matching a container column is a
            ' column constraint, any other is taken as a child table name. Both dictionaries
            ' compare names case-insensitively.
            childRowConstraints = New Dictionary(Of String, enumConstraints)(StringComparer.OrdinalIgnoreCase)
            columnConstraints = New Dictionary(Of String, enumConstraints)(StringComparer.OrdinalIgnoreCase)

            rowConstraints = constraintsTrie.Value(_constraintsIndex)
            For Each item As KeyValuePair(Of String, enumConstraints) In constraintsTrie.GetItems(_constraintsIndex)
                If columns(item.Key) Is Nothing Then
                    childRowConstraints(item.Key) = item.Value
                Else
                    columnConstraints(item.Key) = item.Value
                End If
            Next
            Return True
        End Function

#Region " ColumnError/RowError "

        Public Overrides Property ColumnError(columnName As String) As String
            Get
                ' Column error texts live in the table's message trie under this row's node, one
                ' message per column name holding both an error text and a validation message;
                ' Nothing is returned when the node or the column entry is missing.
                If _messageIndex <> -1 Then
                    Dim messagesTrie = CType(_container, ModelTable).Messages, value As ModelTable.Message
                    If messagesTrie.TryGetValue(_messageIndex, columnName, value) <> -1 Then _
                        Return value.ErrorText
                End If
                Return Nothing
            End Get
            Set(value As String)
                Dim messagesTrie = CType(_container, ModelTable).Messages
                Dim row As New ModelTable.Message
                Dim rowIndex As Integer
                ' A non-empty text creates the row node and the column entry as needed, GetValue
                ' returning the entry's index. Clearing on a row or column without an entry exits,
                ' so clearing never creates anything.
                Dim validErrorValue = Not String.IsNullOrEmpty(value)
                If validErrorValue Then
                    If _messageIndex = -1 Then _
                        _messageIndex = _
                            messagesTrie.IndexOf(-1, String.Empty, _containerRowIndex)
                    rowIndex = _
                        messagesTrie.GetValue(_messageIndex, columnName, row)
                Else
                    If _messageIndex = -1 Then Exit Property
                    rowIndex = messagesTrie.TryGetValue(_messageIndex, columnName, row)
                    If rowIndex = -1 Then Exit Property
                End If

                ' VB string comparison treats Nothing and an empty string as equal, so replacing
                ' one with the other counts as no change.
                If row.ErrorText <> value Then
                    If validErrorValue Then
                        row.ErrorText = value
                        messagesTrie.Value(_messageIndex, columnName) = row
                    Else
                        row.ErrorText = Nothing
                        ' A cleared message is removed only when its validation message is gone
                        ' too; then the row node is removed as well when it has no other entries
                        ' and its own message is empty, and the index goes back to -1.
                        If row.IsEmpty Then
                            messagesTrie.RemoveAt(rowIndex)
                            If Not messagesTrie.HasChildren(_messageIndex) _
                                AndAlso messagesTrie.Value(_messageIndex).IsEmpty Then
                                messagesTrie.RemoveAt(_messageIndex)
                                _messageIndex = -1
                            End If
                        Else
                            messagesTrie.Value(rowIndex) = row
                        End If
                    End If
                End If
            End Set
        End Property

        ''' <summary>
        ''' Node of this row in the table's message trie, or -1; created on the first non-empty text
        ''' and removed once the last message under it is cleared.
        ''' </summary>
        Private _messageIndex As Integer = -1

        Public Overrides Property RowError As String
            Get
                Return If(_messageIndex = -1, Nothing, CType(_container, ModelTable).Messages.Value(_messageIndex).ErrorText)
            End Get
            Set(value As String)
                Dim messagesTrie = CType(_container, ModelTable).Messages
                ' Without a node a fresh empty message is compared, so clearing an absent error
                ' finds no difference and exits before the trie is touched.
                Dim row As ModelTable.Message = If(_messageIndex <> -1, messagesTrie.Value(_messageIndex), New ModelTable.Message)
                If row.ErrorText <> value Then
                    Dim eventArgs =
                            New ObroFen.ComponentModel.PropertyChangedEventArgs(Of String)(
                                NameOf(RowError), row.ErrorText, value)

                    If Not String.IsNullOrEmpty(value) Then
                        If _messageIndex = -1 Then _
                            _messageIndex = _
                                messagesTrie.IndexOf(-1, String.Empty, _containerRowIndex)
                        row.ErrorText = value
                        messagesTrie.Value(_messageIndex) = row
                    Else
                        row.ErrorText = Nothing
                        ' The node is kept while it still has column entries or its own message
                        ' still carries a validation message.
                        If messagesTrie.HasChildren(_messageIndex) OrElse Not row.IsEmpty Then
                            messagesTrie.Value(_messageIndex) = row
                        Else
                            messagesTrie.RemoveAt(_messageIndex)
                            _messageIndex = -1
                        End If
                    End If

                    ' Observers are notified first, each exception swallowed, then PropertyChanged
                    ' is raised with the old and new texts.
                    If _observers IsNot Nothing Then
                        For Each observer As ModelRow.IObserver In Me.GetObservers(Of ModelRow.IObserver)()
                            Try
                                observer.OnRowErrorChanged(Me, eventArgs)
                            Catch
                            End Try
                        Next
                    End If

                    OnPropertyChanged(eventArgs)

                End If
            End Set
        End Property

#End Region

#Region " ValidationMessage: ColumnError/RowError additional property "

        Public Overrides Property ValidationMessage(columnName As String) As String
            Get
                ' Same storage and clean-up rules as ColumnError, applied to the message's
                ' ValidationMessage field, so an entry survives while its error text is still set.
                If _messageIndex <> -1 Then
                    Dim messagesTrie = CType(_container, ModelTable).Messages, value As ModelTable.Message
                    If messagesTrie.TryGetValue(_messageIndex, columnName, value) <> -1 Then _
                        Return value.ValidationMessage
                End If
                Return Nothing
            End Get
            Set(value As String)
                Dim messagesTrie = CType(_container, ModelTable).Messages
                Dim row As New ModelTable.Message
                Dim rowIndex As Integer
                Dim validErrorValue = Not String.IsNullOrEmpty(value)
                If validErrorValue Then
                    If _messageIndex = -1 Then _
                        _messageIndex = _
                            messagesTrie.IndexOf(-1, String.Empty, _containerRowIndex)
                    rowIndex = _
                        messagesTrie.GetValue(_messageIndex, columnName, row)
                Else
                    If _messageIndex = -1 Then Exit Property
                    rowIndex = messagesTrie.TryGetValue(_messageIndex, columnName, row)
                    If rowIndex = -1 Then Exit Property
                End If

                If row.ValidationMessage <> value Then
                    If validErrorValue Then
                        row.ValidationMessage = value
                        messagesTrie.Value(_messageIndex, columnName) = row
                    Else
                        row.ValidationMessage = Nothing
                        If row.IsEmpty Then
                            messagesTrie.RemoveAt(rowIndex)
                            If Not messagesTrie.HasChildren(_messageIndex) _
                                AndAlso messagesTrie.Value(_messageIndex).IsEmpty Then
                                messagesTrie.RemoveAt(_messageIndex)
                                _messageIndex = -1
                            End If
                        Else
                            messagesTrie.Value(rowIndex) = row
                        End If
                    End If
                End If
            End Set
        End Property


#End Region

        Public Overrides Function BasedOn() As ModelRow
            ' A model row is its own base row; index results elsewhere in this class are passed
            ' through BasedOn to obtain the ModelRow.
            Return Me
        End Function

        ''' <summary>
        ''' Factory handed to GetOrCreateTag, so a PendingChildRows instance is created only on
        ''' first use for a given child table.
        ''' </summary>
        Private Function CreatePendingChildRows(childTable As ModelTable) As PendingChildRows
            Return New PendingChildRows(Me, childTable)
        End Function

        Protected Friend Overridable Function CreateSelfRelationView(selfRelation As ModelRelation) As ModelView
            ' View over the self relation anchored at this row; its name joins the child table's
            ' name with itself, and only current rows are included.
            Return New ModelView(selfRelation.ChildTable.Name & "_" & selfRelation.ChildTable.Name,
                                 Me, selfRelation, True, DataViewRowState.CurrentRows)
        End Function

        Protected Overrides Sub Dispose(disposing As Boolean)
            ' The cached self-relation view and the per-child views are released first, errors
            ' ignored. Child rows of nested and self relations are disposed while this row still
            ' has slots, since TopDown reads the parent key from them; then the base class
            ' disposes and both slots are freed with the disposing reason, which skips removing
            ' children from their tables.
            Dim view = _selfRelationView
            _selfRelationView = Nothing
            Try
                If view IsNot Nothing Then view.Dispose()
            Catch
            End Try
            Try
                RootSelfRelationViews.Dispose()
            Catch
            End Try

            TopDown(Sub(childRow) childRow.Dispose())
            MyBase.Dispose(disposing)
            CleanUpStorage(enumClearStorageReason.disposing)
        End Sub

        Public Function GetAncestorOrSameRow(ancestorTable As ModelTable) As ModelRow
            ' Walks up the nested relations from this table to ancestorTable, finding each parent
            ' through the unique index on the parent column keyed by the current row's child
            ' column value. Returns Me when ancestorTable is this table or cannot be reached by
            ' nesting, and Nothing once a lookup misses. Example: with C nested in B and B in A, a
            ' C row reaches its A row in two lookups.
            Dim path = GetNestedInRelationPath(ancestorTable, CType(_container, ModelTable))
            Dim indexes = _container.IndexContainer
            Dim row As ModelRow = Me
            If path IsNot Nothing Then
                For i As Integer = 0 To path.Count - 1
                    row = indexes.GetUniqueIndex(New ModelColumn() {path(i).ParentColumn})?(New Object() {row(path(i).ChildColumn)})?.BasedOn()
                    If row Is Nothing Then Exit For
                Next
            End If
            Return row
        End Function

        Public Function GetAncestorRow(ancestorTable As ModelTable) As ModelRow
            ' Any result equal to this row, including the one for an unrelated table, becomes
            ' Nothing.
            Dim row = GetAncestorOrSameRow(ancestorTable)
            If row IsNot Me Then Return row
            Return Nothing
        End Function

        Public Overridable Function GetChildRows(relation As ModelRelation) As ModelRow()
            ' Children are found through the index on the relation's child column keyed by this
            ' row's parent column value; a missing relation, index or match returns an empty
            ' array, never Nothing.
            If relation IsNot Nothing Then
                Dim index = Container.IndexContainer.GetIndex(New ModelColumn() {relation.ChildColumn})
                If index IsNot Nothing Then
                    Dim rows = index(New Object() {Me(relation.ParentColumn)})
                    If rows IsNot Nothing Then
                        Return rows.Select(Function(childRow) childRow.BasedOn()).ToArray()
                    End If
                End If
            End If
            Return New ModelRow() {}
        End Function

        Public Iterator Function GetDescendentRows(descendentTable As ModelTable) As IEnumerable(Of ModelRow)
            ' The path lists relations from descendentTable upward, so its last entry hangs
            ' directly under this table. That first level of rows is fetched, each lower level is
            ' gathered from every row of the level above, and only the deepest level is yielded.
            ' Example: from an A row to table C under B under A, the B children come first, then
            ' the C children of each. A same table, a broken chain, a missing index or a level
            ' without rows yields nothing.
            Dim path = GetNestedInRelationPath(CType(_container, ModelTable), descendentTable)
            Dim indexes = _container.IndexContainer
            If path Is Nothing OrElse path.Count = 0 Then Return

            Dim last = path.Count - 1
            Dim rows = indexes.GetIndex(New ModelColumn() {path(last).ChildColumn})?(New Object() {Me(path(last).ParentColumn)})
            Dim levelRows As New List(Of ModelRowCollection)
            If rows IsNot Nothing Then levelRows.Add(rows)

            For i As Integer = last - 1 To 0 Step -1
                Dim count = levelRows.Count
                Dim index = If(count <> 0, indexes.GetIndex(New ModelColumn() {path(i).ChildColumn}), Nothing)
                If index Is Nothing Then Return

                Dim nextRows As New List(Of ModelRowCollection)
                For j As Integer = 0 To count - 1
                    For Each row As ModelRow In levelRows(j)
                        rows = index(New Object() {row(path(i).ParentColumn)})
                        If rows IsNot Nothing AndAlso rows.Count <> 0 Then nextRows.Add(rows)
                    Next
                Next
                levelRows = nextRows
            Next

            For j As Integer = 0 To levelRows.Count - 1
                rows = levelRows(j)
                For k As Integer = 0 To rows.Count - 1
                    Yield CType(rows(k), ModelRow)
                Next
            Next
        End Function

        Private Shared Function GetNestedInRelationPath(parentTable As ModelTable, childTable As ModelTable) As List(Of ModelRelation)
            ' Climbs from childTable through NestedInRelation until parentTable is reached,
            ' collecting each relation, child end first. The list is empty when both tables are
            ' the same and Nothing when the chain ends before parentTable.
            Dim path As New List(Of ModelRelation)
            While childTable IsNot Nothing AndAlso childTable IsNot parentTable
                Dim relation = childTable.NestedInRelation
                childTable = relation?.ParentTable
                If childTable Is Nothing Then Return Nothing
                path.Add(relation)
            End While
            Return path
        End Function

        Public Overrides Function GetRow(column As ModelColumn) As ModelRowBase
            ' Returns the row that owns the column's value from this row's point of view: this row
            ' for its own table, a single found or created child row per level when the column's
            ' table is nested below, and otherwise the ancestor row. The column's filters are
            ' sealed before they are read.
            Dim ownerTable = column.Root.Container?.BasedOn()
            column.Filters.Seal()
            If ownerTable Is _container Then Return Me
            If ownerTable Is Nothing Then Return Nothing

            Dim row As ModelRow = Me
            Dim path = GetNestedInRelationPath(CType(_container, ModelTable), ownerTable)
            If path IsNot Nothing Then
                ' Virtual tables and columns without filters take the first child per level;
                ' otherwise each level applies the filter expression defined for that child table.
                ' The path is walked from its last entry, the relation under this table, down to
                ' the column's table.
                If column.Filters.TableKind = enumTableKind.TKIND_VIRTUAL OrElse Not column.Filters.ContainsFilter Then
                    For i As Integer = path.Count - 1 To 0 Step -1
                        row = row.GetRow(path(i), Nothing)
                    Next
                Else
                    For i As Integer = path.Count - 1 To 0 Step -1
                        Dim relation = path(i)
                        Dim rowFilter = column.Filters.GetRowFilterExpression(relation.ChildTable)
                        row = row.GetRow(relation, rowFilter)
                    Next
                End If
                Return row
            End If
            Return GetAncestorRow(ownerTable)
        End Function

        Private Overloads Function GetRow(relation As ModelRelation, Optional rowFilterExpression As RowFilterExpression = Nothing) As ModelRow
            Dim pendingRows As PendingChildRows = Nothing
            ' A detached row's children are served by a PendingChildRows tag keyed by the child
            ' table, created on demand; a row already in a table also uses such a tag when one
            ' exists.
            If _rowState = DataRowState.Detached Then
                Return Me.GetOrCreateTag(Of ModelTable, PendingChildRows)(relation.ChildTable, AddressOf CreatePendingChildRows).First(rowFilterExpression)
            ElseIf Me.TryGetTag(Of PendingChildRows)(relation.ChildTable, pendingRows) Then
                Return pendingRows.First(rowFilterExpression)
            End If

            Dim columns As ModelColumn()
            Dim keys As Object()
            ' A filter expression is indexed as an extra column whose key True selects the rows
            ' matching the filter.
            If rowFilterExpression Is Nothing Then
                columns = New ModelColumn() {relation.ChildColumn}
                keys = New Object() {Me(relation.ParentColumn)}
            Else
                columns = New ModelColumn() {relation.ChildColumn, rowFilterExpression}
                keys = New Object() {Me(relation.ParentColumn), True}
            End If

            Dim rows = _container.IndexContainer.GetIndex(columns)(keys)
            ' When no child matches, one is created, initialised by the filter, linked through the
            ' child column and added in a state matching this row. Under a deleted parent the new
            ' row's current slot is moved to its encoded original slot and the row marked Deleted
            ' before it is added, as Delete would leave it.
            If rows.Count = 0 Then
                Dim newRow = CType(rows.Container.NewRow(), ModelRow)
                If rowFilterExpression IsNot Nothing Then rowFilterExpression.InitRow(newRow)
                newRow(relation.ChildColumn) = Me(relation.ParentColumn)
                Select Case State
                    Case DataRowState.Unchanged, DataRowState.Added, DataRowState.Modified
                        rows.Container.AddRow(newRow)
                    Case DataRowState.Deleted
                        newRow._originalStorageIndex = (Not newRow._currentStorageIndex) - 1
                        newRow._currentStorageIndex = -1
                        newRow._rowState = DataRowState.Deleted
                        rows.Container.AddRow(newRow)
                End Select
                Return newRow
            End If
            Return CType(rows(0), ModelRow)
        End Function

        Protected Function GetSafeChildTableProperties(childTableName As String) As ModelTable
            ' Resolves a child table by name, redirecting to a PendingChildRows clone where rows
            ' cannot go into the real table yet. When the container's collection has a single
            ' entry, the helper looks for the tag PendingChildRows puts on its cloned table: if
            ' present, names resolve against the original table's collection and tablesCount stays
            ' 1, otherwise tablesCount becomes 0.
            Dim pendingRows As PendingChildRows = Nothing
            Dim tables = _container.Tables
            Dim tablesCount = tables.Count
            If tablesCount = 1 Then tables = GetSafeChildTablePropertiesHelper(tables, tablesCount)

            Dim childTable = tables(childTableName)
            ' Detached rows, and rows inside such a clone, always get the clone held by their
            ' pending tag, created if needed; other rows use a clone only when a tag for that
            ' child table already exists.
            If childTable IsNot Nothing AndAlso (_rowState = DataRowState.Detached OrElse tablesCount = 1) Then
                Return Me.GetOrCreateTag(Of ModelTable, PendingChildRows)(childTable, AddressOf CreatePendingChildRows).ChildTable
            End If
            If Me.TryGetTag(Of PendingChildRows)(childTable, pendingRows) Then childTable = pendingRows.ChildTable
            Return childTable
        End Function

        Protected Function GetSafeChildTableProperties(Of TTable As ModelTable)(childTableName As String) As TTable
            ' Typed form of the name lookup; the result is cast to TTable.
            Return CType(GetSafeChildTableProperties(childTableName), TTable)
        End Function

        ''' <summary>
        ''' The child table of type TTable (the first of the container's tables of that type), as
        ''' the overload taking its name gives it; Nothing when there is none.
        ''' </summary>
        Protected Function GetSafeChildTableProperties(Of TTable As ModelTable)() As TTable
            ' The container's tables are searched in collection order and the first of type TTable
            ' is resolved by name.
            For Each table As ModelTable In _container.Tables.Values
                If TypeOf table Is TTable Then Return GetSafeChildTableProperties(Of TTable)(table.Name)
            Next
            Return Nothing
        End Function

        Private Function GetSafeChildTablePropertiesHelper(
                                                          fallback As PeerToPeerDictionary(Of String, ModelTable).PeerToPeerMappedList,
                                                          ByRef tablesCount As Integer) _
            As PeerToPeerDictionary(Of String, ModelTable).PeerToPeerMappedList
            ' GetOrCreateTag on the container under the PendingChildRows type key yields the
            ' stored collection, or the fallback from the factory on a miss; identity with
            ' fallback is how a miss is recognised.
            Dim tables = ModelRowContainerBase.ModelRowContainerBaseService.GetOrCreateTag(Of Type, PeerToPeerDictionary(Of String, ModelTable).PeerToPeerMappedList)(
                CType(_container, ModelRowContainerBase), GetType(PendingChildRows), Function(currentType As Type) fallback)
            If tables Is fallback Then tablesCount = 0
            Return tables
        End Function

        Private _isRowValid As Boolean = True

        Public NotOverridable Overrides Property IsRowValid As Boolean
            Get
                Return _isRowValid
            End Get
            Set(value As Boolean)
                ' PropertyChanged is raised only on a real change, with Not value as the old
                ' value, which is exact for a Boolean.
                If value <> _isRowValid Then
                    _isRowValid = value
                    Me.OnPropertyChanged(Of Boolean)(NameOf(IsRowValid), Not value, value)
                End If
            End Set
        End Property

        Public Overridable Overloads ReadOnly Property ParentRow(relation As ModelRelation) As ModelRow
            Get
                ' Looks up the parent through the unique index on the relation's parent column
                ' keyed by this row's child column value; a missing relation, index or match gives
                ' Nothing.
                If relation IsNot Nothing Then
                    Return Container.IndexContainer.GetUniqueIndex(New ModelColumn() {relation.ParentColumn})?(New Object() {Me(relation.ChildColumn)})?.BasedOn()
                End If
                Return Nothing
            End Get
        End Property

        Friend Overloads Sub RefreshRowIdentifier(rowIdentifierColumn As ModelColumn)
            ' The identifier is read from the current slot, or from the original one when no
            ' current slot exists, and passed as a string to the other overload; a row with no
            ' slot is left alone.
            Dim storageIndex = _currentStorageIndex
            If storageIndex = -1 Then storageIndex = _originalStorageIndex
            If storageIndex <> -1 Then
                RefreshRowIdentifier(CStr(rowIdentifierColumn._columnStorage.GetValueAsObject(storageIndex)))
            End If
        End Sub

        Public Sub ReplaceData(source As DataRow, Optional recursive As Boolean = True, Optional keyColumnName As String = Nothing)
            ' A ReplaceDataState is needed to find existing and source children, so one is created
            ' for recursive replacement or for removal (source Nothing); a non-recursive load
            ' passes Nothing.
            ReplaceData(source, recursive, keyColumnName, If(recursive OrElse source Is Nothing, New ReplaceDataState(), Nothing))
        End Sub

        Private Sub ReplaceData(source As DataRow, recursive As Boolean, keyColumnName As String, replaceState As ReplaceDataState)
            ' Child relations are mapped to this row's parent key values before the row is
            ' reloaded, since the load may change them. GetIndex is called while projecting so
            ' that the state's grouping of existing child rows by key is built from the rows as
            ' they are now; the projection then keeps only the relation.
            Dim parentKeys = Table.ChildRelations _
                .Select(Function(relation) New With {.relation = relation, .index = replaceState?.GetIndex(relation)}) _
                .Select(Function(item) item.relation) _
                .ToDictionary(Function(current) current, Function(current) Me(current.ParentColumn, DataRowVersion.Default))

            ' Removal goes depth first: every child found under this row's old keys is replaced
            ' with Nothing, which removes it, before the row itself leaves its container.
            If source Is Nothing Then
                For Each item As KeyValuePair(Of ModelRelation, Object) In parentKeys
                    For Each childRow In replaceState.GetChildren(item.Value, item.Key)
                        childRow.ReplaceData(Nothing, True, Nothing, replaceState)
                    Next
                Next
                _container.RemoveRow(Me)
                Return
            End If

            ' Pending changes are settled first, Added and Modified rows accepted and Deleted rows
            ' restored, so the load works on a row that has current data.
            Select Case State
                Case DataRowState.Added, DataRowState.Modified
                    AcceptChanges()
                Case DataRowState.Deleted
                    RejectChanges()
            End Select

            ' After the load a detached row is added to its table and the loaded data accepted;
            ' the source's own row state is reapplied at the very end.
            LoadDataRow(source, keyColumnName)
            If State = DataRowState.Detached Then Table.AddRow(Me)
            AcceptChanges()

            If recursive Then
                Dim sourceDataSet = source.Table.DataSet
                ' For each child relation the source relation of the same name is looked up in the
                ' source DataSet; without one, every existing child is removed.
                For Each item As KeyValuePair(Of ModelRelation, Object) In parentKeys
                    Dim relation = item.Key
                    Dim dataRelation = If(sourceDataSet Is Nothing, Nothing, sourceDataSet.Relations(relation.Name))
                    Dim childRows = replaceState.GetChildren(item.Value, relation)
                    If dataRelation Is Nothing Then
                        For Each childRow In childRows
                            childRow.ReplaceData(Nothing, True, Nothing, replaceState)
                        Next
                        Continue For
                    End If

                    ' Children are matched by position. Missing model children are created as new
                    ' detached rows, which their own ReplaceData call adds, and surplus ones are
                    ' removed from the end. Example: 5 existing and 3 source rows give difference
                    ' -2, removing indexes 3 and 4 while the list keeps all 5 entries; the loop
                    ' then reloads indexes 0 to 2 only.
                    Dim childRowCount = childRows.Count
                    Dim sourceChildRows = replaceState.GetChildren(source, dataRelation)
                    Dim sourceChildRowCount = sourceChildRows.Count
                    Dim difference = sourceChildRowCount - childRowCount
                    If difference > 0 Then
                        For i As Integer = 1 To difference
                            childRows.Add(CType(relation.ChildTable.NewRow(), ModelRow))
                        Next
                    Else
                        While difference < 0
                            childRows(childRowCount + difference).ReplaceData(Nothing, True, Nothing, replaceState)
                            difference += 1
                        End While
                    End If

                    For i As Integer = 0 To sourceChildRowCount - 1
                        childRows(i).ReplaceData(sourceChildRows(i), True, keyColumnName, replaceState)
                    Next
                Next
            End If

            ' The source row's state is reproduced on top of the accepted data: Added, Deleted and
            ' Modified map to SetAdded, Delete and SetModified, and Unchanged needs nothing.
            Select Case source.RowState
                Case DataRowState.Added
                    SetAdded()
                Case DataRowState.Deleted
                    Delete()
                Case DataRowState.Modified
                    SetModified()
            End Select
        End Sub

        ''' <summary>
        ''' Holds child rows for an owner row that cannot yet place them in the real child table,
        ''' for example a detached one. They live in a clone of the child table; First hands out
        ''' matching real-table rows, not yet added, which follow the clone rows through
        ''' PropertyChanged. When the owner's state changes, clone rows are moved into the real
        ''' table if the owner is now in a table state, and the helper is then disposed.
        ''' </summary>
        Protected Class PendingChildRows
            Implements ModelRowBase.IObserver

            ''' <summary>
            ''' Real-table rows handed out by First, indexed by the container index of the clone row
            ''' each one mirrors; Nothing where none was handed out or after a row was moved into
            ''' the real table.
            ''' </summary>
            Private _rowMapping As ArrayBufferStruct(Of ModelRow)
            Private ReadOnly _childColumnName As String
            Private ReadOnly _parentColumnName As String
            Private ReadOnly _owner As ModelRow
            Private ReadOnly _key As ModelTable

            Public Sub New(owner As ModelRow, sourceTable As ModelTable)
                Dim childRelation = sourceTable.NestedInRelation
                ' Link column names come from the child table's nested relation, or the fixed
                ' names REFPKEY and PKEY when it has none. The clone is tagged with the original
                ' table's Tables collection, so GetSafeChildTableProperties on rows inside the
                ' clone resolves names against the real tables. The helper observes the owner for
                ' state changes and disposal and listens to PropertyChanged on the clone's rows.
                _childColumnName = If(childRelation?.ChildColumn.Name, "REFPKEY")
                _parentColumnName = If(childRelation?.ParentColumn.Name, "PKEY")
                ChildTable = sourceTable.Clone()
                _key = sourceTable
                ModelRowContainerBase.ModelRowContainerBaseService.GetOrCreateTag(Of Type, PeerToPeerDictionary(Of String, ModelTable).PeerToPeerMappedList)(
                    CType(ChildTable, ModelRowContainerBase), GetType(PendingChildRows), AddressOf CreateTag)
                _owner = owner
                owner.AddObserver(Me, False)
                CType(ChildTable, ModelRowContainerBase).AddHandler(AddressOf OnPropertyChanged, CType(Nothing, ModelRowBase), CType(Nothing, ModelColumn))
            End Sub

            Private Function CreateChildRow(rows As ModelRowCollection, rowFilter As RowFilterExpression) _
                As ModelRow
                ' New clone rows get a GUID key in the N format (32 hex digits, no hyphens) when
                ' the primary key is empty, the owner's parent key in the link column, the clone's
                ' row count before the add in IDX if that column exists (0 for the first row), and
                ' the filter's initial values. Failures while filling are swallowed and the row is
                ' added to the clone anyway.
                Dim indexColumn = Me.ChildTable._columns("IDX")
                Dim row = CType(Me.ChildTable.NewRow, ModelRow)
                Try
                    If Me.ChildTable.PrimaryKeyColumn IsNot Nothing _
                        AndAlso
                       String.IsNullOrEmpty(CStr(row(Me.ChildTable.PrimaryKeyColumn))) Then
                        row(Me.ChildTable.PrimaryKeyColumn) = Guid.NewGuid.ToString("N")
                    End If
                    row(_childColumnName) = _owner(_parentColumnName)
                    If indexColumn IsNot Nothing Then row(indexColumn) = Me.ChildTable.Rows.Count
                    If rowFilter IsNot Nothing Then rowFilter.InitRow(row)
                Catch
                End Try

                Me.ChildTable.AddRow(row)
                Return row
            End Function

            Private Function CreateTag(tagType As Type) _
                As PeerToPeerDictionary(Of String, ModelTable).PeerToPeerMappedList
                ' Supplies the original table's Tables collection as the tag value for the clone.
                Return _key.Tables
            End Function

            ''' <summary>
            ''' Gets the child table.
            ''' </summary>
            ''' <returns>The cloned child table.</returns>
            Public ReadOnly Property ChildTable As ModelTable

            Private Sub Disposed(sender As ModelRowBase) Implements ModelRowBase.IObserver.OnRowDisposed
                ' Runs on owner disposal and at the end of OnRowStateChanged: the owner's tag and
                ' observer registration are removed, the clone is disposed, and every handed-out
                ' row still in the mapping is disposed; rows already moved into the real table
                ' were cleared from it and are spared.
                _owner.RemoveTag(_key)
                _owner.RemoveObserver(Me)
                Me.ChildTable.Dispose()
                For i As Integer = 0 To _rowMapping.Count - 1
                    _rowMapping.Items(i)?.Dispose()
                Next
            End Sub

            Public Function First(rowFilter As RowFilterExpression) As ModelRow
                ' Takes the first clone row matching the filter, creating one if none match, and
                ' returns its real-table counterpart. The counterpart is created once per clone
                ' row from _key.NewRow with the clone row's values and reused on later calls; it
                ' is not added to the real table here.
                Dim rows = Me.GetRows(rowFilter)
                Dim row = CType(If(rows.Count <> 0, rows(0), CreateChildRow(rows, rowFilter)), ModelRow)
                If row._containerRowIndex < _rowMapping.Count AndAlso _rowMapping.Items(row._containerRowIndex) IsNot Nothing Then
                    Return _rowMapping.Items(row._containerRowIndex)
                End If
                ' The buffer is grown to cover the clone row's index and Count is set to the whole
                ' buffer length, so the Count checks elsewhere cover every slot up to the
                ' capacity.
                _rowMapping.IncreaseCapacity(row._containerRowIndex + 1)
                Dim result = CType(_key.NewRow(), ModelRow)
                result.ItemArray = row.ItemArray
                _rowMapping.Items(row._containerRowIndex) = result
                _rowMapping.Count = _rowMapping.Items.Length
                Return result
            End Function

            Private Function GetRows(rowFilter As RowFilterExpression) As ModelRowCollection
                ' Without a filter every clone row qualifies. A filter is rebuilt on the clone
                ' from its text, reusing an expression already registered there, and the rows
                ' where it is True come from the clone's index; any failure falls back to all
                ' clone rows.
                If rowFilter Is Nothing Then
                    Return Me.ChildTable._rows
                Else
                    Dim usedRowFilter As RowFilterExpression = Nothing
                    Try
                        usedRowFilter = CType(Me.ChildTable.Expressions(rowFilter.RowFilter), RowFilterExpression)
                        If usedRowFilter Is Nothing Then
                            usedRowFilter = RowFilterExpression.CreateRowFilterExpression(CType(Me.ChildTable, ModelRowContainer), rowFilter.RowFilter, True)
                            Me.ChildTable.Expressions.Add(usedRowFilter)
                        End If
                        Return Me.ChildTable.IndexContainer.GetIndex(New ModelColumn() {usedRowFilter})(New Object() {True})
                    Catch
                        Return Me.ChildTable._rows
                    End Try

                End If
            End Function

            Private Sub OnPropertyChanged(sender As Object, e As System.ComponentModel.PropertyChangedEventArgs)
                ' Mirrors a column change of a clone row onto its handed-out counterpart, first by
                ' column position and, if that throws, by column name; a second failure is
                ' ignored. Only the library's own PropertyChangedEventArgs carries the column, so
                ' other event args are skipped.
                If TypeOf e Is ComponentModel.PropertyChangedEventArgs Then
                    Dim currentRow = CType(sender, ModelRow)
                    Dim column = CType(e, ComponentModel.PropertyChangedEventArgs).Column
                    If column IsNot Nothing AndAlso currentRow IsNot Nothing AndAlso currentRow._containerRowIndex < _rowMapping.Count AndAlso _rowMapping.Items(currentRow._containerRowIndex) IsNot Nothing Then
                        Try
                            _rowMapping.Items(currentRow._containerRowIndex)(column.ColumnIndex) = currentRow(column)
                        Catch
                            Try
                                _rowMapping.Items(currentRow._containerRowIndex)(column.Name) = currentRow(column)
                            Catch
                            End Try
                        End Try

                    End If
                End If
            End Sub

            Private Sub OnRowStateChanged(sender As ModelRowBase, e As ObroFen.ComponentModel.PropertyChangedEventArgs(Of DataRowState)) Implements ModelRowBase.IObserver.OnRowStateChanged
                ' When the owner enters Unchanged, Added or Modified, every non-deleted clone row
                ' moves to the real table: a handed-out counterpart receives the owner's parent
                ' key and is added, its mapping entry cleared so Disposed leaves it alone; a clone
                ' row never handed out is imported by value. Each moved clone row is then
                ' accepted, and any state change ends with disposal of the helper.
                Select Case e.NewValue
                    Case DataRowState.Unchanged, DataRowState.Added, DataRowState.Modified
                        Dim newRows = Me.ChildTable._rows
                        ' The parent key is read only when counterparts exist, the only case that
                        ' uses it, and is converted to a string.
                        Dim parentKey = CStr(If(_rowMapping.Count <> 0, _owner(_parentColumnName), Nothing))
                        For i As Integer = 0 To newRows.Count - 1
                            Dim newRow = newRows(i)
                            Dim newRowIndex = newRow._containerRowIndex
                            If newRow.State <> DataRowState.Deleted Then
                                If newRowIndex < _rowMapping.Count AndAlso _rowMapping.Items(newRowIndex) IsNot Nothing Then
                                    Dim cachedRow = _rowMapping.Items(newRowIndex)
                                    _rowMapping.Items(newRowIndex) = Nothing
                                    cachedRow(_childColumnName) = parentKey
                                    _key.AddRow(cachedRow)
                                Else
                                    _key.ImportRow(newRow.ItemArray)
                                End If
                                newRow.AcceptChanges()
                            End If
                        Next
                End Select

                Disposed(sender)
            End Sub
        End Class

        ''' <summary>
        ''' Lookups for ReplaceData: for a table and a link column, all rows grouped by that
        ''' column's Default-version value. Each table and column grouping is built by its factory
        ''' on first access, scanning the table's rows once, and then reused, so it reflects the
        ''' rows as they were at that moment; the lists it returns are shared with callers, who may
        ''' extend them.
        ''' </summary>
        Private Class ReplaceDataState
            Public Sub New()
                _dataChildren =
                    New AllowNullDictionary(Of DataTable, AllowNullDictionary(Of DataColumn, AllowNullDictionary(Of Object, List(Of DataRow)))) _
                        (
                         Function(dt)
                             Dim rest As New AllowNullDictionary(Of DataColumn, AllowNullDictionary(Of Object, List(Of DataRow))) _
                                 (
                                  Function(dc)
                                      Dim rest2 As New AllowNullDictionary(Of Object, List(Of DataRow)) _
                                          (
                                           Function(key As Object) As List(Of DataRow)
                                               Return New List(Of DataRow)
                                           End Function)
                                      ' DataTable rows are grouped by the value
                                      ' CommonFunctions.NVL yields for the column in the Default
                                      ' version.
                                      For Each row As DataRow In dt.Rows
                                          rest2(CommonFunctions.NVL(row, dc, DataRowVersion.Default)).Add(row)
                                      Next
                                      Return rest2
                                  End Function)
                             Return rest
                         End Function)

                _modelChildren =
                    New AllowNullDictionary(Of ModelTable, AllowNullDictionary(Of ModelColumn, AllowNullDictionary(Of Object, List(Of ModelRow)))) _
                        (
                         Function(mt)
                             Dim rest As New AllowNullDictionary(Of ModelColumn, AllowNullDictionary(Of Object, List(Of ModelRow))) _
                                 (
                                  Function(mc)
                                      Dim rest2 As New AllowNullDictionary(Of Object, List(Of ModelRow)) _
                                          (Function(key As Object) As List(Of ModelRow)
                                               Return New List(Of ModelRow)
                                           End Function)
                                      ' Model rows are grouped by their Default-version value,
                                      ' which for a row without a current slot comes from its
                                      ' original slot.
                                      For Each row As ModelRow In mt._rows
                                          rest2(row(mc, DataRowVersion.Default)).Add(row)
                                      Next
                                      Return rest2
                                  End Function)
                             Return rest
                         End Function)
            End Sub

            Private ReadOnly _dataChildren As AllowNullDictionary(Of DataTable, AllowNullDictionary(Of DataColumn, AllowNullDictionary(Of Object, List(Of DataRow))))
            Private ReadOnly _modelChildren As AllowNullDictionary(Of ModelTable, AllowNullDictionary(Of ModelColumn, AllowNullDictionary(Of Object, List(Of ModelRow))))

            Public Function GetChildren(refPKey As Object, relation As ModelRelation) As List(Of ModelRow)

                ' Existing model children of a parent key value, taken from the grouping for the
                ' relation's child table and child column.
                Return _modelChildren(relation.ChildTable)(relation.ChildColumn)(refPKey)
            End Function

            Public Function GetChildren(parentRow As DataRow, relation As DataRelation) As List(Of DataRow)
                ' Source children use only the first parent and the first child column of the
                ' DataRelation.
                Return _dataChildren(relation.ChildTable)(relation.ChildColumns(0))(CommonFunctions.NVL(parentRow, relation.ParentColumns(0), DataRowVersion.Default))
            End Function

            Public Function GetIndex(relation As ModelRelation) As AllowNullDictionary(Of Object, List(Of ModelRow))
                ' Returns the whole grouping for the relation's child table and column, building
                ' it on first access.
                Return _modelChildren(relation.ChildTable)(relation.ChildColumn)
            End Function

            Public Function GetIndex(relation As DataRelation) As AllowNullDictionary(Of Object, List(Of DataRow))
                Return _dataChildren(relation.ChildTable)(relation.ChildColumns(0))
            End Function
        End Class

        Public Property SecondaryRowIdentifier As String
            Get
                ' Kept only while it differs from ObjectIdentifier: an empty value or one equal to
                ' it disposes and drops the holder; otherwise the holder is created once and then
                ' updated in place.
                Dim cachedSecondaryObjectIdentifier = _secondaryObjectIdentifier
                If cachedSecondaryObjectIdentifier IsNot Nothing Then Return cachedSecondaryObjectIdentifier.SecondaryValue
                Return Nothing
            End Get
            Set(value As String)
                Dim cachedSecondaryObjectIdentifier = _secondaryObjectIdentifier
                If String.IsNullOrEmpty(value) OrElse String.Equals(value, ObjectIdentifier) Then
                    If cachedSecondaryObjectIdentifier IsNot Nothing Then
                        cachedSecondaryObjectIdentifier.Dispose()
                        _secondaryObjectIdentifier = Nothing
                    End If
                Else
                    If cachedSecondaryObjectIdentifier Is Nothing Then
                        _secondaryObjectIdentifier = New SecondaryObjectIdentifier(Me, value)
                    Else
                        cachedSecondaryObjectIdentifier.SecondaryValue = value
                    End If
                End If
            End Set
        End Property

        Public Sub SetParentRow(parentRow As ModelRow)
            ' For every parent relation whose parent table is parentRow's table, the parent's key
            ' is copied into this row's child column through the Item setter, so read-only columns
            ' and rows without a current slot are skipped. Nothing happens for Nothing.
            If parentRow IsNot Nothing Then
                For Each relation In Table.ParentRelations
                    If parentRow.Table Is relation.ParentTable Then
                        Me(relation.ChildColumn) = parentRow(relation.ParentColumn)
                    End If
                Next
            End If
        End Sub

        Public ReadOnly Property Table As ModelTable
            Get
                ' The container is always a ModelTable for this class; the cast makes its table
                ' members available.
                Return CType(_container, ModelTable)
            End Get
        End Property

        Private Sub TopDown(action As Action(Of ModelRowBase))
            ' Visits child rows of nested relations and of self relations, where the child table
            ' is this table; self relations only take rows IsWellFormed accepts for that relation.
            ' A row with no slot is skipped, as it could only read the column default as its key.
            ' Rows are copied into an array before the action runs, so actions that delete,
            ' dispose or remove rows do not change the collection being walked.
            If _currentStorageIndex <> -1 OrElse _originalStorageIndex <> -1 Then
                For Each relation In Table.ChildRelations
                    Dim nested = relation.Nested
                    If nested OrElse relation.ChildTable Is Table Then
                        Dim index = Container.IndexContainer.GetIndex(New ModelColumn() {relation.ChildColumn})
                        Dim rows = index?(New Object() {Me(relation.ParentColumn)})
                        If rows IsNot Nothing AndAlso rows.Count > 0 Then
                            Dim childRows = rows.Where(Function(childRow) nested OrElse childRow.IsWellFormed(relation)) _
                                                .Select(Function(childRow) childRow).ToArray()
                            For Each row In childRows
                                action(row)
                            Next
                        End If
                    End If
                Next
            End If
        End Sub

        Private Sub TopDown(action As Action(Of ModelTable, ModelRowBase()))
            ' Same selection as the single-row overload, but the action receives the child table
            ' and the whole array of its rows at once.
            If _currentStorageIndex <> -1 OrElse _originalStorageIndex <> -1 Then
                For Each relation In Table.ChildRelations
                    Dim nested = relation.Nested
                    If nested OrElse relation.ChildTable Is Table Then
                        Dim index = Container.IndexContainer.GetIndex(New ModelColumn() {relation.ChildColumn})
                        Dim rows = index?(New Object() {Me(relation.ParentColumn)})
                        If rows IsNot Nothing AndAlso rows.Count > 0 Then
                            action(relation.ChildTable,
                                   rows.Where(Function(childRow) nested OrElse childRow.IsWellFormed(relation)) _
                                       .Select(Function(childRow) childRow).ToArray())
                        End If
                    End If
                Next
            End If
        End Sub

        Private Sub TopDown(tableSelector As Func(Of ModelTable, Boolean), action As Action(Of ModelRowBase))
            ' Selects relations by child table instead: any relation whose child table the
            ' selector accepts, nested or not, with its rows copied to an array before the action
            ' runs.
            If _currentStorageIndex <> -1 OrElse _originalStorageIndex <> -1 Then
                For Each relation In Table.ChildRelations
                    If tableSelector(relation.ChildTable) Then
                        Dim rows = Container.IndexContainer.GetIndex(New ModelColumn() {relation.ChildColumn})(New Object() {Me(relation.ParentColumn)})
                        If rows IsNot Nothing AndAlso rows.Count > 0 Then
                            Dim childRows = rows.ToArray()
                            For i As Integer = 0 To childRows.Length - 1
                                action(childRows(i))
                            Next
                        End If
                    End If
                Next
            End If
        End Sub

        Public Overridable Function TryGetColumn(columnName As String, ByRef row As ModelRow) As ModelColumn
            ' A name is first looked up among the columns of this row's table, with Me as the row.
            ' Otherwise it may name a child table whose ParentTable is this table; the first child
            ' row through its nested relation then supplies the VALUEDB column. Without such a
            ' child row the result is Nothing and row keeps the value the caller passed.
            Dim ownerTable = CType(Container, ModelTable)
            Dim column = ownerTable.Columns(columnName)
            If column IsNot Nothing Then
                row = Me
            Else
                Dim childTable = ownerTable.Tables(columnName)
                If childTable?.ParentTable Is ownerTable Then
                    row = GetChildRows(childTable.NestedInRelation).FirstOrDefault()
                    If row IsNot Nothing Then column = childTable.Columns("VALUEDB")
                End If
            End If
            Return column
        End Function
    End Class
End Namespace
