' Describes a file I/O permission whose constructor sets Unrestricted to True, exposed as a named
' parameter, while ParameterMap maps the "Action" parameter to position 0.
Namespace CompilerService
Public Class FileIOPermission
    Inherits Permission
    Public Sub New()
        MyBase.New()
        Unrestricted = True
    End Sub
    <Attributes.NamedParameter()> _
    Public Property Unrestricted As Common.Generic.Nullable(Of Boolean)

    Protected Overrides ReadOnly Property ParameterMap As System.Collections.Generic.Dictionary(Of String, Integer)
        Get
            Dim res As New Dictionary(Of String, Integer)
            res.Add("Action", 0)
            Return res
        End Get
    End Property
End Class
End Namespace
