' Converts a stored value to a boolean that says whether it is DBNull, and writes back by either
' keeping the current value or replacing it with DBNull.Value. IsNotNullConvert and IsNullConvert
' mirror each other, and both override NVL to return values unchanged so that DBNull stays
' distinguishable.
Namespace Convert
<ConvertClass("IsNotNull")> _
Public Class IsNotNullConvert
    Inherits ConvertBase(Of Object, Boolean)

    Public Sub New()
        MyBase.New(False)
    End Sub
    Public Overrides Function ConvertFrom(ByVal value As Object) As Boolean
        ' Only DBNull.Value counts as null; Nothing reads as not null.
        Return value IsNot DBNull.Value
    End Function
    Public Overrides Function ConvertTo(ByVal value As Boolean, ByVal currentValue As Object) As Object
        ' True keeps the current value; False clears it to DBNull.
        Return IIf(value, currentValue, DBNull.Value)
    End Function
    Public Overrides Function InsteadOfDbNullSupported() As Boolean
        Return False
    End Function
    Protected Overrides Function NVL(ByVal value As Object) As Object
        Return value
    End Function
End Class

<ConvertClass("IsNull")> _
Public Class IsNullConvert
    Inherits ConvertBase(Of Object, Boolean)

    Public Sub New()
        MyBase.New(False)
    End Sub
    Public Overrides Function ConvertFrom(ByVal value As Object) As Boolean
        Return value Is DBNull.Value
    End Function
    Public Overrides Function ConvertTo(ByVal value As Boolean, ByVal currentValue As Object) As Object
        Return IIf(value, DBNull.Value, currentValue)
    End Function
    Public Overrides Function InsteadOfDbNullSupported() As Boolean
        Return False
    End Function
    Protected Overrides Function NVL(ByVal value As Object) As Object
        Return value
    End Function
End Class
End Namespace
