' Carries either a result or an exception together with a success flag. Implicit conversions let a
' method return a plain value or an exception, and explicit casts read back either part.
Namespace Common.Generic
    Public Structure Failable(Of TResult)

#Region "private constants"

#End Region

#Region "private variables"
        Private _exception As Exception
        Private _result As TResult
        Private _success As Boolean

#End Region

#Region "constructor"
        Public Sub New(result As TResult)
            _result = result
            _success = True
        End Sub

        ''' <summary>
        ''' With success True and an exception that TResult can hold, the exception doubles as the
        ''' result: Failable(Of Exception)(ex, True) has Result ex, while Failable(Of String)(ex,
        ''' True) succeeds with Result Nothing.
        ''' </summary>
        Public Sub New(ex As Exception, Optional success As Boolean = False)
            _exception = ex
            _success = success
            If success AndAlso ex IsNot Nothing AndAlso GetType(TResult).IsAssignableFrom(ex.GetType) Then
                _result = CType(CObj(ex), TResult)
            End If
        End Sub

#End Region

#Region "public properties"
        Public ReadOnly Property Exception() As Exception
            Get
                Return Me._exception
            End Get
        End Property

        Public ReadOnly Property Result() As TResult
            Get
                Return Me._result
            End Get
        End Property

        Public ReadOnly Property Success() As Boolean
            Get
                Return Me._success
            End Get
        End Property

#End Region

#Region "public methods"
        Shared Widening Operator CType(value As Exception) As Failable(Of TResult)
            ' Always unsuccessful; a default Failable is likewise unsuccessful, with no exception
            ' and no result.
            Return New Failable(Of TResult)(value, False)
        End Operator

        Shared Widening Operator CType(value As TResult) As Failable(Of TResult)
            Return New Failable(Of TResult)(value)
        End Operator

        Shared Narrowing Operator CType(value As Failable(Of TResult)) As Exception
            Return value._exception
        End Operator

        Shared Narrowing Operator CType(value As Failable(Of TResult)) As TResult
            Return value._result
        End Operator
#End Region

#Region "private methods"
#End Region
    End Structure
End Namespace
