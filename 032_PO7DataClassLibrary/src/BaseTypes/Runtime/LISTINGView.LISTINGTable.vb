' Builds a runtime model table called LISTING, or a child table copied from a DataTable or JSON
' provider table template, and creates the rows it hands out. The constructors that take a
' template call InitClass. InitClass copies the template's extended properties and reads the table
' kind from them. It then creates model columns, flagging the primary key, and follows nested
' child relations through CreateNewChildTable, so one template yields a whole nested tree.
' ListPKey and TargetContext are read lazily from the extended properties and cached.
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports System.ComponentModel
Imports Lib04.Extensions
Imports PatConstants

Namespace BaseTypes.Runtime


Partial Public Class LISTINGView
  Partial Public Class LISTINGTable
    Inherits PO7DataClassLibrary.Runtime.ListHelper.ModelTable

		Private _IgnorePredefinedTables As Boolean
    ''' <summary>
    ''' The extended property key that holds the table kind is the enum type's name, matched without
    ''' regard to case in InitClass.
    ''' </summary>
    Private Shared _tableKindKey As String = GetType(enumTableKind).Name
    ''' <summary>
    ''' The default also acts as an "undecided" marker: InitClass takes a kind from the template
    ''' only while this value is still set, so a kind of MainTable given by a constructor is never
    ''' overwritten.
    ''' </summary>
    Private _tableKind As enumTableKind = enumTableKind.ModifiedTableHelper
    ''' <summary>
    ''' Nothing means the value has not been read yet; see ListPKey.
    ''' </summary>
    Private _listPkey As String
    Private _targetContext As String

    Protected Sub New()
      MyBase.New("LISTING")
      Me.InitClass()
    End Sub

    ''' <summary>
    ''' The document's main data table serves as the template, and the table is marked MainTable.
    ''' </summary>
    Public Sub New(
					document As ListDocument
				)
      MyBase.New("LISTING", document)
      Me.InitClass(document.MainDataTable, True)
    End Sub

    ''' <summary>
    ''' No template is given, so InitClass only sets the kind to MainTable.
    ''' </summary>
    Public Sub New( _
	    name As String, _
	    document As ModelDocument _
    )
      MyBase.New(name, document)
      Me.InitClass(Nothing, True)
    End Sub


    ''' <summary>
    ''' The kind becomes MainTable only when no parent table is passed.
    ''' </summary>
    Public Sub New( _
      name As String, _
      parentTable As LISTINGTable _
    )
      MyBase.New(name, parentTable)
      Me.InitClass(Nothing, parentTable Is Nothing)
    End Sub

    ''' <summary>
    ''' The child is named after the template, and its kind comes from the template's extended
    ''' properties or stays at the default.
    ''' </summary>
    Public Sub New( _
      parentTable As LISTINGTable, _
      dtTemplate As System.Data.DataTable _
    )
      MyBase.New(dtTemplate.TableName, parentTable)
      Me.InitClass(dtTemplate, False)
    End Sub

    Public Sub New( _
      parentTable As LISTINGTable, _
      dtTemplate As ObroFen.Data.DataSource.JSONProvider.Table _
    )
      MyBase.New(dtTemplate.TableName, parentTable)
      Me.InitClass(dtTemplate, False)
    End Sub
    Private Overloads Sub InitClass(
      dtTemplate As Object,
      isMainTable As Boolean
    )
      ' This is set before the properties are copied so that the kind check below skips any kind
      ' stored in the template.
      If isMainTable Then
        Me._tableKind = enumTableKind.MainTable
      End If
      If dtTemplate IsNot Nothing Then
        With Me.ExtendedProperties
          ' dtTemplate is typed Object, so this loop, the column loop and the relation loops are
          ' all late-bound.
          For Each item As DictionaryEntry In dtTemplate.ExtendedProperties
            Dim key1 = CStr(item.Key)
            .Item(key1) = item.Value
            If String.Compare(key1, _tableKindKey, True) = 0 AndAlso Me._tableKind = enumTableKind.ModifiedTableHelper Then
              If TypeOf (item.Value) Is String Then
                ' The string is parsed as an enum member name or number.
                [Enum].TryParse(CStr(item.Value), Me._tableKind)
              ElseIf TypeOf (item.Value) Is enumTableKind Then
                Me._tableKind = CInt(item.Value)
              ElseIf TypeOf (item.Value) Is Integer Then
                Me._tableKind = CInt(item.Value)
            End If
            End If
          Next item
        End With
        ' This holds the key column object itself, which is compared by reference when the columns
        ' are created.
        Dim pKeyColumnName As Object = Nothing
        If TypeOf dtTemplate Is DataTable Then
          pKeyColumnName = CType(dtTemplate, DataTable).GetPKeyColumn()
        ElseIf TypeOf dtTemplate Is ObroFen.Data.DataSource.JSONProvider.Table Then
          pKeyColumnName = CType(dtTemplate, ObroFen.Data.DataSource.JSONProvider.Table).GetPKeyColumn()
        End If
        For Each tblColumn In dtTemplate.Columns
          ' The column is flagged as primary key only if it is the same object the template
          ' returned, so a template without a key flags no column.
          Dim newColumn = PO7DataClassLibrary.Runtime.ListHelper.ModelColumnFactory.CreateModelColumn(tblColumn, tblColumn Is pKeyColumnName)
          Me.Columns.Add(newColumn)
          With newColumn.ExtendedProperties
            For Each item As DictionaryEntry In tblColumn.ExtendedProperties
              .Item(CStr(item.Key)) = item.Value
            Next
          End With
        Next
        ' Only single-column relations are copied. A relation from the template to itself maps
        ' onto this table's own columns and is not nested. A nested relation to another table
        ' builds a child table, unless this table already holds a table of that name, and then
        ' relates the two. For example, a nested relation LISTING.ID to ITEM.PARENTID creates
        ' child ITEM and relates it to ITEM.PARENTID.
        If TypeOf dtTemplate Is DataTable Then
          For Each rel As DataRelation In dtTemplate.ChildRelations
            If rel.ChildColumns.Length = 1 Then
              Dim childTable = rel.ChildTable
              If childTable Is dtTemplate Then
                Me.CreateRelation(rel.RelationName, Me.Column(Me.Name, rel.ParentColumns(0).ColumnName), Me.Column(Me.Name, rel.ChildColumns(0).ColumnName), False)
              ElseIf rel.Nested AndAlso Me.Tables.Value(childTable.TableName) Is Nothing Then
                Dim newChild = Me.CreateNewChildTable(childTable)
                Me.CreateRelation(rel.RelationName, Me.Column(Me.Name, rel.ParentColumns(0).ColumnName), Me.Column(newChild.Name, rel.ChildColumns(0).ColumnName), True)
              End If
            End If
          Next
        Else
          For Each rel As ObroFen.Data.DataSource.JSONProvider.Relation In dtTemplate.ChildRelations
            If rel.ChildColumns.Count = 1 Then
              Dim childTable = rel.ChildTable
              If childTable Is dtTemplate Then
                Me.CreateRelation(rel.RelationName, Me.Column(Me.Name, rel.ParentColumns(0)), Me.Column(Me.Name, rel.ChildColumns(0)), False)
              ElseIf rel.Nested AndAlso Me.Tables.Value(childTable.TableName) Is Nothing Then
                Dim newChild = Me.CreateNewChildTable(childTable)
                Me.CreateRelation(rel.RelationName, Me.Column(Me.Name, rel.ParentColumns(0)), Me.Column(newChild.Name, rel.ChildColumns(0)), True)
              End If
            End If
          Next
        End If
        ' This runs only when a template was given, after all columns and relations exist.
        Me.InitClass()
      End If
    End Sub


    ''' <summary>
    ''' Subclasses can override this to supply their own child type. The default builds a
    ''' LISTINGTable, whose constructor runs InitClass again for the child's own relations.
    ''' </summary>
    Protected Overridable Function CreateNewChildTable(
      child As ObroFen.Data.DataSource.JSONProvider.Table
    ) As PO7DataClassLibrary.Runtime.ListHelper.ModelTable
      Return New LISTINGTable(Me, child)
    End Function

    Protected Overridable Function CreateNewChildTable(
      child As DataTable
    ) As PO7DataClassLibrary.Runtime.ListHelper.ModelTable
      Return New LISTINGTable(Me, child)
    End Function

    ''' <summary>
    ''' A LISTINGRow parent yields a view of the rows related to that row through parentRelation.
    ''' Any other parent yields a view over this whole table.
    ''' </summary>
    Public Overloads Overrides Function [CreateView](
      parentRelation As ModelRelation,
      parentRow As ModelRowBase
    ) As ObroFen.Data.ModelView
      If TypeOf (parentRow) Is LISTINGTable.LISTINGRow Then
        Return New LISTINGView(CType(parentRow, LISTINGTable.LISTINGRow), parentRelation)
      Else
        Return New LISTINGView(Me)
      End If
    End Function

    Public ReadOnly Property Document As ListDocument
      Get
        Return CType(MyBase.Document, ListDocument)
      End Get
    End Property
    Protected Overridable ReadOnly Property IgnorePredefinedTables As Boolean
      Get
        Return Me._IgnorePredefinedTables
      End Get
    End Property


    Protected Overrides Function InitRow(
			result As ModelRow
		) As ModelRow
      MyBase.InitRow(result)
			' The primary key becomes "" for a table without a parent and the row's identifier for
			' a child table.
			result.Item(MyBase.PrimaryKeyColumn) = If(Me.ParentTable Is Nothing, "", result.RowIdentifier)
      Return result
    End Function

    Public Overrides Function NewRow() As ModelRowBase
      ' Every new row passes through InitRow, so its primary key is set before the caller sees it.
      Return Me.InitRow(New LISTINGRow(Me))
    End Function

    Public Overrides ReadOnly Property RowType As Type
			Get
        Return GetType(LISTINGRow)
      End Get
    End Property


    Public Class LISTINGRow
      Inherits PO7DataClassLibrary.Runtime.ListHelper.ModelRow

      Public Sub New(
        table As LISTINGTable
      )
        MyBase.New(table)
      End Sub


    End Class

    Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
      Get
        Return Me._tableKind
      End Get
    End Property


    ''' <summary>
    ''' A value read from the property is cached. If the "ListPKey" property is missing, the field
    ''' stays Nothing and the lookup repeats on each call.
    ''' </summary>
    Public Overrides ReadOnly Property ListPKey As String
      Get
        If Me._listPkey Is Nothing Then
          If ExtendedProperties.ContainsKey("ListPKey") Then
            Me._listPkey = CStr(ExtendedProperties("ListPKey"))
          End If
        End If
        Return Me._listPkey
      End Get
    End Property


    ''' <summary>
    ''' TargetContext follows the same lazy caching as ListPKey, reading from the "Context" extended
    ''' property.
    ''' </summary>
    Public Overrides ReadOnly Property TargetContext As String
      Get
        If Me._targetContext Is Nothing Then
          If Me.ExtendedProperties.ContainsKey("Context") Then
            Me._targetContext = CStr(Me.ExtendedProperties("Context"))
          End If
        End If
        Return Me._targetContext
      End Get
    End Property

    Public ReadOnly Property IsFieldInfoRequestTable As Boolean
      Get
        ' This checks the whole document for a FIELDINFOREQUEST table, not this table. The cast in
        ' Document throws if the document is not a ListDocument.
        Return Document.Tables.Value("FIELDINFOREQUEST") IsNot Nothing
      End Get
    End Property
  End Class


End Class

End Namespace
