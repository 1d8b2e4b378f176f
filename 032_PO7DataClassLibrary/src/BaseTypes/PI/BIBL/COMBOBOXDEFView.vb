Imports PO7DataClassLibrary.BaseTypes.PI.BIBL.BIBLST08View.BIBLST08Table.BIBLST08Row
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Collections.Generic
Imports ObroFen.Interfaces
Imports PO7DataClassLibrary.General.Datasets

Namespace BaseTypes.PI.BIBL

  Partial Public Class COMBOBOXDEFView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' This view adds columns from three tables: the selected value, date and comment from
    ''' BIBLST08, all COMBOBOXDEF configuration values, and the related variable field from
    ''' COMBOVARFIELD. Each view column is named &lt;table&gt;_&lt;column&gt; after the column it
    ''' wraps.
    ''' </summary>
    Protected _BIBLST08_COMBOBOXVALUEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Assigned in CreateColumns from the BIBLST08 table's COMBODATEColumn. It is the one field
    ''' here with DateTime as both type arguments, and the row view's BIBLST08_COMBODATE property
    ''' reads and writes through it.
    ''' </summary>
    Protected _BIBLST08_COMBODATEColumn As ModelColumn(Of DateTime, DateTime)
    ''' <summary>
    ''' Wraps the BIBLST08 table's COMBOCOMMENTColumn and is the last of the three BIBLST08 columns
    ''' that CreateColumns appends.
    ''' </summary>
    Protected _BIBLST08_COMBOCOMMENTColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Wraps the VALUE column of the COMBOBOXDEF table. The row view exposes it as
    ''' COMBOBOXDEF_VALUE but under the display name COMBOBOXDEF_DESC.
    ''' </summary>
    Protected _COMBOBOXDEF_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' This field and the next two wrap VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM. In the row
    ''' view their display names are the bare column names, without the COMBOBOXDEF_ prefix.
    ''' </summary>
    Protected _COMBOBOXDEF_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUEQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' COMBOVARFIELD has a column with the same name. The view tells the two apart only by the
    ''' table prefix in each view column name.
    ''' </summary>
    Protected _COMBOBOXDEF_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Wraps VALUEDB. The row view gives it the display name COMBOBOXDEF, which is the table name
    ''' alone.
    ''' </summary>
    Protected _COMBOBOXDEF_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Wraps table column VALUE1, which AddColumns tags with ColFunction NULLALLOWED. Like every
    ''' field here, it stays Nothing until CreateColumns runs.
    ''' </summary>
    Protected _COMBOBOXDEF_VALUE1Column As ModelColumn(Of String, String)
    ''' <summary>
    ''' Wraps VALUE2, whose ColFunction tag is INSTEADOFNULL.
    ''' </summary>
    Protected _COMBOBOXDEF_VALUE2Column As ModelColumn(Of String, String)
    ''' <summary>
    ''' Wraps VALUE3, whose ColFunction tag is GALBETO.
    ''' </summary>
    Protected _COMBOBOXDEF_VALUE3Column As ModelColumn(Of String, String)
    ''' <summary>
    ''' Wraps VALUE4, whose ColFunction tag is SQMODE.
    ''' </summary>
    Protected _COMBOBOXDEF_VALUE4Column As ModelColumn(Of String, String)
    ''' <summary>
    ''' Wraps VALUE5, whose ColFunction tag is LKEY.
    ''' </summary>
    Protected _COMBOBOXDEF_VALUE5Column As ModelColumn(Of String, String)
    ''' <summary>
    ''' Wraps VALUE6, whose ColFunction tag is VFCNTX.
    ''' </summary>
    Protected _COMBOBOXDEF_VALUE6Column As ModelColumn(Of String, String)
    ''' <summary>
    ''' Wraps VALUE7, whose ColFunction tag is VFMODE.
    ''' </summary>
    Protected _COMBOBOXDEF_VALUE7Column As ModelColumn(Of String, String)
    ''' <summary>
    ''' Wraps VALUE8, whose ColFunction tag is WITHDATE.
    ''' </summary>
    Protected _COMBOBOXDEF_VALUE8Column As ModelColumn(Of String, String)
    ''' <summary>
    ''' Wraps VALUE9, whose ColFunction tag is WITHREFERENCE.
    ''' </summary>
    Protected _COMBOBOXDEF_VALUE9Column As ModelColumn(Of String, String)
    ''' <summary>
    ''' Wraps VALUE10, whose ColFunction tag is PROTECT.
    ''' </summary>
    Protected _COMBOBOXDEF_VALUE10Column As ModelColumn(Of String, String)
    ''' <summary>
    ''' Wraps VALUE11, whose ColFunction tag is ATRTYPE.
    ''' </summary>
    Protected _COMBOBOXDEF_VALUE11Column As ModelColumn(Of String, String)
    ''' <summary>
    ''' Wraps VALUE12, whose ColFunction tag is UNITID.
    ''' </summary>
    Protected _COMBOBOXDEF_VALUE12Column As ModelColumn(Of String, String)
    ''' <summary>
    ''' Wraps VALUE13, whose ColFunction tag is UNITDECIMAL.
    ''' </summary>
    Protected _COMBOBOXDEF_VALUE13Column As ModelColumn(Of String, String)
    ''' <summary>
    ''' Wraps VALUE14, whose ColFunction tag is UNITMIN.
    ''' </summary>
    Protected _COMBOBOXDEF_VALUE14Column As ModelColumn(Of String, String)
    ''' <summary>
    ''' Wraps VALUE15, whose ColFunction tag is UNITMAX.
    ''' </summary>
    Protected _COMBOBOXDEF_VALUE15Column As ModelColumn(Of String, String)
    ''' <summary>
    ''' Wraps VALUE16, whose ColFunction tag is USEUNITMIN.
    ''' </summary>
    Protected _COMBOBOXDEF_VALUE16Column As ModelColumn(Of String, String)
    ''' <summary>
    ''' Wraps VALUE17, whose ColFunction tag is USEUNITMAX.
    ''' </summary>
    Protected _COMBOBOXDEF_VALUE17Column As ModelColumn(Of String, String)
    ''' <summary>
    ''' Wraps VALUE18, whose ColFunction tag is CURRENCYID.
    ''' </summary>
    Protected _COMBOBOXDEF_VALUE18Column As ModelColumn(Of String, String)
    ''' <summary>
    ''' Wraps VALUE19, whose ColFunction tag is ISATTRIBUTE.
    ''' </summary>
    Protected _COMBOBOXDEF_VALUE19Column As ModelColumn(Of String, String)
    ''' <summary>
    ''' Wraps VALUE20, whose ColFunction tag is COLORGRADIENT.
    ''' </summary>
    Protected _COMBOBOXDEF_VALUE20Column As ModelColumn(Of String, String)
    ''' <summary>
    ''' Wraps VALUE21, whose ColFunction tag is UNITIDVALUE.
    ''' </summary>
    Protected _COMBOBOXDEF_VALUE21Column As ModelColumn(Of String, String)
    ''' <summary>
    ''' Wraps VALUE22, whose ColFunction tag is WITHCOLORSCALE.
    ''' </summary>
    Protected _COMBOBOXDEF_VALUE22Column As ModelColumn(Of String, String)
    ''' <summary>
    ''' Wraps VALUE23, whose ColFunction tag is ONLYONCE. It is the last of the 28 COMBOBOXDEF view
    ''' columns.
    ''' </summary>
    Protected _COMBOBOXDEF_VALUE23Column As ModelColumn(Of String, String)
    ''' <summary>
    ''' First of the five COMBOVARFIELD columns. Its row view display name is COMBOVARFIELD_DESC, in
    ''' the same way that the COMBOBOXDEF VALUE column shows as COMBOBOXDEF_DESC.
    ''' </summary>
    Protected _COMBOVARFIELD_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Unlike its COMBOBOXDEF counterpart, this column keeps the COMBOVARFIELD_ prefix in its row
    ''' view display name.
    ''' </summary>
    Protected _COMBOVARFIELD_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _COMBOVARFIELD_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _COMBOVARFIELD_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' This is the last field, and its column is the last one CreateColumns appends. That makes 36
    ''' joined columns: 3 from BIBLST08, 28 from COMBOBOXDEF and 5 from COMBOVARFIELD. The class
    ''' declares no view field for PKEY, REFPKEY or IDX.
    ''' </summary>
    Protected _COMBOVARFIELD_VALUEDBColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' This builds a view over the whole table with no parent row. CreateView uses it when it is
    ''' given a missing parent.
    ''' </summary>
    Public Sub New(mt As COMBOBOXDEFTable)
      ' The table arrives as mt with no relation. CreateView reaches this overload only when
      ' parentRow is Nothing, and then the parentRelation it was given is dropped.
      MyBase.New("COMBOBOXDEF", mt)
    End Sub

    ''' <summary>
    ''' The four parent-row constructors differ only in the kind of parent they accept. Each one
    ''' passes the same view name, COMBOBOXDEF, and the relation to the base class.
    ''' </summary>
    Public Sub New(parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, relation As ModelRelation)
      ' Takes a COMBOBOXDEF table row as parent, so a COMBOBOXDEF view can sit under a row of its
      ' own table type. CreateView chooses it only after the three other type tests have failed.
      MyBase.New("COMBOBOXDEF", parentRow, relation)
    End Sub

    ''' <summary>
    ''' CreateView chooses this overload for a BIBLST08RowView parent. The DirectCast there gives
    ''' the argument this static type, which binds the call to this constructor.
    ''' </summary>
    Public Sub New(parentRow As BIBLST08View.BIBLST08RowView, relation As ModelRelation)
      MyBase.New("COMBOBOXDEF", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Takes the BIBLST08 table row rather than its row view. CreateView tests for BIBLST08RowView
    ''' first and only then for BIBLST08Row.
    ''' </summary>
    Public Sub New(parentRow As BIBLST08View.BIBLST08Table.BIBLST08Row, relation As ModelRelation)
      MyBase.New("COMBOBOXDEF", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Takes a COMBOBOXDEF row view as parent. CreateView tests this type before COMBOBOXDEFRow.
    ''' </summary>
    Public Sub New(parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, relation As ModelRelation)
      MyBase.New("COMBOBOXDEF", parentRow, relation)
    End Sub

    ''' <summary>
    ''' The base columns are created first. The joined columns are then appended in the same order
    ''' as the fields above.
    ''' </summary>
    Protected Overrides Sub CreateColumns()

      ' This must run before the joined columns are appended, because each Add below goes after
      ' whatever the base put in Columns. With N base columns, BIBLST08_COMBOBOXVALUE lands at
      ' zero-based index N and COMBOVARFIELD_VALUEDB at index N + 35.
      MyBase.CreateColumns()

      ' The ! operator looks each table up by the literal key BIBLST08, COMBOBOXDEF or
      ' COMBOVARFIELD. These keys must match the names the tables were registered under, and the
      ' result is converted to the declared table type.
      Dim bIBLST08View_BIBLST08Table As BIBLST08View.BIBLST08Table = _tables!BIBLST08
      ' Like the other two tables, this one comes from the _tables lookup and not from the mt
      ' constructor argument. All three lookups finish before any view column is built.
      Dim cOMBOBOXDEFView_COMBOBOXDEFTable As COMBOBOXDEFView.COMBOBOXDEFTable = _tables!COMBOBOXDEF
      ' COMBOVARFIELDTable is a nested type of BIBLST08View, not of a view of its own.
      Dim cOMBOVARFIELDView_COMBOVARFIELDTable As BIBLST08View.COMBOVARFIELDTable = _tables!COMBOVARFIELD


      ' The first argument is the name the column has in this view. The second is the source
      ' column in the BIBLST08 table.
      _BIBLST08_COMBOBOXVALUEColumn = New ModelColumn(Of String, String)("BIBLST08_COMBOBOXVALUE",
          bIBLST08View_BIBLST08Table.COMBOBOXVALUEColumn)
      ' Each field is assigned before its Add, so the property that returns it is already set once
      ' the column is in Columns. If a later constructor call throws, the fields assigned earlier
      ' stay set and the later ones stay Nothing.
      Columns.Add(_BIBLST08_COMBOBOXVALUEColumn)

      ' This is the only DateTime column in the view; every other joined column is a String.
      _BIBLST08_COMBODATEColumn = New ModelColumn(Of DateTime, DateTime)("BIBLST08_COMBODATE",
          bIBLST08View_BIBLST08Table.COMBODATEColumn)
      ' BIBLST08_COMBODATE is the second joined column, at index N + 1 in the example above.
      Columns.Add(_BIBLST08_COMBODATEColumn)

      _BIBLST08_COMBOCOMMENTColumn = New ModelColumn(Of String, String)("BIBLST08_COMBOCOMMENT",
          bIBLST08View_BIBLST08Table.COMBOCOMMENTColumn)
      Columns.Add(_BIBLST08_COMBOCOMMENTColumn)

      ' The COMBOBOXDEF_ columns wrap this view's own table, from VALUE through VALUE23.
      _COMBOBOXDEF_VALUEColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE",
          cOMBOBOXDEFView_COMBOBOXDEFTable.VALUEColumn)
      ' The view column name is the table column name VALUE with the COMBOBOXDEF_ prefix added.
      ' Every view column built in this method follows the same rule.
      Columns.Add(_COMBOBOXDEF_VALUEColumn)

      _COMBOBOXDEF_VALUEFICColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEFIC",
          cOMBOBOXDEFView_COMBOBOXDEFTable.VALUEFICColumn)
      Columns.Add(_COMBOBOXDEF_VALUEFICColumn)

      _COMBOBOXDEF_VALUEQMODEColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEQMODE",
          cOMBOBOXDEFView_COMBOBOXDEFTable.VALUEQMODEColumn)
      Columns.Add(_COMBOBOXDEF_VALUEQMODEColumn)

      _COMBOBOXDEF_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEINFOCONDPARAM",
          cOMBOBOXDEFView_COMBOBOXDEFTable.VALUEINFOCONDPARAMColumn)
      Columns.Add(_COMBOBOXDEF_VALUEINFOCONDPARAMColumn)

      _COMBOBOXDEF_VALUEDBColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEDB",
          cOMBOBOXDEFView_COMBOBOXDEFTable.VALUEDBColumn)
      ' VALUEDB is the fifth and last of the untagged COMBOBOXDEF value columns. The 23 numbered
      ' columns that follow are the ones AddColumns tags with ColFunction.
      Columns.Add(_COMBOBOXDEF_VALUEDBColumn)

      ' Worked trace of the naming: table column VALUE1 becomes view column COMBOBOXDEF_VALUE1.
      ' The COMBOBOXDEF_VALUE1Column property returns it, and the row view property
      ' COMBOBOXDEF_VALUE1 reads it under the display name VALUE1.
      _COMBOBOXDEF_VALUE1Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE1",
          cOMBOBOXDEFView_COMBOBOXDEFTable.VALUE1Column)
      Columns.Add(_COMBOBOXDEF_VALUE1Column)

      _COMBOBOXDEF_VALUE2Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE2",
          cOMBOBOXDEFView_COMBOBOXDEFTable.VALUE2Column)
      Columns.Add(_COMBOBOXDEF_VALUE2Column)

      _COMBOBOXDEF_VALUE3Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE3",
          cOMBOBOXDEFView_COMBOBOXDEFTable.VALUE3Column)
      Columns.Add(_COMBOBOXDEF_VALUE3Column)

      _COMBOBOXDEF_VALUE4Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE4",
          cOMBOBOXDEFView_COMBOBOXDEFTable.VALUE4Column)
      Columns.Add(_COMBOBOXDEF_VALUE4Column)

      _COMBOBOXDEF_VALUE5Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE5",
          cOMBOBOXDEFView_COMBOBOXDEFTable.VALUE5Column)
      Columns.Add(_COMBOBOXDEF_VALUE5Column)

      _COMBOBOXDEF_VALUE6Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE6",
          cOMBOBOXDEFView_COMBOBOXDEFTable.VALUE6Column)
      Columns.Add(_COMBOBOXDEF_VALUE6Column)

      _COMBOBOXDEF_VALUE7Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE7",
          cOMBOBOXDEFView_COMBOBOXDEFTable.VALUE7Column)
      Columns.Add(_COMBOBOXDEF_VALUE7Column)

      _COMBOBOXDEF_VALUE8Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE8",
          cOMBOBOXDEFView_COMBOBOXDEFTable.VALUE8Column)
      Columns.Add(_COMBOBOXDEF_VALUE8Column)

      _COMBOBOXDEF_VALUE9Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE9",
          cOMBOBOXDEFView_COMBOBOXDEFTable.VALUE9Column)
      Columns.Add(_COMBOBOXDEF_VALUE9Column)

      _COMBOBOXDEF_VALUE10Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE10",
          cOMBOBOXDEFView_COMBOBOXDEFTable.VALUE10Column)
      Columns.Add(_COMBOBOXDEF_VALUE10Column)

      _COMBOBOXDEF_VALUE11Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE11",
          cOMBOBOXDEFView_COMBOBOXDEFTable.VALUE11Column)
      Columns.Add(_COMBOBOXDEF_VALUE11Column)

      _COMBOBOXDEF_VALUE12Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE12",
          cOMBOBOXDEFView_COMBOBOXDEFTable.VALUE12Column)
      Columns.Add(_COMBOBOXDEF_VALUE12Column)

      _COMBOBOXDEF_VALUE13Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE13",
          cOMBOBOXDEFView_COMBOBOXDEFTable.VALUE13Column)
      Columns.Add(_COMBOBOXDEF_VALUE13Column)

      _COMBOBOXDEF_VALUE14Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE14",
          cOMBOBOXDEFView_COMBOBOXDEFTable.VALUE14Column)
      Columns.Add(_COMBOBOXDEF_VALUE14Column)

      _COMBOBOXDEF_VALUE15Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE15",
          cOMBOBOXDEFView_COMBOBOXDEFTable.VALUE15Column)
      Columns.Add(_COMBOBOXDEF_VALUE15Column)

      _COMBOBOXDEF_VALUE16Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE16",
          cOMBOBOXDEFView_COMBOBOXDEFTable.VALUE16Column)
      Columns.Add(_COMBOBOXDEF_VALUE16Column)

      _COMBOBOXDEF_VALUE17Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE17",
          cOMBOBOXDEFView_COMBOBOXDEFTable.VALUE17Column)
      Columns.Add(_COMBOBOXDEF_VALUE17Column)

      _COMBOBOXDEF_VALUE18Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE18",
          cOMBOBOXDEFView_COMBOBOXDEFTable.VALUE18Column)
      Columns.Add(_COMBOBOXDEF_VALUE18Column)

      _COMBOBOXDEF_VALUE19Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE19",
          cOMBOBOXDEFView_COMBOBOXDEFTable.VALUE19Column)
      Columns.Add(_COMBOBOXDEF_VALUE19Column)

      _COMBOBOXDEF_VALUE20Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE20",
          cOMBOBOXDEFView_COMBOBOXDEFTable.VALUE20Column)
      Columns.Add(_COMBOBOXDEF_VALUE20Column)

      _COMBOBOXDEF_VALUE21Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE21",
          cOMBOBOXDEFView_COMBOBOXDEFTable.VALUE21Column)
      Columns.Add(_COMBOBOXDEF_VALUE21Column)

      _COMBOBOXDEF_VALUE22Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE22",
          cOMBOBOXDEFView_COMBOBOXDEFTable.VALUE22Column)
      Columns.Add(_COMBOBOXDEF_VALUE22Column)

      _COMBOBOXDEF_VALUE23Column = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUE23",
          cOMBOBOXDEFView_COMBOBOXDEFTable.VALUE23Column)
      ' VALUE23 closes the COMBOBOXDEF block, which then holds 28 columns: VALUE, VALUEFIC,
      ' VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB and VALUE1 to VALUE23.
      Columns.Add(_COMBOBOXDEF_VALUE23Column)

      ' The five COMBOVARFIELD columns mirror the first five COMBOBOXDEF columns by name: VALUE,
      ' VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB. They wrap the COMBOVARFIELD table
      ' instead.
      _COMBOVARFIELD_VALUEColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUE",
          cOMBOVARFIELDView_COMBOVARFIELDTable.VALUEColumn)
      ' The COMBOVARFIELD_ prefix keeps these view names distinct from the COMBOBOXDEF ones even
      ' where the table column names are equal, as VALUE is here.
      Columns.Add(_COMBOVARFIELD_VALUEColumn)

      _COMBOVARFIELD_VALUEFICColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEFIC",
          cOMBOVARFIELDView_COMBOVARFIELDTable.VALUEFICColumn)
      Columns.Add(_COMBOVARFIELD_VALUEFICColumn)

      _COMBOVARFIELD_VALUEQMODEColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEQMODE",
          cOMBOVARFIELDView_COMBOVARFIELDTable.VALUEQMODEColumn)
      Columns.Add(_COMBOVARFIELD_VALUEQMODEColumn)

      _COMBOVARFIELD_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEINFOCONDPARAM",
          cOMBOVARFIELDView_COMBOVARFIELDTable.VALUEINFOCONDPARAMColumn)
      Columns.Add(_COMBOVARFIELD_VALUEINFOCONDPARAMColumn)

      _COMBOVARFIELD_VALUEDBColumn = New ModelColumn(Of String, String)("COMBOVARFIELD_VALUEDB",
          cOMBOVARFIELDView_COMBOVARFIELDTable.VALUEDBColumn)
      ' Last Add of the method. A new joined column goes after this line, together with a matching
      ' field and a property that returns it.
      Columns.Add(_COMBOVARFIELD_VALUEDBColumn)

    End Sub

    ''' <summary>
    ''' These properties return the fields as they are, so they read Nothing until CreateColumns has
    ''' run.
    ''' </summary>
    Public ReadOnly Property BIBLST08_COMBOBOXVALUEColumn As ModelColumn(Of String, String)
      Get
        ' Backs the row view's BIBLST08_COMBOBOXVALUE property, whose display name is the same
        ' string.
        Return _BIBLST08_COMBOBOXVALUEColumn
      End Get
    End Property

    Public ReadOnly Property BIBLST08_COMBODATEColumn As ModelColumn(Of DateTime, DateTime)
      Get
        ' This is the only property here typed ModelColumn(Of DateTime, DateTime). The row view's
        ' BIBLST08_COMBODATE passes it to Get(Of DateTime) and [Set](Of DateTime).
        Return _BIBLST08_COMBODATEColumn
      End Get
    End Property

    Public ReadOnly Property BIBLST08_COMBOCOMMENTColumn As ModelColumn(Of String, String)
      Get
        ' Backs BIBLST08_COMBOCOMMENT in the row view, which displays it under the same name.
        Return _BIBLST08_COMBOCOMMENTColumn
      End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUEColumn As ModelColumn(Of String, String)
      Get
        ' Backs COMBOBOXDEF_VALUE in the row view, which shows it as COMBOBOXDEF_DESC.
        Return _COMBOBOXDEF_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        ' Backs COMBOBOXDEF_VALUEFIC, which the row view displays as VALUEFIC.
        Return _COMBOBOXDEF_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        ' Backs COMBOBOXDEF_VALUEQMODE, which the row view displays as VALUEQMODE.
        Return _COMBOBOXDEF_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        ' Backs COMBOBOXDEF_VALUEINFOCONDPARAM, which the row view displays as VALUEINFOCONDPARAM.
        Return _COMBOBOXDEF_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        ' Backs COMBOBOXDEF_VALUEDB, which the row view displays as COMBOBOXDEF.
        Return _COMBOBOXDEF_VALUEDBColumn
      End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE1Column As ModelColumn(Of String, String)
      Get
        ' This property and the 22 that follow back the row view properties COMBOBOXDEF_VALUE1 to
        ' COMBOBOXDEF_VALUE23. Each of those is displayed as its bare table column name.
        Return _COMBOBOXDEF_VALUE1Column
      End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE2Column As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE2Column
      End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE3Column As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE3Column
      End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE4Column As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE4Column
      End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE5Column As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE5Column
      End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE6Column As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE6Column
      End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE7Column As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE7Column
      End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE8Column As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE8Column
      End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE9Column As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE9Column
      End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE10Column As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE10Column
      End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE11Column As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE11Column
      End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE12Column As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE12Column
      End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE13Column As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE13Column
      End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE14Column As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE14Column
      End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE15Column As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE15Column
      End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE16Column As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE16Column
      End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE17Column As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE17Column
      End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE18Column As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE18Column
      End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE19Column As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE19Column
      End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE20Column As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE20Column
      End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE21Column As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE21Column
      End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE22Column As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE22Column
      End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUE23Column As ModelColumn(Of String, String)
      Get
        Return _COMBOBOXDEF_VALUE23Column
      End Get
    End Property

    Public ReadOnly Property COMBOVARFIELD_VALUEColumn As ModelColumn(Of String, String)
      Get
        ' Backs COMBOVARFIELD_VALUE in the row view, which displays it as COMBOVARFIELD_DESC.
        Return _COMBOVARFIELD_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property COMBOVARFIELD_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _COMBOVARFIELD_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property COMBOVARFIELD_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _COMBOVARFIELD_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property COMBOVARFIELD_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _COMBOVARFIELD_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property COMBOVARFIELD_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        ' Backs COMBOVARFIELD_VALUEDB, which the row view displays as COMBOVARFIELD.
        Return _COMBOVARFIELD_VALUEDBColumn
      End Get
    End Property

    Protected Overrides Sub AddLoadedHandler(loadable As ILoadable)
      ' The base registration runs first and the two joined tables are added after it.
      ' COMBOBOXDEF, the third table that CreateColumns reads, gets no explicit call in this
      ' override.
      MyBase.AddLoadedHandler(loadable)

      ' These two calls register the view for load notifications from the two joined tables,
      ' BIBLST08 and COMBOVARFIELD. A table that is newly joined in CreateColumns needs a matching
      ' registration here as well.
      ObroFen.Data.ModelView.AddLoadedHandler(Me, Tables!BIBLST08)
      ' Uses the Tables property where CreateColumns used the _tables field. Both use the same
      ' keys, so a renamed key has to change in both places.
      ObroFen.Data.ModelView.AddLoadedHandler(Me, Tables!COMBOVARFIELD)

    End Sub

    ''' <summary>
    ''' Called with a row of the underlying table. The result wraps that row in a COMBOBOXDEFRowView
    ''' with Me as the view, and COMBOBOXDEFView is the container type every row view accessor casts
    ''' to.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
      ' The inner row is cast directly to COMBOBOXDEFRow. Passing any other row type raises
      ' InvalidCastException. The row type built here must agree with RowType.
      Return New COMBOBOXDEFRowView(Me, DirectCast(innerRow, COMBOBOXDEFTable.COMBOBOXDEFRow))
    End Function

    ''' <summary>
    ''' This type must match the row type that NewRow(innerRow) creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(COMBOBOXDEFRowView)
      End Get
    End Property

    Partial Public Class COMBOBOXDEFTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' PKEY is the only column flagged as primary key. The other String columns start as Nothing.
      ''' IDX starts at 0 because it is an Integer.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
      ''' <summary>
      ''' Field initializers such as this one run after MyBase.New in each constructor and before
      ''' AddColumns, so every column object already exists when it is added. Each table instance, a
      ''' clone included, gets its own set of column objects.
      ''' </summary>
      Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)
      ''' <summary>
      ''' VALUE1 to VALUE23 are declared alike here. Only AddColumns gives them their different
      ''' ColFunction tags.
      ''' </summary>
      Public ReadOnly VALUE1Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE1", Nothing)
      Public ReadOnly VALUE2Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE2", Nothing)
      Public ReadOnly VALUE3Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE3", Nothing)
      Public ReadOnly VALUE4Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE4", Nothing)
      Public ReadOnly VALUE5Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE5", Nothing)
      Public ReadOnly VALUE6Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE6", Nothing)
      Public ReadOnly VALUE7Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE7", Nothing)
      Public ReadOnly VALUE8Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE8", Nothing)
      Public ReadOnly VALUE9Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE9", Nothing)
      Public ReadOnly VALUE10Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE10", Nothing)
      Public ReadOnly VALUE11Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE11", Nothing)
      Public ReadOnly VALUE12Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE12", Nothing)
      Public ReadOnly VALUE13Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE13", Nothing)
      Public ReadOnly VALUE14Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE14", Nothing)
      Public ReadOnly VALUE15Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE15", Nothing)
      Public ReadOnly VALUE16Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE16", Nothing)
      Public ReadOnly VALUE17Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE17", Nothing)
      Public ReadOnly VALUE18Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE18", Nothing)
      Public ReadOnly VALUE19Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE19", Nothing)
      Public ReadOnly VALUE20Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE20", Nothing)
      Public ReadOnly VALUE21Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE21", Nothing)
      Public ReadOnly VALUE22Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE22", Nothing)
      Public ReadOnly VALUE23Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE23", Nothing)

      ''' <summary>
      ''' Clone uses this constructor. It adds the columns but creates no child tables and no
      ''' relations, so InitClone receives a table without the three COMBOBOXDEF_VALUEST children.
      ''' The constructor that takes a parent table is the only one that sets those up.
      ''' </summary>
      Protected Sub New()
        ' Uses the same table name as the public constructor but passes no parent table, so a
        ' clone is named COMBOBOXDEF and has no parent argument.
        MyBase.New("COMBOBOXDEF")
        ' A clone also runs AddColumns, so it holds the same 32 columns in the same order: PKEY,
        ' REFPKEY, IDX, the 28 value columns and ¤RowIdentifier.
        AddColumns()
        ' In both constructors InitClass runs last, after the columns and, where present, the
        ' child tables and relations already exist.
        InitClass()
      End Sub

      ''' <summary>
      ''' This is the only constructor that takes a parent table. It is also the only one that
      ''' builds the three child tables and their relations.
      ''' </summary>
      Public Sub New(parentTable As BIBLST08View.BIBLST08Table)
        ' parentTable goes only to the base constructor. Nothing later in this constructor uses
        ' it.
        MyBase.New("COMBOBOXDEF", parentTable)
        AddColumns()
        ' This Overridable call runs inside the constructor. An override in a derived class
        ' therefore runs before that class's own field initializers and constructor body have run.
        CreateChildTables()
        ' The child tables are created just above so that their ¤ParentRowIdentifier columns exist
        ' when these relations look them up. Each relation joins this table's ¤RowIdentifier to
        ' that column in one child table. AddColumns must run before this point too, because it
        ' adds ¤RowIdentifier. Each relation carries its own Key extended property, which has to
        ' stay paired with the child table it belongs to.
        CreateRelation("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", Columns.Column("¤RowIdentifier"), Column("COMBOBOXDEF_VALUEST00", "¤ParentRowIdentifier"), True).ExtendedProperties("Key") = ""
        ' The relations to COMBOBOXDEF_VALUEST01 and COMBOBOXDEF_VALUEST02 are built the same way
        ' as the one above; only the child table name and the Key differ.
        CreateRelation("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", Columns.Column("¤RowIdentifier"), Column("COMBOBOXDEF_VALUEST01", "¤ParentRowIdentifier"), True).ExtendedProperties("Key") = "2290ae00d97a47ab9aff52b7e2fdee8d"
        CreateRelation("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", Columns.Column("¤RowIdentifier"), Column("COMBOBOXDEF_VALUEST02", "¤ParentRowIdentifier"), True).ExtendedProperties("Key") = "c27286a9c05549628451c778c3007c69"
        InitClass()
      End Sub

      ''' <summary>
      ''' The clone starts from the constructor without child tables; see the protected New.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' New COMBOBOXDEFTable binds to the Protected parameterless constructor. Because the field
        ' initializers run again for that new instance, the table handed to InitClone has its own
        ' ModelColumn objects and shares none with this one.
        Return MyBase.InitClone(New COMBOBOXDEFTable)
      End Function

      ''' <summary>
      ''' Both constructors share this method, and it must run before any relation is created or
      ''' InitClass is called. The columns are added in the order PKEY, REFPKEY, IDX, the five VALUE
      ''' columns, VALUE1 to VALUE23, and then the row identifier.
      ''' </summary>
      Protected Sub AddColumns()
        ' InitRow writes through PrimaryKeyColumn, and PKEY, added first here, is the only column
        ' in this table with IsPKey set.
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
        Columns.Add(VALUEColumn)
        Columns.Add(VALUEFICColumn)
        Columns.Add(VALUEQMODEColumn)
        Columns.Add(VALUEINFOCONDPARAMColumn)
        Columns.Add(VALUEDBColumn)
        ' VALUE1 is the first column that gets a ColFunction tag. The eight columns added before
        ' it, PKEY through VALUEDB, get none.
        Columns.Add(VALUE1Column)
        ' Each VALUEn column is tagged with its role in the ColFunction extended property right
        ' after it is added. The pairs run from VALUE1 = NULLALLOWED through VALUE23 = ONLYONCE.
        ' The row and view properties expose only the number, so this list is the only place in
        ' this file that ties a number to its role. Moving a tag to a different column changes
        ' what the values already stored in that column mean.
        VALUE1Column.ExtendedProperties("ColFunction") = "NULLALLOWED"
        ' Each tag is a string stored under the ColFunction key of the column's
        ' ExtendedProperties. Nothing in this file reads the tags back.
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
        ' After this line, 23 of the table's columns carry ColFunction. The ¤RowIdentifier column
        ' added next gets different extended properties instead.
        VALUE23Column.ExtendedProperties("ColFunction") = "ONLYONCE"
        ' The row identifier column is added last and then fetched back by table and column name.
        ' The lookup at the next line works only after this Add. Its extended properties mark it
        ' as a Guid column.
        Columns.Add(New GuidColumn("¤RowIdentifier"))
        ' The lookup names the table COMBOBOXDEF, the same string given to MyBase.New in both
        ' constructors, and returns the GuidColumn just added.
        Dim col = Column("COMBOBOXDEF", "¤RowIdentifier")
        col.ExtendedProperties("Generator_ColumnVarNameInTable") = "_column_RowIdentifier"
        ' IsGuidColumn holds the Boolean True, while the two Generator_ properties hold strings.
        ' Generator_UserColumnName repeats the column's own name.
        col.ExtendedProperties("IsGuidColumn") = True
        col.ExtendedProperties("Generator_UserColumnName") = "¤RowIdentifier"
      End Sub

      Protected Overridable Sub CreateChildTables()
        ' The three locals are never read again. The only link between a child table and this
        ' table is whatever its constructor does with Me. An override of this method must still
        ' create tables named COMBOBOXDEF_VALUEST00, COMBOBOXDEF_VALUEST01 and
        ' COMBOBOXDEF_VALUEST02, because the constructor builds relations to those names right
        ' after this call.
        Dim cOMBOBOXDEF_VALUEST00_VALUEST00Table As New COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table(Me)
        Dim cOMBOBOXDEF_VALUEST01_VALUEST01Table As New COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table(Me)
        Dim cOMBOBOXDEF_VALUEST02_VALUEST02Table As New COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table(Me)
      End Sub

      Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
        ' A missing parent row gives a view over the whole table. Each other branch picks the
        ' constructor that matches the parent's exact runtime type, and any other parent type
        ' falls through to the base implementation.
        If parentRow Is Nothing Then
          ' This branch does not pass parentRelation on, and the view covers the whole table.
          Return New COMBOBOXDEFView(Me)
        ElseIf TypeOf parentRow Is BIBLST08View.BIBLST08RowView Then
          ' TypeOf also accepts derived types. The tests run in the order BIBLST08RowView,
          ' BIBLST08Row, COMBOBOXDEFRowView, COMBOBOXDEFRow, and a parent that matches more than
          ' one test takes the first branch it matches.
          Return New COMBOBOXDEFView(DirectCast(parentRow, BIBLST08View.BIBLST08RowView), parentRelation)
        ElseIf TypeOf parentRow Is BIBLST08View.BIBLST08Table.BIBLST08Row Then
          ' Reached by BIBLST08 table rows. As in the other parent branches, the relation is
          ' passed through unchanged.
          Return New COMBOBOXDEFView(DirectCast(parentRow, BIBLST08View.BIBLST08Table.BIBLST08Row), parentRelation)
        ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
          ' A COMBOBOXDEF row view as parent lets one COMBOBOXDEF view be built under a row of
          ' another.
          Return New COMBOBOXDEFView(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
        ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
          ' This is the last type tested. A COMBOBOXDEFRow that also matches one of the earlier
          ' types never reaches this branch.
          Return New COMBOBOXDEFView(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
        End If
        ' Parent types not listed above are handled by the base table.
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      ''' <summary>
      ''' NewRow calls this for every row it makes, and the argument is the row that NewRow has just
      ''' constructed.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

        ' Every row made through NewRow gets its primary key copied from its own row identifier.
        ' The PKEY column is therefore not left at its Nothing default, and it ends up holding the
        ' same value that the child relations join on.
        result(PrimaryKeyColumn) = result.RowIdentifier
        ' Returns the same row object it received, now with PKEY set, and NewRow passes that
        ' object on to its caller.
        Return result
      End Function

      ''' <summary>
      ''' Every new row goes through InitRow, so its PKEY is set before it is returned.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        ' The new row is built with Me, the COMBOBOXDEFTable whose column fields its accessors
        ' read. InitRow runs on the row before NewRow returns it.
        Return InitRow(New COMBOBOXDEFRow(Me))
      End Function

      ''' <summary>
      ''' This type must match the row type that NewRow creates.
      ''' </summary>
      Public Overrides ReadOnly Property RowType As Type
        Get
          ' The view's RowType names COMBOBOXDEFRowView, while this one names the table row type
          ' COMBOBOXDEFRow. Each matches its own NewRow.
          Return GetType(COMBOBOXDEFRow)
        End Get
      End Property

      ''' <summary>
      ''' This table is reported as base data.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          ' The value depends on no state, so every instance reports it, clones included.
          Return PatConstants.enumTableKind.BaseData
        End Get
      End Property

      ''' <summary>
      ''' The typed row reads and writes through the column fields of its container. Every accessor
      ''' casts the container to COMBOBOXDEFTable, so a row whose container is any other table type
      ''' throws on access.
      ''' </summary>
      Public Class COMBOBOXDEFRow
        Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' The parameter type accepts only a COMBOBOXDEFTable, which is the type every accessor
        ''' below casts _container to.
        ''' </summary>
        Public Sub New(table As COMBOBOXDEFTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY() As String
          Get
            ' Every accessor looks up the column field through _container on each call. A row
            ' therefore uses the column objects of its own container table, and a clone's rows use
            ' the clone's set.
            Return Me.Get(Of String)(DirectCast(Me._container, COMBOBOXDEFTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            ' Setting PKEY changes only this column. The child relations join on ¤RowIdentifier,
            ' which this setter does not touch, so after a change PKEY no longer holds the value
            ' that InitRow copied from the row identifier.
            Me.Set(DirectCast(Me._container, COMBOBOXDEFTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY() As String
          Get
            ' No relation in this file is built on REFPKEY; on this side, all three relations use
            ' ¤RowIdentifier. InitRow leaves this column alone, so a new row keeps its Nothing
            ' default here until it is set.
            Return Me.Get(Of String)(DirectCast(Me._container, COMBOBOXDEFTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(Me._container, COMBOBOXDEFTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX() As Integer
          Get
            ' IDX is read as an Integer, which makes this the only non-String accessor in the row
            ' class.
            Return Me.Get(Of Integer)(DirectCast(Me._container, COMBOBOXDEFTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            Me.Set(DirectCast(Me._container, COMBOBOXDEFTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE() As String
          Get
            ' This is the table column that the view wraps as COMBOBOXDEF_VALUE and the row view
            ' displays as COMBOBOXDEF_DESC.
            Return Me.Get(Of String)(DirectCast(Me._container, COMBOBOXDEFTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(Me._container, COMBOBOXDEFTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, COMBOBOXDEFTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(Me._container, COMBOBOXDEFTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, COMBOBOXDEFTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(Me._container, COMBOBOXDEFTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, COMBOBOXDEFTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(Me._container, COMBOBOXDEFTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, COMBOBOXDEFTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(Me._container, COMBOBOXDEFTable).VALUEDBColumn, value)
          End Set
        End Property

        Public Property VALUE1() As String
          Get
            ' The tag set on this column in AddColumns is NULLALLOWED.
            Return Me.Get(Of String)(DirectCast(Me._container, COMBOBOXDEFTable).VALUE1Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(Me._container, COMBOBOXDEFTable).VALUE1Column, value)
          End Set
        End Property

        Public Property VALUE2() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, COMBOBOXDEFTable).VALUE2Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(Me._container, COMBOBOXDEFTable).VALUE2Column, value)
          End Set
        End Property

        Public Property VALUE3() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, COMBOBOXDEFTable).VALUE3Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(Me._container, COMBOBOXDEFTable).VALUE3Column, value)
          End Set
        End Property

        Public Property VALUE4() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, COMBOBOXDEFTable).VALUE4Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(Me._container, COMBOBOXDEFTable).VALUE4Column, value)
          End Set
        End Property

        Public Property VALUE5() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, COMBOBOXDEFTable).VALUE5Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(Me._container, COMBOBOXDEFTable).VALUE5Column, value)
          End Set
        End Property

        Public Property VALUE6() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, COMBOBOXDEFTable).VALUE6Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(Me._container, COMBOBOXDEFTable).VALUE6Column, value)
          End Set
        End Property

        Public Property VALUE7() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, COMBOBOXDEFTable).VALUE7Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(Me._container, COMBOBOXDEFTable).VALUE7Column, value)
          End Set
        End Property

        Public Property VALUE8() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, COMBOBOXDEFTable).VALUE8Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(Me._container, COMBOBOXDEFTable).VALUE8Column, value)
          End Set
        End Property

        Public Property VALUE9() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, COMBOBOXDEFTable).VALUE9Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(Me._container, COMBOBOXDEFTable).VALUE9Column, value)
          End Set
        End Property

        Public Property VALUE10() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, COMBOBOXDEFTable).VALUE10Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(Me._container, COMBOBOXDEFTable).VALUE10Column, value)
          End Set
        End Property

        Public Property VALUE11() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, COMBOBOXDEFTable).VALUE11Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(Me._container, COMBOBOXDEFTable).VALUE11Column, value)
          End Set
        End Property

        Public Property VALUE12() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, COMBOBOXDEFTable).VALUE12Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(Me._container, COMBOBOXDEFTable).VALUE12Column, value)
          End Set
        End Property

        Public Property VALUE13() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, COMBOBOXDEFTable).VALUE13Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(Me._container, COMBOBOXDEFTable).VALUE13Column, value)
          End Set
        End Property

        Public Property VALUE14() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, COMBOBOXDEFTable).VALUE14Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(Me._container, COMBOBOXDEFTable).VALUE14Column, value)
          End Set
        End Property

        Public Property VALUE15() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, COMBOBOXDEFTable).VALUE15Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(Me._container, COMBOBOXDEFTable).VALUE15Column, value)
          End Set
        End Property

        Public Property VALUE16() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, COMBOBOXDEFTable).VALUE16Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(Me._container, COMBOBOXDEFTable).VALUE16Column, value)
          End Set
        End Property

        Public Property VALUE17() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, COMBOBOXDEFTable).VALUE17Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(Me._container, COMBOBOXDEFTable).VALUE17Column, value)
          End Set
        End Property

        Public Property VALUE18() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, COMBOBOXDEFTable).VALUE18Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(Me._container, COMBOBOXDEFTable).VALUE18Column, value)
          End Set
        End Property

        Public Property VALUE19() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, COMBOBOXDEFTable).VALUE19Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(Me._container, COMBOBOXDEFTable).VALUE19Column, value)
          End Set
        End Property

        Public Property VALUE20() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, COMBOBOXDEFTable).VALUE20Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(Me._container, COMBOBOXDEFTable).VALUE20Column, value)
          End Set
        End Property

        Public Property VALUE21() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, COMBOBOXDEFTable).VALUE21Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(Me._container, COMBOBOXDEFTable).VALUE21Column, value)
          End Set
        End Property

        Public Property VALUE22() As String
          Get
            Return Me.Get(Of String)(DirectCast(Me._container, COMBOBOXDEFTable).VALUE22Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(Me._container, COMBOBOXDEFTable).VALUE22Column, value)
          End Set
        End Property

        Public Property VALUE23() As String
          Get
            ' VALUE23, tagged ONLYONCE, is the last typed accessor. The row class declares no
            ' property for ¤RowIdentifier; InitRow reads that value through the base row's
            ' RowIdentifier.
            Return Me.Get(Of String)(DirectCast(Me._container, COMBOBOXDEFTable).VALUE23Column)
          End Get
          Set(ByVal value As String)
            Me.Set(DirectCast(Me._container, COMBOBOXDEFTable).VALUE23Column, value)
          End Set
        End Property

      End Class

    End Class
    Partial Public Class COMBOBOXDEFRowView
      Inherits ModelRowView

      ''' <summary>
      ''' The row view reads and writes through the columns of its container. Every accessor casts
      ''' the container to COMBOBOXDEFView.
      ''' </summary>
      <System.ComponentModel.DisplayName("BIBLST08_COMBOBOXVALUE")>
      Public Property BIBLST08_COMBOBOXVALUE As String
        Get
          ' Reads through the view's column property and not through the table column. Before the
          ' view's CreateColumns has run, the column passed to Get is Nothing.
          Return Me.Get(Of String)(DirectCast(_container, COMBOBOXDEFView).BIBLST08_COMBOBOXVALUEColumn)
        End Get
        Set(value As String)
          ' Writes through the BIBLST08 view column, which wraps the BIBLST08 table's
          ' COMBOBOXVALUEColumn and not a COMBOBOXDEF column.
          [Set](Of String)(DirectCast(_container, COMBOBOXDEFView).BIBLST08_COMBOBOXVALUEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("BIBLST08_COMBODATE")>
      Public Property BIBLST08_COMBODATE As DateTime
        Get
          ' This is the only DateTime property. The others all read and write String values.
          Return Me.Get(Of DateTime)(DirectCast(_container, COMBOBOXDEFView).BIBLST08_COMBODATEColumn)
        End Get
        Set(value As DateTime)
          ' DateTime is a value type, so assigning Nothing to this property passes DateTime's
          ' default value to [Set].
          [Set](Of DateTime)(DirectCast(_container, COMBOBOXDEFView).BIBLST08_COMBODATEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("BIBLST08_COMBOCOMMENT")>
      Public Property BIBLST08_COMBOCOMMENT As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, COMBOBOXDEFView).BIBLST08_COMBOCOMMENTColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, COMBOBOXDEFView).BIBLST08_COMBOCOMMENTColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The display name differs from the property name. Anything that reads
      ''' PropertyDescriptor.DisplayName sees COMBOBOXDEF_DESC here, not COMBOBOXDEF_VALUE.
      ''' </summary>
      <System.ComponentModel.DisplayName("COMBOBOXDEF_DESC")>
      Public Property COMBOBOXDEF_VALUE As String
        Get
          ' COMBOBOXDEF_VALUE reads the view column that CreateColumns built over the table's
          ' VALUE column.
          Return Me.Get(Of String)(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' For the COMBOBOXDEF columns, the display names drop the COMBOBOXDEF_ prefix. The
      ''' COMBOVARFIELD columns keep theirs, so the two sets never share a display name.
      ''' </summary>
      <System.ComponentModel.DisplayName("VALUEFIC")>
      Public Property COMBOBOXDEF_VALUEFIC As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEFICColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUEQMODE")>
      Public Property COMBOBOXDEF_VALUEQMODE As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEQMODEColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEQMODEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
      Public Property COMBOBOXDEF_VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' This property's display name is just COMBOBOXDEF, with no VALUEDB part. Binding or lookup
      ''' by display name has to use that string.
      ''' </summary>
      <System.ComponentModel.DisplayName("COMBOBOXDEF")>
      Public Property COMBOBOXDEF_VALUEDB As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEDBColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUEDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The property name keeps the COMBOBOXDEF_ prefix while the DisplayName drops it, so code
      ''' refers to this value as COMBOBOXDEF_VALUE1 and a display bound by name sees VALUE1. The
      ''' same split holds through VALUE23.
      ''' </summary>
      <System.ComponentModel.DisplayName("VALUE1")>
      Public Property COMBOBOXDEF_VALUE1 As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE1Column)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE1Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUE2")>
      Public Property COMBOBOXDEF_VALUE2 As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE2Column)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE2Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUE3")>
      Public Property COMBOBOXDEF_VALUE3 As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE3Column)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE3Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUE4")>
      Public Property COMBOBOXDEF_VALUE4 As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE4Column)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE4Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUE5")>
      Public Property COMBOBOXDEF_VALUE5 As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE5Column)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE5Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUE6")>
      Public Property COMBOBOXDEF_VALUE6 As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE6Column)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE6Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUE7")>
      Public Property COMBOBOXDEF_VALUE7 As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE7Column)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE7Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUE8")>
      Public Property COMBOBOXDEF_VALUE8 As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE8Column)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE8Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUE9")>
      Public Property COMBOBOXDEF_VALUE9 As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE9Column)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE9Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUE10")>
      Public Property COMBOBOXDEF_VALUE10 As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE10Column)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE10Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUE11")>
      Public Property COMBOBOXDEF_VALUE11 As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE11Column)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE11Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUE12")>
      Public Property COMBOBOXDEF_VALUE12 As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE12Column)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE12Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUE13")>
      Public Property COMBOBOXDEF_VALUE13 As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE13Column)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE13Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUE14")>
      Public Property COMBOBOXDEF_VALUE14 As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE14Column)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE14Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUE15")>
      Public Property COMBOBOXDEF_VALUE15 As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE15Column)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE15Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUE16")>
      Public Property COMBOBOXDEF_VALUE16 As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE16Column)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE16Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUE17")>
      Public Property COMBOBOXDEF_VALUE17 As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE17Column)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE17Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUE18")>
      Public Property COMBOBOXDEF_VALUE18 As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE18Column)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE18Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUE19")>
      Public Property COMBOBOXDEF_VALUE19 As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE19Column)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE19Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUE20")>
      Public Property COMBOBOXDEF_VALUE20 As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE20Column)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE20Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUE21")>
      Public Property COMBOBOXDEF_VALUE21 As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE21Column)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE21Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUE22")>
      Public Property COMBOBOXDEF_VALUE22 As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE22Column)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE22Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("VALUE23")>
      Public Property COMBOBOXDEF_VALUE23 As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE23Column)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, COMBOBOXDEFView).COMBOBOXDEF_VALUE23Column, value)
        End Set
      End Property

      ''' <summary>
      ''' The display name is COMBOVARFIELD_DESC, not the property name.
      ''' </summary>
      <System.ComponentModel.DisplayName("COMBOVARFIELD_DESC")>
      Public Property COMBOVARFIELD_VALUE As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The display names of COMBOVARFIELD_VALUEFIC, COMBOVARFIELD_VALUEQMODE and
      ''' COMBOVARFIELD_VALUEINFOCONDPARAM are the same as their property names.
      ''' </summary>
      <System.ComponentModel.DisplayName("COMBOVARFIELD_VALUEFIC")>
      Public Property COMBOVARFIELD_VALUEFIC As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEFICColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("COMBOVARFIELD_VALUEQMODE")>
      Public Property COMBOVARFIELD_VALUEQMODE As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEQMODEColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEQMODEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("COMBOVARFIELD_VALUEINFOCONDPARAM")>
      Public Property COMBOVARFIELD_VALUEINFOCONDPARAM As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' This property's display name is just COMBOVARFIELD.
      ''' </summary>
      <System.ComponentModel.DisplayName("COMBOVARFIELD")>
      Public Property COMBOVARFIELD_VALUEDB As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEDBColumn)
        End Get
        Set(value As String)
          ' Last accessor. Like the others, it throws InvalidCastException from the DirectCast
          ' when the row view's container is a non-null object that is not a COMBOBOXDEFView.
          [Set](Of String)(DirectCast(_container, COMBOBOXDEFView).COMBOVARFIELD_VALUEDBColumn, value)
        End Set
      End Property

    End Class

  End Class

End Namespace
