' Exposes one BV_UMSATZ header table and five child tables as a single editable, flattened view.
' The five children are UMSPRODBER, UMSBETRAGBER, UMSPROZBER, UMSEINZELBETRAGBER and UMSMENGEBER,
' and each has the same eight columns. When BV_UMSATZTable is built under an EFAB table, it
' creates the five children and relates its PKEY to each child's REFPKEY. Its typed row then reads
' and writes each child as one value through get-or-create properties that add the child row on
' first access. BV_UMSATZView wraps the five value columns of every child in 25 view columns,
' which BV_UMSATZRowView reads and writes by name. CreateColumns needs the child tables in _tables
' under their bare names, and the row view needs CreateColumns to have filled the column fields.
Imports System.ComponentModel
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Collections

Namespace BaseTypes.P6.EFAB
Partial Public Class BV_UMSATZView
    Inherits ObroFen.Data.Specialized.ModelView


    ''' <summary>
    ''' One field per wrapped child column, five per child in the order VALUE, VALUEFIC, VALUEQMODE,
    ''' VALUEINFOCONDPARAM, VALUEDB. Each stays Nothing until CreateColumns assigns it, so the
    ''' read-only properties below return Nothing before that.
    ''' </summary>
    Protected _UMSPRODBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _UMSPRODBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _UMSPRODBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _UMSPRODBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _UMSPRODBER_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Fields for the UMSBETRAGBER child, filled by CreateColumns from UMSBETRAGBERTable's columns
    ''' in the same five-column order.
    ''' </summary>
    Protected _UMSBETRAGBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _UMSBETRAGBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _UMSBETRAGBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _UMSBETRAGBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _UMSBETRAGBER_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Fields for the UMSPROZBER child, same order and same rule: Nothing until CreateColumns has
    ''' run.
    ''' </summary>
    Protected _UMSPROZBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _UMSPROZBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _UMSPROZBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _UMSPROZBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _UMSPROZBER_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Fields for the UMSEINZELBETRAGBER child, each bound in CreateColumns to the column of the
    ''' same suffix in UMSEINZELBETRAGBERTable.
    ''' </summary>
    Protected _UMSEINZELBETRAGBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _UMSEINZELBETRAGBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _UMSEINZELBETRAGBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _UMSEINZELBETRAGBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _UMSEINZELBETRAGBER_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Fields for the UMSMENGEBER child, the last block CreateColumns fills.
    ''' </summary>
    Protected _UMSMENGEBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _UMSMENGEBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _UMSMENGEBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _UMSMENGEBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _UMSMENGEBER_VALUEDBColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' Builds the top-level view directly over a BV_UMSATZ table; BV_UMSATZTable.CreateView uses
    ''' this form when it is given no parent row. Every constructor passes the same view name
    ''' "EFAB_BV_UMSATZ", so all views built here share one name whatever their parent.
    ''' </summary>
    Public Sub New(mt As BV_UMSATZTable)
      MyBase.New("EFAB_BV_UMSATZ", CType(mt, ObroFen.Data.Specialized.ModelTable))
    End Sub
    ''' <summary>
    ''' Builds a view of the BV_UMSATZ rows tied to one EFAB row view through relation. The parent
    ''' is widened to ModelRowBase so all four parent-row constructors reach one base constructor.
    ''' CreateView picks this overload when the parent row is an EFABView.EFABRowView.
    ''' </summary>
    Public Sub New(parentRow As EFABView.EFABRowView, relation As ModelRelation)
      MyBase.New("EFAB_BV_UMSATZ", CType(parentRow, ModelRowBase), relation)
    End Sub
    ''' <summary>
    ''' Same as the row-view form, but for a plain EFAB table row rather than its view wrapper;
    ''' CreateView chooses it when the parent is an EFABView.EFABTable.EFABRow.
    ''' </summary>
    Public Sub New(parentRow As EFABView.EFABTable.EFABRow, relation As ModelRelation)
      MyBase.New("EFAB_BV_UMSATZ", CType(parentRow, ModelRowBase), relation)
    End Sub
    ''' <summary>
    ''' Accepts a BV_UMSATZ row view as parent, which lets CreateView build a BV_UMSATZ view under a
    ''' BV_UMSATZ row; relation, not this constructor, decides which rows belong to it.
    ''' </summary>
    Public Sub New(parentRow As BV_UMSATZRowView, relation As ModelRelation)
      MyBase.New("EFAB_BV_UMSATZ", CType(parentRow, ModelRowBase), relation)
    End Sub
    ''' <summary>
    ''' Counterpart of the previous constructor for a raw BV_UMSATZRow parent, the last type
    ''' CreateView checks before falling back to the base class.
    ''' </summary>
    Public Sub New(parentRow As BV_UMSATZTable.BV_UMSATZRow, relation As ModelRelation)
      MyBase.New("EFAB_BV_UMSATZ", CType(parentRow, ModelRowBase), relation)
    End Sub
    ''' <summary>
    ''' Builds the 25 flattened columns, taking the children in the fixed order UMSPRODBER,
    ''' UMSBETRAGBER, UMSPROZBER, UMSEINZELBETRAGBER, UMSMENGEBER. For each child it wraps VALUE,
    ''' VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB in a ModelColumn(Of String, String)
    ''' named child_column; for example, UMSPRODBER with VALUE gives "UMSPRODBER_VALUE". Each
    ''' wrapper is stored in its field and added to Columns, so the columns are grouped by child,
    ''' five per group.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      ' The five child tables come from _tables under their bare table names. A name registered
      ' with a different table type makes CType throw InvalidCastException, so each key must match
      ' the name that BV_UMSATZTable's child constructors pass to their base constructor.
      Dim _UMSPRODBERTable As UMSPRODBERTable = CType(_tables.Value("UMSPRODBER"), UMSPRODBERTable)
      Dim _UMSBETRAGBERTable As UMSBETRAGBERTable = CType(_tables.Value("UMSBETRAGBER"), UMSBETRAGBERTable)
      Dim _UMSPROZBERTable As UMSPROZBERTable = CType(_tables.Value("UMSPROZBER"), UMSPROZBERTable)
      Dim _UMSEINZELBETRAGBERTable As UMSEINZELBETRAGBERTable = CType(_tables.Value("UMSEINZELBETRAGBER"), UMSEINZELBETRAGBERTable)
      Dim _UMSMENGEBERTable As UMSMENGEBERTable = CType(_tables.Value("UMSMENGEBER"), UMSMENGEBERTable)

      ' Each column is assigned to its field before Columns.Add. The Columnproperties below and
      ' BV_UMSATZRowView therefore use the same instance that the view holds in Columns.
      _UMSPRODBER_VALUEColumn = New ModelColumn(Of String, String)("UMSPRODBER_VALUE", _UMSPRODBERTable.VALUEColumn)
      Columns.Add(_UMSPRODBER_VALUEColumn)
      _UMSPRODBER_VALUEFICColumn = New ModelColumn(Of String, String)("UMSPRODBER_VALUEFIC", _UMSPRODBERTable.VALUEFICColumn)
      Columns.Add(_UMSPRODBER_VALUEFICColumn)
      _UMSPRODBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("UMSPRODBER_VALUEQMODE", _UMSPRODBERTable.VALUEQMODEColumn)
      Columns.Add(_UMSPRODBER_VALUEQMODEColumn)
      _UMSPRODBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("UMSPRODBER_VALUEINFOCONDPARAM", _UMSPRODBERTable.VALUEINFOCONDPARAMColumn)
      Columns.Add(_UMSPRODBER_VALUEINFOCONDPARAMColumn)
      _UMSPRODBER_VALUEDBColumn = New ModelColumn(Of String, String)("UMSPRODBER_VALUEDB", _UMSPRODBERTable.VALUEDBColumn)
      Columns.Add(_UMSPRODBER_VALUEDBColumn)
      ' The UMSBETRAGBER block starts here and is added after the five UMSPRODBER columns; moving
      ' a block moves its five entries in Columns.
      _UMSBETRAGBER_VALUEColumn = New ModelColumn(Of String, String)("UMSBETRAGBER_VALUE", _UMSBETRAGBERTable.VALUEColumn)
      Columns.Add(_UMSBETRAGBER_VALUEColumn)
      _UMSBETRAGBER_VALUEFICColumn = New ModelColumn(Of String, String)("UMSBETRAGBER_VALUEFIC", _UMSBETRAGBERTable.VALUEFICColumn)
      Columns.Add(_UMSBETRAGBER_VALUEFICColumn)
      _UMSBETRAGBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("UMSBETRAGBER_VALUEQMODE", _UMSBETRAGBERTable.VALUEQMODEColumn)
      Columns.Add(_UMSBETRAGBER_VALUEQMODEColumn)
      _UMSBETRAGBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("UMSBETRAGBER_VALUEINFOCONDPARAM", _UMSBETRAGBERTable.VALUEINFOCONDPARAMColumn)
      Columns.Add(_UMSBETRAGBER_VALUEINFOCONDPARAMColumn)
      _UMSBETRAGBER_VALUEDBColumn = New ModelColumn(Of String, String)("UMSBETRAGBER_VALUEDB", _UMSBETRAGBERTable.VALUEDBColumn)
      Columns.Add(_UMSBETRAGBER_VALUEDBColumn)
      ' UMSPROZBER block, bound to UMSPROZBERTable's columns; the view column names are the child
      ' name plus the source column name, joined by an underscore.
      _UMSPROZBER_VALUEColumn = New ModelColumn(Of String, String)("UMSPROZBER_VALUE", _UMSPROZBERTable.VALUEColumn)
      Columns.Add(_UMSPROZBER_VALUEColumn)
      _UMSPROZBER_VALUEFICColumn = New ModelColumn(Of String, String)("UMSPROZBER_VALUEFIC", _UMSPROZBERTable.VALUEFICColumn)
      Columns.Add(_UMSPROZBER_VALUEFICColumn)
      _UMSPROZBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("UMSPROZBER_VALUEQMODE", _UMSPROZBERTable.VALUEQMODEColumn)
      Columns.Add(_UMSPROZBER_VALUEQMODEColumn)
      _UMSPROZBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("UMSPROZBER_VALUEINFOCONDPARAM", _UMSPROZBERTable.VALUEINFOCONDPARAMColumn)
      Columns.Add(_UMSPROZBER_VALUEINFOCONDPARAMColumn)
      _UMSPROZBER_VALUEDBColumn = New ModelColumn(Of String, String)("UMSPROZBER_VALUEDB", _UMSPROZBERTable.VALUEDBColumn)
      Columns.Add(_UMSPROZBER_VALUEDBColumn)
      ' UMSEINZELBETRAGBER block; the view name "UMSEINZELBETRAGBER_VALUE" is the exact string a
      ' caller must use to find this column by name.
      _UMSEINZELBETRAGBER_VALUEColumn = New ModelColumn(Of String, String)("UMSEINZELBETRAGBER_VALUE", _UMSEINZELBETRAGBERTable.VALUEColumn)
      Columns.Add(_UMSEINZELBETRAGBER_VALUEColumn)
      _UMSEINZELBETRAGBER_VALUEFICColumn = New ModelColumn(Of String, String)("UMSEINZELBETRAGBER_VALUEFIC", _UMSEINZELBETRAGBERTable.VALUEFICColumn)
      Columns.Add(_UMSEINZELBETRAGBER_VALUEFICColumn)
      _UMSEINZELBETRAGBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("UMSEINZELBETRAGBER_VALUEQMODE", _UMSEINZELBETRAGBERTable.VALUEQMODEColumn)
      Columns.Add(_UMSEINZELBETRAGBER_VALUEQMODEColumn)
      _UMSEINZELBETRAGBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("UMSEINZELBETRAGBER_VALUEINFOCONDPARAM", _UMSEINZELBETRAGBERTable.VALUEINFOCONDPARAMColumn)
      Columns.Add(_UMSEINZELBETRAGBER_VALUEINFOCONDPARAMColumn)
      _UMSEINZELBETRAGBER_VALUEDBColumn = New ModelColumn(Of String, String)("UMSEINZELBETRAGBER_VALUEDB", _UMSEINZELBETRAGBERTable.VALUEDBColumn)
      Columns.Add(_UMSEINZELBETRAGBER_VALUEDBColumn)
      ' UMSMENGEBER block, the last five columns this method adds.
      _UMSMENGEBER_VALUEColumn = New ModelColumn(Of String, String)("UMSMENGEBER_VALUE", _UMSMENGEBERTable.VALUEColumn)
      Columns.Add(_UMSMENGEBER_VALUEColumn)
      _UMSMENGEBER_VALUEFICColumn = New ModelColumn(Of String, String)("UMSMENGEBER_VALUEFIC", _UMSMENGEBERTable.VALUEFICColumn)
      Columns.Add(_UMSMENGEBER_VALUEFICColumn)
      _UMSMENGEBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("UMSMENGEBER_VALUEQMODE", _UMSMENGEBERTable.VALUEQMODEColumn)
      Columns.Add(_UMSMENGEBER_VALUEQMODEColumn)
      _UMSMENGEBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("UMSMENGEBER_VALUEINFOCONDPARAM", _UMSMENGEBERTable.VALUEINFOCONDPARAMColumn)
      Columns.Add(_UMSMENGEBER_VALUEINFOCONDPARAMColumn)
      ' VALUEDB closes each block. BV_UMSATZRowView labels this column with the bare child name,
      ' here "UMSMENGEBER", and gives VALUE the _DESC label.
      _UMSMENGEBER_VALUEDBColumn = New ModelColumn(Of String, String)("UMSMENGEBER_VALUEDB", _UMSMENGEBERTable.VALUEDBColumn)
      Columns.Add(_UMSMENGEBER_VALUEDBColumn)
    End Sub
#Region "Columnproperties"
    ''' <summary>
    ''' Read-only accessors over the fields set in CreateColumns. BV_UMSATZRowView casts each one to
    ''' ModelColumn(Of String) and uses it for both reading and writing a cell.
    ''' </summary>
    Public ReadOnly Property UMSPRODBER_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return (_UMSPRODBER_VALUEColumn)
      End Get
    End Property
    Public ReadOnly Property UMSPRODBER_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return (_UMSPRODBER_VALUEFICColumn)
      End Get
    End Property
    Public ReadOnly Property UMSPRODBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return (_UMSPRODBER_VALUEQMODEColumn)
      End Get
    End Property
    Public ReadOnly Property UMSPRODBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return (_UMSPRODBER_VALUEINFOCONDPARAMColumn)
      End Get
    End Property
    ''' <summary>
    ''' The column behind the row-view property shown as "UMSPRODBER", which mirrors the VALUEDB
    ''' value that BV_UMSATZRow exposes as UMSPROD.
    ''' </summary>
    Public ReadOnly Property UMSPRODBER_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return (_UMSPRODBER_VALUEDBColumn)
      End Get
    End Property
    ''' <summary>
    ''' UMSBETRAGBER accessors; like every property in this region, each returns Nothing if read
    ''' before CreateColumns.
    ''' </summary>
    Public ReadOnly Property UMSBETRAGBER_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return (_UMSBETRAGBER_VALUEColumn)
      End Get
    End Property
    Public ReadOnly Property UMSBETRAGBER_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return (_UMSBETRAGBER_VALUEFICColumn)
      End Get
    End Property
    Public ReadOnly Property UMSBETRAGBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return (_UMSBETRAGBER_VALUEQMODEColumn)
      End Get
    End Property
    Public ReadOnly Property UMSBETRAGBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return (_UMSBETRAGBER_VALUEINFOCONDPARAMColumn)
      End Get
    End Property
    Public ReadOnly Property UMSBETRAGBER_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return (_UMSBETRAGBER_VALUEDBColumn)
      End Get
    End Property
    ''' <summary>
    ''' UMSPROZBER accessors, wrapping UMSPROZBERTable's columns.
    ''' </summary>
    Public ReadOnly Property UMSPROZBER_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return (_UMSPROZBER_VALUEColumn)
      End Get
    End Property
    Public ReadOnly Property UMSPROZBER_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return (_UMSPROZBER_VALUEFICColumn)
      End Get
    End Property
    Public ReadOnly Property UMSPROZBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return (_UMSPROZBER_VALUEQMODEColumn)
      End Get
    End Property
    Public ReadOnly Property UMSPROZBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return (_UMSPROZBER_VALUEINFOCONDPARAMColumn)
      End Get
    End Property
    Public ReadOnly Property UMSPROZBER_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return (_UMSPROZBER_VALUEDBColumn)
      End Get
    End Property
    ''' <summary>
    ''' UMSEINZELBETRAGBER accessors, wrapping UMSEINZELBETRAGBERTable's columns.
    ''' </summary>
    Public ReadOnly Property UMSEINZELBETRAGBER_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return (_UMSEINZELBETRAGBER_VALUEColumn)
      End Get
    End Property
    Public ReadOnly Property UMSEINZELBETRAGBER_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return (_UMSEINZELBETRAGBER_VALUEFICColumn)
      End Get
    End Property
    Public ReadOnly Property UMSEINZELBETRAGBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return (_UMSEINZELBETRAGBER_VALUEQMODEColumn)
      End Get
    End Property
    Public ReadOnly Property UMSEINZELBETRAGBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return (_UMSEINZELBETRAGBER_VALUEINFOCONDPARAMColumn)
      End Get
    End Property
    Public ReadOnly Property UMSEINZELBETRAGBER_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return (_UMSEINZELBETRAGBER_VALUEDBColumn)
      End Get
    End Property
    ''' <summary>
    ''' UMSMENGEBER accessors, wrapping UMSMENGEBERTable's columns.
    ''' </summary>
    Public ReadOnly Property UMSMENGEBER_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return (_UMSMENGEBER_VALUEColumn)
      End Get
    End Property
    Public ReadOnly Property UMSMENGEBER_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return (_UMSMENGEBER_VALUEFICColumn)
      End Get
    End Property
    Public ReadOnly Property UMSMENGEBER_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return (_UMSMENGEBER_VALUEQMODEColumn)
      End Get
    End Property
    Public ReadOnly Property UMSMENGEBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return (_UMSMENGEBER_VALUEINFOCONDPARAMColumn)
      End Get
    End Property
    Public ReadOnly Property UMSMENGEBER_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return (_UMSMENGEBER_VALUEDBColumn)
      End Get
    End Property
#End Region

    ''' <summary>
    ''' Wraps each inner row that the base view supplies in a BV_UMSATZRowView tied to this view.
    ''' The CType requires inner rows to be BV_UMSATZTable.BV_UMSATZRow instances; any other row
    ''' type raises InvalidCastException here.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
      Return New BV_UMSATZRowView(Me, CType(innerRow, BV_UMSATZTable.BV_UMSATZRow))
    End Function
    ''' <summary>
    ''' Reports the same type that NewRow creates; keep the two in step if either changes.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(BV_UMSATZRowView)
      End Get
    End Property

#Region "Table-Definition"
    ''' <summary>
    ''' Header table holding only key columns: PKEY (marked as primary key), REFPKEY and IDX. The
    ''' business values live in the five child tables, each joined by child REFPKEY = header PKEY.
    ''' </summary>
    Public Class BV_UMSATZTable
      Inherits ObroFen.Data.Specialized.ModelTable
      ''' <summary>
      ''' The column instances are created with each table instance and registered by AddColumns.
      ''' The row accessors reach them through these fields, so every table instance has its own
      ''' three columns.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
      Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX")

      ''' <summary>
      ''' Parameterless form used by Clone. It adds the three columns and calls InitClass, but does
      ''' not itself create child tables or relations.
      ''' </summary>
      Protected Sub New()
        MyBase.New("BV_UMSATZ")
        AddColumns()
        InitClass()
      End Sub
      ''' <summary>
      ''' Builds the table under an EFAB parent, and the order of steps matters. The columns must
      ''' exist before CreateRelation reads Columns.Column("PKEY"), and CreateChildTables must run
      ''' before the five Column(child, "REFPKEY") lookups, which find the children by name.
      ''' InitClass runs last, once children and relations are in place.
      ''' </summary>
      Public Sub New(parentTable As EFABView.EFABTable)
        MyBase.New("BV_UMSATZ", CType(parentTable, ObroFen.Data.Specialized.ModelTable))
        AddColumns()
        CreateChildTables()
        ' Relation names follow parent_child, for example "BV_UMSATZ_UMSPRODBER". The child side
        ' is REFPKEY, which the get-or-create row properties fill with the header's PKEY, so rows
        ' they add fall inside these relations. Each call passes True as its last argument.
        CreateRelation("BV_UMSATZ_UMSPRODBER", Columns.Column("PKEY"), Column("UMSPRODBER", "REFPKEY"), True)
        CreateRelation("BV_UMSATZ_UMSBETRAGBER", Columns.Column("PKEY"), Column("UMSBETRAGBER", "REFPKEY"), True)
        CreateRelation("BV_UMSATZ_UMSPROZBER", Columns.Column("PKEY"), Column("UMSPROZBER", "REFPKEY"), True)
        CreateRelation("BV_UMSATZ_UMSEINZELBETRAGBER", Columns.Column("PKEY"), Column("UMSEINZELBETRAGBER", "REFPKEY"), True)
        CreateRelation("BV_UMSATZ_UMSMENGEBER", Columns.Column("PKEY"), Column("UMSMENGEBER", "REFPKEY"), True)
        InitClass()
      End Sub
      ''' <summary>
      ''' Creates an empty instance through the protected constructor and hands it to InitClone;
      ''' that instance on its own has only the three key columns.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New BV_UMSATZTable())
      End Function

      ''' <summary>
      ''' Adds PKEY, REFPKEY and IDX in that order. Both constructors call it first, before anything
      ''' looks up a column by name.
      ''' </summary>
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
      End Sub

      ''' <summary>
      ''' Creates one child table per UMS...BER name, each constructed with Me as parent. The locals
      ''' are not read afterwards; the constructor's CreateRelation calls reach the children by name
      ''' through Column(...). Because this method is Overridable and called from the constructor,
      ''' an override must create children under the same five names, or the relation lookups will
      ''' not find them.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        Dim tbl As New UMSPRODBERTable(Me)
        Dim umsbetragberTable As New UMSBETRAGBERTable(Me)
        Dim umsprozberTable As New UMSPROZBERTable(Me)
        Dim umseinzelbetragberTable As New UMSEINZELBETRAGBERTable(Me)
        Dim umsmengeberTable As New UMSMENGEBERTable(Me)
      End Sub

      ''' <summary>
      ''' Picks the BV_UMSATZView constructor that matches the runtime type of parentRow. Nothing
      ''' gives a view over this table, each of the four known row types gives a view bound to that
      ''' parent through parentRelation, and any other type goes to the base implementation. The
      ''' TypeOf checks run in order, so the first matching branch wins.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
        Dim nv As ObroFen.Data.ModelView
        ' With no parent row, parentRelation is not passed on; the view is built from this table
        ' alone.
        If parentRow Is Nothing Then
          nv = New BV_UMSATZView(Me)
        ElseIf TypeOf parentRow Is EFABView.EFABRowView Then
          nv = New BV_UMSATZView(CType(parentRow, EFABView.EFABRowView), parentRelation)
        ElseIf TypeOf parentRow Is EFABView.EFABTable.EFABRow Then
          nv = New BV_UMSATZView(CType(parentRow, EFABView.EFABTable.EFABRow), parentRelation)
        ElseIf TypeOf parentRow Is BV_UMSATZRowView Then
          nv = New BV_UMSATZView(CType(parentRow, BV_UMSATZRowView), parentRelation)
        ElseIf TypeOf parentRow Is BV_UMSATZTable.BV_UMSATZRow Then
          nv = New BV_UMSATZView(CType(parentRow, BV_UMSATZTable.BV_UMSATZRow), parentRelation)
        Else
          ' Parent row types not listed above are passed to the base class rather than rejected
          ' here.
          nv = MyBase.CreateView(parentRelation, parentRow)
        End If
        Return nv
      End Function

      ''' <summary>
      ''' Seeds the primary-key cell with the row's RowIdentifier, so every row from NewRow already
      ''' carries a key. No code in this table replaces that key, unlike child rows made by the
      ''' get-or-create properties.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function
      ''' <summary>
      ''' Creates a typed row bound to this table and runs InitRow on it before returning it.
      ''' Callers such as the get-or-create properties add the row themselves with AddRow.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New BV_UMSATZRow(Me))
      End Function
      ''' <summary>
      ''' Matches the type that NewRow creates.
      ''' </summary>
      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(BV_UMSATZRow)
        End Get
      End Property
      ''' <summary>
      ''' The header table reports kind 1, while each child table below reports kind 2.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return CType(1, enumTableKind)
        End Get
      End Property

      ''' <summary>
      ''' Typed row over BV_UMSATZTable. Besides the key accessors, it offers for each child table a
      ''' *_Row property that finds or creates the one child row. It also offers a value property
      ''' backed by the child's VALUEDB and a read-only _DESC property backed by the child's VALUE.
      ''' </summary>
      Public Class BV_UMSATZRow
        Inherits ObroFen.Data.ModelRow
        Public Sub New(table As BV_UMSATZTable)
          MyBase.New(table)
        End Sub
        ''' <summary>
        ''' Reads and writes through the table's PKEYColumn, casting _container to BV_UMSATZTable on
        ''' each access. The get-or-create properties use this value as the child's REFPKEY.
        ''' Changing it after children exist makes the next *_Row access find no child under the new
        ''' key and create a fresh one, while rows under the old key stay in their tables.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return [Get](CType(_container, BV_UMSATZTable).PKEYColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, BV_UMSATZTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY As String
          Get
            Return [Get](CType(_container, BV_UMSATZTable).REFPKEYColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, BV_UMSATZTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX As Integer
          Get
            Return [Get](CType(_container, BV_UMSATZTable).IDXColumn)
          End Get
          Set(value As Integer)
            [Set](CType(_container, BV_UMSATZTable).IDXColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Get-or-create accessor for the UMSPRODBER child row. It takes the child table from
        ''' GetSafeChildTableProperties and asks that table's REFPKEY index for rows whose REFPKEY
        ''' equals this row's PKEY, returning the first. With no match it builds, keys, links and
        ''' adds a new child row, so merely reading this property, UMSPROD or UMSPROD_DESC can add a
        ''' row.
        ''' </summary>
        Public ReadOnly Property UMSPRODBER_Row As UMSPRODBERTable.UMSPRODBERRow
          Get
            Dim tbl As UMSPRODBERTable = CType(GetSafeChildTableProperties("UMSPRODBER"), UMSPRODBERTable)
            Dim lst As ModelRowCollection
            ' The lookup uses the index on REFPKEY. The next call finds the row added below only
            ' if that index includes rows added through AddRow; otherwise every access would
            ' create another child.
            lst = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY)
            ' When several children share this PKEY, only lst(0) is returned; the others are never
            ' read or written through these properties.
            If lst.Count <> 0 Then
              Return CType(lst(0), UMSPRODBERTable.UMSPRODBERRow)
            Else
              Dim row As UMSPRODBERTable.UMSPRODBERRow = CType(tbl.NewRow(), UMSPRODBERTable.UMSPRODBERRow)
              ' ToString("N") formats the GUID as 32 hexadecimal digits with no hyphens or braces.
              ' This replaces the RowIdentifier key that InitRow gave the child row, so rows
              ' created here keep a GUID key.
              row.PKEY = System.Guid.NewGuid.ToString("N")
              ' Setting REFPKEY to the header's PKEY places the new row under the
              ' BV_UMSATZ_UMSPRODBER relation and lets the index lookup above find it next time.
              row.REFPKEY = PKEY
              ' The row is added only after both keys are set, so it enters the child table
              ' already linked to this header.
              tbl.AddRow(row)
              Return row
            End If
          End Get
        End Property
        ''' <summary>
        ''' Value held in the child's VALUEDB. The setter writes only when Compare.[String] does not
        ''' return True for the old and new values, and then it stores the same string in both
        ''' VALUEDB and VALUE. Example: with VALUEDB "10" and VALUE "ten", setting "12" leaves both
        ''' as "12"; setting "10" writes nothing and keeps VALUE "ten".
        ''' </summary>
        Public Property UMSPROD As String
          Get
            Return UMSPRODBER_Row.VALUEDB
          End Get
          Set(value As String)
            Dim row As UMSPRODBERTable.UMSPRODBERRow = UMSPRODBER_Row
            If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(row.VALUEDB, value) Then
              row.VALUEDB = value
              row.VALUE = value
            End If
            row = Nothing
          End Set
        End Property
        ''' <summary>
        ''' Reads VALUE, which differs from UMSPROD whenever VALUE was written on its own. Like
        ''' UMSPROD, it creates the child row when none exists.
        ''' </summary>
        Public ReadOnly Property UMSPROD_DESC As String
          Get
            Return UMSPRODBER_Row.VALUE
          End Get
        End Property
        ''' <summary>
        ''' Same find-or-create sequence for UMSBETRAGBER. A header whose PKEY is "H1" and that has
        ''' no UMSBETRAGBER row gets one on first access, with REFPKEY "H1" and a new GUID key;
        ''' every later access returns that same row.
        ''' </summary>
        Public ReadOnly Property UMSBETRAGBER_Row As UMSBETRAGBERTable.UMSBETRAGBERRow
          Get
            Dim tbl As UMSBETRAGBERTable = CType(GetSafeChildTableProperties("UMSBETRAGBER"), UMSBETRAGBERTable)
            Dim lst As ModelRowCollection
            lst = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY)
            If lst.Count <> 0 Then
              Return CType(lst(0), UMSBETRAGBERTable.UMSBETRAGBERRow)
            Else
              Dim row As UMSBETRAGBERTable.UMSBETRAGBERRow = CType(tbl.NewRow(), UMSBETRAGBERTable.UMSBETRAGBERRow)
              row.PKEY = System.Guid.NewGuid.ToString("N")
              row.REFPKEY = PKEY
              tbl.AddRow(row)
              Return row
            End If
          End Get
        End Property
        ''' <summary>
        ''' The getter also goes through UMSBETRAGBER_Row, so reading the value for a header without
        ''' a child row adds an empty child row as a side effect.
        ''' </summary>
        Public Property UMSBETRAG As String
          Get
            Return UMSBETRAGBER_Row.VALUEDB
          End Get
          Set(value As String)
            ' The child row is fetched once and reused for the comparison and both writes, so each
            ' set does a single index lookup.
            Dim row As UMSBETRAGBERTable.UMSBETRAGBERRow = UMSBETRAGBER_Row
            If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(row.VALUEDB, value) Then
              row.VALUEDB = value
              row.VALUE = value
            End If
            row = Nothing
          End Set
        End Property
        ''' <summary>
        ''' Shows VALUE. After a set through UMSBETRAG it equals VALUEDB until something writes
        ''' VALUE alone.
        ''' </summary>
        Public ReadOnly Property UMSBETRAG_DESC As String
          Get
            Return UMSBETRAGBER_Row.VALUE
          End Get
        End Property
        ''' <summary>
        ''' Finds the UMSPROZBER child table by name through GetSafeChildTableProperties. The string
        ''' must match the name UMSPROZBERTable passes to its base constructor, and the cast
        ''' requires that exact table type.
        ''' </summary>
        Public ReadOnly Property UMSPROZBER_Row As UMSPROZBERTable.UMSPROZBERRow
          Get
            Dim tbl As UMSPROZBERTable = CType(GetSafeChildTableProperties("UMSPROZBER"), UMSPROZBERTable)
            Dim lst As ModelRowCollection
            lst = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY)
            If lst.Count <> 0 Then
              Return CType(lst(0), UMSPROZBERTable.UMSPROZBERRow)
            Else
              Dim row As UMSPROZBERTable.UMSPROZBERRow = CType(tbl.NewRow(), UMSPROZBERTable.UMSPROZBERRow)
              row.PKEY = System.Guid.NewGuid.ToString("N")
              row.REFPKEY = PKEY
              tbl.AddRow(row)
              Return row
            End If
          End Get
        End Property
        ''' <summary>
        ''' Stored as a string in VALUEDB; this property does no parsing and no range check, so any
        ''' text is accepted.
        ''' </summary>
        Public Property UMSPROZ As String
          Get
            Return UMSPROZBER_Row.VALUEDB
          End Get
          Set(value As String)
            Dim row As UMSPROZBERTable.UMSPROZBERRow = UMSPROZBER_Row
            ' An equal value skips both writes, so a VALUE edit made elsewhere survives a set that
            ' repeats the current VALUEDB.
            If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(row.VALUEDB, value) Then
              row.VALUEDB = value
              row.VALUE = value
            End If
            row = Nothing
          End Set
        End Property
        ''' <summary>
        ''' Read-only text from the UMSPROZBER child's VALUE column; it creates that child on first
        ''' read, like every accessor in this class.
        ''' </summary>
        Public ReadOnly Property UMSPROZ_DESC As String
          Get
            Return UMSPROZBER_Row.VALUE
          End Get
        End Property
        ''' <summary>
        ''' If two UMSEINZELBETRAGBER rows carry this header's PKEY, only the first one the index
        ''' returns is read or written; the second is left as it is.
        ''' </summary>
        Public ReadOnly Property UMSEINZELBETRAGBER_Row As UMSEINZELBETRAGBERTable.UMSEINZELBETRAGBERRow
          Get
            Dim tbl As UMSEINZELBETRAGBERTable = CType(GetSafeChildTableProperties("UMSEINZELBETRAGBER"), UMSEINZELBETRAGBERTable)
            Dim lst As ModelRowCollection
            lst = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY)
            If lst.Count <> 0 Then
              Return CType(lst(0), UMSEINZELBETRAGBERTable.UMSEINZELBETRAGBERRow)
            Else
              Dim row As UMSEINZELBETRAGBERTable.UMSEINZELBETRAGBERRow = CType(tbl.NewRow(), UMSEINZELBETRAGBERTable.UMSEINZELBETRAGBERRow)
              row.PKEY = System.Guid.NewGuid.ToString("N")
              row.REFPKEY = PKEY
              tbl.AddRow(row)
              Return row
            End If
          End Get
        End Property
        ''' <summary>
        ''' The setter obtains the child row first, so even a set that changes nothing creates the
        ''' child row when it is missing.
        ''' </summary>
        Public Property UMSEINZELBETRAG As String
          Get
            Return UMSEINZELBETRAGBER_Row.VALUEDB
          End Get
          Set(value As String)
            Dim row As UMSEINZELBETRAGBERTable.UMSEINZELBETRAGBERRow = UMSEINZELBETRAGBER_Row
            If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(row.VALUEDB, value) Then
              row.VALUEDB = value
              row.VALUE = value
            End If
            row = Nothing
          End Set
        End Property
        ''' <summary>
        ''' Returns the UMSEINZELBETRAGBER child's VALUE, which holds the same string as
        ''' UMSEINZELBETRAG right after a changing set.
        ''' </summary>
        Public ReadOnly Property UMSEINZELBETRAG_DESC As String
          Get
            Return UMSEINZELBETRAGBER_Row.VALUE
          End Get
        End Property
        ''' <summary>
        ''' Last of the five get-or-create accessors. A sixth child would need its own table class,
        ''' an entry in CreateChildTables, a CreateRelation call, view columns in CreateColumns and
        ''' accessors here, all under the same name.
        ''' </summary>
        Public ReadOnly Property UMSMENGEBER_Row As UMSMENGEBERTable.UMSMENGEBERRow
          Get
            Dim tbl As UMSMENGEBERTable = CType(GetSafeChildTableProperties("UMSMENGEBER"), UMSMENGEBERTable)
            Dim lst As ModelRowCollection
            lst = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(PKEY)
            If lst.Count <> 0 Then
              Return CType(lst(0), UMSMENGEBERTable.UMSMENGEBERRow)
            Else
              Dim row As UMSMENGEBERTable.UMSMENGEBERRow = CType(tbl.NewRow(), UMSMENGEBERTable.UMSMENGEBERRow)
              row.PKEY = System.Guid.NewGuid.ToString("N")
              row.REFPKEY = PKEY
              tbl.AddRow(row)
              Return row
            End If
          End Get
        End Property
        ''' <summary>
        ''' Trace with no UMSMENGEBER row: setting "5" first creates the row, leaving VALUEDB and
        ''' VALUE as NewRow left them. If Compare.[String] does not report that value equal to "5",
        ''' the setter then stores "5" in both columns.
        ''' </summary>
        Public Property UMSMENGE As String
          Get
            Return UMSMENGEBER_Row.VALUEDB
          End Get
          Set(value As String)
            Dim row As UMSMENGEBERTable.UMSMENGEBERRow = UMSMENGEBER_Row
            If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(row.VALUEDB, value) Then
              row.VALUEDB = value
              row.VALUE = value
            End If
            row = Nothing
          End Set
        End Property
        ''' <summary>
        ''' VALUE of the UMSMENGEBER child, shown alongside UMSMENGE; the two differ only when VALUE
        ''' is written without going through UMSMENGE.
        ''' </summary>
        Public ReadOnly Property UMSMENGE_DESC As String
          Get
            Return UMSMENGEBER_Row.VALUE
          End Get
        End Property
      End Class
    End Class

    ''' <summary>
    ''' Child table of BV_UMSATZ holding one value in two forms (VALUE and VALUEDB) plus VALUEFIC,
    ''' VALUEQMODE and VALUEINFOCONDPARAM, all strings, and the PKEY, REFPKEY and IDX keys. It
    ''' creates no child tables and no relations of its own.
    ''' </summary>
    Public Class UMSPRODBERTable
      Inherits ObroFen.Data.Specialized.ModelTable
      ''' <summary>
      ''' PKEY is the primary key. REFPKEY holds the owning header's PKEY, and BV_UMSATZRow looks
      ''' child rows up through an index on this column.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
      Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX")
      Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")

      ''' <summary>
      ''' Parameterless constructor used by Clone; it registers the columns but passes no parent
      ''' table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("UMSPRODBER")
        AddColumns()
        InitClass()
      End Sub
      ''' <summary>
      ''' Called from BV_UMSATZTable.CreateChildTables. "UMSPRODBER" is also the string that
      ''' CreateColumns and GetSafeChildTableProperties ask for, so all three must change together.
      ''' </summary>
      Public Sub New(parentTable As BV_UMSATZTable)
        MyBase.New("UMSPRODBER", CType(parentTable, ObroFen.Data.Specialized.ModelTable))
        AddColumns()
        InitClass()
      End Sub
      ''' <summary>
      ''' Builds the empty copy target from the parentless constructor and lets InitClone fill it.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New UMSPRODBERTable())
      End Function

      ''' <summary>
      ''' Adds the eight columns in declaration order; both constructors run this before InitClass.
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
      ''' Gives each new child row its RowIdentifier as primary key. When BV_UMSATZRow creates a
      ''' child row, it overwrites this key with a GUID right afterwards, so those rows keep the
      ''' GUID instead.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function
      ''' <summary>
      ''' Creates a typed UMSPRODBERRow and keys it through InitRow; UMSPRODBER_Row casts the result
      ''' back to UMSPRODBERRow, which this return type guarantees.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New UMSPRODBERRow(Me))
      End Function
      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(UMSPRODBERRow)
        End Get
      End Property
      ''' <summary>
      ''' Reports kind 2, like every child table here, as opposed to kind 1 for the header.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return CType(2, enumTableKind)
        End Get
      End Property

      ''' <summary>
      ''' Typed accessors over the eight child columns. Each one casts _container to
      ''' UMSPRODBERTable, so the row must belong to a table of that type.
      ''' </summary>
      Public Class UMSPRODBERRow
        Inherits ObroFen.Data.ModelRow
        Public Sub New(table As UMSPRODBERTable)
          MyBase.New(table)
        End Sub
        Public Property PKEY As String
          Get
            Return [Get](CType(_container, UMSPRODBERTable).PKEYColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, UMSPRODBERTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY As String
          Get
            Return [Get](CType(_container, UMSPRODBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, UMSPRODBERTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX As Integer
          Get
            Return [Get](CType(_container, UMSPRODBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            [Set](CType(_container, UMSPRODBERTable).IDXColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' VALUE appears as UMSPROD_DESC on the header row and is labelled UMSPRODBER_DESC in the
        ''' row view.
        ''' </summary>
        Public Property VALUE As String
          Get
            Return [Get](CType(_container, UMSPRODBERTable).VALUEColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, UMSPRODBERTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC As String
          Get
            Return [Get](CType(_container, UMSPRODBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, UMSPRODBERTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE As String
          Get
            Return [Get](CType(_container, UMSPRODBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, UMSPRODBERTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](CType(_container, UMSPRODBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, UMSPRODBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' VALUEDB is what UMSPROD reads and compares against; writes through UMSPROD also copy
        ''' into VALUE.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return [Get](CType(_container, UMSPRODBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, UMSPRODBERTable).VALUEDBColumn, value)
          End Set
        End Property
      End Class
    End Class

    ''' <summary>
    ''' Child table for UMSBETRAGBER, with the same eight columns, keys and construction steps as
    ''' UMSPRODBERTable.
    ''' </summary>
    Public Class UMSBETRAGBERTable
      Inherits ObroFen.Data.Specialized.ModelTable
      Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
      Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX")
      Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")

      Protected Sub New()
        MyBase.New("UMSBETRAGBER")
        AddColumns()
        InitClass()
      End Sub
      ''' <summary>
      ''' Constructed under the header by CreateChildTables; the name "UMSBETRAGBER" must match the
      ''' lookups in CreateColumns and UMSBETRAGBER_Row.
      ''' </summary>
      Public Sub New(parentTable As BV_UMSATZTable)
        MyBase.New("UMSBETRAGBER", CType(parentTable, ObroFen.Data.Specialized.ModelTable))
        AddColumns()
        InitClass()
      End Sub
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New UMSBETRAGBERTable())
      End Function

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
      ''' Same RowIdentifier seeding as the other tables; UMSBETRAGBER_Row replaces the key with a
      ''' GUID on rows it creates.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New UMSBETRAGBERRow(Me))
      End Function
      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(UMSBETRAGBERRow)
        End Get
      End Property
      ''' <summary>
      ''' Child kind, reported as 2.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return CType(2, enumTableKind)
        End Get
      End Property

      ''' <summary>
      ''' Typed row for UMSBETRAGBER; its accessors cast _container to UMSBETRAGBERTable.
      ''' </summary>
      Public Class UMSBETRAGBERRow
        Inherits ObroFen.Data.ModelRow
        Public Sub New(table As UMSBETRAGBERTable)
          MyBase.New(table)
        End Sub
        Public Property PKEY As String
          Get
            Return [Get](CType(_container, UMSBETRAGBERTable).PKEYColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, UMSBETRAGBERTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY As String
          Get
            Return [Get](CType(_container, UMSBETRAGBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, UMSBETRAGBERTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX As Integer
          Get
            Return [Get](CType(_container, UMSBETRAGBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            [Set](CType(_container, UMSBETRAGBERTable).IDXColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Read by the header as UMSBETRAG_DESC and written together with VALUEDB whenever
        ''' UMSBETRAG changes.
        ''' </summary>
        Public Property VALUE As String
          Get
            Return [Get](CType(_container, UMSBETRAGBERTable).VALUEColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, UMSBETRAGBERTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC As String
          Get
            Return [Get](CType(_container, UMSBETRAGBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, UMSBETRAGBERTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE As String
          Get
            Return [Get](CType(_container, UMSBETRAGBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, UMSBETRAGBERTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](CType(_container, UMSBETRAGBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, UMSBETRAGBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Backing column of UMSBETRAG, and the value that the comparison in its setter checks
        ''' against.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return [Get](CType(_container, UMSBETRAGBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, UMSBETRAGBERTable).VALUEDBColumn, value)
          End Set
        End Property
      End Class
    End Class

    ''' <summary>
    ''' Child table for UMSPROZBER, identical in layout to the other four child tables.
    ''' </summary>
    Public Class UMSPROZBERTable
      Inherits ObroFen.Data.Specialized.ModelTable
      Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
      Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX")
      Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")

      Protected Sub New()
        MyBase.New("UMSPROZBER")
        AddColumns()
        InitClass()
      End Sub
      ''' <summary>
      ''' Takes the header table as parent; "UMSPROZBER" must match the name used by CreateColumns
      ''' and UMSPROZBER_Row.
      ''' </summary>
      Public Sub New(parentTable As BV_UMSATZTable)
        MyBase.New("UMSPROZBER", CType(parentTable, ObroFen.Data.Specialized.ModelTable))
        AddColumns()
        InitClass()
      End Sub
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New UMSPROZBERTable())
      End Function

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


      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New UMSPROZBERRow(Me))
      End Function
      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(UMSPROZBERRow)
        End Get
      End Property
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return CType(2, enumTableKind)
        End Get
      End Property

      ''' <summary>
      ''' Typed row for UMSPROZBER; every accessor goes through the column fields of
      ''' UMSPROZBERTable.
      ''' </summary>
      Public Class UMSPROZBERRow
        Inherits ObroFen.Data.ModelRow
        Public Sub New(table As UMSPROZBERTable)
          MyBase.New(table)
        End Sub
        Public Property PKEY As String
          Get
            Return [Get](CType(_container, UMSPROZBERTable).PKEYColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, UMSPROZBERTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY As String
          Get
            Return [Get](CType(_container, UMSPROZBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, UMSPROZBERTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX As Integer
          Get
            Return [Get](CType(_container, UMSPROZBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            [Set](CType(_container, UMSPROZBERTable).IDXColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Surfaced as UMSPROZ_DESC and labelled UMSPROZBER_DESC in the row view.
        ''' </summary>
        Public Property VALUE As String
          Get
            Return [Get](CType(_container, UMSPROZBERTable).VALUEColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, UMSPROZBERTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC As String
          Get
            Return [Get](CType(_container, UMSPROZBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, UMSPROZBERTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE As String
          Get
            Return [Get](CType(_container, UMSPROZBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, UMSPROZBERTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](CType(_container, UMSPROZBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, UMSPROZBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Backing column of UMSPROZ; a changing set through UMSPROZ writes here and into VALUE.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return [Get](CType(_container, UMSPROZBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, UMSPROZBERTable).VALUEDBColumn, value)
          End Set
        End Property
      End Class
    End Class

    ''' <summary>
    ''' Child table for UMSEINZELBETRAGBER with the shared eight-column layout.
    ''' </summary>
    Public Class UMSEINZELBETRAGBERTable
      Inherits ObroFen.Data.Specialized.ModelTable
      Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
      Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX")
      Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")

      Protected Sub New()
        MyBase.New("UMSEINZELBETRAGBER")
        AddColumns()
        InitClass()
      End Sub
      ''' <summary>
      ''' Built by CreateChildTables under the header; the name here is the key the header's
      ''' relation "BV_UMSATZ_UMSEINZELBETRAGBER" uses through Column(...).
      ''' </summary>
      Public Sub New(parentTable As BV_UMSATZTable)
        MyBase.New("UMSEINZELBETRAGBER", CType(parentTable, ObroFen.Data.Specialized.ModelTable))
        AddColumns()
        InitClass()
      End Sub
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New UMSEINZELBETRAGBERTable())
      End Function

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


      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New UMSEINZELBETRAGBERRow(Me))
      End Function
      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(UMSEINZELBETRAGBERRow)
        End Get
      End Property
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return CType(2, enumTableKind)
        End Get
      End Property

      ''' <summary>
      ''' Typed row for UMSEINZELBETRAGBER, bound to UMSEINZELBETRAGBERTable through _container.
      ''' </summary>
      Public Class UMSEINZELBETRAGBERRow
        Inherits ObroFen.Data.ModelRow
        Public Sub New(table As UMSEINZELBETRAGBERTable)
          MyBase.New(table)
        End Sub
        Public Property PKEY As String
          Get
            Return [Get](CType(_container, UMSEINZELBETRAGBERTable).PKEYColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, UMSEINZELBETRAGBERTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY As String
          Get
            Return [Get](CType(_container, UMSEINZELBETRAGBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, UMSEINZELBETRAGBERTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX As Integer
          Get
            Return [Get](CType(_container, UMSEINZELBETRAGBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            [Set](CType(_container, UMSEINZELBETRAGBERTable).IDXColumn, value)
          End Set
        End Property
        Public Property VALUE As String
          Get
            Return [Get](CType(_container, UMSEINZELBETRAGBERTable).VALUEColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, UMSEINZELBETRAGBERTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC As String
          Get
            Return [Get](CType(_container, UMSEINZELBETRAGBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, UMSEINZELBETRAGBERTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE As String
          Get
            Return [Get](CType(_container, UMSEINZELBETRAGBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, UMSEINZELBETRAGBERTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](CType(_container, UMSEINZELBETRAGBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, UMSEINZELBETRAGBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Backing column of UMSEINZELBETRAG; the row view shows it under the bare label
        ''' "UMSEINZELBETRAGBER".
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return [Get](CType(_container, UMSEINZELBETRAGBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, UMSEINZELBETRAGBERTable).VALUEDBColumn, value)
          End Set
        End Property
      End Class
    End Class

    ''' <summary>
    ''' Child table for UMSMENGEBER, the last of the five and built the same way as the others.
    ''' </summary>
    Public Class UMSMENGEBERTable
      Inherits ObroFen.Data.Specialized.ModelTable
      Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
      Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX")
      Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")

      Protected Sub New()
        MyBase.New("UMSMENGEBER")
        AddColumns()
        InitClass()
      End Sub
      ''' <summary>
      ''' Constructed by CreateChildTables after the other four children; the name "UMSMENGEBER"
      ''' links it to the header's relation and view columns.
      ''' </summary>
      Public Sub New(parentTable As BV_UMSATZTable)
        MyBase.New("UMSMENGEBER", CType(parentTable, ObroFen.Data.Specialized.ModelTable))
        AddColumns()
        InitClass()
      End Sub
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New UMSMENGEBERTable())
      End Function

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


      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New UMSMENGEBERRow(Me))
      End Function
      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(UMSMENGEBERRow)
        End Get
      End Property
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return CType(2, enumTableKind)
        End Get
      End Property

      ''' <summary>
      ''' Typed row for UMSMENGEBER; its accessors cast _container to UMSMENGEBERTable.
      ''' </summary>
      Public Class UMSMENGEBERRow
        Inherits ObroFen.Data.ModelRow
        Public Sub New(table As UMSMENGEBERTable)
          MyBase.New(table)
        End Sub
        Public Property PKEY As String
          Get
            Return [Get](CType(_container, UMSMENGEBERTable).PKEYColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, UMSMENGEBERTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY As String
          Get
            Return [Get](CType(_container, UMSMENGEBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, UMSMENGEBERTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX As Integer
          Get
            Return [Get](CType(_container, UMSMENGEBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            [Set](CType(_container, UMSMENGEBERTable).IDXColumn, value)
          End Set
        End Property
        Public Property VALUE As String
          Get
            Return [Get](CType(_container, UMSMENGEBERTable).VALUEColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, UMSMENGEBERTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC As String
          Get
            Return [Get](CType(_container, UMSMENGEBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, UMSMENGEBERTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE As String
          Get
            Return [Get](CType(_container, UMSMENGEBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, UMSMENGEBERTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](CType(_container, UMSMENGEBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, UMSMENGEBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Backing column of UMSMENGE, and the column CreateColumns wraps as "UMSMENGEBER_VALUEDB".
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return [Get](CType(_container, UMSMENGEBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            [Set](CType(_container, UMSMENGEBERTable).VALUEDBColumn, value)
          End Set
        End Property
      End Class
    End Class
#End Region


#Region "Row-Definition"
    Partial Public Class BV_UMSATZRowView
      Inherits ModelRowView
      ''' <summary>
      ''' Row-view properties, one per view column of BV_UMSATZView. DisplayName relabels two of
      ''' each child's five columns: VALUE is shown as child_DESC and VALUEDB as the bare child
      ''' name, while VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM keep their own names. The labels
      ''' match BV_UMSATZRow, where the bare-named value is VALUEDB and the _DESC value is VALUE.
      ''' </summary>
      <DisplayName("UMSPRODBER_DESC")>
      Public Property UMSPRODBER_VALUE As String
        Get
          ' The view column is a ModelColumn(Of String, String) but is cast to ModelColumn(Of
          ' String) for the inherited [Get]. _container must be a BV_UMSATZView, or the inner
          ' CType throws.
          Return [Get](CType(CType(_container, BV_UMSATZView).UMSPRODBER_VALUEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          ' Writes only this one view column; unlike BV_UMSATZRow.UMSPROD, it does no compare and
          ' no copy into VALUEDB.
          [Set](CType(CType(_container, BV_UMSATZView).UMSPRODBER_VALUEColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      <DisplayName("UMSPRODBER_VALUEFIC")>
      Public Property UMSPRODBER_VALUEFIC As String
        Get
          Return [Get](CType(CType(_container, BV_UMSATZView).UMSPRODBER_VALUEFICColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](CType(CType(_container, BV_UMSATZView).UMSPRODBER_VALUEFICColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      <DisplayName("UMSPRODBER_VALUEQMODE")>
      Public Property UMSPRODBER_VALUEQMODE As String
        Get
          Return [Get](CType(CType(_container, BV_UMSATZView).UMSPRODBER_VALUEQMODEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](CType(CType(_container, BV_UMSATZView).UMSPRODBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      <DisplayName("UMSPRODBER_VALUEINFOCONDPARAM")>
      Public Property UMSPRODBER_VALUEINFOCONDPARAM As String
        Get
          Return [Get](CType(CType(_container, BV_UMSATZView).UMSPRODBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](CType(CType(_container, BV_UMSATZView).UMSPRODBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      ''' <summary>
      ''' Labelled with the bare child name, matching BV_UMSATZRow, where the bare-named property
      ''' UMSPROD is the VALUEDB value.
      ''' </summary>
      <DisplayName("UMSPRODBER")>
      Public Property UMSPRODBER_VALUEDB As String
        Get
          Return [Get](CType(CType(_container, BV_UMSATZView).UMSPRODBER_VALUEDBColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          ' A set here passes only the VALUEDB column; VALUE, shown as UMSPRODBER_DESC, keeps its
          ' old text.
          [Set](CType(CType(_container, BV_UMSATZView).UMSPRODBER_VALUEDBColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      ''' <summary>
      ''' UMSBETRAGBER group: VALUE labelled UMSBETRAGBER_DESC, backed by the view column
      ''' UMSBETRAGBER_VALUE.
      ''' </summary>
      <DisplayName("UMSBETRAGBER_DESC")>
      Public Property UMSBETRAGBER_VALUE As String
        Get
          Return [Get](CType(CType(_container, BV_UMSATZView).UMSBETRAGBER_VALUEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](CType(CType(_container, BV_UMSATZView).UMSBETRAGBER_VALUEColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      <DisplayName("UMSBETRAGBER_VALUEFIC")>
      Public Property UMSBETRAGBER_VALUEFIC As String
        Get
          Return [Get](CType(CType(_container, BV_UMSATZView).UMSBETRAGBER_VALUEFICColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](CType(CType(_container, BV_UMSATZView).UMSBETRAGBER_VALUEFICColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      <DisplayName("UMSBETRAGBER_VALUEQMODE")>
      Public Property UMSBETRAGBER_VALUEQMODE As String
        Get
          Return [Get](CType(CType(_container, BV_UMSATZView).UMSBETRAGBER_VALUEQMODEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](CType(CType(_container, BV_UMSATZView).UMSBETRAGBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      <DisplayName("UMSBETRAGBER_VALUEINFOCONDPARAM")>
      Public Property UMSBETRAGBER_VALUEINFOCONDPARAM As String
        Get
          Return [Get](CType(CType(_container, BV_UMSATZView).UMSBETRAGBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](CType(CType(_container, BV_UMSATZView).UMSBETRAGBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      ''' <summary>
      ''' VALUEDB of UMSBETRAGBER, labelled "UMSBETRAGBER"; a set here leaves UMSBETRAGBER_VALUE
      ''' unchanged.
      ''' </summary>
      <DisplayName("UMSBETRAGBER")>
      Public Property UMSBETRAGBER_VALUEDB As String
        Get
          Return [Get](CType(CType(_container, BV_UMSATZView).UMSBETRAGBER_VALUEDBColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](CType(CType(_container, BV_UMSATZView).UMSBETRAGBER_VALUEDBColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      ''' <summary>
      ''' UMSPROZBER group, using the same cast chain from _container to the view's column property.
      ''' </summary>
      <DisplayName("UMSPROZBER_DESC")>
      Public Property UMSPROZBER_VALUE As String
        Get
          Return [Get](CType(CType(_container, BV_UMSATZView).UMSPROZBER_VALUEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](CType(CType(_container, BV_UMSATZView).UMSPROZBER_VALUEColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      <DisplayName("UMSPROZBER_VALUEFIC")>
      Public Property UMSPROZBER_VALUEFIC As String
        Get
          Return [Get](CType(CType(_container, BV_UMSATZView).UMSPROZBER_VALUEFICColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](CType(CType(_container, BV_UMSATZView).UMSPROZBER_VALUEFICColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      <DisplayName("UMSPROZBER_VALUEQMODE")>
      Public Property UMSPROZBER_VALUEQMODE As String
        Get
          Return [Get](CType(CType(_container, BV_UMSATZView).UMSPROZBER_VALUEQMODEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](CType(CType(_container, BV_UMSATZView).UMSPROZBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      <DisplayName("UMSPROZBER_VALUEINFOCONDPARAM")>
      Public Property UMSPROZBER_VALUEINFOCONDPARAM As String
        Get
          Return [Get](CType(CType(_container, BV_UMSATZView).UMSPROZBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](CType(CType(_container, BV_UMSATZView).UMSPROZBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      ''' <summary>
      ''' VALUEDB of UMSPROZBER, labelled with the bare child name.
      ''' </summary>
      <DisplayName("UMSPROZBER")>
      Public Property UMSPROZBER_VALUEDB As String
        Get
          Return [Get](CType(CType(_container, BV_UMSATZView).UMSPROZBER_VALUEDBColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](CType(CType(_container, BV_UMSATZView).UMSPROZBER_VALUEDBColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      ''' <summary>
      ''' UMSEINZELBETRAGBER group; each accessor depends on CreateColumns having filled its field
      ''' before any read or write.
      ''' </summary>
      <DisplayName("UMSEINZELBETRAGBER_DESC")>
      Public Property UMSEINZELBETRAGBER_VALUE As String
        Get
          Return [Get](CType(CType(_container, BV_UMSATZView).UMSEINZELBETRAGBER_VALUEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](CType(CType(_container, BV_UMSATZView).UMSEINZELBETRAGBER_VALUEColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      <DisplayName("UMSEINZELBETRAGBER_VALUEFIC")>
      Public Property UMSEINZELBETRAGBER_VALUEFIC As String
        Get
          Return [Get](CType(CType(_container, BV_UMSATZView).UMSEINZELBETRAGBER_VALUEFICColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](CType(CType(_container, BV_UMSATZView).UMSEINZELBETRAGBER_VALUEFICColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      <DisplayName("UMSEINZELBETRAGBER_VALUEQMODE")>
      Public Property UMSEINZELBETRAGBER_VALUEQMODE As String
        Get
          Return [Get](CType(CType(_container, BV_UMSATZView).UMSEINZELBETRAGBER_VALUEQMODEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](CType(CType(_container, BV_UMSATZView).UMSEINZELBETRAGBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      <DisplayName("UMSEINZELBETRAGBER_VALUEINFOCONDPARAM")>
      Public Property UMSEINZELBETRAGBER_VALUEINFOCONDPARAM As String
        Get
          Return [Get](CType(CType(_container, BV_UMSATZView).UMSEINZELBETRAGBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](CType(CType(_container, BV_UMSATZView).UMSEINZELBETRAGBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      ''' <summary>
      ''' VALUEDB of UMSEINZELBETRAGBER, labelled "UMSEINZELBETRAGBER".
      ''' </summary>
      <DisplayName("UMSEINZELBETRAGBER")>
      Public Property UMSEINZELBETRAGBER_VALUEDB As String
        Get
          Return [Get](CType(CType(_container, BV_UMSATZView).UMSEINZELBETRAGBER_VALUEDBColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](CType(CType(_container, BV_UMSATZView).UMSEINZELBETRAGBER_VALUEDBColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      ''' <summary>
      ''' UMSMENGEBER group, the last five properties of the row view.
      ''' </summary>
      <DisplayName("UMSMENGEBER_DESC")>
      Public Property UMSMENGEBER_VALUE As String
        Get
          Return [Get](CType(CType(_container, BV_UMSATZView).UMSMENGEBER_VALUEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](CType(CType(_container, BV_UMSATZView).UMSMENGEBER_VALUEColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      <DisplayName("UMSMENGEBER_VALUEFIC")>
      Public Property UMSMENGEBER_VALUEFIC As String
        Get
          Return [Get](CType(CType(_container, BV_UMSATZView).UMSMENGEBER_VALUEFICColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](CType(CType(_container, BV_UMSATZView).UMSMENGEBER_VALUEFICColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      <DisplayName("UMSMENGEBER_VALUEQMODE")>
      Public Property UMSMENGEBER_VALUEQMODE As String
        Get
          Return [Get](CType(CType(_container, BV_UMSATZView).UMSMENGEBER_VALUEQMODEColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](CType(CType(_container, BV_UMSATZView).UMSMENGEBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      <DisplayName("UMSMENGEBER_VALUEINFOCONDPARAM")>
      Public Property UMSMENGEBER_VALUEINFOCONDPARAM As String
        Get
          Return [Get](CType(CType(_container, BV_UMSATZView).UMSMENGEBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](CType(CType(_container, BV_UMSATZView).UMSMENGEBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
        End Set
      End Property
      ''' <summary>
      ''' VALUEDB of UMSMENGEBER under its bare label; the getter and setter both go through
      ''' UMSMENGEBER_VALUEDBColumn.
      ''' </summary>
      <DisplayName("UMSMENGEBER")>
      Public Property UMSMENGEBER_VALUEDB As String
        Get
          Return [Get](CType(CType(_container, BV_UMSATZView).UMSMENGEBER_VALUEDBColumn, ModelColumn(Of String)))
        End Get
        Set(value As String)
          [Set](CType(CType(_container, BV_UMSATZView).UMSMENGEBER_VALUEDBColumn, ModelColumn(Of String)), value)
        End Set
      End Property
    End Class
#End Region

  End Class
End Namespace
