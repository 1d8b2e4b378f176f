' Defines a typed data model for COMBOBOXDEF entries. The nested COMBOBOXDEFTable holds the stored
' columns, and COMBOBOXDEFRow gives typed access to one stored row. The outer COMBOBOXDEFView,
' with COMBOBOXDEFRowView, presents 28 of those columns under COMBOBOXDEF_-prefixed names. A table
' built under an IPFDST01 table also creates three child tables and links each one to its GUID row
' identifier; the parameterless form that Clone uses builds columns only. The table's CreateView
' picks a view constructor from the runtime type of the parent row, and the view's NewRow wraps
' each inner table row in a COMBOBOXDEFRowView. Column objects are created once per instance and
' shared by the typed properties, which cast their container back to the concrete table or view
' type.
Imports ObroFen.Data.Generic
Imports ObroFen.Interfaces
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports System.ComponentModel

Namespace BaseTypes.PI.IPFD

  Partial Public Class COMBOBOXDEFView
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Modelcolumns"

    ''' <summary>
    ''' View-side columns, one for each table column except PKEY, REFPKEY and IDX, which this view
    ''' does not expose. Each field is Nothing until CreateColumns assigns it, so the matching
    ''' read-only property returns Nothing before then.
    ''' </summary>
    Protected _COMBOBOXDEF_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB, like VALUE above, wrap table columns
    ''' that AddColumns leaves without a ColFunction tag.
    ''' </summary>
    Protected _COMBOBOXDEF_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' The numbered fields VALUE1 through VALUE23 wrap table columns whose only distinguishing mark
    ''' here is the ColFunction extended property set in the table's AddColumns. For example, VALUE1
    ''' is tagged NULLALLOWED and VALUE23 is tagged ONLYONCE.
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

#End Region

    ''' <summary>
    ''' Root view over a whole COMBOBOXDEFTable; the table's CreateView uses it when no parent row
    ''' is given. The name passed to the base is the same string that CreateColumns later uses to
    ''' fetch the table from _tables.
    ''' </summary>
    Public Sub New(mt As COMBOBOXDEFTable)
      MyBase.New("COMBOBOXDEF", mt)
    End Sub

    ''' <summary>
    ''' View of the COMBOBOXDEF rows reached from one IPFDST01 row view through the given relation.
    ''' CreateView selects this overload when the parent row has this runtime type.
    ''' </summary>
    Public Sub New(parentRow As IPFDST01View.IPFDST01RowView, relation As ModelRelation)
      MyBase.New("COMBOBOXDEF", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same as the row-view overload but takes a raw IPFDST01 table row, so callers can nest this
    ''' view under either form of the parent.
    ''' </summary>
    Public Sub New(parentRow As IPFDST01View.IPFDST01Table.IPFDST01Row, relation As ModelRelation)
      MyBase.New("COMBOBOXDEF", parentRow, relation)
    End Sub

#Region "needed only for typed view"

    ''' <summary>
    ''' Lets a COMBOBOXDEF row view act as the parent, nesting this view under a row of its own
    ''' type. CreateView selects it for COMBOBOXDEFRowView parents.
    ''' </summary>
    Public Sub New(parentRow As COMBOBOXDEFRowView, relation As ModelRelation)
      MyBase.New("COMBOBOXDEF", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Counterpart of the previous overload for a raw COMBOBOXDEFRow parent; CreateView tests for
    ''' this type last, before falling back to the base.
    ''' </summary>
    Public Sub New(parentRow As COMBOBOXDEFTable.COMBOBOXDEFRow, relation As ModelRelation)
      MyBase.New("COMBOBOXDEF", parentRow, relation)
    End Sub

#End Region

    ''' <summary>
    ''' Builds the 28 view columns, names each with the COMBOBOXDEF_ prefix, binds it to the
    ''' same-named column of the underlying table, and adds it to Columns. The order matches the
    ''' table's AddColumns, without PKEY, REFPKEY, IDX and the ¤RowIdentifier column.
    ''' </summary>
    Protected Overrides Sub CreateColumns()

      ' The table is fetched by name and cast with CType. If the entry under COMBOBOXDEF is
      ' another table type, this throws InvalidCastException; if the entry is Nothing, the first
      ' mt member access below throws NullReferenceException.
      Dim mt = CType(_tables.Value("COMBOBOXDEF"), COMBOBOXDEFTable)

      ' Each view column takes its view name first and the table column it reads second; the two
      ' trailing arguments are Nothing for every column built here.
      Me._COMBOBOXDEF_VALUEColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE", mt.VALUEColumn, Nothing, Nothing)
      ' Adding each column right after creating it keeps Columns in field order. A column that is
      ' created but not added is still reachable through its property, but not through Columns.
      Me.Columns.Add(Me._COMBOBOXDEF_VALUEColumn)

      Me._COMBOBOXDEF_VALUEFICColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEFIC", mt.VALUEFICColumn, Nothing, Nothing)
      Me.Columns.Add(Me._COMBOBOXDEF_VALUEFICColumn)

      Me._COMBOBOXDEF_VALUEQMODEColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEQMODE", mt.VALUEQMODEColumn, Nothing, Nothing)
      Me.Columns.Add(Me._COMBOBOXDEF_VALUEQMODEColumn)

      ' VALUEINFOCONDPARAM keeps its suffix unchanged, so the view name is
      ' COMBOBOXDEF_VALUEINFOCONDPARAM.
      Me._COMBOBOXDEF_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEINFOCONDPARAM", mt.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Me.Columns.Add(Me._COMBOBOXDEF_VALUEINFOCONDPARAMColumn)

      ' VALUEDB is the column that the row view shows under the display name COMBOBOXDEF.
      Me._COMBOBOXDEF_VALUEDBColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEDB", mt.VALUEDBColumn, Nothing, Nothing)
      Me.Columns.Add(Me._COMBOBOXDEF_VALUEDBColumn)

      ' Wraps table column VALUE1, tagged NULLALLOWED in AddColumns; exposed as
      ' COMBOBOXDEF_VALUE1.
      Me._COMBOBOXDEF_VALUE1Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE1", mt.VALUE1Column, Nothing, Nothing)
      Me.Columns.Add(Me._COMBOBOXDEF_VALUE1Column)

      ' Wraps table column VALUE2, tagged INSTEADOFNULL in AddColumns.
      Me._COMBOBOXDEF_VALUE2Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE2", mt.VALUE2Column, Nothing, Nothing)
      Me.Columns.Add(Me._COMBOBOXDEF_VALUE2Column)

      ' Wraps table column VALUE3, tagged GALBETO in AddColumns.
      Me._COMBOBOXDEF_VALUE3Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE3", mt.VALUE3Column, Nothing, Nothing)
      Me.Columns.Add(Me._COMBOBOXDEF_VALUE3Column)

      ' Wraps table column VALUE4, tagged SQMODE in AddColumns.
      Me._COMBOBOXDEF_VALUE4Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE4", mt.VALUE4Column, Nothing, Nothing)
      Me.Columns.Add(Me._COMBOBOXDEF_VALUE4Column)

      ' Wraps table column VALUE5, tagged LKEY in AddColumns.
      Me._COMBOBOXDEF_VALUE5Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE5", mt.VALUE5Column, Nothing, Nothing)
      Me.Columns.Add(Me._COMBOBOXDEF_VALUE5Column)

      ' Wraps table column VALUE6, tagged VFCNTX in AddColumns.
      Me._COMBOBOXDEF_VALUE6Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE6", mt.VALUE6Column, Nothing, Nothing)
      Me.Columns.Add(Me._COMBOBOXDEF_VALUE6Column)

      ' Wraps table column VALUE7, tagged VFMODE in AddColumns.
      Me._COMBOBOXDEF_VALUE7Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE7", mt.VALUE7Column, Nothing, Nothing)
      Me.Columns.Add(Me._COMBOBOXDEF_VALUE7Column)

      ' Wraps table column VALUE8, tagged WITHDATE in AddColumns.
      Me._COMBOBOXDEF_VALUE8Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE8", mt.VALUE8Column, Nothing, Nothing)
      Me.Columns.Add(Me._COMBOBOXDEF_VALUE8Column)

      ' Wraps table column VALUE9, tagged WITHREFERENCE in AddColumns.
      Me._COMBOBOXDEF_VALUE9Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE9", mt.VALUE9Column, Nothing, Nothing)
      Me.Columns.Add(Me._COMBOBOXDEF_VALUE9Column)

      ' Wraps table column VALUE10, tagged PROTECT in AddColumns.
      Me._COMBOBOXDEF_VALUE10Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE10", mt.VALUE10Column, Nothing, Nothing)
      Me.Columns.Add(Me._COMBOBOXDEF_VALUE10Column)

      ' Wraps table column VALUE11, tagged ATRTYPE in AddColumns.
      Me._COMBOBOXDEF_VALUE11Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE11", mt.VALUE11Column, Nothing, Nothing)
      Me.Columns.Add(Me._COMBOBOXDEF_VALUE11Column)

      ' Wraps table column VALUE12, tagged UNITID in AddColumns.
      Me._COMBOBOXDEF_VALUE12Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE12", mt.VALUE12Column, Nothing, Nothing)
      Me.Columns.Add(Me._COMBOBOXDEF_VALUE12Column)

      ' Wraps table column VALUE13, tagged UNITDECIMAL in AddColumns.
      Me._COMBOBOXDEF_VALUE13Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE13", mt.VALUE13Column, Nothing, Nothing)
      Me.Columns.Add(Me._COMBOBOXDEF_VALUE13Column)

      ' Wraps table column VALUE14, tagged UNITMIN in AddColumns.
      Me._COMBOBOXDEF_VALUE14Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE14", mt.VALUE14Column, Nothing, Nothing)
      Me.Columns.Add(Me._COMBOBOXDEF_VALUE14Column)

      ' Wraps table column VALUE15, tagged UNITMAX in AddColumns.
      Me._COMBOBOXDEF_VALUE15Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE15", mt.VALUE15Column, Nothing, Nothing)
      Me.Columns.Add(Me._COMBOBOXDEF_VALUE15Column)

      ' Wraps table column VALUE16, tagged USEUNITMIN in AddColumns.
      Me._COMBOBOXDEF_VALUE16Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE16", mt.VALUE16Column, Nothing, Nothing)
      Me.Columns.Add(Me._COMBOBOXDEF_VALUE16Column)

      ' Wraps table column VALUE17, tagged USEUNITMAX in AddColumns.
      Me._COMBOBOXDEF_VALUE17Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE17", mt.VALUE17Column, Nothing, Nothing)
      Me.Columns.Add(Me._COMBOBOXDEF_VALUE17Column)

      ' Wraps table column VALUE18, tagged CURRENCYID in AddColumns.
      Me._COMBOBOXDEF_VALUE18Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE18", mt.VALUE18Column, Nothing, Nothing)
      Me.Columns.Add(Me._COMBOBOXDEF_VALUE18Column)

      ' Wraps table column VALUE19, tagged ISATTRIBUTE in AddColumns.
      Me._COMBOBOXDEF_VALUE19Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE19", mt.VALUE19Column, Nothing, Nothing)
      Me.Columns.Add(Me._COMBOBOXDEF_VALUE19Column)

      ' Wraps table column VALUE20, tagged COLORGRADIENT in AddColumns.
      Me._COMBOBOXDEF_VALUE20Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE20", mt.VALUE20Column, Nothing, Nothing)
      Me.Columns.Add(Me._COMBOBOXDEF_VALUE20Column)

      ' Wraps table column VALUE21, tagged UNITIDVALUE in AddColumns.
      Me._COMBOBOXDEF_VALUE21Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE21", mt.VALUE21Column, Nothing, Nothing)
      Me.Columns.Add(Me._COMBOBOXDEF_VALUE21Column)

      ' Wraps table column VALUE22, tagged WITHCOLORSCALE in AddColumns.
      Me._COMBOBOXDEF_VALUE22Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE22", mt.VALUE22Column, Nothing, Nothing)
      Me.Columns.Add(Me._COMBOBOXDEF_VALUE22Column)

      ' Wraps table column VALUE23, tagged ONLYONCE in AddColumns; this is the last view column,
      ' so the view ends at 28 columns.
      Me._COMBOBOXDEF_VALUE23Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE23", mt.VALUE23Column, Nothing, Nothing)
      Me.Columns.Add(Me._COMBOBOXDEF_VALUE23Column)

    End Sub

    ''' <summary>
    ''' Read-only accessors hand out the column objects built by CreateColumns. COMBOBOXDEFRowView
    ''' casts its container to this view and passes these to Get and Set, so renaming an accessor
    ''' means updating the row view property that calls it.
    ''' </summary>
    Public ReadOnly Property COMBOBOXDEF_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return Me._COMBOBOXDEF_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return Me._COMBOBOXDEF_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return Me._COMBOBOXDEF_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return Me._COMBOBOXDEF_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return Me._COMBOBOXDEF_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' The numbered accessors follow the same pattern; each returns the field as it stands, so each
    ''' one reads Nothing if CreateColumns has not yet run.
    ''' </summary>
    Public ReadOnly Property COMBOBOXDEF_VALUE1Column As ModelColumn(Of String, String)
      Get
        Return Me._COMBOBOXDEF_VALUE1Column
      End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE2Column As ModelColumn(Of String, String)
      Get
        Return Me._COMBOBOXDEF_VALUE2Column
      End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE3Column As ModelColumn(Of String, String)
      Get
        Return Me._COMBOBOXDEF_VALUE3Column
      End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE4Column As ModelColumn(Of String, String)
      Get
        Return Me._COMBOBOXDEF_VALUE4Column
      End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE5Column As ModelColumn(Of String, String)
      Get
        Return Me._COMBOBOXDEF_VALUE5Column
      End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE6Column As ModelColumn(Of String, String)
      Get
        Return Me._COMBOBOXDEF_VALUE6Column
      End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE7Column As ModelColumn(Of String, String)
      Get
        Return Me._COMBOBOXDEF_VALUE7Column
      End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE8Column As ModelColumn(Of String, String)
      Get
        Return Me._COMBOBOXDEF_VALUE8Column
      End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE9Column As ModelColumn(Of String, String)
      Get
        Return Me._COMBOBOXDEF_VALUE9Column
      End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE10Column As ModelColumn(Of String, String)
      Get
        Return Me._COMBOBOXDEF_VALUE10Column
      End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE11Column As ModelColumn(Of String, String)
      Get
        Return Me._COMBOBOXDEF_VALUE11Column
      End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE12Column As ModelColumn(Of String, String)
      Get
        Return Me._COMBOBOXDEF_VALUE12Column
      End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE13Column As ModelColumn(Of String, String)
      Get
        Return Me._COMBOBOXDEF_VALUE13Column
      End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE14Column As ModelColumn(Of String, String)
      Get
        Return Me._COMBOBOXDEF_VALUE14Column
      End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE15Column As ModelColumn(Of String, String)
      Get
        Return Me._COMBOBOXDEF_VALUE15Column
      End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE16Column As ModelColumn(Of String, String)
      Get
        Return Me._COMBOBOXDEF_VALUE16Column
      End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE17Column As ModelColumn(Of String, String)
      Get
        Return Me._COMBOBOXDEF_VALUE17Column
      End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE18Column As ModelColumn(Of String, String)
      Get
        Return Me._COMBOBOXDEF_VALUE18Column
      End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE19Column As ModelColumn(Of String, String)
      Get
        Return Me._COMBOBOXDEF_VALUE19Column
      End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE20Column As ModelColumn(Of String, String)
      Get
        Return Me._COMBOBOXDEF_VALUE20Column
      End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE21Column As ModelColumn(Of String, String)
      Get
        Return Me._COMBOBOXDEF_VALUE21Column
      End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE22Column As ModelColumn(Of String, String)
      Get
        Return Me._COMBOBOXDEF_VALUE22Column
      End Get
    End Property

    ''' <summary>
    ''' Last accessor; one exists for each of the 28 fields, and none exists for the table's PKEY,
    ''' REFPKEY or IDX.
    ''' </summary>
    Public ReadOnly Property COMBOBOXDEF_VALUE23Column As ModelColumn(Of String, String)
      Get
        Return Me._COMBOBOXDEF_VALUE23Column
      End Get
    End Property

    ''' <summary>
    ''' Wraps an inner table row in the typed row view. The CType throws InvalidCastException for
    ''' any row that is not a COMBOBOXDEFRow, and passes a Nothing row on as Nothing.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
      Return New COMBOBOXDEFRowView(Me, CType(innerRow, COMBOBOXDEFTable.COMBOBOXDEFRow))
    End Function

    ''' <summary>
    ''' Must agree with the type that NewRow creates; both name COMBOBOXDEFRowView.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(COMBOBOXDEFRowView)
      End Get
    End Property

#Region "tables and views"

    ''' <summary>
    ''' Stored table with 31 typed columns held in fields, plus a GUID row identifier that
    ''' AddColumns adds without a field.
    ''' </summary>
    Public Class COMBOBOXDEFTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' PKEY is the only column flagged IsPKey. InitRow fills it with each new row's
      ''' RowIdentifier, so it starts as the identifier rather than as a caller-supplied value.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      ''' <summary>
      ''' Neither REFPKEY nor IDX is exposed by COMBOBOXDEFView; they are reachable only through the
      ''' table fields and COMBOBOXDEFRow.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      ''' <summary>
      ''' IDX is the only non-string column, and the only one built with 0 rather than Nothing as
      ''' its second constructor argument.
      ''' </summary>
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
      ''' <summary>
      ''' VALUE1 to VALUE23 are plain string columns; AddColumns gives each one a different
      ''' ColFunction tag.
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

      ''' <summary>
      ''' Parameterless form, reached through Clone. It builds the same columns but creates no child
      ''' tables and no relations. Every field must be assigned before AddColumns, because
      ''' AddColumns passes each field to Columns.Add.
      ''' </summary>
      Protected Sub New()
        MyBase.New("COMBOBOXDEF")

        ' IsPKey is set only here and in the parented constructor, and on no other column.
        Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
        Me.PKEYColumn.IsPKey = True

        Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)

        ' The Integer column gets 0 where every string column gets Nothing.
        Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)

        Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)

        Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)

        Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)

        Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)

        Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

        Me.VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)

        Me.VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)

        Me.VALUE3Column = New ModelColumn(Of String)("VALUE3", Nothing)

        Me.VALUE4Column = New ModelColumn(Of String)("VALUE4", Nothing)

        Me.VALUE5Column = New ModelColumn(Of String)("VALUE5", Nothing)

        Me.VALUE6Column = New ModelColumn(Of String)("VALUE6", Nothing)

        Me.VALUE7Column = New ModelColumn(Of String)("VALUE7", Nothing)

        Me.VALUE8Column = New ModelColumn(Of String)("VALUE8", Nothing)

        Me.VALUE9Column = New ModelColumn(Of String)("VALUE9", Nothing)

        Me.VALUE10Column = New ModelColumn(Of String)("VALUE10", Nothing)

        Me.VALUE11Column = New ModelColumn(Of String)("VALUE11", Nothing)

        Me.VALUE12Column = New ModelColumn(Of String)("VALUE12", Nothing)

        Me.VALUE13Column = New ModelColumn(Of String)("VALUE13", Nothing)

        Me.VALUE14Column = New ModelColumn(Of String)("VALUE14", Nothing)

        Me.VALUE15Column = New ModelColumn(Of String)("VALUE15", Nothing)

        Me.VALUE16Column = New ModelColumn(Of String)("VALUE16", Nothing)

        Me.VALUE17Column = New ModelColumn(Of String)("VALUE17", Nothing)

        Me.VALUE18Column = New ModelColumn(Of String)("VALUE18", Nothing)

        Me.VALUE19Column = New ModelColumn(Of String)("VALUE19", Nothing)

        Me.VALUE20Column = New ModelColumn(Of String)("VALUE20", Nothing)

        Me.VALUE21Column = New ModelColumn(Of String)("VALUE21", Nothing)

        Me.VALUE22Column = New ModelColumn(Of String)("VALUE22", Nothing)

        Me.VALUE23Column = New ModelColumn(Of String)("VALUE23", Nothing)

        ' Runs after every field assignment; calling it earlier would pass Nothing for any column
        ' not yet created.
        AddColumns()

        ' InitClass comes last, once all columns exist.
        InitClass()
      End Sub

      ''' <summary>
      ''' Constructor for a table nested under an IPFDST01 table. After the same column setup, it
      ''' also builds three child tables and relates each one to this table. The steps run in a
      ''' fixed order: columns, child tables, relations, then InitClass.
      ''' </summary>
      Public Sub New(parentTable As IPFDST01View.IPFDST01Table)
        MyBase.New("COMBOBOXDEF", parentTable)

        ' Column creation repeats the parameterless constructor line for line. A column added to
        ' one constructor must be added to the other, or clones and parented tables will differ in
        ' shape.
        Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
        Me.PKEYColumn.IsPKey = True

        Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)

        Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)

        Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)

        Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)

        Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)

        Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)

        Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

        Me.VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)

        Me.VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)

        Me.VALUE3Column = New ModelColumn(Of String)("VALUE3", Nothing)

        Me.VALUE4Column = New ModelColumn(Of String)("VALUE4", Nothing)

        Me.VALUE5Column = New ModelColumn(Of String)("VALUE5", Nothing)

        Me.VALUE6Column = New ModelColumn(Of String)("VALUE6", Nothing)

        Me.VALUE7Column = New ModelColumn(Of String)("VALUE7", Nothing)

        Me.VALUE8Column = New ModelColumn(Of String)("VALUE8", Nothing)

        Me.VALUE9Column = New ModelColumn(Of String)("VALUE9", Nothing)

        Me.VALUE10Column = New ModelColumn(Of String)("VALUE10", Nothing)

        Me.VALUE11Column = New ModelColumn(Of String)("VALUE11", Nothing)

        Me.VALUE12Column = New ModelColumn(Of String)("VALUE12", Nothing)

        Me.VALUE13Column = New ModelColumn(Of String)("VALUE13", Nothing)

        Me.VALUE14Column = New ModelColumn(Of String)("VALUE14", Nothing)

        Me.VALUE15Column = New ModelColumn(Of String)("VALUE15", Nothing)

        Me.VALUE16Column = New ModelColumn(Of String)("VALUE16", Nothing)

        Me.VALUE17Column = New ModelColumn(Of String)("VALUE17", Nothing)

        Me.VALUE18Column = New ModelColumn(Of String)("VALUE18", Nothing)

        Me.VALUE19Column = New ModelColumn(Of String)("VALUE19", Nothing)

        Me.VALUE20Column = New ModelColumn(Of String)("VALUE20", Nothing)

        Me.VALUE21Column = New ModelColumn(Of String)("VALUE21", Nothing)

        Me.VALUE22Column = New ModelColumn(Of String)("VALUE22", Nothing)

        Me.VALUE23Column = New ModelColumn(Of String)("VALUE23", Nothing)

        ' Must come before the relations, which look up the ¤RowIdentifier column that AddColumns
        ' adds last.
        AddColumns()

        ' Must also come before the relations, since each relation looks up a ¤ParentRowIdentifier
        ' column by child table name.
        CreateChildTables()

        ' Each relation pairs this table's ¤RowIdentifier with the child's ¤ParentRowIdentifier,
        ' is named parent name, underscore, child name, and stores a Key extended property whose
        ' string differs for each of the three children.
        Me.CreateRelation("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", Me.Columns.Column("¤RowIdentifier"), Me.Column("COMBOBOXDEF_VALUEST00", "¤ParentRowIdentifier"), True).ExtendedProperties("Key") = ""
        Me.CreateRelation("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", Me.Columns.Column("¤RowIdentifier"), Me.Column("COMBOBOXDEF_VALUEST01", "¤ParentRowIdentifier"), True).ExtendedProperties("Key") = "2290ae00d97a47ab9aff52b7e2fdee8d"
        Me.CreateRelation("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", Me.Columns.Column("¤RowIdentifier"), Me.Column("COMBOBOXDEF_VALUEST02", "¤ParentRowIdentifier"), True).ExtendedProperties("Key") = "c27286a9c05549628451c778c3007c69"

        ' InitClass runs only after the relations exist, in both constructors' final position.
        InitClass()
      End Sub

      ''' <summary>
      ''' Clone starts from the parameterless constructor, so the new instance has columns but no
      ''' child tables or relations of its own before InitClone receives it.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New COMBOBOXDEFTable())
      End Function

      ''' <summary>
      ''' Shared by both constructors. It adds the 31 typed columns in a fixed order, tags VALUE1 to
      ''' VALUE23 with a ColFunction extended property, and appends the GUID row identifier last.
      ''' Each tag is set through the field right after its column is added, so the tag sits on the
      ''' same object that the row properties read.
      ''' </summary>
      Protected Sub AddColumns()
        Me.Columns.Add(Me.PKEYColumn)
        Me.Columns.Add(Me.REFPKEYColumn)
        Me.Columns.Add(Me.IDXColumn)
        ' VALUE through VALUEDB get no ColFunction tag; only the numbered columns carry one.
        Me.Columns.Add(Me.VALUEColumn)
        Me.Columns.Add(Me.VALUEFICColumn)
        Me.Columns.Add(Me.VALUEQMODEColumn)
        Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(Me.VALUEDBColumn)
        Me.Columns.Add(Me.VALUE1Column)
        ' Each numbered column gets exactly one ColFunction string, and the 23 strings are all
        ' different. The tag, not the column name, is therefore the only thing here that tells one
        ' numbered column from another.
        Me.VALUE1Column.ExtendedProperties("ColFunction") = "NULLALLOWED"
        Me.Columns.Add(Me.VALUE2Column)
        Me.VALUE2Column.ExtendedProperties("ColFunction") = "INSTEADOFNULL"
        Me.Columns.Add(Me.VALUE3Column)
        Me.VALUE3Column.ExtendedProperties("ColFunction") = "GALBETO"
        Me.Columns.Add(Me.VALUE4Column)
        Me.VALUE4Column.ExtendedProperties("ColFunction") = "SQMODE"
        Me.Columns.Add(Me.VALUE5Column)
        Me.VALUE5Column.ExtendedProperties("ColFunction") = "LKEY"
        Me.Columns.Add(Me.VALUE6Column)
        Me.VALUE6Column.ExtendedProperties("ColFunction") = "VFCNTX"
        Me.Columns.Add(Me.VALUE7Column)
        Me.VALUE7Column.ExtendedProperties("ColFunction") = "VFMODE"
        Me.Columns.Add(Me.VALUE8Column)
        Me.VALUE8Column.ExtendedProperties("ColFunction") = "WITHDATE"
        Me.Columns.Add(Me.VALUE9Column)
        Me.VALUE9Column.ExtendedProperties("ColFunction") = "WITHREFERENCE"
        Me.Columns.Add(Me.VALUE10Column)
        ' Tags from here on continue in column order, VALUE10 PROTECT through VALUE23 ONLYONCE;
        ' moving a tag line to another column changes that column's role without changing its
        ' name.
        Me.VALUE10Column.ExtendedProperties("ColFunction") = "PROTECT"
        Me.Columns.Add(Me.VALUE11Column)
        Me.VALUE11Column.ExtendedProperties("ColFunction") = "ATRTYPE"
        Me.Columns.Add(Me.VALUE12Column)
        Me.VALUE12Column.ExtendedProperties("ColFunction") = "UNITID"
        Me.Columns.Add(Me.VALUE13Column)
        Me.VALUE13Column.ExtendedProperties("ColFunction") = "UNITDECIMAL"
        Me.Columns.Add(Me.VALUE14Column)
        Me.VALUE14Column.ExtendedProperties("ColFunction") = "UNITMIN"
        Me.Columns.Add(Me.VALUE15Column)
        Me.VALUE15Column.ExtendedProperties("ColFunction") = "UNITMAX"
        Me.Columns.Add(Me.VALUE16Column)
        Me.VALUE16Column.ExtendedProperties("ColFunction") = "USEUNITMIN"
        Me.Columns.Add(Me.VALUE17Column)
        Me.VALUE17Column.ExtendedProperties("ColFunction") = "USEUNITMAX"
        Me.Columns.Add(Me.VALUE18Column)
        Me.VALUE18Column.ExtendedProperties("ColFunction") = "CURRENCYID"
        Me.Columns.Add(Me.VALUE19Column)
        Me.VALUE19Column.ExtendedProperties("ColFunction") = "ISATTRIBUTE"
        Me.Columns.Add(Me.VALUE20Column)
        Me.VALUE20Column.ExtendedProperties("ColFunction") = "COLORGRADIENT"
        Me.Columns.Add(Me.VALUE21Column)
        Me.VALUE21Column.ExtendedProperties("ColFunction") = "UNITIDVALUE"
        Me.Columns.Add(Me.VALUE22Column)
        Me.VALUE22Column.ExtendedProperties("ColFunction") = "WITHCOLORSCALE"
        Me.Columns.Add(Me.VALUE23Column)
        Me.VALUE23Column.ExtendedProperties("ColFunction") = "ONLYONCE"

        ' The ¤RowIdentifier column has no field. The relations find it by name through
        ' Columns.Column, and the view's CreateColumns does not expose it.
        Me.Columns.Add(New GuidColumn("¤RowIdentifier"))
        ' Looked up by this table's own name plus the column name. The flag is set after the Add,
        ' because the lookup needs the column to be present.
        Me.Column("COMBOBOXDEF", "¤RowIdentifier").ExtendedProperties("IsGuidColumn") = True

      End Sub

      ''' <summary>
      ''' Overridable, but the parented constructor still looks up all three child names when it
      ''' creates relations, so an override must keep creating these children.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()

        ' Each child table receives Me as its parent. The locals are not read afterwards, so the
        ' relation lookups by table name are what later find these tables.
        Dim comboboxdef_valuest00Table As New COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table(Me)

        Dim comboboxdef_valuest01Table As New COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table(Me)

        Dim comboboxdef_valuest02Table As New COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table(Me)

      End Sub

      ''' <summary>
      ''' Chooses a view constructor from the runtime type of parentRow, testing each known parent
      ''' type in turn; any other type goes to the base implementation. For example, a
      ''' COMBOBOXDEFRowView parent fails the first three tests and gets a COMBOBOXDEFView nested
      ''' under that row through parentRelation.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView

        Dim result As ObroFen.Data.ModelView

        ' With no parent row, the relation is ignored and the result is a root view over this
        ' whole table.
        If parentRow Is Nothing Then
          result = New COMBOBOXDEFView(Me)
        ElseIf TypeOf parentRow Is IPFDST01View.IPFDST01RowView Then
          result = New COMBOBOXDEFView(DirectCast(parentRow, IPFDST01View.IPFDST01RowView), parentRelation)
        ElseIf TypeOf parentRow Is IPFDST01View.IPFDST01Table.IPFDST01Row Then
          result = New COMBOBOXDEFView(DirectCast(parentRow, IPFDST01View.IPFDST01Table.IPFDST01Row), parentRelation)
        ElseIf TypeOf parentRow Is COMBOBOXDEFRowView Then
          result = New COMBOBOXDEFView(DirectCast(parentRow, COMBOBOXDEFRowView), parentRelation)
        ElseIf TypeOf parentRow Is COMBOBOXDEFTable.COMBOBOXDEFRow Then
          result = New COMBOBOXDEFView(DirectCast(parentRow, COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
        Else
          ' A new parent type needs its own branch above this line; otherwise it falls through to
          ' the base.
          result = MyBase.CreateView(parentRelation, parentRow)
        End If

        Return result
      End Function

      ''' <summary>
      ''' Copies the row's RowIdentifier into the primary key column, so a fresh row's PKEY starts
      ''' out equal to its identifier. It returns the same row object so that NewRow can return it
      ''' directly.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

        result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier

        Return result

      End Function

      ''' <summary>
      ''' Every row created here passes through InitRow before the caller sees it.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return Me.InitRow(New COMBOBOXDEFRow(Me))
      End Function

      ''' <summary>
      ''' Kept in step with NewRow, which creates COMBOBOXDEFRow.
      ''' </summary>
      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(COMBOBOXDEFRow)
        End Get
      End Property

      ''' <summary>
      ''' Reports the PI table kind, matching the BaseTypes.PI namespace this class lives in.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.PI
        End Get
      End Property

      ''' <summary>
      ''' Typed row. Each property casts _container to COMBOBOXDEFTable and reads or writes through
      ''' that table's column field, so the row must belong to a COMBOBOXDEFTable or every accessor
      ''' throws InvalidCastException.
      ''' </summary>
      Public Class COMBOBOXDEFRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As COMBOBOXDEFTable)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' InitRow sets this to the row identifier on creation; assigning another value here
        ''' replaces the key.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return Me.Get(CType(Me._container, COMBOBOXDEFTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, COMBOBOXDEFTable).PKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' REFPKEY has no view counterpart, so this accessor is the typed way to reach it.
        ''' </summary>
        Public Property REFPKEY As String
          Get
            Return Me.Get(CType(Me._container, COMBOBOXDEFTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, COMBOBOXDEFTable).REFPKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' The only Integer accessor; a new row reads 0 here if the column default set in the
        ''' constructor applies.
        ''' </summary>
        Public Property IDX As Integer
          Get
            Return Me.Get(CType(Me._container, COMBOBOXDEFTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.Set(CType(Me._container, COMBOBOXDEFTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return Me.Get(CType(Me._container, COMBOBOXDEFTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, COMBOBOXDEFTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return Me.Get(CType(Me._container, COMBOBOXDEFTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, COMBOBOXDEFTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return Me.Get(CType(Me._container, COMBOBOXDEFTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, COMBOBOXDEFTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(CType(Me._container, COMBOBOXDEFTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, COMBOBOXDEFTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB As String
          Get
            Return Me.Get(CType(Me._container, COMBOBOXDEFTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, COMBOBOXDEFTable).VALUEDBColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' The VALUE1 to VALUE23 accessors below map to the columns tagged in AddColumns, from
        ''' VALUE1 with NULLALLOWED through VALUE23 with ONLYONCE.
        ''' </summary>
        Public Property VALUE1 As String
          Get
            Return Me.Get(CType(Me._container, COMBOBOXDEFTable).VALUE1Column)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, COMBOBOXDEFTable).VALUE1Column, value)
          End Set
        End Property

        Public Property VALUE2 As String
          Get
            Return Me.Get(CType(Me._container, COMBOBOXDEFTable).VALUE2Column)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, COMBOBOXDEFTable).VALUE2Column, value)
          End Set
        End Property

        Public Property VALUE3 As String
          Get
            Return Me.Get(CType(Me._container, COMBOBOXDEFTable).VALUE3Column)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, COMBOBOXDEFTable).VALUE3Column, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUE4 is the column tagged SQMODE, which is distinct from the untagged VALUEQMODE
        ''' column above.
        ''' </summary>
        Public Property VALUE4 As String
          Get
            Return Me.Get(CType(Me._container, COMBOBOXDEFTable).VALUE4Column)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, COMBOBOXDEFTable).VALUE4Column, value)
          End Set
        End Property

        Public Property VALUE5 As String
          Get
            Return Me.Get(CType(Me._container, COMBOBOXDEFTable).VALUE5Column)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, COMBOBOXDEFTable).VALUE5Column, value)
          End Set
        End Property

        Public Property VALUE6 As String
          Get
            Return Me.Get(CType(Me._container, COMBOBOXDEFTable).VALUE6Column)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, COMBOBOXDEFTable).VALUE6Column, value)
          End Set
        End Property

        Public Property VALUE7 As String
          Get
            Return Me.Get(CType(Me._container, COMBOBOXDEFTable).VALUE7Column)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, COMBOBOXDEFTable).VALUE7Column, value)
          End Set
        End Property

        Public Property VALUE8 As String
          Get
            Return Me.Get(CType(Me._container, COMBOBOXDEFTable).VALUE8Column)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, COMBOBOXDEFTable).VALUE8Column, value)
          End Set
        End Property

        Public Property VALUE9 As String
          Get
            Return Me.Get(CType(Me._container, COMBOBOXDEFTable).VALUE9Column)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, COMBOBOXDEFTable).VALUE9Column, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUE10 is the column tagged PROTECT.
        ''' </summary>
        Public Property VALUE10 As String
          Get
            Return Me.Get(CType(Me._container, COMBOBOXDEFTable).VALUE10Column)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, COMBOBOXDEFTable).VALUE10Column, value)
          End Set
        End Property

        Public Property VALUE11 As String
          Get
            Return Me.Get(CType(Me._container, COMBOBOXDEFTable).VALUE11Column)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, COMBOBOXDEFTable).VALUE11Column, value)
          End Set
        End Property

        Public Property VALUE12 As String
          Get
            Return Me.Get(CType(Me._container, COMBOBOXDEFTable).VALUE12Column)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, COMBOBOXDEFTable).VALUE12Column, value)
          End Set
        End Property

        Public Property VALUE13 As String
          Get
            Return Me.Get(CType(Me._container, COMBOBOXDEFTable).VALUE13Column)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, COMBOBOXDEFTable).VALUE13Column, value)
          End Set
        End Property

        Public Property VALUE14 As String
          Get
            Return Me.Get(CType(Me._container, COMBOBOXDEFTable).VALUE14Column)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, COMBOBOXDEFTable).VALUE14Column, value)
          End Set
        End Property

        Public Property VALUE15 As String
          Get
            Return Me.Get(CType(Me._container, COMBOBOXDEFTable).VALUE15Column)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, COMBOBOXDEFTable).VALUE15Column, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUE16 and VALUE17 carry USEUNITMIN and USEUNITMAX, alongside VALUE14 and VALUE15 with
        ''' UNITMIN and UNITMAX.
        ''' </summary>
        Public Property VALUE16 As String
          Get
            Return Me.Get(CType(Me._container, COMBOBOXDEFTable).VALUE16Column)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, COMBOBOXDEFTable).VALUE16Column, value)
          End Set
        End Property

        Public Property VALUE17 As String
          Get
            Return Me.Get(CType(Me._container, COMBOBOXDEFTable).VALUE17Column)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, COMBOBOXDEFTable).VALUE17Column, value)
          End Set
        End Property

        Public Property VALUE18 As String
          Get
            Return Me.Get(CType(Me._container, COMBOBOXDEFTable).VALUE18Column)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, COMBOBOXDEFTable).VALUE18Column, value)
          End Set
        End Property

        Public Property VALUE19 As String
          Get
            Return Me.Get(CType(Me._container, COMBOBOXDEFTable).VALUE19Column)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, COMBOBOXDEFTable).VALUE19Column, value)
          End Set
        End Property

        Public Property VALUE20 As String
          Get
            Return Me.Get(CType(Me._container, COMBOBOXDEFTable).VALUE20Column)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, COMBOBOXDEFTable).VALUE20Column, value)
          End Set
        End Property

        Public Property VALUE21 As String
          Get
            Return Me.Get(CType(Me._container, COMBOBOXDEFTable).VALUE21Column)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, COMBOBOXDEFTable).VALUE21Column, value)
          End Set
        End Property

        Public Property VALUE22 As String
          Get
            Return Me.Get(CType(Me._container, COMBOBOXDEFTable).VALUE22Column)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, COMBOBOXDEFTable).VALUE22Column, value)
          End Set
        End Property

        ''' <summary>
        ''' Last typed accessor; the ¤RowIdentifier column has no property here and is reached only
        ''' through the base row.
        ''' </summary>
        Public Property VALUE23 As String
          Get
            Return Me.Get(CType(Me._container, COMBOBOXDEFTable).VALUE23Column)
          End Get
          Set(value As String)
            Me.Set(CType(Me._container, COMBOBOXDEFTable).VALUE23Column, value)
          End Set
        End Property

      End Class

    End Class

    Partial Public Class COMBOBOXDEFRowView
      Inherits ModelRowView

      ''' <summary>
      ''' Row view properties read and write through the view's COMBOBOXDEF_ columns by casting
      ''' _container to COMBOBOXDEFView, so a row view works only inside that view type. DisplayName
      ''' supplies the caption that System.ComponentModel consumers show; here VALUE appears as
      ''' COMBOBOXDEF_DESC rather than under its own name.
      ''' </summary>
      <DisplayName("COMBOBOXDEF_DESC")>
      Public Property COMBOBOXDEF_VALUE As String
        Get
          Return Me.Get(Of String)(CType(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' From here, captions drop the COMBOBOXDEF_ prefix, so the property COMBOBOXDEF_VALUEFIC
      ''' shows as VALUEFIC.
      ''' </summary>
      <DisplayName("VALUEFIC")>
      Public Property COMBOBOXDEF_VALUEFIC As String
        Get
          Return Me.Get(Of String)(CType(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUEFICColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUEFICColumn, value)
        End Set
      End Property

      <DisplayName("VALUEQMODE")>
      Public Property COMBOBOXDEF_VALUEQMODE As String
        Get
          Return Me.Get(Of String)(CType(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUEQMODEColumn, value)
        End Set
      End Property

      <DisplayName("VALUEINFOCONDPARAM")>
      Public Property COMBOBOXDEF_VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(Of String)(CType(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' VALUEDB is shown under the plain name COMBOBOXDEF, so this property and COMBOBOXDEF_VALUE
      ''' are the two whose captions differ from their column suffix.
      ''' </summary>
      <DisplayName("COMBOBOXDEF")>
      Public Property COMBOBOXDEF_VALUEDB As String
        Get
          Return Me.Get(Of String)(CType(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUEDBColumn)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUEDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' From here on, each caption is the column suffix, VALUE1 through VALUE23. Each property
      ''' reaches, through its view column, the table column tagged in AddColumns; here that is the
      ''' NULLALLOWED column.
      ''' </summary>
      <DisplayName("VALUE1")>
      Public Property COMBOBOXDEF_VALUE1 As String
        Get
          Return Me.Get(Of String)(CType(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE1Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE1Column, value)
        End Set
      End Property

      ''' <summary>
      ''' Reaches the table column tagged INSTEADOFNULL.
      ''' </summary>
      <DisplayName("VALUE2")>
      Public Property COMBOBOXDEF_VALUE2 As String
        Get
          Return Me.Get(Of String)(CType(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE2Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE2Column, value)
        End Set
      End Property

      <DisplayName("VALUE3")>
      Public Property COMBOBOXDEF_VALUE3 As String
        Get
          Return Me.Get(Of String)(CType(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE3Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE3Column, value)
        End Set
      End Property

      ''' <summary>
      ''' Reaches the table column tagged SQMODE.
      ''' </summary>
      <DisplayName("VALUE4")>
      Public Property COMBOBOXDEF_VALUE4 As String
        Get
          Return Me.Get(Of String)(CType(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE4Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE4Column, value)
        End Set
      End Property

      ''' <summary>
      ''' Reaches the table column tagged LKEY.
      ''' </summary>
      <DisplayName("VALUE5")>
      Public Property COMBOBOXDEF_VALUE5 As String
        Get
          Return Me.Get(Of String)(CType(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE5Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE5Column, value)
        End Set
      End Property

      <DisplayName("VALUE6")>
      Public Property COMBOBOXDEF_VALUE6 As String
        Get
          Return Me.Get(Of String)(CType(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE6Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE6Column, value)
        End Set
      End Property

      <DisplayName("VALUE7")>
      Public Property COMBOBOXDEF_VALUE7 As String
        Get
          Return Me.Get(Of String)(CType(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE7Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE7Column, value)
        End Set
      End Property

      ''' <summary>
      ''' Reaches the table column tagged WITHDATE.
      ''' </summary>
      <DisplayName("VALUE8")>
      Public Property COMBOBOXDEF_VALUE8 As String
        Get
          Return Me.Get(Of String)(CType(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE8Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE8Column, value)
        End Set
      End Property

      <DisplayName("VALUE9")>
      Public Property COMBOBOXDEF_VALUE9 As String
        Get
          Return Me.Get(Of String)(CType(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE9Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE9Column, value)
        End Set
      End Property

      ''' <summary>
      ''' Reaches the table column tagged PROTECT.
      ''' </summary>
      <DisplayName("VALUE10")>
      Public Property COMBOBOXDEF_VALUE10 As String
        Get
          Return Me.Get(Of String)(CType(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE10Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE10Column, value)
        End Set
      End Property

      <DisplayName("VALUE11")>
      Public Property COMBOBOXDEF_VALUE11 As String
        Get
          Return Me.Get(Of String)(CType(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE11Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE11Column, value)
        End Set
      End Property

      ''' <summary>
      ''' Reaches the table column tagged UNITID; VALUE21 carries the related UNITIDVALUE tag.
      ''' </summary>
      <DisplayName("VALUE12")>
      Public Property COMBOBOXDEF_VALUE12 As String
        Get
          Return Me.Get(Of String)(CType(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE12Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE12Column, value)
        End Set
      End Property

      <DisplayName("VALUE13")>
      Public Property COMBOBOXDEF_VALUE13 As String
        Get
          Return Me.Get(Of String)(CType(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE13Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE13Column, value)
        End Set
      End Property

      <DisplayName("VALUE14")>
      Public Property COMBOBOXDEF_VALUE14 As String
        Get
          Return Me.Get(Of String)(CType(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE14Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE14Column, value)
        End Set
      End Property

      <DisplayName("VALUE15")>
      Public Property COMBOBOXDEF_VALUE15 As String
        Get
          Return Me.Get(Of String)(CType(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE15Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE15Column, value)
        End Set
      End Property

      <DisplayName("VALUE16")>
      Public Property COMBOBOXDEF_VALUE16 As String
        Get
          Return Me.Get(Of String)(CType(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE16Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE16Column, value)
        End Set
      End Property

      <DisplayName("VALUE17")>
      Public Property COMBOBOXDEF_VALUE17 As String
        Get
          Return Me.Get(Of String)(CType(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE17Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE17Column, value)
        End Set
      End Property

      ''' <summary>
      ''' Reaches the table column tagged CURRENCYID.
      ''' </summary>
      <DisplayName("VALUE18")>
      Public Property COMBOBOXDEF_VALUE18 As String
        Get
          Return Me.Get(Of String)(CType(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE18Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE18Column, value)
        End Set
      End Property

      <DisplayName("VALUE19")>
      Public Property COMBOBOXDEF_VALUE19 As String
        Get
          Return Me.Get(Of String)(CType(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE19Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE19Column, value)
        End Set
      End Property

      ''' <summary>
      ''' Reaches the table column tagged COLORGRADIENT; VALUE22 carries WITHCOLORSCALE.
      ''' </summary>
      <DisplayName("VALUE20")>
      Public Property COMBOBOXDEF_VALUE20 As String
        Get
          Return Me.Get(Of String)(CType(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE20Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE20Column, value)
        End Set
      End Property

      <DisplayName("VALUE21")>
      Public Property COMBOBOXDEF_VALUE21 As String
        Get
          Return Me.Get(Of String)(CType(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE21Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE21Column, value)
        End Set
      End Property

      <DisplayName("VALUE22")>
      Public Property COMBOBOXDEF_VALUE22 As String
        Get
          Return Me.Get(Of String)(CType(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE22Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE22Column, value)
        End Set
      End Property

      ''' <summary>
      ''' Last row view property, reaching the table column tagged ONLYONCE. Each of the 28 view
      ''' columns has exactly one property in this class.
      ''' </summary>
      <DisplayName("VALUE23")>
      Public Property COMBOBOXDEF_VALUE23 As String
        Get
          Return Me.Get(Of String)(CType(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE23Column)
        End Get
        Set(value As String)
          Me.Set(Of String)(CType(Me._container, COMBOBOXDEFView).COMBOBOXDEF_VALUE23Column, value)
        End Set
      End Property

    End Class

#End Region

  End Class

End Namespace
