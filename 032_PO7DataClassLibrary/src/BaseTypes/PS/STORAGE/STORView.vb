' Defines a model view that joins a STOR table with its single-value LANDOCUMENTS child, together
' with the nested table and row classes that hold the data. A STORTable built from a STORDocument
' creates four child tables and links each child's REFPKEY column to its own PKEY. Its row class
' reaches those children by looking up the REFPKEY index with its PKEY, and for single-value
' children it creates the row on first access. STORView's CreateColumns fetches the STOR and
' LANDOCUMENTS tables by name and exposes selected columns of both as flat view columns, which
' STORRowView reads and writes. Child tables must exist before the relations are created, and the
' view's column fields stay Nothing until CreateColumns has run.
Imports System
Imports System.Collections.Generic
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Database
Imports ObroFen.Common
Imports PatConstants
Imports StringHlp

Imports PO7DataClassLibrary.BaseTypes.PS.STORST01.STORST01View

Namespace BaseTypes.PS.STORAGE

  Partial Public Class STORView
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Class inner members & properties declaration"

    ''' <summary>
    ''' View column for a STOR field. Each of these view columns pairs a prefixed view name with the
    ''' matching source column. It is assigned only in CreateColumns, so it is Nothing before that
    ''' method runs.
    ''' </summary>
    Protected _STOR_BEZEICHNUNGColumn As ModelColumn(Of String, String)
    Protected _STOR_PKEYColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' View columns taken from the LANDOCUMENTS child table and prefixed LANDOCUMENTS_. They place
    ''' the child's VALUE group beside the STOR fields in one flat row of the view.
    ''' </summary>
    Protected _LANDOCUMENTS_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' VALUEDB is the child field that the STOR row's LANDOCUMENTS property compares and writes.
    ''' VALUE is the text that LANDOCUMENTS_DESC reads back.
    ''' </summary>
    Protected _LANDOCUMENTS_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _LANDOCUMENTS_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _LANDOCUMENTS_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _LANDOCUMENTS_VALUEQMODEColumn As ModelColumn(Of String, String)
#End Region

#Region "Class factory methods"


#End Region

#Region "Class constructors"

    ''' <summary>
    ''' Builds a fresh STORTable bound to the document and passes it to the table constructor below.
    ''' The view therefore works over a new table whose child tables and relations are already in
    ''' place.
    ''' </summary>
    Public Sub New(ByVal document As STORDocument)
      Me.New(New STORTable(document))
    End Sub

    ''' <summary>
    ''' Wraps an existing table under the view name STOR. CreateColumns later looks up the source
    ''' tables by the names STOR and LANDOCUMENTS.
    ''' </summary>
    Public Sub New(ByVal mt As STORTable)
      MyBase.New("STOR", mt)
    End Sub

    ''' <summary>
    ''' Both parent-row constructors pass the same view name, a parent row and a relation to the
    ''' base. This one takes a STORRowView, and the next takes a raw STORTable.STORRow.
    ''' </summary>
    Public Sub New(ByVal parentRow As STORRowView, ByVal relation As ModelRelation)
      MyBase.New("STOR", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As STORTable.STORRow, ByVal relation As ModelRelation)
      MyBase.New("STOR", parentRow, relation)
    End Sub

#End Region

#Region "Class Column Creation Method"

    ''' <summary>
    ''' Fetches both source tables by name from _tables and casts them to their typed classes. If a
    ''' name maps to a table of another type, CType throws, so the view needs the two tables
    ''' registered under exactly these names.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      Dim STORTable As STORTable = CType(_tables.Value("STOR"), STORTable)
      Dim LANDOCUMENTSTable As LANDOCUMENTSTable = CType(_tables.Value("LANDOCUMENTS"), LANDOCUMENTSTable)

      ' Each view column is created over one source column and added right after. The view's
      ' column order therefore follows these Add calls: the two STOR columns come first, then the
      ' five LANDOCUMENTS columns.
      _STOR_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("STOR_BEZEICHNUNG", STORTable.BEZEICHNUNGColumn, Nothing, Nothing)
      Columns.Add(_STOR_BEZEICHNUNGColumn)
      _STOR_PKEYColumn = New ModelColumn(Of String, String)("STOR_PKEY", STORTable.PKEYColumn, Nothing, Nothing)
      Columns.Add(_STOR_PKEYColumn)
      ' The LANDOCUMENTS columns are read from the child table's own public column fields. That
      ' table object must already carry them when this runs.
      _LANDOCUMENTS_VALUEColumn = New ModelColumn(Of String, String)("LANDOCUMENTS_VALUE", LANDOCUMENTSTable.VALUEColumn, Nothing, Nothing)
      Columns.Add(_LANDOCUMENTS_VALUEColumn)
      _LANDOCUMENTS_VALUEDBColumn = New ModelColumn(Of String, String)("LANDOCUMENTS_VALUEDB", LANDOCUMENTSTable.VALUEDBColumn, Nothing, Nothing)
      Columns.Add(_LANDOCUMENTS_VALUEDBColumn)
      _LANDOCUMENTS_VALUEFICColumn = New ModelColumn(Of String, String)("LANDOCUMENTS_VALUEFIC", LANDOCUMENTSTable.VALUEFICColumn, Nothing, Nothing)
      Columns.Add(_LANDOCUMENTS_VALUEFICColumn)
      _LANDOCUMENTS_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("LANDOCUMENTS_VALUEINFOCONDPARAM", LANDOCUMENTSTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Columns.Add(_LANDOCUMENTS_VALUEINFOCONDPARAMColumn)
      _LANDOCUMENTS_VALUEQMODEColumn = New ModelColumn(Of String, String)("LANDOCUMENTS_VALUEQMODE", LANDOCUMENTSTable.VALUEQMODEColumn, Nothing, Nothing)
      Columns.Add(_LANDOCUMENTS_VALUEQMODEColumn)
    End Sub

#End Region

#Region "Class Column accessor properties"

    ''' <summary>
    ''' Accessors return the fields set in CreateColumns. STORRowView casts its container to
    ''' STORView and goes through these accessors for every read and write.
    ''' </summary>
    Public ReadOnly Property STOR_BEZEICHNUNGColumn() As ModelColumn(Of String, String)
      Get
        Return _STOR_BEZEICHNUNGColumn
      End Get
    End Property

    Public ReadOnly Property STOR_PKEYColumn() As ModelColumn(Of String, String)
      Get
        Return _STOR_PKEYColumn
      End Get
    End Property

    ''' <summary>
    ''' These accessors return the LANDOCUMENTS-backed columns. They are Nothing until CreateColumns
    ''' has assigned them.
    ''' </summary>
    Public ReadOnly Property LANDOCUMENTS_VALUEColumn() As ModelColumn(Of String, String)
      Get
        Return _LANDOCUMENTS_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property LANDOCUMENTS_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
        Return _LANDOCUMENTS_VALUEDBColumn
      End Get
    End Property

    Public ReadOnly Property LANDOCUMENTS_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
        Return _LANDOCUMENTS_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property LANDOCUMENTS_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
        Return _LANDOCUMENTS_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property LANDOCUMENTS_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
        Return _LANDOCUMENTS_VALUEQMODEColumn
      End Get
    End Property

#End Region

#Region "Class NewRow and RowType methods"

    ''' <summary>
    ''' Wraps each underlying row in a STORRowView. DirectCast throws InvalidCastException when the
    ''' inner row is not a STORTable.STORRow, so this view only fits rows made by STORTable.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New STORRowView(Me, DirectCast(innerRow, STORTable.STORRow))
    End Function

    ''' <summary>
    ''' This type must agree with the type that NewRow above creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(STORRowView)
      End Get
    End Property

#End Region

#Region "STOR table"

    ''' <summary>
    ''' Main table of this structure, keyed by PKEY. Its document constructor also builds the child
    ''' tables and the relations that tie each child's REFPKEY to PKEY.
    ''' </summary>
    Public Class STORTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' The column fields are ReadOnly, so each constructor must assign them before AddColumns
      ''' registers them in the Columns collection.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String)

      ''' <summary>
      ''' Used by Clone. It builds the two columns but creates no document link, no child tables and
      ''' no relations.
      ''' </summary>
      Protected Sub New()
        MyBase.New("STOR")
        ' Only the PKEY column carries IsPKey. InitRow writes into the inherited PrimaryKeyColumn
        ' when a row is created.
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Full constructor: the table is attached to a document and gets its children and relations.
      ''' </summary>
      Public Sub New(ByVal document As STORDocument)
        MyBase.New("STOR", document)
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
        ' The order of these calls matters. AddColumns must run before the PKEY column is looked
        ' up by name, and CreateChildTables must run before the relations, because each relation
        ' fetches the child's REFPKEY column by the child table's name.
        AddColumns()
        CreateChildTables()
        ' Creates one relation per child table, each from this table's PKEY to that child's
        ' REFPKEY. The row properties below find children by matching REFPKEY against the row's
        ' PKEY.
        CreateRelation("STOR_STORST01", Columns.Column("PKEY"), Me.Column("STORST01", "REFPKEY"), True)
        CreateRelation("STOR_USERDATZUIDBER", Columns.Column("PKEY"), Me.Column("USERDATZUIDBER", "REFPKEY"), True)
        CreateRelation("STOR_USERDATAENIDBER", Columns.Column("PKEY"), Me.Column("USERDATAENIDBER", "REFPKEY"), True)
        CreateRelation("STOR_LANDOCUMENTS", Columns.Column("PKEY"), Me.Column("LANDOCUMENTS", "REFPKEY"), True)
        InitClass()
      End Sub

      ''' <summary>
      ''' The clone starts from the parameterless constructor. InitClone therefore receives a table
      ''' that has the two columns but none of the child tables or relations.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New STORTable())
      End Function

      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(BEZEICHNUNGColumn)
      End Sub

      ''' <summary>
      ''' Overridable, so a subclass can supply other children. Each child is constructed with this
      ''' table as parent. The relations then reach the children by the names STORST01,
      ''' USERDATZUIDBER, USERDATAENIDBER and LANDOCUMENTS.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        Dim storst01Child As New STORST01View.STORST01Table(Me)
        Dim authorChild As New STORView.USERDATZUIDBERTable(Me)
        Dim lastModifiedByChild As New STORView.USERDATAENIDBERTable(Me)
        Dim documentsChild As New LANDOCUMENTSTable(Me)
      End Sub

      ''' <summary>
      ''' Both arguments are ignored. The result is a new STORView over this whole table, not a view
      ''' filtered to a parent row.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        Return New STORView(Me)
      End Function

      ''' <summary>
      ''' Every new main row gets initialPrimaryKeyValue in its key column. The child tables in this
      ''' file use the row's RowIdentifier instead.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = initialPrimaryKeyValue
        Return result
      End Function

      ''' <summary>
      ''' The new row has its key set before it is returned. Adding it to the table is left to the
      ''' caller, as the child-creating row properties below do with AddRow.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New STORRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(STORRow)
        End Get
      End Property

      ''' <summary>
      ''' Main marks this as the top-level table. The three child tables defined in this file report
      ''' SingleValue.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.Main
        End Get
      End Property

      ''' <summary>
      ''' Typed row of STORTable. Besides its own two fields, it reaches its child rows by looking
      ''' up the child table's REFPKEY index with this row's PKEY.
      ''' </summary>
      Public Class STORRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As STORTable)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' Reads and writes go through the container's typed column. The DirectCast requires the
        ''' row to belong to a STORTable.
        ''' </summary>
        Public Property PKEY() As String
          Get
            Return [Get](Of String)(DirectCast(_container, STORTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(DirectCast(_container, STORTable).PKEYColumn, value)
          End Set
        End Property

        Public Property BEZEICHNUNG() As String
          Get
            Return [Get](Of String)(DirectCast(_container, STORTable).BEZEICHNUNGColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(DirectCast(_container, STORTable).BEZEICHNUNGColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Default property, so row(i) returns the STORST01 child at position i. The lookup keys on
        ''' this row's current PKEY, so children whose REFPKEY still holds an earlier PKEY value are
        ''' not found.
        ''' </summary>
        Default Public ReadOnly Property STORST01_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As STORST01View.STORST01Table.STORST01Row
          Get
            Dim row As STORST01View.STORST01Table.STORST01Row
            Dim childTable As STORST01View.STORST01Table = CType(GetSafeChildTableProperties("STORST01"), STORST01View.STORST01Table)
            Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
            ' An existing child at that position is returned as is. A negative rowIndex also lands
            ' in this branch, because Count is never negative.
            If rows.Count > rowIndex Then
              row = CType(rows(rowIndex), STORST01View.STORST01Table.STORST01Row)
            ElseIf ensureRow Then
              Do
                row = CType(childTable.NewRow(), STORST01View.STORST01Table.STORST01Row)
                row.PKEY = Guid.NewGuid().ToString("N")
                row.REFPKEY = PKEY
                ' IDX is read from rows.Count before AddRow. New positions therefore continue from
                ' the existing count, with no gaps.
                row.IDX = rows.Count
                childTable.AddRow(row)
              Loop While rows.Count <= rowIndex
            Else
              ' Without ensureRow, an out-of-range index returns Nothing instead of throwing.
              row = Nothing
            End If
            Return row
          End Get
        End Property

        ''' <summary>
        ''' Enumerates every STORST01 child of this row in the index's order and never creates one.
        ''' </summary>
        Public ReadOnly Property STORST01_Rows() As IEnumerable(Of STORST01View.STORST01Table.STORST01Row)
          Get
            Dim childTable As STORST01View.STORST01Table = CType(GetSafeChildTableProperties("STORST01"), STORST01View.STORST01Table)
            Return childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY}).AsEnumerable(Of STORST01View.STORST01Table.STORST01Row)()
          End Get
        End Property

        ''' <summary>
        ''' Returns the first USERDATZUIDBER child whose REFPKEY equals this row's PKEY. If none
        ''' exists, it creates one and adds it to the child table, so even a read can add a row.
        ''' </summary>
        Public ReadOnly Property USERDATZUIDBER_Row() As USERDATZUIDBERTable.USERDATZUIDBERRow
          Get
            Dim row As USERDATZUIDBERTable.USERDATZUIDBERRow
            Dim childTable As USERDATZUIDBERTable = CType(GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
            Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
            If rows.Count <> 0 Then
              row = CType(rows(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
            Else
              row = CType(childTable.NewRow(), USERDATZUIDBERTable.USERDATZUIDBERRow)
              ' The GUID replaces the RowIdentifier key that InitRow assigned inside NewRow. IDX
              ' is left at its column default.
              row.PKEY = Guid.NewGuid().ToString("N")
              row.REFPKEY = PKEY
              childTable.AddRow(row)
            End If
            Return row
          End Get
        End Property

        ''' <summary>
        ''' Author maps to the child's VALUEDB. Each access runs the child lookup again and may
        ''' create the child.
        ''' </summary>
        Public Property Author() As String
          Get
            Return USERDATZUIDBER_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            ' With evaluates USERDATZUIDBER_Row once, so the comparison and both writes act on the
            ' same child row.
            With USERDATZUIDBER_Row
              ' A value is written only when the comparison reports a difference, and then VALUEDB
              ' and VALUE both receive it. As a result, Author_DESC equals Author right after a
              ' set through this property, but a direct write to VALUE can make the two differ.
              If Not CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Reads VALUE rather than VALUEDB. It also goes through the get-or-create lookup, so it
        ''' can add the child row.
        ''' </summary>
        Public ReadOnly Property Author_DESC() As String
          Get
            Return USERDATZUIDBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same get-or-create pattern for the USERDATAENIDBER child. It returns either the first
        ''' match or a freshly added row with a GUID key and this row's PKEY as REFPKEY.
        ''' </summary>
        Public ReadOnly Property USERDATAENIDBER_Row() As USERDATAENIDBERTable.USERDATAENIDBERRow
          Get
            Dim row As USERDATAENIDBERTable.USERDATAENIDBERRow
            Dim childTable As USERDATAENIDBERTable = CType(GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
            Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
            If rows.Count <> 0 Then
              row = CType(rows(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
            Else
              row = CType(childTable.NewRow(), USERDATAENIDBERTable.USERDATAENIDBERRow)
              row.PKEY = Guid.NewGuid().ToString("N")
              row.REFPKEY = PKEY
              childTable.AddRow(row)
            End If
            Return row
          End Get
        End Property

        ''' <summary>
        ''' LastModifiedBy follows the same rule as Author. It reads VALUEDB, and a set writes both
        ''' VALUEDB and VALUE only when the new value differs from the stored VALUEDB.
        ''' </summary>
        Public Property LastModifiedBy() As String
          Get
            Return USERDATAENIDBER_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With USERDATAENIDBER_Row
              If Not CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns the child's VALUE. It equals LastModifiedBy unless VALUE was changed directly on
        ''' the child row.
        ''' </summary>
        Public ReadOnly Property LastModifiedBy_DESC() As String
          Get
            Return USERDATAENIDBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Finds or creates the single LANDOCUMENTS child like the other single-value children. The
        ''' view's LANDOCUMENTS_ columns expose the same child table's fields.
        ''' </summary>
        Public ReadOnly Property LANDOCUMENTS_Row() As LANDOCUMENTSTable.LANDOCUMENTSRow
          Get
            Dim row As LANDOCUMENTSTable.LANDOCUMENTSRow
            Dim childTable As LANDOCUMENTSTable = CType(GetSafeChildTableProperties("LANDOCUMENTS"), LANDOCUMENTSTable)
            Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
            If rows.Count <> 0 Then
              row = CType(rows(0), LANDOCUMENTSTable.LANDOCUMENTSRow)
            Else
              row = CType(childTable.NewRow(), LANDOCUMENTSTable.LANDOCUMENTSRow)
              row.PKEY = Guid.NewGuid().ToString("N")
              row.REFPKEY = PKEY
              childTable.AddRow(row)
            End If
            Return row
          End Get
        End Property

        ''' <summary>
        ''' LANDOCUMENTS is the child's VALUEDB. To match, STORRowView shows LANDOCUMENTS_VALUEDB
        ''' under the display name LANDOCUMENTS.
        ''' </summary>
        Public Property LANDOCUMENTS() As String
          Get
            Return LANDOCUMENTS_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            ' One child row is fetched for the whole block. A change writes the same string into
            ' VALUEDB and VALUE.
            With LANDOCUMENTS_Row
              If Not CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Reads VALUE, the field that STORRowView shows under the display name LANDOCUMENTS_DESC.
        ''' </summary>
        Public ReadOnly Property LANDOCUMENTS_DESC() As String
          Get
            Return LANDOCUMENTS_Row.VALUE
          End Get
        End Property

      End Class

    End Class

#End Region

#Region "USERDATZUIDBER table"

    ''' <summary>
    ''' Single-value child of STORTable. Its rows carry PKEY, a REFPKEY back to the STOR row, an IDX
    ''' position, and two groups of string columns, ID and VALUE, each with FIC, QMODE,
    ''' INFOCONDPARAM and DB variants.
    ''' </summary>
    Public Class USERDATZUIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      ''' <summary>
      ''' IDX is the only column that is not a string, and it is created with 0 as its second
      ''' argument.
      ''' </summary>
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly IDColumn As ModelColumn(Of String)
      Public ReadOnly IDFICColumn As ModelColumn(Of String)
      Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
      Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly IDDBColumn As ModelColumn(Of String)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

      ''' <summary>
      ''' Parameterless form used by Clone. It names the table but has no parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("USERDATZUIDBER")
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        IDColumn = New ModelColumn(Of String)("ID", Nothing)
        IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
        IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
        IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
        IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Created under the name USERDATZUIDBER with its parent. STORTable's relation and the row
      ''' property look up that same name, so the names must stay in step.
      ''' </summary>
      Public Sub New(ByVal parentTable As STORTable)
        MyBase.New("USERDATZUIDBER", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        IDColumn = New ModelColumn(Of String)("ID", Nothing)
        IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
        IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
        IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
        IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New USERDATZUIDBERTable())
      End Function

      ''' <summary>
      ''' This order sets the order of the Columns collection: keys and IDX first, then the ID
      ''' group, then the VALUE group.
      ''' </summary>
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
        Columns.Add(IDColumn)
        Columns.Add(IDFICColumn)
        Columns.Add(IDQMODEColumn)
        Columns.Add(IDINFOCONDPARAMColumn)
        Columns.Add(IDDBColumn)
        Columns.Add(VALUEColumn)
        Columns.Add(VALUEFICColumn)
        Columns.Add(VALUEQMODEColumn)
        Columns.Add(VALUEINFOCONDPARAMColumn)
        Columns.Add(VALUEDBColumn)
      End Sub

      ''' <summary>
      ''' Keys each new row with its RowIdentifier. When the STOR row creates a child, it replaces
      ''' this key with a GUID right after NewRow.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New USERDATZUIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(USERDATZUIDBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          ' SingleValue matches how the STOR row uses this table: one child per STOR row, with the
          ' first match taken.
          Return PatConstants.enumTableKind.SingleValue
        End Get
      End Property

      ''' <summary>
      ''' Typed accessors over the thirteen columns. Each one casts the container to
      ''' USERDATZUIDBERTable, so the row must belong to that table.
      ''' </summary>
      Public Class USERDATZUIDBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As USERDATZUIDBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' REFPKEY holds the owning STOR row's PKEY. The STOR row's lookup matches on this value.
        ''' </summary>
        Public Property REFPKEY() As String
          Get
            Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Goes through Integer-typed access. The STOR row creates this child without setting IDX.
        ''' </summary>
        Public Property IDX() As Integer
          Get
            Return [Get](Of Integer)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            [Set](Of Integer)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property ID() As String
          Get
            Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn, value)
          End Set
        End Property

        Public Property IDFIC() As String
          Get
            Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn, value)
          End Set
        End Property

        Public Property IDQMODE() As String
          Get
            Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
          End Set
        End Property

        Public Property IDINFOCONDPARAM() As String
          Get
            Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property IDDB() As String
          Get
            Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUE and VALUEDB are the pair that the STOR row's Author setter writes together.
        ''' </summary>
        Public Property VALUE() As String
          Get
            Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUEDB is the value that Author returns and compares before writing.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class

#End Region

#Region "USERDATAENIDBER table"

    ''' <summary>
    ''' Same columns as USERDATZUIDBERTable, under its own name USERDATAENIDBER. It backs the STOR
    ''' row's LastModifiedBy properties.
    ''' </summary>
    Public Class USERDATAENIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly IDColumn As ModelColumn(Of String)
      Public ReadOnly IDFICColumn As ModelColumn(Of String)
      Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
      Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly IDDBColumn As ModelColumn(Of String)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

      Protected Sub New()
        MyBase.New("USERDATAENIDBER")
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        IDColumn = New ModelColumn(Of String)("ID", Nothing)
        IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
        IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
        IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
        IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' The name passed here is the one that STORTable's USERDATAENIDBER relation and row property
      ''' look up.
      ''' </summary>
      Public Sub New(ByVal parentTable As STORTable)
        MyBase.New("USERDATAENIDBER", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        IDColumn = New ModelColumn(Of String)("ID", Nothing)
        IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
        IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
        IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
        IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New USERDATAENIDBERTable())
      End Function

      ''' <summary>
      ''' Same column order as the other single-value child with ID and VALUE groups: keys and IDX,
      ''' then ID, then VALUE.
      ''' </summary>
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
        Columns.Add(IDColumn)
        Columns.Add(IDFICColumn)
        Columns.Add(IDQMODEColumn)
        Columns.Add(IDINFOCONDPARAMColumn)
        Columns.Add(IDDBColumn)
        Columns.Add(VALUEColumn)
        Columns.Add(VALUEFICColumn)
        Columns.Add(VALUEQMODEColumn)
        Columns.Add(VALUEINFOCONDPARAMColumn)
        Columns.Add(VALUEDBColumn)
      End Sub

      ''' <summary>
      ''' RowIdentifier becomes the initial key. The STOR row overwrites it with a GUID when it
      ''' creates this child.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New USERDATAENIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(USERDATAENIDBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.SingleValue
        End Get
      End Property

      ''' <summary>
      ''' Typed accessors. The DirectCast requires the container to be a USERDATAENIDBERTable.
      ''' </summary>
      Public Class USERDATAENIDBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As USERDATAENIDBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' REFPKEY links the row to its STOR row. The STOR row sets it from its PKEY when it
        ''' creates the child.
        ''' </summary>
        Public Property REFPKEY() As String
          Get
            Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX() As Integer
          Get
            Return [Get](Of Integer)(DirectCast(_container, USERDATAENIDBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            [Set](Of Integer)(DirectCast(_container, USERDATAENIDBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property ID() As String
          Get
            Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDColumn, value)
          End Set
        End Property

        Public Property IDFIC() As String
          Get
            Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn, value)
          End Set
        End Property

        Public Property IDQMODE() As String
          Get
            Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
          End Set
        End Property

        Public Property IDINFOCONDPARAM() As String
          Get
            Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property IDDB() As String
          Get
            Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUE and VALUEDB are the pair that LastModifiedBy writes together after a changed
        ''' value.
        ''' </summary>
        Public Property VALUE() As String
          Get
            Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB() As String
          Get
            Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class

#End Region

#Region "LANDOCUMENTS table"

    ''' <summary>
    ''' Single-value child that holds only the VALUE group, without the ID columns. It backs both
    ''' the STOR row's LANDOCUMENTS properties and the view's LANDOCUMENTS_ columns.
    ''' </summary>
    Public Class LANDOCUMENTSTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

      ''' <summary>
      ''' Parameterless form used by Clone. It builds the columns but has no parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("LANDOCUMENTS")
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' The name LANDOCUMENTS ties this table to the STORTable relation, to the row property
      ''' lookup and to the lookup in STORView's CreateColumns.
      ''' </summary>
      Public Sub New(ByVal parentTable As STORTable)
        MyBase.New("LANDOCUMENTS", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        AddColumns()
        InitClass()
      End Sub

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New LANDOCUMENTSTable())
      End Function

      ''' <summary>
      ''' Eight columns in this order: PKEY, REFPKEY, IDX, then the five VALUE columns that the view
      ''' maps one by one.
      ''' </summary>
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
        Columns.Add(VALUEColumn)
        Columns.Add(VALUEFICColumn)
        Columns.Add(VALUEQMODEColumn)
        Columns.Add(VALUEINFOCONDPARAMColumn)
        Columns.Add(VALUEDBColumn)
      End Sub

      ''' <summary>
      ''' The RowIdentifier key is replaced by a GUID when the STOR row creates the child.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New LANDOCUMENTSRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(LANDOCUMENTSRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          ' SingleValue matches the STOR row's use of this table: at most the first matching child
          ' is used.
          Return PatConstants.enumTableKind.SingleValue
        End Get
      End Property

      ''' <summary>
      ''' Typed accessors over the eight columns. Each one casts the container to LANDOCUMENTSTable.
      ''' </summary>
      Public Class LANDOCUMENTSRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As LANDOCUMENTSTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            Return [Get](Of String)(DirectCast(_container, LANDOCUMENTSTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(DirectCast(_container, LANDOCUMENTSTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return [Get](Of String)(DirectCast(_container, LANDOCUMENTSTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(DirectCast(_container, LANDOCUMENTSTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX() As Integer
          Get
            Return [Get](Of Integer)(DirectCast(_container, LANDOCUMENTSTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            [Set](Of Integer)(DirectCast(_container, LANDOCUMENTSTable).IDXColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUE surfaces as LANDOCUMENTS_DESC on the STOR row and through the view's
        ''' LANDOCUMENTS_VALUE column.
        ''' </summary>
        Public Property VALUE() As String
          Get
            Return [Get](Of String)(DirectCast(_container, LANDOCUMENTSTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(DirectCast(_container, LANDOCUMENTSTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return [Get](Of String)(DirectCast(_container, LANDOCUMENTSTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(DirectCast(_container, LANDOCUMENTSTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return [Get](Of String)(DirectCast(_container, LANDOCUMENTSTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(DirectCast(_container, LANDOCUMENTSTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return [Get](Of String)(DirectCast(_container, LANDOCUMENTSTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(DirectCast(_container, LANDOCUMENTSTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUEDB is what the STOR row's LANDOCUMENTS property returns and compares before writing
        ''' both fields.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return [Get](Of String)(DirectCast(_container, LANDOCUMENTSTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            [Set](Of String)(DirectCast(_container, LANDOCUMENTSTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class

#End Region

#Region "Row view"

    Partial Public Class STORRowView
      Inherits ObroFen.Data.ModelRowView

      ''' <summary>
      ''' Flat row of the view. Each property reads or writes one view column through the STORView
      ''' container, so it works only after CreateColumns has filled those columns. The STOR columns
      ''' are shown under their plain field names.
      ''' </summary>
      <System.ComponentModel.DisplayName("BEZEICHNUNG")>
      Public Property STOR_BEZEICHNUNG() As String
        Get
          Return [Get](Of String)(DirectCast(_container, STORView).STOR_BEZEICHNUNGColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, STORView).STOR_BEZEICHNUNGColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("PKEY")>
      Public Property STOR_PKEY() As String
        Get
          Return [Get](Of String)(DirectCast(_container, STORView).STOR_PKEYColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, STORView).STOR_PKEYColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The display names cross over here. LANDOCUMENTS_VALUE is shown as LANDOCUMENTS_DESC and
      ''' LANDOCUMENTS_VALUEDB as LANDOCUMENTS, matching the STOR row, where LANDOCUMENTS reads
      ''' VALUEDB and LANDOCUMENTS_DESC reads VALUE.
      ''' </summary>
      <System.ComponentModel.DisplayName("LANDOCUMENTS_DESC")>
      Public Property LANDOCUMENTS_VALUE() As String
        Get
          Return [Get](Of String)(DirectCast(_container, STORView).LANDOCUMENTS_VALUEColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, STORView).LANDOCUMENTS_VALUEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("LANDOCUMENTS")>
      Public Property LANDOCUMENTS_VALUEDB() As String
        Get
          Return [Get](Of String)(DirectCast(_container, STORView).LANDOCUMENTS_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, STORView).LANDOCUMENTS_VALUEDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The remaining LANDOCUMENTS columns are shown under their own property names. They read and
      ''' write the child fields that the STOR row does not expose as separate properties.
      ''' </summary>
      <System.ComponentModel.DisplayName("LANDOCUMENTS_VALUEFIC")>
      Public Property LANDOCUMENTS_VALUEFIC() As String
        Get
          Return [Get](Of String)(DirectCast(_container, STORView).LANDOCUMENTS_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, STORView).LANDOCUMENTS_VALUEFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("LANDOCUMENTS_VALUEINFOCONDPARAM")>
      Public Property LANDOCUMENTS_VALUEINFOCONDPARAM() As String
        Get
          Return [Get](Of String)(DirectCast(_container, STORView).LANDOCUMENTS_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, STORView).LANDOCUMENTS_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("LANDOCUMENTS_VALUEQMODE")>
      Public Property LANDOCUMENTS_VALUEQMODE() As String
        Get
          Return [Get](Of String)(DirectCast(_container, STORView).LANDOCUMENTS_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(DirectCast(_container, STORView).LANDOCUMENTS_VALUEQMODEColumn, value)
        End Set
      End Property

    End Class

#End Region

  End Class

End Namespace
