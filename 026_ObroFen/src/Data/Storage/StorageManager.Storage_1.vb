' Generic column storage and its array-backed implementations. The shared CreateStorage factories
' choose between a plain array (StorageImpl) when the default value equals the type's default, and
' an array that fills slots with a custom default (StorageImplCustomDefaultValue) otherwise. When
' a foreign-key column is given, they choose ForeignKeyStorageImpl instead, which keeps each slot
' as the parent row found through that column's unique index. GetStorage and SetStorage exchange
' whole arrays sized to a storage size, while CopyFrom and CopyTo pass a private copy between two
' storages. StorageImpl can be wrapped by MULStorageImpl, which keeps one StorageImpl per mulId
' and switches the visible array when the current id in a status row changes.
Imports System.Runtime.CompilerServices
Imports ObroFen.Utils.Exceptions.ModelPropertySetException
Imports ObroFen.Data.Generic

Namespace Data.Storage
	Partial Friend Class StorageManager
		Partial Friend MustInherit Class Storage(Of TProperty) : Inherits Storage : Implements Interfaces.Generic.IBuffer(Of TProperty)

#Region "Declarations"
			''' <summary>
			''' _defaultComparer decides whether defaultValue equals the type's default. Only then
			''' can StorageImpl's zero-filled array stand for empty slots; otherwise every slot must
			''' be written with the custom value. The capacity is normalised first, so a request for
			''' 300 slots becomes 512.
			''' </summary>
			Public Shared Function CreateStorage(capacity As Integer, defaultValue As TProperty) As Storage(Of TProperty)
				If _defaultComparer(defaultValue, _defaultValue) Then
					Return New StorageImpl(NormalizeCapacity(capacity))
				Else
					Return New StorageImplCustomDefaultValue(NormalizeCapacity(capacity), defaultValue)
				End If
			End Function

			Public Shared Function CreateStorage(source As Storage(Of TProperty), storageSize As Integer, defaultValue As TProperty) As Storage(Of TProperty)
				If _defaultComparer(defaultValue, _defaultValue) Then
					' Adopts source.GetStorage(storageSize) directly. For the array storages that
					' is the source's own array when its length already matches, so both may then
					' share one array.
					Return New StorageImpl(source.GetStorage(storageSize))
				Else
					Return New StorageImplCustomDefaultValue(source.GetStorage(storageSize), defaultValue)
				End If
			End Function

			Public Shared Function CreateStorage(source As Storage(Of TProperty), storageSize As Integer, foreignKeyColumn As ModelColumn(Of TProperty), defaultValue As TProperty) As Storage(Of TProperty)
				If source Is Nothing Then Throw New ArgumentNullException("source")
				' Without a foreign-key column, values are copied slot by slot from the source.
				' With one, each key is resolved to a parent row through the column's container
				' index, which is why a container is required.
				If foreignKeyColumn Is Nothing Then
					If _defaultComparer(defaultValue, _defaultValue) Then
						Return New StorageImpl(source, storageSize)
					Else
						Return New StorageImplCustomDefaultValue(source, storageSize, defaultValue)
					End If
				Else
					If foreignKeyColumn?.Container Is Nothing Then Throw New ArgumentException("foreignKeyColumn without container.")
					Return New ForeignKeyStorageImpl(foreignKeyColumn, source, storageSize)
				End If
			End Function


			Protected Sub New()
			End Sub

			Private Sub New(mulSupported As Boolean)
				MyBase.New(mulSupported)
			End Sub

#End Region

#Region "Public members"

			Public Sub CopyFrom(source As Storage(Of TProperty), storageSize As Integer)
				' GetStorage may hand back the source's live array, so it is copied into a fresh
				' array before SetStorage adopts it; without the copy, both storages would write
				' into one array. The copy keeps buffer's full length, and storageSize only tells
				' SetStorage which length to keep.
				Dim buffer As TProperty() = source.GetStorage(storageSize)
				Dim length As Integer = buffer.Length
				Dim target(length - 1) As TProperty
				Array.Copy(buffer, target, target.Length)
				Me.SetStorage(target, storageSize)
			End Sub


			Public Sub CopyTo(destination As Storage(Of TProperty), storageSize As Integer)
				' Mirrors CopyFrom in the other direction, using the same private copy so that the
				' destination never holds this storage's live array.
				Dim buffer As TProperty() = Me.GetStorage(storageSize)
				Dim length As Integer = buffer.Length
				Dim target(length - 1) As TProperty
				Array.Copy(buffer, target, target.Length)
				destination.SetStorage(target, storageSize)
			End Sub

			''' <summary>
			''' Every implementation below returns an array of exactly storageSize. The array
			''' storages may return their live array when the lengths already match.
			''' </summary>
			Protected MustOverride Function GetStorage(storageSize As Integer) As TProperty()
			''' <summary>
			''' The array storages adopt the given array when its length equals storageSize;
			''' otherwise they copy it into an array of storageSize.
			''' </summary>
			Protected MustOverride Sub SetStorage(storage As TProperty(), storageSize As Integer)

			'Shared helper methods
			Protected Shared Function GetStorage(instance As Storage(Of TProperty), storageSize As Integer) As TProperty()
				Return instance.GetStorage(storageSize)
			End Function

#End Region

#Region "Private members"

			''' <summary>
			''' Never assigned, so it holds the type's default (Nothing, zero or False); the
			''' factories compare against it.
			''' </summary>
			Private Shared ReadOnly _defaultValue As TProperty
			Private Shared ReadOnly _defaultComparer As Func(Of TProperty, TProperty, Boolean) = Common.CommonFunctions.GetDefaultComparer(Of TProperty)()
			''' <summary>
			''' A shared zero-length array used for capacity 0, so no new empty array is allocated
			''' each time.
			''' </summary>
			Protected Shared ReadOnly _emptyStorage As TProperty() = New TProperty(-1) {}

			''' <summary>
			''' Keeps, for each slot, either the parent row whose foreign-key column holds the
			''' slot's key, found through a unique index on that column, or the raw key when no such
			''' row exists. Reads take the key back from the parent row, so a slot follows later
			''' changes to the parent's key. A negative index reads the Original version of that
			''' key.
			''' </summary>
			Private Class ForeignKeyStorageImpl
				Inherits Storage(Of TProperty)
				Public Sub New(foreignKeyColumn As ModelColumn(Of TProperty), source As Storage(Of TProperty), storageSize As Integer)
					_foreignKeyColumn = foreignKeyColumn
					' The unique index is requested once, over the single foreign-key column, and
					' reused for every lookup.
					_uniqueIndex = foreignKeyColumn.Container.IndexContainer.GetUniqueIndex(New ModelColumn() {foreignKeyColumn})
					' Sized to at least the source's capacity; only slots the source holds are read.
					ReDim _parentRows(Math.Max(source.Capacity, storageSize) - 1)
					If storageSize > source.Capacity Then storageSize = source.Capacity
					Dim item As TProperty
					' Copies two slots per step, with a tail for odd sizes: with storageSize 5 the
					' loop handles 0-1 and 2-3, and the check below handles 4. A null key leaves
					' the slot empty, and a key with no parent row is stored as the key itself.
					For i = 0 To storageSize - 2 Step 2
						item = source.GetValue(i)
						If item IsNot Nothing Then _parentRows(i) = If(_uniqueIndex(item), CType(item, Object))
						item = source.GetValue(i + 1)
						If item IsNot Nothing Then _parentRows(i + 1) = If(_uniqueIndex(item), CType(item, Object))
					Next
					If (storageSize And 1) = 1 Then
						item = source.GetValue(storageSize - 1)
						If item IsNot Nothing Then _parentRows(storageSize - 1) = If(_uniqueIndex(item), CType(item, Object))
					End If
				End Sub


				Public Overrides ReadOnly Property Capacity As Integer
					Get
						Return _parentRows.Length
					End Get
				End Property

				Public Overrides Sub Copy(sourceIndex As Integer, destinationIndex As Integer)
					If destinationIndex < 0 Then destinationIndex = (Not destinationIndex) - 1
					If sourceIndex < 0 Then sourceIndex = (Not sourceIndex) - 1
					_parentRows(destinationIndex) = _parentRows(sourceIndex)
				End Sub

				Public Overrides Function GetValue(index As Integer) As TProperty
					Dim obj As Object = _parentRows(If(index < 0, (Not index) - 1, index))
					' A slot holding a raw key is cast back to TProperty, and an empty slot gives
					' the type's default.
					Return If(TypeOf (obj) Is ModelRowBase, CType(CType(obj, ModelRowBase)(_foreignKeyColumn, If(index < 0, DataRowVersion.Original, DataRowVersion.Current)), TProperty), CType(obj, TProperty))
				End Function

				Public Overrides Function GetValue(index As Integer, mulId As String) As TProperty
					Dim obj As Object = _parentRows(If(index < 0, (Not index) - 1, index))
					Return If(TypeOf (obj) Is ModelRowBase, CType(CType(obj, ModelRowBase)(_foreignKeyColumn, If(index < 0, DataRowVersion.Original, DataRowVersion.Current)), TProperty), CType(obj, TProperty))
				End Function

				''' <summary>
				''' Builds a new array of storageSize holding the resolved keys; slots beyond the
				''' current capacity stay at the type's default. The live array is never handed out,
				''' because it holds rows rather than keys.
				''' </summary>
				Protected Overrides Function GetStorage(storageSize As Integer) As TProperty()
					'Если текущая длина массива меньше или равна необходимой длине массива, то возвращаем сам массив
					Dim length = _parentRows.Length
					'Иначе создаем массив с размером storageSize и при необходимости заполняем заданными значениеми (_storage) и инициализируем значением по умочанию оставшиеся элементы массива
					Dim result(storageSize - 1) As TProperty
					If storageSize > length Then storageSize = length
					For i As Integer = 0 To storageSize - 2 Step 2
						result(i) = GetValue(i)
						result(i + 1) = GetValue(i + 1)
					Next
					If (storageSize And 1) = 1 Then result(storageSize - 1) = GetValue(storageSize - 1)
					Return result
				End Function

				Public Overrides Function GetValueAsObject(index As Integer) As Object
					Dim obj As Object = _parentRows(If(index < 0, (Not index) - 1, index))
					Return If(TypeOf (obj) Is ModelRowBase, CType(obj, ModelRowBase)(_foreignKeyColumn, If(index < 0, DataRowVersion.Original, DataRowVersion.Current)), obj)
				End Function

				Public Overrides Function GetValueAsObject(index As Integer, mulId As String) As Object
					Dim obj As Object = _parentRows(If(index < 0, (Not index) - 1, index))
					Return If(TypeOf (obj) Is ModelRowBase, CType(obj, ModelRowBase)(_foreignKeyColumn, If(index < 0, DataRowVersion.Original, DataRowVersion.Current)), obj)
				End Function

				Public Overrides Sub Move(sourceIndex As Integer, destinationIndex As Integer)
					If destinationIndex < 0 Then destinationIndex = (Not destinationIndex) - 1
					If sourceIndex < 0 Then sourceIndex = (Not sourceIndex) - 1
					_parentRows(destinationIndex) = _parentRows(sourceIndex)
					_parentRows(sourceIndex) = Nothing
				End Sub

				Public Overrides Sub Reset(index As Integer)
					If index < 0 Then index = (Not index) - 1
					_parentRows(index) = Nothing
				End Sub

				''' <summary>
				''' Resizing keeps the stored parent rows when preserving; otherwise every slot
				''' starts empty. A capacity of 0 gives a zero-length array.
				''' </summary>
				Public Overrides Sub Resize(capacity As Integer, preserveItems As Boolean)
					Dim rows(If(capacity = 0, -1, capacity - 1)) As Object
					If preserveItems Then
						Array.Copy(_parentRows, rows, Math.Min(capacity, _parentRows.Length))
					End If
					_parentRows = rows
				End Sub

				Public Overrides Sub SetValue(index As Integer, value As TProperty)
					' A write through a negative index is ignored, so the original-version key is
					' never written here.
					If index < 0 Then Return
					If value Is Nothing Then
						_parentRows(index) = Nothing
					Else
						' A key without a parent row is still stored, as the raw key; TrySetValue
						' refuses such a key instead.
						_parentRows(index) = If(_uniqueIndex(value), CType(value, Object))
					End If
				End Sub

				Public Overrides Sub SetValue(index As Integer, mulId As String, value As TProperty)
					If index < 0 Then Return
					If value Is Nothing Then
						_parentRows(index) = Nothing
					Else
						_parentRows(index) = If(_uniqueIndex(value), CType(value, Object))
					End If
				End Sub

				''' <summary>
				''' Resolves each key of the given array into a fresh array of storageSize; slots
				''' beyond the given array's length stay empty.
				''' </summary>
				Protected Overrides Sub SetStorage(storage As TProperty(), storageSize As Integer)
					Dim length = storage.Length
					Dim item As TProperty
					Dim rows(storageSize - 1) As Object
					If storageSize > length Then storageSize = length
					For i As Integer = 0 To storageSize - 2 Step 2
						item = storage(i)
						If item IsNot Nothing Then rows(i) = If(_uniqueIndex(item), CType(item, Object))
						item = storage(i + 1)
						If item IsNot Nothing Then rows(i + 1) = If(_uniqueIndex(item), CType(item, Object))
					Next
					If (storageSize And 1) = 1 Then
						item = storage(storageSize - 1)
						If item IsNot Nothing Then rows(storageSize - 1) = If(_uniqueIndex(item), CType(item, Object))
					End If
					_parentRows = rows
				End Sub

				Public Overrides Sub SetValueAsObject(index As Integer, value As Object)
					If index < 0 Then Return
					If value Is Nothing Then
						_parentRows(index) = Nothing
					Else
						' An exception from the index lookup is swallowed, and the slot keeps its
						' previous content.
						Try
							_parentRows(index) = If(_uniqueIndex(value), value)
						Catch
						End Try
					End If
				End Sub

				Public Overrides Sub SetValueAsObject(index As Integer, mulId As String, value As Object)
					If index < 0 Then Return
					If value Is Nothing Then
						_parentRows(index) = Nothing
					Else
						Try
							_parentRows(index) = If(_uniqueIndex(value), value)
						Catch
						End Try
					End If
				End Sub

				Public Overrides Sub StreamIn(index As Integer, value As Object)
					If index < 0 Then Return
					If value Is Nothing Then
						_parentRows(index) = Nothing
					Else
						Try
							_parentRows(index) = If(_uniqueIndex(value), value)
						Catch
						End Try
					End If
				End Sub

				Public Overrides Function StreamOut(index As Integer) As Object
					Dim obj As Object = _parentRows(If(index < 0, (Not index) - 1, index))
					Return If(TypeOf (obj) Is ModelRowBase, CType(obj, ModelRowBase)(_foreignKeyColumn, If(index < 0, DataRowVersion.Original, DataRowVersion.Current)), obj)
				End Function

				Public Overrides Function TryGetValue(index As Integer, ByRef value As TProperty) As Boolean
					Dim obj As Object = _parentRows(If(index < 0, (Not index) - 1, index))
					value = If(TypeOf (obj) Is ModelRowBase, CType(CType(obj, ModelRowBase)(_foreignKeyColumn, If(index < 0, DataRowVersion.Original, DataRowVersion.Current)), TProperty), CType(obj, TProperty))
					Return True
				End Function

				Public Overrides Function TryGetValue(index As Integer, mulId As String, ByRef value As TProperty) As Boolean
					Dim obj As Object = _parentRows(If(index < 0, (Not index) - 1, index))
					value = If(TypeOf (obj) Is ModelRowBase, CType(CType(obj, ModelRowBase)(_foreignKeyColumn, If(index < 0, DataRowVersion.Original, DataRowVersion.Current)), TProperty), CType(obj, TProperty))
					Return True
				End Function

				Public Overrides Function TryGetValueAsObject(index As Integer, ByRef value As Object) As Boolean
					Dim obj As Object = _parentRows(If(index < 0, (Not index) - 1, index))
					value = If(TypeOf obj Is ModelRowBase, CType(obj, ModelRowBase)(_foreignKeyColumn, If(index < 0, DataRowVersion.Original, DataRowVersion.Current)), obj)
					Return True
				End Function

				Public Overrides Function TryGetValueAsObject(index As Integer, mulId As String, ByRef value As Object) As Boolean
					Dim obj As Object = _parentRows(If(index < 0, (Not index) - 1, index))
					value = If(TypeOf obj Is ModelRowBase, CType(obj, ModelRowBase)(_foreignKeyColumn, If(index < 0, DataRowVersion.Original, DataRowVersion.Current)), obj)
					Return True
				End Function

				Public Overrides Function TrySetValue(index As Integer, value As TProperty) As Boolean
					If index < 0 Then Return False
					If value Is Nothing Then
						_parentRows(index) = Nothing
						Return True
					End If
					' Returns False and leaves the slot unchanged when no parent row has this key;
					' clearing with Nothing always succeeds.
					Dim row As ModelRowBase = _uniqueIndex(value)
					If row Is Nothing Then Return False
					_parentRows(index) = row
					Return True
				End Function

				Public Overrides Function TrySetValue(index As Integer, mulId As String, value As TProperty) As Boolean
					If index < 0 Then Return False
					If value Is Nothing Then
						_parentRows(index) = Nothing
						Return True
					End If
					Dim row As ModelRowBase = _uniqueIndex(value)
					If row Is Nothing Then Return False
					_parentRows(index) = row
					Return True
				End Function

				Public Overrides Function TrySetValueAsObject(index As Integer, value As Object) As Boolean
					If index < 0 Then Return False
					If value Is Nothing Then
						_parentRows(index) = Nothing
						Return True
					End If
					Try
						Dim row As ModelRowBase = _uniqueIndex(value)
						If row Is Nothing Then Return False
						_parentRows(index) = row
						Return True
					Catch
					End Try
					Return False
				End Function

				Public Overrides Function TrySetValueAsObject(index As Integer, mulId As String, value As Object) As Boolean
					If index < 0 Then Return False
					If value Is Nothing Then
						_parentRows(index) = Nothing
						Return True
					End If
					Try
						Dim row As ModelRowBase = _uniqueIndex(value)
						If row Is Nothing Then Return False
						_parentRows(index) = row
						Return True
					Catch
					End Try
					Return False
				End Function

				Private ReadOnly _foreignKeyColumn As ModelColumn(Of TProperty)
				''' <summary>
				''' Each entry is a ModelRowBase, a raw key object, or Nothing for an empty slot.
				''' </summary>
				Private _parentRows As Object()
				Private ReadOnly _uniqueIndex As Indices.UniqueIndex
			End Class

			''' <summary>
			''' Plain array storage. Each slot holds its value directly, empty slots hold the type's
			''' default, and every mulId overload ignores mulId. Negative indices are mapped to
			''' their slot and then read or written like positive ones.
			''' </summary>
			Private Class StorageImpl
				Inherits Storage(Of TProperty)
				''' <summary>
				''' Protected so that MULStorageImpl can alias another StorageImpl's array in its
				''' own field.
				''' </summary>
				Protected _storage As TProperty()
				''' <summary>
				''' Used for the temporary column in MULStorageImpl, whose object initializer
				''' replaces this empty array.
				''' </summary>
				Private Sub New()
					_storage = _emptyStorage
				End Sub

				Private Sub New(mulSupported As Boolean)
					MyBase.New(mulSupported)
				End Sub

				''' <summary>
				''' Takes an already normalised capacity; the CreateStorage factories apply
				''' NormalizeCapacity before calling it.
				''' </summary>
				Public Sub New(capacity As Integer)
					ReDim _storage(capacity - 1)
				End Sub

				''' <summary>
				''' Adopts the given array without copying it.
				''' </summary>
				Public Sub New(storage As TProperty())
					_storage = storage
				End Sub

				''' <summary>
				''' Copies through GetValue, two slots per step, so any Storage(Of TProperty) can
				''' serve as the source. With a source capacity of 3 and storageSize 8, slots 0-1
				''' are copied in the loop and slot 2 in the tail, while 3-7 keep the type default.
				''' </summary>
				Public Sub New(source As Storage(Of TProperty), storageSize As Integer)
					Dim length As Integer = source.Capacity
					ReDim _storage(storageSize - 1)
					If length < storageSize Then storageSize = length
					For i As Integer = 0 To storageSize - 2 Step 2
						_storage(i) = source.GetValue(i)
						_storage(i + 1) = source.GetValue(i + 1)
					Next
					If (storageSize And 1) = 1 Then _storage(storageSize - 1) = source.GetValue(storageSize - 1)
				End Sub

				''' <summary>
				''' Wraps this storage in a new MULStorageImpl that starts on this storage's array.
				''' </summary>
				Public Overrides Function AppendMULCapability(column As ModelColumn) As Storage
					Return New MULStorageImpl(column, Me)
				End Function

				Public Overrides ReadOnly Property Capacity() As Integer
					Get
						Return _storage.Length
					End Get
				End Property

				Public Overrides Sub Copy(sourceIndex As Integer, destinationIndex As Integer)
					If destinationIndex < 0 Then destinationIndex = (Not destinationIndex) - 1
					If sourceIndex < 0 Then sourceIndex = (Not sourceIndex) - 1
					_storage(destinationIndex) = _storage(sourceIndex)
				End Sub

				Public Overrides Function GetValue(index As Integer) As TProperty
					If index < 0 Then index = (Not index) - 1
					Return _storage(index)
				End Function

				Public Overrides Function GetValue(index As Integer, mulId As String) As TProperty
					If index < 0 Then index = (Not index) - 1
					Return _storage(index)
				End Function


				Protected Overrides Function GetStorage(storageSize As Integer) As TProperty()
					'Если текущая длина массива меньше или равна необходимой длине массива, то возвращаем сам массив
					Dim length = _storage.Length
					' Returning the live array means the caller shares it with this storage;
					' CopyFrom and CopyTo copy it for that reason.
					If length = storageSize Then Return _storage
					'Иначе создаем массив с размером storageSize и при необходимости заполняем заданными значениеми (_storage) и инициализируем значением по умочанию оставшиеся элементы массива
					Dim result(storageSize - 1) As TProperty
					If length > storageSize Then length = storageSize
					Array.Copy(_storage, result, length)
					Return result
				End Function

				Public Overrides Function GetValueAsObject(index As Integer) As Object
					If index < 0 Then index = (Not index) - 1
					Return _storage(index)
				End Function

				Public Overrides Function GetValueAsObject(index As Integer, mulId As String) As Object
					If index < 0 Then index = (Not index) - 1
					Return _storage(index)
				End Function

				Public Overrides Sub Move(sourceIndex As Integer, destinationIndex As Integer)
					If destinationIndex < 0 Then destinationIndex = (Not destinationIndex) - 1
					If sourceIndex < 0 Then sourceIndex = (Not sourceIndex) - 1
					_storage(destinationIndex) = _storage(sourceIndex)
					' Move clears the source slot to the type default, whereas Copy leaves it in
					' place.
					_storage(sourceIndex) = Nothing
				End Sub

				Public Overrides Sub Reset(index As Integer)
					If index < 0 Then index = (Not index) - 1
					_storage(index) = Nothing
				End Sub

				''' <summary>
				''' A new capacity replaces the array, copying the overlap only when preserving. The
				''' same capacity without preserving clears the array in place and keeps the
				''' instance, so a MULStorageImpl that aliases it sees the cleared values.
				''' </summary>
				Public Overrides Sub Resize(capacity As Integer, preserveItems As Boolean)
					If capacity <> _storage.Length Then
						Dim storage = If(capacity = 0, _emptyStorage, New TProperty(capacity - 1) {})
						If preserveItems Then Array.Copy(_storage, storage, Math.Min(capacity, _storage.Length))
						_storage = storage
					ElseIf capacity <> 0 AndAlso Not preserveItems Then
						Array.Copy(New TProperty(capacity - 1) {}, _storage, _storage.Length)
					End If
				End Sub

				Public Overrides Sub SetValue(index As Integer, value As TProperty)
					If index < 0 Then index = (Not index) - 1
					_storage(index) = value
				End Sub

				Public Overrides Sub SetValue(index As Integer, mulId As String, value As TProperty)
					If index < 0 Then index = (Not index) - 1
					_storage(index) = value
				End Sub

				''' <summary>
				''' Adopts the given array when its length equals storageSize; otherwise it copies
				''' the overlap into a new array, leaving the extra slots at the type default.
				''' </summary>
				Protected Overrides Sub SetStorage(storage As TProperty(), storageSize As Integer)
					Dim storageLength = storage.Length
					If storageSize = storageLength Then
						_storage = storage
					Else
						_storage = New TProperty(storageSize - 1) {}
						If storageLength > storageSize Then storageLength = storageSize
						Array.Copy(storage, _storage, storageLength)
					End If
				End Sub

				Public Overrides Sub SetValueAsObject(index As Integer, value As Object)
					If index < 0 Then index = (Not index) - 1
					Try
						' A failed cast is swallowed, and the slot keeps its old value.
						_storage(index) = CType(value, TProperty)
					Catch ex As Exception

					End Try
				End Sub

				Public Overrides Sub SetValueAsObject(index As Integer, mulId As String, value As Object)
					If index < 0 Then index = (Not index) - 1
					Try
						_storage(index) = CType(value, TProperty)
					Catch ex As Exception

					End Try
				End Sub

				Public Overrides Sub StreamIn(index As Integer, value As Object)
					If index < 0 Then index = (Not index) - 1
					Try
						_storage(index) = CType(value, TProperty)
					Catch ex As Exception

					End Try
				End Sub

				Public Overrides Function StreamOut(index As Integer) As Object
					If index < 0 Then index = (Not index) - 1
					Return _storage(index)
				End Function

				''' <summary>
				''' Always returns True, since every slot holds some value and the default counts as
				''' one.
				''' </summary>
				Public Overrides Function TryGetValue(index As Integer, ByRef value As TProperty) As Boolean
					If index < 0 Then index = (Not index) - 1
					value = _storage(index)
					Return True
				End Function

				Public Overrides Function TryGetValue(index As Integer, mulId As String, ByRef value As TProperty) As Boolean
					If index < 0 Then index = (Not index) - 1
					value = _storage(index)
					Return True
				End Function

				Public Overrides Function TryGetValueAsObject(index As Integer, ByRef value As Object) As Boolean
					If index < 0 Then index = (Not index) - 1
					value = _storage(index)
					Return True
				End Function

				Public Overrides Function TryGetValueAsObject(index As Integer, mulId As String, ByRef value As Object) As Boolean
					If index < 0 Then index = (Not index) - 1
					value = _storage(index)
					Return True
				End Function

				Public Overrides Function TrySetValue(index As Integer, value As TProperty) As Boolean
					If index < 0 Then index = (Not index) - 1
					_storage(index) = value
					Return True
				End Function

				Public Overrides Function TrySetValue(index As Integer, mulId As String, value As TProperty) As Boolean
					If index < 0 Then index = (Not index) - 1
					_storage(index) = value
					Return True
				End Function

				Public Overrides Function TrySetValueAsObject(index As Integer, value As Object) As Boolean
					If index < 0 Then index = (Not index) - 1
					Try
						_storage(index) = CType(value, TProperty)
						Return True
					Catch
						Return False
					End Try
				End Function

				Public Overrides Function TrySetValueAsObject(index As Integer, mulId As String, value As Object) As Boolean
					If index < 0 Then index = (Not index) - 1
					Try
						_storage(index) = CType(value, TProperty)
						Return True
					Catch
						Return False
					End Try
				End Function

				''' <summary>
				''' Wraps a StorageImpl, the main storage, and keeps one StorageImpl per mulId in
				''' _mulStorages. Its inherited _storage always aliases the array of the current
				''' storage, so the overloads without mulId read and write whichever storage the
				''' current MUL id selects, while the mulId overloads go to that id's storage. When
				''' the current id in the status row changes, or the storage for the current id is
				''' replaced, it swaps the visible array and broadcasts a property change for the
				''' column.
				''' </summary>
				Private Class MULStorageImpl
					Inherits StorageImpl

					Public Sub New(column As ModelColumn, storage As StorageImpl)
						' The True flag is passed through to Storage as MULSupported, and _storage
						' starts out aliased to the main array.
						MyBase.New(True)
						Dim container As ModelRowContainer = column.Container
						_column = column
						_storage = storage._storage
						_mainStorage = storage
						_currentStorage = storage
						' The column holding the current id comes from the status view's table
						' when the container provides one. Otherwise it is the column named
						' "CurrentMULId" in the container's BasedOn table. It may be Nothing, in
						' which case no change handler is attached.
						If TypeOf (container) Is Interfaces.IStatusViewProvider Then
							_currentMULIdColumn = TryCast(CType(container, Interfaces.IStatusViewProvider).StatusView.Table, Specialized.StatusView.StatusTable)?.CurrentMULIdColumn
						Else
							_currentMULIdColumn = TryCast(container.BasedOn()._columns("CurrentMULId"), ModelColumn(Of String))
						End If
						If _currentMULIdColumn IsNot Nothing Then
							_currentMULIdColumn.Container.AddHandler(AddressOf _statusTable_PropertyChanged, Nothing, _currentMULIdColumn)
							' The initial id is read from the first row of the status container
							' when it has rows; otherwise the field initializer's value stays.
							If _currentMULIdColumn.Container.Rows.Count <> 0 Then _currentMULId = CType(_currentMULIdColumn.Container.Rows(0), ModelRow).Get(_currentMULIdColumn)
						End If
					End Sub

					Public Overrides Function CancelMULCapability() As Storage
						' Detaches the handler attached in the constructor and hands back the main
						' storage; the per-mulId storages are not carried over.
						If _currentMULIdColumn IsNot Nothing Then _currentMULIdColumn.Container.RemoveHandler(AddressOf _statusTable_PropertyChanged, Nothing, _currentMULIdColumn)
						Return _mainStorage
					End Function

					Public Overrides Sub Copy(sourceIndex As Integer, destinationIndex As Integer)
						' Copy, Move, Reset, StreamIn and StreamOut act on the main storage only,
						' whichever storage is current.
						_mainStorage.Copy(sourceIndex, destinationIndex)
					End Sub

					Public Overrides Function GetValue(index As Integer, mulId As String) As TProperty
						Return GetStorage(mulId).GetValue(index)
					End Function

					<MethodImpl(MethodImplOptions.AggressiveInlining)>
					Private Overloads Function GetStorage(mulId As String) As StorageImpl
						' The result is seeded with the main storage before the lookup for mulId.
						Dim result As StorageImpl = _mainStorage
						_mulStorages.TryGetValue(mulId, result)
						Return result
					End Function

					Protected Overrides Function GetStorage(storageSize As Integer) As TProperty()
						' Snapshots come from the current storage.
						Return _currentStorage.GetStorage(storageSize)
					End Function

					Public Overrides Function GetValueAsObject(index As Integer, mulId As String) As Object
						Return GetStorage(mulId).GetValueAsObject(index)
					End Function

					Public Overrides Sub Move(sourceIndex As Integer, destinationIndex As Integer)
						_mainStorage.Move(sourceIndex, destinationIndex)
					End Sub

					Public Overrides Sub Reset(index As Integer)
						_mainStorage.Reset(index)
					End Sub

					Public Overrides Sub Resize(capacity As Integer, preserveItems As Boolean)
						' The current storage is resized first. With preserveItems its new array
						' is aliased directly without a broadcast; otherwise SetStorage aliases it
						' and broadcasts if the array instance changed. The main storage is
						' resized as well when it is not the current one.
						_currentStorage.Resize(capacity, preserveItems)
						If preserveItems Then
							_storage = _currentStorage._storage
						Else
							SetStorage(_currentStorage)
						End If
						If _currentStorage IsNot _mainStorage Then _
							_mainStorage.Resize(capacity, preserveItems)
					End Sub

					Public Overrides Sub SetValue(index As Integer, mulId As String, value As TProperty)
						GetStorage(mulId).SetValue(index, value)
					End Sub

					Public Overrides Function SetMULStorage(mulId As String, storage As Storage) As Boolean
						Dim oldStorage As StorageImpl = Nothing
						If storage Is Nothing Then
							' Passing Nothing removes the entry for mulId and returns False when
							' there was none. If the removed storage was the current one, the main
							' storage becomes current.
							If _mulStorages.TryRemove(mulId, oldStorage) <> Common.Enums.enumTryRemoveResult.removed Then Return False
							If oldStorage Is _currentStorage Then
								SetStorage(_mainStorage)
							End If
							Return True
						End If
						' Only StorageImpl instances are accepted, and passing this wrapper itself
						' stands for the main storage.
						If TypeOf (storage) Is StorageImpl = False Then Return False
						Dim newStorage As StorageImpl = CType(If(storage Is Me, _mainStorage, storage), StorageImpl)
						If _mulStorages.TryRemove(mulId, oldStorage) Then
							If oldStorage Is _currentStorage Then
								SetStorage(newStorage)
							End If
						End If
						_mulStorages(mulId) = newStorage
						' The current id is matched without regard to letter case, so registering
						' a storage for an id that differs from the current one only in case
						' switches to it at once.
						If StringComparer.InvariantCultureIgnoreCase.Compare(_currentMULId, mulId) = 0 Then
							SetStorage(newStorage)
						End If
						Return True
					End Function

					<MethodImpl(MethodImplOptions.AggressiveInlining)>
					Private Overloads Sub SetStorage(storage As StorageImpl)
						' The current storage and the visible array always change together.
						_currentStorage = storage
						SetStorage(storage._storage)
					End Sub

					<MethodImpl(MethodImplOptions.AggressiveInlining)>
					Private Overloads Sub SetStorage(storage As TProperty())
						' No event is raised when the array instance is unchanged.
						If _storage Is storage Then Return
						' _storage must still hold the old array here, which is why it is wrapped
						' in the throwaway column before the assignment, so the event args receive
						' the old values alongside the column.
						Dim oldColumn As New ModelColumn(Of TProperty)("temp", Nothing) With {._columnStorage = New StorageImpl() With {._storage = _storage}}
						Dim e As New ComponentModel.Generic.BroadcastPropertyChangedEventArgs(Of TProperty)(_column, oldColumn)
						_storage = storage
						_column.BroadcastPropertyChanged(e)
					End Sub

					Protected Overrides Sub SetStorage(storage As TProperty(), storageSize As Integer)
						' Writes the snapshot into the current storage, then re-aliases its
						' possibly new array, broadcasting if the array changed.
						_currentStorage.SetStorage(storage, storageSize)
						SetStorage(_currentStorage)
					End Sub

					Public Overrides Sub SetValueAsObject(index As Integer, mulId As String, value As Object)
						GetStorage(mulId).SetValueAsObject(index, value)
					End Sub

					Private Sub _statusTable_PropertyChanged(sender As Object, e As System.ComponentModel.PropertyChangedEventArgs)
						' sender is cast to ModelRow and its current id is read; GetStorage then
						' selects the storage to make current for that id.
						_currentMULId = CType(sender, ModelRow).Get(_currentMULIdColumn)
						SetStorage(GetStorage(_currentMULId))
					End Sub

					Public Overrides Sub StreamIn(index As Integer, value As Object)
						_mainStorage.StreamIn(index, value)
					End Sub

					Public Overrides Function StreamOut(index As Integer) As Object
						Return _mainStorage.StreamOut(index)
					End Function

					Public Overrides Function TryGetValue(index As Integer, mulId As String, ByRef value As TProperty) As Boolean
						Return GetStorage(mulId).TryGetValue(index, value)
					End Function

					Public Overrides Function TryGetValueAsObject(index As Integer, mulId As String, ByRef value As Object) As Boolean
						Return GetStorage(mulId).TryGetValueAsObject(index, value)
					End Function

					Public Overrides Function TrySetValue(index As Integer, mulId As String, value As TProperty) As Boolean
						Return GetStorage(mulId).TrySetValue(index, value)
					End Function

					Public Overrides Function TrySetValueAsObject(index As Integer, mulId As String, value As Object) As Boolean
						Return GetStorage(mulId).TrySetValueAsObject(index, value)
					End Function

					''' <summary>
					''' The initial current id, kept until the constructor reads one from the status
					''' container or the handler receives a change.
					''' </summary>
					Private _currentMULId As String = "de"
					''' <summary>
					''' Keyed by mulId; each value is a StorageImpl registered through
					''' SetMULStorage.
					''' </summary>
					Private ReadOnly _mulStorages As New ObroFen.Collections.Generic.AllowNullDictionary(Of String, StorageImpl)
					Private ReadOnly _column As ModelColumn
					Private ReadOnly _mainStorage As StorageImpl
					Private _currentStorage As StorageImpl
					Private ReadOnly _currentMULIdColumn As ModelColumn(Of String)

				End Class

			End Class

			''' <summary>
			''' StorageImpl variant whose empty slots hold a configured default instead of the
			''' type's default. Construction, Reset and Resize write _customDefaultValue into every
			''' slot they clear or add.
			''' </summary>
			Private Class StorageImplCustomDefaultValue
				Inherits StorageImpl

				Public Sub New(capacity As Integer, customDefaultValue As TProperty)
					MyBase.New(capacity)

					_customDefaultValue = customDefaultValue

					' Every slot starts as the custom default: a capacity of 5 fills 0-3 in the
					' loop and 4 in the tail.
					For i As Integer = 0 To capacity - 2 Step 2
						_storage(i) = customDefaultValue
						_storage(i + 1) = customDefaultValue
					Next
					If (capacity And 1) = 1 Then _storage(capacity - 1) = customDefaultValue
				End Sub

				Public Sub New(storage As TProperty(), customDefaultValue As TProperty)
					' The given array is adopted as is, and no slot is rewritten with the custom
					' default.
					MyBase.New(storage)
					_customDefaultValue = customDefaultValue
				End Sub

				Public Sub New(source As Storage(Of TProperty), storageSize As Integer, customDefaultValue As TProperty)
					MyBase.New(source, storageSize)
					Dim length As Integer = source.Capacity
					_customDefaultValue = customDefaultValue
					' The base constructor copied min(capacity, storageSize) values, and the rest
					' get the custom default. For capacity 3 and storageSize 8, the loop fills 3-4
					' and 5-6, and since 8 - 3 is odd the tail fills 7.
					If length < storageSize Then
						For i As Integer = length To storageSize - 2 Step 2
							_storage(i) = customDefaultValue
							_storage(i + 1) = customDefaultValue
						Next
						If ((storageSize - length) And 1) = 1 Then _storage(storageSize - 1) = customDefaultValue
					End If
				End Sub

				Protected Overrides Function GetStorage(storageSize As Integer) As TProperty()
					'Если текущая длина массива меньше или равна необходимой длине массива, то возвращаем сам массив
					Dim length = _storage.Length
					If length = storageSize Then Return _storage
					'Иначе создаем массив с размером storageSize и при необходимости заполняем заданными значениеми (_storage) и инициализируем значением по умочанию оставшиеся элементы массива
					Dim result(storageSize - 1) As TProperty
					If length > storageSize Then length = storageSize
					Array.Copy(_storage, result, length)
					'Пытаемся расширить возможные пробелы типом по умолчанию
					If storageSize > length Then
						For i As Integer = length To storageSize - 2 Step 2
							result(i) = _defaultValue
							result(i + 1) = _defaultValue
						Next
						If ((storageSize - length) And 1) = 1 Then result(storageSize - 1) = _defaultValue
					End If
					Return result
				End Function

				Public Overrides Sub Reset(index As Integer)
					If index < 0 Then index = (Not index) - 1
					' Reset restores the custom default rather than the type default, so a reset
					' slot reads like a new one.
					_storage(index) = _customDefaultValue
				End Sub

				Public Overrides Sub Resize(capacity As Integer, preserveItems As Boolean)
					Dim length = _storage.Length
					' Growing from length 4 to capacity 7 with preserveItems copies slots 0-3, the
					' loop fills 4-5, and the odd remainder fills 6. Without preserveItems, length
					' becomes 0 and all seven slots get the custom default.
					If capacity <> length Then
						Dim storage = If(capacity = 0, _emptyStorage, New TProperty(capacity - 1) {})
						If capacity < length Then length = capacity
						If preserveItems Then
							Array.Copy(_storage, storage, length)
						Else
							length = 0
						End If
						If length < capacity Then
							For i As Integer = length To capacity - 2 Step 2
								storage(i) = _customDefaultValue
								storage(i + 1) = _customDefaultValue
							Next
							If ((capacity - length) And 1) = 1 Then storage(capacity - 1) = _customDefaultValue
						End If
						_storage = storage
					ElseIf capacity <> 0 AndAlso Not preserveItems Then
						'Инициализируем критерием по умочанию 
						For i As Integer = 0 To capacity - 2 Step 2
							_storage(i) = _customDefaultValue
							_storage(i + 1) = _customDefaultValue
						Next
						If (capacity And 1) = 1 Then _storage(capacity - 1) = _customDefaultValue
					End If
				End Sub

				Protected Overrides Sub SetStorage(storage As TProperty(), storageSize As Integer)
					Dim storageLength = storage.Length
					'Если получившийся размер равен размеру массива - просто заменяем массив
					If storageSize = storageLength Then
						_storage = storage
						Return
					End If
					'Создаем новый массив и копируем в него данные
					_storage = New TProperty(storageSize - 1) {}
					If storageLength > storageSize Then storageLength = storageSize
					Array.Copy(storage, _storage, storageLength)
					' Nothing is left to pad when the given array already covered storageSize.
					If storageSize <= storageLength Then Return
					'Пытаемся расширить возможные пробелы типом по умолчанию
					For i As Integer = storageLength To storageSize - 2 Step 2
						_storage(i) = _defaultValue
						_storage(i + 1) = _defaultValue
					Next
					If ((storageSize - storageLength) And 1) = 1 Then _storage(storageSize - 1) = _defaultValue
				End Sub

#Region "GetDefaultValue region"
				''' <summary>
				''' The value written into every slot that is cleared or added.
				''' </summary>
				Private ReadOnly _customDefaultValue As TProperty
#End Region
			End Class

#End Region

		End Class


	End Class

End Namespace
