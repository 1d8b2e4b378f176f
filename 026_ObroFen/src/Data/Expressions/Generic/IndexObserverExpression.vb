' Keeps a per-row computed value, such as a count or an existence flag, current by looking up rows
' in an index of the table's IndexContainer and observing that index for changes. A constructor
' calls CreateFields, which classifies how the table relates to the selector expression's table,
' picks the observed and table-side index keys, and registers this instance as observer. Evaluate
' builds the lookup key, fetches matching rows and lets EvaluateCore reduce them. Notifications
' arrive in IndexUpdated, which finds the affected rows and re-evaluates them with storeResult
' set. The generic subclasses key the lookup on a foreign key column instead of a row filter.
Imports ObroFen.Data.Indices.IndexBase
Imports ObroFen.Data.Collections
Imports System.ComponentModel
Imports System.Runtime.CompilerServices
Imports ObroFen.Data.Generic
Imports ObroFen.Interfaces
Imports ObroFen.Data.Indices

Namespace Data.Expressions.Generic
''' <summary>
''' Counts the rows of the foreign key table whose ForeignKeyExpression value equals this row's
''' value of the inner column.
''' </summary>
Public Class CountExpression(Of TProperty)
  Inherits IndexObserverExpression(Of TProperty, Integer)

  Public Shared Function CreateName(ByVal innerColumn As ModelColumn(Of TProperty), ByVal foreignKey As ForeignKeyExpression(Of TProperty)) As String
    Return String.Concat("Count[", foreignKey.Table.Name, "](", foreignKey.InnerColumn.Name, " = ", innerColumn.FullName, ")")
  End Function

  Public Sub New(
    ByVal innerColumn As ModelColumn(Of TProperty),
    ByVal foreignKey As ForeignKeyExpression(Of TProperty),
    ByVal addRef As Boolean)
    ' The inner column goes to the base as the external key, which makes the relationship type
    ' none.
    MyBase.New(innerColumn, foreignKey, CountExpression(Of TProperty).CreateName(CType(innerColumn.Root, ModelColumn(Of TProperty)), foreignKey), addRef)
  End Sub

  Private Sub New(ByVal template As CountExpression(Of TProperty), ByVal addRef As Boolean)
    MyBase.New(template, addRef)
  End Sub

  Public Overrides Function Copy(ByVal addRef As Boolean) As ModelExpression
    Return New CountExpression(Of TProperty)(Me, addRef)
  End Function

#Region "  EvaluateCore"
  Protected Overrides Function EvaluateCore(ByVal row As ModelRow, ByVal rows As ModelRowCollection) As Integer
    Return If(rows Is Nothing, 0, rows.Count)
  End Function
#End Region
End Class

''' <summary>
''' Same foreign key lookup as the generic CountExpression, reduced to whether any row matched.
''' </summary>
Public Class ExistsExpression(Of TProperty)
  Inherits IndexObserverExpression(Of TProperty, Boolean)

  Public Shared Function CreateName(ByVal innerColumn As ModelColumn(Of TProperty), ByVal foreignKey As ForeignKeyExpression(Of TProperty)) As String
    Return String.Concat("Exists[", foreignKey.Table.Name, "](", foreignKey.InnerColumn.Name, " = ", innerColumn.FullName, ")")
  End Function

  Public Sub New(
    ByVal innerColumn As ModelColumn(Of TProperty),
    ByVal foreignKey As ForeignKeyExpression(Of TProperty),
    ByVal addRef As Boolean)
    MyBase.New(innerColumn, foreignKey, ExistsExpression(Of TProperty).CreateName(CType(innerColumn.Root, ModelColumn(Of TProperty)), foreignKey), addRef)
  End Sub

  Private Sub New(ByVal template As ExistsExpression(Of TProperty), ByVal addRef As Boolean)
    MyBase.New(template, addRef)
  End Sub

  Public Overrides Function Copy(ByVal addRef As Boolean) As ModelExpression
    Return New ExistsExpression(Of TProperty)(Me, addRef)
  End Function

#Region "  EvaluateCore"
  Protected Overrides Function EvaluateCore(ByVal row As ModelRow, ByVal rows As ModelRowCollection) As Boolean
    Return rows IsNot Nothing AndAlso rows.Count <> 0
  End Function
#End Region
End Class

Public MustInherit Class IndexObserverExpression(Of TResult)
  Inherits ModelExpression(Of TResult)
  Implements Interfaces.IRowFilterSupport

  Protected Sub New(
    ByVal table As ModelTable,
    ByVal selectorExpression As ModelExpression,
    ByVal rowFilter As String,
    ByVal rowState As DataViewRowState,
    ByVal addRef As Boolean,
    Optional ByVal externalTableIndexKey As ModelColumn = Nothing)

    ' The base constructor must run before CreateFields, which registers Me as observer on the
    ' located indices.
    MyBase.New(table, rowFilter, addRef)
    Me._fields = CreateFields(table, selectorExpression, CType(rowState, DataRowState), externalTableIndexKey)
    If addRef Then selectorExpression.AddRef()
  End Sub

  Protected Sub New(ByVal template As IndexObserverExpression(Of TResult), ByVal addRef As Boolean)
    MyBase.New(template.Table, template.RowFilter, addRef)
    ' Fields is a structure, so its members are copied; the copy shares the template's selector
    ' and index objects and does not call AddObserver itself.
    Me._fields = template._fields
    If addRef Then Me._fields.SelectorExpression.AddRef()
    template.ExtendedProperties.CopyTo(Me.ExtendedProperties, False)

  End Sub

#Region "  AddRef/ReleaseRef/Dispose    -   ImplRefCount"

  Public Overrides Sub AddRef()
    MyBase.AddRef()
    Me._fields.SelectorExpression?.AddRef()

  End Sub

  Public Overrides Sub ReleaseRef()
    ' The selector is released before this instance's own reference, the reverse of the order used
    ' in AddRef.
    Me._fields.SelectorExpression.ReleaseRef()
    MyBase.ReleaseRef()

  End Sub

  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing AndAlso Not Me._isDisposed Then
      ' all references released, remove handlers
      Me._fields.ObservedIndex?.RemoveObserver(Me)
      Me._fields.TableIndex?.RemoveObserver(Me)
    End If
    MyBase.Dispose(disposing)
  End Sub

#End Region

#Region " IIndexObserver  "
  Private Sub IndexUpdated(index As IndexBase, action As ListChangedType, newKeys As Object(), oldKeys As Object(), row As ModelRowBase) Implements IObserver.IndexUpdated
    Try
      ' A change in this table's own index, or any change when the selector shares this table,
      ' affects only the changed row.
      If index Is Me._fields.TableIndex _
        Or Me._fields.RelationshipType = enumRelationshipType.same Then
        'table itself evaluate with store result
        Me.Evaluate(CType(row, ModelRow), True)
        Return
      End If
      ' observed index updated for any relationship type
      If Me._fields.TableIndexKey IsNot Nothing Then
        Dim keyIndex As Integer = Me._fields.ObservedIndexKeys.Length - 1
        ' An insert has no old keys and a delete has no new keys, so only the side present is
        ' used.
        If oldKeys Is Nothing Then
          Me.ObservedIndexUpdated(newKeys(keyIndex), row)
        ElseIf newKeys Is Nothing Then
          Me.ObservedIndexUpdated(oldKeys(keyIndex), row)
        ElseIf Lib04.Common.CommonFunctions.CommonFunctions.Equals(newKeys(keyIndex), oldKeys(keyIndex)) Then
          Me.ObservedIndexUpdated(newKeys(keyIndex), row)
        Else
          ' The link value changed, so both targets are recomputed; a row moved from parent 7 to
          ' parent 9 lowers 7's count and raises 9's.
          Me.ObservedIndexUpdated(oldKeys(keyIndex), row)
          Me.ObservedIndexUpdated(newKeys(keyIndex), row)
        End If
      End If
    Catch
    End Try
  End Sub
#End Region

#Region "  IRowFilterSupport  -  RowFilter/FullName  "

  Public Overrides ReadOnly Property FullName As String
    Get
      ' FullName and RowFilter both yield Name, the string built by a subclass's CreateName.
      Return Me.RowFilter
    End Get
  End Property

  Public ReadOnly Property RowFilter As String Implements IRowFilterSupport.RowFilter
    Get
      Return Me.Name
    End Get
  End Property

#End Region

#Region " EvaluateCore    "

  Protected MustOverride Function EvaluateCore(ByVal row As ModelRow, ByVal rows As ModelRowCollection) As TResult

#End Region

#Region " GetSelectorExpressionKey  "

  Protected MustOverride Function GetSelectorExpressionKey(ByVal row As ModelRow) As Object

#End Region

#Region " Enum   "
  ''' <summary>
  ''' How this table relates to the selector's table, as set by CreateFields: descendant when this
  ''' table is nested in the selector's table or reached through a relation path, ancestor when the
  ''' selector's table is nested in this one, none for an external key column, and unknown when no
  ''' relation was found.
  ''' </summary>
  Protected Enum enumRelationshipType
    unknown = 0
    descendant = 1
    ancestor = 2
    same = 3
    none = 4
  End Enum
#End Region
#Region " IndexObserverExpression Fields  "
  Protected _fields As Fields

  ''' <summary>
  ''' Lookup state read by Evaluate, IndexUpdated and Dispose; ObservedIndexKeys defaults to the
  ''' selector alone, which is the key kept for the same type.
  ''' </summary>
  Protected Structure Fields
    Public Sub New(
        ByVal table As ModelTable,
        ByVal defaultObservedIndexKeys As ModelColumn(),
        ByVal selectorExpression As ModelExpression,
        ByVal rowState As DataViewRowState)
      Me.Table = table
      Me.ObservedIndexKeys = defaultObservedIndexKeys
      Me.RelationshipType = enumRelationshipType.unknown
      Me.RowState = rowState
      Me.SelectorExpression = selectorExpression
    End Sub

    Public SelectorExpression As ModelExpression
    Public Table As ModelTable
    Public RowState As DataViewRowState
    Public RelationshipType As enumRelationshipType

    Public ObservedIndexKeys As ModelColumn()
    Public ObservedIndex As IndexBase
    Public TableIndexKey As ModelColumn
    Public TableIndex As IndexBase
  End Structure
#End Region

#Region " EvaluateCore Fields Registration  "

  ''' <summary>
  ''' Resolves the relationship, fills both key sets and then fetches and observes the indices; the
  ''' keys must be settled first, because the indices are located by those keys.
  ''' </summary>
  Private Function CreateFields(ByVal table As ModelTable, ByVal expression As ModelExpression, ByVal rowState As DataRowState, ByVal externalTableIndexKey As ModelColumn) As Fields
    Dim fields As New Fields(table, {expression}, expression, CType(rowState, DataViewRowState))
    Dim expressionTable As ModelTable = expression.Table
    ' validate relationship between tables and locate indices
    If externalTableIndexKey IsNot Nothing Then
      'indexed filter uses column of external table registered in indexcontainer (externalIndexColumn relation is validated)
      fields.RelationshipType = enumRelationshipType.none
      ' The observed index is keyed on the selector alone, and Evaluate matches it against this
      ' row's selector key; TableIndex maps a changed value back to the rows holding it in the
      ' external column.
      fields.ObservedIndexKeys = New ModelColumn() {expression}
      fields.TableIndexKey = externalTableIndexKey.Root
    ElseIf table.IsNestedInOrSame(expressionTable) Then ' same table or ancestor
      If table Is expressionTable Then
        fields.RelationshipType = enumRelationshipType.same
      Else
        ' Climbs nested-in relations from this table until the parent is the selector's table;
        ' relation ends as Nothing, leaving the type unknown, if that table is never reached.
        Dim relation As ModelRelation = table.NestedInRelation
        While relation IsNot Nothing _
          AndAlso relation.ParentTable IsNot expressionTable
          relation = relation.ParentTable.NestedInRelation
        End While
        If relation IsNot Nothing Then
          ' table index key
          fields.RelationshipType = enumRelationshipType.descendant
          ' Observed rows are indexed by selector result and parent key. The matching key on this
          ' table comes from GetAncestorIndexKey, which adds a ParentColumnExpression when the
          ' linking relation is higher up.
          fields.ObservedIndexKeys = { _
            expression, _
            relation.ParentColumn}
          fields.TableIndexKey = GetAncestorIndexKey(table, relation)
        End If
      End If
    ElseIf expressionTable.IsNestedIn(table) Then 'descendant
      ' Climbs from the selector's table up to this table, the mirror of the branch above.
      Dim relation As ModelRelation = expressionTable.NestedInRelation
      While relation IsNot Nothing _
        AndAlso relation.ParentTable IsNot table
        relation = relation.ParentTable.NestedInRelation
      End While
      If relation IsNot Nothing Then
        fields.RelationshipType = enumRelationshipType.ancestor
        fields.ObservedIndexKeys = { _
          expression, _
          GetAncestorIndexKey(expressionTable, relation)}
        ' The table key is this table's parent column, which the unique index in
        ' ObservedIndexUpdated resolves to a single row.
        fields.TableIndexKey = relation.ParentColumn
      End If
    Else
      Dim relationPath As ModelRelationPath = ModelRelationPath.GetRelationPath(table, expressionTable)
      ' Skips steps that only climb to the current container's nested-in parent, as
      ' ExistsExpression.CreateExpression does, then uses the relations around the stopping point
      ' as link keys on each side.
      If relationPath.Success Then
        ' exclude last nestedInRelation
        While relationPath.Next IsNot Nothing _
          AndAlso relationPath.Next.CurrentContainer Is relationPath.CurrentContainer.NestedIn
          relationPath = relationPath.Next
        End While
        fields.ObservedIndexKeys = {
          expression,
          GetAncestorIndexKey(expressionTable, relationPath.NextRelation)}
        fields.TableIndexKey = GetAncestorIndexKey(table, relationPath.PreviousRelation)
        fields.RelationshipType = enumRelationshipType.descendant
      End If
    End If
    ' register observed index
    If fields.RelationshipType <> enumRelationshipType.unknown Then
      Dim indexContainer As IndexContainer = table.IndexContainer
      If fields.ObservedIndexKeys IsNot Nothing Then
        fields.ObservedIndex = indexContainer.GetIndex(CType(rowState, DataViewRowState), fields.ObservedIndexKeys)
        fields.ObservedIndex.AddObserver(Me)
      End If
      ' register table index
      If fields.TableIndexKey IsNot Nothing _
        AndAlso fields.RelationshipType <> enumRelationshipType.ancestor Then
        fields.TableIndex = indexContainer.GetIndex(CType(rowState, DataViewRowState), New ModelColumn() {fields.TableIndexKey})
        fields.TableIndex.AddObserver(Me)
      End If
      indexContainer = Nothing
    End If
    Return fields
  End Function

#End Region

#Region "  Evaluate      -   ImplModelExpression"
  ''' <summary>
  ''' Builds the lookup key from the selector key plus, for descendant and ancestor, the row's link
  ''' value, fetches the matching observed rows and lets EvaluateCore reduce them; a Nothing row
  ''' skips the lookup, so EvaluateCore receives Nothing.
  ''' </summary>
  Protected NotOverridable Overrides Function Evaluate(row As ModelRow, storeResult As Boolean) As TResult
    Dim selectorExpressionKey As Object = Me.GetSelectorExpressionKey(row)
    Dim rows As ModelRowCollection
    If row Is Nothing Then
      rows = Nothing
    Else
      Dim keys As Object()
      Select Case Me._fields.RelationshipType
        Case enumRelationshipType.same, enumRelationshipType.none
          keys = {selectorExpressionKey}
        Case enumRelationshipType.descendant, enumRelationshipType.ancestor
          ' Any CurrentRows bit in RowState reads current values; a state such as OriginalRows
          ' reads original values.
          Dim rowVersion As DataRowVersion = If((Me._fields.RowState And DataViewRowState.CurrentRows) <> 0, DataRowVersion.Current, DataRowVersion.Original)
          keys = {selectorExpressionKey, row(Me._fields.TableIndexKey, rowVersion)}
        Case Else
          ' Unknown relationship: returns the default of TResult, such as 0 or False, without
          ' storing it.
          Return Nothing
      End Select
      rows = Me._fields.ObservedIndex(keys)
    End If
    Dim result As TResult = EvaluateCore(row, rows)
    ' The notification paths always pass True, so the recomputed value is written back to the row.
    If storeResult Then row.Set(Me, result)
    Return result
  End Function
#End Region

#Region "  GetAncestorIndexKey  "
  <MethodImpl(MethodImplOptions.AggressiveInlining)>
  Private Shared Function GetAncestorIndexKey(ByVal table As ModelTable, ByVal ancestorRelation As ModelRelation) As ModelColumn
    ' When the relation starts at the table itself, its child column is the key. Otherwise a
    ' ParentColumnExpression on the table copies the child column's value down from the ancestor,
    ' and it is added to table.Expressions so every row carries it.
    If ancestorRelation.ChildTable Is table Then
      Return ancestorRelation.ChildColumn
    Else
      Dim parentColumnExpression As ModelExpression = ObroFen.Common.GenericFactory.Factory(ancestorRelation.ChildColumn.PropertyType).CreateParentColumnExpression(table, ancestorRelation.ChildColumn, True)
      table.Expressions.Add(parentColumnExpression)
      Return parentColumnExpression
    End If
  End Function
#End Region

#Region "  ObservedIndexUpdated     -   IObserver"
  <MethodImpl(MethodImplOptions.AggressiveInlining)>
  Private Sub ObservedIndexUpdated(ByVal key As Object, ByVal observedRow As ModelRowBase)
    If Me._fields.RelationshipType = enumRelationshipType.ancestor Then
      ' For ancestor, the key is a parent column value, which identifies at most one row of this
      ' table; TryCast leaves Nothing when no such row exists, and then nothing is evaluated.
      Dim tableRow As ModelRow = TryCast(Me._fields.Table.IndexContainer.GetUniqueIndex(New ModelColumn() {Me._fields.TableIndexKey})({key}), ModelRow) ' if exists
      If tableRow IsNot Nothing Then Me.Evaluate(tableRow, True)
    Else
      ' Every row of this table holding the key is recomputed, but only when the returned
      ' collection's container is a ModelTable.
      Dim rows As ModelRowCollection = Me._fields.TableIndex({key})
      If TypeOf rows.Container Is ModelTable Then
        For Each tableRow As ModelRow In rows
          Me.Evaluate(tableRow, True)
        Next
      End If
    End If
  End Sub
#End Region
End Class

#Region " gENERIC    "
''' <summary>
''' Variant keyed on a foreign key: the table is the container of the inner column's root, and
''' passing the inner column as the external key sets the relationship type to none.
''' </summary>
Public MustInherit Class IndexObserverExpression(Of TProperty, TResult)
  Inherits IndexObserverExpression(Of TResult)

  Protected Sub New(
    ByVal innerColumn As ModelColumn(Of TProperty),
    ByVal foreignKey As ForeignKeyExpression(Of TProperty),
    ByVal rowFilter As String,
    ByVal addRef As Boolean)

    ' A ModelView column uses the view's RowStateFilter; any other column uses CurrentRows.
    MyBase.New(CType(innerColumn.Root.Container, ModelTable), foreignKey, rowFilter, If(TypeOf innerColumn.Container Is ModelView, CType(innerColumn.Container, ModelView).RowStateFilter, DataViewRowState.CurrentRows), addRef, innerColumn)
    Me._innerColumn = CType(innerColumn.Root, ModelColumn(Of TProperty))
  End Sub

  Protected Sub New(ByVal template As IndexObserverExpression(Of TProperty, TResult), ByVal addRef As Boolean)
    MyBase.New(template, addRef)
    Me._innerColumn = template._innerColumn

  End Sub

#Region " GetSelectorExpressionKey  "
  Protected Overrides Function GetSelectorExpressionKey(row As ModelRow) As Object
    ' The selector key is this row's inner column value, in the version chosen from RowState as in
    ' Evaluate; with relationship none it alone forms the lookup key.
    Dim rowVersion As DataRowVersion = If((Me._fields.RowState And DataViewRowState.CurrentRows) <> 0, DataRowVersion.Current, DataRowVersion.Original)
    Return row(Me._innerColumn, rowVersion)
  End Function
#End Region

  Private _innerColumn As ModelColumn(Of TProperty)

  ''' <summary>
  ''' ForeignKey of relationship between Table of ForeignKeyExpression and Table of innercolumn 
  '''   dependecies of _innerColumn.valueExpression, filters,...
  ''' Observed index key is defined by filter:
  '''   Equals(innerColumn, column indexed in the ForeignKey table
  ''' </summary>
  Public Overrides ReadOnly Property InnerColumn As ModelColumn
    Get
      Return Me._innerColumn
    End Get
  End Property
End Class

#End Region


End Namespace
