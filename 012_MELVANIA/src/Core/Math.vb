Namespace Core
    ''' <summary>
    ''' Both methods only forward to MELVANIA.Math.Div with the same arguments, so their results
    ''' match it.
    ''' </summary>
    <Obsolete("2021-09-27 jdo: Use MELVANIA.Math.Div(..) instead!")>
    Public Class Math
        ''' <summary>
        ''' Forwards to MELVANIA.Math.Div and discards the rest value.
        ''' </summary>
        Public Shared Function Div(dividend As Long, divisor As Long, count As Integer) As Long
            ' The rest is collected in a local that is discarded, so callers who need it must use
            ' the ByRef overload below.
            Dim rest As Long = 0
            Return MELVANIA.Math.Div(dividend, divisor, count, rest)
        End Function

        ''' <summary>
        ''' rest is handed on unchanged, so whatever the called Div writes to it reaches the caller.
        ''' </summary>
        Public Shared Function Div(dividend As Long, divisor As Long, count As Integer, ByRef rest As Long) As Long
            Return MELVANIA.Math.Div(dividend, divisor, count, rest)
        End Function
    End Class
End Namespace
