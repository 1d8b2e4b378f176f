' Keeps a fixed-size circular queue in one array: Append writes at _writePointer and, once the
' array is full, overwrites the oldest item and reports it through OnItemOverwritten, while
' Dequeue takes from the oldest end and Pop from the newest end. _readPointer marks the oldest
' item and is -1 when empty; on a non-empty buffer, equal read and write pointers mean full, so
' Count and the enumerator treat that case as a whole lap. Pop leaves values in their slots and
' counts them in _popCounter so UnPop can bring them back until Append, Clear or RemoveAt resets
' that count. Setting Capacity and RemoveAt rebuild the array with the oldest kept item at slot 0.
Namespace Collections.Generic
    ''' <summary>
    ''' Предоставляет буфер с перезаписью данных с головы по достижении конца.
    ''' </summary>
    Public Class RingBuffer(Of TItem)
        Implements IEnumerable(Of TItem)

        ''' <summary>
        ''' Inclusive slot range of the old array; RemoveAt treats a range whose StartAt exceeds
        ''' EndAt as empty and skips it.
        ''' </summary>
        Private Structure Interval
            Dim StartAt As Integer
            Dim EndAt As Integer
        End Structure

        ''' <summary>
        ''' Walks slots from the oldest item to the newest, reading the owner's pointers at each
        ''' step; _currentPointer is Int32.MinValue before the first MoveNext, -1 once finished, and
        ''' otherwise the slot of Current.
        ''' </summary>
        Private Class Enumerator
            Implements IEnumerator(Of TItem)

            Private _owner As RingBuffer(Of TItem)
            Private _currentPointer As Integer

            Public Sub New(owner As RingBuffer(Of TItem))
                _owner = owner
                Me.Reset()
            End Sub

            Public ReadOnly Property Current As TItem Implements IEnumerator(Of TItem).Current
                Get
                    ' Before the first MoveNext and after the end the pointer lies outside the
                    ' array, so Current gives the default value instead of reading a slot.
                    If _currentPointer < 0 OrElse _currentPointer >= _owner._capacity Then Return Nothing
                    Return _owner._buffer(_currentPointer)
                End Get
            End Property

            Private ReadOnly Property IEnumerator_Current As Object Implements IEnumerator.Current
                Get
                    Return Me.Current
                End Get
            End Property

            Public Function MoveNext() As Boolean Implements IEnumerator.MoveNext
                ' The first call starts at the oldest slot; on an empty buffer that is -1, so
                ' MoveNext returns False at once.
                If _currentPointer = Int32.MinValue Then
                    _currentPointer = _owner._readPointer
                ElseIf _currentPointer >= 0 Then
                    _currentPointer = _owner.Increment(_currentPointer)
                    ' Stopping on reaching the write pointer, rather than on the start slot, lets
                    ' a full buffer yield every item: with capacity 3 and both pointers at 1 the
                    ' walk visits 1, 2, 0 and ends when it comes back to 1.
                    If _currentPointer = _owner._writePointer Then _currentPointer = -1
                End If
                Return _currentPointer >= 0
            End Function

            Public Sub Reset() Implements IEnumerator.Reset
                _currentPointer = Int32.MinValue
            End Sub

#Region "IDisposable Support"
            Private disposedValue As Boolean ' Для определения избыточных вызовов

            ' Этот код добавлен редактором Visual Basic, чтобы правильно реализовать шаблон высвобождаемого класса.
            Protected Overridable Sub Dispose(disposing As Boolean)
                If Not Me.disposedValue Then
                End If
                Me.disposedValue = True
            End Sub

            ' Этот код добавлен редактором Visual Basic, чтобы правильно реализовать шаблон высвобождаемого класса.
            Public Sub Dispose() Implements IDisposable.Dispose
                ' Не изменяйте этот код.  Разместите код очистки в приведенном выше методе Dispose(disposing As Boolean).
                Me.Dispose(True)
                GC.SuppressFinalize(Me)
            End Sub
#End Region

        End Class

        Protected _buffer As TItem()
        Private _capacity As Integer = 0
        ''' <summary>
        ''' How many values Pop has stepped back over since the last Append, Clear or RemoveAt;
        ''' those values still sit in the slots from _writePointer onwards for UnPop.
        ''' </summary>
        Protected _popCounter As Integer = 0
        Protected _readPointer As Integer = -1
        ''' <summary>
        ''' Slot the next Append writes; when it equals a non-negative _readPointer the buffer is
        ''' full.
        ''' </summary>
        Protected _writePointer As Integer = 0

        Public Sub New(capacity As Integer)
            ' A capacity below 1 is raised to 1, so Increment and Decrement always have at least
            ' one slot to wrap over.
            _capacity = System.Math.Max(1, capacity)
            _buffer = CType(System.Array.CreateInstance(GetType(TItem), _capacity), TItem())
        End Sub

        Private Function IEnumerableOf_GetEnumerator() As IEnumerator(Of TItem) Implements IEnumerable(Of TItem).GetEnumerator
            Return New Enumerator(Me)
        End Function

        Public Overloads Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Me.IEnumerableOf_GetEnumerator
        End Function

        Public Overridable Sub Append(item As TItem)
            ' The old value of the slot is kept only to pass it to OnItemOverwritten if the buffer
            ' turns out to be full.
            Dim dequeued = _buffer(_writePointer)

            ' The write below may land on the slot of the first popped value, so popped values can
            ' no longer be restored.
            _popCounter = 0

            _buffer(_writePointer) = item
            If _readPointer = -1 Then
                _readPointer = _writePointer
            ElseIf _readPointer = _writePointer Then
                OnItemOverwritten(dequeued)
                _readPointer = Increment(_readPointer)
            End If
            _writePointer = Increment(_writePointer)
        End Sub

        Public Overridable Property Capacity As Integer
            Get
                Return _capacity
            End Get
            Set(value As Integer)
                ' A new size copies the newest items, oldest first, to slot 0 of a fresh array;
                ' shrinking drops the oldest items without calling OnItemOverwritten, and a zero,
                ' negative or unchanged value is ignored.
                If value <> _capacity AndAlso value > 0 Then
                    Dim newBuffer = CType(System.Array.CreateInstance(GetType(TItem), value), TItem())
                    Dim currentSize = Me.Count
                    ' Popped values still lying after _writePointer are carried over only while
                    ' the new array has room beyond the live items, and never more than
                    ' _popCounter of them.
                    Dim unpopSize = If((currentSize >= value OrElse _popCounter = 0), 0, System.Math.Min(value - currentSize, _popCounter))
                    If currentSize > 0 OrElse unpopSize > 0 Then
                        Dim nbDestinationStartIndex = 0
                        ' The run to copy spans oldStartIndex to oldEndIndex in unwrapped slot
                        ' numbers, and a negative start means it wraps from the array end.
                        ' Example: capacity 4, full with both pointers at 1, new capacity 2: start
                        ' -1 and end 0, so slot 3 goes to new slot 0 and slot 0 to new slot 1,
                        ' keeping the two newest items.
                        Dim oldStartIndex = _writePointer - System.Math.Min(currentSize, value)
                        Dim oldEndIndex = _writePointer - 1 + unpopSize

                        If oldStartIndex < 0 Then
                            nbDestinationStartIndex = -oldStartIndex
                            System.Array.Copy(_buffer, _capacity + oldStartIndex, newBuffer, 0, nbDestinationStartIndex)
                            oldStartIndex = 0
                        End If

                        If oldEndIndex >= _capacity Then
                            ' Popped values that wrapped to slot 0 follow the run up to the array end.
                            System.Array.Copy(_buffer, 0, newBuffer, nbDestinationStartIndex + _capacity - oldStartIndex, oldEndIndex - _capacity + 1)
                            oldEndIndex = _capacity - 1
                        End If

                        If oldEndIndex >= oldStartIndex Then
                            System.Array.Copy(_buffer, oldStartIndex, newBuffer, nbDestinationStartIndex, oldEndIndex - oldStartIndex + 1)
                        End If
                    End If

                    _buffer = newBuffer
                    _capacity = value
                    _popCounter = unpopSize
                    ' The oldest kept item now sits at slot 0; when the live items fill the new
                    ' array the write pointer wraps to 0, so read equal to write again means full.
                    _readPointer = If(currentSize = 0, -1, 0)
                    _writePointer = If(currentSize >= value, 0, currentSize)
                End If
            End Set
        End Property

        Public Overridable Sub Clear()
            ' A fresh array also drops the references held in old slots, popped values included.
            _buffer = CType(System.Array.CreateInstance(GetType(TItem), _capacity), TItem())
            _readPointer = -1
            _writePointer = 0
            _popCounter = 0
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                If _readPointer = -1 Then Return 0
                If _readPointer < _writePointer Then Return _writePointer - _readPointer
                ' Covers wrapped contents and the full case: capacity 5, read 3, write 1 gives 5 +
                ' 1 - 3 = 3, and read equal to write gives the whole capacity.
                Return _capacity + _writePointer - _readPointer
            End Get
        End Property

        Public Overridable ReadOnly Property Current As TItem
            Get
                If _readPointer = -1 Then Return Nothing
                Return _buffer(_readPointer)
            End Get
        End Property

        Protected Function Decrement(value As Integer) As Integer
            Return (If(value = 0, _capacity, value)) - 1
        End Function

        Public Overridable Function Dequeue() As TItem
            If _readPointer = -1 Then Return Nothing
            Dim v As TItem = _buffer(_readPointer)
            _readPointer = Me.Increment(_readPointer)
            ' The slot keeps its value; only the read pointer moves, and reaching the write
            ' pointer means the buffer is now empty.
            If _readPointer = _writePointer Then _readPointer = -1
            Return v
        End Function

        Protected Function Increment(value As Integer) As Integer
            value += 1
            If value = _capacity Then value = 0
            Return value
        End Function

        Default Public ReadOnly Property Item(index As Integer) As TItem
            Get
                Dim currentSize = Me.Count
                ' Non-negative indexes count from the oldest item and wrap past the array end, so
                ' with capacity 4, read 2 and three items, index 2 reads slot 0; an index at or
                ' beyond Count gives the default value.
                If index >= 0 Then
                    If index < currentSize Then
                        index = index + _readPointer
                        If index >= _capacity Then index -= _capacity
                        Return _buffer(index)
                    Else
                        Return Nothing
                    End If
                Else
                    ' Any negative index, not only -1, returns the newest item, the one just
                    ' before the write pointer.
                    If currentSize > 0 Then
                        Return _buffer(Me.Decrement(_writePointer))
                    Else
                        Return Nothing
                    End If
                End If
            End Get
        End Property

        ''' <summary>
        ''' Hook for subclasses, called by Append with the value about to be replaced while the
        ''' buffer is full.
        ''' </summary>
        Protected Overridable Sub OnItemOverwritten(item As TItem)
        End Sub

        ''' <summary>
        ''' Removes the newest item by stepping the write pointer back; the value stays in its slot
        ''' and _popCounter records it for UnPop.
        ''' </summary>
        Public Overridable Function Pop() As TItem
            If _readPointer = -1 Then Return Nothing
            _writePointer = Me.Decrement(_writePointer)
            Me._popCounter += 1
            ' With one item left the write pointer lands on the read pointer, so the buffer
            ' becomes empty.
            If _writePointer = _readPointer Then _readPointer = -1
            Return _buffer(_writePointer)
        End Function

        Public Overridable Sub RemoveAt(index As Integer)
            Dim currentSize = Me.Count
            ' A negative index removes the newest item.
            If index < 0 Then index = currentSize - 1
            If currentSize > 0 Then
                Dim newBuffer = CType(System.Array.CreateInstance(GetType(TItem), _capacity), TItem())

                ' Positions are taken unwrapped first, so removeIndex and lastIndex may pass the
                ' array end; the live items are then split into up to three slot ranges around the
                ' removed one and copied in order to slot 0 of a new array.
                Dim removeIndex = _readPointer + index
                Dim lastIndex = _readPointer + currentSize - 1
                Dim intervals(2) As Interval

                If removeIndex < _capacity Then
                    intervals(0).StartAt = _readPointer
                    intervals(0).EndAt = removeIndex - 1
                    intervals(1).StartAt = removeIndex + 1
                    intervals(1).EndAt = System.Math.Min(_capacity - 1, lastIndex)
                    intervals(2).StartAt = 0
                    intervals(2).EndAt = lastIndex - _capacity
                Else
                    removeIndex = removeIndex - _capacity
                    intervals(0).StartAt = _readPointer
                    intervals(0).EndAt = _capacity - 1
                    intervals(1).StartAt = 0
                    intervals(1).EndAt = removeIndex - 1
                    intervals(2).StartAt = removeIndex + 1
                    intervals(2).EndAt = lastIndex - _capacity
                End If

                _readPointer = If(currentSize = 1, -1, 0)
                _writePointer = 0
                ' Popped values are not copied to the new array, so none can be restored.
                _popCounter = 0

                Dim nbCopied As Integer

                For Each itv In intervals
                    If itv.StartAt <= itv.EndAt Then
                        nbCopied = (itv.EndAt - itv.StartAt + 1)
                        System.Array.Copy(_buffer, itv.StartAt, newBuffer, _writePointer, nbCopied)
                        ' The write pointer doubles as the copy destination and ends equal to the
                        ' new Count.
                        _writePointer += nbCopied
                    End If
                Next

                _buffer = newBuffer
            End If
        End Sub

        Public Overridable Function UnPop() As TItem
            ' The slot at the write pointer holds the last popped value; moving the pointer
            ' forward restores it, and on an empty buffer the read pointer starts there too.
            If _popCounter > 0 Then
                Dim v As TItem = _buffer(_writePointer)
                If _readPointer = -1 Then _readPointer = _writePointer
                _writePointer = Me.Increment(_writePointer)
                Me._popCounter -= 1
                Return v
            End If
            Return Nothing
        End Function

        Public Function ToArray() As TItem()
            Dim currentSize = Me.Count
            ' Sized to Count, so an empty buffer gives a zero-length array; items come out oldest
            ' first.
            Dim newArray = CType(System.Array.CreateInstance(GetType(TItem), currentSize), TItem())
            ' Read equals write here, so the items run from the read pointer to the array end and
            ' then from slot 0 up to the read pointer.
            If currentSize = _capacity Then
                System.Array.Copy(_buffer, _readPointer, newArray, 0, _capacity - _readPointer)
                If _readPointer > 0 Then System.Array.Copy(_buffer, 0, newArray, _capacity - _readPointer, _readPointer)
            ElseIf currentSize > 0 Then
                If _readPointer < _writePointer Then
                    System.Array.Copy(_buffer, _readPointer, newArray, 0, currentSize)
                Else
                    System.Array.Copy(_buffer, _readPointer, newArray, 0, _capacity - _readPointer)
                    System.Array.Copy(_buffer, 0, newArray, _capacity - _readPointer, _writePointer)
                End If
            End If
            Return newArray
        End Function

    End Class

End Namespace
