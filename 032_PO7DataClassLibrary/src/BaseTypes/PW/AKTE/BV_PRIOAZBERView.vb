' Builds a flattened view over a keyed parent table and three child tables, PRIOAZBER, PRIODTBER
' and PRIOLDBER, each holding one set of VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and
' VALUEDB strings. BV_PRIOAZBERTable, when built under a P5AKTE table, creates the three children
' and relates its PKEY to each child's REFPKEY. Its row type reaches the matching child row
' through an index on REFPKEY, and creates and adds that row on first access. The view maps the
' five value columns of every child into fifteen columns named child_column, which
' BV_PRIOAZBERRowView reads and writes. Table constructors must create column objects before
' adding them, and must create the children before the relations that name them.
Imports System.ComponentModel
Imports ObroFen.Collections.Generic
Imports ObroFen.Common
Imports ObroFen.Composition
Imports ObroFen.Data
Imports ObroFen.Data.Runtime
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Extensions
Imports ObroFen.Interfaces
Imports PatConstants


Namespace BaseTypes.PW.AKTE

  ' BV_PRIOAZBER
  Public Class BV_PRIOAZBERView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Fifteen view columns, five for each child table, in the same order as CreateColumns fills
    ''' them. They stay Nothing until CreateColumns has run, so the matching read-only properties
    ''' and the row view accessors return or use Nothing before then.
    ''' </summary>
    Protected _PRIOAZBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _PRIOAZBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _PRIOAZBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _PRIOAZBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _PRIOAZBER_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _PRIODTBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _PRIODTBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _PRIODTBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _PRIODTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _PRIODTBER_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _PRIOLDBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _PRIOLDBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _PRIOLDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _PRIOLDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _PRIOLDBER_VALUEDBColumn As ModelColumn(Of String, String)

#Region " Constructors "

    ''' <summary>
    ''' Every constructor passes the same view name, "P5AKTE_BV_PRIOAZBER". The constructors differ
    ''' only in what they are rooted on: the table itself, or a parent row plus the relation that
    ''' leads from it.
    ''' </summary>
    Public Sub New(ByVal mt As BV_PRIOAZBERTable)
      MyBase.New("P5AKTE_BV_PRIOAZBER", mt)
    End Sub

    ''' <summary>
    ''' Accepts both the row-view and the plain-row form of a P5AKTE parent. CreateView below picks
    ''' between these overloads by the runtime type of the parent row.
    ''' </summary>
    Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ModelRelation)
      MyBase.New("P5AKTE_BV_PRIOAZBER", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ModelRelation)
      MyBase.New("P5AKTE_BV_PRIOAZBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Lets a BV_PRIOAZBER row, in either its view or its table form, act as the parent of another
    ''' view of this type. CreateView chooses this overload when the parent row is one of its own
    ''' rows.
    ''' </summary>
    Public Sub New(ByVal parentRow As BV_PRIOAZBERRowView, ByVal relation As ModelRelation)
      MyBase.New("P5AKTE_BV_PRIOAZBER", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BV_PRIOAZBERTable.BV_PRIOAZBERRow, ByVal relation As ModelRelation)
      MyBase.New("P5AKTE_BV_PRIOAZBER", parentRow, relation)
    End Sub

#End Region

#Region "Column Definitions"
    ''' <summary>
    ''' Binds each view column to the matching column of a child table that is looked up by name in
    ''' _tables. Each view column is named child_column, for example "PRIODTBER_VALUEQMODE" over
    ''' PRIODTBERTable.VALUEQMODEColumn. Each column is added to Columns right after it is created,
    ''' so the view's column order follows the order of these statements.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      ' CType needs the entry under each key to be of the named child table type. An entry of any
      ' other type raises InvalidCastException before any column is created.
      Dim bt1 = CType(_tables("PRIOAZBER"), PRIOAZBERTable)
      Dim bt2 = CType(_tables("PRIODTBER"), PRIODTBERTable)
      Dim bt3 = CType(_tables("PRIOLDBER"), PRIOLDBERTable)

      ' The first type argument is the view column's type and the second is the source column's
      ' type. Both are String here, because every bound source column is a ModelColumn(Of String).
      _PRIOAZBER_VALUEColumn = New ModelColumn(Of String, String)("PRIOAZBER_VALUE", bt1.VALUEColumn)
      Columns.Add(_PRIOAZBER_VALUEColumn)
      _PRIOAZBER_VALUEFICColumn = New ModelColumn(Of String, String)("PRIOAZBER_VALUEFIC", bt1.VALUEFICColumn)
      Columns.Add(_PRIOAZBER_VALUEFICColumn)
      _PRIOAZBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("PRIOAZBER_VALUEQMODE", bt1.VALUEQMODEColumn)
      Columns.Add(_PRIOAZBER_VALUEQMODEColumn)
      _PRIOAZBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("PRIOAZBER_VALUEINFOCONDPARAM", bt1.VALUEINFOCONDPARAMColumn)
      Columns.Add(_PRIOAZBER_VALUEINFOCONDPARAMColumn)
      _PRIOAZBER_VALUEDBColumn = New ModelColumn(Of String, String)("PRIOAZBER_VALUEDB", bt1.VALUEDBColumn)
      Columns.Add(_PRIOAZBER_VALUEDBColumn)
      _PRIODTBER_VALUEColumn = New ModelColumn(Of String, String)("PRIODTBER_VALUE", bt2.VALUEColumn)
      Columns.Add(_PRIODTBER_VALUEColumn)
      _PRIODTBER_VALUEFICColumn = New ModelColumn(Of String, String)("PRIODTBER_VALUEFIC", bt2.VALUEFICColumn)
      Columns.Add(_PRIODTBER_VALUEFICColumn)
      _PRIODTBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("PRIODTBER_VALUEQMODE", bt2.VALUEQMODEColumn)
      Columns.Add(_PRIODTBER_VALUEQMODEColumn)
      _PRIODTBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("PRIODTBER_VALUEINFOCONDPARAM", bt2.VALUEINFOCONDPARAMColumn)
      Columns.Add(_PRIODTBER_VALUEINFOCONDPARAMColumn)
      _PRIODTBER_VALUEDBColumn = New ModelColumn(Of String, String)("PRIODTBER_VALUEDB", bt2.VALUEDBColumn)
      Columns.Add(_PRIODTBER_VALUEDBColumn)
      _PRIOLDBER_VALUEColumn = New ModelColumn(Of String, String)("PRIOLDBER_VALUE", bt3.VALUEColumn)
      Columns.Add(_PRIOLDBER_VALUEColumn)
      _PRIOLDBER_VALUEFICColumn = New ModelColumn(Of String, String)("PRIOLDBER_VALUEFIC", bt3.VALUEFICColumn)
      Columns.Add(_PRIOLDBER_VALUEFICColumn)
      _PRIOLDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("PRIOLDBER_VALUEQMODE", bt3.VALUEQMODEColumn)
      Columns.Add(_PRIOLDBER_VALUEQMODEColumn)
      _PRIOLDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("PRIOLDBER_VALUEINFOCONDPARAM", bt3.VALUEINFOCONDPARAMColumn)
      Columns.Add(_PRIOLDBER_VALUEINFOCONDPARAMColumn)
      _PRIOLDBER_VALUEDBColumn = New ModelColumn(Of String, String)("PRIOLDBER_VALUEDB", bt3.VALUEDBColumn)
      Columns.Add(_PRIOLDBER_VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' Public read access to the view columns. BV_PRIOAZBERRowView goes through these properties,
    ''' not through the protected fields.
    ''' </summary>
    Public ReadOnly Property PRIOAZBER_VALUEColumn() As ModelColumn(Of String, String)
      Get
        Return _PRIOAZBER_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property PRIOAZBER_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
        Return _PRIOAZBER_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property PRIOAZBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
        Return _PRIOAZBER_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property PRIOAZBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
        Return _PRIOAZBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property PRIOAZBER_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
        Return _PRIOAZBER_VALUEDBColumn
      End Get
    End Property
    Public ReadOnly Property PRIODTBER_VALUEColumn() As ModelColumn(Of String, String)
      Get
        Return _PRIODTBER_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property PRIODTBER_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
        Return _PRIODTBER_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property PRIODTBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
        Return _PRIODTBER_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property PRIODTBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
        Return _PRIODTBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property PRIODTBER_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
        Return _PRIODTBER_VALUEDBColumn
      End Get
    End Property
    Public ReadOnly Property PRIOLDBER_VALUEColumn() As ModelColumn(Of String, String)
      Get
        Return _PRIOLDBER_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property PRIOLDBER_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
        Return _PRIOLDBER_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property PRIOLDBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
        Return _PRIOLDBER_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property PRIOLDBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
        Return _PRIOLDBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property PRIOLDBER_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
        Return _PRIOLDBER_VALUEDBColumn
      End Get
    End Property
#End Region

#Region "Row Definitions"

    ''' <summary>
    ''' Wraps an inner row of the table in a BV_PRIOAZBERRowView. The cast requires the inner row to
    ''' be a BV_PRIOAZBERRow; any other row type raises InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New BV_PRIOAZBERRowView(Me, CType(innerRow, BV_PRIOAZBERTable.BV_PRIOAZBERRow))
    End Function

    ''' <summary>
    ''' Must name the same type that NewRow creates, so that code reading RowType matches the rows
    ''' this view actually produces.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(BV_PRIOAZBERRowView)
      End Get
    End Property

    ''' <summary>
    ''' Parent table holding only IDX, PKEY and REFPKEY. All value data lives in the three child
    ''' tables that its public constructor creates and relates to it.
    ''' </summary>
    Public Class BV_PRIOAZBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' ReadOnly fields, so they can be assigned only inside a constructor. Each constructor
      ''' therefore builds its own column instances before calling AddColumns.
      ''' </summary>
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)

#Region " Constructors "

      ''' <summary>
      ''' Used by Clone. Unlike the public constructor, it creates no child tables and no relations,
      ''' so a table built this way has only its three own columns.
      ''' </summary>
      Protected Sub New()
        MyBase.New("BV_PRIOAZBER")
        'Init Columns
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        ' PKEY is the only column of this table marked IsPKey. InitRow writes each new row's
        ' identifier into the key column.
        PKEYColumn = New ModelColumn(Of String)("PKEY")
        With PKEYColumn
          .IsPKey = True
        End With
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")

        ' AddColumns has to come after the three assignments above. Called earlier, it would add
        ' Nothing in place of each column.
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Full construction under a P5AKTE table. The steps are: create and add the own columns,
      ''' create the three children, then link PKEY to each child's REFPKEY.
      ''' </summary>
      Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
        MyBase.New("BV_PRIOAZBER", parentTable)
        'Init Columns
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        PKEYColumn = New ModelColumn(Of String)("PKEY")
        With PKEYColumn
          .IsPKey = True
        End With
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")

        AddColumns()
        ' The children have to exist before the relations below, because Column("PRIOAZBER",
        ' "REFPKEY") looks up the child table and its column by name.
        CreateChildTables()
        ' One relation per child, each from this table's PKEY to the child's REFPKEY. The row
        ' accessors further down depend on the same link when they look up child rows by REFPKEY =
        ' PKEY.
        CreateRelation("BV_PRIOAZBER_PRIOAZBER", Columns("PKEY"), Column("PRIOAZBER", "REFPKEY"), True)
        CreateRelation("BV_PRIOAZBER_PRIODTBER", Columns("PKEY"), Column("PRIODTBER", "REFPKEY"), True)
        CreateRelation("BV_PRIOAZBER_PRIOLDBER", Columns("PKEY"), Column("PRIOLDBER", "REFPKEY"), True)
        InitClass()
      End Sub

#End Region

#Region "Overrides"
      ''' <summary>
      ''' Produces an empty table through the parameterless constructor and copies over only
      ''' Expressions and ExtendedProperties. The copy has no rows, no parent, no child tables and
      ''' no relations.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Dim result As ObroFen.Data.ModelTable = New BV_PRIOAZBERTable
        Expressions.CopyTo(result.Expressions)
        ExtendedProperties.CopyTo(result.ExtendedProperties)
        Return result
      End Function
#End Region

#Region "Tools"
      ''' <summary>
      ''' Column order in Columns is IDX, PKEY, REFPKEY. Code that works by column position depends
      ''' on this order.
      ''' </summary>
      Protected Sub AddColumns()
        Columns.Add(IDXColumn)
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
      End Sub
      ''' <summary>
      ''' The three locals are not used after construction. Each child is linked to this table only
      ''' through the parentTable argument of its own constructor, which is why the relations that
      ''' follow can find the children by name. Because the method is Overridable, a derived table
      ''' can create a different set of children.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        Dim pt As PRIOAZBERTable = New PRIOAZBERTable(Me)
        Dim pt2 As PRIODTBERTable = New PRIODTBERTable(Me)
        Dim pt3 As PRIOLDBERTable = New PRIOLDBERTable(Me)
      End Sub

#End Region

      ''' <summary>
      ''' Picks the view constructor by the runtime type of parentRow. A Nothing parent gives a view
      ''' rooted on this table, and a parent of any type not listed falls through to the base
      ''' implementation.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        If parentRow Is Nothing Then Return New BV_PRIOAZBERView(Me)

        ' The TypeOf checks run in order and the first match returns, so each listed parent type
        ' goes to its own constructor overload.
        If TypeOf parentRow Is P5AKTEView.P5AKTERowView Then Return New BV_PRIOAZBERView(DirectCast(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
        If TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then Return New BV_PRIOAZBERView(DirectCast(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
        If TypeOf parentRow Is BV_PRIOAZBERRowView Then Return New BV_PRIOAZBERView(DirectCast(parentRow, BV_PRIOAZBERRowView), parentRelation)
        If TypeOf parentRow Is BV_PRIOAZBERRow Then Return New BV_PRIOAZBERView(DirectCast(parentRow, BV_PRIOAZBERRow), parentRelation)
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      ''' <summary>
      ''' Writes the row's RowIdentifier into the primary key column, so each new row has a PKEY
      ''' before any caller sets it. The child-row accessors below replace this value with a GUID
      ''' string.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

#Region "NewRow"
      ''' <summary>
      ''' Every row created here passes through InitRow, so its PKEY is already filled when it is
      ''' returned.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New BV_PRIOAZBERRow(Me))
      End Function
      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(BV_PRIOAZBERRow)
        End Get
      End Property
#End Region

#Region "ModelIdentity"
      ''' <summary>
      ''' Marks this table as BaseType. The three child tables report DBTable instead.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return enumTableKind.BaseType
        End Get
      End Property


#End Region

#Region "Table Row"
      ''' <summary>
      ''' Typed row of BV_PRIOAZBERTable. Each accessor casts _container to BV_PRIOAZBERTable, so
      ''' the row must belong to a table of that type.
      ''' </summary>
      Public Class BV_PRIOAZBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As BV_PRIOAZBERTable)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' Reads and writes go through the table's column objects, not through column names.
        ''' Renaming a property therefore leaves the stored column unchanged.
        ''' </summary>
        Public Property IDX() As Integer
          Get
            Return Me.Get(CType(_container, BV_PRIOAZBERTable).IDXColumn)
          End Get
          Set(ByVal Value As Integer)
            Me.Set(CType(_container, BV_PRIOAZBERTable).IDXColumn, Value)
          End Set
        End Property
        Public Property PKEY() As String
          Get
            Return Me.Get(CType(_container, BV_PRIOAZBERTable).PKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(_container, BV_PRIOAZBERTable).PKEYColumn, Value)
          End Set
        End Property
        Public Property REFPKEY() As String
          Get
            Return Me.Get(CType(_container, BV_PRIOAZBERTable).REFPKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(_container, BV_PRIOAZBERTable).REFPKEYColumn, Value)
          End Set
        End Property


#Region " Children "

        ''' <summary>
        ''' Get-or-create accessor. A read can add a row to the child table, so reading PRIOAZ or
        ''' PRIOAZ_DESC on a fresh parent row also changes the PRIOAZBER table.
        ''' </summary>
        Public ReadOnly Property PRIOAZBER_Row() As PRIOAZBERTable.PRIOAZBERRow
          Get
            Dim ct = CType(GetSafeChildTableProperties("PRIOAZBER"), PRIOAZBERTable)
            ' Uses the child table's index on REFPKEY to collect the child rows whose REFPKEY
            ' equals this row's PKEY.
            Dim cr = ct.IndexContainer.GetIndex(ct.REFPKEYColumn)(PKEY)
            ' Only the first match is returned. Any further child rows with the same REFPKEY are
            ' never reached through this property.
            If cr.Count <> 0 Then
              Return CType(cr(0), PRIOAZBERTable.PRIOAZBERRow)
            End If
            ' NewRow passes through the child's InitRow, which fills PKEY with the row identifier.
            ' The next line overwrites that value.
            Dim row As PRIOAZBERTable.PRIOAZBERRow = CType(ct.NewRow, PRIOAZBERTable.PRIOAZBERRow)
            ' Format "N" gives 32 hex digits with no hyphens, so every created child row gets a
            ' fresh key of that form.
            row.PKEY = System.Guid.NewGuid.ToString("N")
            ' Setting REFPKEY to this row's PKEY is what lets the index lookup above find the row
            ' on the next access. No second child row is created for the same parent as long as
            ' PKEY stays unchanged.
            row.REFPKEY = PKEY
            ' Once added, the row lands in the child table's REFPKEY index, so later reads return
            ' this same row. Without AddRow, each read would create yet another row.
            ct.AddRow(row)
            Return row
          End Get
        End Property

        ''' <summary>
        ''' The getter returns the child row's VALUEDB. The setter writes to both VALUEDB and VALUE,
        ''' so PRIOAZ_DESC then shows the raw value.
        ''' </summary>
        Public Property PRIOAZ() As String
          Get
            Return PRIOAZBER_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With PRIOAZBER_Row
              ' Writes only when Compare.String reports a difference. For example, with VALUEDB
              ' "A" and VALUE "Alpha", setting "B" leaves both as "B", while setting "A" writes
              ' nothing and VALUE stays "Alpha".
              If Not CommonFunctions.Compare.[String](.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property
        ''' <summary>
        ''' Reads VALUE, not VALUEDB. These two differ whenever VALUE was set directly on the child
        ''' row, and stay equal after the PRIOAZ setter has written them.
        ''' </summary>
        Public ReadOnly Property PRIOAZ_DESC() As String
          Get
            Return PRIOAZBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same get-or-create pattern as PRIOAZBER_Row, but on the PRIODTBER child. A read adds a
        ''' row with a GUID PKEY and REFPKEY = PKEY when no row with that REFPKEY exists yet.
        ''' </summary>
        Public ReadOnly Property PRIODTBER_Row() As PRIODTBERTable.PRIODTBERRow
          Get
            Dim ct = CType(GetSafeChildTableProperties("PRIODTBER"), PRIODTBERTable)
            Dim cr = ct.IndexContainer.GetIndex(ct.REFPKEYColumn)(PKEY)
            If cr.Count <> 0 Then
              Return CType(cr(0), PRIODTBERTable.PRIODTBERRow)
            End If
            Dim row As PRIODTBERTable.PRIODTBERRow = CType(ct.NewRow, PRIODTBERTable.PRIODTBERRow)
            row.PKEY = System.Guid.NewGuid.ToString("N")
            row.REFPKEY = PKEY
            ct.AddRow(row)
            Return row
          End Get
        End Property

        ''' <summary>
        ''' Same rule as PRIOAZ: the getter returns VALUEDB, and the setter writes both VALUEDB and
        ''' VALUE only when the new value differs from the current VALUEDB.
        ''' </summary>
        Public Property PRIODT() As String
          Get
            Return PRIODTBER_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With PRIODTBER_Row
              If Not CommonFunctions.Compare.[String](.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property
        ''' <summary>
        ''' Reads VALUE of the PRIODTBER child, creating the child row first if it does not exist
        ''' yet.
        ''' </summary>
        Public ReadOnly Property PRIODT_DESC() As String
          Get
            Return PRIODTBER_Row.VALUE
          End Get
        End Property
        ''' <summary>
        ''' Third get-or-create accessor, for the PRIOLDBER child. Only the first row whose REFPKEY
        ''' equals this PKEY is returned.
        ''' </summary>
        Public ReadOnly Property PRIOLDBER_Row() As PRIOLDBERTable.PRIOLDBERRow
          Get
            Dim ct = CType(GetSafeChildTableProperties("PRIOLDBER"), PRIOLDBERTable)
            Dim cr = ct.IndexContainer.GetIndex(ct.REFPKEYColumn)(PKEY)
            If cr.Count <> 0 Then
              Return CType(cr(0), PRIOLDBERTable.PRIOLDBERRow)
            End If
            Dim row As PRIOLDBERTable.PRIOLDBERRow = CType(ct.NewRow, PRIOLDBERTable.PRIOLDBERRow)
            row.PKEY = System.Guid.NewGuid.ToString("N")
            row.REFPKEY = PKEY
            ct.AddRow(row)
            Return row
          End Get
        End Property

        ''' <summary>
        ''' Setting a value equal to the current VALUEDB writes nothing, so an existing VALUE that
        ''' differs from VALUEDB is kept.
        ''' </summary>
        Public Property PRIOLD() As String
          Get
            Return PRIOLDBER_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With PRIOLDBER_Row
              If Not CommonFunctions.Compare.[String](.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property
        ''' <summary>
        ''' Like the other _DESC properties, reading this can add a PRIOLDBER row.
        ''' </summary>
        Public ReadOnly Property PRIOLD_DESC() As String
          Get
            Return PRIOLDBER_Row.VALUE
          End Get
        End Property

#End Region

      End Class
#End Region
    End Class
#End Region

#Region "Child / Subtables"
    ''' <summary>
    ''' Child table holding one VALUE set per parent row, linked to the parent through REFPKEY. The
    ''' view binds its five value columns under the prefix "PRIOAZBER_".
    ''' </summary>
    Public Class PRIOAZBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' PKEY comes first here, whereas the parent table starts with IDX. AddColumns keeps this
      ''' declaration order.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)


#Region " Constructors "

      ''' <summary>
      ''' Used only by Clone. With no parent table passed in, a table built this way is not attached
      ''' to any BV_PRIOAZBER table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("PRIOAZBER")
        'Init Columns
        PKEYColumn = New ModelColumn(Of String)("PKEY")
        With PKEYColumn
          .IsPKey = True
        End With
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Passing parentTable to the base constructor attaches this table to the parent. This is
      ''' what lets the parent's relations and GetSafeChildTableProperties find it under the name
      ''' "PRIOAZBER".
      ''' </summary>
      Public Sub New(ByVal parentTable As BV_PRIOAZBERTable)
        MyBase.New("PRIOAZBER", parentTable)
        'Init Columns
        PKEYColumn = New ModelColumn(Of String)("PKEY")
        With PKEYColumn
          .IsPKey = True
        End With
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
        AddColumns()
        InitClass()
      End Sub

#End Region

#Region "Overrides"
      ''' <summary>
      ''' Like the parent's Clone, this copies only Expressions and ExtendedProperties into a
      ''' detached, empty table.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Dim result As ObroFen.Data.ModelTable = New PRIOAZBERTable
        Expressions.CopyTo(result.Expressions)
        ExtendedProperties.CopyTo(result.ExtendedProperties)
        Return result
      End Function
#End Region

#Region "Tools"
      ''' <summary>
      ''' Column order is PKEY, REFPKEY, IDX, then the five value columns in the same order as the
      ''' view's columns for this table.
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

#End Region

      ''' <summary>
      ''' Fills the key column with the row identifier. PRIOAZBER_Row then overwrites this with a
      ''' GUID for rows it creates itself.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

#Region "NewRow"
      ''' <summary>
      ''' Called by the parent row's PRIOAZBER_Row accessor, which casts the result back to
      ''' PRIOAZBERRow.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New PRIOAZBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(PRIOAZBERRow)
        End Get
      End Property

      ''' <summary>
      ''' DBTable, unlike the parent table, which reports BaseType.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return enumTableKind.DBTable
        End Get
      End Property

#End Region

#Region "Table Row"
      ''' <summary>
      ''' Typed row of PRIOAZBERTable. Each accessor casts _container to PRIOAZBERTable.
      ''' </summary>
      Public Class PRIOAZBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As PRIOAZBERTable)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' PKEY holds whatever was written last: the row identifier from InitRow, or the GUID set
        ''' by the parent's accessor.
        ''' </summary>
        Public Property PKEY() As String
          Get
            Return Me.Get(CType(_container, PRIOAZBERTable).PKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(_container, PRIOAZBERTable).PKEYColumn, Value)
          End Set
        End Property
        Public Property REFPKEY() As String
          Get
            Return Me.Get(CType(_container, PRIOAZBERTable).REFPKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(_container, PRIOAZBERTable).REFPKEYColumn, Value)
          End Set
        End Property
        Public Property IDX() As Integer
          Get
            Return Me.Get(CType(_container, PRIOAZBERTable).IDXColumn)
          End Get
          Set(ByVal Value As Integer)
            Me.Set(CType(_container, PRIOAZBERTable).IDXColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Holds the text that the parent row exposes as PRIOAZ_DESC and the row view exposes as
        ''' PRIOAZBER_VALUE.
        ''' </summary>
        Public Property VALUE() As String
          Get
            Return Me.Get(CType(_container, PRIOAZBERTable).VALUEColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(_container, PRIOAZBERTable).VALUEColumn, Value)
          End Set
        End Property
        Public Property VALUEFIC() As String
          Get
            Return Me.Get(CType(_container, PRIOAZBERTable).VALUEFICColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(_container, PRIOAZBERTable).VALUEFICColumn, Value)
          End Set
        End Property
        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(CType(_container, PRIOAZBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(_container, PRIOAZBERTable).VALUEQMODEColumn, Value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(CType(_container, PRIOAZBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(_container, PRIOAZBERTable).VALUEINFOCONDPARAMColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Holds the value returned by the parent's PRIOAZ. That setter always writes VALUEDB and
        ''' VALUE together.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return Me.Get(CType(_container, PRIOAZBERTable).VALUEDBColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(_container, PRIOAZBERTable).VALUEDBColumn, Value)
          End Set
        End Property

      End Class
#End Region
    End Class
    ''' <summary>
    ''' Same layout as PRIOAZBERTable, with the name "PRIODTBER". The view binds its columns under
    ''' the prefix "PRIODTBER_", and the parent row reaches it through PRIODTBER_Row.
    ''' </summary>
    Public Class PRIODTBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)


#Region " Constructors "

      Protected Sub New()
        MyBase.New("PRIODTBER")
        'Init Columns
        PKEYColumn = New ModelColumn(Of String)("PKEY")
        With PKEYColumn
          .IsPKey = True
        End With
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Registers the table with its parent under "PRIODTBER", the name used by the parent's
      ''' relation and by PRIODTBER_Row.
      ''' </summary>
      Public Sub New(ByVal parentTable As BV_PRIOAZBERTable)
        MyBase.New("PRIODTBER", parentTable)
        'Init Columns
        PKEYColumn = New ModelColumn(Of String)("PKEY")
        With PKEYColumn
          .IsPKey = True
        End With
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

        AddColumns()
        InitClass()
      End Sub

#End Region

#Region "Overrides"
      ''' <summary>
      ''' The clone is empty and has no parent, the same as with the other Clone methods in this
      ''' file.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Dim result As ObroFen.Data.ModelTable = New PRIODTBERTable
        Expressions.CopyTo(result.Expressions)
        ExtendedProperties.CopyTo(result.ExtendedProperties)
        Return result
      End Function
#End Region

#Region "Tools"
      ''' <summary>
      ''' Same column order as PRIOAZBERTable, so code that works by position treats both child
      ''' tables the same way.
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

#End Region

      ''' <summary>
      ''' Same key setup as the other tables: the row identifier goes into the key column when the
      ''' row is created.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

#Region "NewRow"
      ''' <summary>
      ''' The parent's PRIODTBER_Row casts this result to PRIODTBERRow, so the type created here
      ''' must stay PRIODTBERRow.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New PRIODTBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(PRIODTBERRow)
        End Get
      End Property

      ''' <summary>
      ''' Reports DBTable, the same as the other two child tables.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return enumTableKind.DBTable
        End Get
      End Property

#End Region

#Region "Table Row"
      ''' <summary>
      ''' Typed row of PRIODTBERTable. VALUEDB and VALUE back the parent row's PRIODT and
      ''' PRIODT_DESC properties.
      ''' </summary>
      Public Class PRIODTBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As PRIODTBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            Return Me.Get(CType(_container, PRIODTBERTable).PKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(_container, PRIODTBERTable).PKEYColumn, Value)
          End Set
        End Property
        Public Property REFPKEY() As String
          Get
            Return Me.Get(CType(_container, PRIODTBERTable).REFPKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(_container, PRIODTBERTable).REFPKEYColumn, Value)
          End Set
        End Property
        Public Property IDX() As Integer
          Get
            Return Me.Get(CType(_container, PRIODTBERTable).IDXColumn)
          End Get
          Set(ByVal Value As Integer)
            Me.Set(CType(_container, PRIODTBERTable).IDXColumn, Value)
          End Set
        End Property
        Public Property VALUE() As String
          Get
            Return Me.Get(CType(_container, PRIODTBERTable).VALUEColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(_container, PRIODTBERTable).VALUEColumn, Value)
          End Set
        End Property
        Public Property VALUEFIC() As String
          Get
            Return Me.Get(CType(_container, PRIODTBERTable).VALUEFICColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(_container, PRIODTBERTable).VALUEFICColumn, Value)
          End Set
        End Property
        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(CType(_container, PRIODTBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(_container, PRIODTBERTable).VALUEQMODEColumn, Value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(CType(_container, PRIODTBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(_container, PRIODTBERTable).VALUEINFOCONDPARAMColumn, Value)
          End Set
        End Property
        Public Property VALUEDB() As String
          Get
            Return Me.Get(CType(_container, PRIODTBERTable).VALUEDBColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(_container, PRIODTBERTable).VALUEDBColumn, Value)
          End Set
        End Property

      End Class
#End Region
    End Class
    ''' <summary>
    ''' Third child table, with the same layout and the name "PRIOLDBER". Its rows back the parent
    ''' row's PRIOLD and PRIOLD_DESC properties.
    ''' </summary>
    Public Class PRIOLDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)


#Region " Constructors "

      Protected Sub New()
        MyBase.New("PRIOLDBER")
        'Init Columns
        PKEYColumn = New ModelColumn(Of String)("PKEY")
        With PKEYColumn
          .IsPKey = True
        End With
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' The name passed here has to match "PRIOLDBER" in the parent's CreateRelation call and in
      ''' PRIOLDBER_Row, or the lookups there will not find this table.
      ''' </summary>
      Public Sub New(ByVal parentTable As BV_PRIOAZBERTable)
        MyBase.New("PRIOLDBER", parentTable)
        'Init Columns
        PKEYColumn = New ModelColumn(Of String)("PKEY")
        With PKEYColumn
          .IsPKey = True
        End With
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

        AddColumns()
        InitClass()
      End Sub

#End Region

#Region "Overrides"
      ''' <summary>
      ''' Returns an empty, detached copy that carries over Expressions and ExtendedProperties only.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Dim result As ObroFen.Data.ModelTable = New PRIOLDBERTable
        Expressions.CopyTo(result.Expressions)
        ExtendedProperties.CopyTo(result.ExtendedProperties)
        Return result
      End Function
#End Region

#Region "Tools"
      ''' <summary>
      ''' Same eight columns in the same order as in the other child tables.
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

#End Region

      ''' <summary>
      ''' Fills PKEY with the row identifier. The parent's get-or-create accessor then replaces it
      ''' with a GUID.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

#Region "NewRow"
      ''' <summary>
      ''' Must return a PRIOLDBERRow, because PRIOLDBER_Row casts the result to that type.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New PRIOLDBERRow(Me))
      End Function
      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(PRIOLDBERRow)
        End Get
      End Property

      ''' <summary>
      ''' DBTable, the same as the other child tables.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return enumTableKind.DBTable
        End Get
      End Property

#End Region

#Region "Table Row"
      ''' <summary>
      ''' Typed row of PRIOLDBERTable. Each accessor casts _container to PRIOLDBERTable.
      ''' </summary>
      Public Class PRIOLDBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As PRIOLDBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            Return Me.Get(CType(_container, PRIOLDBERTable).PKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(_container, PRIOLDBERTable).PKEYColumn, Value)
          End Set
        End Property
        Public Property REFPKEY() As String
          Get
            Return Me.Get(CType(_container, PRIOLDBERTable).REFPKEYColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(_container, PRIOLDBERTable).REFPKEYColumn, Value)
          End Set
        End Property
        Public Property IDX() As Integer
          Get
            Return Me.Get(CType(_container, PRIOLDBERTable).IDXColumn)
          End Get
          Set(ByVal Value As Integer)
            Me.Set(CType(_container, PRIOLDBERTable).IDXColumn, Value)
          End Set
        End Property
        Public Property VALUE() As String
          Get
            Return Me.Get(CType(_container, PRIOLDBERTable).VALUEColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(_container, PRIOLDBERTable).VALUEColumn, Value)
          End Set
        End Property
        Public Property VALUEFIC() As String
          Get
            Return Me.Get(CType(_container, PRIOLDBERTable).VALUEFICColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(_container, PRIOLDBERTable).VALUEFICColumn, Value)
          End Set
        End Property
        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(CType(_container, PRIOLDBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(_container, PRIOLDBERTable).VALUEQMODEColumn, Value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(CType(_container, PRIOLDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(_container, PRIOLDBERTable).VALUEINFOCONDPARAMColumn, Value)
          End Set
        End Property
        ''' <summary>
        ''' Written by the parent's PRIOLD setter together with VALUE, and only when the new value
        ''' differs from the current one.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return Me.Get(CType(_container, PRIOLDBERTable).VALUEDBColumn)
          End Get
          Set(ByVal Value As String)
            Me.Set(CType(_container, PRIOLDBERTable).VALUEDBColumn, Value)
          End Set
        End Property

      End Class
#End Region
    End Class
#End Region

#Region "RowView"
    Partial Public Class BV_PRIOAZBERRowView
      Inherits ObroFen.Data.ModelRowView

      ''' <summary>
      ''' Named PRIOAZBER_VALUE in code but displayed as "PRIOAZBER_DESC", matching the parent row's
      ''' convention that VALUE holds the description text.
      ''' </summary>
      <DisplayName("PRIOAZBER_DESC")>
      Public Property PRIOAZBER_VALUE() As String
        Get
          ' The cast requires this row view to belong to a BV_PRIOAZBERView. Reads go through the
          ' view column, which CreateColumns bound to the PRIOAZBER child's VALUE column.
          Return Me.Get(CType(_container, BV_PRIOAZBERView).PRIOAZBER_VALUEColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(_container, BV_PRIOAZBERView).PRIOAZBER_VALUEColumn, Value)
        End Set
      End Property
      <DisplayName("PRIOAZBER_VALUEFIC")>
      Public Property PRIOAZBER_VALUEFIC() As String
        Get
          Return Me.Get(CType(_container, BV_PRIOAZBERView).PRIOAZBER_VALUEFICColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(_container, BV_PRIOAZBERView).PRIOAZBER_VALUEFICColumn, Value)
        End Set
      End Property
      <DisplayName("PRIOAZBER_VALUEQMODE")>
      Public Property PRIOAZBER_VALUEQMODE() As String
        Get
          Return Me.Get(CType(_container, BV_PRIOAZBERView).PRIOAZBER_VALUEQMODEColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(_container, BV_PRIOAZBERView).PRIOAZBER_VALUEQMODEColumn, Value)
        End Set
      End Property
      <DisplayName("PRIOAZBER_VALUEINFOCONDPARAM")>
      Public Property PRIOAZBER_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(CType(_container, BV_PRIOAZBERView).PRIOAZBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(_container, BV_PRIOAZBERView).PRIOAZBER_VALUEINFOCONDPARAMColumn, Value)
        End Set
      End Property
      ''' <summary>
      ''' Displayed under the bare child name "PRIOAZBER". Unlike the parent row's PRIOAZ setter,
      ''' writing here sets only the VALUEDB view column and leaves VALUE unchanged.
      ''' </summary>
      <DisplayName("PRIOAZBER")>
      Public Property PRIOAZBER_VALUEDB() As String
        Get
          Return Me.Get(CType(_container, BV_PRIOAZBERView).PRIOAZBER_VALUEDBColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(_container, BV_PRIOAZBERView).PRIOAZBER_VALUEDBColumn, Value)
        End Set
      End Property
      ''' <summary>
      ''' The same display convention applies to each child: VALUE is shown as child_DESC, VALUEDB
      ''' as the bare child name, and the other columns under their own property names.
      ''' </summary>
      <DisplayName("PRIODTBER_DESC")>
      Public Property PRIODTBER_VALUE() As String
        Get
          Return Me.Get(CType(_container, BV_PRIOAZBERView).PRIODTBER_VALUEColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(_container, BV_PRIOAZBERView).PRIODTBER_VALUEColumn, Value)
        End Set
      End Property
      <DisplayName("PRIODTBER_VALUEFIC")>
      Public Property PRIODTBER_VALUEFIC() As String
        Get
          Return Me.Get(CType(_container, BV_PRIOAZBERView).PRIODTBER_VALUEFICColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(_container, BV_PRIOAZBERView).PRIODTBER_VALUEFICColumn, Value)
        End Set
      End Property
      <DisplayName("PRIODTBER_VALUEQMODE")>
      Public Property PRIODTBER_VALUEQMODE() As String
        Get
          Return Me.Get(CType(_container, BV_PRIOAZBERView).PRIODTBER_VALUEQMODEColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(_container, BV_PRIOAZBERView).PRIODTBER_VALUEQMODEColumn, Value)
        End Set
      End Property
      <DisplayName("PRIODTBER_VALUEINFOCONDPARAM")>
      Public Property PRIODTBER_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(CType(_container, BV_PRIOAZBERView).PRIODTBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(_container, BV_PRIOAZBERView).PRIODTBER_VALUEINFOCONDPARAMColumn, Value)
        End Set
      End Property
      ''' <summary>
      ''' Writes only the VALUEDB column of the PRIODTBER child. PRIODTBER_VALUE has to be set
      ''' separately if it should match.
      ''' </summary>
      <DisplayName("PRIODTBER")>
      Public Property PRIODTBER_VALUEDB() As String
        Get
          Return Me.Get(CType(_container, BV_PRIOAZBERView).PRIODTBER_VALUEDBColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(_container, BV_PRIOAZBERView).PRIODTBER_VALUEDBColumn, Value)
        End Set
      End Property
      ''' <summary>
      ''' Displayed as "PRIOLDBER_DESC" and bound to the PRIOLDBER child's VALUE column through the
      ''' view.
      ''' </summary>
      <DisplayName("PRIOLDBER_DESC")>
      Public Property PRIOLDBER_VALUE() As String
        Get
          Return Me.Get(CType(_container, BV_PRIOAZBERView).PRIOLDBER_VALUEColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(_container, BV_PRIOAZBERView).PRIOLDBER_VALUEColumn, Value)
        End Set
      End Property
      <DisplayName("PRIOLDBER_VALUEFIC")>
      Public Property PRIOLDBER_VALUEFIC() As String
        Get
          Return Me.Get(CType(_container, BV_PRIOAZBERView).PRIOLDBER_VALUEFICColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(_container, BV_PRIOAZBERView).PRIOLDBER_VALUEFICColumn, Value)
        End Set
      End Property
      <DisplayName("PRIOLDBER_VALUEQMODE")>
      Public Property PRIOLDBER_VALUEQMODE() As String
        Get
          Return Me.Get(CType(_container, BV_PRIOAZBERView).PRIOLDBER_VALUEQMODEColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(_container, BV_PRIOAZBERView).PRIOLDBER_VALUEQMODEColumn, Value)
        End Set
      End Property
      <DisplayName("PRIOLDBER_VALUEINFOCONDPARAM")>
      Public Property PRIOLDBER_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(CType(_container, BV_PRIOAZBERView).PRIOLDBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(_container, BV_PRIOAZBERView).PRIOLDBER_VALUEINFOCONDPARAMColumn, Value)
        End Set
      End Property
      ''' <summary>
      ''' Last of the fifteen accessors. It is bound to PRIOLDBER's VALUEDB column and displayed as
      ''' "PRIOLDBER".
      ''' </summary>
      <DisplayName("PRIOLDBER")>
      Public Property PRIOLDBER_VALUEDB() As String
        Get
          Return Me.Get(CType(_container, BV_PRIOAZBERView).PRIOLDBER_VALUEDBColumn)
        End Get
        Set(ByVal Value As String)
          Me.Set(CType(_container, BV_PRIOAZBERView).PRIOLDBER_VALUEDBColumn, Value)
        End Set
      End Property
    End Class

#End Region

  End Class

End Namespace
