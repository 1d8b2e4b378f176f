' Defines a parent table with eight child tables, a typed row class for each table, and a flat
' view whose rows show five columns from every child table. A BV_SENIOAZBERTable built under a
' P5AKTETable adds IDX, PKEY and REFPKEY, creates the eight child tables, and links its PKEY to
' each child's REFPKEY through a named relation. A parent row reaches each child through a *_Row
' property. That property looks the child row up by REFPKEY and creates and adds one if none
' exists, so merely reading a value can add rows to a child table. BV_SENIOAZBERView fetches the
' child tables by name from the shared _tables dictionary and maps their value columns into 40
' view columns, which BV_SENIOAZBERRowView reads and writes. The table names passed to the child
' constructors, the relation targets and the dictionary keys must stay identical, or these lookups
' stop matching.
Namespace BaseTypes.PW.AKTE

	Partial Public Class BV_SENIOAZBERView
		Inherits ObroFen.Data.Specialized.ModelView

		''' <summary>
		''' Forty view-column fields, five for each child table, always in the order VALUE,
		''' VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB. They stay Nothing until CreateColumns
		''' assigns them, so the public accessors below return Nothing if read before that point.
		''' This first group wraps SENIOAZBERTable.
		''' </summary>
		Protected _SENIOAZBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _SENIOAZBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _SENIOAZBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _SENIOAZBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _SENIOAZBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		''' <summary>
		''' Second group of five: the SENIODTBER columns, filled from tSENIODTBER in CreateColumns.
		''' </summary>
		Protected _SENIODTBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _SENIODTBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _SENIODTBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _SENIODTBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _SENIODTBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		''' <summary>
		''' Third group: the SENIOLDBER columns. It has the same five-column layout as every other
		''' group, which keeps the row view properties uniform.
		''' </summary>
		Protected _SENIOLDBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _SENIOLDBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _SENIOLDBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _SENIOLDBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _SENIOLDBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		''' <summary>
		''' Fourth group: the SENIOTEILBER columns, built from the child table created by the parent
		''' table under the name "SENIOTEILBER".
		''' </summary>
		Protected _SENIOTEILBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _SENIOTEILBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _SENIOTEILBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _SENIOTEILBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _SENIOTEILBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		''' <summary>
		''' Fifth group: the SENIOAUSWOBER columns. The key used to fetch the source table in
		''' CreateColumns must equal this table's constructor name.
		''' </summary>
		Protected _SENIOAUSWOBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _SENIOAUSWOBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _SENIOAUSWOBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _SENIOAUSWOBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _SENIOAUSWOBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		''' <summary>
		''' Sixth group: the SENIOANMDTBER columns. Like the others, each one is a ModelColumn(Of
		''' String, String) bound to one String column of the child table.
		''' </summary>
		Protected _SENIOANMDTBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _SENIOANMDTBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _SENIOANMDTBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _SENIOANMDTBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _SENIOANMDTBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		''' <summary>
		''' Seventh group: the SENIOANMAZBER columns, exposed read-only below and read by the row
		''' view through its container.
		''' </summary>
		Protected _SENIOANMAZBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _SENIOANMAZBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _SENIOANMAZBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _SENIOANMAZBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _SENIOANMAZBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		''' <summary>
		''' Eighth and last group: the SENIOPRIDTBER columns, added last in CreateColumns, so they
		''' sit at the end of this view's own column list.
		''' </summary>
		Protected _SENIOPRIDTBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _SENIOPRIDTBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _SENIOPRIDTBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _SENIOPRIDTBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _SENIOPRIDTBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

#Region "Constructors"

		''' <summary>
		''' Builds the view over a parent table with no parent row. BV_SENIOAZBERTable.CreateView
		''' picks this overload when parentRow is Nothing. All five constructors pass the same view
		''' name, "P5AKTE_BV_SENIOAZBER", so views built from different starting points share that
		''' name.
		''' </summary>
		Public Sub New(mt As BV_SENIOAZBERTable)
			MyBase.New("P5AKTE_BV_SENIOAZBER", mt)
		End Sub

		''' <summary>
		''' Builds the view for a P5AKTE row view together with the relation that leads from it.
		''' CreateView picks this overload when parentRow is a P5AKTERowView.
		''' </summary>
		Public Sub New(parentRow As P5AKTEView.P5AKTERowView, relation As ObroFen.Data.ModelRelation)
			MyBase.New("P5AKTE_BV_SENIOAZBER", parentRow, relation)
		End Sub

		''' <summary>
		''' Same as the previous overload, but the parent is a P5AKTERow from the table itself
		''' rather than a row view. CreateView selects it by the runtime type of the parent row.
		''' </summary>
		Public Sub New(parentRow As P5AKTEView.P5AKTETable.P5AKTERow, relation As ObroFen.Data.ModelRelation)
			MyBase.New("P5AKTE_BV_SENIOAZBER", parentRow, relation)
		End Sub

		''' <summary>
		''' Builds the view with a row view of this same type as the parent, so the view can hang
		''' below one of its own row views through the given relation.
		''' </summary>
		Public Sub New(parentRow As BV_SENIOAZBERView.BV_SENIOAZBERRowView, relation As ObroFen.Data.ModelRelation)
			MyBase.New("P5AKTE_BV_SENIOAZBER", parentRow, relation)
		End Sub

		''' <summary>
		''' Builds the view with a raw BV_SENIOAZBERRow of this same type as the parent. CreateView
		''' picks this overload when parentRow is a BV_SENIOAZBERRow and the row-view check before
		''' it did not match.
		''' </summary>
		Public Sub New(parentRow As BV_SENIOAZBERView.BV_SENIOAZBERTable.BV_SENIOAZBERRow, relation As ObroFen.Data.ModelRelation)
			MyBase.New("P5AKTE_BV_SENIOAZBER", parentRow, relation)
		End Sub

#End Region

		''' <summary>
		''' Fetches each of the eight child tables from _tables by name, then creates one view
		''' column for each child value column and adds it to Me.Columns. The order is table by
		''' table, five columns per table. The source tables must already be in _tables under names
		''' equal to those passed to the child table constructors. Otherwise there is no typed table
		''' whose columns the new view columns can point at.
		''' </summary>
		Protected Overrides Sub CreateColumns()
			' _tables is cast to the peer-to-peer dictionary so that Value can be called with a
			' string key. The result is then cast to the typed child table so its column fields
			' can be reached. The same double cast repeats for all eight tables.
			Dim tSENIOAZBER As SENIOAZBERTable = DirectCast(DirectCast(_tables, ObroFen.Collections.Generic.PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("SENIOAZBER"), SENIOAZBERTable)
			Dim tSENIODTBER As SENIODTBERTable = DirectCast(DirectCast(_tables, ObroFen.Collections.Generic.PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("SENIODTBER"), SENIODTBERTable)
			Dim tSENIOLDBER As SENIOLDBERTable = DirectCast(DirectCast(_tables, ObroFen.Collections.Generic.PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("SENIOLDBER"), SENIOLDBERTable)
			Dim tSENIOTEILBER As SENIOTEILBERTable = DirectCast(DirectCast(_tables, ObroFen.Collections.Generic.PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("SENIOTEILBER"), SENIOTEILBERTable)
			Dim tSENIOAUSWOBER As SENIOAUSWOBERTable = DirectCast(DirectCast(_tables, ObroFen.Collections.Generic.PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("SENIOAUSWOBER"), SENIOAUSWOBERTable)
			Dim tSENIOANMDTBER As SENIOANMDTBERTable = DirectCast(DirectCast(_tables, ObroFen.Collections.Generic.PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("SENIOANMDTBER"), SENIOANMDTBERTable)
			Dim tSENIOANMAZBER As SENIOANMAZBERTable = DirectCast(DirectCast(_tables, ObroFen.Collections.Generic.PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("SENIOANMAZBER"), SENIOANMAZBERTable)
			Dim tSENIOPRIDTBER As SENIOPRIDTBERTable = DirectCast(DirectCast(_tables, ObroFen.Collections.Generic.PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("SENIOPRIDTBER"), SENIOPRIDTBERTable)
			' Each view column gets a name, the source column on the child table, and two Nothing
			' arguments. The name joins the table name and the column name: SENIOAZBER plus VALUE
			' gives "SENIOAZBER_VALUE". The field is assigned before Me.Columns.Add, so the
			' accessor and the collection hold the same object.
			_SENIOAZBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SENIOAZBER_VALUE", tSENIOAZBER.VALUEColumn, Nothing, Nothing)
			Me.Columns.Add(_SENIOAZBER_VALUEColumn)
			_SENIOAZBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SENIOAZBER_VALUEFIC", tSENIOAZBER.VALUEFICColumn, Nothing, Nothing)
			Me.Columns.Add(_SENIOAZBER_VALUEFICColumn)
			_SENIOAZBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SENIOAZBER_VALUEQMODE", tSENIOAZBER.VALUEQMODEColumn, Nothing, Nothing)
			Me.Columns.Add(_SENIOAZBER_VALUEQMODEColumn)
			_SENIOAZBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SENIOAZBER_VALUEINFOCONDPARAM", tSENIOAZBER.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
			Me.Columns.Add(_SENIOAZBER_VALUEINFOCONDPARAMColumn)
			' VALUEDB is mapped last within each group. The row view shows it under the bare table
			' name, while VALUE is shown with a _DESC suffix.
			_SENIOAZBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SENIOAZBER_VALUEDB", tSENIOAZBER.VALUEDBColumn, Nothing, Nothing)
			Me.Columns.Add(_SENIOAZBER_VALUEDBColumn)
			' The SENIODTBER block repeats the pattern using tSENIODTBER. It is the second run of
			' five additions.
			_SENIODTBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SENIODTBER_VALUE", tSENIODTBER.VALUEColumn, Nothing, Nothing)
			Me.Columns.Add(_SENIODTBER_VALUEColumn)
			_SENIODTBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SENIODTBER_VALUEFIC", tSENIODTBER.VALUEFICColumn, Nothing, Nothing)
			Me.Columns.Add(_SENIODTBER_VALUEFICColumn)
			_SENIODTBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SENIODTBER_VALUEQMODE", tSENIODTBER.VALUEQMODEColumn, Nothing, Nothing)
			Me.Columns.Add(_SENIODTBER_VALUEQMODEColumn)
			_SENIODTBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SENIODTBER_VALUEINFOCONDPARAM", tSENIODTBER.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
			Me.Columns.Add(_SENIODTBER_VALUEINFOCONDPARAMColumn)
			_SENIODTBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SENIODTBER_VALUEDB", tSENIODTBER.VALUEDBColumn, Nothing, Nothing)
			Me.Columns.Add(_SENIODTBER_VALUEDBColumn)
			' The SENIOLDBER block. Changing the order of the Add calls changes the column order
			' inside Me.Columns but not which source column each field points at.
			_SENIOLDBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SENIOLDBER_VALUE", tSENIOLDBER.VALUEColumn, Nothing, Nothing)
			Me.Columns.Add(_SENIOLDBER_VALUEColumn)
			_SENIOLDBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SENIOLDBER_VALUEFIC", tSENIOLDBER.VALUEFICColumn, Nothing, Nothing)
			Me.Columns.Add(_SENIOLDBER_VALUEFICColumn)
			_SENIOLDBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SENIOLDBER_VALUEQMODE", tSENIOLDBER.VALUEQMODEColumn, Nothing, Nothing)
			Me.Columns.Add(_SENIOLDBER_VALUEQMODEColumn)
			_SENIOLDBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SENIOLDBER_VALUEINFOCONDPARAM", tSENIOLDBER.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
			Me.Columns.Add(_SENIOLDBER_VALUEINFOCONDPARAMColumn)
			_SENIOLDBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SENIOLDBER_VALUEDB", tSENIOLDBER.VALUEDBColumn, Nothing, Nothing)
			Me.Columns.Add(_SENIOLDBER_VALUEDBColumn)
			' The SENIOTEILBER block. Its source columns come from the table fetched under the key
			' "SENIOTEILBER".
			_SENIOTEILBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SENIOTEILBER_VALUE", tSENIOTEILBER.VALUEColumn, Nothing, Nothing)
			Me.Columns.Add(_SENIOTEILBER_VALUEColumn)
			_SENIOTEILBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SENIOTEILBER_VALUEFIC", tSENIOTEILBER.VALUEFICColumn, Nothing, Nothing)
			Me.Columns.Add(_SENIOTEILBER_VALUEFICColumn)
			_SENIOTEILBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SENIOTEILBER_VALUEQMODE", tSENIOTEILBER.VALUEQMODEColumn, Nothing, Nothing)
			Me.Columns.Add(_SENIOTEILBER_VALUEQMODEColumn)
			_SENIOTEILBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SENIOTEILBER_VALUEINFOCONDPARAM", tSENIOTEILBER.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
			Me.Columns.Add(_SENIOTEILBER_VALUEINFOCONDPARAMColumn)
			_SENIOTEILBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SENIOTEILBER_VALUEDB", tSENIOTEILBER.VALUEDBColumn, Nothing, Nothing)
			Me.Columns.Add(_SENIOTEILBER_VALUEDBColumn)
			' The SENIOAUSWOBER block. It produces names such as SENIOAUSWOBER_VALUEDB, which must
			' match the names used in the row view's DisplayNameAttribute only where those
			' attributes repeat them.
			_SENIOAUSWOBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SENIOAUSWOBER_VALUE", tSENIOAUSWOBER.VALUEColumn, Nothing, Nothing)
			Me.Columns.Add(_SENIOAUSWOBER_VALUEColumn)
			_SENIOAUSWOBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SENIOAUSWOBER_VALUEFIC", tSENIOAUSWOBER.VALUEFICColumn, Nothing, Nothing)
			Me.Columns.Add(_SENIOAUSWOBER_VALUEFICColumn)
			_SENIOAUSWOBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SENIOAUSWOBER_VALUEQMODE", tSENIOAUSWOBER.VALUEQMODEColumn, Nothing, Nothing)
			Me.Columns.Add(_SENIOAUSWOBER_VALUEQMODEColumn)
			_SENIOAUSWOBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SENIOAUSWOBER_VALUEINFOCONDPARAM", tSENIOAUSWOBER.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
			Me.Columns.Add(_SENIOAUSWOBER_VALUEINFOCONDPARAMColumn)
			_SENIOAUSWOBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SENIOAUSWOBER_VALUEDB", tSENIOAUSWOBER.VALUEDBColumn, Nothing, Nothing)
			Me.Columns.Add(_SENIOAUSWOBER_VALUEDBColumn)
			' The SENIOANMDTBER block, the sixth set of five view columns.
			_SENIOANMDTBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SENIOANMDTBER_VALUE", tSENIOANMDTBER.VALUEColumn, Nothing, Nothing)
			Me.Columns.Add(_SENIOANMDTBER_VALUEColumn)
			_SENIOANMDTBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SENIOANMDTBER_VALUEFIC", tSENIOANMDTBER.VALUEFICColumn, Nothing, Nothing)
			Me.Columns.Add(_SENIOANMDTBER_VALUEFICColumn)
			_SENIOANMDTBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SENIOANMDTBER_VALUEQMODE", tSENIOANMDTBER.VALUEQMODEColumn, Nothing, Nothing)
			Me.Columns.Add(_SENIOANMDTBER_VALUEQMODEColumn)
			_SENIOANMDTBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SENIOANMDTBER_VALUEINFOCONDPARAM", tSENIOANMDTBER.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
			Me.Columns.Add(_SENIOANMDTBER_VALUEINFOCONDPARAMColumn)
			_SENIOANMDTBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SENIOANMDTBER_VALUEDB", tSENIOANMDTBER.VALUEDBColumn, Nothing, Nothing)
			Me.Columns.Add(_SENIOANMDTBER_VALUEDBColumn)
			' The SENIOANMAZBER block. The same five source columns exist on every child table
			' class, so only the table variable changes between blocks.
			_SENIOANMAZBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SENIOANMAZBER_VALUE", tSENIOANMAZBER.VALUEColumn, Nothing, Nothing)
			Me.Columns.Add(_SENIOANMAZBER_VALUEColumn)
			_SENIOANMAZBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SENIOANMAZBER_VALUEFIC", tSENIOANMAZBER.VALUEFICColumn, Nothing, Nothing)
			Me.Columns.Add(_SENIOANMAZBER_VALUEFICColumn)
			_SENIOANMAZBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SENIOANMAZBER_VALUEQMODE", tSENIOANMAZBER.VALUEQMODEColumn, Nothing, Nothing)
			Me.Columns.Add(_SENIOANMAZBER_VALUEQMODEColumn)
			_SENIOANMAZBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SENIOANMAZBER_VALUEINFOCONDPARAM", tSENIOANMAZBER.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
			Me.Columns.Add(_SENIOANMAZBER_VALUEINFOCONDPARAMColumn)
			_SENIOANMAZBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SENIOANMAZBER_VALUEDB", tSENIOANMAZBER.VALUEDBColumn, Nothing, Nothing)
			Me.Columns.Add(_SENIOANMAZBER_VALUEDBColumn)
			' The SENIOPRIDTBER block is added last. After it, this method has added 8 × 5 = 40
			' columns.
			_SENIOPRIDTBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SENIOPRIDTBER_VALUE", tSENIOPRIDTBER.VALUEColumn, Nothing, Nothing)
			Me.Columns.Add(_SENIOPRIDTBER_VALUEColumn)
			_SENIOPRIDTBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SENIOPRIDTBER_VALUEFIC", tSENIOPRIDTBER.VALUEFICColumn, Nothing, Nothing)
			Me.Columns.Add(_SENIOPRIDTBER_VALUEFICColumn)
			_SENIOPRIDTBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SENIOPRIDTBER_VALUEQMODE", tSENIOPRIDTBER.VALUEQMODEColumn, Nothing, Nothing)
			Me.Columns.Add(_SENIOPRIDTBER_VALUEQMODEColumn)
			_SENIOPRIDTBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SENIOPRIDTBER_VALUEINFOCONDPARAM", tSENIOPRIDTBER.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
			Me.Columns.Add(_SENIOPRIDTBER_VALUEINFOCONDPARAMColumn)
			_SENIOPRIDTBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SENIOPRIDTBER_VALUEDB", tSENIOPRIDTBER.VALUEDBColumn, Nothing, Nothing)
			Me.Columns.Add(_SENIOPRIDTBER_VALUEDBColumn)
		End Sub

		''' <summary>
		''' Read-only accessors that return the fields assigned in CreateColumns.
		''' BV_SENIOAZBERRowView calls them through its container on every get and set, so a Nothing
		''' field here surfaces when a row view property is used.
		''' </summary>
		Public ReadOnly Property SENIOAZBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return Me._SENIOAZBER_VALUEColumn
			End Get
		End Property

		Public ReadOnly Property SENIOAZBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return Me._SENIOAZBER_VALUEFICColumn
			End Get
		End Property

		Public ReadOnly Property SENIOAZBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return Me._SENIOAZBER_VALUEQMODEColumn
			End Get
		End Property

		Public ReadOnly Property SENIOAZBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return Me._SENIOAZBER_VALUEINFOCONDPARAMColumn
			End Get
		End Property

		Public ReadOnly Property SENIOAZBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return Me._SENIOAZBER_VALUEDBColumn
			End Get
		End Property

		''' <summary>
		''' Accessors for the SENIODTBER group follow the same rule: they return the field, not a
		''' new column.
		''' </summary>
		Public ReadOnly Property SENIODTBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return Me._SENIODTBER_VALUEColumn
			End Get
		End Property

		Public ReadOnly Property SENIODTBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return Me._SENIODTBER_VALUEFICColumn
			End Get
		End Property

		Public ReadOnly Property SENIODTBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return Me._SENIODTBER_VALUEQMODEColumn
			End Get
		End Property

		Public ReadOnly Property SENIODTBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return Me._SENIODTBER_VALUEINFOCONDPARAMColumn
			End Get
		End Property

		Public ReadOnly Property SENIODTBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return Me._SENIODTBER_VALUEDBColumn
			End Get
		End Property

		''' <summary>
		''' Accessors for the SENIOLDBER group.
		''' </summary>
		Public ReadOnly Property SENIOLDBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return Me._SENIOLDBER_VALUEColumn
			End Get
		End Property

		Public ReadOnly Property SENIOLDBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return Me._SENIOLDBER_VALUEFICColumn
			End Get
		End Property

		Public ReadOnly Property SENIOLDBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return Me._SENIOLDBER_VALUEQMODEColumn
			End Get
		End Property

		Public ReadOnly Property SENIOLDBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return Me._SENIOLDBER_VALUEINFOCONDPARAMColumn
			End Get
		End Property

		Public ReadOnly Property SENIOLDBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return Me._SENIOLDBER_VALUEDBColumn
			End Get
		End Property

		''' <summary>
		''' Accessors for the SENIOTEILBER group.
		''' </summary>
		Public ReadOnly Property SENIOTEILBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return Me._SENIOTEILBER_VALUEColumn
			End Get
		End Property

		Public ReadOnly Property SENIOTEILBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return Me._SENIOTEILBER_VALUEFICColumn
			End Get
		End Property

		Public ReadOnly Property SENIOTEILBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return Me._SENIOTEILBER_VALUEQMODEColumn
			End Get
		End Property

		Public ReadOnly Property SENIOTEILBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return Me._SENIOTEILBER_VALUEINFOCONDPARAMColumn
			End Get
		End Property

		Public ReadOnly Property SENIOTEILBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return Me._SENIOTEILBER_VALUEDBColumn
			End Get
		End Property

		''' <summary>
		''' Accessors for the SENIOAUSWOBER group.
		''' </summary>
		Public ReadOnly Property SENIOAUSWOBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return Me._SENIOAUSWOBER_VALUEColumn
			End Get
		End Property

		Public ReadOnly Property SENIOAUSWOBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return Me._SENIOAUSWOBER_VALUEFICColumn
			End Get
		End Property

		Public ReadOnly Property SENIOAUSWOBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return Me._SENIOAUSWOBER_VALUEQMODEColumn
			End Get
		End Property

		Public ReadOnly Property SENIOAUSWOBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return Me._SENIOAUSWOBER_VALUEINFOCONDPARAMColumn
			End Get
		End Property

		Public ReadOnly Property SENIOAUSWOBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return Me._SENIOAUSWOBER_VALUEDBColumn
			End Get
		End Property

		''' <summary>
		''' Accessors for the SENIOANMDTBER group.
		''' </summary>
		Public ReadOnly Property SENIOANMDTBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return Me._SENIOANMDTBER_VALUEColumn
			End Get
		End Property

		Public ReadOnly Property SENIOANMDTBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return Me._SENIOANMDTBER_VALUEFICColumn
			End Get
		End Property

		Public ReadOnly Property SENIOANMDTBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return Me._SENIOANMDTBER_VALUEQMODEColumn
			End Get
		End Property

		Public ReadOnly Property SENIOANMDTBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return Me._SENIOANMDTBER_VALUEINFOCONDPARAMColumn
			End Get
		End Property

		Public ReadOnly Property SENIOANMDTBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return Me._SENIOANMDTBER_VALUEDBColumn
			End Get
		End Property

		''' <summary>
		''' Accessors for the SENIOANMAZBER group.
		''' </summary>
		Public ReadOnly Property SENIOANMAZBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return Me._SENIOANMAZBER_VALUEColumn
			End Get
		End Property

		Public ReadOnly Property SENIOANMAZBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return Me._SENIOANMAZBER_VALUEFICColumn
			End Get
		End Property

		Public ReadOnly Property SENIOANMAZBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return Me._SENIOANMAZBER_VALUEQMODEColumn
			End Get
		End Property

		Public ReadOnly Property SENIOANMAZBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return Me._SENIOANMAZBER_VALUEINFOCONDPARAMColumn
			End Get
		End Property

		Public ReadOnly Property SENIOANMAZBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return Me._SENIOANMAZBER_VALUEDBColumn
			End Get
		End Property

		''' <summary>
		''' Accessors for the SENIOPRIDTBER group, the last five.
		''' </summary>
		Public ReadOnly Property SENIOPRIDTBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return Me._SENIOPRIDTBER_VALUEColumn
			End Get
		End Property

		Public ReadOnly Property SENIOPRIDTBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return Me._SENIOPRIDTBER_VALUEFICColumn
			End Get
		End Property

		Public ReadOnly Property SENIOPRIDTBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return Me._SENIOPRIDTBER_VALUEQMODEColumn
			End Get
		End Property

		Public ReadOnly Property SENIOPRIDTBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return Me._SENIOPRIDTBER_VALUEINFOCONDPARAMColumn
			End Get
		End Property

		Public ReadOnly Property SENIOPRIDTBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return Me._SENIOPRIDTBER_VALUEDBColumn
			End Get
		End Property

		''' <summary>
		''' Wraps an inner table row in a row view bound to this view. The DirectCast requires
		''' innerRow to be a BV_SENIOAZBERRow, so a row from any other table type raises
		''' InvalidCastException here.
		''' </summary>
		Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
			Return New BV_SENIOAZBERRowView(Me, DirectCast(innerRow, BV_SENIOAZBERTable.BV_SENIOAZBERRow))
		End Function

		''' <summary>
		''' Reports BV_SENIOAZBERRowView as the row type, which is the same type that NewRow
		''' creates.
		''' </summary>
		Public Overrides ReadOnly Property RowType As System.Type
			Get
				Return GetType(BV_SENIOAZBERRowView)
			End Get
		End Property

#Region "BV_SENIOAZBERTable"

		''' <summary>
		''' Parent table of the eight child tables. It holds IDX, PKEY and REFPKEY, and its nested
		''' BV_SENIOAZBERRow gives typed access to one child row per child table through
		''' PKEY/REFPKEY matching.
		''' </summary>
		Public Class BV_SENIOAZBERTable
			Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>
			''' IDX is an Integer column that defaults to 0. Nothing in this table reads it apart
			''' from the row property.
			''' </summary>
			Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
			''' <summary>
			''' PKEY is the only column here flagged IsPKey. The eight relations use it as their
			''' source column, and the child-row lookups match on its value.
			''' </summary>
			Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			''' <summary>
			''' REFPKEY on the parent table is only stored and read through the row property. The
			''' child tables' REFPKEY columns are the ones the relations point to.
			''' </summary>
			Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)

			''' <summary>
			''' Parameterless constructor used by Clone. It adds the three columns and calls
			''' InitClass but creates no child tables and no relations, so a table built this way
			''' has none of them.
			''' </summary>
			Protected Sub New()
				MyBase.New("BV_SENIOAZBER")
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Main constructor. Columns must be added before CreateRelation looks up "PKEY" by
			''' name, and the child tables must exist before MyBase.Column(childName, "REFPKEY") can
			''' find them. InitClass runs last, after columns, children and relations are in place.
			''' </summary>
			Public Sub New(parentTable As P5AKTEView.P5AKTETable)
				MyBase.New("BV_SENIOAZBER", parentTable)
				AddColumns()
				CreateChildTables()
				' Each relation is named BV_SENIOAZBER_<child> and links this table's PKEY to that
				' child's REFPKEY, with True as the final argument. The child name must equal the
				' name given in the child table's constructor.
				MyBase.CreateRelation("BV_SENIOAZBER_SENIOAZBER", MyBase.Columns.Column("PKEY"), MyBase.Column("SENIOAZBER", "REFPKEY"), True)
				MyBase.CreateRelation("BV_SENIOAZBER_SENIODTBER", MyBase.Columns.Column("PKEY"), MyBase.Column("SENIODTBER", "REFPKEY"), True)
				MyBase.CreateRelation("BV_SENIOAZBER_SENIOLDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("SENIOLDBER", "REFPKEY"), True)
				MyBase.CreateRelation("BV_SENIOAZBER_SENIOTEILBER", MyBase.Columns.Column("PKEY"), MyBase.Column("SENIOTEILBER", "REFPKEY"), True)
				MyBase.CreateRelation("BV_SENIOAZBER_SENIOAUSWOBER", MyBase.Columns.Column("PKEY"), MyBase.Column("SENIOAUSWOBER", "REFPKEY"), True)
				' The SENIOANMDTBER and SENIOANMAZBER relations follow the same pattern. Eight
				' relations in total, one per child created in CreateChildTables.
				MyBase.CreateRelation("BV_SENIOAZBER_SENIOANMDTBER", MyBase.Columns.Column("PKEY"), MyBase.Column("SENIOANMDTBER", "REFPKEY"), True)
				MyBase.CreateRelation("BV_SENIOAZBER_SENIOANMAZBER", MyBase.Columns.Column("PKEY"), MyBase.Column("SENIOANMAZBER", "REFPKEY"), True)
				MyBase.CreateRelation("BV_SENIOAZBER_SENIOPRIDTBER", MyBase.Columns.Column("PKEY"), MyBase.Column("SENIOPRIDTBER", "REFPKEY"), True)
				InitClass()
			End Sub

			''' <summary>
			''' Creates a new table with the parameterless constructor, then copies Expressions and
			''' ExtendedProperties into it. This code copies no rows, and the copy has no child
			''' tables or relations.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Dim newTable As ObroFen.Data.ModelTable = New BV_SENIOAZBERTable()
				MyBase.Expressions.CopyTo(newTable.Expressions)
				' ExtendedProperties is reached through a cast to ModelRowContainer because the
				' target is typed as ModelTable.
				MyBase.ExtendedProperties.CopyTo(DirectCast(newTable, ObroFen.Data.ModelRowContainer).ExtendedProperties)
				Return newTable
			End Function

			''' <summary>
			''' Adds IDX, PKEY and REFPKEY in that order. Both constructors call it before anything
			''' looks a column up by name.
			''' </summary>
			Protected Sub AddColumns()
				MyBase.Columns.Add(IDXColumn)
				MyBase.Columns.Add(PKEYColumn)
				MyBase.Columns.Add(REFPKEYColumn)
			End Sub

			''' <summary>
			''' Creates the eight child tables, passing Me as the parent table of each. It is
			''' Overridable, but the constructor still creates relations to all eight names
			''' afterwards, so an override must still create tables under those names.
			''' </summary>
			Protected Overridable Sub CreateChildTables()
				Dim childTable As ObroFen.Data.ModelTable
				childTable = New SENIOAZBERTable(Me)
				childTable = New SENIODTBERTable(Me)
				childTable = New SENIOLDBERTable(Me)
				childTable = New SENIOTEILBERTable(Me)
				childTable = New SENIOAUSWOBERTable(Me)
				childTable = New SENIOANMDTBERTable(Me)
				childTable = New SENIOANMAZBERTable(Me)
				childTable = New SENIOPRIDTBERTable(Me)
			End Sub

			''' <summary>
			''' Picks a view constructor by the runtime type of parentRow. No parent gives the root
			''' view. P5AKTE row views and rows, and this table's own row views and rows, get their
			''' matching overloads. Any other type falls through to the base implementation.
			''' </summary>
			Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
				Dim view As ObroFen.Data.ModelView
				' A Nothing parent is checked first, so the TypeOf tests below never see Nothing.
				If parentRow Is Nothing Then
					view = New BV_SENIOAZBERView(Me)
				ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
					view = New BV_SENIOAZBERView(DirectCast(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
				ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
					view = New BV_SENIOAZBERView(DirectCast(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
				ElseIf TypeOf parentRow Is BV_SENIOAZBERRowView Then
					view = New BV_SENIOAZBERView(DirectCast(parentRow, BV_SENIOAZBERRowView), parentRelation)
				ElseIf TypeOf parentRow Is BV_SENIOAZBERRow Then
					view = New BV_SENIOAZBERView(DirectCast(parentRow, BV_SENIOAZBERRow), parentRelation)
				Else
					' Other parent types are left to the base class, with the same relation and
					' row.
					view = MyBase.CreateView(parentRelation, parentRow)
				End If
				Return view
			End Function

			''' <summary>
			''' Writes the row's RowIdentifier into the primary key column (PKEY here) before the
			''' row is returned from NewRow.
			''' </summary>
			Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			''' <summary>
			''' Creates a typed row and initializes its key through InitRow. The row is not added to
			''' the table here; callers such as the child *_Row properties call AddRow themselves.
			''' </summary>
			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				Return InitRow(New BV_SENIOAZBERRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType As System.Type
				Get
					Return GetType(BV_SENIOAZBERRow)
				End Get
			End Property

			''' <summary>
			''' Marks this table as Parent, while all eight child tables report Child.
			''' </summary>
			Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.Parent
				End Get
			End Property

			''' <summary>
			''' Typed row of the parent table. Besides its three columns, it offers for each child
			''' table a *_Row lookup plus a value property (backed by VALUEDB) and a _DESC property
			''' (backed by VALUE).
			''' </summary>
			Public Class BV_SENIOAZBERRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(table As BV_SENIOAZBERTable)
					MyBase.New(table)
				End Sub

				''' <summary>
				''' Each column property casts _container to BV_SENIOAZBERTable to reach the column
				''' field, so the row must belong to a table of that type or the cast raises
				''' InvalidCastException.
				''' </summary>
				Public Property IDX As Integer
					Get
						Return MyBase.Get(DirectCast(_container, BV_SENIOAZBERTable).IDXColumn)
					End Get
					Set(value As Integer)
						MyBase.Set(DirectCast(_container, BV_SENIOAZBERTable).IDXColumn, value)
					End Set
				End Property

				''' <summary>
				''' PKEY is the value that every child lookup below searches for in the child's
				''' REFPKEY. Changing it after children exist means the next lookup no longer finds
				''' them and creates new ones.
				''' </summary>
				Public Property PKEY As String
					Get
						Return MyBase.Get(DirectCast(_container, BV_SENIOAZBERTable).PKEYColumn)
					End Get
					Set(value As String)
						MyBase.Set(DirectCast(_container, BV_SENIOAZBERTable).PKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEY As String
					Get
						Return MyBase.Get(DirectCast(_container, BV_SENIOAZBERTable).REFPKEYColumn)
					End Get
					Set(value As String)
						MyBase.Set(DirectCast(_container, BV_SENIOAZBERTable).REFPKEYColumn, value)
					End Set
				End Property

				''' <summary>
				''' Returns the SENIOAZBER child row whose REFPKEY equals this row's PKEY. If there
				''' is none, it creates one, gives it a fresh GUID key, links it to this row and
				''' adds it to the child table. The getter therefore changes data on first use, and
				''' so does every property below that goes through it.
				''' </summary>
				Public ReadOnly Property SENIOAZBER_Row As SENIOAZBERTable.SENIOAZBERRow
					Get
						Dim row As SENIOAZBERTable.SENIOAZBERRow
						' GetSafeChildTableProperties fetches the child table by the same name
						' used in its constructor and in the relation.
						Dim childTable As SENIOAZBERTable = DirectCast(MyBase.GetSafeChildTableProperties("SENIOAZBER"), SENIOAZBERTable)
						' Looks up rows through the child table's index on REFPKEY, passing this
						' row's PKEY as the single key value.
						Dim foundRows As ObroFen.Data.Collections.ModelRowCollection = DirectCast(childTable, ObroFen.Data.ModelRowContainer).IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
						' When several child rows share this REFPKEY, only the first one is used.
						' The rest are neither read nor changed here.
						If foundRows.Count <> 0 Then
							row = DirectCast(foundRows(0), SENIOAZBERTable.SENIOAZBERRow)
						Else
							' New child rows come from the child table's NewRow, so InitRow first
							' fills their PKEY with the RowIdentifier.
							row = DirectCast(childTable.NewRow(), SENIOAZBERTable.SENIOAZBERRow)
							' The RowIdentifier is then replaced by a new GUID in "N" format: 32
							' hex digits with no hyphens.
							row.PKEY = System.Guid.NewGuid().ToString("N")
							' Linking REFPKEY to this row's PKEY lets the next call find this row
							' through the index instead of creating another. For example, with
							' parent PKEY "p1", the new child gets REFPKEY "p1".
							row.REFPKEY = PKEY
							' The row is added only after both keys are set, so it is in the table
							' with its final keys when the next lookup runs.
							DirectCast(childTable, ObroFen.Data.ModelTable).AddRow(row)
						End If
						Return row
					End Get
				End Property

				''' <summary>
				''' Reads VALUEDB from the SENIOAZBER child row. Writing it stores the new value
				''' into both VALUEDB and VALUE. Both directions go through SENIOAZBER_Row, so even
				''' a read can add a child row.
				''' </summary>
				Public Property SENIOAZ As String
					Get
						Return SENIOAZBER_Row.VALUEDB
					End Get
					Set(value As String)
						With SENIOAZBER_Row
							' Writes happen only when the comparison reports the old VALUEDB and
							' the new value as different. If VALUEDB is "A", setting "B" writes
							' "B" to both columns, and setting "B" again writes nothing.
							If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
								.VALUEDB = value
								' VALUE is overwritten with the same text as VALUEDB, so
								' SENIOAZ_DESC equals SENIOAZ until something writes VALUE
								' separately.
								.VALUE = value
							End If
						End With
					End Set
				End Property

				''' <summary>
				''' Returns VALUE of the same child row, which the setter above keeps equal to
				''' VALUEDB.
				''' </summary>
				Public ReadOnly Property SENIOAZ_DESC As String
					Get
						Return SENIOAZBER_Row.VALUE
					End Get
				End Property

				''' <summary>
				''' SENIODTBER lookup using the same find-or-create steps, matched through the
				''' BV_SENIOAZBER_SENIODTBER relation's columns (PKEY to REFPKEY).
				''' </summary>
				Public ReadOnly Property SENIODTBER_Row As SENIODTBERTable.SENIODTBERRow
					Get
						Dim row As SENIODTBERTable.SENIODTBERRow
						Dim childTable As SENIODTBERTable = DirectCast(MyBase.GetSafeChildTableProperties("SENIODTBER"), SENIODTBERTable)
						Dim foundRows As ObroFen.Data.Collections.ModelRowCollection = DirectCast(childTable, ObroFen.Data.ModelRowContainer).IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
						If foundRows.Count <> 0 Then
							row = DirectCast(foundRows(0), SENIODTBERTable.SENIODTBERRow)
						Else
							' A missing SENIODTBER row is created, given a GUID key and the
							' parent's PKEY, and added before being returned.
							row = DirectCast(childTable.NewRow(), SENIODTBERTable.SENIODTBERRow)
							row.PKEY = System.Guid.NewGuid().ToString("N")
							row.REFPKEY = PKEY
							DirectCast(childTable, ObroFen.Data.ModelTable).AddRow(row)
						End If
						Return row
					End Get
				End Property

				''' <summary>
				''' SENIODT reads SENIODTBER's VALUEDB. Its setter writes VALUEDB and VALUE together
				''' and skips the write when the value is unchanged.
				''' </summary>
				Public Property SENIODT As String
					Get
						Return SENIODTBER_Row.VALUEDB
					End Get
					Set(value As String)
						With SENIODTBER_Row
							If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
								.VALUEDB = value
								.VALUE = value
							End If
						End With
					End Set
				End Property

				''' <summary>
				''' SENIODT_DESC reads VALUE from the SENIODTBER row.
				''' </summary>
				Public ReadOnly Property SENIODT_DESC As String
					Get
						Return SENIODTBER_Row.VALUE
					End Get
				End Property

				''' <summary>
				''' SENIOLDBER lookup. Only the first matching row is used, and one is created and
				''' added when none exists.
				''' </summary>
				Public ReadOnly Property SENIOLDBER_Row As SENIOLDBERTable.SENIOLDBERRow
					Get
						Dim row As SENIOLDBERTable.SENIOLDBERRow
						Dim childTable As SENIOLDBERTable = DirectCast(MyBase.GetSafeChildTableProperties("SENIOLDBER"), SENIOLDBERTable)
						Dim foundRows As ObroFen.Data.Collections.ModelRowCollection = DirectCast(childTable, ObroFen.Data.ModelRowContainer).IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
						If foundRows.Count <> 0 Then
							row = DirectCast(foundRows(0), SENIOLDBERTable.SENIOLDBERRow)
						Else
							row = DirectCast(childTable.NewRow(), SENIOLDBERTable.SENIOLDBERRow)
							row.PKEY = System.Guid.NewGuid().ToString("N")
							row.REFPKEY = PKEY
							DirectCast(childTable, ObroFen.Data.ModelTable).AddRow(row)
						End If
						Return row
					End Get
				End Property

				''' <summary>
				''' SENIOLD is backed by SENIOLDBER's VALUEDB. Setting it copies the same value into
				''' VALUE.
				''' </summary>
				Public Property SENIOLD As String
					Get
						Return SENIOLDBER_Row.VALUEDB
					End Get
					Set(value As String)
						With SENIOLDBER_Row
							If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
								.VALUEDB = value
								.VALUE = value
							End If
						End With
					End Set
				End Property

				''' <summary>
				''' SENIOLD_DESC reads VALUE from the SENIOLDBER row.
				''' </summary>
				Public ReadOnly Property SENIOLD_DESC As String
					Get
						Return SENIOLDBER_Row.VALUE
					End Get
				End Property

				''' <summary>
				''' SENIOTEILBER lookup, reached through the child table named "SENIOTEILBER". A new
				''' row's REFPKEY is set to this row's PKEY.
				''' </summary>
				Public ReadOnly Property SENIOTEILBER_Row As SENIOTEILBERTable.SENIOTEILBERRow
					Get
						Dim row As SENIOTEILBERTable.SENIOTEILBERRow
						Dim childTable As SENIOTEILBERTable = DirectCast(MyBase.GetSafeChildTableProperties("SENIOTEILBER"), SENIOTEILBERTable)
						Dim foundRows As ObroFen.Data.Collections.ModelRowCollection = DirectCast(childTable, ObroFen.Data.ModelRowContainer).IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
						If foundRows.Count <> 0 Then
							row = DirectCast(foundRows(0), SENIOTEILBERTable.SENIOTEILBERRow)
						Else
							row = DirectCast(childTable.NewRow(), SENIOTEILBERTable.SENIOTEILBERRow)
							row.PKEY = System.Guid.NewGuid().ToString("N")
							row.REFPKEY = PKEY
							DirectCast(childTable, ObroFen.Data.ModelTable).AddRow(row)
						End If
						Return row
					End Get
				End Property

				''' <summary>
				''' SENIOTEIL mirrors SENIOAZ for the SENIOTEILBER row: VALUEDB on read, VALUEDB and
				''' VALUE on a changing write.
				''' </summary>
				Public Property SENIOTEIL As String
					Get
						Return SENIOTEILBER_Row.VALUEDB
					End Get
					Set(value As String)
						With SENIOTEILBER_Row
							If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
								.VALUEDB = value
								.VALUE = value
							End If
						End With
					End Set
				End Property

				''' <summary>
				''' SENIOTEIL_DESC reads VALUE from the SENIOTEILBER row.
				''' </summary>
				Public ReadOnly Property SENIOTEIL_DESC As String
					Get
						Return SENIOTEILBER_Row.VALUE
					End Get
				End Property

				''' <summary>
				''' SENIOAUSWOBER lookup. Reading any SENIOAUSWO property goes through here and can
				''' add a row to SENIOAUSWOBERTable.
				''' </summary>
				Public ReadOnly Property SENIOAUSWOBER_Row As SENIOAUSWOBERTable.SENIOAUSWOBERRow
					Get
						Dim row As SENIOAUSWOBERTable.SENIOAUSWOBERRow
						Dim childTable As SENIOAUSWOBERTable = DirectCast(MyBase.GetSafeChildTableProperties("SENIOAUSWOBER"), SENIOAUSWOBERTable)
						Dim foundRows As ObroFen.Data.Collections.ModelRowCollection = DirectCast(childTable, ObroFen.Data.ModelRowContainer).IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
						If foundRows.Count <> 0 Then
							row = DirectCast(foundRows(0), SENIOAUSWOBERTable.SENIOAUSWOBERRow)
						Else
							row = DirectCast(childTable.NewRow(), SENIOAUSWOBERTable.SENIOAUSWOBERRow)
							row.PKEY = System.Guid.NewGuid().ToString("N")
							row.REFPKEY = PKEY
							DirectCast(childTable, ObroFen.Data.ModelTable).AddRow(row)
						End If
						Return row
					End Get
				End Property

				''' <summary>
				''' SENIOAUSWO is backed by SENIOAUSWOBER's VALUEDB. An equal value leaves both
				''' columns untouched.
				''' </summary>
				Public Property SENIOAUSWO As String
					Get
						Return SENIOAUSWOBER_Row.VALUEDB
					End Get
					Set(value As String)
						With SENIOAUSWOBER_Row
							If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
								.VALUEDB = value
								.VALUE = value
							End If
						End With
					End Set
				End Property

				''' <summary>
				''' SENIOAUSWO_DESC reads VALUE from the SENIOAUSWOBER row.
				''' </summary>
				Public ReadOnly Property SENIOAUSWO_DESC As String
					Get
						Return SENIOAUSWOBER_Row.VALUE
					End Get
				End Property

				''' <summary>
				''' SENIOANMDTBER lookup. The new row's key is a fresh GUID rather than the
				''' RowIdentifier InitRow wrote.
				''' </summary>
				Public ReadOnly Property SENIOANMDTBER_Row As SENIOANMDTBERTable.SENIOANMDTBERRow
					Get
						Dim row As SENIOANMDTBERTable.SENIOANMDTBERRow
						Dim childTable As SENIOANMDTBERTable = DirectCast(MyBase.GetSafeChildTableProperties("SENIOANMDTBER"), SENIOANMDTBERTable)
						Dim foundRows As ObroFen.Data.Collections.ModelRowCollection = DirectCast(childTable, ObroFen.Data.ModelRowContainer).IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
						If foundRows.Count <> 0 Then
							row = DirectCast(foundRows(0), SENIOANMDTBERTable.SENIOANMDTBERRow)
						Else
							row = DirectCast(childTable.NewRow(), SENIOANMDTBERTable.SENIOANMDTBERRow)
							row.PKEY = System.Guid.NewGuid().ToString("N")
							row.REFPKEY = PKEY
							DirectCast(childTable, ObroFen.Data.ModelTable).AddRow(row)
						End If
						Return row
					End Get
				End Property

				''' <summary>
				''' SENIOANMDT is backed by SENIOANMDTBER's VALUEDB and is written together with
				''' VALUE.
				''' </summary>
				Public Property SENIOANMDT As String
					Get
						Return SENIOANMDTBER_Row.VALUEDB
					End Get
					Set(value As String)
						With SENIOANMDTBER_Row
							If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
								.VALUEDB = value
								.VALUE = value
							End If
						End With
					End Set
				End Property

				''' <summary>
				''' SENIOANMDT_DESC reads VALUE from the SENIOANMDTBER row.
				''' </summary>
				Public ReadOnly Property SENIOANMDT_DESC As String
					Get
						Return SENIOANMDTBER_Row.VALUE
					End Get
				End Property

				''' <summary>
				''' SENIOANMAZBER lookup through the REFPKEY index of SENIOANMAZBERTable.
				''' </summary>
				Public ReadOnly Property SENIOANMAZBER_Row As SENIOANMAZBERTable.SENIOANMAZBERRow
					Get
						Dim row As SENIOANMAZBERTable.SENIOANMAZBERRow
						Dim childTable As SENIOANMAZBERTable = DirectCast(MyBase.GetSafeChildTableProperties("SENIOANMAZBER"), SENIOANMAZBERTable)
						Dim foundRows As ObroFen.Data.Collections.ModelRowCollection = DirectCast(childTable, ObroFen.Data.ModelRowContainer).IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
						If foundRows.Count <> 0 Then
							row = DirectCast(foundRows(0), SENIOANMAZBERTable.SENIOANMAZBERRow)
						Else
							row = DirectCast(childTable.NewRow(), SENIOANMAZBERTable.SENIOANMAZBERRow)
							row.PKEY = System.Guid.NewGuid().ToString("N")
							row.REFPKEY = PKEY
							DirectCast(childTable, ObroFen.Data.ModelTable).AddRow(row)
						End If
						Return row
					End Get
				End Property

				''' <summary>
				''' SENIOANMAZ is backed by SENIOANMAZBER's VALUEDB. The setter compares first and
				''' writes both columns only when the value differs.
				''' </summary>
				Public Property SENIOANMAZ As String
					Get
						Return SENIOANMAZBER_Row.VALUEDB
					End Get
					Set(value As String)
						With SENIOANMAZBER_Row
							If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
								.VALUEDB = value
								.VALUE = value
							End If
						End With
					End Set
				End Property

				''' <summary>
				''' SENIOANMAZ_DESC reads VALUE from the SENIOANMAZBER row.
				''' </summary>
				Public ReadOnly Property SENIOANMAZ_DESC As String
					Get
						Return SENIOANMAZBER_Row.VALUE
					End Get
				End Property

				''' <summary>
				''' SENIOPRIDTBER lookup, the last of the eight. It follows the same find-or-create
				''' steps.
				''' </summary>
				Public ReadOnly Property SENIOPRIDTBER_Row As SENIOPRIDTBERTable.SENIOPRIDTBERRow
					Get
						Dim row As SENIOPRIDTBERTable.SENIOPRIDTBERRow
						Dim childTable As SENIOPRIDTBERTable = DirectCast(MyBase.GetSafeChildTableProperties("SENIOPRIDTBER"), SENIOPRIDTBERTable)
						Dim foundRows As ObroFen.Data.Collections.ModelRowCollection = DirectCast(childTable, ObroFen.Data.ModelRowContainer).IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
						If foundRows.Count <> 0 Then
							row = DirectCast(foundRows(0), SENIOPRIDTBERTable.SENIOPRIDTBERRow)
						Else
							row = DirectCast(childTable.NewRow(), SENIOPRIDTBERTable.SENIOPRIDTBERRow)
							row.PKEY = System.Guid.NewGuid().ToString("N")
							row.REFPKEY = PKEY
							DirectCast(childTable, ObroFen.Data.ModelTable).AddRow(row)
						End If
						Return row
					End Get
				End Property

				''' <summary>
				''' SENIOPRIDT is backed by SENIOPRIDTBER's VALUEDB, and a changing write also sets
				''' VALUE.
				''' </summary>
				Public Property SENIOPRIDT As String
					Get
						Return SENIOPRIDTBER_Row.VALUEDB
					End Get
					Set(value As String)
						With SENIOPRIDTBER_Row
							If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
								.VALUEDB = value
								.VALUE = value
							End If
						End With
					End Set
				End Property

				''' <summary>
				''' SENIOPRIDT_DESC reads VALUE from the SENIOPRIDTBER row.
				''' </summary>
				Public ReadOnly Property SENIOPRIDT_DESC As String
					Get
						Return SENIOPRIDTBER_Row.VALUE
					End Get
				End Property

			End Class

		End Class

#End Region

#Region "SENIOAZBERTable"

		''' <summary>
		''' Child table SENIOAZBER. Its REFPKEY points at a parent PKEY, and its VALUE and VALUEDB
		''' columns back SENIOAZ_DESC and SENIOAZ on the parent row. All eight child table classes
		''' share this exact column layout.
		''' </summary>
		Public Class SENIOAZBERTable
			Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>
			''' PKEY is flagged as the primary key. REFPKEY holds the parent's PKEY and is the
			''' target of relation BV_SENIOAZBER_SENIOAZBER and of the parent's index lookup.
			''' </summary>
			Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
			Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
			''' <summary>
			''' The five String value columns are the ones the view maps into SENIOAZBER_* view
			''' columns. All five default to Nothing.
			''' </summary>
			Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
			Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
			Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
			Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

			''' <summary>
			''' Parameterless constructor used by Clone. The table it creates has no parent table.
			''' </summary>
			Protected Sub New()
				MyBase.New("SENIOAZBER")
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Constructor used by the parent's CreateChildTables. The name "SENIOAZBER" must match
			''' the parent's relation target, the view's dictionary key and
			''' GetSafeChildTableProperties.
			''' </summary>
			Public Sub New(parentTable As BV_SENIOAZBERTable)
				MyBase.New("SENIOAZBER", parentTable)
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Creates an empty table with no parent, then copies only Expressions and
			''' ExtendedProperties.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Dim newTable As ObroFen.Data.ModelTable = New SENIOAZBERTable()
				MyBase.Expressions.CopyTo(newTable.Expressions)
				MyBase.ExtendedProperties.CopyTo(DirectCast(newTable, ObroFen.Data.ModelRowContainer).ExtendedProperties)
				Return newTable
			End Function

			''' <summary>
			''' Adds the eight columns in a fixed order: keys, IDX, then the five value columns.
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
			End Sub

			''' <summary>
			''' Writes the RowIdentifier into the primary key. The parent's SENIOAZBER_Row replaces
			''' it with a GUID for rows it creates.
			''' </summary>
			Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			''' <summary>
			''' Returns an initialized row that is not yet added to the table.
			''' </summary>
			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				Return InitRow(New SENIOAZBERRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType As System.Type
				Get
					Return GetType(SENIOAZBERRow)
				End Get
			End Property

			''' <summary>
			''' Child kind, in contrast to the parent table's Parent.
			''' </summary>
			Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.Child
				End Get
			End Property

			''' <summary>
			''' Typed row for SENIOAZBER. Each property casts _container to SENIOAZBERTable, so the
			''' row must live in such a table.
			''' </summary>
			Public Class SENIOAZBERRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(table As SENIOAZBERTable)
					MyBase.New(table)
				End Sub

				Public Property PKEY As String
					Get
						Return MyBase.Get(DirectCast(_container, SENIOAZBERTable).PKEYColumn)
					End Get
					Set(value As String)
						MyBase.Set(DirectCast(_container, SENIOAZBERTable).PKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEY As String
					Get
						Return MyBase.Get(DirectCast(_container, SENIOAZBERTable).REFPKEYColumn)
					End Get
					Set(value As String)
						MyBase.Set(DirectCast(_container, SENIOAZBERTable).REFPKEYColumn, value)
					End Set
				End Property

				Public Property IDX As Integer
					Get
						Return MyBase.Get(DirectCast(_container, SENIOAZBERTable).IDXColumn)
					End Get
					Set(value As Integer)
						MyBase.Set(DirectCast(_container, SENIOAZBERTable).IDXColumn, value)
					End Set
				End Property

				''' <summary>
				''' VALUE backs the parent's SENIOAZ_DESC and the view column SENIOAZBER_VALUE.
				''' </summary>
				Public Property VALUE As String
					Get
						Return MyBase.Get(DirectCast(_container, SENIOAZBERTable).VALUEColumn)
					End Get
					Set(value As String)
						MyBase.Set(DirectCast(_container, SENIOAZBERTable).VALUEColumn, value)
					End Set
				End Property

				Public Property VALUEFIC As String
					Get
						Return MyBase.Get(DirectCast(_container, SENIOAZBERTable).VALUEFICColumn)
					End Get
					Set(value As String)
						MyBase.Set(DirectCast(_container, SENIOAZBERTable).VALUEFICColumn, value)
					End Set
				End Property

				Public Property VALUEQMODE As String
					Get
						Return MyBase.Get(DirectCast(_container, SENIOAZBERTable).VALUEQMODEColumn)
					End Get
					Set(value As String)
						MyBase.Set(DirectCast(_container, SENIOAZBERTable).VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM As String
					Get
						Return MyBase.Get(DirectCast(_container, SENIOAZBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(value As String)
						MyBase.Set(DirectCast(_container, SENIOAZBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				''' <summary>
				''' VALUEDB backs the parent's SENIOAZ and the view column SENIOAZBER_VALUEDB. The
				''' parent's setter compares against this value before writing.
				''' </summary>
				Public Property VALUEDB As String
					Get
						Return MyBase.Get(DirectCast(_container, SENIOAZBERTable).VALUEDBColumn)
					End Get
					Set(value As String)
						MyBase.Set(DirectCast(_container, SENIOAZBERTable).VALUEDBColumn, value)
					End Set
				End Property

			End Class

		End Class

#End Region

#Region "SENIODTBERTable"

		''' <summary>
		''' Child table SENIODTBER, with the same layout as SENIOAZBERTable. It backs SENIODT and
		''' SENIODT_DESC on the parent row.
		''' </summary>
		Public Class SENIODTBERTable
			Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>
			''' The key columns link this table to the parent through relation
			''' BV_SENIOAZBER_SENIODTBER, from the parent's PKEY to this REFPKEY.
			''' </summary>
			Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
			Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
			Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
			Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
			Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
			Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

			Protected Sub New()
				MyBase.New("SENIODTBER")
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Constructed by the parent under the name "SENIODTBER", the key the view also uses in
			''' CreateColumns.
			''' </summary>
			Public Sub New(parentTable As BV_SENIOAZBERTable)
				MyBase.New("SENIODTBER", parentTable)
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Clone uses the parameterless constructor, so the copy has no parent table.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Dim newTable As ObroFen.Data.ModelTable = New SENIODTBERTable()
				MyBase.Expressions.CopyTo(newTable.Expressions)
				MyBase.ExtendedProperties.CopyTo(DirectCast(newTable, ObroFen.Data.ModelRowContainer).ExtendedProperties)
				Return newTable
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
			''' Sets PKEY to the RowIdentifier. The parent's SENIODTBER_Row overwrites it with a
			''' GUID for rows it adds.
			''' </summary>
			Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				Return InitRow(New SENIODTBERRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType As System.Type
				Get
					Return GetType(SENIODTBERRow)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.Child
				End Get
			End Property

			''' <summary>
			''' Typed SENIODTBER row. Its casts require a SENIODTBERTable container.
			''' </summary>
			Public Class SENIODTBERRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(table As SENIODTBERTable)
					MyBase.New(table)
				End Sub

				Public Property PKEY As String
					Get
						Return MyBase.Get(DirectCast(_container, SENIODTBERTable).PKEYColumn)
					End Get
					Set(value As String)
						MyBase.Set(DirectCast(_container, SENIODTBERTable).PKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEY As String
					Get
						Return MyBase.Get(DirectCast(_container, SENIODTBERTable).REFPKEYColumn)
					End Get
					Set(value As String)
						MyBase.Set(DirectCast(_container, SENIODTBERTable).REFPKEYColumn, value)
					End Set
				End Property

				Public Property IDX As Integer
					Get
						Return MyBase.Get(DirectCast(_container, SENIODTBERTable).IDXColumn)
					End Get
					Set(value As Integer)
						MyBase.Set(DirectCast(_container, SENIODTBERTable).IDXColumn, value)
					End Set
				End Property

				Public Property VALUE As String
					Get
						Return MyBase.Get(DirectCast(_container, SENIODTBERTable).VALUEColumn)
					End Get
					Set(value As String)
						MyBase.Set(DirectCast(_container, SENIODTBERTable).VALUEColumn, value)
					End Set
				End Property

				Public Property VALUEFIC As String
					Get
						Return MyBase.Get(DirectCast(_container, SENIODTBERTable).VALUEFICColumn)
					End Get
					Set(value As String)
						MyBase.Set(DirectCast(_container, SENIODTBERTable).VALUEFICColumn, value)
					End Set
				End Property

				Public Property VALUEQMODE As String
					Get
						Return MyBase.Get(DirectCast(_container, SENIODTBERTable).VALUEQMODEColumn)
					End Get
					Set(value As String)
						MyBase.Set(DirectCast(_container, SENIODTBERTable).VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM As String
					Get
						Return MyBase.Get(DirectCast(_container, SENIODTBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(value As String)
						MyBase.Set(DirectCast(_container, SENIODTBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				''' <summary>
				''' VALUEDB here is what SENIODT returns and what its setter compares against.
				''' </summary>
				Public Property VALUEDB As String
					Get
						Return MyBase.Get(DirectCast(_container, SENIODTBERTable).VALUEDBColumn)
					End Get
					Set(value As String)
						MyBase.Set(DirectCast(_container, SENIODTBERTable).VALUEDBColumn, value)
					End Set
				End Property

			End Class

		End Class

#End Region

#Region "SENIOLDBERTable"

		''' <summary>
		''' Child table SENIOLDBER, with the same layout. It backs SENIOLD and SENIOLD_DESC.
		''' </summary>
		Public Class SENIOLDBERTable
			Inherits ObroFen.Data.Specialized.ModelTable

			Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
			Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
			Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
			Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
			Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
			Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

			Protected Sub New()
				MyBase.New("SENIOLDBER")
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Constructed by the parent as "SENIOLDBER". Relation BV_SENIOAZBER_SENIOLDBER targets
			''' its REFPKEY.
			''' </summary>
			Public Sub New(parentTable As BV_SENIOAZBERTable)
				MyBase.New("SENIOLDBER", parentTable)
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' The copy gets Expressions and ExtendedProperties but no rows from this code.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Dim newTable As ObroFen.Data.ModelTable = New SENIOLDBERTable()
				MyBase.Expressions.CopyTo(newTable.Expressions)
				MyBase.ExtendedProperties.CopyTo(DirectCast(newTable, ObroFen.Data.ModelRowContainer).ExtendedProperties)
				Return newTable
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
			''' Key initialization, as in the other child tables.
			''' </summary>
			Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				Return InitRow(New SENIOLDBERRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType As System.Type
				Get
					Return GetType(SENIOLDBERRow)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.Child
				End Get
			End Property

			''' <summary>
			''' Typed SENIOLDBER row. Its casts require a SENIOLDBERTable container.
			''' </summary>
			Public Class SENIOLDBERRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(table As SENIOLDBERTable)
					MyBase.New(table)
				End Sub

				Public Property PKEY As String
					Get
						Return MyBase.Get(DirectCast(_container, SENIOLDBERTable).PKEYColumn)
					End Get
					Set(value As String)
						MyBase.Set(DirectCast(_container, SENIOLDBERTable).PKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEY As String
					Get
						Return MyBase.Get(DirectCast(_container, SENIOLDBERTable).REFPKEYColumn)
					End Get
					Set(value As String)
						MyBase.Set(DirectCast(_container, SENIOLDBERTable).REFPKEYColumn, value)
					End Set
				End Property

				Public Property IDX As Integer
					Get
						Return MyBase.Get(DirectCast(_container, SENIOLDBERTable).IDXColumn)
					End Get
					Set(value As Integer)
						MyBase.Set(DirectCast(_container, SENIOLDBERTable).IDXColumn, value)
					End Set
				End Property

				Public Property VALUE As String
					Get
						Return MyBase.Get(DirectCast(_container, SENIOLDBERTable).VALUEColumn)
					End Get
					Set(value As String)
						MyBase.Set(DirectCast(_container, SENIOLDBERTable).VALUEColumn, value)
					End Set
				End Property

				Public Property VALUEFIC As String
					Get
						Return MyBase.Get(DirectCast(_container, SENIOLDBERTable).VALUEFICColumn)
					End Get
					Set(value As String)
						MyBase.Set(DirectCast(_container, SENIOLDBERTable).VALUEFICColumn, value)
					End Set
				End Property

				Public Property VALUEQMODE As String
					Get
						Return MyBase.Get(DirectCast(_container, SENIOLDBERTable).VALUEQMODEColumn)
					End Get
					Set(value As String)
						MyBase.Set(DirectCast(_container, SENIOLDBERTable).VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM As String
					Get
						Return MyBase.Get(DirectCast(_container, SENIOLDBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(value As String)
						MyBase.Set(DirectCast(_container, SENIOLDBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				''' <summary>
				''' VALUEDB backs SENIOLD on the parent row.
				''' </summary>
				Public Property VALUEDB As String
					Get
						Return MyBase.Get(DirectCast(_container, SENIOLDBERTable).VALUEDBColumn)
					End Get
					Set(value As String)
						MyBase.Set(DirectCast(_container, SENIOLDBERTable).VALUEDBColumn, value)
					End Set
				End Property

			End Class

		End Class

#End Region

#Region "SENIOTEILBERTable"

		''' <summary>
		''' Child table SENIOTEILBER. It backs SENIOTEIL and SENIOTEIL_DESC.
		''' </summary>
		Public Class SENIOTEILBERTable
			Inherits ObroFen.Data.Specialized.ModelTable

			Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
			Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
			Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
			Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
			Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
			Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

			Protected Sub New()
				MyBase.New("SENIOTEILBER")
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Constructed by the parent as "SENIOTEILBER".
			''' </summary>
			Public Sub New(parentTable As BV_SENIOAZBERTable)
				MyBase.New("SENIOTEILBER", parentTable)
				AddColumns()
				InitClass()
			End Sub

			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Dim newTable As ObroFen.Data.ModelTable = New SENIOTEILBERTable()
				MyBase.Expressions.CopyTo(newTable.Expressions)
				MyBase.ExtendedProperties.CopyTo(DirectCast(newTable, ObroFen.Data.ModelRowContainer).ExtendedProperties)
				Return newTable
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
			''' Primary key set from the RowIdentifier on creation.
			''' </summary>
			Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				Return InitRow(New SENIOTEILBERRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType As System.Type
				Get
					Return GetType(SENIOTEILBERRow)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.Child
				End Get
			End Property

			''' <summary>
			''' Typed SENIOTEILBER row. Its casts require a SENIOTEILBERTable container.
			''' </summary>
			Public Class SENIOTEILBERRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(table As SENIOTEILBERTable)
					MyBase.New(table)
				End Sub

				Public Property PKEY As String
					Get
						Return MyBase.Get(DirectCast(_container, SENIOTEILBERTable).PKEYColumn)
					End Get
					Set(value As String)
						MyBase.Set(DirectCast(_container, SENIOTEILBERTable).PKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEY As String
					Get
						Return MyBase.Get(DirectCast(_container, SENIOTEILBERTable).REFPKEYColumn)
					End Get
					Set(value As String)
						MyBase.Set(DirectCast(_container, SENIOTEILBERTable).REFPKEYColumn, value)
					End Set
				End Property

				Public Property IDX As Integer
					Get
						Return MyBase.Get(DirectCast(_container, SENIOTEILBERTable).IDXColumn)
					End Get
					Set(value As Integer)
						MyBase.Set(DirectCast(_container, SENIOTEILBERTable).IDXColumn, value)
					End Set
				End Property

				Public Property VALUE As String
					Get
						Return MyBase.Get(DirectCast(_container, SENIOTEILBERTable).VALUEColumn)
					End Get
					Set(value As String)
						MyBase.Set(DirectCast(_container, SENIOTEILBERTable).VALUEColumn, value)
					End Set
				End Property

				Public Property VALUEFIC As String
					Get
						Return MyBase.Get(DirectCast(_container, SENIOTEILBERTable).VALUEFICColumn)
					End Get
					Set(value As String)
						MyBase.Set(DirectCast(_container, SENIOTEILBERTable).VALUEFICColumn, value)
					End Set
				End Property

				Public Property VALUEQMODE As String
					Get
						Return MyBase.Get(DirectCast(_container, SENIOTEILBERTable).VALUEQMODEColumn)
					End Get
					Set(value As String)
						MyBase.Set(DirectCast(_container, SENIOTEILBERTable).VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM As String
					Get
						Return MyBase.Get(DirectCast(_container, SENIOTEILBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(value As String)
						MyBase.Set(DirectCast(_container, SENIOTEILBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				''' <summary>
				''' VALUEDB backs SENIOTEIL on the parent row.
				''' </summary>
				Public Property VALUEDB As String
					Get
						Return MyBase.Get(DirectCast(_container, SENIOTEILBERTable).VALUEDBColumn)
					End Get
					Set(value As String)
						MyBase.Set(DirectCast(_container, SENIOTEILBERTable).VALUEDBColumn, value)
					End Set
				End Property

			End Class

		End Class

#End Region

#Region "SENIOAUSWOBERTable"

		''' <summary>
		''' Child table SENIOAUSWOBER. It backs SENIOAUSWO and SENIOAUSWO_DESC.
		''' </summary>
		Public Class SENIOAUSWOBERTable
			Inherits ObroFen.Data.Specialized.ModelTable

			Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
			Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
			Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
			Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
			Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
			Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

			Protected Sub New()
				MyBase.New("SENIOAUSWOBER")
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Constructed by the parent as "SENIOAUSWOBER". Relation BV_SENIOAZBER_SENIOAUSWOBER
			''' targets its REFPKEY.
			''' </summary>
			Public Sub New(parentTable As BV_SENIOAZBERTable)
				MyBase.New("SENIOAUSWOBER", parentTable)
				AddColumns()
				InitClass()
			End Sub

			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Dim newTable As ObroFen.Data.ModelTable = New SENIOAUSWOBERTable()
				MyBase.Expressions.CopyTo(newTable.Expressions)
				MyBase.ExtendedProperties.CopyTo(DirectCast(newTable, ObroFen.Data.ModelRowContainer).ExtendedProperties)
				Return newTable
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
			''' Primary key set from the RowIdentifier. Parent-created rows get a GUID instead.
			''' </summary>
			Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				Return InitRow(New SENIOAUSWOBERRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType As System.Type
				Get
					Return GetType(SENIOAUSWOBERRow)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.Child
				End Get
			End Property

			''' <summary>
			''' Typed SENIOAUSWOBER row. Its casts require a SENIOAUSWOBERTable container.
			''' </summary>
			Public Class SENIOAUSWOBERRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(table As SENIOAUSWOBERTable)
					MyBase.New(table)
				End Sub

				Public Property PKEY As String
					Get
						Return MyBase.Get(DirectCast(_container, SENIOAUSWOBERTable).PKEYColumn)
					End Get
					Set(value As String)
						MyBase.Set(DirectCast(_container, SENIOAUSWOBERTable).PKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEY As String
					Get
						Return MyBase.Get(DirectCast(_container, SENIOAUSWOBERTable).REFPKEYColumn)
					End Get
					Set(value As String)
						MyBase.Set(DirectCast(_container, SENIOAUSWOBERTable).REFPKEYColumn, value)
					End Set
				End Property

				Public Property IDX As Integer
					Get
						Return MyBase.Get(DirectCast(_container, SENIOAUSWOBERTable).IDXColumn)
					End Get
					Set(value As Integer)
						MyBase.Set(DirectCast(_container, SENIOAUSWOBERTable).IDXColumn, value)
					End Set
				End Property

				Public Property VALUE As String
					Get
						Return MyBase.Get(DirectCast(_container, SENIOAUSWOBERTable).VALUEColumn)
					End Get
					Set(value As String)
						MyBase.Set(DirectCast(_container, SENIOAUSWOBERTable).VALUEColumn, value)
					End Set
				End Property

				Public Property VALUEFIC As String
					Get
						Return MyBase.Get(DirectCast(_container, SENIOAUSWOBERTable).VALUEFICColumn)
					End Get
					Set(value As String)
						MyBase.Set(DirectCast(_container, SENIOAUSWOBERTable).VALUEFICColumn, value)
					End Set
				End Property

				Public Property VALUEQMODE As String
					Get
						Return MyBase.Get(DirectCast(_container, SENIOAUSWOBERTable).VALUEQMODEColumn)
					End Get
					Set(value As String)
						MyBase.Set(DirectCast(_container, SENIOAUSWOBERTable).VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM As String
					Get
						Return MyBase.Get(DirectCast(_container, SENIOAUSWOBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(value As String)
						MyBase.Set(DirectCast(_container, SENIOAUSWOBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				''' <summary>
				''' VALUEDB backs SENIOAUSWO on the parent row.
				''' </summary>
				Public Property VALUEDB As String
					Get
						Return MyBase.Get(DirectCast(_container, SENIOAUSWOBERTable).VALUEDBColumn)
					End Get
					Set(value As String)
						MyBase.Set(DirectCast(_container, SENIOAUSWOBERTable).VALUEDBColumn, value)
					End Set
				End Property

			End Class

		End Class

#End Region

#Region "SENIOANMDTBERTable"

		''' <summary>
		''' Child table SENIOANMDTBER. It backs SENIOANMDT and SENIOANMDT_DESC.
		''' </summary>
		Public Class SENIOANMDTBERTable
			Inherits ObroFen.Data.Specialized.ModelTable

			Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
			Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
			Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
			Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
			Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
			Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

			Protected Sub New()
				MyBase.New("SENIOANMDTBER")
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Constructed by the parent as "SENIOANMDTBER".
			''' </summary>
			Public Sub New(parentTable As BV_SENIOAZBERTable)
				MyBase.New("SENIOANMDTBER", parentTable)
				AddColumns()
				InitClass()
			End Sub

			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Dim newTable As ObroFen.Data.ModelTable = New SENIOANMDTBERTable()
				MyBase.Expressions.CopyTo(newTable.Expressions)
				MyBase.ExtendedProperties.CopyTo(DirectCast(newTable, ObroFen.Data.ModelRowContainer).ExtendedProperties)
				Return newTable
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
			''' Primary key set from the RowIdentifier on creation.
			''' </summary>
			Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				Return InitRow(New SENIOANMDTBERRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType As System.Type
				Get
					Return GetType(SENIOANMDTBERRow)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.Child
				End Get
			End Property

			''' <summary>
			''' Typed SENIOANMDTBER row. Its casts require a SENIOANMDTBERTable container.
			''' </summary>
			Public Class SENIOANMDTBERRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(table As SENIOANMDTBERTable)
					MyBase.New(table)
				End Sub

				Public Property PKEY As String
					Get
						Return MyBase.Get(DirectCast(_container, SENIOANMDTBERTable).PKEYColumn)
					End Get
					Set(value As String)
						MyBase.Set(DirectCast(_container, SENIOANMDTBERTable).PKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEY As String
					Get
						Return MyBase.Get(DirectCast(_container, SENIOANMDTBERTable).REFPKEYColumn)
					End Get
					Set(value As String)
						MyBase.Set(DirectCast(_container, SENIOANMDTBERTable).REFPKEYColumn, value)
					End Set
				End Property

				Public Property IDX As Integer
					Get
						Return MyBase.Get(DirectCast(_container, SENIOANMDTBERTable).IDXColumn)
					End Get
					Set(value As Integer)
						MyBase.Set(DirectCast(_container, SENIOANMDTBERTable).IDXColumn, value)
					End Set
				End Property

				Public Property VALUE As String
					Get
						Return MyBase.Get(DirectCast(_container, SENIOANMDTBERTable).VALUEColumn)
					End Get
					Set(value As String)
						MyBase.Set(DirectCast(_container, SENIOANMDTBERTable).VALUEColumn, value)
					End Set
				End Property

				Public Property VALUEFIC As String
					Get
						Return MyBase.Get(DirectCast(_container, SENIOANMDTBERTable).VALUEFICColumn)
					End Get
					Set(value As String)
						MyBase.Set(DirectCast(_container, SENIOANMDTBERTable).VALUEFICColumn, value)
					End Set
				End Property

				Public Property VALUEQMODE As String
					Get
						Return MyBase.Get(DirectCast(_container, SENIOANMDTBERTable).VALUEQMODEColumn)
					End Get
					Set(value As String)
						MyBase.Set(DirectCast(_container, SENIOANMDTBERTable).VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM As String
					Get
						Return MyBase.Get(DirectCast(_container, SENIOANMDTBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(value As String)
						MyBase.Set(DirectCast(_container, SENIOANMDTBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				''' <summary>
				''' VALUEDB backs SENIOANMDT on the parent row.
				''' </summary>
				Public Property VALUEDB As String
					Get
						Return MyBase.Get(DirectCast(_container, SENIOANMDTBERTable).VALUEDBColumn)
					End Get
					Set(value As String)
						MyBase.Set(DirectCast(_container, SENIOANMDTBERTable).VALUEDBColumn, value)
					End Set
				End Property

			End Class

		End Class

#End Region

#Region "SENIOANMAZBERTable"

		''' <summary>
		''' Child table SENIOANMAZBER. It backs SENIOANMAZ and SENIOANMAZ_DESC.
		''' </summary>
		Public Class SENIOANMAZBERTable
			Inherits ObroFen.Data.Specialized.ModelTable

			Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
			Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
			Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
			Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
			Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
			Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

			Protected Sub New()
				MyBase.New("SENIOANMAZBER")
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Constructed by the parent as "SENIOANMAZBER". Relation BV_SENIOAZBER_SENIOANMAZBER
			''' targets its REFPKEY.
			''' </summary>
			Public Sub New(parentTable As BV_SENIOAZBERTable)
				MyBase.New("SENIOANMAZBER", parentTable)
				AddColumns()
				InitClass()
			End Sub

			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Dim newTable As ObroFen.Data.ModelTable = New SENIOANMAZBERTable()
				MyBase.Expressions.CopyTo(newTable.Expressions)
				MyBase.ExtendedProperties.CopyTo(DirectCast(newTable, ObroFen.Data.ModelRowContainer).ExtendedProperties)
				Return newTable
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
			''' Primary key set from the RowIdentifier on creation.
			''' </summary>
			Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				Return InitRow(New SENIOANMAZBERRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType As System.Type
				Get
					Return GetType(SENIOANMAZBERRow)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.Child
				End Get
			End Property

			''' <summary>
			''' Typed SENIOANMAZBER row. Its casts require a SENIOANMAZBERTable container.
			''' </summary>
			Public Class SENIOANMAZBERRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(table As SENIOANMAZBERTable)
					MyBase.New(table)
				End Sub

				Public Property PKEY As String
					Get
						Return MyBase.Get(DirectCast(_container, SENIOANMAZBERTable).PKEYColumn)
					End Get
					Set(value As String)
						MyBase.Set(DirectCast(_container, SENIOANMAZBERTable).PKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEY As String
					Get
						Return MyBase.Get(DirectCast(_container, SENIOANMAZBERTable).REFPKEYColumn)
					End Get
					Set(value As String)
						MyBase.Set(DirectCast(_container, SENIOANMAZBERTable).REFPKEYColumn, value)
					End Set
				End Property

				Public Property IDX As Integer
					Get
						Return MyBase.Get(DirectCast(_container, SENIOANMAZBERTable).IDXColumn)
					End Get
					Set(value As Integer)
						MyBase.Set(DirectCast(_container, SENIOANMAZBERTable).IDXColumn, value)
					End Set
				End Property

				Public Property VALUE As String
					Get
						Return MyBase.Get(DirectCast(_container, SENIOANMAZBERTable).VALUEColumn)
					End Get
					Set(value As String)
						MyBase.Set(DirectCast(_container, SENIOANMAZBERTable).VALUEColumn, value)
					End Set
				End Property

				Public Property VALUEFIC As String
					Get
						Return MyBase.Get(DirectCast(_container, SENIOANMAZBERTable).VALUEFICColumn)
					End Get
					Set(value As String)
						MyBase.Set(DirectCast(_container, SENIOANMAZBERTable).VALUEFICColumn, value)
					End Set
				End Property

				Public Property VALUEQMODE As String
					Get
						Return MyBase.Get(DirectCast(_container, SENIOANMAZBERTable).VALUEQMODEColumn)
					End Get
					Set(value As String)
						MyBase.Set(DirectCast(_container, SENIOANMAZBERTable).VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM As String
					Get
						Return MyBase.Get(DirectCast(_container, SENIOANMAZBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(value As String)
						MyBase.Set(DirectCast(_container, SENIOANMAZBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				''' <summary>
				''' VALUEDB backs SENIOANMAZ on the parent row.
				''' </summary>
				Public Property VALUEDB As String
					Get
						Return MyBase.Get(DirectCast(_container, SENIOANMAZBERTable).VALUEDBColumn)
					End Get
					Set(value As String)
						MyBase.Set(DirectCast(_container, SENIOANMAZBERTable).VALUEDBColumn, value)
					End Set
				End Property

			End Class

		End Class

#End Region

#Region "SENIOPRIDTBERTable"

		''' <summary>
		''' Child table SENIOPRIDTBER, the last of the eight. It backs SENIOPRIDT and
		''' SENIOPRIDT_DESC.
		''' </summary>
		Public Class SENIOPRIDTBERTable
			Inherits ObroFen.Data.Specialized.ModelTable

			Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
			Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
			Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
			Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
			Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
			Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

			Protected Sub New()
				MyBase.New("SENIOPRIDTBER")
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Constructed by the parent as "SENIOPRIDTBER", the last child created in
			''' CreateChildTables.
			''' </summary>
			Public Sub New(parentTable As BV_SENIOAZBERTable)
				MyBase.New("SENIOPRIDTBER", parentTable)
				AddColumns()
				InitClass()
			End Sub

			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Dim newTable As ObroFen.Data.ModelTable = New SENIOPRIDTBERTable()
				MyBase.Expressions.CopyTo(newTable.Expressions)
				MyBase.ExtendedProperties.CopyTo(DirectCast(newTable, ObroFen.Data.ModelRowContainer).ExtendedProperties)
				Return newTable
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
			''' Primary key set from the RowIdentifier on creation.
			''' </summary>
			Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				Return InitRow(New SENIOPRIDTBERRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType As System.Type
				Get
					Return GetType(SENIOPRIDTBERRow)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.Child
				End Get
			End Property

			''' <summary>
			''' Typed SENIOPRIDTBER row. Its casts require a SENIOPRIDTBERTable container.
			''' </summary>
			Public Class SENIOPRIDTBERRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(table As SENIOPRIDTBERTable)
					MyBase.New(table)
				End Sub

				Public Property PKEY As String
					Get
						Return MyBase.Get(DirectCast(_container, SENIOPRIDTBERTable).PKEYColumn)
					End Get
					Set(value As String)
						MyBase.Set(DirectCast(_container, SENIOPRIDTBERTable).PKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEY As String
					Get
						Return MyBase.Get(DirectCast(_container, SENIOPRIDTBERTable).REFPKEYColumn)
					End Get
					Set(value As String)
						MyBase.Set(DirectCast(_container, SENIOPRIDTBERTable).REFPKEYColumn, value)
					End Set
				End Property

				Public Property IDX As Integer
					Get
						Return MyBase.Get(DirectCast(_container, SENIOPRIDTBERTable).IDXColumn)
					End Get
					Set(value As Integer)
						MyBase.Set(DirectCast(_container, SENIOPRIDTBERTable).IDXColumn, value)
					End Set
				End Property

				Public Property VALUE As String
					Get
						Return MyBase.Get(DirectCast(_container, SENIOPRIDTBERTable).VALUEColumn)
					End Get
					Set(value As String)
						MyBase.Set(DirectCast(_container, SENIOPRIDTBERTable).VALUEColumn, value)
					End Set
				End Property

				Public Property VALUEFIC As String
					Get
						Return MyBase.Get(DirectCast(_container, SENIOPRIDTBERTable).VALUEFICColumn)
					End Get
					Set(value As String)
						MyBase.Set(DirectCast(_container, SENIOPRIDTBERTable).VALUEFICColumn, value)
					End Set
				End Property

				Public Property VALUEQMODE As String
					Get
						Return MyBase.Get(DirectCast(_container, SENIOPRIDTBERTable).VALUEQMODEColumn)
					End Get
					Set(value As String)
						MyBase.Set(DirectCast(_container, SENIOPRIDTBERTable).VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM As String
					Get
						Return MyBase.Get(DirectCast(_container, SENIOPRIDTBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(value As String)
						MyBase.Set(DirectCast(_container, SENIOPRIDTBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				''' <summary>
				''' VALUEDB backs SENIOPRIDT on the parent row and the view column
				''' SENIOPRIDTBER_VALUEDB.
				''' </summary>
				Public Property VALUEDB As String
					Get
						Return MyBase.Get(DirectCast(_container, SENIOPRIDTBERTable).VALUEDBColumn)
					End Get
					Set(value As String)
						MyBase.Set(DirectCast(_container, SENIOPRIDTBERTable).VALUEDBColumn, value)
					End Set
				End Property

			End Class

		End Class

#End Region

#Region "BV_SENIOAZBERRowView"

		Partial Public Class BV_SENIOAZBERRowView
			Inherits ObroFen.Data.ModelRowView

			''' <summary>
			''' Each row view property reads or writes one view column by casting _container to
			''' BV_SENIOAZBERView and using its accessor. The row view must therefore belong to that
			''' view type, and CreateColumns must already have filled the field. The display name
			''' differs from the property name here: VALUE is shown as &lt;table&gt;_DESC.
			''' </summary>
			<System.ComponentModel.DisplayNameAttribute("SENIOAZBER_DESC")>
			Public Property SENIOAZBER_VALUE() As String
				Get
					Return MyBase.Get(DirectCast(_container, BV_SENIOAZBERView).SENIOAZBER_VALUEColumn)
				End Get
				Set(value As String)
					MyBase.Set(DirectCast(_container, BV_SENIOAZBERView).SENIOAZBER_VALUEColumn, value)
				End Set
			End Property

			''' <summary>
			''' VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM keep their own names as display names.
			''' </summary>
			<System.ComponentModel.DisplayNameAttribute("SENIOAZBER_VALUEFIC")>
			Public Property SENIOAZBER_VALUEFIC() As String
				Get
					Return MyBase.Get(DirectCast(_container, BV_SENIOAZBERView).SENIOAZBER_VALUEFICColumn)
				End Get
				Set(value As String)
					MyBase.Set(DirectCast(_container, BV_SENIOAZBERView).SENIOAZBER_VALUEFICColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayNameAttribute("SENIOAZBER_VALUEQMODE")>
			Public Property SENIOAZBER_VALUEQMODE() As String
				Get
					Return MyBase.Get(DirectCast(_container, BV_SENIOAZBERView).SENIOAZBER_VALUEQMODEColumn)
				End Get
				Set(value As String)
					MyBase.Set(DirectCast(_container, BV_SENIOAZBERView).SENIOAZBER_VALUEQMODEColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayNameAttribute("SENIOAZBER_VALUEINFOCONDPARAM")>
			Public Property SENIOAZBER_VALUEINFOCONDPARAM() As String
				Get
					Return MyBase.Get(DirectCast(_container, BV_SENIOAZBERView).SENIOAZBER_VALUEINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					MyBase.Set(DirectCast(_container, BV_SENIOAZBERView).SENIOAZBER_VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			''' <summary>
			''' VALUEDB is shown under the bare table name, so "SENIOAZBER" labels the stored value
			''' and "SENIOAZBER_DESC" labels VALUE.
			''' </summary>
			<System.ComponentModel.DisplayNameAttribute("SENIOAZBER")>
			Public Property SENIOAZBER_VALUEDB() As String
				Get
					Return MyBase.Get(DirectCast(_container, BV_SENIOAZBERView).SENIOAZBER_VALUEDBColumn)
				End Get
				Set(value As String)
					MyBase.Set(DirectCast(_container, BV_SENIOAZBERView).SENIOAZBER_VALUEDBColumn, value)
				End Set
			End Property

			''' <summary>
			''' SENIODTBER properties follow the same naming: VALUE is shown as SENIODTBER_DESC and
			''' VALUEDB as SENIODTBER.
			''' </summary>
			<System.ComponentModel.DisplayNameAttribute("SENIODTBER_DESC")>
			Public Property SENIODTBER_VALUE() As String
				Get
					Return MyBase.Get(DirectCast(_container, BV_SENIOAZBERView).SENIODTBER_VALUEColumn)
				End Get
				Set(value As String)
					MyBase.Set(DirectCast(_container, BV_SENIOAZBERView).SENIODTBER_VALUEColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayNameAttribute("SENIODTBER_VALUEFIC")>
			Public Property SENIODTBER_VALUEFIC() As String
				Get
					Return MyBase.Get(DirectCast(_container, BV_SENIOAZBERView).SENIODTBER_VALUEFICColumn)
				End Get
				Set(value As String)
					MyBase.Set(DirectCast(_container, BV_SENIOAZBERView).SENIODTBER_VALUEFICColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayNameAttribute("SENIODTBER_VALUEQMODE")>
			Public Property SENIODTBER_VALUEQMODE() As String
				Get
					Return MyBase.Get(DirectCast(_container, BV_SENIOAZBERView).SENIODTBER_VALUEQMODEColumn)
				End Get
				Set(value As String)
					MyBase.Set(DirectCast(_container, BV_SENIOAZBERView).SENIODTBER_VALUEQMODEColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayNameAttribute("SENIODTBER_VALUEINFOCONDPARAM")>
			Public Property SENIODTBER_VALUEINFOCONDPARAM() As String
				Get
					Return MyBase.Get(DirectCast(_container, BV_SENIOAZBERView).SENIODTBER_VALUEINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					MyBase.Set(DirectCast(_container, BV_SENIOAZBERView).SENIODTBER_VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayNameAttribute("SENIODTBER")>
			Public Property SENIODTBER_VALUEDB() As String
				Get
					Return MyBase.Get(DirectCast(_container, BV_SENIOAZBERView).SENIODTBER_VALUEDBColumn)
				End Get
				Set(value As String)
					MyBase.Set(DirectCast(_container, BV_SENIOAZBERView).SENIODTBER_VALUEDBColumn, value)
				End Set
			End Property

			''' <summary>
			''' SENIOLDBER properties, using the same display-name scheme.
			''' </summary>
			<System.ComponentModel.DisplayNameAttribute("SENIOLDBER_DESC")>
			Public Property SENIOLDBER_VALUE() As String
				Get
					Return MyBase.Get(DirectCast(_container, BV_SENIOAZBERView).SENIOLDBER_VALUEColumn)
				End Get
				Set(value As String)
					MyBase.Set(DirectCast(_container, BV_SENIOAZBERView).SENIOLDBER_VALUEColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayNameAttribute("SENIOLDBER_VALUEFIC")>
			Public Property SENIOLDBER_VALUEFIC() As String
				Get
					Return MyBase.Get(DirectCast(_container, BV_SENIOAZBERView).SENIOLDBER_VALUEFICColumn)
				End Get
				Set(value As String)
					MyBase.Set(DirectCast(_container, BV_SENIOAZBERView).SENIOLDBER_VALUEFICColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayNameAttribute("SENIOLDBER_VALUEQMODE")>
			Public Property SENIOLDBER_VALUEQMODE() As String
				Get
					Return MyBase.Get(DirectCast(_container, BV_SENIOAZBERView).SENIOLDBER_VALUEQMODEColumn)
				End Get
				Set(value As String)
					MyBase.Set(DirectCast(_container, BV_SENIOAZBERView).SENIOLDBER_VALUEQMODEColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayNameAttribute("SENIOLDBER_VALUEINFOCONDPARAM")>
			Public Property SENIOLDBER_VALUEINFOCONDPARAM() As String
				Get
					Return MyBase.Get(DirectCast(_container, BV_SENIOAZBERView).SENIOLDBER_VALUEINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					MyBase.Set(DirectCast(_container, BV_SENIOAZBERView).SENIOLDBER_VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayNameAttribute("SENIOLDBER")>
			Public Property SENIOLDBER_VALUEDB() As String
				Get
					Return MyBase.Get(DirectCast(_container, BV_SENIOAZBERView).SENIOLDBER_VALUEDBColumn)
				End Get
				Set(value As String)
					MyBase.Set(DirectCast(_container, BV_SENIOAZBERView).SENIOLDBER_VALUEDBColumn, value)
				End Set
			End Property

			''' <summary>
			''' SENIOTEILBER properties. Each one reads through the view column created from the
			''' SENIOTEILBER child table.
			''' </summary>
			<System.ComponentModel.DisplayNameAttribute("SENIOTEILBER_DESC")>
			Public Property SENIOTEILBER_VALUE() As String
				Get
					Return MyBase.Get(DirectCast(_container, BV_SENIOAZBERView).SENIOTEILBER_VALUEColumn)
				End Get
				Set(value As String)
					MyBase.Set(DirectCast(_container, BV_SENIOAZBERView).SENIOTEILBER_VALUEColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayNameAttribute("SENIOTEILBER_VALUEFIC")>
			Public Property SENIOTEILBER_VALUEFIC() As String
				Get
					Return MyBase.Get(DirectCast(_container, BV_SENIOAZBERView).SENIOTEILBER_VALUEFICColumn)
				End Get
				Set(value As String)
					MyBase.Set(DirectCast(_container, BV_SENIOAZBERView).SENIOTEILBER_VALUEFICColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayNameAttribute("SENIOTEILBER_VALUEQMODE")>
			Public Property SENIOTEILBER_VALUEQMODE() As String
				Get
					Return MyBase.Get(DirectCast(_container, BV_SENIOAZBERView).SENIOTEILBER_VALUEQMODEColumn)
				End Get
				Set(value As String)
					MyBase.Set(DirectCast(_container, BV_SENIOAZBERView).SENIOTEILBER_VALUEQMODEColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayNameAttribute("SENIOTEILBER_VALUEINFOCONDPARAM")>
			Public Property SENIOTEILBER_VALUEINFOCONDPARAM() As String
				Get
					Return MyBase.Get(DirectCast(_container, BV_SENIOAZBERView).SENIOTEILBER_VALUEINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					MyBase.Set(DirectCast(_container, BV_SENIOAZBERView).SENIOTEILBER_VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayNameAttribute("SENIOTEILBER")>
			Public Property SENIOTEILBER_VALUEDB() As String
				Get
					Return MyBase.Get(DirectCast(_container, BV_SENIOAZBERView).SENIOTEILBER_VALUEDBColumn)
				End Get
				Set(value As String)
					MyBase.Set(DirectCast(_container, BV_SENIOAZBERView).SENIOTEILBER_VALUEDBColumn, value)
				End Set
			End Property

			''' <summary>
			''' SENIOAUSWOBER properties, with VALUE labelled SENIOAUSWOBER_DESC.
			''' </summary>
			<System.ComponentModel.DisplayNameAttribute("SENIOAUSWOBER_DESC")>
			Public Property SENIOAUSWOBER_VALUE() As String
				Get
					Return MyBase.Get(DirectCast(_container, BV_SENIOAZBERView).SENIOAUSWOBER_VALUEColumn)
				End Get
				Set(value As String)
					MyBase.Set(DirectCast(_container, BV_SENIOAZBERView).SENIOAUSWOBER_VALUEColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayNameAttribute("SENIOAUSWOBER_VALUEFIC")>
			Public Property SENIOAUSWOBER_VALUEFIC() As String
				Get
					Return MyBase.Get(DirectCast(_container, BV_SENIOAZBERView).SENIOAUSWOBER_VALUEFICColumn)
				End Get
				Set(value As String)
					MyBase.Set(DirectCast(_container, BV_SENIOAZBERView).SENIOAUSWOBER_VALUEFICColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayNameAttribute("SENIOAUSWOBER_VALUEQMODE")>
			Public Property SENIOAUSWOBER_VALUEQMODE() As String
				Get
					Return MyBase.Get(DirectCast(_container, BV_SENIOAZBERView).SENIOAUSWOBER_VALUEQMODEColumn)
				End Get
				Set(value As String)
					MyBase.Set(DirectCast(_container, BV_SENIOAZBERView).SENIOAUSWOBER_VALUEQMODEColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayNameAttribute("SENIOAUSWOBER_VALUEINFOCONDPARAM")>
			Public Property SENIOAUSWOBER_VALUEINFOCONDPARAM() As String
				Get
					Return MyBase.Get(DirectCast(_container, BV_SENIOAZBERView).SENIOAUSWOBER_VALUEINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					MyBase.Set(DirectCast(_container, BV_SENIOAZBERView).SENIOAUSWOBER_VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayNameAttribute("SENIOAUSWOBER")>
			Public Property SENIOAUSWOBER_VALUEDB() As String
				Get
					Return MyBase.Get(DirectCast(_container, BV_SENIOAZBERView).SENIOAUSWOBER_VALUEDBColumn)
				End Get
				Set(value As String)
					MyBase.Set(DirectCast(_container, BV_SENIOAZBERView).SENIOAUSWOBER_VALUEDBColumn, value)
				End Set
			End Property

			''' <summary>
			''' SENIOANMDTBER properties, with VALUEDB labelled SENIOANMDTBER.
			''' </summary>
			<System.ComponentModel.DisplayNameAttribute("SENIOANMDTBER_DESC")>
			Public Property SENIOANMDTBER_VALUE() As String
				Get
					Return MyBase.Get(DirectCast(_container, BV_SENIOAZBERView).SENIOANMDTBER_VALUEColumn)
				End Get
				Set(value As String)
					MyBase.Set(DirectCast(_container, BV_SENIOAZBERView).SENIOANMDTBER_VALUEColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayNameAttribute("SENIOANMDTBER_VALUEFIC")>
			Public Property SENIOANMDTBER_VALUEFIC() As String
				Get
					Return MyBase.Get(DirectCast(_container, BV_SENIOAZBERView).SENIOANMDTBER_VALUEFICColumn)
				End Get
				Set(value As String)
					MyBase.Set(DirectCast(_container, BV_SENIOAZBERView).SENIOANMDTBER_VALUEFICColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayNameAttribute("SENIOANMDTBER_VALUEQMODE")>
			Public Property SENIOANMDTBER_VALUEQMODE() As String
				Get
					Return MyBase.Get(DirectCast(_container, BV_SENIOAZBERView).SENIOANMDTBER_VALUEQMODEColumn)
				End Get
				Set(value As String)
					MyBase.Set(DirectCast(_container, BV_SENIOAZBERView).SENIOANMDTBER_VALUEQMODEColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayNameAttribute("SENIOANMDTBER_VALUEINFOCONDPARAM")>
			Public Property SENIOANMDTBER_VALUEINFOCONDPARAM() As String
				Get
					Return MyBase.Get(DirectCast(_container, BV_SENIOAZBERView).SENIOANMDTBER_VALUEINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					MyBase.Set(DirectCast(_container, BV_SENIOAZBERView).SENIOANMDTBER_VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayNameAttribute("SENIOANMDTBER")>
			Public Property SENIOANMDTBER_VALUEDB() As String
				Get
					Return MyBase.Get(DirectCast(_container, BV_SENIOAZBERView).SENIOANMDTBER_VALUEDBColumn)
				End Get
				Set(value As String)
					MyBase.Set(DirectCast(_container, BV_SENIOAZBERView).SENIOANMDTBER_VALUEDBColumn, value)
				End Set
			End Property

			''' <summary>
			''' SENIOANMAZBER properties, using the same pattern of five per child table.
			''' </summary>
			<System.ComponentModel.DisplayNameAttribute("SENIOANMAZBER_DESC")>
			Public Property SENIOANMAZBER_VALUE() As String
				Get
					Return MyBase.Get(DirectCast(_container, BV_SENIOAZBERView).SENIOANMAZBER_VALUEColumn)
				End Get
				Set(value As String)
					MyBase.Set(DirectCast(_container, BV_SENIOAZBERView).SENIOANMAZBER_VALUEColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayNameAttribute("SENIOANMAZBER_VALUEFIC")>
			Public Property SENIOANMAZBER_VALUEFIC() As String
				Get
					Return MyBase.Get(DirectCast(_container, BV_SENIOAZBERView).SENIOANMAZBER_VALUEFICColumn)
				End Get
				Set(value As String)
					MyBase.Set(DirectCast(_container, BV_SENIOAZBERView).SENIOANMAZBER_VALUEFICColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayNameAttribute("SENIOANMAZBER_VALUEQMODE")>
			Public Property SENIOANMAZBER_VALUEQMODE() As String
				Get
					Return MyBase.Get(DirectCast(_container, BV_SENIOAZBERView).SENIOANMAZBER_VALUEQMODEColumn)
				End Get
				Set(value As String)
					MyBase.Set(DirectCast(_container, BV_SENIOAZBERView).SENIOANMAZBER_VALUEQMODEColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayNameAttribute("SENIOANMAZBER_VALUEINFOCONDPARAM")>
			Public Property SENIOANMAZBER_VALUEINFOCONDPARAM() As String
				Get
					Return MyBase.Get(DirectCast(_container, BV_SENIOAZBERView).SENIOANMAZBER_VALUEINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					MyBase.Set(DirectCast(_container, BV_SENIOAZBERView).SENIOANMAZBER_VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayNameAttribute("SENIOANMAZBER")>
			Public Property SENIOANMAZBER_VALUEDB() As String
				Get
					Return MyBase.Get(DirectCast(_container, BV_SENIOAZBERView).SENIOANMAZBER_VALUEDBColumn)
				End Get
				Set(value As String)
					MyBase.Set(DirectCast(_container, BV_SENIOAZBERView).SENIOANMAZBER_VALUEDBColumn, value)
				End Set
			End Property

			''' <summary>
			''' SENIOPRIDTBER properties, the last group. With it, the row view has 40 properties,
			''' one for each view column.
			''' </summary>
			<System.ComponentModel.DisplayNameAttribute("SENIOPRIDTBER_DESC")>
			Public Property SENIOPRIDTBER_VALUE() As String
				Get
					Return MyBase.Get(DirectCast(_container, BV_SENIOAZBERView).SENIOPRIDTBER_VALUEColumn)
				End Get
				Set(value As String)
					MyBase.Set(DirectCast(_container, BV_SENIOAZBERView).SENIOPRIDTBER_VALUEColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayNameAttribute("SENIOPRIDTBER_VALUEFIC")>
			Public Property SENIOPRIDTBER_VALUEFIC() As String
				Get
					Return MyBase.Get(DirectCast(_container, BV_SENIOAZBERView).SENIOPRIDTBER_VALUEFICColumn)
				End Get
				Set(value As String)
					MyBase.Set(DirectCast(_container, BV_SENIOAZBERView).SENIOPRIDTBER_VALUEFICColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayNameAttribute("SENIOPRIDTBER_VALUEQMODE")>
			Public Property SENIOPRIDTBER_VALUEQMODE() As String
				Get
					Return MyBase.Get(DirectCast(_container, BV_SENIOAZBERView).SENIOPRIDTBER_VALUEQMODEColumn)
				End Get
				Set(value As String)
					MyBase.Set(DirectCast(_container, BV_SENIOAZBERView).SENIOPRIDTBER_VALUEQMODEColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayNameAttribute("SENIOPRIDTBER_VALUEINFOCONDPARAM")>
			Public Property SENIOPRIDTBER_VALUEINFOCONDPARAM() As String
				Get
					Return MyBase.Get(DirectCast(_container, BV_SENIOAZBERView).SENIOPRIDTBER_VALUEINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					MyBase.Set(DirectCast(_container, BV_SENIOAZBERView).SENIOPRIDTBER_VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			''' <summary>
			''' The final VALUEDB property is labelled with the bare name SENIOPRIDTBER, the same
			''' scheme as the seven groups above.
			''' </summary>
			<System.ComponentModel.DisplayNameAttribute("SENIOPRIDTBER")>
			Public Property SENIOPRIDTBER_VALUEDB() As String
				Get
					Return MyBase.Get(DirectCast(_container, BV_SENIOAZBERView).SENIOPRIDTBER_VALUEDBColumn)
				End Get
				Set(value As String)
					MyBase.Set(DirectCast(_container, BV_SENIOAZBERView).SENIOPRIDTBER_VALUEDBColumn, value)
				End Set
			End Property

		End Class

#End Region

	End Class

End Namespace
