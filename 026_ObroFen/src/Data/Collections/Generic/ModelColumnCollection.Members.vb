Namespace Data.Collections.Generic
Partial Public NotInheritable Class ModelColumnCollection(Of TModelColumn As ModelColumn)

    ''' <summary>
    ''' Set in _register while no two column names of a hash chain share a case-sensitive hash, so
    ''' a matching hash finds the column without comparing names.
    ''' </summary>
    Private Const UniqueHashCodesFlag As Int32 = &H40000000

    ''' <summary>
    ''' The column at index (its ColumnIndex).
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal index As Int32) As TModelColumn
        Get
            If index < 0 OrElse index >= (_register And CountFlags) Then Throw New ArgumentOutOfRangeException(NameOf(index))
            Return ColumnBuffer(index)
        End Get
    End Property

    ''' <summary>
    ''' The column named columnName (Nothing where there is none).
    ''' </summary>
    Public ReadOnly Property Column(ByVal columnName As String) As TModelColumn
        Get
            Return Me(columnName)
        End Get
    End Property

    Private Function IObserverContainer_GetObservers() As IEnumerable Implements Interfaces.IObserverContainer.GetObservers
        Return GetObservers()
    End Function

    Private Function IObserverContainer_GetObservers(Of TObserver)() As IEnumerable(Of TObserver) Implements Interfaces.IObserverContainer.GetObservers
        Return GetObservers(Of TObserver)()
    End Function

    ''' <summary>
    ''' Removes the first observer that is observer or equals it; the array is replaced, never
    ''' written to, so a raise walking the old array is not disturbed.
    ''' </summary>
    Private Sub RemoveObserverCore(observer As Object)
        If observer Is Nothing OrElse _observers Is Nothing Then Return
        SyncLock Me
            Dim observers = TryCast(_observers, Object())
            If observers Is Nothing Then
                If _observers Is observer OrElse _observers.Equals(observer) Then _observers = Nothing
                Return
            End If
            Dim index = Array.FindIndex(observers, Function(current) current Is observer OrElse (current IsNot Nothing AndAlso current.Equals(observer)))
            If index < 0 Then Return
            If observers.Length = 2 Then
                _observers = observers(1 - index)
            Else
                Dim rest(observers.Length - 2) As Object
                Array.Copy(observers, rest, index)
                Array.Copy(observers, index + 1, rest, index, observers.Length - index - 1)
                _observers = rest
            End If
        End SyncLock
    End Sub

End Class
End Namespace
