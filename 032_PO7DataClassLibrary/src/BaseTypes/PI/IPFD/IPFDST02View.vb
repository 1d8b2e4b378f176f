' Models a detail table, IPFDST02, and a TXTID lookup table as its only child, and offers a
' flattened view over them. Each main row is linked to a TXTID row whose REFPKEY equals the main
' row's PKEY. The view shows the main row's TXTVALUE next to five text columns from that TXTID
' row. IPFDST02Table.CreateView chooses one of the view constructors by the runtime type of the
' parent row. CreateColumns reads both tables from _tables, and NewRow wraps each inner
' IPFDST02Row in an IPFDST02RowView. The row's TXTID_Row property finds the matching TXTID row and
' adds a new one when none exists.
Imports System.ComponentModel
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.PI.IPFD
	Partial Public Class IPFDST02View
		Inherits ObroFen.Data.Specialized.ModelView

		''' <summary>
		''' These fields stay Nothing until CreateColumns assigns them, and the read-only properties
		''' below return them as they are.
		''' </summary>
		Protected _TXTVALUEColumn As ModelColumn(Of String, String)
		Protected _TXTID_VALUEColumn As ModelColumn(Of String, String)
		Protected _TXTID_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _TXTID_VALUEQMODEColumn As ModelColumn(Of String, String)
		Protected _TXTID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _TXTID_VALUEDBColumn As ModelColumn(Of String, String)

		''' <summary>
		''' Builds the view over the whole table under the view name "IPFD_IPFDST02". CreateView
		''' uses this constructor when no parent row is given.
		''' </summary>
		Public Sub New(mt As IPFDST02Table)
			MyBase.New("IPFD_IPFDST02", mt)
		End Sub

		''' <summary>
		''' The four parent-row constructors differ only in the type of the parent row. CreateView
		''' picks one of them by testing the runtime type of that row.
		''' </summary>
		Public Sub New(parentRow As IPFDView.IPFDRowView, relation As ModelRelation)
			MyBase.New("IPFD_IPFDST02", parentRow, relation)
		End Sub

		Public Sub New(parentRow As IPFDView.IPFDTable.IPFDRow, relation As ModelRelation)
			MyBase.New("IPFD_IPFDST02", parentRow, relation)
		End Sub

		Public Sub New(parentRow As IPFDST02RowView, relation As ModelRelation)
			MyBase.New("IPFD_IPFDST02", parentRow, relation)
		End Sub

		Public Sub New(parentRow As IPFDST02Table.IPFDST02Row, relation As ModelRelation)
			MyBase.New("IPFD_IPFDST02", parentRow, relation)
		End Sub

		Protected Overrides Sub CreateColumns()
			' DirectCast throws InvalidCastException if the entry under "IPFDST02" or "TXTID" has
			' a different type.
			Dim mainTable As IPFDST02Table = DirectCast(_tables.Value("IPFDST02"), IPFDST02Table)
			Dim textTable As TXTIDTable = DirectCast(_tables.Value("TXTID"), TXTIDTable)
			' Only TXTVALUE is read from the main table. The other five columns come from
			' textTable and get a "TXTID_" prefix, so each view row joins a main row with its
			' TXTID text.
			_TXTVALUEColumn = New ModelColumn(Of String, String)("TXTVALUE", mainTable.TXTVALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
			MyBase.Columns.Add(_TXTVALUEColumn)
			_TXTID_VALUEColumn = New ModelColumn(Of String, String)("TXTID_VALUE", textTable.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
			MyBase.Columns.Add(_TXTID_VALUEColumn)
			_TXTID_VALUEFICColumn = New ModelColumn(Of String, String)("TXTID_VALUEFIC", textTable.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
			MyBase.Columns.Add(_TXTID_VALUEFICColumn)
			_TXTID_VALUEQMODEColumn = New ModelColumn(Of String, String)("TXTID_VALUEQMODE", textTable.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
			MyBase.Columns.Add(_TXTID_VALUEQMODEColumn)
			_TXTID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("TXTID_VALUEINFOCONDPARAM", textTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
			MyBase.Columns.Add(_TXTID_VALUEINFOCONDPARAMColumn)
			' VALUEDB is exposed as TXTID_VALUEDB, and the row view gives it the display name
			' "TXTID".
			_TXTID_VALUEDBColumn = New ModelColumn(Of String, String)("TXTID_VALUEDB", textTable.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
			MyBase.Columns.Add(_TXTID_VALUEDBColumn)
		End Sub

		Public ReadOnly Property TXTVALUEColumn As ModelColumn(Of String, String)
			Get
				Return _TXTVALUEColumn
			End Get
		End Property

		Public ReadOnly Property TXTID_VALUEColumn As ModelColumn(Of String, String)
			Get
				Return _TXTID_VALUEColumn
			End Get
		End Property

		Public ReadOnly Property TXTID_VALUEFICColumn As ModelColumn(Of String, String)
			Get
				Return _TXTID_VALUEFICColumn
			End Get
		End Property

		Public ReadOnly Property TXTID_VALUEQMODEColumn As ModelColumn(Of String, String)
			Get
				Return _TXTID_VALUEQMODEColumn
			End Get
		End Property

		Public ReadOnly Property TXTID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
			Get
				Return _TXTID_VALUEINFOCONDPARAMColumn
			End Get
		End Property

		Public ReadOnly Property TXTID_VALUEDBColumn As ModelColumn(Of String, String)
			Get
				Return _TXTID_VALUEDBColumn
			End Get
		End Property

		''' <summary>
		''' innerRow must be an IPFDST02Row, or the cast throws InvalidCastException.
		''' </summary>
		Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
			Return New IPFDST02RowView(Me, DirectCast(innerRow, IPFDST02Table.IPFDST02Row))
		End Function

		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(IPFDST02RowView)
			End Get
		End Property

		''' <summary>
		''' Detail table holding one row per text entry, with a TXTID lookup child table linked on
		''' PKEY to REFPKEY.
		''' </summary>
		Public Class IPFDST02Table
			Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>
			''' PKEY is the only column here marked IsPKey. InitRow fills it from the row
			''' identifier.
			''' </summary>
			Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
			Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String) = New ModelColumn(Of String)("USERDATZUIDBER", Nothing, New ModelColumnFilter() {})
			Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String) = New ModelColumn(Of String)("USERDATAENIDBER", Nothing, New ModelColumnFilter() {})
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
			Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEYMAIN", Nothing, New ModelColumnFilter() {})
			''' <summary>
			''' IDX defaults to 0, while every string column defaults to Nothing.
			''' </summary>
			Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
			Public ReadOnly TXTVALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("TXTVALUE", Nothing, New ModelColumnFilter() {})

			''' <summary>
			''' Protected constructor used by Clone. Unlike the parent-table constructor, it calls
			''' neither CreateChildTables nor CreateRelation.
			''' </summary>
			Protected Sub New()
				MyBase.New("IPFDST02")
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Order matters here. AddColumns must run before "PKEY" is looked up, and
			''' CreateChildTables must build TXTID before its REFPKEY column can be resolved for the
			''' relation. InitClass runs last.
			''' </summary>
			Public Sub New(parentTable As IPFDView.IPFDTable)
				MyBase.New("IPFDST02", parentTable)
				AddColumns()
				CreateChildTables()
				' Links this table's PKEY to TXTID.REFPKEY. TXTID_Row uses the same key pair when
				' it searches for the child row.
				MyBase.CreateRelation("IPFDST02_TXTID", MyBase.Columns.Column("PKEY"), MyBase.Column("TXTID", "REFPKEY"), True)
				InitClass()
			End Sub

			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New IPFDST02Table())
			End Function

			Protected Sub AddColumns()
				MyBase.Columns.Add(PKEYColumn)
				MyBase.Columns.Add(USERDATZUIDBERColumn)
				MyBase.Columns.Add(USERDATAENIDBERColumn)
				MyBase.Columns.Add(REFPKEYColumn)
				MyBase.Columns.Add(REFPKEYMAINColumn)
				MyBase.Columns.Add(IDXColumn)
				MyBase.Columns.Add(TXTVALUEColumn)
			End Sub

			Protected Overridable Sub CreateChildTables()
				' Creates the TXTID lookup table and passes Me as its parent table.
				Dim childTable As New TXTIDTable(Me)
			End Sub

			''' <summary>
			''' Chooses a view constructor by the runtime type of the parent row. A Nothing parent
			''' gives a view over the whole table, and any other parent type falls back to the base
			''' implementation.
			''' </summary>
			Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
				Dim view As ObroFen.Data.ModelView
				If parentRow Is Nothing Then
					view = New IPFDST02View(Me)
				ElseIf TypeOf parentRow Is IPFDView.IPFDRowView Then
					view = New IPFDST02View(DirectCast(parentRow, IPFDView.IPFDRowView), parentRelation)
				ElseIf TypeOf parentRow Is IPFDView.IPFDTable.IPFDRow Then
					view = New IPFDST02View(DirectCast(parentRow, IPFDView.IPFDTable.IPFDRow), parentRelation)
				ElseIf TypeOf parentRow Is IPFDST02RowView Then
					view = New IPFDST02View(DirectCast(parentRow, IPFDST02RowView), parentRelation)
				ElseIf TypeOf parentRow Is IPFDST02Table.IPFDST02Row Then
					view = New IPFDST02View(DirectCast(parentRow, IPFDST02Table.IPFDST02Row), parentRelation)
				Else
					view = MyBase.CreateView(parentRelation, parentRow)
				End If
				Return view
			End Function

			Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				' Copies RowIdentifier into the primary key, so each new row has a PKEY before it
				' is used. TXTID_Row needs that PKEY as its lookup key.
				result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			''' <summary>
			''' Builds and initialises a row but does not add it. TXTID_Row calls AddRow separately
			''' after NewRow.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New IPFDST02Row(Me))
			End Function

			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(IPFDST02Row)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind As enumTableKind
				Get
					' Marked Detail, while TXTIDTable reports Lookup.
					Return enumTableKind.Detail
				End Get
			End Property

			Public Class IPFDST02Row
				Inherits ObroFen.Data.ModelRow

				Public Sub New(table As IPFDST02Table)
					MyBase.New(table)
				End Sub

				''' <summary>
				''' Every property casts _container to IPFDST02Table to reach its column. A row held
				''' by a container of another type throws InvalidCastException.
				''' </summary>
				Public Property PKEY As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, IPFDST02Table).PKEYColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, IPFDST02Table).PKEYColumn, value)
					End Set
				End Property

				Public Property USERDATZUIDBER As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, IPFDST02Table).USERDATZUIDBERColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, IPFDST02Table).USERDATZUIDBERColumn, value)
					End Set
				End Property

				Public Property USERDATAENIDBER As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, IPFDST02Table).USERDATAENIDBERColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, IPFDST02Table).USERDATAENIDBERColumn, value)
					End Set
				End Property

				Public Property REFPKEY As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, IPFDST02Table).REFPKEYColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, IPFDST02Table).REFPKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEYMAIN As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, IPFDST02Table).REFPKEYMAINColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, IPFDST02Table).REFPKEYMAINColumn, value)
					End Set
				End Property

				Public Property IDX As Integer
					Get
						Return Me.Get(Of Integer)(DirectCast(_container, IPFDST02Table).IDXColumn)
					End Get
					Set(value As Integer)
						Me.Set(Of Integer)(DirectCast(_container, IPFDST02Table).IDXColumn, value)
					End Set
				End Property

				Public Property TXTVALUE As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, IPFDST02Table).TXTVALUEColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, IPFDST02Table).TXTVALUEColumn, value)
					End Set
				End Property

				''' <summary>
				''' Gets the linked TXTID row and creates it if it is missing, so even reading this
				''' property can add a row. It searches the REFPKEY index for this row's PKEY and
				''' returns the first match. For example, with PKEY "A" and no TXTID row whose
				''' REFPKEY is "A", it creates a row with REFPKEY "A", adds it to the child table
				''' and returns it.
				''' </summary>
				Public ReadOnly Property TXTID_Row As TXTIDTable.TXTIDRow
					Get
						Dim row As TXTIDTable.TXTIDRow
						' Fetches the child table registered under "TXTID", which the parent-table
						' constructor creates.
						Dim childTable As TXTIDTable = DirectCast(MyBase.GetSafeChildTableProperties("TXTID"), TXTIDTable)
						Dim rows As ObroFen.Data.Collections.ModelRowCollection = DirectCast(childTable, ModelRowContainer).IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
						If rows.Count <> 0 Then
							row = DirectCast(rows(0), TXTIDTable.TXTIDRow)
						Else
							row = DirectCast(childTable.NewRow(), TXTIDTable.TXTIDRow)
							' Replaces the key that InitRow set from RowIdentifier with a new
							' GUID. The "N" format writes it as 32 hex digits with no hyphens.
							row.PKEY = Guid.NewGuid().ToString("N")
							row.REFPKEY = PKEY
							DirectCast(childTable, ObroFen.Data.ModelTable).AddRow(row)
						End If
						Return row
					End Get
				End Property

				''' <summary>
				''' Reads VALUEDB from the linked row. Because it goes through TXTID_Row, even the
				''' getter can add a TXTID row.
				''' </summary>
				Public Property TXTID As String
					Get
						Return TXTID_Row.VALUEDB
					End Get
					Set(value As String)
						With TXTID_Row
							' Writes only when Compare.String.Invoke returns False for the stored
							' and new values. Both VALUEDB and VALUE get the new value, so
							' TXTID_DESC shows it until VALUE is changed elsewhere.
							If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
								.VALUEDB = value
								.VALUE = value
							End If
						End With
					End Set
				End Property

				''' <summary>
				''' Returns VALUE from the linked row. Like TXTID, this can create that row.
				''' </summary>
				Public ReadOnly Property TXTID_DESC As String
					Get
						Return TXTID_Row.VALUE
					End Get
				End Property
			End Class
		End Class

		''' <summary>
		''' Lookup table of text values for IPFDST02 rows. Each row points to its parent through
		''' REFPKEY, and this table builds no child tables or relations of its own.
		''' </summary>
		Public Class TXTIDTable
			Inherits ObroFen.Data.Specialized.ModelTable

			Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
			Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
			Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
			Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
			Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})

			''' <summary>
			''' Used by Clone, and skips passing a parent table to the base constructor.
			''' </summary>
			Protected Sub New()
				MyBase.New("TXTID")
				AddColumns()
				InitClass()
			End Sub

			Public Sub New(parentTable As IPFDST02Table)
				MyBase.New("TXTID", parentTable)
				AddColumns()
				InitClass()
			End Sub

			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New TXTIDTable())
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
			''' Like IPFDST02Table.InitRow, this fills PKEY from RowIdentifier. TXTID_Row later
			''' replaces that key with a GUID.
			''' </summary>
			Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New TXTIDRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(TXTIDRow)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind As enumTableKind
				Get
					' Lookup, as opposed to the Detail kind of its parent table.
					Return enumTableKind.Lookup
				End Get
			End Property

			Public Class TXTIDRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(table As TXTIDTable)
					MyBase.New(table)
				End Sub

				Public Property PKEY As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, TXTIDTable).PKEYColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, TXTIDTable).PKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEY As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, TXTIDTable).REFPKEYColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, TXTIDTable).REFPKEYColumn, value)
					End Set
				End Property

				Public Property IDX As Integer
					Get
						Return Me.Get(Of Integer)(DirectCast(_container, TXTIDTable).IDXColumn)
					End Get
					Set(value As Integer)
						Me.Set(Of Integer)(DirectCast(_container, TXTIDTable).IDXColumn, value)
					End Set
				End Property

				Public Property VALUE As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, TXTIDTable).VALUEColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, TXTIDTable).VALUEColumn, value)
					End Set
				End Property

				Public Property VALUEFIC As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, TXTIDTable).VALUEFICColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, TXTIDTable).VALUEFICColumn, value)
					End Set
				End Property

				Public Property VALUEQMODE As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, TXTIDTable).VALUEQMODEColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, TXTIDTable).VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, TXTIDTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, TXTIDTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				''' <summary>
				''' IPFDST02Row.TXTID reads and writes this column, and it also writes VALUE at the
				''' same time.
				''' </summary>
				Public Property VALUEDB As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, TXTIDTable).VALUEDBColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, TXTIDTable).VALUEDBColumn, value)
					End Set
				End Property
			End Class
		End Class

		Partial Public Class IPFDST02RowView
			Inherits ModelRowView

			''' <summary>
			''' These properties read and write through the view's columns, found by casting
			''' _container to IPFDST02View, rather than through the table rows directly.
			''' </summary>
			<DisplayName("TXTVALUE")>
			Public Property TXTVALUE As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, IPFDST02View).TXTVALUEColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(_container, IPFDST02View).TXTVALUEColumn, value)
				End Set
			End Property

			''' <summary>
			''' Shown as "TXTID_DESC" because VALUE is the same column that IPFDST02Row.TXTID_DESC
			''' returns.
			''' </summary>
			<DisplayName("TXTID_DESC")>
			Public Property TXTID_VALUE As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, IPFDST02View).TXTID_VALUEColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(_container, IPFDST02View).TXTID_VALUEColumn, value)
				End Set
			End Property

			<DisplayName("TXTID_VALUEFIC")>
			Public Property TXTID_VALUEFIC As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, IPFDST02View).TXTID_VALUEFICColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(_container, IPFDST02View).TXTID_VALUEFICColumn, value)
				End Set
			End Property

			<DisplayName("TXTID_VALUEQMODE")>
			Public Property TXTID_VALUEQMODE As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, IPFDST02View).TXTID_VALUEQMODEColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(_container, IPFDST02View).TXTID_VALUEQMODEColumn, value)
				End Set
			End Property

			<DisplayName("TXTID_VALUEINFOCONDPARAM")>
			Public Property TXTID_VALUEINFOCONDPARAM As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, IPFDST02View).TXTID_VALUEINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(_container, IPFDST02View).TXTID_VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			''' <summary>
			''' Shown as "TXTID" because VALUEDB is the same column that IPFDST02Row.TXTID reads and
			''' writes.
			''' </summary>
			<DisplayName("TXTID")>
			Public Property TXTID_VALUEDB As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, IPFDST02View).TXTID_VALUEDBColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(_container, IPFDST02View).TXTID_VALUEDBColumn, value)
				End Set
			End Property
		End Class
	End Class
End Namespace
