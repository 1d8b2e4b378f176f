' Defines a typed data model for USERFILT records: a main table keyed by PKEY with two integer
' fields, five child tables of kind SingleValue linked to it by REFPKEY, and a view that flattens
' the main table and three of those children into one row type. USERFILTTable's document
' constructor adds its columns, builds the child tables and only then creates the five
' PKEY-to-REFPKEY relations, which find each child by its table name. USERFILTRow reaches each
' child through a _Row property that returns the first child row whose REFPKEY equals its PKEY, or
' creates and adds one, so a plain read can add a row. The view's CreateColumns fetches the tables
' by name and wraps their columns as prefixed view columns, and USERFILTRowView's properties read
' and write through those view columns.
Imports System.ComponentModel
Imports ObroFen
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Collections.Generic
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces

Namespace BaseTypes.PS.USERFILT

  Partial Public Class USERFILTView
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Columns"

    ''' <summary>
    ''' View column fields, one per exposed table column, each named after its table, an underscore
    ''' and the column name. They hold Nothing until CreateColumns assigns them, and both the
    ''' read-only properties below and USERFILTRowView use whatever the field holds at that moment,
    ''' so a read before CreateColumns has run yields Nothing. The two integer fields wrap COPYMODE
    ''' and DOMAINRESTRICTION of the main table.
    ''' </summary>
    Protected _USERFILT_COPYMODEColumn As ModelColumn(Of Integer, Integer)
    Protected _USERFILT_DOMAINRESTRICTIONColumn As ModelColumn(Of Integer, Integer)
    ''' <summary>
    ''' USERFILT_PKEY wraps the main table's primary key column, so a view row can read the key and
    ''' also write it through the USERFILT_PKEY property of USERFILTRowView.
    ''' </summary>
    Protected _USERFILT_PKEYColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' The CONTEXT_ group covers every value column of CONTEXTTable, VALUE1 and VALUE2 included,
    ''' but not its PKEY, REFPKEY or IDX. The QERYPKEY_ and USERID_ groups below follow the same
    ''' pattern over their own tables, which have no VALUE1 or VALUE2 column.
    ''' </summary>
    Protected _CONTEXT_VALUEColumn As ModelColumn(Of String, String)
    Protected _CONTEXT_VALUE1Column As ModelColumn(Of String, String)
    Protected _CONTEXT_VALUE2Column As ModelColumn(Of String, String)
    Protected _CONTEXT_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _CONTEXT_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _CONTEXT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _CONTEXT_VALUEQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' No field in this view maps a column of USERDATZUIDBERTable or USERDATAENIDBERTable; those
    ''' two children are read and written through the Author and LastModifiedBy properties of
    ''' USERFILTRow instead.
    ''' </summary>
    Protected _QERYPKEY_VALUEColumn As ModelColumn(Of String, String)
    Protected _QERYPKEY_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _QERYPKEY_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _QERYPKEY_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _QERYPKEY_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _USERID_VALUEColumn As ModelColumn(Of String, String)
    Protected _USERID_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _USERID_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _USERID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _USERID_VALUEQMODEColumn As ModelColumn(Of String, String)

#End Region 'Columns

#Region "Constructors"

    ''' <summary>
    ''' Builds a fresh USERFILTTable for the document and hands it to the table overload. Because
    ''' the document constructor of USERFILTTable creates the child tables and relations, the view
    ''' starts out with all tables that CreateColumns later looks up by name.
    ''' </summary>
    Public Sub New(document As USERFILTDocument)
      Me.New(New USERFILTView.USERFILTTable(document))
    End Sub
    ''' <summary>
    ''' Wraps an existing main table under the view name USERFILT. CreateView on USERFILTTable uses
    ''' this overload, passing the table itself.
    ''' </summary>
    Public Sub New(mt As USERFILTView.USERFILTTable)
      MyBase.New("USERFILT", mt)
    End Sub
    ''' <summary>
    ''' Builds a view bound to a parent row view and a relation; the base receives the same view
    ''' name USERFILT that the other overloads use.
    ''' </summary>
    Public Sub New(parentRow As USERFILTView.USERFILTRowView, relation As ModelRelation)
      MyBase.New("USERFILT", parentRow, relation)
    End Sub
    ''' <summary>
    ''' Same as the overload above, but starts from an inner USERFILTRow rather than its
    ''' USERFILTRowView wrapper.
    ''' </summary>
    Public Sub New(parentRow As USERFILTView.USERFILTTable.USERFILTRow, relation As ModelRelation)
      MyBase.New("USERFILT", parentRow, relation)
    End Sub

#End Region ' Constructors

#Region "Methods"

#Region "CreateColumns"

    ''' <summary>
    ''' Fetches the main table and three of its children from the base's _tables by table name, then
    ''' creates one typed view column per exposed table column and adds it to Columns. Each view
    ''' column name is the table name, an underscore and the column name: CONTEXTTable's
    ''' VALUEDBColumn becomes CONTEXT_VALUEDB. Integer columns receive 0 as last argument and string
    ''' columns Nothing, which matches the value each underlying table column is declared with.
    ''' </summary>
    Protected Overrides Sub CreateColumns()

      ' The lookup keys USERFILT, CONTEXT, QERYPKEY and USERID must equal the names the table
      ' constructors pass to their base. Both DirectCast and CType on these reference types throw
      ' InvalidCastException when the entry found under a name is of another table type.
      Dim mtUSERFILT As USERFILTView.USERFILTTable = DirectCast(MyBase._tables.Value("USERFILT"), USERFILTView.USERFILTTable)
      Dim mtCONTEXT As USERFILTView.CONTEXTTable = CType(MyBase._tables.Value("CONTEXT"), USERFILTView.CONTEXTTable)
      Dim mtQERYPKEY As USERFILTView.QERYPKEYTable = CType(MyBase._tables.Value("QERYPKEY"), USERFILTView.QERYPKEYTable)
      Dim mtUSERID As USERFILTView.USERIDTable = CType(MyBase._tables.Value("USERID"), USERFILTView.USERIDTable)

      ' Each field is assigned before its Add call, so the field and the entry in Columns are the
      ' same object, and the properties below return exactly the instance held by the base
      ' collection.
      _USERFILT_COPYMODEColumn = New ModelColumn(Of Integer, Integer)("USERFILT_COPYMODE", mtUSERFILT.COPYMODEColumn, Nothing, 0)
      MyBase.Columns.Add(_USERFILT_COPYMODEColumn)
      _USERFILT_DOMAINRESTRICTIONColumn = New ModelColumn(Of Integer, Integer)("USERFILT_DOMAINRESTRICTION", mtUSERFILT.DOMAINRESTRICTIONColumn, Nothing, 0)
      MyBase.Columns.Add(_USERFILT_DOMAINRESTRICTIONColumn)
      _USERFILT_PKEYColumn = New ModelColumn(Of String, String)("USERFILT_PKEY", mtUSERFILT.PKEYColumn, Nothing, Nothing)
      MyBase.Columns.Add(_USERFILT_PKEYColumn)
      ' The CONTEXT columns come from mtCONTEXT, the child table joined to USERFILT by the
      ' USERFILT_CONTEXT relation that the document constructor of USERFILTTable creates.
      _CONTEXT_VALUEColumn = New ModelColumn(Of String, String)("CONTEXT_VALUE", mtCONTEXT.VALUEColumn, Nothing, Nothing)
      MyBase.Columns.Add(_CONTEXT_VALUEColumn)
      ' VALUE1 and VALUE2 are exposed only for CONTEXT, because CONTEXTTable is the one child
      ' table here that declares those two columns.
      _CONTEXT_VALUE1Column = New ModelColumn(Of String, String)("CONTEXT_VALUE1", mtCONTEXT.VALUE1Column, Nothing, Nothing)
      MyBase.Columns.Add(_CONTEXT_VALUE1Column)
      _CONTEXT_VALUE2Column = New ModelColumn(Of String, String)("CONTEXT_VALUE2", mtCONTEXT.VALUE2Column, Nothing, Nothing)
      MyBase.Columns.Add(_CONTEXT_VALUE2Column)
      _CONTEXT_VALUEDBColumn = New ModelColumn(Of String, String)("CONTEXT_VALUEDB", mtCONTEXT.VALUEDBColumn, Nothing, Nothing)
      MyBase.Columns.Add(_CONTEXT_VALUEDBColumn)
      _CONTEXT_VALUEFICColumn = New ModelColumn(Of String, String)("CONTEXT_VALUEFIC", mtCONTEXT.VALUEFICColumn, Nothing, Nothing)
      MyBase.Columns.Add(_CONTEXT_VALUEFICColumn)
      _CONTEXT_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("CONTEXT_VALUEINFOCONDPARAM", mtCONTEXT.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      MyBase.Columns.Add(_CONTEXT_VALUEINFOCONDPARAMColumn)
      _CONTEXT_VALUEQMODEColumn = New ModelColumn(Of String, String)("CONTEXT_VALUEQMODE", mtCONTEXT.VALUEQMODEColumn, Nothing, Nothing)
      MyBase.Columns.Add(_CONTEXT_VALUEQMODEColumn)
      ' The QERYPKEY group wraps the five value columns of QERYPKEYTable; PKEY, REFPKEY and IDX of
      ' that table stay out of the view.
      _QERYPKEY_VALUEColumn = New ModelColumn(Of String, String)("QERYPKEY_VALUE", mtQERYPKEY.VALUEColumn, Nothing, Nothing)
      MyBase.Columns.Add(_QERYPKEY_VALUEColumn)
      _QERYPKEY_VALUEDBColumn = New ModelColumn(Of String, String)("QERYPKEY_VALUEDB", mtQERYPKEY.VALUEDBColumn, Nothing, Nothing)
      MyBase.Columns.Add(_QERYPKEY_VALUEDBColumn)
      _QERYPKEY_VALUEFICColumn = New ModelColumn(Of String, String)("QERYPKEY_VALUEFIC", mtQERYPKEY.VALUEFICColumn, Nothing, Nothing)
      MyBase.Columns.Add(_QERYPKEY_VALUEFICColumn)
      _QERYPKEY_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("QERYPKEY_VALUEINFOCONDPARAM", mtQERYPKEY.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      MyBase.Columns.Add(_QERYPKEY_VALUEINFOCONDPARAMColumn)
      _QERYPKEY_VALUEQMODEColumn = New ModelColumn(Of String, String)("QERYPKEY_VALUEQMODE", mtQERYPKEY.VALUEQMODEColumn, Nothing, Nothing)
      MyBase.Columns.Add(_QERYPKEY_VALUEQMODEColumn)
      ' The USERID group wraps the five value columns of USERIDTable in the same way, and these
      ' are the last columns added.
      _USERID_VALUEColumn = New ModelColumn(Of String, String)("USERID_VALUE", mtUSERID.VALUEColumn, Nothing, Nothing)
      MyBase.Columns.Add(_USERID_VALUEColumn)
      _USERID_VALUEDBColumn = New ModelColumn(Of String, String)("USERID_VALUEDB", mtUSERID.VALUEDBColumn, Nothing, Nothing)
      MyBase.Columns.Add(_USERID_VALUEDBColumn)
      _USERID_VALUEFICColumn = New ModelColumn(Of String, String)("USERID_VALUEFIC", mtUSERID.VALUEFICColumn, Nothing, Nothing)
      MyBase.Columns.Add(_USERID_VALUEFICColumn)
      _USERID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("USERID_VALUEINFOCONDPARAM", mtUSERID.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      MyBase.Columns.Add(_USERID_VALUEINFOCONDPARAMColumn)
      _USERID_VALUEQMODEColumn = New ModelColumn(Of String, String)("USERID_VALUEQMODE", mtUSERID.VALUEQMODEColumn, Nothing, Nothing)
      MyBase.Columns.Add(_USERID_VALUEQMODEColumn)

    End Sub

#End Region 'CreateColumns

#End Region 'Methods

#Region "Properties"

#Region "Columns"

    ''' <summary>
    ''' Read-only accessors over the fields assigned in CreateColumns. There is no setter, so the
    ''' Protected fields can be replaced only from within this class or a class derived from it.
    ''' </summary>
    Public ReadOnly Property USERFILT_COPYMODEColumn As ModelColumn(Of Integer, Integer)
      Get
        Return _USERFILT_COPYMODEColumn
      End Get
    End Property
    Public ReadOnly Property USERFILT_DOMAINRESTRICTIONColumn As ModelColumn(Of Integer, Integer)
      Get
        Return _USERFILT_DOMAINRESTRICTIONColumn
      End Get
    End Property
    ''' <summary>
    ''' Returns the view column for the main key; USERFILTRowView reads and writes USERFILT_PKEY
    ''' through it.
    ''' </summary>
    Public ReadOnly Property USERFILT_PKEYColumn As ModelColumn(Of String, String)
      Get
        Return _USERFILT_PKEYColumn
      End Get
    End Property
    ''' <summary>
    ''' CONTEXT_VALUEColumn wraps VALUE, which USERFILTRowView shows under the display name
    ''' CONTEXT_DESC, while CONTEXT_VALUEDBColumn further down wraps VALUEDB, shown as CONTEXT.
    ''' </summary>
    Public ReadOnly Property CONTEXT_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _CONTEXT_VALUEColumn
      End Get
    End Property
    ''' <summary>
    ''' VALUE1 and VALUE2 of the CONTEXT child, returned as assigned in CreateColumns.
    ''' </summary>
    Public ReadOnly Property CONTEXT_VALUE1Column As ModelColumn(Of String, String)
      Get
        Return _CONTEXT_VALUE1Column
      End Get
    End Property
    Public ReadOnly Property CONTEXT_VALUE2Column As ModelColumn(Of String, String)
      Get
        Return _CONTEXT_VALUE2Column
      End Get
    End Property
    Public ReadOnly Property CONTEXT_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _CONTEXT_VALUEDBColumn
      End Get
    End Property
    Public ReadOnly Property CONTEXT_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _CONTEXT_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property CONTEXT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _CONTEXT_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property CONTEXT_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _CONTEXT_VALUEQMODEColumn
      End Get
    End Property
    ''' <summary>
    ''' QERYPKEY accessors mirror the CONTEXT ones without VALUE1 and VALUE2; QERYPKEY_VALUEColumn
    ''' is shown as QERYPKEY_DESC and QERYPKEY_VALUEDBColumn as QERYPKEY.
    ''' </summary>
    Public ReadOnly Property QERYPKEY_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _QERYPKEY_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property QERYPKEY_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _QERYPKEY_VALUEDBColumn
      End Get
    End Property
    Public ReadOnly Property QERYPKEY_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _QERYPKEY_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property QERYPKEY_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _QERYPKEY_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property QERYPKEY_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _QERYPKEY_VALUEQMODEColumn
      End Get
    End Property
    ''' <summary>
    ''' USERID accessors mirror the QERYPKEY ones; USERID_VALUEColumn is shown as USERID_DESC and
    ''' USERID_VALUEDBColumn as USERID.
    ''' </summary>
    Public ReadOnly Property USERID_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _USERID_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property USERID_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _USERID_VALUEDBColumn
      End Get
    End Property
    Public ReadOnly Property USERID_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _USERID_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property USERID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _USERID_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property USERID_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _USERID_VALUEQMODEColumn
      End Get
    End Property

#End Region 'Columns

#Region "Overrides"

    ''' <summary>
    ''' Called with an inner row to wrap. The DirectCast requires that row to be a USERFILTRow, so a
    ''' row from any other table type raises InvalidCastException rather than producing a wrapper.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
      Return New USERFILTView.USERFILTRowView(Me, DirectCast(innerRow, USERFILTView.USERFILTTable.USERFILTRow))
    End Function

    ''' <summary>
    ''' Reports USERFILTRowView, the same type NewRow above returns for each inner row.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(USERFILTView.USERFILTRowView)
      End Get
    End Property

#End Region 'Overrides

#End Region 'Properties

#Region "Tables"

#Region "USERFILTTable"

    ''' <summary>
    ''' Main table of the model, of kind Main. Its rows carry PKEY, COPYMODE and DOMAINRESTRICTION,
    ''' and each row reaches at most one used row per child table through the child's REFPKEY.
    ''' </summary>
    Public Class USERFILTTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' PKEY is flagged as the primary key; InitRow fills it for every row created by NewRow, and
      ''' the REFPKEY of each child row created by USERFILTRow holds this value.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      ''' <summary>
      ''' Both integer columns start at 0, which CreateColumns also passes when it wraps them as
      ''' view columns.
      ''' </summary>
      Public ReadOnly COPYMODEColumn As New ModelColumn(Of Integer)("COPYMODE", 0)
      Public ReadOnly DOMAINRESTRICTIONColumn As New ModelColumn(Of Integer)("DOMAINRESTRICTION", 0)

      ''' <summary>
      ''' Parameterless form used by Clone. It adds the columns and runs InitClass, but calls
      ''' neither CreateChildTables nor CreateRelation, so a table built this way gets no child
      ''' tables or relations from this constructor.
      ''' </summary>
      Protected Sub New()
        MyBase.New("USERFILT")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' The order of steps matters: columns first, then child tables, then relations, because each
      ''' CreateRelation call fetches the child's REFPKEY column by table name through
      ''' MyBase.Column, and that child must already exist. InitClass runs last, once the whole
      ''' structure is in place.
      ''' </summary>
      Public Sub New(document As USERFILTDocument)
        MyBase.New("USERFILT", document)
        AddColumns()
        CreateChildTables()
        ' Each relation is named USERFILT_ plus the child name and joins this table's PKEY to the
        ' child's REFPKEY. The five calls match the five tables built in CreateChildTables, and
        ' all of them pass True as the last argument.
        MyBase.CreateRelation("USERFILT_USERDATZUIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("USERDATZUIDBER", "REFPKEY"), True)
        MyBase.CreateRelation("USERFILT_USERDATAENIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("USERDATAENIDBER", "REFPKEY"), True)
        MyBase.CreateRelation("USERFILT_USERID", MyBase.Columns.Column("PKEY"), MyBase.Column("USERID", "REFPKEY"), True)
        MyBase.CreateRelation("USERFILT_CONTEXT", MyBase.Columns.Column("PKEY"), MyBase.Column("CONTEXT", "REFPKEY"), True)
        MyBase.CreateRelation("USERFILT_QERYPKEY", MyBase.Columns.Column("PKEY"), MyBase.Column("QERYPKEY", "REFPKEY"), True)
        InitClass()
      End Sub

      ''' <summary>
      ''' Creates the copy through the parameterless constructor, so no document is involved, and
      ''' returns what InitClone makes of it.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New USERFILTView.USERFILTTable())
      End Function

      ''' <summary>
      ''' Adds the three typed column fields to the base collection. Because field and collection
      ''' entry are the same instance, the row properties can pass the fields straight to [Get] and
      ''' [Set].
      ''' </summary>
      Protected Sub AddColumns()
        MyBase.Columns.Add(PKEYColumn)
        MyBase.Columns.Add(COPYMODEColumn)
        MyBase.Columns.Add(DOMAINRESTRICTIONColumn)
      End Sub

      ''' <summary>
      ''' Builds each of the five child tables with this table as parent. The relations that the
      ''' document constructor creates afterwards fetch each child through MyBase.Column by its
      ''' table name, so this method has to run before them.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        Dim authorChild As New USERFILTView.USERDATZUIDBERTable(Me)
        Dim modifierChild As New USERFILTView.USERDATAENIDBERTable(Me)
        Dim userIdChild As New USERFILTView.USERIDTable(Me)
        Dim contextChild As New USERFILTView.CONTEXTTable(Me)
        Dim queryKeyChild As New USERFILTView.QERYPKEYTable(Me)
      End Sub

      ''' <summary>
      ''' Returns a view over this table through the USERFILTView table overload; neither the
      ''' relation nor the parent row argument is passed on to it.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
        Return New USERFILTView(Me)
      End Function

      ''' <summary>
      ''' Seeds the key of a fresh main row with initialPrimaryKeyValue from the base, while every
      ''' child table in this model seeds PKEY with the row's own RowIdentifier.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(MyBase.PrimaryKeyColumn) = initialPrimaryKeyValue
        Return result
      End Function

      ''' <summary>
      ''' Builds a USERFILTRow and runs InitRow on it before returning. The row is not added to the
      ''' table here; adding it is a separate step.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New USERFILTView.USERFILTTable.USERFILTRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(USERFILTView.USERFILTTable.USERFILTRow)
        End Get
      End Property

      ''' <summary>
      ''' Main here, whereas each child table in this model reports SingleValue.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.Main
        End Get
      End Property

      ''' <summary>
      ''' Typed row of the main table. Its scalar properties read and write through the owning
      ''' table's column fields, reached by casting _container, and its child-value properties go
      ''' through the _Row getters, each of which may add a row to a child table.
      ''' </summary>
      Public Class USERFILTRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As USERFILTView.USERFILTTable)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' Every accessor casts _container to USERFILTTable to reach the typed column field, so a
        ''' USERFILTRow works only while its container is that table type.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return [Get](DirectCast(_container, USERFILTView.USERFILTTable).PKEYColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, USERFILTView.USERFILTTable).PKEYColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' COPYMODE and DOMAINRESTRICTION use the same cast-and-delegate pattern as PKEY, with
        ''' Integer as value type.
        ''' </summary>
        Public Property COPYMODE As Integer
          Get
            Return [Get](DirectCast(_container, USERFILTView.USERFILTTable).COPYMODEColumn)
          End Get
          Set(value As Integer)
            [Set](DirectCast(_container, USERFILTView.USERFILTTable).COPYMODEColumn, value)
          End Set
        End Property
        Public Property DOMAINRESTRICTION As Integer
          Get
            Return [Get](DirectCast(_container, USERFILTView.USERFILTTable).DOMAINRESTRICTIONColumn)
          End Get
          Set(value As Integer)
            [Set](DirectCast(_container, USERFILTView.USERFILTTable).DOMAINRESTRICTIONColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Finds the USERDATZUIDBER child row for this row, creating it if needed. The child table
        ''' comes from GetSafeChildTableProperties by name, and its index over REFPKEY is asked for
        ''' rows equal to this row's PKEY. With one or more matches the first is returned; with
        ''' none, a new row gets a fresh GUID as PKEY and this PKEY as REFPKEY, and is added to the
        ''' child table. Each call repeats the index search.
        ''' </summary>
        Public ReadOnly Property USERDATZUIDBER_Row As USERFILTView.USERDATZUIDBERTable.USERDATZUIDBERRow
          Get
            Dim childRow As USERFILTView.USERDATZUIDBERTable.USERDATZUIDBERRow
            Dim childTable As USERFILTView.USERDATZUIDBERTable = DirectCast(MyBase.GetSafeChildTableProperties("USERDATZUIDBER"), USERFILTView.USERDATZUIDBERTable)
            Dim matches As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
            ' Only the first match is used; further child rows with the same REFPKEY are left
            ' untouched and are not read by any property of this row.
            If matches.Count <> 0 Then
              childRow = DirectCast(matches(0), USERFILTView.USERDATZUIDBERTable.USERDATZUIDBERRow)
            Else
              childRow = DirectCast(childTable.NewRow(), USERFILTView.USERDATZUIDBERTable.USERDATZUIDBERRow)
              ' ToString("N") gives 32 hexadecimal digits without hyphens. This value replaces the
              ' RowIdentifier that the child table's InitRow placed in PKEY during NewRow.
              childRow.PKEY = Guid.NewGuid().ToString("N")
              ' The link uses PKEY as it is at the time of the call, and the search at the top of
              ' the next call uses the PKEY current at that time.
              childRow.REFPKEY = PKEY
              ' Both keys are set before AddRow, so the row enters the child table already linked
              ' to this row.
              childTable.AddRow(childRow)
            End If
            Return childRow
          End Get
        End Property
        ''' <summary>
        ''' The getter reads VALUEDB of the child row, creating that row on first access. The setter
        ''' compares the current VALUEDB with the new value through CommonFunctions.Compare.String
        ''' and writes only when they differ; then VALUEDB and VALUE both receive the new value.
        ''' Example: with VALUEDB and VALUE both "A", assigning "B" sets both to "B"; assigning "B"
        ''' again writes nothing.
        ''' </summary>
        Public Property Author As String
          Get
            Return USERDATZUIDBER_Row.VALUEDB
          End Get
          Set(value As String)
            With USERDATZUIDBER_Row
              ' With evaluates USERDATZUIDBER_Row once, so the comparison and both writes act on
              ' the same child row instance without repeating the index search.
              If Not CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property
        ''' <summary>
        ''' Returns VALUE of the child row; right after the Author setter has written, it equals
        ''' Author, and it differs only when VALUE or VALUEDB of that row is written by another
        ''' path.
        ''' </summary>
        Public ReadOnly Property Author_DESC As String
          Get
            Return USERDATZUIDBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same find-or-create steps as USERDATZUIDBER_Row, applied to the USERDATAENIDBER child
        ''' table, with the same GUID keying for a new row.
        ''' </summary>
        Public ReadOnly Property USERDATAENIDBER_Row As USERFILTView.USERDATAENIDBERTable.USERDATAENIDBERRow
          Get
            Dim childRow As USERFILTView.USERDATAENIDBERTable.USERDATAENIDBERRow
            Dim childTable As USERFILTView.USERDATAENIDBERTable = DirectCast(MyBase.GetSafeChildTableProperties("USERDATAENIDBER"), USERFILTView.USERDATAENIDBERTable)
            Dim matches As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
            If matches.Count <> 0 Then
              childRow = DirectCast(matches(0), USERFILTView.USERDATAENIDBERTable.USERDATAENIDBERRow)
            Else
              childRow = DirectCast(childTable.NewRow(), USERFILTView.USERDATAENIDBERTable.USERDATAENIDBERRow)
              childRow.PKEY = Guid.NewGuid().ToString("N")
              childRow.REFPKEY = PKEY
              childTable.AddRow(childRow)
            End If
            Return childRow
          End Get
        End Property
        ''' <summary>
        ''' Follows the Author pattern on the USERDATAENIDBER child: reads VALUEDB and, on a change,
        ''' writes VALUEDB and VALUE together.
        ''' </summary>
        Public Property LastModifiedBy As String
          Get
            Return USERDATAENIDBER_Row.VALUEDB
          End Get
          Set(value As String)
            With USERDATAENIDBER_Row
              If Not CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property
        ''' <summary>
        ''' Returns VALUE of the USERDATAENIDBER child row, which the LastModifiedBy setter keeps
        ''' equal to VALUEDB.
        ''' </summary>
        Public ReadOnly Property LastModifiedBy_DESC As String
          Get
            Return USERDATAENIDBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Find-or-create for the USERID child, with the same index search on REFPKEY and the same
        ''' GUID keying as the other _Row getters.
        ''' </summary>
        Public ReadOnly Property USERID_Row As USERFILTView.USERIDTable.USERIDRow
          Get
            Dim childRow As USERFILTView.USERIDTable.USERIDRow
            Dim childTable As USERFILTView.USERIDTable = DirectCast(MyBase.GetSafeChildTableProperties("USERID"), USERFILTView.USERIDTable)
            Dim matches As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
            If matches.Count <> 0 Then
              childRow = DirectCast(matches(0), USERFILTView.USERIDTable.USERIDRow)
            Else
              childRow = DirectCast(childTable.NewRow(), USERFILTView.USERIDTable.USERIDRow)
              childRow.PKEY = Guid.NewGuid().ToString("N")
              childRow.REFPKEY = PKEY
              childTable.AddRow(childRow)
            End If
            Return childRow
          End Get
        End Property
        ''' <summary>
        ''' USERID maps VALUEDB of the USERID child; its setter is the same change-only double write
        ''' as Author, with no further side effects.
        ''' </summary>
        Public Property USERID As String
          Get
            Return USERID_Row.VALUEDB
          End Get
          Set(value As String)
            With USERID_Row
              If Not CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property
        ''' <summary>
        ''' Returns VALUE of the USERID child row, created on first access like the other _DESC
        ''' values.
        ''' </summary>
        Public ReadOnly Property USERID_DESC As String
          Get
            Return USERID_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Find-or-create for the CONTEXT child; both the CONTEXT property and CONTEXT_DESC below
        ''' work on the row returned here.
        ''' </summary>
        Public ReadOnly Property CONTEXT_Row As USERFILTView.CONTEXTTable.CONTEXTRow
          Get
            Dim childRow As USERFILTView.CONTEXTTable.CONTEXTRow
            Dim childTable As USERFILTView.CONTEXTTable = DirectCast(MyBase.GetSafeChildTableProperties("CONTEXT"), USERFILTView.CONTEXTTable)
            Dim matches As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
            If matches.Count <> 0 Then
              childRow = DirectCast(matches(0), USERFILTView.CONTEXTTable.CONTEXTRow)
            Else
              childRow = DirectCast(childTable.NewRow(), USERFILTView.CONTEXTTable.CONTEXTRow)
              childRow.PKEY = Guid.NewGuid().ToString("N")
              childRow.REFPKEY = PKEY
              childTable.AddRow(childRow)
            End If
            Return childRow
          End Get
        End Property
        ''' <summary>
        ''' A changed context does more than set VALUEDB and VALUE. It also clears VALUE1 and
        ''' VALUE2, tagged GALBETO and QMODE in CONTEXTTable, so nothing set under the old context
        ''' survives. Setting the same context keeps VALUE1 and VALUE2.
        ''' </summary>
        Public Property CONTEXT As String
          Get
            Return CONTEXT_Row.VALUEDB
          End Get
          Set(value As String)
            ' The row is fetched once for the whole With block, so the VALUEDB and VALUE writes
            ' and the resets of VALUE1 and VALUE2 all land on the same child row.
            With CONTEXT_Row
              If Not CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
                .VALUE1 = Nothing
                .VALUE2 = Nothing
              End If
            End With
          End Set
        End Property
        ''' <summary>
        ''' Returns VALUE of the CONTEXT child, which the CONTEXT setter makes equal to VALUEDB
        ''' whenever the context changes.
        ''' </summary>
        Public ReadOnly Property CONTEXT_DESC As String
          Get
            Return CONTEXT_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Find-or-create for the QERYPKEY child, following the same steps as the other _Row
        ''' getters.
        ''' </summary>
        Public ReadOnly Property QERYPKEY_Row As USERFILTView.QERYPKEYTable.QERYPKEYRow
          Get
            Dim childRow As USERFILTView.QERYPKEYTable.QERYPKEYRow
            Dim childTable As USERFILTView.QERYPKEYTable = DirectCast(MyBase.GetSafeChildTableProperties("QERYPKEY"), USERFILTView.QERYPKEYTable)
            Dim matches As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
            If matches.Count <> 0 Then
              childRow = DirectCast(matches(0), USERFILTView.QERYPKEYTable.QERYPKEYRow)
            Else
              childRow = DirectCast(childTable.NewRow(), USERFILTView.QERYPKEYTable.QERYPKEYRow)
              childRow.PKEY = Guid.NewGuid().ToString("N")
              childRow.REFPKEY = PKEY
              childTable.AddRow(childRow)
            End If
            Return childRow
          End Get
        End Property
        ''' <summary>
        ''' QERYPKEY maps VALUEDB of its child; the setter writes VALUEDB and VALUE only when the
        ''' comparison reports a difference.
        ''' </summary>
        Public Property QERYPKEY As String
          Get
            Return QERYPKEY_Row.VALUEDB
          End Get
          Set(value As String)
            With QERYPKEY_Row
              If Not CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property
        ''' <summary>
        ''' Returns VALUE of the QERYPKEY child row, which the QERYPKEY setter keeps equal to
        ''' VALUEDB.
        ''' </summary>
        Public ReadOnly Property QERYPKEY_DESC As String
          Get
            Return QERYPKEY_Row.VALUE
          End Get
        End Property

      End Class 'USERFILTRow

    End Class 'USERFILTTable

#End Region 'USERFILTTable

#Region "CONTEXTTable"

    ''' <summary>
    ''' Child table of kind SingleValue, keyed by its own PKEY and tied to the main table through
    ''' REFPKEY. Besides the value columns it shares with USERIDTable and QERYPKEYTable, it carries
    ''' VALUE1 and VALUE2.
    ''' </summary>
    Public Class CONTEXTTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Column fields carry their declared defaults: Nothing for each string column and 0 for IDX.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
      Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1", Nothing)
      Public ReadOnly VALUE2Column As New ModelColumn(Of String)("VALUE2", Nothing)

      ''' <summary>
      ''' Parameterless form used by Clone; no parent table is passed to the base.
      ''' </summary>
      Protected Sub New()
        MyBase.New("CONTEXT")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Registers under the name CONTEXT with the given main table as parent; the relation in
      ''' USERFILTTable and the lookup in CreateColumns both use that name.
      ''' </summary>
      Public Sub New(parentTable As USERFILTView.USERFILTTable)
        MyBase.New("CONTEXT", parentTable)
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New USERFILTView.CONTEXTTable())
      End Function

      ''' <summary>
      ''' The extended property on VALUE1 and VALUE2 is set after each column is added, on the same
      ''' instance the field holds, so it is visible both through the field and through the base
      ''' collection.
      ''' </summary>
      Protected Sub AddColumns()
        MyBase.Columns.Add(PKEYColumn)
        MyBase.Columns.Add(REFPKEYColumn)
        MyBase.Columns.Add(IDXColumn)
        MyBase.Columns.Add(VALUEColumn)
        MyBase.Columns.Add(VALUEFICColumn)
        MyBase.Columns.Add(VALUEQMODEColumn)
        MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
        MyBase.Columns.Add(VALUEDBColumn)
        MyBase.Columns.Add(VALUE1Column)
        VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
        MyBase.Columns.Add(VALUE2Column)
        VALUE2Column.ExtendedProperties("ColFunction") = "QMODE"
      End Sub

      ''' <summary>
      ''' Child rows get their RowIdentifier as PKEY; when a row is created by a USERFILTRow _Row
      ''' getter, that value is overwritten with a GUID straight afterwards.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Creates and initialises a CONTEXTRow without adding it; the _Row getter on USERFILTRow
      ''' calls AddRow itself once the keys are set.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New USERFILTView.CONTEXTTable.CONTEXTRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(USERFILTView.CONTEXTTable.CONTEXTRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.SingleValue
        End Get
      End Property

      ''' <summary>
      ''' Typed CONTEXT row; each accessor casts _container to CONTEXTTable to reach its column
      ''' field.
      ''' </summary>
      Public Class CONTEXTRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As USERFILTView.CONTEXTTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return [Get](DirectCast(_container, USERFILTView.CONTEXTTable).PKEYColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, USERFILTView.CONTEXTTable).PKEYColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' REFPKEY holds the PKEY of the owning USERFILTRow, and the parent's CONTEXT_Row getter
        ''' finds this row through an index built on this column.
        ''' </summary>
        Public Property REFPKEY As String
          Get
            Return [Get](DirectCast(_container, USERFILTView.CONTEXTTable).REFPKEYColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, USERFILTView.CONTEXTTable).REFPKEYColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Rows created by USERFILTRow's getters set only PKEY and REFPKEY, so IDX keeps its
        ''' declared default of 0.
        ''' </summary>
        Public Property IDX As Integer
          Get
            Return [Get](DirectCast(_container, USERFILTView.CONTEXTTable).IDXColumn)
          End Get
          Set(value As Integer)
            [Set](DirectCast(_container, USERFILTView.CONTEXTTable).IDXColumn, value)
          End Set
        End Property
        Public Property VALUE As String
          Get
            Return [Get](DirectCast(_container, USERFILTView.CONTEXTTable).VALUEColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, USERFILTView.CONTEXTTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC As String
          Get
            Return [Get](DirectCast(_container, USERFILTView.CONTEXTTable).VALUEFICColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, USERFILTView.CONTEXTTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE As String
          Get
            Return [Get](DirectCast(_container, USERFILTView.CONTEXTTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, USERFILTView.CONTEXTTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](DirectCast(_container, USERFILTView.CONTEXTTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, USERFILTView.CONTEXTTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' VALUEDB is what USERFILTRow.CONTEXT reads and compares; VALUE is what CONTEXT_DESC
        ''' reads.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return [Get](DirectCast(_container, USERFILTView.CONTEXTTable).VALUEDBColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, USERFILTView.CONTEXTTable).VALUEDBColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' VALUE1 and VALUE2 are also exposed in the view as CONTEXT_VALUE1 and CONTEXT_VALUE2, and
        ''' writes made there do not pass through USERFILTRow.CONTEXT.
        ''' </summary>
        Public Property VALUE1 As String
          Get
            Return [Get](DirectCast(_container, USERFILTView.CONTEXTTable).VALUE1Column)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, USERFILTView.CONTEXTTable).VALUE1Column, value)
          End Set
        End Property
        Public Property VALUE2 As String
          Get
            Return [Get](DirectCast(_container, USERFILTView.CONTEXTTable).VALUE2Column)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, USERFILTView.CONTEXTTable).VALUE2Column, value)
          End Set
        End Property

      End Class 'CONTEXTRow

    End Class 'CONTEXTTable

#End Region 'CONTEXTTable

#Region "USERDATZUIDBERTable"

    ''' <summary>
    ''' Child table with the same key columns as CONTEXTTable, plus an ID column group (ID, IDFIC,
    ''' IDQMODE, IDINFOCONDPARAM, IDDB) next to the VALUE group. USERFILTRow uses only VALUEDB and
    ''' VALUE of it, through Author and Author_DESC, and the view maps none of its columns.
    ''' </summary>
    Public Class USERDATZUIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing)
      Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC", Nothing)
      Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE", Nothing)
      Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
      Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB", Nothing)
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

      ''' <summary>
      ''' Parameterless form used by Clone; no parent table is passed to the base.
      ''' </summary>
      Protected Sub New()
        MyBase.New("USERDATZUIDBER")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Registers under the name USERDATZUIDBER, the name the relation USERFILT_USERDATZUIDBER and
      ''' USERFILTRow's getter look up.
      ''' </summary>
      Public Sub New(parentTable As USERFILTView.USERFILTTable)
        MyBase.New("USERDATZUIDBER", parentTable)
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New USERFILTView.USERDATZUIDBERTable())
      End Function

      ''' <summary>
      ''' Adds all thirteen column fields, the ID group before the VALUE group.
      ''' </summary>
      Protected Sub AddColumns()
        MyBase.Columns.Add(PKEYColumn)
        MyBase.Columns.Add(REFPKEYColumn)
        MyBase.Columns.Add(IDXColumn)
        MyBase.Columns.Add(IDColumn)
        MyBase.Columns.Add(IDFICColumn)
        MyBase.Columns.Add(IDQMODEColumn)
        MyBase.Columns.Add(IDINFOCONDPARAMColumn)
        MyBase.Columns.Add(IDDBColumn)
        MyBase.Columns.Add(VALUEColumn)
        MyBase.Columns.Add(VALUEFICColumn)
        MyBase.Columns.Add(VALUEQMODEColumn)
        MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
        MyBase.Columns.Add(VALUEDBColumn)
      End Sub

      ''' <summary>
      ''' Seeds PKEY with the row's RowIdentifier, overwritten with a GUID when USERFILTRow creates
      ''' the row.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Creates and initialises a row without adding it; USERFILTRow's getter adds it after
      ''' setting the keys.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New USERFILTView.USERDATZUIDBERTable.USERDATZUIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(USERFILTView.USERDATZUIDBERTable.USERDATZUIDBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.SingleValue
        End Get
      End Property

      ''' <summary>
      ''' Typed row; each accessor casts _container to USERDATZUIDBERTable to reach its column
      ''' field.
      ''' </summary>
      Public Class USERDATZUIDBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As USERFILTView.USERDATZUIDBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return [Get](DirectCast(_container, USERFILTView.USERDATZUIDBERTable).PKEYColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, USERFILTView.USERDATZUIDBERTable).PKEYColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' REFPKEY holds the owning USERFILTRow's PKEY; the parent searches this column to find the
        ''' row.
        ''' </summary>
        Public Property REFPKEY As String
          Get
            Return [Get](DirectCast(_container, USERFILTView.USERDATZUIDBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, USERFILTView.USERDATZUIDBERTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX As Integer
          Get
            Return [Get](DirectCast(_container, USERFILTView.USERDATZUIDBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            [Set](DirectCast(_container, USERFILTView.USERDATZUIDBERTable).IDXColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' The ID group accessors work like the VALUE ones, but no other member of this model reads
        ''' or writes them.
        ''' </summary>
        Public Property ID As String
          Get
            Return [Get](DirectCast(_container, USERFILTView.USERDATZUIDBERTable).IDColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, USERFILTView.USERDATZUIDBERTable).IDColumn, value)
          End Set
        End Property
        Public Property IDFIC As String
          Get
            Return [Get](DirectCast(_container, USERFILTView.USERDATZUIDBERTable).IDFICColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, USERFILTView.USERDATZUIDBERTable).IDFICColumn, value)
          End Set
        End Property
        Public Property IDQMODE As String
          Get
            Return [Get](DirectCast(_container, USERFILTView.USERDATZUIDBERTable).IDQMODEColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, USERFILTView.USERDATZUIDBERTable).IDQMODEColumn, value)
          End Set
        End Property
        Public Property IDINFOCONDPARAM As String
          Get
            Return [Get](DirectCast(_container, USERFILTView.USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, USERFILTView.USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property IDDB As String
          Get
            Return [Get](DirectCast(_container, USERFILTView.USERDATZUIDBERTable).IDDBColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, USERFILTView.USERDATZUIDBERTable).IDDBColumn, value)
          End Set
        End Property
        Public Property VALUE As String
          Get
            Return [Get](DirectCast(_container, USERFILTView.USERDATZUIDBERTable).VALUEColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, USERFILTView.USERDATZUIDBERTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC As String
          Get
            Return [Get](DirectCast(_container, USERFILTView.USERDATZUIDBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, USERFILTView.USERDATZUIDBERTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE As String
          Get
            Return [Get](DirectCast(_container, USERFILTView.USERDATZUIDBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, USERFILTView.USERDATZUIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](DirectCast(_container, USERFILTView.USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, USERFILTView.USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' VALUEDB is the value behind USERFILTRow.Author, and VALUE the one behind Author_DESC.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return [Get](DirectCast(_container, USERFILTView.USERDATZUIDBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, USERFILTView.USERDATZUIDBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class 'USERDATZUIDBERRow

    End Class 'USERDATZUIDBERTable

#End Region 'USERDATZUIDBERTable

#Region "USERDATAENIDBERTable"

    ''' <summary>
    ''' Same layout and behaviour as USERDATZUIDBERTable, registered under the name USERDATAENIDBER;
    ''' USERFILTRow reaches it through LastModifiedBy and LastModifiedBy_DESC.
    ''' </summary>
    Public Class USERDATAENIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing)
      Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC", Nothing)
      Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE", Nothing)
      Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
      Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB", Nothing)
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

      ''' <summary>
      ''' Parameterless form used by Clone; no parent table is passed to the base.
      ''' </summary>
      Protected Sub New()
        MyBase.New("USERDATAENIDBER")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Registers under the name USERDATAENIDBER, which the relation USERFILT_USERDATAENIDBER and
      ''' USERFILTRow's getter use.
      ''' </summary>
      Public Sub New(parentTable As USERFILTView.USERFILTTable)
        MyBase.New("USERDATAENIDBER", parentTable)
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New USERFILTView.USERDATAENIDBERTable())
      End Function

      Protected Sub AddColumns()
        MyBase.Columns.Add(PKEYColumn)
        MyBase.Columns.Add(REFPKEYColumn)
        MyBase.Columns.Add(IDXColumn)
        MyBase.Columns.Add(IDColumn)
        MyBase.Columns.Add(IDFICColumn)
        MyBase.Columns.Add(IDQMODEColumn)
        MyBase.Columns.Add(IDINFOCONDPARAMColumn)
        MyBase.Columns.Add(IDDBColumn)
        MyBase.Columns.Add(VALUEColumn)
        MyBase.Columns.Add(VALUEFICColumn)
        MyBase.Columns.Add(VALUEQMODEColumn)
        MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
        MyBase.Columns.Add(VALUEDBColumn)
      End Sub

      ''' <summary>
      ''' Seeds PKEY with RowIdentifier; USERFILTRow's getter replaces it with a GUID for rows it
      ''' creates.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Creates and initialises a row without adding it to the table.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New USERFILTView.USERDATAENIDBERTable.USERDATAENIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(USERFILTView.USERDATAENIDBERTable.USERDATAENIDBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.SingleValue
        End Get
      End Property

      ''' <summary>
      ''' Typed row; each accessor casts _container to USERDATAENIDBERTable.
      ''' </summary>
      Public Class USERDATAENIDBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As USERFILTView.USERDATAENIDBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return [Get](DirectCast(_container, USERFILTView.USERDATAENIDBERTable).PKEYColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, USERFILTView.USERDATAENIDBERTable).PKEYColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' REFPKEY holds the owning USERFILTRow's PKEY and is the column the parent searches on.
        ''' </summary>
        Public Property REFPKEY As String
          Get
            Return [Get](DirectCast(_container, USERFILTView.USERDATAENIDBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, USERFILTView.USERDATAENIDBERTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX As Integer
          Get
            Return [Get](DirectCast(_container, USERFILTView.USERDATAENIDBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            [Set](DirectCast(_container, USERFILTView.USERDATAENIDBERTable).IDXColumn, value)
          End Set
        End Property
        Public Property ID As String
          Get
            Return [Get](DirectCast(_container, USERFILTView.USERDATAENIDBERTable).IDColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, USERFILTView.USERDATAENIDBERTable).IDColumn, value)
          End Set
        End Property
        Public Property IDFIC As String
          Get
            Return [Get](DirectCast(_container, USERFILTView.USERDATAENIDBERTable).IDFICColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, USERFILTView.USERDATAENIDBERTable).IDFICColumn, value)
          End Set
        End Property
        Public Property IDQMODE As String
          Get
            Return [Get](DirectCast(_container, USERFILTView.USERDATAENIDBERTable).IDQMODEColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, USERFILTView.USERDATAENIDBERTable).IDQMODEColumn, value)
          End Set
        End Property
        Public Property IDINFOCONDPARAM As String
          Get
            Return [Get](DirectCast(_container, USERFILTView.USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, USERFILTView.USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property IDDB As String
          Get
            Return [Get](DirectCast(_container, USERFILTView.USERDATAENIDBERTable).IDDBColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, USERFILTView.USERDATAENIDBERTable).IDDBColumn, value)
          End Set
        End Property
        Public Property VALUE As String
          Get
            Return [Get](DirectCast(_container, USERFILTView.USERDATAENIDBERTable).VALUEColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, USERFILTView.USERDATAENIDBERTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC As String
          Get
            Return [Get](DirectCast(_container, USERFILTView.USERDATAENIDBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, USERFILTView.USERDATAENIDBERTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE As String
          Get
            Return [Get](DirectCast(_container, USERFILTView.USERDATAENIDBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, USERFILTView.USERDATAENIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](DirectCast(_container, USERFILTView.USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, USERFILTView.USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' VALUEDB backs USERFILTRow.LastModifiedBy, and VALUE backs LastModifiedBy_DESC.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return [Get](DirectCast(_container, USERFILTView.USERDATAENIDBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, USERFILTView.USERDATAENIDBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class 'USERDATAENIDBERRow

    End Class 'USERDATAENIDBERTable

#End Region 'USERDATAENIDBERTable

#Region "USERIDTable"

    ''' <summary>
    ''' Child table with the key columns and the VALUE group only, registered as USERID; the view
    ''' exposes its five value columns, and USERFILTRow uses VALUEDB and VALUE.
    ''' </summary>
    Public Class USERIDTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

      ''' <summary>
      ''' Parameterless form used by Clone; no parent table is passed to the base.
      ''' </summary>
      Protected Sub New()
        MyBase.New("USERID")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Registers under the name USERID, which CreateColumns, the relation USERFILT_USERID and
      ''' USERFILTRow's getter use.
      ''' </summary>
      Public Sub New(parentTable As USERFILTView.USERFILTTable)
        MyBase.New("USERID", parentTable)
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New USERFILTView.USERIDTable())
      End Function

      Protected Sub AddColumns()
        MyBase.Columns.Add(PKEYColumn)
        MyBase.Columns.Add(REFPKEYColumn)
        MyBase.Columns.Add(IDXColumn)
        MyBase.Columns.Add(VALUEColumn)
        MyBase.Columns.Add(VALUEFICColumn)
        MyBase.Columns.Add(VALUEQMODEColumn)
        MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
        MyBase.Columns.Add(VALUEDBColumn)
      End Sub

      ''' <summary>
      ''' Seeds PKEY with RowIdentifier; USERFILTRow's getter overwrites it with a GUID.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Creates and initialises a row without adding it to the table.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New USERFILTView.USERIDTable.USERIDRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(USERFILTView.USERIDTable.USERIDRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.SingleValue
        End Get
      End Property

      ''' <summary>
      ''' Typed row; each accessor casts _container to USERIDTable.
      ''' </summary>
      Public Class USERIDRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As USERFILTView.USERIDTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return [Get](DirectCast(_container, USERFILTView.USERIDTable).PKEYColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, USERFILTView.USERIDTable).PKEYColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' REFPKEY holds the owning USERFILTRow's PKEY and is the column the parent searches on.
        ''' </summary>
        Public Property REFPKEY As String
          Get
            Return [Get](DirectCast(_container, USERFILTView.USERIDTable).REFPKEYColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, USERFILTView.USERIDTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX As Integer
          Get
            Return [Get](DirectCast(_container, USERFILTView.USERIDTable).IDXColumn)
          End Get
          Set(value As Integer)
            [Set](DirectCast(_container, USERFILTView.USERIDTable).IDXColumn, value)
          End Set
        End Property
        Public Property VALUE As String
          Get
            Return [Get](DirectCast(_container, USERFILTView.USERIDTable).VALUEColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, USERFILTView.USERIDTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC As String
          Get
            Return [Get](DirectCast(_container, USERFILTView.USERIDTable).VALUEFICColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, USERFILTView.USERIDTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE As String
          Get
            Return [Get](DirectCast(_container, USERFILTView.USERIDTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, USERFILTView.USERIDTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](DirectCast(_container, USERFILTView.USERIDTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, USERFILTView.USERIDTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' VALUEDB backs USERFILTRow.USERID and the view column USERID_VALUEDB; VALUE backs
        ''' USERID_DESC and USERID_VALUE.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return [Get](DirectCast(_container, USERFILTView.USERIDTable).VALUEDBColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, USERFILTView.USERIDTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class 'USERIDRow

    End Class 'USERIDTable

#End Region 'USERIDTable

#Region "QERYPKEYTable"

    ''' <summary>
    ''' Child table with the same layout as USERIDTable, registered as QERYPKEY; the view exposes
    ''' its five value columns.
    ''' </summary>
    Public Class QERYPKEYTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

      ''' <summary>
      ''' Parameterless form used by Clone; no parent table is passed to the base.
      ''' </summary>
      Protected Sub New()
        MyBase.New("QERYPKEY")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Registers under the name QERYPKEY, which CreateColumns, the relation USERFILT_QERYPKEY and
      ''' USERFILTRow's getter use.
      ''' </summary>
      Public Sub New(parentTable As USERFILTView.USERFILTTable)
        MyBase.New("QERYPKEY", parentTable)
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New USERFILTView.QERYPKEYTable())
      End Function

      Protected Sub AddColumns()
        MyBase.Columns.Add(PKEYColumn)
        MyBase.Columns.Add(REFPKEYColumn)
        MyBase.Columns.Add(IDXColumn)
        MyBase.Columns.Add(VALUEColumn)
        MyBase.Columns.Add(VALUEFICColumn)
        MyBase.Columns.Add(VALUEQMODEColumn)
        MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
        MyBase.Columns.Add(VALUEDBColumn)
      End Sub

      ''' <summary>
      ''' Seeds PKEY with RowIdentifier; USERFILTRow's getter overwrites it with a GUID.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Creates and initialises a row without adding it to the table.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New USERFILTView.QERYPKEYTable.QERYPKEYRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(USERFILTView.QERYPKEYTable.QERYPKEYRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.SingleValue
        End Get
      End Property

      ''' <summary>
      ''' Typed row; each accessor casts _container to QERYPKEYTable.
      ''' </summary>
      Public Class QERYPKEYRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As USERFILTView.QERYPKEYTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return [Get](DirectCast(_container, USERFILTView.QERYPKEYTable).PKEYColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, USERFILTView.QERYPKEYTable).PKEYColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' REFPKEY holds the owning USERFILTRow's PKEY and is the column the parent searches on.
        ''' </summary>
        Public Property REFPKEY As String
          Get
            Return [Get](DirectCast(_container, USERFILTView.QERYPKEYTable).REFPKEYColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, USERFILTView.QERYPKEYTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX As Integer
          Get
            Return [Get](DirectCast(_container, USERFILTView.QERYPKEYTable).IDXColumn)
          End Get
          Set(value As Integer)
            [Set](DirectCast(_container, USERFILTView.QERYPKEYTable).IDXColumn, value)
          End Set
        End Property
        Public Property VALUE As String
          Get
            Return [Get](DirectCast(_container, USERFILTView.QERYPKEYTable).VALUEColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, USERFILTView.QERYPKEYTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC As String
          Get
            Return [Get](DirectCast(_container, USERFILTView.QERYPKEYTable).VALUEFICColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, USERFILTView.QERYPKEYTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE As String
          Get
            Return [Get](DirectCast(_container, USERFILTView.QERYPKEYTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, USERFILTView.QERYPKEYTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](DirectCast(_container, USERFILTView.QERYPKEYTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, USERFILTView.QERYPKEYTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' VALUEDB backs USERFILTRow.QERYPKEY and the view column QERYPKEY_VALUEDB; VALUE backs
        ''' QERYPKEY_DESC and QERYPKEY_VALUE.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return [Get](DirectCast(_container, USERFILTView.QERYPKEYTable).VALUEDBColumn)
          End Get
          Set(value As String)
            [Set](DirectCast(_container, USERFILTView.QERYPKEYTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class 'QERYPKEYRow

    End Class 'QERYPKEYTable

#End Region 'QERYPKEYTable

#End Region 'Tables

#Region "ViewRows"

#Region "USERFILTRowView"

    Partial Public Class USERFILTRowView
      Inherits ModelRowView

#Region "Properties"

#Region "Normal Columns"

      ''' <summary>
      ''' Each property casts _container to USERFILTView to fetch the view column, then narrows it
      ''' from ModelColumn(Of Integer, Integer) to ModelColumn(Of Integer) for [Get] and [Set]. The
      ''' narrowing requires the view column to be a ModelColumn(Of Integer) at run time; a view
      ''' column still Nothing passes through the casts as Nothing.
      ''' </summary>
      <DisplayName("COPYMODE")>
      Public Property USERFILT_COPYMODE As Integer
        Get
          Return [Get](DirectCast(DirectCast(_container, USERFILTView).USERFILT_COPYMODEColumn, ModelColumn(Of Integer)))
        End Get
        Set(value As Integer)
          [Set](DirectCast(DirectCast(_container, USERFILTView).USERFILT_COPYMODEColumn, ModelColumn(Of Integer)), value)
        End Set
      End Property
      ''' <summary>
      ''' The display name drops the USERFILT_ prefix, so the three main-table columns show under
      ''' their bare column names.
      ''' </summary>
      <DisplayName("DOMAINRESTRICTION")>
      Public Property USERFILT_DOMAINRESTRICTION As Integer
        Get
          Return [Get](DirectCast(DirectCast(_container, USERFILTView).USERFILT_DOMAINRESTRICTIONColumn, ModelColumn(Of Integer)))
        End Get
        Set(value As Integer)
          [Set](DirectCast(DirectCast(_container, USERFILTView).USERFILT_DOMAINRESTRICTIONColumn, ModelColumn(Of Integer)), value)
        End Set
      End Property
      ''' <summary>
      ''' Writing here sets the main table's key through the view column; USERFILTRow's child
      ''' getters search their child tables by PKEY at each call.
      ''' </summary>
      <DisplayName("PKEY")>
      Public Property USERFILT_PKEY As String
        Get
          Return [Get](DirectCast(DirectCast(_container, USERFILTView).USERFILT_PKEYColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, USERFILTView).USERFILT_PKEYColumn, ModelColumn(Of String)), value)
        End Set
      End Property

#End Region 'Normal Columns

#Region "Child Table Columns"

      ''' <summary>
      ''' VALUE columns carry a _DESC display name and VALUEDB columns the bare table name, the same
      ''' pairing USERFILTRow uses for CONTEXT and CONTEXT_DESC.
      ''' </summary>
      <DisplayName("CONTEXT_DESC")>
      Public Property CONTEXT_VALUE As String
        Get
          Return [Get](DirectCast(DirectCast(_container, USERFILTView).CONTEXT_VALUEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, USERFILTView).CONTEXT_VALUEColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      ''' <summary>
      ''' The remaining CONTEXT columns keep their full prefixed name as display name.
      ''' </summary>
      <DisplayName("CONTEXT_VALUE1")>
      Public Property CONTEXT_VALUE1 As String
        Get
          Return [Get](DirectCast(DirectCast(_container, USERFILTView).CONTEXT_VALUE1Column, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, USERFILTView).CONTEXT_VALUE1Column, ModelColumn(Of String)), value)
        End Set
      End Property
      <DisplayName("CONTEXT_VALUE2")>
      Public Property CONTEXT_VALUE2 As String
        Get
          Return [Get](DirectCast(DirectCast(_container, USERFILTView).CONTEXT_VALUE2Column, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, USERFILTView).CONTEXT_VALUE2Column, ModelColumn(Of String)), value)
        End Set
      End Property
      ''' <summary>
      ''' This setter passes the value to [Set] with the VALUEDB view column; it does not call
      ''' USERFILTRow.CONTEXT, so the VALUE copy and the VALUE1 and VALUE2 resets coded there are
      ''' not part of this setter.
      ''' </summary>
      <DisplayName("CONTEXT")>
      Public Property CONTEXT_VALUEDB As String
        Get
          Return [Get](DirectCast(DirectCast(_container, USERFILTView).CONTEXT_VALUEDBColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, USERFILTView).CONTEXT_VALUEDBColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      <DisplayName("CONTEXT_VALUEFIC")>
      Public Property CONTEXT_VALUEFIC As String
        Get
          Return [Get](DirectCast(DirectCast(_container, USERFILTView).CONTEXT_VALUEFICColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, USERFILTView).CONTEXT_VALUEFICColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      <DisplayName("CONTEXT_VALUEINFOCONDPARAM")>
      Public Property CONTEXT_VALUEINFOCONDPARAM As String
        Get
          Return [Get](DirectCast(DirectCast(_container, USERFILTView).CONTEXT_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, USERFILTView).CONTEXT_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      <DisplayName("CONTEXT_VALUEQMODE")>
      Public Property CONTEXT_VALUEQMODE As String
        Get
          Return [Get](DirectCast(DirectCast(_container, USERFILTView).CONTEXT_VALUEQMODEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, USERFILTView).CONTEXT_VALUEQMODEColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      ''' <summary>
      ''' Shown as QERYPKEY_DESC, matching the QERYPKEY_DESC property of USERFILTRow that reads the
      ''' same VALUE column.
      ''' </summary>
      <DisplayName("QERYPKEY_DESC")>
      Public Property QERYPKEY_VALUE As String
        Get
          Return [Get](DirectCast(DirectCast(_container, USERFILTView).QERYPKEY_VALUEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, USERFILTView).QERYPKEY_VALUEColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      ''' <summary>
      ''' Writes VALUEDB through the view column, not through USERFILTRow.QERYPKEY, so this setter
      ''' does not copy the value into VALUE.
      ''' </summary>
      <DisplayName("QERYPKEY")>
      Public Property QERYPKEY_VALUEDB As String
        Get
          Return [Get](DirectCast(DirectCast(_container, USERFILTView).QERYPKEY_VALUEDBColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, USERFILTView).QERYPKEY_VALUEDBColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      <DisplayName("QERYPKEY_VALUEFIC")>
      Public Property QERYPKEY_VALUEFIC As String
        Get
          Return [Get](DirectCast(DirectCast(_container, USERFILTView).QERYPKEY_VALUEFICColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, USERFILTView).QERYPKEY_VALUEFICColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      <DisplayName("QERYPKEY_VALUEINFOCONDPARAM")>
      Public Property QERYPKEY_VALUEINFOCONDPARAM As String
        Get
          Return [Get](DirectCast(DirectCast(_container, USERFILTView).QERYPKEY_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, USERFILTView).QERYPKEY_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      <DisplayName("QERYPKEY_VALUEQMODE")>
      Public Property QERYPKEY_VALUEQMODE As String
        Get
          Return [Get](DirectCast(DirectCast(_container, USERFILTView).QERYPKEY_VALUEQMODEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, USERFILTView).QERYPKEY_VALUEQMODEColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      ''' <summary>
      ''' Shown as USERID_DESC, matching the USERID_DESC property of USERFILTRow that reads the same
      ''' VALUE column.
      ''' </summary>
      <DisplayName("USERID_DESC")>
      Public Property USERID_VALUE As String
        Get
          Return [Get](DirectCast(DirectCast(_container, USERFILTView).USERID_VALUEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, USERFILTView).USERID_VALUEColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      ''' <summary>
      ''' Writes VALUEDB through the view column, not through USERFILTRow.USERID, so this setter
      ''' does not copy the value into VALUE.
      ''' </summary>
      <DisplayName("USERID")>
      Public Property USERID_VALUEDB As String
        Get
          Return [Get](DirectCast(DirectCast(_container, USERFILTView).USERID_VALUEDBColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, USERFILTView).USERID_VALUEDBColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      <DisplayName("USERID_VALUEFIC")>
      Public Property USERID_VALUEFIC As String
        Get
          Return [Get](DirectCast(DirectCast(_container, USERFILTView).USERID_VALUEFICColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, USERFILTView).USERID_VALUEFICColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      <DisplayName("USERID_VALUEINFOCONDPARAM")>
      Public Property USERID_VALUEINFOCONDPARAM As String
        Get
          Return [Get](DirectCast(DirectCast(_container, USERFILTView).USERID_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, USERFILTView).USERID_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      ''' <summary>
      ''' Last of the USERID columns; like the others, it reads and writes through the field that
      ''' CreateColumns assigned.
      ''' </summary>
      <DisplayName("USERID_VALUEQMODE")>
      Public Property USERID_VALUEQMODE As String
        Get
          Return [Get](DirectCast(DirectCast(_container, USERFILTView).USERID_VALUEQMODEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](DirectCast(DirectCast(_container, USERFILTView).USERID_VALUEQMODEColumn, ModelColumn(Of String)), value)
        End Set
      End Property

#End Region 'Child Table Columns

#End Region 'Properties

    End Class 'USERFILTRowView

#End Region 'USERFILTRowView

#End Region 'ViewRows

  End Class 'USERFILTView

End Namespace
