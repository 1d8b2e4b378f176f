Imports System.Collections.Generic
Imports Newtonsoft.Json.Linq

Namespace Data.DataSource.JSONProvider

  ''' <summary>
  ''' A document written by ModelDocument.ToJSON, read back as tables and relations:
  ''' {Firm, Context, Maintablename, Properties, Tables: [...], Relations: [...]}.
  ''' </summary>
  Public Class Source
    Private _jsonSource As JToken
    Private _tables As NamedList(Of Table)
    Private _relations As List(Of Relation)
    Private _extendedProperties As Hashtable

    Public Sub New(jsonSource As JToken)
      _jsonSource = jsonSource
    End Sub

    Public ReadOnly Property Tables As NamedList(Of Table)
      Get
        If _tables Is Nothing Then
          Dim result As New NamedList(Of Table)(Function(t) t.TableName)
          Dim jsonTables = _jsonSource("Tables")
          If jsonTables IsNot Nothing Then
            For Each jsonTable In jsonTables
              result.Add(New Table(Me, jsonTable))
            Next
          End If
          _tables = result
        End If
        Return _tables
      End Get
    End Property

    ''' <summary>
    ''' The table named tableName (case-insensitive); Nothing where there is none.
    ''' </summary>
    Default Public ReadOnly Property Item(tableName As String) As Table
      Get
        Return Tables(tableName)
      End Get
    End Property

    Public Function ContainsTable(tableName As String) As Boolean
      Return Item(tableName) IsNot Nothing
    End Function

    Public ReadOnly Property Relations As List(Of Relation)
      Get
        If _relations Is Nothing Then
          Dim result As New List(Of Relation)
          Dim jsonRelations = _jsonSource("Relations")
          If jsonRelations IsNot Nothing Then
            For Each jsonRelation In jsonRelations
              result.Add(New Relation(Me, jsonRelation))
            Next
          End If
          _relations = result
        End If
        Return _relations
      End Get
    End Property

    Public ReadOnly Property ExtendedProperties As Hashtable
      Get
        If _extendedProperties Is Nothing Then
          _extendedProperties = New Hashtable
          If _jsonSource("Properties") IsNot Nothing Then
            For Each prop In _jsonSource("Properties")
              Converter.AddValueToPropertyList(_extendedProperties, prop)
            Next
          End If
        End If
        Return _extendedProperties
      End Get
    End Property

    Public ReadOnly Property Firm As String
      Get
        Return _jsonSource("Firm")?.ToString
      End Get
    End Property

    Public ReadOnly Property Context As String
      Get
        Return _jsonSource("Context")?.ToString
      End Get
    End Property

    Public ReadOnly Property MainTableName As String
      Get
        Return _jsonSource("Maintablename")?.ToString
      End Get
    End Property
  End Class

  ''' <summary>
  ''' Tables or columns by position, or by name (case-insensitive; Nothing where there is none), as a DataSet's
  ''' tables and a DataTable's columns are read: UniversalDocument and UniversalTable read either kind late bound.
  ''' </summary>
  Public Class NamedList(Of T)
    Inherits List(Of T)

    Private ReadOnly _name As Func(Of T, String)

    Friend Sub New(name As Func(Of T, String))
      _name = name
    End Sub

    Default Public Overloads ReadOnly Property Item(name As String) As T
      Get
        Return Me.FirstOrDefault(Function(x) String.Equals(_name(x), name, StringComparison.OrdinalIgnoreCase))
      End Get
    End Property
  End Class

End Namespace
