' Builds a flattened, combined view over the COMBOBOXDEF table: each view row carries two columns
' from RECOST03, the 28 value columns of COMBOBOXDEF and five columns from COMBOVARFIELD.
' COMBOBOXDEFTable is the storage side. Its constructors assign the column fields, then call
' AddColumns, and in the child case they also create three child tables and their relations;
' CreateView then picks a COMBOBOXDEFView constructor from the runtime type of the parent row. The
' view's CreateColumns fetches the three tables by name and wraps their columns in prefixed view
' columns. NewRow wraps each stored COMBOBOXDEFRow in a COMBOBOXDEFRowView, whose typed properties
' read and write through those view columns.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces
Imports System.ComponentModel

Namespace BaseTypes.PI.RECO

  ''' <summary>
  ''' View over COMBOBOXDEF that also exposes columns drawn from RECOST03 and COMBOVARFIELD under
  ''' prefixed names. The protected fields below are only filled when the base class calls
  ''' CreateColumns, so the public column properties return Nothing until that has happened.
  ''' </summary>
  Public Class COMBOBOXDEFView
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Column Declarations"

    ''' <summary>
    ''' Each view column is typed ModelColumn(Of T, T) and wraps one source table column; both
    ''' fields in this group point into the RECOST03 table.
    ''' </summary>
    Protected _RECOST03_COMBOBOXVALUEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' The only Date-typed column in the view; all other view columns are strings.
    ''' </summary>
    Protected _RECOST03_COMBODATEColumn As ModelColumn(Of Date, Date)

    ''' <summary>
    ''' One field per COMBOBOXDEF value column. The table's PKEY, REFPKEY and IDX columns have no
    ''' counterpart here, so they are not reachable through this view's columns.
    ''' </summary>
    Protected _COMBOBOXDEF_VALUEColumn As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' VALUE1 to VALUE23 map one-to-one onto the table's VALUE1Column to VALUE23Column. Each of
    ''' those carries a ColFunction tag set in COMBOBOXDEFTable.AddColumns, for example VALUE1 with
    ''' NULLALLOWED and VALUE23 with ONLYONCE.
    ''' </summary>
    Protected _COMBOBOXDEF_VALUE1Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE2Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE3Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE4Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE5Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE6Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE7Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE8Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE9Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE10Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE11Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE12Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE13Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE14Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE15Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE16Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE17Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE18Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE19Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE20Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE21Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE22Column As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUE23Column As ModelColumn(Of String, String)

    ''' <summary>
    ''' These five fields repeat the VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB
    ''' set, but point into the COMBOVARFIELD table, which is reached through
    ''' RECOST03View.COMBOVARFIELDTable.
    ''' </summary>
    Protected _COMBOVARFIELD_VALUEColumn As ModelColumn(Of String, String)
    Protected _COMBOVARFIELD_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _COMBOVARFIELD_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _COMBOVARFIELD_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _COMBOVARFIELD_VALUEDBColumn As ModelColumn(Of String, String)

#End Region 'Column Declarations

#Region "Class Implementation"

#Region "Constructors"

    ''' <summary>
    ''' Root constructor: the view is built directly on the given table, without a parent row or
    ''' relation; CreateView uses it when parentRow is Nothing.
    ''' </summary>
    Public Sub New(ByVal mt As COMBOBOXDEFTable)
      MyBase.New("COMBOBOXDEF", mt) 'create a top level (ROOT) view - ModelTable ROOT - mt - itself
    End Sub

    ''' <summary>
    ''' The four parent-row overloads all pass the same name and forward to the base. They differ
    ''' only in the accepted parent type, so CreateView can dispatch on the parent's runtime type
    ''' without extra casts in the base.
    ''' </summary>
    Public Sub New(ByVal parentRow As RECOST03View.RECOST03RowView, ByVal relation As ModelRelation)
      MyBase.New("COMBOBOXDEF", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Accepts a raw RECOST03 table row instead of its row view.
    ''' </summary>
    Public Sub New(ByVal parentRow As RECOST03View.RECOST03Table.RECOST03Row, ByVal relation As ModelRelation)
      MyBase.New("COMBOBOXDEF", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Lets a COMBOBOXDEF row view act as parent of another COMBOBOXDEF view, a self-nesting the
    ''' view supports.
    ''' </summary>
    Public Sub New(ByVal parentRow As COMBOBOXDEFRowView, ByVal relation As ModelRelation)
      MyBase.New("COMBOBOXDEF", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same self-nesting as above, but starting from a raw COMBOBOXDEFRow.
    ''' </summary>
    Public Sub New(ByVal parentRow As COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As ModelRelation)
      MyBase.New("COMBOBOXDEF", parentRow, relation)
    End Sub

#End Region 'Constructors

    ''' <summary>
    ''' Wraps the columns of three source tables in view columns, and the Columns.Add order fixes
    ''' the view's column order: RECOST03 first, then COMBOBOXDEF, then COMBOVARFIELD. Each
    ''' DirectCast throws InvalidCastException if the table stored under that name is of another
    ''' type.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      ' Gets the tables from the base's _tables by name; the three names must match the names
      ' those tables were registered under.
      Dim mt_RECOST03 As RECOST03View.RECOST03Table = DirectCast(_tables.Value("RECOST03"), RECOST03View.RECOST03Table)
      Dim mt_COMBOBOXDEF As COMBOBOXDEFTable = DirectCast(_tables.Value("COMBOBOXDEF"), COMBOBOXDEFTable)
      Dim mt_COMBOVARFIELD As RECOST03View.COMBOVARFIELDTable = DirectCast(_tables.Value("COMBOVARFIELD"), RECOST03View.COMBOVARFIELDTable)

      ' Each view column name is the source table name, an underscore and the source column name,
      ' for example "RECOST03_COMBOBOXVALUE" wraps RECOST03's COMBOBOXVALUEColumn. The row view
      ' properties rely on these fields being set here.
      _RECOST03_COMBOBOXVALUEColumn = New ModelColumn(Of String, String)("RECOST03_COMBOBOXVALUE", mt_RECOST03.COMBOBOXVALUEColumn)
      Columns.Add(_RECOST03_COMBOBOXVALUEColumn)
      _RECOST03_COMBODATEColumn = New ModelColumn(Of Date, Date)("RECOST03_COMBODATE", mt_RECOST03.COMBODATEColumn)
      Columns.Add(_RECOST03_COMBODATEColumn)

      ' COMBOBOXDEF_VALUE is the first COMBOBOXDEF column in view order, and COMBOBOXDEFRowView
      ' shows it under the display name "COMBOBOXDEF_DESC".
      _COMBOBOXDEF_VALUEColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE", mt_COMBOBOXDEF.VALUEColumn)
      Columns.Add(_COMBOBOXDEF_VALUEColumn)
      _COMBOBOXDEF_VALUEFICColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEFIC", mt_COMBOBOXDEF.VALUEFICColumn)
      Columns.Add(_COMBOBOXDEF_VALUEFICColumn)
      _COMBOBOXDEF_VALUEQMODEColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEQMODE", mt_COMBOBOXDEF.VALUEQMODEColumn)
      Columns.Add(_COMBOBOXDEF_VALUEQMODEColumn)
      _COMBOBOXDEF_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEINFOCONDPARAM", mt_COMBOBOXDEF.VALUEINFOCONDPARAMColumn)
      Columns.Add(_COMBOBOXDEF_VALUEINFOCONDPARAMColumn)
      _COMBOBOXDEF_VALUEDBColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEDB", mt_COMBOBOXDEF.VALUEDBColumn)
      Columns.Add(_COMBOBOXDEF_VALUEDBColumn)
      ' From here on the numbered value columns are added in ascending order, 1 to 23, matching
      ' the order COMBOBOXDEFTable.AddColumns uses for its own columns.
      _COMBOBOXDEF_VALUE1Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE1", mt_COMBOBOXDEF.VALUE1Column)
      Columns.Add(_COMBOBOXDEF_VALUE1Column)
      _COMBOBOXDEF_VALUE2Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE2", mt_COMBOBOXDEF.VALUE2Column)
      Columns.Add(_COMBOBOXDEF_VALUE2Column)
      _COMBOBOXDEF_VALUE3Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE3", mt_COMBOBOXDEF.VALUE3Column)
      Columns.Add(_COMBOBOXDEF_VALUE3Column)
      _COMBOBOXDEF_VALUE4Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE4", mt_COMBOBOXDEF.VALUE4Column)
      Columns.Add(_COMBOBOXDEF_VALUE4Column)
      _COMBOBOXDEF_VALUE5Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE5", mt_COMBOBOXDEF.VALUE5Column)
      Columns.Add(_COMBOBOXDEF_VALUE5Column)
      _COMBOBOXDEF_VALUE6Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE6", mt_COMBOBOXDEF.VALUE6Column)
      Columns.Add(_COMBOBOXDEF_VALUE6Column)
      _COMBOBOXDEF_VALUE7Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE7", mt_COMBOBOXDEF.VALUE7Column)
      Columns.Add(_COMBOBOXDEF_VALUE7Column)
      _COMBOBOXDEF_VALUE8Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE8", mt_COMBOBOXDEF.VALUE8Column)
      Columns.Add(_COMBOBOXDEF_VALUE8Column)
      _COMBOBOXDEF_VALUE9Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE9", mt_COMBOBOXDEF.VALUE9Column)
      Columns.Add(_COMBOBOXDEF_VALUE9Column)
      _COMBOBOXDEF_VALUE10Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE10", mt_COMBOBOXDEF.VALUE10Column)
      Columns.Add(_COMBOBOXDEF_VALUE10Column)
      _COMBOBOXDEF_VALUE11Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE11", mt_COMBOBOXDEF.VALUE11Column)
      Columns.Add(_COMBOBOXDEF_VALUE11Column)
      _COMBOBOXDEF_VALUE12Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE12", mt_COMBOBOXDEF.VALUE12Column)
      Columns.Add(_COMBOBOXDEF_VALUE12Column)
      _COMBOBOXDEF_VALUE13Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE13", mt_COMBOBOXDEF.VALUE13Column)
      Columns.Add(_COMBOBOXDEF_VALUE13Column)
      _COMBOBOXDEF_VALUE14Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE14", mt_COMBOBOXDEF.VALUE14Column)
      Columns.Add(_COMBOBOXDEF_VALUE14Column)
      _COMBOBOXDEF_VALUE15Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE15", mt_COMBOBOXDEF.VALUE15Column)
      Columns.Add(_COMBOBOXDEF_VALUE15Column)
      _COMBOBOXDEF_VALUE16Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE16", mt_COMBOBOXDEF.VALUE16Column)
      Columns.Add(_COMBOBOXDEF_VALUE16Column)
      _COMBOBOXDEF_VALUE17Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE17", mt_COMBOBOXDEF.VALUE17Column)
      Columns.Add(_COMBOBOXDEF_VALUE17Column)
      _COMBOBOXDEF_VALUE18Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE18", mt_COMBOBOXDEF.VALUE18Column)
      Columns.Add(_COMBOBOXDEF_VALUE18Column)
      _COMBOBOXDEF_VALUE19Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE19", mt_COMBOBOXDEF.VALUE19Column)
      Columns.Add(_COMBOBOXDEF_VALUE19Column)
      _COMBOBOXDEF_VALUE20Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE20", mt_COMBOBOXDEF.VALUE20Column)
      Columns.Add(_COMBOBOXDEF_VALUE20Column)
      _COMBOBOXDEF_VALUE21Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE21", mt_COMBOBOXDEF.VALUE21Column)
      Columns.Add(_COMBOBOXDEF_VALUE21Column)
      _COMBOBOXDEF_VALUE22Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE22", mt_COMBOBOXDEF.VALUE22Column)
      Columns.Add(_COMBOBOXDEF_VALUE22Column)
      _COMBOBOXDEF_VALUE23Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE23", mt_COMBOBOXDEF.VALUE23Column)
      Columns.Add(_COMBOBOXDEF_VALUE23Column)

      ' The COMBOVARFIELD columns come last. Their names share the suffixes of the first five
      ' COMBOBOXDEF columns, and the table prefix is what keeps the view column names unique.
      _COMBOVARFIELD_VALUEColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUE", mt_COMBOVARFIELD.VALUEColumn)
      Columns.Add(_COMBOVARFIELD_VALUEColumn)
      _COMBOVARFIELD_VALUEFICColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEFIC", mt_COMBOVARFIELD.VALUEFICColumn)
      Columns.Add(_COMBOVARFIELD_VALUEFICColumn)
      _COMBOVARFIELD_VALUEQMODEColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEQMODE", mt_COMBOVARFIELD.VALUEQMODEColumn)
      Columns.Add(_COMBOVARFIELD_VALUEQMODEColumn)
      _COMBOVARFIELD_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEINFOCONDPARAM", mt_COMBOVARFIELD.VALUEINFOCONDPARAMColumn)
      Columns.Add(_COMBOVARFIELD_VALUEINFOCONDPARAMColumn)
      _COMBOVARFIELD_VALUEDBColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEDB", mt_COMBOVARFIELD.VALUEDBColumn)
      Columns.Add(_COMBOVARFIELD_VALUEDBColumn)
    End Sub

#Region "Columns"

    ''' <summary>
    ''' Read-only accessor for the field assigned in CreateColumns; the row view reads all its
    ''' values through these properties.
    ''' </summary>
    Public ReadOnly Property RECOST03_COMBOBOXVALUEColumn() As ModelColumn(Of String, String)
      Get
        Return _RECOST03_COMBOBOXVALUEColumn
      End Get
    End Property

    ''' <summary>
    ''' Typed Of Date, so COMBOBOXDEFRowView.RECOST03_COMBODATE reads and writes a Date.
    ''' </summary>
    Public ReadOnly Property RECOST03_COMBODATEColumn() As ModelColumn(Of Date, Date)
      Get
        Return _RECOST03_COMBODATEColumn
      End Get
    End Property


    ''' <summary>
    ''' Backs COMBOBOXDEFRowView.COMBOBOXDEF_VALUE.
    ''' </summary>
    Public ReadOnly Property COMBOBOXDEF_VALUEColumn() As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    ''' <summary>
    ''' Backs COMBOBOXDEFRowView.COMBOBOXDEF_VALUEDB, which is shown under the display name
    ''' "COMBOBOXDEF".
    ''' </summary>
    Public ReadOnly Property COMBOBOXDEF_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUEDBColumn
      End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE1Column() As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE1Column
      End Get
    End Property


    Public ReadOnly Property COMBOBOXDEF_VALUE2Column() As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE2Column
      End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE3Column() As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE3Column
      End Get
    End Property


    Public ReadOnly Property COMBOBOXDEF_VALUE4Column() As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE4Column
      End Get
    End Property


    Public ReadOnly Property COMBOBOXDEF_VALUE5Column() As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE5Column
      End Get
    End Property


    Public ReadOnly Property COMBOBOXDEF_VALUE6Column() As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE6Column
      End Get
    End Property


    Public ReadOnly Property COMBOBOXDEF_VALUE7Column() As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE7Column
      End Get
    End Property


    Public ReadOnly Property COMBOBOXDEF_VALUE8Column() As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE8Column
      End Get
    End Property


    Public ReadOnly Property COMBOBOXDEF_VALUE9Column() As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE9Column
      End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE10Column() As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE10Column
      End Get
    End Property


    Public ReadOnly Property COMBOBOXDEF_VALUE11Column() As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE11Column
      End Get
    End Property


    Public ReadOnly Property COMBOBOXDEF_VALUE12Column() As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE12Column
      End Get
    End Property


    Public ReadOnly Property COMBOBOXDEF_VALUE13Column() As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE13Column
      End Get
    End Property


    Public ReadOnly Property COMBOBOXDEF_VALUE14Column() As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE14Column
      End Get
    End Property


    Public ReadOnly Property COMBOBOXDEF_VALUE15Column() As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE15Column
      End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE16Column() As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE16Column
      End Get
    End Property


    Public ReadOnly Property COMBOBOXDEF_VALUE17Column() As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE17Column
      End Get
    End Property


    Public ReadOnly Property COMBOBOXDEF_VALUE18Column() As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE18Column
      End Get
    End Property


    Public ReadOnly Property COMBOBOXDEF_VALUE19Column() As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE19Column
      End Get
    End Property


    Public ReadOnly Property COMBOBOXDEF_VALUE20Column() As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE20Column
      End Get
    End Property


    Public ReadOnly Property COMBOBOXDEF_VALUE21Column() As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE21Column
      End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE22Column() As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE22Column
      End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE23Column() As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE23Column
      End Get
    End Property

    ''' <summary>
    ''' Backs COMBOBOXDEFRowView.COMBOVARFIELD_VALUE, which is shown under the display name
    ''' "COMBOVARFIELD_DESC".
    ''' </summary>
    Public ReadOnly Property COMBOVARFIELD_VALUEColumn() As ModelColumn(Of String, String)
      Get
        Return _COMBOVARFIELD_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property COMBOVARFIELD_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
        Return _COMBOVARFIELD_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property COMBOVARFIELD_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
        Return _COMBOVARFIELD_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property COMBOVARFIELD_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
        Return _COMBOVARFIELD_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property COMBOVARFIELD_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
        Return _COMBOVARFIELD_VALUEDBColumn
      End Get
    End Property

#End Region 'Columns

#Region "Utility Methods"

    ''' <summary>
    ''' Besides the base registration for the given loadable, the view also registers itself with
    ''' the RECOST03 and COMBOVARFIELD tables. Those are the two other sources of its columns, so
    ''' their loaded notifications reach this view too.
    ''' </summary>
    Protected Overrides Sub AddLoadedHandler(ByVal loadable As ILoadable)
      ' The base call comes first so the default handling for the loadable runs before the extra
      ' tables are hooked.
      MyBase.AddLoadedHandler(loadable)
      ' Calls the shared helper on ObroFen.Data.ModelView with this view and the table looked up
      ' by name through Tables.
      ObroFen.Data.ModelView.AddLoadedHandler(Me, Me.Tables.Value("RECOST03"))
      ObroFen.Data.ModelView.AddLoadedHandler(Me, Me.Tables.Value("COMBOVARFIELD"))
    End Sub

#End Region 'Utility Methods

#Region "Row Accessors"

    ''' <summary>
    ''' Wraps a stored row in this view's row type. The inner row must be a
    ''' COMBOBOXDEFTable.COMBOBOXDEFRow, or the DirectCast throws InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New COMBOBOXDEFRowView(Me, DirectCast(innerRow, COMBOBOXDEFTable.COMBOBOXDEFRow))
    End Function

    ''' <summary>
    ''' Reports the row view type that NewRow produces, so the base can tell which type the view's
    ''' rows have.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(COMBOBOXDEFRowView)
      End Get
    End Property

#End Region 'Row Accessors

#Region "Class COMBOBOXDEFTable"

    ''' <summary>
    ''' Storage table for COMBOBOXDEF rows. Each column is a public read-only field, assigned once
    ''' in a constructor and then handed to the base column collection by AddColumns.
    ''' </summary>
    Public Class COMBOBOXDEFTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' The only column flagged IsPKey in this table; InitRow fills the base's PrimaryKeyColumn
      ''' with the row identifier.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      ''' <summary>
      ''' String column holding a key reference. This table exposes it as a column, but it has no
      ''' counterpart in COMBOBOXDEFView.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      ''' <summary>
      ''' The only integer column of the table; like PKEY and REFPKEY it has no view counterpart.
      ''' </summary>
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
      ''' <summary>
      ''' VALUE1 to VALUE23 are plain string columns; what sets each apart is the ColFunction
      ''' extended property assigned to it in AddColumns.
      ''' </summary>
      Public ReadOnly VALUE1Column As ModelColumn(Of String)
      Public ReadOnly VALUE2Column As ModelColumn(Of String)
      Public ReadOnly VALUE3Column As ModelColumn(Of String)
      Public ReadOnly VALUE4Column As ModelColumn(Of String)
      Public ReadOnly VALUE5Column As ModelColumn(Of String)
      Public ReadOnly VALUE6Column As ModelColumn(Of String)
      Public ReadOnly VALUE7Column As ModelColumn(Of String)
      Public ReadOnly VALUE8Column As ModelColumn(Of String)
      Public ReadOnly VALUE9Column As ModelColumn(Of String)
      Public ReadOnly VALUE10Column As ModelColumn(Of String)
      Public ReadOnly VALUE11Column As ModelColumn(Of String)
      Public ReadOnly VALUE12Column As ModelColumn(Of String)
      Public ReadOnly VALUE13Column As ModelColumn(Of String)
      Public ReadOnly VALUE14Column As ModelColumn(Of String)
      Public ReadOnly VALUE15Column As ModelColumn(Of String)
      Public ReadOnly VALUE16Column As ModelColumn(Of String)
      Public ReadOnly VALUE17Column As ModelColumn(Of String)
      Public ReadOnly VALUE18Column As ModelColumn(Of String)
      Public ReadOnly VALUE19Column As ModelColumn(Of String)
      Public ReadOnly VALUE20Column As ModelColumn(Of String)
      Public ReadOnly VALUE21Column As ModelColumn(Of String)
      Public ReadOnly VALUE22Column As ModelColumn(Of String)
      Public ReadOnly VALUE23Column As ModelColumn(Of String)

#Region "Class Implementation"

      ''' <summary>
      ''' Protected constructor without a parent table, used by Clone. Unlike the child constructor
      ''' it creates no child tables and no relations.
      ''' </summary>
      Protected Sub New()
        MyBase.New("COMBOBOXDEF")

        ' Marks PKEY as the primary key column. The child constructor repeats this, so both
        ' construction paths flag the same column.
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX")
        VALUEColumn = New ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
        VALUE1Column = New ModelColumn(Of String)("VALUE1")
        VALUE2Column = New ModelColumn(Of String)("VALUE2")
        VALUE3Column = New ModelColumn(Of String)("VALUE3")
        VALUE4Column = New ModelColumn(Of String)("VALUE4")
        VALUE5Column = New ModelColumn(Of String)("VALUE5")
        VALUE6Column = New ModelColumn(Of String)("VALUE6")
        VALUE7Column = New ModelColumn(Of String)("VALUE7")
        VALUE8Column = New ModelColumn(Of String)("VALUE8")
        VALUE9Column = New ModelColumn(Of String)("VALUE9")
        VALUE10Column = New ModelColumn(Of String)("VALUE10")
        VALUE11Column = New ModelColumn(Of String)("VALUE11")
        VALUE12Column = New ModelColumn(Of String)("VALUE12")
        VALUE13Column = New ModelColumn(Of String)("VALUE13")
        VALUE14Column = New ModelColumn(Of String)("VALUE14")
        VALUE15Column = New ModelColumn(Of String)("VALUE15")
        VALUE16Column = New ModelColumn(Of String)("VALUE16")
        VALUE17Column = New ModelColumn(Of String)("VALUE17")
        VALUE18Column = New ModelColumn(Of String)("VALUE18")
        VALUE19Column = New ModelColumn(Of String)("VALUE19")
        VALUE20Column = New ModelColumn(Of String)("VALUE20")
        VALUE21Column = New ModelColumn(Of String)("VALUE21")
        VALUE22Column = New ModelColumn(Of String)("VALUE22")
        VALUE23Column = New ModelColumn(Of String)("VALUE23")


        ' Must come after every field assignment above, because AddColumns adds the fields
        ' themselves; run earlier, it would add Nothing for the fields not yet assigned.
        AddColumns() 'ModelTable creates columns from fields

        ' Called last, once all columns exist, in this constructor and in the child one.
        InitClass()
      End Sub

#End Region 'Class Implementation 

#Region "Child Implementation"

      ''' <summary>
      ''' Builds the table as a child of a RECOST03 table. It repeats the column setup of the
      ''' protected constructor, then adds three child tables with a relation to each.
      ''' </summary>
      Public Sub New(ByVal parentTable As RECOST03View.RECOST03Table)
        MyBase.New("COMBOBOXDEF", parentTable)

        ' The column setup here must stay identical to the protected constructor, because Clone
        ' builds its copy with that constructor.
        PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        IDXColumn = New ModelColumn(Of Integer)("IDX")
        VALUEColumn = New ModelColumn(Of String)("VALUE")
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
        VALUE1Column = New ModelColumn(Of String)("VALUE1")
        VALUE2Column = New ModelColumn(Of String)("VALUE2")
        VALUE3Column = New ModelColumn(Of String)("VALUE3")
        VALUE4Column = New ModelColumn(Of String)("VALUE4")
        VALUE5Column = New ModelColumn(Of String)("VALUE5")
        VALUE6Column = New ModelColumn(Of String)("VALUE6")
        VALUE7Column = New ModelColumn(Of String)("VALUE7")
        VALUE8Column = New ModelColumn(Of String)("VALUE8")
        VALUE9Column = New ModelColumn(Of String)("VALUE9")
        VALUE10Column = New ModelColumn(Of String)("VALUE10")
        VALUE11Column = New ModelColumn(Of String)("VALUE11")
        VALUE12Column = New ModelColumn(Of String)("VALUE12")
        VALUE13Column = New ModelColumn(Of String)("VALUE13")
        VALUE14Column = New ModelColumn(Of String)("VALUE14")
        VALUE15Column = New ModelColumn(Of String)("VALUE15")
        VALUE16Column = New ModelColumn(Of String)("VALUE16")
        VALUE17Column = New ModelColumn(Of String)("VALUE17")
        VALUE18Column = New ModelColumn(Of String)("VALUE18")
        VALUE19Column = New ModelColumn(Of String)("VALUE19")
        VALUE20Column = New ModelColumn(Of String)("VALUE20")
        VALUE21Column = New ModelColumn(Of String)("VALUE21")
        VALUE22Column = New ModelColumn(Of String)("VALUE22")
        VALUE23Column = New ModelColumn(Of String)("VALUE23")


        ' Must run before the relations are created, since it adds the ¤RowIdentifier column that
        ' the relations below look up.
        AddColumns() 'ModelTable creates columns from fields

        ' The child tables must exist before CreateRelation is called, because each relation
        ' resolves its child column by table name through Me.Column.
        CreateChildTables() 'COMBOBOXDEF_VALUEST00,COMBOBOXDEF_VALUEST01,COMBOBOXDEF_VALUEST02

        ' Each relation links this table's ¤RowIdentifier column to the ¤ParentRowIdentifier
        ' column of one child table, and stores a Key extended property on the relation. The first
        ' relation gets the empty string as its Key and the other two each get a fixed literal
        ' value.
        CreateRelation("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", Columns.Column("¤RowIdentifier"), Me.Column("COMBOBOXDEF_VALUEST00", "¤ParentRowIdentifier"), True).ExtendedProperties("Key") = ""
        CreateRelation("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", Columns.Column("¤RowIdentifier"), Me.Column("COMBOBOXDEF_VALUEST01", "¤ParentRowIdentifier"), True).ExtendedProperties("Key") = "2290ae00d97a47ab9aff52b7e2fdee8d"
        CreateRelation("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", Columns.Column("¤RowIdentifier"), Me.Column("COMBOBOXDEF_VALUEST02", "¤ParentRowIdentifier"), True).ExtendedProperties("Key") = "c27286a9c05549628451c778c3007c69"

        ' Called after the relations, so it sees the complete set of columns, child tables and
        ' relations.
        InitClass()
      End Sub

#End Region 'Child Implementation 

#Region "Class Methods"

      ''' <summary>
      ''' The copy is built with the protected constructor, so the new instance starts without child
      ''' tables or relations of its own; InitClone, from the base, receives that new instance and
      ''' produces the result.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return Me.InitClone(New COMBOBOXDEFTable) '<- 'Cloning class
      End Function

      ''' <summary>
      ''' Adds the columns in a fixed order: PKEY, REFPKEY, IDX, the five named VALUE columns,
      ''' VALUE1 to VALUE23, and finally ¤RowIdentifier. Each numbered column gets its ColFunction
      ''' tag right after it is added.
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
        Columns.Add(VALUE1Column)
        ' ColFunction tags are plain strings on the column's extended properties; these tag
        ' strings are not read anywhere else in this code.
        VALUE1Column.ExtendedProperties("ColFunction") = "NULLALLOWED"
        Columns.Add(VALUE2Column)
        VALUE2Column.ExtendedProperties("ColFunction") = "INSTEADOFNULL"
        Columns.Add(VALUE3Column)
        VALUE3Column.ExtendedProperties("ColFunction") = "GALBETO"
        Columns.Add(VALUE4Column)
        VALUE4Column.ExtendedProperties("ColFunction") = "SQMODE"
        Columns.Add(VALUE5Column)
        VALUE5Column.ExtendedProperties("ColFunction") = "LKEY"
        Columns.Add(VALUE6Column)
        VALUE6Column.ExtendedProperties("ColFunction") = "VFCNTX"
        Columns.Add(VALUE7Column)
        VALUE7Column.ExtendedProperties("ColFunction") = "VFMODE"
        Columns.Add(VALUE8Column)
        VALUE8Column.ExtendedProperties("ColFunction") = "WITHDATE"
        Columns.Add(VALUE9Column)
        VALUE9Column.ExtendedProperties("ColFunction") = "WITHREFERENCE"
        Columns.Add(VALUE10Column)
        VALUE10Column.ExtendedProperties("ColFunction") = "PROTECT"
        Columns.Add(VALUE11Column)
        VALUE11Column.ExtendedProperties("ColFunction") = "ATRTYPE"
        Columns.Add(VALUE12Column)
        VALUE12Column.ExtendedProperties("ColFunction") = "UNITID"
        Columns.Add(VALUE13Column)
        VALUE13Column.ExtendedProperties("ColFunction") = "UNITDECIMAL"
        Columns.Add(VALUE14Column)
        VALUE14Column.ExtendedProperties("ColFunction") = "UNITMIN"
        Columns.Add(VALUE15Column)
        VALUE15Column.ExtendedProperties("ColFunction") = "UNITMAX"
        Columns.Add(VALUE16Column)
        VALUE16Column.ExtendedProperties("ColFunction") = "USEUNITMIN"
        Columns.Add(VALUE17Column)
        VALUE17Column.ExtendedProperties("ColFunction") = "USEUNITMAX"
        Columns.Add(VALUE18Column)
        VALUE18Column.ExtendedProperties("ColFunction") = "CURRENCYID"
        Columns.Add(VALUE19Column)
        VALUE19Column.ExtendedProperties("ColFunction") = "ISATTRIBUTE"
        Columns.Add(VALUE20Column)
        VALUE20Column.ExtendedProperties("ColFunction") = "COLORGRADIENT"
        Columns.Add(VALUE21Column)
        VALUE21Column.ExtendedProperties("ColFunction") = "UNITIDVALUE"
        Columns.Add(VALUE22Column)
        VALUE22Column.ExtendedProperties("ColFunction") = "WITHCOLORSCALE"
        Columns.Add(VALUE23Column)
        ' VALUE23 is the last value column; its tag, ONLYONCE, completes the set of 23 ColFunction
        ' strings, one per numbered column.
        VALUE23Column.ExtendedProperties("ColFunction") = "ONLYONCE"
        ' The ¤RowIdentifier guid column is added last, after all data columns. The relations
        ' created in the child constructor resolve their parent column through this name.
        Columns.Add(New GuidColumn("¤RowIdentifier"))
        ' The column is found again by the table-qualified name "COMBOBOXDEF" and flagged
        ' IsGuidColumn = True. This works only because the column was added on the line above.
        Me.Column("COMBOBOXDEF", "¤RowIdentifier").ExtendedProperties("IsGuidColumn") = True

      End Sub

      ''' <summary>
      ''' Creates the three child tables, passing Me as the parent. The locals are not used again
      ''' after construction, and the relations created afterwards find these tables by name.
      ''' Overridable, so a subclass can change which child tables are created; the relations in the
      ''' child constructor still expect all three names.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        Dim RECO_COMBOBOXDEFGuid As New COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table(Me)
        Dim COMBOBOXDEF_VALUEST01Guid As New COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table(Me)
        Dim COMBOBOXDEF_VALUEST02Guid As New COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table(Me)
      End Sub

      ''' <summary>
      ''' Chooses the view constructor from the runtime type of parentRow. Nothing gives a root
      ''' view, the four known parent types each get their matching overload, and any other type
      ''' falls through to the base. For example, a RECOST03RowView parent goes to the overload that
      ''' takes a RECOST03RowView and the given relation.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        ' Checked first: the root view needs no relation, so parentRelation is ignored in this
        ' branch.
        If parentRow Is Nothing Then
          Return New COMBOBOXDEFView(Me)
        ElseIf TypeOf parentRow Is RECOST03View.RECOST03RowView Then
          Return New COMBOBOXDEFView(DirectCast(parentRow, RECOST03View.RECOST03RowView), parentRelation)
        ElseIf TypeOf parentRow Is RECOST03View.RECOST03Table.RECOST03Row Then
          Return New COMBOBOXDEFView(DirectCast(parentRow, RECOST03View.RECOST03Table.RECOST03Row), parentRelation)
        ElseIf TypeOf parentRow Is COMBOBOXDEFRowView Then
          Return New COMBOBOXDEFView(DirectCast(parentRow, COMBOBOXDEFRowView), parentRelation)
        ElseIf TypeOf parentRow Is COMBOBOXDEFTable.COMBOBOXDEFRow Then
          Return New COMBOBOXDEFView(DirectCast(parentRow, COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
        Else
          ' Fallback for parent types not listed above; the base decides what view to return.
          Return MyBase.CreateView(parentRelation, parentRow)
        End If
      End Function

      ''' <summary>
      ''' Copies the row's RowIdentifier into the primary key column, so a new row starts with a key
      ''' equal to its own identifier. NewRow calls this on each row it creates.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Creates the row with this table as its container and passes it through InitRow, so rows
      ''' from this method already have their key set.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return Me.InitRow(New COMBOBOXDEFTable.COMBOBOXDEFRow(Me))
      End Function

      ''' <summary>
      ''' Reports COMBOBOXDEFRow as the row type this table stores, matching what NewRow creates.
      ''' </summary>
      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(COMBOBOXDEFTable.COMBOBOXDEFRow)
        End Get
      End Property

      ''' <summary>
      ''' Reports the table kind as Standard from PatConstants.enumTableKind.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.Standard
        End Get
      End Property

#End Region 'Class Methods

#Region "COMBOBOXDEFRow"

      ''' <summary>
      ''' Typed row of COMBOBOXDEFTable. Each property casts _container to COMBOBOXDEFTable on every
      ''' access and forwards to the base Get or Set with the matching column field.
      ''' </summary>
      Public Class COMBOBOXDEFRow
        Inherits ObroFen.Data.ModelRow

#Region "Class Implementation"

        ''' <summary>
        ''' The table passed in becomes the row's container, and that is what the property accessors
        ''' later cast back to COMBOBOXDEFTable.
        ''' </summary>
        Public Sub New(ByVal table As COMBOBOXDEFTable)
          MyBase.New(table)
        End Sub

#End Region 'Class Implementation

#Region "Column Accessors"

        Public Property PKEY() As String
          Get
            ' The DirectCast throws InvalidCastException if the row's container is not a
            ' COMBOBOXDEFTable. Every accessor in this class depends on that container type.
            Return Me.Get(DirectCast(_container, COMBOBOXDEFTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            ' Writing PKEY overwrites the value InitRow copied from the row identifier.
            Me.Set(DirectCast(_container, COMBOBOXDEFTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            Return Me.Get(DirectCast(_container, COMBOBOXDEFTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, COMBOBOXDEFTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX() As Integer
          Get
            ' The only Integer accessor in this class; its type matches the ModelColumn(Of
            ' Integer) of IDXColumn.
            Return Me.Get(DirectCast(_container, COMBOBOXDEFTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(DirectCast(_container, COMBOBOXDEFTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE() As String
          Get
            Return Me.Get(DirectCast(_container, COMBOBOXDEFTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, COMBOBOXDEFTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return Me.Get(DirectCast(_container, COMBOBOXDEFTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, COMBOBOXDEFTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(DirectCast(_container, COMBOBOXDEFTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, COMBOBOXDEFTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(DirectCast(_container, COMBOBOXDEFTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, COMBOBOXDEFTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB() As String
          Get
            Return Me.Get(DirectCast(_container, COMBOBOXDEFTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, COMBOBOXDEFTable).VALUEDBColumn, value)
          End Set
        End Property

        Public Property VALUE1() As String
          Get
            ' VALUE1 to VALUE23 are accessed the same way; the ColFunction tag of each column is
            ' not consulted by these accessors.
            Return Me.Get(DirectCast(_container, COMBOBOXDEFTable).VALUE1Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, COMBOBOXDEFTable).VALUE1Column, value)
          End Set
        End Property

        Public Property VALUE2() As String
          Get
            Return Me.Get(DirectCast(_container, COMBOBOXDEFTable).VALUE2Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, COMBOBOXDEFTable).VALUE2Column, value)
          End Set
        End Property

        Public Property VALUE3() As String
          Get
            Return Me.Get(DirectCast(_container, COMBOBOXDEFTable).VALUE3Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, COMBOBOXDEFTable).VALUE3Column, value)
          End Set
        End Property

        Public Property VALUE4() As String
          Get
            Return Me.Get(DirectCast(_container, COMBOBOXDEFTable).VALUE4Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, COMBOBOXDEFTable).VALUE4Column, value)
          End Set
        End Property

        Public Property VALUE5() As String
          Get
            Return Me.Get(DirectCast(_container, COMBOBOXDEFTable).VALUE5Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, COMBOBOXDEFTable).VALUE5Column, value)
          End Set
        End Property

        Public Property VALUE6() As String
          Get
            Return Me.Get(DirectCast(_container, COMBOBOXDEFTable).VALUE6Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, COMBOBOXDEFTable).VALUE6Column, value)
          End Set
        End Property

        Public Property VALUE7() As String
          Get
            Return Me.Get(DirectCast(_container, COMBOBOXDEFTable).VALUE7Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, COMBOBOXDEFTable).VALUE7Column, value)
          End Set
        End Property

        Public Property VALUE8() As String
          Get
            Return Me.Get(DirectCast(_container, COMBOBOXDEFTable).VALUE8Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, COMBOBOXDEFTable).VALUE8Column, value)
          End Set
        End Property

        Public Property VALUE9() As String
          Get
            Return Me.Get(DirectCast(_container, COMBOBOXDEFTable).VALUE9Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, COMBOBOXDEFTable).VALUE9Column, value)
          End Set
        End Property

        Public Property VALUE10() As String
          Get
            Return Me.Get(DirectCast(_container, COMBOBOXDEFTable).VALUE10Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, COMBOBOXDEFTable).VALUE10Column, value)
          End Set
        End Property

        Public Property VALUE11() As String
          Get
            Return Me.Get(DirectCast(_container, COMBOBOXDEFTable).VALUE11Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, COMBOBOXDEFTable).VALUE11Column, value)
          End Set
        End Property

        Public Property VALUE12() As String
          Get
            Return Me.Get(DirectCast(_container, COMBOBOXDEFTable).VALUE12Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, COMBOBOXDEFTable).VALUE12Column, value)
          End Set
        End Property

        Public Property VALUE13() As String
          Get
            Return Me.Get(DirectCast(_container, COMBOBOXDEFTable).VALUE13Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, COMBOBOXDEFTable).VALUE13Column, value)
          End Set
        End Property

        Public Property VALUE14() As String
          Get
            Return Me.Get(DirectCast(_container, COMBOBOXDEFTable).VALUE14Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, COMBOBOXDEFTable).VALUE14Column, value)
          End Set
        End Property

        Public Property VALUE15() As String
          Get
            Return Me.Get(DirectCast(_container, COMBOBOXDEFTable).VALUE15Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, COMBOBOXDEFTable).VALUE15Column, value)
          End Set
        End Property

        Public Property VALUE16() As String
          Get
            Return Me.Get(DirectCast(_container, COMBOBOXDEFTable).VALUE16Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, COMBOBOXDEFTable).VALUE16Column, value)
          End Set
        End Property

        Public Property VALUE17() As String
          Get
            Return Me.Get(DirectCast(_container, COMBOBOXDEFTable).VALUE17Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, COMBOBOXDEFTable).VALUE17Column, value)
          End Set
        End Property

        Public Property VALUE18() As String
          Get
            Return Me.Get(DirectCast(_container, COMBOBOXDEFTable).VALUE18Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, COMBOBOXDEFTable).VALUE18Column, value)
          End Set
        End Property

        Public Property VALUE19() As String
          Get
            Return Me.Get(DirectCast(_container, COMBOBOXDEFTable).VALUE19Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, COMBOBOXDEFTable).VALUE19Column, value)
          End Set
        End Property

        Public Property VALUE20() As String
          Get
            Return Me.Get(DirectCast(_container, COMBOBOXDEFTable).VALUE20Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, COMBOBOXDEFTable).VALUE20Column, value)
          End Set
        End Property

        Public Property VALUE21() As String
          Get
            Return Me.Get(DirectCast(_container, COMBOBOXDEFTable).VALUE21Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, COMBOBOXDEFTable).VALUE21Column, value)
          End Set
        End Property

        Public Property VALUE22() As String
          Get
            Return Me.Get(DirectCast(_container, COMBOBOXDEFTable).VALUE22Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, COMBOBOXDEFTable).VALUE22Column, value)
          End Set
        End Property

        Public Property VALUE23() As String
          Get
            Return Me.Get(DirectCast(_container, COMBOBOXDEFTable).VALUE23Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(_container, COMBOBOXDEFTable).VALUE23Column, value)
          End Set
        End Property


#End Region 'Column Accessors

      End Class 'End Class COMBOBOXDEFRow

#End Region 'End Class COMBOBOXDEFRow

    End Class 'End Class COMBOBOXDEFTable

#End Region 'End Class COMBOBOXDEFTable

#Region "Class COMBOBOXDEFRowView"

    Partial Public Class COMBOBOXDEFRowView
      Inherits ObroFen.Data.ModelRowView

      ''' <summary>
      ''' Properties of COMBOBOXDEFRowView cast _container to COMBOBOXDEFView and go through the
      ''' view's column properties. They are Nothing until CreateColumns has run, and a container of
      ''' another type throws InvalidCastException. The DisplayName attribute gives the label that
      ''' components reading System.ComponentModel metadata show instead of the property name.
      ''' </summary>
      <DisplayName("RECOST03_COMBOBOXVALUE")> _
      Public Property RECOST03_COMBOBOXVALUE() As String
        Get
          Return Me.Get(DirectCast(_container, COMBOBOXDEFView).RECOST03_COMBOBOXVALUEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(DirectCast(_container, COMBOBOXDEFView).RECOST03_COMBOBOXVALUEColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' Date-typed property, reading and writing through the view's Date column that wraps
      ''' RECOST03's COMBODATE.
      ''' </summary>
      <DisplayName("RECOST03_COMBODATE")> _
      Public Property RECOST03_COMBODATE() As Date
        Get
          Return Me.Get(DirectCast(_container, COMBOBOXDEFView).RECOST03_COMBODATEColumn)
        End Get
        Set(ByVal value As Date)
          Me.Set(DirectCast(_container, COMBOBOXDEFView).RECOST03_COMBODATEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The display name "COMBOBOXDEF_DESC" differs from the property name COMBOBOXDEF_VALUE, so
      ''' lookups by display name and by property name use different keys for this value.
      ''' </summary>
      <DisplayName("COMBOBOXDEF_DESC")> _
      Public Property COMBOBOXDEF_VALUE() As String
        Get
          Return Me.Get(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' For the numbered and named value columns the display name drops the table prefix, so it
      ''' differs from the property name.
      ''' </summary>
      <DisplayName("VALUEFIC")> _
      Public Property COMBOBOXDEF_VALUEFIC() As String
        Get
          Return Me.Get(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEFICColumn, value)
        End Set
      End Property

      <DisplayName("VALUEQMODE")> _
      Public Property COMBOBOXDEF_VALUEQMODE() As String
        Get
          Return Me.Get(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEQMODEColumn, value)
        End Set
      End Property

      <DisplayName("VALUEINFOCONDPARAM")>
      Public Property COMBOBOXDEF_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The VALUEDB column is shown under the bare table name "COMBOBOXDEF" as its display name.
      ''' </summary>
      <DisplayName("COMBOBOXDEF")> _
      Public Property COMBOBOXDEF_VALUEDB() As String
        Get
          Return Me.Get(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' VALUE1 to VALUE23 follow this pattern, each shown under its unprefixed column name.
      ''' </summary>
      <DisplayName("VALUE1")> _
      Public Property COMBOBOXDEF_VALUE1() As String
        Get
          Return Me.Get(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE1Column)
        End Get
        Set(ByVal value As String)
          Me.Set(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE1Column, value)
        End Set
      End Property

      <DisplayName("VALUE2")> _
      Public Property COMBOBOXDEF_VALUE2() As String
        Get
          Return Me.Get(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE2Column)
        End Get
        Set(ByVal value As String)
          Me.Set(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE2Column, value)
        End Set
      End Property

      <DisplayName("VALUE3")> _
      Public Property COMBOBOXDEF_VALUE3() As String
        Get
          Return Me.Get(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE3Column)
        End Get
        Set(ByVal value As String)
          Me.Set(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE3Column, value)
        End Set
      End Property

      <DisplayName("VALUE4")> _
      Public Property COMBOBOXDEF_VALUE4() As String
        Get
          Return Me.Get(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE4Column)
        End Get
        Set(ByVal value As String)
          Me.Set(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE4Column, value)
        End Set
      End Property

      <DisplayName("VALUE5")> _
      Public Property COMBOBOXDEF_VALUE5() As String
        Get
          Return Me.Get(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE5Column)
        End Get
        Set(ByVal value As String)
          Me.Set(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE5Column, value)
        End Set
      End Property

      <DisplayName("VALUE6")> _
      Public Property COMBOBOXDEF_VALUE6() As String
        Get
          Return Me.Get(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE6Column)
        End Get
        Set(ByVal value As String)
          Me.Set(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE6Column, value)
        End Set
      End Property

      <DisplayName("VALUE7")> _
      Public Property COMBOBOXDEF_VALUE7() As String
        Get
          Return Me.Get(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE7Column)
        End Get
        Set(ByVal value As String)
          Me.Set(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE7Column, value)
        End Set
      End Property

      <DisplayName("VALUE8")> _
      Public Property COMBOBOXDEF_VALUE8() As String
        Get
          Return Me.Get(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE8Column)
        End Get
        Set(ByVal value As String)
          Me.Set(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE8Column, value)
        End Set
      End Property

      <DisplayName("VALUE9")> _
      Public Property COMBOBOXDEF_VALUE9() As String
        Get
          Return Me.Get(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE9Column)
        End Get
        Set(ByVal value As String)
          Me.Set(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE9Column, value)
        End Set
      End Property

      <DisplayName("VALUE10")> _
      Public Property COMBOBOXDEF_VALUE10() As String
        Get
          Return Me.Get(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE10Column)
        End Get
        Set(ByVal value As String)
          Me.Set(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE10Column, value)
        End Set
      End Property

      <DisplayName("VALUE11")> _
      Public Property COMBOBOXDEF_VALUE11() As String
        Get
          Return Me.Get(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE11Column)
        End Get
        Set(ByVal value As String)
          Me.Set(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE11Column, value)
        End Set
      End Property

      <DisplayName("VALUE12")> _
      Public Property COMBOBOXDEF_VALUE12() As String
        Get
          Return Me.Get(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE12Column)
        End Get
        Set(ByVal value As String)
          Me.Set(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE12Column, value)
        End Set
      End Property

      <DisplayName("VALUE13")> _
      Public Property COMBOBOXDEF_VALUE13() As String
        Get
          Return Me.Get(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE13Column)
        End Get
        Set(ByVal value As String)
          Me.Set(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE13Column, value)
        End Set
      End Property

      <DisplayName("VALUE14")> _
      Public Property COMBOBOXDEF_VALUE14() As String
        Get
          Return Me.Get(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE14Column)
        End Get
        Set(ByVal value As String)
          Me.Set(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE14Column, value)
        End Set
      End Property

      <DisplayName("VALUE15")> _
      Public Property COMBOBOXDEF_VALUE15() As String
        Get
          Return Me.Get(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE15Column)
        End Get
        Set(ByVal value As String)
          Me.Set(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE15Column, value)
        End Set
      End Property

      <DisplayName("VALUE16")> _
      Public Property COMBOBOXDEF_VALUE16() As String
        Get
          Return Me.Get(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE16Column)
        End Get
        Set(ByVal value As String)
          Me.Set(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE16Column, value)
        End Set
      End Property

      <DisplayName("VALUE17")> _
      Public Property COMBOBOXDEF_VALUE17() As String
        Get
          Return Me.Get(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE17Column)
        End Get
        Set(ByVal value As String)
          Me.Set(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE17Column, value)
        End Set
      End Property

      <DisplayName("VALUE18")> _
      Public Property COMBOBOXDEF_VALUE18() As String
        Get
          Return Me.Get(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE18Column)
        End Get
        Set(ByVal value As String)
          Me.Set(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE18Column, value)
        End Set
      End Property

      <DisplayName("VALUE19")> _
      Public Property COMBOBOXDEF_VALUE19() As String
        Get
          Return Me.Get(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE19Column)
        End Get
        Set(ByVal value As String)
          Me.Set(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE19Column, value)
        End Set
      End Property

      <DisplayName("VALUE20")> _
      Public Property COMBOBOXDEF_VALUE20() As String
        Get
          Return Me.Get(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE20Column)
        End Get
        Set(ByVal value As String)
          Me.Set(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE20Column, value)
        End Set
      End Property

      <DisplayName("VALUE21")> _
      Public Property COMBOBOXDEF_VALUE21() As String
        Get
          Return Me.Get(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE21Column)
        End Get
        Set(ByVal value As String)
          Me.Set(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE21Column, value)
        End Set
      End Property

      <DisplayName("VALUE22")> _
      Public Property COMBOBOXDEF_VALUE22() As String
        Get
          Return Me.Get(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE22Column)
        End Get
        Set(ByVal value As String)
          Me.Set(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE22Column, value)
        End Set
      End Property

      <DisplayName("VALUE23")> _
      Public Property COMBOBOXDEF_VALUE23() As String
        Get
          Return Me.Get(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE23Column)
        End Get
        Set(ByVal value As String)
          Me.Set(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE23Column, value)
        End Set
      End Property

      ''' <summary>
      ''' The first COMBOVARFIELD property is shown as "COMBOVARFIELD_DESC", in the same way
      ''' COMBOBOXDEF_VALUE is shown as "COMBOBOXDEF_DESC".
      ''' </summary>
      <DisplayName("COMBOVARFIELD_DESC")> _
      Public Property COMBOVARFIELD_VALUE() As String
        Get
          Return Me.Get(DirectCast(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(DirectCast(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The other COMBOVARFIELD properties keep the table prefix in their display names, so their
      ''' labels do not collide with the unprefixed COMBOBOXDEF labels such as "VALUEFIC".
      ''' </summary>
      <DisplayName("COMBOVARFIELD_VALUEFIC")> _
      Public Property COMBOVARFIELD_VALUEFIC() As String
        Get
          Return Me.Get(DirectCast(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(DirectCast(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEFICColumn, value)
        End Set
      End Property

      <DisplayName("COMBOVARFIELD_VALUEQMODE")> _
      Public Property COMBOVARFIELD_VALUEQMODE() As String
        Get
          Return Me.Get(DirectCast(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(DirectCast(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEQMODEColumn, value)
        End Set
      End Property

      <DisplayName("COMBOVARFIELD_VALUEINFOCONDPARAM")> _
      Public Property COMBOVARFIELD_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(DirectCast(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(DirectCast(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The VALUEDB column of COMBOVARFIELD is shown under the bare table name, the same pattern
      ''' the COMBOBOXDEF_VALUEDB property uses.
      ''' </summary>
      <DisplayName("COMBOVARFIELD")> _
      Public Property COMBOVARFIELD_VALUEDB() As String
        Get
          Return Me.Get(DirectCast(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(DirectCast(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEDBColumn, value)
        End Set
      End Property

    End Class 'Class COMBOBOXDEFRowView

#End Region 'Class COMBOBOXDEFRowView

#End Region 'Class COMBOBOXDEFView

  End Class 'Class COMBOBOXDEFView

End Namespace
