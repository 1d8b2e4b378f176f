' Defines a typed data model for the K021 records. K021Table holds twenty-one typed columns and
' owns thirteen child tables. K021Row gives typed fields plus indexed and single-row access to
' those children, and K021View with K021RowView shows the same columns under K021_-prefixed names.
' A K021Table built from a document adds its columns, then creates its child tables, then creates
' one relation per child from PKEY to the child's REFPKEY, and only then calls InitClass. Child
' rows are found through an index on each child's REFPKEY column, filtered by the parent row's
' PKEY, and the accessors can create missing children with a GUID key, the parent key and a
' position number. Two user-data child tables are declared inside K021View and back the
' LastModifiedBy and Author properties of K021Row.
Option Strict On
Option Explicit On

Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports PatConstants
Imports ObroFen.Common.CommonFunctions

Namespace BaseTypes.P6.K021
	''' <summary>
	''' View named "K021" over a K021Table. It can be built over a whole table (directly or from a
	''' document) or over a parent row and relation. Its columns are view-level wrappers created in
	''' CreateColumns, and its rows are K021RowView objects made by NewRow.
	''' </summary>
	Public Class K021View
		Inherits Data.Specialized.ModelView

		''' <summary>
		''' Each field wraps the same-named K021Table column under a K021_ prefix and repeats its
		''' element type. The fields stay Nothing until CreateColumns assigns them, and the
		''' read-only properties below only return them, so reading one earlier yields Nothing.
		''' </summary>
		Protected _K021_ABRCODEColumn As Data.Generic.ModelColumn(Of String, String)
		Protected _K021_ANZINTEXTColumn As Data.Generic.ModelColumn(Of Int32, Int32)
		Protected _K021_BEZEICHNUNGColumn As Data.Generic.ModelColumn(Of String, String)
		Protected _K021_DATUMÄN1Column As Data.Generic.ModelColumn(Of DateTime, DateTime)
		Protected _K021_DATUMÄN2Column As Data.Generic.ModelColumn(Of DateTime, DateTime)
		Protected _K021_DATUMÄN3Column As Data.Generic.ModelColumn(Of DateTime, DateTime)
		Protected _K021_DATUMZUColumn As Data.Generic.ModelColumn(Of DateTime, DateTime)
		Protected _K021_EINHWERTColumn As Data.Generic.ModelColumn(Of Decimal, Decimal)
		Protected _K021_EINHWERTAUSBEAColumn As Data.Generic.ModelColumn(Of Int32, Int32)
		Protected _K021_ERMITBASColumn As Data.Generic.ModelColumn(Of String, String)
		Protected _K021_FESTPROGColumn As Data.Generic.ModelColumn(Of Int32, Int32)
		Protected _K021_KENNWORTANZColumn As Data.Generic.ModelColumn(Of String, String)
		Protected _K021_KENNWORTMNGColumn As Data.Generic.ModelColumn(Of String, String)
		Protected _K021_MARKEANZColumn As Data.Generic.ModelColumn(Of Int32, Int32)
		Protected _K021_MARKEMNGColumn As Data.Generic.ModelColumn(Of Int32, Int32)
		''' <summary>
		''' Wraps the table's PKEY column, the value every child relation and every child lookup in
		''' K021Row is keyed on. Unlike the table column, this wrapper is created without IsPKey.
		''' </summary>
		Protected _K021_PKEYColumn As Data.Generic.ModelColumn(Of String, String)
		Protected _K021_STATUSDSColumn As Data.Generic.ModelColumn(Of String, String)
		Protected _K021_USERÄN1Column As Data.Generic.ModelColumn(Of String, String)
		Protected _K021_USERÄN2Column As Data.Generic.ModelColumn(Of String, String)
		Protected _K021_USERÄN3Column As Data.Generic.ModelColumn(Of String, String)
		Protected _K021_USERZUColumn As Data.Generic.ModelColumn(Of String, String)

		''' <summary>
		''' Builds a new K021Table for the document. That constructor also creates the thirteen
		''' child tables and their relations, and the result is then passed to the table overload
		''' below.
		''' </summary>
		Public Sub New(ByVal document As K021Document)
			Me.New(New K021Table(document))
		End Sub

		''' <summary>
		''' Passes the view name "K021" and the table to the base view. CreateColumns later fetches
		''' the table from _tables by that same key "K021".
		''' </summary>
		Public Sub New(ByVal mt As K021Table)
			MyBase.New("K021", mt)
		End Sub

		''' <summary>
		''' Builds the view from a parent row view and a relation rather than from a table, still
		''' under the name "K021".
		''' </summary>
		Public Sub New(ByVal parentRow As K021RowView, ByVal relation As Data.ModelRelation)
			MyBase.New("K021", parentRow, relation)
		End Sub

		''' <summary>
		''' Same as the overload above, but takes a raw K021Table.K021Row instead of a row view.
		''' </summary>
		Public Sub New(ByVal parentRow As K021Table.K021Row, ByVal relation As Data.ModelRelation)
			MyBase.New("K021", parentRow, relation)
		End Sub


		''' <summary>
		''' Creates one view column per K021Table column and adds it to the view's Columns, ordered
		''' alphabetically by the column suffix rather than in the table's own order from
		''' AddColumns. Each ModelColumn(Of T, T) pairs the view name (K021_ plus the table column
		''' name) with the table column it reads. The generic arguments repeat that column's type:
		''' String, Int32, DateTime or Decimal.
		''' </summary>
		Protected Overrides Sub CreateColumns()
			' The CType throws an InvalidCastException if the entry stored under "K021" is not a
			' K021Table. If the entry is Nothing, the first member access inside the With block
			' throws a NullReferenceException instead.
			With CType(_tables("K021"), K021Table)
				_K021_ABRCODEColumn = New Data.Generic.ModelColumn(Of String, String)("K021_ABRCODE", .ABRCODEColumn)
				Me.Columns.Add(_K021_ABRCODEColumn)
				_K021_ANZINTEXTColumn = New Data.Generic.ModelColumn(Of Int32, Int32)("K021_ANZINTEXT", .ANZINTEXTColumn)
				Me.Columns.Add(_K021_ANZINTEXTColumn)
				_K021_BEZEICHNUNGColumn = New Data.Generic.ModelColumn(Of String, String)("K021_BEZEICHNUNG", .BEZEICHNUNGColumn)
				Me.Columns.Add(_K021_BEZEICHNUNGColumn)
				_K021_DATUMÄN1Column = New Data.Generic.ModelColumn(Of DateTime, DateTime)("K021_DATUMÄN1", .DATUMÄN1Column)
				Me.Columns.Add(_K021_DATUMÄN1Column)
				_K021_DATUMÄN2Column = New Data.Generic.ModelColumn(Of DateTime, DateTime)("K021_DATUMÄN2", .DATUMÄN2Column)
				Me.Columns.Add(_K021_DATUMÄN2Column)
				_K021_DATUMÄN3Column = New Data.Generic.ModelColumn(Of DateTime, DateTime)("K021_DATUMÄN3", .DATUMÄN3Column)
				Me.Columns.Add(_K021_DATUMÄN3Column)
				_K021_DATUMZUColumn = New Data.Generic.ModelColumn(Of DateTime, DateTime)("K021_DATUMZU", .DATUMZUColumn)
				Me.Columns.Add(_K021_DATUMZUColumn)
				' EINHWERT is the only Decimal column. A type change in K021Table must be mirrored
				' both here and in the field and property declarations, because the generic
				' arguments are spelled out each time.
				_K021_EINHWERTColumn = New Data.Generic.ModelColumn(Of Decimal, Decimal)("K021_EINHWERT", .EINHWERTColumn)
				Me.Columns.Add(_K021_EINHWERTColumn)
				_K021_EINHWERTAUSBEAColumn = New Data.Generic.ModelColumn(Of Int32, Int32)("K021_EINHWERTAUSBEA", .EINHWERTAUSBEAColumn)
				Me.Columns.Add(_K021_EINHWERTAUSBEAColumn)
				_K021_ERMITBASColumn = New Data.Generic.ModelColumn(Of String, String)("K021_ERMITBAS", .ERMITBASColumn)
				Me.Columns.Add(_K021_ERMITBASColumn)
				_K021_FESTPROGColumn = New Data.Generic.ModelColumn(Of Int32, Int32)("K021_FESTPROG", .FESTPROGColumn)
				Me.Columns.Add(_K021_FESTPROGColumn)
				_K021_KENNWORTANZColumn = New Data.Generic.ModelColumn(Of String, String)("K021_KENNWORTANZ", .KENNWORTANZColumn)
				Me.Columns.Add(_K021_KENNWORTANZColumn)
				_K021_KENNWORTMNGColumn = New Data.Generic.ModelColumn(Of String, String)("K021_KENNWORTMNG", .KENNWORTMNGColumn)
				Me.Columns.Add(_K021_KENNWORTMNGColumn)
				_K021_MARKEANZColumn = New Data.Generic.ModelColumn(Of Int32, Int32)("K021_MARKEANZ", .MARKEANZColumn)
				Me.Columns.Add(_K021_MARKEANZColumn)
				_K021_MARKEMNGColumn = New Data.Generic.ModelColumn(Of Int32, Int32)("K021_MARKEMNG", .MARKEMNGColumn)
				Me.Columns.Add(_K021_MARKEMNGColumn)
				' The key column is wrapped exactly like the others. Nothing in this method marks
				' the view column as a key.
				_K021_PKEYColumn = New Data.Generic.ModelColumn(Of String, String)("K021_PKEY", .PKEYColumn)
				Me.Columns.Add(_K021_PKEYColumn)
				_K021_STATUSDSColumn = New Data.Generic.ModelColumn(Of String, String)("K021_STATUSDS", .STATUSDSColumn)
				Me.Columns.Add(_K021_STATUSDSColumn)
				_K021_USERÄN1Column = New Data.Generic.ModelColumn(Of String, String)("K021_USERÄN1", .USERÄN1Column)
				Me.Columns.Add(_K021_USERÄN1Column)
				_K021_USERÄN2Column = New Data.Generic.ModelColumn(Of String, String)("K021_USERÄN2", .USERÄN2Column)
				Me.Columns.Add(_K021_USERÄN2Column)
				_K021_USERÄN3Column = New Data.Generic.ModelColumn(Of String, String)("K021_USERÄN3", .USERÄN3Column)
				Me.Columns.Add(_K021_USERÄN3Column)
				_K021_USERZUColumn = New Data.Generic.ModelColumn(Of String, String)("K021_USERZU", .USERZUColumn)
				Me.Columns.Add(_K021_USERZUColumn)
			End With
		End Sub


		''' <summary>
		''' Returns the view column built in CreateColumns; Nothing before that method has run. The
		''' K021RowView properties read their values through these accessors.
		''' </summary>
		Public ReadOnly Property K021_ABRCODEColumn() As Data.Generic.ModelColumn(Of String, String)
			Get
				Return _K021_ABRCODEColumn
			End Get
		End Property

		Public ReadOnly Property K021_ANZINTEXTColumn() As Data.Generic.ModelColumn(Of Int32, Int32)
			Get
				Return _K021_ANZINTEXTColumn
			End Get
		End Property

		Public ReadOnly Property K021_BEZEICHNUNGColumn() As Data.Generic.ModelColumn(Of String, String)
			Get
				Return _K021_BEZEICHNUNGColumn
			End Get
		End Property

		Public ReadOnly Property K021_DATUMÄN1Column() As Data.Generic.ModelColumn(Of DateTime, DateTime)
			Get
				Return _K021_DATUMÄN1Column
			End Get
		End Property

		Public ReadOnly Property K021_DATUMÄN2Column() As Data.Generic.ModelColumn(Of DateTime, DateTime)
			Get
				Return _K021_DATUMÄN2Column
			End Get
		End Property

		Public ReadOnly Property K021_DATUMÄN3Column() As Data.Generic.ModelColumn(Of DateTime, DateTime)
			Get
				Return _K021_DATUMÄN3Column
			End Get
		End Property

		Public ReadOnly Property K021_DATUMZUColumn() As Data.Generic.ModelColumn(Of DateTime, DateTime)
			Get
				Return _K021_DATUMZUColumn
			End Get
		End Property

		''' <summary>
		''' K021RowView.K021_EINHWERT goes through this Decimal column. The view column and the
		''' table column must keep the same type for that property's Get and Set to compile under
		''' Option Strict.
		''' </summary>
		Public ReadOnly Property K021_EINHWERTColumn() As Data.Generic.ModelColumn(Of Decimal, Decimal)
			Get
				Return _K021_EINHWERTColumn
			End Get
		End Property

		Public ReadOnly Property K021_EINHWERTAUSBEAColumn() As Data.Generic.ModelColumn(Of Int32, Int32)
			Get
				Return _K021_EINHWERTAUSBEAColumn
			End Get
		End Property

		Public ReadOnly Property K021_ERMITBASColumn() As Data.Generic.ModelColumn(Of String, String)
			Get
				Return _K021_ERMITBASColumn
			End Get
		End Property

		Public ReadOnly Property K021_FESTPROGColumn() As Data.Generic.ModelColumn(Of Int32, Int32)
			Get
				Return _K021_FESTPROGColumn
			End Get
		End Property

		Public ReadOnly Property K021_KENNWORTANZColumn() As Data.Generic.ModelColumn(Of String, String)
			Get
				Return _K021_KENNWORTANZColumn
			End Get
		End Property

		Public ReadOnly Property K021_KENNWORTMNGColumn() As Data.Generic.ModelColumn(Of String, String)
			Get
				Return _K021_KENNWORTMNGColumn
			End Get
		End Property

		Public ReadOnly Property K021_MARKEANZColumn() As Data.Generic.ModelColumn(Of Int32, Int32)
			Get
				Return _K021_MARKEANZColumn
			End Get
		End Property

		Public ReadOnly Property K021_MARKEMNGColumn() As Data.Generic.ModelColumn(Of Int32, Int32)
			Get
				Return _K021_MARKEMNGColumn
			End Get
		End Property

		''' <summary>
		''' K021RowView.K021_PKEY reads and writes through this column, which wraps the table's key.
		''' </summary>
		Public ReadOnly Property K021_PKEYColumn() As Data.Generic.ModelColumn(Of String, String)
			Get
				Return _K021_PKEYColumn
			End Get
		End Property

		Public ReadOnly Property K021_STATUSDSColumn() As Data.Generic.ModelColumn(Of String, String)
			Get
				Return _K021_STATUSDSColumn
			End Get
		End Property

		Public ReadOnly Property K021_USERÄN1Column() As Data.Generic.ModelColumn(Of String, String)
			Get
				Return _K021_USERÄN1Column
			End Get
		End Property

		Public ReadOnly Property K021_USERÄN2Column() As Data.Generic.ModelColumn(Of String, String)
			Get
				Return _K021_USERÄN2Column
			End Get
		End Property

		Public ReadOnly Property K021_USERÄN3Column() As Data.Generic.ModelColumn(Of String, String)
			Get
				Return _K021_USERÄN3Column
			End Get
		End Property

		Public ReadOnly Property K021_USERZUColumn() As Data.Generic.ModelColumn(Of String, String)
			Get
				Return _K021_USERZUColumn
			End Get
		End Property

		''' <summary>
		''' Wraps each inner table row in a K021RowView bound to this view. The CType throws an
		''' InvalidCastException for any inner row that is not a K021Table.K021Row, so only rows of
		''' a K021Table can be shown through this view.
		''' </summary>
		Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
			Return New K021RowView(Me, CType(innerRow, K021Table.K021Row))
		End Function

		''' <summary>
		''' Reports K021RowView, the type NewRow builds; the two must change together.
		''' </summary>
		Public Overrides ReadOnly Property RowType() As Type
			Get
				Return GetType(K021RowView)
			End Get
		End Property

		''' <summary>
		''' The typed K021 table. It has twenty-one public read-only columns and two construction
		''' paths, and the document-bound path also creates the child tables and relations that
		''' K021Row navigates.
		''' </summary>
		Public Class K021Table
			Inherits Data.Specialized.ModelTable

			''' <summary>
			''' The column fields are ReadOnly, so only a constructor can assign them, and
			''' AddColumns reads all of them. Each constructor must therefore create every column
			''' before calling AddColumns. PKEY is the only column marked IsPKey.
			''' </summary>
			Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String)
			Public ReadOnly DATUMÄN1Column As Data.Generic.ModelColumn(Of DateTime)
			Public ReadOnly USERÄN1Column As Data.Generic.ModelColumn(Of String)
			Public ReadOnly DATUMÄN2Column As Data.Generic.ModelColumn(Of DateTime)
			Public ReadOnly USERÄN2Column As Data.Generic.ModelColumn(Of String)
			Public ReadOnly DATUMÄN3Column As Data.Generic.ModelColumn(Of DateTime)
			Public ReadOnly USERÄN3Column As Data.Generic.ModelColumn(Of String)
			Public ReadOnly DATUMZUColumn As Data.Generic.ModelColumn(Of DateTime)
			Public ReadOnly USERZUColumn As Data.Generic.ModelColumn(Of String)
			Public ReadOnly BEZEICHNUNGColumn As Data.Generic.ModelColumn(Of String)
			Public ReadOnly MARKEANZColumn As Data.Generic.ModelColumn(Of Int32)
			Public ReadOnly MARKEMNGColumn As Data.Generic.ModelColumn(Of Int32)
			Public ReadOnly KENNWORTANZColumn As Data.Generic.ModelColumn(Of String)
			Public ReadOnly KENNWORTMNGColumn As Data.Generic.ModelColumn(Of String)
			Public ReadOnly ERMITBASColumn As Data.Generic.ModelColumn(Of String)
			Public ReadOnly FESTPROGColumn As Data.Generic.ModelColumn(Of Int32)
			Public ReadOnly ABRCODEColumn As Data.Generic.ModelColumn(Of String)
			Public ReadOnly EINHWERTColumn As Data.Generic.ModelColumn(Of Decimal)
			Public ReadOnly EINHWERTAUSBEAColumn As Data.Generic.ModelColumn(Of Int32)
			Public ReadOnly ANZINTEXTColumn As Data.Generic.ModelColumn(Of Int32)
			Public ReadOnly STATUSDSColumn As Data.Generic.ModelColumn(Of String)

			''' <summary>
			''' Parameterless constructor used by Clone. It builds and adds the same columns and
			''' calls InitClass, but passes no document to the base and creates no child tables or
			''' relations.
			''' </summary>
			Protected Sub New()
				MyBase.New("K021")
				PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY") With {
					.IsPKey = True
				}
				DATUMÄN1Column = New Data.Generic.ModelColumn(Of DateTime)("DATUMÄN1")
				USERÄN1Column = New Data.Generic.ModelColumn(Of String)("USERÄN1")
				DATUMÄN2Column = New Data.Generic.ModelColumn(Of DateTime)("DATUMÄN2")
				USERÄN2Column = New Data.Generic.ModelColumn(Of String)("USERÄN2")
				DATUMÄN3Column = New Data.Generic.ModelColumn(Of DateTime)("DATUMÄN3")
				USERÄN3Column = New Data.Generic.ModelColumn(Of String)("USERÄN3")
				DATUMZUColumn = New Data.Generic.ModelColumn(Of DateTime)("DATUMZU")
				USERZUColumn = New Data.Generic.ModelColumn(Of String)("USERZU")
				BEZEICHNUNGColumn = New Data.Generic.ModelColumn(Of String)("BEZEICHNUNG")
				MARKEANZColumn = New Data.Generic.ModelColumn(Of Int32)("MARKEANZ")
				MARKEMNGColumn = New Data.Generic.ModelColumn(Of Int32)("MARKEMNG")
				KENNWORTANZColumn = New Data.Generic.ModelColumn(Of String)("KENNWORTANZ")
				KENNWORTMNGColumn = New Data.Generic.ModelColumn(Of String)("KENNWORTMNG")
				ERMITBASColumn = New Data.Generic.ModelColumn(Of String)("ERMITBAS")
				FESTPROGColumn = New Data.Generic.ModelColumn(Of Int32)("FESTPROG")
				ABRCODEColumn = New Data.Generic.ModelColumn(Of String)("ABRCODE")
				EINHWERTColumn = New Data.Generic.ModelColumn(Of Decimal)("EINHWERT")
				EINHWERTAUSBEAColumn = New Data.Generic.ModelColumn(Of Int32)("EINHWERTAUSBEA")
				ANZINTEXTColumn = New Data.Generic.ModelColumn(Of Int32)("ANZINTEXT")
				STATUSDSColumn = New Data.Generic.ModelColumn(Of String)("STATUSDS")

				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Document-bound constructor, and the order of its steps matters. The columns must
			''' already be in Columns before CreateRelation looks up Me.Columns("PKEY").
			''' CreateChildTables must run before the relations, because each relation reaches its
			''' child through Me(childName, "REFPKEY"). InitClass comes last, after both the columns
			''' and the relations exist.
			''' </summary>
			Public Sub New(ByVal document As K021Document)
				MyBase.New("K021", document)
				PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY") With {
					.IsPKey = True
				}
				DATUMÄN1Column = New Data.Generic.ModelColumn(Of DateTime)("DATUMÄN1")
				USERÄN1Column = New Data.Generic.ModelColumn(Of String)("USERÄN1")
				DATUMÄN2Column = New Data.Generic.ModelColumn(Of DateTime)("DATUMÄN2")
				USERÄN2Column = New Data.Generic.ModelColumn(Of String)("USERÄN2")
				DATUMÄN3Column = New Data.Generic.ModelColumn(Of DateTime)("DATUMÄN3")
				USERÄN3Column = New Data.Generic.ModelColumn(Of String)("USERÄN3")
				DATUMZUColumn = New Data.Generic.ModelColumn(Of DateTime)("DATUMZU")
				USERZUColumn = New Data.Generic.ModelColumn(Of String)("USERZU")
				BEZEICHNUNGColumn = New Data.Generic.ModelColumn(Of String)("BEZEICHNUNG")
				MARKEANZColumn = New Data.Generic.ModelColumn(Of Int32)("MARKEANZ")
				MARKEMNGColumn = New Data.Generic.ModelColumn(Of Int32)("MARKEMNG")
				KENNWORTANZColumn = New Data.Generic.ModelColumn(Of String)("KENNWORTANZ")
				KENNWORTMNGColumn = New Data.Generic.ModelColumn(Of String)("KENNWORTMNG")
				ERMITBASColumn = New Data.Generic.ModelColumn(Of String)("ERMITBAS")
				FESTPROGColumn = New Data.Generic.ModelColumn(Of Int32)("FESTPROG")
				ABRCODEColumn = New Data.Generic.ModelColumn(Of String)("ABRCODE")
				EINHWERTColumn = New Data.Generic.ModelColumn(Of Decimal)("EINHWERT")
				EINHWERTAUSBEAColumn = New Data.Generic.ModelColumn(Of Int32)("EINHWERTAUSBEA")
				ANZINTEXTColumn = New Data.Generic.ModelColumn(Of Int32)("ANZINTEXT")
				STATUSDSColumn = New Data.Generic.ModelColumn(Of String)("STATUSDS")

				AddColumns()
				' CreateChildTables is Overridable and is called from inside the constructor. An
				' override in a derived class therefore runs before that class's own field
				' initializers and constructor body.
				CreateChildTables()

				' Creates one relation per child table, each from this table's PKEY to the child's
				' REFPKEY and named K021_ plus the child name; the last argument is True for all
				' thirteen. Each child name here must match the name that child table was created
				' under, or the Me(name, "REFPKEY") lookup cannot find it.
				CreateRelation("K021_GRBEZPLURS1BER", Me.Columns("PKEY"), Me("GRBEZPLURS1BER", "REFPKEY"), True)
				CreateRelation("K021_GRBEZPLURS2BER", Me.Columns("PKEY"), Me("GRBEZPLURS2BER", "REFPKEY"), True)
				CreateRelation("K021_GRBEZPLURS3BER", Me.Columns("PKEY"), Me("GRBEZPLURS3BER", "REFPKEY"), True)
				CreateRelation("K021_GRBEZPLURS4BER", Me.Columns("PKEY"), Me("GRBEZPLURS4BER", "REFPKEY"), True)
				CreateRelation("K021_GRBEZPLURS5BER", Me.Columns("PKEY"), Me("GRBEZPLURS5BER", "REFPKEY"), True)
				CreateRelation("K021_GRBEZSINGS1BER", Me.Columns("PKEY"), Me("GRBEZSINGS1BER", "REFPKEY"), True)
				CreateRelation("K021_GRBEZSINGS2BER", Me.Columns("PKEY"), Me("GRBEZSINGS2BER", "REFPKEY"), True)
				CreateRelation("K021_GRBEZSINGS3BER", Me.Columns("PKEY"), Me("GRBEZSINGS3BER", "REFPKEY"), True)
				CreateRelation("K021_GRBEZSINGS4BER", Me.Columns("PKEY"), Me("GRBEZSINGS4BER", "REFPKEY"), True)
				CreateRelation("K021_GRBEZSINGS5BER", Me.Columns("PKEY"), Me("GRBEZSINGS5BER", "REFPKEY"), True)
				' IDBER follows the same PKEY-to-REFPKEY pattern as the GRBEZ tables. K021Row.El
				' reads and writes its VALUEDB by position.
				CreateRelation("K021_IDBER", Me.Columns("PKEY"), Me("IDBER", "REFPKEY"), True)
				' The two user-data relations link the single-row children behind LastModifiedBy
				' and Author. Their tables are declared in K021View rather than in view classes of
				' their own.
				CreateRelation("K021_USERDATAENIDBER", Me.Columns("PKEY"), Me("USERDATAENIDBER", "REFPKEY"), True)
				CreateRelation("K021_USERDATZUIDBER", Me.Columns("PKEY"), Me("USERDATZUIDBER", "REFPKEY"), True)

				InitClass()
			End Sub

			''' <summary>
			''' Starts from the parameterless constructor, so the new table has the columns but not
			''' the document link, child tables or relations that the other constructor sets up. It
			''' then hands the table to InitClone and returns that result.
			''' </summary>
			Public Overrides Function Clone() As Data.ModelTable
				Return InitClone(New K021Table)
			End Function

			''' <summary>
			''' Adds the column fields in a fixed order with PKEY first; this is the table's own
			''' column order. Both constructors call this once, after every field has been assigned.
			''' </summary>
			Protected Sub AddColumns()
				Me.Columns.Add(PKEYColumn)
				Me.Columns.Add(DATUMÄN1Column)
				Me.Columns.Add(USERÄN1Column)
				Me.Columns.Add(DATUMÄN2Column)
				Me.Columns.Add(USERÄN2Column)
				Me.Columns.Add(DATUMÄN3Column)
				Me.Columns.Add(USERÄN3Column)
				Me.Columns.Add(DATUMZUColumn)
				Me.Columns.Add(USERZUColumn)
				Me.Columns.Add(BEZEICHNUNGColumn)
				Me.Columns.Add(MARKEANZColumn)
				Me.Columns.Add(MARKEMNGColumn)
				Me.Columns.Add(KENNWORTANZColumn)
				Me.Columns.Add(KENNWORTMNGColumn)
				Me.Columns.Add(ERMITBASColumn)
				Me.Columns.Add(FESTPROGColumn)
				Me.Columns.Add(ABRCODEColumn)
				Me.Columns.Add(EINHWERTColumn)
				Me.Columns.Add(EINHWERTAUSBEAColumn)
				Me.Columns.Add(ANZINTEXTColumn)
				Me.Columns.Add(STATUSDSColumn)

			End Sub

			''' <summary>
			''' Creates the thirteen child tables, giving each this table as its parent. Only the
			''' construction matters here: later code reaches the children by name, through Me(name,
			''' "REFPKEY") in the relations and through GetSafeChildTableProperties in K021Row, not
			''' through these locals. The ten GRBEZ tables and IDBER come from their own view
			''' classes; the two user-data tables are the ones declared in K021View.
			''' </summary>
			Protected Overridable Sub CreateChildTables()
				Dim grbezplurs1berTable As New GRBEZPLURS1BERView.GRBEZPLURS1BERTable(Me)
				Dim grbezplurs2berTable As New GRBEZPLURS2BERView.GRBEZPLURS2BERTable(Me)
				Dim grbezplurs3berTable As New GRBEZPLURS3BERView.GRBEZPLURS3BERTable(Me)
				Dim grbezplurs4berTable As New GRBEZPLURS4BERView.GRBEZPLURS4BERTable(Me)
				Dim grbezplurs5berTable As New GRBEZPLURS5BERView.GRBEZPLURS5BERTable(Me)
				Dim grbezsings1berTable As New GRBEZSINGS1BERView.GRBEZSINGS1BERTable(Me)
				Dim grbezsings2berTable As New GRBEZSINGS2BERView.GRBEZSINGS2BERTable(Me)
				Dim grbezsings3berTable As New GRBEZSINGS3BERView.GRBEZSINGS3BERTable(Me)
				Dim grbezsings4berTable As New GRBEZSINGS4BERView.GRBEZSINGS4BERTable(Me)
				Dim grbezsings5berTable As New GRBEZSINGS5BERView.GRBEZSINGS5BERTable(Me)
				Dim idberTable As New IDBERView.IDBERTable(Me)
				' The K021View qualifier selects the user-data tables nested in the view class.
				' Their constructors accept only a K021Table as parent.
				Dim userdataenidberTable As New K021View.USERDATAENIDBERTable(Me)
				Dim userdatzuidberTable As New K021View.USERDATZUIDBERTable(Me)

			End Sub


			''' <summary>
			''' Returns a view over this whole table. The parentRelation and parentRow arguments are
			''' not passed on.
			''' </summary>
			Public Overrides Function CreateView(ByVal parentRelation As Data.ModelRelation, ByVal parentRow As ModelRowBase) As Data.ModelView
				Return New K021View(Me)
			End Function

			''' <summary>
			''' Seeds each new K021Row's primary key with initialPrimaryKeyValue. The user-data
			''' child tables instead use the row's RowIdentifier.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As Data.ModelRow) As Data.ModelRow
				result(PrimaryKeyColumn) = initialPrimaryKeyValue
				Return result
			End Function

			''' <summary>
			''' Builds a K021Row bound to this table and runs it through InitRow. The child
			''' accessors in K021Row follow their own NewRow calls with an explicit AddRow.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New K021Row(Me))
			End Function

			''' <summary>
			''' Reports K021Row, the type NewRow creates; keep the two in step.
			''' </summary>
			Public Overrides ReadOnly Property RowType() As Type
				Get
					Return GetType(K021Row)
				End Get
			End Property

			''' <summary>
			''' Reports this table's member of enumTableKind. Both user-data child tables report a
			''' different member.
			''' </summary>
			Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
				Get
					Return enumTableKind.po7_Standard_T8MandantspezifischeDatenbank
				End Get
			End Property

			''' <summary>
			''' One K021 record. The scalar properties read and write through the table's column
			''' fields, casting _container to K021Table on every access, so the row must belong to a
			''' K021Table. The remaining properties navigate the child tables by this row's PKEY.
			''' </summary>
			Public Class K021Row
				Inherits Data.ModelRow

				Public Sub New(ByVal table As K021Table)
					MyBase.New(table)
				End Sub


				''' <summary>
				''' Every child accessor below filters the child's REFPKEY index by this value and
				''' copies it into the REFPKEY of any child it creates.
				''' </summary>
				Public Property PKEY() As String
					Get
						Return Me.Get(CType(_container, K021Table).PKEYColumn)
					End Get
					Set(ByVal Value As String)
						Me.Set(CType(_container, K021Table).PKEYColumn, Value)
					End Set
				End Property

				''' <summary>
				''' The date and user property pairs are plain column accessors. Nothing in this
				''' class fills them automatically.
				''' </summary>
				Public Property DATUMÄN1() As DateTime
					Get
						Return Me.Get(CType(_container, K021Table).DATUMÄN1Column)
					End Get
					Set(ByVal Value As DateTime)
						Me.Set(CType(_container, K021Table).DATUMÄN1Column, Value)
					End Set
				End Property

				Public Property USERÄN1() As String
					Get
						Return Me.Get(CType(_container, K021Table).USERÄN1Column)
					End Get
					Set(ByVal Value As String)
						Me.Set(CType(_container, K021Table).USERÄN1Column, Value)
					End Set
				End Property

				Public Property DATUMÄN2() As DateTime
					Get
						Return Me.Get(CType(_container, K021Table).DATUMÄN2Column)
					End Get
					Set(ByVal Value As DateTime)
						Me.Set(CType(_container, K021Table).DATUMÄN2Column, Value)
					End Set
				End Property

				Public Property USERÄN2() As String
					Get
						Return Me.Get(CType(_container, K021Table).USERÄN2Column)
					End Get
					Set(ByVal Value As String)
						Me.Set(CType(_container, K021Table).USERÄN2Column, Value)
					End Set
				End Property

				Public Property DATUMÄN3() As DateTime
					Get
						Return Me.Get(CType(_container, K021Table).DATUMÄN3Column)
					End Get
					Set(ByVal Value As DateTime)
						Me.Set(CType(_container, K021Table).DATUMÄN3Column, Value)
					End Set
				End Property

				Public Property USERÄN3() As String
					Get
						Return Me.Get(CType(_container, K021Table).USERÄN3Column)
					End Get
					Set(ByVal Value As String)
						Me.Set(CType(_container, K021Table).USERÄN3Column, Value)
					End Set
				End Property

				Public Property DATUMZU() As DateTime
					Get
						Return Me.Get(CType(_container, K021Table).DATUMZUColumn)
					End Get
					Set(ByVal Value As DateTime)
						Me.Set(CType(_container, K021Table).DATUMZUColumn, Value)
					End Set
				End Property

				Public Property USERZU() As String
					Get
						Return Me.Get(CType(_container, K021Table).USERZUColumn)
					End Get
					Set(ByVal Value As String)
						Me.Set(CType(_container, K021Table).USERZUColumn, Value)
					End Set
				End Property

				Public Property BEZEICHNUNG() As String
					Get
						Return Me.Get(CType(_container, K021Table).BEZEICHNUNGColumn)
					End Get
					Set(ByVal Value As String)
						Me.Set(CType(_container, K021Table).BEZEICHNUNGColumn, Value)
					End Set
				End Property

				''' <summary>
				''' The MARKE and KENNWORT pairs and FESTPROG, EINHWERTAUSBEA and ANZINTEXT are
				''' plain typed accessors. Int32 columns read back as Int32 and String columns as
				''' String, with no conversion done in this class.
				''' </summary>
				Public Property MARKEANZ() As Int32
					Get
						Return Me.Get(CType(_container, K021Table).MARKEANZColumn)
					End Get
					Set(ByVal Value As Int32)
						Me.Set(CType(_container, K021Table).MARKEANZColumn, Value)
					End Set
				End Property

				Public Property MARKEMNG() As Int32
					Get
						Return Me.Get(CType(_container, K021Table).MARKEMNGColumn)
					End Get
					Set(ByVal Value As Int32)
						Me.Set(CType(_container, K021Table).MARKEMNGColumn, Value)
					End Set
				End Property

				Public Property KENNWORTANZ() As String
					Get
						Return Me.Get(CType(_container, K021Table).KENNWORTANZColumn)
					End Get
					Set(ByVal Value As String)
						Me.Set(CType(_container, K021Table).KENNWORTANZColumn, Value)
					End Set
				End Property

				Public Property KENNWORTMNG() As String
					Get
						Return Me.Get(CType(_container, K021Table).KENNWORTMNGColumn)
					End Get
					Set(ByVal Value As String)
						Me.Set(CType(_container, K021Table).KENNWORTMNGColumn, Value)
					End Set
				End Property

				Public Property ERMITBAS() As String
					Get
						Return Me.Get(CType(_container, K021Table).ERMITBASColumn)
					End Get
					Set(ByVal Value As String)
						Me.Set(CType(_container, K021Table).ERMITBASColumn, Value)
					End Set
				End Property

				Public Property FESTPROG() As Int32
					Get
						Return Me.Get(CType(_container, K021Table).FESTPROGColumn)
					End Get
					Set(ByVal Value As Int32)
						Me.Set(CType(_container, K021Table).FESTPROGColumn, Value)
					End Set
				End Property

				Public Property ABRCODE() As String
					Get
						Return Me.Get(CType(_container, K021Table).ABRCODEColumn)
					End Get
					Set(ByVal Value As String)
						Me.Set(CType(_container, K021Table).ABRCODEColumn, Value)
					End Set
				End Property

				''' <summary>
				''' EINHWERT is the only Decimal field of the row, matching the table's Decimal
				''' column.
				''' </summary>
				Public Property EINHWERT() As Decimal
					Get
						Return Me.Get(CType(_container, K021Table).EINHWERTColumn)
					End Get
					Set(ByVal Value As Decimal)
						Me.Set(CType(_container, K021Table).EINHWERTColumn, Value)
					End Set
				End Property

				Public Property EINHWERTAUSBEA() As Int32
					Get
						Return Me.Get(CType(_container, K021Table).EINHWERTAUSBEAColumn)
					End Get
					Set(ByVal Value As Int32)
						Me.Set(CType(_container, K021Table).EINHWERTAUSBEAColumn, Value)
					End Set
				End Property

				Public Property ANZINTEXT() As Int32
					Get
						Return Me.Get(CType(_container, K021Table).ANZINTEXTColumn)
					End Get
					Set(ByVal Value As Int32)
						Me.Set(CType(_container, K021Table).ANZINTEXTColumn, Value)
					End Set
				End Property

				Public Property STATUSDS() As String
					Get
						Return Me.Get(CType(_container, K021Table).STATUSDSColumn)
					End Get
					Set(ByVal Value As String)
						Me.Set(CType(_container, K021Table).STATUSDSColumn, Value)
					End Set
				End Property

				''' <summary>
				''' Returns the child row at position rowIndex among this row's GRBEZPLURS1BER
				''' children, found through the child table's index on REFPKEY filtered by this
				''' row's PKEY. If there are too few rows, it returns Nothing when ensureRow is
				''' False; when ensureRow is True it appends rows until that position exists and
				''' returns the last one appended. This is the class's default property, so row(i)
				''' and row(i, True) both call it.
				''' </summary>
				Default Public ReadOnly Property GRBEZPLURS1BER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As GRBEZPLURS1BERView.GRBEZPLURS1BERTable.GRBEZPLURS1BERRow
					Get
						Dim result As GRBEZPLURS1BERView.GRBEZPLURS1BERTable.GRBEZPLURS1BERRow
						' Fetches the child table by the name it was created under. The type
						' argument must match that table's class.
						Dim childTable As GRBEZPLURS1BERView.GRBEZPLURS1BERTable = GetSafeChildTableProperties(Of GRBEZPLURS1BERView.GRBEZPLURS1BERTable)("GRBEZPLURS1BER")
						' The row collection for this parent is taken only once. The fill loop
						' below therefore depends on this collection reflecting the rows later
						' added through AddRow, because its exit test rereads rows.Count.
						Dim rows As Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
						' Position in the index, not the IDX value, selects the row. A negative
						' rowIndex always takes this branch, since any count exceeds it.
						If rows.Count > rowIndex Then
							result = CType(rows(rowIndex), GRBEZPLURS1BERView.GRBEZPLURS1BERTable.GRBEZPLURS1BERRow)
						ElseIf ensureRow = True Then
							' Example: with two children at positions 0 and 1 and rowIndex 4, the
							' loop adds rows with IDX 2, 3 and 4 and returns the IDX 4 row. With
							' rowIndex equal to the count it adds exactly one row. The Do form
							' runs the body at least once, which this branch needs since it is
							' reached only when rows.Count is not above rowIndex.
							Do
								result = CType(childTable.NewRow, GRBEZPLURS1BERView.GRBEZPLURS1BERTable.GRBEZPLURS1BERRow)
								' Each new child gets a fresh GUID in the 32-hex-digit "N" format
								' as its own key, replacing whatever InitRow put there.
								result.PKEY() = System.Guid.NewGuid.ToString("N")
								result.REFPKEY() = Me.PKEY
								' IDX takes the count from before the add, so new rows carry on
								' the numbering from the current count. The IDX of existing rows
								' is neither checked nor renumbered.
								result.IDX() = rows.Count
								childTable.AddRow(result)
							Loop While rows.Count <= rowIndex
						Else
							result = Nothing
						End If
						Return result
					End Get
				End Property

				''' <summary>
				''' Enumerates all of this row's GRBEZPLURS1BER children in the order the REFPKEY
				''' index holds them. Unlike the indexed accessor, it never creates rows.
				''' </summary>
				Public ReadOnly Property GRBEZPLURS1BER_Rows() As IEnumerable(Of GRBEZPLURS1BERView.GRBEZPLURS1BERTable.GRBEZPLURS1BERRow)
					Get
						Dim childTable As GRBEZPLURS1BERView.GRBEZPLURS1BERTable = GetSafeChildTableProperties(Of GRBEZPLURS1BERView.GRBEZPLURS1BERTable)("GRBEZPLURS1BER")
						Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of GRBEZPLURS1BERView.GRBEZPLURS1BERTable.GRBEZPLURS1BERRow)
					End Get
				End Property


				''' <summary>
				''' String access to one GRBEZPLURS1BER child's VALUEDB. The getter passes no
				''' ensureRow, so a missing position returns Nothing and adds no rows. The setter
				''' passes True: setting index 3 on a row with one child first creates children at
				''' positions 1, 2 and 3, and only the last one gets the value.
				''' </summary>
				Public Property GRBEZPLURS1El(ByVal index As Int32) As String
					Get
						Dim row As GRBEZPLURS1BERView.GRBEZPLURS1BERTable.GRBEZPLURS1BERRow
						row = GRBEZPLURS1BER_Row(index)
						If row IsNot Nothing Then
							Return row.VALUEDB()
						Else
							Return Nothing
						End If
					End Get
					Set(value As String)
						GRBEZPLURS1BER_Row(index, True).VALUEDB() = value
					End Set
				End Property


				''' <summary>
				''' Same lookup-and-fill logic as GRBEZPLURS1BER_Row, against the GRBEZPLURS2BER
				''' child table. It is not the default property, so it must be called by name.
				''' </summary>
				Public ReadOnly Property GRBEZPLURS2BER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As GRBEZPLURS2BERView.GRBEZPLURS2BERTable.GRBEZPLURS2BERRow
					Get
						Dim result As GRBEZPLURS2BERView.GRBEZPLURS2BERTable.GRBEZPLURS2BERRow
						Dim childTable As GRBEZPLURS2BERView.GRBEZPLURS2BERTable = GetSafeChildTableProperties(Of GRBEZPLURS2BERView.GRBEZPLURS2BERTable)("GRBEZPLURS2BER")
						Dim rows As Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
						If rows.Count > rowIndex Then
							result = CType(rows(rowIndex), GRBEZPLURS2BERView.GRBEZPLURS2BERTable.GRBEZPLURS2BERRow)
						ElseIf ensureRow = True Then
							' Fills up to rowIndex exactly as in the first accessor: GUID key,
							' this row's PKEY as REFPKEY, and the pre-add count as IDX.
							Do
								result = CType(childTable.NewRow, GRBEZPLURS2BERView.GRBEZPLURS2BERTable.GRBEZPLURS2BERRow)
								result.PKEY() = System.Guid.NewGuid.ToString("N")
								result.REFPKEY() = Me.PKEY
								result.IDX() = rows.Count
								childTable.AddRow(result)
							Loop While rows.Count <= rowIndex
						Else
							result = Nothing
						End If
						Return result
					End Get
				End Property

				''' <summary>
				''' Lists the GRBEZPLURS2BER children through the same REFPKEY index, without
				''' creating any.
				''' </summary>
				Public ReadOnly Property GRBEZPLURS2BER_Rows() As IEnumerable(Of GRBEZPLURS2BERView.GRBEZPLURS2BERTable.GRBEZPLURS2BERRow)
					Get
						Dim childTable As GRBEZPLURS2BERView.GRBEZPLURS2BERTable = GetSafeChildTableProperties(Of GRBEZPLURS2BERView.GRBEZPLURS2BERTable)("GRBEZPLURS2BER")
						Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of GRBEZPLURS2BERView.GRBEZPLURS2BERTable.GRBEZPLURS2BERRow)
					End Get
				End Property


				''' <summary>
				''' VALUEDB of the GRBEZPLURS2BER child at a position. Reading never creates rows;
				''' writing fills any missing positions first.
				''' </summary>
				Public Property GRBEZPLURS2El(ByVal index As Int32) As String
					Get
						Dim row As GRBEZPLURS2BERView.GRBEZPLURS2BERTable.GRBEZPLURS2BERRow
						row = GRBEZPLURS2BER_Row(index)
						If row IsNot Nothing Then
							Return row.VALUEDB()
						Else
							Return Nothing
						End If
					End Get
					Set(value As String)
						GRBEZPLURS2BER_Row(index, True).VALUEDB() = value
					End Set
				End Property


				''' <summary>
				''' Position lookup with optional fill for the GRBEZPLURS3BER children, with the
				''' same rules for ensureRow, IDX numbering and GUID keys as the first accessor.
				''' </summary>
				Public ReadOnly Property GRBEZPLURS3BER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As GRBEZPLURS3BERView.GRBEZPLURS3BERTable.GRBEZPLURS3BERRow
					Get
						Dim result As GRBEZPLURS3BERView.GRBEZPLURS3BERTable.GRBEZPLURS3BERRow
						Dim childTable As GRBEZPLURS3BERView.GRBEZPLURS3BERTable = GetSafeChildTableProperties(Of GRBEZPLURS3BERView.GRBEZPLURS3BERTable)("GRBEZPLURS3BER")
						Dim rows As Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
						If rows.Count > rowIndex Then
							result = CType(rows(rowIndex), GRBEZPLURS3BERView.GRBEZPLURS3BERTable.GRBEZPLURS3BERRow)
						ElseIf ensureRow = True Then
							Do
								result = CType(childTable.NewRow, GRBEZPLURS3BERView.GRBEZPLURS3BERTable.GRBEZPLURS3BERRow)
								result.PKEY() = System.Guid.NewGuid.ToString("N")
								result.REFPKEY() = Me.PKEY
								result.IDX() = rows.Count
								childTable.AddRow(result)
							Loop While rows.Count <= rowIndex
						Else
							result = Nothing
						End If
						Return result
					End Get
				End Property

				''' <summary>
				''' All GRBEZPLURS3BER children of this row, read-only and without creating rows.
				''' </summary>
				Public ReadOnly Property GRBEZPLURS3BER_Rows() As IEnumerable(Of GRBEZPLURS3BERView.GRBEZPLURS3BERTable.GRBEZPLURS3BERRow)
					Get
						Dim childTable As GRBEZPLURS3BERView.GRBEZPLURS3BERTable = GetSafeChildTableProperties(Of GRBEZPLURS3BERView.GRBEZPLURS3BERTable)("GRBEZPLURS3BER")
						Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of GRBEZPLURS3BERView.GRBEZPLURS3BERTable.GRBEZPLURS3BERRow)
					End Get
				End Property


				''' <summary>
				''' Reads return Nothing for a missing GRBEZPLURS3BER position. A write at a missing
				''' position creates every row up to it, leaving the VALUEDB of the padding rows
				''' untouched.
				''' </summary>
				Public Property GRBEZPLURS3El(ByVal index As Int32) As String
					Get
						Dim row As GRBEZPLURS3BERView.GRBEZPLURS3BERTable.GRBEZPLURS3BERRow
						row = GRBEZPLURS3BER_Row(index)
						If row IsNot Nothing Then
							Return row.VALUEDB()
						Else
							Return Nothing
						End If
					End Get
					Set(value As String)
						GRBEZPLURS3BER_Row(index, True).VALUEDB() = value
					End Set
				End Property


				''' <summary>
				''' Position lookup with optional fill for the GRBEZPLURS4BER children; the same
				''' pattern as the other GRBEZ accessors.
				''' </summary>
				Public ReadOnly Property GRBEZPLURS4BER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As GRBEZPLURS4BERView.GRBEZPLURS4BERTable.GRBEZPLURS4BERRow
					Get
						Dim result As GRBEZPLURS4BERView.GRBEZPLURS4BERTable.GRBEZPLURS4BERRow
						Dim childTable As GRBEZPLURS4BERView.GRBEZPLURS4BERTable = GetSafeChildTableProperties(Of GRBEZPLURS4BERView.GRBEZPLURS4BERTable)("GRBEZPLURS4BER")
						Dim rows As Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
						If rows.Count > rowIndex Then
							result = CType(rows(rowIndex), GRBEZPLURS4BERView.GRBEZPLURS4BERTable.GRBEZPLURS4BERRow)
						ElseIf ensureRow = True Then
							Do
								result = CType(childTable.NewRow, GRBEZPLURS4BERView.GRBEZPLURS4BERTable.GRBEZPLURS4BERRow)
								result.PKEY() = System.Guid.NewGuid.ToString("N")
								result.REFPKEY() = Me.PKEY
								result.IDX() = rows.Count
								childTable.AddRow(result)
							Loop While rows.Count <= rowIndex
						Else
							result = Nothing
						End If
						Return result
					End Get
				End Property

				''' <summary>
				''' Enumerates the GRBEZPLURS4BER children keyed by this row's PKEY.
				''' </summary>
				Public ReadOnly Property GRBEZPLURS4BER_Rows() As IEnumerable(Of GRBEZPLURS4BERView.GRBEZPLURS4BERTable.GRBEZPLURS4BERRow)
					Get
						Dim childTable As GRBEZPLURS4BERView.GRBEZPLURS4BERTable = GetSafeChildTableProperties(Of GRBEZPLURS4BERView.GRBEZPLURS4BERTable)("GRBEZPLURS4BER")
						Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of GRBEZPLURS4BERView.GRBEZPLURS4BERTable.GRBEZPLURS4BERRow)
					End Get
				End Property


				''' <summary>
				''' Indexed VALUEDB access for GRBEZPLURS4BER. Only the setter can add child rows.
				''' </summary>
				Public Property GRBEZPLURS4El(ByVal index As Int32) As String
					Get
						Dim row As GRBEZPLURS4BERView.GRBEZPLURS4BERTable.GRBEZPLURS4BERRow
						row = GRBEZPLURS4BER_Row(index)
						If row IsNot Nothing Then
							Return row.VALUEDB()
						Else
							Return Nothing
						End If
					End Get
					Set(value As String)
						GRBEZPLURS4BER_Row(index, True).VALUEDB() = value
					End Set
				End Property


				''' <summary>
				''' Position lookup with optional fill for the GRBEZPLURS5BER children. An index at
				''' or beyond the count returns Nothing unless ensureRow is True.
				''' </summary>
				Public ReadOnly Property GRBEZPLURS5BER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As GRBEZPLURS5BERView.GRBEZPLURS5BERTable.GRBEZPLURS5BERRow
					Get
						Dim result As GRBEZPLURS5BERView.GRBEZPLURS5BERTable.GRBEZPLURS5BERRow
						Dim childTable As GRBEZPLURS5BERView.GRBEZPLURS5BERTable = GetSafeChildTableProperties(Of GRBEZPLURS5BERView.GRBEZPLURS5BERTable)("GRBEZPLURS5BER")
						Dim rows As Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
						If rows.Count > rowIndex Then
							result = CType(rows(rowIndex), GRBEZPLURS5BERView.GRBEZPLURS5BERTable.GRBEZPLURS5BERRow)
						ElseIf ensureRow = True Then
							Do
								result = CType(childTable.NewRow, GRBEZPLURS5BERView.GRBEZPLURS5BERTable.GRBEZPLURS5BERRow)
								result.PKEY() = System.Guid.NewGuid.ToString("N")
								result.REFPKEY() = Me.PKEY
								result.IDX() = rows.Count
								childTable.AddRow(result)
							Loop While rows.Count <= rowIndex
						Else
							result = Nothing
						End If
						Return result
					End Get
				End Property

				''' <summary>
				''' Enumerates the GRBEZPLURS5BER children; never adds rows.
				''' </summary>
				Public ReadOnly Property GRBEZPLURS5BER_Rows() As IEnumerable(Of GRBEZPLURS5BERView.GRBEZPLURS5BERTable.GRBEZPLURS5BERRow)
					Get
						Dim childTable As GRBEZPLURS5BERView.GRBEZPLURS5BERTable = GetSafeChildTableProperties(Of GRBEZPLURS5BERView.GRBEZPLURS5BERTable)("GRBEZPLURS5BER")
						Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of GRBEZPLURS5BERView.GRBEZPLURS5BERTable.GRBEZPLURS5BERRow)
					End Get
				End Property


				''' <summary>
				''' Indexed VALUEDB access for GRBEZPLURS5BER, with the same read-without-create and
				''' write-with-fill rule as the other El properties.
				''' </summary>
				Public Property GRBEZPLURS5El(ByVal index As Int32) As String
					Get
						Dim row As GRBEZPLURS5BERView.GRBEZPLURS5BERTable.GRBEZPLURS5BERRow
						row = GRBEZPLURS5BER_Row(index)
						If row IsNot Nothing Then
							Return row.VALUEDB()
						Else
							Return Nothing
						End If
					End Get
					Set(value As String)
						GRBEZPLURS5BER_Row(index, True).VALUEDB() = value
					End Set
				End Property


				''' <summary>
				''' Position lookup with optional fill for the GRBEZSINGS1BER children. It mirrors
				''' the GRBEZPLURS accessors exactly, differing only in the child table and row
				''' types.
				''' </summary>
				Public ReadOnly Property GRBEZSINGS1BER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As GRBEZSINGS1BERView.GRBEZSINGS1BERTable.GRBEZSINGS1BERRow
					Get
						Dim result As GRBEZSINGS1BERView.GRBEZSINGS1BERTable.GRBEZSINGS1BERRow
						Dim childTable As GRBEZSINGS1BERView.GRBEZSINGS1BERTable = GetSafeChildTableProperties(Of GRBEZSINGS1BERView.GRBEZSINGS1BERTable)("GRBEZSINGS1BER")
						Dim rows As Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
						If rows.Count > rowIndex Then
							result = CType(rows(rowIndex), GRBEZSINGS1BERView.GRBEZSINGS1BERTable.GRBEZSINGS1BERRow)
						ElseIf ensureRow = True Then
							Do
								result = CType(childTable.NewRow, GRBEZSINGS1BERView.GRBEZSINGS1BERTable.GRBEZSINGS1BERRow)
								result.PKEY() = System.Guid.NewGuid.ToString("N")
								result.REFPKEY() = Me.PKEY
								result.IDX() = rows.Count
								childTable.AddRow(result)
							Loop While rows.Count <= rowIndex
						Else
							result = Nothing
						End If
						Return result
					End Get
				End Property

				''' <summary>
				''' Enumerates the GRBEZSINGS1BER children of this row.
				''' </summary>
				Public ReadOnly Property GRBEZSINGS1BER_Rows() As IEnumerable(Of GRBEZSINGS1BERView.GRBEZSINGS1BERTable.GRBEZSINGS1BERRow)
					Get
						Dim childTable As GRBEZSINGS1BERView.GRBEZSINGS1BERTable = GetSafeChildTableProperties(Of GRBEZSINGS1BERView.GRBEZSINGS1BERTable)("GRBEZSINGS1BER")
						Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of GRBEZSINGS1BERView.GRBEZSINGS1BERTable.GRBEZSINGS1BERRow)
					End Get
				End Property


				''' <summary>
				''' VALUEDB of the GRBEZSINGS1BER child at a position. Example: reading index 0 on a
				''' row without children returns Nothing; writing it creates one child with IDX 0.
				''' </summary>
				Public Property GRBEZSINGS1El(ByVal index As Int32) As String
					Get
						Dim row As GRBEZSINGS1BERView.GRBEZSINGS1BERTable.GRBEZSINGS1BERRow
						row = GRBEZSINGS1BER_Row(index)
						If row IsNot Nothing Then
							Return row.VALUEDB()
						Else
							Return Nothing
						End If
					End Get
					Set(value As String)
						GRBEZSINGS1BER_Row(index, True).VALUEDB() = value
					End Set
				End Property


				''' <summary>
				''' Position lookup with optional fill for the GRBEZSINGS2BER children, following
				''' the same count-then-fill logic.
				''' </summary>
				Public ReadOnly Property GRBEZSINGS2BER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As GRBEZSINGS2BERView.GRBEZSINGS2BERTable.GRBEZSINGS2BERRow
					Get
						Dim result As GRBEZSINGS2BERView.GRBEZSINGS2BERTable.GRBEZSINGS2BERRow
						Dim childTable As GRBEZSINGS2BERView.GRBEZSINGS2BERTable = GetSafeChildTableProperties(Of GRBEZSINGS2BERView.GRBEZSINGS2BERTable)("GRBEZSINGS2BER")
						Dim rows As Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
						If rows.Count > rowIndex Then
							result = CType(rows(rowIndex), GRBEZSINGS2BERView.GRBEZSINGS2BERTable.GRBEZSINGS2BERRow)
						ElseIf ensureRow = True Then
							Do
								result = CType(childTable.NewRow, GRBEZSINGS2BERView.GRBEZSINGS2BERTable.GRBEZSINGS2BERRow)
								result.PKEY() = System.Guid.NewGuid.ToString("N")
								result.REFPKEY() = Me.PKEY
								result.IDX() = rows.Count
								childTable.AddRow(result)
							Loop While rows.Count <= rowIndex
						Else
							result = Nothing
						End If
						Return result
					End Get
				End Property

				''' <summary>
				''' Enumerates the GRBEZSINGS2BER children through the REFPKEY index.
				''' </summary>
				Public ReadOnly Property GRBEZSINGS2BER_Rows() As IEnumerable(Of GRBEZSINGS2BERView.GRBEZSINGS2BERTable.GRBEZSINGS2BERRow)
					Get
						Dim childTable As GRBEZSINGS2BERView.GRBEZSINGS2BERTable = GetSafeChildTableProperties(Of GRBEZSINGS2BERView.GRBEZSINGS2BERTable)("GRBEZSINGS2BER")
						Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of GRBEZSINGS2BERView.GRBEZSINGS2BERTable.GRBEZSINGS2BERRow)
					End Get
				End Property


				''' <summary>
				''' Indexed VALUEDB access for GRBEZSINGS2BER; only writes create rows.
				''' </summary>
				Public Property GRBEZSINGS2El(ByVal index As Int32) As String
					Get
						Dim row As GRBEZSINGS2BERView.GRBEZSINGS2BERTable.GRBEZSINGS2BERRow
						row = GRBEZSINGS2BER_Row(index)
						If row IsNot Nothing Then
							Return row.VALUEDB()
						Else
							Return Nothing
						End If
					End Get
					Set(value As String)
						GRBEZSINGS2BER_Row(index, True).VALUEDB() = value
					End Set
				End Property


				''' <summary>
				''' Position lookup with optional fill for the GRBEZSINGS3BER children.
				''' </summary>
				Public ReadOnly Property GRBEZSINGS3BER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As GRBEZSINGS3BERView.GRBEZSINGS3BERTable.GRBEZSINGS3BERRow
					Get
						Dim result As GRBEZSINGS3BERView.GRBEZSINGS3BERTable.GRBEZSINGS3BERRow
						Dim childTable As GRBEZSINGS3BERView.GRBEZSINGS3BERTable = GetSafeChildTableProperties(Of GRBEZSINGS3BERView.GRBEZSINGS3BERTable)("GRBEZSINGS3BER")
						Dim rows As Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
						If rows.Count > rowIndex Then
							result = CType(rows(rowIndex), GRBEZSINGS3BERView.GRBEZSINGS3BERTable.GRBEZSINGS3BERRow)
						ElseIf ensureRow = True Then
							Do
								result = CType(childTable.NewRow, GRBEZSINGS3BERView.GRBEZSINGS3BERTable.GRBEZSINGS3BERRow)
								result.PKEY() = System.Guid.NewGuid.ToString("N")
								result.REFPKEY() = Me.PKEY
								result.IDX() = rows.Count
								childTable.AddRow(result)
							Loop While rows.Count <= rowIndex
						Else
							result = Nothing
						End If
						Return result
					End Get
				End Property

				''' <summary>
				''' Enumerates the GRBEZSINGS3BER children without creating rows.
				''' </summary>
				Public ReadOnly Property GRBEZSINGS3BER_Rows() As IEnumerable(Of GRBEZSINGS3BERView.GRBEZSINGS3BERTable.GRBEZSINGS3BERRow)
					Get
						Dim childTable As GRBEZSINGS3BERView.GRBEZSINGS3BERTable = GetSafeChildTableProperties(Of GRBEZSINGS3BERView.GRBEZSINGS3BERTable)("GRBEZSINGS3BER")
						Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of GRBEZSINGS3BERView.GRBEZSINGS3BERTable.GRBEZSINGS3BERRow)
					End Get
				End Property


				''' <summary>
				''' Indexed VALUEDB access for GRBEZSINGS3BER. A write at a missing index pads the
				''' children up to it.
				''' </summary>
				Public Property GRBEZSINGS3El(ByVal index As Int32) As String
					Get
						Dim row As GRBEZSINGS3BERView.GRBEZSINGS3BERTable.GRBEZSINGS3BERRow
						row = GRBEZSINGS3BER_Row(index)
						If row IsNot Nothing Then
							Return row.VALUEDB()
						Else
							Return Nothing
						End If
					End Get
					Set(value As String)
						GRBEZSINGS3BER_Row(index, True).VALUEDB() = value
					End Set
				End Property


				''' <summary>
				''' Position lookup with optional fill for the GRBEZSINGS4BER children.
				''' </summary>
				Public ReadOnly Property GRBEZSINGS4BER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As GRBEZSINGS4BERView.GRBEZSINGS4BERTable.GRBEZSINGS4BERRow
					Get
						Dim result As GRBEZSINGS4BERView.GRBEZSINGS4BERTable.GRBEZSINGS4BERRow
						Dim childTable As GRBEZSINGS4BERView.GRBEZSINGS4BERTable = GetSafeChildTableProperties(Of GRBEZSINGS4BERView.GRBEZSINGS4BERTable)("GRBEZSINGS4BER")
						Dim rows As Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
						If rows.Count > rowIndex Then
							result = CType(rows(rowIndex), GRBEZSINGS4BERView.GRBEZSINGS4BERTable.GRBEZSINGS4BERRow)
						ElseIf ensureRow = True Then
							Do
								result = CType(childTable.NewRow, GRBEZSINGS4BERView.GRBEZSINGS4BERTable.GRBEZSINGS4BERRow)
								result.PKEY() = System.Guid.NewGuid.ToString("N")
								result.REFPKEY() = Me.PKEY
								result.IDX() = rows.Count
								childTable.AddRow(result)
							Loop While rows.Count <= rowIndex
						Else
							result = Nothing
						End If
						Return result
					End Get
				End Property

				''' <summary>
				''' Enumerates the GRBEZSINGS4BER children of this row.
				''' </summary>
				Public ReadOnly Property GRBEZSINGS4BER_Rows() As IEnumerable(Of GRBEZSINGS4BERView.GRBEZSINGS4BERTable.GRBEZSINGS4BERRow)
					Get
						Dim childTable As GRBEZSINGS4BERView.GRBEZSINGS4BERTable = GetSafeChildTableProperties(Of GRBEZSINGS4BERView.GRBEZSINGS4BERTable)("GRBEZSINGS4BER")
						Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of GRBEZSINGS4BERView.GRBEZSINGS4BERTable.GRBEZSINGS4BERRow)
					End Get
				End Property


				''' <summary>
				''' Indexed VALUEDB access for GRBEZSINGS4BER. The getter returns Nothing for a
				''' missing position rather than throwing.
				''' </summary>
				Public Property GRBEZSINGS4El(ByVal index As Int32) As String
					Get
						Dim row As GRBEZSINGS4BERView.GRBEZSINGS4BERTable.GRBEZSINGS4BERRow
						row = GRBEZSINGS4BER_Row(index)
						If row IsNot Nothing Then
							Return row.VALUEDB()
						Else
							Return Nothing
						End If
					End Get
					Set(value As String)
						GRBEZSINGS4BER_Row(index, True).VALUEDB() = value
					End Set
				End Property


				''' <summary>
				''' Position lookup with optional fill for the GRBEZSINGS5BER children, the last of
				''' the ten GRBEZ accessors.
				''' </summary>
				Public ReadOnly Property GRBEZSINGS5BER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As GRBEZSINGS5BERView.GRBEZSINGS5BERTable.GRBEZSINGS5BERRow
					Get
						Dim result As GRBEZSINGS5BERView.GRBEZSINGS5BERTable.GRBEZSINGS5BERRow
						Dim childTable As GRBEZSINGS5BERView.GRBEZSINGS5BERTable = GetSafeChildTableProperties(Of GRBEZSINGS5BERView.GRBEZSINGS5BERTable)("GRBEZSINGS5BER")
						Dim rows As Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
						If rows.Count > rowIndex Then
							result = CType(rows(rowIndex), GRBEZSINGS5BERView.GRBEZSINGS5BERTable.GRBEZSINGS5BERRow)
						ElseIf ensureRow = True Then
							Do
								result = CType(childTable.NewRow, GRBEZSINGS5BERView.GRBEZSINGS5BERTable.GRBEZSINGS5BERRow)
								result.PKEY() = System.Guid.NewGuid.ToString("N")
								result.REFPKEY() = Me.PKEY
								result.IDX() = rows.Count
								childTable.AddRow(result)
							Loop While rows.Count <= rowIndex
						Else
							result = Nothing
						End If
						Return result
					End Get
				End Property

				''' <summary>
				''' Enumerates the GRBEZSINGS5BER children.
				''' </summary>
				Public ReadOnly Property GRBEZSINGS5BER_Rows() As IEnumerable(Of GRBEZSINGS5BERView.GRBEZSINGS5BERTable.GRBEZSINGS5BERRow)
					Get
						Dim childTable As GRBEZSINGS5BERView.GRBEZSINGS5BERTable = GetSafeChildTableProperties(Of GRBEZSINGS5BERView.GRBEZSINGS5BERTable)("GRBEZSINGS5BER")
						Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of GRBEZSINGS5BERView.GRBEZSINGS5BERTable.GRBEZSINGS5BERRow)
					End Get
				End Property


				''' <summary>
				''' Indexed VALUEDB access for GRBEZSINGS5BER, with the same rules as the other El
				''' properties.
				''' </summary>
				Public Property GRBEZSINGS5El(ByVal index As Int32) As String
					Get
						Dim row As GRBEZSINGS5BERView.GRBEZSINGS5BERTable.GRBEZSINGS5BERRow
						row = GRBEZSINGS5BER_Row(index)
						If row IsNot Nothing Then
							Return row.VALUEDB()
						Else
							Return Nothing
						End If
					End Get
					Set(value As String)
						GRBEZSINGS5BER_Row(index, True).VALUEDB() = value
					End Set
				End Property


				''' <summary>
				''' Position lookup with optional fill for the IDBER children, built on the same
				''' REFPKEY index and fill loop as the GRBEZ accessors.
				''' </summary>
				Public ReadOnly Property IDBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As IDBERView.IDBERTable.IDBERRow
					Get
						Dim result As IDBERView.IDBERTable.IDBERRow
						Dim childTable As IDBERView.IDBERTable = GetSafeChildTableProperties(Of IDBERView.IDBERTable)("IDBER")
						Dim rows As Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
						If rows.Count > rowIndex Then
							result = CType(rows(rowIndex), IDBERView.IDBERTable.IDBERRow)
						ElseIf ensureRow = True Then
							Do
								result = CType(childTable.NewRow, IDBERView.IDBERTable.IDBERRow)
								result.PKEY() = System.Guid.NewGuid.ToString("N")
								result.REFPKEY() = Me.PKEY
								result.IDX() = rows.Count
								childTable.AddRow(result)
							Loop While rows.Count <= rowIndex
						Else
							result = Nothing
						End If
						Return result
					End Get
				End Property

				''' <summary>
				''' Enumerates the IDBER children of this row without adding any.
				''' </summary>
				Public ReadOnly Property IDBER_Rows() As IEnumerable(Of IDBERView.IDBERTable.IDBERRow)
					Get
						Dim childTable As IDBERView.IDBERTable = GetSafeChildTableProperties(Of IDBERView.IDBERTable)("IDBER")
						Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of IDBERView.IDBERTable.IDBERRow)
					End Get
				End Property


				''' <summary>
				''' Indexed VALUEDB access to the IDBER children. Reading a missing position returns
				''' Nothing; writing creates every missing position up to the index before setting
				''' the value.
				''' </summary>
				Public Property El(ByVal index As Int32) As String
					Get
						Dim row As IDBERView.IDBERTable.IDBERRow
						row = IDBER_Row(index)
						If row IsNot Nothing Then
							Return row.VALUEDB()
						Else
							Return Nothing
						End If
					End Get
					Set(value As String)
						IDBER_Row(index, True).VALUEDB() = value
					End Set
				End Property


				''' <summary>
				''' Returns this row's single USERDATAENIDBER child, creating and adding one when
				''' none exists, so even reading this property or LastModifiedBy can add a row to
				''' the child table. If several children share this PKEY, the first one in the index
				''' is used. Unlike the indexed accessors, the new row's IDX is not set.
				''' </summary>
				Public ReadOnly Property USERDATAENIDBER_Row() As K021View.USERDATAENIDBERTable.USERDATAENIDBERRow
					Get
						Dim result As K021View.USERDATAENIDBERTable.USERDATAENIDBERRow
						Dim childTable As K021View.USERDATAENIDBERTable = GetSafeChildTableProperties(Of K021View.USERDATAENIDBERTable)("USERDATAENIDBER")
						Dim rows As Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
						If rows.Count <> 0 Then
							result = CType(rows(0), K021View.USERDATAENIDBERTable.USERDATAENIDBERRow)
						Else
							result = CType(childTable.NewRow, K021View.USERDATAENIDBERTable.USERDATAENIDBERRow)
							' The GUID key overwrites the RowIdentifier that
							' USERDATAENIDBERTable.InitRow put in the primary key. REFPKEY ties
							' the new row to this record.
							result.PKEY() = System.Guid.NewGuid.ToString("N")
							result.REFPKEY() = Me.PKEY
							childTable.AddRow(result)
						End If
						Return result
					End Get
				End Property

				''' <summary>
				''' Reads VALUEDB of the USERDATAENIDBER child. The setter writes only when
				''' Compare.String reports the stored and new values as different, and then sets
				''' both VALUEDB and VALUE to the same string, so LastModifiedBy_DESC returns the
				''' new value until VALUE is changed elsewhere.
				''' </summary>
				Public Property LastModifiedBy() As String
					Get
						Return USERDATAENIDBER_Row.VALUEDB
					End Get
					Set(value As String)
						' Within the With block the child row is fetched once, so the compare and
						' both assignments all act on the same row.
						With Me.USERDATAENIDBER_Row
							If Not Compare.String(.VALUEDB, value) Then
								.VALUEDB = value
								.VALUE = value
							End If
						End With
					End Set
				End Property

				''' <summary>
				''' Reads VALUE rather than VALUEDB. The two differ only when VALUE is set directly
				''' on the child row, because the setter above always writes both.
				''' </summary>
				Public ReadOnly Property LastModifiedBy_DESC() As String
					Get
						Return USERDATAENIDBER_Row.VALUE
					End Get
				End Property

				''' <summary>
				''' Single-row accessor for USERDATZUIDBER, with the same create-if-missing and
				''' first-row rules as USERDATAENIDBER_Row.
				''' </summary>
				Public ReadOnly Property USERDATZUIDBER_Row() As K021View.USERDATZUIDBERTable.USERDATZUIDBERRow
					Get
						Dim result As K021View.USERDATZUIDBERTable.USERDATZUIDBERRow
						Dim childTable As K021View.USERDATZUIDBERTable = GetSafeChildTableProperties(Of K021View.USERDATZUIDBERTable)("USERDATZUIDBER")
						Dim rows As Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
						If rows.Count <> 0 Then
							result = CType(rows(0), K021View.USERDATZUIDBERTable.USERDATZUIDBERRow)
						Else
							result = CType(childTable.NewRow, K021View.USERDATZUIDBERTable.USERDATZUIDBERRow)
							result.PKEY() = System.Guid.NewGuid.ToString("N")
							result.REFPKEY() = Me.PKEY
							childTable.AddRow(result)
						End If
						Return result
					End Get
				End Property

				''' <summary>
				''' VALUEDB of the USERDATZUIDBER child. The setter follows the same
				''' compare-then-write-both rule as LastModifiedBy, so Author and Author_DESC agree
				''' after a set.
				''' </summary>
				Public Property Author() As String
					Get
						Return USERDATZUIDBER_Row.VALUEDB
					End Get
					Set(value As String)
						With Me.USERDATZUIDBER_Row
							If Not Compare.String(.VALUEDB, value) Then
								.VALUEDB = value
								.VALUE = value
							End If
						End With
					End Set
				End Property

				''' <summary>
				''' Reads VALUE of the USERDATZUIDBER child; creates that child if none exists yet,
				''' like every read through USERDATZUIDBER_Row.
				''' </summary>
				Public ReadOnly Property Author_DESC() As String
					Get
						Return USERDATZUIDBER_Row.VALUE
					End Get
				End Property

			End Class


		End Class


		''' <summary>
		''' Child table of K021Table holding the user-data record behind LastModifiedBy. It is keyed
		''' by its own PKEY and linked to the parent through REFPKEY. It is declared inside K021View
		''' rather than in a view class of its own, and only a K021Table can be given as its parent.
		''' </summary>
		Public Class USERDATAENIDBERTable
			Inherits Data.Specialized.ModelTable

			''' <summary>
			''' All columns but IDX are strings. K021Row uses only PKEY, REFPKEY, VALUE and VALUEDB,
			''' and its single-row accessor never sets IDX, so new rows keep the default.
			''' </summary>
			Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String)
			Public ReadOnly REFPKEYColumn As Data.Generic.ModelColumn(Of String)
			Public ReadOnly IDXColumn As Data.Generic.ModelColumn(Of Int32)
			Public ReadOnly IDColumn As Data.Generic.ModelColumn(Of String)
			Public ReadOnly IDFICColumn As Data.Generic.ModelColumn(Of String)
			Public ReadOnly IDQMODEColumn As Data.Generic.ModelColumn(Of String)
			Public ReadOnly IDINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String)
			Public ReadOnly IDDBColumn As Data.Generic.ModelColumn(Of String)
			Public ReadOnly VALUEColumn As Data.Generic.ModelColumn(Of String)
			Public ReadOnly VALUEFICColumn As Data.Generic.ModelColumn(Of String)
			Public ReadOnly VALUEQMODEColumn As Data.Generic.ModelColumn(Of String)
			Public ReadOnly VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String)
			Public ReadOnly VALUEDBColumn As Data.Generic.ModelColumn(Of String)

			''' <summary>
			''' Parameterless constructor used by Clone; it registers the name "USERDATAENIDBER"
			''' with no parent table.
			''' </summary>
			Protected Sub New()
				MyBase.New("USERDATAENIDBER")
				PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY") With {
					.IsPKey = True
				}
				REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY")
				IDXColumn = New Data.Generic.ModelColumn(Of Int32)("IDX")
				IDColumn = New Data.Generic.ModelColumn(Of String)("ID")
				IDFICColumn = New Data.Generic.ModelColumn(Of String)("IDFIC")
				IDQMODEColumn = New Data.Generic.ModelColumn(Of String)("IDQMODE")
				IDINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM")
				IDDBColumn = New Data.Generic.ModelColumn(Of String)("IDDB")
				VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE")
				VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC")
				VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE")
				VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
				VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB")

				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' The name passed to the base must stay "USERDATAENIDBER", because K021Table's
			''' relation and K021Row's GetSafeChildTableProperties both look the table up by it.
			''' Unlike the document constructor of K021Table, this creates no child tables or
			''' relations.
			''' </summary>
			Public Sub New(ByVal parentTable As K021Table)
				MyBase.New("USERDATAENIDBER", parentTable)
				PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY") With {
					.IsPKey = True
				}
				REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY")
				IDXColumn = New Data.Generic.ModelColumn(Of Int32)("IDX")
				IDColumn = New Data.Generic.ModelColumn(Of String)("ID")
				IDFICColumn = New Data.Generic.ModelColumn(Of String)("IDFIC")
				IDQMODEColumn = New Data.Generic.ModelColumn(Of String)("IDQMODE")
				IDINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM")
				IDDBColumn = New Data.Generic.ModelColumn(Of String)("IDDB")
				VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE")
				VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC")
				VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE")
				VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
				VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB")

				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Clones through the parameterless constructor, so the copy has the columns but no
			''' parent table, then runs InitClone.
			''' </summary>
			Public Overrides Function Clone() As Data.ModelTable
				Return InitClone(New USERDATAENIDBERTable)
			End Function

			''' <summary>
			''' Adds PKEY, REFPKEY and IDX first, then the ID* and VALUE* groups. Every field must
			''' be assigned before this runs.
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
			''' Gives each new row its RowIdentifier as its primary key. USERDATAENIDBER_Row then
			''' replaces that key with a GUID before adding the row.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As Data.ModelRow) As Data.ModelRow
				result(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			''' <summary>
			''' Creates a typed row bound to this table and keys it through InitRow.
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
			''' Reports a different table kind from K021Table's; the same member as
			''' USERDATZUIDBERTable.
			''' </summary>
			Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
				Get
					Return enumTableKind.po7_Standard_T8MandantspezifischeViewbezogeneDaten
				End Get
			End Property

			''' <summary>
			''' Typed accessors over the table's columns; each access casts _container to
			''' USERDATAENIDBERTable.
			''' </summary>
			Public Class USERDATAENIDBERRow
				Inherits Data.ModelRow

				Public Sub New(ByVal table As USERDATAENIDBERTable)
					MyBase.New(table)
				End Sub


				Public Property PKEY() As String
					Get
						Return Me.Get(CType(_container, USERDATAENIDBERTable).PKEYColumn)
					End Get
					Set(ByVal Value As String)
						Me.Set(CType(_container, USERDATAENIDBERTable).PKEYColumn, Value)
					End Set
				End Property

				''' <summary>
				''' Holds the PKEY of the owning K021 row. K021Row looks children up through the
				''' index on this column.
				''' </summary>
				Public Property REFPKEY() As String
					Get
						Return Me.Get(CType(_container, USERDATAENIDBERTable).REFPKEYColumn)
					End Get
					Set(ByVal Value As String)
						Me.Set(CType(_container, USERDATAENIDBERTable).REFPKEYColumn, Value)
					End Set
				End Property

				Public Property IDX() As Int32
					Get
						Return Me.Get(CType(_container, USERDATAENIDBERTable).IDXColumn)
					End Get
					Set(ByVal Value As Int32)
						Me.Set(CType(_container, USERDATAENIDBERTable).IDXColumn, Value)
					End Set
				End Property

				Public Property ID() As String
					Get
						Return Me.Get(CType(_container, USERDATAENIDBERTable).IDColumn)
					End Get
					Set(ByVal Value As String)
						Me.Set(CType(_container, USERDATAENIDBERTable).IDColumn, Value)
					End Set
				End Property

				Public Property IDFIC() As String
					Get
						Return Me.Get(CType(_container, USERDATAENIDBERTable).IDFICColumn)
					End Get
					Set(ByVal Value As String)
						Me.Set(CType(_container, USERDATAENIDBERTable).IDFICColumn, Value)
					End Set
				End Property

				Public Property IDQMODE() As String
					Get
						Return Me.Get(CType(_container, USERDATAENIDBERTable).IDQMODEColumn)
					End Get
					Set(ByVal Value As String)
						Me.Set(CType(_container, USERDATAENIDBERTable).IDQMODEColumn, Value)
					End Set
				End Property

				Public Property IDINFOCONDPARAM() As String
					Get
						Return Me.Get(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
					End Get
					Set(ByVal Value As String)
						Me.Set(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, Value)
					End Set
				End Property

				Public Property IDDB() As String
					Get
						Return Me.Get(CType(_container, USERDATAENIDBERTable).IDDBColumn)
					End Get
					Set(ByVal Value As String)
						Me.Set(CType(_container, USERDATAENIDBERTable).IDDBColumn, Value)
					End Set
				End Property

				''' <summary>
				''' Written together with VALUEDB by K021Row.LastModifiedBy and read by
				''' LastModifiedBy_DESC.
				''' </summary>
				Public Property VALUE() As String
					Get
						Return Me.Get(CType(_container, USERDATAENIDBERTable).VALUEColumn)
					End Get
					Set(ByVal Value As String)
						Me.Set(CType(_container, USERDATAENIDBERTable).VALUEColumn, Value)
					End Set
				End Property

				Public Property VALUEFIC() As String
					Get
						Return Me.Get(CType(_container, USERDATAENIDBERTable).VALUEFICColumn)
					End Get
					Set(ByVal Value As String)
						Me.Set(CType(_container, USERDATAENIDBERTable).VALUEFICColumn, Value)
					End Set
				End Property

				Public Property VALUEQMODE() As String
					Get
						Return Me.Get(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
					End Get
					Set(ByVal Value As String)
						Me.Set(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn, Value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM() As String
					Get
						Return Me.Get(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(ByVal Value As String)
						Me.Set(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, Value)
					End Set
				End Property

				''' <summary>
				''' The value that K021Row.LastModifiedBy reads and compares against before writing.
				''' </summary>
				Public Property VALUEDB() As String
					Get
						Return Me.Get(CType(_container, USERDATAENIDBERTable).VALUEDBColumn)
					End Get
					Set(ByVal Value As String)
						Me.Set(CType(_container, USERDATAENIDBERTable).VALUEDBColumn, Value)
					End Set
				End Property


			End Class


		End Class


		''' <summary>
		''' Same layout and row logic as USERDATAENIDBERTable under the name "USERDATZUIDBER". It
		''' backs Author rather than LastModifiedBy.
		''' </summary>
		Public Class USERDATZUIDBERTable
			Inherits Data.Specialized.ModelTable

			Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String)
			Public ReadOnly REFPKEYColumn As Data.Generic.ModelColumn(Of String)
			Public ReadOnly IDXColumn As Data.Generic.ModelColumn(Of Int32)
			Public ReadOnly IDColumn As Data.Generic.ModelColumn(Of String)
			Public ReadOnly IDFICColumn As Data.Generic.ModelColumn(Of String)
			Public ReadOnly IDQMODEColumn As Data.Generic.ModelColumn(Of String)
			Public ReadOnly IDINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String)
			Public ReadOnly IDDBColumn As Data.Generic.ModelColumn(Of String)
			Public ReadOnly VALUEColumn As Data.Generic.ModelColumn(Of String)
			Public ReadOnly VALUEFICColumn As Data.Generic.ModelColumn(Of String)
			Public ReadOnly VALUEQMODEColumn As Data.Generic.ModelColumn(Of String)
			Public ReadOnly VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String)
			Public ReadOnly VALUEDBColumn As Data.Generic.ModelColumn(Of String)

			''' <summary>
			''' Parameterless constructor used by Clone, with no parent table.
			''' </summary>
			Protected Sub New()
				MyBase.New("USERDATZUIDBER")
				PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY") With {
					.IsPKey = True
				}
				REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY")
				IDXColumn = New Data.Generic.ModelColumn(Of Int32)("IDX")
				IDColumn = New Data.Generic.ModelColumn(Of String)("ID")
				IDFICColumn = New Data.Generic.ModelColumn(Of String)("IDFIC")
				IDQMODEColumn = New Data.Generic.ModelColumn(Of String)("IDQMODE")
				IDINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM")
				IDDBColumn = New Data.Generic.ModelColumn(Of String)("IDDB")
				VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE")
				VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC")
				VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE")
				VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
				VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB")

				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' The base name "USERDATZUIDBER" must match the relation and the
			''' GetSafeChildTableProperties lookup in K021Row.
			''' </summary>
			Public Sub New(ByVal parentTable As K021Table)
				MyBase.New("USERDATZUIDBER", parentTable)
				PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY") With {
					.IsPKey = True
				}
				REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY")
				IDXColumn = New Data.Generic.ModelColumn(Of Int32)("IDX")
				IDColumn = New Data.Generic.ModelColumn(Of String)("ID")
				IDFICColumn = New Data.Generic.ModelColumn(Of String)("IDFIC")
				IDQMODEColumn = New Data.Generic.ModelColumn(Of String)("IDQMODE")
				IDINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM")
				IDDBColumn = New Data.Generic.ModelColumn(Of String)("IDDB")
				VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE")
				VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC")
				VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE")
				VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
				VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB")

				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Clones through the parameterless constructor, then runs InitClone.
			''' </summary>
			Public Overrides Function Clone() As Data.ModelTable
				Return InitClone(New USERDATZUIDBERTable)
			End Function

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
			''' Keys new rows with their RowIdentifier; USERDATZUIDBER_Row overwrites that key with
			''' a GUID before adding the row.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As Data.ModelRow) As Data.ModelRow
				result(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			''' <summary>
			''' Typed row creation routed through InitRow.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New USERDATZUIDBERRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType() As Type
				Get
					Return GetType(USERDATZUIDBERRow)
				End Get
			End Property

			''' <summary>
			''' Reports the same table kind as USERDATAENIDBERTable.
			''' </summary>
			Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
				Get
					Return enumTableKind.po7_Standard_T8MandantspezifischeViewbezogeneDaten
				End Get
			End Property

			''' <summary>
			''' Typed accessors over the USERDATZUIDBER columns, each casting _container to
			''' USERDATZUIDBERTable.
			''' </summary>
			Public Class USERDATZUIDBERRow
				Inherits Data.ModelRow

				Public Sub New(ByVal table As USERDATZUIDBERTable)
					MyBase.New(table)
				End Sub


				Public Property PKEY() As String
					Get
						Return Me.Get(CType(_container, USERDATZUIDBERTable).PKEYColumn)
					End Get
					Set(ByVal Value As String)
						Me.Set(CType(_container, USERDATZUIDBERTable).PKEYColumn, Value)
					End Set
				End Property

				''' <summary>
				''' Holds the owning K021 row's PKEY, which the child lookup filters on.
				''' </summary>
				Public Property REFPKEY() As String
					Get
						Return Me.Get(CType(_container, USERDATZUIDBERTable).REFPKEYColumn)
					End Get
					Set(ByVal Value As String)
						Me.Set(CType(_container, USERDATZUIDBERTable).REFPKEYColumn, Value)
					End Set
				End Property

				Public Property IDX() As Int32
					Get
						Return Me.Get(CType(_container, USERDATZUIDBERTable).IDXColumn)
					End Get
					Set(ByVal Value As Int32)
						Me.Set(CType(_container, USERDATZUIDBERTable).IDXColumn, Value)
					End Set
				End Property

				Public Property ID() As String
					Get
						Return Me.Get(CType(_container, USERDATZUIDBERTable).IDColumn)
					End Get
					Set(ByVal Value As String)
						Me.Set(CType(_container, USERDATZUIDBERTable).IDColumn, Value)
					End Set
				End Property

				Public Property IDFIC() As String
					Get
						Return Me.Get(CType(_container, USERDATZUIDBERTable).IDFICColumn)
					End Get
					Set(ByVal Value As String)
						Me.Set(CType(_container, USERDATZUIDBERTable).IDFICColumn, Value)
					End Set
				End Property

				Public Property IDQMODE() As String
					Get
						Return Me.Get(CType(_container, USERDATZUIDBERTable).IDQMODEColumn)
					End Get
					Set(ByVal Value As String)
						Me.Set(CType(_container, USERDATZUIDBERTable).IDQMODEColumn, Value)
					End Set
				End Property

				Public Property IDINFOCONDPARAM() As String
					Get
						Return Me.Get(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
					End Get
					Set(ByVal Value As String)
						Me.Set(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, Value)
					End Set
				End Property

				Public Property IDDB() As String
					Get
						Return Me.Get(CType(_container, USERDATZUIDBERTable).IDDBColumn)
					End Get
					Set(ByVal Value As String)
						Me.Set(CType(_container, USERDATZUIDBERTable).IDDBColumn, Value)
					End Set
				End Property

				''' <summary>
				''' Written together with VALUEDB by K021Row.Author and returned by Author_DESC.
				''' </summary>
				Public Property VALUE() As String
					Get
						Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEColumn)
					End Get
					Set(ByVal Value As String)
						Me.Set(CType(_container, USERDATZUIDBERTable).VALUEColumn, Value)
					End Set
				End Property

				Public Property VALUEFIC() As String
					Get
						Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEFICColumn)
					End Get
					Set(ByVal Value As String)
						Me.Set(CType(_container, USERDATZUIDBERTable).VALUEFICColumn, Value)
					End Set
				End Property

				Public Property VALUEQMODE() As String
					Get
						Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
					End Get
					Set(ByVal Value As String)
						Me.Set(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn, Value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM() As String
					Get
						Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(ByVal Value As String)
						Me.Set(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, Value)
					End Set
				End Property

				''' <summary>
				''' The value K021Row.Author reads and compares before writing.
				''' </summary>
				Public Property VALUEDB() As String
					Get
						Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEDBColumn)
					End Get
					Set(ByVal Value As String)
						Me.Set(CType(_container, USERDATZUIDBERTable).VALUEDBColumn, Value)
					End Set
				End Property


			End Class


		End Class


		Partial Public Class K021RowView
			Inherits Data.ModelRowView

			''' <summary>
			''' Each row-view property goes through the K021View column of the same name, which
			''' wraps a K021Table column, and casts _container to K021View on every access.
			''' DisplayName gives the name without the K021_ prefix to code that reads
			''' System.ComponentModel attributes.
			''' </summary>
			<System.ComponentModel.DisplayName("ABRCODE")>
			Public Property K021_ABRCODE() As String
				Get
					Return Me.Get(CType(_container, K021View).K021_ABRCODEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, K021View).K021_ABRCODEColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("ANZINTEXT")>
			Public Property K021_ANZINTEXT() As Int32
				Get
					Return Me.Get(CType(_container, K021View).K021_ANZINTEXTColumn)
				End Get
				Set(ByVal value As Int32)
					Me.Set(CType(_container, K021View).K021_ANZINTEXTColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("BEZEICHNUNG")>
			Public Property K021_BEZEICHNUNG() As String
				Get
					Return Me.Get(CType(_container, K021View).K021_BEZEICHNUNGColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, K021View).K021_BEZEICHNUNGColumn, value)
				End Set
			End Property

			''' <summary>
			''' The DATUMÄN and USERÄN pairs are passed through as stored. This class sets none of
			''' them by itself.
			''' </summary>
			<System.ComponentModel.DisplayName("DATUMÄN1")>
			Public Property K021_DATUMÄN1() As DateTime
				Get
					Return Me.Get(CType(_container, K021View).K021_DATUMÄN1Column)
				End Get
				Set(ByVal value As DateTime)
					Me.Set(CType(_container, K021View).K021_DATUMÄN1Column, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("DATUMÄN2")>
			Public Property K021_DATUMÄN2() As DateTime
				Get
					Return Me.Get(CType(_container, K021View).K021_DATUMÄN2Column)
				End Get
				Set(ByVal value As DateTime)
					Me.Set(CType(_container, K021View).K021_DATUMÄN2Column, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("DATUMÄN3")>
			Public Property K021_DATUMÄN3() As DateTime
				Get
					Return Me.Get(CType(_container, K021View).K021_DATUMÄN3Column)
				End Get
				Set(ByVal value As DateTime)
					Me.Set(CType(_container, K021View).K021_DATUMÄN3Column, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("DATUMZU")>
			Public Property K021_DATUMZU() As DateTime
				Get
					Return Me.Get(CType(_container, K021View).K021_DATUMZUColumn)
				End Get
				Set(ByVal value As DateTime)
					Me.Set(CType(_container, K021View).K021_DATUMZUColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("EINHWERT")>
			Public Property K021_EINHWERT() As Decimal
				Get
					Return Me.Get(CType(_container, K021View).K021_EINHWERTColumn)
				End Get
				Set(ByVal value As Decimal)
					Me.Set(CType(_container, K021View).K021_EINHWERTColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("EINHWERTAUSBEA")>
			Public Property K021_EINHWERTAUSBEA() As Int32
				Get
					Return Me.Get(CType(_container, K021View).K021_EINHWERTAUSBEAColumn)
				End Get
				Set(ByVal value As Int32)
					Me.Set(CType(_container, K021View).K021_EINHWERTAUSBEAColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("ERMITBAS")>
			Public Property K021_ERMITBAS() As String
				Get
					Return Me.Get(CType(_container, K021View).K021_ERMITBASColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, K021View).K021_ERMITBASColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("FESTPROG")>
			Public Property K021_FESTPROG() As Int32
				Get
					Return Me.Get(CType(_container, K021View).K021_FESTPROGColumn)
				End Get
				Set(ByVal value As Int32)
					Me.Set(CType(_container, K021View).K021_FESTPROGColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("KENNWORTANZ")>
			Public Property K021_KENNWORTANZ() As String
				Get
					Return Me.Get(CType(_container, K021View).K021_KENNWORTANZColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, K021View).K021_KENNWORTANZColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("KENNWORTMNG")>
			Public Property K021_KENNWORTMNG() As String
				Get
					Return Me.Get(CType(_container, K021View).K021_KENNWORTMNGColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, K021View).K021_KENNWORTMNGColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("MARKEANZ")>
			Public Property K021_MARKEANZ() As Int32
				Get
					Return Me.Get(CType(_container, K021View).K021_MARKEANZColumn)
				End Get
				Set(ByVal value As Int32)
					Me.Set(CType(_container, K021View).K021_MARKEANZColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("MARKEMNG")>
			Public Property K021_MARKEMNG() As Int32
				Get
					Return Me.Get(CType(_container, K021View).K021_MARKEMNGColumn)
				End Get
				Set(ByVal value As Int32)
					Me.Set(CType(_container, K021View).K021_MARKEMNGColumn, value)
				End Set
			End Property

			''' <summary>
			''' Bound to the view's K021_PKEY column, which wraps the table's key column that all
			''' child rows of K021Row refer to.
			''' </summary>
			<System.ComponentModel.DisplayName("PKEY")>
			Public Property K021_PKEY() As String
				Get
					Return Me.Get(CType(_container, K021View).K021_PKEYColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, K021View).K021_PKEYColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("STATUSDS")>
			Public Property K021_STATUSDS() As String
				Get
					Return Me.Get(CType(_container, K021View).K021_STATUSDSColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, K021View).K021_STATUSDSColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("USERÄN1")>
			Public Property K021_USERÄN1() As String
				Get
					Return Me.Get(CType(_container, K021View).K021_USERÄN1Column)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, K021View).K021_USERÄN1Column, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("USERÄN2")>
			Public Property K021_USERÄN2() As String
				Get
					Return Me.Get(CType(_container, K021View).K021_USERÄN2Column)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, K021View).K021_USERÄN2Column, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("USERÄN3")>
			Public Property K021_USERÄN3() As String
				Get
					Return Me.Get(CType(_container, K021View).K021_USERÄN3Column)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, K021View).K021_USERÄN3Column, value)
				End Set
			End Property

			''' <summary>
			''' The last of the twenty-one row-view properties, one for each column added in
			''' CreateColumns. A new table column needs a matching field, view column, accessor and
			''' property here.
			''' </summary>
			<System.ComponentModel.DisplayName("USERZU")>
			Public Property K021_USERZU() As String
				Get
					Return Me.Get(CType(_container, K021View).K021_USERZUColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, K021View).K021_USERZUColumn, value)
				End Set
			End Property

		End Class


	End Class

End Namespace
