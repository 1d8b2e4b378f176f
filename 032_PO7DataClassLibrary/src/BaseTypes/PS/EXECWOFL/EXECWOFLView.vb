' Defines a flat, typed view over one master table and its child tables, together with the typed
' tables and rows behind it. EXECWOFLTable is the master: building it with a document also builds
' six child tables and links each one to the master PKEY through its REFPKEY column. EXECWOFLRow
' reaches each child through a get-or-create accessor that returns the first row keyed to its PKEY
' or adds a new one, and its lookup setters keep VALUEDB, VALUE and the extra columns of that
' child row in step. EXECWOFLView.CreateColumns projects columns from the master and four of the
' children under prefixed names, and EXECWOFLRowView exposes them as typed properties. The string
' keys used as table names, relation names and lookup keys must match across all these pieces.
Option Explicit On
Option Strict On
Option Infer On

Imports PatConstants
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Common
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic

Namespace BaseTypes.PS.EXECWOFL

	Partial Public Class EXECWOFLView
		Inherits ObroFen.Data.Specialized.ModelView

#Region "Collection of all relevant table columns for easy access"
		''' <summary>
		''' Each field holds one view column built over a source column of the master or of a child
		''' table. CreateColumns assigns all of them, so before it runs they, and the properties
		''' below, are Nothing. They are declared in the order CreateColumns fills them: source
		''' table first, then source column name in alphabetical order.
		''' </summary>
		Protected _EXECWOFL_BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		''' <summary>
		''' EVENTS is the only field typed ModelColumn(Of Integer, Integer). It maps the master's
		''' Integer EVENTSColumn, and EXECWOFLRowView reads it with Get(Of Integer) after casting it
		''' to ModelColumn(Of Integer).
		''' </summary>
		Protected _EXECWOFL_EVENTSColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
		Protected _EXECWOFL_FILTERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		''' <summary>
		''' This is the master key that the child rows of every relation store in REFPKEY, so a view
		''' row can be matched back to its child rows by this value.
		''' </summary>
		Protected _EXECWOFL_PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		''' <summary>
		''' GALBETO has seven fields because GALBETOTable has two extra columns, VALUE1 and VALUE2,
		''' on top of the five VALUE columns it shares with ICON and WRAPWOFLID.
		''' </summary>
		Protected _GALBETO_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _GALBETO_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _GALBETO_VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _GALBETO_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _GALBETO_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _GALBETO_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _GALBETO_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		''' <summary>
		''' ICON has only six fields, because ICONTable carries the single extra column VALUE1.
		''' </summary>
		Protected _ICON_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _ICON_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _ICON_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _ICON_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _ICON_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _ICON_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		''' <summary>
		''' KATEGORIE has the most fields, ten, since KATEGORIETable adds five extra columns, VALUE1
		''' to VALUE5. EXECWOFLRow.KATEGORIE clears all five of them when VALUEDB changes.
		''' </summary>
		Protected _KATEGORIE_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _KATEGORIE_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _KATEGORIE_VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _KATEGORIE_VALUE3Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _KATEGORIE_VALUE4Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _KATEGORIE_VALUE5Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _KATEGORIE_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _KATEGORIE_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _KATEGORIE_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _KATEGORIE_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		''' <summary>
		''' WRAPWOFLID mirrors the six ICON fields, with VALUE1 as its one extra column.
		''' </summary>
		Protected _WRAPWOFLID_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _WRAPWOFLID_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _WRAPWOFLID_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _WRAPWOFLID_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _WRAPWOFLID_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _WRAPWOFLID_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

		''' <summary>
		''' These properties expose the fields read-only, so the column objects can be replaced only
		''' by CreateColumns. EXECWOFLRowView goes through them on every Get and Set, so each row
		''' view property depends on CreateColumns having filled the matching field.
		''' </summary>
		Public ReadOnly Property EXECWOFL_BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _EXECWOFL_BEZEICHNUNGColumn
			End Get
		End Property
		''' <summary>
		''' EVENTS keeps its Integer type through the view. Every other column here is a String.
		''' </summary>
		Public ReadOnly Property EXECWOFL_EVENTSColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
			Get
				Return _EXECWOFL_EVENTSColumn
			End Get
		End Property
		Public ReadOnly Property EXECWOFL_FILTERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _EXECWOFL_FILTERColumn
			End Get
		End Property
		Public ReadOnly Property EXECWOFL_PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _EXECWOFL_PKEYColumn
			End Get
		End Property
		''' <summary>
		''' The child properties follow one pattern: the table prefix plus the source column name.
		''' That is the same string CreateColumns passes as the view column's name, e.g.
		''' "GALBETO_VALUE" for GALBETO_VALUEColumn.
		''' </summary>
		Public ReadOnly Property GALBETO_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _GALBETO_VALUEColumn
			End Get
		End Property
		Public ReadOnly Property GALBETO_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _GALBETO_VALUE1Column
			End Get
		End Property
		Public ReadOnly Property GALBETO_VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _GALBETO_VALUE2Column
			End Get
		End Property
		Public ReadOnly Property GALBETO_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _GALBETO_VALUEDBColumn
			End Get
		End Property
		Public ReadOnly Property GALBETO_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _GALBETO_VALUEFICColumn
			End Get
		End Property
		Public ReadOnly Property GALBETO_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _GALBETO_VALUEINFOCONDPARAMColumn
			End Get
		End Property
		Public ReadOnly Property GALBETO_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _GALBETO_VALUEQMODEColumn
			End Get
		End Property
		Public ReadOnly Property ICON_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _ICON_VALUEColumn
			End Get
		End Property
		Public ReadOnly Property ICON_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _ICON_VALUE1Column
			End Get
		End Property
		Public ReadOnly Property ICON_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _ICON_VALUEDBColumn
			End Get
		End Property
		Public ReadOnly Property ICON_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _ICON_VALUEFICColumn
			End Get
		End Property
		Public ReadOnly Property ICON_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _ICON_VALUEINFOCONDPARAMColumn
			End Get
		End Property
		Public ReadOnly Property ICON_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _ICON_VALUEQMODEColumn
			End Get
		End Property
		Public ReadOnly Property KATEGORIE_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _KATEGORIE_VALUEColumn
			End Get
		End Property
		''' <summary>
		''' KATEGORIE_VALUE1Column through KATEGORIE_VALUE5Column cover the five extra KATEGORIE
		''' columns. In KATEGORIETable each of these source columns gets its own ColFunction tag
		''' except VALUE4.
		''' </summary>
		Public ReadOnly Property KATEGORIE_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _KATEGORIE_VALUE1Column
			End Get
		End Property
		Public ReadOnly Property KATEGORIE_VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _KATEGORIE_VALUE2Column
			End Get
		End Property
		Public ReadOnly Property KATEGORIE_VALUE3Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _KATEGORIE_VALUE3Column
			End Get
		End Property
		Public ReadOnly Property KATEGORIE_VALUE4Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _KATEGORIE_VALUE4Column
			End Get
		End Property
		Public ReadOnly Property KATEGORIE_VALUE5Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _KATEGORIE_VALUE5Column
			End Get
		End Property
		Public ReadOnly Property KATEGORIE_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _KATEGORIE_VALUEDBColumn
			End Get
		End Property
		Public ReadOnly Property KATEGORIE_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _KATEGORIE_VALUEFICColumn
			End Get
		End Property
		Public ReadOnly Property KATEGORIE_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _KATEGORIE_VALUEINFOCONDPARAMColumn
			End Get
		End Property
		Public ReadOnly Property KATEGORIE_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _KATEGORIE_VALUEQMODEColumn
			End Get
		End Property
		Public ReadOnly Property WRAPWOFLID_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _WRAPWOFLID_VALUEColumn
			End Get
		End Property
		Public ReadOnly Property WRAPWOFLID_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _WRAPWOFLID_VALUE1Column
			End Get
		End Property
		Public ReadOnly Property WRAPWOFLID_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _WRAPWOFLID_VALUEDBColumn
			End Get
		End Property
		Public ReadOnly Property WRAPWOFLID_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _WRAPWOFLID_VALUEFICColumn
			End Get
		End Property
		Public ReadOnly Property WRAPWOFLID_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _WRAPWOFLID_VALUEINFOCONDPARAMColumn
			End Get
		End Property
		Public ReadOnly Property WRAPWOFLID_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _WRAPWOFLID_VALUEQMODEColumn
			End Get
		End Property
#End Region

#Region "Constructors"
		''' <summary>
		''' A fresh EXECWOFLTable is built on every call, with its child tables and its six
		''' relations, and is handed to the table constructor below. Each view made this way
		''' therefore gets its own master and child tables.
		''' </summary>
		Public Sub New(ByVal document As EXECWOFLDocument)
			Me.New(New EXECWOFLTable(document))
		End Sub

		''' <summary>
		''' CreateColumns looks tables up by the string keys "EXECWOFL", "GALBETO", "ICON", "KATEGORIE"
		''' and "WRAPWOFLID". Those strings have to match the names the tables pass to their own
		''' base constructors.
		''' </summary>
		Public Sub New(ByVal mt As EXECWOFLTable)
			' CreateColumns also expects the GALBETO, ICON, KATEGORIE and WRAPWOFLID tables to be
			' reachable. EXECWOFLTable's document constructor builds them, but a table made by its
			' protected constructor has no child tables, so it does not supply them.
			MyBase.New("EXECWOFL", mt)
		End Sub

		''' <summary>
		''' This overload is for rows reached from a parent row view through a relation. The parent
		''' and the relation are passed on unchanged, together with the name "EXECWOFL".
		''' </summary>
		Public Sub New(ByVal parentRow As EXECWOFLRowView, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New("EXECWOFL", parentRow, relation)
		End Sub

		''' <summary>
		''' This is the same as the overload above, but it takes a plain EXECWOFLTable.EXECWOFLRow
		''' as the parent instead of its row view. The two overloads differ only in the static type
		''' of the parent.
		''' </summary>
		Public Sub New(ByVal parentRow As EXECWOFLTable.EXECWOFLRow, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New("EXECWOFL", parentRow, relation)
		End Sub

#End Region

#Region "Overrides for View-Functionality in ModelView-Superclass"
		''' <summary>
		''' Builds the flat view with 33 columns: 4 from EXECWOFL, 7 from GALBETO, 6 from ICON, 10 from
		''' KATEGORIE and 6 from WRAPWOFLID. Every column is named table_column, so the VALUE
		''' columns of the four child tables do not clash. PKEY, REFPKEY and IDX of the child tables
		''' are not projected.
		''' </summary>
		Protected Overrides Sub CreateColumns()
			' Each table is fetched by its name and cast to its nested type. DirectCast throws
			' InvalidCastException if the entry under a key is of another type, so the keys and
			' the types must stay paired as written here.
			Dim myTable As EXECWOFLTable = DirectCast(Me._tables.Value("EXECWOFL"), EXECWOFLTable)
			Dim myGALBETOTable As GALBETOTable = DirectCast(Me._tables.Value("GALBETO"), GALBETOTable)
			Dim myICONTable As ICONTable = DirectCast(Me._tables.Value("ICON"), ICONTable)
			Dim myKATEGORIETable As KATEGORIETable = DirectCast(Me._tables.Value("KATEGORIE"), KATEGORIETable)
			Dim myWRAPWOFLIDTable As WRAPWOFLIDTable = DirectCast(Me._tables.Value("WRAPWOFLID"), WRAPWOFLIDTable)

			' For each column the field is assigned first and then the same object is added to
			' Columns, so the typed property and the Columns collection refer to one instance. The
			' third argument is Nothing for every column, and the fourth is Nothing for every
			' String column.
			Me._EXECWOFL_BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("EXECWOFL_BEZEICHNUNG", myTable.BEZEICHNUNGColumn, Nothing, Nothing)
			Me.Columns.Add(_EXECWOFL_BEZEICHNUNGColumn)
			' EVENTS passes 0 as the last argument, the same value EXECWOFLTable gives when it
			' declares EVENTSColumn. The String columns use Nothing in both places.
			Me._EXECWOFL_EVENTSColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("EXECWOFL_EVENTS", myTable.EVENTSColumn, Nothing, 0)
			Me.Columns.Add(_EXECWOFL_EVENTSColumn)
			Me._EXECWOFL_FILTERColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("EXECWOFL_FILTER", myTable.FILTERColumn, Nothing, Nothing)
			Me.Columns.Add(_EXECWOFL_FILTERColumn)
			' PKEY comes last among the master columns even though it is the first column added in
			' EXECWOFLTable.AddColumns. The view orders the columns by source column name, not by
			' table order.
			Me._EXECWOFL_PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("EXECWOFL_PKEY", myTable.PKEYColumn, Nothing, Nothing)
			Me.Columns.Add(_EXECWOFL_PKEYColumn)
			' From here on, each column is taken from its own child table object. The view name is
			' the table name, an underscore and the column name, so VALUE of GALBETO becomes
			' GALBETO_VALUE.
			Me._GALBETO_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("GALBETO_VALUE", myGALBETOTable.VALUEColumn, Nothing, Nothing)
			Me.Columns.Add(_GALBETO_VALUEColumn)
			' GALBETO_VALUE1 and GALBETO_VALUE2 project the two tagged extra columns.
			' EXECWOFLRow.GALBETO sets both to Nothing when it writes a new key.
			Me._GALBETO_VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("GALBETO_VALUE1", myGALBETOTable.VALUE1Column, Nothing, Nothing)
			Me.Columns.Add(_GALBETO_VALUE1Column)
			Me._GALBETO_VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("GALBETO_VALUE2", myGALBETOTable.VALUE2Column, Nothing, Nothing)
			Me.Columns.Add(_GALBETO_VALUE2Column)
			Me._GALBETO_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("GALBETO_VALUEDB", myGALBETOTable.VALUEDBColumn, Nothing, Nothing)
			Me.Columns.Add(_GALBETO_VALUEDBColumn)
			Me._GALBETO_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("GALBETO_VALUEFIC", myGALBETOTable.VALUEFICColumn, Nothing, Nothing)
			Me.Columns.Add(_GALBETO_VALUEFICColumn)
			Me._GALBETO_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("GALBETO_VALUEINFOCONDPARAM", myGALBETOTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
			Me.Columns.Add(_GALBETO_VALUEINFOCONDPARAMColumn)
			Me._GALBETO_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("GALBETO_VALUEQMODE", myGALBETOTable.VALUEQMODEColumn, Nothing, Nothing)
			Me.Columns.Add(_GALBETO_VALUEQMODEColumn)
			' ICON projects one column fewer than GALBETO, because ICONTable has no VALUE2.
			Me._ICON_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ICON_VALUE", myICONTable.VALUEColumn, Nothing, Nothing)
			Me.Columns.Add(_ICON_VALUEColumn)
			Me._ICON_VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ICON_VALUE1", myICONTable.VALUE1Column, Nothing, Nothing)
			Me.Columns.Add(_ICON_VALUE1Column)
			Me._ICON_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ICON_VALUEDB", myICONTable.VALUEDBColumn, Nothing, Nothing)
			Me.Columns.Add(_ICON_VALUEDBColumn)
			Me._ICON_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ICON_VALUEFIC", myICONTable.VALUEFICColumn, Nothing, Nothing)
			Me.Columns.Add(_ICON_VALUEFICColumn)
			Me._ICON_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ICON_VALUEINFOCONDPARAM", myICONTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
			Me.Columns.Add(_ICON_VALUEINFOCONDPARAMColumn)
			Me._ICON_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ICON_VALUEQMODE", myICONTable.VALUEQMODEColumn, Nothing, Nothing)
			Me.Columns.Add(_ICON_VALUEQMODEColumn)
			' KATEGORIE projects all five extra columns, VALUE1 to VALUE5. That includes VALUE4,
			' which has no ColFunction tag in KATEGORIETable.
			Me._KATEGORIE_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("KATEGORIE_VALUE", myKATEGORIETable.VALUEColumn, Nothing, Nothing)
			Me.Columns.Add(_KATEGORIE_VALUEColumn)
			Me._KATEGORIE_VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("KATEGORIE_VALUE1", myKATEGORIETable.VALUE1Column, Nothing, Nothing)
			Me.Columns.Add(_KATEGORIE_VALUE1Column)
			Me._KATEGORIE_VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("KATEGORIE_VALUE2", myKATEGORIETable.VALUE2Column, Nothing, Nothing)
			Me.Columns.Add(_KATEGORIE_VALUE2Column)
			Me._KATEGORIE_VALUE3Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("KATEGORIE_VALUE3", myKATEGORIETable.VALUE3Column, Nothing, Nothing)
			Me.Columns.Add(_KATEGORIE_VALUE3Column)
			Me._KATEGORIE_VALUE4Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("KATEGORIE_VALUE4", myKATEGORIETable.VALUE4Column, Nothing, Nothing)
			Me.Columns.Add(_KATEGORIE_VALUE4Column)
			Me._KATEGORIE_VALUE5Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("KATEGORIE_VALUE5", myKATEGORIETable.VALUE5Column, Nothing, Nothing)
			Me.Columns.Add(_KATEGORIE_VALUE5Column)
			Me._KATEGORIE_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("KATEGORIE_VALUEDB", myKATEGORIETable.VALUEDBColumn, Nothing, Nothing)
			Me.Columns.Add(_KATEGORIE_VALUEDBColumn)
			Me._KATEGORIE_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("KATEGORIE_VALUEFIC", myKATEGORIETable.VALUEFICColumn, Nothing, Nothing)
			Me.Columns.Add(_KATEGORIE_VALUEFICColumn)
			Me._KATEGORIE_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("KATEGORIE_VALUEINFOCONDPARAM", myKATEGORIETable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
			Me.Columns.Add(_KATEGORIE_VALUEINFOCONDPARAMColumn)
			Me._KATEGORIE_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("KATEGORIE_VALUEQMODE", myKATEGORIETable.VALUEQMODEColumn, Nothing, Nothing)
			Me.Columns.Add(_KATEGORIE_VALUEQMODEColumn)
			' WRAPWOFLID projects the same six columns as ICON. Its VALUE1 carries the tag
			' "AQNAME" in WRAPWOFLIDTable.
			Me._WRAPWOFLID_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("WRAPWOFLID_VALUE", myWRAPWOFLIDTable.VALUEColumn, Nothing, Nothing)
			Me.Columns.Add(_WRAPWOFLID_VALUEColumn)
			Me._WRAPWOFLID_VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("WRAPWOFLID_VALUE1", myWRAPWOFLIDTable.VALUE1Column, Nothing, Nothing)
			Me.Columns.Add(_WRAPWOFLID_VALUE1Column)
			Me._WRAPWOFLID_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("WRAPWOFLID_VALUEDB", myWRAPWOFLIDTable.VALUEDBColumn, Nothing, Nothing)
			Me.Columns.Add(_WRAPWOFLID_VALUEDBColumn)
			Me._WRAPWOFLID_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("WRAPWOFLID_VALUEFIC", myWRAPWOFLIDTable.VALUEFICColumn, Nothing, Nothing)
			Me.Columns.Add(_WRAPWOFLID_VALUEFICColumn)
			Me._WRAPWOFLID_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("WRAPWOFLID_VALUEINFOCONDPARAM", myWRAPWOFLIDTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
			Me.Columns.Add(_WRAPWOFLID_VALUEINFOCONDPARAMColumn)
			' After this last Add, Columns holds the four master columns followed by the child
			' columns in the order GALBETO, ICON, KATEGORIE, WRAPWOFLID.
			Me._WRAPWOFLID_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("WRAPWOFLID_VALUEQMODE", myWRAPWOFLIDTable.VALUEQMODEColumn, Nothing, Nothing)
			Me.Columns.Add(_WRAPWOFLID_VALUEQMODEColumn)
		End Sub

		''' <summary>
		''' Wraps a row of the master table in an EXECWOFLRowView tied to this view. The DirectCast
		''' requires innerRow to be an EXECWOFLRow, so a row from a child table throws here.
		''' </summary>
		Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
			Return New EXECWOFLRowView(Me, DirectCast(innerRow, EXECWOFLTable.EXECWOFLRow))
		End Function

		''' <summary>
		''' Reports EXECWOFLRowView, the same type NewRow creates. The announced type and the built
		''' instances must agree, so changing one means changing the other.
		''' </summary>
		Public Overrides ReadOnly Property RowType() As System.Type
			Get
				Return GetType(EXECWOFLRowView)
			End Get
		End Property
#End Region

#Region "TABLES"

#Region "EXECWOFL"
		''' <summary>
		''' EXECWOFLTable is the master of the set: its rows hold PKEY, BEZEICHNUNG, FILTER and
		''' EVENTS, and each of the six child tables points back to that PKEY through REFPKEY.
		''' </summary>
		Public Class EXECWOFLTable
			Inherits ObroFen.Data.Specialized.ModelTable

			'PKEY = varchar
			Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			'BEZEICHNUNG = varchar
			Public ReadOnly BEZEICHNUNGColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("BEZEICHNUNG", Nothing)
			'FILTER = varchar
			Public ReadOnly FILTERColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("FILTER", Nothing)
			'EVENTS = int
			Public ReadOnly EVENTSColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("EVENTS", 0)
			''' <summary>
			''' Builds the table without a document and adds only its four columns. No child tables
			''' and no relations are created. Clone uses this constructor to get a blank instance
			''' for InitClone.
			''' </summary>
			Protected Sub New()
				MyBase.New("EXECWOFL")
				AddColumns()
				InitClass()
			End Sub
			''' <summary>
			''' The document constructor must run its steps in this order: columns, then child
			''' tables, then the relations that need both, then InitClass.
			''' </summary>
			Public Sub New(ByVal document As EXECWOFLDocument)
				MyBase.New("EXECWOFL", document)
				AddColumns()
				' CreateChildTables must run before the CreateRelation calls. Each relation looks
				' up a child table's REFPKEY column by table name, and that lookup can only find
				' tables already built with this master as parent.
				CreateChildTables()
				' Each relation links the master PKEY to one child's REFPKEY under the name
				' EXECWOFL_ plus the child name. All six calls pass True as the last argument.
				Me.CreateRelation("EXECWOFL_USERDATAENIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATAENIDBER", "REFPKEY"), True)
				Me.CreateRelation("EXECWOFL_USERDATZUIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATZUIDBER", "REFPKEY"), True)
				' The four lookup children are linked the same way as the two user tables above.
				' Their names match the keys the row accessors pass to
				' GetSafeChildTableProperties.
				Me.CreateRelation("EXECWOFL_GALBETO", Me.Columns.Column("PKEY"), Me.Column("GALBETO", "REFPKEY"), True)
				Me.CreateRelation("EXECWOFL_ICON", Me.Columns.Column("PKEY"), Me.Column("ICON", "REFPKEY"), True)
				Me.CreateRelation("EXECWOFL_KATEGORIE", Me.Columns.Column("PKEY"), Me.Column("KATEGORIE", "REFPKEY"), True)
				Me.CreateRelation("EXECWOFL_WRAPWOFLID", Me.Columns.Column("PKEY"), Me.Column("WRAPWOFLID", "REFPKEY"), True)
				' InitClass runs last, once all columns, child tables and relations exist. The
				' protected constructor also calls it, but there only the columns exist.
				InitClass()
			End Sub
			''' <summary>
			''' Clone passes a table from the protected constructor to InitClone. The new instance
			''' therefore starts with the four columns and no child tables of its own, and anything
			''' more on the clone comes from InitClone.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New EXECWOFLTable())
			End Function
			''' <summary>
			''' Adds the four declared column objects themselves, so PKEYColumn and the other public
			''' fields are the very instances held in Columns. Both constructors call this before
			''' anything else.
			''' </summary>
			Protected Sub AddColumns()
				Me.Columns.Add(Me.PKEYColumn)
				Me.Columns.Add(Me.BEZEICHNUNGColumn)
				Me.Columns.Add(Me.FILTERColumn)
				Me.Columns.Add(Me.EVENTSColumn)
			End Sub
			''' <summary>
			''' This is Overridable, so a derived table can build a different set of children. The
			''' relations in the document constructor still look for tables under these six names.
			''' </summary>
			Protected Overridable Sub CreateChildTables()
				' The two user tables are the classes of the same name nested in this view, which
				' the row accessors cast to.
				Dim userdataenidberTable As New EXECWOFLView.USERDATAENIDBERTable(Me)
				Dim userdatzuidberTable As New EXECWOFLView.USERDATZUIDBERTable(Me)
				' Each of the four lookup tables is built with this master as its parent. Each
				' uses the same name that its relation and its row accessor use.
				Dim galbetoTable As New EXECWOFLView.GALBETOTable(Me)
				Dim iconTable As New EXECWOFLView.ICONTable(Me)
				Dim kategorieTable As New EXECWOFLView.KATEGORIETable(Me)
				Dim wrapwoflidTable As New EXECWOFLView.WRAPWOFLIDTable(Me)
			End Sub
			''' <summary>
			''' Returns a new EXECWOFLView over this table through the view's table constructor. The
			''' view's CreateColumns then reads the child tables this master built.
			''' </summary>
			Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
				Return New EXECWOFLView(Me)
			End Function
			''' <summary>
			''' A new master row gets initialPrimaryKeyValue as its PKEY. The child tables instead
			''' key a new row by its RowIdentifier.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(Me.PrimaryKeyColumn) = initialPrimaryKeyValue
				Return result
			End Function
			''' <summary>
			''' Builds an EXECWOFLRow bound to this table and runs InitRow on it, so a row created
			''' here starts with the initial primary key value.
			''' </summary>
			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				Return InitRow(New EXECWOFLRow(Me))
			End Function
			Public Overrides ReadOnly Property RowType() As System.Type
				Get
					Return GetType(EXECWOFLRow)
				End Get
			End Property
			''' <summary>
			''' MasterTable marks this table as the parent kind. All six child tables report
			''' ChildTable.
			''' </summary>
			Public Overrides ReadOnly Property TableKind() As enumTableKind
				Get
					Return enumTableKind.MasterTable
				End Get
			End Property
			''' <summary>
			''' EXECWOFLRow is the typed row of the master. Its four column properties cast
			''' _container to EXECWOFLTable, so the row must belong to that table. Its child
			''' accessors reach the six child tables by name.
			''' </summary>
			Public Class EXECWOFLRow
				Inherits ObroFen.Data.ModelRow
				Public Sub New(ByVal table As EXECWOFLTable)
					MyBase.New(table)
				End Sub
				''' <summary>
				''' PKEY is the value each child accessor below looks up in the REFPKEY index of its
				''' child table.
				''' </summary>
				Public Property PKEY() As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, EXECWOFLTable).PKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(_container, EXECWOFLTable).PKEYColumn, value)
					End Set
				End Property

				Public Property BEZEICHNUNG() As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, EXECWOFLTable).BEZEICHNUNGColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(_container, EXECWOFLTable).BEZEICHNUNGColumn, value)
					End Set
				End Property

				Public Property FILTER() As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, EXECWOFLTable).FILTERColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(_container, EXECWOFLTable).FILTERColumn, value)
					End Set
				End Property

				''' <summary>
				''' EVENTS is read and written with Get(Of Integer) and Set(Of Integer). Its column
				''' is declared with 0 where the String columns are declared with Nothing.
				''' </summary>
				Public Property EVENTS() As Integer
					Get
						Return Me.[Get](Of Integer)(DirectCast(_container, EXECWOFLTable).EVENTSColumn)
					End Get
					Set(ByVal value As Integer)
						Me.[Set](Of Integer)(DirectCast(_container, EXECWOFLTable).EVENTSColumn, value)
					End Set
				End Property

#Region "Real 1:1 (or 1:null) child table accessors for convinient access to complex properties"
#Region "USERDATAENIDBER for LastModifiedBy-Details"
				' 1:1 or 1:null relationship to complex field ... no read-only acces to USERDATAENIDBER table here because inserts/updates/deletes are always for parent

				''' <summary>
				''' Get/CreateNew USERDATAENIDBERRow
				''' </summary>
				Public ReadOnly Property USERDATAENIDBER_Row() As USERDATAENIDBERTable.USERDATAENIDBERRow
					Get
						' GetSafeChildTableProperties receives the same child name the relation
						' uses. Its result is cast to the typed child table so that the typed
						' REFPKEYColumn can be used for the lookup.
						Dim table As USERDATAENIDBERTable = DirectCast(Me.GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
						' The lookup uses an index on the REFPKEY column alone and asks for the
						' rows whose REFPKEY equals this row's PKEY. The key goes in as a
						' one-element Object array to match the one-column index.
						Dim searchResult As ObroFen.Data.Collections.ModelRowCollection = table.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {Me.PKEY})

						' With one or more matches, the first is returned and any others are left
						' untouched. With none, a new child row is created, so either way a row
						' comes back.
						If searchResult.Count <> 0 Then
							Return DirectCast(searchResult(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
						Else
							' NewRow builds the row, and InitRow keys it by its RowIdentifier.
							' Both keys are then set before AddRow, so the row enters the table
							' already pointing at this master.
							Dim item As USERDATAENIDBERTable.USERDATAENIDBERRow = DirectCast(table.NewRow(), USERDATAENIDBERTable.USERDATAENIDBERRow)
							' The RowIdentifier key from InitRow is replaced by a fresh GUID in
							' "N" format, which is 32 hexadecimal digits with no hyphens.
							item.PKEY = System.Guid.NewGuid.ToString("N")
							' For example, for a master with PKEY "A", the new child gets REFPKEY
							' "A". A later read looks up "A" in the same index and, once the index
							' returns this row, reuses it instead of adding another.
							item.REFPKEY = Me.PKEY
							table.AddRow(item)

							Return item
						End If
					End Get
				End Property

				''' <summary>
				''' complex handling of LastModifiedBy in master: Value and ValueDB set together
				''' </summary>
				Public Property LastModifiedBy() As String
					Get
						' Reading LastModifiedBy goes through USERDATAENIDBER_Row, so even a read
						' adds a child row when none exists yet for this PKEY.
						Return Me.USERDATAENIDBER_Row.VALUEDB
					End Get
					Set(value As String)
						' The row is fetched once and reused for the compare and both writes, so a
						' missing row is created only once per set.
						Dim myRow As USERDATAENIDBERTable.USERDATAENIDBERRow = Me.USERDATAENIDBER_Row

						' The two columns are written only when CommonFunctions.Compare.String
						' reports a difference from VALUEDB, so setting the current value again
						' writes nothing. ID, IDDB, IDFIC, IDQMODE and IDINFOCONDPARAM of the row
						' are never touched here.
						If CommonFunctions.Compare.[String](myRow.VALUEDB, value) = False Then
							myRow.VALUEDB = value
							myRow.VALUE = value ' no lookup
						End If
					End Set
				End Property

				''' <summary>
				''' READ ONLY !
				''' </summary>
				Public ReadOnly Property LastModifiedBy_DESC() As String
					Get
						' Returns VALUE, which the LastModifiedBy setter fills with the same text
						' as VALUEDB, so right after a set both properties return equal strings.
						' Like the getter, this read can add a child row.
						Return Me.USERDATAENIDBER_Row.VALUE
					End Get
				End Property
#End Region
#Region "USERDATZUIDBER for Author-Details"
				' 1:1 or 1:null relationship to complex field ... no read-only acces to USERDATZUIDBER table here because inserts/updates/deletes are always for parent

				''' <summary>
				''' Get/CreateNew USERDATZUIDBERRow
				''' </summary>
				Public ReadOnly Property USERDATZUIDBER_Row() As USERDATZUIDBERTable.USERDATZUIDBERRow
					Get
						' This is the same get-or-create lookup as USERDATAENIDBER_Row, run on the
						' USERDATZUIDBER table and keyed by this row's PKEY.
						Dim table As USERDATZUIDBERTable = DirectCast(Me.GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
						Dim searchResult As ObroFen.Data.Collections.ModelRowCollection = table.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {Me.PKEY})

						If searchResult.Count <> 0 Then
							Return DirectCast(searchResult(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
						Else
							Dim item As USERDATZUIDBERTable.USERDATZUIDBERRow = DirectCast(table.NewRow(), USERDATZUIDBERTable.USERDATZUIDBERRow)
							item.PKEY = System.Guid.NewGuid.ToString("N")
							item.REFPKEY = Me.PKEY
							table.AddRow(item)

							Return item
						End If
					End Get
				End Property

				''' <summary>
				''' complex handling of Author in master: Value and ValueDB set together
				''' </summary>
				Public Property Author() As String
					Get
						' Author reads VALUEDB of the USERDATZUIDBER row and may add that row,
						' just as LastModifiedBy does for USERDATAENIDBER.
						Return Me.USERDATZUIDBER_Row.VALUEDB
					End Get
					Set(value As String)
						Dim myRow As USERDATZUIDBERTable.USERDATZUIDBERRow = Me.USERDATZUIDBER_Row

						' For example, with VALUEDB "u1", setting "u1" writes nothing, while
						' setting "u2" writes "u2" into both VALUEDB and VALUE.
						If CommonFunctions.Compare.[String](myRow.VALUEDB, value) = False Then
							myRow.VALUEDB = value
							myRow.VALUE = value ' no lookup
						End If
					End Set
				End Property

				''' <summary>
				''' READ ONLY !
				''' </summary>
				Public ReadOnly Property Author_DESC() As String
					Get
						' Returns VALUE of the same child row. It equals Author right after a
						' change made through the Author setter.
						Return Me.USERDATZUIDBER_Row.VALUE
					End Get
				End Property
#End Region
#End Region

#Region "1:n table accessors for non-complex properties with vertical lists of foreign keys"
#Region "GALBETO"
				''' <summary>
				''' 1:n relationship to GALBETO table
				''' </summary>
				Public ReadOnly Property GALBETO_Row() As GALBETOTable.GALBETORow
					Get
						' The region calls this 1:n, but exactly one row per parent is used: the
						' first match, or a new row added on the spot. That makes any read of GALBETO
						' or GALBETO_DESC a possible insert.
						Dim table As GALBETOTable = DirectCast(Me.GetSafeChildTableProperties("GALBETO"), GALBETOTable)
						Dim searchResult As ObroFen.Data.Collections.ModelRowCollection = table.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {Me.PKEY})

						' When the index returns several rows for one PKEY, only the row at
						' position 0 is used. IDX is neither set nor read here, so the order the
						' index returns decides which row that is.
						If searchResult.Count <> 0 Then
							Return DirectCast(searchResult(0), GALBETOTable.GALBETORow)
						Else
							' A new GALBETO row gets only PKEY and REFPKEY. VALUE, VALUEDB and the
							' extra columns keep whatever a new row starts with until a setter
							' writes them.
							Dim item As GALBETOTable.GALBETORow = DirectCast(table.NewRow(), GALBETOTable.GALBETORow)
							item.PKEY = System.Guid.NewGuid.ToString("N")
							item.REFPKEY = Me.PKEY
							table.AddRow(item)

							Return item
						End If
					End Get
				End Property

				''' <summary>
				''' read/write access to GALBETO-column.
				''' </summary>
				Public Property GALBETO() As String
					Get
						' Returns VALUEDB, the stored key. The flat view shows the same column
						' under the display name "GALBETO".
						Dim parentRow = GALBETO_Row
						Return parentRow.VALUEDB
					End Get
					Set(value As String)
						' Fetching the row first creates a missing GALBETO child even when the
						' assignment turns out not to change anything.
						Dim parentRow = GALBETO_Row

						' On a real change, VALUEDB takes the new key and VALUE takes the same raw
						' text. VALUE1 and VALUE2, the two columns tagged "GALBETO" and "QMODE" in
						' GALBETOTable.AddColumns, are reset to Nothing. VALUEFIC, VALUEQMODE and
						' VALUEINFOCONDPARAM keep their values.
						If CommonFunctions.Compare.[String](parentRow.VALUEDB, value) = False Then
							parentRow.VALUEDB = value
							parentRow.VALUE = value
							parentRow.VALUE1 = Nothing
							parentRow.VALUE2 = Nothing
						End If
					End Set
				End Property

				''' <summary>
				''' read/only access to master-record with description of lookup-table
				''' </summary>
				Public ReadOnly Property GALBETO_DESC() As String
					Get
						' After a set through GALBETO, this returns the raw key, because the setter
						' copies it into VALUE.
						Return Me.GALBETO_Row.VALUE
					End Get
				End Property
#End Region
#Region "ICON"
				''' <summary>
				''' 1:n relationship to ICON table
				''' </summary>
				Public ReadOnly Property ICON_Row() As ICONTable.ICONRow
					Get
						' This follows the same get-or-create rule as GALBETO_Row, on the ICON table.
						Dim table As ICONTable = DirectCast(Me.GetSafeChildTableProperties("ICON"), ICONTable)
						Dim searchResult As ObroFen.Data.Collections.ModelRowCollection = table.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {Me.PKEY})

						If searchResult.Count <> 0 Then
							Return DirectCast(searchResult(0), ICONTable.ICONRow)
						Else
							Dim item As ICONTable.ICONRow = DirectCast(table.NewRow(), ICONTable.ICONRow)
							item.PKEY = System.Guid.NewGuid.ToString("N")
							item.REFPKEY = Me.PKEY
							table.AddRow(item)

							Return item
						End If
					End Get
				End Property

				''' <summary>
				''' read/write access to ICON-column.
				''' </summary>
				Public Property ICON() As String
					Get
						' Returns VALUEDB of the ICON child row. As with GALBETO, this read may
						' add that row.
						Dim parentRow = ICON_Row
						Return parentRow.VALUEDB
					End Get
					Set(value As String)
						Dim parentRow = ICON_Row

						' For example, with VALUEDB "i1", VALUE "Icon one" and VALUE1 "x", setting
						' "i2" leaves VALUEDB "i2", VALUE "i2" and VALUE1 Nothing, and setting
						' "i2" again writes nothing. Only VALUE1 is cleared, because ICONTable has
						' no VALUE2.
						If CommonFunctions.Compare.[String](parentRow.VALUEDB, value) = False Then
							parentRow.VALUEDB = value
							parentRow.VALUE = value
							parentRow.VALUE1 = Nothing
						End If
					End Set
				End Property

				''' <summary>
				''' read/only access to master-record with description of lookup-table
				''' </summary>
				Public ReadOnly Property ICON_DESC() As String
					Get
						' Returns VALUE. After a change through ICON it holds the raw key, not any
						' looked-up text.
						Return Me.ICON_Row.VALUE
					End Get
				End Property
#End Region
#Region "KATEGORIE"
				''' <summary>
				''' 1:n relationship to KATEGORIE table
				''' </summary>
				Public ReadOnly Property KATEGORIE_Row() As KATEGORIETable.KATEGORIERow
					Get
						' This follows the same get-or-create rule as GALBETO_Row, on the KATEGORIE
						' table.
						Dim table As KATEGORIETable = DirectCast(Me.GetSafeChildTableProperties("KATEGORIE"), KATEGORIETable)
						Dim searchResult As ObroFen.Data.Collections.ModelRowCollection = table.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {Me.PKEY})

						If searchResult.Count <> 0 Then
							Return DirectCast(searchResult(0), KATEGORIETable.KATEGORIERow)
						Else
							Dim item As KATEGORIETable.KATEGORIERow = DirectCast(table.NewRow(), KATEGORIETable.KATEGORIERow)
							item.PKEY = System.Guid.NewGuid.ToString("N")
							item.REFPKEY = Me.PKEY
							table.AddRow(item)

							Return item
						End If
					End Get
				End Property

				''' <summary>
				''' read/write access to KATEGORIE-column.
				''' </summary>
				Public Property KATEGORIE() As String
					Get
						Dim parentRow = KATEGORIE_Row
						Return parentRow.VALUEDB
					End Get
					Set(value As String)
						Dim parentRow = KATEGORIE_Row

						' A change clears all five extra columns, VALUE1 to VALUE5, whether or not
						' KATEGORIETable gives them a ColFunction tag. VALUEFIC, VALUEQMODE and
						' VALUEINFOCONDPARAM are not written.
						If CommonFunctions.Compare.[String](parentRow.VALUEDB, value) = False Then
							parentRow.VALUEDB = value
							parentRow.VALUE = value
							parentRow.VALUE1 = Nothing
							parentRow.VALUE2 = Nothing
							parentRow.VALUE3 = Nothing
							parentRow.VALUE4 = Nothing
							parentRow.VALUE5 = Nothing
						End If
					End Set
				End Property

				''' <summary>
				''' read/only access to master-record with description of lookup-table
				''' </summary>
				Public ReadOnly Property KATEGORIE_DESC() As String
					Get
						' Returns VALUE of the KATEGORIE child row, which equals KATEGORIE right
						' after a change made through that setter.
						Return Me.KATEGORIE_Row.VALUE
					End Get
				End Property
#End Region
#Region "WRAPWOFLID"
				''' <summary>
				''' 1:n relationship to WRAPWOFLID table
				''' </summary>
				Public ReadOnly Property WRAPWOFLID_Row() As WRAPWOFLIDTable.WRAPWOFLIDRow
					Get
						' This follows the same get-or-create rule as GALBETO_Row, on the WRAPWOFLID
						' table.
						Dim table As WRAPWOFLIDTable = DirectCast(Me.GetSafeChildTableProperties("WRAPWOFLID"), WRAPWOFLIDTable)
						Dim searchResult As ObroFen.Data.Collections.ModelRowCollection = table.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {Me.PKEY})

						If searchResult.Count <> 0 Then
							Return DirectCast(searchResult(0), WRAPWOFLIDTable.WRAPWOFLIDRow)
						Else
							Dim item As WRAPWOFLIDTable.WRAPWOFLIDRow = DirectCast(table.NewRow(), WRAPWOFLIDTable.WRAPWOFLIDRow)
							item.PKEY = System.Guid.NewGuid.ToString("N")
							item.REFPKEY = Me.PKEY
							table.AddRow(item)

							Return item
						End If
					End Get
				End Property

				''' <summary>
				''' read/write access to WRAPWOFLID-column.
				''' </summary>
				Public Property WRAPWOFLID() As String
					Get
						' Returns VALUEDB of the WRAPWOFLID child row, adding the row first if it
						' is missing.
						Dim parentRow = WRAPWOFLID_Row
						Return parentRow.VALUEDB
					End Get
					Set(value As String)
						Dim parentRow = WRAPWOFLID_Row

						' For example, with VALUEDB Nothing and value "w", if Compare.String
						' reports the two as different, VALUEDB and VALUE both become "w" and
						' VALUE1 is cleared.
						If CommonFunctions.Compare.[String](parentRow.VALUEDB, value) = False Then
							parentRow.VALUEDB = value
							parentRow.VALUE = value
							parentRow.VALUE1 = Nothing
						End If
					End Set
				End Property

				''' <summary>
				''' read/only access to master-record with description of lookup-table
				''' </summary>
				Public ReadOnly Property WRAPWOFLID_DESC() As String
					Get
						' Returns VALUE of the WRAPWOFLID child row. This read may add that row,
						' like every _DESC property of EXECWOFLRow.
						Return Me.WRAPWOFLID_Row.VALUE
					End Get
				End Property
#End Region
#End Region

			End Class
		End Class
#End Region

#Region "GALBETO"
		''' <summary>
		''' This is a child list of EXECWOFL. Each row points to its parent through REFPKEY. VALUEDB
		''' is what EXECWOFLRow.GALBETO reads and writes; VALUE is what GALBETO_DESC returns. VALUE1 and
		''' VALUE2 are the extra columns that the master resets whenever VALUEDB changes.
		''' </summary>
		Public Class GALBETOTable
			Inherits ObroFen.Data.Specialized.ModelTable

			Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			''' <summary>
			''' REFPKEY holds the PKEY of the owning EXECWOFL row. The master's relation and the
			''' index lookup in EXECWOFLRow.GALBETO_Row both use this column.
			''' </summary>
			Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
			''' <summary>
			''' IDX is an Integer declared with 0. The accessors in EXECWOFLRow leave it as it is.
			''' </summary>
			Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
			Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
			Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
			Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
			Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
			Public ReadOnly VALUE1Column As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1", Nothing)
			Public ReadOnly VALUE2Column As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE2", Nothing)
			''' <summary>
			''' Clone calls this constructor. It adds the columns and runs InitClass but gives the
			''' table no parent.
			''' </summary>
			Protected Sub New()
				MyBase.New("GALBETO")
				AddColumns()
				InitClass()
			End Sub
			''' <summary>
			''' Built with the master as its parent under the name "GALBETO". That same string is the
			''' key CreateColumns and the master's relation use to reach this table.
			''' </summary>
			Public Sub New(ByVal parentTable As EXECWOFLTable)
				MyBase.New("GALBETO", parentTable)
				AddColumns()
				InitClass()
			End Sub
			''' <summary>
			''' Clone hands InitClone a parentless GALBETOTable built by the protected constructor.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New GALBETOTable())
			End Function
			''' <summary>
			''' Columns are added in a fixed order, with PKEY, REFPKEY and IDX first, then the value
			''' columns. Each tagged extra column gets its ColFunction entry right after it is
			''' added.
			''' </summary>
			Protected Sub AddColumns()
				Me.Columns.Add(Me.PKEYColumn)
				Me.Columns.Add(Me.REFPKEYColumn)
				Me.Columns.Add(Me.IDXColumn)
				Me.Columns.Add(Me.VALUEColumn)
				Me.Columns.Add(Me.VALUEFICColumn)
				Me.Columns.Add(Me.VALUEQMODEColumn)
				Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
				Me.Columns.Add(Me.VALUEDBColumn)
				Me.Columns.Add(Me.VALUE1Column)
				' VALUE1 and VALUE2 are tagged, and they are exactly the two columns that
				' EXECWOFLRow.GALBETO clears on a change. A new extra column would need both a tag
				' here and a reset in that setter.
				Me.VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
				Me.Columns.Add(Me.VALUE2Column)
				Me.VALUE2Column.ExtendedProperties("ColFunction") = "QMODE"
			End Sub
			''' <summary>
			''' A child row starts with its RowIdentifier as PKEY. When the row is created through
			''' EXECWOFLRow.GALBETO_Row, that key is replaced by a GUID string before AddRow.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function
			''' <summary>
			''' Returns the row typed as ModelRowBase. EXECWOFLRow.GALBETO_Row casts it back to
			''' GALBETORow, which works because this method only builds GALBETORow instances.
			''' </summary>
			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				Return InitRow(New GALBETORow(Me))
			End Function
			''' <summary>
			''' RowType names GALBETORow, the type NewRow builds.
			''' </summary>
			Public Overrides ReadOnly Property RowType() As System.Type
				Get
					Return GetType(GALBETORow)
				End Get
			End Property
			''' <summary>
			''' ChildTable pairs with the MasterTable kind reported by EXECWOFLTable.
			''' </summary>
			Public Overrides ReadOnly Property TableKind() As enumTableKind
				Get
					Return enumTableKind.ChildTable
				End Get
			End Property
			''' <summary>
			''' This is the typed row of GALBETOTable. Every accessor casts _container to GALBETOTable, so
			''' the row must belong to that table.
			''' </summary>
			Public Class GALBETORow
				Inherits ObroFen.Data.ModelRow
				Public Sub New(ByVal table As GALBETOTable)
					MyBase.New(table)
				End Sub
				Public Property PKEY() As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, GALBETOTable).PKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(_container, GALBETOTable).PKEYColumn, value)
					End Set
				End Property
				''' <summary>
				''' REFPKEY is set once, by EXECWOFLRow.GALBETO_Row when it creates the row. The
				''' REFPKEY index finds the row by this value.
				''' </summary>
				Public Property REFPKEY() As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, GALBETOTable).REFPKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(_container, GALBETOTable).REFPKEYColumn, value)
					End Set
				End Property
				''' <summary>
				''' IDX can be read and written here, but the get-or-create logic in EXECWOFLRow
				''' neither sets it nor uses it to pick a row.
				''' </summary>
				Public Property IDX() As Integer
					Get
						Return Me.[Get](Of Integer)(DirectCast(_container, GALBETOTable).IDXColumn)
					End Get
					Set(ByVal value As Integer)
						Me.[Set](Of Integer)(DirectCast(_container, GALBETOTable).IDXColumn, value)
					End Set
				End Property
				Public Property VALUE() As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, GALBETOTable).VALUEColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(_container, GALBETOTable).VALUEColumn, value)
					End Set
				End Property
				Public Property VALUEFIC() As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, GALBETOTable).VALUEFICColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(_container, GALBETOTable).VALUEFICColumn, value)
					End Set
				End Property
				Public Property VALUEQMODE() As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, GALBETOTable).VALUEQMODEColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(_container, GALBETOTable).VALUEQMODEColumn, value)
					End Set
				End Property
				Public Property VALUEINFOCONDPARAM() As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, GALBETOTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(_container, GALBETOTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property
				''' <summary>
				''' EXECWOFLRow.GALBETO compares the new value against VALUEDB before it writes
				''' anything. Writing VALUEDB through this property alone skips the copy into VALUE
				''' and the resets of VALUE1 and VALUE2 that the setter performs.
				''' </summary>
				Public Property VALUEDB() As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, GALBETOTable).VALUEDBColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(_container, GALBETOTable).VALUEDBColumn, value)
					End Set
				End Property
				Public Property VALUE1() As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, GALBETOTable).VALUE1Column)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(_container, GALBETOTable).VALUE1Column, value)
					End Set
				End Property
				Public Property VALUE2() As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, GALBETOTable).VALUE2Column)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(_container, GALBETOTable).VALUE2Column, value)
					End Set
				End Property
			End Class
		End Class
#End Region

#Region "ICON"
		''' <summary>
		''' This has the same layout as GALBETOTable but only one extra column, VALUE1. The master
		''' resets VALUE1 whenever VALUEDB changes.
		''' </summary>
		Public Class ICONTable
			Inherits ObroFen.Data.Specialized.ModelTable

			Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
			Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
			Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
			Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
			Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
			Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
			Public ReadOnly VALUE1Column As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1", Nothing)
			Protected Sub New()
				MyBase.New("ICON")
				AddColumns()
				InitClass()
			End Sub
			''' <summary>
			''' EXECWOFLTable.CreateChildTables builds this table with the master as parent. It uses
			''' the name "ICON", which the relation EXECWOFL_ICON and EXECWOFLRow.ICON_Row also use.
			''' </summary>
			Public Sub New(ByVal parentTable As EXECWOFLTable)
				MyBase.New("ICON", parentTable)
				AddColumns()
				InitClass()
			End Sub
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New ICONTable())
			End Function
			Protected Sub AddColumns()
				Me.Columns.Add(Me.PKEYColumn)
				Me.Columns.Add(Me.REFPKEYColumn)
				Me.Columns.Add(Me.IDXColumn)
				Me.Columns.Add(Me.VALUEColumn)
				Me.Columns.Add(Me.VALUEFICColumn)
				Me.Columns.Add(Me.VALUEQMODEColumn)
				Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
				Me.Columns.Add(Me.VALUEDBColumn)
				Me.Columns.Add(Me.VALUE1Column)
				' ICON tags its extra column "VALUE1". In GALBETO, KATEGORIE and WRAPWOFLID,
				' VALUE1 carries "GALBETO", "GALBETO" and "AQNAME" instead.
				Me.VALUE1Column.ExtendedProperties("ColFunction") = "VALUE1"
			End Sub
			''' <summary>
			''' Like GALBETOTable, a child row starts keyed by its RowIdentifier. EXECWOFLRow.ICON_Row
			''' overwrites that key with a GUID string.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function
			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				' Builds an ICONRow, the type EXECWOFLRow.ICON_Row casts the result of NewRow to.
				Return InitRow(New ICONRow(Me))
			End Function
			Public Overrides ReadOnly Property RowType() As System.Type
				Get
					Return GetType(ICONRow)
				End Get
			End Property
			Public Overrides ReadOnly Property TableKind() As enumTableKind
				Get
					Return enumTableKind.ChildTable
				End Get
			End Property
			''' <summary>
			''' This is the typed row of ICONTable. Each accessor casts _container to ICONTable, so
			''' the row must belong to that table.
			''' </summary>
			Public Class ICONRow
				Inherits ObroFen.Data.ModelRow
				Public Sub New(ByVal table As ICONTable)
					MyBase.New(table)
				End Sub
				Public Property PKEY() As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, ICONTable).PKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(_container, ICONTable).PKEYColumn, value)
					End Set
				End Property
				Public Property REFPKEY() As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, ICONTable).REFPKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(_container, ICONTable).REFPKEYColumn, value)
					End Set
				End Property
				Public Property IDX() As Integer
					Get
						Return Me.[Get](Of Integer)(DirectCast(_container, ICONTable).IDXColumn)
					End Get
					Set(ByVal value As Integer)
						Me.[Set](Of Integer)(DirectCast(_container, ICONTable).IDXColumn, value)
					End Set
				End Property
				Public Property VALUE() As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, ICONTable).VALUEColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(_container, ICONTable).VALUEColumn, value)
					End Set
				End Property
				Public Property VALUEFIC() As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, ICONTable).VALUEFICColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(_container, ICONTable).VALUEFICColumn, value)
					End Set
				End Property
				Public Property VALUEQMODE() As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, ICONTable).VALUEQMODEColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(_container, ICONTable).VALUEQMODEColumn, value)
					End Set
				End Property
				Public Property VALUEINFOCONDPARAM() As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, ICONTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(_container, ICONTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property
				Public Property VALUEDB() As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, ICONTable).VALUEDBColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(_container, ICONTable).VALUEDBColumn, value)
					End Set
				End Property
				''' <summary>
				''' VALUE1 is the one column EXECWOFLRow.ICON clears when the key changes.
				''' </summary>
				Public Property VALUE1() As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, ICONTable).VALUE1Column)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(_container, ICONTable).VALUE1Column, value)
					End Set
				End Property
			End Class
		End Class
#End Region

#Region "KATEGORIE"
		''' <summary>
		''' KATEGORIETable is the child list of EXECWOFL with the widest layout: PKEY, REFPKEY, IDX
		''' and the five VALUE columns, plus five extra columns VALUE1 to VALUE5. VALUEDB is what
		''' EXECWOFLRow.KATEGORIE reads and writes, and VALUE is what KATEGORIE_DESC returns. All
		''' five extra columns are cleared when VALUEDB changes through that setter.
		''' </summary>
		Public Class KATEGORIETable
			Inherits ObroFen.Data.Specialized.ModelTable

			Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
			Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
			Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
			Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
			Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
			Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
			''' <summary>
			''' VALUE1 to VALUE5 are the extra columns. Four of them get a ColFunction tag in
			''' AddColumns.
			''' </summary>
			Public ReadOnly VALUE1Column As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1", Nothing)
			Public ReadOnly VALUE2Column As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE2", Nothing)
			Public ReadOnly VALUE3Column As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE3", Nothing)
			Public ReadOnly VALUE4Column As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE4", Nothing)
			Public ReadOnly VALUE5Column As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE5", Nothing)
			''' <summary>
			''' Clone calls this parentless constructor, which adds the columns and runs InitClass
			''' only.
			''' </summary>
			Protected Sub New()
				MyBase.New("KATEGORIE")
				AddColumns()
				InitClass()
			End Sub
			''' <summary>
			''' Built with the master as parent under "KATEGORIE", the key shared by the relation,
			''' CreateColumns and EXECWOFLRow.KATEGORIE_Row.
			''' </summary>
			Public Sub New(ByVal parentTable As EXECWOFLTable)
				MyBase.New("KATEGORIE", parentTable)
				AddColumns()
				InitClass()
			End Sub
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New KATEGORIETable())
			End Function
			Protected Sub AddColumns()
				Me.Columns.Add(Me.PKEYColumn)
				Me.Columns.Add(Me.REFPKEYColumn)
				Me.Columns.Add(Me.IDXColumn)
				Me.Columns.Add(Me.VALUEColumn)
				Me.Columns.Add(Me.VALUEFICColumn)
				Me.Columns.Add(Me.VALUEQMODEColumn)
				Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
				Me.Columns.Add(Me.VALUEDBColumn)
				Me.Columns.Add(Me.VALUE1Column)
				' VALUE1 carries the same tag "GALBETO" as VALUE1 of GALBETOTable, and VALUE2
				' below carries the same "QMODE" tag as there.
				Me.VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
				Me.Columns.Add(Me.VALUE2Column)
				Me.VALUE2Column.ExtendedProperties("ColFunction") = "QMODE"
				Me.Columns.Add(Me.VALUE3Column)
				Me.VALUE3Column.ExtendedProperties("ColFunction") = "INFOCONDPARAM"
				' VALUE4 is added without a ColFunction tag. The KATEGORIE setter in EXECWOFLRow
				' still clears it along with the tagged columns.
				Me.Columns.Add(Me.VALUE4Column)
				Me.Columns.Add(Me.VALUE5Column)
				Me.VALUE5Column.ExtendedProperties("ColFunction") = "TOOLTIP"
			End Sub
			''' <summary>
			''' As in the other child tables, a new row starts keyed by its RowIdentifier.
			''' EXECWOFLRow.KATEGORIE_Row replaces that key with a GUID string before AddRow.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function
			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				Return InitRow(New KATEGORIERow(Me))
			End Function
			Public Overrides ReadOnly Property RowType() As System.Type
				Get
					Return GetType(KATEGORIERow)
				End Get
			End Property
			Public Overrides ReadOnly Property TableKind() As enumTableKind
				Get
					Return enumTableKind.ChildTable
				End Get
			End Property
			''' <summary>
			''' This is the typed row of KATEGORIETable. Each accessor casts _container to
			''' KATEGORIETable.
			''' </summary>
			Public Class KATEGORIERow
				Inherits ObroFen.Data.ModelRow
				Public Sub New(ByVal table As KATEGORIETable)
					MyBase.New(table)
				End Sub
				Public Property PKEY() As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, KATEGORIETable).PKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(_container, KATEGORIETable).PKEYColumn, value)
					End Set
				End Property
				Public Property REFPKEY() As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, KATEGORIETable).REFPKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(_container, KATEGORIETable).REFPKEYColumn, value)
					End Set
				End Property
				Public Property IDX() As Integer
					Get
						Return Me.[Get](Of Integer)(DirectCast(_container, KATEGORIETable).IDXColumn)
					End Get
					Set(ByVal value As Integer)
						Me.[Set](Of Integer)(DirectCast(_container, KATEGORIETable).IDXColumn, value)
					End Set
				End Property
				Public Property VALUE() As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, KATEGORIETable).VALUEColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(_container, KATEGORIETable).VALUEColumn, value)
					End Set
				End Property
				Public Property VALUEFIC() As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, KATEGORIETable).VALUEFICColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(_container, KATEGORIETable).VALUEFICColumn, value)
					End Set
				End Property
				Public Property VALUEQMODE() As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, KATEGORIETable).VALUEQMODEColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(_container, KATEGORIETable).VALUEQMODEColumn, value)
					End Set
				End Property
				Public Property VALUEINFOCONDPARAM() As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, KATEGORIETable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(_container, KATEGORIETable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property
				Public Property VALUEDB() As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, KATEGORIETable).VALUEDBColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(_container, KATEGORIETable).VALUEDBColumn, value)
					End Set
				End Property
				Public Property VALUE1() As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, KATEGORIETable).VALUE1Column)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(_container, KATEGORIETable).VALUE1Column, value)
					End Set
				End Property
				Public Property VALUE2() As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, KATEGORIETable).VALUE2Column)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(_container, KATEGORIETable).VALUE2Column, value)
					End Set
				End Property
				Public Property VALUE3() As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, KATEGORIETable).VALUE3Column)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(_container, KATEGORIETable).VALUE3Column, value)
					End Set
				End Property
				''' <summary>
				''' VALUE4 has no tag, but it is still projected into the view as KATEGORIE_VALUE4
				''' and still reset by EXECWOFLRow.KATEGORIE.
				''' </summary>
				Public Property VALUE4() As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, KATEGORIETable).VALUE4Column)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(_container, KATEGORIETable).VALUE4Column, value)
					End Set
				End Property
				Public Property VALUE5() As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, KATEGORIETable).VALUE5Column)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(_container, KATEGORIETable).VALUE5Column, value)
					End Set
				End Property
			End Class
		End Class
#End Region

#Region "WRAPWOFLID"
		''' <summary>
		''' WRAPWOFLIDTable is the child list of EXECWOFL with the same layout as ICONTable: one
		''' extra column, VALUE1, here tagged "AQNAME". VALUEDB is what EXECWOFLRow.WRAPWOFLID reads
		''' and writes, and VALUE is what WRAPWOFLID_DESC returns. VALUE1 is cleared when VALUEDB
		''' changes through that setter.
		''' </summary>
		Public Class WRAPWOFLIDTable
			Inherits ObroFen.Data.Specialized.ModelTable

			Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
			''' <summary>
			''' IDX is declared with 0, as in every child table here, and no accessor in EXECWOFLRow
			''' sets it.
			''' </summary>
			Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
			Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
			Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
			Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
			Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
			Public ReadOnly VALUE1Column As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1", Nothing)
			Protected Sub New()
				MyBase.New("WRAPWOFLID")
				AddColumns()
				InitClass()
			End Sub
			''' <summary>
			''' Built with the master as parent under "WRAPWOFLID", the key shared by the relation,
			''' CreateColumns and EXECWOFLRow.WRAPWOFLID_Row.
			''' </summary>
			Public Sub New(ByVal parentTable As EXECWOFLTable)
				MyBase.New("WRAPWOFLID", parentTable)
				AddColumns()
				InitClass()
			End Sub
			''' <summary>
			''' Clone hands InitClone a parentless WRAPWOFLIDTable built by the protected
			''' constructor.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New WRAPWOFLIDTable())
			End Function
			Protected Sub AddColumns()
				Me.Columns.Add(Me.PKEYColumn)
				Me.Columns.Add(Me.REFPKEYColumn)
				Me.Columns.Add(Me.IDXColumn)
				Me.Columns.Add(Me.VALUEColumn)
				Me.Columns.Add(Me.VALUEFICColumn)
				Me.Columns.Add(Me.VALUEQMODEColumn)
				Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
				Me.Columns.Add(Me.VALUEDBColumn)
				Me.Columns.Add(Me.VALUE1Column)
				Me.VALUE1Column.ExtendedProperties("ColFunction") = "AQNAME"
			End Sub
			''' <summary>
			''' A new row starts keyed by its RowIdentifier. EXECWOFLRow.WRAPWOFLID_Row overwrites
			''' that key with a GUID string before adding the row.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function
			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				Return InitRow(New WRAPWOFLIDRow(Me))
			End Function
			Public Overrides ReadOnly Property RowType() As System.Type
				Get
					Return GetType(WRAPWOFLIDRow)
				End Get
			End Property
			Public Overrides ReadOnly Property TableKind() As enumTableKind
				Get
					Return enumTableKind.ChildTable
				End Get
			End Property
			''' <summary>
			''' This is the typed row of WRAPWOFLIDTable. Each accessor casts _container to
			''' WRAPWOFLIDTable.
			''' </summary>
			Public Class WRAPWOFLIDRow
				Inherits ObroFen.Data.ModelRow
				Public Sub New(ByVal table As WRAPWOFLIDTable)
					MyBase.New(table)
				End Sub
				Public Property PKEY() As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, WRAPWOFLIDTable).PKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(_container, WRAPWOFLIDTable).PKEYColumn, value)
					End Set
				End Property
				Public Property REFPKEY() As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, WRAPWOFLIDTable).REFPKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(_container, WRAPWOFLIDTable).REFPKEYColumn, value)
					End Set
				End Property
				Public Property IDX() As Integer
					Get
						Return Me.[Get](Of Integer)(DirectCast(_container, WRAPWOFLIDTable).IDXColumn)
					End Get
					Set(ByVal value As Integer)
						Me.[Set](Of Integer)(DirectCast(_container, WRAPWOFLIDTable).IDXColumn, value)
					End Set
				End Property
				Public Property VALUE() As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, WRAPWOFLIDTable).VALUEColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(_container, WRAPWOFLIDTable).VALUEColumn, value)
					End Set
				End Property
				Public Property VALUEFIC() As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, WRAPWOFLIDTable).VALUEFICColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(_container, WRAPWOFLIDTable).VALUEFICColumn, value)
					End Set
				End Property
				Public Property VALUEQMODE() As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, WRAPWOFLIDTable).VALUEQMODEColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(_container, WRAPWOFLIDTable).VALUEQMODEColumn, value)
					End Set
				End Property
				Public Property VALUEINFOCONDPARAM() As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, WRAPWOFLIDTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(_container, WRAPWOFLIDTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property
				''' <summary>
				''' The WRAPWOFLID setter in EXECWOFLRow compares the new value against VALUEDB
				''' before writing anything.
				''' </summary>
				Public Property VALUEDB() As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, WRAPWOFLIDTable).VALUEDBColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(_container, WRAPWOFLIDTable).VALUEDBColumn, value)
					End Set
				End Property
				Public Property VALUE1() As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, WRAPWOFLIDTable).VALUE1Column)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(_container, WRAPWOFLIDTable).VALUE1Column, value)
					End Set
				End Property
			End Class
		End Class
#End Region

#Region "USERDATAENIDBER"
		''' <summary>
		''' This child table backs EXECWOFLRow.LastModifiedBy and LastModifiedBy_DESC. Besides PKEY,
		''' REFPKEY and IDX, it has two groups of five columns, ID and VALUE, each with FIC, QMODE,
		''' INFOCONDPARAM and DB variants. The master's accessors use only VALUE and VALUEDB. None
		''' of its columns appear in EXECWOFLView, and none carries a ColFunction tag.
		''' </summary>
		Public Class USERDATAENIDBERTable
			Inherits ObroFen.Data.Specialized.ModelTable

			Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
			Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
			''' <summary>
			''' The ID group is declared and added, but the LastModifiedBy setter leaves it
			''' untouched and writes only VALUEDB and VALUE.
			''' </summary>
			Public ReadOnly IDColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing)
			Public ReadOnly IDFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)
			Public ReadOnly IDQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)
			Public ReadOnly IDINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
			Public ReadOnly IDDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing)
			Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
			Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
			Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
			Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
			''' <summary>
			''' Clone calls this parentless constructor, which adds the columns and runs InitClass
			''' only.
			''' </summary>
			Protected Sub New()
				MyBase.New("USERDATAENIDBER")
				AddColumns()
				InitClass()
			End Sub
			''' <summary>
			''' Built with the master as parent under "USERDATAENIDBER", the name used by the
			''' relation and by EXECWOFLRow.USERDATAENIDBER_Row.
			''' </summary>
			Public Sub New(ByVal parentTable As EXECWOFLTable)
				MyBase.New("USERDATAENIDBER", parentTable)
				AddColumns()
				InitClass()
			End Sub
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New USERDATAENIDBERTable())
			End Function
			''' <summary>
			''' The ID group is added before the VALUE group. The table has no VALUE1-style extra
			''' columns, so the master setter has nothing to reset here.
			''' </summary>
			Protected Sub AddColumns()
				Me.Columns.Add(Me.PKEYColumn)
				Me.Columns.Add(Me.REFPKEYColumn)
				Me.Columns.Add(Me.IDXColumn)
				Me.Columns.Add(Me.IDColumn)
				Me.Columns.Add(Me.IDFICColumn)
				Me.Columns.Add(Me.IDQMODEColumn)
				Me.Columns.Add(Me.IDINFOCONDPARAMColumn)
				Me.Columns.Add(Me.IDDBColumn)
				Me.Columns.Add(Me.VALUEColumn)
				Me.Columns.Add(Me.VALUEFICColumn)
				Me.Columns.Add(Me.VALUEQMODEColumn)
				Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
				Me.Columns.Add(Me.VALUEDBColumn)
			End Sub
			''' <summary>
			''' A new row starts keyed by its RowIdentifier. USERDATAENIDBER_Row swaps in a GUID
			''' string before adding the row.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function
			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				Return InitRow(New USERDATAENIDBERRow(Me))
			End Function
			Public Overrides ReadOnly Property RowType() As System.Type
				Get
					Return GetType(USERDATAENIDBERRow)
				End Get
			End Property
			Public Overrides ReadOnly Property TableKind() As enumTableKind
				Get
					Return enumTableKind.ChildTable
				End Get
			End Property
			''' <summary>
			''' This is the typed row of USERDATAENIDBERTable. Each accessor casts _container to
			''' that table.
			''' </summary>
			Public Class USERDATAENIDBERRow
				Inherits ObroFen.Data.ModelRow
				Public Sub New(ByVal table As USERDATAENIDBERTable)
					MyBase.New(table)
				End Sub
				Public Property PKEY() As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn, value)
					End Set
				End Property
				Public Property REFPKEY() As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
					End Set
				End Property
				Public Property IDX() As Integer
					Get
						Return Me.[Get](Of Integer)(DirectCast(_container, USERDATAENIDBERTable).IDXColumn)
					End Get
					Set(ByVal value As Integer)
						Me.[Set](Of Integer)(DirectCast(_container, USERDATAENIDBERTable).IDXColumn, value)
					End Set
				End Property
				''' <summary>
				''' ID and its variants are plain accessors. Nothing in EXECWOFLRow writes them.
				''' </summary>
				Public Property ID() As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDColumn, value)
					End Set
				End Property
				Public Property IDFIC() As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn, value)
					End Set
				End Property
				Public Property IDQMODE() As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
					End Set
				End Property
				Public Property IDINFOCONDPARAM() As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
					End Set
				End Property
				Public Property IDDB() As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn, value)
					End Set
				End Property
				Public Property VALUE() As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn, value)
					End Set
				End Property
				Public Property VALUEFIC() As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
					End Set
				End Property
				Public Property VALUEQMODE() As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
					End Set
				End Property
				Public Property VALUEINFOCONDPARAM() As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property
				''' <summary>
				''' LastModifiedBy returns VALUEDB and compares against it. Writing VALUEDB here
				''' alone leaves VALUE, and so LastModifiedBy_DESC, at its old value.
				''' </summary>
				Public Property VALUEDB() As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
					End Set
				End Property
			End Class
		End Class
#End Region

#Region "USERDATZUIDBER"
		''' <summary>
		''' This child table backs EXECWOFLRow.Author and Author_DESC. It has the same thirteen
		''' columns as USERDATAENIDBERTable. The master's accessors write only VALUE and VALUEDB,
		''' and none of its columns appear in EXECWOFLView.
		''' </summary>
		Public Class USERDATZUIDBERTable
			Inherits ObroFen.Data.Specialized.ModelTable

			Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
			Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
			''' <summary>
			''' The ID group mirrors the one in USERDATAENIDBERTable. The Author setter does not
			''' write to it.
			''' </summary>
			Public ReadOnly IDColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing)
			Public ReadOnly IDFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)
			Public ReadOnly IDQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)
			Public ReadOnly IDINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
			Public ReadOnly IDDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing)
			Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
			Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
			Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
			Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
			Protected Sub New()
				MyBase.New("USERDATZUIDBER")
				AddColumns()
				InitClass()
			End Sub
			''' <summary>
			''' Built with the master as parent under "USERDATZUIDBER", the name used by the
			''' relation and by EXECWOFLRow.USERDATZUIDBER_Row.
			''' </summary>
			Public Sub New(ByVal parentTable As EXECWOFLTable)
				MyBase.New("USERDATZUIDBER", parentTable)
				AddColumns()
				InitClass()
			End Sub
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New USERDATZUIDBERTable())
			End Function
			Protected Sub AddColumns()
				Me.Columns.Add(Me.PKEYColumn)
				Me.Columns.Add(Me.REFPKEYColumn)
				Me.Columns.Add(Me.IDXColumn)
				Me.Columns.Add(Me.IDColumn)
				Me.Columns.Add(Me.IDFICColumn)
				Me.Columns.Add(Me.IDQMODEColumn)
				Me.Columns.Add(Me.IDINFOCONDPARAMColumn)
				Me.Columns.Add(Me.IDDBColumn)
				Me.Columns.Add(Me.VALUEColumn)
				Me.Columns.Add(Me.VALUEFICColumn)
				Me.Columns.Add(Me.VALUEQMODEColumn)
				Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
				Me.Columns.Add(Me.VALUEDBColumn)
			End Sub
			''' <summary>
			''' A new row starts keyed by its RowIdentifier. USERDATZUIDBER_Row replaces that key
			''' with a GUID string before AddRow.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function
			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				Return InitRow(New USERDATZUIDBERRow(Me))
			End Function
			Public Overrides ReadOnly Property RowType() As System.Type
				Get
					Return GetType(USERDATZUIDBERRow)
				End Get
			End Property
			Public Overrides ReadOnly Property TableKind() As enumTableKind
				Get
					Return enumTableKind.ChildTable
				End Get
			End Property
			''' <summary>
			''' This is the typed row of USERDATZUIDBERTable. Each accessor casts _container to that
			''' table.
			''' </summary>
			Public Class USERDATZUIDBERRow
				Inherits ObroFen.Data.ModelRow
				Public Sub New(ByVal table As USERDATZUIDBERTable)
					MyBase.New(table)
				End Sub
				Public Property PKEY() As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn, value)
					End Set
				End Property
				Public Property REFPKEY() As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
					End Set
				End Property
				Public Property IDX() As Integer
					Get
						Return Me.[Get](Of Integer)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn)
					End Get
					Set(ByVal value As Integer)
						Me.[Set](Of Integer)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn, value)
					End Set
				End Property
				Public Property ID() As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn, value)
					End Set
				End Property
				Public Property IDFIC() As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn, value)
					End Set
				End Property
				Public Property IDQMODE() As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
					End Set
				End Property
				Public Property IDINFOCONDPARAM() As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
					End Set
				End Property
				Public Property IDDB() As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn, value)
					End Set
				End Property
				Public Property VALUE() As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn, value)
					End Set
				End Property
				Public Property VALUEFIC() As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
					End Set
				End Property
				Public Property VALUEQMODE() As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
					End Set
				End Property
				Public Property VALUEINFOCONDPARAM() As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property
				''' <summary>
				''' Author returns VALUEDB. Setting VALUEDB here alone leaves VALUE, and therefore
				''' Author_DESC, at its old value.
				''' </summary>
				Public Property VALUEDB() As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
					End Set
				End Property
			End Class
		End Class
#End Region

#End Region

#Region "RowView"
		Partial Public Class EXECWOFLRowView
			Inherits ObroFen.Data.ModelRowView

			''' <summary>
			''' EXECWOFLRowView is the typed row of the view. Each property casts _container to
			''' EXECWOFLView to fetch one view column field, casts that column to ModelColumn(Of
			''' String) or ModelColumn(Of Integer), and reads or writes through Get or Set. The
			''' master's columns are shown under their bare names, without the EXECWOFL_ prefix.
			''' </summary>
			<System.ComponentModel.DisplayName("BEZEICHNUNG")>
			Public Property EXECWOFL_BEZEICHNUNG() As String
				Get
					Return Me.[Get](Of String)(DirectCast(DirectCast(_container, EXECWOFLView).EXECWOFL_BEZEICHNUNGColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					Me.[Set](Of String)(DirectCast(DirectCast(_container, EXECWOFLView).EXECWOFL_BEZEICHNUNGColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
				End Set
			End Property
			''' <summary>
			''' EVENTS is the only Integer property. Its column is cast to ModelColumn(Of Integer)
			''' instead of ModelColumn(Of String).
			''' </summary>
			<System.ComponentModel.DisplayName("EVENTS")>
			Public Property EXECWOFL_EVENTS() As Integer
				Get
					Return Me.[Get](Of Integer)(DirectCast(DirectCast(_container, EXECWOFLView).EXECWOFL_EVENTSColumn, ObroFen.Data.Generic.ModelColumn(Of Integer)))
				End Get
				Set(ByVal value As Integer)
					Me.[Set](Of Integer)(DirectCast(DirectCast(_container, EXECWOFLView).EXECWOFL_EVENTSColumn, ObroFen.Data.Generic.ModelColumn(Of Integer)), value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("FILTER")>
			Public Property EXECWOFL_FILTER() As String
				Get
					Return Me.[Get](Of String)(DirectCast(DirectCast(_container, EXECWOFLView).EXECWOFL_FILTERColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					Me.[Set](Of String)(DirectCast(DirectCast(_container, EXECWOFLView).EXECWOFL_FILTERColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
				End Set
			End Property
			''' <summary>
			''' EXECWOFL_PKEY carries the master key that the child relations match in REFPKEY.
			''' </summary>
			<System.ComponentModel.DisplayName("PKEY")>
			Public Property EXECWOFL_PKEY() As String
				Get
					Return Me.[Get](Of String)(DirectCast(DirectCast(_container, EXECWOFLView).EXECWOFL_PKEYColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					Me.[Set](Of String)(DirectCast(DirectCast(_container, EXECWOFLView).EXECWOFL_PKEYColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
				End Set
			End Property
			''' <summary>
			''' The display names follow the naming of EXECWOFLRow rather than the column names.
			''' VALUE appears as GALBETO_DESC, and VALUEDB appears as plain GALBETO, matching
			''' EXECWOFLRow.GALBETO_DESC and EXECWOFLRow.GALBETO.
			''' </summary>
			<System.ComponentModel.DisplayName("GALBETO_DESC")>
			Public Property GALBETO_VALUE() As String
				Get
					Return Me.[Get](Of String)(DirectCast(DirectCast(_container, EXECWOFLView).GALBETO_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					Me.[Set](Of String)(DirectCast(DirectCast(_container, EXECWOFLView).GALBETO_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
				End Set
			End Property
			''' <summary>
			''' Extra columns keep their prefixed name as the display name. Only VALUE and VALUEDB
			''' of each child table get the _DESC name and the bare name.
			''' </summary>
			<System.ComponentModel.DisplayName("GALBETO_VALUE1")>
			Public Property GALBETO_VALUE1() As String
				Get
					Return Me.[Get](Of String)(DirectCast(DirectCast(_container, EXECWOFLView).GALBETO_VALUE1Column, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					Me.[Set](Of String)(DirectCast(DirectCast(_container, EXECWOFLView).GALBETO_VALUE1Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("GALBETO_VALUE2")>
			Public Property GALBETO_VALUE2() As String
				Get
					Return Me.[Get](Of String)(DirectCast(DirectCast(_container, EXECWOFLView).GALBETO_VALUE2Column, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					Me.[Set](Of String)(DirectCast(DirectCast(_container, EXECWOFLView).GALBETO_VALUE2Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
				End Set
			End Property
			''' <summary>
			''' This setter writes VALUEDB alone. It does not call EXECWOFLRow.GALBETO, whose setter
			''' also copies the value into VALUE and resets VALUE1 and VALUE2.
			''' </summary>
			<System.ComponentModel.DisplayName("GALBETO")>
			Public Property GALBETO_VALUEDB() As String
				Get
					Return Me.[Get](Of String)(DirectCast(DirectCast(_container, EXECWOFLView).GALBETO_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					Me.[Set](Of String)(DirectCast(DirectCast(_container, EXECWOFLView).GALBETO_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("GALBETO_VALUEFIC")>
			Public Property GALBETO_VALUEFIC() As String
				Get
					Return Me.[Get](Of String)(DirectCast(DirectCast(_container, EXECWOFLView).GALBETO_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					Me.[Set](Of String)(DirectCast(DirectCast(_container, EXECWOFLView).GALBETO_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("GALBETO_VALUEINFOCONDPARAM")>
			Public Property GALBETO_VALUEINFOCONDPARAM() As String
				Get
					Return Me.[Get](Of String)(DirectCast(DirectCast(_container, EXECWOFLView).GALBETO_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					Me.[Set](Of String)(DirectCast(DirectCast(_container, EXECWOFLView).GALBETO_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("GALBETO_VALUEQMODE")>
			Public Property GALBETO_VALUEQMODE() As String
				Get
					Return Me.[Get](Of String)(DirectCast(DirectCast(_container, EXECWOFLView).GALBETO_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					Me.[Set](Of String)(DirectCast(DirectCast(_container, EXECWOFLView).GALBETO_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
				End Set
			End Property
			''' <summary>
			''' ICON follows the GALBETO naming: VALUE shows as ICON_DESC and VALUEDB as ICON.
			''' </summary>
			<System.ComponentModel.DisplayName("ICON_DESC")>
			Public Property ICON_VALUE() As String
				Get
					Return Me.[Get](Of String)(DirectCast(DirectCast(_container, EXECWOFLView).ICON_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					Me.[Set](Of String)(DirectCast(DirectCast(_container, EXECWOFLView).ICON_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("ICON_VALUE1")>
			Public Property ICON_VALUE1() As String
				Get
					Return Me.[Get](Of String)(DirectCast(DirectCast(_container, EXECWOFLView).ICON_VALUE1Column, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					Me.[Set](Of String)(DirectCast(DirectCast(_container, EXECWOFLView).ICON_VALUE1Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
				End Set
			End Property
			''' <summary>
			''' This setter only calls Set on the ICON_VALUEDB view column. The copy into VALUE and
			''' the reset of VALUE1 that EXECWOFLRow.ICON performs are not part of it.
			''' </summary>
			<System.ComponentModel.DisplayName("ICON")>
			Public Property ICON_VALUEDB() As String
				Get
					Return Me.[Get](Of String)(DirectCast(DirectCast(_container, EXECWOFLView).ICON_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					Me.[Set](Of String)(DirectCast(DirectCast(_container, EXECWOFLView).ICON_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("ICON_VALUEFIC")>
			Public Property ICON_VALUEFIC() As String
				Get
					Return Me.[Get](Of String)(DirectCast(DirectCast(_container, EXECWOFLView).ICON_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					Me.[Set](Of String)(DirectCast(DirectCast(_container, EXECWOFLView).ICON_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("ICON_VALUEINFOCONDPARAM")>
			Public Property ICON_VALUEINFOCONDPARAM() As String
				Get
					Return Me.[Get](Of String)(DirectCast(DirectCast(_container, EXECWOFLView).ICON_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					Me.[Set](Of String)(DirectCast(DirectCast(_container, EXECWOFLView).ICON_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("ICON_VALUEQMODE")>
			Public Property ICON_VALUEQMODE() As String
				Get
					Return Me.[Get](Of String)(DirectCast(DirectCast(_container, EXECWOFLView).ICON_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					Me.[Set](Of String)(DirectCast(DirectCast(_container, EXECWOFLView).ICON_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
				End Set
			End Property
			''' <summary>
			''' KATEGORIE follows the same naming: VALUE shows as KATEGORIE_DESC and VALUEDB as
			''' KATEGORIE.
			''' </summary>
			<System.ComponentModel.DisplayName("KATEGORIE_DESC")>
			Public Property KATEGORIE_VALUE() As String
				Get
					Return Me.[Get](Of String)(DirectCast(DirectCast(_container, EXECWOFLView).KATEGORIE_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					Me.[Set](Of String)(DirectCast(DirectCast(_container, EXECWOFLView).KATEGORIE_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("KATEGORIE_VALUE1")>
			Public Property KATEGORIE_VALUE1() As String
				Get
					Return Me.[Get](Of String)(DirectCast(DirectCast(_container, EXECWOFLView).KATEGORIE_VALUE1Column, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					Me.[Set](Of String)(DirectCast(DirectCast(_container, EXECWOFLView).KATEGORIE_VALUE1Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("KATEGORIE_VALUE2")>
			Public Property KATEGORIE_VALUE2() As String
				Get
					Return Me.[Get](Of String)(DirectCast(DirectCast(_container, EXECWOFLView).KATEGORIE_VALUE2Column, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					Me.[Set](Of String)(DirectCast(DirectCast(_container, EXECWOFLView).KATEGORIE_VALUE2Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("KATEGORIE_VALUE3")>
			Public Property KATEGORIE_VALUE3() As String
				Get
					Return Me.[Get](Of String)(DirectCast(DirectCast(_container, EXECWOFLView).KATEGORIE_VALUE3Column, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					Me.[Set](Of String)(DirectCast(DirectCast(_container, EXECWOFLView).KATEGORIE_VALUE3Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("KATEGORIE_VALUE4")>
			Public Property KATEGORIE_VALUE4() As String
				Get
					Return Me.[Get](Of String)(DirectCast(DirectCast(_container, EXECWOFLView).KATEGORIE_VALUE4Column, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					Me.[Set](Of String)(DirectCast(DirectCast(_container, EXECWOFLView).KATEGORIE_VALUE4Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
				End Set
			End Property
			''' <summary>
			''' KATEGORIE_VALUE5 is the last of the five extra columns that EXECWOFLRow.KATEGORIE
			''' clears on a key change. This setter only calls Set on its own column.
			''' </summary>
			<System.ComponentModel.DisplayName("KATEGORIE_VALUE5")>
			Public Property KATEGORIE_VALUE5() As String
				Get
					Return Me.[Get](Of String)(DirectCast(DirectCast(_container, EXECWOFLView).KATEGORIE_VALUE5Column, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					Me.[Set](Of String)(DirectCast(DirectCast(_container, EXECWOFLView).KATEGORIE_VALUE5Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
				End Set
			End Property
			''' <summary>
			''' Writing KATEGORIE here calls Set on the VALUEDB view column only. Unlike a write
			''' through EXECWOFLRow.KATEGORIE, VALUE and VALUE1 to VALUE5 are not written by this
			''' setter.
			''' </summary>
			<System.ComponentModel.DisplayName("KATEGORIE")>
			Public Property KATEGORIE_VALUEDB() As String
				Get
					Return Me.[Get](Of String)(DirectCast(DirectCast(_container, EXECWOFLView).KATEGORIE_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					Me.[Set](Of String)(DirectCast(DirectCast(_container, EXECWOFLView).KATEGORIE_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("KATEGORIE_VALUEFIC")>
			Public Property KATEGORIE_VALUEFIC() As String
				Get
					Return Me.[Get](Of String)(DirectCast(DirectCast(_container, EXECWOFLView).KATEGORIE_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					Me.[Set](Of String)(DirectCast(DirectCast(_container, EXECWOFLView).KATEGORIE_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("KATEGORIE_VALUEINFOCONDPARAM")>
			Public Property KATEGORIE_VALUEINFOCONDPARAM() As String
				Get
					Return Me.[Get](Of String)(DirectCast(DirectCast(_container, EXECWOFLView).KATEGORIE_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					Me.[Set](Of String)(DirectCast(DirectCast(_container, EXECWOFLView).KATEGORIE_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("KATEGORIE_VALUEQMODE")>
			Public Property KATEGORIE_VALUEQMODE() As String
				Get
					Return Me.[Get](Of String)(DirectCast(DirectCast(_container, EXECWOFLView).KATEGORIE_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					Me.[Set](Of String)(DirectCast(DirectCast(_container, EXECWOFLView).KATEGORIE_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
				End Set
			End Property
			''' <summary>
			''' WRAPWOFLID follows the same naming: VALUE shows as WRAPWOFLID_DESC and VALUEDB as
			''' WRAPWOFLID.
			''' </summary>
			<System.ComponentModel.DisplayName("WRAPWOFLID_DESC")>
			Public Property WRAPWOFLID_VALUE() As String
				Get
					Return Me.[Get](Of String)(DirectCast(DirectCast(_container, EXECWOFLView).WRAPWOFLID_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					Me.[Set](Of String)(DirectCast(DirectCast(_container, EXECWOFLView).WRAPWOFLID_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("WRAPWOFLID_VALUE1")>
			Public Property WRAPWOFLID_VALUE1() As String
				Get
					Return Me.[Get](Of String)(DirectCast(DirectCast(_container, EXECWOFLView).WRAPWOFLID_VALUE1Column, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					Me.[Set](Of String)(DirectCast(DirectCast(_container, EXECWOFLView).WRAPWOFLID_VALUE1Column, ObroFen.Data.Generic.ModelColumn(Of String)), value)
				End Set
			End Property
			''' <summary>
			''' This sets VALUEDB through the view column only. EXECWOFLRow.WRAPWOFLID is the path
			''' that also writes VALUE and clears VALUE1.
			''' </summary>
			<System.ComponentModel.DisplayName("WRAPWOFLID")>
			Public Property WRAPWOFLID_VALUEDB() As String
				Get
					Return Me.[Get](Of String)(DirectCast(DirectCast(_container, EXECWOFLView).WRAPWOFLID_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					Me.[Set](Of String)(DirectCast(DirectCast(_container, EXECWOFLView).WRAPWOFLID_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("WRAPWOFLID_VALUEFIC")>
			Public Property WRAPWOFLID_VALUEFIC() As String
				Get
					Return Me.[Get](Of String)(DirectCast(DirectCast(_container, EXECWOFLView).WRAPWOFLID_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					Me.[Set](Of String)(DirectCast(DirectCast(_container, EXECWOFLView).WRAPWOFLID_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("WRAPWOFLID_VALUEINFOCONDPARAM")>
			Public Property WRAPWOFLID_VALUEINFOCONDPARAM() As String
				Get
					Return Me.[Get](Of String)(DirectCast(DirectCast(_container, EXECWOFLView).WRAPWOFLID_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					Me.[Set](Of String)(DirectCast(DirectCast(_container, EXECWOFLView).WRAPWOFLID_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
				End Set
			End Property
			''' <summary>
			''' WRAPWOFLID_VALUEQMODE is the last property and matches the last column CreateColumns
			''' adds.
			''' </summary>
			<System.ComponentModel.DisplayName("WRAPWOFLID_VALUEQMODE")>
			Public Property WRAPWOFLID_VALUEQMODE() As String
				Get
					Return Me.[Get](Of String)(DirectCast(DirectCast(_container, EXECWOFLView).WRAPWOFLID_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					Me.[Set](Of String)(DirectCast(DirectCast(_container, EXECWOFLView).WRAPWOFLID_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
				End Set
			End Property
		End Class
#End Region

	End Class

End Namespace
