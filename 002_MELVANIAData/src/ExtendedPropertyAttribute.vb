' Attribute that tags a property or method, possibly several times, with a key string that
' ExtendedPropertyConverter matches against a column's ColFunction tag.
Imports System

''' <summary>
''' ExtendedProperty-Attribute
''' </summary>
<AttributeUsage(AttributeTargets.Property Or AttributeTargets.Method, AllowMultiple:=True), System.Diagnostics.DebuggerDisplay("Key={Key}")>
Public Class ExtendedPropertyAttribute
    Inherits Attribute

    Private _Key As String

    Public ReadOnly Property Key As String
        Get
            Return _Key
        End Get
    End Property

    Public Sub New(ByVal key As String)
        _Key = key
    End Sub

End Class
