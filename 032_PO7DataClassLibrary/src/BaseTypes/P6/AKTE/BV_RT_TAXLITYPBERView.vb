' Links one record to seven child tables of identical shape. Each child row holds the five string
' columns VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB and points back to its
' record through REFPKEY. BV_RT_TAXLITYPBERTable holds only the key columns. Its public
' constructor creates the seven child tables and one PKEY-to-REFPKEY relation per child, in that
' order. Its row class reaches each child through a property that finds the first child row whose
' REFPKEY equals the row's PKEY, or creates and adds one. BV_RT_TAXLITYPBERView flattens the same
' seven tables into thirty-five view columns, which BV_RT_TAXLITYPBERRowView reads and writes one
' column at a time. Tables are found by name strings throughout, so each name must match the one
' its child table passes to its base constructor.
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.AKTE
	
	''' <summary>
	''' A view whose columns are not the key table's PKEY, REFPKEY and IDX but the five string
	''' columns of each child table, built in CreateColumns. It can cover a whole
	''' BV_RT_TAXLITYPBERTable or only the rows related to one parent row through a relation. Rows
	''' it hands out are BV_RT_TAXLITYPBERRowView objects wrapping BV_RT_TAXLITYPBERRow instances,
	''' as NewRow shows.
	''' </summary>
	Public Class BV_RT_TAXLITYPBERView
		Inherits ObroFen.Data.Specialized.ModelView
	
		''' <summary>
		''' Each child table has five fields, in the order VALUE, VALUEFIC, VALUEQMODE,
		''' VALUEINFOCONDPARAM, VALUEDB. They stay Nothing until CreateColumns has run, so the
		''' public ...Column properties below return Nothing if read before then.
		''' </summary>
		Protected _RT_TAXLITYPBER_VALUEColumn As ModelColumn(Of String, String)
		Protected _RT_TAXLITYPBER_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _RT_TAXLITYPBER_VALUEQMODEColumn As ModelColumn(Of String, String)
		Protected _RT_TAXLITYPBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _RT_TAXLITYPBER_VALUEDBColumn As ModelColumn(Of String, String)
		''' <summary>
		''' This group is fed from RT_TAXLISTABER. The same five-field pattern repeats for every
		''' child table down to RT_TAXLISUDBER.
		''' </summary>
		Protected _RT_TAXLISTABER_VALUEColumn As ModelColumn(Of String, String)
		Protected _RT_TAXLISTABER_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _RT_TAXLISTABER_VALUEQMODEColumn As ModelColumn(Of String, String)
		Protected _RT_TAXLISTABER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _RT_TAXLISTABER_VALUEDBColumn As ModelColumn(Of String, String)
		Protected _RT_TAXLIANLBER_VALUEColumn As ModelColumn(Of String, String)
		Protected _RT_TAXLIANLBER_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _RT_TAXLIANLBER_VALUEQMODEColumn As ModelColumn(Of String, String)
		Protected _RT_TAXLIANLBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _RT_TAXLIANLBER_VALUEDBColumn As ModelColumn(Of String, String)
		''' <summary>
		''' The umlaut is part of this identifier and also of the table-name string used in lookups
		''' and in the relation name. Renaming the group means changing the field, the property, the
		''' string keys and the relation name together.
		''' </summary>
		Protected _RT_TAXLIFÄLLBER_VALUEColumn As ModelColumn(Of String, String)
		Protected _RT_TAXLIFÄLLBER_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _RT_TAXLIFÄLLBER_VALUEQMODEColumn As ModelColumn(Of String, String)
		Protected _RT_TAXLIFÄLLBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _RT_TAXLIFÄLLBER_VALUEDBColumn As ModelColumn(Of String, String)
		Protected _RT_TAXLISTUBER_VALUEColumn As ModelColumn(Of String, String)
		Protected _RT_TAXLISTUBER_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _RT_TAXLISTUBER_VALUEQMODEColumn As ModelColumn(Of String, String)
		Protected _RT_TAXLISTUBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _RT_TAXLISTUBER_VALUEDBColumn As ModelColumn(Of String, String)
		Protected _RT_TAXLIBEASTBER_VALUEColumn As ModelColumn(Of String, String)
		Protected _RT_TAXLIBEASTBER_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _RT_TAXLIBEASTBER_VALUEQMODEColumn As ModelColumn(Of String, String)
		Protected _RT_TAXLIBEASTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _RT_TAXLIBEASTBER_VALUEDBColumn As ModelColumn(Of String, String)
		Protected _RT_TAXLISUDBER_VALUEColumn As ModelColumn(Of String, String)
		Protected _RT_TAXLISUDBER_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _RT_TAXLISUDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
		Protected _RT_TAXLISUDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _RT_TAXLISUDBER_VALUEDBColumn As ModelColumn(Of String, String)

		''' <summary>
		''' Builds the view over a whole table. Every constructor passes the same view name
		''' "AKTE_BV_RT_TAXLITYPBER" to the base class, so views created by any path carry that
		''' name.
		''' </summary>
		Public Sub New(ByVal mt As BV_RT_TAXLITYPBERTable)
			MyBase.New("AKTE_BV_RT_TAXLITYPBER",mt)
		End Sub

		''' <summary>
		''' This and the next three constructors scope the view to one parent row through the given
		''' relation. The four parent kinds match the four row branches of
		''' BV_RT_TAXLITYPBERTable.CreateView, which picks a constructor by the parent row's runtime
		''' type.
		''' </summary>
		Public Sub New(ByVal parentRow As AKTEView.AKTERowView,ByVal relation As ModelRelation)
			MyBase.New("AKTE_BV_RT_TAXLITYPBER",parentRow,relation)
		End Sub

		Public Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow,ByVal relation As ModelRelation)
			MyBase.New("AKTE_BV_RT_TAXLITYPBER",parentRow,relation)
		End Sub

		''' <summary>
		''' Accepts a row view of this same type as parent, so a BV_RT_TAXLITYPBER record can itself
		''' be the parent of a view of this type when a matching relation is passed.
		''' </summary>
		Public Sub New(ByVal parentRow As BV_RT_TAXLITYPBERRowView,ByVal relation As ModelRelation)
			MyBase.New("AKTE_BV_RT_TAXLITYPBER",parentRow,relation)
		End Sub

		Public Sub New(ByVal parentRow As BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow,ByVal relation As ModelRelation)
			MyBase.New("AKTE_BV_RT_TAXLITYPBER",parentRow,relation)
		End Sub

		''' <summary>
		''' Resolves the seven child tables by name from the inherited _tables lookup, then adds
		''' their columns to Columns group by group. DirectCast throws InvalidCastException if a
		''' name resolves to a table of another class, so each key string must stay paired with its
		''' table type.
		''' </summary>
		Protected Overrides Sub CreateColumns()
			Dim t_RT_TAXLITYPBER As RT_TAXLITYPBERTable = DirectCast(_tables.Value("RT_TAXLITYPBER"),RT_TAXLITYPBERTable)
			Dim t_RT_TAXLISTABER As RT_TAXLISTABERTable = DirectCast(_tables.Value("RT_TAXLISTABER"),RT_TAXLISTABERTable)
			Dim t_RT_TAXLIANLBER As RT_TAXLIANLBERTable = DirectCast(_tables.Value("RT_TAXLIANLBER"),RT_TAXLIANLBERTable)
			Dim t_RT_TAXLIFÄLLBER As RT_TAXLIFÄLLBERTable = DirectCast(_tables.Value("RT_TAXLIFÄLLBER"),RT_TAXLIFÄLLBERTable)
			Dim t_RT_TAXLISTUBER As RT_TAXLISTUBERTable = DirectCast(_tables.Value("RT_TAXLISTUBER"),RT_TAXLISTUBERTable)
			Dim t_RT_TAXLIBEASTBER As RT_TAXLIBEASTBERTable = DirectCast(_tables.Value("RT_TAXLIBEASTBER"),RT_TAXLIBEASTBERTable)
			Dim t_RT_TAXLISUDBER As RT_TAXLISUDBERTable = DirectCast(_tables.Value("RT_TAXLISUDBER"),RT_TAXLISUDBERTable)
			' Each view column gets a display name of the form table_column and wraps the matching
			' source column of the child table. All thirty-five columns receive the same two
			' Nothing arguments.
			_RT_TAXLITYPBER_VALUEColumn = New ModelColumn(Of String, String)("RT_TAXLITYPBER_VALUE",t_RT_TAXLITYPBER.VALUEColumn, Nothing, Nothing)
			' The order of the Columns.Add calls fixes the view's column order: the five
			' RT_TAXLITYPBER columns come first, then the other six tables in the order they were
			' resolved above.
			Columns.Add(_RT_TAXLITYPBER_VALUEColumn)
			_RT_TAXLITYPBER_VALUEFICColumn = New ModelColumn(Of String, String)("RT_TAXLITYPBER_VALUEFIC",t_RT_TAXLITYPBER.VALUEFICColumn, Nothing, Nothing)
			Columns.Add(_RT_TAXLITYPBER_VALUEFICColumn)
			_RT_TAXLITYPBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("RT_TAXLITYPBER_VALUEQMODE",t_RT_TAXLITYPBER.VALUEQMODEColumn, Nothing, Nothing)
			Columns.Add(_RT_TAXLITYPBER_VALUEQMODEColumn)
			_RT_TAXLITYPBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("RT_TAXLITYPBER_VALUEINFOCONDPARAM",t_RT_TAXLITYPBER.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
			Columns.Add(_RT_TAXLITYPBER_VALUEINFOCONDPARAMColumn)
			_RT_TAXLITYPBER_VALUEDBColumn = New ModelColumn(Of String, String)("RT_TAXLITYPBER_VALUEDB",t_RT_TAXLITYPBER.VALUEDBColumn, Nothing, Nothing)
			Columns.Add(_RT_TAXLITYPBER_VALUEDBColumn)
			' With five columns per table, the first column of the k-th table is the (5k-4)-th
			' column added. For example, RT_TAXLISTABER_VALUE (k=2) is the 6th and
			' RT_TAXLISUDBER_VALUE (k=7) is the 31st.
			_RT_TAXLISTABER_VALUEColumn = New ModelColumn(Of String, String)("RT_TAXLISTABER_VALUE",t_RT_TAXLISTABER.VALUEColumn, Nothing, Nothing)
			Columns.Add(_RT_TAXLISTABER_VALUEColumn)
			_RT_TAXLISTABER_VALUEFICColumn = New ModelColumn(Of String, String)("RT_TAXLISTABER_VALUEFIC",t_RT_TAXLISTABER.VALUEFICColumn, Nothing, Nothing)
			Columns.Add(_RT_TAXLISTABER_VALUEFICColumn)
			_RT_TAXLISTABER_VALUEQMODEColumn = New ModelColumn(Of String, String)("RT_TAXLISTABER_VALUEQMODE",t_RT_TAXLISTABER.VALUEQMODEColumn, Nothing, Nothing)
			Columns.Add(_RT_TAXLISTABER_VALUEQMODEColumn)
			_RT_TAXLISTABER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("RT_TAXLISTABER_VALUEINFOCONDPARAM",t_RT_TAXLISTABER.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
			Columns.Add(_RT_TAXLISTABER_VALUEINFOCONDPARAMColumn)
			_RT_TAXLISTABER_VALUEDBColumn = New ModelColumn(Of String, String)("RT_TAXLISTABER_VALUEDB",t_RT_TAXLISTABER.VALUEDBColumn, Nothing, Nothing)
			Columns.Add(_RT_TAXLISTABER_VALUEDBColumn)
			_RT_TAXLIANLBER_VALUEColumn = New ModelColumn(Of String, String)("RT_TAXLIANLBER_VALUE",t_RT_TAXLIANLBER.VALUEColumn, Nothing, Nothing)
			Columns.Add(_RT_TAXLIANLBER_VALUEColumn)
			_RT_TAXLIANLBER_VALUEFICColumn = New ModelColumn(Of String, String)("RT_TAXLIANLBER_VALUEFIC",t_RT_TAXLIANLBER.VALUEFICColumn, Nothing, Nothing)
			Columns.Add(_RT_TAXLIANLBER_VALUEFICColumn)
			_RT_TAXLIANLBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("RT_TAXLIANLBER_VALUEQMODE",t_RT_TAXLIANLBER.VALUEQMODEColumn, Nothing, Nothing)
			Columns.Add(_RT_TAXLIANLBER_VALUEQMODEColumn)
			_RT_TAXLIANLBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("RT_TAXLIANLBER_VALUEINFOCONDPARAM",t_RT_TAXLIANLBER.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
			Columns.Add(_RT_TAXLIANLBER_VALUEINFOCONDPARAMColumn)
			_RT_TAXLIANLBER_VALUEDBColumn = New ModelColumn(Of String, String)("RT_TAXLIANLBER_VALUEDB",t_RT_TAXLIANLBER.VALUEDBColumn, Nothing, Nothing)
			Columns.Add(_RT_TAXLIANLBER_VALUEDBColumn)
			' The RT_TAXLIFÄLLBER group is the fourth table, so it takes positions 16 to 20 in the
			' order of Columns.Add.
			_RT_TAXLIFÄLLBER_VALUEColumn = New ModelColumn(Of String, String)("RT_TAXLIFÄLLBER_VALUE",t_RT_TAXLIFÄLLBER.VALUEColumn, Nothing, Nothing)
			Columns.Add(_RT_TAXLIFÄLLBER_VALUEColumn)
			_RT_TAXLIFÄLLBER_VALUEFICColumn = New ModelColumn(Of String, String)("RT_TAXLIFÄLLBER_VALUEFIC",t_RT_TAXLIFÄLLBER.VALUEFICColumn, Nothing, Nothing)
			Columns.Add(_RT_TAXLIFÄLLBER_VALUEFICColumn)
			_RT_TAXLIFÄLLBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("RT_TAXLIFÄLLBER_VALUEQMODE",t_RT_TAXLIFÄLLBER.VALUEQMODEColumn, Nothing, Nothing)
			Columns.Add(_RT_TAXLIFÄLLBER_VALUEQMODEColumn)
			_RT_TAXLIFÄLLBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("RT_TAXLIFÄLLBER_VALUEINFOCONDPARAM",t_RT_TAXLIFÄLLBER.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
			Columns.Add(_RT_TAXLIFÄLLBER_VALUEINFOCONDPARAMColumn)
			_RT_TAXLIFÄLLBER_VALUEDBColumn = New ModelColumn(Of String, String)("RT_TAXLIFÄLLBER_VALUEDB",t_RT_TAXLIFÄLLBER.VALUEDBColumn, Nothing, Nothing)
			Columns.Add(_RT_TAXLIFÄLLBER_VALUEDBColumn)
			_RT_TAXLISTUBER_VALUEColumn = New ModelColumn(Of String, String)("RT_TAXLISTUBER_VALUE",t_RT_TAXLISTUBER.VALUEColumn, Nothing, Nothing)
			Columns.Add(_RT_TAXLISTUBER_VALUEColumn)
			_RT_TAXLISTUBER_VALUEFICColumn = New ModelColumn(Of String, String)("RT_TAXLISTUBER_VALUEFIC",t_RT_TAXLISTUBER.VALUEFICColumn, Nothing, Nothing)
			Columns.Add(_RT_TAXLISTUBER_VALUEFICColumn)
			_RT_TAXLISTUBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("RT_TAXLISTUBER_VALUEQMODE",t_RT_TAXLISTUBER.VALUEQMODEColumn, Nothing, Nothing)
			Columns.Add(_RT_TAXLISTUBER_VALUEQMODEColumn)
			_RT_TAXLISTUBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("RT_TAXLISTUBER_VALUEINFOCONDPARAM",t_RT_TAXLISTUBER.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
			Columns.Add(_RT_TAXLISTUBER_VALUEINFOCONDPARAMColumn)
			_RT_TAXLISTUBER_VALUEDBColumn = New ModelColumn(Of String, String)("RT_TAXLISTUBER_VALUEDB",t_RT_TAXLISTUBER.VALUEDBColumn, Nothing, Nothing)
			Columns.Add(_RT_TAXLISTUBER_VALUEDBColumn)
			_RT_TAXLIBEASTBER_VALUEColumn = New ModelColumn(Of String, String)("RT_TAXLIBEASTBER_VALUE",t_RT_TAXLIBEASTBER.VALUEColumn, Nothing, Nothing)
			Columns.Add(_RT_TAXLIBEASTBER_VALUEColumn)
			_RT_TAXLIBEASTBER_VALUEFICColumn = New ModelColumn(Of String, String)("RT_TAXLIBEASTBER_VALUEFIC",t_RT_TAXLIBEASTBER.VALUEFICColumn, Nothing, Nothing)
			Columns.Add(_RT_TAXLIBEASTBER_VALUEFICColumn)
			_RT_TAXLIBEASTBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("RT_TAXLIBEASTBER_VALUEQMODE",t_RT_TAXLIBEASTBER.VALUEQMODEColumn, Nothing, Nothing)
			Columns.Add(_RT_TAXLIBEASTBER_VALUEQMODEColumn)
			_RT_TAXLIBEASTBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("RT_TAXLIBEASTBER_VALUEINFOCONDPARAM",t_RT_TAXLIBEASTBER.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
			Columns.Add(_RT_TAXLIBEASTBER_VALUEINFOCONDPARAMColumn)
			_RT_TAXLIBEASTBER_VALUEDBColumn = New ModelColumn(Of String, String)("RT_TAXLIBEASTBER_VALUEDB",t_RT_TAXLIBEASTBER.VALUEDBColumn, Nothing, Nothing)
			Columns.Add(_RT_TAXLIBEASTBER_VALUEDBColumn)
			' The last group, RT_TAXLISUDBER, adds columns 31 to 35. After this the view holds
			' exactly the thirty-five columns declared as fields above.
			_RT_TAXLISUDBER_VALUEColumn = New ModelColumn(Of String, String)("RT_TAXLISUDBER_VALUE",t_RT_TAXLISUDBER.VALUEColumn, Nothing, Nothing)
			Columns.Add(_RT_TAXLISUDBER_VALUEColumn)
			_RT_TAXLISUDBER_VALUEFICColumn = New ModelColumn(Of String, String)("RT_TAXLISUDBER_VALUEFIC",t_RT_TAXLISUDBER.VALUEFICColumn, Nothing, Nothing)
			Columns.Add(_RT_TAXLISUDBER_VALUEFICColumn)
			_RT_TAXLISUDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("RT_TAXLISUDBER_VALUEQMODE",t_RT_TAXLISUDBER.VALUEQMODEColumn, Nothing, Nothing)
			Columns.Add(_RT_TAXLISUDBER_VALUEQMODEColumn)
			_RT_TAXLISUDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("RT_TAXLISUDBER_VALUEINFOCONDPARAM",t_RT_TAXLISUDBER.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
			Columns.Add(_RT_TAXLISUDBER_VALUEINFOCONDPARAMColumn)
			_RT_TAXLISUDBER_VALUEDBColumn = New ModelColumn(Of String, String)("RT_TAXLISUDBER_VALUEDB",t_RT_TAXLISUDBER.VALUEDBColumn, Nothing, Nothing)
			Columns.Add(_RT_TAXLISUDBER_VALUEDBColumn)
		End Sub

		''' <summary>
		''' These read-only accessors hand out the column objects created in CreateColumns.
		''' BV_RT_TAXLITYPBERRowView passes them to Get and Set, so every row-view property depends
		''' on its matching accessor here.
		''' </summary>
		Public ReadOnly Property RT_TAXLITYPBER_VALUEColumn() As ModelColumn(Of String, String)
			Get
				Return _RT_TAXLITYPBER_VALUEColumn
			End Get
		End Property

		Public ReadOnly Property RT_TAXLITYPBER_VALUEFICColumn() As ModelColumn(Of String, String)
			Get
				Return _RT_TAXLITYPBER_VALUEFICColumn
			End Get
		End Property

		Public ReadOnly Property RT_TAXLITYPBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
			Get
				Return _RT_TAXLITYPBER_VALUEQMODEColumn
			End Get
		End Property

		Public ReadOnly Property RT_TAXLITYPBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
			Get
				Return _RT_TAXLITYPBER_VALUEINFOCONDPARAMColumn
			End Get
		End Property

		''' <summary>
		''' The row view labels this VALUEDB column with the bare table name "RT_TAXLITYPBER"
		''' through DisplayName. The VALUEDB column of every other group is labelled the same way.
		''' </summary>
		Public ReadOnly Property RT_TAXLITYPBER_VALUEDBColumn() As ModelColumn(Of String, String)
			Get
				Return _RT_TAXLITYPBER_VALUEDBColumn
			End Get
		End Property

		Public ReadOnly Property RT_TAXLISTABER_VALUEColumn() As ModelColumn(Of String, String)
			Get
				Return _RT_TAXLISTABER_VALUEColumn
			End Get
		End Property

		Public ReadOnly Property RT_TAXLISTABER_VALUEFICColumn() As ModelColumn(Of String, String)
			Get
				Return _RT_TAXLISTABER_VALUEFICColumn
			End Get
		End Property

		Public ReadOnly Property RT_TAXLISTABER_VALUEQMODEColumn() As ModelColumn(Of String, String)
			Get
				Return _RT_TAXLISTABER_VALUEQMODEColumn
			End Get
		End Property

		Public ReadOnly Property RT_TAXLISTABER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
			Get
				Return _RT_TAXLISTABER_VALUEINFOCONDPARAMColumn
			End Get
		End Property

		Public ReadOnly Property RT_TAXLISTABER_VALUEDBColumn() As ModelColumn(Of String, String)
			Get
				Return _RT_TAXLISTABER_VALUEDBColumn
			End Get
		End Property

		Public ReadOnly Property RT_TAXLIANLBER_VALUEColumn() As ModelColumn(Of String, String)
			Get
				Return _RT_TAXLIANLBER_VALUEColumn
			End Get
		End Property

		Public ReadOnly Property RT_TAXLIANLBER_VALUEFICColumn() As ModelColumn(Of String, String)
			Get
				Return _RT_TAXLIANLBER_VALUEFICColumn
			End Get
		End Property

		Public ReadOnly Property RT_TAXLIANLBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
			Get
				Return _RT_TAXLIANLBER_VALUEQMODEColumn
			End Get
		End Property

		Public ReadOnly Property RT_TAXLIANLBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
			Get
				Return _RT_TAXLIANLBER_VALUEINFOCONDPARAMColumn
			End Get
		End Property

		Public ReadOnly Property RT_TAXLIANLBER_VALUEDBColumn() As ModelColumn(Of String, String)
			Get
				Return _RT_TAXLIANLBER_VALUEDBColumn
			End Get
		End Property

		Public ReadOnly Property RT_TAXLIFÄLLBER_VALUEColumn() As ModelColumn(Of String, String)
			Get
				Return _RT_TAXLIFÄLLBER_VALUEColumn
			End Get
		End Property

		Public ReadOnly Property RT_TAXLIFÄLLBER_VALUEFICColumn() As ModelColumn(Of String, String)
			Get
				Return _RT_TAXLIFÄLLBER_VALUEFICColumn
			End Get
		End Property

		Public ReadOnly Property RT_TAXLIFÄLLBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
			Get
				Return _RT_TAXLIFÄLLBER_VALUEQMODEColumn
			End Get
		End Property

		Public ReadOnly Property RT_TAXLIFÄLLBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
			Get
				Return _RT_TAXLIFÄLLBER_VALUEINFOCONDPARAMColumn
			End Get
		End Property

		Public ReadOnly Property RT_TAXLIFÄLLBER_VALUEDBColumn() As ModelColumn(Of String, String)
			Get
				Return _RT_TAXLIFÄLLBER_VALUEDBColumn
			End Get
		End Property

		Public ReadOnly Property RT_TAXLISTUBER_VALUEColumn() As ModelColumn(Of String, String)
			Get
				Return _RT_TAXLISTUBER_VALUEColumn
			End Get
		End Property

		Public ReadOnly Property RT_TAXLISTUBER_VALUEFICColumn() As ModelColumn(Of String, String)
			Get
				Return _RT_TAXLISTUBER_VALUEFICColumn
			End Get
		End Property

		Public ReadOnly Property RT_TAXLISTUBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
			Get
				Return _RT_TAXLISTUBER_VALUEQMODEColumn
			End Get
		End Property

		Public ReadOnly Property RT_TAXLISTUBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
			Get
				Return _RT_TAXLISTUBER_VALUEINFOCONDPARAMColumn
			End Get
		End Property

		Public ReadOnly Property RT_TAXLISTUBER_VALUEDBColumn() As ModelColumn(Of String, String)
			Get
				Return _RT_TAXLISTUBER_VALUEDBColumn
			End Get
		End Property

		Public ReadOnly Property RT_TAXLIBEASTBER_VALUEColumn() As ModelColumn(Of String, String)
			Get
				Return _RT_TAXLIBEASTBER_VALUEColumn
			End Get
		End Property

		Public ReadOnly Property RT_TAXLIBEASTBER_VALUEFICColumn() As ModelColumn(Of String, String)
			Get
				Return _RT_TAXLIBEASTBER_VALUEFICColumn
			End Get
		End Property

		Public ReadOnly Property RT_TAXLIBEASTBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
			Get
				Return _RT_TAXLIBEASTBER_VALUEQMODEColumn
			End Get
		End Property

		Public ReadOnly Property RT_TAXLIBEASTBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
			Get
				Return _RT_TAXLIBEASTBER_VALUEINFOCONDPARAMColumn
			End Get
		End Property

		Public ReadOnly Property RT_TAXLIBEASTBER_VALUEDBColumn() As ModelColumn(Of String, String)
			Get
				Return _RT_TAXLIBEASTBER_VALUEDBColumn
			End Get
		End Property

		Public ReadOnly Property RT_TAXLISUDBER_VALUEColumn() As ModelColumn(Of String, String)
			Get
				Return _RT_TAXLISUDBER_VALUEColumn
			End Get
		End Property

		Public ReadOnly Property RT_TAXLISUDBER_VALUEFICColumn() As ModelColumn(Of String, String)
			Get
				Return _RT_TAXLISUDBER_VALUEFICColumn
			End Get
		End Property

		Public ReadOnly Property RT_TAXLISUDBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
			Get
				Return _RT_TAXLISUDBER_VALUEQMODEColumn
			End Get
		End Property

		Public ReadOnly Property RT_TAXLISUDBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
			Get
				Return _RT_TAXLISUDBER_VALUEINFOCONDPARAMColumn
			End Get
		End Property

		Public ReadOnly Property RT_TAXLISUDBER_VALUEDBColumn() As ModelColumn(Of String, String)
			Get
				Return _RT_TAXLISUDBER_VALUEDBColumn
			End Get
		End Property

		''' <summary>
		''' Wraps an inner row in the row-view type. DirectCast requires the inner row to be a
		''' BV_RT_TAXLITYPBERRow, so a row of any other class passed in here raises
		''' InvalidCastException.
		''' </summary>
		Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
			Return New BV_RT_TAXLITYPBERRowView(Me, DirectCast(innerRow, BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow))
		End Function

		''' <summary>
		''' Reports the row-view type, matching what NewRow returns. The nested table's RowType
		''' reports the inner row class instead.
		''' </summary>
		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(BV_RT_TAXLITYPBERRowView)
			End Get
		End Property

		#Region "Tables"
	
		''' <summary>
		''' The model table behind the view. Its own columns are only PKEY, REFPKEY and IDX; it owns
		''' the seven child tables and links each one by a relation. Data values live in the child
		''' rows and are reached through the properties of BV_RT_TAXLITYPBERRow.
		''' </summary>
		Public Class BV_RT_TAXLITYPBERTable
			Inherits ObroFen.Data.Specialized.ModelTable
			
			''' <summary>
			''' Flagged as primary key in both constructors. InitRow fills it with the row
			''' identifier, and every child table joins on it through its own REFPKEY.
			''' </summary>
			Public ReadOnly PKEYColumn As ModelColumn(Of String)
			
			''' <summary>
			''' A string column with default argument Nothing. Unlike PKEY it is not flagged as a
			''' key, and InitRow leaves it unset.
			''' </summary>
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
			
			''' <summary>
			''' Created with 0 as its second argument, where the string columns pass Nothing.
			''' </summary>
			Public ReadOnly IDXColumn As ModelColumn(Of Integer)
			
			''' <summary>
			''' The parameterless constructor, used here by Clone. It sets up the three key columns
			''' and calls InitClass, but unlike the public constructor it creates no child tables
			''' and no relations.
			''' </summary>
			Protected Sub New()
				MyBase.New("BV_RT_TAXLITYPBER")
				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
				PKEYColumn.IsPKey = True
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				IDXColumn = New ModelColumn(Of Integer)("IDX",0)
				' AddColumns adds the field values to Columns, so it must run after the three
				' fields are assigned. Called earlier, it would pass Nothing to Columns.Add.
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' The main constructor runs in this order: columns, child tables, relations, then
			''' InitClass. The relations look up the child tables' REFPKEY columns, so
			''' CreateChildTables has to run before any CreateRelation call.
			''' </summary>
			Public Sub New(ByVal parentTable As AKTEView.AKTETable)
				MyBase.New("BV_RT_TAXLITYPBER",parentTable)
				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
				PKEYColumn.IsPKey = True
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				IDXColumn = New ModelColumn(Of Integer)("IDX",0)
				AddColumns()
				' Creates the seven child tables, each given this table as its parent, so the
				' Column lookups on the following lines can find them by name.
				CreateChildTables()
				' Creates one relation per child, named BV_RT_TAXLITYPBER_ plus the child's table
				' name, from this table's PKEY to the child's REFPKEY. The final True is passed
				' alike for all seven. A child row belongs to a BV row when its REFPKEY equals
				' that row's PKEY, the same match the row's ..._Row properties use through the
				' REFPKEY index.
				CreateRelation("BV_RT_TAXLITYPBER_RT_TAXLITYPBER",Columns.Column("PKEY"),Column("RT_TAXLITYPBER", "REFPKEY"),True)
				CreateRelation("BV_RT_TAXLITYPBER_RT_TAXLISTABER",Columns.Column("PKEY"),Column("RT_TAXLISTABER", "REFPKEY"),True)
				CreateRelation("BV_RT_TAXLITYPBER_RT_TAXLIANLBER",Columns.Column("PKEY"),Column("RT_TAXLIANLBER", "REFPKEY"),True)
				' Both the relation name and the Column lookup spell RT_TAXLIFÄLLBER with the
				' umlaut. They must match the name that RT_TAXLIFÄLLBERTable passes to its base
				' constructor.
				CreateRelation("BV_RT_TAXLITYPBER_RT_TAXLIFÄLLBER",Columns.Column("PKEY"),Column("RT_TAXLIFÄLLBER", "REFPKEY"),True)
				CreateRelation("BV_RT_TAXLITYPBER_RT_TAXLISTUBER",Columns.Column("PKEY"),Column("RT_TAXLISTUBER", "REFPKEY"),True)
				CreateRelation("BV_RT_TAXLITYPBER_RT_TAXLIBEASTBER",Columns.Column("PKEY"),Column("RT_TAXLIBEASTBER", "REFPKEY"),True)
				CreateRelation("BV_RT_TAXLITYPBER_RT_TAXLISUDBER",Columns.Column("PKEY"),Column("RT_TAXLISUDBER", "REFPKEY"),True)
				' InitClass comes last in this constructor, so it runs with the columns, child
				' tables and relations already in place.
				InitClass()
			End Sub

			''' <summary>
			''' Clones through InitClone, starting from an instance built by the protected
			''' constructor. That instance has no child tables or relations of its own, so anything
			''' more the clone holds must come from InitClone.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New BV_RT_TAXLITYPBERTable)
			End Function

			''' <summary>
			''' Adds the key columns in the fixed order PKEY, REFPKEY, IDX. Each constructor calls
			''' it once, right after assigning the three fields.
			''' </summary>
			Protected Sub AddColumns()
				Columns.Add(PKEYColumn)
				Columns.Add(REFPKEYColumn)
				Columns.Add(IDXColumn)
			End Sub

			''' <summary>
			''' Creates one table per child kind. The locals are dropped at once, so each table
			''' stays reachable only through what its constructor does with the parent passed in.
			''' Because the method is Overridable, a subclass can replace it, but the constructor
			''' still creates relations to all seven names afterwards, so an override must create
			''' tables under those same names.
			''' </summary>
			Protected Overridable Sub CreateChildTables()
				Dim t_RT_TAXLITYPBER As New RT_TAXLITYPBERTable(Me)
				Dim t_RT_TAXLISTABER As New RT_TAXLISTABERTable(Me)
				Dim t_RT_TAXLIANLBER As New RT_TAXLIANLBERTable(Me)
				Dim t_RT_TAXLIFÄLLBER As New RT_TAXLIFÄLLBERTable(Me)
				Dim t_RT_TAXLISTUBER As New RT_TAXLISTUBERTable(Me)
				Dim t_RT_TAXLIBEASTBER As New RT_TAXLIBEASTBERTable(Me)
				Dim t_RT_TAXLISUDBER As New RT_TAXLISUDBERTable(Me)
			End Sub

			''' <summary>
			''' A factory that picks a view constructor by the runtime type of parentRow. Nothing
			''' gives a view over the whole table, and four row types give a view scoped through
			''' parentRelation. Any other parent type falls through to the base implementation.
			''' </summary>
			Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
				' In Visual Basic, TypeOf on Nothing is False for every type. Without this first
				' test, a Nothing parent would end in MyBase.CreateView instead of getting a
				' whole-table view.
				If parentRow Is Nothing Then
					Return New BV_RT_TAXLITYPBERView(Me)
				ElseIf TypeOf parentRow Is AKTEView.AKTERowView Then
					Return New BV_RT_TAXLITYPBERView(DirectCast(parentRow, AKTEView.AKTERowView), parentRelation)
				ElseIf TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then
					Return New BV_RT_TAXLITYPBERView(DirectCast(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
				ElseIf TypeOf parentRow Is BV_RT_TAXLITYPBERRowView Then
					Return New BV_RT_TAXLITYPBERView(DirectCast(parentRow, BV_RT_TAXLITYPBERRowView), parentRelation)
				ElseIf TypeOf parentRow Is BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow Then
					Return New BV_RT_TAXLITYPBERView(DirectCast(parentRow, BV_RT_TAXLITYPBERTable.BV_RT_TAXLITYPBERRow), parentRelation)
				End If
				Return MyBase.CreateView(parentRelation, parentRow)
			End Function

			''' <summary>
			''' Gives every new row a primary-key value equal to its RowIdentifier before the caller
			''' sees it. PKEY is the only column flagged IsPKey in this table.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			''' <summary>
			''' Builds and initialises a row of the concrete row class through InitRow. Elsewhere in
			''' this file, callers follow NewRow with an explicit AddRow to put the row into its
			''' table.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New BV_RT_TAXLITYPBERRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(BV_RT_TAXLITYPBERRow)
				End Get
			End Property

			''' <summary>
			''' This table reports VIEW, while each of the seven child tables reports VALUE.
			''' </summary>
			Public Overrides ReadOnly Property TableKind As Global.PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.VIEW
				End Get
			End Property

			''' <summary>
			''' A row of the key table. Its own columns are only PKEY, REFPKEY and IDX, and every
			''' data property reaches into one of the seven child tables for the child row linked to
			''' this row's PKEY.
			''' </summary>
			Public Class BV_RT_TAXLITYPBERRow
				Inherits ObroFen.Data.ModelRow

				''' <summary>
				''' The row is bound to the table passed in. All accessors below read their columns
				''' from that table through _container.
				''' </summary>
				Public Sub New(ByVal table As BV_RT_TAXLITYPBERTable)
					MyBase.New(table)
				End Sub

				''' <summary>
				''' The typed accessors cast _container to BV_RT_TAXLITYPBERTable on every call, so
				''' a row of this class works only while its container is that table type.
				''' </summary>
				Public Property PKEY As String
					Get
						Return Me.Get(DirectCast(_container,BV_RT_TAXLITYPBERTable).PKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container,BV_RT_TAXLITYPBERTable).PKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEY As String
					Get
						Return Me.Get(DirectCast(_container,BV_RT_TAXLITYPBERTable).REFPKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container,BV_RT_TAXLITYPBERTable).REFPKEYColumn, value)
					End Set
				End Property

				''' <summary>
				''' Reads and writes the integer IDX column of this key row. The child rows' own IDX
				''' columns are separate and are not touched by these properties.
				''' </summary>
				Public Property IDX As Integer
					Get
						Return Me.Get(DirectCast(_container,BV_RT_TAXLITYPBERTable).IDXColumn)
					End Get
					Set(ByVal value As Integer)
						Me.Set(DirectCast(_container,BV_RT_TAXLITYPBERTable).IDXColumn, value)
					End Set
				End Property

				''' <summary>
				''' Returns the RT_TAXLITYPBER row linked to this row, creating it when none exists,
				''' so even a plain read can add a row to the child table. Each access repeats the
				''' lookup, because nothing is cached in the row.
				''' </summary>
				Public ReadOnly Property RT_TAXLITYPBER_Row As RT_TAXLITYPBERTable.RT_TAXLITYPBERRow
					Get
						' GetSafeChildTableProperties resolves the child table by name. The string
						' must equal the name the child table passes to its base constructor.
						Dim t As RT_TAXLITYPBERTable = DirectCast(GetSafeChildTableProperties("RT_TAXLITYPBER"),RT_TAXLITYPBERTable)
						' Looks up rows through the child table's index on REFPKEY, keyed by this
						' row's PKEY. For example, a row whose PKEY is "a1" gets back every child
						' row whose REFPKEY is "a1".
						Dim r As ModelRowCollection = DirectCast(t,ModelRowContainer).IndexContainer.GetIndex(New ModelColumn(){t.REFPKEYColumn}).Rows(PKEY)
						Dim row As RT_TAXLITYPBERTable.RT_TAXLITYPBERRow
						' With one or more matches the first is used. If several child rows share
						' the same REFPKEY, the others are never returned by this property.
						If r.Count <> 0 Then
							row = DirectCast(r(0),RT_TAXLITYPBERTable.RT_TAXLITYPBERRow)
						Else
							' When nothing matches, a fresh child row is built with NewRow, whose
							' InitRow has already set PKEY to the RowIdentifier. The next line
							' replaces that key with a new GUID.
							row = DirectCast(t.NewRow,RT_TAXLITYPBERTable.RT_TAXLITYPBERRow)
							' Guid format "N" gives 32 hexadecimal digits with no hyphens or
							' braces, so every child key made here is a 32-character string.
							row.PKEY = System.Guid.NewGuid.ToString("N")
							' Storing this row's PKEY as REFPKEY is what lets the index lookup
							' above find the new row on the next access.
							row.REFPKEY = PKEY
							' AddRow puts the row into the child table so the REFPKEY index can
							' see it. Otherwise every later access would build yet another new
							' row.
							t.AddRow(row)
						End If
						Return row
					End Get
				End Property

				''' <summary>
				''' A string view of the RT_TAXLITYPBER child: reads return its VALUEDB, and writes
				''' update both VALUEDB and VALUE. Both paths go through RT_TAXLITYPBER_Row, so
				''' either one creates the child row on first use.
				''' </summary>
				Public Property RT_TAXLITYP As String
					Get
						Return RT_TAXLITYPBER_Row.VALUEDB
					End Get
					Set(ByVal value As String)
						' With evaluates RT_TAXLITYPBER_Row only once, so the comparison and both
						' assignments act on the same child row and the lookup runs once per set.
						With RT_TAXLITYPBER_Row
							' Writes happen only when Compare.String reports a difference from the
							' stored VALUEDB. Assigning the value already held changes nothing,
							' and VALUE keeps whatever text it had.
							If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
								.VALUEDB = value
								' VALUE is overwritten with the same string as VALUEDB, so after a
								' change RT_TAXLITYP_DESC returns the raw value. For example, with
								' VALUEDB "A" and VALUE "Alpha", setting "B" leaves both columns
								' at "B". VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM are left
								' untouched.
								.VALUE = value
							End If
						End With
					End Set
				End Property

				''' <summary>
				''' Reads the VALUE column of the same child row. Because it also goes through
				''' RT_TAXLITYPBER_Row, reading the description alone can create an empty child row
				''' and return that row's unset VALUE.
				''' </summary>
				Public ReadOnly Property RT_TAXLITYP_DESC As String
				Get
					Return RT_TAXLITYPBER_Row.VALUE
				End Get
				End Property

				''' <summary>
				''' The same find-or-create lookup for RT_TAXLISTABER: it returns the first child
				''' row whose REFPKEY equals PKEY, or else a new row with a GUID key that is added
				''' to that table.
				''' </summary>
				Public ReadOnly Property RT_TAXLISTABER_Row As RT_TAXLISTABERTable.RT_TAXLISTABERRow
					Get
						Dim t As RT_TAXLISTABERTable = DirectCast(GetSafeChildTableProperties("RT_TAXLISTABER"),RT_TAXLISTABERTable)
						Dim r As ModelRowCollection = DirectCast(t,ModelRowContainer).IndexContainer.GetIndex(New ModelColumn(){t.REFPKEYColumn}).Rows(PKEY)
						Dim row As RT_TAXLISTABERTable.RT_TAXLISTABERRow
						If r.Count <> 0 Then
							row = DirectCast(r(0),RT_TAXLISTABERTable.RT_TAXLISTABERRow)
						Else
							row = DirectCast(t.NewRow,RT_TAXLISTABERTable.RT_TAXLISTABERRow)
							row.PKEY = System.Guid.NewGuid.ToString("N")
							row.REFPKEY = PKEY
							t.AddRow(row)
						End If
						Return row
					End Get
				End Property

				''' <summary>
				''' Reads VALUEDB of the RT_TAXLISTABER child. The setter writes VALUEDB and VALUE
				''' only after the change check below, and the getter creates the child row if none
				''' exists yet.
				''' </summary>
				Public Property RT_TAXLISTA As String
					Get
						Return RT_TAXLISTABER_Row.VALUEDB
					End Get
					Set(ByVal value As String)
						With RT_TAXLISTABER_Row
							' An equal value leaves both columns as they are. A different one
							' replaces VALUE too, so RT_TAXLISTA_DESC then shows the raw value
							' instead of any separate description.
							If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
								.VALUEDB = value
								.VALUE = value
							End If
						End With
					End Set
				End Property

				''' <summary>
				''' Description of the RT_TAXLISTABER child taken from its VALUE column. Reading it
				''' creates the child row when none is linked yet.
				''' </summary>
				Public ReadOnly Property RT_TAXLISTA_DESC As String
				Get
					Return RT_TAXLISTABER_Row.VALUE
				End Get
				End Property

				''' <summary>
				''' Find-or-create lookup for RT_TAXLIANLBER, keyed by this row's PKEY on the
				''' child's REFPKEY index. A newly created row gets a fresh GUID key before it is
				''' added.
				''' </summary>
				Public ReadOnly Property RT_TAXLIANLBER_Row As RT_TAXLIANLBERTable.RT_TAXLIANLBERRow
					Get
						Dim t As RT_TAXLIANLBERTable = DirectCast(GetSafeChildTableProperties("RT_TAXLIANLBER"),RT_TAXLIANLBERTable)
						Dim r As ModelRowCollection = DirectCast(t,ModelRowContainer).IndexContainer.GetIndex(New ModelColumn(){t.REFPKEYColumn}).Rows(PKEY)
						Dim row As RT_TAXLIANLBERTable.RT_TAXLIANLBERRow
						If r.Count <> 0 Then
							row = DirectCast(r(0),RT_TAXLIANLBERTable.RT_TAXLIANLBERRow)
						Else
							row = DirectCast(t.NewRow,RT_TAXLIANLBERTable.RT_TAXLIANLBERRow)
							row.PKEY = System.Guid.NewGuid.ToString("N")
							row.REFPKEY = PKEY
							t.AddRow(row)
						End If
						Return row
					End Get
				End Property

				''' <summary>
				''' Paired access to the RT_TAXLIANLBER child. The getter returns VALUEDB, and the
				''' setter copies a changed value into both VALUEDB and VALUE of the one child row
				''' resolved by With.
				''' </summary>
				Public Property RT_TAXLIANL As String
					Get
						Return RT_TAXLIANLBER_Row.VALUEDB
					End Get
					Set(ByVal value As String)
						With RT_TAXLIANLBER_Row
							If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
								.VALUEDB = value
								.VALUE = value
							End If
						End With
					End Set
				End Property

				''' <summary>
				''' Returns VALUE of the RT_TAXLIANLBER child, which matches RT_TAXLIANL whenever
				''' the last change went through that property's setter.
				''' </summary>
				Public ReadOnly Property RT_TAXLIANL_DESC As String
				Get
					Return RT_TAXLIANLBER_Row.VALUE
				End Get
				End Property

				''' <summary>
				''' Find-or-create lookup for RT_TAXLIFÄLLBER. The name string passed to
				''' GetSafeChildTableProperties keeps the umlaut and must equal the name in the
				''' child table's constructor.
				''' </summary>
				Public ReadOnly Property RT_TAXLIFÄLLBER_Row As RT_TAXLIFÄLLBERTable.RT_TAXLIFÄLLBERRow
					Get
						Dim t As RT_TAXLIFÄLLBERTable = DirectCast(GetSafeChildTableProperties("RT_TAXLIFÄLLBER"),RT_TAXLIFÄLLBERTable)
						Dim r As ModelRowCollection = DirectCast(t,ModelRowContainer).IndexContainer.GetIndex(New ModelColumn(){t.REFPKEYColumn}).Rows(PKEY)
						Dim row As RT_TAXLIFÄLLBERTable.RT_TAXLIFÄLLBERRow
						If r.Count <> 0 Then
							row = DirectCast(r(0),RT_TAXLIFÄLLBERTable.RT_TAXLIFÄLLBERRow)
						Else
							row = DirectCast(t.NewRow,RT_TAXLIFÄLLBERTable.RT_TAXLIFÄLLBERRow)
							row.PKEY = System.Guid.NewGuid.ToString("N")
							row.REFPKEY = PKEY
							t.AddRow(row)
						End If
						Return row
					End Get
				End Property

				''' <summary>
				''' Getter and setter for the RT_TAXLIFÄLLBER child, following the same pattern:
				''' compare against VALUEDB, then write VALUEDB and VALUE together only on a
				''' difference.
				''' </summary>
				Public Property RT_TAXLIFÄLL As String
					Get
						Return RT_TAXLIFÄLLBER_Row.VALUEDB
					End Get
					Set(ByVal value As String)
						With RT_TAXLIFÄLLBER_Row
							If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
								.VALUEDB = value
								.VALUE = value
							End If
						End With
					End Set
				End Property

				''' <summary>
				''' Description of the RT_TAXLIFÄLLBER child from its VALUE column. Like the other
				''' _DESC properties it can add a child row when read.
				''' </summary>
				Public ReadOnly Property RT_TAXLIFÄLL_DESC As String
				Get
					Return RT_TAXLIFÄLLBER_Row.VALUE
				End Get
				End Property

				''' <summary>
				''' Find-or-create lookup for RT_TAXLISTUBER. Repeated reads of this property return
				''' the same first matching row once a child exists.
				''' </summary>
				Public ReadOnly Property RT_TAXLISTUBER_Row As RT_TAXLISTUBERTable.RT_TAXLISTUBERRow
					Get
						Dim t As RT_TAXLISTUBERTable = DirectCast(GetSafeChildTableProperties("RT_TAXLISTUBER"),RT_TAXLISTUBERTable)
						Dim r As ModelRowCollection = DirectCast(t,ModelRowContainer).IndexContainer.GetIndex(New ModelColumn(){t.REFPKEYColumn}).Rows(PKEY)
						Dim row As RT_TAXLISTUBERTable.RT_TAXLISTUBERRow
						If r.Count <> 0 Then
							row = DirectCast(r(0),RT_TAXLISTUBERTable.RT_TAXLISTUBERRow)
						Else
							row = DirectCast(t.NewRow,RT_TAXLISTUBERTable.RT_TAXLISTUBERRow)
							row.PKEY = System.Guid.NewGuid.ToString("N")
							row.REFPKEY = PKEY
							t.AddRow(row)
						End If
						Return row
					End Get
				End Property

				''' <summary>
				''' Reads VALUEDB and writes a changed value into VALUEDB and VALUE of the
				''' RT_TAXLISTUBER child. An unchanged value leaves the row untouched.
				''' </summary>
				Public Property RT_TAXLISTU As String
					Get
						Return RT_TAXLISTUBER_Row.VALUEDB
					End Get
					Set(ByVal value As String)
						With RT_TAXLISTUBER_Row
							If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
								.VALUEDB = value
								.VALUE = value
							End If
						End With
					End Set
				End Property

				''' <summary>
				''' Returns VALUE of the RT_TAXLISTUBER child, creating that child row if it is
				''' missing.
				''' </summary>
				Public ReadOnly Property RT_TAXLISTU_DESC As String
				Get
					Return RT_TAXLISTUBER_Row.VALUE
				End Get
				End Property

				''' <summary>
				''' Find-or-create lookup for RT_TAXLIBEASTBER on the child's REFPKEY index. Only
				''' the first match is used when several exist.
				''' </summary>
				Public ReadOnly Property RT_TAXLIBEASTBER_Row As RT_TAXLIBEASTBERTable.RT_TAXLIBEASTBERRow
					Get
						Dim t As RT_TAXLIBEASTBERTable = DirectCast(GetSafeChildTableProperties("RT_TAXLIBEASTBER"),RT_TAXLIBEASTBERTable)
						Dim r As ModelRowCollection = DirectCast(t,ModelRowContainer).IndexContainer.GetIndex(New ModelColumn(){t.REFPKEYColumn}).Rows(PKEY)
						Dim row As RT_TAXLIBEASTBERTable.RT_TAXLIBEASTBERRow
						If r.Count <> 0 Then
							row = DirectCast(r(0),RT_TAXLIBEASTBERTable.RT_TAXLIBEASTBERRow)
						Else
							row = DirectCast(t.NewRow,RT_TAXLIBEASTBERTable.RT_TAXLIBEASTBERRow)
							row.PKEY = System.Guid.NewGuid.ToString("N")
							row.REFPKEY = PKEY
							t.AddRow(row)
						End If
						Return row
					End Get
				End Property

				''' <summary>
				''' Getter and setter for the RT_TAXLIBEASTBER child, with the same change check and
				''' the same paired write of VALUEDB and VALUE as the groups above.
				''' </summary>
				Public Property RT_TAXLIBEAST As String
					Get
						Return RT_TAXLIBEASTBER_Row.VALUEDB
					End Get
					Set(ByVal value As String)
						With RT_TAXLIBEASTBER_Row
							If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
								.VALUEDB = value
								.VALUE = value
							End If
						End With
					End Set
				End Property

				''' <summary>
				''' Description of the RT_TAXLIBEASTBER child, read from VALUE.
				''' </summary>
				Public ReadOnly Property RT_TAXLIBEAST_DESC As String
				Get
					Return RT_TAXLIBEASTBER_Row.VALUE
				End Get
				End Property

				''' <summary>
				''' The last find-or-create lookup, for RT_TAXLISUDBER. Like the six before it, it
				''' can add a row with a GUID key to its child table on a plain read.
				''' </summary>
				Public ReadOnly Property RT_TAXLISUDBER_Row As RT_TAXLISUDBERTable.RT_TAXLISUDBERRow
					Get
						Dim t As RT_TAXLISUDBERTable = DirectCast(GetSafeChildTableProperties("RT_TAXLISUDBER"),RT_TAXLISUDBERTable)
						Dim r As ModelRowCollection = DirectCast(t,ModelRowContainer).IndexContainer.GetIndex(New ModelColumn(){t.REFPKEYColumn}).Rows(PKEY)
						Dim row As RT_TAXLISUDBERTable.RT_TAXLISUDBERRow
						If r.Count <> 0 Then
							row = DirectCast(r(0),RT_TAXLISUDBERTable.RT_TAXLISUDBERRow)
						Else
							row = DirectCast(t.NewRow,RT_TAXLISUDBERTable.RT_TAXLISUDBERRow)
							row.PKEY = System.Guid.NewGuid.ToString("N")
							row.REFPKEY = PKEY
							t.AddRow(row)
						End If
						Return row
					End Get
				End Property

				''' <summary>
				''' Getter and setter for the RT_TAXLISUDBER child. A changed value goes into both
				''' VALUEDB and VALUE, and the other three string columns are not touched.
				''' </summary>
				Public Property RT_TAXLISUD As String
					Get
						Return RT_TAXLISUDBER_Row.VALUEDB
					End Get
					Set(ByVal value As String)
						With RT_TAXLISUDBER_Row
							If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
								.VALUEDB = value
								.VALUE = value
							End If
						End With
					End Set
				End Property

				''' <summary>
				''' Description of the RT_TAXLISUDBER child from VALUE. Reading it can create the
				''' child row, just as reading RT_TAXLISUD can.
				''' </summary>
				Public ReadOnly Property RT_TAXLISUD_DESC As String
				Get
					Return RT_TAXLISUDBER_Row.VALUE
				End Get
				End Property

			End Class
			
		End Class
		
		''' <summary>
		''' A value table for one kind of value per BV row. Each row carries its own PKEY, the BV
		''' row's key in REFPKEY, IDX and five string columns. The six tables after it are built the
		''' same way and differ only in name.
		''' </summary>
		Public Class RT_TAXLITYPBERTable
			Inherits ObroFen.Data.Specialized.ModelTable
			
			Public ReadOnly PKEYColumn As ModelColumn(Of String)
			
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
			
			Public ReadOnly IDXColumn As ModelColumn(Of Integer)
			
			Public ReadOnly VALUEColumn As ModelColumn(Of String)
			
			Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
			
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
			
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
			
			''' <summary>
			''' VALUEDB is the column the parent row's RT_TAXLITYP returns and compares, and VALUE
			''' is the one its _DESC property returns.
			''' </summary>
			Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
			
			''' <summary>
			''' The parameterless constructor used by Clone. It attaches to no parent table, while
			''' the public constructor attaches this table to a BV_RT_TAXLITYPBERTable.
			''' </summary>
			Protected Sub New()
				MyBase.New("RT_TAXLITYPBER")
				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
				PKEYColumn.IsPKey = True
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				IDXColumn = New ModelColumn(Of Integer)("IDX",0)
				VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' The constructor called from CreateChildTables. The name "RT_TAXLITYPBER" given here
			''' is the key used by the view's CreateColumns, by the relation set-up and by the
			''' parent row's RT_TAXLITYPBER_Row property.
			''' </summary>
			Public Sub New(ByVal parentTable As BV_RT_TAXLITYPBERTable)
				MyBase.New("RT_TAXLITYPBER",parentTable)
				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
				PKEYColumn.IsPKey = True
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				IDXColumn = New ModelColumn(Of Integer)("IDX",0)
				VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
				' Columns are added only after all eight fields are set. The resulting order,
				' PKEY, REFPKEY, IDX, VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB, is
				' the column order of the table.
				AddColumns()
				InitClass()
			End Sub

			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New RT_TAXLITYPBERTable)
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
			''' As in the key table, a new row gets its RowIdentifier as PKEY. Rows made by the
			''' parent's child-row properties have this replaced with a GUID right afterwards.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New RT_TAXLITYPBERRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(RT_TAXLITYPBERRow)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind As Global.PatConstants.enumTableKind
				Get
					' Reports the VALUE kind, as opposed to VIEW for the key table.
					Return PatConstants.enumTableKind.VALUE
				End Get
			End Property

			''' <summary>
			''' The row accessor class. Every property casts _container to RT_TAXLITYPBERTable, so
			''' instances work only inside that table.
			''' </summary>
			Public Class RT_TAXLITYPBERRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(ByVal table As RT_TAXLITYPBERTable)
					MyBase.New(table)
				End Sub

				Public Property PKEY As String
					Get
						Return Me.Get(DirectCast(_container,RT_TAXLITYPBERTable).PKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container,RT_TAXLITYPBERTable).PKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEY As String
					Get
						Return Me.Get(DirectCast(_container,RT_TAXLITYPBERTable).REFPKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container,RT_TAXLITYPBERTable).REFPKEYColumn, value)
					End Set
				End Property

				Public Property IDX As Integer
					Get
						Return Me.Get(DirectCast(_container,RT_TAXLITYPBERTable).IDXColumn)
					End Get
					Set(ByVal value As Integer)
						Me.Set(DirectCast(_container,RT_TAXLITYPBERTable).IDXColumn, value)
					End Set
				End Property

				''' <summary>
				''' VALUE is what the parent row's RT_TAXLITYP_DESC returns and what its RT_TAXLITYP
				''' setter overwrites together with VALUEDB.
				''' </summary>
				Public Property VALUE As String
					Get
						Return Me.Get(DirectCast(_container,RT_TAXLITYPBERTable).VALUEColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container,RT_TAXLITYPBERTable).VALUEColumn, value)
					End Set
				End Property

				Public Property VALUEFIC As String
					Get
						Return Me.Get(DirectCast(_container,RT_TAXLITYPBERTable).VALUEFICColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container,RT_TAXLITYPBERTable).VALUEFICColumn, value)
					End Set
				End Property

				Public Property VALUEQMODE As String
					Get
						Return Me.Get(DirectCast(_container,RT_TAXLITYPBERTable).VALUEQMODEColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container,RT_TAXLITYPBERTable).VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM As String
					Get
						Return Me.Get(DirectCast(_container,RT_TAXLITYPBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container,RT_TAXLITYPBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				''' <summary>
				''' VALUEDB is the value the parent row compares against before writing, and the
				''' value RT_TAXLITYP returns.
				''' </summary>
				Public Property VALUEDB As String
					Get
						Return Me.Get(DirectCast(_container,RT_TAXLITYPBERTable).VALUEDBColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container,RT_TAXLITYPBERTable).VALUEDBColumn, value)
					End Set
				End Property

			End Class
			
		End Class
		
		''' <summary>
		''' Same layout as RT_TAXLITYPBERTable under the name RT_TAXLISTABER. The key table reaches
		''' it through RT_TAXLISTABER_Row and the relation BV_RT_TAXLITYPBER_RT_TAXLISTABER.
		''' </summary>
		Public Class RT_TAXLISTABERTable
			Inherits ObroFen.Data.Specialized.ModelTable
			
			Public ReadOnly PKEYColumn As ModelColumn(Of String)
			
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
			
			Public ReadOnly IDXColumn As ModelColumn(Of Integer)
			
			Public ReadOnly VALUEColumn As ModelColumn(Of String)
			
			Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
			
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
			
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
			
			Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
			
			Protected Sub New()
				MyBase.New("RT_TAXLISTABER")
				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
				PKEYColumn.IsPKey = True
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				IDXColumn = New ModelColumn(Of Integer)("IDX",0)
				VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' The name "RT_TAXLISTABER" passed here must match the lookup strings in
			''' CreateColumns, in the relation set-up and in RT_TAXLISTABER_Row.
			''' </summary>
			Public Sub New(ByVal parentTable As BV_RT_TAXLITYPBERTable)
				MyBase.New("RT_TAXLISTABER",parentTable)
				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
				PKEYColumn.IsPKey = True
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				IDXColumn = New ModelColumn(Of Integer)("IDX",0)
				VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
				AddColumns()
				InitClass()
			End Sub

			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New RT_TAXLISTABERTable)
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
			''' New rows take their RowIdentifier as PKEY. RT_TAXLISTABER_Row then overwrites that
			''' key with a GUID string.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New RT_TAXLISTABERRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(RT_TAXLISTABERRow)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind As Global.PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.VALUE
				End Get
			End Property

			''' <summary>
			''' Typed row for RT_TAXLISTABER, valid only while its container is an
			''' RT_TAXLISTABERTable.
			''' </summary>
			Public Class RT_TAXLISTABERRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(ByVal table As RT_TAXLISTABERTable)
					MyBase.New(table)
				End Sub

				Public Property PKEY As String
					Get
						Return Me.Get(DirectCast(_container,RT_TAXLISTABERTable).PKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container,RT_TAXLISTABERTable).PKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEY As String
					Get
						Return Me.Get(DirectCast(_container,RT_TAXLISTABERTable).REFPKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container,RT_TAXLISTABERTable).REFPKEYColumn, value)
					End Set
				End Property

				Public Property IDX As Integer
					Get
						Return Me.Get(DirectCast(_container,RT_TAXLISTABERTable).IDXColumn)
					End Get
					Set(ByVal value As Integer)
						Me.Set(DirectCast(_container,RT_TAXLISTABERTable).IDXColumn, value)
					End Set
				End Property

				''' <summary>
				''' Shown by RT_TAXLISTA_DESC on the key row and overwritten by a changing
				''' RT_TAXLISTA assignment.
				''' </summary>
				Public Property VALUE As String
					Get
						Return Me.Get(DirectCast(_container,RT_TAXLISTABERTable).VALUEColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container,RT_TAXLISTABERTable).VALUEColumn, value)
					End Set
				End Property

				Public Property VALUEFIC As String
					Get
						Return Me.Get(DirectCast(_container,RT_TAXLISTABERTable).VALUEFICColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container,RT_TAXLISTABERTable).VALUEFICColumn, value)
					End Set
				End Property

				Public Property VALUEQMODE As String
					Get
						Return Me.Get(DirectCast(_container,RT_TAXLISTABERTable).VALUEQMODEColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container,RT_TAXLISTABERTable).VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM As String
					Get
						Return Me.Get(DirectCast(_container,RT_TAXLISTABERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container,RT_TAXLISTABERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				''' <summary>
				''' The stored value behind RT_TAXLISTA, compared before every write from the key
				''' row.
				''' </summary>
				Public Property VALUEDB As String
					Get
						Return Me.Get(DirectCast(_container,RT_TAXLISTABERTable).VALUEDBColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container,RT_TAXLISTABERTable).VALUEDBColumn, value)
					End Set
				End Property

			End Class
			
		End Class
		
		''' <summary>
		''' Same layout as the tables above, under the name RT_TAXLIANLBER and linked by the
		''' relation BV_RT_TAXLITYPBER_RT_TAXLIANLBER.
		''' </summary>
		Public Class RT_TAXLIANLBERTable
			Inherits ObroFen.Data.Specialized.ModelTable
			
			Public ReadOnly PKEYColumn As ModelColumn(Of String)
			
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
			
			Public ReadOnly IDXColumn As ModelColumn(Of Integer)
			
			Public ReadOnly VALUEColumn As ModelColumn(Of String)
			
			Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
			
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
			
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
			
			Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
			
			Protected Sub New()
				MyBase.New("RT_TAXLIANLBER")
				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
				PKEYColumn.IsPKey = True
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				IDXColumn = New ModelColumn(Of Integer)("IDX",0)
				VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Attaches the table to its BV_RT_TAXLITYPBERTable parent under the name
			''' "RT_TAXLIANLBER", which the key table's lookups depend on.
			''' </summary>
			Public Sub New(ByVal parentTable As BV_RT_TAXLITYPBERTable)
				MyBase.New("RT_TAXLIANLBER",parentTable)
				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
				PKEYColumn.IsPKey = True
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				IDXColumn = New ModelColumn(Of Integer)("IDX",0)
				VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
				AddColumns()
				InitClass()
			End Sub

			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New RT_TAXLIANLBERTable)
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

			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New RT_TAXLIANLBERRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(RT_TAXLIANLBERRow)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind As Global.PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.VALUE
				End Get
			End Property

			''' <summary>
			''' Typed row for RT_TAXLIANLBER. Its VALUEDB and VALUE back RT_TAXLIANL and
			''' RT_TAXLIANL_DESC on the key row.
			''' </summary>
			Public Class RT_TAXLIANLBERRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(ByVal table As RT_TAXLIANLBERTable)
					MyBase.New(table)
				End Sub

				Public Property PKEY As String
					Get
						Return Me.Get(DirectCast(_container,RT_TAXLIANLBERTable).PKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container,RT_TAXLIANLBERTable).PKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEY As String
					Get
						Return Me.Get(DirectCast(_container,RT_TAXLIANLBERTable).REFPKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container,RT_TAXLIANLBERTable).REFPKEYColumn, value)
					End Set
				End Property

				Public Property IDX As Integer
					Get
						Return Me.Get(DirectCast(_container,RT_TAXLIANLBERTable).IDXColumn)
					End Get
					Set(ByVal value As Integer)
						Me.Set(DirectCast(_container,RT_TAXLIANLBERTable).IDXColumn, value)
					End Set
				End Property

				Public Property VALUE As String
					Get
						Return Me.Get(DirectCast(_container,RT_TAXLIANLBERTable).VALUEColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container,RT_TAXLIANLBERTable).VALUEColumn, value)
					End Set
				End Property

				Public Property VALUEFIC As String
					Get
						Return Me.Get(DirectCast(_container,RT_TAXLIANLBERTable).VALUEFICColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container,RT_TAXLIANLBERTable).VALUEFICColumn, value)
					End Set
				End Property

				Public Property VALUEQMODE As String
					Get
						Return Me.Get(DirectCast(_container,RT_TAXLIANLBERTable).VALUEQMODEColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container,RT_TAXLIANLBERTable).VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM As String
					Get
						Return Me.Get(DirectCast(_container,RT_TAXLIANLBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container,RT_TAXLIANLBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				Public Property VALUEDB As String
					Get
						Return Me.Get(DirectCast(_container,RT_TAXLIANLBERTable).VALUEDBColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container,RT_TAXLIANLBERTable).VALUEDBColumn, value)
					End Set
				End Property

			End Class
			
		End Class
		
		''' <summary>
		''' Same layout under the name RT_TAXLIFÄLLBER. The umlaut in the name string appears in
		''' every lookup and in the relation name, and all of them must agree.
		''' </summary>
		Public Class RT_TAXLIFÄLLBERTable
			Inherits ObroFen.Data.Specialized.ModelTable
			
			Public ReadOnly PKEYColumn As ModelColumn(Of String)
			
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
			
			Public ReadOnly IDXColumn As ModelColumn(Of Integer)
			
			Public ReadOnly VALUEColumn As ModelColumn(Of String)
			
			Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
			
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
			
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
			
			Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
			
			Protected Sub New()
				MyBase.New("RT_TAXLIFÄLLBER")
				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
				PKEYColumn.IsPKey = True
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				IDXColumn = New ModelColumn(Of Integer)("IDX",0)
				VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
				AddColumns()
				InitClass()
			End Sub

			Public Sub New(ByVal parentTable As BV_RT_TAXLITYPBERTable)
				' This name string is the one GetSafeChildTableProperties, _tables.Value and the
				' Column lookup in the key table's constructor have to match.
				MyBase.New("RT_TAXLIFÄLLBER",parentTable)
				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
				PKEYColumn.IsPKey = True
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				IDXColumn = New ModelColumn(Of Integer)("IDX",0)
				VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
				AddColumns()
				InitClass()
			End Sub

			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New RT_TAXLIFÄLLBERTable)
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

			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New RT_TAXLIFÄLLBERRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(RT_TAXLIFÄLLBERRow)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind As Global.PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.VALUE
				End Get
			End Property

			''' <summary>
			''' Typed row for RT_TAXLIFÄLLBER, reached from the key row through RT_TAXLIFÄLLBER_Row.
			''' </summary>
			Public Class RT_TAXLIFÄLLBERRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(ByVal table As RT_TAXLIFÄLLBERTable)
					MyBase.New(table)
				End Sub

				Public Property PKEY As String
					Get
						Return Me.Get(DirectCast(_container,RT_TAXLIFÄLLBERTable).PKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container,RT_TAXLIFÄLLBERTable).PKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEY As String
					Get
						Return Me.Get(DirectCast(_container,RT_TAXLIFÄLLBERTable).REFPKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container,RT_TAXLIFÄLLBERTable).REFPKEYColumn, value)
					End Set
				End Property

				Public Property IDX As Integer
					Get
						Return Me.Get(DirectCast(_container,RT_TAXLIFÄLLBERTable).IDXColumn)
					End Get
					Set(ByVal value As Integer)
						Me.Set(DirectCast(_container,RT_TAXLIFÄLLBERTable).IDXColumn, value)
					End Set
				End Property

				Public Property VALUE As String
					Get
						Return Me.Get(DirectCast(_container,RT_TAXLIFÄLLBERTable).VALUEColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container,RT_TAXLIFÄLLBERTable).VALUEColumn, value)
					End Set
				End Property

				Public Property VALUEFIC As String
					Get
						Return Me.Get(DirectCast(_container,RT_TAXLIFÄLLBERTable).VALUEFICColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container,RT_TAXLIFÄLLBERTable).VALUEFICColumn, value)
					End Set
				End Property

				Public Property VALUEQMODE As String
					Get
						Return Me.Get(DirectCast(_container,RT_TAXLIFÄLLBERTable).VALUEQMODEColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container,RT_TAXLIFÄLLBERTable).VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM As String
					Get
						Return Me.Get(DirectCast(_container,RT_TAXLIFÄLLBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container,RT_TAXLIFÄLLBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				Public Property VALUEDB As String
					Get
						Return Me.Get(DirectCast(_container,RT_TAXLIFÄLLBERTable).VALUEDBColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container,RT_TAXLIFÄLLBERTable).VALUEDBColumn, value)
					End Set
				End Property

			End Class
			
		End Class
		
		''' <summary>
		''' Same layout under the name RT_TAXLISTUBER, linked to the key table's PKEY through
		''' REFPKEY.
		''' </summary>
		Public Class RT_TAXLISTUBERTable
			Inherits ObroFen.Data.Specialized.ModelTable
			
			Public ReadOnly PKEYColumn As ModelColumn(Of String)
			
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
			
			Public ReadOnly IDXColumn As ModelColumn(Of Integer)
			
			Public ReadOnly VALUEColumn As ModelColumn(Of String)
			
			Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
			
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
			
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
			
			Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
			
			Protected Sub New()
				MyBase.New("RT_TAXLISTUBER")
				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
				PKEYColumn.IsPKey = True
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				IDXColumn = New ModelColumn(Of Integer)("IDX",0)
				VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Attaches the table to the key table under "RT_TAXLISTUBER", the key used by the
			''' view, the relations and RT_TAXLISTUBER_Row.
			''' </summary>
			Public Sub New(ByVal parentTable As BV_RT_TAXLITYPBERTable)
				MyBase.New("RT_TAXLISTUBER",parentTable)
				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
				PKEYColumn.IsPKey = True
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				IDXColumn = New ModelColumn(Of Integer)("IDX",0)
				VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
				AddColumns()
				InitClass()
			End Sub

			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New RT_TAXLISTUBERTable)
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

			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New RT_TAXLISTUBERRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(RT_TAXLISTUBERRow)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind As Global.PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.VALUE
				End Get
			End Property

			''' <summary>
			''' Typed row for RT_TAXLISTUBER. Its VALUEDB and VALUE back RT_TAXLISTU and
			''' RT_TAXLISTU_DESC.
			''' </summary>
			Public Class RT_TAXLISTUBERRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(ByVal table As RT_TAXLISTUBERTable)
					MyBase.New(table)
				End Sub

				Public Property PKEY As String
					Get
						Return Me.Get(DirectCast(_container,RT_TAXLISTUBERTable).PKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container,RT_TAXLISTUBERTable).PKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEY As String
					Get
						Return Me.Get(DirectCast(_container,RT_TAXLISTUBERTable).REFPKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container,RT_TAXLISTUBERTable).REFPKEYColumn, value)
					End Set
				End Property

				Public Property IDX As Integer
					Get
						Return Me.Get(DirectCast(_container,RT_TAXLISTUBERTable).IDXColumn)
					End Get
					Set(ByVal value As Integer)
						Me.Set(DirectCast(_container,RT_TAXLISTUBERTable).IDXColumn, value)
					End Set
				End Property

				Public Property VALUE As String
					Get
						Return Me.Get(DirectCast(_container,RT_TAXLISTUBERTable).VALUEColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container,RT_TAXLISTUBERTable).VALUEColumn, value)
					End Set
				End Property

				Public Property VALUEFIC As String
					Get
						Return Me.Get(DirectCast(_container,RT_TAXLISTUBERTable).VALUEFICColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container,RT_TAXLISTUBERTable).VALUEFICColumn, value)
					End Set
				End Property

				Public Property VALUEQMODE As String
					Get
						Return Me.Get(DirectCast(_container,RT_TAXLISTUBERTable).VALUEQMODEColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container,RT_TAXLISTUBERTable).VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM As String
					Get
						Return Me.Get(DirectCast(_container,RT_TAXLISTUBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container,RT_TAXLISTUBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				Public Property VALUEDB As String
					Get
						Return Me.Get(DirectCast(_container,RT_TAXLISTUBERTable).VALUEDBColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container,RT_TAXLISTUBERTable).VALUEDBColumn, value)
					End Set
				End Property

			End Class
			
		End Class
		
		''' <summary>
		''' Same layout under the name RT_TAXLIBEASTBER, the sixth child created by
		''' CreateChildTables.
		''' </summary>
		Public Class RT_TAXLIBEASTBERTable
			Inherits ObroFen.Data.Specialized.ModelTable
			
			Public ReadOnly PKEYColumn As ModelColumn(Of String)
			
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
			
			Public ReadOnly IDXColumn As ModelColumn(Of Integer)
			
			Public ReadOnly VALUEColumn As ModelColumn(Of String)
			
			Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
			
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
			
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
			
			Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
			
			Protected Sub New()
				MyBase.New("RT_TAXLIBEASTBER")
				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
				PKEYColumn.IsPKey = True
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				IDXColumn = New ModelColumn(Of Integer)("IDX",0)
				VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Attaches the table under "RT_TAXLIBEASTBER". A differing string here would break the
			''' name lookups in the key table and the view.
			''' </summary>
			Public Sub New(ByVal parentTable As BV_RT_TAXLITYPBERTable)
				MyBase.New("RT_TAXLIBEASTBER",parentTable)
				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
				PKEYColumn.IsPKey = True
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				IDXColumn = New ModelColumn(Of Integer)("IDX",0)
				VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
				AddColumns()
				InitClass()
			End Sub

			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New RT_TAXLIBEASTBERTable)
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

			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New RT_TAXLIBEASTBERRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(RT_TAXLIBEASTBERRow)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind As Global.PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.VALUE
				End Get
			End Property

			''' <summary>
			''' Typed row for RT_TAXLIBEASTBER, reached from the key row through
			''' RT_TAXLIBEASTBER_Row.
			''' </summary>
			Public Class RT_TAXLIBEASTBERRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(ByVal table As RT_TAXLIBEASTBERTable)
					MyBase.New(table)
				End Sub

				Public Property PKEY As String
					Get
						Return Me.Get(DirectCast(_container,RT_TAXLIBEASTBERTable).PKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container,RT_TAXLIBEASTBERTable).PKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEY As String
					Get
						Return Me.Get(DirectCast(_container,RT_TAXLIBEASTBERTable).REFPKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container,RT_TAXLIBEASTBERTable).REFPKEYColumn, value)
					End Set
				End Property

				Public Property IDX As Integer
					Get
						Return Me.Get(DirectCast(_container,RT_TAXLIBEASTBERTable).IDXColumn)
					End Get
					Set(ByVal value As Integer)
						Me.Set(DirectCast(_container,RT_TAXLIBEASTBERTable).IDXColumn, value)
					End Set
				End Property

				Public Property VALUE As String
					Get
						Return Me.Get(DirectCast(_container,RT_TAXLIBEASTBERTable).VALUEColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container,RT_TAXLIBEASTBERTable).VALUEColumn, value)
					End Set
				End Property

				Public Property VALUEFIC As String
					Get
						Return Me.Get(DirectCast(_container,RT_TAXLIBEASTBERTable).VALUEFICColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container,RT_TAXLIBEASTBERTable).VALUEFICColumn, value)
					End Set
				End Property

				Public Property VALUEQMODE As String
					Get
						Return Me.Get(DirectCast(_container,RT_TAXLIBEASTBERTable).VALUEQMODEColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container,RT_TAXLIBEASTBERTable).VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM As String
					Get
						Return Me.Get(DirectCast(_container,RT_TAXLIBEASTBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container,RT_TAXLIBEASTBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				Public Property VALUEDB As String
					Get
						Return Me.Get(DirectCast(_container,RT_TAXLIBEASTBERTable).VALUEDBColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container,RT_TAXLIBEASTBERTable).VALUEDBColumn, value)
					End Set
				End Property

			End Class
			
		End Class
		
		''' <summary>
		''' Same layout under the name RT_TAXLISUDBER, the last of the seven children and the last
		''' group of view columns.
		''' </summary>
		Public Class RT_TAXLISUDBERTable
			Inherits ObroFen.Data.Specialized.ModelTable
			
			Public ReadOnly PKEYColumn As ModelColumn(Of String)
			
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
			
			Public ReadOnly IDXColumn As ModelColumn(Of Integer)
			
			Public ReadOnly VALUEColumn As ModelColumn(Of String)
			
			Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
			
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
			
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
			
			Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
			
			Protected Sub New()
				MyBase.New("RT_TAXLISUDBER")
				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
				PKEYColumn.IsPKey = True
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				IDXColumn = New ModelColumn(Of Integer)("IDX",0)
				VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Attaches the table under "RT_TAXLISUDBER", matching the lookups in CreateColumns, in
			''' the relation set-up and in RT_TAXLISUDBER_Row.
			''' </summary>
			Public Sub New(ByVal parentTable As BV_RT_TAXLITYPBERTable)
				MyBase.New("RT_TAXLISUDBER",parentTable)
				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
				PKEYColumn.IsPKey = True
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				IDXColumn = New ModelColumn(Of Integer)("IDX",0)
				VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
				AddColumns()
				InitClass()
			End Sub

			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New RT_TAXLISUDBERTable)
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

			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			''' <summary>
			''' Builds a row with its RowIdentifier as PKEY but does not add it. RT_TAXLISUDBER_Row
			''' adds it with AddRow after setting the GUID key and REFPKEY.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New RT_TAXLISUDBERRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(RT_TAXLISUDBERRow)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind As Global.PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.VALUE
				End Get
			End Property

			''' <summary>
			''' Typed row for RT_TAXLISUDBER. Its VALUEDB and VALUE back RT_TAXLISUD and
			''' RT_TAXLISUD_DESC on the key row.
			''' </summary>
			Public Class RT_TAXLISUDBERRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(ByVal table As RT_TAXLISUDBERTable)
					MyBase.New(table)
				End Sub

				Public Property PKEY As String
					Get
						Return Me.Get(DirectCast(_container,RT_TAXLISUDBERTable).PKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container,RT_TAXLISUDBERTable).PKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEY As String
					Get
						Return Me.Get(DirectCast(_container,RT_TAXLISUDBERTable).REFPKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container,RT_TAXLISUDBERTable).REFPKEYColumn, value)
					End Set
				End Property

				Public Property IDX As Integer
					Get
						Return Me.Get(DirectCast(_container,RT_TAXLISUDBERTable).IDXColumn)
					End Get
					Set(ByVal value As Integer)
						Me.Set(DirectCast(_container,RT_TAXLISUDBERTable).IDXColumn, value)
					End Set
				End Property

				Public Property VALUE As String
					Get
						Return Me.Get(DirectCast(_container,RT_TAXLISUDBERTable).VALUEColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container,RT_TAXLISUDBERTable).VALUEColumn, value)
					End Set
				End Property

				Public Property VALUEFIC As String
					Get
						Return Me.Get(DirectCast(_container,RT_TAXLISUDBERTable).VALUEFICColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container,RT_TAXLISUDBERTable).VALUEFICColumn, value)
					End Set
				End Property

				Public Property VALUEQMODE As String
					Get
						Return Me.Get(DirectCast(_container,RT_TAXLISUDBERTable).VALUEQMODEColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container,RT_TAXLISUDBERTable).VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM As String
					Get
						Return Me.Get(DirectCast(_container,RT_TAXLISUDBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container,RT_TAXLISUDBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				''' <summary>
				''' The stored value behind RT_TAXLISUD on the key row, compared there before any
				''' write.
				''' </summary>
				Public Property VALUEDB As String
					Get
						Return Me.Get(DirectCast(_container,RT_TAXLISUDBERTable).VALUEDBColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container,RT_TAXLISUDBERTable).VALUEDBColumn, value)
					End Set
				End Property

			End Class
			
		End Class

		#End Region

		Partial Public Class BV_RT_TAXLITYPBERRowView
			Inherits ObroFen.Data.ModelRowView

			''' <summary>
			''' Row-view properties read and write through the view columns created in
			''' CreateColumns, taken from _container, so a row view works only inside a
			''' BV_RT_TAXLITYPBERView. DisplayName labels the VALUE column as the table name plus
			''' _DESC and the VALUEDB column as the bare table name. The other three columns keep
			''' their own names.
			''' </summary>
			<System.ComponentModel.DisplayName("RT_TAXLITYPBER_DESC")>
			Public Property RT_TAXLITYPBER_VALUE As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLITYPBER_VALUEColumn)
				End Get
				Set(ByVal value As String)
					' Set writes through this single view column. Unlike RT_TAXLITYP on the table
					' row, it runs no change check and copies nothing into another column.
					Me.Set(Of String)(DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLITYPBER_VALUEColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("RT_TAXLITYPBER_VALUEFIC")>
			Public Property RT_TAXLITYPBER_VALUEFIC As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLITYPBER_VALUEFICColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLITYPBER_VALUEFICColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("RT_TAXLITYPBER_VALUEQMODE")>
			Public Property RT_TAXLITYPBER_VALUEQMODE As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLITYPBER_VALUEQMODEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLITYPBER_VALUEQMODEColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("RT_TAXLITYPBER_VALUEINFOCONDPARAM")>
			Public Property RT_TAXLITYPBER_VALUEINFOCONDPARAM As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLITYPBER_VALUEINFOCONDPARAMColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLITYPBER_VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			''' <summary>
			''' The VALUEDB column, labelled with the bare table name. Setting it here changes only
			''' this column, so RT_TAXLITYPBER_VALUE keeps its old text, unlike the table row's
			''' setter, which writes both.
			''' </summary>
			<System.ComponentModel.DisplayName("RT_TAXLITYPBER")>
			Public Property RT_TAXLITYPBER_VALUEDB As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLITYPBER_VALUEDBColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLITYPBER_VALUEDBColumn, value)
				End Set
			End Property

			''' <summary>
			''' The RT_TAXLISTABER group starts here, with the same five properties and the same
			''' DisplayName scheme as the first group.
			''' </summary>
			<System.ComponentModel.DisplayName("RT_TAXLISTABER_DESC")>
			Public Property RT_TAXLISTABER_VALUE As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTABER_VALUEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTABER_VALUEColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("RT_TAXLISTABER_VALUEFIC")>
			Public Property RT_TAXLISTABER_VALUEFIC As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTABER_VALUEFICColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTABER_VALUEFICColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("RT_TAXLISTABER_VALUEQMODE")>
			Public Property RT_TAXLISTABER_VALUEQMODE As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTABER_VALUEQMODEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTABER_VALUEQMODEColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("RT_TAXLISTABER_VALUEINFOCONDPARAM")>
			Public Property RT_TAXLISTABER_VALUEINFOCONDPARAM As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTABER_VALUEINFOCONDPARAMColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTABER_VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			''' <summary>
			''' Writes VALUEDB of the RT_TAXLISTABER group only. The matching _VALUE property is not
			''' updated alongside it.
			''' </summary>
			<System.ComponentModel.DisplayName("RT_TAXLISTABER")>
			Public Property RT_TAXLISTABER_VALUEDB As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTABER_VALUEDBColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTABER_VALUEDBColumn, value)
				End Set
			End Property

			''' <summary>
			''' The RT_TAXLIANLBER group, reading and writing the view columns built from
			''' RT_TAXLIANLBERTable.
			''' </summary>
			<System.ComponentModel.DisplayName("RT_TAXLIANLBER_DESC")>
			Public Property RT_TAXLIANLBER_VALUE As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLIANLBER_VALUEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLIANLBER_VALUEColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("RT_TAXLIANLBER_VALUEFIC")>
			Public Property RT_TAXLIANLBER_VALUEFIC As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLIANLBER_VALUEFICColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLIANLBER_VALUEFICColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("RT_TAXLIANLBER_VALUEQMODE")>
			Public Property RT_TAXLIANLBER_VALUEQMODE As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLIANLBER_VALUEQMODEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLIANLBER_VALUEQMODEColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("RT_TAXLIANLBER_VALUEINFOCONDPARAM")>
			Public Property RT_TAXLIANLBER_VALUEINFOCONDPARAM As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLIANLBER_VALUEINFOCONDPARAMColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLIANLBER_VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			''' <summary>
			''' VALUEDB of the RT_TAXLIANLBER group, labelled "RT_TAXLIANLBER" for display.
			''' </summary>
			<System.ComponentModel.DisplayName("RT_TAXLIANLBER")>
			Public Property RT_TAXLIANLBER_VALUEDB As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLIANLBER_VALUEDBColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLIANLBER_VALUEDBColumn, value)
				End Set
			End Property

			''' <summary>
			''' The RT_TAXLIFÄLLBER group. The umlaut appears in the property names and in the
			''' DisplayName strings alike.
			''' </summary>
			<System.ComponentModel.DisplayName("RT_TAXLIFÄLLBER_DESC")>
			Public Property RT_TAXLIFÄLLBER_VALUE As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLIFÄLLBER_VALUEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLIFÄLLBER_VALUEColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("RT_TAXLIFÄLLBER_VALUEFIC")>
			Public Property RT_TAXLIFÄLLBER_VALUEFIC As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLIFÄLLBER_VALUEFICColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLIFÄLLBER_VALUEFICColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("RT_TAXLIFÄLLBER_VALUEQMODE")>
			Public Property RT_TAXLIFÄLLBER_VALUEQMODE As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLIFÄLLBER_VALUEQMODEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLIFÄLLBER_VALUEQMODEColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("RT_TAXLIFÄLLBER_VALUEINFOCONDPARAM")>
			Public Property RT_TAXLIFÄLLBER_VALUEINFOCONDPARAM As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLIFÄLLBER_VALUEINFOCONDPARAMColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLIFÄLLBER_VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			''' <summary>
			''' VALUEDB of the RT_TAXLIFÄLLBER group, labelled with the bare table name.
			''' </summary>
			<System.ComponentModel.DisplayName("RT_TAXLIFÄLLBER")>
			Public Property RT_TAXLIFÄLLBER_VALUEDB As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLIFÄLLBER_VALUEDBColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLIFÄLLBER_VALUEDBColumn, value)
				End Set
			End Property

			''' <summary>
			''' The RT_TAXLISTUBER group, backed by view columns 21 to 25 in the order of
			''' CreateColumns.
			''' </summary>
			<System.ComponentModel.DisplayName("RT_TAXLISTUBER_DESC")>
			Public Property RT_TAXLISTUBER_VALUE As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTUBER_VALUEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTUBER_VALUEColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("RT_TAXLISTUBER_VALUEFIC")>
			Public Property RT_TAXLISTUBER_VALUEFIC As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTUBER_VALUEFICColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTUBER_VALUEFICColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("RT_TAXLISTUBER_VALUEQMODE")>
			Public Property RT_TAXLISTUBER_VALUEQMODE As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTUBER_VALUEQMODEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTUBER_VALUEQMODEColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("RT_TAXLISTUBER_VALUEINFOCONDPARAM")>
			Public Property RT_TAXLISTUBER_VALUEINFOCONDPARAM As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTUBER_VALUEINFOCONDPARAMColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTUBER_VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			''' <summary>
			''' VALUEDB of the RT_TAXLISTUBER group. Setting it leaves RT_TAXLISTUBER_VALUE as it
			''' was.
			''' </summary>
			<System.ComponentModel.DisplayName("RT_TAXLISTUBER")>
			Public Property RT_TAXLISTUBER_VALUEDB As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTUBER_VALUEDBColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLISTUBER_VALUEDBColumn, value)
				End Set
			End Property

			''' <summary>
			''' The RT_TAXLIBEASTBER group, backed by view columns 26 to 30.
			''' </summary>
			<System.ComponentModel.DisplayName("RT_TAXLIBEASTBER_DESC")>
			Public Property RT_TAXLIBEASTBER_VALUE As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLIBEASTBER_VALUEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLIBEASTBER_VALUEColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("RT_TAXLIBEASTBER_VALUEFIC")>
			Public Property RT_TAXLIBEASTBER_VALUEFIC As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLIBEASTBER_VALUEFICColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLIBEASTBER_VALUEFICColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("RT_TAXLIBEASTBER_VALUEQMODE")>
			Public Property RT_TAXLIBEASTBER_VALUEQMODE As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLIBEASTBER_VALUEQMODEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLIBEASTBER_VALUEQMODEColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("RT_TAXLIBEASTBER_VALUEINFOCONDPARAM")>
			Public Property RT_TAXLIBEASTBER_VALUEINFOCONDPARAM As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLIBEASTBER_VALUEINFOCONDPARAMColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLIBEASTBER_VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			''' <summary>
			''' VALUEDB of the RT_TAXLIBEASTBER group, labelled "RT_TAXLIBEASTBER" for display.
			''' </summary>
			<System.ComponentModel.DisplayName("RT_TAXLIBEASTBER")>
			Public Property RT_TAXLIBEASTBER_VALUEDB As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLIBEASTBER_VALUEDBColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLIBEASTBER_VALUEDBColumn, value)
				End Set
			End Property

			''' <summary>
			''' The last group, RT_TAXLISUDBER, backed by view columns 31 to 35.
			''' </summary>
			<System.ComponentModel.DisplayName("RT_TAXLISUDBER_DESC")>
			Public Property RT_TAXLISUDBER_VALUE As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLISUDBER_VALUEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLISUDBER_VALUEColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("RT_TAXLISUDBER_VALUEFIC")>
			Public Property RT_TAXLISUDBER_VALUEFIC As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLISUDBER_VALUEFICColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLISUDBER_VALUEFICColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("RT_TAXLISUDBER_VALUEQMODE")>
			Public Property RT_TAXLISUDBER_VALUEQMODE As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLISUDBER_VALUEQMODEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLISUDBER_VALUEQMODEColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("RT_TAXLISUDBER_VALUEINFOCONDPARAM")>
			Public Property RT_TAXLISUDBER_VALUEINFOCONDPARAM As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLISUDBER_VALUEINFOCONDPARAMColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLISUDBER_VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			''' <summary>
			''' VALUEDB of the RT_TAXLISUDBER group. Like every VALUEDB property here, it writes
			''' only its own column through the view.
			''' </summary>
			<System.ComponentModel.DisplayName("RT_TAXLISUDBER")>
			Public Property RT_TAXLISUDBER_VALUEDB As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLISUDBER_VALUEDBColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(DirectCast(_container, BV_RT_TAXLITYPBERView).RT_TAXLISUDBER_VALUEDBColumn, value)
				End Set
			End Property

		End Class

	End Class
	
End Namespace
