' Stores a sparse, growable array as a table of chunks that are allocated only when first written.
' Slots 0 to 6 cover positions 0 to 4095 with chunks of 64, 64, 128, 256, 512, 1024 and 2048, and
' each later slot covers 4096 positions. GetChunk turns a position into a slot and an offset,
' growing the slot table as needed. SetAt allocates the chunk, while GetAt reads defaults from a
' shared empty chunk. Resize and Copy walk the slots in the same order using GetChunkSize, and
' Capacity follows the slot table length, not the allocated chunks.
Option Explicit On
Option Infer On
Option Strict On
Imports System.Runtime.CompilerServices
Namespace Collections.Generic
    Public Class LargeArray(Of T)
        ''' <summary>
        ''' Starts with 16 empty slots, which gives a Capacity of 40960 before anything is stored.
        ''' </summary>
        Private _items(15)() As T
        ''' <summary>
        ''' Size per slot. Every slot past the last entry is also 4096, as GetChunkSize returns.
        ''' </summary>
        Private Shared ReadOnly _chunkSizes() As Integer = {64, 64, 128, 256, 512, 1024, 2048, 4096}
        ''' <summary>
        ''' Shared per element type and never written by this class. It is the read result for
        ''' unallocated chunks and the source of defaults when Resize clears chunk tails in blocks
        ''' of 512.
        ''' </summary>
        Private Shared ReadOnly _nullValueArray(511) As T

#Region " Properties "

        Public ReadOnly Property Capacity() As Integer
            Get
                ' Sums the sizes of all slots in the table. Six slots give 64+64+128+256+512+1024
                ' = 2048, and from seven on each extra slot adds 4096, so 16 slots give (16 - 6)
                ' << 12 = 40960.
                Select Case _items.Length
                    Case 0 : Return 0
                    Case 1 : Return 64
                    Case 2 : Return 128
                    Case 3 : Return 256
                    Case 4 : Return 512
                    Case 5 : Return 1024
                    Case 6 : Return 2048
                    Case Else
                        Return (_items.Length - 6) << 12
                End Select
            End Get
        End Property

#End Region

#Region " New Methods "

        Public Shared Sub Copy(source As LargeArray(Of T), destination As LargeArray(Of T), length As Integer)
            Dim srcChunkIndex As Integer = 0
            ' This is the slot holding position length. For length 100 it is 6, so the destination
            ' table grows to at least seven slots.
            Dim highestChunkIndex As Integer = (length >> 12) + 6
            If destination._items.Length <= highestChunkIndex Then
                Dim newItems(highestChunkIndex)() As T
                Array.Copy(destination._items, newItems, destination._items.Length)
                destination._items = newItems
            End If
            ' Walks source chunks in order. Each slot uses up its full size from length even when
            ' the source chunk is Nothing; in that case an existing destination chunk is reset to
            ' default values over that range.
            While length > 0 AndAlso srcChunkIndex < source._items.Length
                Dim srcChunk() As T = source._items(srcChunkIndex)
                Dim chunkSize As Integer = GetChunkSize(srcChunkIndex)
                If srcChunk IsNot Nothing Then
                    Dim dstChunk() As T = destination._items(srcChunkIndex)
                    If dstChunk Is Nothing Then
                        ReDim dstChunk(chunkSize - 1)
                        destination._items(srcChunkIndex) = dstChunk
                    End If
                    ' With length 100, slot 0 copies 64 items and slot 1 copies the remaining 36.
                    ' Length then drops to -28, which ends the loop.
                    Array.Copy(srcChunk, dstChunk, Math.Min(chunkSize, length))
                ElseIf destination._items(srcChunkIndex) IsNot Nothing Then
                    Array.Clear(destination._items(srcChunkIndex), 0, Math.Min(chunkSize, length))
                End If
                length -= chunkSize
                srcChunkIndex += 1
            End While
        End Sub

#End Region

#Region " Old Methods "

        Public Function GetAt(index As Integer) As T
            Return GetChunk(False, index)(index)
        End Function
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Private Function GetChunk(ensureChunk As Boolean, ByRef index As Integer) As T()
            ' chunkCapacity holds the last offset, one less than the chunk size, because ReDim
            ' takes an upper bound.
            Dim chunkIndex As Integer, chunkCapacity As Integer

            If index < 512 Then
                If index < 128 Then
                    If index < 64 Then
                        chunkIndex = 0
                        chunkCapacity = 63
                    Else
                        chunkIndex = 1
                        chunkCapacity = 63
                        index = index And 63
                    End If
                Else
                    If index < 256 Then
                        chunkIndex = 2
                        chunkCapacity = 127
                        index = index And 127
                    Else
                        chunkIndex = 3
                        chunkCapacity = 255
                        index = index And 255
                    End If
                End If
            ElseIf index < 2048 Then
                If index < 1024 Then
                    chunkIndex = 4
                    chunkCapacity = 511
                    index = index And 511
                Else
                    chunkIndex = 5
                    chunkCapacity = 1023
                    index = index And 1023
                End If
            ElseIf index < 4096 Then
                chunkIndex = 6
                chunkCapacity = 2047
                index = index And 2047
            Else
                chunkIndex = (index >> 12) + 6
                chunkCapacity = 4095
                index = index And 4095
            End If
            ' The slot table grows even on reads, so GetAt on a far position enlarges it and
            ' raises Capacity.
            If chunkIndex >= _items.Length Then
                Dim newItems(chunkIndex)() As T
                Array.Copy(_items, newItems, _items.Length)
                _items = newItems
            End If
            Dim chunk() As T = _items(chunkIndex)
            If chunk Is Nothing Then
                If ensureChunk Then
                    ReDim chunk(chunkCapacity)
                    _items(chunkIndex) = chunk
                Else
                    ' Offset 0 of the shared empty chunk yields the default value without
                    ' allocating a chunk for a read.
                    index = 0
                    Return _nullValueArray
                End If
            End If
            Return chunk
        End Function
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Private Shared Function GetChunkSize(chunkIndex As Integer) As Integer
            If chunkIndex < _chunkSizes.Length Then Return _chunkSizes(chunkIndex)
            Return 4096
        End Function

        Public Sub Reset()
            ' Drops every chunk and restores the 16-slot table, so Capacity returns to 40960.
            ReDim _items(15)
        End Sub

        Public Sub Resize(length As Integer, preserveItems As Boolean)

            ' Only shrinking is handled here; a length at or above Capacity leaves everything as
            ' it is, and growth happens when SetAt writes. A length of 0 skips the loop and
            ' releases every chunk.
            If length < Capacity Then
                Dim chunkIndex As Integer = 0
                Dim highestChunkIndex As Integer = Math.Min((length >> 12) + 6, _items.Length - 1)
                While length > 0 AndAlso chunkIndex <= highestChunkIndex
                    Dim chunk() As T = _items(chunkIndex)
                    Dim chunkSize As Integer = GetChunkSize(chunkIndex)
                    ' The chunk holding position length has its tail reset to default values,
                    ' copied in blocks of at most 512. With length 100, slot 0 passes whole and 36
                    ' remains, so slot 1 gets its last 28 items cleared from offset 36. Chunks 2
                    ' and above are then released.
                    If chunk IsNot Nothing AndAlso chunk.Length > length Then
                        Dim maxLength As Integer = _nullValueArray.Length
                        chunkSize -= length
                        ' A 4096 slot with 1000 remaining clears 3096 items as six blocks of 512
                        ' and then 24.
                        While chunkSize >= maxLength
                            Array.Copy(_nullValueArray, 0, chunk, length, maxLength)
                            length += maxLength
                            chunkSize -= maxLength
                        End While
                        If chunkSize <> 0 Then Array.Copy(_nullValueArray, 0, chunk, length, chunkSize)
                        length = 0
                    End If
                    ' Once a tail is cleared, length turns negative and the loop ends. A length on
                    ' a chunk boundary, such as 64, reaches 0 after slot 0 and releases slots 1
                    ' and up without clearing.
                    length -= chunkSize
                    chunkIndex += 1
                End While
                For chunkIndex = chunkIndex To _items.Length - 1
                    _items(chunkIndex) = Nothing
                Next
            End If

        End Sub

        Public Sub SetAt(index As Integer, value As T)
            ' The chunk is allocated on the first write to its range, so memory is spent only on
            ' ranges that are written.
            GetChunk(True, index)(index) = value
        End Sub

#End Region

    End Class
End Namespace
