' Exposes a JSON relation definition between two tables of a Source, looking both tables up by
' name in the Source on each access. Each relation links exactly one parent column to one child
' column.
Imports System.Collections.Generic
Imports Newtonsoft.Json.Linq


Namespace Data.DataSource.JSONProvider

  Public Class Relation
    Private _src As Source
    Private _jsonSource As JToken
    ''' <summary>
    ''' Starts empty and is not filled from the JSON definition.
    ''' </summary>
    Private _extendedProperties As New Hashtable

    Friend Sub New(src As Source, jsonSource As JToken)
      _src = src
      _jsonSource = jsonSource
    End Sub

    Public ReadOnly Property Source As Source
      Get
        Return Me._src
      End Get
    End Property

    Public ReadOnly Property RelationName As String
      Get
        ' Combines the two table names, for example ParentTable "Orders" and ChildTable "Lines"
        ' give "Orders_Lines".
        Return _jsonSource("ParentTable").ToString & "_" & _jsonSource("ChildTable").ToString
      End Get
    End Property

    Public ReadOnly Property ParentTable As Table
      Get
        Return Me._src.Item(_jsonSource("ParentTable").ToString)
      End Get
    End Property

    Public ReadOnly Property ChildTable As Table
      Get
        Return Me._src.Item(_jsonSource("ChildTable").ToString)
      End Get
    End Property

    Public ReadOnly Property ParentColumns As List(Of String)
      Get
        ' Builds a new one-element list on every call, so changes to the returned list are not
        ' kept.
        Return New List(Of String)({_jsonSource("ParentColumn").ToString})
      End Get
    End Property

    Public ReadOnly Property ChildColumns As List(Of String)
      Get
        Return New List(Of String)({_jsonSource("ChildColumn").ToString})
      End Get
    End Property

    Public ReadOnly Property Nested As Boolean
      Get
        ' Boolean.Parse accepts "True" or "False" in any case, and throws FormatException for
        ' anything else.
        Return Boolean.Parse(_jsonSource("Nested").ToString)
      End Get
    End Property

    Public ReadOnly Property ExtendedProperties As Hashtable
      Get
        Return _extendedProperties
      End Get
    End Property
  End Class
End Namespace
