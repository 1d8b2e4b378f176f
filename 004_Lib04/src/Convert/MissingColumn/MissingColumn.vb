Namespace Convert.MissingColumn

''' <summary>
''' Pass-through converters: each value goes both ways unchanged, and only the fallback differs by
''' type.
''' </summary>
<ConvertClass("MC_Integer2Integer")> _
Public Class IntegerToIntegerConvert
    Inherits ConvertBase(Of Integer, Integer)

    Public Sub New()
        ' A stored value that is absent falls back to 0.
        MyBase.New(0)
    End Sub
    ''' <summary>
    ''' The argument is returned as is, so a stored Integer of 42 comes back as 42.
    ''' </summary>
    Public Overrides Function ConvertFrom(ByVal value As Integer) As Integer
        Return value
    End Function
    ''' <summary>
    ''' currentValue is ignored and the incoming value replaces it, so passing 7 while the current
    ''' value is 3 yields 7.
    ''' </summary>
    Public Overrides Function ConvertTo(ByVal value As Integer, ByVal currentValue As Integer) As Integer
        Return value
    End Function
    ''' <summary>
    ''' Reports False, as the same method does in every converter in this namespace.
    ''' </summary>
    Public Overrides Function InsteadOfDbNullSupported() As Boolean
        Return False
    End Function
End Class

''' <summary>
''' Unlike the value-type converters, this one can carry Nothing in both directions, since neither
''' method checks for it.
''' </summary>
<ConvertClass("MC_String2String")> _
Public Class StringToStringConvert
    Inherits ConvertBase(Of String, String)

    Public Sub New()
        ' Nothing serves as the fallback string.
        MyBase.New(Nothing)
    End Sub
    Public Overrides Function ConvertFrom(ByVal value As String) As String
        Return value
    End Function
    ''' <summary>
    ''' An empty or Nothing string is handed back untouched, with no trimming or normalising.
    ''' </summary>
    Public Overrides Function ConvertTo(ByVal value As String, ByVal currentValue As String) As String
        Return value
    End Function
    Public Overrides Function InsteadOfDbNullSupported() As Boolean
        Return False
    End Function
End Class

<ConvertClass("MC_Single2Single")> _
Public Class SingleToSingleConvert
    Inherits ConvertBase(Of Single, Single)

    Public Sub New()
        ' The fallback here is 0.
        MyBase.New(0)
    End Sub
    ''' <summary>
    ''' Returning the Single unchanged keeps NaN and infinities as they are.
    ''' </summary>
    Public Overrides Function ConvertFrom(ByVal value As Single) As Single
        Return value
    End Function
    ''' <summary>
    ''' currentValue plays no part in the result here either.
    ''' </summary>
    Public Overrides Function ConvertTo(ByVal value As Single, ByVal currentValue As Single) As Single
        Return value
    End Function
    Public Overrides Function InsteadOfDbNullSupported() As Boolean
        Return False
    End Function
End Class

<ConvertClass("MC_Date2Date")> _
Public Class DateToDateConvert
    Inherits ConvertBase(Of Date, Date)

    Public Sub New()
        ' For a Date, Nothing is its default value, DateTime.MinValue, not an empty date.
        MyBase.New(Nothing)
    End Sub
    ''' <summary>
    ''' The time of day and Kind stay as given, because the Date is returned without adjustment.
    ''' </summary>
    Public Overrides Function ConvertFrom(ByVal value As Date) As Date
        Return value
    End Function
    ''' <summary>
    ''' The new date wins over currentValue whether it is earlier or later.
    ''' </summary>
    Public Overrides Function ConvertTo(ByVal value As Date, ByVal currentValue As Date) As Date
        Return value
    End Function
    Public Overrides Function InsteadOfDbNullSupported() As Boolean
        Return False
    End Function
End Class

''' <summary>
''' The name in each ConvertClass attribute follows the form MC_Type2Type, naming the source and
''' target types of its class.
''' </summary>
<ConvertClass("MC_Boolean2Boolean")> _
Public Class BooleanToBooleanConvert
    Inherits ConvertBase(Of Boolean, Boolean)

    Public Sub New()
        ' The fallback here is False.
        MyBase.New(False)
    End Sub
    Public Overrides Function ConvertFrom(ByVal value As Boolean) As Boolean
        Return value
    End Function
    ''' <summary>
    ''' The value alone decides, so False comes back as False even when currentValue is True.
    ''' </summary>
    Public Overrides Function ConvertTo(ByVal value As Boolean, ByVal currentValue As Boolean) As Boolean
        Return value
    End Function
    ''' <summary>
    ''' False here as well.
    ''' </summary>
    Public Overrides Function InsteadOfDbNullSupported() As Boolean
        Return False
    End Function
End Class

End Namespace
