' Specialized and Server view/table classes layer typed wrappers over the Runtime model types, and
' most constructors only forward to their base. A UniversalTable builds its columns, child tables
' and relations from a template (a System.Data.DataTable or a JSONProvider.Table) in InitClass. A
' UniversalView over that table flattens its columns, plus the VALUE columns of
' ARRAYWITHPROPERTIES children, into prefixed view columns. CreateView and NewRow on each table
' and view pick the matching row, row-view and view types, so rows created through a Specialized
' object stay Specialized. InitRow then fills in each new row's primary key.
Option Explicit On
Option Infer On
Imports ObroFen.Data.Specialized.Server

Namespace Data.Specialized
  ''' <summary>
  ''' Adds only typed accessors and Specialized row and table types on top of the Server view; its
  ''' column layout comes from Server.UniversalView.CreateColumns.
  ''' </summary>
  Public Class UniversalView
    Inherits Server.UniversalView

    Public Sub New(document As UniversalDocument)
      ' Inside this class UniversalTable resolves to the nested Specialized table, so the Table
      ' property's TryCast succeeds for views built from a document.
      Me.New(New UniversalTable(document))
    End Sub
    Public Sub New(dt As UniversalTable)
      MyBase.New(dt)
    End Sub

    Public Sub New(parentRow As UniversalRowView, relation As Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Sub New(parentRow As UniversalTable.UniversalRow, relation As Data.ModelRelation)
      MyBase.New(parentRow, relation)
    End Sub

    Public Shadows ReadOnly Property Document As Specialized.UniversalDocument
      Get
        ' TryCast yields Nothing, not an exception, when the base document is not a
        ' Specialized.UniversalDocument.
        Return TryCast(MyBase.Document, Specialized.UniversalDocument)
      End Get
    End Property

    ''' <summary>
    ''' Returns always True to indicate that this type of Views supports currency
    ''' </summary>
    Public Overrides ReadOnly Property IsGUICompatible As Boolean
      Get
        Return True
      End Get
    End Property

    Protected Overrides Function NewRow(innerRow As Data.ModelRowBase) As Data.ModelRowBase
      ' CType throws InvalidCastException unless the inner row is a Specialized UniversalRow; a
      ' Server-level row cannot be wrapped here.
      Return InitRow(New UniversalRowView(Me, CType(innerRow, UniversalTable.UniversalRow)))
    End Function

    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(UniversalRowView)
      End Get
    End Property

    Public Shadows ReadOnly Property Table As Specialized.UniversalView.UniversalTable
      Get
        ' Returns Nothing when the view was built over a Server-level table rather than the
        ' Specialized nested table.
        Return TryCast(MyBase.Table, Specialized.UniversalView.UniversalTable)
      End Get
    End Property

    Partial Public Class UniversalTable
      Inherits Server.UniversalView.UniversalTable

      Public Sub New(document As Specialized.UniversalDocument)
        MyBase.New(document)
      End Sub

      Public Sub New(name As String, document As Specialized.ModelDocument)
        MyBase.New(name, document)
      End Sub

      Public Sub New(name As String, parentTable As UniversalTable)
        MyBase.New(name, parentTable)
      End Sub

      Public Sub New(parentTable As UniversalTable, dtTemplate As System.Data.DataTable)
        MyBase.New(parentTable, dtTemplate)
      End Sub

      Public Sub New(parentTable As UniversalTable, dtTemplate As Data.DataSource.JSONProvider.Table)
        MyBase.New(parentTable, dtTemplate)
      End Sub

      ''' <summary>
      ''' Mirrors the Server CreateView but tests only Specialized row types, so a Server-level row
      ''' falls through to the else branch and gets an unfiltered view of this whole table.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As Data.ModelRelation, parentRow As Data.ModelRowBase) As Data.ModelView
        Dim nv As Data.ModelView
        If TypeOf parentRow Is UniversalView.UniversalRowView Then
          nv = New UniversalView(CType(parentRow, UniversalView.UniversalRowView), parentRelation)
        ElseIf TypeOf parentRow Is UniversalView.UniversalTable.UniversalRow Then
          nv = New UniversalView(CType(parentRow, UniversalView.UniversalTable.UniversalRow), parentRelation)
        Else
          ' The relation is ignored here; the view covers every row of this table.
          nv = New UniversalView(Me)
        End If
        Return nv
      End Function

      Public Shadows ReadOnly Property Document As Specialized.UniversalDocument
        Get
          ' DirectCast, unlike the view's TryCast, throws when the document is of another type.
          Return DirectCast(MyBase.Document, Specialized.UniversalDocument)
        End Get
      End Property

      Public Overrides Function NewRow() As Data.ModelRowBase
        ' InitRow is the Server override, so the new Specialized row gets its primary key value
        ' before it is returned.
        Return InitRow(New UniversalView.UniversalTable.UniversalRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(UniversalTable.UniversalRow)
        End Get
      End Property
    End Class

    Public Class UniversalRowView
      Inherits Server.UniversalView.UniversalRowView
      Public Sub New(container As UniversalView, innerRow As UniversalView.UniversalTable.UniversalRow)
        MyBase.New(container, innerRow)
      End Sub
    End Class

    Partial Public Class UniversalTable
      Inherits Server.UniversalView.UniversalTable
      Public Class UniversalRow
        Inherits Server.UniversalView.UniversalTable.UniversalRow

        Public Sub New(table As UniversalView.UniversalTable)
          MyBase.New(table)
        End Sub
      End Class
    End Class
  End Class
End Namespace
Namespace Data.Runtime
	Public Class ModelRowView
		Inherits ObroFen.Data.ModelRowView
	
		Public Sub New (container As ModelView, parent As ObroFen.Data.ModelRowBase, innerRow As ObroFen.Data.ModelRowBase)
			' DirectCast throws if innerRow is not a ModelRow, so only table rows, not other row
			' views, can be wrapped.
			MyBase.new(container, parent, DirectCast(innerRow, ObroFen.Data.ModelRow))
		End Sub
	End Class
	
	Public Class ModelRow
		Inherits ObroFen.Data.ModelRow
	
		Public Sub New (table As ModelTable)
			MyBase.new(table)
		End Sub
	End Class

  Public Class ModelTable
    Inherits ObroFen.Data.Specialized.ModelTable

    ''' <summary>
    ''' Will be called after table columns and relations has been loaded/created!
    ''' </summary>
    Public Overridable Sub OnColumnsCreated()

    End Sub

    Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
      ' The view name comes from the relation if there is one, else the default view name when
      ' there is no parent row, else "container_table"; for example, a parent row in container
      ' "Orders" on table "Items" with no relation gives "Orders_Items".
      Dim viewName As String = If(parentRelation IsNot Nothing, parentRelation.Name, If(parentRow Is Nothing, ObroFen.Data.ModelTable.csDefaultViewName, Global.System.String.Concat(parentRow.Container.Name, "_", Name)))
      Dim result As ObroFen.Data.ModelView
      If parentRow Is Nothing Then
        ' Views always populate their columns and show only CurrentRows, which leaves out deleted
        ' and original-version rows.
        result = New ModelView(viewName, Me, True, Global.System.Data.DataViewRowState.CurrentRows)
      Else
        result = New ModelView(viewName, parentRow, parentRelation, True, Global.System.Data.DataViewRowState.CurrentRows)
      End If
      Return result
    End Function
	
		Public Overrides Function NewRow () As ObroFen.Data.ModelRowBase
			Return InitRow(New ModelRow (Me))
		End Function
	
		Public Sub New (name As String)
			' CType(Nothing, ModelTable) chooses the parentTable overload over the
			' IDataEnvironment one, which a bare Nothing would make ambiguous.
			Me.New(name, CType(Nothing, ModelTable))
		End Sub
	
		Public Sub New (name As String, dataEnvironment As ObroFen.Interfaces.IDataEnvironment)
			MyBase.new(name, dataEnvironment)
		End Sub
	
		Public Sub New (name As String, parentTable As ModelTable)
			MyBase.new(name, parentTable)
		End Sub
	
		Public Sub New ()
			' Yields a table with a Nothing name and no parent.
			Me.new(Nothing, CType(Nothing, ModelTable))
		End Sub
	
		Public Overrides ReadOnly Property RowType As Global.System.Type
			Get
				Return GetType(ModelRow)
			End Get
		End Property
	
	End Class
	
	Public Class ModelView
		Inherits ObroFen.Data.Specialized.ModelView
	
		Public Sub New (name As String, table As ModelTable, Optional populateColumns As Boolean = true, Optional rowState As Global.System.Data.DataViewRowState = Global.System.Data.DataViewRowState.CurrentRows)
			MyBase.new(name, table, populateColumns, rowState)
		End Sub
	
		Public Sub New (name As String, parentRow As ModelRowBase, relation As ModelRelation, Optional populateColumns As Boolean = true, Optional rowState As Global.System.Data.DataViewRowState = Global.System.Data.DataViewRowState.CurrentRows)
			MyBase.new(name, parentRow, relation, populateColumns, rowState)
		End Sub
	
		''' <summary>
		''' Before the base creates detail views, registers the names of those nested child
		''' relations of the logical parent whose child container already holds rows; relations with
		''' an empty child are left out.
		''' </summary>
		Public Overrides Sub CreateDefaultDetailViews ()
			' When there is no logical parent, only the base behaviour runs.
			If _logicalParent IsNot Nothing Then
				AddDefaultDetailViewsCreatedHandler(_logicalParent.NestedChildRelations.Where(Function (relation) relation.ChildContainer._rows.Count <> 0).Select(Function (relation) relation.Name).ToArray)
			End If
			MyBase.CreateDefaultDetailViews()
		End Sub
	
		Public Overrides ReadOnly Property IsGUICompatible As Boolean
			Get
				Return True
			End Get
		End Property
	
		Protected Overrides Function NewRow (innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
			' The view's own parent row is passed down, so each row view knows the master row it
			' was filtered by.
			Return InitRow(New ModelRowView (Me, _parentRow, innerRow))
		End Function
	
		Public Overrides ReadOnly Property RowType As Global.System.Type
			Get
				Return GetType(ModelRowView)
			End Get
		End Property
	
	End Class
End Namespace

Namespace Data.Specialized.Server
	
  Partial Public Class UniversalView
    Inherits Runtime.ModelView

    Public Sub New(document As UniversalDocument)
      Me.New(New UniversalTable(document))
    End Sub
    Public Sub New(dt As UniversalTable)
      ' A child table's view name is prefixed with its parent container's name; table "Sub" under
      ' "Main" gives "Main_Sub", while a top-level table keeps its own name.
      MyBase.New(If(dt.ParentContainer IsNot Nothing, Global.System.String.Concat(dt.ParentContainer.Name, "_", dt.Name), dt.Name), dt)
    End Sub

    Public Sub New(parentRow As UniversalRowView, relation As Data.ModelRelation)
      ' Detail view names join the parent row's table name and the child table name, such as
      ' "Main_Sub".
      MyBase.New(Global.System.String.Concat(parentRow.View.Table.Name, "_", relation.ChildTable.Name), parentRow, relation)
    End Sub

    Public Sub New(parentRow As UniversalTable.UniversalRow, relation As Data.ModelRelation)
      MyBase.New(Global.System.String.Concat(parentRow.Table.Name, "_", relation.ChildTable.Name), parentRow, relation)
    End Sub

    ''' <summary>
    ''' Builds a flat column set: one key column, every table column except PKEY, then the VALUE
    ''' columns of array-with-properties children, each renamed with a "table_" prefix so names from
    ''' different tables cannot clash.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      ' The key view column is named "<table>_PKEY" and bound to the table's PKEY column, found by
      ' table and column name.
      _pKeyColumn = New Data.Generic.ModelColumn(Of String, String)(Global.System.String.Concat(Me.Table.Name, "_PKEY"), Me.Table(Me.Table.Name, "PKEY"), Nothing, Nothing)
      Columns.Add(_pKeyColumn)
      For Each dc As Data.ModelColumn In Table.Columns
        If dc IsNot Table.PKEYColumn Then Columns.Add(ObroFen.Common.GenericFactory.Factory(dc.PropertyType).CreateColumn(Global.System.String.Concat(Table.Name, "_", dc.Name), dc, Nothing, Nothing))
      Next
      For Each childTable As Data.ModelTable In Table.Children
        ' Only children of kind ARRAYWITHPROPERTIES contribute columns, so other child tables stay
        ' reachable only through detail views.
        If TypeOf childTable Is UniversalTable AndAlso DirectCast(childTable, UniversalTable).TableKind = PatConstants.enumTableKind.ARRAYWITHPROPERTIES Then
          For Each dc As Data.ModelColumn In childTable.Columns
            ' Matching is case-insensitive, so a child "Colors" with column "ValueRed" adds
            ' "Colors_ValueRed", while a column named "Label" is left out.
            If dc.Name.StartsWith("VALUE", StringComparison.InvariantCultureIgnoreCase) Then
              Columns.Add(ObroFen.Common.GenericFactory.Factory(dc.PropertyType).CreateColumn(Global.System.String.Concat(childTable.Name, "_", dc.Name), dc, Nothing, Nothing))
            End If
          Next
        End If
      Next
    End Sub

    Public ReadOnly Property PKeyColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _pKeyColumn
      End Get
    End Property

    Public Shadows ReadOnly Property Document As UniversalDocument
      Get
        Return TryCast(MyBase.Document, UniversalDocument)
      End Get
    End Property

    Protected Overrides Function NewRow(innerRow As Data.ModelRowBase) As Data.ModelRowBase
      Return InitRow(New UniversalRowView(Me, CType(innerRow, UniversalTable.UniversalRow)))
    End Function

    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(UniversalRowView)
      End Get
    End Property

    Public Shadows ReadOnly Property Table As UniversalTable
      Get
        Return TryCast(MyBase.Table, UniversalTable)
      End Get
    End Property

    Partial Public Class UniversalTable
      Inherits Runtime.ModelTable
      ''' <summary>
      ''' Runs once per type, before any instance uses the shared dictionary or the table-kind key.
      ''' </summary>
      Shared Sub New()
        ' Maps a table name to the column that serves as its primary key instead of PKEY; tables
        ' not listed use PKEY.
        _predefinedPrimaryKeyColumns = New Dictionary(Of String, String) From {
          {"COMBOBOXDEF_VALUEST00", "¤RowIdentifier"},
          {"COMBOBOXDEF_VALUEST01", "¤RowIdentifier"},
          {"COMBOBOXDEF_VALUEST02", "¤RowIdentifier"}
        }
        ' Holds the enum type's name ("enumTableKind"), which InitClass compares
        ' case-insensitively against template extended-property keys.
        _tableKindKey = GetType(PatConstants.enumTableKind).Name
      End Sub

      Public Sub New(document As UniversalDocument)
        ' The main table is named after the document's main data table, uses that table as its
        ' template and has no predefined key, so PKEY stays the primary key.
        MyBase.New(document.MainDataTableName, document)
        _tableKind = PatConstants.enumTableKind.UNKNOWN
        Me.PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        InitClass(document.MainDataTable, True, Nothing)
      End Sub

      Public Sub New(name As String, document As Specialized.ModelDocument)
        MyBase.New(name, document)
        _tableKind = PatConstants.enumTableKind.UNKNOWN
        Dim predfinedKey As String = Nothing
        ' Locks the shared dictionary during lookup because tables may be built on several
        ' threads.
        SyncLock _predefinedPrimaryKeyColumns
          _predefinedPrimaryKeyColumns.TryGetValue(name, predfinedKey)
        End SyncLock
        ' PKEY is the primary key only when the table has no predefined key or that key is "PKEY"
        ' in any case; for the COMBOBOXDEF tables it is a plain column and InitClass marks the
        ' template column as key instead.
        Me.PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = String.IsNullOrEmpty(predfinedKey) OrElse String.Compare("PKEY", predfinedKey, True) = 0}
        InitClass(Nothing, True, predfinedKey)
      End Sub

      Public Sub New(name As String, parentTable As UniversalTable)
        MyBase.New(name, parentTable)
        _tableKind = PatConstants.enumTableKind.UNKNOWN
        Dim predfinedKey As String = Nothing
        SyncLock _predefinedPrimaryKeyColumns
          _predefinedPrimaryKeyColumns.TryGetValue(name, predfinedKey)
        End SyncLock
        Me.PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = String.IsNullOrEmpty(predfinedKey) OrElse String.Compare("PKEY", predfinedKey, True) = 0}
        ' With no template, no columns beyond PKEY are added, and a table without a parent is
        ' treated as a main table.
        InitClass(Nothing, parentTable Is Nothing, predfinedKey)
      End Sub
      Public Sub New(parentTable As UniversalTable, dtTemplate As Global.System.Data.DataTable)
        MyBase.New(dtTemplate.TableName, parentTable)
        _tableKind = PatConstants.enumTableKind.UNKNOWN
        Dim predfinedKey As String = Nothing
        If dtTemplate Is Nothing OrElse dtTemplate.TableName Is Nothing Then
          DebugBreak()
        End If
        SyncLock _predefinedPrimaryKeyColumns
          ' The lookup uses Name, which the base constructor set from the template's TableName.
          _predefinedPrimaryKeyColumns.TryGetValue(Name, predfinedKey)
        End SyncLock
        Me.PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = String.IsNullOrEmpty(predfinedKey) OrElse String.Compare("PKEY", predfinedKey, True) = 0}
        ' Tables built from a template are never main tables, so they never get the predefined
        ' tables or the ROOT kind.
        InitClass(dtTemplate, False, predfinedKey)
      End Sub

      Public Sub New(parentTable As UniversalTable, dtTemplate As ObroFen.Data.DataSource.JSONProvider.Table)
        MyBase.New(dtTemplate.TableName, parentTable)
        _tableKind = PatConstants.enumTableKind.UNKNOWN
        Dim predfinedKey As String = Nothing
        If dtTemplate Is Nothing OrElse dtTemplate.TableName Is Nothing Then
          DebugBreak()
        End If
        SyncLock _predefinedPrimaryKeyColumns
          _predefinedPrimaryKeyColumns.TryGetValue(Name, predfinedKey)
        End SyncLock
        Me.PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = String.IsNullOrEmpty(predfinedKey) OrElse String.Compare("PKEY", predfinedKey, True) = 0}
        InitClass(dtTemplate, False, predfinedKey)
      End Sub

      ''' <summary>
      ''' Takes the template as Object and reaches its ExtendedProperties, Columns and
      ''' ChildRelations late-bound, so one body serves both DataTable and JSONProvider templates
      ''' that expose these members.
      ''' </summary>
      Private Overloads Sub InitClass(dtTemplate As Object, isMainTable As Boolean, predefinedPrimaryKeyColumn As String)
        Dim createPredefinedPrimaryKey As Boolean = Not String.IsNullOrEmpty(predefinedPrimaryKeyColumn)
        ' PKEY is always the first column, added before any template column, so later template
        ' columns cannot take its slot.
        Columns.Add(Me.PKEYColumn)
        If isMainTable Then
          ' The USERDATZUIDBER and USERDATAENIDBER tables are created only when
          ' IgnorePredefinedTables returns False. Each is linked from PKEY to its REFPKEY column by
          ' a nested relation.
          If Not IgnorePredefinedTables Then
            ' Create Admin and System Tables
            Dim userDATZUIDBER As New USERDATZUIDBERView.USERDATZUIDBERTable(Me)
            Dim userDATAENIDBER As New USERDATAENIDBERView.USERDATAENIDBERTable(Me)
            ' Create the cross-table relations
            CreateRelation(Global.System.String.Concat(Name, "_USERDATZUIDBER"), Me.PKEYColumn, Me("USERDATZUIDBER", "REFPKEY"), True)
            CreateRelation(Global.System.String.Concat(Name, "_USERDATAENIDBER"), Me.PKEYColumn, Me("USERDATAENIDBER", "REFPKEY"), True)
          End If
          ' ROOT is set before template properties are read, and a table kind from the template
          ' only applies while the kind is still UNKNOWN, so a main table stays ROOT.
          _tableKind = PatConstants.enumTableKind.ROOT
        End If
        If dtTemplate IsNot Nothing Then
          For Each de As DictionaryEntry In dtTemplate.ExtendedProperties
            ' Every template property is copied onto the table, including the table-kind entry.
            Me.ExtendedProperties(CStr(de.Key)) = de.Value
            If String.Compare(CStr(de.Key), _tableKindKey, True) = 0 AndAlso _tableKind = PatConstants.enumTableKind.UNKNOWN Then
              If TypeOf de.Value Is String Then
                ' A string value is parsed by enum member name; an enum or an Integer value is
                ' cast directly, and values of any other type are ignored.
                [Enum].TryParse(CStr(de.Value), _tableKind)
              ElseIf TypeOf de.Value Is PatConstants.enumTableKind Then
                _tableKind = CType(de.Value, PatConstants.enumTableKind)
              ElseIf TypeOf de.Value Is Integer Then
                _tableKind = CType(de.Value, PatConstants.enumTableKind)
              End If
            End If
          Next
          ' The template's own PKEY column is mapped onto the existing PKEYColumn so no duplicate
          ' column is added; for a DataTable template without one this is Nothing and no column
          ' matches.
          Dim templatePKEYColumn = dtTemplate.Columns("PKEY")
          ' Create Data Columns
          For Each dc_template In dtTemplate.Columns
            Dim dc As Data.ModelColumn
            If dc_template Is templatePKEYColumn Then
              dc = Me.PKEYColumn
            ElseIf createPredefinedPrimaryKey AndAlso dc_template.ColumnName = predefinedPrimaryKeyColumn Then
              Dim gf = ObroFen.Common.GenericFactory.Factory(dc_template.DataType)
              dc = gf.CreateColumn(dc_template, isPKey:=True)
              Columns.Add(dc)
              createPredefinedPrimaryKey = False
            Else
              Dim gf = ObroFen.Common.GenericFactory.Factory(dc_template.DataType)
              dc = gf.CreateColumn(dc_template)
              Columns.Add(dc)
            End If
            ' Column-level extended properties are copied onto the model column, including onto
            ' the shared PKEY column.
            For Each de As DictionaryEntry In dc_template.ExtendedProperties
              dc.ExtendedProperties(CStr(de.Key)) = de.Value
            Next
          Next
          If TypeOf dtTemplate Is Global.System.Data.DataTable Then

            ' Create 1:1 and 1:n Child tables
            For Each dr As Global.System.Data.DataRelation In dtTemplate.ChildRelations
              ' Relations over several columns are skipped, because model relations here are built
              ' from a single column pair.
              If dr.ChildColumns.Length = 1 Then
                Dim childTemplateTable = dr.ChildTable
                If childTemplateTable Is dtTemplate Then
                  ' A self-relation stays inside this table and is created non-nested.
                  CreateRelation(dr.RelationName, Me(Name, dr.ParentColumns(0).ColumnName), Me(Name, dr.ChildColumns(0).ColumnName), False)
                ElseIf dr.Nested AndAlso Tables(childTemplateTable.TableName) Is Nothing Then
                  ' The child constructor runs InitClass on its own template, so the whole nested
                  ' hierarchy is built recursively before the relation to it is created.
                  Dim ct As New UniversalTable(Me, childTemplateTable)
                  CreateRelation(dr.RelationName, Me(Name, dr.ParentColumns(0).ColumnName), Me(ct.Name, dr.ChildColumns(0).ColumnName), True)
                End If
              End If
            Next
          Else
            ' Same steps as the DataTable branch, but JSON relations give column names as strings
            ' and a Count instead of a Length.
            For Each dr As Data.DataSource.JSONProvider.Relation In dtTemplate.ChildRelations
              If dr.ChildColumns.Count = 1 Then
                Dim childTemplateTable = dr.ChildTable
                If childTemplateTable Is dtTemplate Then
                  CreateRelation(dr.RelationName, Me(Name, dr.ParentColumns(0)), Me(Name, dr.ChildColumns(0)), False)
                ElseIf dr.Nested AndAlso Tables(childTemplateTable.TableName) Is Nothing Then
                  Dim ct As New UniversalTable(Me, childTemplateTable)
                  CreateRelation(dr.RelationName, Me(Name, dr.ParentColumns(0)), Me(ct.Name, dr.ChildColumns(0)), True)
                End If
              End If
            Next
          End If
          ' The parameterless base InitClass runs only after all columns and child relations
          ' exist, and only when a template was given.
          InitClass()
        End If
      End Sub
      ''' <summary>
      ''' Picks a detail view for a Server row view or table row, and otherwise an unfiltered view
      ''' of the whole table; the relation is used only in the first two cases.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As Data.ModelRelation, parentRow As Data.ModelRowBase) As Data.ModelView
        Dim nv As Data.ModelView
        If TypeOf parentRow Is UniversalRowView Then
          nv = New UniversalView(CType(parentRow, UniversalRowView), parentRelation)
        ElseIf TypeOf parentRow Is UniversalTable.UniversalRow Then
          nv = New UniversalView(CType(parentRow, UniversalTable.UniversalRow), parentRelation)
        Else
          nv = New UniversalView(Me)
        End If
        Return nv
      End Function

      Public Shadows ReadOnly Property Document As UniversalDocument
        Get
          Return TryCast(MyBase.Document, UniversalDocument)
        End Get
      End Property

      ''' <summary>
      ''' Subclasses can override this so main tables skip creating the USERDATZUIDBER and
      ''' USERDATAENIDBER tables and their relations.
      ''' </summary>
      Protected Overridable ReadOnly Property IgnorePredefinedTables As Boolean
        Get
          Return _IgnorePredefinedTables
        End Get
      End Property

      ''' <summary>
      ''' Will be called after a new row has been created
      ''' </summary>
      Protected Overrides Function InitRow(result As Data.ModelRow) As Data.ModelRow
        ' The base initialisation runs first, so the key value written next is the last one set.
        MyBase.InitRow(result)
        ' A top-level table's rows get an empty key, and a child table's rows get their
        ' ObjectIdentifier as key.
        result(PrimaryKeyColumn) = If(ParentTable Is Nothing, "", result.ObjectIdentifier)
        Return result
      End Function

      Public Overrides Function NewRow() As Data.ModelRowBase
        Return InitRow(New UniversalTable.UniversalRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(UniversalTable.UniversalRow)
        End Get
      End Property

      ''' <summary>
      ''' Holds the kind fixed by InitClass: ROOT for main tables, taken from a template property,
      ''' or else UNKNOWN.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return _tableKind
        End Get
      End Property

    End Class

    Public Class UniversalRowView
      Inherits Runtime.ModelRowView
      Public Sub New(container As UniversalView, innerRow As Server.UniversalView.UniversalTable.UniversalRow)
        ' The parent row comes from the container view, so every row view in a detail view shares
        ' that view's master row.
        MyBase.New(container, container._parentRow, innerRow)
      End Sub
    End Class

    Partial Public Class UniversalTable
      Inherits Runtime.ModelTable
      Public Class UniversalRow
        Inherits Runtime.ModelRow

        Public Sub New(table As UniversalTable)
          MyBase.New(table)
        End Sub
      End Class
    End Class
  End Class
End Namespace
