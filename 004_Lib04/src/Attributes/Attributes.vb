Namespace Attributes

    ''' <summary>
    ''' Marks a permission property that is written out as a named attribute argument (Name:=value).
    ''' </summary>
    <AttributeUsage(AttributeTargets.Property, AllowMultiple:=False, Inherited:=True)>
    Public Class NamedParameterAttribute
        Inherits Attribute
    End Class

    ''' <summary>
    ''' The values a project property accepts.
    ''' </summary>
    <AttributeUsage(AttributeTargets.Property, AllowMultiple:=False, Inherited:=True)>
    Public Class AllowedPropertyValuesAttribute
        Inherits Attribute

        Private ReadOnly _values As String()

        Public Sub New(ByVal values As String())
            _values = values
        End Sub

        Public ReadOnly Property Values As String()
            Get
                Return _values
            End Get
        End Property
    End Class

End Namespace
