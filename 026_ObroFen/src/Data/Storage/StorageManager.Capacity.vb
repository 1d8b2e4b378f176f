Imports ObroFen.Utils.Diagnostics
Imports ObroFen.Utils.Exceptions.ModelPropertySetException
Imports ObroFen.Utils

Namespace Data.Storage
	Partial Friend Class StorageManager
		Implements Collections.Generic.ModelColumnCollection(Of ModelColumn).IObserver

		''' <summary>
		''' Head of the free-slot list, -1 when the list is empty. A freed slot keeps the next link
		''' in _rows in negative form: Not (x + 1) equals -x - 2, so link 5 is stored as -7, the end
		''' of the list as -1, and (Not v) - 1 decodes it.
		''' </summary>
		Private _nextFreeStorageIndex As Integer = -1
		''' <summary>
		''' Slots handed out so far from the end of _rows, freed slots included. New slots come from
		''' here only when the free list is empty.
		''' </summary>
		Private _validRows As Integer = 0
		''' <summary>
		''' Maps each storage slot to its row number. Its length is the capacity that every column
		''' buffer is kept resized to.
		''' </summary>
		Private _rows() As Integer


		Public Sub New(table As ModelTable, Optional capacity As Integer = 0)
			_columns = table._columns
			_columns.AddObserver(Me)
			' NormalizeCapacity never returns less than 64, so _rows is never empty.
			capacity = NormalizeCapacity(capacity)
			ReDim _rows(capacity - 1)
			Dim columnsCount = _columns.Count
			For i As Integer = 0 To columnsCount - 1
				_columns.ColumnBuffer(i)._columnStorage.Resize(capacity, False)
			Next
		End Sub


#If DEBUG Then
		Private _columns As Collections.Generic.ModelColumnCollection(Of ModelColumn)
#Else
		Private ReadOnly _columns As Collections.Generic.ModelColumnCollection(Of ModelColumn)
#End If


		Private Sub IObserver_ColumnCollectionChanged(sender As Object, e As System.Collections.Specialized.NotifyCollectionChangedEventArgs) Implements Collections.Generic.ModelColumnCollection(Of ModelColumn).IObserver.ColumnCollectionChanged
			Select Case e.Action
				Case System.Collections.Specialized.NotifyCollectionChangedAction.Add
					For Each column As ModelColumn In e.NewItems
						' A column added later must match _rows.Length, or its first access to a
						' high slot would be out of range.
						column._columnStorage.Resize(_rows.Length, False)
					Next
				Case System.Collections.Specialized.NotifyCollectionChangedAction.Remove
				Case System.Collections.Specialized.NotifyCollectionChangedAction.Replace
				Case System.Collections.Specialized.NotifyCollectionChangedAction.Reset
				Case System.Collections.Specialized.NotifyCollectionChangedAction.Move 'do nothing
			End Select
		End Sub
		Public Function AddRow(row As Integer) As Integer
			#If DEBUG Then
			Contract.Requires(row >= 0)
			#End If
			Dim result As Integer
			' Freed slots are reused before the array grows.
			If _nextFreeStorageIndex <> -1 Then
				result = _nextFreeStorageIndex
				_nextFreeStorageIndex = (Not _rows(result)) - 1
			Else
				#If DEBUG Then
					Contract.Assert(_validRows >= 0)
				#End If
				' When full, grow _rows and every column buffer together, keeping the existing
				' values.
				If _validRows = _rows.Length Then
					'Добавляем строку
					Dim newCapacity = IncrementCapacity(_validRows)
					Dim rows(newCapacity - 1) As Integer
					Array.Copy(_rows, rows, _rows.Length)
					_rows = rows
					Dim columnsCount = _columns.Count
					For i As Integer = 0 To columnsCount - 1
						_columns.ColumnBuffer(i)._columnStorage.Resize(newCapacity, True)
					Next
				End If
				result = _validRows
				_validRows += 1
			End If
			_rows(result) = row
			Return result
		End Function

		''' <summary>
		''' Вместимость менеджера хранилища
		''' </summary>
		''' <value>Длина массива строк</value>
		Public ReadOnly Property Capacity() As Integer
			Get
				#If DEBUG Then
				Contract.Requires(_rows IsNot Nothing)
				#End If
				Return _rows.Length
			End Get
		End Property

		''' <summary>
		''' Создает дубликат хранилища по индексу (добавляет новую строку)
		''' </summary>
		''' <param name="storageIndex">Индекс старой строки</param>
		''' <returns>Индекс новой строки</returns>
		Public Function DuplicateRow(storageIndex As Integer) As Integer
			' A negative index names the same slot: (Not i) - 1 gives it back, so -5 means slot 3.
			If storageIndex < 0 Then storageIndex = (Not storageIndex) - 1
			' AddRow may grow the column buffers, so the copy must come after it. The new slot
			' maps to the same row number as the source slot.
			Dim result = AddRow(_rows(storageIndex))
			Dim columnsCount = _columns.Count
			For i As Integer = 0 To columnsCount - 1
				_columns.ColumnBuffer(i)._columnStorage.Copy(storageIndex, result)
			Next
			Return result
		End Function

		Private Function GetFreeEntries() As Integer
			Dim result = 0
			Dim storageIndex = _nextFreeStorageIndex
			While storageIndex <> -1
				result += 1
				storageIndex = (Not _rows(storageIndex)) - 1
			End While
			Return result
		End Function

		''' <summary>
		''' High-water mark; it still counts freed slots until ReorganizeStorage runs.
		''' </summary>
		Public Function GetStorageSize() As Integer
			Return _validRows
		End Function

		Public Shared Function IncrementCapacity(capacity As Integer) As Integer
			'Если размер буфера меньше или равен 1024 увеличиваем вдвое
			'Иначе увеличиваем пропорцонально 150% и округляем
			'до 1024 элементов (page 4k)
			Dim newCapacity As Integer
			' Up to 1024 the capacity doubles, so 64 becomes 128. Above that it grows by half and
			' the mask rounds up to a multiple of 1024: 2048 becomes 3072, and 1500 becomes 3072.
			If capacity <= 1024 Then
				newCapacity = capacity << 1
			Else
				newCapacity = (capacity + (capacity >> 1) + 1023) And ((Integer.MaxValue >> 10) << 10)
			End If
			Return newCapacity
		End Function

		''' <summary>
		''' Rounds up to 64, 128, 256, 512, 1024 and then to multiples of 1024, always at least 17
		''' above the request. For example 0 and 47 give 64, 48 gives 128, 1007 gives 1024 and 1008
		''' gives 2048.
		''' </summary>
		Public Shared Function NormalizeCapacity(capacity As Integer) As Integer
			'Выравниваем по сранице 4k (1024 элемента)
			If capacity >= 1008 Then Return ((capacity + 16 >> 10) + 1) << 10
			'0-47 -> 64
			If capacity < 496 Then
				If capacity < 240 Then
					If capacity < 112 Then
						Return If(capacity < 48, 64, 128)
					End If
					Return 256
				End If
				Return 512
			End If
			Return 1024
		End Function

		Public Sub RemoveRow(storageIndex As Integer)
			If storageIndex < 0 Then storageIndex = (Not storageIndex) - 1
			' The slot is linked into the free list and its column values are cleared; it then
			' becomes the new head.
			_rows(storageIndex) = Not (_nextFreeStorageIndex + 1)
			Dim columnsCount = _columns.Count
			For i As Integer = 0 To columnsCount - 1
				_columns.ColumnBuffer(i)._columnStorage.Reset(storageIndex)
			Next
			_nextFreeStorageIndex = storageIndex
		End Sub

		''' <summary>
		''' Освобождает освободившееся место в хранилище
		''' </summary>
		Public Sub ReorganizeStorage()
			' Counting walks the whole free list, so the cost grows with the number of freed
			' slots.
			Dim freeItems = GetFreeEntries
			If freeItems <> 0 Then
				'Нет смысла увеличивать размер массива создавать дырки и т.д. 
				'просто заполняем освободившиеся ячейки, а после изменяем размер  массива
				Dim newLength = _validRows - freeItems
				Dim tbl As ModelTable = CType(_columns.Container, ModelTable)
				' Live rows at the tail are moved into free slots below newLength, so every
				' remaining row ends up in slots 0 to newLength - 1.
				If newLength <> 0 Then 'Таблица не полностью очищена
					Dim nextFreeStorageIndex As Integer
					'Переставляем все строки, которые нужно удалить в конец
					While _validRows <> newLength
						_validRows -= 1
						If _rows(_validRows) < 0 Then Continue While 'При загрузке данных таблицы могут быть очищены сразу например в фильтре
						'переставляем первую пустую строку на место текущей, если текущая строка не пустая
						Do
							nextFreeStorageIndex = _nextFreeStorageIndex
							_nextFreeStorageIndex = (Not _rows(_nextFreeStorageIndex)) - 1
						Loop While nextFreeStorageIndex >= newLength 'Перемещаем только строки в пределах новой длины хранилища
						'Перемещяем строку
						_rows(nextFreeStorageIndex) = _rows(_validRows)
						_rows(_validRows) = -1
						' The row object is told its new slot. When there is no row object, there
						' is nothing to update.
						tbl.GetRow(_rows(nextFreeStorageIndex))?.MoveStorage(_validRows, nextFreeStorageIndex)
					End While
					Dim newCapacity = NormalizeCapacity(newLength)
					If newCapacity <> _rows.Length Then
						Dim rows(newCapacity - 1) As Integer
						If newLength <> 0 Then
							Array.Copy(_rows, rows, newLength)
						End If
						_rows = rows
						Dim columnsCount = _columns.Count
						For i As Integer = 0 To columnsCount - 1
							_columns.ColumnBuffer(i)._columnStorage.Resize(newCapacity, True)
						Next
					End If
					' Every free slot has been filled or dropped with the tail, so the list
					' restarts empty.
					_nextFreeStorageIndex = -1
				Else
					' Every row was freed: start over with the minimum capacity and cleared
					' buffers.
					_validRows = 0
					_nextFreeStorageIndex = -1
					_rows = New Integer(NormalizeCapacity(0) - 1) {}
					Dim columnsCount = _columns.Count
					For i As Integer = 0 To columnsCount - 1
						_columns.ColumnBuffer(i)._columnStorage.Resize(_rows.Length, False)
					Next
				End If
			End If
		End Sub
	End Class
End Namespace
