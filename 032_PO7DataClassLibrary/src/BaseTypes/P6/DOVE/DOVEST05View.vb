' Models a root record with three single-valued child lists and exposes them both as typed rows
' and as one flattened view. DOVEST05Table owns the root columns. When built under a DOVE parent
' table, it also creates the KOMMBEAERL, KOMMBEAFUE and KOMMBEAVON tables and relates each child's
' REFPKEY to the root PKEY. DOVEST05View looks those four tables up by name and wraps selected
' columns under prefixed names, which DOVEST05RowView reads and writes. DOVEST05Row reaches its
' child rows lazily and creates one on first read when none exists.
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.DOVE

Partial Public Class DOVEST05View
	Inherits ObroFen.Data.Specialized.ModelView

#Region "ColumnReferences"
	''' <summary>
	''' Each column field below stays Nothing until CreateColumns assigns it. The public Column
	''' properties simply return these fields, so reading one before CreateColumns runs yields
	''' Nothing rather than a column.
	''' </summary>
	Protected _DOVEST05_KOMMColumn As ModelColumn(Of String, String)
	''' <summary>
	''' The three date fields use System.DateTime for both type arguments and every other field uses
	''' String. These pairs must match the constructors called in CreateColumns, or the assignments
	''' there will not compile.
	''' </summary>
	Protected _DOVEST05_KOMMDATERLColumn As ModelColumn(Of System.DateTime, System.DateTime)
	Protected _DOVEST05_KOMMDATTERColumn As ModelColumn(Of System.DateTime, System.DateTime)
	Protected _DOVEST05_KOMMDATColumn As ModelColumn(Of System.DateTime, System.DateTime)
	''' <summary>
	''' The six KOMMBEAERL fields mirror six of the child table's value columns one to one. The
	''' KOMMBEAFUE and KOMMBEAVON groups below repeat the same six suffixes in the same order.
	''' </summary>
	Protected _KOMMBEAERL_VALUEColumn As ModelColumn(Of String, String)
	Protected _KOMMBEAERL_VALUEFICColumn As ModelColumn(Of String, String)
	Protected _KOMMBEAERL_VALUEQMODEColumn As ModelColumn(Of String, String)
	Protected _KOMMBEAERL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
	Protected _KOMMBEAERL_VALUEDBColumn As ModelColumn(Of String, String)
	Protected _KOMMBEAERL_VALUE1Column As ModelColumn(Of String, String)
	Protected _KOMMBEAFUE_VALUEColumn As ModelColumn(Of String, String)
	Protected _KOMMBEAFUE_VALUEFICColumn As ModelColumn(Of String, String)
	Protected _KOMMBEAFUE_VALUEQMODEColumn As ModelColumn(Of String, String)
	Protected _KOMMBEAFUE_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
	Protected _KOMMBEAFUE_VALUEDBColumn As ModelColumn(Of String, String)
	Protected _KOMMBEAFUE_VALUE1Column As ModelColumn(Of String, String)
	Protected _KOMMBEAVON_VALUEColumn As ModelColumn(Of String, String)
	Protected _KOMMBEAVON_VALUEFICColumn As ModelColumn(Of String, String)
	Protected _KOMMBEAVON_VALUEQMODEColumn As ModelColumn(Of String, String)
	Protected _KOMMBEAVON_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
	Protected _KOMMBEAVON_VALUEDBColumn As ModelColumn(Of String, String)
	Protected _KOMMBEAVON_VALUE1Column As ModelColumn(Of String, String)
#End Region

#Region "Constructors"
	''' <summary>
	''' Builds the view directly over a DOVEST05Table with no parent row. DOVEST05Table.CreateView
	''' picks this overload when its parentRow argument is Nothing. Every overload passes the same
	''' view name, DOVE_DOVEST05, to the base constructor.
	''' </summary>
	Sub New(ByVal mt As DOVEST05Table)
		MyBase.New("DOVE_DOVEST05", mt)
	End Sub
	''' <summary>
	''' The remaining overloads scope the view to a parent row plus the relation that leads to it.
	''' Four parent types are accepted: a DOVE row view, a DOVE row, a DOVEST05 row view and a
	''' DOVEST05 row. These match, one for one, the four type tests in DOVEST05Table.CreateView.
	''' </summary>
	Sub New(ByVal parentRow As DOVEView.DOVERowView, ByVal relation As ModelRelation)
		MyBase.New("DOVE_DOVEST05", parentRow, relation)
	End Sub
	Sub New(ByVal parentRow As DOVEView.DOVETable.DOVERow, ByVal relation As ModelRelation)
		MyBase.New("DOVE_DOVEST05", parentRow, relation)
	End Sub
	''' <summary>
	''' A DOVEST05 row view or row can itself be the parent. The view can then be opened beneath
	''' another DOVEST05 row through whatever relation the caller supplies.
	''' </summary>
	Sub New(ByVal parentRow As DOVEST05View.DOVEST05RowView, ByVal relation As ModelRelation)
		MyBase.New("DOVE_DOVEST05", parentRow, relation)
	End Sub
	Sub New(ByVal parentRow As DOVEST05View.DOVEST05Table.DOVEST05Row, ByVal relation As ModelRelation)
		MyBase.New("DOVE_DOVEST05", parentRow, relation)
	End Sub

#End Region

#Region "CreateColumns"
	''' <summary>
	''' Resolves the root table and the three child tables by name from the base's _tables
	''' collection and wraps selected columns of each into view columns. Columns are added in a
	''' fixed order: the four root columns first, then six per child table in the order KOMMBEAERL,
	''' KOMMBEAFUE, KOMMBEAVON, giving 22 view columns in all.
	''' </summary>
	Protected Overrides Sub CreateColumns()
		' PKEY, REFPKEY, REFPKEYMAIN and IDX of the root table are not wrapped. Only KOMM and the
		' three date columns become view columns.
		Dim d As DOVEST05Table = _tables("DOVEST05")
		Dim KOMMBEAERL As KOMMBEAERLTable = _tables("KOMMBEAERL")
		Dim KOMMBEAFUE As KOMMBEAFUETable = _tables("KOMMBEAFUE")
		Dim KOMMBEAVON As KOMMBEAVONTable = _tables("KOMMBEAVON")
		' Each view column is named after its source table and source column joined by an
		' underscore. For example, KOMM of DOVEST05 becomes DOVEST05_KOMM and VALUEDB of
		' KOMMBEAERL becomes KOMMBEAERL_VALUEDB. The RowView properties reach these columns
		' through the same fields.
		_DOVEST05_KOMMColumn = New ModelColumn(Of String, String)("DOVEST05_KOMM", d.KOMMColumn)
		Columns.Add(_DOVEST05_KOMMColumn)
		' Unlike the string columns, the date columns pass two further constructor arguments,
		' Nothing and System.DateTime.MinValue. A date column added here should take the same form
		' so it is built like these three.
		_DOVEST05_KOMMDATERLColumn = New ModelColumn(Of System.DateTime, System.DateTime)("DOVEST05_KOMMDATERL", d.KOMMDATERLColumn, Nothing, System.DateTime.MinValue)
		Columns.Add(_DOVEST05_KOMMDATERLColumn)
		_DOVEST05_KOMMDATTERColumn = New ModelColumn(Of System.DateTime, System.DateTime)("DOVEST05_KOMMDATTER", d.KOMMDATTERColumn, Nothing, System.DateTime.MinValue)
		Columns.Add(_DOVEST05_KOMMDATTERColumn)
		_DOVEST05_KOMMDATColumn = New ModelColumn(Of System.DateTime, System.DateTime)("DOVEST05_KOMMDAT", d.KOMMDATColumn, Nothing, System.DateTime.MinValue)
		Columns.Add(_DOVEST05_KOMMDATColumn)
		' From each child table, the six value columns are wrapped but its PKEY, REFPKEY and IDX
		' are not. The view therefore exposes no column showing which root row a child row is
		' linked to.
		_KOMMBEAERL_VALUEColumn = New ModelColumn(Of String, String)("KOMMBEAERL_VALUE", KOMMBEAERL.VALUEColumn)
		Columns.Add(_KOMMBEAERL_VALUEColumn)
		_KOMMBEAERL_VALUEFICColumn = New ModelColumn(Of String, String)("KOMMBEAERL_VALUEFIC", KOMMBEAERL.VALUEFICColumn)
		Columns.Add(_KOMMBEAERL_VALUEFICColumn)
		_KOMMBEAERL_VALUEQMODEColumn = New ModelColumn(Of String, String)("KOMMBEAERL_VALUEQMODE", KOMMBEAERL.VALUEQMODEColumn)
		Columns.Add(_KOMMBEAERL_VALUEQMODEColumn)
		_KOMMBEAERL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("KOMMBEAERL_VALUEINFOCONDPARAM", KOMMBEAERL.VALUEINFOCONDPARAMColumn)
		Columns.Add(_KOMMBEAERL_VALUEINFOCONDPARAMColumn)
		_KOMMBEAERL_VALUEDBColumn = New ModelColumn(Of String, String)("KOMMBEAERL_VALUEDB", KOMMBEAERL.VALUEDBColumn)
		Columns.Add(_KOMMBEAERL_VALUEDBColumn)
		_KOMMBEAERL_VALUE1Column = New ModelColumn(Of String, String)("KOMMBEAERL_VALUE1", KOMMBEAERL.VALUE1Column)
		Columns.Add(_KOMMBEAERL_VALUE1Column)
		' The same six columns from the KOMMBEAFUE table, wrapped in the same order and with the
		' same naming as the KOMMBEAERL group above.
		_KOMMBEAFUE_VALUEColumn = New ModelColumn(Of String, String)("KOMMBEAFUE_VALUE", KOMMBEAFUE.VALUEColumn)
		Columns.Add(_KOMMBEAFUE_VALUEColumn)
		_KOMMBEAFUE_VALUEFICColumn = New ModelColumn(Of String, String)("KOMMBEAFUE_VALUEFIC", KOMMBEAFUE.VALUEFICColumn)
		Columns.Add(_KOMMBEAFUE_VALUEFICColumn)
		_KOMMBEAFUE_VALUEQMODEColumn = New ModelColumn(Of String, String)("KOMMBEAFUE_VALUEQMODE", KOMMBEAFUE.VALUEQMODEColumn)
		Columns.Add(_KOMMBEAFUE_VALUEQMODEColumn)
		_KOMMBEAFUE_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("KOMMBEAFUE_VALUEINFOCONDPARAM", KOMMBEAFUE.VALUEINFOCONDPARAMColumn)
		Columns.Add(_KOMMBEAFUE_VALUEINFOCONDPARAMColumn)
		_KOMMBEAFUE_VALUEDBColumn = New ModelColumn(Of String, String)("KOMMBEAFUE_VALUEDB", KOMMBEAFUE.VALUEDBColumn)
		Columns.Add(_KOMMBEAFUE_VALUEDBColumn)
		_KOMMBEAFUE_VALUE1Column = New ModelColumn(Of String, String)("KOMMBEAFUE_VALUE1", KOMMBEAFUE.VALUE1Column)
		Columns.Add(_KOMMBEAFUE_VALUE1Column)
		' The same six columns again, this time from the KOMMBEAVON table, completing the 22 view
		' columns.
		_KOMMBEAVON_VALUEColumn = New ModelColumn(Of String, String)("KOMMBEAVON_VALUE", KOMMBEAVON.VALUEColumn)
		Columns.Add(_KOMMBEAVON_VALUEColumn)
		_KOMMBEAVON_VALUEFICColumn = New ModelColumn(Of String, String)("KOMMBEAVON_VALUEFIC", KOMMBEAVON.VALUEFICColumn)
		Columns.Add(_KOMMBEAVON_VALUEFICColumn)
		_KOMMBEAVON_VALUEQMODEColumn = New ModelColumn(Of String, String)("KOMMBEAVON_VALUEQMODE", KOMMBEAVON.VALUEQMODEColumn)
		Columns.Add(_KOMMBEAVON_VALUEQMODEColumn)
		_KOMMBEAVON_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("KOMMBEAVON_VALUEINFOCONDPARAM", KOMMBEAVON.VALUEINFOCONDPARAMColumn)
		Columns.Add(_KOMMBEAVON_VALUEINFOCONDPARAMColumn)
		_KOMMBEAVON_VALUEDBColumn = New ModelColumn(Of String, String)("KOMMBEAVON_VALUEDB", KOMMBEAVON.VALUEDBColumn)
		Columns.Add(_KOMMBEAVON_VALUEDBColumn)
		_KOMMBEAVON_VALUE1Column = New ModelColumn(Of String, String)("KOMMBEAVON_VALUE1", KOMMBEAVON.VALUE1Column)
		Columns.Add(_KOMMBEAVON_VALUE1Column)
	End Sub

#End Region

#Region "Columns"
	''' <summary>
	''' Read-only accessors hand out the column objects built in CreateColumns. DOVEST05RowView and
	''' other callers use them to address a view column without a name lookup, and they return
	''' Nothing until CreateColumns has assigned the fields.
	''' </summary>
	Public ReadOnly Property DOVEST05_KOMMColumn As ModelColumn(Of String, String)
		Get
			Return _DOVEST05_KOMMColumn
		End Get
	End Property
	Public ReadOnly Property DOVEST05_KOMMDATERLColumn As ModelColumn(Of System.DateTime, System.DateTime)
		Get
			Return _DOVEST05_KOMMDATERLColumn
		End Get
	End Property
	Public ReadOnly Property DOVEST05_KOMMDATTERColumn As ModelColumn(Of System.DateTime, System.DateTime)
		Get
			Return _DOVEST05_KOMMDATTERColumn
		End Get
	End Property
	Public ReadOnly Property DOVEST05_KOMMDATColumn As ModelColumn(Of System.DateTime, System.DateTime)
		Get
			Return _DOVEST05_KOMMDATColumn
		End Get
	End Property
	Public ReadOnly Property KOMMBEAERL_VALUEColumn As ModelColumn(Of String, String)
		Get
			Return _KOMMBEAERL_VALUEColumn
		End Get
	End Property
	Public ReadOnly Property KOMMBEAERL_VALUEFICColumn As ModelColumn(Of String, String)
		Get
			Return _KOMMBEAERL_VALUEFICColumn
		End Get
	End Property
	Public ReadOnly Property KOMMBEAERL_VALUEQMODEColumn As ModelColumn(Of String, String)
		Get
			Return _KOMMBEAERL_VALUEQMODEColumn
		End Get
	End Property
	Public ReadOnly Property KOMMBEAERL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Get
			Return _KOMMBEAERL_VALUEINFOCONDPARAMColumn
		End Get
	End Property
	''' <summary>
	''' This view column wraps the child's VALUEDB, the value DOVEST05Row.KOMMBEAERL reads and
	''' compares. KOMMBEAERL_VALUEColumn wraps VALUE, which is what DOVEST05Row.KOMMBEAERL_DESC
	''' returns.
	''' </summary>
	Public ReadOnly Property KOMMBEAERL_VALUEDBColumn As ModelColumn(Of String, String)
		Get
			Return _KOMMBEAERL_VALUEDBColumn
		End Get
	End Property
	Public ReadOnly Property KOMMBEAERL_VALUE1Column As ModelColumn(Of String, String)
		Get
			Return _KOMMBEAERL_VALUE1Column
		End Get
	End Property
	Public ReadOnly Property KOMMBEAFUE_VALUEColumn As ModelColumn(Of String, String)
		Get
			Return _KOMMBEAFUE_VALUEColumn
		End Get
	End Property
	Public ReadOnly Property KOMMBEAFUE_VALUEFICColumn As ModelColumn(Of String, String)
		Get
			Return _KOMMBEAFUE_VALUEFICColumn
		End Get
	End Property
	Public ReadOnly Property KOMMBEAFUE_VALUEQMODEColumn As ModelColumn(Of String, String)
		Get
			Return _KOMMBEAFUE_VALUEQMODEColumn
		End Get
	End Property
	Public ReadOnly Property KOMMBEAFUE_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Get
			Return _KOMMBEAFUE_VALUEINFOCONDPARAMColumn
		End Get
	End Property
	Public ReadOnly Property KOMMBEAFUE_VALUEDBColumn As ModelColumn(Of String, String)
		Get
			Return _KOMMBEAFUE_VALUEDBColumn
		End Get
	End Property
	Public ReadOnly Property KOMMBEAFUE_VALUE1Column As ModelColumn(Of String, String)
		Get
			Return _KOMMBEAFUE_VALUE1Column
		End Get
	End Property
	Public ReadOnly Property KOMMBEAVON_VALUEColumn As ModelColumn(Of String, String)
		Get
			Return _KOMMBEAVON_VALUEColumn
		End Get
	End Property
	Public ReadOnly Property KOMMBEAVON_VALUEFICColumn As ModelColumn(Of String, String)
		Get
			Return _KOMMBEAVON_VALUEFICColumn
		End Get
	End Property
	Public ReadOnly Property KOMMBEAVON_VALUEQMODEColumn As ModelColumn(Of String, String)
		Get
			Return _KOMMBEAVON_VALUEQMODEColumn
		End Get
	End Property
	Public ReadOnly Property KOMMBEAVON_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Get
			Return _KOMMBEAVON_VALUEINFOCONDPARAMColumn
		End Get
	End Property
	Public ReadOnly Property KOMMBEAVON_VALUEDBColumn As ModelColumn(Of String, String)
		Get
			Return _KOMMBEAVON_VALUEDBColumn
		End Get
	End Property
	Public ReadOnly Property KOMMBEAVON_VALUE1Column As ModelColumn(Of String, String)
		Get
			Return _KOMMBEAVON_VALUE1Column
		End Get
	End Property

#End Region

#Region "ModelViewRow"
	''' <summary>
	''' Wraps each inner row the base hands over in a DOVEST05RowView bound to this view. The
	''' DirectCast throws InvalidCastException for any inner row that is not a DOVEST05Row, so the
	''' view works only over DOVEST05Table rows.
	''' </summary>
	Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
		Return New DOVEST05RowView(Me, DirectCast(innerRow, DOVEST05View.DOVEST05Table.DOVEST05Row))
	End Function
	''' <summary>
	''' Must name the same class that NewRow above creates, so that the type the base reports agrees
	''' with the rows it actually receives.
	''' </summary>
	Public Overrides ReadOnly Property RowType As System.Type
		Get
			Return GetType(DOVEST05RowView)
		End Get
	End Property

#End Region

#Region "Tables"
	Partial Public Class DOVEST05Table
		Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"
		''' <summary>
		''' PKEY is the key the three child tables point at through their own REFPKEY column.
		''' REFPKEY, REFPKEYMAIN and IDX are plain columns here; no relation in this class uses
		''' them.
		''' </summary>
		Public ReadOnly PKEYColumn As ModelColumn(Of String)
		Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
		Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)
		Public ReadOnly IDXColumn As ModelColumn(Of Int32)
		Public ReadOnly KOMMColumn As ModelColumn(Of String)
		Public ReadOnly KOMMDATERLColumn As ModelColumn(Of System.DateTime)
		Public ReadOnly KOMMDATTERColumn As ModelColumn(Of System.DateTime)
		Public ReadOnly KOMMDATColumn As ModelColumn(Of System.DateTime)
#End Region

#Region "Constructors"
		''' <summary>
		''' Used by Clone. It builds and adds the eight columns but, unlike the public constructor,
		''' passes no parent table to the base and creates no child tables and no relations.
		''' </summary>
		Protected Sub New()
			MyBase.New("DOVEST05")
			PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
			REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
			IDXColumn = New ModelColumn(Of Int32)("IDX", Nothing)
			KOMMColumn = New ModelColumn(Of String)("KOMM", Nothing)
			KOMMDATERLColumn = New ModelColumn(Of System.DateTime)("KOMMDATERL", Nothing)
			KOMMDATTERColumn = New ModelColumn(Of System.DateTime)("KOMMDATTER", Nothing)
			KOMMDATColumn = New ModelColumn(Of System.DateTime)("KOMMDAT", Nothing)
			' AddColumns must follow the assignments above. It adds the ReadOnly column fields,
			' which are still Nothing until assigned in this constructor.
			AddColumns()
			InitClass()
		End Sub
		''' <summary>
		''' Builds the table beneath a DOVE parent table in a required order: columns first, then
		''' the three child tables, then the three relations, and InitClass last.
		''' </summary>
		Public Sub New(ByVal parentTable As DOVEView.DOVETable)
			MyBase.New("DOVEST05", parentTable)
			PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
			REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
			IDXColumn = New ModelColumn(Of Int32)("IDX", Nothing)
			KOMMColumn = New ModelColumn(Of String)("KOMM", Nothing)
			KOMMDATERLColumn = New ModelColumn(Of System.DateTime)("KOMMDATERL", Nothing)
			KOMMDATTERColumn = New ModelColumn(Of System.DateTime)("KOMMDATTER", Nothing)
			KOMMDATColumn = New ModelColumn(Of System.DateTime)("KOMMDAT", Nothing)
			AddColumns()
			' The child tables must exist before the relations below. Each CreateRelation call
			' finds the child's REFPKEY column by table and column name through Me(...).
			CreateChildTables()
			' Links the root PKEY to the child REFPKEY, with the same True argument for all three
			' relations. Together with the lazy accessors in DOVEST05Row, this means a child row
			' belongs to the root row whose PKEY equals its REFPKEY.
			CreateRelation("DOVEST05_KOMMBEAERL", Columns("PKEY"), Me("KOMMBEAERL", "REFPKEY"), True)
			CreateRelation("DOVEST05_KOMMBEAFUE", Columns("PKEY"), Me("KOMMBEAFUE", "REFPKEY"), True)
			CreateRelation("DOVEST05_KOMMBEAVON", Columns("PKEY"), Me("KOMMBEAVON", "REFPKEY"), True)
			InitClass()
		End Sub

#End Region

#Region "Methods"
		''' <summary>
		''' Returns InitClone applied to a fresh instance from the protected constructor. That
		''' instance has the eight columns but no child tables or relations of its own.
		''' </summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Return InitClone(New DOVEST05Table())
		End Function
		''' <summary>
		''' Adds the columns in a fixed order with PKEY first, followed by the link columns, IDX,
		''' KOMM and the three dates.
		''' </summary>
		Protected Sub AddColumns()
			Columns.Add(PKEYColumn)
			Columns.Add(REFPKEYColumn)
			Columns.Add(REFPKEYMAINColumn)
			Columns.Add(IDXColumn)
			Columns.Add(KOMMColumn)
			Columns.Add(KOMMDATERLColumn)
			Columns.Add(KOMMDATTERColumn)
			Columns.Add(KOMMDATColumn)
		End Sub
		''' <summary>
		''' The new child tables are not kept in fields; each receives Me as its parent in its
		''' constructor and is reached afterwards only by name. The method is Overridable, but the
		''' constructor's CreateRelation calls still look up all three child names.
		''' </summary>
		Protected Overridable Sub CreateChildTables()
			Dim KOMMBEAERL As New KOMMBEAERLTable(Me)
			Dim KOMMBEAFUE As New KOMMBEAFUETable(Me)
			Dim KOMMBEAVON As New KOMMBEAVONTable(Me)
		End Sub
		''' <summary>
		''' Chooses a DOVEST05View constructor from the runtime type of parentRow. Nothing gives an
		''' unscoped view, and the four known row types give a view scoped by parentRelation. The
		''' checks run in order and the first match wins. For example, a DOVERowView parent yields
		''' New DOVEST05View(rowView, parentRelation). Any other row type falls through to the base
		''' implementation.
		''' </summary>
		Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
			If parentRow Is Nothing Then
				Return New DOVEST05View(Me)
			ElseIf TypeOf parentRow Is DOVEView.DOVERowView Then
				Return New DOVEST05View(DirectCast(parentRow, DOVEView.DOVERowView), parentRelation)
			ElseIf TypeOf parentRow Is DOVEView.DOVETable.DOVERow Then
				Return New DOVEST05View(DirectCast(parentRow, DOVEView.DOVETable.DOVERow), parentRelation)
			ElseIf TypeOf parentRow Is DOVEST05View.DOVEST05RowView Then
				Return New DOVEST05View(DirectCast(parentRow, DOVEST05View.DOVEST05RowView), parentRelation)
			ElseIf TypeOf parentRow Is DOVEST05View.DOVEST05Table.DOVEST05Row Then
				Return New DOVEST05View(DirectCast(parentRow, DOVEST05View.DOVEST05Table.DOVEST05Row), parentRelation)
			End If
			Return MyBase.CreateView(parentRelation, parentRow)
		End Function
		''' <summary>
		''' Seeds the primary key of every new row with the row's RowIdentifier, so a row returned
		''' by NewRow already carries a key before the caller assigns one.
		''' </summary>
		Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result(PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function
		''' <summary>
		''' Builds a DOVEST05Row and passes it through InitRow. The child accessors in DOVEST05Row
		''' follow the same pattern on their tables and then call AddRow themselves after NewRow.
		''' </summary>
		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New DOVEST05Row(Me))
		End Function
		Public Overrides ReadOnly Property RowType As System.Type
			Get
				Return GetType(DOVEST05Row)
			End Get
		End Property
		''' <summary>
		''' Reports Root for this table, whereas the three child tables report List.
		''' </summary>
		Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
			Get
				Return PatConstants.enumTableKind.Root
			End Get
		End Property


#End Region

#Region "Row"
		''' <summary>
		''' Typed row for DOVEST05Table. Each column property casts _container to DOVEST05Table to
		''' reach the matching column object, so a row held by any other container type throws
		''' InvalidCastException on property access.
		''' </summary>
		Public Class DOVEST05Row
			Inherits ObroFen.Data.ModelRow

#Region "Constructors"
			Public Sub New(ByVal table As DOVEST05Table)
				MyBase.New(table)
			End Sub

#End Region

#Region "Columns"
			''' <summary>
			''' The child accessors below look children up by this value on every read. A child row
			''' is therefore found only while its REFPKEY equals the current PKEY.
			''' </summary>
			Public Property PKEY As String
				Get
					Return Me.Get(DirectCast(_container, DOVEST05Table).PKEYColumn)
				End Get
				Set(Value As String)
					Me.Set(DirectCast(_container, DOVEST05Table).PKEYColumn, Value)
				End Set
			End Property
			Public Property REFPKEY As String
				Get
					Return Me.Get(DirectCast(_container, DOVEST05Table).REFPKEYColumn)
				End Get
				Set(Value As String)
					Me.Set(DirectCast(_container, DOVEST05Table).REFPKEYColumn, Value)
				End Set
			End Property
			Public Property REFPKEYMAIN As String
				Get
					Return Me.Get(DirectCast(_container, DOVEST05Table).REFPKEYMAINColumn)
				End Get
				Set(Value As String)
					Me.Set(DirectCast(_container, DOVEST05Table).REFPKEYMAINColumn, Value)
				End Set
			End Property
			Public Property IDX As Int32
				Get
					Return Me.Get(DirectCast(_container, DOVEST05Table).IDXColumn)
				End Get
				Set(Value As Int32)
					Me.Set(DirectCast(_container, DOVEST05Table).IDXColumn, Value)
				End Set
			End Property
			Public Property KOMM As String
				Get
					Return Me.Get(DirectCast(_container, DOVEST05Table).KOMMColumn)
				End Get
				Set(Value As String)
					Me.Set(DirectCast(_container, DOVEST05Table).KOMMColumn, Value)
				End Set
			End Property
			Public Property KOMMDATERL As System.DateTime
				Get
					Return Me.Get(DirectCast(_container, DOVEST05Table).KOMMDATERLColumn)
				End Get
				Set(Value As System.DateTime)
					Me.Set(DirectCast(_container, DOVEST05Table).KOMMDATERLColumn, Value)
				End Set
			End Property
			Public Property KOMMDATTER As System.DateTime
				Get
					Return Me.Get(DirectCast(_container, DOVEST05Table).KOMMDATTERColumn)
				End Get
				Set(Value As System.DateTime)
					Me.Set(DirectCast(_container, DOVEST05Table).KOMMDATTERColumn, Value)
				End Set
			End Property
			Public Property KOMMDAT As System.DateTime
				Get
					Return Me.Get(DirectCast(_container, DOVEST05Table).KOMMDATColumn)
				End Get
				Set(Value As System.DateTime)
					Me.Set(DirectCast(_container, DOVEST05Table).KOMMDATColumn, Value)
				End Set
			End Property
#End Region

#Region "ChildRows"
			''' <summary>
			''' Returns the KOMMBEAERL row belonging to this row, creating it on demand. It queries
			''' the child table's REFPKEY index with this row's PKEY. If no row matches, it makes a
			''' new one, gives it a fresh GUID key and this row's PKEY as REFPKEY, and adds it to
			''' the table. Reading the property can therefore change the table. When several rows
			''' match, only the first is returned.
			''' </summary>
			Public ReadOnly Property KOMMBEAERL_Row() As KOMMBEAERLTable.KOMMBEAERLRow
				Get
					Dim d As KOMMBEAERLTable = GetSafeChildTableProperties("KOMMBEAERL")
					Dim rows = d.IndexContainer.GetIndex(d.REFPKEYColumn).Rows(Me.PKEY)
					If rows.Count = 0 Then
						Dim result = DirectCast(d.NewRow(), KOMMBEAERLTable.KOMMBEAERLRow)
						' The GUID in format N, 32 hex digits without hyphens, replaces the
						' RowIdentifier that the child table's InitRow put into PKEY during
						' NewRow.
						result.PKEY = Guid.NewGuid.ToString("N")
						' REFPKEY is set before AddRow, so the row enters the table already linked
						' to this parent. A later read can then find it through the REFPKEY index
						' instead of creating another row.
						result.REFPKEY = Me.PKEY
						d.AddRow(result)
						Return result
					End If
					Return DirectCast(rows(0), KOMMBEAERLTable.KOMMBEAERLRow)
				End Get
			End Property
			''' <summary>
			''' Exposes the child row's VALUEDB as a plain string. Even the getter goes through
			''' KOMMBEAERL_Row, so merely reading it may create and add the child row.
			''' </summary>
			Public Property KOMMBEAERL() As String
				Get
					Return KOMMBEAERL_Row.VALUEDB
				End Get
				Set(value As String)
					With KOMMBEAERL_Row
						' Writes only when the new value differs from VALUEDB by
						' CommonFunctions.Compare.String. Example: with VALUEDB "A" and VALUE1
						' "x", setting "B" leaves VALUEDB and VALUE both "B" and VALUE1 Nothing.
						' Setting "B" again changes nothing, and VALUE1 keeps whatever it held.
						If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
							.VALUEDB = value
							.VALUE = value
							' VALUE1 is cleared on each actual change, so no VALUE1 from the
							' earlier value survives the new one.
							.VALUE1 = Nothing
						End If
					End With
				End Set
			End Property
			''' <summary>
			''' Returns VALUE, which the setter above keeps equal to VALUEDB. The two differ only
			''' when written separately on the child row or through the view columns.
			''' </summary>
			Public ReadOnly Property KOMMBEAERL_DESC() As String
				Get
					Return KOMMBEAERL_Row.VALUE
				End Get
			End Property
			''' <summary>
			''' Same find-or-create pattern as KOMMBEAERL_Row, against the KOMMBEAFUE table's
			''' REFPKEY index. The first read may add a row with a GUID key.
			''' </summary>
			Public ReadOnly Property KOMMBEAFUE_Row() As KOMMBEAFUETable.KOMMBEAFUERow
				Get
					Dim d As KOMMBEAFUETable = GetSafeChildTableProperties("KOMMBEAFUE")
					Dim rows = d.IndexContainer.GetIndex(d.REFPKEYColumn).Rows(Me.PKEY)
					If rows.Count = 0 Then
						Dim result = DirectCast(d.NewRow(), KOMMBEAFUETable.KOMMBEAFUERow)
						result.PKEY = Guid.NewGuid.ToString("N")
						result.REFPKEY = Me.PKEY
						d.AddRow(result)
						Return result
					End If
					Return DirectCast(rows(0), KOMMBEAFUETable.KOMMBEAFUERow)
				End Get
			End Property
			''' <summary>
			''' Same change-only write as KOMMBEAERL. On an actual change, VALUEDB and VALUE take
			''' the new value and VALUE1 is cleared. The getter may create the child row.
			''' </summary>
			Public Property KOMMBEAFUE() As String
				Get
					Return KOMMBEAFUE_Row.VALUEDB
				End Get
				Set(value As String)
					With KOMMBEAFUE_Row
						If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
							.VALUEDB = value
							.VALUE = value
							.VALUE1 = Nothing
						End If
					End With
				End Set
			End Property
			''' <summary>
			''' Returns the KOMMBEAFUE child's VALUE, creating the child row first if this row has
			''' none.
			''' </summary>
			Public ReadOnly Property KOMMBEAFUE_DESC() As String
				Get
					Return KOMMBEAFUE_Row.VALUE
				End Get
			End Property
			''' <summary>
			''' Same find-or-create pattern once more, for the KOMMBEAVON table. A new row gets a
			''' GUID key and this row's PKEY as REFPKEY.
			''' </summary>
			Public ReadOnly Property KOMMBEAVON_Row() As KOMMBEAVONTable.KOMMBEAVONRow
				Get
					Dim d As KOMMBEAVONTable = GetSafeChildTableProperties("KOMMBEAVON")
					Dim rows = d.IndexContainer.GetIndex(d.REFPKEYColumn).Rows(Me.PKEY)
					If rows.Count = 0 Then
						Dim result = DirectCast(d.NewRow(), KOMMBEAVONTable.KOMMBEAVONRow)
						result.PKEY = Guid.NewGuid.ToString("N")
						result.REFPKEY = Me.PKEY
						d.AddRow(result)
						Return result
					End If
					Return DirectCast(rows(0), KOMMBEAVONTable.KOMMBEAVONRow)
				End Get
			End Property
			''' <summary>
			''' Same change-only write as KOMMBEAERL, applied to the KOMMBEAVON child's VALUEDB,
			''' VALUE and VALUE1.
			''' </summary>
			Public Property KOMMBEAVON() As String
				Get
					Return KOMMBEAVON_Row.VALUEDB
				End Get
				Set(value As String)
					With KOMMBEAVON_Row
						If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
							.VALUEDB = value
							.VALUE = value
							.VALUE1 = Nothing
						End If
					End With
				End Set
			End Property
			''' <summary>
			''' Returns the KOMMBEAVON child's VALUE. Like the other accessors here, reading it may
			''' add a child row.
			''' </summary>
			Public ReadOnly Property KOMMBEAVON_DESC() As String
				Get
					Return KOMMBEAVON_Row.VALUE
				End Get
			End Property
#End Region

		End Class
#End Region

	End Class
#End Region

#Region "Tables"
	Partial Public Class KOMMBEAERLTable
		Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"
		''' <summary>
		''' Child list table of DOVEST05. REFPKEY holds the PKEY of the owning root row, and
		''' DOVEST05Row treats the first matching row as the single value for that root. The view's
		''' CreateColumns wraps every column here except PKEY, REFPKEY and IDX.
		''' </summary>
		Public ReadOnly PKEYColumn As ModelColumn(Of String)
		Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
		Public ReadOnly IDXColumn As ModelColumn(Of Int32)
		Public ReadOnly VALUEColumn As ModelColumn(Of String)
		Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
		Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
		Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
		Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
		Public ReadOnly VALUE1Column As ModelColumn(Of String)
#End Region

#Region "Constructors"
		''' <summary>
		''' Parameterless form used by Clone. It builds and adds the nine columns without a parent
		''' table.
		''' </summary>
		Protected Sub New()
			MyBase.New("KOMMBEAERL")
			PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
			IDXColumn = New ModelColumn(Of Int32)("IDX", Nothing)
			VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
			VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
			VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
			VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
			VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
			AddColumns()
			InitClass()
		End Sub
		''' <summary>
		''' Built by DOVEST05Table.CreateChildTables with that table as parent. Unlike the root
		''' table, it creates no child tables or relations of its own.
		''' </summary>
		Public Sub New(ByVal parentTable As DOVEST05View.DOVEST05Table)
			MyBase.New("KOMMBEAERL", parentTable)
			PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
			IDXColumn = New ModelColumn(Of Int32)("IDX", Nothing)
			VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
			VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
			VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
			VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
			VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
			AddColumns()
			InitClass()
		End Sub

#End Region

#Region "Methods"
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Return InitClone(New KOMMBEAERLTable())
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
			Columns.Add(VALUE1Column)
		End Sub
		''' <summary>
		''' As in the root table, a new row's primary key starts as its RowIdentifier.
		''' DOVEST05Row.KOMMBEAERL_Row then overwrites it with a GUID.
		''' </summary>
		Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result(PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function
		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New KOMMBEAERLRow(Me))
		End Function
		Public Overrides ReadOnly Property RowType As System.Type
			Get
				Return GetType(KOMMBEAERLRow)
			End Get
		End Property
		''' <summary>
		''' Reports List, against Root for DOVEST05Table.
		''' </summary>
		Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
			Get
				Return PatConstants.enumTableKind.List
			End Get
		End Property


#End Region

#Region "Row"
		''' <summary>
		''' Typed row for this table. Each property casts _container to KOMMBEAERLTable, so a row
		''' held by another container type throws InvalidCastException.
		''' </summary>
		Public Class KOMMBEAERLRow
			Inherits ObroFen.Data.ModelRow

#Region "Constructors"
			Public Sub New(ByVal table As KOMMBEAERLTable)
				MyBase.New(table)
			End Sub

#End Region

#Region "Columns"
			Public Property PKEY As String
				Get
					Return Me.Get(DirectCast(_container, KOMMBEAERLTable).PKEYColumn)
				End Get
				Set(Value As String)
					Me.Set(DirectCast(_container, KOMMBEAERLTable).PKEYColumn, Value)
				End Set
			End Property
			Public Property REFPKEY As String
				Get
					Return Me.Get(DirectCast(_container, KOMMBEAERLTable).REFPKEYColumn)
				End Get
				Set(Value As String)
					Me.Set(DirectCast(_container, KOMMBEAERLTable).REFPKEYColumn, Value)
				End Set
			End Property
			Public Property IDX As Int32
				Get
					Return Me.Get(DirectCast(_container, KOMMBEAERLTable).IDXColumn)
				End Get
				Set(Value As Int32)
					Me.Set(DirectCast(_container, KOMMBEAERLTable).IDXColumn, Value)
				End Set
			End Property
			Public Property VALUE As String
				Get
					Return Me.Get(DirectCast(_container, KOMMBEAERLTable).VALUEColumn)
				End Get
				Set(Value As String)
					Me.Set(DirectCast(_container, KOMMBEAERLTable).VALUEColumn, Value)
				End Set
			End Property
			Public Property VALUEFIC As String
				Get
					Return Me.Get(DirectCast(_container, KOMMBEAERLTable).VALUEFICColumn)
				End Get
				Set(Value As String)
					Me.Set(DirectCast(_container, KOMMBEAERLTable).VALUEFICColumn, Value)
				End Set
			End Property
			Public Property VALUEQMODE As String
				Get
					Return Me.Get(DirectCast(_container, KOMMBEAERLTable).VALUEQMODEColumn)
				End Get
				Set(Value As String)
					Me.Set(DirectCast(_container, KOMMBEAERLTable).VALUEQMODEColumn, Value)
				End Set
			End Property
			Public Property VALUEINFOCONDPARAM As String
				Get
					Return Me.Get(DirectCast(_container, KOMMBEAERLTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(Value As String)
					Me.Set(DirectCast(_container, KOMMBEAERLTable).VALUEINFOCONDPARAMColumn, Value)
				End Set
			End Property
			''' <summary>
			''' VALUEDB is what DOVEST05Row.KOMMBEAERL returns and compares against. VALUE is what
			''' KOMMBEAERL_DESC returns.
			''' </summary>
			Public Property VALUEDB As String
				Get
					Return Me.Get(DirectCast(_container, KOMMBEAERLTable).VALUEDBColumn)
				End Get
				Set(Value As String)
					Me.Set(DirectCast(_container, KOMMBEAERLTable).VALUEDBColumn, Value)
				End Set
			End Property
			''' <summary>
			''' DOVEST05Row.KOMMBEAERL sets this to Nothing whenever it changes VALUEDB.
			''' </summary>
			Public Property VALUE1 As String
				Get
					Return Me.Get(DirectCast(_container, KOMMBEAERLTable).VALUE1Column)
				End Get
				Set(Value As String)
					Me.Set(DirectCast(_container, KOMMBEAERLTable).VALUE1Column, Value)
				End Set
			End Property
#End Region

		End Class
#End Region

	End Class
#End Region

#Region "Tables"
	Partial Public Class KOMMBEAFUETable
		Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"
		''' <summary>
		''' Same layout and behaviour as KOMMBEAERLTable; only the table name and row type differ.
		''' The view's CreateColumns wraps the same six columns from each child table, so a column
		''' renamed here must also be renamed there.
		''' </summary>
		Public ReadOnly PKEYColumn As ModelColumn(Of String)
		Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
		Public ReadOnly IDXColumn As ModelColumn(Of Int32)
		Public ReadOnly VALUEColumn As ModelColumn(Of String)
		Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
		Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
		Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
		Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
		Public ReadOnly VALUE1Column As ModelColumn(Of String)
#End Region

#Region "Constructors"
		Protected Sub New()
			MyBase.New("KOMMBEAFUE")
			PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
			IDXColumn = New ModelColumn(Of Int32)("IDX", Nothing)
			VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
			VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
			VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
			VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
			VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
			AddColumns()
			InitClass()
		End Sub
		''' <summary>
		''' Created by DOVEST05Table.CreateChildTables, and reached afterwards only by the name
		''' KOMMBEAFUE.
		''' </summary>
		Public Sub New(ByVal parentTable As DOVEST05View.DOVEST05Table)
			MyBase.New("KOMMBEAFUE", parentTable)
			PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
			IDXColumn = New ModelColumn(Of Int32)("IDX", Nothing)
			VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
			VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
			VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
			VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
			VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
			AddColumns()
			InitClass()
		End Sub

#End Region

#Region "Methods"
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Return InitClone(New KOMMBEAFUETable())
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
			Columns.Add(VALUE1Column)
		End Sub
		Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result(PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function
		''' <summary>
		''' NewRow seeds PKEY with the RowIdentifier through InitRow. DOVEST05Row.KOMMBEAFUE_Row
		''' replaces that key with a GUID before adding the row.
		''' </summary>
		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New KOMMBEAFUERow(Me))
		End Function
		Public Overrides ReadOnly Property RowType As System.Type
			Get
				Return GetType(KOMMBEAFUERow)
			End Get
		End Property
		Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
			Get
				Return PatConstants.enumTableKind.List
			End Get
		End Property


#End Region

#Region "Row"
		''' <summary>
		''' Typed row; each property casts _container to KOMMBEAFUETable.
		''' </summary>
		Public Class KOMMBEAFUERow
			Inherits ObroFen.Data.ModelRow

#Region "Constructors"
			Public Sub New(ByVal table As KOMMBEAFUETable)
				MyBase.New(table)
			End Sub

#End Region

#Region "Columns"
			Public Property PKEY As String
				Get
					Return Me.Get(DirectCast(_container, KOMMBEAFUETable).PKEYColumn)
				End Get
				Set(Value As String)
					Me.Set(DirectCast(_container, KOMMBEAFUETable).PKEYColumn, Value)
				End Set
			End Property
			Public Property REFPKEY As String
				Get
					Return Me.Get(DirectCast(_container, KOMMBEAFUETable).REFPKEYColumn)
				End Get
				Set(Value As String)
					Me.Set(DirectCast(_container, KOMMBEAFUETable).REFPKEYColumn, Value)
				End Set
			End Property
			Public Property IDX As Int32
				Get
					Return Me.Get(DirectCast(_container, KOMMBEAFUETable).IDXColumn)
				End Get
				Set(Value As Int32)
					Me.Set(DirectCast(_container, KOMMBEAFUETable).IDXColumn, Value)
				End Set
			End Property
			Public Property VALUE As String
				Get
					Return Me.Get(DirectCast(_container, KOMMBEAFUETable).VALUEColumn)
				End Get
				Set(Value As String)
					Me.Set(DirectCast(_container, KOMMBEAFUETable).VALUEColumn, Value)
				End Set
			End Property
			Public Property VALUEFIC As String
				Get
					Return Me.Get(DirectCast(_container, KOMMBEAFUETable).VALUEFICColumn)
				End Get
				Set(Value As String)
					Me.Set(DirectCast(_container, KOMMBEAFUETable).VALUEFICColumn, Value)
				End Set
			End Property
			Public Property VALUEQMODE As String
				Get
					Return Me.Get(DirectCast(_container, KOMMBEAFUETable).VALUEQMODEColumn)
				End Get
				Set(Value As String)
					Me.Set(DirectCast(_container, KOMMBEAFUETable).VALUEQMODEColumn, Value)
				End Set
			End Property
			Public Property VALUEINFOCONDPARAM As String
				Get
					Return Me.Get(DirectCast(_container, KOMMBEAFUETable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(Value As String)
					Me.Set(DirectCast(_container, KOMMBEAFUETable).VALUEINFOCONDPARAMColumn, Value)
				End Set
			End Property
			''' <summary>
			''' Read and compared by DOVEST05Row.KOMMBEAFUE. A change made through that property
			''' also copies the value to VALUE and clears VALUE1.
			''' </summary>
			Public Property VALUEDB As String
				Get
					Return Me.Get(DirectCast(_container, KOMMBEAFUETable).VALUEDBColumn)
				End Get
				Set(Value As String)
					Me.Set(DirectCast(_container, KOMMBEAFUETable).VALUEDBColumn, Value)
				End Set
			End Property
			Public Property VALUE1 As String
				Get
					Return Me.Get(DirectCast(_container, KOMMBEAFUETable).VALUE1Column)
				End Get
				Set(Value As String)
					Me.Set(DirectCast(_container, KOMMBEAFUETable).VALUE1Column, Value)
				End Set
			End Property
#End Region

		End Class
#End Region

	End Class
#End Region

#Region "Tables"
	Partial Public Class KOMMBEAVONTable
		Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"
		''' <summary>
		''' Third child table, again with the same nine columns as KOMMBEAERLTable and
		''' KOMMBEAFUETable.
		''' </summary>
		Public ReadOnly PKEYColumn As ModelColumn(Of String)
		Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
		Public ReadOnly IDXColumn As ModelColumn(Of Int32)
		Public ReadOnly VALUEColumn As ModelColumn(Of String)
		Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
		Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
		Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
		Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
		Public ReadOnly VALUE1Column As ModelColumn(Of String)
#End Region

#Region "Constructors"
		Protected Sub New()
			MyBase.New("KOMMBEAVON")
			PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
			IDXColumn = New ModelColumn(Of Int32)("IDX", Nothing)
			VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
			VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
			VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
			VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
			VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
			AddColumns()
			InitClass()
		End Sub
		''' <summary>
		''' Created by DOVEST05Table.CreateChildTables and linked to the root through the
		''' DOVEST05_KOMMBEAVON relation on REFPKEY.
		''' </summary>
		Public Sub New(ByVal parentTable As DOVEST05View.DOVEST05Table)
			MyBase.New("KOMMBEAVON", parentTable)
			PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
			IDXColumn = New ModelColumn(Of Int32)("IDX", Nothing)
			VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
			VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
			VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
			VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
			VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
			AddColumns()
			InitClass()
		End Sub

#End Region

#Region "Methods"
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Return InitClone(New KOMMBEAVONTable())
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
			Columns.Add(VALUE1Column)
		End Sub
		Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result(PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function
		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New KOMMBEAVONRow(Me))
		End Function
		Public Overrides ReadOnly Property RowType As System.Type
			Get
				Return GetType(KOMMBEAVONRow)
			End Get
		End Property
		Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
			Get
				Return PatConstants.enumTableKind.List
			End Get
		End Property


#End Region

#Region "Row"
		''' <summary>
		''' Typed row; each property casts _container to KOMMBEAVONTable.
		''' </summary>
		Public Class KOMMBEAVONRow
			Inherits ObroFen.Data.ModelRow

#Region "Constructors"
			Public Sub New(ByVal table As KOMMBEAVONTable)
				MyBase.New(table)
			End Sub

#End Region

#Region "Columns"
			Public Property PKEY As String
				Get
					Return Me.Get(DirectCast(_container, KOMMBEAVONTable).PKEYColumn)
				End Get
				Set(Value As String)
					Me.Set(DirectCast(_container, KOMMBEAVONTable).PKEYColumn, Value)
				End Set
			End Property
			Public Property REFPKEY As String
				Get
					Return Me.Get(DirectCast(_container, KOMMBEAVONTable).REFPKEYColumn)
				End Get
				Set(Value As String)
					Me.Set(DirectCast(_container, KOMMBEAVONTable).REFPKEYColumn, Value)
				End Set
			End Property
			Public Property IDX As Int32
				Get
					Return Me.Get(DirectCast(_container, KOMMBEAVONTable).IDXColumn)
				End Get
				Set(Value As Int32)
					Me.Set(DirectCast(_container, KOMMBEAVONTable).IDXColumn, Value)
				End Set
			End Property
			Public Property VALUE As String
				Get
					Return Me.Get(DirectCast(_container, KOMMBEAVONTable).VALUEColumn)
				End Get
				Set(Value As String)
					Me.Set(DirectCast(_container, KOMMBEAVONTable).VALUEColumn, Value)
				End Set
			End Property
			Public Property VALUEFIC As String
				Get
					Return Me.Get(DirectCast(_container, KOMMBEAVONTable).VALUEFICColumn)
				End Get
				Set(Value As String)
					Me.Set(DirectCast(_container, KOMMBEAVONTable).VALUEFICColumn, Value)
				End Set
			End Property
			Public Property VALUEQMODE As String
				Get
					Return Me.Get(DirectCast(_container, KOMMBEAVONTable).VALUEQMODEColumn)
				End Get
				Set(Value As String)
					Me.Set(DirectCast(_container, KOMMBEAVONTable).VALUEQMODEColumn, Value)
				End Set
			End Property
			Public Property VALUEINFOCONDPARAM As String
				Get
					Return Me.Get(DirectCast(_container, KOMMBEAVONTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(Value As String)
					Me.Set(DirectCast(_container, KOMMBEAVONTable).VALUEINFOCONDPARAMColumn, Value)
				End Set
			End Property
			''' <summary>
			''' Read and compared by DOVEST05Row.KOMMBEAVON, which keeps VALUE equal to it and
			''' clears VALUE1 on each change.
			''' </summary>
			Public Property VALUEDB As String
				Get
					Return Me.Get(DirectCast(_container, KOMMBEAVONTable).VALUEDBColumn)
				End Get
				Set(Value As String)
					Me.Set(DirectCast(_container, KOMMBEAVONTable).VALUEDBColumn, Value)
				End Set
			End Property
			Public Property VALUE1 As String
				Get
					Return Me.Get(DirectCast(_container, KOMMBEAVONTable).VALUE1Column)
				End Get
				Set(Value As String)
					Me.Set(DirectCast(_container, KOMMBEAVONTable).VALUE1Column, Value)
				End Set
			End Property
#End Region

		End Class
#End Region

	End Class
#End Region

#Region "RowView"
	Partial Public Class DOVEST05RowView
		Inherits ModelRowView

#Region "Columns"

		''' <summary>
		''' Each property here reads or writes through the matching column object taken from the
		''' DOVEST05View containing this row view; the CType fails if that container is not a
		''' DOVEST05View. DisplayName sets the label that component-model consumers show. The root
		''' columns are labelled without the DOVEST05_ prefix, as KOMM is here.
		''' </summary>
		<System.ComponentModel.DisplayName("KOMM")>
		Public Property DOVEST05_KOMM() As String
			Get
				Return Me.Get(CType(_container, DOVEST05View).DOVEST05_KOMMColumn)
			End Get
			Set(value As String)
				Me.Set(CType(_container, DOVEST05View).DOVEST05_KOMMColumn, value)
			End Set
		End Property

		''' <summary>
		''' Labelled KOMMDATERL, without the prefix, like the other root dates. The value passes
		''' through the view column built in CreateColumns with its two extra date arguments.
		''' </summary>
		<System.ComponentModel.DisplayName("KOMMDATERL")>
		Public Property DOVEST05_KOMMDATERL() As System.DateTime
			Get
				Return Me.Get(CType(_container, DOVEST05View).DOVEST05_KOMMDATERLColumn)
			End Get
			Set(value As System.DateTime)
				Me.Set(CType(_container, DOVEST05View).DOVEST05_KOMMDATERLColumn, value)
			End Set
		End Property

		<System.ComponentModel.DisplayName("KOMMDATTER")>
		Public Property DOVEST05_KOMMDATTER() As System.DateTime
			Get
				Return Me.Get(CType(_container, DOVEST05View).DOVEST05_KOMMDATTERColumn)
			End Get
			Set(value As System.DateTime)
				Me.Set(CType(_container, DOVEST05View).DOVEST05_KOMMDATTERColumn, value)
			End Set
		End Property

		<System.ComponentModel.DisplayName("KOMMDAT")>
		Public Property DOVEST05_KOMMDAT() As System.DateTime
			Get
				Return Me.Get(CType(_container, DOVEST05View).DOVEST05_KOMMDATColumn)
			End Get
			Set(value As System.DateTime)
				Me.Set(CType(_container, DOVEST05View).DOVEST05_KOMMDATColumn, value)
			End Set
		End Property

		''' <summary>
		''' This property holds the child's VALUE but is labelled KOMMBEAERL_DESC. That label
		''' matches DOVEST05Row.KOMMBEAERL_DESC, which also returns VALUE.
		''' </summary>
		<System.ComponentModel.DisplayName("KOMMBEAERL_DESC")>
		Public Property KOMMBEAERL_VALUE() As String
			Get
				Return Me.Get(CType(_container, DOVEST05View).KOMMBEAERL_VALUEColumn)
			End Get
			Set(value As String)
				Me.Set(CType(_container, DOVEST05View).KOMMBEAERL_VALUEColumn, value)
			End Set
		End Property

		''' <summary>
		''' The VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUE1 properties keep their own names
		''' as labels. Only VALUE and VALUEDB are relabelled.
		''' </summary>
		<System.ComponentModel.DisplayName("KOMMBEAERL_VALUEFIC")>
		Public Property KOMMBEAERL_VALUEFIC() As String
			Get
				Return Me.Get(CType(_container, DOVEST05View).KOMMBEAERL_VALUEFICColumn)
			End Get
			Set(value As String)
				Me.Set(CType(_container, DOVEST05View).KOMMBEAERL_VALUEFICColumn, value)
			End Set
		End Property

		<System.ComponentModel.DisplayName("KOMMBEAERL_VALUEQMODE")>
		Public Property KOMMBEAERL_VALUEQMODE() As String
			Get
				Return Me.Get(CType(_container, DOVEST05View).KOMMBEAERL_VALUEQMODEColumn)
			End Get
			Set(value As String)
				Me.Set(CType(_container, DOVEST05View).KOMMBEAERL_VALUEQMODEColumn, value)
			End Set
		End Property

		<System.ComponentModel.DisplayName("KOMMBEAERL_VALUEINFOCONDPARAM")>
		Public Property KOMMBEAERL_VALUEINFOCONDPARAM() As String
			Get
				Return Me.Get(CType(_container, DOVEST05View).KOMMBEAERL_VALUEINFOCONDPARAMColumn)
			End Get
			Set(value As String)
				Me.Set(CType(_container, DOVEST05View).KOMMBEAERL_VALUEINFOCONDPARAMColumn, value)
			End Set
		End Property

		''' <summary>
		''' Holds the child's VALUEDB and is labelled plain KOMMBEAERL, matching
		''' DOVEST05Row.KOMMBEAERL, which also returns VALUEDB. This setter itself only calls Set on
		''' the view column; it does not run the change check that copies to VALUE and clears
		''' VALUE1.
		''' </summary>
		<System.ComponentModel.DisplayName("KOMMBEAERL")>
		Public Property KOMMBEAERL_VALUEDB() As String
			Get
				Return Me.Get(CType(_container, DOVEST05View).KOMMBEAERL_VALUEDBColumn)
			End Get
			Set(value As String)
				Me.Set(CType(_container, DOVEST05View).KOMMBEAERL_VALUEDBColumn, value)
			End Set
		End Property

		<System.ComponentModel.DisplayName("KOMMBEAERL_VALUE1")>
		Public Property KOMMBEAERL_VALUE1() As String
			Get
				Return Me.Get(CType(_container, DOVEST05View).KOMMBEAERL_VALUE1Column)
			End Get
			Set(value As String)
				Me.Set(CType(_container, DOVEST05View).KOMMBEAERL_VALUE1Column, value)
			End Set
		End Property

		''' <summary>
		''' Holds the KOMMBEAFUE child's VALUE, labelled KOMMBEAFUE_DESC to match
		''' DOVEST05Row.KOMMBEAFUE_DESC.
		''' </summary>
		<System.ComponentModel.DisplayName("KOMMBEAFUE_DESC")>
		Public Property KOMMBEAFUE_VALUE() As String
			Get
				Return Me.Get(CType(_container, DOVEST05View).KOMMBEAFUE_VALUEColumn)
			End Get
			Set(value As String)
				Me.Set(CType(_container, DOVEST05View).KOMMBEAFUE_VALUEColumn, value)
			End Set
		End Property

		<System.ComponentModel.DisplayName("KOMMBEAFUE_VALUEFIC")>
		Public Property KOMMBEAFUE_VALUEFIC() As String
			Get
				Return Me.Get(CType(_container, DOVEST05View).KOMMBEAFUE_VALUEFICColumn)
			End Get
			Set(value As String)
				Me.Set(CType(_container, DOVEST05View).KOMMBEAFUE_VALUEFICColumn, value)
			End Set
		End Property

		<System.ComponentModel.DisplayName("KOMMBEAFUE_VALUEQMODE")>
		Public Property KOMMBEAFUE_VALUEQMODE() As String
			Get
				Return Me.Get(CType(_container, DOVEST05View).KOMMBEAFUE_VALUEQMODEColumn)
			End Get
			Set(value As String)
				Me.Set(CType(_container, DOVEST05View).KOMMBEAFUE_VALUEQMODEColumn, value)
			End Set
		End Property

		<System.ComponentModel.DisplayName("KOMMBEAFUE_VALUEINFOCONDPARAM")>
		Public Property KOMMBEAFUE_VALUEINFOCONDPARAM() As String
			Get
				Return Me.Get(CType(_container, DOVEST05View).KOMMBEAFUE_VALUEINFOCONDPARAMColumn)
			End Get
			Set(value As String)
				Me.Set(CType(_container, DOVEST05View).KOMMBEAFUE_VALUEINFOCONDPARAMColumn, value)
			End Set
		End Property

		''' <summary>
		''' Holds the KOMMBEAFUE child's VALUEDB under the label KOMMBEAFUE. Writing it here does
		''' not clear VALUE1 the way DOVEST05Row.KOMMBEAFUE does.
		''' </summary>
		<System.ComponentModel.DisplayName("KOMMBEAFUE")>
		Public Property KOMMBEAFUE_VALUEDB() As String
			Get
				Return Me.Get(CType(_container, DOVEST05View).KOMMBEAFUE_VALUEDBColumn)
			End Get
			Set(value As String)
				Me.Set(CType(_container, DOVEST05View).KOMMBEAFUE_VALUEDBColumn, value)
			End Set
		End Property

		<System.ComponentModel.DisplayName("KOMMBEAFUE_VALUE1")>
		Public Property KOMMBEAFUE_VALUE1() As String
			Get
				Return Me.Get(CType(_container, DOVEST05View).KOMMBEAFUE_VALUE1Column)
			End Get
			Set(value As String)
				Me.Set(CType(_container, DOVEST05View).KOMMBEAFUE_VALUE1Column, value)
			End Set
		End Property

		''' <summary>
		''' Holds the KOMMBEAVON child's VALUE, labelled KOMMBEAVON_DESC in line with the other two
		''' child groups.
		''' </summary>
		<System.ComponentModel.DisplayName("KOMMBEAVON_DESC")>
		Public Property KOMMBEAVON_VALUE() As String
			Get
				Return Me.Get(CType(_container, DOVEST05View).KOMMBEAVON_VALUEColumn)
			End Get
			Set(value As String)
				Me.Set(CType(_container, DOVEST05View).KOMMBEAVON_VALUEColumn, value)
			End Set
		End Property

		<System.ComponentModel.DisplayName("KOMMBEAVON_VALUEFIC")>
		Public Property KOMMBEAVON_VALUEFIC() As String
			Get
				Return Me.Get(CType(_container, DOVEST05View).KOMMBEAVON_VALUEFICColumn)
			End Get
			Set(value As String)
				Me.Set(CType(_container, DOVEST05View).KOMMBEAVON_VALUEFICColumn, value)
			End Set
		End Property

		<System.ComponentModel.DisplayName("KOMMBEAVON_VALUEQMODE")>
		Public Property KOMMBEAVON_VALUEQMODE() As String
			Get
				Return Me.Get(CType(_container, DOVEST05View).KOMMBEAVON_VALUEQMODEColumn)
			End Get
			Set(value As String)
				Me.Set(CType(_container, DOVEST05View).KOMMBEAVON_VALUEQMODEColumn, value)
			End Set
		End Property

		<System.ComponentModel.DisplayName("KOMMBEAVON_VALUEINFOCONDPARAM")>
		Public Property KOMMBEAVON_VALUEINFOCONDPARAM() As String
			Get
				Return Me.Get(CType(_container, DOVEST05View).KOMMBEAVON_VALUEINFOCONDPARAMColumn)
			End Get
			Set(value As String)
				Me.Set(CType(_container, DOVEST05View).KOMMBEAVON_VALUEINFOCONDPARAMColumn, value)
			End Set
		End Property

		''' <summary>
		''' Holds the KOMMBEAVON child's VALUEDB under the label KOMMBEAVON. This setter only sets
		''' the view column and leaves VALUE and VALUE1 untouched.
		''' </summary>
		<System.ComponentModel.DisplayName("KOMMBEAVON")>
		Public Property KOMMBEAVON_VALUEDB() As String
			Get
				Return Me.Get(CType(_container, DOVEST05View).KOMMBEAVON_VALUEDBColumn)
			End Get
			Set(value As String)
				Me.Set(CType(_container, DOVEST05View).KOMMBEAVON_VALUEDBColumn, value)
			End Set
		End Property

		''' <summary>
		''' Last of the 22 view properties, one for each column added in CreateColumns. A view
		''' column added there needs a matching property here to be reachable from a row view.
		''' </summary>
		<System.ComponentModel.DisplayName("KOMMBEAVON_VALUE1")>
		Public Property KOMMBEAVON_VALUE1() As String
			Get
				Return Me.Get(CType(_container, DOVEST05View).KOMMBEAVON_VALUE1Column)
			End Get
			Set(value As String)
				Me.Set(CType(_container, DOVEST05View).KOMMBEAVON_VALUE1Column, value)
			End Set
		End Property


#End Region

	End Class
#End Region

End Class
End Namespace
