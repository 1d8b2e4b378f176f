Imports ObroFen.Data.Indices

Namespace Data.Collections

    Partial Public Class ModelRowCollection
        Implements IEnumerable(Of ModelRowBase)

        ''' <summary>
        ''' Reads entries without SyncLock Me. A change to the collection during enumeration is not
        ''' detected.
        ''' </summary>
        Private Iterator Function AsEnumerable() As IEnumerable(Of ModelRowBase)
            For index As Int32 = 0 To (_register And CountFlags) - 1
                Yield Me.Container.GetRow(_entries(index).ContainerRowIndex)
            Next index
        End Function

        ''' <summary>
        ''' DirectCast throws InvalidCastException for a row that is not a TRow.
        ''' </summary>
        Public Iterator Function AsEnumerable(Of TRow As ModelRowBase)() As IEnumerable(Of TRow)
            For index As Int32 = 0 To (_register And CountFlags) - 1
                ' cast expression is "TRow"
                Yield DirectCast(Me.Container.GetRow(_entries(index).ContainerRowIndex), TRow)
            Next index
        End Function

        ' summary:
        '     Returns an enumerator that iterates through a collection.
        '
        ' returns:
        '     An System.Collections.Generic.IEnumerator`1 that can be used to iterate through
        '     the collection.
        Public Function GetEnumerator() As IEnumerator(Of ModelRowBase) Implements IEnumerable(Of ModelRowBase).GetEnumerator
            Return Me.AsEnumerable().GetEnumerator()
        End Function

        ' Summary:
        '     Returns an enumerator that iterates through a collection.
        '
        ' Returns:
        '     An System.Collections.IEnumerator object that can be used to iterate through
        '     the collection.
        Private Function IEnumerable_GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Me.GetEnumerator()
        End Function

    End Class

End Namespace
