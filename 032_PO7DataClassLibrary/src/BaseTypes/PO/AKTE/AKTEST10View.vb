' Defines a view over one material table, AKTEST10, joined with two child tables, NATAZSTATUS and
' NATAZLAND, whose REFPKEY column links each child row to the PKEY of an AKTEST10 row.
' AKTEST10Table builds its columns, then its child tables, then the two relations in its public
' constructor. It creates AKTEST10Row objects whose NATAZSTATUS and NATAZLAND properties read and
' write the first linked child row, and create that row on first access when none exists.
' AKTEST10View flattens five material columns and five columns from each child table into one
' column set, and AKTEST10RowView exposes those columns as typed properties. CreateView picks the
' AKTEST10View constructor that matches the parent row's runtime type, and the view's NewRow wraps
' each inner AKTEST10Row in an AKTEST10RowView.
Imports System
Imports PatConstants
Imports ColumnInfosDump


Imports ETWLogging
Imports StringHlp
Imports ObroFen.Common
Imports ObroFen

Namespace BaseTypes.PO.AKTE

	''' <summary>
	''' Every constructor passes the same view name "AKTE_AKTEST10" to ModelView. They differ only
	''' in what the view is rooted on: either the bare table, or a parent row together with the
	''' relation that leads from that parent to this view.
	''' </summary>
	Public Class AKTEST10View
		Inherits ObroFen.Data.Specialized.ModelView


		''' <summary>
		''' Root view over the whole table. AKTEST10Table.CreateView uses this constructor when it
		''' is given no parent row.
		''' </summary>
		Public Sub New(ByVal mt As AKTEST10Table)
			MyBase.New("AKTE_AKTEST10", mt)
		End Sub

		''' <summary>
		''' Used when the parent is a row view of AKTEView; the relation argument decides which
		''' AKTEST10 rows belong under that parent.
		''' </summary>
		Public Sub New(ByVal parentRow As AKTEView.AKTERowView, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New("AKTE_AKTEST10", parentRow, relation)
		End Sub

		''' <summary>
		''' Same as the row-view overload, but for a raw AKTERow. CreateView needs both forms
		''' because it is called with either kind of parent.
		''' </summary>
		Public Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New("AKTE_AKTEST10", parentRow, relation)
		End Sub

		''' <summary>
		''' Lets the view nest under a row view of its own kind, again filtered by the relation that
		''' is passed in.
		''' </summary>
		Public Sub New(ByVal parentRow As AKTEST10RowView, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New("AKTE_AKTEST10", parentRow, relation)
		End Sub

		''' <summary>
		''' Raw-row counterpart of the overload above, for a parent that is a plain AKTEST10Row.
		''' </summary>
		Public Sub New(ByVal parentRow As AKTEST10Table.AKTEST10Row, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New("AKTE_AKTEST10", parentRow, relation)
		End Sub

		''' <summary>
		''' Builds the flat column set from three tables fetched by name. The keys must match the
		''' names the table constructors pass to their base ("AKTEST10", "NATAZSTATUS",
		''' "NATAZLAND"). Only fifteen columns are mapped: five data columns of AKTEST10, then
		''' VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB of each child table. PKEY,
		''' REFPKEY, REFPKEYMAIN, IDX and the two USERDAT columns have no view column, so
		''' AKTEST10RowView cannot reach them.
		''' </summary>
		Protected Overrides Sub CreateColumns()
			' These are assigned to typed locals, so the entry stored under each key must be of
			' that table type.
			Dim materialTable As AKTEST10Table = _tables.Value("AKTEST10")

			Dim parentTableNATAZSTATUSTable As NATAZSTATUSTable = _tables.Value("NATAZSTATUS")

			Dim parentTableNATAZLANDTable As NATAZLANDTable = _tables.Value("NATAZLAND")

			' Each view column is named TABLE_COLUMN. Without the prefix, the two child tables,
			' which share every column name, would clash in the one flat set. Every column is
			' built with the same two Nothing arguments.
			_AKTEST10_NATAZBEMERKUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AKTEST10_NATAZBEMERKUNG", materialTable.NATAZBEMERKUNGColumn, Nothing, Nothing)
			Me.Columns.Add(_AKTEST10_NATAZBEMERKUNGColumn)
			_AKTEST10_NATANMAZColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AKTEST10_NATANMAZ", materialTable.NATANMAZColumn, Nothing, Nothing)
			Me.Columns.Add(_AKTEST10_NATANMAZColumn)
			' A DateTime column keeps its type in the view. The source column's default is
			' DateTime.MinValue rather than Nothing.
			_AKTEST10_NATANMAZDATUMColumn = New ObroFen.Data.Generic.ModelColumn(Of DateTime, DateTime)("AKTEST10_NATANMAZDATUM", materialTable.NATANMAZDATUMColumn, Nothing, Nothing)
			Me.Columns.Add(_AKTEST10_NATANMAZDATUMColumn)
			_AKTEST10_NATREGAZColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AKTEST10_NATREGAZ", materialTable.NATREGAZColumn, Nothing, Nothing)
			Me.Columns.Add(_AKTEST10_NATREGAZColumn)
			_AKTEST10_NATREGAZDATUMColumn = New ObroFen.Data.Generic.ModelColumn(Of DateTime, DateTime)("AKTEST10_NATREGAZDATUM", materialTable.NATREGAZDATUMColumn, Nothing, Nothing)
			Me.Columns.Add(_AKTEST10_NATREGAZDATUMColumn)
			' From here on, the columns come from NATAZSTATUS, the child table whose REFPKEY
			' points at an AKTEST10 row's PKEY.
			_NATAZSTATUS_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("NATAZSTATUS_VALUE", parentTableNATAZSTATUSTable.VALUEColumn, Nothing, Nothing)
			Me.Columns.Add(_NATAZSTATUS_VALUEColumn)
			_NATAZSTATUS_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("NATAZSTATUS_VALUEFIC", parentTableNATAZSTATUSTable.VALUEFICColumn, Nothing, Nothing)
			Me.Columns.Add(_NATAZSTATUS_VALUEFICColumn)
			_NATAZSTATUS_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("NATAZSTATUS_VALUEQMODE", parentTableNATAZSTATUSTable.VALUEQMODEColumn, Nothing, Nothing)
			Me.Columns.Add(_NATAZSTATUS_VALUEQMODEColumn)
			_NATAZSTATUS_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("NATAZSTATUS_VALUEINFOCONDPARAM", parentTableNATAZSTATUSTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
			Me.Columns.Add(_NATAZSTATUS_VALUEINFOCONDPARAMColumn)
			_NATAZSTATUS_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("NATAZSTATUS_VALUEDB", parentTableNATAZSTATUSTable.VALUEDBColumn, Nothing, Nothing)
			Me.Columns.Add(_NATAZSTATUS_VALUEDBColumn)
			' NATAZLAND contributes the same five columns, added in the same order as the
			' NATAZSTATUS block.
			_NATAZLAND_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("NATAZLAND_VALUE", parentTableNATAZLANDTable.VALUEColumn, Nothing, Nothing)
			Me.Columns.Add(_NATAZLAND_VALUEColumn)
			_NATAZLAND_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("NATAZLAND_VALUEFIC", parentTableNATAZLANDTable.VALUEFICColumn, Nothing, Nothing)
			Me.Columns.Add(_NATAZLAND_VALUEFICColumn)
			_NATAZLAND_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("NATAZLAND_VALUEQMODE", parentTableNATAZLANDTable.VALUEQMODEColumn, Nothing, Nothing)
			Me.Columns.Add(_NATAZLAND_VALUEQMODEColumn)
			_NATAZLAND_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("NATAZLAND_VALUEINFOCONDPARAM", parentTableNATAZLANDTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
			Me.Columns.Add(_NATAZLAND_VALUEINFOCONDPARAMColumn)
			_NATAZLAND_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("NATAZLAND_VALUEDB", parentTableNATAZLANDTable.VALUEDBColumn, Nothing, Nothing)
			Me.Columns.Add(_NATAZLAND_VALUEDBColumn)
		End Sub

		''' <summary>
		''' Backing field that only CreateColumns assigns. Until that method has run, this field and
		''' every other column field is Nothing, and so are the properties that return them.
		''' </summary>
		Protected _AKTEST10_NATAZBEMERKUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Public ReadOnly Property AKTEST10_NATAZBEMERKUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _AKTEST10_NATAZBEMERKUNGColumn
			End Get
		End Property

		''' <summary>
		''' Each field-and-property pair below follows the same pattern: a protected field set in
		''' CreateColumns and a read-only public accessor over it.
		''' </summary>
		Protected _AKTEST10_NATANMAZColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Public ReadOnly Property AKTEST10_NATANMAZColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _AKTEST10_NATANMAZColumn
			End Get
		End Property

		Protected _AKTEST10_NATANMAZDATUMColumn As ObroFen.Data.Generic.ModelColumn(Of DateTime, DateTime)
		Public ReadOnly Property AKTEST10_NATANMAZDATUMColumn As ObroFen.Data.Generic.ModelColumn(Of DateTime, DateTime)
			Get
				Return _AKTEST10_NATANMAZDATUMColumn
			End Get
		End Property

		Protected _AKTEST10_NATREGAZColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Public ReadOnly Property AKTEST10_NATREGAZColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _AKTEST10_NATREGAZColumn
			End Get
		End Property

		Protected _AKTEST10_NATREGAZDATUMColumn As ObroFen.Data.Generic.ModelColumn(Of DateTime, DateTime)
		Public ReadOnly Property AKTEST10_NATREGAZDATUMColumn As ObroFen.Data.Generic.ModelColumn(Of DateTime, DateTime)
			Get
				Return _AKTEST10_NATREGAZDATUMColumn
			End Get
		End Property

		''' <summary>
		''' Maps NATAZSTATUS.VALUE. AKTEST10RowView shows this column under the display name
		''' NATAZSTATUS_DESC, which matches AKTEST10Row.NATAZSTATUS_DESC, the property that also
		''' returns VALUE.
		''' </summary>
		Protected _NATAZSTATUS_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Public ReadOnly Property NATAZSTATUS_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _NATAZSTATUS_VALUEColumn
			End Get
		End Property

		Protected _NATAZSTATUS_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Public ReadOnly Property NATAZSTATUS_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _NATAZSTATUS_VALUEFICColumn
			End Get
		End Property

		Protected _NATAZSTATUS_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Public ReadOnly Property NATAZSTATUS_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _NATAZSTATUS_VALUEQMODEColumn
			End Get
		End Property

		Protected _NATAZSTATUS_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Public ReadOnly Property NATAZSTATUS_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _NATAZSTATUS_VALUEINFOCONDPARAMColumn
			End Get
		End Property

		''' <summary>
		''' Maps NATAZSTATUS.VALUEDB, which AKTEST10RowView shows under the plain display name
		''' NATAZSTATUS. This matches AKTEST10Row.NATAZSTATUS, which reads VALUEDB.
		''' </summary>
		Protected _NATAZSTATUS_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Public ReadOnly Property NATAZSTATUS_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _NATAZSTATUS_VALUEDBColumn
			End Get
		End Property

		''' <summary>
		''' NATAZLAND.VALUE is shown as NATAZLAND_DESC in the row view, mirroring the NATAZSTATUS
		''' pair.
		''' </summary>
		Protected _NATAZLAND_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Public ReadOnly Property NATAZLAND_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _NATAZLAND_VALUEColumn
			End Get
		End Property

		Protected _NATAZLAND_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Public ReadOnly Property NATAZLAND_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _NATAZLAND_VALUEFICColumn
			End Get
		End Property

		Protected _NATAZLAND_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Public ReadOnly Property NATAZLAND_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _NATAZLAND_VALUEQMODEColumn
			End Get
		End Property

		Protected _NATAZLAND_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Public ReadOnly Property NATAZLAND_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _NATAZLAND_VALUEINFOCONDPARAMColumn
			End Get
		End Property

		''' <summary>
		''' NATAZLAND.VALUEDB is shown as NATAZLAND in the row view, the column that
		''' AKTEST10Row.NATAZLAND reads and writes.
		''' </summary>
		Protected _NATAZLAND_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Public ReadOnly Property NATAZLAND_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _NATAZLAND_VALUEDBColumn
			End Get
		End Property


		''' <summary>
		''' Wraps an inner row in the typed row view. Because of the DirectCast, only AKTEST10Row
		''' instances are accepted; any other ModelRowBase throws InvalidCastException here.
		''' </summary>
		Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
			Return New AKTEST10RowView(Me, DirectCast(innerRow, AKTEST10Table.AKTEST10Row))
		End Function

		''' <summary>
		''' Reports the row-view type. The table's own RowType, by contrast, reports the inner
		''' AKTEST10Row type.
		''' </summary>
		Public Overrides ReadOnly Property RowType As System.Type
			Get
				Return GetType(AKTEST10RowView)
			End Get
		End Property

		''' <summary>
		''' Holds the eleven stored columns of an AKTEST10 record. The column objects are ReadOnly
		''' instance fields, so each table instance, including a clone, owns its own column set;
		''' AddColumns is what registers them with the table.
		''' </summary>
		Public Class AKTEST10Table
			Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>
			''' IsPKey marks this column as the primary key, and InitRow fills it from the row
			''' identifier whenever a new row is created.
			''' </summary>
			Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			Public ReadOnly USERDATZUIDBERColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATZUIDBER", Nothing)
			Public ReadOnly USERDATAENIDBERColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATAENIDBER", Nothing)
			Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
			Public ReadOnly REFPKEYMAINColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN", Nothing)
			''' <summary>
			''' Defaults: Nothing for every String column, 0 for IDX and DateTime.MinValue for both
			''' date columns.
			''' </summary>
			Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
			Public ReadOnly NATAZBEMERKUNGColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("NATAZBEMERKUNG", Nothing)
			Public ReadOnly NATANMAZColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("NATANMAZ", Nothing)
			Public ReadOnly NATANMAZDATUMColumn As New ObroFen.Data.Generic.ModelColumn(Of DateTime)("NATANMAZDATUM", DateTime.MinValue)
			Public ReadOnly NATREGAZColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("NATREGAZ", Nothing)
			Public ReadOnly NATREGAZDATUMColumn As New ObroFen.Data.Generic.ModelColumn(Of DateTime)("NATREGAZDATUM", DateTime.MinValue)

			''' <summary>
			''' Used only by Clone. It adds the columns but, unlike the public constructor, creates
			''' no child tables and no relations.
			''' </summary>
			Protected Sub New()
				MyBase.New("AKTEST10")

				AddColumns()

				InitClass()
			End Sub

			''' <summary>
			''' The order of steps is required. Columns must exist before CreateRelation looks up
			''' "PKEY" by name. The child tables must exist before Me.Column can find
			''' NATAZSTATUS.REFPKEY and NATAZLAND.REFPKEY. InitClass runs last, once everything it
			''' might depend on is in place.
			''' </summary>
			Public Sub New(ByVal parentTable As AKTEView.AKTETable)
				MyBase.New("AKTEST10", parentTable)

				AddColumns()
				CreateChildTables()
				' Links this table's PKEY to the child's REFPKEY. That is the same pair of columns
				' the NATAZSTATUS_Row accessor matches on when it searches its index.
				Me.CreateRelation("AKTEST10_NATAZSTATUS", Me.Columns.Column("PKEY"), Me.Column("NATAZSTATUS", "REFPKEY"), True)
				Me.CreateRelation("AKTEST10_NATAZLAND", Me.Columns.Column("PKEY"), Me.Column("NATAZLAND", "REFPKEY"), True)


				InitClass()
			End Sub

			''' <summary>
			''' The clone starts from the parameterless constructor, so any child tables or
			''' relations it has come from InitClone, not from this class.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New AKTEST10Table())
			End Function

			''' <summary>
			''' Both constructors call this before anything else. The lookup by name in the public
			''' constructor depends on PKEY already being registered here.
			''' </summary>
			Protected Sub AddColumns()
				Me.Columns.Add(PKEYColumn)
				Me.Columns.Add(USERDATZUIDBERColumn)
				Me.Columns.Add(USERDATAENIDBERColumn)
				Me.Columns.Add(REFPKEYColumn)
				Me.Columns.Add(REFPKEYMAINColumn)
				Me.Columns.Add(IDXColumn)
				Me.Columns.Add(NATAZBEMERKUNGColumn)
				Me.Columns.Add(NATANMAZColumn)
				Me.Columns.Add(NATANMAZDATUMColumn)
				Me.Columns.Add(NATREGAZColumn)
				Me.Columns.Add(NATREGAZDATUMColumn)
			End Sub


			''' <summary>
			''' The two locals are not used after construction. Later code reaches these tables by
			''' name, through Me.Column and GetSafeChildTableProperties. Overridable, so a subclass
			''' can change which child tables get created.
			''' </summary>
			Protected Overridable Sub CreateChildTables()
				Dim statusTable As NATAZSTATUSTable = New NATAZSTATUSTable(Me)
				Dim landTable As NATAZLANDTable = New NATAZLANDTable(Me)

			End Sub



			''' <summary>
			''' Chooses the AKTEST10View constructor by the runtime type of parentRow. Nothing gives
			''' a root view over this table; the four known parent row types get a child view
			''' through parentRelation; any other type is left to the base implementation.
			''' </summary>
			Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
				Dim view As ObroFen.Data.ModelView
				' Object.ReferenceEquals tests for a genuinely absent parent without depending on
				' any equality the row types might define.
				If Object.ReferenceEquals(parentRow, Nothing) Then
					view = New AKTEST10View(Me)
				ElseIf TypeOf parentRow Is AKTEView.AKTERowView Then
					view = New AKTEST10View(DirectCast(parentRow, AKTEView.AKTERowView), parentRelation)
				ElseIf TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then
					view = New AKTEST10View(DirectCast(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
				ElseIf TypeOf parentRow Is AKTEST10RowView Then
					view = New AKTEST10View(DirectCast(parentRow, AKTEST10RowView), parentRelation)
				ElseIf TypeOf parentRow Is AKTEST10Table.AKTEST10Row Then
					view = New AKTEST10View(DirectCast(parentRow, AKTEST10Table.AKTEST10Row), parentRelation)
				Else
					' Only parent types that none of the branches above handle reach the base
					' class, so it decides what view they get.
					view = MyBase.CreateView(parentRelation, parentRow)
				End If

				Return view
			End Function

			''' <summary>
			''' Runs on every freshly constructed row before NewRow returns it.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				' Seeds the primary key with the row's identifier, so every new row has a key
				' before any other value is set. NATAZSTATUS_Row and NATAZLAND_Row overwrite this
				' key on the child rows they create.
				result.Item(PrimaryKeyColumn) = result.RowIdentifier

				Return result
			End Function


			''' <summary>
			''' Builds a typed row bound to this table and passes it through InitRow, so the PKEY
			''' seed is never skipped.
			''' </summary>
			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				Return InitRow(New AKTEST10Row(Me))
			End Function


			Public Overrides ReadOnly Property RowType As System.Type
				Get
					Return GetType(AKTEST10Row)
				End Get
			End Property

			''' <summary>
			''' Marks this table as Material. The two child tables, by contrast, report Collection.
			''' </summary>
			Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.Material
				End Get
			End Property

			''' <summary>
			''' Typed row for AKTEST10Table. Every accessor casts _container to AKTEST10Table to
			''' reach that table's column objects, so the row must belong to an AKTEST10Table; in
			''' any other container, the cast throws.
			''' </summary>
			Public Class AKTEST10Row
				Inherits ObroFen.Data.ModelRow

				Public Sub New(ByVal table As AKTEST10Table)
					MyBase.New(table)
				End Sub

				''' <summary>
				''' The value the child rows store in their REFPKEY. Changing it afterwards means
				''' NATAZSTATUS_Row and NATAZLAND_Row no longer find the child rows already linked
				''' to the old key.
				''' </summary>
				Public Property PKEY As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, AKTEST10Table).PKEYColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, AKTEST10Table).PKEYColumn, value)
					End Set
				End Property


				Public Property USERDATZUIDBER As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, AKTEST10Table).USERDATZUIDBERColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, AKTEST10Table).USERDATZUIDBERColumn, value)
					End Set
				End Property


				Public Property USERDATAENIDBER As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, AKTEST10Table).USERDATAENIDBERColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, AKTEST10Table).USERDATAENIDBERColumn, value)
					End Set
				End Property


				Public Property REFPKEY As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, AKTEST10Table).REFPKEYColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, AKTEST10Table).REFPKEYColumn, value)
					End Set
				End Property


				Public Property REFPKEYMAIN As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, AKTEST10Table).REFPKEYMAINColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, AKTEST10Table).REFPKEYMAINColumn, value)
					End Set
				End Property


				''' <summary>
				''' Integer column whose table default is 0.
				''' </summary>
				Public Property IDX As Integer
					Get
						Return Me.Get(Of Integer)(DirectCast(_container, AKTEST10Table).IDXColumn)
					End Get
					Set(value As Integer)
						Me.Set(Of Integer)(DirectCast(_container, AKTEST10Table).IDXColumn, value)
					End Set
				End Property


				Public Property NATAZBEMERKUNG As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, AKTEST10Table).NATAZBEMERKUNGColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, AKTEST10Table).NATAZBEMERKUNGColumn, value)
					End Set
				End Property


				Public Property NATANMAZ As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, AKTEST10Table).NATANMAZColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, AKTEST10Table).NATANMAZColumn, value)
					End Set
				End Property


				''' <summary>
				''' Date column whose table default is DateTime.MinValue.
				''' </summary>
				Public Property NATANMAZDATUM As DateTime
					Get
						Return Me.Get(Of DateTime)(DirectCast(_container, AKTEST10Table).NATANMAZDATUMColumn)
					End Get
					Set(value As DateTime)
						Me.Set(Of DateTime)(DirectCast(_container, AKTEST10Table).NATANMAZDATUMColumn, value)
					End Set
				End Property


				Public Property NATREGAZ As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, AKTEST10Table).NATREGAZColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, AKTEST10Table).NATREGAZColumn, value)
					End Set
				End Property


				Public Property NATREGAZDATUM As DateTime
					Get
						Return Me.Get(Of DateTime)(DirectCast(_container, AKTEST10Table).NATREGAZDATUMColumn)
					End Get
					Set(value As DateTime)
						Me.Set(Of DateTime)(DirectCast(_container, AKTEST10Table).NATREGAZDATUMColumn, value)
					End Set
				End Property


				''' <summary>
				''' Get-or-create accessor for the linked NATAZSTATUS row. It never returns Nothing,
				''' but a plain read can change data: reading NATAZSTATUS or NATAZSTATUS_DESC on a
				''' record with no linked row adds an empty child row.
				''' </summary>
				Public ReadOnly Property NATAZSTATUS_Row As NATAZSTATUSTable.NATAZSTATUSRow
					Get
						' The child table is fetched by the name its constructor passes to its
						' base, "NATAZSTATUS".
						Dim childTable As NATAZSTATUSTable = Me.GetSafeChildTableProperties("NATAZSTATUS")

						' Uses the index on the child's REFPKEY column to collect the rows whose
						' REFPKEY equals this row's PKEY.
						Dim lookupByRefKey = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)

						' Count() returns an Integer, and VB treats any non-zero value as True, so
						' one or more matches take this branch. When several child rows share the
						' same REFPKEY, only the first row the index returns is ever read or
						' written.
						If lookupByRefKey.Count() Then

							Return lookupByRefKey(0)
						Else
							' NewRow on the child table has already run InitRow, so the new row
							' arrives with its PKEY seeded from the row identifier.
							Dim row As NATAZSTATUSTable.NATAZSTATUSRow = childTable.NewRow()

							' The seeded key is replaced with a fresh GUID in "N" format, which is
							' 32 hexadecimal digits without hyphens. REFPKEY then ties the new row
							' to this record, which is what the REFPKEY lookup matches on next
							' time.
							row.PKEY = System.Guid.NewGuid().ToString("N")
							row.REFPKEY = PKEY

							childTable.AddRow(row)
							Return row

						End If
					End Get
				End Property

				''' <summary>
				''' Reads and writes the VALUEDB column of the linked child row. Both the getter and
				''' the setter go through NATAZSTATUS_Row, so both can create that row.
				''' </summary>
				Public Property NATAZSTATUS As String
					Get
						Return NATAZSTATUS_Row.VALUEDB
					End Get
					Set(value As String)
						Dim row = NATAZSTATUS_Row

						' Writes only when Compare.String reports the stored and new values as
						' different, so assigning the current value changes nothing.
						If Not ObroFen.Common.CommonFunctions.Compare.String(row.VALUEDB, value) Then

							' Both columns get the same value. For example, setting "A" over a
							' VALUEDB of "B" leaves VALUEDB and VALUE both "A", so
							' NATAZSTATUS_DESC returns the raw value until VALUE is set on its
							' own.
							row.VALUEDB = value
							row.VALUE = value

						End If
					End Set
				End Property

				''' <summary>
				''' Returns VALUE from the linked row. Like the other accessors, it creates that row
				''' when none exists.
				''' </summary>
				Public ReadOnly Property NATAZSTATUS_DESC As String
					Get
						Return NATAZSTATUS_Row.VALUE
					End Get
				End Property

				''' <summary>
				''' Same get-or-create logic as NATAZSTATUS_Row, run against the NATAZLAND child
				''' table: reuses the first row whose REFPKEY equals PKEY, otherwise adds one with a
				''' GUID key.
				''' </summary>
				Public ReadOnly Property NATAZLAND_Row As NATAZLANDTable.NATAZLANDRow
					Get
						Dim childTable As NATAZLANDTable = Me.GetSafeChildTableProperties("NATAZLAND")

						Dim lookupByRefKey = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)

						' When no count is zero, the existing first match is returned; otherwise
						' the branch below adds a row, so reading this property can grow the
						' NATAZLAND table.
						If lookupByRefKey.Count() Then

							Return lookupByRefKey(0)
						Else
							Dim row As NATAZLANDTable.NATAZLANDRow = childTable.NewRow()

							' The new row's key is a 32-digit GUID without hyphens, and REFPKEY is
							' set to this record's PKEY so the next lookup finds this row.
							row.PKEY = System.Guid.NewGuid().ToString("N")
							row.REFPKEY = PKEY

							childTable.AddRow(row)
							Return row

						End If
					End Get
				End Property

				''' <summary>
				''' Reads VALUEDB of the linked NATAZLAND row. On a change, the setter writes the
				''' new value into both VALUEDB and VALUE.
				''' </summary>
				Public Property NATAZLAND As String
					Get
						Return NATAZLAND_Row.VALUEDB
					End Get
					Set(value As String)
						Dim row = NATAZLAND_Row

						' Same comparison as in NATAZSTATUS: an unchanged value leaves both
						' columns alone.
						If Not ObroFen.Common.CommonFunctions.Compare.String(row.VALUEDB, value) Then

							row.VALUEDB = value
							row.VALUE = value

						End If
					End Set
				End Property

				''' <summary>
				''' Returns VALUE from the linked NATAZLAND row, creating that row when none exists.
				''' </summary>
				Public ReadOnly Property NATAZLAND_DESC As String
					Get
						Return NATAZLAND_Row.VALUE
					End Get
				End Property

			End Class
		End Class


		''' <summary>
		''' Child table hanging off AKTEST10Table. The accessors on AKTEST10Row find its rows by
		''' REFPKEY and use only the first row per parent key.
		''' </summary>
		Public Class NATAZSTATUSTable
			Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>
			''' Primary key. InitRow seeds it from the row identifier, and NATAZSTATUS_Row replaces
			''' that seed with a GUID for the rows it creates.
			''' </summary>
			Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			''' <summary>
			''' Holds the PKEY of the owning AKTEST10 row, and is the target of the
			''' AKTEST10_NATAZSTATUS relation.
			''' </summary>
			Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
			Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
			Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
			Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
			Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
			Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

			''' <summary>
			''' Used only by Clone. This table has no children or relations of its own, so both
			''' constructors differ only in the parent they pass to the base.
			''' </summary>
			Protected Sub New()
				MyBase.New("NATAZSTATUS")

				AddColumns()

				InitClass()
			End Sub

			''' <summary>
			''' AKTEST10Table.CreateChildTables calls this constructor.
			''' </summary>
			Public Sub New(ByVal parentTable As AKTEST10Table)
				MyBase.New("NATAZSTATUS", parentTable)

				AddColumns()

				InitClass()
			End Sub

			''' <summary>
			''' The clone is built from the parameterless constructor; InitClone completes it.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New NATAZSTATUSTable())
			End Function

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
			''' Seeds PKEY from the row identifier, the same rule AKTEST10Table applies to its own
			''' rows.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(PrimaryKeyColumn) = result.RowIdentifier

				Return result
			End Function


			''' <summary>
			''' Always goes through InitRow, so rows created by NATAZSTATUS_Row start with a seeded
			''' key before the GUID replaces it.
			''' </summary>
			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				Return InitRow(New NATAZSTATUSRow(Me))
			End Function


			Public Overrides ReadOnly Property RowType As System.Type
				Get
					Return GetType(NATAZSTATUSRow)
				End Get
			End Property

			''' <summary>
			''' Reports Collection, unlike the Material kind of the parent table.
			''' </summary>
			Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.Collection
				End Get
			End Property

			''' <summary>
			''' Typed row for NATAZSTATUSTable. Each accessor casts _container to NATAZSTATUSTable,
			''' so the row has to belong to that table type.
			''' </summary>
			Public Class NATAZSTATUSRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(ByVal table As NATAZSTATUSTable)
					MyBase.New(table)
				End Sub

				Public Property PKEY As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, NATAZSTATUSTable).PKEYColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, NATAZSTATUSTable).PKEYColumn, value)
					End Set
				End Property


				Public Property REFPKEY As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, NATAZSTATUSTable).REFPKEYColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, NATAZSTATUSTable).REFPKEYColumn, value)
					End Set
				End Property


				Public Property IDX As Integer
					Get
						Return Me.Get(Of Integer)(DirectCast(_container, NATAZSTATUSTable).IDXColumn)
					End Get
					Set(value As Integer)
						Me.Set(Of Integer)(DirectCast(_container, NATAZSTATUSTable).IDXColumn, value)
					End Set
				End Property


				''' <summary>
				''' The column that AKTEST10Row.NATAZSTATUS_DESC reads. The parent's NATAZSTATUS
				''' setter overwrites it together with VALUEDB.
				''' </summary>
				Public Property VALUE As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, NATAZSTATUSTable).VALUEColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, NATAZSTATUSTable).VALUEColumn, value)
					End Set
				End Property


				Public Property VALUEFIC As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, NATAZSTATUSTable).VALUEFICColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, NATAZSTATUSTable).VALUEFICColumn, value)
					End Set
				End Property


				Public Property VALUEQMODE As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, NATAZSTATUSTable).VALUEQMODEColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, NATAZSTATUSTable).VALUEQMODEColumn, value)
					End Set
				End Property


				Public Property VALUEINFOCONDPARAM As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, NATAZSTATUSTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, NATAZSTATUSTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property


				''' <summary>
				''' The column that AKTEST10Row.NATAZSTATUS reads and writes.
				''' </summary>
				Public Property VALUEDB As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, NATAZSTATUSTable).VALUEDBColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, NATAZSTATUSTable).VALUEDBColumn, value)
					End Set
				End Property


			End Class
		End Class


		''' <summary>
		''' Same eight-column layout and key rules as NATAZSTATUSTable, under the table name
		''' "NATAZLAND" and linked through the AKTEST10_NATAZLAND relation.
		''' </summary>
		Public Class NATAZLANDTable
			Inherits ObroFen.Data.Specialized.ModelTable

			Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			''' <summary>
			''' Holds the owning AKTEST10 row's PKEY. NATAZLAND_Row searches the index on this
			''' column.
			''' </summary>
			Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
			Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
			Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
			Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
			Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
			Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

			''' <summary>
			''' Used only by Clone. It adds the columns and creates no relations.
			''' </summary>
			Protected Sub New()
				MyBase.New("NATAZLAND")

				AddColumns()

				InitClass()
			End Sub

			''' <summary>
			''' AKTEST10Table.CreateChildTables calls this constructor.
			''' </summary>
			Public Sub New(ByVal parentTable As AKTEST10Table)
				MyBase.New("NATAZLAND", parentTable)

				AddColumns()

				InitClass()
			End Sub

			''' <summary>
			''' The clone starts from the parameterless constructor; InitClone fills in the rest.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New NATAZLANDTable())
			End Function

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
			''' Seeds PKEY from the row identifier. NATAZLAND_Row later replaces that seed with a
			''' GUID.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(PrimaryKeyColumn) = result.RowIdentifier

				Return result
			End Function


			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				Return InitRow(New NATAZLANDRow(Me))
			End Function


			Public Overrides ReadOnly Property RowType As System.Type
				Get
					Return GetType(NATAZLANDRow)
				End Get
			End Property

			''' <summary>
			''' Collection kind, like the NATAZSTATUS table.
			''' </summary>
			Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.Collection
				End Get
			End Property

			''' <summary>
			''' Typed row for NATAZLANDTable. Its accessors cast _container to NATAZLANDTable, so
			''' the row has to belong to that table type.
			''' </summary>
			Public Class NATAZLANDRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(ByVal table As NATAZLANDTable)
					MyBase.New(table)
				End Sub

				Public Property PKEY As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, NATAZLANDTable).PKEYColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, NATAZLANDTable).PKEYColumn, value)
					End Set
				End Property


				Public Property REFPKEY As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, NATAZLANDTable).REFPKEYColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, NATAZLANDTable).REFPKEYColumn, value)
					End Set
				End Property


				Public Property IDX As Integer
					Get
						Return Me.Get(Of Integer)(DirectCast(_container, NATAZLANDTable).IDXColumn)
					End Get
					Set(value As Integer)
						Me.Set(Of Integer)(DirectCast(_container, NATAZLANDTable).IDXColumn, value)
					End Set
				End Property


				''' <summary>
				''' Read by AKTEST10Row.NATAZLAND_DESC, and overwritten together with VALUEDB by the
				''' parent's NATAZLAND setter.
				''' </summary>
				Public Property VALUE As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, NATAZLANDTable).VALUEColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, NATAZLANDTable).VALUEColumn, value)
					End Set
				End Property


				Public Property VALUEFIC As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, NATAZLANDTable).VALUEFICColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, NATAZLANDTable).VALUEFICColumn, value)
					End Set
				End Property


				Public Property VALUEQMODE As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, NATAZLANDTable).VALUEQMODEColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, NATAZLANDTable).VALUEQMODEColumn, value)
					End Set
				End Property


				Public Property VALUEINFOCONDPARAM As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, NATAZLANDTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, NATAZLANDTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property


				''' <summary>
				''' The column that AKTEST10Row.NATAZLAND reads and writes.
				''' </summary>
				Public Property VALUEDB As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, NATAZLANDTable).VALUEDBColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, NATAZLANDTable).VALUEDBColumn, value)
					End Set
				End Property


			End Class
		End Class


		Partial Public Class AKTEST10RowView
			Inherits ObroFen.Data.ModelRowView


			''' <summary>
			''' Typed access to the flat columns built in CreateColumns. Each accessor casts
			''' _container to AKTEST10View, so the row view only works inside that view. The display
			''' names drop the "AKTEST10_" prefix.
			''' </summary>
			<System.ComponentModel.DisplayName("NATAZBEMERKUNG")>
			Public Property AKTEST10_NATAZBEMERKUNG As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, AKTEST10View).AKTEST10_NATAZBEMERKUNGColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(_container, AKTEST10View).AKTEST10_NATAZBEMERKUNGColumn, value)
				End Set
			End Property


			<System.ComponentModel.DisplayName("NATANMAZ")>
			Public Property AKTEST10_NATANMAZ As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, AKTEST10View).AKTEST10_NATANMAZColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(_container, AKTEST10View).AKTEST10_NATANMAZColumn, value)
				End Set
			End Property


			''' <summary>
			''' The display name drops the prefix here as well; the value is a DateTime whose source
			''' column defaults to DateTime.MinValue.
			''' </summary>
			<System.ComponentModel.DisplayName("NATANMAZDATUM")>
			Public Property AKTEST10_NATANMAZDATUM As DateTime
				Get
					Return Me.Get(Of DateTime)(DirectCast(_container, AKTEST10View).AKTEST10_NATANMAZDATUMColumn)
				End Get
				Set(value As DateTime)
					Me.Set(Of DateTime)(DirectCast(_container, AKTEST10View).AKTEST10_NATANMAZDATUMColumn, value)
				End Set
			End Property


			<System.ComponentModel.DisplayName("NATREGAZ")>
			Public Property AKTEST10_NATREGAZ As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, AKTEST10View).AKTEST10_NATREGAZColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(_container, AKTEST10View).AKTEST10_NATREGAZColumn, value)
				End Set
			End Property


			<System.ComponentModel.DisplayName("NATREGAZDATUM")>
			Public Property AKTEST10_NATREGAZDATUM As DateTime
				Get
					Return Me.Get(Of DateTime)(DirectCast(_container, AKTEST10View).AKTEST10_NATREGAZDATUMColumn)
				End Get
				Set(value As DateTime)
					Me.Set(Of DateTime)(DirectCast(_container, AKTEST10View).AKTEST10_NATREGAZDATUMColumn, value)
				End Set
			End Property


			''' <summary>
			''' Displayed as NATAZSTATUS_DESC because this is the VALUE column, the same one
			''' AKTEST10Row.NATAZSTATUS_DESC returns.
			''' </summary>
			<System.ComponentModel.DisplayName("NATAZSTATUS_DESC")>
			Public Property NATAZSTATUS_VALUE As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, AKTEST10View).NATAZSTATUS_VALUEColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(_container, AKTEST10View).NATAZSTATUS_VALUEColumn, value)
				End Set
			End Property


			''' <summary>
			''' VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM keep their full view-column names as
			''' display names.
			''' </summary>
			<System.ComponentModel.DisplayName("NATAZSTATUS_VALUEFIC")>
			Public Property NATAZSTATUS_VALUEFIC As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, AKTEST10View).NATAZSTATUS_VALUEFICColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(_container, AKTEST10View).NATAZSTATUS_VALUEFICColumn, value)
				End Set
			End Property


			<System.ComponentModel.DisplayName("NATAZSTATUS_VALUEQMODE")>
			Public Property NATAZSTATUS_VALUEQMODE As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, AKTEST10View).NATAZSTATUS_VALUEQMODEColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(_container, AKTEST10View).NATAZSTATUS_VALUEQMODEColumn, value)
				End Set
			End Property


			<System.ComponentModel.DisplayName("NATAZSTATUS_VALUEINFOCONDPARAM")>
			Public Property NATAZSTATUS_VALUEINFOCONDPARAM As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, AKTEST10View).NATAZSTATUS_VALUEINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(_container, AKTEST10View).NATAZSTATUS_VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property


			''' <summary>
			''' Displayed as plain NATAZSTATUS because this is the VALUEDB column. Unlike the
			''' AKTEST10Row.NATAZSTATUS setter, this setter writes only VALUEDB and does not copy
			''' the value into VALUE.
			''' </summary>
			<System.ComponentModel.DisplayName("NATAZSTATUS")>
			Public Property NATAZSTATUS_VALUEDB As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, AKTEST10View).NATAZSTATUS_VALUEDBColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(_container, AKTEST10View).NATAZSTATUS_VALUEDBColumn, value)
				End Set
			End Property


			''' <summary>
			''' Displayed as NATAZLAND_DESC for the same reason as NATAZSTATUS_VALUE: it is the
			''' VALUE column.
			''' </summary>
			<System.ComponentModel.DisplayName("NATAZLAND_DESC")>
			Public Property NATAZLAND_VALUE As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, AKTEST10View).NATAZLAND_VALUEColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(_container, AKTEST10View).NATAZLAND_VALUEColumn, value)
				End Set
			End Property


			<System.ComponentModel.DisplayName("NATAZLAND_VALUEFIC")>
			Public Property NATAZLAND_VALUEFIC As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, AKTEST10View).NATAZLAND_VALUEFICColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(_container, AKTEST10View).NATAZLAND_VALUEFICColumn, value)
				End Set
			End Property


			''' <summary>
			''' As with the NATAZSTATUS block, these non-key columns keep their full names as
			''' display names.
			''' </summary>
			<System.ComponentModel.DisplayName("NATAZLAND_VALUEQMODE")>
			Public Property NATAZLAND_VALUEQMODE As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, AKTEST10View).NATAZLAND_VALUEQMODEColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(_container, AKTEST10View).NATAZLAND_VALUEQMODEColumn, value)
				End Set
			End Property


			<System.ComponentModel.DisplayName("NATAZLAND_VALUEINFOCONDPARAM")>
			Public Property NATAZLAND_VALUEINFOCONDPARAM As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, AKTEST10View).NATAZLAND_VALUEINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(_container, AKTEST10View).NATAZLAND_VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property


			''' <summary>
			''' Displayed as NATAZLAND. It writes only VALUEDB, whereas the AKTEST10Row.NATAZLAND
			''' setter also copies the value into VALUE.
			''' </summary>
			<System.ComponentModel.DisplayName("NATAZLAND")>
			Public Property NATAZLAND_VALUEDB As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, AKTEST10View).NATAZLAND_VALUEDBColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(_container, AKTEST10View).NATAZLAND_VALUEDBColumn, value)
				End Set
			End Property


		End Class

	End Class

End Namespace
