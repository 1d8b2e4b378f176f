' Turns Relation definitions into ModelRelation objects once model columns are assigned to both
' ends. Each JsonRelationBuilder tracks one relation's child and parent column, and the collection
' indexes builders by column, so assigning a ModelColumn through the collection reaches every
' relation using that column. A builder with both ends mapped adds a new ModelRelation to the
' shared ModelRelationCollection. Collection access runs under one lock.
Imports ObroFen.Data.Collections
Imports ObroFen.Data.DataSource.JSONProvider

Namespace Data.Runtime
  Public Class JsonRelationBuilder

#Region "Ctor"
    Friend Sub New(ByVal relations As ModelRelationCollection, ByVal relation As Relation)
      _relations = relations
      _relation = relation
      ' Only the first child and parent columns are tracked, and both start as Nothing; if they
      ' are the same Column, the second Add throws on the duplicate key.
      _columns.Add(relation.ChildTable(relation.ChildColumns(0)), Nothing)
      _columns.Add(relation.ParentTable(relation.ParentColumns(0)), Nothing)
    End Sub

    Private _relations As ModelRelationCollection
    Private _relation As Relation
    Private _columns As New Dictionary(Of Column, ModelColumn)
#End Region

#Region "Properties"
    Default Public Property Column(ByVal key As Column) As ModelColumn
      Get
        ' A null key returns Nothing, since Dictionary.ContainsKey throws on null.
        Return If(key IsNot Nothing AndAlso _columns.ContainsKey(key), _columns(key), Nothing)
      End Get
      Set(value As ModelColumn)
        If _columns.ContainsKey(key) Then
          _columns(key) = value
          Dim lodChildColumn As ModelColumn = _columns(_relation.ChildTable(_relation.ChildColumns(0)))
          Dim lodParentColumn As ModelColumn = _columns(_relation.ParentTable(_relation.ParentColumns(0)))

          ' The relation is built only once both ends are mapped, passing the parent column before
          ' the child.
          If lodChildColumn IsNot Nothing AndAlso lodParentColumn IsNot Nothing Then
            Dim lobjRelation As New ModelRelation(_relation.RelationName _
                                                  , lodParentColumn _
                                                  , lodChildColumn _
                                                  , _relation.Nested _
                                                  )
            Dim ldctEntry As DictionaryEntry
            For Each ldctEntry In _relation.ExtendedProperties
              ' Only string keys are copied, and a failure on one property is swallowed so the
              ' rest are still copied.
              Try
                If TypeOf ldctEntry.Key Is String Then
                  lobjRelation.ExtendedProperties(CStr(ldctEntry.Key)) = ldctEntry.Value
                End If
              Catch : End Try
            Next
            _relations.Add(lobjRelation)
          End If
        End If
      End Set
    End Property

#End Region

  End Class

  Public Class JsonRelationBuilderCollection

#Region "Ctor"
    Public Sub New(ByVal relations As ModelRelationCollection)
      _relations = relations
    End Sub

    Private _syncObject As New Object
    Private _relations As ModelRelationCollection
    Private _builderLists As New Dictionary(Of Column, List(Of JsonRelationBuilder))
#End Region

#Region "Methods"
    Public Function Add(relation As Relation) As Boolean
      ' VB's string = treats Nothing as equal to "", so a null name is rejected as well.
      If relation Is Nothing OrElse relation.ChildColumns.Count <> 1 OrElse relation.RelationName = "" Then
        Return False
      End If
      SyncLock _syncObject
        Dim lobjRelBuilder As New JsonRelationBuilder(_relations, relation)
        ' The same builder is listed under both its child and parent column, so setting either
        ' column reaches it.
        BuilderList(relation.ChildTable(relation.ChildColumns(0))).Add(lobjRelBuilder)
        BuilderList(relation.ParentTable(relation.ParentColumns(0))).Add(lobjRelBuilder)
        Return True
      End SyncLock
    End Function

#End Region

#Region "Properties"
    Default Public Property Column(ByVal key As Column) As ModelColumn
      Get
        SyncLock _syncObject
          ' Reads from the first builder only, since the setter writes the same value to every
          ' builder under the key.
          Return If(_builderLists.ContainsKey(key), _builderLists(key)(0)(key), Nothing)
        End SyncLock
      End Get
      Set(value As ModelColumn)
        SyncLock _syncObject
          If _builderLists.ContainsKey(key) Then
            Dim llstBuilder As List(Of JsonRelationBuilder) = _builderLists(key)
            For Each lobjBuilder As JsonRelationBuilder In llstBuilder
              lobjBuilder(key) = value
            Next
          End If
        End SyncLock
      End Set
    End Property

    Public ReadOnly Property Contains(column As Column) As Boolean
      Get
        SyncLock _syncObject
          Return Not column Is Nothing AndAlso _builderLists.ContainsKey(column)
        End SyncLock
      End Get
    End Property

    ''' <summary>
    ''' Creates the list on first use; it has no lock of its own and is called only inside Add's
    ''' SyncLock.
    ''' </summary>
    Private ReadOnly Property BuilderList(ByVal column As Column) As List(Of JsonRelationBuilder)
      Get
        If _builderLists.ContainsKey(column) Then
          Return _builderLists(column)
        Else
          Dim llstBuilders As New List(Of JsonRelationBuilder)
          _builderLists.Add(column, llstBuilders)
          Return llstBuilders
        End If
      End Get
    End Property
#End Region

  End Class

End Namespace
