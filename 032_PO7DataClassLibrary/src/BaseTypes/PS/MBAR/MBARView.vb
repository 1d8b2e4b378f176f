' Defines the MBAR data model: a master table keyed by PKEY, seven child tables joined to it
' through their REFPKEY column, a typed row class for each table, and a flat view that sets the
' MBAR columns beside columns from the CONTEXT, FNCOS and TARGETKEY children. Building an
' MBARTable for a document adds its five columns, then the child tables, then one relation per
' child from PKEY to that child's REFPKEY. MBARRow finds its children by looking up its own PKEY
' in an index on the child's REFPKEY column, and creates a single-row child the first time that
' child is read. The view's CreateColumns wraps columns fetched by name from _tables, and
' MBARRowView reads and writes through those wrapped columns.
Option Strict On
Option Explicit On

Imports System.Xml.Serialization
Imports ObroFen.Data.Specialized
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Interfaces
Imports Cc = ObroFen.Common.CommonFunctions.Compare

Namespace BaseTypes.PS.MBAR

  Partial Public Class MBARView : Inherits ObroFen.Data.Specialized.ModelView

    'Group columns
    ''' <summary>The model column for the <b>BEZEICHNUNG</b> column of the <see cref="MBARTable">MBAR data model table</see>.</summary>
    Protected _MBAR_BEZEICHNUNGColumn As ModelColumn(Of String, String)
    ''' <summary>The model column for the <b>COPYMODE</b> column of the <see cref="MBARTable">MBAR data model table</see>.</summary>
    Protected _MBAR_COPYMODEColumn As ModelColumn(Of Int32, Int32)
    ''' <summary>The model column for the <b>PATTERN</b> column of the <see cref="MBARTable">MBAR data model table</see>.</summary>
    Protected _MBAR_PATTERNColumn As ModelColumn(Of Int32, Int32)
    ''' <summary>The model column for the <b>PKEY</b> column of the <see cref="MBARTable">MBAR data model table</see>.</summary>
    Protected _MBAR_PKEYColumn As ModelColumn(Of String, String)
    ''' <summary>The model column for the <b>TARGETKEYTYPE</b> column of the <see cref="MBARTable">MBAR data model table</see>.</summary>
    Protected _MBAR_TARGETKEYTYPEColumn As ModelColumn(Of Int32, Int32)
    ''' <summary>The model column for the <b>VALUE</b> column of the <see cref="CONTEXTTable">CONTEXT data model table</see>.</summary>
    Protected _CONTEXT_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>The model column for the <b>VALUE1</b> column of the <see cref="CONTEXTTable">CONTEXT data model table</see>.</summary>
    Protected _CONTEXT_VALUE1Column As ModelColumn(Of String, String)
    ''' <summary>The model column for the <b>VALUE2</b> column of the <see cref="CONTEXTTable">CONTEXT data model table</see>.</summary>
    Protected _CONTEXT_VALUE2Column As ModelColumn(Of String, String)
    ''' <summary>The model column for the <b>VALUEDB</b> column of the <see cref="CONTEXTTable">CONTEXT data model table</see>.</summary>
    Protected _CONTEXT_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>The model column for the <b>VALUEFIC</b> column of the <see cref="CONTEXTTable">CONTEXT data model table</see>.</summary>
    Protected _CONTEXT_VALUEFICColumn As ModelColumn(Of String, String)
    ''' <summary>The model column for the <b>VALUEINFOCONDPARAM</b> column of the <see cref="CONTEXTTable">CONTEXT data model table</see>.</summary>
    Protected _CONTEXT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    ''' <summary>The model column for the <b>VALUEQMODE</b> column of the <see cref="CONTEXTTable">CONTEXT data model table</see>.</summary>
    Protected _CONTEXT_VALUEQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>The model column for the <b>PKEY</b> column of the <see cref="FNCOSTable">FNCOS data model table</see>.</summary>
    Protected _FNCOS_PKEYColumn As ModelColumn(Of String, String)
    ''' <summary>The model column for the <b>VALUE</b> column of the <see cref="FNCOSTable">FNCOS data model table</see>.</summary>
    Protected _FNCOS_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>The model column for the <b>VALUE1</b> column of the <see cref="FNCOSTable">FNCOS data model table</see>.</summary>
    Protected _FNCOS_VALUE1Column As ModelColumn(Of String, String)
    ''' <summary>The model column for the <b>VALUE10</b> column of the <see cref="FNCOSTable">FNCOS data model table</see>.</summary>
    Protected _FNCOS_VALUE10Column As ModelColumn(Of String, String)
    ''' <summary>The model column for the <b>VALUE2</b> column of the <see cref="FNCOSTable">FNCOS data model table</see>.</summary>
    Protected _FNCOS_VALUE2Column As ModelColumn(Of String, String)
    ''' <summary>The model column for the <b>VALUE3</b> column of the <see cref="FNCOSTable">FNCOS data model table</see>.</summary>
    Protected _FNCOS_VALUE3Column As ModelColumn(Of String, String)
    ''' <summary>The model column for the <b>VALUE4</b> column of the <see cref="FNCOSTable">FNCOS data model table</see>.</summary>
    Protected _FNCOS_VALUE4Column As ModelColumn(Of String, String)
    ''' <summary>The model column for the <b>VALUE5</b> column of the <see cref="FNCOSTable">FNCOS data model table</see>.</summary>
    Protected _FNCOS_VALUE5Column As ModelColumn(Of String, String)
    ''' <summary>The model column for the <b>VALUE6</b> column of the <see cref="FNCOSTable">FNCOS data model table</see>.</summary>
    Protected _FNCOS_VALUE6Column As ModelColumn(Of String, String)
    ''' <summary>The model column for the <b>VALUE7</b> column of the <see cref="FNCOSTable">FNCOS data model table</see>.</summary>
    Protected _FNCOS_VALUE7Column As ModelColumn(Of String, String)
    ''' <summary>The model column for the <b>VALUE8</b> column of the <see cref="FNCOSTable">FNCOS data model table</see>.</summary>
    Protected _FNCOS_VALUE8Column As ModelColumn(Of String, String)
    ''' <summary>The model column for the <b>VALUE9</b> column of the <see cref="FNCOSTable">FNCOS data model table</see>.</summary>
    Protected _FNCOS_VALUE9Column As ModelColumn(Of String, String)
    ''' <summary>The model column for the <b>VALUEDB</b> column of the <see cref="FNCOSTable">FNCOS data model table</see>.</summary>
    Protected _FNCOS_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>The model column for the <b>VALUEFIC</b> column of the <see cref="FNCOSTable">FNCOS data model table</see>.</summary>
    Protected _FNCOS_VALUEFICColumn As ModelColumn(Of String, String)
    ''' <summary>The model column for the <b>VALUEINFOCONDPARAM</b> column of the <see cref="FNCOSTable">FNCOS data model table</see>.</summary>
    Protected _FNCOS_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    ''' <summary>The model column for the <b>VALUEQMODE</b> column of the <see cref="FNCOSTable">FNCOS data model table</see>.</summary>
    Protected _FNCOS_VALUEQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>The model column for the <b>VALUE</b> column of the <see cref="TARGETKEYTable">TARGETKEY data model table</see>.</summary>
    Protected _TARGETKEY_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>The model column for the <b>VALUEDB</b> column of the <see cref="TARGETKEYTable">TARGETKEY data model table</see>.</summary>
    Protected _TARGETKEY_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>The model column for the <b>VALUEFIC</b> column of the <see cref="TARGETKEYTable">TARGETKEY data model table</see>.</summary>
    Protected _TARGETKEY_VALUEFICColumn As ModelColumn(Of String, String)
    ''' <summary>The model column for the <b>VALUEINFOCONDPARAM</b> column of the <see cref="TARGETKEYTable">TARGETKEY data model table</see>.</summary>
    Protected _TARGETKEY_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    ''' <summary>The model column for the <b>VALUEQMODE</b> column of the <see cref="TARGETKEYTable">TARGETKEY data model table</see>.</summary>
    Protected _TARGETKEY_VALUEQMODEColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' Builds a new MBARTable for the document and passes it to the table overload below. The view
    ''' therefore sits on a table that has just been given its columns, its seven child tables and
    ''' its relations by the public MBARTable constructor.
    ''' </summary>
    Public Sub New(document As MBARDocument)
      Me.New(New MBARTable(document))
    End Sub

    ''' <summary>
    ''' Passes the view name "MBAR" to the base class. CreateColumns later fetches the main table
    ''' from _tables under that same string, so the name given here and the key used there are the
    ''' same literal.
    ''' </summary>
    Public Sub New(mt As MBARTable)
      MyBase.New("MBAR", mt)
    End Sub

    ''' <summary>
    ''' Creates a view tied to a parent row and a relation instead of a whole table. This overload
    ''' and the next one pass the same view name and differ only in whether the parent is the row
    ''' view or the underlying table row.
    ''' </summary>
    Public Sub New(parentRow As MBARRowView, relation As ModelRelation)
      MyBase.New("MBAR", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same as the overload above, but it takes the MBARTable row itself rather than its
    ''' MBARRowView wrapper.
    ''' </summary>
    Public Sub New(parentRow As MBARTable.MBARRow, relation As ModelRelation)
      MyBase.New("MBAR", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Wraps each source column the view exposes in a ModelColumn(Of T, T) and adds it to Columns.
    ''' The four DirectCast lookups set which entries of _tables this method needs: the MBAR table
    ''' and its CONTEXT, FNCOS and TARGETKEY children. If an entry holds a table of another type,
    ''' DirectCast throws InvalidCastException. The public column properties further down return
    ''' Nothing until this method has filled their fields.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      Dim ct As MBARTable = DirectCast(_tables.Value("MBAR"), MBARTable)

      ' Only three of the seven child tables supply view columns. MBARST02, MBARST01 and the two
      ' user-data children get no column here, so their values do not appear in MBARRowView.
      Dim ct_CONTEXT As CONTEXTTable = DirectCast(_tables.Value("CONTEXT"), CONTEXTTable)
      Dim ct_FNCOS As FNCOSTable = DirectCast(_tables.Value("FNCOS"), FNCOSTable)
      Dim ct_TARGETKEY As TARGETKEYTable = DirectCast(_tables.Value("TARGETKEY"), TARGETKEYTable)

      ' Column BEZEICHNUNG from table MBAR
      _MBAR_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("MBAR_BEZEICHNUNG" _
          , ct.BEZEICHNUNGColumn _
          , Nothing _
          , Nothing _
          )
      ' Each view column name carries its source table as a prefix, as in MBAR_BEZEICHNUNG. This
      ' keeps the VALUE columns that CONTEXT, FNCOS and TARGETKEY share apart within one view. The
      ' third constructor argument is Nothing for every column built here. The fourth argument
      ' repeats the default the source column gets in its own table, which is Nothing for strings.
      Me.Columns.Add(_MBAR_BEZEICHNUNGColumn)

      ' Column COPYMODE from table MBAR
      _MBAR_COPYMODEColumn = New ModelColumn(Of Int32, Int32)("MBAR_COPYMODE" _
          , ct.COPYMODEColumn _
          , Nothing _
          , 0 _
          )
      ' For the Int32 columns the fourth argument is 0. This matches the 0 that MBARTable gives
      ' COPYMODE, PATTERN and TARGETKEYTYPE, so the value here and the table-side value belong
      ' together.
      Me.Columns.Add(_MBAR_COPYMODEColumn)

      ' Column PATTERN from table MBAR
      _MBAR_PATTERNColumn = New ModelColumn(Of Int32, Int32)("MBAR_PATTERN" _
          , ct.PATTERNColumn _
          , Nothing _
          , 0 _
          )
      ' PATTERN uses the same Int32 wrapping as COPYMODE, with 0 as the fourth argument. The adds
      ' in this method follow the text order of the view names, not the order in which
      ' MBARTable.AddColumns registers the table columns.
      Me.Columns.Add(_MBAR_PATTERNColumn)

      ' Column PKEY from table MBAR
      _MBAR_PKEYColumn = New ModelColumn(Of String, String)("MBAR_PKEY" _
          , ct.PKEYColumn _
          , Nothing _
          , Nothing _
          )
      ' The master key is exposed like any other view column. MBARRowView.MBAR_PKEY writes it
      ' through this wrapped column, and the child accessors in MBARRow use PKEY as their lookup
      ' value.
      Me.Columns.Add(_MBAR_PKEYColumn)

      ' Column TARGETKEYTYPE from table MBAR
      _MBAR_TARGETKEYTYPEColumn = New ModelColumn(Of Int32, Int32)("MBAR_TARGETKEYTYPE" _
          , ct.TARGETKEYTYPEColumn _
          , Nothing _
          , 0 _
          )
      ' This is the last of the five MBAR columns. The wrapped columns that follow all come from
      ' child tables, fetched through the ct_CONTEXT, ct_FNCOS and ct_TARGETKEY variables.
      Me.Columns.Add(_MBAR_TARGETKEYTYPEColumn)

      ' Column VALUE from table CONTEXT
      _CONTEXT_VALUEColumn = New ModelColumn(Of String, String)("CONTEXT_VALUE" _
          , ct_CONTEXT.VALUEColumn _
          , Nothing _
          , Nothing _
          )
      ' CONTEXT adds seven view columns: VALUE, VALUE1, VALUE2 and the four VALUE-prefixed string
      ' columns. Its PKEY, REFPKEY and IDX columns are not added to the view.
      Me.Columns.Add(_CONTEXT_VALUEColumn)

      ' Column VALUE1 from table CONTEXT
      _CONTEXT_VALUE1Column = New ModelColumn(Of String, String)("CONTEXT_VALUE1" _
          , ct_CONTEXT.VALUE1Column _
          , Nothing _
          , Nothing _
          )
      ' VALUE1 is one of the two CONTEXT columns that CONTEXTTable.AddColumns gives a ColFunction
      ' entry. In the view it is wrapped the same way as any untagged column.
      Me.Columns.Add(_CONTEXT_VALUE1Column)

      ' Column VALUE2 from table CONTEXT
      _CONTEXT_VALUE2Column = New ModelColumn(Of String, String)("CONTEXT_VALUE2" _
          , ct_CONTEXT.VALUE2Column _
          , Nothing _
          , Nothing _
          )
      ' VALUE2 completes the pair that MBARRow.CONTEXT resets when the raw value changes. Writing
      ' it through the view touches only this column.
      Me.Columns.Add(_CONTEXT_VALUE2Column)

      ' Column VALUEDB from table CONTEXT
      _CONTEXT_VALUEDBColumn = New ModelColumn(Of String, String)("CONTEXT_VALUEDB" _
          , ct_CONTEXT.VALUEDBColumn _
          , Nothing _
          , Nothing _
          )
      ' VALUEDB holds the raw CONTEXT value. MBARRowView shows it under the display name CONTEXT,
      ' which matches the MBARRow property that reads the same column.
      Me.Columns.Add(_CONTEXT_VALUEDBColumn)

      ' Column VALUEFIC from table CONTEXT
      _CONTEXT_VALUEFICColumn = New ModelColumn(Of String, String)("CONTEXT_VALUEFIC" _
          , ct_CONTEXT.VALUEFICColumn _
          , Nothing _
          , Nothing _
          )
      Me.Columns.Add(_CONTEXT_VALUEFICColumn)

      ' Column VALUEINFOCONDPARAM from table CONTEXT
      _CONTEXT_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("CONTEXT_VALUEINFOCONDPARAM" _
          , ct_CONTEXT.VALUEINFOCONDPARAMColumn _
          , Nothing _
          , Nothing _
          )
      Me.Columns.Add(_CONTEXT_VALUEINFOCONDPARAMColumn)

      ' Column VALUEQMODE from table CONTEXT
      _CONTEXT_VALUEQMODEColumn = New ModelColumn(Of String, String)("CONTEXT_VALUEQMODE" _
          , ct_CONTEXT.VALUEQMODEColumn _
          , Nothing _
          , Nothing _
          )
      ' VALUEQMODE is a plain string column. None of the MBARRow setters in this file reset it,
      ' unlike VALUE1 and VALUE2.
      Me.Columns.Add(_CONTEXT_VALUEQMODEColumn)

      ' Column PKEY from table FNCOS
      _FNCOS_PKEYColumn = New ModelColumn(Of String, String)("FNCOS_PKEY" _
          , ct_FNCOS.PKEYColumn _
          , Nothing _
          , Nothing _
          )
      ' FNCOS is the only child whose own PKEY column is added to the view; CONTEXT and TARGETKEY
      ' contribute no key column.
      Me.Columns.Add(_FNCOS_PKEYColumn)

      ' Column VALUE from table FNCOS
      _FNCOS_VALUEColumn = New ModelColumn(Of String, String)("FNCOS_VALUE" _
          , ct_FNCOS.VALUEColumn _
          , Nothing _
          , Nothing _
          )
      ' FNCOS_VALUE is the description column. MBARRowView shows it as FNCOS_DESC, the name
      ' MBARRow gives to the same value.
      Me.Columns.Add(_FNCOS_VALUEColumn)

      ' Column VALUE1 from table FNCOS
      _FNCOS_VALUE1Column = New ModelColumn(Of String, String)("FNCOS_VALUE1" _
          , ct_FNCOS.VALUE1Column _
          , Nothing _
          , Nothing _
          )
      Me.Columns.Add(_FNCOS_VALUE1Column)

      ' Column VALUE10 from table FNCOS
      _FNCOS_VALUE10Column = New ModelColumn(Of String, String)("FNCOS_VALUE10" _
          , ct_FNCOS.VALUE10Column _
          , Nothing _
          , Nothing _
          )
      ' The adds follow the text order of the names, so VALUE10 sits between VALUE1 and VALUE2 in
      ' the view rather than after VALUE9.
      Me.Columns.Add(_FNCOS_VALUE10Column)

      ' Column VALUE2 from table FNCOS
      _FNCOS_VALUE2Column = New ModelColumn(Of String, String)("FNCOS_VALUE2" _
          , ct_FNCOS.VALUE2Column _
          , Nothing _
          , Nothing _
          )
      Me.Columns.Add(_FNCOS_VALUE2Column)

      ' Column VALUE3 from table FNCOS
      _FNCOS_VALUE3Column = New ModelColumn(Of String, String)("FNCOS_VALUE3" _
          , ct_FNCOS.VALUE3Column _
          , Nothing _
          , Nothing _
          )
      Me.Columns.Add(_FNCOS_VALUE3Column)

      ' Column VALUE4 from table FNCOS
      _FNCOS_VALUE4Column = New ModelColumn(Of String, String)("FNCOS_VALUE4" _
          , ct_FNCOS.VALUE4Column _
          , Nothing _
          , Nothing _
          )
      Me.Columns.Add(_FNCOS_VALUE4Column)

      ' Column VALUE5 from table FNCOS
      _FNCOS_VALUE5Column = New ModelColumn(Of String, String)("FNCOS_VALUE5" _
          , ct_FNCOS.VALUE5Column _
          , Nothing _
          , Nothing _
          )
      Me.Columns.Add(_FNCOS_VALUE5Column)

      ' Column VALUE6 from table FNCOS
      _FNCOS_VALUE6Column = New ModelColumn(Of String, String)("FNCOS_VALUE6" _
          , ct_FNCOS.VALUE6Column _
          , Nothing _
          , Nothing _
          )
      ' VALUE6 is one of the three FNCOS columns that FNCOSTable.AddColumns tags with a
      ' ColFunction entry. VALUE9 and VALUE10 are the other two.
      Me.Columns.Add(_FNCOS_VALUE6Column)

      ' Column VALUE7 from table FNCOS
      _FNCOS_VALUE7Column = New ModelColumn(Of String, String)("FNCOS_VALUE7" _
          , ct_FNCOS.VALUE7Column _
          , Nothing _
          , Nothing _
          )
      Me.Columns.Add(_FNCOS_VALUE7Column)

      ' Column VALUE8 from table FNCOS
      _FNCOS_VALUE8Column = New ModelColumn(Of String, String)("FNCOS_VALUE8" _
          , ct_FNCOS.VALUE8Column _
          , Nothing _
          , Nothing _
          )
      Me.Columns.Add(_FNCOS_VALUE8Column)

      ' Column VALUE9 from table FNCOS
      _FNCOS_VALUE9Column = New ModelColumn(Of String, String)("FNCOS_VALUE9" _
          , ct_FNCOS.VALUE9Column _
          , Nothing _
          , Nothing _
          )
      Me.Columns.Add(_FNCOS_VALUE9Column)

      ' Column VALUEDB from table FNCOS
      _FNCOS_VALUEDBColumn = New ModelColumn(Of String, String)("FNCOS_VALUEDB" _
          , ct_FNCOS.VALUEDBColumn _
          , Nothing _
          , Nothing _
          )
      ' The raw FNCOS value. MBARRowView shows it as FNCOS and can write it directly, without the
      ' reset of VALUE1 to VALUE10 that MBARRow.FNCOS performs on a change.
      Me.Columns.Add(_FNCOS_VALUEDBColumn)

      ' Column VALUEFIC from table FNCOS
      _FNCOS_VALUEFICColumn = New ModelColumn(Of String, String)("FNCOS_VALUEFIC" _
          , ct_FNCOS.VALUEFICColumn _
          , Nothing _
          , Nothing _
          )
      Me.Columns.Add(_FNCOS_VALUEFICColumn)

      ' Column VALUEINFOCONDPARAM from table FNCOS
      _FNCOS_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FNCOS_VALUEINFOCONDPARAM" _
          , ct_FNCOS.VALUEINFOCONDPARAMColumn _
          , Nothing _
          , Nothing _
          )
      Me.Columns.Add(_FNCOS_VALUEINFOCONDPARAMColumn)

      ' Column VALUEQMODE from table FNCOS
      _FNCOS_VALUEQMODEColumn = New ModelColumn(Of String, String)("FNCOS_VALUEQMODE" _
          , ct_FNCOS.VALUEQMODEColumn _
          , Nothing _
          , Nothing _
          )
      ' This is the sixteenth and last FNCOS view column, so FNCOS contributes more view columns
      ' than any other table.
      Me.Columns.Add(_FNCOS_VALUEQMODEColumn)

      ' Column VALUE from table TARGETKEY
      _TARGETKEY_VALUEColumn = New ModelColumn(Of String, String)("TARGETKEY_VALUE" _
          , ct_TARGETKEY.VALUEColumn _
          , Nothing _
          , Nothing _
          )
      ' TARGETKEY contributes five view columns. Its table has no numbered VALUE columns, and its
      ' PKEY, REFPKEY and IDX columns are left out as they are for CONTEXT.
      Me.Columns.Add(_TARGETKEY_VALUEColumn)

      ' Column VALUEDB from table TARGETKEY
      _TARGETKEY_VALUEDBColumn = New ModelColumn(Of String, String)("TARGETKEY_VALUEDB" _
          , ct_TARGETKEY.VALUEDBColumn _
          , Nothing _
          , Nothing _
          )
      Me.Columns.Add(_TARGETKEY_VALUEDBColumn)

      ' Column VALUEFIC from table TARGETKEY
      _TARGETKEY_VALUEFICColumn = New ModelColumn(Of String, String)("TARGETKEY_VALUEFIC" _
          , ct_TARGETKEY.VALUEFICColumn _
          , Nothing _
          , Nothing _
          )
      Me.Columns.Add(_TARGETKEY_VALUEFICColumn)

      ' Column VALUEINFOCONDPARAM from table TARGETKEY
      _TARGETKEY_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("TARGETKEY_VALUEINFOCONDPARAM" _
          , ct_TARGETKEY.VALUEINFOCONDPARAMColumn _
          , Nothing _
          , Nothing _
          )
      Me.Columns.Add(_TARGETKEY_VALUEINFOCONDPARAMColumn)

      ' Column VALUEQMODE from table TARGETKEY
      _TARGETKEY_VALUEQMODEColumn = New ModelColumn(Of String, String)("TARGETKEY_VALUEQMODE" _
          , ct_TARGETKEY.VALUEQMODEColumn _
          , Nothing _
          , Nothing _
          )
      ' This completes the 33 adds: five from MBAR, seven from CONTEXT, sixteen from FNCOS and
      ' five from TARGETKEY, each backed by one of the protected fields declared above.
      Me.Columns.Add(_TARGETKEY_VALUEQMODEColumn)
    End Sub

    ''' <summary>
    ''' Returns the field set in CreateColumns. It is Nothing until that method has run, and the
    ''' same holds for every column property below.
    ''' </summary>
    Public ReadOnly Property MBAR_BEZEICHNUNGColumn() As ModelColumn(Of String, String)
      Get
        Return _MBAR_BEZEICHNUNGColumn
      End Get
    End Property

    ''' <summary>
    ''' The Int32 view columns are typed ModelColumn(Of Int32, Int32). MBARRowView exposes them as
    ''' Integer, which is the same type in Visual Basic.
    ''' </summary>
    Public ReadOnly Property MBAR_COPYMODEColumn() As ModelColumn(Of Int32, Int32)
      Get
        Return _MBAR_COPYMODEColumn
      End Get
    End Property

    Public ReadOnly Property MBAR_PATTERNColumn() As ModelColumn(Of Int32, Int32)
      Get
        Return _MBAR_PATTERNColumn
      End Get
    End Property

    Public ReadOnly Property MBAR_PKEYColumn() As ModelColumn(Of String, String)
      Get
        Return _MBAR_PKEYColumn
      End Get
    End Property

    Public ReadOnly Property MBAR_TARGETKEYTYPEColumn() As ModelColumn(Of Int32, Int32)
      Get
        Return _MBAR_TARGETKEYTYPEColumn
      End Get
    End Property

    ''' <summary>
    ''' The CONTEXT accessors hand out wrapped columns of the child table. MBARRowView reads CONTEXT
    ''' values for an MBAR row through them.
    ''' </summary>
    Public ReadOnly Property CONTEXT_VALUEColumn() As ModelColumn(Of String, String)
      Get
        Return _CONTEXT_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property CONTEXT_VALUE1Column() As ModelColumn(Of String, String)
      Get
        Return _CONTEXT_VALUE1Column
      End Get
    End Property

    Public ReadOnly Property CONTEXT_VALUE2Column() As ModelColumn(Of String, String)
      Get
        Return _CONTEXT_VALUE2Column
      End Get
    End Property

    Public ReadOnly Property CONTEXT_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
        Return _CONTEXT_VALUEDBColumn
      End Get
    End Property

    Public ReadOnly Property CONTEXT_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
        Return _CONTEXT_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property CONTEXT_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
        Return _CONTEXT_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property CONTEXT_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
        Return _CONTEXT_VALUEQMODEColumn
      End Get
    End Property

    ''' <summary>
    ''' The FNCOS child's own key column, separate from MBAR_PKEYColumn.
    ''' </summary>
    Public ReadOnly Property FNCOS_PKEYColumn() As ModelColumn(Of String, String)
      Get
        Return _FNCOS_PKEYColumn
      End Get
    End Property

    Public ReadOnly Property FNCOS_VALUEColumn() As ModelColumn(Of String, String)
      Get
        Return _FNCOS_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property FNCOS_VALUE1Column() As ModelColumn(Of String, String)
      Get
        Return _FNCOS_VALUE1Column
      End Get
    End Property

    Public ReadOnly Property FNCOS_VALUE10Column() As ModelColumn(Of String, String)
      Get
        Return _FNCOS_VALUE10Column
      End Get
    End Property

    Public ReadOnly Property FNCOS_VALUE2Column() As ModelColumn(Of String, String)
      Get
        Return _FNCOS_VALUE2Column
      End Get
    End Property

    Public ReadOnly Property FNCOS_VALUE3Column() As ModelColumn(Of String, String)
      Get
        Return _FNCOS_VALUE3Column
      End Get
    End Property

    Public ReadOnly Property FNCOS_VALUE4Column() As ModelColumn(Of String, String)
      Get
        Return _FNCOS_VALUE4Column
      End Get
    End Property

    Public ReadOnly Property FNCOS_VALUE5Column() As ModelColumn(Of String, String)
      Get
        Return _FNCOS_VALUE5Column
      End Get
    End Property

    Public ReadOnly Property FNCOS_VALUE6Column() As ModelColumn(Of String, String)
      Get
        Return _FNCOS_VALUE6Column
      End Get
    End Property

    Public ReadOnly Property FNCOS_VALUE7Column() As ModelColumn(Of String, String)
      Get
        Return _FNCOS_VALUE7Column
      End Get
    End Property

    Public ReadOnly Property FNCOS_VALUE8Column() As ModelColumn(Of String, String)
      Get
        Return _FNCOS_VALUE8Column
      End Get
    End Property

    Public ReadOnly Property FNCOS_VALUE9Column() As ModelColumn(Of String, String)
      Get
        Return _FNCOS_VALUE9Column
      End Get
    End Property

    Public ReadOnly Property FNCOS_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
        Return _FNCOS_VALUEDBColumn
      End Get
    End Property

    Public ReadOnly Property FNCOS_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
        Return _FNCOS_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property FNCOS_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
        Return _FNCOS_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property FNCOS_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
        Return _FNCOS_VALUEQMODEColumn
      End Get
    End Property

    ''' <summary>
    ''' The TARGETKEY accessors follow the same pattern, with five columns in the same text order
    ''' used in CreateColumns.
    ''' </summary>
    Public ReadOnly Property TARGETKEY_VALUEColumn() As ModelColumn(Of String, String)
      Get
        Return _TARGETKEY_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property TARGETKEY_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
        Return _TARGETKEY_VALUEDBColumn
      End Get
    End Property

    Public ReadOnly Property TARGETKEY_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
        Return _TARGETKEY_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property TARGETKEY_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
        Return _TARGETKEY_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property TARGETKEY_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
        Return _TARGETKEY_VALUEQMODEColumn
      End Get
    End Property

    ''' <summary>
    ''' The base view calls this with a row from the underlying table. The DirectCast requires an
    ''' MBARTable.MBARRow and throws InvalidCastException for any other row type. The new
    ''' MBARRowView receives this view as its first argument, and its getters cast _container back
    ''' to MBARView.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
      Return New MBARRowView(Me, DirectCast(innerRow, MBARTable.MBARRow))
    End Function

    ''' <summary>
    ''' Reports MBARRowView, the type NewRow builds, so the two members name the same class.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(MBARRowView)
      End Get
    End Property

    ''' <summary>
    ''' Master table of the model, reported as MasterTable by TableKind. Each constructor creates
    ''' the five columns as read-only fields and registers them through AddColumns. The public
    ''' constructor also builds the child tables and the PKEY-to-REFPKEY relations. The protected
    ''' one, which Clone uses, stops after the columns.
    ''' </summary>
    Public Class MBARTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Typed handles to this table's columns. MBARRow reads and writes through these fields
      ''' rather than by column name, so each field is the same instance that AddColumns places in
      ''' Columns.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String)
      Public ReadOnly PATTERNColumn As ModelColumn(Of Int32)
      Public ReadOnly COPYMODEColumn As ModelColumn(Of Int32)
      Public ReadOnly TARGETKEYTYPEColumn As ModelColumn(Of Int32)

      ''' <summary>
      ''' Parameterless form used by Clone. It creates the same five columns and calls InitClass,
      ''' but builds no child tables and no relations.
      ''' </summary>
      Protected Sub New()
        MyBase.New("MBAR")

        ' IsPKey = True makes PKEY the key column. The string columns are created with Nothing and
        ' the three Int32 columns with 0.
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
        PATTERNColumn = New ModelColumn(Of Int32)("PATTERN", 0)
        COPYMODEColumn = New ModelColumn(Of Int32)("COPYMODE", 0)
        TARGETKEYTYPEColumn = New ModelColumn(Of Int32)("TARGETKEYTYPE", 0)

        ' The columns are registered before InitClass runs, so InitClass sees all five.
        AddColumns()

        InitClass()
      End Sub

      ''' <summary>
      ''' Full construction for a document, in three steps: columns first, then the seven child
      ''' tables, then one relation per child. Each relation looks up PKEY in this table and REFPKEY
      ''' in a child table by name. Both the columns and the child tables are therefore built before
      ''' CreateRelation runs.
      ''' </summary>
      Public Sub New(document As MBARDocument)
        MyBase.New("MBAR", document)

        ' The column set and defaults are identical to the protected constructor, so a clone and a
        ' document-bound table share the same columns only while the two lists are kept alike.
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
        PATTERNColumn = New ModelColumn(Of Int32)("PATTERN", 0)
        COPYMODEColumn = New ModelColumn(Of Int32)("COPYMODE", 0)
        TARGETKEYTYPEColumn = New ModelColumn(Of Int32)("TARGETKEYTYPE", 0)

        AddColumns()

        ' CreateChildTables is overridable. The relations that follow name seven child tables, so
        ' a replacement still has to create tables under those names for the REFPKEY lookups to
        ' find them.
        CreateChildTables()

        'Relation
        CreateRelation("MBAR_MBARST02", MyBase.Columns.Column("PKEY"), MyBase.Column("MBARST02", "REFPKEY"), True)
        ' Every relation is named MBAR_ plus the child table name and joins this table's PKEY to
        ' the child's REFPKEY. The child accessors in MBARRow use the same pairing when they look
        ' up the REFPKEY index with this row's PKEY.
        CreateRelation("MBAR_MBARST01", MyBase.Columns.Column("PKEY"), MyBase.Column("MBARST01", "REFPKEY"), True)
        CreateRelation("MBAR_USERDATAENIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("USERDATAENIDBER", "REFPKEY"), True)
        CreateRelation("MBAR_USERDATZUIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("USERDATZUIDBER", "REFPKEY"), True)
        ' CONTEXT, FNCOS and TARGETKEY are the children whose columns MBARView also exposes. The
        ' other four relations serve only the MBARRow accessors.
        CreateRelation("MBAR_CONTEXT", MyBase.Columns.Column("PKEY"), MyBase.Column("CONTEXT", "REFPKEY"), True)
        CreateRelation("MBAR_FNCOS", MyBase.Columns.Column("PKEY"), MyBase.Column("FNCOS", "REFPKEY"), True)
        CreateRelation("MBAR_TARGETKEY", MyBase.Columns.Column("PKEY"), MyBase.Column("TARGETKEY", "REFPKEY"), True)

        ' InitClass runs last, after the columns, child tables and relations are all in place.
        InitClass()
      End Sub

      ''' <summary>
      ''' Clones through the protected constructor, so the new instance reaches InitClone with its
      ''' five columns and no child tables or relations of its own.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New MBARTable())
      End Function

      ''' <summary>
      ''' Registers the five column fields once, in the order PKEY, BEZEICHNUNG, PATTERN, COPYMODE,
      ''' TARGETKEYTYPE. Both constructors call it before InitClass.
      ''' </summary>
      Protected Sub AddColumns()
        Me.Columns.Add(PKEYColumn)
        Me.Columns.Add(BEZEICHNUNGColumn)
        Me.Columns.Add(PATTERNColumn)
        Me.Columns.Add(COPYMODEColumn)
        Me.Columns.Add(TARGETKEYTYPEColumn)
      End Sub

      ''' <summary>
      ''' Constructs one table per child kind, each with this table as its parent. MBARST02 and
      ''' MBARST01 use table classes nested in other view classes; the other five are nested in
      ''' MBARView. The names these classes pass to their base are the names CreateRelation and
      ''' GetSafeChildTableProperties later look up.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()

        Dim mbar_mbarst02v As New MBARST02View.MBARST02Table(Me)
        Dim mbar_mbarst01v As New MBARST01View.MBARST01Table(Me)
        Dim mbar_userdataenidberv As New MBARView.USERDATAENIDBERTable(Me)
        Dim mbar_userdatzuidberv As New MBARView.USERDATZUIDBERTable(Me)
        Dim mbar_mbar_contextv As New CONTEXTTable(Me)
        Dim mbar_mbar_fncosv As New FNCOSTable(Me)
        Dim mbar_mbar_targetkeyv As New TARGETKEYTable(Me)
      End Sub

      ''' <summary>
      ''' Both arguments go unused. The result is always a new MBARView over this whole table, built
      ''' through the view's MBARTable overload.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
        Return New MBARView(Me)
      End Function

      ''' <summary>
      ''' Unlike the child tables, which seed their key from RowIdentifier, a master row starts with
      ''' initialPrimaryKeyValue as its key. The child accessors copy PKEY into REFPKEY when they
      ''' create a child, so a child made while PKEY still holds that starting value keeps it, and
      ''' nothing here updates it later.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(Me.PrimaryKeyColumn) = initialPrimaryKeyValue
        Return result
      End Function

      ''' <summary>
      ''' NewRow builds and initialises a row but does not add it to the table. The child accessors
      ''' in MBARRow show the pattern: NewRow, set keys, then AddRow.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New MBARRow(Me))
      End Function

      ''' <summary>
      ''' Reports MBARRow, the type NewRow creates.
      ''' </summary>
      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(MBARRow)
        End Get
      End Property

      ''' <summary>
      ''' MasterTable here, while each nested child table below reports ChildTable.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.MasterTable
        End Get
      End Property

      ''' <summary>
      ''' Typed row of the master table. The column properties go through the MBARTable fields. The
      ''' child accessors find related rows by looking up this row's PKEY in an index on the child's
      ''' REFPKEY column. Repeating children are reached by position and created only when asked;
      ''' the single-row children are created on first read.
      ''' </summary>
      Public Class MBARRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As MBARTable)
          MyBase.New(table)
        End Sub

#Region "Table related properties"
        ''' <summary>
        ''' _container has to be the MBARTable this row was built for; DirectCast throws
        ''' InvalidCastException for any other container. Every child accessor below uses this value
        ''' as its lookup key.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return Me.Get(DirectCast(_container, MBARTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, MBARTable).PKEYColumn, value)
          End Set
        End Property

        Public Property BEZEICHNUNG As String
          Get
            Return Me.Get(DirectCast(_container, MBARTable).BEZEICHNUNGColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, MBARTable).BEZEICHNUNGColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' PATTERN, COPYMODE and TARGETKEYTYPE share this Int32 pattern, with the column created
        ''' with 0 in MBARTable.
        ''' </summary>
        Public Property PATTERN As Int32
          Get
            Return Me.Get(DirectCast(_container, MBARTable).PATTERNColumn)
          End Get
          Set(value As Int32)
            Me.Set(DirectCast(_container, MBARTable).PATTERNColumn, value)
          End Set
        End Property

        Public Property COPYMODE As Int32
          Get
            Return Me.Get(DirectCast(_container, MBARTable).COPYMODEColumn)
          End Get
          Set(value As Int32)
            Me.Set(DirectCast(_container, MBARTable).COPYMODEColumn, value)
          End Set
        End Property

        Public Property TARGETKEYTYPE As Int32
          Get
            Return Me.Get(DirectCast(_container, MBARTable).TARGETKEYTYPEColumn)
          End Get
          Set(value As Int32)
            Me.Set(DirectCast(_container, MBARTable).TARGETKEYTYPEColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Returns the MBARST02 child at position rowIndex among the rows whose REFPKEY equals this
        ''' row's PKEY. As the class's default property, row(i) or row(i, True) calls it. When fewer
        ''' rows exist and ensureRow is True, rows are appended until that position is filled.
        ''' Example with two children: rowIndex 1 returns the second one and adds nothing; rowIndex
        ''' 4 adds rows with IDX 2, 3 and 4 and returns the IDX 4 row.
        ''' </summary>
        Default Public ReadOnly Property MBARST02_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As MBARST02View.MBARST02Table.MBARST02Row
          Get
            Dim childTable As MBARST02View.MBARST02Table = DirectCast(Me.GetSafeChildTableProperties("MBARST02"), MBARST02View.MBARST02Table)
            ' Rows(PKEY) takes this row's children from the REFPKEY index. The loop below re-reads
            ' index.Count after each AddRow, so it relies on each added row appearing in this same
            ' collection; if it did not, Count would never pass rowIndex.
            Dim index As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(PKEY)
            If index.Count > rowIndex Then
              Return DirectCast(index.Item(rowIndex), MBARST02View.MBARST02Table.MBARST02Row)
            ElseIf ensureRow Then
              Dim newRow As MBARST02View.MBARST02Table.MBARST02Row = Nothing
              ' The loop is entered only after Count > rowIndex has failed, so it runs at least
              ' once and newRow is never Nothing when returned. IDX takes the count before the
              ' add, so numbering continues 0, 1, 2 from the rows already present; this assumes
              ' those rows already use IDX 0 to Count - 1.
              Do While index.Count <= rowIndex
                newRow = DirectCast(childTable.NewRow(), MBARST02View.MBARST02Table.MBARST02Row)
                ' A GUID in "N" format, 32 hexadecimal digits without hyphens, replaces the key
                ' InitRow gave the child. REFPKEY ties the row to this parent so the index lookup
                ' above finds it.
                newRow.PKEY = Guid.NewGuid.ToString("N")
                newRow.REFPKEY = PKEY
                newRow.IDX = index.Count
                childTable.AddRow(newRow)
              Loop
              ' Only the row at rowIndex is returned. Rows created to fill earlier gaps are added
              ' to the table but are not handed back.
              Return newRow
            Else
              ' With ensureRow False, a missing position yields Nothing and no row is added.
              Return Nothing
            End If
          End Get
        End Property

        ''' <summary>
        ''' All MBARST02 children of this row, taken from the same REFPKEY index. The result is
        ''' empty when there are none, and nothing is created.
        ''' </summary>
        Public ReadOnly Property MBARST02_Rows() As IEnumerable(Of MBARST02View.MBARST02Table.MBARST02Row)
          Get
            Dim childTable As MBARST02View.MBARST02Table = DirectCast(Me.GetSafeChildTableProperties("MBARST02"), MBARST02View.MBARST02Table)
            Return childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(PKEY).AsEnumerable(Of MBARST02View.MBARST02Table.MBARST02Row)()
          End Get
        End Property

        ''' <summary>
        ''' Works like MBARST02_Row for the MBARST01 child table, but it is not the default
        ''' property, so callers name it explicitly. Example: with no children, MBARST01_Row(0,
        ''' True) adds one row with IDX 0 and returns it.
        ''' </summary>
        Public ReadOnly Property MBARST01_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As MBARST01View.MBARST01Table.MBARST01Row
          Get
            Dim childTable As MBARST01View.MBARST01Table = DirectCast(Me.GetSafeChildTableProperties("MBARST01"), MBARST01View.MBARST01Table)
            Dim index As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(PKEY)
            If index.Count > rowIndex Then
              Return DirectCast(index.Item(rowIndex), MBARST01View.MBARST01Table.MBARST01Row)
            ElseIf ensureRow Then
              Dim newRow As MBARST01View.MBARST01Table.MBARST01Row = Nothing
              Do While index.Count <= rowIndex
                newRow = DirectCast(childTable.NewRow(), MBARST01View.MBARST01Table.MBARST01Row)
                newRow.PKEY = Guid.NewGuid.ToString("N")
                newRow.REFPKEY = PKEY
                ' Numbers each new row by the position it will take, exactly as in MBARST02_Row.
                newRow.IDX = index.Count
                childTable.AddRow(newRow)
              Loop
              Return newRow
            Else
              Return Nothing
            End If
          End Get
        End Property

        ''' <summary>
        ''' Read-only enumeration of the MBARST01 children; unlike MBARST01_Row it never adds rows.
        ''' </summary>
        Public ReadOnly Property MBARST01_Rows() As IEnumerable(Of MBARST01View.MBARST01Table.MBARST01Row)
          Get
            Dim childTable As MBARST01View.MBARST01Table = DirectCast(Me.GetSafeChildTableProperties("MBARST01"), MBARST01View.MBARST01Table)
            Return childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(PKEY).AsEnumerable(Of MBARST01View.MBARST01Table.MBARST01Row)()
          End Get
        End Property

        ''' <summary>
        ''' Returns the first USERDATAENIDBER child of this row, creating and adding one when none
        ''' exists. Even a read of this property, or of LastModifiedBy, can therefore add a row to
        ''' the child table. Further rows with the same REFPKEY are never returned. This accessor
        ''' does not set IDX.
        ''' </summary>
        Public ReadOnly Property USERDATAENIDBER_Row() As USERDATAENIDBERTable.USERDATAENIDBERRow
          Get
            Dim childTable As USERDATAENIDBERTable = DirectCast(Me.GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
            Dim index As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(PKEY)
            If index.Count <> 0 Then
              Return DirectCast(index.Item(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
            Else
              Dim newRow As USERDATAENIDBERTable.USERDATAENIDBERRow = DirectCast(childTable.NewRow(), USERDATAENIDBERTable.USERDATAENIDBERRow)
              newRow.PKEY = Guid.NewGuid.ToString("N")
              newRow.REFPKEY = PKEY
              ' Once added, the row matches Rows(PKEY), so later reads take the first branch and
              ' return this same row instead of creating another.
              childTable.AddRow(newRow)
              Return newRow
            End If
          End Get
        End Property

        ''' <summary>
        ''' Reads VALUEDB of the USERDATAENIDBER child; LastModifiedBy_DESC reads VALUE of the same
        ''' row.
        ''' </summary>
        Public Property LastModifiedBy As String
          Get
            Return USERDATAENIDBER_Row.VALUEDB
          End Get
          Set(value As String)
            ' With evaluates USERDATAENIDBER_Row once, so the comparison and both writes act on
            ' one child row, and at most one row is created for the whole assignment.
            With Me.USERDATAENIDBER_Row
              ' Writes only when Cc.String reports a difference. On a change, VALUE is overwritten
              ' with the raw value, which drops any separate description. Example: VALUEDB "A"
              ' with VALUE "Alpha"; setting "B" leaves both at "B", while setting "A", if
              ' Cc.String counts it equal, leaves "Alpha" in place.
              If Cc.String(.VALUEDB, value) = False Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Description text for LastModifiedBy. It equals the raw value after any change made
        ''' through the setter above, until something writes VALUE separately.
        ''' </summary>
        Public ReadOnly Property LastModifiedBy_DESC As String
          Get
            Return USERDATAENIDBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' The same get-or-create pattern as USERDATAENIDBER_Row, for the USERDATZUIDBER child:
        ''' first matching row, or a new one with a GUID key and this row's PKEY as REFPKEY.
        ''' </summary>
        Public ReadOnly Property USERDATZUIDBER_Row() As USERDATZUIDBERTable.USERDATZUIDBERRow
          Get
            Dim childTable As USERDATZUIDBERTable = DirectCast(Me.GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
            Dim index As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(PKEY)
            If index.Count <> 0 Then
              Return DirectCast(index.Item(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
            Else
              Dim newRow As USERDATZUIDBERTable.USERDATZUIDBERRow = DirectCast(childTable.NewRow(), USERDATZUIDBERTable.USERDATZUIDBERRow)
              newRow.PKEY = Guid.NewGuid.ToString("N")
              newRow.REFPKEY = PKEY
              childTable.AddRow(newRow)
              Return newRow
            End If
          End Get
        End Property

        ''' <summary>
        ''' Reads VALUEDB of the USERDATZUIDBER child. Reading it on a row without that child adds
        ''' one through USERDATZUIDBER_Row.
        ''' </summary>
        Public Property Author As String
          Get
            Return USERDATZUIDBER_Row.VALUEDB
          End Get
          Set(value As String)
            With Me.USERDATZUIDBER_Row
              ' As in LastModifiedBy, an unchanged value leaves VALUE untouched, while a changed
              ' one sets VALUEDB and VALUE alike.
              If Cc.String(.VALUEDB, value) = False Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Description counterpart of Author, read from VALUE of the same child row.
        ''' </summary>
        Public ReadOnly Property Author_DESC As String
          Get
            Return USERDATZUIDBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Get-or-create accessor for the CONTEXT child, which is the table MBARView takes its
        ''' CONTEXT_ columns from.
        ''' </summary>
        Public ReadOnly Property CONTEXT_Row() As CONTEXTTable.CONTEXTRow
          Get
            Dim childTable As CONTEXTTable = DirectCast(Me.GetSafeChildTableProperties("CONTEXT"), CONTEXTTable)
            Dim index As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(PKEY)
            If index.Count <> 0 Then
              Return DirectCast(index.Item(0), CONTEXTTable.CONTEXTRow)
            Else
              Dim newRow As CONTEXTTable.CONTEXTRow = DirectCast(childTable.NewRow(), CONTEXTTable.CONTEXTRow)
              newRow.PKEY = Guid.NewGuid.ToString("N")
              newRow.REFPKEY = PKEY
              childTable.AddRow(newRow)
              Return newRow
            End If
          End Get
        End Property
        ''' <summary>
        ''' Raw CONTEXT value, stored in VALUEDB of the child row returned by CONTEXT_Row.
        ''' </summary>
        Public Property CONTEXT As String
          Get
            Return CONTEXT_Row.VALUEDB
          End Get
          Set(value As String)
            With Me.CONTEXT_Row
              ' On a change, VALUE1 and VALUE2 are reset to Nothing, so their contents never
              ' survive a change of VALUEDB. These are the two columns tagged GALBETO and QMODE in
              ' CONTEXTTable.AddColumns. An assignment Cc.String counts as equal keeps them as
              ' they are.
              If Cc.String(.VALUEDB, value) = False Then
                .VALUEDB = value
                .VALUE = value
                .VALUE1 = Nothing
                .VALUE2 = Nothing
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Description counterpart of CONTEXT, read from VALUE. The setter above overwrites it with
        ''' the raw value on every change.
        ''' </summary>
        Public ReadOnly Property CONTEXT_DESC As String
          Get
            Return CONTEXT_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Get-or-create accessor for the FNCOS child. A new row gets a GUID key and this row's
        ''' PKEY as REFPKEY, exactly like the other single-row children.
        ''' </summary>
        Public ReadOnly Property FNCOS_Row() As FNCOSTable.FNCOSRow
          Get
            Dim childTable As FNCOSTable = DirectCast(Me.GetSafeChildTableProperties("FNCOS"), FNCOSTable)
            Dim index As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(PKEY)
            If index.Count <> 0 Then
              Return DirectCast(index.Item(0), FNCOSTable.FNCOSRow)
            Else
              Dim newRow As FNCOSTable.FNCOSRow = DirectCast(childTable.NewRow(), FNCOSTable.FNCOSRow)
              newRow.PKEY = Guid.NewGuid.ToString("N")
              newRow.REFPKEY = PKEY
              childTable.AddRow(newRow)
              Return newRow
            End If
          End Get
        End Property

        ''' <summary>
        ''' Raw FNCOS value, read from VALUEDB of the child row.
        ''' </summary>
        Public Property FNCOS As String
          Get
            Return FNCOS_Row.VALUEDB
          End Get
          Set(value As String)
            With Me.FNCOS_Row
              ' On a change, all ten numbered columns are reset to Nothing, including VALUE6,
              ' VALUE9 and VALUE10, which carry ColFunction entries. VALUEFIC, VALUEQMODE and
              ' VALUEINFOCONDPARAM keep their values, as they do in every setter of this row. If
              ' Cc.String counts the values equal, nothing is written.
              If Cc.String(.VALUEDB, value) = False Then
                .VALUEDB = value
                .VALUE = value
                .VALUE1 = Nothing
                .VALUE2 = Nothing
                .VALUE3 = Nothing
                .VALUE4 = Nothing
                .VALUE5 = Nothing
                .VALUE6 = Nothing
                .VALUE7 = Nothing
                .VALUE8 = Nothing
                .VALUE9 = Nothing
                .VALUE10 = Nothing
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Description counterpart of FNCOS, read from VALUE.
        ''' </summary>
        Public ReadOnly Property FNCOS_DESC As String
          Get
            Return FNCOS_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Get-or-create accessor for the TARGETKEY child, built the same way as CONTEXT_Row.
        ''' </summary>
        Public ReadOnly Property TARGETKEY_Row() As TARGETKEYTable.TARGETKEYRow
          Get
            Dim childTable As TARGETKEYTable = DirectCast(Me.GetSafeChildTableProperties("TARGETKEY"), TARGETKEYTable)
            Dim index As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(PKEY)
            If index.Count <> 0 Then
              Return DirectCast(index.Item(0), TARGETKEYTable.TARGETKEYRow)
            Else
              Dim newRow As TARGETKEYTable.TARGETKEYRow = DirectCast(childTable.NewRow(), TARGETKEYTable.TARGETKEYRow)
              newRow.PKEY = Guid.NewGuid.ToString("N")
              newRow.REFPKEY = PKEY
              childTable.AddRow(newRow)
              Return newRow
            End If
          End Get
        End Property

        ''' <summary>
        ''' Raw TARGETKEY value, read from VALUEDB.
        ''' </summary>
        Public Property TARGETKEY As String
          Get
            Return TARGETKEY_Row.VALUEDB
          End Get
          Set(value As String)
            With Me.TARGETKEY_Row
              ' TARGETKEYTable has no numbered VALUE columns, so a change writes only VALUEDB and
              ' VALUE.
              If Cc.String(.VALUEDB, value) = False Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Description counterpart of TARGETKEY, read from VALUE.
        ''' </summary>
        Public ReadOnly Property TARGETKEY_DESC As String
          Get
            Return TARGETKEY_Row.VALUE
          End Get
        End Property


#End Region

      End Class

    End Class

    ''' <summary>
    ''' Child table of MBAR joined through REFPKEY. MBARRow reads its first row per parent through
    ''' USERDATAENIDBER_Row. Both constructors create the same thirteen columns; the protected one
    ''' serves Clone.
    ''' </summary>
    Public Class USERDATAENIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Int32)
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
      ''' Parameterless form for Clone: the same columns, with no parent table passed to the base.
      ''' </summary>
      Protected Sub New()
        MyBase.New("USERDATAENIDBER")

        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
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
      ''' Takes the MBAR table as parent. Its column list matches the protected constructor column
      ''' for column, so a clone made through that constructor has the same layout.
      ''' </summary>
      Public Sub New(parentTable As MBARView.MBARTable)
        MyBase.New("USERDATAENIDBER", parentTable)

        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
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
      ''' Builds the clone through the protected constructor, which has no parent table.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New USERDATAENIDBERTable())
      End Function

      ''' <summary>
      ''' Registers all thirteen columns in a fixed order; both constructors call it once, before
      ''' InitClass.
      ''' </summary>
      Protected Sub AddColumns()
        Me.Columns.Add(PKEYColumn)
        Me.Columns.Add(REFPKEYColumn)
        Me.Columns.Add(IDXColumn)
        Me.Columns.Add(IDColumn)
        Me.Columns.Add(IDFICColumn)
        Me.Columns.Add(IDQMODEColumn)
        Me.Columns.Add(IDINFOCONDPARAMColumn)
        Me.Columns.Add(IDDBColumn)
        Me.Columns.Add(VALUEColumn)
        Me.Columns.Add(VALUEFICColumn)
        Me.Columns.Add(VALUEQMODEColumn)
        Me.Columns.Add(VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(VALUEDBColumn)
      End Sub

      ''' <summary>
      ''' A child row's key starts as its RowIdentifier. MBARRow.USERDATAENIDBER_Row then replaces
      ''' it with a GUID string right after NewRow.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Builds and initialises a row without adding it; the caller adds it with AddRow.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New USERDATAENIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(USERDATAENIDBERRow)
        End Get
      End Property

      ''' <summary>
      ''' ChildTable, matching the relation that MBARTable creates from its PKEY to this table's
      ''' REFPKEY.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.ChildTable
        End Get
      End Property

      ''' <summary>
      ''' Typed row whose properties go through the USERDATAENIDBERTable column fields, so
      ''' _container has to be that table type for the DirectCast in each accessor.
      ''' </summary>
      Public Class USERDATAENIDBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As USERDATAENIDBERTable)
          MyBase.New(table)
        End Sub

#Region "Table related properties"
        ''' <summary>
        ''' Set to a GUID string by MBARRow.USERDATAENIDBER_Row when that accessor creates the row.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Holds the parent MBAR row's PKEY. The parent finds this row by looking up that value in
        ''' the REFPKEY index, so a row with a different value here is not returned to that parent.
        ''' </summary>
        Public Property REFPKEY As String
          Get
            Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Not set by MBARRow for this single-row child.
        ''' </summary>
        Public Property IDX As Int32
          Get
            Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDXColumn)
          End Get
          Set(value As Int32)
            Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDXColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' MBARRow's LastModifiedBy writes only VALUE and VALUEDB. The ID columns and the FIC,
        ''' QMODE and INFOCONDPARAM columns are left as they are.
        ''' </summary>
        Public Property ID As String
          Get
            Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDColumn, value)
          End Set
        End Property

        Public Property IDFIC As String
          Get
            Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn, value)
          End Set
        End Property

        Public Property IDQMODE As String
          Get
            Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
          End Set
        End Property

        Public Property IDINFOCONDPARAM As String
          Get
            Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property IDDB As String
          Get
            Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Read by MBARRow.LastModifiedBy_DESC and overwritten with the raw value whenever
        ''' LastModifiedBy changes.
        ''' </summary>
        Public Property VALUE As String
          Get
            Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Backing value of MBARRow.LastModifiedBy, and the value its setter passes to Cc.String as
        ''' the current one.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
          End Set
        End Property


#End Region

      End Class

    End Class

    ''' <summary>
    ''' Child table of MBAR with the same thirteen columns as USERDATAENIDBERTable. MBARRow reads
    ''' its first row per parent through USERDATZUIDBER_Row and exposes it as Author.
    ''' </summary>
    Public Class USERDATZUIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Int32)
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
      ''' Parameterless form for Clone, with the same columns and no parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("USERDATZUIDBER")

        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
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
      ''' Takes the MBAR table as parent; the column list matches the protected constructor so
      ''' clones keep the layout.
      ''' </summary>
      Public Sub New(parentTable As MBARView.MBARTable)
        MyBase.New("USERDATZUIDBER", parentTable)

        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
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
      ''' Builds the clone through the protected constructor.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New USERDATZUIDBERTable())
      End Function

      ''' <summary>
      ''' Registers the thirteen columns once per construction, before InitClass.
      ''' </summary>
      Protected Sub AddColumns()
        Me.Columns.Add(PKEYColumn)
        Me.Columns.Add(REFPKEYColumn)
        Me.Columns.Add(IDXColumn)
        Me.Columns.Add(IDColumn)
        Me.Columns.Add(IDFICColumn)
        Me.Columns.Add(IDQMODEColumn)
        Me.Columns.Add(IDINFOCONDPARAMColumn)
        Me.Columns.Add(IDDBColumn)
        Me.Columns.Add(VALUEColumn)
        Me.Columns.Add(VALUEFICColumn)
        Me.Columns.Add(VALUEQMODEColumn)
        Me.Columns.Add(VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(VALUEDBColumn)
      End Sub

      ''' <summary>
      ''' The RowIdentifier key set here is replaced with a GUID string when
      ''' MBARRow.USERDATZUIDBER_Row creates the row.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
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

      ''' <summary>
      ''' ChildTable, joined to MBAR by the MBAR_USERDATZUIDBER relation.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.ChildTable
        End Get
      End Property

      ''' <summary>
      ''' Typed row whose properties go through the USERDATZUIDBERTable column fields; _container
      ''' has to be that table type.
      ''' </summary>
      Public Class USERDATZUIDBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As USERDATZUIDBERTable)
          MyBase.New(table)
        End Sub

#Region "Table related properties"
        Public Property PKEY As String
          Get
            Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Holds the parent's PKEY, the value MBARRow looks up in the REFPKEY index to find this
        ''' row.
        ''' </summary>
        Public Property REFPKEY As String
          Get
            Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX As Int32
          Get
            Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDXColumn)
          End Get
          Set(value As Int32)
            Me.Set(DirectCast(_container, USERDATZUIDBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property ID As String
          Get
            Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, USERDATZUIDBERTable).IDColumn, value)
          End Set
        End Property

        Public Property IDFIC As String
          Get
            Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn, value)
          End Set
        End Property

        Public Property IDQMODE As String
          Get
            Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
          End Set
        End Property

        Public Property IDINFOCONDPARAM As String
          Get
            Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property IDDB As String
          Get
            Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Read by MBARRow.Author_DESC and overwritten with the raw value whenever Author changes.
        ''' </summary>
        Public Property VALUE As String
          Get
            Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Backing value of MBARRow.Author, and the value its setter passes to Cc.String as the
        ''' current one.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
          End Set
        End Property


#End Region

      End Class

    End Class

    ''' <summary>
    ''' Child table for the CONTEXT value, with ten columns. It is the only child besides FNCOS and
    ''' TARGETKEY whose columns appear in MBARView.
    ''' </summary>
    Public Class CONTEXTTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Int32)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
      Public ReadOnly VALUE1Column As ModelColumn(Of String)
      Public ReadOnly VALUE2Column As ModelColumn(Of String)

      ''' <summary>
      ''' Parameterless form for Clone, with the same ten columns and no parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("CONTEXT")

        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
        VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)

        AddColumns()

        InitClass()
      End Sub

      ''' <summary>
      ''' Takes the MBAR table as parent. Its column list and defaults match the protected
      ''' constructor.
      ''' </summary>
      Public Sub New(parentTable As MBARView.MBARTable)
        MyBase.New("CONTEXT", parentTable)

        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
        VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)

        AddColumns()

        InitClass()
      End Sub

      ''' <summary>
      ''' Clones through the protected constructor. AddColumns runs there too, so the clone's VALUE1
      ''' and VALUE2 columns get the same ColFunction entries.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New CONTEXTTable())
      End Function

      ''' <summary>
      ''' Each ColFunction entry is written into the column's own ExtendedProperties right after the
      ''' column is added. The other eight columns get no entry here.
      ''' </summary>
      Protected Sub AddColumns()
        Me.Columns.Add(PKEYColumn)
        Me.Columns.Add(REFPKEYColumn)
        Me.Columns.Add(IDXColumn)
        Me.Columns.Add(VALUEColumn)
        Me.Columns.Add(VALUEFICColumn)
        Me.Columns.Add(VALUEQMODEColumn)
        Me.Columns.Add(VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(VALUEDBColumn)
        Me.Columns.Add(VALUE1Column)
        VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
        Me.Columns.Add(VALUE2Column)
        VALUE2Column.ExtendedProperties("ColFunction") = "QMODE"
      End Sub

      ''' <summary>
      ''' The RowIdentifier key set here is replaced with a GUID string when MBARRow.CONTEXT_Row
      ''' creates the row.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New CONTEXTRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(CONTEXTRow)
        End Get
      End Property

      ''' <summary>
      ''' ChildTable, joined to MBAR by the MBAR_CONTEXT relation.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.ChildTable
        End Get
      End Property

      ''' <summary>
      ''' Typed row whose properties go through the CONTEXTTable column fields; _container has to be
      ''' that table type.
      ''' </summary>
      Public Class CONTEXTRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As CONTEXTTable)
          MyBase.New(table)
        End Sub

#Region "Table related properties"
        Public Property PKEY As String
          Get
            Return Me.Get(DirectCast(_container, CONTEXTTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, CONTEXTTable).PKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Holds the parent's PKEY. MBARRow.CONTEXT_Row returns the first row whose value here
        ''' matches.
        ''' </summary>
        Public Property REFPKEY As String
          Get
            Return Me.Get(DirectCast(_container, CONTEXTTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, CONTEXTTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX As Int32
          Get
            Return Me.Get(DirectCast(_container, CONTEXTTable).IDXColumn)
          End Get
          Set(value As Int32)
            Me.Set(DirectCast(_container, CONTEXTTable).IDXColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Read by MBARRow.CONTEXT_DESC and shown in MBARRowView under the name CONTEXT_DESC.
        ''' </summary>
        Public Property VALUE As String
          Get
            Return Me.Get(DirectCast(_container, CONTEXTTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, CONTEXTTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return Me.Get(DirectCast(_container, CONTEXTTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, CONTEXTTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return Me.Get(DirectCast(_container, CONTEXTTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, CONTEXTTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(DirectCast(_container, CONTEXTTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, CONTEXTTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Backing value of MBARRow.CONTEXT, shown in MBARRowView as CONTEXT.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return Me.Get(DirectCast(_container, CONTEXTTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, CONTEXTTable).VALUEDBColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Also exposed as MBARView's CONTEXT_VALUE1 column. Writing it there changes only this
        ''' column and leaves VALUEDB as it is.
        ''' </summary>
        Public Property VALUE1 As String
          Get
            Return Me.Get(DirectCast(_container, CONTEXTTable).VALUE1Column)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, CONTEXTTable).VALUE1Column, value)
          End Set
        End Property

        Public Property VALUE2 As String
          Get
            Return Me.Get(DirectCast(_container, CONTEXTTable).VALUE2Column)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, CONTEXTTable).VALUE2Column, value)
          End Set
        End Property


#End Region

      End Class

    End Class

    ''' <summary>
    ''' Child table for the FNCOS value, with eighteen columns. All ten numbered VALUE columns are
    ''' reset by MBARRow.FNCOS when the raw value changes.
    ''' </summary>
    Public Class FNCOSTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Int32)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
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

      ''' <summary>
      ''' Parameterless form for Clone, with the same eighteen columns and no parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("FNCOS")

        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
        VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)
        VALUE3Column = New ModelColumn(Of String)("VALUE3", Nothing)
        VALUE4Column = New ModelColumn(Of String)("VALUE4", Nothing)
        VALUE5Column = New ModelColumn(Of String)("VALUE5", Nothing)
        VALUE6Column = New ModelColumn(Of String)("VALUE6", Nothing)
        VALUE7Column = New ModelColumn(Of String)("VALUE7", Nothing)
        VALUE8Column = New ModelColumn(Of String)("VALUE8", Nothing)
        VALUE9Column = New ModelColumn(Of String)("VALUE9", Nothing)
        VALUE10Column = New ModelColumn(Of String)("VALUE10", Nothing)

        AddColumns()

        InitClass()
      End Sub

      ''' <summary>
      ''' Takes the MBAR table as parent. Its column list and defaults match the protected
      ''' constructor.
      ''' </summary>
      Public Sub New(parentTable As MBARView.MBARTable)
        MyBase.New("FNCOS", parentTable)

        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
        VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
        VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)
        VALUE3Column = New ModelColumn(Of String)("VALUE3", Nothing)
        VALUE4Column = New ModelColumn(Of String)("VALUE4", Nothing)
        VALUE5Column = New ModelColumn(Of String)("VALUE5", Nothing)
        VALUE6Column = New ModelColumn(Of String)("VALUE6", Nothing)
        VALUE7Column = New ModelColumn(Of String)("VALUE7", Nothing)
        VALUE8Column = New ModelColumn(Of String)("VALUE8", Nothing)
        VALUE9Column = New ModelColumn(Of String)("VALUE9", Nothing)
        VALUE10Column = New ModelColumn(Of String)("VALUE10", Nothing)

        AddColumns()

        InitClass()
      End Sub

      ''' <summary>
      ''' Clones through the protected constructor, which also runs AddColumns and so sets the same
      ''' ColFunction entries.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New FNCOSTable())
      End Function

      ''' <summary>
      ''' Registers the columns in numeric order, VALUE1 to VALUE10, unlike the text order used in
      ''' MBARView.CreateColumns. Only VALUE6, VALUE9 and VALUE10 get a ColFunction entry, each
      ''' written right after its column is added.
      ''' </summary>
      Protected Sub AddColumns()
        Me.Columns.Add(PKEYColumn)
        Me.Columns.Add(REFPKEYColumn)
        Me.Columns.Add(IDXColumn)
        Me.Columns.Add(VALUEColumn)
        Me.Columns.Add(VALUEFICColumn)
        Me.Columns.Add(VALUEQMODEColumn)
        Me.Columns.Add(VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(VALUEDBColumn)
        Me.Columns.Add(VALUE1Column)
        Me.Columns.Add(VALUE2Column)
        Me.Columns.Add(VALUE3Column)
        Me.Columns.Add(VALUE4Column)
        Me.Columns.Add(VALUE5Column)
        Me.Columns.Add(VALUE6Column)
        VALUE6Column.ExtendedProperties("ColFunction") = "EAENABLED"
        Me.Columns.Add(VALUE7Column)
        Me.Columns.Add(VALUE8Column)
        Me.Columns.Add(VALUE9Column)
        VALUE9Column.ExtendedProperties("ColFunction") = "icon"
        Me.Columns.Add(VALUE10Column)
        VALUE10Column.ExtendedProperties("ColFunction") = "shortcut"
      End Sub

      ''' <summary>
      ''' The RowIdentifier key set here is replaced with a GUID string when MBARRow.FNCOS_Row
      ''' creates the row.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New FNCOSRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(FNCOSRow)
        End Get
      End Property

      ''' <summary>
      ''' ChildTable, joined to MBAR by the MBAR_FNCOS relation.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.ChildTable
        End Get
      End Property

      ''' <summary>
      ''' Typed row whose properties go through the FNCOSTable column fields; _container has to be
      ''' that table type.
      ''' </summary>
      Public Class FNCOSRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As FNCOSTable)
          MyBase.New(table)
        End Sub

#Region "Table related properties"
        ''' <summary>
        ''' The only child key that MBARView exposes, as FNCOS_PKEY.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return Me.Get(DirectCast(_container, FNCOSTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, FNCOSTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return Me.Get(DirectCast(_container, FNCOSTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, FNCOSTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX As Int32
          Get
            Return Me.Get(DirectCast(_container, FNCOSTable).IDXColumn)
          End Get
          Set(value As Int32)
            Me.Set(DirectCast(_container, FNCOSTable).IDXColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Read by MBARRow.FNCOS_DESC and overwritten with the raw value whenever FNCOS changes.
        ''' </summary>
        Public Property VALUE As String
          Get
            Return Me.Get(DirectCast(_container, FNCOSTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, FNCOSTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return Me.Get(DirectCast(_container, FNCOSTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, FNCOSTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return Me.Get(DirectCast(_container, FNCOSTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, FNCOSTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(DirectCast(_container, FNCOSTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, FNCOSTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Backing value of MBARRow.FNCOS, and the value its setter compares against.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return Me.Get(DirectCast(_container, FNCOSTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, FNCOSTable).VALUEDBColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUE1 through VALUE10 are each set to Nothing when MBARRow.FNCOS changes the raw value,
        ''' so anything stored in them does not outlast that change.
        ''' </summary>
        Public Property VALUE1 As String
          Get
            Return Me.Get(DirectCast(_container, FNCOSTable).VALUE1Column)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, FNCOSTable).VALUE1Column, value)
          End Set
        End Property

        Public Property VALUE2 As String
          Get
            Return Me.Get(DirectCast(_container, FNCOSTable).VALUE2Column)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, FNCOSTable).VALUE2Column, value)
          End Set
        End Property

        Public Property VALUE3 As String
          Get
            Return Me.Get(DirectCast(_container, FNCOSTable).VALUE3Column)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, FNCOSTable).VALUE3Column, value)
          End Set
        End Property

        Public Property VALUE4 As String
          Get
            Return Me.Get(DirectCast(_container, FNCOSTable).VALUE4Column)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, FNCOSTable).VALUE4Column, value)
          End Set
        End Property

        Public Property VALUE5 As String
          Get
            Return Me.Get(DirectCast(_container, FNCOSTable).VALUE5Column)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, FNCOSTable).VALUE5Column, value)
          End Set
        End Property

        Public Property VALUE6 As String
          Get
            Return Me.Get(DirectCast(_container, FNCOSTable).VALUE6Column)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, FNCOSTable).VALUE6Column, value)
          End Set
        End Property

        Public Property VALUE7 As String
          Get
            Return Me.Get(DirectCast(_container, FNCOSTable).VALUE7Column)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, FNCOSTable).VALUE7Column, value)
          End Set
        End Property

        Public Property VALUE8 As String
          Get
            Return Me.Get(DirectCast(_container, FNCOSTable).VALUE8Column)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, FNCOSTable).VALUE8Column, value)
          End Set
        End Property

        Public Property VALUE9 As String
          Get
            Return Me.Get(DirectCast(_container, FNCOSTable).VALUE9Column)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, FNCOSTable).VALUE9Column, value)
          End Set
        End Property

        Public Property VALUE10 As String
          Get
            Return Me.Get(DirectCast(_container, FNCOSTable).VALUE10Column)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, FNCOSTable).VALUE10Column, value)
          End Set
        End Property


#End Region

      End Class

    End Class

    ''' <summary>
    ''' Smallest child table here: key, parent key, IDX and five string columns, with no numbered
    ''' VALUE columns and no ColFunction entries.
    ''' </summary>
    Public Class TARGETKEYTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Int32)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

      ''' <summary>
      ''' Parameterless form for Clone, with the same eight columns and no parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("TARGETKEY")

        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

        AddColumns()

        InitClass()
      End Sub

      ''' <summary>
      ''' Takes the MBAR table as parent. Its column list and defaults match the protected
      ''' constructor.
      ''' </summary>
      Public Sub New(parentTable As MBARView.MBARTable)
        MyBase.New("TARGETKEY", parentTable)

        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

        AddColumns()

        InitClass()
      End Sub

      ''' <summary>
      ''' Clones through the protected constructor.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New TARGETKEYTable())
      End Function

      ''' <summary>
      ''' Registers the eight columns in the same order as the field declarations.
      ''' </summary>
      Protected Sub AddColumns()
        Me.Columns.Add(PKEYColumn)
        Me.Columns.Add(REFPKEYColumn)
        Me.Columns.Add(IDXColumn)
        Me.Columns.Add(VALUEColumn)
        Me.Columns.Add(VALUEFICColumn)
        Me.Columns.Add(VALUEQMODEColumn)
        Me.Columns.Add(VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(VALUEDBColumn)
      End Sub

      ''' <summary>
      ''' The RowIdentifier key set here is replaced with a GUID string when MBARRow.TARGETKEY_Row
      ''' creates the row.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New TARGETKEYRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(TARGETKEYRow)
        End Get
      End Property

      ''' <summary>
      ''' ChildTable, joined to MBAR by the MBAR_TARGETKEY relation.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          Return PatConstants.enumTableKind.ChildTable
        End Get
      End Property

      ''' <summary>
      ''' Typed row whose properties go through the TARGETKEYTable column fields; _container has to
      ''' be that table type.
      ''' </summary>
      Public Class TARGETKEYRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As TARGETKEYTable)
          MyBase.New(table)
        End Sub

#Region "Table related properties"
        Public Property PKEY As String
          Get
            Return Me.Get(DirectCast(_container, TARGETKEYTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, TARGETKEYTable).PKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Holds the parent's PKEY. MBARRow.TARGETKEY_Row returns the first row whose value here
        ''' matches.
        ''' </summary>
        Public Property REFPKEY As String
          Get
            Return Me.Get(DirectCast(_container, TARGETKEYTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, TARGETKEYTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX As Int32
          Get
            Return Me.Get(DirectCast(_container, TARGETKEYTable).IDXColumn)
          End Get
          Set(value As Int32)
            Me.Set(DirectCast(_container, TARGETKEYTable).IDXColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Read by MBARRow.TARGETKEY_DESC and shown in MBARRowView as TARGETKEY_DESC.
        ''' </summary>
        Public Property VALUE As String
          Get
            Return Me.Get(DirectCast(_container, TARGETKEYTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, TARGETKEYTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return Me.Get(DirectCast(_container, TARGETKEYTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, TARGETKEYTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return Me.Get(DirectCast(_container, TARGETKEYTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, TARGETKEYTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(DirectCast(_container, TARGETKEYTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, TARGETKEYTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Backing value of MBARRow.TARGETKEY, shown in MBARRowView as TARGETKEY.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return Me.Get(DirectCast(_container, TARGETKEYTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, TARGETKEYTable).VALUEDBColumn, value)
          End Set
        End Property


#End Region

      End Class

    End Class

    Partial Public Class MBARRowView
      Inherits ObroFen.Data.ModelRowView

      ''' <summary>
      ''' Each property of this row view casts _container to MBARView and goes through that view's
      ''' column property, so a row view held by any other container type throws
      ''' InvalidCastException. The DisplayName attribute sets the name that System.ComponentModel
      ''' property descriptors report. The MBAR columns are shown without their table prefix.
      ''' </summary>
      <System.ComponentModel.DisplayName("BEZEICHNUNG")>
      Public Property MBAR_BEZEICHNUNG() As String
        Get
          Return [Get](DirectCast(_container, MBARView).MBAR_BEZEICHNUNGColumn)
        End Get
        Set(value As String)
          MyBase.[Set](DirectCast(_container, MBARView).MBAR_BEZEICHNUNGColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The view column is Int32; Integer is the same type in Visual Basic, so no conversion takes
      ''' place.
      ''' </summary>
      <System.ComponentModel.DisplayName("COPYMODE")>
      Public Property MBAR_COPYMODE() As Integer
        Get
          Return [Get](DirectCast(_container, MBARView).MBAR_COPYMODEColumn)
        End Get
        Set(value As Integer)
          MyBase.[Set](DirectCast(_container, MBARView).MBAR_COPYMODEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("PATTERN")>
      Public Property MBAR_PATTERN() As Integer
        Get
          Return [Get](DirectCast(_container, MBARView).MBAR_PATTERNColumn)
        End Get
        Set(value As Integer)
          MyBase.[Set](DirectCast(_container, MBARView).MBAR_PATTERNColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Writes the master key through the view. Child rows already created keep the REFPKEY they
      ''' were given, since nothing on this path updates them.
      ''' </summary>
      <System.ComponentModel.DisplayName("PKEY")>
      Public Property MBAR_PKEY() As String
        Get
          Return [Get](DirectCast(_container, MBARView).MBAR_PKEYColumn)
        End Get
        Set(value As String)
          MyBase.[Set](DirectCast(_container, MBARView).MBAR_PKEYColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("TARGETKEYTYPE")>
      Public Property MBAR_TARGETKEYTYPE() As Integer
        Get
          Return [Get](DirectCast(_container, MBARView).MBAR_TARGETKEYTYPEColumn)
        End Get
        Set(value As Integer)
          MyBase.[Set](DirectCast(_container, MBARView).MBAR_TARGETKEYTYPEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The display name CONTEXT_DESC matches the MBARRow property that reads the same VALUE
      ''' column. CONTEXT_VALUEDB below is shown as CONTEXT, and the FNCOS and TARGETKEY pairs
      ''' follow the same naming.
      ''' </summary>
      <System.ComponentModel.DisplayName("CONTEXT_DESC")>
      Public Property CONTEXT_VALUE() As String
        Get
          Return [Get](DirectCast(_container, MBARView).CONTEXT_VALUEColumn)
        End Get
        Set(value As String)
          MyBase.[Set](DirectCast(_container, MBARView).CONTEXT_VALUEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("CONTEXT_VALUE1")>
      Public Property CONTEXT_VALUE1() As String
        Get
          Return [Get](DirectCast(_container, MBARView).CONTEXT_VALUE1Column)
        End Get
        Set(value As String)
          MyBase.[Set](DirectCast(_container, MBARView).CONTEXT_VALUE1Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("CONTEXT_VALUE2")>
      Public Property CONTEXT_VALUE2() As String
        Get
          Return [Get](DirectCast(_container, MBARView).CONTEXT_VALUE2Column)
        End Get
        Set(value As String)
          MyBase.[Set](DirectCast(_container, MBARView).CONTEXT_VALUE2Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("CONTEXT")>
      Public Property CONTEXT_VALUEDB() As String
        Get
          Return [Get](DirectCast(_container, MBARView).CONTEXT_VALUEDBColumn)
        End Get
        Set(value As String)
          ' Writes VALUEDB alone. The copy into VALUE and the reset of VALUE1 and VALUE2 that
          ' MBARRow.CONTEXT performs do not happen on this path.
          MyBase.[Set](DirectCast(_container, MBARView).CONTEXT_VALUEDBColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("CONTEXT_VALUEFIC")>
      Public Property CONTEXT_VALUEFIC() As String
        Get
          Return [Get](DirectCast(_container, MBARView).CONTEXT_VALUEFICColumn)
        End Get
        Set(value As String)
          MyBase.[Set](DirectCast(_container, MBARView).CONTEXT_VALUEFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("CONTEXT_VALUEINFOCONDPARAM")>
      Public Property CONTEXT_VALUEINFOCONDPARAM() As String
        Get
          Return [Get](DirectCast(_container, MBARView).CONTEXT_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          MyBase.[Set](DirectCast(_container, MBARView).CONTEXT_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("CONTEXT_VALUEQMODE")>
      Public Property CONTEXT_VALUEQMODE() As String
        Get
          Return [Get](DirectCast(_container, MBARView).CONTEXT_VALUEQMODEColumn)
        End Get
        Set(value As String)
          MyBase.[Set](DirectCast(_container, MBARView).CONTEXT_VALUEQMODEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The FNCOS child's own key, separate from MBAR_PKEY. MBARRow.FNCOS_Row sets it to a GUID
      ''' string when it creates the child.
      ''' </summary>
      <System.ComponentModel.DisplayName("FNCOS_PKEY")>
      Public Property FNCOS_PKEY() As String
        Get
          Return [Get](DirectCast(_container, MBARView).FNCOS_PKEYColumn)
        End Get
        Set(value As String)
          MyBase.[Set](DirectCast(_container, MBARView).FNCOS_PKEYColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Shown as FNCOS_DESC, the same name MBARRow uses for this VALUE column.
      ''' </summary>
      <System.ComponentModel.DisplayName("FNCOS_DESC")>
      Public Property FNCOS_VALUE() As String
        Get
          Return [Get](DirectCast(_container, MBARView).FNCOS_VALUEColumn)
        End Get
        Set(value As String)
          MyBase.[Set](DirectCast(_container, MBARView).FNCOS_VALUEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("FNCOS_VALUE1")>
      Public Property FNCOS_VALUE1() As String
        Get
          Return [Get](DirectCast(_container, MBARView).FNCOS_VALUE1Column)
        End Get
        Set(value As String)
          MyBase.[Set](DirectCast(_container, MBARView).FNCOS_VALUE1Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("FNCOS_VALUE10")>
      Public Property FNCOS_VALUE10() As String
        Get
          Return [Get](DirectCast(_container, MBARView).FNCOS_VALUE10Column)
        End Get
        Set(value As String)
          MyBase.[Set](DirectCast(_container, MBARView).FNCOS_VALUE10Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("FNCOS_VALUE2")>
      Public Property FNCOS_VALUE2() As String
        Get
          Return [Get](DirectCast(_container, MBARView).FNCOS_VALUE2Column)
        End Get
        Set(value As String)
          MyBase.[Set](DirectCast(_container, MBARView).FNCOS_VALUE2Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("FNCOS_VALUE3")>
      Public Property FNCOS_VALUE3() As String
        Get
          Return [Get](DirectCast(_container, MBARView).FNCOS_VALUE3Column)
        End Get
        Set(value As String)
          MyBase.[Set](DirectCast(_container, MBARView).FNCOS_VALUE3Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("FNCOS_VALUE4")>
      Public Property FNCOS_VALUE4() As String
        Get
          Return [Get](DirectCast(_container, MBARView).FNCOS_VALUE4Column)
        End Get
        Set(value As String)
          MyBase.[Set](DirectCast(_container, MBARView).FNCOS_VALUE4Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("FNCOS_VALUE5")>
      Public Property FNCOS_VALUE5() As String
        Get
          Return [Get](DirectCast(_container, MBARView).FNCOS_VALUE5Column)
        End Get
        Set(value As String)
          MyBase.[Set](DirectCast(_container, MBARView).FNCOS_VALUE5Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("FNCOS_VALUE6")>
      Public Property FNCOS_VALUE6() As String
        Get
          Return [Get](DirectCast(_container, MBARView).FNCOS_VALUE6Column)
        End Get
        Set(value As String)
          MyBase.[Set](DirectCast(_container, MBARView).FNCOS_VALUE6Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("FNCOS_VALUE7")>
      Public Property FNCOS_VALUE7() As String
        Get
          Return [Get](DirectCast(_container, MBARView).FNCOS_VALUE7Column)
        End Get
        Set(value As String)
          MyBase.[Set](DirectCast(_container, MBARView).FNCOS_VALUE7Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("FNCOS_VALUE8")>
      Public Property FNCOS_VALUE8() As String
        Get
          Return [Get](DirectCast(_container, MBARView).FNCOS_VALUE8Column)
        End Get
        Set(value As String)
          MyBase.[Set](DirectCast(_container, MBARView).FNCOS_VALUE8Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("FNCOS_VALUE9")>
      Public Property FNCOS_VALUE9() As String
        Get
          Return [Get](DirectCast(_container, MBARView).FNCOS_VALUE9Column)
        End Get
        Set(value As String)
          MyBase.[Set](DirectCast(_container, MBARView).FNCOS_VALUE9Column, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("FNCOS")>
      Public Property FNCOS_VALUEDB() As String
        Get
          Return [Get](DirectCast(_container, MBARView).FNCOS_VALUEDBColumn)
        End Get
        Set(value As String)
          ' Writes VALUEDB alone. VALUE and VALUE1 to VALUE10 keep their contents, unlike a change
          ' made through MBARRow.FNCOS.
          MyBase.[Set](DirectCast(_container, MBARView).FNCOS_VALUEDBColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("FNCOS_VALUEFIC")>
      Public Property FNCOS_VALUEFIC() As String
        Get
          Return [Get](DirectCast(_container, MBARView).FNCOS_VALUEFICColumn)
        End Get
        Set(value As String)
          MyBase.[Set](DirectCast(_container, MBARView).FNCOS_VALUEFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("FNCOS_VALUEINFOCONDPARAM")>
      Public Property FNCOS_VALUEINFOCONDPARAM() As String
        Get
          Return [Get](DirectCast(_container, MBARView).FNCOS_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          MyBase.[Set](DirectCast(_container, MBARView).FNCOS_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("FNCOS_VALUEQMODE")>
      Public Property FNCOS_VALUEQMODE() As String
        Get
          Return [Get](DirectCast(_container, MBARView).FNCOS_VALUEQMODEColumn)
        End Get
        Set(value As String)
          MyBase.[Set](DirectCast(_container, MBARView).FNCOS_VALUEQMODEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Shown as TARGETKEY_DESC, the same name MBARRow uses for this VALUE column.
      ''' </summary>
      <System.ComponentModel.DisplayName("TARGETKEY_DESC")>
      Public Property TARGETKEY_VALUE() As String
        Get
          Return [Get](DirectCast(_container, MBARView).TARGETKEY_VALUEColumn)
        End Get
        Set(value As String)
          MyBase.[Set](DirectCast(_container, MBARView).TARGETKEY_VALUEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("TARGETKEY")>
      Public Property TARGETKEY_VALUEDB() As String
        Get
          Return [Get](DirectCast(_container, MBARView).TARGETKEY_VALUEDBColumn)
        End Get
        Set(value As String)
          ' Writes VALUEDB alone. VALUE is not updated with the raw value here, unlike a change
          ' made through MBARRow.TARGETKEY.
          MyBase.[Set](DirectCast(_container, MBARView).TARGETKEY_VALUEDBColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("TARGETKEY_VALUEFIC")>
      Public Property TARGETKEY_VALUEFIC() As String
        Get
          Return [Get](DirectCast(_container, MBARView).TARGETKEY_VALUEFICColumn)
        End Get
        Set(value As String)
          MyBase.[Set](DirectCast(_container, MBARView).TARGETKEY_VALUEFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("TARGETKEY_VALUEINFOCONDPARAM")>
      Public Property TARGETKEY_VALUEINFOCONDPARAM() As String
        Get
          Return [Get](DirectCast(_container, MBARView).TARGETKEY_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          MyBase.[Set](DirectCast(_container, MBARView).TARGETKEY_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' This is the last view-backed property. Its display name keeps the table prefix, as do all
      ''' child columns whose names differ from the MBARRow properties.
      ''' </summary>
      <System.ComponentModel.DisplayName("TARGETKEY_VALUEQMODE")>
      Public Property TARGETKEY_VALUEQMODE() As String
        Get
          Return [Get](DirectCast(_container, MBARView).TARGETKEY_VALUEQMODEColumn)
        End Get
        Set(value As String)
          MyBase.[Set](DirectCast(_container, MBARView).TARGETKEY_VALUEQMODEColumn, value)
        End Set
      End Property

    End Class

  End Class

End Namespace
