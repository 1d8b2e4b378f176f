Namespace Collections.Generic

    ''' <summary>
    ''' A small growable array kept in place (a value type, so a field needs no New): Items holds
    ''' Count items, Add appends, RedimPreserve trims to Count.
    ''' </summary>
    Public Structure XArray(Of T)
        Public Items() As T
        Public Count As Integer

        Public Function Add(item As T) As Integer
            Dim index As Integer = Count
            If Items Is Nothing Then
                ReDim Items(3)
            ElseIf Count = Items.Length Then
                ReDim Preserve Items((Count << 1) - 1)
            End If
            Items(Count) = item
            Count += 1
            Return index
        End Function

        Public Sub RedimPreserve()
            If Count = 0 Then
                Items = Nothing
            ElseIf Items IsNot Nothing AndAlso Count < Items.Length Then
                ReDim Preserve Items(Count - 1)
            End If
        End Sub
    End Structure

End Namespace
