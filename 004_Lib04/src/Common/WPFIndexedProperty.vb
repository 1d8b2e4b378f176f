' Abstract base that exposes an optional array of allowed parameter values, which subclasses set
' through the protected field.
Namespace Common
Public MustInherit Class WPFIndexedProperty

    Protected Sub New()
    End Sub

    Protected _allowedParameterValues As Array

    Public Overridable ReadOnly Property AllowedParameterValues() As Array
        Get
            Return _allowedParameterValues
        End Get
    End Property

    Public Overridable ReadOnly Property HasAllowedParameterValues() As Boolean
        Get
            ' An empty array still counts as having allowed values; only Nothing gives False.
            Return (_allowedParameterValues IsNot Nothing)
        End Get
    End Property

End Class
End Namespace
