Namespace Common.Generic
''' <summary>
''' Describes operation results.
''' </summary>
<Serializable()> _
Public Class Result(Of T)

    ''' <summary>
    ''' Describes the exception the encountered during operation execution in case of failure.
    ''' Shall be Nothing in case of success.
    ''' </summary>
    Public ReadOnly Failure As Exception

    ''' <summary>
    ''' Rethrows the stored Failure unless throwException is False, which returns the default of T
    ''' on failure. Throwing the same object replaces its stack trace.
    ''' </summary>
    Public ReadOnly Property Success(Optional ByVal throwException As Boolean = True) As T
        Get
            If throwException AndAlso (Me.Failure IsNot Nothing) Then Throw Me.Failure
            Return Me._success
        End Get
    End Property

    Private _success As T

    Public Sub New(success As T)
        _success = success
    End Sub
    Private Sub New(failure As Exception)
        Me.Failure = failure
    End Sub

    Public Shared Widening Operator CType(value As T) As Result(Of T)
        Return New Result(Of T)(value)
    End Operator

    ''' <summary>
    ''' Unlike Success, this never throws. A failed or Nothing result converts to the default of T.
    ''' </summary>
    Public Shared Widening Operator CType(value As Result(Of T)) As T
        If value IsNot Nothing Then
            Return value._success
        Else
            Return Nothing
        End If
    End Operator

    Public Shared Widening Operator CType(value As Exception) As Result(Of T)
        Return New Result(Of T)(value)
    End Operator

End Class
End Namespace
