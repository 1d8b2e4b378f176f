' Marks a class with one Boolean flag that starts as True. The default state is the True state,
' and two instances are equal exactly when their flags match.
Namespace ComponentModel

    <AttributeUsage(AttributeTargets.Class)>
    Public Class ExtendableAttribute
        Inherits Attribute


        Public Sub New(extendable As Boolean)
            _extendable = extendable
        End Sub

        Public Property Extendable As Boolean
            Get
                Return _extendable
            End Get
            Set(value As Boolean)
                _extendable = value
            End Set
        End Property

        ''' <summary>
        ''' Returning the flag makes Extendable(True) the default, so an attribute filter asking for
        ''' True also accepts members that carry no ExtendableAttribute at all.
        ''' </summary>
        Public Overrides Function IsDefaultAttribute() As Boolean
            Return Extendable
        End Function

        ''' <summary>
        ''' Only the flag is compared, so Attribute.Match, which defers to Equals, treats two
        ''' attributes with the same flag as matching.
        ''' </summary>
        Public Overrides Function Equals(obj As Object) As Boolean
            If TypeOf obj Is ExtendableAttribute Then
                Return CType(obj, ExtendableAttribute).Extendable = Extendable
            Else
                Return False
            End If
        End Function

        Private _extendable As Boolean = True
    End Class

End Namespace
