' Serializable role description with a name, a read-only flag and a percentage flag.
Imports System

Namespace Florence.Models
    <Serializable>
    Public Class Role
        Public Property Name As String
        Public Property IsReadOnly As Boolean
        Public Property CanHavePercentage As Boolean
    End Class
End Namespace
