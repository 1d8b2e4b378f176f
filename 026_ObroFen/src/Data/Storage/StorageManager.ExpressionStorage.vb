' Keeps one value per storage slot in a growable array, paired with a flag per slot that records
' whether the slot was written since its last reset or clearing resize. Every accessor first maps
' a negative index to its slot and then calls CheckIndex. CheckIndex grows both arrays instead of
' failing when the index lies past the capacity, so a read past the end returns the type default
' after the growth. The TryGet members report False for slots never written, which plain GetValue
' cannot tell apart from a stored default.
Imports System.Runtime.CompilerServices
Imports ObroFen.Utils
Imports ObroFen.Utils.Exceptions.ModelPropertySetException

Namespace Data.Storage
	Partial Friend Class StorageManager

		Friend Class ExpressionStorage(Of TProperty) : Inherits Storage(Of TProperty)

#Region "Declarations"
			Private _storage As TProperty()
			Public Sub New(capacity As Integer)
				' The capacity is rounded by NormalizeCapacity, so a request for 100 slots gives
				' 128. The flag array starts at the same length with every flag False.
				ReDim _storage(NormalizeCapacity(capacity) - 1)
				_hasValues = New System.Collections.BitArray(_storage.Length)
			End Sub

#End Region

#Region "Public members"

			Public Overrides ReadOnly Property Capacity() As Integer
				Get
					Return _storage.Length
				End Get
			End Property

			Public Overrides Sub Copy(sourceIndex As Integer, destinationIndex As Integer)

			End Sub

			Public Overrides Function GetValue(index As Integer) As TProperty
				' A negative index names slot -index - 2, so -2 reads slot 0 and -3 reads slot 1.
				If index < 0 Then index = (Not index) - 1
				CheckIndex(index)
				Return _storage(index)
			End Function

			Public Overrides Function GetValue(index As Integer, mulId As String) As TProperty
				If index < 0 Then index = (Not index) - 1
				CheckIndex(index)
				Return _storage(index)
			End Function


			''' <summary>
			''' When the live array is returned, the caller shares it with this storage; CopyFrom
			''' and CopyTo therefore copy the result before handing it on.
			''' </summary>
			Protected Overrides Function GetStorage(storageSize As Integer) As TProperty()
				'Если текущая длина массива меньше или равна необходимой длине массива, то возвращаем сам массив
				Dim length = _storage.Length
				If length = storageSize Then Return _storage
				'Иначе создаем массив с размером storageSize и при необходимости заполняем заданными значениеми (_storage) и инициализируем значением по умочанию оставшиеся элементы массива
				Dim result(storageSize - 1) As TProperty
				If storageSize < length Then length = storageSize
				Array.Copy(_storage, result, length)
				Return result
			End Function

			Public Overrides Function GetValueAsObject(index As Integer) As Object
				If index < 0 Then index = (Not index) - 1
				CheckIndex(index)
				Return _storage(index)
			End Function

			Public Overrides Function GetValueAsObject(index As Integer, mulId As String) As Object
				If index < 0 Then index = (Not index) - 1
				CheckIndex(index)
				Return _storage(index)
			End Function

			''' <summary>
			''' True only after a successful set on this slot, and only until the next Reset or
			''' non-preserving Resize.
			''' </summary>
			Public Function HasValue(index As Integer) As Boolean
				If index < 0 Then index = (Not index) - 1
				CheckIndex(index)
				Return _hasValues.Item(index)
			End Function

			Public Overrides Sub Move(sourceIndex As Integer, destinationIndex As Integer)

			End Sub

			Public Overrides Sub Reset(index As Integer)
				If index < 0 Then index = (Not index) - 1
				CheckIndex(index)
				_storage(index) = Nothing
				_hasValues(index) = False
			End Sub

			''' <summary>
			''' Setting BitArray.Length truncates the flags or extends them with False. With
			''' preserveItems, the surviving slots keep both their values and their flags; otherwise
			''' all flags are cleared and the new array starts at defaults. A capacity of 0 installs
			''' the shared empty array.
			''' </summary>
			Public Overrides Sub Resize(capacity As Integer, preserveItems As Boolean)
				Dim storage = If(capacity = 0, _emptyStorage, New TProperty(capacity - 1) {})
				_hasValues.Length = capacity
				If preserveItems Then
					Array.Copy(_storage, storage, Math.Min(capacity, _storage.Length))
				Else
					_hasValues.SetAll(False)
				End If
				_storage = storage
			End Sub

			Public Overrides Sub SetValue(index As Integer, value As TProperty)
				If index < 0 Then index = (Not index) - 1
				CheckIndex(index)
				_storage(index) = value
				_hasValues(index) = True
			End Sub

			Public Overrides Sub SetValue(index As Integer, mulId As String, value As TProperty)
				If index < 0 Then index = (Not index) - 1
				CheckIndex(index)
				_storage(index) = value
				_hasValues(index) = True
			End Sub

			Protected Overrides Sub SetStorage(storage As TProperty(), storageSize As Integer)
			End Sub

			Public Overrides Sub SetValueAsObject(index As Integer, value As Object)
				If index < 0 Then index = (Not index) - 1
				CheckIndex(index)
				' A value that cannot be cast makes CType throw before either write, so the slot
				' and its flag stay as they were and the failure is swallowed.
				Try
					_storage(index) = CType(value, TProperty)
					_hasValues(index) = True
				Catch
				End Try
			End Sub

			Public Overrides Sub SetValueAsObject(index As Integer, mulId As String, value As Object)
				If index < 0 Then index = (Not index) - 1
				CheckIndex(index)
				Try
					_storage(index) = CType(value, TProperty)
					_hasValues(index) = True
				Catch
				End Try
			End Sub

			Public Overrides Sub StreamIn(index As Integer, value As Object)
				If index < 0 Then index = (Not index) - 1
				CheckIndex(index)
				Try
					_storage(index) = CType(value, TProperty)
					_hasValues(index) = True
				Catch
				End Try
			End Sub

			Public Overrides Function StreamOut(index As Integer) As Object
				If index < 0 Then index = (Not index) - 1
				CheckIndex(index)
				Return _storage(index)
			End Function

			''' <summary>
			''' Returns False and leaves value untouched when the slot was never written, even
			''' though the array holds the default there.
			''' </summary>
			Public Overrides Function TryGetValue(index As Integer, ByRef value As TProperty) As Boolean
				If index < 0 Then index = (Not index) - 1
				CheckIndex(index)
				If _hasValues(index) Then
					value = _storage(index)
					Return True
				End If
				Return False
			End Function

			Public Overrides Function TryGetValue(index As Integer, mulId As String, ByRef value As TProperty) As Boolean
				If index < 0 Then index = (Not index) - 1
				CheckIndex(index)
				If _hasValues(index) Then
					value = _storage(index)
					Return True
				End If
				Return False
			End Function

			Public Overrides Function TryGetValueAsObject(index As Integer, ByRef value As Object) As Boolean
				If index < 0 Then index = (Not index) - 1
				CheckIndex(index)
				If _hasValues(index) Then
					value = _storage(index)
					Return True
				End If
				Return False
			End Function

			Public Overrides Function TryGetValueAsObject(index As Integer, mulId As String, ByRef value As Object) As Boolean
				If index < 0 Then index = (Not index) - 1
				CheckIndex(index)
				If _hasValues(index) Then
					value = _storage(index)
					Return True
				End If
				Return False
			End Function

			Public Overrides Function TrySetValue(index As Integer, value As TProperty) As Boolean
				If index < 0 Then index = (Not index) - 1
				CheckIndex(index)
				_storage(index) = value
				_hasValues(index) = True
				Return True
			End Function

			Public Overrides Function TrySetValue(index As Integer, mulId As String, value As TProperty) As Boolean
				If index < 0 Then index = (Not index) - 1
				CheckIndex(index)
				_storage(index) = value
				_hasValues(index) = True
				Return True
			End Function

			''' <summary>
			''' Returns False instead of throwing when the cast fails; the slot is then unchanged.
			''' </summary>
			Public Overrides Function TrySetValueAsObject(index As Integer, value As Object) As Boolean
				If index < 0 Then index = (Not index) - 1
				CheckIndex(index)
				Try
					_storage(index) = CType(value, TProperty)
					_hasValues(index) = True
					Return True
				Catch
					Return False
				End Try
			End Function

			Public Overrides Function TrySetValueAsObject(index As Integer, mulId As String, value As Object) As Boolean
				If index < 0 Then index = (Not index) - 1
				CheckIndex(index)
				Try
					_storage(index) = CType(value, TProperty)
					_hasValues(index) = True
					Return True
				Catch
					Return False
				End Try
			End Function

#End Region

#Region "Private members"

			''' <summary>
			''' One flag per slot, kept at the same length as _storage by the constructor and by
			''' Resize.
			''' </summary>
			Private _hasValues As System.Collections.BitArray
			<MethodImpl(MethodImplOptions.AggressiveInlining)>
			Private Sub CheckIndex(index As Integer)
				' Grows to NormalizeCapacity(index + 1) and keeps the existing values. For
				' example, index 1499 asks for 1500 slots: (1500 + 16) >> 10 is 1, plus 1 gives 2,
				' shifted left by 10 gives 2048. Indices inside the array pass through untouched.
				If index >= _storage.Length Then Resize(NormalizeCapacity(index + 1), True)
			End Sub

#End Region
		End Class


	End Class

End Namespace
