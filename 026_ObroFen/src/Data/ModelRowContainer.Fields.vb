Imports ObroFen.Collections
Imports ObroFen.Collections.Generic
Imports ObroFen.Common.Enums
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Indices
Imports ObroFen.Interfaces

Namespace Data
  Partial Public MustInherit Class ModelRowContainer
    Implements IRowContainer, Collections.Generic.ModelColumnCollection(Of ModelColumn).IObserver

    Friend _name As String
    ''' <summary>
    ''' The table a view or child table rests on (Nothing for a root table).
    ''' </summary>
    Friend ReadOnly _logicalParent As ModelTable
    Private ReadOnly _dataEnvironment As IDataEnvironment
    Private ReadOnly _indexContainer As IndexContainer
    ''' <summary>
    ''' The tables of the data environment, by name (shared by all its containers).
    ''' </summary>
    Protected Friend ReadOnly _tables As PeerToPeerDictionary(Of String, ModelTable).PeerToPeerMappedList
    Private ReadOnly _metadataTables As PeerToPeerDictionary(Of String, ModelTable).PeerToPeerMappedList
    Private ReadOnly _relations As ModelRelationCollection
    Protected Friend _supportedMULIds As MULIdCollection
    Protected Friend _isLoaded As enumTriState = enumTriState.undefined
    Private _loadThreadState As System.Threading.ThreadState = System.Threading.ThreadState.Unstarted

    ''' <summary>
    ''' A container shares the tables, relations, index container, value lists and language ids
    ''' of its data environment: another container or a document's environment. Without one it is
    ''' its own environment and holds them itself.
    ''' </summary>
    Friend Sub New(name As String, logicalParent As ModelTable, dataEnvironment As IDataEnvironment)
      MyBase.New(GetValueLists(dataEnvironment))
      _name = name
      _logicalParent = logicalParent
      _columns = New Collections.Generic.ModelColumnCollection(Of ModelColumn)(Me)
      _dataEnvironment = If(dataEnvironment, Me)
      Dim container = TryCast(dataEnvironment, ModelRowContainer)
      Dim environment = dataEnvironment
      If container IsNot Nothing Then
        _tables = container._tables
        _metadataTables = container._metadataTables
        _relations = container._relations
        _indexContainer = container._indexContainer
        _supportedMULIds = container._supportedMULIds
      ElseIf environment IsNot Nothing Then
        ' A document building its main container has none of these yet: the container makes them.
        _tables = environment.Tables
        _metadataTables = environment.MetadataTables
        _relations = environment.Relations
        _indexContainer = environment.IndexContainer
        _supportedMULIds = If(environment.Document?.SupportedMULIds, New MULIdCollection())
      End If
      If _tables Is Nothing Then _tables = New PeerToPeerDictionary(Of String, ModelTable).PeerToPeerMappedList(Function(table As ModelTable) table.Name, StringComparer.OrdinalIgnoreCase)
      If _metadataTables Is Nothing Then _metadataTables = New PeerToPeerDictionary(Of String, ModelTable).PeerToPeerMappedList(Function(table As ModelTable) table.Name, StringComparer.OrdinalIgnoreCase)
      If _relations Is Nothing Then _relations = New ModelRelationCollection()
      If _indexContainer Is Nothing Then _indexContainer = New IndexContainer()
      If _supportedMULIds Is Nothing Then _supportedMULIds = New MULIdCollection()
    End Sub

    Private ReadOnly Property IDataEnvironment_Document As Specialized.ModelDocument Implements IDataEnvironment.Document
      Get
        If _dataEnvironment IsNot Me Then Return _dataEnvironment.Document
        Return TryCast(Me, Specialized.ModelTable)?.Document
      End Get
    End Property

    Private ReadOnly Property IDataEnvironment_Tables As PeerToPeerDictionary(Of String, ModelTable).PeerToPeerMappedList Implements IDataEnvironment.Tables
      Get
        Return _tables
      End Get
    End Property

    Private ReadOnly Property IDataEnvironment_MetadataTables As PeerToPeerDictionary(Of String, ModelTable).PeerToPeerMappedList Implements IDataEnvironment.MetadataTables
      Get
        Return _metadataTables
      End Get
    End Property

    Private ReadOnly Property IDataEnvironment_Relations As ModelRelationCollection Implements IDataEnvironment.Relations
      Get
        Return _relations
      End Get
    End Property

    Private ReadOnly Property IDataEnvironment_ValueLists As ValueLists Implements IDataEnvironment.ValueLists
      Get
        Return ValueLists
      End Get
    End Property

    Private Shared Function GetValueLists(dataEnvironment As IDataEnvironment) As ValueLists
      If TypeOf dataEnvironment Is ModelRowContainer Then Return DirectCast(dataEnvironment, ModelRowContainer).ValueLists
      Return If(dataEnvironment?.ValueLists, New ValueLists())
    End Function

    Partial Public Class LoadThreadStateChangedEventArgs
      ''' <summary>
      ''' The source being loaded (a DataSet, or a JSON Source), where the change comes from a load.
      ''' </summary>
      Public Property DataSet As Object
    End Class

  End Class
End Namespace
