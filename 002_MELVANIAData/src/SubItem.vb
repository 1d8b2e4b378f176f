' Provides SubTableAttribute, an immutable name and number for classes and properties, and
' SubItem.SetReferenceId, which updates an ISubItem's reference id only when it changes.
Imports System.ComponentModel.DataAnnotations
Imports System.Data.Linq.Mapping
Imports MELVANIA.Data.P6.DOVE

<AttributeUsage(AttributeTargets.[Class] Or AttributeTargets.[Property])>
Public Class SubTableAttribute
    Inherits Attribute

    Private _name As String
    Private _number As Integer

    Public Sub New(ByVal name As String, ByVal number As Integer)
        MyBase.New()
        Me._name = name
        Me._number = number
    End Sub

    Public ReadOnly Property Name() As String
        Get
            Return _name
        End Get
    End Property

    Public ReadOnly Property Number() As Integer
        Get
            Return _number
        End Get
    End Property

End Class

Public Class SubItem

    Public Shared Sub SetReferenceId(ByVal subItem As MELVANIA.Data.ISubItem, ByVal referenceId As String)
        ' A Nothing item is ignored, and the comparison is ordinal, so "A1" replacing "a1" counts
        ' as a change while an equal value skips the setter.
        If subItem IsNot Nothing AndAlso Not String.Equals(subItem.ReferenceId, referenceId, StringComparison.Ordinal) Then
            subItem.ReferenceId = referenceId
        End If
    End Sub

End Class
