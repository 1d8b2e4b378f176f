' Distinguishes an omitted reference argument (the default or a converted DBNull, with HasValue
' False) from one passed explicitly, even as Nothing. Converting back to T never throws and gives
' Nothing when unset.
Namespace Common.Generic

Public Structure OptionalParameter(Of T As Class)
    Public ReadOnly HasValue As Boolean
    Public ReadOnly Value As T

    Private Sub New(value As T)
        Me.Value = value
        Me.HasValue = True
    End Sub

    Public Shared Widening Operator CType(value As System.DBNull) As OptionalParameter(Of T)
        Return Nothing
    End Operator
    Public Shared Widening Operator CType(value As T) As OptionalParameter(Of T)
        Return New OptionalParameter(Of T)(value)
    End Operator
    Public Shared Widening Operator CType(value As OptionalParameter(Of T)) As T
        Return value.Value
    End Operator

End Structure
End Namespace
