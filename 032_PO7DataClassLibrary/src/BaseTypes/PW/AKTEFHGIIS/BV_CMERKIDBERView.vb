' Models a BV_CMERKIDBER table whose rows are each paired with a row in each of two child tables,
' CMERKIDBER and CMERKDTIDBER, joined from the parent's PKEY to each child's REFPKEY. The outer
' view, named "P5AKTE_BV_CMERKIDBER", exposes twenty string columns: CreateColumns maps ten of
' them onto each child table's columns, and BV_CMERKIDBERRowView reads and writes them through
' typed properties. Parent rows reach their children through CMERKIDBER_Row and CMERKDTIDBER_Row,
' which find the child by REFPKEY or create and add one on first access, so reading CMERK, CMERKDT
' or their _DESC partners can add rows. Both child tables must be reachable under the names
' "CMERKIDBER" and "CMERKDTIDBER" before the view's columns are built.
Imports Data = ObroFen.Data
Imports Generic = ObroFen.Data.Generic
Imports ObroFen.Common
Namespace BaseTypes.PW.AKTEFHGIIS



	Partial Public Class BV_CMERKIDBERView
		Inherits Data.Specialized.ModelView


#Region "CreateColumns"
		''' <summary>
		''' Column slots of the view, each wrapping one column of the CMERKIDBER child table under a
		''' prefixed name. Within this class they are assigned only in CreateColumns, so until that
		''' runs they, and the matching read-only properties below, are Nothing.
		''' </summary>
		Protected _CMERKIDBER_IDColumn As Generic.ModelColumn(Of String, String)
		Protected _CMERKIDBER_IDFICColumn As Generic.ModelColumn(Of String, String)
		Protected _CMERKIDBER_IDQMODEColumn As Generic.ModelColumn(Of String, String)
		Protected _CMERKIDBER_IDINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
		Protected _CMERKIDBER_IDDBColumn As Generic.ModelColumn(Of String, String)
		Protected _CMERKIDBER_VALUEColumn As Generic.ModelColumn(Of String, String)
		Protected _CMERKIDBER_VALUEFICColumn As Generic.ModelColumn(Of String, String)
		Protected _CMERKIDBER_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
		Protected _CMERKIDBER_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
		Protected _CMERKIDBER_VALUEDBColumn As Generic.ModelColumn(Of String, String)
		''' <summary>
		''' The same ten slots for the CMERKDTIDBER child table, with suffixes that match the
		''' CMERKIDBER group one for one. To keep the groups parallel, CreateColumns, the Columns
		''' region and BV_CMERKIDBERRowView have to be edited together.
		''' </summary>
		Protected _CMERKDTIDBER_IDColumn As Generic.ModelColumn(Of String, String)
		Protected _CMERKDTIDBER_IDFICColumn As Generic.ModelColumn(Of String, String)
		Protected _CMERKDTIDBER_IDQMODEColumn As Generic.ModelColumn(Of String, String)
		Protected _CMERKDTIDBER_IDINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
		Protected _CMERKDTIDBER_IDDBColumn As Generic.ModelColumn(Of String, String)
		Protected _CMERKDTIDBER_VALUEColumn As Generic.ModelColumn(Of String, String)
		Protected _CMERKDTIDBER_VALUEFICColumn As Generic.ModelColumn(Of String, String)
		Protected _CMERKDTIDBER_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
		Protected _CMERKDTIDBER_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
		Protected _CMERKDTIDBER_VALUEDBColumn As Generic.ModelColumn(Of String, String)

		''' <summary>
		''' Unbound view over a whole BV_CMERKIDBERTable. Every constructor passes the same view
		''' name "P5AKTE_BV_CMERKIDBER", so a view gets the same name whichever path builds it.
		''' </summary>
		Sub New(ByVal mt As BV_CMERKIDBERTable)
			MyBase.New("P5AKTE_BV_CMERKIDBER", mt)
		End Sub

		''' <summary>
		''' Views filtered under a parent row. CreateView reaches these when the parent is a P5AKTE
		''' row view or a plain P5AKTE table row, and the relation argument is passed to the base
		''' class unchanged.
		''' </summary>
		Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As Data.ModelRelation)
			MyBase.New("P5AKTE_BV_CMERKIDBER", parentRow, relation)
		End Sub
		Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As Data.ModelRelation)
			MyBase.New("P5AKTE_BV_CMERKIDBER", parentRow, relation)
		End Sub

		''' <summary>
		''' The same pair of constructors for a parent that is itself a BV_CMERKIDBER row view or
		''' table row, matching the last two type tests in BV_CMERKIDBERTable.CreateView.
		''' </summary>
		Sub New(ByVal parentRow As BV_CMERKIDBERRowView, ByVal relation As Data.ModelRelation)
			MyBase.New("P5AKTE_BV_CMERKIDBER", parentRow, relation)
		End Sub
		Sub New(ByVal parentRow As BV_CMERKIDBERTable.BV_CMERKIDBERRow, ByVal relation As Data.ModelRelation)
			MyBase.New("P5AKTE_BV_CMERKIDBER", parentRow, relation)
		End Sub

		''' <summary>
		''' Builds the view's twenty columns by looking up the two child tables in _tables under the
		''' keys "CMERKIDBER" and "CMERKDTIDBER", the same names the child table constructors pass
		''' to their base. If a table of another type is stored under either key, the DirectCast
		''' throws InvalidCastException before any column is added.
		''' </summary>
		Protected Overrides Sub CreateColumns()
			Dim CMERKIDBERTable As CMERKIDBERTable = DirectCast(_tables.Value("CMERKIDBER"), CMERKIDBERTable)
			Dim CMERKDTIDBERTable As CMERKDTIDBERTable = DirectCast(_tables.Value("CMERKDTIDBER"), CMERKDTIDBERTable)

			' Each view column gets its own prefixed name and the child column it reads from. The
			' field is assigned before Columns.Add, so the Columns-region property returns the
			' same instance the view holds. The Add calls append the CMERKIDBER columns first,
			' then the CMERKDTIDBER ones.
			_CMERKIDBER_IDColumn = New Generic.ModelColumn(Of String, String)("CMERKIDBER_ID", CMERKIDBERTable.IDColumn)
			Columns.Add(_CMERKIDBER_IDColumn)
			_CMERKIDBER_IDFICColumn = New Generic.ModelColumn(Of String, String)("CMERKIDBER_IDFIC", CMERKIDBERTable.IDFICColumn)
			Columns.Add(_CMERKIDBER_IDFICColumn)
			_CMERKIDBER_IDQMODEColumn = New Generic.ModelColumn(Of String, String)("CMERKIDBER_IDQMODE", CMERKIDBERTable.IDQMODEColumn)
			Columns.Add(_CMERKIDBER_IDQMODEColumn)
			_CMERKIDBER_IDINFOCONDPARAMColumn = New Generic.ModelColumn(Of String, String)("CMERKIDBER_IDINFOCONDPARAM", CMERKIDBERTable.IDINFOCONDPARAMColumn)
			Columns.Add(_CMERKIDBER_IDINFOCONDPARAMColumn)
			_CMERKIDBER_IDDBColumn = New Generic.ModelColumn(Of String, String)("CMERKIDBER_IDDB", CMERKIDBERTable.IDDBColumn)
			Columns.Add(_CMERKIDBER_IDDBColumn)
			_CMERKIDBER_VALUEColumn = New Generic.ModelColumn(Of String, String)("CMERKIDBER_VALUE", CMERKIDBERTable.VALUEColumn)
			Columns.Add(_CMERKIDBER_VALUEColumn)
			_CMERKIDBER_VALUEFICColumn = New Generic.ModelColumn(Of String, String)("CMERKIDBER_VALUEFIC", CMERKIDBERTable.VALUEFICColumn)
			Columns.Add(_CMERKIDBER_VALUEFICColumn)
			_CMERKIDBER_VALUEQMODEColumn = New Generic.ModelColumn(Of String, String)("CMERKIDBER_VALUEQMODE", CMERKIDBERTable.VALUEQMODEColumn)
			Columns.Add(_CMERKIDBER_VALUEQMODEColumn)
			_CMERKIDBER_VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String, String)("CMERKIDBER_VALUEINFOCONDPARAM", CMERKIDBERTable.VALUEINFOCONDPARAMColumn)
			Columns.Add(_CMERKIDBER_VALUEINFOCONDPARAMColumn)
			_CMERKIDBER_VALUEDBColumn = New Generic.ModelColumn(Of String, String)("CMERKIDBER_VALUEDB", CMERKIDBERTable.VALUEDBColumn)
			Columns.Add(_CMERKIDBER_VALUEDBColumn)

			' Second group, bound to the CMERKDTIDBER table. The names differ from the first group
			' only in the CMERKDTIDBER_ prefix, so no two names in the view's column collection
			' are the same.
			_CMERKDTIDBER_IDColumn = New Generic.ModelColumn(Of String, String)("CMERKDTIDBER_ID", CMERKDTIDBERTable.IDColumn)
			Columns.Add(_CMERKDTIDBER_IDColumn)
			_CMERKDTIDBER_IDFICColumn = New Generic.ModelColumn(Of String, String)("CMERKDTIDBER_IDFIC", CMERKDTIDBERTable.IDFICColumn)
			Columns.Add(_CMERKDTIDBER_IDFICColumn)
			_CMERKDTIDBER_IDQMODEColumn = New Generic.ModelColumn(Of String, String)("CMERKDTIDBER_IDQMODE", CMERKDTIDBERTable.IDQMODEColumn)
			Columns.Add(_CMERKDTIDBER_IDQMODEColumn)
			_CMERKDTIDBER_IDINFOCONDPARAMColumn = New Generic.ModelColumn(Of String, String)("CMERKDTIDBER_IDINFOCONDPARAM", CMERKDTIDBERTable.IDINFOCONDPARAMColumn)
			Columns.Add(_CMERKDTIDBER_IDINFOCONDPARAMColumn)
			_CMERKDTIDBER_IDDBColumn = New Generic.ModelColumn(Of String, String)("CMERKDTIDBER_IDDB", CMERKDTIDBERTable.IDDBColumn)
			Columns.Add(_CMERKDTIDBER_IDDBColumn)
			_CMERKDTIDBER_VALUEColumn = New Generic.ModelColumn(Of String, String)("CMERKDTIDBER_VALUE", CMERKDTIDBERTable.VALUEColumn)
			Columns.Add(_CMERKDTIDBER_VALUEColumn)
			_CMERKDTIDBER_VALUEFICColumn = New Generic.ModelColumn(Of String, String)("CMERKDTIDBER_VALUEFIC", CMERKDTIDBERTable.VALUEFICColumn)
			Columns.Add(_CMERKDTIDBER_VALUEFICColumn)
			_CMERKDTIDBER_VALUEQMODEColumn = New Generic.ModelColumn(Of String, String)("CMERKDTIDBER_VALUEQMODE", CMERKDTIDBERTable.VALUEQMODEColumn)
			Columns.Add(_CMERKDTIDBER_VALUEQMODEColumn)
			_CMERKDTIDBER_VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String, String)("CMERKDTIDBER_VALUEINFOCONDPARAM", CMERKDTIDBERTable.VALUEINFOCONDPARAMColumn)
			Columns.Add(_CMERKDTIDBER_VALUEINFOCONDPARAMColumn)
			_CMERKDTIDBER_VALUEDBColumn = New Generic.ModelColumn(Of String, String)("CMERKDTIDBER_VALUEDB", CMERKDTIDBERTable.VALUEDBColumn)
			Columns.Add(_CMERKDTIDBER_VALUEDBColumn)
		End Sub
#End Region 'CreateColumns
#Region "Columns"
		''' <summary>
		''' Read-only accessors for the column fields. BV_CMERKIDBERRowView casts _container to this
		''' view and goes through them on every get and set, so a row view used before CreateColumns
		''' would be handed Nothing as its column.
		''' </summary>
		Public ReadOnly Property CMERKIDBER_IDColumn() As Generic.ModelColumn(Of String, String)
			Get
				Return _CMERKIDBER_IDColumn
			End Get
		End Property
		Public ReadOnly Property CMERKIDBER_IDFICColumn() As Generic.ModelColumn(Of String, String)
			Get
				Return _CMERKIDBER_IDFICColumn
			End Get
		End Property
		Public ReadOnly Property CMERKIDBER_IDQMODEColumn() As Generic.ModelColumn(Of String, String)
			Get
				Return _CMERKIDBER_IDQMODEColumn
			End Get
		End Property
		Public ReadOnly Property CMERKIDBER_IDINFOCONDPARAMColumn() As Generic.ModelColumn(Of String, String)
			Get
				Return _CMERKIDBER_IDINFOCONDPARAMColumn
			End Get
		End Property
		Public ReadOnly Property CMERKIDBER_IDDBColumn() As Generic.ModelColumn(Of String, String)
			Get
				Return _CMERKIDBER_IDDBColumn
			End Get
		End Property
		Public ReadOnly Property CMERKIDBER_VALUEColumn() As Generic.ModelColumn(Of String, String)
			Get
				Return _CMERKIDBER_VALUEColumn
			End Get
		End Property
		Public ReadOnly Property CMERKIDBER_VALUEFICColumn() As Generic.ModelColumn(Of String, String)
			Get
				Return _CMERKIDBER_VALUEFICColumn
			End Get
		End Property
		Public ReadOnly Property CMERKIDBER_VALUEQMODEColumn() As Generic.ModelColumn(Of String, String)
			Get
				Return _CMERKIDBER_VALUEQMODEColumn
			End Get
		End Property
		Public ReadOnly Property CMERKIDBER_VALUEINFOCONDPARAMColumn() As Generic.ModelColumn(Of String, String)
			Get
				Return _CMERKIDBER_VALUEINFOCONDPARAMColumn
			End Get
		End Property
		Public ReadOnly Property CMERKIDBER_VALUEDBColumn() As Generic.ModelColumn(Of String, String)
			Get
				Return _CMERKIDBER_VALUEDBColumn
			End Get
		End Property
		''' <summary>
		''' Accessors for the CMERKDTIDBER group, in the same suffix order as the CMERKIDBER group
		''' above.
		''' </summary>
		Public ReadOnly Property CMERKDTIDBER_IDColumn() As Generic.ModelColumn(Of String, String)
			Get
				Return _CMERKDTIDBER_IDColumn
			End Get
		End Property
		Public ReadOnly Property CMERKDTIDBER_IDFICColumn() As Generic.ModelColumn(Of String, String)
			Get
				Return _CMERKDTIDBER_IDFICColumn
			End Get
		End Property
		Public ReadOnly Property CMERKDTIDBER_IDQMODEColumn() As Generic.ModelColumn(Of String, String)
			Get
				Return _CMERKDTIDBER_IDQMODEColumn
			End Get
		End Property
		Public ReadOnly Property CMERKDTIDBER_IDINFOCONDPARAMColumn() As Generic.ModelColumn(Of String, String)
			Get
				Return _CMERKDTIDBER_IDINFOCONDPARAMColumn
			End Get
		End Property
		Public ReadOnly Property CMERKDTIDBER_IDDBColumn() As Generic.ModelColumn(Of String, String)
			Get
				Return _CMERKDTIDBER_IDDBColumn
			End Get
		End Property
		Public ReadOnly Property CMERKDTIDBER_VALUEColumn() As Generic.ModelColumn(Of String, String)
			Get
				Return _CMERKDTIDBER_VALUEColumn
			End Get
		End Property
		Public ReadOnly Property CMERKDTIDBER_VALUEFICColumn() As Generic.ModelColumn(Of String, String)
			Get
				Return _CMERKDTIDBER_VALUEFICColumn
			End Get
		End Property
		Public ReadOnly Property CMERKDTIDBER_VALUEQMODEColumn() As Generic.ModelColumn(Of String, String)
			Get
				Return _CMERKDTIDBER_VALUEQMODEColumn
			End Get
		End Property
		Public ReadOnly Property CMERKDTIDBER_VALUEINFOCONDPARAMColumn() As Generic.ModelColumn(Of String, String)
			Get
				Return _CMERKDTIDBER_VALUEINFOCONDPARAMColumn
			End Get
		End Property
		Public ReadOnly Property CMERKDTIDBER_VALUEDBColumn() As Generic.ModelColumn(Of String, String)
			Get
				Return _CMERKDTIDBER_VALUEDBColumn
			End Get
		End Property
#End Region 'Columns

		''' <summary>
		''' Wraps an inner table row in a BV_CMERKIDBERRowView bound to this view. The DirectCast
		''' throws InvalidCastException if the base passes in a row that is not a BV_CMERKIDBERRow.
		''' </summary>
		Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase
			Return New BV_CMERKIDBERRowView(Me, DirectCast(innerRow, BV_CMERKIDBERTable.BV_CMERKIDBERRow))
		End Function

		''' <summary>
		''' Reports the wrapper type that NewRow creates, so the two must change together.
		''' </summary>
		Public Overrides ReadOnly Property RowType() As System.Type
			Get
				Return GetType(BV_CMERKIDBERRowView)
			End Get
		End Property

#Region "Table"

		''' <summary>
		''' Table behind the view. It has three columns of its own: IDX, which defaults to 0, and
		''' PKEY and REFPKEY, which default to Nothing, with PKEY flagged as the primary key. The
		''' public constructor adds the two child tables, linked from PKEY to their REFPKEY.
		''' </summary>
		Public Class BV_CMERKIDBERTable
			Inherits Data.Specialized.ModelTable

			Public ReadOnly IDXColumn As Generic.ModelColumn(Of Integer)
			Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)
			Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String)

			''' <summary>
			''' Parameterless constructor used by Clone. It adds the three columns but builds no
			''' child tables and no relations, so a clone lacks the two child tables and relations
			''' that the public constructor sets up.
			''' </summary>
			Protected Sub New()
				MyBase.New("BV_CMERKIDBER")
				IDXColumn = New Generic.ModelColumn(Of Integer)("IDX", 0)
				PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
				REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Constructor for use under a P5AKTE table, and the order of its calls matters.
			''' AddColumns must run before CreateRelation reads Columns.Column("PKEY"), and
			''' CreateChildTables must run before Column("CMERKIDBER", "REFPKEY") looks up a child
			''' table's column by name.
			''' </summary>
			Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
				MyBase.New("BV_CMERKIDBER", parentTable)
				IDXColumn = New Generic.ModelColumn(Of Integer)("IDX", 0)
				PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
				REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
				AddColumns()
				CreateChildTables()
				' Each relation joins this table's PKEY to the child's REFPKEY. The row accessors
				' use the same pair when they search a child table for rows whose REFPKEY equals
				' the parent's PKEY.
				CreateRelation("BV_CMERKIDBER_CMERKIDBER", Columns.Column("PKEY"), Column("CMERKIDBER", "REFPKEY"), True)
				CreateRelation("BV_CMERKIDBER_CMERKDTIDBER", Columns.Column("PKEY"), Column("CMERKDTIDBER", "REFPKEY"), True)
				InitClass()
			End Sub

			''' <summary>
			''' Creates a new instance through the parameterless constructor and copies only
			''' Expressions and ExtendedProperties into it. The result has no parent table, no child
			''' tables and no relations.
			''' </summary>
			Public Overrides Function Clone() As Data.ModelTable
				Dim result As Data.ModelTable = New BV_CMERKIDBERTable
				Expressions.CopyTo(result.Expressions)
				ExtendedProperties.CopyTo(DirectCast(result, Data.ModelRowContainer).ExtendedProperties)
				Return result
			End Function

			''' <summary>
			''' Adds the table's own columns in the fixed order IDX, PKEY, REFPKEY. Both
			''' constructors call it right after assigning the fields, since ReadOnly column fields
			''' can only be set inside a constructor.
			''' </summary>
			Protected Sub AddColumns()
				Columns.Add(IDXColumn)
				Columns.Add(PKEYColumn)
				Columns.Add(REFPKEYColumn)
			End Sub

			''' <summary>
			''' Creates the two child tables with this table as their parent. The instances are not
			''' stored in fields, yet the relation setup that follows in the public constructor
			''' finds their columns by table name. Because this method is Overridable, a subclass
			''' that replaces it must still provide tables named "CMERKIDBER" and "CMERKDTIDBER" for
			''' those lookups to succeed.
			''' </summary>
			Protected Overridable Sub CreateChildTables()
				Dim CMERKIDBERTable As New CMERKIDBERTable(Me)
				Dim CMERKDTIDBERTable As New CMERKDTIDBERTable(Me)
			End Sub

			''' <summary>
			''' Picks the view constructor by the runtime type of parentRow. Nothing gives an
			''' unbound view; otherwise the code tests, in order, for a P5AKTE row view, a P5AKTE
			''' table row, a BV_CMERKIDBER row view and a BV_CMERKIDBER table row, and any other
			''' type goes to the base implementation. For example, a BV_CMERKIDBERRow parent fails
			''' the first four tests and takes the fifth branch.
			''' </summary>
			Public Overrides Function CreateView(ByVal parentRelation As Data.ModelRelation, ByVal parentRow As Data.ModelRowBase) As Data.ModelView
				If parentRow Is Nothing Then
					' parentRelation is ignored in this branch; the view covers the whole table.
					Return New BV_CMERKIDBERView(Me)
				ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
					Return New BV_CMERKIDBERView(DirectCast(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
				ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
					Return New BV_CMERKIDBERView(DirectCast(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
				ElseIf TypeOf parentRow Is BV_CMERKIDBERRowView Then
					Return New BV_CMERKIDBERView(DirectCast(parentRow, BV_CMERKIDBERRowView), parentRelation)
				ElseIf TypeOf parentRow Is BV_CMERKIDBERTable.BV_CMERKIDBERRow Then
					Return New BV_CMERKIDBERView(DirectCast(parentRow, BV_CMERKIDBERTable.BV_CMERKIDBERRow), parentRelation)
				Else
					Return MyBase.CreateView(parentRelation, parentRow)
				End If
			End Function

			''' <summary>
			''' Seeds the primary key column of a newly made row with the row's RowIdentifier.
			''' NewRow calls this before the row is handed to any caller.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As Data.ModelRow) As Data.ModelRow
				result.Item(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			''' <summary>
			''' Builds a BV_CMERKIDBERRow and runs it through InitRow, then returns it without
			''' adding it to the table; adding it is left to the caller.
			''' </summary>
			Public Overrides Function NewRow() As Data.ModelRowBase
				Return InitRow(New BV_CMERKIDBERRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType As System.Type
				Get
					Return GetType(BV_CMERKIDBERRow)
				End Get
			End Property

			''' <summary>
			''' This parent table reports enuTKQueryN, while both child tables report enuTKTable.
			''' </summary>
			Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.enuTKQueryN
				End Get
			End Property
			''' <summary>
			''' Typed row of the parent table. Its base properties read and write the three columns
			''' through the owning table's column fields, and the accessors below link it to one row
			''' in each child table.
			''' </summary>
			Public Class BV_CMERKIDBERRow
				Inherits Data.ModelRow

				Public Sub New(ByVal table As BV_CMERKIDBERTable)
					MyBase.New(table)
				End Sub

#Region "BaseProperties"
				''' <summary>
				''' Each base property casts _container back to BV_CMERKIDBERTable to reach the
				''' column field, so the row must belong to that table type or the DirectCast
				''' throws.
				''' </summary>
				Public Property IDX() As Integer
					Get
						Return [Get](Of Integer)(DirectCast(_container, BV_CMERKIDBERTable).IDXColumn)
					End Get
					Set(ByVal value As Integer)
						[Set](DirectCast(_container, BV_CMERKIDBERTable).IDXColumn, value)
					End Set
				End Property

				Public Property PKEY() As String
					Get
						Return [Get](Of String)(DirectCast(_container, BV_CMERKIDBERTable).PKEYColumn)
					End Get
					Set(ByVal value As String)
						[Set](DirectCast(_container, BV_CMERKIDBERTable).PKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEY() As String
					Get
						Return [Get](Of String)(DirectCast(_container, BV_CMERKIDBERTable).REFPKEYColumn)
					End Get
					Set(ByVal value As String)
						[Set](DirectCast(_container, BV_CMERKIDBERTable).REFPKEYColumn, value)
					End Set
				End Property
#End Region 'BaseProperties

				''' <summary>
				''' Returns the CMERKIDBER child row linked to this row, creating it on first
				''' access. It searches the child table's REFPKEY index for this row's current PKEY,
				''' and if several rows match, the first one in the returned collection is used.
				''' Because the key is read at call time, changing PKEY after a child exists makes
				''' the next call find nothing under the new key and add a second child, leaving the
				''' first one under the old key.
				''' </summary>
				Public ReadOnly Property CMERKIDBER_Row() As CMERKIDBERTable.CMERKIDBERRow
					Get
						Dim Result As CMERKIDBERTable.CMERKIDBERRow
						Dim CMERKIDBERTable As CMERKIDBERTable = DirectCast(GetSafeChildTableProperties("CMERKIDBER"), CMERKIDBERTable)

						With CMERKIDBERTable
							' The index is built over the single REFPKEY column, and Rows(PKEY)
							' selects the child rows whose REFPKEY equals this row's PKEY.
							Dim RefRows As Data.Collections.ModelRowCollection = .IndexContainer.GetIndex(New Data.ModelColumn() {.REFPKEYColumn}).Rows(PKEY)
							' A non-empty result is returned without changing the table; only an
							' empty result leads to the create branch.
							If RefRows.Count <> 0 Then
								Result = DirectCast(RefRows(0), CMERKIDBERTable.CMERKIDBERRow)
							Else
								' For a new child, NewRow's InitRow first seeds its key column
								' with its RowIdentifier. PKEY is then replaced with a fresh GUID
								' in the 32-hex-digit "N" format and REFPKEY is pointed at this
								' row. Only after that is the row added, so it carries its link
								' when it enters the table and later lookups by this PKEY can
								' match it.
								Result = DirectCast(.NewRow, CMERKIDBERTable.CMERKIDBERRow)
								Result.PKEY = Guid.NewGuid.ToString("N")
								Result.REFPKEY = PKEY
								.AddRow(Result)
							End If
						End With

						Return Result
					End Get
				End Property

				''' <summary>
				''' Reads VALUEDB of the linked CMERKIDBER row. The getter goes through
				''' CMERKIDBER_Row, so merely reading CMERK on a row that has no child yet adds a
				''' new child row whose VALUEDB is Nothing.
				''' </summary>
				Public Property CMERK() As String
					Get
						Return CMERKIDBER_Row.VALUEDB
					End Get
					Set(ByVal value As String)
						' The setter writes both VALUEDB and VALUE, but only when
						' CommonFunctions.Compare.String reports the stored VALUEDB and the new
						' value as different. Example: with VALUEDB Nothing, setting CMERK = "X"
						' sets VALUEDB and VALUE to "X", and CMERK_DESC then returns "X". If
						' Compare.String treats "X" and "X" as equal, assigning "X" again writes
						' nothing, so a VALUE changed elsewhere to "Y" stays "Y".
						With CMERKIDBER_Row
							If (Not CommonFunctions.Compare.String(.VALUEDB, value)) Then
								.VALUEDB = value
								.VALUE = value
							End If
						End With
					End Set
				End Property

				''' <summary>
				''' Returns VALUE rather than VALUEDB of the linked row; the row view labels this
				''' value with the _DESC display name. Like CMERK, reading it can add the child row.
				''' </summary>
				Public ReadOnly Property CMERK_DESC() As String
					Get
						Return CMERKIDBER_Row.VALUE
					End Get
				End Property

				''' <summary>
				''' The same find-or-create lookup as CMERKIDBER_Row, run against the CMERKDTIDBER
				''' child table. The two children are keyed independently, each with its own GUID,
				''' and both point at this row's PKEY.
				''' </summary>
				Public ReadOnly Property CMERKDTIDBER_Row() As CMERKDTIDBERTable.CMERKDTIDBERRow
					Get
						Dim Result As CMERKDTIDBERTable.CMERKDTIDBERRow
						Dim CMERKDTIDBERTable As CMERKDTIDBERTable = DirectCast(GetSafeChildTableProperties("CMERKDTIDBER"), CMERKDTIDBERTable)

						With CMERKDTIDBERTable
							Dim RefRows As Data.Collections.ModelRowCollection = .IndexContainer.GetIndex(New Data.ModelColumn() {.REFPKEYColumn}).Rows(PKEY)
							If RefRows.Count <> 0 Then
								Result = DirectCast(RefRows(0), CMERKDTIDBERTable.CMERKDTIDBERRow)
							Else
								Result = DirectCast(.NewRow, CMERKDTIDBERTable.CMERKDTIDBERRow)
								Result.PKEY = Guid.NewGuid.ToString("N")
								Result.REFPKEY = PKEY
								.AddRow(Result)
							End If
						End With

						Return Result
					End Get
				End Property

				''' <summary>
				''' Counterpart of CMERK for the CMERKDTIDBER child. The getter returns VALUEDB and
				''' can add the child row; the setter writes VALUEDB and VALUE together, and only
				''' when the value changes.
				''' </summary>
				Public Property CMERKDT() As String
					Get
						Return CMERKDTIDBER_Row.VALUEDB
					End Get
					Set(ByVal value As String)
						With CMERKDTIDBER_Row
							If (Not CommonFunctions.Compare.String(.VALUEDB, value)) Then
								.VALUEDB = value
								.VALUE = value
							End If
						End With
					End Set
				End Property

				''' <summary>
				''' VALUE of the CMERKDTIDBER child row. Reading it goes through CMERKDTIDBER_Row,
				''' so it can add that row.
				''' </summary>
				Public ReadOnly Property CMERKDT_DESC() As String
					Get
						Return CMERKDTIDBER_Row.VALUE
					End Get
				End Property

			End Class

		End Class
#End Region 'Table

#Region "Child Table CMERKIDBER"

		''' <summary>
		''' Child table keyed by PKEY and linked to a BV_CMERKIDBER row through REFPKEY. Besides the
		''' link columns and IDX, it holds an ID group and a VALUE group of five string columns
		''' each, with matching suffixes. The parent row uses VALUEDB and VALUE, and the outer view
		''' maps all ten columns onto its CMERKIDBER_ columns.
		''' </summary>
		Public Class CMERKIDBERTable
			Inherits Data.Specialized.ModelTable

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

			''' <summary>
			''' Parameterless constructor used by Clone. It repeats the column setup of the
			''' parent-table constructor but attaches the table to no parent.
			''' </summary>
			Protected Sub New()
				MyBase.New("CMERKIDBER")

				PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
				REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
				IDXColumn = New Generic.ModelColumn(Of Integer)("IDX", 0)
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
			''' Called from BV_CMERKIDBERTable.CreateChildTables. The name "CMERKIDBER" given to the
			''' base must stay equal to the key that the view's CreateColumns looks up in _tables
			''' and to the name used in the parent's CreateRelation and GetSafeChildTableProperties
			''' calls.
			''' </summary>
			Public Sub New(ByVal parentTable As BV_CMERKIDBERTable)
				MyBase.New("CMERKIDBER", parentTable)
				PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
				REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
				IDXColumn = New Generic.ModelColumn(Of Integer)("IDX", 0)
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

				' AddColumns reads the column fields, so it must follow their assignment.
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Copies only Expressions and ExtendedProperties onto a fresh instance that has no
			''' parent.
			''' </summary>
			Public Overrides Function Clone() As Data.ModelTable
				Dim result As Data.ModelTable = New CMERKIDBERTable
				Expressions.CopyTo(result.Expressions)
				ExtendedProperties.CopyTo(DirectCast(result, Data.ModelRowContainer).ExtendedProperties)
				Return result
			End Function

			''' <summary>
			''' The order here is PKEY, REFPKEY, IDX, then the ID and VALUE groups, which differs
			''' from the parent table's IDX, PKEY, REFPKEY order.
			''' </summary>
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
			''' Same key seeding as in the parent table. CMERKIDBER_Row sets PKEY to a GUID before
			''' adding the row, so rows created there end with a GUID in PKEY whatever InitRow put
			''' into the key column.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As Data.ModelRow) As Data.ModelRow
				result.Item(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			''' <summary>
			''' Returns a row that is not yet in the table; the caller adds it, as CMERKIDBER_Row
			''' does with AddRow.
			''' </summary>
			Public Overrides Function NewRow() As Data.ModelRowBase
				Return InitRow(New CMERKIDBERRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType As System.Type
				Get
					Return GetType(CMERKIDBERRow)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.enuTKTable
				End Get
			End Property
			''' <summary>
			''' Typed row of CMERKIDBER. Every property casts _container to CMERKIDBERTable to get
			''' its column, so the row works only inside that table type.
			''' </summary>
			Public Class CMERKIDBERRow
				Inherits Data.ModelRow

				Public Sub New(ByVal table As CMERKIDBERTable)
					MyBase.New(table)
				End Sub

#Region "BaseProperties"
				''' <summary>
				''' The parent's CMERKIDBER_Row accessor sets PKEY to a GUID string when it creates
				''' the row.
				''' </summary>
				Public Property PKEY() As String
					Get
						Return [Get](Of String)(DirectCast(_container, CMERKIDBERTable).PKEYColumn)
					End Get
					Set(ByVal value As String)
						[Set](DirectCast(_container, CMERKIDBERTable).PKEYColumn, value)
					End Set
				End Property
				''' <summary>
				''' REFPKEY holds the PKEY of the owning BV_CMERKIDBER row; the parent's index
				''' lookup matches on this value.
				''' </summary>
				Public Property REFPKEY() As String
					Get
						Return [Get](Of String)(DirectCast(_container, CMERKIDBERTable).REFPKEYColumn)
					End Get
					Set(ByVal value As String)
						[Set](DirectCast(_container, CMERKIDBERTable).REFPKEYColumn, value)
					End Set
				End Property
				Public Property IDX() As Integer
					Get
						Return [Get](Of Integer)(DirectCast(_container, CMERKIDBERTable).IDXColumn)
					End Get
					Set(ByVal value As Integer)
						[Set](DirectCast(_container, CMERKIDBERTable).IDXColumn, value)
					End Set
				End Property
				Public Property ID() As String
					Get
						Return [Get](Of String)(DirectCast(_container, CMERKIDBERTable).IDColumn)
					End Get
					Set(ByVal value As String)
						[Set](DirectCast(_container, CMERKIDBERTable).IDColumn, value)
					End Set
				End Property
				Public Property IDFIC() As String
					Get
						Return [Get](Of String)(DirectCast(_container, CMERKIDBERTable).IDFICColumn)
					End Get
					Set(ByVal value As String)
						[Set](DirectCast(_container, CMERKIDBERTable).IDFICColumn, value)
					End Set
				End Property
				Public Property IDQMODE() As String
					Get
						Return [Get](Of String)(DirectCast(_container, CMERKIDBERTable).IDQMODEColumn)
					End Get
					Set(ByVal value As String)
						[Set](DirectCast(_container, CMERKIDBERTable).IDQMODEColumn, value)
					End Set
				End Property
				Public Property IDINFOCONDPARAM() As String
					Get
						Return [Get](Of String)(DirectCast(_container, CMERKIDBERTable).IDINFOCONDPARAMColumn)
					End Get
					Set(ByVal value As String)
						[Set](DirectCast(_container, CMERKIDBERTable).IDINFOCONDPARAMColumn, value)
					End Set
				End Property
				Public Property IDDB() As String
					Get
						Return [Get](Of String)(DirectCast(_container, CMERKIDBERTable).IDDBColumn)
					End Get
					Set(ByVal value As String)
						[Set](DirectCast(_container, CMERKIDBERTable).IDDBColumn, value)
					End Set
				End Property
				''' <summary>
				''' VALUE is the field the parent's CMERK_DESC returns, and the CMERK setter
				''' overwrites it together with VALUEDB.
				''' </summary>
				Public Property VALUE() As String
					Get
						Return [Get](Of String)(DirectCast(_container, CMERKIDBERTable).VALUEColumn)
					End Get
					Set(ByVal value As String)
						[Set](DirectCast(_container, CMERKIDBERTable).VALUEColumn, value)
					End Set
				End Property
				Public Property VALUEFIC() As String
					Get
						Return [Get](Of String)(DirectCast(_container, CMERKIDBERTable).VALUEFICColumn)
					End Get
					Set(ByVal value As String)
						[Set](DirectCast(_container, CMERKIDBERTable).VALUEFICColumn, value)
					End Set
				End Property
				Public Property VALUEQMODE() As String
					Get
						Return [Get](Of String)(DirectCast(_container, CMERKIDBERTable).VALUEQMODEColumn)
					End Get
					Set(ByVal value As String)
						[Set](DirectCast(_container, CMERKIDBERTable).VALUEQMODEColumn, value)
					End Set
				End Property
				Public Property VALUEINFOCONDPARAM() As String
					Get
						Return [Get](Of String)(DirectCast(_container, CMERKIDBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(ByVal value As String)
						[Set](DirectCast(_container, CMERKIDBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property
				''' <summary>
				''' VALUEDB is what the parent's CMERK returns. Comparing it with the new value
				''' decides whether the CMERK setter writes anything.
				''' </summary>
				Public Property VALUEDB() As String
					Get
						Return [Get](Of String)(DirectCast(_container, CMERKIDBERTable).VALUEDBColumn)
					End Get
					Set(ByVal value As String)
						[Set](DirectCast(_container, CMERKIDBERTable).VALUEDBColumn, value)
					End Set
				End Property
#End Region 'BaseProperties

			End Class

		End Class
#End Region 'Child Table CMERKIDBER

#Region "Child Table CMERKDTIDBER"

		''' <summary>
		''' Second child table, with the same column layout as CMERKIDBERTable. It is linked to
		''' BV_CMERKIDBER rows through REFPKEY and read by the parent's CMERKDT and CMERKDT_DESC
		''' through CMERKDTIDBER_Row.
		''' </summary>
		Public Class CMERKDTIDBERTable
			Inherits Data.Specialized.ModelTable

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

			Protected Sub New()
				MyBase.New("CMERKDTIDBER")

				PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
				REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
				IDXColumn = New Generic.ModelColumn(Of Integer)("IDX", 0)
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
			''' Registered under the name "CMERKDTIDBER", which must match the view's _tables key
			''' and the names used in the parent's relation and child-table lookups.
			''' </summary>
			Public Sub New(ByVal parentTable As BV_CMERKIDBERTable)
				MyBase.New("CMERKDTIDBER", parentTable)
				PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
				REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
				IDXColumn = New Generic.ModelColumn(Of Integer)("IDX", 0)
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
			''' Copies only Expressions and ExtendedProperties, onto an instance with no parent.
			''' </summary>
			Public Overrides Function Clone() As Data.ModelTable
				Dim result As Data.ModelTable = New CMERKDTIDBERTable
				Expressions.CopyTo(result.Expressions)
				ExtendedProperties.CopyTo(DirectCast(result, Data.ModelRowContainer).ExtendedProperties)
				Return result
			End Function

			''' <summary>
			''' Same column order as CMERKIDBERTable.AddColumns. The view maps these columns by
			''' field, not by position.
			''' </summary>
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
			''' Seeds the key column with RowIdentifier. CMERKDTIDBER_Row then overwrites PKEY with
			''' a GUID before adding the row.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As Data.ModelRow) As Data.ModelRow
				result.Item(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			Public Overrides Function NewRow() As Data.ModelRowBase
				Return InitRow(New CMERKDTIDBERRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType As System.Type
				Get
					Return GetType(CMERKDTIDBERRow)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.enuTKTable
				End Get
			End Property
			''' <summary>
			''' Typed row of CMERKDTIDBER. Every accessor casts _container to CMERKDTIDBERTable, so
			''' the row works only inside that table type.
			''' </summary>
			Public Class CMERKDTIDBERRow
				Inherits Data.ModelRow

				Public Sub New(ByVal table As CMERKDTIDBERTable)
					MyBase.New(table)
				End Sub

#Region "BaseProperties"
				Public Property PKEY() As String
					Get
						Return [Get](Of String)(DirectCast(_container, CMERKDTIDBERTable).PKEYColumn)
					End Get
					Set(ByVal value As String)
						[Set](DirectCast(_container, CMERKDTIDBERTable).PKEYColumn, value)
					End Set
				End Property
				''' <summary>
				''' REFPKEY holds the owning BV_CMERKIDBER row's PKEY, and the parent finds this row
				''' by it.
				''' </summary>
				Public Property REFPKEY() As String
					Get
						Return [Get](Of String)(DirectCast(_container, CMERKDTIDBERTable).REFPKEYColumn)
					End Get
					Set(ByVal value As String)
						[Set](DirectCast(_container, CMERKDTIDBERTable).REFPKEYColumn, value)
					End Set
				End Property
				Public Property IDX() As Integer
					Get
						Return [Get](Of Integer)(DirectCast(_container, CMERKDTIDBERTable).IDXColumn)
					End Get
					Set(ByVal value As Integer)
						[Set](DirectCast(_container, CMERKDTIDBERTable).IDXColumn, value)
					End Set
				End Property
				Public Property ID() As String
					Get
						Return [Get](Of String)(DirectCast(_container, CMERKDTIDBERTable).IDColumn)
					End Get
					Set(ByVal value As String)
						[Set](DirectCast(_container, CMERKDTIDBERTable).IDColumn, value)
					End Set
				End Property
				Public Property IDFIC() As String
					Get
						Return [Get](Of String)(DirectCast(_container, CMERKDTIDBERTable).IDFICColumn)
					End Get
					Set(ByVal value As String)
						[Set](DirectCast(_container, CMERKDTIDBERTable).IDFICColumn, value)
					End Set
				End Property
				Public Property IDQMODE() As String
					Get
						Return [Get](Of String)(DirectCast(_container, CMERKDTIDBERTable).IDQMODEColumn)
					End Get
					Set(ByVal value As String)
						[Set](DirectCast(_container, CMERKDTIDBERTable).IDQMODEColumn, value)
					End Set
				End Property
				Public Property IDINFOCONDPARAM() As String
					Get
						Return [Get](Of String)(DirectCast(_container, CMERKDTIDBERTable).IDINFOCONDPARAMColumn)
					End Get
					Set(ByVal value As String)
						[Set](DirectCast(_container, CMERKDTIDBERTable).IDINFOCONDPARAMColumn, value)
					End Set
				End Property
				Public Property IDDB() As String
					Get
						Return [Get](Of String)(DirectCast(_container, CMERKDTIDBERTable).IDDBColumn)
					End Get
					Set(ByVal value As String)
						[Set](DirectCast(_container, CMERKDTIDBERTable).IDDBColumn, value)
					End Set
				End Property
				''' <summary>
				''' VALUE backs the parent's CMERKDT_DESC, and the CMERKDT setter writes it
				''' alongside VALUEDB.
				''' </summary>
				Public Property VALUE() As String
					Get
						Return [Get](Of String)(DirectCast(_container, CMERKDTIDBERTable).VALUEColumn)
					End Get
					Set(ByVal value As String)
						[Set](DirectCast(_container, CMERKDTIDBERTable).VALUEColumn, value)
					End Set
				End Property
				Public Property VALUEFIC() As String
					Get
						Return [Get](Of String)(DirectCast(_container, CMERKDTIDBERTable).VALUEFICColumn)
					End Get
					Set(ByVal value As String)
						[Set](DirectCast(_container, CMERKDTIDBERTable).VALUEFICColumn, value)
					End Set
				End Property
				Public Property VALUEQMODE() As String
					Get
						Return [Get](Of String)(DirectCast(_container, CMERKDTIDBERTable).VALUEQMODEColumn)
					End Get
					Set(ByVal value As String)
						[Set](DirectCast(_container, CMERKDTIDBERTable).VALUEQMODEColumn, value)
					End Set
				End Property
				Public Property VALUEINFOCONDPARAM() As String
					Get
						Return [Get](Of String)(DirectCast(_container, CMERKDTIDBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(ByVal value As String)
						[Set](DirectCast(_container, CMERKDTIDBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property
				''' <summary>
				''' VALUEDB backs the parent's CMERKDT getter and is the value compared in its
				''' setter.
				''' </summary>
				Public Property VALUEDB() As String
					Get
						Return [Get](Of String)(DirectCast(_container, CMERKDTIDBERTable).VALUEDBColumn)
					End Get
					Set(ByVal value As String)
						[Set](DirectCast(_container, CMERKDTIDBERTable).VALUEDBColumn, value)
					End Set
				End Property
#End Region 'BaseProperties
			End Class

		End Class
#End Region 'Child Table CMERKDTIDBER

		Partial Public Class BV_CMERKIDBERRowView
			Inherits Data.ModelRowView

#Region "Properties"
			''' <summary>
			''' Row view over BV_CMERKIDBERView. Each property gets its view column through
			''' _container and CType-converts it to Generic.ModelColumn(Of String) for the typed Get
			''' and Set. DisplayName usually repeats the property name; the VALUE and VALUEDB
			''' properties are the exceptions.
			''' </summary>
			<ComponentModel.DisplayName("CMERKIDBER_ID")>
			Public Property CMERKIDBER_ID() As String
				Get
					Return [Get](Of String)(CType(DirectCast(_container, BV_CMERKIDBERView).CMERKIDBER_IDColumn, Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](CType(DirectCast(_container, BV_CMERKIDBERView).CMERKIDBER_IDColumn, Generic.ModelColumn(Of String)), value)
				End Set
			End Property

			<ComponentModel.DisplayName("CMERKIDBER_IDFIC")>
			Public Property CMERKIDBER_IDFIC() As String
				Get
					Return [Get](Of String)(CType(DirectCast(_container, BV_CMERKIDBERView).CMERKIDBER_IDFICColumn, Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](CType(DirectCast(_container, BV_CMERKIDBERView).CMERKIDBER_IDFICColumn, Generic.ModelColumn(Of String)), value)
				End Set
			End Property

			<ComponentModel.DisplayName("CMERKIDBER_IDQMODE")>
			Public Property CMERKIDBER_IDQMODE() As String
				Get
					Return [Get](Of String)(CType(DirectCast(_container, BV_CMERKIDBERView).CMERKIDBER_IDQMODEColumn, Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](CType(DirectCast(_container, BV_CMERKIDBERView).CMERKIDBER_IDQMODEColumn, Generic.ModelColumn(Of String)), value)
				End Set
			End Property

			<ComponentModel.DisplayName("CMERKIDBER_IDINFOCONDPARAM")>
			Public Property CMERKIDBER_IDINFOCONDPARAM() As String
				Get
					Return [Get](Of String)(CType(DirectCast(_container, BV_CMERKIDBERView).CMERKIDBER_IDINFOCONDPARAMColumn, Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](CType(DirectCast(_container, BV_CMERKIDBERView).CMERKIDBER_IDINFOCONDPARAMColumn, Generic.ModelColumn(Of String)), value)
				End Set
			End Property

			<ComponentModel.DisplayName("CMERKIDBER_IDDB")>
			Public Property CMERKIDBER_IDDB() As String
				Get
					Return [Get](Of String)(CType(DirectCast(_container, BV_CMERKIDBERView).CMERKIDBER_IDDBColumn, Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](CType(DirectCast(_container, BV_CMERKIDBERView).CMERKIDBER_IDDBColumn, Generic.ModelColumn(Of String)), value)
				End Set
			End Property

			''' <summary>
			''' Displayed as CMERKIDBER_DESC, matching the table row's CMERK_DESC, which also
			''' returns the child's VALUE.
			''' </summary>
			<ComponentModel.DisplayName("CMERKIDBER_DESC")>
			Public Property CMERKIDBER_VALUE() As String
				Get
					Return [Get](Of String)(CType(DirectCast(_container, BV_CMERKIDBERView).CMERKIDBER_VALUEColumn, Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](CType(DirectCast(_container, BV_CMERKIDBERView).CMERKIDBER_VALUEColumn, Generic.ModelColumn(Of String)), value)
				End Set
			End Property

			<ComponentModel.DisplayName("CMERKIDBER_VALUEFIC")>
			Public Property CMERKIDBER_VALUEFIC() As String
				Get
					Return [Get](Of String)(CType(DirectCast(_container, BV_CMERKIDBERView).CMERKIDBER_VALUEFICColumn, Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](CType(DirectCast(_container, BV_CMERKIDBERView).CMERKIDBER_VALUEFICColumn, Generic.ModelColumn(Of String)), value)
				End Set
			End Property

			<ComponentModel.DisplayName("CMERKIDBER_VALUEQMODE")>
			Public Property CMERKIDBER_VALUEQMODE() As String
				Get
					Return [Get](Of String)(CType(DirectCast(_container, BV_CMERKIDBERView).CMERKIDBER_VALUEQMODEColumn, Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](CType(DirectCast(_container, BV_CMERKIDBERView).CMERKIDBER_VALUEQMODEColumn, Generic.ModelColumn(Of String)), value)
				End Set
			End Property

			<ComponentModel.DisplayName("CMERKIDBER_VALUEINFOCONDPARAM")>
			Public Property CMERKIDBER_VALUEINFOCONDPARAM() As String
				Get
					Return [Get](Of String)(CType(DirectCast(_container, BV_CMERKIDBERView).CMERKIDBER_VALUEINFOCONDPARAMColumn, Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](CType(DirectCast(_container, BV_CMERKIDBERView).CMERKIDBER_VALUEINFOCONDPARAMColumn, Generic.ModelColumn(Of String)), value)
				End Set
			End Property

			''' <summary>
			''' Displayed simply as CMERKIDBER, matching the table row's CMERK, which returns the
			''' child's VALUEDB.
			''' </summary>
			<ComponentModel.DisplayName("CMERKIDBER")>
			Public Property CMERKIDBER_VALUEDB() As String
				Get
					Return [Get](Of String)(CType(DirectCast(_container, BV_CMERKIDBERView).CMERKIDBER_VALUEDBColumn, Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](CType(DirectCast(_container, BV_CMERKIDBERView).CMERKIDBER_VALUEDBColumn, Generic.ModelColumn(Of String)), value)
				End Set
			End Property

			''' <summary>
			''' The CMERKDTIDBER group follows the same pattern and suffix order as the CMERKIDBER
			''' group above.
			''' </summary>
			<ComponentModel.DisplayName("CMERKDTIDBER_ID")>
			Public Property CMERKDTIDBER_ID() As String
				Get
					Return [Get](Of String)(CType(DirectCast(_container, BV_CMERKIDBERView).CMERKDTIDBER_IDColumn, Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](CType(DirectCast(_container, BV_CMERKIDBERView).CMERKDTIDBER_IDColumn, Generic.ModelColumn(Of String)), value)
				End Set
			End Property

			<ComponentModel.DisplayName("CMERKDTIDBER_IDFIC")>
			Public Property CMERKDTIDBER_IDFIC() As String
				Get
					Return [Get](Of String)(CType(DirectCast(_container, BV_CMERKIDBERView).CMERKDTIDBER_IDFICColumn, Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](CType(DirectCast(_container, BV_CMERKIDBERView).CMERKDTIDBER_IDFICColumn, Generic.ModelColumn(Of String)), value)
				End Set
			End Property

			<ComponentModel.DisplayName("CMERKDTIDBER_IDQMODE")>
			Public Property CMERKDTIDBER_IDQMODE() As String
				Get
					Return [Get](Of String)(CType(DirectCast(_container, BV_CMERKIDBERView).CMERKDTIDBER_IDQMODEColumn, Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](CType(DirectCast(_container, BV_CMERKIDBERView).CMERKDTIDBER_IDQMODEColumn, Generic.ModelColumn(Of String)), value)
				End Set
			End Property

			<ComponentModel.DisplayName("CMERKDTIDBER_IDINFOCONDPARAM")>
			Public Property CMERKDTIDBER_IDINFOCONDPARAM() As String
				Get
					Return [Get](Of String)(CType(DirectCast(_container, BV_CMERKIDBERView).CMERKDTIDBER_IDINFOCONDPARAMColumn, Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](CType(DirectCast(_container, BV_CMERKIDBERView).CMERKDTIDBER_IDINFOCONDPARAMColumn, Generic.ModelColumn(Of String)), value)
				End Set
			End Property

			<ComponentModel.DisplayName("CMERKDTIDBER_IDDB")>
			Public Property CMERKDTIDBER_IDDB() As String
				Get
					Return [Get](Of String)(CType(DirectCast(_container, BV_CMERKIDBERView).CMERKDTIDBER_IDDBColumn, Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](CType(DirectCast(_container, BV_CMERKIDBERView).CMERKDTIDBER_IDDBColumn, Generic.ModelColumn(Of String)), value)
				End Set
			End Property

			''' <summary>
			''' Displayed as CMERKDTIDBER_DESC, mirroring CMERKDT_DESC, which returns the child's
			''' VALUE.
			''' </summary>
			<ComponentModel.DisplayName("CMERKDTIDBER_DESC")>
			Public Property CMERKDTIDBER_VALUE() As String
				Get
					Return [Get](Of String)(CType(DirectCast(_container, BV_CMERKIDBERView).CMERKDTIDBER_VALUEColumn, Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](CType(DirectCast(_container, BV_CMERKIDBERView).CMERKDTIDBER_VALUEColumn, Generic.ModelColumn(Of String)), value)
				End Set
			End Property

			<ComponentModel.DisplayName("CMERKDTIDBER_VALUEFIC")>
			Public Property CMERKDTIDBER_VALUEFIC() As String
				Get
					Return [Get](Of String)(CType(DirectCast(_container, BV_CMERKIDBERView).CMERKDTIDBER_VALUEFICColumn, Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](CType(DirectCast(_container, BV_CMERKIDBERView).CMERKDTIDBER_VALUEFICColumn, Generic.ModelColumn(Of String)), value)
				End Set
			End Property

			<ComponentModel.DisplayName("CMERKDTIDBER_VALUEQMODE")>
			Public Property CMERKDTIDBER_VALUEQMODE() As String
				Get
					Return [Get](Of String)(CType(DirectCast(_container, BV_CMERKIDBERView).CMERKDTIDBER_VALUEQMODEColumn, Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](CType(DirectCast(_container, BV_CMERKIDBERView).CMERKDTIDBER_VALUEQMODEColumn, Generic.ModelColumn(Of String)), value)
				End Set
			End Property

			<ComponentModel.DisplayName("CMERKDTIDBER_VALUEINFOCONDPARAM")>
			Public Property CMERKDTIDBER_VALUEINFOCONDPARAM() As String
				Get
					Return [Get](Of String)(CType(DirectCast(_container, BV_CMERKIDBERView).CMERKDTIDBER_VALUEINFOCONDPARAMColumn, Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](CType(DirectCast(_container, BV_CMERKIDBERView).CMERKDTIDBER_VALUEINFOCONDPARAMColumn, Generic.ModelColumn(Of String)), value)
				End Set
			End Property

			''' <summary>
			''' Displayed as CMERKDTIDBER, mirroring CMERKDT, which returns the child's VALUEDB.
			''' </summary>
			<ComponentModel.DisplayName("CMERKDTIDBER")>
			Public Property CMERKDTIDBER_VALUEDB() As String
				Get
					Return [Get](Of String)(CType(DirectCast(_container, BV_CMERKIDBERView).CMERKDTIDBER_VALUEDBColumn, Generic.ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					[Set](CType(DirectCast(_container, BV_CMERKIDBERView).CMERKDTIDBER_VALUEDBColumn, Generic.ModelColumn(Of String)), value)
				End Set
			End Property
#End Region 'Properties

		End Class

	End Class
End Namespace
