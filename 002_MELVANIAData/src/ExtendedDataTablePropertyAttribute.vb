Imports System

''' <summary>
''' Attribut für die Definition von ExtendedProperty Modellklasseneigenschaften, welche auf einer Datatable-Spalte abgebildet.
''' </summary>
<AttributeUsage(AttributeTargets.Property Or AttributeTargets.Method)>
Public Class ExtendedDataTablePropertyAttribute
    Inherits ExtendedPropertyAttribute

    Private _tableName As String


    ''' <summary>
    ''' CStr turns a non-string key into text, for example 5 becomes "5". Unlike the base attribute,
    ''' only one is allowed per member.
    ''' </summary>
    Public Sub New(ByVal tableName As String, ByVal key As Object)
        MyBase.New(CStr(key))
        _tableName = tableName
    End Sub

    Public ReadOnly Property TableName As String
        Get
            Return _tableName
        End Get
    End Property
End Class
