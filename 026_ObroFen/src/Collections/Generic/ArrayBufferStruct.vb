' Growable array buffer held as a value type. Items is the backing array and Count is the number
' of used slots; both are public, so callers may read or set them directly. Add doubles the array
' when it is full, IncreaseCapacity grows it to a whole multiple of its current length, and the
' RedimPreserve overloads shrink or resize it to an exact size. Because it is a structure,
' assigning it copies the two fields but shares the array, so Copy makes an independent array
' while Clone only allocates one of the same length.
Imports System.Collections.Generic

Namespace Collections.Generic

    Public Structure ArrayBufferStruct(Of T)
        Public Items() As T
        Public Count As Integer

        '------------------------------------------
        Public Sub New(capacity As Integer)
            ' A nonpositive capacity is rejected here, while the parameterless default leaves
            ' Items Nothing and Count zero, which Add and IncreaseCapacity both accept.
            If (capacity <= 0) Then
                Throw New ArgumentException("capacity MUST be greater than zero.", "capacity")
            End If
            Items = New T(capacity - 1) {}
        End Sub


        '------------------------------------------
        ''Returns the add index position
        Public Function Add(item As T) As Integer
            ' Returns the slot the item lands in, which is Count before the increment.
            Dim res As Integer = Count
            If Items Is Nothing Then
                ReDim Items(3)                             'start with 4 positions
            ElseIf Count = Items.Length Then
                ' Doubling by shift: a full 4-slot buffer with Count 4 gets a new length of
                ' (4<<1)=8, and the item is stored at index 4.
                Dim newItems((Count << 1) - 1) As T          'when Count = len: double the array
                Array.Copy(Items, newItems, Count)
                Items = newItems
            End If
            Items(Count) = item
            Count += 1
            Return res
        End Function

        '------------------------------------------
        Public Function Clone() As ArrayBufferStruct(Of T)
            ' Allocates a new array of the same length but copies no elements, so every slot holds
            ' the default of T while Count still matches the source.
            Return New ArrayBufferStruct(Of T) With {
                .Count = Count,
                .Items = If(Items Is Nothing, Nothing, New T(Items.Length - 1) {})
            }
        End Function
        Public Function Copy() As ArrayBufferStruct(Of T)
            Dim res As New ArrayBufferStruct(Of T)
            res.Count = Count
            If Items IsNot Nothing Then
                res.Items = New T(Items.Length - 1) {}
                ' Only the first Count slots are copied, so extra capacity stays at default
                ' values.
                Array.Copy(Items, res.Items, Count)
            End If
            Return res
        End Function
        Public Function Copy(fnCopyValues As Func(Of T, T)) As ArrayBufferStruct(Of T)
            Dim res As ArrayBufferStruct(Of T) = Copy()
            ' Handles two items per pass, then the leftover last one. With Count 3, iCount is 2:
            ' the loop handles 0 and 1 and the check handles 2. With Count 2, iCount 1 is odd, so
            ' only the loop runs. With Count 0, iCount is -1 and nothing runs.
            Dim iCount As Integer = Count - 1
            For i As Integer = 0 To iCount - 1 Step 2
                res.Items(i) = fnCopyValues(res.Items(i))
                res.Items(i + 1) = fnCopyValues(res.Items(i + 1))
            Next
            If (iCount And 1) = 0 Then
                res.Items(iCount) = fnCopyValues(res.Items(iCount))
            End If
            Return res
        End Function

        '------------------------------------------
        ''adds newItemsCount OR multiples to the capacity
        Public Sub IncreaseCapacity(newItemsCount As Integer)
            If Items Is Nothing Then
                RedimPreserve(newItemsCount)
            Else
                Dim lenItems As Integer = Items.Length
                Dim prevCount As Integer = Count + newItemsCount
                ' Grows to the smallest multiple of the current length that fits. Example: with
                ' length 4, Count 3 and newItemsCount 6, 9 slots are needed; 9\4=2 with remainder
                ' 1 gives factor 3 and a 12-slot array.
                If prevCount > lenItems Then
                    Dim multFactor As Integer = prevCount \ lenItems
                    If prevCount Mod lenItems <> 0 Then
                        multFactor += 1
                    End If
                    Dim newItems(lenItems * multFactor - 1) As T
                    Array.Copy(Items, newItems, Count)
                    Items = newItems
                End If
            End If
        End Sub

        '------------------------------------------
        Public Sub RedimPreserve()
            ' Trims Items to exactly Count slots. An empty buffer drops its array, and a Count at
            ' or above the array length is clamped to that length.
            If Count = 0 Then
                Items = Nothing

            ElseIf Items Is Nothing Then
                Count = 0

            ElseIf Count < Items.Length Then
                Dim newItems(Count - 1) As T
                Array.Copy(Items, newItems, Count)
                Items = newItems

            Else                                        'Count=Items#
                Count = Items.Length

            End If
        End Sub
        Public Sub RedimPreserve(capacity As Integer)
            If capacity > 0 Then
                Dim newItems(capacity - 1) As T
                If Items IsNot Nothing Then
                    ' Shrinking below Count drops the tail and lowers Count to the new capacity.
                    If Count <= capacity Then
                        Array.Copy(Items, newItems, Count)
                    Else                        'Count(old!) > capacity
                        Array.Copy(Items, newItems, capacity)
                        Count = capacity
                    End If
                End If
                Items = newItems

            ElseIf capacity = 0 Then                        'Count will be ignored
                Items = Nothing
                Count = 0

            Else   'neg: no change
                ' A negative capacity falls back to trimming to Count.
                RedimPreserve()
            End If
        End Sub

        '------------------------------------------
        Public Iterator Function AsEnumerable() As IEnumerable(Of T)
            ' Count and Items are read when enumeration begins, so only that many slots are
            ' yielded and a later replacement of the array is not seen.
            Dim lenItems As Integer = Count     'only after RedimPreserve()
            Dim aItems() As T = Items
            For i As Integer = 0 To lenItems - 1
                Yield aItems(i)
            Next
        End Function


    End Structure

End Namespace
