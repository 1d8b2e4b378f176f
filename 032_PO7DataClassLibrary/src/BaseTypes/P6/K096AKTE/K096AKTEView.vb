Option Strict On
Option Explicit On
Option Infer Off

Imports ObroFen.Data
Imports ObroFen
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports PatConstants


Namespace BaseTypes.P6.K096AKTE

#Region "Table Views"

	Partial Public Class K096AKTEView
		Inherits ObroFen.Data.Specialized.ModelView

		''' <summary>
		''' Each field holds the view column that CreateColumns builds over the table column of the
		''' same name, with the prefix "K096AKTE_". The fields stay Nothing until CreateColumns has
		''' run, and the accessor properties below return them as they are. Both type arguments of
		''' every ModelColumn here equal the type of the wrapped table column, which is String, Date
		''' or Integer.
		''' </summary>
		Protected _K096AKTE_BEZEICHNUNGColumn As Generic.ModelColumn(Of String, String)
		Protected _K096AKTE_BEZFELDColumn As Generic.ModelColumn(Of String, String)
		''' <summary>
		''' DATUMÄN1 to DATUMÄN3 and DATUMZU are the view's four Date columns. Each wraps a Date
		''' table column, and K096AKTERowView exposes them as Date values.
		''' </summary>
		Protected _K096AKTE_DATUMÄN1Column As Generic.ModelColumn(Of Date, Date)
		Protected _K096AKTE_DATUMÄN2Column As Generic.ModelColumn(Of Date, Date)
		Protected _K096AKTE_DATUMÄN3Column As Generic.ModelColumn(Of Date, Date)
		''' <summary>
		''' DATUMOBLIGA sits among the date fields only because of alphabetical order. Its table
		''' column is Integer, and the view column uses Integer to match.
		''' </summary>
		Protected _K096AKTE_DATUMOBLIGAColumn As Generic.ModelColumn(Of Integer, Integer)
		Protected _K096AKTE_DATUMZUColumn As Generic.ModelColumn(Of Date, Date)
		Protected _K096AKTE_DEFKNDEIGColumn As Generic.ModelColumn(Of Integer, Integer)
		Protected _K096AKTE_FESTPROGColumn As Generic.ModelColumn(Of Integer, Integer)
		Protected _K096AKTE_FREMDTABColumn As Generic.ModelColumn(Of Integer, Integer)
		Protected _K096AKTE_IDFELDColumn As Generic.ModelColumn(Of String, String)
		''' <summary>
		''' KEINEINTRAG and MITDATUM are Integer columns, while LEEREINTRAG between them is String.
		''' Each view field copies the type of its table column. A type change in K096AKTETable
		''' therefore needs the matching change here, in CreateColumns, in the accessor and in
		''' K096AKTERowView.
		''' </summary>
		Protected _K096AKTE_KEINEINTRAGColumn As Generic.ModelColumn(Of Integer, Integer)
		Protected _K096AKTE_KENNWORTColumn As Generic.ModelColumn(Of String, String)
		Protected _K096AKTE_LEEREINTRAGColumn As Generic.ModelColumn(Of String, String)
		Protected _K096AKTE_MITDATUMColumn As Generic.ModelColumn(Of Integer, Integer)
		Protected _K096AKTE_ORDERBYKLAUSELColumn As Generic.ModelColumn(Of String, String)
		''' <summary>
		''' PKEY wraps the table's single IsPKey column. Rows in all four child tables refer to it
		''' through REFPKEY, so it is the one view column whose value ties this row to other rows.
		''' </summary>
		Protected _K096AKTE_PKEYColumn As Generic.ModelColumn(Of String, String)
		''' <summary>
		''' The RT_FIPASPR fields list all four BEZEICHNUNG columns before the four ID columns
		''' because the view follows alphabetical order. The table declares the same columns as
		''' alternating ID and BEZEICHNUNG pairs.
		''' </summary>
		Protected _K096AKTE_RT_FIPASPRBEZEICHNUNG1Column As Generic.ModelColumn(Of String, String)
		Protected _K096AKTE_RT_FIPASPRBEZEICHNUNG2Column As Generic.ModelColumn(Of String, String)
		Protected _K096AKTE_RT_FIPASPRBEZEICHNUNG3Column As Generic.ModelColumn(Of String, String)
		Protected _K096AKTE_RT_FIPASPRBEZEICHNUNG4Column As Generic.ModelColumn(Of String, String)
		Protected _K096AKTE_RT_FIPASPRID1Column As Generic.ModelColumn(Of String, String)
		Protected _K096AKTE_RT_FIPASPRID2Column As Generic.ModelColumn(Of String, String)
		Protected _K096AKTE_RT_FIPASPRID3Column As Generic.ModelColumn(Of String, String)
		Protected _K096AKTE_RT_FIPASPRID4Column As Generic.ModelColumn(Of String, String)
		Protected _K096AKTE_TABNAMEColumn As Generic.ModelColumn(Of String, String)
		Protected _K096AKTE_TOOLTIPTEXTColumn As Generic.ModelColumn(Of String, String)
		Protected _K096AKTE_USERÄN1Column As Generic.ModelColumn(Of String, String)
		Protected _K096AKTE_USERÄN2Column As Generic.ModelColumn(Of String, String)
		Protected _K096AKTE_USERÄN3Column As Generic.ModelColumn(Of String, String)
		Protected _K096AKTE_USERZUColumn As Generic.ModelColumn(Of String, String)
		''' <summary>
		''' The view declares 32 column fields, one for each of the 32 table columns, so every table
		''' column has a view column.
		''' </summary>
		Protected _K096AKTE_WHEREKLAUSELColumn As Generic.ModelColumn(Of String, String)

		''' <summary>
		''' Builds a fresh K096AKTETable for the document, including its child tables and relations,
		''' and views all of its rows.
		''' </summary>
		Sub New(ByVal document As K096AKTEDocument)
			' The table is built in the argument list because the call to Me.New has to be the
			' first statement. Using the document constructor means the child tables and relations
			' exist before the view reads the table.
			Me.New(New K096AKTETable(document))
		End Sub

		''' <summary>
		''' Views an existing table. The name "K096AKTE" must equal the table name, because
		''' CreateColumns looks the table up under it.
		''' </summary>
		Sub New(ByVal mt As K096AKTETable)
			' The constructor body is empty. All column setup for the view happens in
			' CreateColumns, which reads the table back by this same name.
			MyBase.New("K096AKTE", mt)
		End Sub

		''' <summary>
		''' Shows the K096AKTE rows that the relation links to parentRow.
		''' </summary>
		Sub New(ByVal parentRow As K096AKTERowView, ByVal relation As ModelRelation)
			' The relation passed in, together with the parent row, decides which rows appear. The
			' parent is typed as a K096AKTE row view.
			MyBase.New("K096AKTE", parentRow, relation)
		End Sub

		''' <summary>
		''' Same as the overload above, but the parent is given as a table row instead of a row
		''' view.
		''' </summary>
		Sub New(ByVal parentRow As K096AKTETable.K096AKTERow, ByVal relation As ModelRelation)
			' Because this overload accepts the table row directly, a caller that holds a
			' K096AKTERow needs no row view to open this view.
			MyBase.New("K096AKTE", parentRow, relation)
		End Sub
		''' <summary>
		''' CreateColumns builds 32 view columns, each over one table column of t, and adds them to
		''' Columns. Every call passes Nothing for the last two constructor arguments. The view
		''' columns therefore differ only in name, type and wrapped column.
		''' </summary>
		Protected Overrides Sub CreateColumns()

			' The table is looked up under the key "K096AKTE", the name passed to MyBase.New in
			' every constructor above. If the names differ, the lookup fails.
			Dim t As K096AKTETable = CType(_tables.Value("K096AKTE"), K096AKTETable)

			' View columns carry the prefix "K096AKTE_" and are added in alphabetical order. The
			' table adds its columns in a different order in AddColumns, so ordinals from one do
			' not apply to the other.
			_K096AKTE_BEZEICHNUNGColumn = New Generic.ModelColumn(Of String, String)("K096AKTE_BEZEICHNUNG", t.BEZEICHNUNGColumn, Nothing, Nothing)
			' The field is assigned before Columns.Add, so the field and the collection hold the
			' same object. The accessor and K096AKTERowView use the field, and code that walks
			' Columns sees that same column. The first argument is the view column name: the table
			' name, an underscore and the table column name.
			Me.Columns.Add(_K096AKTE_BEZEICHNUNGColumn)

			' BEZFELD follows BEZEICHNUNG here because of alphabetical order. In the table it sits
			' much later, directly after IDFELD.
			_K096AKTE_BEZFELDColumn = New Generic.ModelColumn(Of String, String)("K096AKTE_BEZFELD", t.BEZFELDColumn, Nothing, Nothing)
			Me.Columns.Add(_K096AKTE_BEZFELDColumn)

			' The view column name keeps the Ä of the table column name. Any lookup of a view
			' column by string has to use exactly these characters.
			_K096AKTE_DATUMÄN1Column = New Generic.ModelColumn(Of Date, Date)("K096AKTE_DATUMÄN1", t.DATUMÄN1Column, Nothing, Nothing)
			Me.Columns.Add(_K096AKTE_DATUMÄN1Column)

			_K096AKTE_DATUMÄN2Column = New Generic.ModelColumn(Of Date, Date)("K096AKTE_DATUMÄN2", t.DATUMÄN2Column, Nothing, Nothing)
			Me.Columns.Add(_K096AKTE_DATUMÄN2Column)

			_K096AKTE_DATUMÄN3Column = New Generic.ModelColumn(Of Date, Date)("K096AKTE_DATUMÄN3", t.DATUMÄN3Column, Nothing, Nothing)
			Me.Columns.Add(_K096AKTE_DATUMÄN3Column)

			' DATUMOBLIGA is created as Integer to match t.DATUMOBLIGAColumn, even though the date
			' columns around it are Date.
			_K096AKTE_DATUMOBLIGAColumn = New Generic.ModelColumn(Of Integer, Integer)("K096AKTE_DATUMOBLIGA", t.DATUMOBLIGAColumn, Nothing, Nothing)
			Me.Columns.Add(_K096AKTE_DATUMOBLIGAColumn)

			_K096AKTE_DATUMZUColumn = New Generic.ModelColumn(Of Date, Date)("K096AKTE_DATUMZU", t.DATUMZUColumn, Nothing, Nothing)
			Me.Columns.Add(_K096AKTE_DATUMZUColumn)

			' DEFKNDEIG, FESTPROG and FREMDTAB are Integer columns, so their view columns use
			' Integer for both type arguments.
			_K096AKTE_DEFKNDEIGColumn = New Generic.ModelColumn(Of Integer, Integer)("K096AKTE_DEFKNDEIG", t.DEFKNDEIGColumn, Nothing, Nothing)
			Me.Columns.Add(_K096AKTE_DEFKNDEIGColumn)

			_K096AKTE_FESTPROGColumn = New Generic.ModelColumn(Of Integer, Integer)("K096AKTE_FESTPROG", t.FESTPROGColumn, Nothing, Nothing)
			Me.Columns.Add(_K096AKTE_FESTPROGColumn)

			_K096AKTE_FREMDTABColumn = New Generic.ModelColumn(Of Integer, Integer)("K096AKTE_FREMDTAB", t.FREMDTABColumn, Nothing, Nothing)
			Me.Columns.Add(_K096AKTE_FREMDTABColumn)

			_K096AKTE_IDFELDColumn = New Generic.ModelColumn(Of String, String)("K096AKTE_IDFELD", t.IDFELDColumn, Nothing, Nothing)
			Me.Columns.Add(_K096AKTE_IDFELDColumn)

			_K096AKTE_KEINEINTRAGColumn = New Generic.ModelColumn(Of Integer, Integer)("K096AKTE_KEINEINTRAG", t.KEINEINTRAGColumn, Nothing, Nothing)
			Me.Columns.Add(_K096AKTE_KEINEINTRAGColumn)

			' KENNWORT is a plain String column and is wrapped the same way as the others. Nothing
			' in the view treats it differently.
			_K096AKTE_KENNWORTColumn = New Generic.ModelColumn(Of String, String)("K096AKTE_KENNWORT", t.KENNWORTColumn, Nothing, Nothing)
			Me.Columns.Add(_K096AKTE_KENNWORTColumn)

			_K096AKTE_LEEREINTRAGColumn = New Generic.ModelColumn(Of String, String)("K096AKTE_LEEREINTRAG", t.LEEREINTRAGColumn, Nothing, Nothing)
			Me.Columns.Add(_K096AKTE_LEEREINTRAGColumn)

			_K096AKTE_MITDATUMColumn = New Generic.ModelColumn(Of Integer, Integer)("K096AKTE_MITDATUM", t.MITDATUMColumn, Nothing, Nothing)
			Me.Columns.Add(_K096AKTE_MITDATUMColumn)

			_K096AKTE_ORDERBYKLAUSELColumn = New Generic.ModelColumn(Of String, String)("K096AKTE_ORDERBYKLAUSEL", t.ORDERBYKLAUSELColumn, Nothing, Nothing)
			Me.Columns.Add(_K096AKTE_ORDERBYKLAUSELColumn)

			' The PKEY view column is created like any other column. Nothing here marks it as a
			' key; only the table column it wraps has the IsPKey flag.
			_K096AKTE_PKEYColumn = New Generic.ModelColumn(Of String, String)("K096AKTE_PKEY", t.PKEYColumn, Nothing, Nothing)
			Me.Columns.Add(_K096AKTE_PKEYColumn)

			' The four BEZEICHNUNG view columns are added before the four ID columns. For this
			' group too, view column positions differ from table positions.
			_K096AKTE_RT_FIPASPRBEZEICHNUNG1Column = New Generic.ModelColumn(Of String, String)("K096AKTE_RT_FIPASPRBEZEICHNUNG1", t.RT_FIPASPRBEZEICHNUNG1Column, Nothing, Nothing)
			Me.Columns.Add(_K096AKTE_RT_FIPASPRBEZEICHNUNG1Column)

			_K096AKTE_RT_FIPASPRBEZEICHNUNG2Column = New Generic.ModelColumn(Of String, String)("K096AKTE_RT_FIPASPRBEZEICHNUNG2", t.RT_FIPASPRBEZEICHNUNG2Column, Nothing, Nothing)
			Me.Columns.Add(_K096AKTE_RT_FIPASPRBEZEICHNUNG2Column)

			_K096AKTE_RT_FIPASPRBEZEICHNUNG3Column = New Generic.ModelColumn(Of String, String)("K096AKTE_RT_FIPASPRBEZEICHNUNG3", t.RT_FIPASPRBEZEICHNUNG3Column, Nothing, Nothing)
			Me.Columns.Add(_K096AKTE_RT_FIPASPRBEZEICHNUNG3Column)

			_K096AKTE_RT_FIPASPRBEZEICHNUNG4Column = New Generic.ModelColumn(Of String, String)("K096AKTE_RT_FIPASPRBEZEICHNUNG4", t.RT_FIPASPRBEZEICHNUNG4Column, Nothing, Nothing)
			Me.Columns.Add(_K096AKTE_RT_FIPASPRBEZEICHNUNG4Column)

			_K096AKTE_RT_FIPASPRID1Column = New Generic.ModelColumn(Of String, String)("K096AKTE_RT_FIPASPRID1", t.RT_FIPASPRID1Column, Nothing, Nothing)
			Me.Columns.Add(_K096AKTE_RT_FIPASPRID1Column)

			_K096AKTE_RT_FIPASPRID2Column = New Generic.ModelColumn(Of String, String)("K096AKTE_RT_FIPASPRID2", t.RT_FIPASPRID2Column, Nothing, Nothing)
			Me.Columns.Add(_K096AKTE_RT_FIPASPRID2Column)

			_K096AKTE_RT_FIPASPRID3Column = New Generic.ModelColumn(Of String, String)("K096AKTE_RT_FIPASPRID3", t.RT_FIPASPRID3Column, Nothing, Nothing)
			Me.Columns.Add(_K096AKTE_RT_FIPASPRID3Column)

			_K096AKTE_RT_FIPASPRID4Column = New Generic.ModelColumn(Of String, String)("K096AKTE_RT_FIPASPRID4", t.RT_FIPASPRID4Column, Nothing, Nothing)
			Me.Columns.Add(_K096AKTE_RT_FIPASPRID4Column)

			' TABNAME, IDFELD, BEZFELD, WHEREKLAUSEL and ORDERBYKLAUSEL are separate String
			' columns. The view keeps no link between them beyond their shared row.
			_K096AKTE_TABNAMEColumn = New Generic.ModelColumn(Of String, String)("K096AKTE_TABNAME", t.TABNAMEColumn, Nothing, Nothing)
			Me.Columns.Add(_K096AKTE_TABNAMEColumn)

			_K096AKTE_TOOLTIPTEXTColumn = New Generic.ModelColumn(Of String, String)("K096AKTE_TOOLTIPTEXT", t.TOOLTIPTEXTColumn, Nothing, Nothing)
			Me.Columns.Add(_K096AKTE_TOOLTIPTEXTColumn)

			' USERÄN1 to USERÄN3 and USERZU are String columns of this table. They are distinct
			' from the USERDATAENIDBER and USERDATZUIDBER child tables that LastModifiedBy and
			' Author use.
			_K096AKTE_USERÄN1Column = New Generic.ModelColumn(Of String, String)("K096AKTE_USERÄN1", t.USERÄN1Column, Nothing, Nothing)
			Me.Columns.Add(_K096AKTE_USERÄN1Column)

			_K096AKTE_USERÄN2Column = New Generic.ModelColumn(Of String, String)("K096AKTE_USERÄN2", t.USERÄN2Column, Nothing, Nothing)
			Me.Columns.Add(_K096AKTE_USERÄN2Column)

			_K096AKTE_USERÄN3Column = New Generic.ModelColumn(Of String, String)("K096AKTE_USERÄN3", t.USERÄN3Column, Nothing, Nothing)
			Me.Columns.Add(_K096AKTE_USERÄN3Column)

			_K096AKTE_USERZUColumn = New Generic.ModelColumn(Of String, String)("K096AKTE_USERZU", t.USERZUColumn, Nothing, Nothing)
			Me.Columns.Add(_K096AKTE_USERZUColumn)

			' WHEREKLAUSEL is added last, which makes 32 view columns. A new table column needs
			' its own field, a block here and an accessor before the view shows it.
			_K096AKTE_WHEREKLAUSELColumn = New Generic.ModelColumn(Of String, String)("K096AKTE_WHEREKLAUSEL", t.WHEREKLAUSELColumn, Nothing, Nothing)
			Me.Columns.Add(_K096AKTE_WHEREKLAUSELColumn)

		End Sub

#Region "Column Accessor"
		''' <summary>
		''' The accessors hand out the fields directly and are read-only, so callers can use a
		''' column but cannot replace it. Before CreateColumns has run they return Nothing.
		''' </summary>
		Public ReadOnly Property K096AKTE_BEZEICHNUNGColumn() As Generic.ModelColumn(Of String, String)
			Get
				Return _K096AKTE_BEZEICHNUNGColumn
			End Get
		End Property
		Public ReadOnly Property K096AKTE_BEZFELDColumn() As Generic.ModelColumn(Of String, String)
			Get
				Return _K096AKTE_BEZFELDColumn
			End Get
		End Property
		Public ReadOnly Property K096AKTE_DATUMÄN1Column() As Generic.ModelColumn(Of Date, Date)
			Get
				Return _K096AKTE_DATUMÄN1Column
			End Get
		End Property
		Public ReadOnly Property K096AKTE_DATUMÄN2Column() As Generic.ModelColumn(Of Date, Date)
			Get
				Return _K096AKTE_DATUMÄN2Column
			End Get
		End Property
		Public ReadOnly Property K096AKTE_DATUMÄN3Column() As Generic.ModelColumn(Of Date, Date)
			Get
				Return _K096AKTE_DATUMÄN3Column
			End Get
		End Property
		Public ReadOnly Property K096AKTE_DATUMOBLIGAColumn() As Generic.ModelColumn(Of Integer, Integer)
			Get
				Return _K096AKTE_DATUMOBLIGAColumn
			End Get
		End Property
		Public ReadOnly Property K096AKTE_DATUMZUColumn() As Generic.ModelColumn(Of Date, Date)
			Get
				Return _K096AKTE_DATUMZUColumn
			End Get
		End Property
		Public ReadOnly Property K096AKTE_DEFKNDEIGColumn() As Generic.ModelColumn(Of Integer, Integer)
			Get
				Return _K096AKTE_DEFKNDEIGColumn
			End Get
		End Property
		Public ReadOnly Property K096AKTE_FESTPROGColumn() As Generic.ModelColumn(Of Integer, Integer)
			Get
				Return _K096AKTE_FESTPROGColumn
			End Get
		End Property
		Public ReadOnly Property K096AKTE_FREMDTABColumn() As Generic.ModelColumn(Of Integer, Integer)
			Get
				Return _K096AKTE_FREMDTABColumn
			End Get
		End Property
		Public ReadOnly Property K096AKTE_IDFELDColumn() As Generic.ModelColumn(Of String, String)
			Get
				Return _K096AKTE_IDFELDColumn
			End Get
		End Property
		Public ReadOnly Property K096AKTE_KEINEINTRAGColumn() As Generic.ModelColumn(Of Integer, Integer)
			Get
				Return _K096AKTE_KEINEINTRAGColumn
			End Get
		End Property
		Public ReadOnly Property K096AKTE_KENNWORTColumn() As Generic.ModelColumn(Of String, String)
			Get
				Return _K096AKTE_KENNWORTColumn
			End Get
		End Property
		Public ReadOnly Property K096AKTE_LEEREINTRAGColumn() As Generic.ModelColumn(Of String, String)
			Get
				Return _K096AKTE_LEEREINTRAGColumn
			End Get
		End Property
		Public ReadOnly Property K096AKTE_MITDATUMColumn() As Generic.ModelColumn(Of Integer, Integer)
			Get
				Return _K096AKTE_MITDATUMColumn
			End Get
		End Property
		Public ReadOnly Property K096AKTE_ORDERBYKLAUSELColumn() As Generic.ModelColumn(Of String, String)
			Get
				Return _K096AKTE_ORDERBYKLAUSELColumn
			End Get
		End Property
		''' <summary>
		''' This is the PKEY view column that K096AKTERowView.K096AKTE_PKEY reads and writes
		''' through.
		''' </summary>
		Public ReadOnly Property K096AKTE_PKEYColumn() As Generic.ModelColumn(Of String, String)
			Get
				Return _K096AKTE_PKEYColumn
			End Get
		End Property
		Public ReadOnly Property K096AKTE_RT_FIPASPRBEZEICHNUNG1Column() As Generic.ModelColumn(Of String, String)
			Get
				Return _K096AKTE_RT_FIPASPRBEZEICHNUNG1Column
			End Get
		End Property
		Public ReadOnly Property K096AKTE_RT_FIPASPRBEZEICHNUNG2Column() As Generic.ModelColumn(Of String, String)
			Get
				Return _K096AKTE_RT_FIPASPRBEZEICHNUNG2Column
			End Get
		End Property
		Public ReadOnly Property K096AKTE_RT_FIPASPRBEZEICHNUNG3Column() As Generic.ModelColumn(Of String, String)
			Get
				Return _K096AKTE_RT_FIPASPRBEZEICHNUNG3Column
			End Get
		End Property
		Public ReadOnly Property K096AKTE_RT_FIPASPRBEZEICHNUNG4Column() As Generic.ModelColumn(Of String, String)
			Get
				Return _K096AKTE_RT_FIPASPRBEZEICHNUNG4Column
			End Get
		End Property
		Public ReadOnly Property K096AKTE_RT_FIPASPRID1Column() As Generic.ModelColumn(Of String, String)
			Get
				Return _K096AKTE_RT_FIPASPRID1Column
			End Get
		End Property
		Public ReadOnly Property K096AKTE_RT_FIPASPRID2Column() As Generic.ModelColumn(Of String, String)
			Get
				Return _K096AKTE_RT_FIPASPRID2Column
			End Get
		End Property
		Public ReadOnly Property K096AKTE_RT_FIPASPRID3Column() As Generic.ModelColumn(Of String, String)
			Get
				Return _K096AKTE_RT_FIPASPRID3Column
			End Get
		End Property
		Public ReadOnly Property K096AKTE_RT_FIPASPRID4Column() As Generic.ModelColumn(Of String, String)
			Get
				Return _K096AKTE_RT_FIPASPRID4Column
			End Get
		End Property
		Public ReadOnly Property K096AKTE_TABNAMEColumn() As Generic.ModelColumn(Of String, String)
			Get
				Return _K096AKTE_TABNAMEColumn
			End Get
		End Property
		Public ReadOnly Property K096AKTE_TOOLTIPTEXTColumn() As Generic.ModelColumn(Of String, String)
			Get
				Return _K096AKTE_TOOLTIPTEXTColumn
			End Get
		End Property
		Public ReadOnly Property K096AKTE_USERÄN1Column() As Generic.ModelColumn(Of String, String)
			Get
				Return _K096AKTE_USERÄN1Column
			End Get
		End Property
		Public ReadOnly Property K096AKTE_USERÄN2Column() As Generic.ModelColumn(Of String, String)
			Get
				Return _K096AKTE_USERÄN2Column
			End Get
		End Property
		Public ReadOnly Property K096AKTE_USERÄN3Column() As Generic.ModelColumn(Of String, String)
			Get
				Return _K096AKTE_USERÄN3Column
			End Get
		End Property
		Public ReadOnly Property K096AKTE_USERZUColumn() As Generic.ModelColumn(Of String, String)
			Get
				Return _K096AKTE_USERZUColumn
			End Get
		End Property
		''' <summary>
		''' This is the last of 32 accessors, one per field, in the same alphabetical order as the
		''' fields.
		''' </summary>
		Public ReadOnly Property K096AKTE_WHEREKLAUSELColumn() As Generic.ModelColumn(Of String, String)
			Get
				Return _K096AKTE_WHEREKLAUSELColumn
			End Get
		End Property
#End Region

		''' <summary>
		''' The view passes Me to the new row view. Each K096AKTERowView property casts its
		''' container to K096AKTEView to reach the column fields, so this pairing has to stay as it
		''' is.
		''' </summary>
		Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
			' innerRow must be a K096AKTERow. A row of any other table makes CType throw
			' InvalidCastException.
			Return New K096AKTERowView(Me, CType(innerRow, K096AKTETable.K096AKTERow))
		End Function

		''' <summary>
		''' Must name the same type that NewRow creates, K096AKTERowView.
		''' </summary>
		Public Overrides ReadOnly Property RowType() As System.Type
			Get
				Return GetType(K096AKTERowView)
			End Get
		End Property

		''' <summary>
		''' Main table of the K096AKTE record. Each constructor creates the column fields, and
		''' AddColumns registers them. The document constructor also creates four child tables and
		''' relates PKEY to each child's REFPKEY. K096AKTERow reads and writes through the column
		''' fields and reaches the child tables by name through GetSafeChildTableProperties.
		''' </summary>
		Public Class K096AKTETable
			Inherits ObroFen.Data.Specialized.ModelTable

#Region " Base Table Properties"
			''' <summary>
			''' All 32 fields are ReadOnly, so they can be assigned only in a constructor, and both
			''' constructors assign every one of them. The declaration order here matches the order
			''' in which they are assigned and added to Columns.
			''' </summary>
			Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)
			Public ReadOnly DATUMÄN1Column As Generic.ModelColumn(Of Date)
			Public ReadOnly USERÄN1Column As Generic.ModelColumn(Of String)
			Public ReadOnly DATUMÄN2Column As Generic.ModelColumn(Of Date)
			Public ReadOnly USERÄN2Column As Generic.ModelColumn(Of String)
			Public ReadOnly DATUMÄN3Column As Generic.ModelColumn(Of Date)
			Public ReadOnly USERÄN3Column As Generic.ModelColumn(Of String)
			Public ReadOnly DATUMZUColumn As Generic.ModelColumn(Of Date)
			Public ReadOnly USERZUColumn As Generic.ModelColumn(Of String)
			Public ReadOnly BEZEICHNUNGColumn As Generic.ModelColumn(Of String)
			Public ReadOnly KENNWORTColumn As Generic.ModelColumn(Of String)
			Public ReadOnly DEFKNDEIGColumn As Generic.ModelColumn(Of Integer)
			Public ReadOnly FESTPROGColumn As Generic.ModelColumn(Of Integer)
			Public ReadOnly KEINEINTRAGColumn As Generic.ModelColumn(Of Integer)
			Public ReadOnly LEEREINTRAGColumn As Generic.ModelColumn(Of String)
			Public ReadOnly MITDATUMColumn As Generic.ModelColumn(Of Integer)
			Public ReadOnly FREMDTABColumn As Generic.ModelColumn(Of Integer)
			Public ReadOnly TABNAMEColumn As Generic.ModelColumn(Of String)
			Public ReadOnly IDFELDColumn As Generic.ModelColumn(Of String)
			Public ReadOnly BEZFELDColumn As Generic.ModelColumn(Of String)
			Public ReadOnly WHEREKLAUSELColumn As Generic.ModelColumn(Of String)
			Public ReadOnly ORDERBYKLAUSELColumn As Generic.ModelColumn(Of String)
			Public ReadOnly TOOLTIPTEXTColumn As Generic.ModelColumn(Of String)
			Public ReadOnly DATUMOBLIGAColumn As Generic.ModelColumn(Of Integer)
			Public ReadOnly RT_FIPASPRID1Column As Generic.ModelColumn(Of String)
			Public ReadOnly RT_FIPASPRBEZEICHNUNG1Column As Generic.ModelColumn(Of String)
			Public ReadOnly RT_FIPASPRID2Column As Generic.ModelColumn(Of String)
			Public ReadOnly RT_FIPASPRBEZEICHNUNG2Column As Generic.ModelColumn(Of String)
			Public ReadOnly RT_FIPASPRID3Column As Generic.ModelColumn(Of String)
			Public ReadOnly RT_FIPASPRBEZEICHNUNG3Column As Generic.ModelColumn(Of String)
			Public ReadOnly RT_FIPASPRID4Column As Generic.ModelColumn(Of String)
			Public ReadOnly RT_FIPASPRBEZEICHNUNG4Column As Generic.ModelColumn(Of String)
#End Region

			''' <summary>
			''' Used by Clone. Unlike the document constructor, it does not call CreateChildTables
			''' or CreateRelation.
			''' </summary>
			Protected Sub New()
				' Only the table name reaches the base here, with no document.
				MyBase.New("K096AKTE")
				' PKEY is the one key column. InitRow writes to PrimaryKeyColumn, and child rows
				' point at this value through REFPKEY.
				PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
				' The column creation below is repeated in the document constructor. A new column
				' has to go into both places, into AddColumns, and into the view with its
				' accessors. Otherwise the clone and the document table will differ.
				DATUMÄN1Column = New Generic.ModelColumn(Of Date)("DATUMÄN1", Nothing)
				USERÄN1Column = New Generic.ModelColumn(Of String)("USERÄN1", Nothing)
				DATUMÄN2Column = New Generic.ModelColumn(Of Date)("DATUMÄN2", Nothing)
				USERÄN2Column = New Generic.ModelColumn(Of String)("USERÄN2", Nothing)
				DATUMÄN3Column = New Generic.ModelColumn(Of Date)("DATUMÄN3", Nothing)
				USERÄN3Column = New Generic.ModelColumn(Of String)("USERÄN3", Nothing)
				DATUMZUColumn = New Generic.ModelColumn(Of Date)("DATUMZU", Nothing)
				USERZUColumn = New Generic.ModelColumn(Of String)("USERZU", Nothing)
				BEZEICHNUNGColumn = New Generic.ModelColumn(Of String)("BEZEICHNUNG", Nothing)
				KENNWORTColumn = New Generic.ModelColumn(Of String)("KENNWORT", Nothing)
				DEFKNDEIGColumn = New Generic.ModelColumn(Of Integer)("DEFKNDEIG", Nothing)
				FESTPROGColumn = New Generic.ModelColumn(Of Integer)("FESTPROG", Nothing)
				KEINEINTRAGColumn = New Generic.ModelColumn(Of Integer)("KEINEINTRAG", Nothing)
				LEEREINTRAGColumn = New Generic.ModelColumn(Of String)("LEEREINTRAG", Nothing)
				MITDATUMColumn = New Generic.ModelColumn(Of Integer)("MITDATUM", Nothing)
				FREMDTABColumn = New Generic.ModelColumn(Of Integer)("FREMDTAB", Nothing)
				TABNAMEColumn = New Generic.ModelColumn(Of String)("TABNAME", Nothing)
				IDFELDColumn = New Generic.ModelColumn(Of String)("IDFELD", Nothing)
				BEZFELDColumn = New Generic.ModelColumn(Of String)("BEZFELD", Nothing)
				WHEREKLAUSELColumn = New Generic.ModelColumn(Of String)("WHEREKLAUSEL", Nothing)
				ORDERBYKLAUSELColumn = New Generic.ModelColumn(Of String)("ORDERBYKLAUSEL", Nothing)
				TOOLTIPTEXTColumn = New Generic.ModelColumn(Of String)("TOOLTIPTEXT", Nothing)
				DATUMOBLIGAColumn = New Generic.ModelColumn(Of Integer)("DATUMOBLIGA", Nothing)
				RT_FIPASPRID1Column = New Generic.ModelColumn(Of String)("RT_FIPASPRID1", Nothing)
				RT_FIPASPRBEZEICHNUNG1Column = New Generic.ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG1", Nothing)
				RT_FIPASPRID2Column = New Generic.ModelColumn(Of String)("RT_FIPASPRID2", Nothing)
				RT_FIPASPRBEZEICHNUNG2Column = New Generic.ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG2", Nothing)
				RT_FIPASPRID3Column = New Generic.ModelColumn(Of String)("RT_FIPASPRID3", Nothing)
				RT_FIPASPRBEZEICHNUNG3Column = New Generic.ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG3", Nothing)
				RT_FIPASPRID4Column = New Generic.ModelColumn(Of String)("RT_FIPASPRID4", Nothing)
				RT_FIPASPRBEZEICHNUNG4Column = New Generic.ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG4", Nothing)
				' Every column field must be assigned before AddColumns, which adds the fields as
				' they are at this point. A field still Nothing would be added as Nothing.
				AddColumns()
				' InitClass is called last, here and in the document constructor, after all
				' columns are in Columns.
				InitClass()
			End Sub

			''' <summary>
			''' K096AKTEView's document constructor uses this constructor. Its column list matches
			''' the parameterless constructor line for line, so a clone has the same columns as the
			''' table it came from.
			''' </summary>
			Sub New(ByVal document As K096AKTEDocument)
				' The table name passed here is the same string the view uses in CreateColumns to
				' find this table.
				MyBase.New("K096AKTE", document)
				PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
				DATUMÄN1Column = New Generic.ModelColumn(Of Date)("DATUMÄN1", Nothing)
				USERÄN1Column = New Generic.ModelColumn(Of String)("USERÄN1", Nothing)
				DATUMÄN2Column = New Generic.ModelColumn(Of Date)("DATUMÄN2", Nothing)
				USERÄN2Column = New Generic.ModelColumn(Of String)("USERÄN2", Nothing)
				DATUMÄN3Column = New Generic.ModelColumn(Of Date)("DATUMÄN3", Nothing)
				USERÄN3Column = New Generic.ModelColumn(Of String)("USERÄN3", Nothing)
				DATUMZUColumn = New Generic.ModelColumn(Of Date)("DATUMZU", Nothing)
				USERZUColumn = New Generic.ModelColumn(Of String)("USERZU", Nothing)
				BEZEICHNUNGColumn = New Generic.ModelColumn(Of String)("BEZEICHNUNG", Nothing)
				KENNWORTColumn = New Generic.ModelColumn(Of String)("KENNWORT", Nothing)
				DEFKNDEIGColumn = New Generic.ModelColumn(Of Integer)("DEFKNDEIG", Nothing)
				FESTPROGColumn = New Generic.ModelColumn(Of Integer)("FESTPROG", Nothing)
				KEINEINTRAGColumn = New Generic.ModelColumn(Of Integer)("KEINEINTRAG", Nothing)
				LEEREINTRAGColumn = New Generic.ModelColumn(Of String)("LEEREINTRAG", Nothing)
				MITDATUMColumn = New Generic.ModelColumn(Of Integer)("MITDATUM", Nothing)
				FREMDTABColumn = New Generic.ModelColumn(Of Integer)("FREMDTAB", Nothing)
				TABNAMEColumn = New Generic.ModelColumn(Of String)("TABNAME", Nothing)
				IDFELDColumn = New Generic.ModelColumn(Of String)("IDFELD", Nothing)
				BEZFELDColumn = New Generic.ModelColumn(Of String)("BEZFELD", Nothing)
				WHEREKLAUSELColumn = New Generic.ModelColumn(Of String)("WHEREKLAUSEL", Nothing)
				ORDERBYKLAUSELColumn = New Generic.ModelColumn(Of String)("ORDERBYKLAUSEL", Nothing)
				TOOLTIPTEXTColumn = New Generic.ModelColumn(Of String)("TOOLTIPTEXT", Nothing)
				DATUMOBLIGAColumn = New Generic.ModelColumn(Of Integer)("DATUMOBLIGA", Nothing)
				RT_FIPASPRID1Column = New Generic.ModelColumn(Of String)("RT_FIPASPRID1", Nothing)
				RT_FIPASPRBEZEICHNUNG1Column = New Generic.ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG1", Nothing)
				RT_FIPASPRID2Column = New Generic.ModelColumn(Of String)("RT_FIPASPRID2", Nothing)
				RT_FIPASPRBEZEICHNUNG2Column = New Generic.ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG2", Nothing)
				RT_FIPASPRID3Column = New Generic.ModelColumn(Of String)("RT_FIPASPRID3", Nothing)
				RT_FIPASPRBEZEICHNUNG3Column = New Generic.ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG3", Nothing)
				RT_FIPASPRID4Column = New Generic.ModelColumn(Of String)("RT_FIPASPRID4", Nothing)
				RT_FIPASPRBEZEICHNUNG4Column = New Generic.ModelColumn(Of String)("RT_FIPASPRBEZEICHNUNG4", Nothing)
				' AddColumns has to run before CreateRelation, because Columns.Column("PKEY")
				' looks the key column up in the collection that AddColumns fills.
				AddColumns()
				' Child tables have to exist before the relations below, because [Column]("...",
				' "REFPKEY") looks them up by table name. Swapping these steps would leave the
				' lookup without a table.
				CreateChildTables()
				' The relation names and child table names here must match the names used in
				' GetSafeChildTableProperties. Each relation links this table's PKEY to the
				' child's REFPKEY.
				CreateRelation("K096AKTE_BV_COMBOWERTBER", Columns.Column("PKEY"), [Column]("BV_COMBOWERTBER", "REFPKEY"), True)
				' BEZFELDAUSLBER is the list child that BEZFELDAUSLBER_Row and BEZFELDAUSLEl reach
				' by position.
				CreateRelation("K096AKTE_BEZFELDAUSLBER", Columns.Column("PKEY"), [Column]("BEZFELDAUSLBER", "REFPKEY"), True)
				' The two user data children are linked the same way. K096AKTERow treats each of
				' them as one row per parent by reading only the first match. All four relations
				' pass True as the last argument.
				CreateRelation("K096AKTE_USERDATAENIDBER", Columns.Column("PKEY"), [Column]("USERDATAENIDBER", "REFPKEY"), True)
				CreateRelation("K096AKTE_USERDATZUIDBER", Columns.Column("PKEY"), [Column]("USERDATZUIDBER", "REFPKEY"), True)
				' Here InitClass runs only after the relations exist. The parameterless
				' constructor creates no relations before its InitClass call.
				InitClass()
			End Sub

			''' <summary>
			''' The clone has the same type and columns as this table. InitClone decides what else
			''' it carries, rows included.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				' Clone goes through the parameterless constructor, which builds columns only: no
				' child tables and no relations. Anything more that the clone carries comes from
				' InitClone.
				Return InitClone(New K096AKTETable())
			End Function

			Protected Sub AddColumns()
				' This order sets the column positions of the table. PKEY comes first and is the
				' only column with IsPKey.
				Columns.Add(PKEYColumn)
				' The order follows the field declarations and the constructors, so declaration
				' order, assignment order and column position all agree.
				Columns.Add(DATUMÄN1Column)
				Columns.Add(USERÄN1Column)
				Columns.Add(DATUMÄN2Column)
				Columns.Add(USERÄN2Column)
				Columns.Add(DATUMÄN3Column)
				Columns.Add(USERÄN3Column)
				Columns.Add(DATUMZUColumn)
				Columns.Add(USERZUColumn)
				Columns.Add(BEZEICHNUNGColumn)
				Columns.Add(KENNWORTColumn)
				Columns.Add(DEFKNDEIGColumn)
				Columns.Add(FESTPROGColumn)
				Columns.Add(KEINEINTRAGColumn)
				Columns.Add(LEEREINTRAGColumn)
				Columns.Add(MITDATUMColumn)
				Columns.Add(FREMDTABColumn)
				Columns.Add(TABNAMEColumn)
				Columns.Add(IDFELDColumn)
				Columns.Add(BEZFELDColumn)
				Columns.Add(WHEREKLAUSELColumn)
				Columns.Add(ORDERBYKLAUSELColumn)
				Columns.Add(TOOLTIPTEXTColumn)
				Columns.Add(DATUMOBLIGAColumn)
				' Here the RT_FIPASPR columns alternate ID and BEZEICHNUNG by number. In the view,
				' all four BEZEICHNUNG columns come first.
				Columns.Add(RT_FIPASPRID1Column)
				Columns.Add(RT_FIPASPRBEZEICHNUNG1Column)
				Columns.Add(RT_FIPASPRID2Column)
				Columns.Add(RT_FIPASPRBEZEICHNUNG2Column)
				Columns.Add(RT_FIPASPRID3Column)
				Columns.Add(RT_FIPASPRBEZEICHNUNG3Column)
				Columns.Add(RT_FIPASPRID4Column)
				Columns.Add(RT_FIPASPRBEZEICHNUNG4Column)
			End Sub

			''' <summary>
			''' The method is Overridable, so a derived table can change what it creates here. The
			''' document constructor still relates PKEY to REFPKEY in tables named BV_COMBOWERTBER,
			''' BEZFELDAUSLBER, USERDATAENIDBER and USERDATZUIDBER, so those names have to exist
			''' after this call.
			''' </summary>
			Protected Overridable Sub CreateChildTables()

				' The locals are not kept. Everything else in this file reaches these tables by
				' their name strings, so a name change has to be made in CreateChildTables,
				' CreateRelation and every GetSafeChildTableProperties call together.
				Dim BV_COMBOWERTBER As New BV_COMBOWERTBERView.BV_COMBOWERTBERTable(Me)
				' Each child table gets Me as its parent table. BV_COMBOWERTBER and BEZFELDAUSLBER
				' use table classes nested in their own view classes. The two USERDAT tables are
				' declared in this file beside K096AKTETable.
				Dim BEZFELDAUSLBER As New BEZFELDAUSLBERView.BEZFELDAUSLBERTable(Me)
				Dim USERDATAENIDBER As New USERDATAENIDBERTable(Me)
				Dim USERDATZUIDBER As New USERDATZUIDBERTable(Me)

			End Sub

			'Overridden from ModelTable, gives back a strongly typed view to the table. 
			'This is just a shortcut to the K096AKTEView
			Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
				' parentRelation and parentRow are ignored. The view always covers this whole
				' table, not the rows under one parent.
				Return New K096AKTEView(Me)
			End Function


			''' <summary>
			''' NewRow calls this on a row that has not yet been added to the table.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				' The main table starts a new row with the shared initialPrimaryKeyValue. Child
				' tables use RowIdentifier instead, so several new main rows share one key until
				' it is replaced.
				result.Item(PrimaryKeyColumn) = ObroFen.Data.Specialized.ModelTable.initialPrimaryKeyValue
				Return result
			End Function

			''' <summary>
			''' NewRow only builds and prepares the row. The row becomes part of the table through a
			''' separate AddRow call, as the child helpers of K096AKTERow do for child rows.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				'Must be overloaded, cause otherwise a nested table would be returned as Parent!!!!!!!!!
				Return InitRow(New K096AKTERow(Me))
			End Function

			''' <summary>
			''' Must name the same type that NewRow creates, K096AKTERow.
			''' </summary>
			Public Overrides ReadOnly Property RowType() As System.Type
				Get
					Return GetType(K096AKTERow)
				End Get
			End Property

			''' <summary>
			''' This marks the table as a main table. The USERDATAENIDBER and USERDATZUIDBER tables
			''' below report ChildTable.
			''' </summary>
			Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.Table
				End Get
			End Property

#Region " TableRow "
			''' <summary>
			''' Typed row of the main table. The column properties cast _container to K096AKTETable
			''' on every access to reach the column fields. The child properties find child rows
			''' through indexes keyed on REFPKEY equal to this row's PKEY. List children are reached
			''' by position or by IDDB, and each user data child is read as a single row that is
			''' created on first read.
			''' </summary>
			Public Class K096AKTERow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(ByVal table As K096AKTETable)
					MyBase.New(table)
				End Sub

#Region "Column Accessor"
				''' <summary>
				''' Every child helper below uses PKEY as REFPKEY and as the index key. If PKEY
				''' changes after children exist, the helpers look for rows under the new value.
				''' Existing children are then no longer found, and the next ensuring call creates
				''' new ones.
				''' </summary>
				Public Property PKEY() As String
					Get
						' CStr of Nothing gives Nothing. A DBNull value in the column would make
						' CStr throw.
						Return CStr(Me.Get(CType(_container, K096AKTETable).PKEYColumn))
					End Get
					Set(ByVal value As String)
						' Until a caller sets PKEY, a new row carries the shared
						' initialPrimaryKeyValue from InitRow. Child rows added through the
						' helpers on two such rows therefore end up under the same REFPKEY.
						Me.Set(CType(_container, K096AKTETable).PKEYColumn, value)
					End Set
				End Property

				Public Property DATUMÄN1() As Date
					Get
						' CDate of Nothing gives the default Date, midnight of 1/1/0001, so an
						' unset date cannot be told apart from that value.
						Return CDate(Me.Get(CType(_container, K096AKTETable).DATUMÄN1Column))
					End Get
					Set(ByVal value As Date)
						Me.Set(CType(_container, K096AKTETable).DATUMÄN1Column, value)
					End Set
				End Property

				Public Property USERÄN1() As String
					Get
						Return CStr(Me.Get(CType(_container, K096AKTETable).USERÄN1Column))
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, K096AKTETable).USERÄN1Column, value)
					End Set
				End Property

				Public Property DATUMÄN2() As Date
					Get
						Return CDate(Me.Get(CType(_container, K096AKTETable).DATUMÄN2Column))
					End Get
					Set(ByVal value As Date)
						Me.Set(CType(_container, K096AKTETable).DATUMÄN2Column, value)
					End Set
				End Property

				Public Property USERÄN2() As String
					Get
						Return CStr(Me.Get(CType(_container, K096AKTETable).USERÄN2Column))
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, K096AKTETable).USERÄN2Column, value)
					End Set
				End Property

				Public Property DATUMÄN3() As Date
					Get
						Return CDate(Me.Get(CType(_container, K096AKTETable).DATUMÄN3Column))
					End Get
					Set(ByVal value As Date)
						Me.Set(CType(_container, K096AKTETable).DATUMÄN3Column, value)
					End Set
				End Property

				Public Property USERÄN3() As String
					Get
						Return CStr(Me.Get(CType(_container, K096AKTETable).USERÄN3Column))
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, K096AKTETable).USERÄN3Column, value)
					End Set
				End Property

				Public Property DATUMZU() As Date
					Get
						Return CDate(Me.Get(CType(_container, K096AKTETable).DATUMZUColumn))
					End Get
					Set(ByVal value As Date)
						Me.Set(CType(_container, K096AKTETable).DATUMZUColumn, value)
					End Set
				End Property

				Public Property USERZU() As String
					Get
						Return CStr(Me.Get(CType(_container, K096AKTETable).USERZUColumn))
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, K096AKTETable).USERZUColumn, value)
					End Set
				End Property

				Public Property BEZEICHNUNG() As String
					Get
						Return CStr(Me.Get(CType(_container, K096AKTETable).BEZEICHNUNGColumn))
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, K096AKTETable).BEZEICHNUNGColumn, value)
					End Set
				End Property

				Public Property KENNWORT() As String
					Get
						Return CStr(Me.Get(CType(_container, K096AKTETable).KENNWORTColumn))
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, K096AKTETable).KENNWORTColumn, value)
					End Set
				End Property

				Public Property DEFKNDEIG() As Integer
					Get
						' CInt of Nothing gives 0, so an unset integer reads as 0. A DBNull value
						' would make CInt throw.
						Return CInt(Me.Get(CType(_container, K096AKTETable).DEFKNDEIGColumn))
					End Get
					Set(ByVal value As Integer)
						Me.Set(CType(_container, K096AKTETable).DEFKNDEIGColumn, value)
					End Set
				End Property

				''' <summary>
				''' Through this getter, a column set to 0 and a column never set give the same
				''' result.
				''' </summary>
				Public Property FESTPROG() As Integer
					Get
						Return CInt(Me.Get(CType(_container, K096AKTETable).FESTPROGColumn))
					End Get
					Set(ByVal value As Integer)
						Me.Set(CType(_container, K096AKTETable).FESTPROGColumn, value)
					End Set
				End Property

				Public Property KEINEINTRAG() As Integer
					Get
						Return CInt(Me.Get(CType(_container, K096AKTETable).KEINEINTRAGColumn))
					End Get
					Set(ByVal value As Integer)
						Me.Set(CType(_container, K096AKTETable).KEINEINTRAGColumn, value)
					End Set
				End Property

				Public Property LEEREINTRAG() As String
					Get
						Return CStr(Me.Get(CType(_container, K096AKTETable).LEEREINTRAGColumn))
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, K096AKTETable).LEEREINTRAGColumn, value)
					End Set
				End Property

				Public Property MITDATUM() As Integer
					Get
						Return CInt(Me.Get(CType(_container, K096AKTETable).MITDATUMColumn))
					End Get
					Set(ByVal value As Integer)
						Me.Set(CType(_container, K096AKTETable).MITDATUMColumn, value)
					End Set
				End Property

				Public Property FREMDTAB() As Integer
					Get
						Return CInt(Me.Get(CType(_container, K096AKTETable).FREMDTABColumn))
					End Get
					Set(ByVal value As Integer)
						Me.Set(CType(_container, K096AKTETable).FREMDTABColumn, value)
					End Set
				End Property

				Public Property TABNAME() As String
					Get
						Return CStr(Me.Get(CType(_container, K096AKTETable).TABNAMEColumn))
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, K096AKTETable).TABNAMEColumn, value)
					End Set
				End Property

				Public Property IDFELD() As String
					Get
						Return CStr(Me.Get(CType(_container, K096AKTETable).IDFELDColumn))
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, K096AKTETable).IDFELDColumn, value)
					End Set
				End Property

				Public Property BEZFELD() As String
					Get
						Return CStr(Me.Get(CType(_container, K096AKTETable).BEZFELDColumn))
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, K096AKTETable).BEZFELDColumn, value)
					End Set
				End Property

				Public Property WHEREKLAUSEL() As String
					Get
						Return CStr(Me.Get(CType(_container, K096AKTETable).WHEREKLAUSELColumn))
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, K096AKTETable).WHEREKLAUSELColumn, value)
					End Set
				End Property

				Public Property ORDERBYKLAUSEL() As String
					Get
						Return CStr(Me.Get(CType(_container, K096AKTETable).ORDERBYKLAUSELColumn))
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, K096AKTETable).ORDERBYKLAUSELColumn, value)
					End Set
				End Property

				Public Property TOOLTIPTEXT() As String
					Get
						Return CStr(Me.Get(CType(_container, K096AKTETable).TOOLTIPTEXTColumn))
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, K096AKTETable).TOOLTIPTEXTColumn, value)
					End Set
				End Property

				''' <summary>
				''' DATUMOBLIGA is an Integer column, not a Date column, so it is read through CInt
				''' and an unset value comes back as 0.
				''' </summary>
				Public Property DATUMOBLIGA() As Integer
					Get
						Return CInt(Me.Get(CType(_container, K096AKTETable).DATUMOBLIGAColumn))
					End Get
					Set(ByVal value As Integer)
						Me.Set(CType(_container, K096AKTETable).DATUMOBLIGAColumn, value)
					End Set
				End Property

				''' <summary>
				''' The four numbered ID and BEZEICHNUNG pairs are separate columns. Nothing in this
				''' row keeps an ID in step with its BEZEICHNUNG, so code that changes one has to
				''' set the other itself.
				''' </summary>
				Public Property RT_FIPASPRID1() As String
					Get
						Return CStr(Me.Get(CType(_container, K096AKTETable).RT_FIPASPRID1Column))
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, K096AKTETable).RT_FIPASPRID1Column, value)
					End Set
				End Property

				Public Property RT_FIPASPRBEZEICHNUNG1() As String
					Get
						Return CStr(Me.Get(CType(_container, K096AKTETable).RT_FIPASPRBEZEICHNUNG1Column))
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, K096AKTETable).RT_FIPASPRBEZEICHNUNG1Column, value)
					End Set
				End Property

				Public Property RT_FIPASPRID2() As String
					Get
						Return CStr(Me.Get(CType(_container, K096AKTETable).RT_FIPASPRID2Column))
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, K096AKTETable).RT_FIPASPRID2Column, value)
					End Set
				End Property

				Public Property RT_FIPASPRBEZEICHNUNG2() As String
					Get
						Return CStr(Me.Get(CType(_container, K096AKTETable).RT_FIPASPRBEZEICHNUNG2Column))
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, K096AKTETable).RT_FIPASPRBEZEICHNUNG2Column, value)
					End Set
				End Property

				Public Property RT_FIPASPRID3() As String
					Get
						Return CStr(Me.Get(CType(_container, K096AKTETable).RT_FIPASPRID3Column))
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, K096AKTETable).RT_FIPASPRID3Column, value)
					End Set
				End Property

				Public Property RT_FIPASPRBEZEICHNUNG3() As String
					Get
						Return CStr(Me.Get(CType(_container, K096AKTETable).RT_FIPASPRBEZEICHNUNG3Column))
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, K096AKTETable).RT_FIPASPRBEZEICHNUNG3Column, value)
					End Set
				End Property

				Public Property RT_FIPASPRID4() As String
					Get
						Return CStr(Me.Get(CType(_container, K096AKTETable).RT_FIPASPRID4Column))
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, K096AKTETable).RT_FIPASPRID4Column, value)
					End Set
				End Property

				Public Property RT_FIPASPRBEZEICHNUNG4() As String
					Get
						Return CStr(Me.Get(CType(_container, K096AKTETable).RT_FIPASPRBEZEICHNUNG4Column))
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, K096AKTETable).RT_FIPASPRBEZEICHNUNG4Column, value)
					End Set
				End Property
#End Region

#Region "Child Row Properties"
				'This code is in the Row part of the table!
				Default Public ReadOnly Property BV_COMBOWERTBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BV_COMBOWERTBERView.BV_COMBOWERTBERTable.BV_COMBOWERTBERRow
					Get
						' There are three outcomes: the existing row at rowIndex, a newly created
						' row when ensureRow is True, or Nothing.
						Dim row As BV_COMBOWERTBERView.BV_COMBOWERTBERTable.BV_COMBOWERTBERRow
						' The child table is fetched by name and cast. A table of a different type
						' registered under "BV_COMBOWERTBER" makes the cast throw
						' InvalidCastException.
						Dim ct As BV_COMBOWERTBERView.BV_COMBOWERTBERTable = CType(GetSafeChildTableProperties("BV_COMBOWERTBER"), BV_COMBOWERTBERView.BV_COMBOWERTBERTable)
						' Child rows are found through an index on REFPKEY, so only rows whose
						' REFPKEY equals this row's PKEY are counted, and their order is the order
						' the index returns. rowIndex is a position in that list, not a value of
						' IDX.
						Dim ndx As ObroFen.Data.Collections.ModelRowCollection = ct.IndexContainer.GetIndex({ct.REFPKEYColumn}).Rows(PKEY)
						' The test is strict. With 3 rows, positions 0 to 2 exist, and rowIndex 3
						' falls through to the ensureRow branch. A negative rowIndex passes this
						' test and goes to ndx.Item unchanged.
						If ndx.Count > rowIndex Then
							row = CType(ndx.Item(rowIndex), BV_COMBOWERTBERView.BV_COMBOWERTBERTable.BV_COMBOWERTBERRow)
						ElseIf ensureRow Then
							' Filler rows are added until position rowIndex exists. For example,
							' with 2 existing rows and rowIndex 4, three rows are created with IDX
							' 2, 3 and 4, and the last one is returned. The loop condition
							' re-reads ndx.Count, so it expects ndx to include the rows added by
							' ct.AddRow.
							Do
								' Each pass builds a new row from the child table, so every filler
								' row gets its own GUID PKEY and no row is reused.
								row = CType(ct.NewRow, BV_COMBOWERTBERView.BV_COMBOWERTBERTable.BV_COMBOWERTBERRow)
								' This overwrites the key that the child InitRow set from
								' RowIdentifier. The "N" format gives 32 hex digits with no
								' hyphens.
								row.PKEY = Guid.NewGuid.ToString("N")
								' REFPKEY must be set before AddRow, or the new row would not be
								' part of ndx and the loop would not see the count grow.
								row.REFPKEY = PKEY
								' IDX takes the count before the add, so new rows continue the
								' existing numbering without gaps: 0, 1, 2 and so on.
								row.IDX = ndx.Count
								' If AddRow throws partway through, the rows added in earlier
								' passes stay in the table, because the loop has no step that
								' removes them.
								ct.AddRow(row)
							Loop While ndx.Count <= rowIndex
						Else
							' Without ensureRow, a missing position gives Nothing and nothing is
							' created.
							row = Nothing
						End If
						' The result is the found row or the last row created. Filler rows made
						' before it are not returned, but they remain in the child table.
						Return row
					End Get
				End Property

				''' <summary>
				''' Both overloads are Default, so row(3) reaches combo rows by position and
				''' row("x") reaches them by IDDB. A call with one Integer argument binds to the
				''' position overload, not to an id.
				''' </summary>
				Default Public ReadOnly Property BV_COMBOWERTBER_Row(ByVal id As String, Optional ByVal ensureRow As Boolean = False, Optional ByVal skipRows As Integer = 0) As BV_COMBOWERTBERView.BV_COMBOWERTBERTable.BV_COMBOWERTBERRow
					Get
						' Unlike the position form, the result does not depend on where the row
						' sits among all of this parent's combo rows. Only its IDDB matters, plus
						' skipRows when the id has duplicates.
						Dim row As BV_COMBOWERTBERView.BV_COMBOWERTBERTable.BV_COMBOWERTBERRow
						Dim ct As BV_COMBOWERTBERView.BV_COMBOWERTBERTable = CType(GetSafeChildTableProperties("BV_COMBOWERTBER"), BV_COMBOWERTBERView.BV_COMBOWERTBERTable)
						' The index is keyed on REFPKEY and IDDB together, so ndx holds only this
						' parent's rows with IDDB equal to id. skipRows picks among duplicates of
						' the same id, where 0 is the first match.
						Dim ndx As ObroFen.Data.Collections.ModelRowCollection = ct.IndexContainer.GetIndex({ct.REFPKEYColumn, ct.IDDBColumn}).Rows(PKEY, id)
						' Without ensureRow, a missing id or too large a skipRows gives Nothing.
						If ndx.Count > skipRows Then
							' For example, with two rows carrying this id, skipRows 0 returns the
							' first and skipRows 1 the second, in the order the (REFPKEY, IDDB)
							' index gives.
							row = CType(ndx.Item(skipRows), BV_COMBOWERTBERView.BV_COMBOWERTBERTable.BV_COMBOWERTBERRow)
						ElseIf ensureRow Then
							' With skipRows 1 and no row for id, two rows with the same IDDB are
							' created and the second is returned.
							Do
								' Each pass adds one row to ndx. After the loop there are exactly
								' skipRows plus one rows with IDDB equal to id for this parent.
								row = CType(ct.NewRow, BV_COMBOWERTBERView.BV_COMBOWERTBERTable.BV_COMBOWERTBERRow)
								row.PKEY = Guid.NewGuid.ToString("N")
								row.REFPKEY = PKEY
								' Here ndx counts only rows carrying this id, so IDX is the
								' position among same-id rows, not among all combo rows of the
								' parent.
								row.IDX = ndx.Count
								' IDDB must be set before AddRow so the new row falls into the
								' (REFPKEY, IDDB) index that the loop condition reads.
								row.IDDB = id
								' PKEY, REFPKEY, IDX and IDDB are all set before AddRow, so the
								' row enters the table already matching both indexes.
								ct.AddRow(row)
							Loop While ndx.Count <= skipRows
						Else
							row = Nothing
						End If
						Return row
					End Get
				End Property

				''' <summary>
				''' Read-only: this enumerates the existing combo rows of this parent and never
				''' creates one. It is empty when none exist.
				''' </summary>
				Public ReadOnly Property BV_COMBOWERTBER_Rows() As IEnumerable(Of BV_COMBOWERTBERView.BV_COMBOWERTBERTable.BV_COMBOWERTBERRow)
					Get
						' This uses the same REFPKEY index as the position form of
						' BV_COMBOWERTBER_Row, so the nth item here is the row that rowIndex n
						' returns.
						Dim ct As BV_COMBOWERTBERView.BV_COMBOWERTBERTable = CType(GetSafeChildTableProperties("BV_COMBOWERTBER"), BV_COMBOWERTBERView.BV_COMBOWERTBERTable)
						Return ct.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {ct.REFPKEYColumn}).Rows(PKEY).AsEnumerable(Of BV_COMBOWERTBERView.BV_COMBOWERTBERTable.BV_COMBOWERTBERRow)()
					End Get
				End Property

				''' <summary>
				''' Only rows with both this parent's PKEY and IDDB equal to id are enumerated.
				''' Duplicates of the id all appear.
				''' </summary>
				Public ReadOnly Property BV_COMBOWERTBER_Rows(ByVal id As String) As IEnumerable(Of BV_COMBOWERTBERView.BV_COMBOWERTBERTable.BV_COMBOWERTBERRow)
					Get
						Dim ct As BV_COMBOWERTBERView.BV_COMBOWERTBERTable = CType(GetSafeChildTableProperties("BV_COMBOWERTBER"), BV_COMBOWERTBERView.BV_COMBOWERTBERTable)
						' This uses the same (REFPKEY, IDDB) index as the id form of
						' BV_COMBOWERTBER_Row, so the nth item here is the row that skipRows n
						' returns.
						Return ct.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {ct.REFPKEYColumn, ct.IDDBColumn}).Rows(PKEY, id).AsEnumerable(Of BV_COMBOWERTBERView.BV_COMBOWERTBERTable.BV_COMBOWERTBERRow)()
					End Get
				End Property

				''' <summary>
				''' The getter never creates rows and returns Nothing past the end. The setter
				''' creates filler rows up to index. For example, setting index 3 on an empty list
				''' creates rows 0 to 3, and only row 3 gets an IDDB.
				''' </summary>
				Public Property COMBOWERTId(ByVal index As Integer) As String
					Get
						' ensureRow False keeps the read free of side effects. A position past the
						' end and a row whose IDDB is unset both give Nothing.
						Dim row As BV_COMBOWERTBERView.BV_COMBOWERTBERTable.BV_COMBOWERTBERRow = Me.BV_COMBOWERTBER_Row(index, False)
						If row IsNot Nothing Then
							Return row.IDDB
						Else
							Return Nothing
						End If
					End Get
					Set(ByVal value As String)
						' ensureRow True means row is never Nothing here, so IDDB can be set
						' directly.
						Dim row As BV_COMBOWERTBERView.BV_COMBOWERTBERTable.BV_COMBOWERTBERRow = Me.BV_COMBOWERTBER_Row(index, True)
						row.IDDB = value
					End Set
				End Property
				''' <summary>
				''' The setter creates a row with IDDB = id when none matches, which links the id to
				''' the written COMBOWERT.
				''' </summary>
				Public Property COMBOWERTEl(ByVal id As String, Optional ByVal skipRows As Integer = 0) As String
					Get
						' skipRows is passed through, so COMBOWERTEl(id, 1) reads the second row
						' that carries that id.
						Dim row As BV_COMBOWERTBERView.BV_COMBOWERTBERTable.BV_COMBOWERTBERRow = Me.BV_COMBOWERTBER_Row(id, False, skipRows)
						If row IsNot Nothing Then
							Return row.COMBOWERT
						Else
							Return Nothing
						End If
					End Get
					Set(ByVal value As String)
						Dim row As BV_COMBOWERTBERView.BV_COMBOWERTBERTable.BV_COMBOWERTBERRow = Me.BV_COMBOWERTBER_Row(id, True, skipRows)
						' The row is ensured before the value is written. Even writing Nothing
						' therefore creates the row when id is missing.
						row.COMBOWERT = value
					End Set
				End Property
				''' <summary>
				''' The same list position as COMBOWERTId(index), so the id and the text of one
				''' entry stay on the same child row.
				''' </summary>
				Public Property COMBOWERTEl(ByVal index As Integer) As String
					Get
						' The getter reads COMBOWERT of the row at this position. The id form
						' reaches the same rows but selects them by IDDB instead of position.
						Dim row As BV_COMBOWERTBERView.BV_COMBOWERTBERTable.BV_COMBOWERTBERRow = Me.BV_COMBOWERTBER_Row(index, False)
						If row IsNot Nothing Then
							Return row.COMBOWERT
						Else
							Return Nothing
						End If
					End Get
					Set(ByVal value As String)
						Dim row As BV_COMBOWERTBERView.BV_COMBOWERTBERTable.BV_COMBOWERTBERRow = Me.BV_COMBOWERTBER_Row(index, True)
						' As with COMBOWERTId, setting a position past the end creates filler
						' rows, and their COMBOWERT stays unset.
						row.COMBOWERT = value
					End Set
				End Property
				''' <summary>
				''' id form: the setter creates the row for id if it is missing. skipRows selects
				''' among rows sharing the id.
				''' </summary>
				Public Property COMBOWERTAUSL01El(ByVal id As String, Optional ByVal skipRows As Integer = 0) As String
					Get
						' The id form and the position form of each property work on the same
						' BV_COMBOWERTBER rows. A value written through one form can be read
						' through the other when the row's place in each index is known.
						Dim row As BV_COMBOWERTBERView.BV_COMBOWERTBERTable.BV_COMBOWERTBERRow = Me.BV_COMBOWERTBER_Row(id, False, skipRows)
						If row IsNot Nothing Then
							Return row.COMBOWERTAUSL01
						Else
							Return Nothing
						End If
					End Get
					Set(ByVal value As String)
						Dim row As BV_COMBOWERTBERView.BV_COMBOWERTBERTable.BV_COMBOWERTBERRow = Me.BV_COMBOWERTBER_Row(id, True, skipRows)
						' Only COMBOWERTAUSL01 is written. COMBOWERT and IDDB keep their values,
						' except that a newly created row has just received its IDDB.
						row.COMBOWERTAUSL01 = value
					End Set
				End Property
				''' <summary>
				''' Position form: the setter fills gaps up to index, in the same way as
				''' COMBOWERTId.
				''' </summary>
				Public Property COMBOWERTAUSL01El(ByVal index As Integer) As String
					Get
						Dim row As BV_COMBOWERTBERView.BV_COMBOWERTBERTable.BV_COMBOWERTBERRow = Me.BV_COMBOWERTBER_Row(index, False)
						If row IsNot Nothing Then
							Return row.COMBOWERTAUSL01
						Else
							Return Nothing
						End If
					End Get
					Set(ByVal value As String)
						Dim row As BV_COMBOWERTBERView.BV_COMBOWERTBERTable.BV_COMBOWERTBERRow = Me.BV_COMBOWERTBER_Row(index, True)
						' Among the filler rows this setter creates, only the row at index gets
						' COMBOWERTAUSL01. The others carry just PKEY, REFPKEY and IDX.
						row.COMBOWERTAUSL01 = value
					End Set
				End Property
				''' <summary>
				''' COMBOWERTAUSL02El to COMBOWERTAUSL04El repeat the COMBOWERTAUSL01El pattern in
				''' an id form and a position form. Each reads and writes only its own column of the
				''' child row.
				''' </summary>
				Public Property COMBOWERTAUSL02El(ByVal id As String, Optional ByVal skipRows As Integer = 0) As String
					Get
						Dim row As BV_COMBOWERTBERView.BV_COMBOWERTBERTable.BV_COMBOWERTBERRow = Me.BV_COMBOWERTBER_Row(id, False, skipRows)
						If row IsNot Nothing Then
							Return row.COMBOWERTAUSL02
						Else
							Return Nothing
						End If
					End Get
					Set(ByVal value As String)
						Dim row As BV_COMBOWERTBERView.BV_COMBOWERTBERTable.BV_COMBOWERTBERRow = Me.BV_COMBOWERTBER_Row(id, True, skipRows)
						row.COMBOWERTAUSL02 = value
					End Set
				End Property
				Public Property COMBOWERTAUSL02El(ByVal index As Integer) As String
					Get
						Dim row As BV_COMBOWERTBERView.BV_COMBOWERTBERTable.BV_COMBOWERTBERRow = Me.BV_COMBOWERTBER_Row(index, False)
						If row IsNot Nothing Then
							Return row.COMBOWERTAUSL02
						Else
							Return Nothing
						End If
					End Get
					Set(ByVal value As String)
						Dim row As BV_COMBOWERTBERView.BV_COMBOWERTBERTable.BV_COMBOWERTBERRow = Me.BV_COMBOWERTBER_Row(index, True)
						row.COMBOWERTAUSL02 = value
					End Set
				End Property
				Public Property COMBOWERTAUSL03El(ByVal id As String, Optional ByVal skipRows As Integer = 0) As String
					Get
						Dim row As BV_COMBOWERTBERView.BV_COMBOWERTBERTable.BV_COMBOWERTBERRow = Me.BV_COMBOWERTBER_Row(id, False, skipRows)
						If row IsNot Nothing Then
							Return row.COMBOWERTAUSL03
						Else
							Return Nothing
						End If
					End Get
					Set(ByVal value As String)
						Dim row As BV_COMBOWERTBERView.BV_COMBOWERTBERTable.BV_COMBOWERTBERRow = Me.BV_COMBOWERTBER_Row(id, True, skipRows)
						row.COMBOWERTAUSL03 = value
					End Set
				End Property
				Public Property COMBOWERTAUSL03El(ByVal index As Integer) As String
					Get
						Dim row As BV_COMBOWERTBERView.BV_COMBOWERTBERTable.BV_COMBOWERTBERRow = Me.BV_COMBOWERTBER_Row(index, False)
						If row IsNot Nothing Then
							Return row.COMBOWERTAUSL03
						Else
							Return Nothing
						End If
					End Get
					Set(ByVal value As String)
						Dim row As BV_COMBOWERTBERView.BV_COMBOWERTBERTable.BV_COMBOWERTBERRow = Me.BV_COMBOWERTBER_Row(index, True)
						row.COMBOWERTAUSL03 = value
					End Set
				End Property
				Public Property COMBOWERTAUSL04El(ByVal id As String, Optional ByVal skipRows As Integer = 0) As String
					Get
						Dim row As BV_COMBOWERTBERView.BV_COMBOWERTBERTable.BV_COMBOWERTBERRow = Me.BV_COMBOWERTBER_Row(id, False, skipRows)
						If row IsNot Nothing Then
							Return row.COMBOWERTAUSL04
						Else
							Return Nothing
						End If
					End Get
					Set(ByVal value As String)
						Dim row As BV_COMBOWERTBERView.BV_COMBOWERTBERTable.BV_COMBOWERTBERRow = Me.BV_COMBOWERTBER_Row(id, True, skipRows)
						row.COMBOWERTAUSL04 = value
					End Set
				End Property
				Public Property COMBOWERTAUSL04El(ByVal index As Integer) As String
					Get
						Dim row As BV_COMBOWERTBERView.BV_COMBOWERTBERTable.BV_COMBOWERTBERRow = Me.BV_COMBOWERTBER_Row(index, False)
						If row IsNot Nothing Then
							Return row.COMBOWERTAUSL04
						Else
							Return Nothing
						End If
					End Get
					Set(ByVal value As String)
						Dim row As BV_COMBOWERTBERView.BV_COMBOWERTBERTable.BV_COMBOWERTBERRow = Me.BV_COMBOWERTBER_Row(index, True)
						row.COMBOWERTAUSL04 = value
					End Set
				End Property

				''' <summary>
				''' Not Default, unlike the combo overloads, so it has to be called by name. The
				''' filler and IDX rules are the same as in BV_COMBOWERTBER_Row.
				''' </summary>
				Public ReadOnly Property BEZFELDAUSLBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As BEZFELDAUSLBERView.BEZFELDAUSLBERTable.BEZFELDAUSLBERRow
					Get
						Dim row As BEZFELDAUSLBERView.BEZFELDAUSLBERTable.BEZFELDAUSLBERRow
						Dim ct As BEZFELDAUSLBERView.BEZFELDAUSLBERTable = CType(GetSafeChildTableProperties("BEZFELDAUSLBER"), BEZFELDAUSLBERView.BEZFELDAUSLBERTable)
						' This child has no IDDB-keyed overload, so its entries are reached by
						' position only, in the order the REFPKEY index returns.
						Dim ndx As ObroFen.Data.Collections.ModelRowCollection = ct.IndexContainer.GetIndex({ct.REFPKEYColumn}).Rows(PKEY)
						If ndx.Count > rowIndex Then
							row = CType(ndx.Item(rowIndex), BEZFELDAUSLBERView.BEZFELDAUSLBERTable.BEZFELDAUSLBERRow)
						ElseIf ensureRow Then
							Do
								row = CType(ct.NewRow, BEZFELDAUSLBERView.BEZFELDAUSLBERTable.BEZFELDAUSLBERRow)
								row.PKEY = Guid.NewGuid.ToString("N")
								row.REFPKEY = PKEY
								' As for combo rows, IDX takes the count before the add. A list
								' filled only through this property is therefore numbered 0, 1, 2
								' without gaps.
								row.IDX = ndx.Count
								ct.AddRow(row)
							Loop While ndx.Count <= rowIndex
						Else
							row = Nothing
						End If
						Return row
					End Get
				End Property

				''' <summary>
				''' Read-only: this enumerates the existing description field rows of this parent
				''' and never creates one.
				''' </summary>
				Public ReadOnly Property BEZFELDAUSLBER_Rows() As IEnumerable(Of BEZFELDAUSLBERView.BEZFELDAUSLBERTable.BEZFELDAUSLBERRow)
					Get
						Dim ct As BEZFELDAUSLBERView.BEZFELDAUSLBERTable = CType(GetSafeChildTableProperties("BEZFELDAUSLBER"), BEZFELDAUSLBERView.BEZFELDAUSLBERTable)
						' This uses the same REFPKEY index as BEZFELDAUSLBER_Row, so positions in
						' this enumeration match rowIndex.
						Return ct.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {ct.REFPKEYColumn}).Rows(PKEY).AsEnumerable(Of BEZFELDAUSLBERView.BEZFELDAUSLBERTable.BEZFELDAUSLBERRow)()
					End Get
				End Property

				''' <summary>
				''' Only VALUEDB is read and written. Setting a position past the end creates empty
				''' rows before it.
				''' </summary>
				Public Property BEZFELDAUSLEl(ByVal index As Integer) As String
					Get
						' With ensureRow False, the read creates nothing and returns Nothing past
						' the end.
						Dim row As BEZFELDAUSLBERView.BEZFELDAUSLBERTable.BEZFELDAUSLBERRow = Me.BEZFELDAUSLBER_Row(index, False)
						If row IsNot Nothing Then
							Return row.VALUEDB
						Else
							Return Nothing
						End If
					End Get
					Set(ByVal value As String)
						Dim row As BEZFELDAUSLBERView.BEZFELDAUSLBERTable.BEZFELDAUSLBERRow = Me.BEZFELDAUSLBER_Row(index, True)
						' Filler rows created before index keep VALUEDB unset, so reading their
						' positions gives Nothing.
						row.VALUEDB = value
					End Set
				End Property

				''' <summary>
				''' Reading this property is not side-effect free. If no USERDATAENIDBER row exists
				''' for this PKEY, one is created and added, so a simple read of LastModifiedBy or
				''' LastModifiedBy_DESC grows the child table.
				''' </summary>
				Public ReadOnly Property USERDATAENIDBER_Row() As USERDATAENIDBERTable.USERDATAENIDBERRow
					Get
						Dim row As USERDATAENIDBERTable.USERDATAENIDBERRow
						Dim ct As USERDATAENIDBERTable = CType(GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
						Dim ndx As ObroFen.Data.Collections.ModelRowCollection = ct.IndexContainer.GetIndex({ct.REFPKEYColumn}).Rows(PKEY)
						' Only the first matching row is used. Any further rows with the same
						' REFPKEY are never read or written here.
						If ndx.Count <> 0 Then
							row = CType(ndx.Item(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
						Else
							' No IDX is set on this single row. Its PKEY is replaced with a GUID
							' just as it is for list children.
							row = CType(ct.NewRow, USERDATAENIDBERTable.USERDATAENIDBERRow)
							row.PKEY = Guid.NewGuid.ToString("N")
							row.REFPKEY = PKEY
							' Once added, the row is found by the next read through the same
							' index, which the list helpers' loops also rely on. Repeated reads
							' therefore do not keep adding rows.
							ct.AddRow(row)
						End If
						Return row
					End Get
				End Property

				''' <summary>
				''' The value is stored in the USERDATAENIDBER child, not in a column of this table.
				''' The USERÄN columns of K096AKTE are separate and are not touched here.
				''' </summary>
				Public Property LastModifiedBy() As String
					Get
						Return USERDATAENIDBER_Row.VALUEDB
					End Get
					Set(ByVal value As String)
						' row is fetched once so that both writes go to the same child row. The
						' fetch itself may create that row, so even a setter call with an equal
						' value can add a row.
						Dim row As USERDATAENIDBERTable.USERDATAENIDBERRow = USERDATAENIDBER_Row
						' An equal value leaves the row untouched. A different value writes both
						' VALUEDB and VALUE, so the _DESC property then returns the same text as
						' the stored id until VALUE is changed elsewhere.
						If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(row.VALUEDB, value) Then
							row.VALUEDB = value
							row.VALUE = value
						End If
					End Set
				End Property
				''' <summary>
				''' This reads VALUE, which the LastModifiedBy setter keeps equal to VALUEDB.
				''' Reading it may still create the child row.
				''' </summary>
				Public ReadOnly Property LastModifiedBy_DESC() As String
					Get
						Return USERDATAENIDBER_Row.VALUE
					End Get
				End Property
				''' <summary>
				''' Same get-or-create rule as USERDATAENIDBER_Row: reading Author or Author_DESC
				''' adds a USERDATZUIDBER row when none exists.
				''' </summary>
				Public ReadOnly Property USERDATZUIDBER_Row() As USERDATZUIDBERTable.USERDATZUIDBERRow
					Get
						' Apart from the table name and the row type, this matches
						' USERDATAENIDBER_Row line for line.
						Dim row As USERDATZUIDBERTable.USERDATZUIDBERRow
						Dim ct As USERDATZUIDBERTable = CType(GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
						Dim ndx As ObroFen.Data.Collections.ModelRowCollection = ct.IndexContainer.GetIndex({ct.REFPKEYColumn}).Rows(PKEY)
						If ndx.Count <> 0 Then
							row = CType(ndx.Item(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
						Else
							row = CType(ct.NewRow, USERDATZUIDBERTable.USERDATZUIDBERRow)
							row.PKEY = Guid.NewGuid.ToString("N")
							row.REFPKEY = PKEY
							ct.AddRow(row)
						End If
						Return row
					End Get
				End Property

				''' <summary>
				''' The value is stored in the USERDATZUIDBER child. The USERZU column of this table
				''' is separate and is not touched here.
				''' </summary>
				Public Property Author() As String
					Get
						Return USERDATZUIDBER_Row.VALUEDB
					End Get
					Set(ByVal value As String)
						' As in LastModifiedBy, fetching the row may already create it, before the
						' comparison decides whether anything is written.
						Dim row As USERDATZUIDBERTable.USERDATZUIDBERRow = USERDATZUIDBER_Row
						' Same rule as LastModifiedBy: VALUEDB and VALUE change together, and only
						' when Compare.String reports a difference.
						If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(row.VALUEDB, value) Then
							row.VALUEDB = value
							row.VALUE = value
						End If
					End Set
				End Property
				''' <summary>
				''' This reads VALUE, which the Author setter keeps equal to VALUEDB. Reading it may
				''' still create the child row.
				''' </summary>
				Public ReadOnly Property Author_DESC() As String
					Get
						Return USERDATZUIDBER_Row.VALUE
					End Get
				End Property
#End Region

			End Class
#End Region

		End Class
		'K096AKTE Table
			
		Public Class USERDATAENIDBERTable
			Inherits ObroFen.Data.Specialized.ModelTable

#Region " Base Table Properties"
			''' <summary>
			''' The table has thirteen columns. In this file only PKEY, REFPKEY, VALUE and VALUEDB
			''' are written, all by K096AKTERow. The helpers here never set IDX, and the other ID
			''' and VALUE columns are neither read nor written in this file.
			''' </summary>
			Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)
			''' <summary>
			''' REFPKEY holds the PKEY of the owning K096AKTE row. Both the relation created in
			''' K096AKTETable and the helper lookups key on it.
			''' </summary>
			Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String)
			Public ReadOnly IDXColumn As Generic.ModelColumn(Of Integer)
			Public ReadOnly IDColumn As Generic.ModelColumn(Of String)
			Public ReadOnly IDFICColumn As Generic.ModelColumn(Of String)
			Public ReadOnly IDQMODEColumn As Generic.ModelColumn(Of String)
			Public ReadOnly IDINFOCONDPARAMColumn As Generic.ModelColumn(Of String)
			Public ReadOnly IDDBColumn As Generic.ModelColumn(Of String)
			Public ReadOnly VALUEColumn As Generic.ModelColumn(Of String)
			Public ReadOnly VALUEFICColumn As Generic.ModelColumn(Of String)
			Public ReadOnly VALUEQMODEColumn As Generic.ModelColumn(Of String)
			Public ReadOnly VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String)
			Public ReadOnly VALUEDBColumn As Generic.ModelColumn(Of String)
#End Region

			''' <summary>
			''' Used by Clone. It passes no parent table to MyBase.New.
			''' </summary>
			Protected Sub New()
				MyBase.New("USERDATAENIDBER")
				PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
				REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
				IDXColumn = New Generic.ModelColumn(Of Integer)("IDX", Nothing)
				IDColumn = New Generic.ModelColumn(Of String)("ID", Nothing)
				IDFICColumn = New Generic.ModelColumn(Of String)("IDFIC", Nothing)
				IDQMODEColumn = New Generic.ModelColumn(Of String)("IDQMODE", Nothing)
				IDINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
				IDDBColumn = New Generic.ModelColumn(Of String)("IDDB", Nothing)
				VALUEColumn = New Generic.ModelColumn(Of String)("VALUE", Nothing)
				VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
				VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
				VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB", Nothing)
				' AddColumns runs only after every column field is assigned, so no column is added
				' as Nothing. InitClass follows.
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' The parent is a K096AKTETable. Rows are tied to a parent record only by REFPKEY,
			''' which the K096AKTERow helpers set.
			''' </summary>
			Sub New(ByVal parentTable As K096AKTETable)
				' The table registers under "USERDATAENIDBER", the name K096AKTETable uses in
				' CreateRelation and GetSafeChildTableProperties, so this string has to match
				' those.
				MyBase.New("USERDATAENIDBER", parentTable)
				PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
				REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
				IDXColumn = New Generic.ModelColumn(Of Integer)("IDX", Nothing)
				IDColumn = New Generic.ModelColumn(Of String)("ID", Nothing)
				IDFICColumn = New Generic.ModelColumn(Of String)("IDFIC", Nothing)
				IDQMODEColumn = New Generic.ModelColumn(Of String)("IDQMODE", Nothing)
				IDINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
				IDDBColumn = New Generic.ModelColumn(Of String)("IDDB", Nothing)
				VALUEColumn = New Generic.ModelColumn(Of String)("VALUE", Nothing)
				VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
				VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
				VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB", Nothing)
				AddColumns()
				InitClass()
			End Sub

			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				' InitClone receives a table built by the parameterless constructor, so the clone
				' has the same thirteen columns.
				Return InitClone(New USERDATAENIDBERTable())
			End Function

			Protected Sub AddColumns()
				' PKEY, REFPKEY and IDX come first, then the ID group, then the VALUE group. The
				' constructors assign the columns in the same order.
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

			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				' Child rows get RowIdentifier as their first key. The Row helpers in K096AKTERow
				' then replace it with a GUID.
				result.Item(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			''' <summary>
			''' The returned row is initialized but not yet in the table. USERDATAENIDBER_Row sets
			''' PKEY and REFPKEY and then adds it with AddRow.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				'Must be overloaded, cause otherwise a nested table would be returned as Parent!!!!!!!!!
				Return InitRow(New USERDATAENIDBERRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType() As System.Type
				Get
					Return GetType(USERDATAENIDBERRow)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.ChildTable
				End Get
			End Property

#Region " TableRow "
			''' <summary>
			''' Typed row with one String or Integer property per column. Each property casts
			''' _container to USERDATAENIDBERTable to reach the column fields.
			''' </summary>
			Public Class USERDATAENIDBERRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(ByVal table As USERDATAENIDBERTable)
					MyBase.New(table)
				End Sub

#Region "Column Accessor"
				Public Property PKEY() As String
					Get
						Return CStr(Me.Get(CType(_container, USERDATAENIDBERTable).PKEYColumn))
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, USERDATAENIDBERTable).PKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEY() As String
					Get
						Return CStr(Me.Get(CType(_container, USERDATAENIDBERTable).REFPKEYColumn))
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
					End Set
				End Property

				''' <summary>
				''' Rows made by USERDATAENIDBER_Row get no IDX, so no code in this file sets this
				''' property.
				''' </summary>
				Public Property IDX() As Integer
					Get
						Return CInt(Me.Get(CType(_container, USERDATAENIDBERTable).IDXColumn))
					End Get
					Set(ByVal value As Integer)
						Me.Set(CType(_container, USERDATAENIDBERTable).IDXColumn, value)
					End Set
				End Property

				Public Property ID() As String
					Get
						Return CStr(Me.Get(CType(_container, USERDATAENIDBERTable).IDColumn))
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, USERDATAENIDBERTable).IDColumn, value)
					End Set
				End Property

				Public Property IDFIC() As String
					Get
						Return CStr(Me.Get(CType(_container, USERDATAENIDBERTable).IDFICColumn))
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, USERDATAENIDBERTable).IDFICColumn, value)
					End Set
				End Property

				Public Property IDQMODE() As String
					Get
						Return CStr(Me.Get(CType(_container, USERDATAENIDBERTable).IDQMODEColumn))
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
					End Set
				End Property

				Public Property IDINFOCONDPARAM() As String
					Get
						Return CStr(Me.Get(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn))
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
					End Set
				End Property

				Public Property IDDB() As String
					Get
						Return CStr(Me.Get(CType(_container, USERDATAENIDBERTable).IDDBColumn))
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, USERDATAENIDBERTable).IDDBColumn, value)
					End Set
				End Property

				''' <summary>
				''' The LastModifiedBy setter writes VALUE together with VALUEDB, and
				''' LastModifiedBy_DESC reads it.
				''' </summary>
				Public Property VALUE() As String
					Get
						Return CStr(Me.Get(CType(_container, USERDATAENIDBERTable).VALUEColumn))
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, USERDATAENIDBERTable).VALUEColumn, value)
					End Set
				End Property

				Public Property VALUEFIC() As String
					Get
						Return CStr(Me.Get(CType(_container, USERDATAENIDBERTable).VALUEFICColumn))
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
					End Set
				End Property

				Public Property VALUEQMODE() As String
					Get
						Return CStr(Me.Get(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn))
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM() As String
					Get
						Return CStr(Me.Get(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn))
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				''' <summary>
				''' LastModifiedBy reads VALUEDB, and its setter compares against it before writing.
				''' </summary>
				Public Property VALUEDB() As String
					Get
						Return CStr(Me.Get(CType(_container, USERDATAENIDBERTable).VALUEDBColumn))
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
					End Set
				End Property
#End Region
			End Class
#End Region

		End Class
		'USERDATAENIDBER Table
		Public Class USERDATZUIDBERTable
			Inherits ObroFen.Data.Specialized.ModelTable

#Region " Base Table Properties"
			''' <summary>
			''' This table has the same thirteen columns as USERDATAENIDBERTable under a different
			''' table name. The two lists stay identical only because each is written out in full.
			''' </summary>
			Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)
			Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String)
			Public ReadOnly IDXColumn As Generic.ModelColumn(Of Integer)
			Public ReadOnly IDColumn As Generic.ModelColumn(Of String)
			Public ReadOnly IDFICColumn As Generic.ModelColumn(Of String)
			Public ReadOnly IDQMODEColumn As Generic.ModelColumn(Of String)
			Public ReadOnly IDINFOCONDPARAMColumn As Generic.ModelColumn(Of String)
			Public ReadOnly IDDBColumn As Generic.ModelColumn(Of String)
			Public ReadOnly VALUEColumn As Generic.ModelColumn(Of String)
			Public ReadOnly VALUEFICColumn As Generic.ModelColumn(Of String)
			Public ReadOnly VALUEQMODEColumn As Generic.ModelColumn(Of String)
			Public ReadOnly VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String)
			Public ReadOnly VALUEDBColumn As Generic.ModelColumn(Of String)
#End Region

			''' <summary>
			''' Used by Clone. It passes no parent table to MyBase.New.
			''' </summary>
			Protected Sub New()
				MyBase.New("USERDATZUIDBER")
				PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
				REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
				IDXColumn = New Generic.ModelColumn(Of Integer)("IDX", Nothing)
				IDColumn = New Generic.ModelColumn(Of String)("ID", Nothing)
				IDFICColumn = New Generic.ModelColumn(Of String)("IDFIC", Nothing)
				IDQMODEColumn = New Generic.ModelColumn(Of String)("IDQMODE", Nothing)
				IDINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
				IDDBColumn = New Generic.ModelColumn(Of String)("IDDB", Nothing)
				VALUEColumn = New Generic.ModelColumn(Of String)("VALUE", Nothing)
				VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
				VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
				VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB", Nothing)
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' The parent is a K096AKTETable. Rows are tied to a parent record only by REFPKEY,
			''' which the K096AKTERow helpers set.
			''' </summary>
			Sub New(ByVal parentTable As K096AKTETable)
				' The table registers under "USERDATZUIDBER", the name K096AKTETable uses for its
				' relation and for GetSafeChildTableProperties.
				MyBase.New("USERDATZUIDBER", parentTable)
				PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
				REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
				IDXColumn = New Generic.ModelColumn(Of Integer)("IDX", Nothing)
				IDColumn = New Generic.ModelColumn(Of String)("ID", Nothing)
				IDFICColumn = New Generic.ModelColumn(Of String)("IDFIC", Nothing)
				IDQMODEColumn = New Generic.ModelColumn(Of String)("IDQMODE", Nothing)
				IDINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
				IDDBColumn = New Generic.ModelColumn(Of String)("IDDB", Nothing)
				VALUEColumn = New Generic.ModelColumn(Of String)("VALUE", Nothing)
				VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
				VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
				VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB", Nothing)
				AddColumns()
				InitClass()
			End Sub

			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New USERDATZUIDBERTable())
			End Function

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
			''' The rule is the same as in USERDATAENIDBERTable: the first key is RowIdentifier, and
			''' USERDATZUIDBER_Row replaces it with a GUID.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			Public Overrides Function NewRow() As ModelRowBase
				'Must be overloaded, cause otherwise a nested table would be returned as Parent!!!!!!!!!
				Return InitRow(New USERDATZUIDBERRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType() As System.Type
				Get
					Return GetType(USERDATZUIDBERRow)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.ChildTable
				End Get
			End Property

#Region " TableRow "
			''' <summary>
			''' Typed row of USERDATZUIDBERTable. The Author properties of K096AKTERow use its
			''' VALUEDB and VALUE.
			''' </summary>
			Public Class USERDATZUIDBERRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(ByVal table As USERDATZUIDBERTable)
					MyBase.New(table)
				End Sub

#Region "Column Accessor"
				Public Property PKEY() As String
					Get
						Return CStr(Me.Get(CType(_container, USERDATZUIDBERTable).PKEYColumn))
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, USERDATZUIDBERTable).PKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEY() As String
					Get
						Return CStr(Me.Get(CType(_container, USERDATZUIDBERTable).REFPKEYColumn))
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
					End Set
				End Property

				Public Property IDX() As Integer
					Get
						Return CInt(Me.Get(CType(_container, USERDATZUIDBERTable).IDXColumn))
					End Get
					Set(ByVal value As Integer)
						Me.Set(CType(_container, USERDATZUIDBERTable).IDXColumn, value)
					End Set
				End Property

				Public Property ID() As String
					Get
						Return CStr(Me.Get(CType(_container, USERDATZUIDBERTable).IDColumn))
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, USERDATZUIDBERTable).IDColumn, value)
					End Set
				End Property

				Public Property IDFIC() As String
					Get
						Return CStr(Me.Get(CType(_container, USERDATZUIDBERTable).IDFICColumn))
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, USERDATZUIDBERTable).IDFICColumn, value)
					End Set
				End Property

				Public Property IDQMODE() As String
					Get
						Return CStr(Me.Get(CType(_container, USERDATZUIDBERTable).IDQMODEColumn))
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
					End Set
				End Property

				Public Property IDINFOCONDPARAM() As String
					Get
						Return CStr(Me.Get(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn))
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
					End Set
				End Property

				Public Property IDDB() As String
					Get
						Return CStr(Me.Get(CType(_container, USERDATZUIDBERTable).IDDBColumn))
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, USERDATZUIDBERTable).IDDBColumn, value)
					End Set
				End Property

				''' <summary>
				''' The Author setter writes VALUE together with VALUEDB, and Author_DESC reads it.
				''' </summary>
				Public Property VALUE() As String
					Get
						Return CStr(Me.Get(CType(_container, USERDATZUIDBERTable).VALUEColumn))
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, USERDATZUIDBERTable).VALUEColumn, value)
					End Set
				End Property

				Public Property VALUEFIC() As String
					Get
						Return CStr(Me.Get(CType(_container, USERDATZUIDBERTable).VALUEFICColumn))
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
					End Set
				End Property

				Public Property VALUEQMODE() As String
					Get
						Return CStr(Me.Get(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn))
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM() As String
					Get
						Return CStr(Me.Get(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn))
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				''' <summary>
				''' Author reads VALUEDB, and the Author setter compares the new value with it
				''' before writing.
				''' </summary>
				Public Property VALUEDB() As String
					Get
						Return CStr(Me.Get(CType(_container, USERDATZUIDBERTable).VALUEDBColumn))
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
					End Set
				End Property
#End Region
			End Class
#End Region

		End Class
		'USERDATZUIDBER Table
		Partial Public Class K096AKTERowView
			Inherits ModelRowView

			''' <summary>
			''' DisplayName uses the bare column name without the "K096AKTE_" prefix of the
			''' property.
			''' </summary>
			<System.ComponentModel.DisplayName("BEZEICHNUNG")>
			Public Property K096AKTE_BEZEICHNUNG() As String
				Get
					' Every property here casts _container to K096AKTEView and goes through the
					' view column, which wraps the table column bound in CreateColumns. For a row
					' view created by any other view type, the cast throws InvalidCastException.
					Return Me.Get(CType(_container, K096AKTEView).K096AKTE_BEZEICHNUNGColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(CType(_container, K096AKTEView).K096AKTE_BEZEICHNUNGColumn, Value)
				End Set
			End Property

			''' <summary>
			''' Each DisplayName attribute gives the table column name. If a column is renamed, its
			''' attribute has to be updated by hand.
			''' </summary>
			<System.ComponentModel.DisplayName("BEZFELD")>
			Public Property K096AKTE_BEZFELD() As String
				Get
					Return Me.Get(CType(_container, K096AKTEView).K096AKTE_BEZFELDColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(CType(_container, K096AKTEView).K096AKTE_BEZFELDColumn, Value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("DATUMÄN1")>
			Public Property K096AKTE_DATUMÄN1() As Date
				Get
					' The Date properties go through the Date view column, unlike
					' K096AKTETable.K096AKTERow, whose getters convert with CDate.
					Return Me.Get(CType(_container, K096AKTEView).K096AKTE_DATUMÄN1Column)
				End Get
				Set(ByVal Value As Date)
					Me.Set(CType(_container, K096AKTEView).K096AKTE_DATUMÄN1Column, Value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("DATUMÄN2")>
			Public Property K096AKTE_DATUMÄN2() As Date
				Get
					Return Me.Get(CType(_container, K096AKTEView).K096AKTE_DATUMÄN2Column)
				End Get
				Set(ByVal Value As Date)
					Me.Set(CType(_container, K096AKTEView).K096AKTE_DATUMÄN2Column, Value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("DATUMÄN3")>
			Public Property K096AKTE_DATUMÄN3() As Date
				Get
					Return Me.Get(CType(_container, K096AKTEView).K096AKTE_DATUMÄN3Column)
				End Get
				Set(ByVal Value As Date)
					Me.Set(CType(_container, K096AKTEView).K096AKTE_DATUMÄN3Column, Value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("DATUMOBLIGA")>
			Public Property K096AKTE_DATUMOBLIGA() As Integer
				Get
					' The view column is typed ModelColumn(Of Integer, Integer), so Get returns an
					' Integer and no cast is needed under Option Strict.
					Return Me.Get(CType(_container, K096AKTEView).K096AKTE_DATUMOBLIGAColumn)
				End Get
				Set(ByVal Value As Integer)
					Me.Set(CType(_container, K096AKTEView).K096AKTE_DATUMOBLIGAColumn, Value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("DATUMZU")>
			Public Property K096AKTE_DATUMZU() As Date
				Get
					Return Me.Get(CType(_container, K096AKTEView).K096AKTE_DATUMZUColumn)
				End Get
				Set(ByVal Value As Date)
					Me.Set(CType(_container, K096AKTEView).K096AKTE_DATUMZUColumn, Value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("DEFKNDEIG")>
			Public Property K096AKTE_DEFKNDEIG() As Integer
				Get
					Return Me.Get(CType(_container, K096AKTEView).K096AKTE_DEFKNDEIGColumn)
				End Get
				Set(ByVal Value As Integer)
					Me.Set(CType(_container, K096AKTEView).K096AKTE_DEFKNDEIGColumn, Value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("FESTPROG")>
			Public Property K096AKTE_FESTPROG() As Integer
				Get
					Return Me.Get(CType(_container, K096AKTEView).K096AKTE_FESTPROGColumn)
				End Get
				Set(ByVal Value As Integer)
					Me.Set(CType(_container, K096AKTEView).K096AKTE_FESTPROGColumn, Value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("FREMDTAB")>
			Public Property K096AKTE_FREMDTAB() As Integer
				Get
					Return Me.Get(CType(_container, K096AKTEView).K096AKTE_FREMDTABColumn)
				End Get
				Set(ByVal Value As Integer)
					Me.Set(CType(_container, K096AKTEView).K096AKTE_FREMDTABColumn, Value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("IDFELD")>
			Public Property K096AKTE_IDFELD() As String
				Get
					Return Me.Get(CType(_container, K096AKTEView).K096AKTE_IDFELDColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(CType(_container, K096AKTEView).K096AKTE_IDFELDColumn, Value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("KEINEINTRAG")>
			Public Property K096AKTE_KEINEINTRAG() As Integer
				Get
					Return Me.Get(CType(_container, K096AKTEView).K096AKTE_KEINEINTRAGColumn)
				End Get
				Set(ByVal Value As Integer)
					Me.Set(CType(_container, K096AKTEView).K096AKTE_KEINEINTRAGColumn, Value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("KENNWORT")>
			Public Property K096AKTE_KENNWORT() As String
				Get
					Return Me.Get(CType(_container, K096AKTEView).K096AKTE_KENNWORTColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(CType(_container, K096AKTEView).K096AKTE_KENNWORTColumn, Value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("LEEREINTRAG")>
			Public Property K096AKTE_LEEREINTRAG() As String
				Get
					Return Me.Get(CType(_container, K096AKTEView).K096AKTE_LEEREINTRAGColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(CType(_container, K096AKTEView).K096AKTE_LEEREINTRAGColumn, Value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("MITDATUM")>
			Public Property K096AKTE_MITDATUM() As Integer
				Get
					Return Me.Get(CType(_container, K096AKTEView).K096AKTE_MITDATUMColumn)
				End Get
				Set(ByVal Value As Integer)
					Me.Set(CType(_container, K096AKTEView).K096AKTE_MITDATUMColumn, Value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("ORDERBYKLAUSEL")>
			Public Property K096AKTE_ORDERBYKLAUSEL() As String
				Get
					Return Me.Get(CType(_container, K096AKTEView).K096AKTE_ORDERBYKLAUSELColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(CType(_container, K096AKTEView).K096AKTE_ORDERBYKLAUSELColumn, Value)
				End Set
			End Property

			''' <summary>
			''' Writing PKEY through the view changes the key that child rows reference in REFPKEY.
			''' Existing children keep the old value unless the relation updates them.
			''' </summary>
			<System.ComponentModel.DisplayName("PKEY")>
			Public Property K096AKTE_PKEY() As String
				Get
					Return Me.Get(CType(_container, K096AKTEView).K096AKTE_PKEYColumn)
				End Get
				Set(ByVal Value As String)
					' The write goes through the view column to the table's PKEY column, which
					' InitRow first filled with the shared initialPrimaryKeyValue.
					Me.Set(CType(_container, K096AKTEView).K096AKTE_PKEYColumn, Value)
				End Set
			End Property

			''' <summary>
			''' The properties follow the view column order, so the four BEZEICHNUNG properties come
			''' before the four ID properties.
			''' </summary>
			<System.ComponentModel.DisplayName("RT_FIPASPRBEZEICHNUNG1")>
			Public Property K096AKTE_RT_FIPASPRBEZEICHNUNG1() As String
				Get
					Return Me.Get(CType(_container, K096AKTEView).K096AKTE_RT_FIPASPRBEZEICHNUNG1Column)
				End Get
				Set(ByVal Value As String)
					Me.Set(CType(_container, K096AKTEView).K096AKTE_RT_FIPASPRBEZEICHNUNG1Column, Value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("RT_FIPASPRBEZEICHNUNG2")>
			Public Property K096AKTE_RT_FIPASPRBEZEICHNUNG2() As String
				Get
					Return Me.Get(CType(_container, K096AKTEView).K096AKTE_RT_FIPASPRBEZEICHNUNG2Column)
				End Get
				Set(ByVal Value As String)
					Me.Set(CType(_container, K096AKTEView).K096AKTE_RT_FIPASPRBEZEICHNUNG2Column, Value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("RT_FIPASPRBEZEICHNUNG3")>
			Public Property K096AKTE_RT_FIPASPRBEZEICHNUNG3() As String
				Get
					Return Me.Get(CType(_container, K096AKTEView).K096AKTE_RT_FIPASPRBEZEICHNUNG3Column)
				End Get
				Set(ByVal Value As String)
					Me.Set(CType(_container, K096AKTEView).K096AKTE_RT_FIPASPRBEZEICHNUNG3Column, Value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("RT_FIPASPRBEZEICHNUNG4")>
			Public Property K096AKTE_RT_FIPASPRBEZEICHNUNG4() As String
				Get
					Return Me.Get(CType(_container, K096AKTEView).K096AKTE_RT_FIPASPRBEZEICHNUNG4Column)
				End Get
				Set(ByVal Value As String)
					Me.Set(CType(_container, K096AKTEView).K096AKTE_RT_FIPASPRBEZEICHNUNG4Column, Value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("RT_FIPASPRID1")>
			Public Property K096AKTE_RT_FIPASPRID1() As String
				Get
					Return Me.Get(CType(_container, K096AKTEView).K096AKTE_RT_FIPASPRID1Column)
				End Get
				Set(ByVal Value As String)
					Me.Set(CType(_container, K096AKTEView).K096AKTE_RT_FIPASPRID1Column, Value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("RT_FIPASPRID2")>
			Public Property K096AKTE_RT_FIPASPRID2() As String
				Get
					Return Me.Get(CType(_container, K096AKTEView).K096AKTE_RT_FIPASPRID2Column)
				End Get
				Set(ByVal Value As String)
					Me.Set(CType(_container, K096AKTEView).K096AKTE_RT_FIPASPRID2Column, Value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("RT_FIPASPRID3")>
			Public Property K096AKTE_RT_FIPASPRID3() As String
				Get
					Return Me.Get(CType(_container, K096AKTEView).K096AKTE_RT_FIPASPRID3Column)
				End Get
				Set(ByVal Value As String)
					Me.Set(CType(_container, K096AKTEView).K096AKTE_RT_FIPASPRID3Column, Value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("RT_FIPASPRID4")>
			Public Property K096AKTE_RT_FIPASPRID4() As String
				Get
					Return Me.Get(CType(_container, K096AKTEView).K096AKTE_RT_FIPASPRID4Column)
				End Get
				Set(ByVal Value As String)
					Me.Set(CType(_container, K096AKTEView).K096AKTE_RT_FIPASPRID4Column, Value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("TABNAME")>
			Public Property K096AKTE_TABNAME() As String
				Get
					Return Me.Get(CType(_container, K096AKTEView).K096AKTE_TABNAMEColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(CType(_container, K096AKTEView).K096AKTE_TABNAMEColumn, Value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("TOOLTIPTEXT")>
			Public Property K096AKTE_TOOLTIPTEXT() As String
				Get
					Return Me.Get(CType(_container, K096AKTEView).K096AKTE_TOOLTIPTEXTColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(CType(_container, K096AKTEView).K096AKTE_TOOLTIPTEXTColumn, Value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("USERÄN1")>
			Public Property K096AKTE_USERÄN1() As String
				Get
					Return Me.Get(CType(_container, K096AKTEView).K096AKTE_USERÄN1Column)
				End Get
				Set(ByVal Value As String)
					Me.Set(CType(_container, K096AKTEView).K096AKTE_USERÄN1Column, Value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("USERÄN2")>
			Public Property K096AKTE_USERÄN2() As String
				Get
					Return Me.Get(CType(_container, K096AKTEView).K096AKTE_USERÄN2Column)
				End Get
				Set(ByVal Value As String)
					Me.Set(CType(_container, K096AKTEView).K096AKTE_USERÄN2Column, Value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("USERÄN3")>
			Public Property K096AKTE_USERÄN3() As String
				Get
					Return Me.Get(CType(_container, K096AKTEView).K096AKTE_USERÄN3Column)
				End Get
				Set(ByVal Value As String)
					Me.Set(CType(_container, K096AKTEView).K096AKTE_USERÄN3Column, Value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("USERZU")>
			Public Property K096AKTE_USERZU() As String
				Get
					Return Me.Get(CType(_container, K096AKTEView).K096AKTE_USERZUColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(CType(_container, K096AKTEView).K096AKTE_USERZUColumn, Value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("WHEREKLAUSEL")>
			Public Property K096AKTE_WHEREKLAUSEL() As String
				Get
					Return Me.Get(CType(_container, K096AKTEView).K096AKTE_WHEREKLAUSELColumn)
				End Get
				Set(ByVal Value As String)
					' WHEREKLAUSEL closes the list of 32 properties, one per view column, in the
					' same order as the view column fields.
					Me.Set(CType(_container, K096AKTEView).K096AKTE_WHEREKLAUSELColumn, Value)
				End Set
			End Property

		End Class

	End Class

#End Region

End Namespace
