' Stores a string identifier per storage slot and creates one on demand. Every read path that
' finds a null or empty slot generates a new GUID in the 32-digit "N" format, writes it back and
' returns it, so later reads of that slot return the same identifier. Plain writes store the given
' string as is. The Try setters refuse null, empty and, for objects, non-string values. Array
' management (resize, copy, move, snapshot) mirrors the plain array storages on a single String
' array.
Imports System.Runtime.CompilerServices
Imports ObroFen.Utils.Exceptions.ModelPropertySetException
Namespace Data.Storage
	Partial Friend Class StorageManager
		Friend Class GuidStorage
			Inherits Storage(Of String)

#Region "Declarations"
			Private _storage As String()
			Public Sub New(capacity As Integer)
				' The capacity is rounded by NormalizeCapacity, so a request for 0 slots yields
				' 64.
				ReDim _storage(NormalizeCapacity(capacity) - 1)
			End Sub

			Public Sub New(source As Storage(Of String), storageSize As Integer)
				' Adopts the array produced by the source's GetStorage. When the source returns
				' its own array, as StorageImpl does when the length already equals storageSize,
				' both storages then share it.
				_storage = GetStorage(source, storageSize)
			End Sub

#End Region

#Region "Public members"

			Public Overrides ReadOnly Property Capacity() As Integer
				Get
					Return _storage.Length
				End Get
			End Property

			Public Overrides Sub Copy(sourceIndex As Integer, destinationIndex As Integer)
				' Both indices accept the negative encoding. The slot's string is copied as it is,
				' even when empty, without generating a GUID.
				If destinationIndex < 0 Then destinationIndex = (Not destinationIndex) - 1
				If sourceIndex < 0 Then sourceIndex = (Not sourceIndex) - 1
				_storage(destinationIndex) = _storage(sourceIndex)
			End Sub

			Public Overrides Function [Get](index As Integer) As String
				If index < 0 Then index = (Not index) - 1
				Dim value As String = _storage(index)
				' Null and empty both count as missing, so a slot holding an empty string still
				' gets a fresh GUID on its next read.
				If String.IsNullOrEmpty(value) Then
					value = Guid.NewGuid().ToString("N")
					_storage(index) = value
				End If
				Return value
			End Function

			Public Overrides Function [Get](index As Integer, mulId As String) As String
				If index < 0 Then index = (Not index) - 1
				Dim value As String = _storage(index)
				If String.IsNullOrEmpty(value) Then
					value = Guid.NewGuid().ToString("N")
					_storage(index) = value
				End If
				Return value
			End Function

			''' <summary>
			''' No GUIDs are generated while taking a snapshot, so empty slots travel as null or
			''' empty strings.
			''' </summary>
			Protected Overrides Function GetStorage(storageSize As Integer) As String()
				'Если текущая длина массива меньше или равна необходимой длине массива, то возвращаем сам массив
				Dim length = _storage.Length
				If length = storageSize Then Return _storage
				'Иначе создаем массив с размером storageSize и при необходимости заполняем заданными значениеми (_storage) и инициализируем значением по умочанию оставшиеся элементы массива
				Dim result(storageSize - 1) As String
				If length > storageSize Then length = storageSize
				Array.Copy(_storage, result, length)
				Return result
			End Function

			Public Overrides Function GetValueAsObject(index As Integer) As Object
				If index < 0 Then index = (Not index) - 1
				Dim value As String = _storage(index)
				If String.IsNullOrEmpty(value) Then
					value = Guid.NewGuid().ToString("N")
					_storage(index) = value
				End If
				Return value
			End Function

			Public Overrides Function GetValueAsObject(index As Integer, mulId As String) As Object
				If index < 0 Then index = (Not index) - 1
				Dim value As String = _storage(index)
				If String.IsNullOrEmpty(value) Then
					value = Guid.NewGuid().ToString("N")
					_storage(index) = value
				End If
				Return value
			End Function

			Public Overrides Sub Move(sourceIndex As Integer, destinationIndex As Integer)
				If destinationIndex < 0 Then destinationIndex = (Not destinationIndex) - 1
				If sourceIndex < 0 Then sourceIndex = (Not sourceIndex) - 1
				_storage(destinationIndex) = _storage(sourceIndex)
				' Move leaves the source slot null, so a later read there generates a new GUID
				' rather than returning the moved one.
				_storage(sourceIndex) = Nothing
			End Sub

			Public Overrides Sub Reset(index As Integer)
				If index < 0 Then index = (Not index) - 1
				_storage(index) = Nothing
			End Sub

			''' <summary>
			''' A different capacity allocates a new array (the shared empty one for 0) and copies
			''' the overlap only when preserving. The same capacity without preserving clears the
			''' existing array in place by copying an all-null array over it, which keeps the same
			''' array instance.
			''' </summary>
			Public Overrides Sub Resize(capacity As Integer, preserveItems As Boolean)
				If capacity <> _storage.Length Then
					Dim storage = If(capacity = 0, _emptyStorage, New String(capacity - 1) {})
					If preserveItems Then
						Array.Copy(_storage, storage, Math.Min(capacity, _storage.Length))
					End If
					_storage = storage
				ElseIf capacity <> 0 AndAlso Not preserveItems Then
					Array.Copy(New String(capacity - 1) {}, _storage, _storage.Length)
				End If
			End Sub

			Public Overrides Sub [Set](index As Integer, value As String)
				If index < 0 Then index = (Not index) - 1
				_storage(index) = value
			End Sub

			Public Overrides Sub [Set](index As Integer, mulId As String, value As String)
				If index < 0 Then index = (Not index) - 1
				_storage(index) = value
			End Sub

			''' <summary>
			''' Adopts the given array when its length matches storageSize; otherwise it copies the
			''' array into a new one of storageSize, truncating or leaving trailing slots null.
			''' </summary>
			Protected Overrides Sub SetStorage(storage As String(), storageSize As Integer)
				Dim storageLength = storage.Length
				'Если получившийся размер равен размеру массива - просто заменяем массив
				If storageLength = storageSize Then
					_storage = storage
					Return
				End If
				'Создаем новый массив и копируем в него данные
				If storageSize < storageLength Then storageLength = storageSize
				_storage = New String(storageSize - 1) {}
				Array.Copy(storage, _storage, storageLength)
			End Sub

			Public Overrides Sub SetValueAsObject(index As Integer, value As Object)
				If index < 0 Then index = (Not index) - 1
				' Any conversion error from CStr is swallowed, and the slot keeps its old value.
				Try
					_storage(index) = CStr(value)
				Catch
				End Try
			End Sub

			Public Overrides Sub SetValueAsObject(index As Integer, mulId As String, value As Object)
				If index < 0 Then index = (Not index) - 1
				Try
					_storage(index) = CStr(value)
				Catch
				End Try
			End Sub

			Public Overrides Sub StreamIn(index As Integer, value As Object)
				If index < 0 Then index = (Not index) - 1
				Try
					_storage(index) = CStr(value)
				Catch
				End Try
			End Sub

			Public Overrides Function StreamOut(index As Integer) As Object
				If index < 0 Then index = (Not index) - 1
				Dim value As String = _storage(index)
				If String.IsNullOrEmpty(value) Then
					value = Guid.NewGuid().ToString("N")
					_storage(index) = value
				End If
				Return value
			End Function

			''' <summary>
			''' Always succeeds: an empty slot is filled with a new GUID before returning, so value
			''' is never null or empty.
			''' </summary>
			Public Overrides Function TryGet(index As Integer, ByRef value As String) As Boolean
				If index < 0 Then index = (Not index) - 1
				value = _storage(index)
				If String.IsNullOrEmpty(value) Then
					value = Guid.NewGuid().ToString("N")
					_storage(index) = value
				End If
				Return True
			End Function

			Public Overrides Function TryGet(index As Integer, mulId As String, ByRef value As String) As Boolean
				If index < 0 Then index = (Not index) - 1
				value = _storage(index)
				If String.IsNullOrEmpty(value) Then
					value = Guid.NewGuid().ToString("N")
					_storage(index) = value
				End If
				Return True
			End Function

			Public Overrides Function TryGetValueAsObject(index As Integer, ByRef value As Object) As Boolean
				If index < 0 Then index = (Not index) - 1
				value = _storage(index)
				If String.IsNullOrEmpty(CStr(value)) Then
					value = Guid.NewGuid().ToString("N")
					_storage(index) = CStr(value)
				End If
				Return True
			End Function

			Public Overrides Function TryGetValueAsObject(index As Integer, mulId As String, ByRef value As Object) As Boolean
				If index < 0 Then index = (Not index) - 1
				value = _storage(index)
				If String.IsNullOrEmpty(CStr(value)) Then
					value = Guid.NewGuid().ToString("N")
					_storage(index) = CStr(value)
				End If
				Return True
			End Function

			Public Overrides Function TrySet(index As Integer, value As String) As Boolean
				' Refuses null or empty before touching the storage, so TrySet cannot clear a
				' slot; Set and Reset can.
				If String.IsNullOrEmpty(value) Then Return False
				If index < 0 Then index = (Not index) - 1
				_storage(index) = value
				Return True
			End Function

			Public Overrides Function TrySet(index As Integer, mulId As String, value As String) As Boolean
				If String.IsNullOrEmpty(value) Then Return False
				If index < 0 Then index = (Not index) - 1
				_storage(index) = value
				Return True
			End Function

			Public Overrides Function TrySetValueAsObject(index As Integer, value As Object) As Boolean
				' Accepts only String instances with content; other types are refused instead of
				' converted, unlike SetValueAsObject, which applies CStr.
				If Not TypeOf (value) Is String OrElse String.IsNullOrEmpty(CStr(value)) Then Return False
				If index < 0 Then index = (Not index) - 1
				_storage(index) = CStr(value)
				Return True
			End Function

			Public Overrides Function TrySetValueAsObject(index As Integer, mulId As String, value As Object) As Boolean
				If Not TypeOf (value) Is String OrElse String.IsNullOrEmpty(CStr(value)) Then Return False
				If index < 0 Then index = (Not index) - 1
				_storage(index) = CStr(value)
				Return True
			End Function

#End Region

		End Class

	End Class

End Namespace
