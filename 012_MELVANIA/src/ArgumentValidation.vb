''' <summary>
''' Guard helpers that throw the standard argument exceptions, else return the checked value so the
''' check fits inside an assignment.
''' </summary>
Public Class ArgumentValidation

    Public Shared Function ThrowIfNull(Of T)(param As T, paramName As String) As T
        If param Is Nothing Then Throw New ArgumentNullException(paramName)
        Return param
    End Function

    ''' <summary>
    ''' Checks for null first, so returnFunc never sees Nothing; its result is returned instead of
    ''' param.
    ''' </summary>
    Public Shared Function ThrowIfNull(Of T, RT)(param As T, paramName As String, returnFunc As Func(Of T, RT)) As RT
        ThrowIfNull(Of T)(param, paramName)
        Return returnFunc.Invoke(param)
    End Function

    Public Shared Function ThrowIfNullOrEmpty(param As String, paramName As String) As String
        ' Nothing raises ArgumentNullException from the inner check, so this ArgumentException
        ' means an empty string only.
        If String.IsNullOrEmpty(ThrowIfNull(Of String)(param, paramName)) Then Throw New ArgumentException("Parameter is empty.", paramName)
        Return param
    End Function

    Public Shared Function ThrowIfNullOrWhiteSpace(param As String, paramName As String) As String
        If String.IsNullOrWhiteSpace(ThrowIfNull(Of String)(param, paramName)) Then Throw New ArgumentException("Parameter is empty or whitespace.", paramName)
        Return param
    End Function

End Class
