' Presents a sub-table whose rows each link to rows of a LANDID field table, and flattens five
' LANDID columns into one view row. The table built with a parent creates its LANDID child table,
' then a relation from its PKEY to LANDID.REFPKEY. A row reaches its LANDID data through
' LANDID_Row, which returns the first linked child row or creates and adds one. The view's
' CreateColumns binds each LANDID_* view column to the matching column of the "LANDID" table it
' finds in _tables. CreateView picks a view constructor from the runtime type of the parent row.
Imports System.ComponentModel
Imports PatConstants
Imports ObroFen.Collections.Generic
Imports ObroFen.Common.CommonFunctions
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces

Namespace BaseTypes.PO.AKTE
Partial Public Class AKTEST09ST02View
	Inherits ObroFen.Data.Specialized.ModelView

#Region " ### Column fields ### "
	''' <summary>
	''' View-level columns bound to LANDID table columns; they stay Nothing until CreateColumns
	''' runs, and the row-view accessors below read through them.
	''' </summary>
	Protected _LANDID_VALUEColumn As ModelColumn(Of String, String)
	Protected _LANDID_VALUEFICColumn As ModelColumn(Of String, String)
	Protected _LANDID_VALUEQMODEColumn As ModelColumn(Of String, String)
	Protected _LANDID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
	Protected _LANDID_VALUEDBColumn As ModelColumn(Of String, String)
#End Region


	''' <summary>
	''' Top-level view over the whole table; every constructor passes the same view name to the
	''' base.
	''' </summary>
	Public Sub New(ByVal mt As AKTEST09ST02Table)
		MyBase.New("AKTEST09_AKTEST09ST02", mt)
	End Sub

	''' <summary>
	''' These parent-row overloads differ only in the parent's type; the last two accept rows of
	''' this same table, so the view can be nested under its own rows. CreateView chooses among
	''' them.
	''' </summary>
	Public Sub New(parentRow As AKTEST09View.AKTEST09RowView, ByVal relation As ModelRelation)
		MyBase.New("AKTEST09_AKTEST09ST02", parentRow, relation)
	End Sub

	Public Sub New(parentRow As AKTEST09View.AKTEST09Table.AKTEST09Row, ByVal relation As ModelRelation)
		MyBase.New("AKTEST09_AKTEST09ST02", parentRow, relation)
	End Sub

	Public Sub New(parentRow As AKTEST09ST02RowView, ByVal relation As ModelRelation)
		MyBase.New("AKTEST09_AKTEST09ST02", parentRow, relation)
	End Sub

	Public Sub New(parentRow As AKTEST09ST02Table.AKTEST09ST02Row, ByVal relation As ModelRelation)
		MyBase.New("AKTEST09_AKTEST09ST02", parentRow, relation)
	End Sub

#Region " ### Columns ### "
	Protected Overrides Sub CreateColumns()
		' DirectCast throws InvalidCastException if the "LANDID" entry is not a LANDIDTable, and a
		' missing entry fails on the first t.VALUEColumn access.
		Dim t As LANDIDTable = DirectCast(_tables.Value("LANDID"), LANDIDTable)
		' Each view column is named "LANDID_" plus the source column name and bound to that
		' LANDIDTable column; the Add order fixes the view's column order.
		_LANDID_VALUEColumn = New ModelColumn(Of [String], [String])("LANDID_VALUE", t.VALUEColumn, Nothing, Nothing)
		Columns.Add(_LANDID_VALUEColumn)
		_LANDID_VALUEFICColumn = New ModelColumn(Of [String], [String])("LANDID_VALUEFIC", t.VALUEFICColumn, Nothing, Nothing)
		Columns.Add(_LANDID_VALUEFICColumn)
		_LANDID_VALUEQMODEColumn = New ModelColumn(Of [String], [String])("LANDID_VALUEQMODE", t.VALUEQMODEColumn, Nothing, Nothing)
		Columns.Add(_LANDID_VALUEQMODEColumn)
		_LANDID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of [String], [String])("LANDID_VALUEINFOCONDPARAM", t.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
		Columns.Add(_LANDID_VALUEINFOCONDPARAMColumn)
		_LANDID_VALUEDBColumn = New ModelColumn(Of [String], [String])("LANDID_VALUEDB", t.VALUEDBColumn, Nothing, Nothing)
		Columns.Add(_LANDID_VALUEDBColumn)
	End Sub

	Public ReadOnly Property LANDID_VALUEColumn As ModelColumn(Of [String], [String])
		Get
			Return _LANDID_VALUEColumn
		End Get
	End Property

	Public ReadOnly Property LANDID_VALUEFICColumn As ModelColumn(Of [String], [String])
		Get
			Return _LANDID_VALUEFICColumn
		End Get
	End Property

	Public ReadOnly Property LANDID_VALUEQMODEColumn As ModelColumn(Of [String], [String])
		Get
			Return _LANDID_VALUEQMODEColumn
		End Get
	End Property

	Public ReadOnly Property LANDID_VALUEINFOCONDPARAMColumn As ModelColumn(Of [String], [String])
		Get
			Return _LANDID_VALUEINFOCONDPARAMColumn
		End Get
	End Property

	Public ReadOnly Property LANDID_VALUEDBColumn As ModelColumn(Of [String], [String])
		Get
			Return _LANDID_VALUEDBColumn
		End Get
	End Property
#End Region

	''' <summary>
	''' Wraps a table row in the typed row view; DirectCast throws if the inner row is not an
	''' AKTEST09ST02Row, so RowType and this factory must stay in step.
	''' </summary>
	Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
		Return New AKTEST09ST02RowView(Me, DirectCast(innerRow, AKTEST09ST02Table.AKTEST09ST02Row))
	End Function

	Public Overrides ReadOnly Property RowType() As Type
		Get
			Return GetType(AKTEST09ST02RowView)
		End Get
	End Property

	''' <summary>
	''' Typed sub-table; PKEY is the primary key, and LANDID child rows point back at it through
	''' their REFPKEY.
	''' </summary>
	Public Class AKTEST09ST02Table
		Inherits ObroFen.Data.Specialized.ModelTable

		Public ReadOnly PKEYColumn As ModelColumn(Of String)
		Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String)
		Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String)
		Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
		Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)
		Public ReadOnly IDXColumn As ModelColumn(Of Integer)

		''' <summary>
		''' Used only by Clone: it adds the columns but, unlike the parent constructor, builds no
		''' LANDID child table and no relation.
		''' </summary>
		Protected Sub New()
			MyBase.New("AKTEST09ST02")
			PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
			USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
			REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
			REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
			IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
			AddColumns()
			InitClass()
		End Sub

		Public Sub New(ByVal parentTable As AKTEST09View.AKTEST09Table)
			MyBase.New("AKTEST09ST02", parentTable)
			PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
			USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
			REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
			REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
			IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
			' Columns must be registered first because the relation looks up "PKEY" in Columns.
			' CreateChildTables must run before CreateRelation, since the relation names the
			' REFPKEY column of the LANDID table it creates.
			AddColumns()
			CreateChildTables()
			MyBase.CreateRelation("AKTEST09ST02_LANDID", MyBase.Columns.Column("PKEY"), MyBase.Column("LANDID", "REFPKEY"), True)
			InitClass()
		End Sub

		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Return InitClone(New AKTEST09ST02Table())
		End Function

		Protected Sub AddColumns()
			MyBase.Columns.Add(PKEYColumn)
			MyBase.Columns.Add(USERDATZUIDBERColumn)
			MyBase.Columns.Add(USERDATAENIDBERColumn)
			MyBase.Columns.Add(REFPKEYColumn)
			MyBase.Columns.Add(REFPKEYMAINColumn)
			MyBase.Columns.Add(IDXColumn)
		End Sub

		''' <summary>
		''' Overridable so a derived table can build other child tables; it runs before the relation
		''' in the parent-table constructor.
		''' </summary>
		Protected Overridable Sub CreateChildTables()
			Dim childTable As New LANDIDTable(Me)
		End Sub

		''' <summary>
		''' Chooses the view constructor by the parent row's runtime type. A Nothing parent gives a
		''' top-level view, and unmatched types fall through to the base. For example, an
		''' AKTEST09RowView parent goes to the constructor taking AKTEST09View.AKTEST09RowView with
		''' the same relation.
		''' </summary>
		Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
			Dim view As ObroFen.Data.ModelView
			If parentRow Is Nothing Then
				view = New AKTEST09ST02View(Me)
			ElseIf TypeOf parentRow Is AKTEST09View.AKTEST09RowView Then
				view = New AKTEST09ST02View(DirectCast(parentRow, AKTEST09View.AKTEST09RowView), parentRelation)
			ElseIf TypeOf parentRow Is AKTEST09View.AKTEST09Table.AKTEST09Row Then
				view = New AKTEST09ST02View(DirectCast(parentRow, AKTEST09View.AKTEST09Table.AKTEST09Row), parentRelation)
			ElseIf TypeOf parentRow Is AKTEST09ST02RowView Then
				view = New AKTEST09ST02View(DirectCast(parentRow, AKTEST09ST02RowView), parentRelation)
			ElseIf TypeOf parentRow Is AKTEST09ST02Row Then
				view = New AKTEST09ST02View(DirectCast(parentRow, AKTEST09ST02Row), parentRelation)
			Else
				view = MyBase.CreateView(parentRelation, parentRow)
			End If
			Return view
		End Function

		''' <summary>
		''' Seeds the primary key with the row's RowIdentifier, so a new row has a PKEY before
		''' anything reads LANDID_Row, which matches children on PKEY.
		''' </summary>
		Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		''' <summary>
		''' Builds and keys a row but does not add it to the table; callers add it themselves.
		''' </summary>
		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New AKTEST09ST02Row(Me))
		End Function

		Public Overrides ReadOnly Property RowType() As Type
			Get
				Return GetType(AKTEST09ST02Row)
			End Get
		End Property

		Public Overrides ReadOnly Property TableKind() As enumTableKind
			Get
				' SubTable here, against FieldTable for LANDIDTable, tells the base how each table
				' is nested.
				Return enumTableKind.SubTable
			End Get
		End Property

		''' <summary>
		''' Typed row; each accessor casts _container to AKTEST09ST02Table to reach its column, so
		''' the row must belong to that table type.
		''' </summary>
		Public Class AKTEST09ST02Row
			Inherits ObroFen.Data.ModelRow

			Public Sub New(ByVal table As AKTEST09ST02Table)
				MyBase.New(table)
			End Sub

			''' <summary>
			''' LANDID children are matched on REFPKEY = PKEY at read time. Changing PKEY after a
			''' child exists makes LANDID_Row miss the old child and create a new one.
			''' </summary>
			Public Property PKEY() As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, AKTEST09ST02Table).PKEYColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(DirectCast(_container, AKTEST09ST02Table).PKEYColumn, value)
				End Set
			End Property

			Public Property USERDATZUIDBER() As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, AKTEST09ST02Table).USERDATZUIDBERColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(DirectCast(_container, AKTEST09ST02Table).USERDATZUIDBERColumn, value)
				End Set
			End Property

			Public Property USERDATAENIDBER() As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, AKTEST09ST02Table).USERDATAENIDBERColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(DirectCast(_container, AKTEST09ST02Table).USERDATAENIDBERColumn, value)
				End Set
			End Property

			Public Property REFPKEY() As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, AKTEST09ST02Table).REFPKEYColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(DirectCast(_container, AKTEST09ST02Table).REFPKEYColumn, value)
				End Set
			End Property

			Public Property REFPKEYMAIN() As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, AKTEST09ST02Table).REFPKEYMAINColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(DirectCast(_container, AKTEST09ST02Table).REFPKEYMAINColumn, value)
				End Set
			End Property

			Public Property IDX() As Integer
				Get
					Return Me.Get(Of Integer)(DirectCast(_container, AKTEST09ST02Table).IDXColumn)
				End Get
				Set(ByVal value As Integer)
					Me.Set(Of Integer)(DirectCast(_container, AKTEST09ST02Table).IDXColumn, value)
				End Set
			End Property

			''' <summary>
			''' Get-or-create: it looks up LANDID rows indexed on REFPKEY with this row's current
			''' PKEY and returns the first match, so duplicates past the first are ignored. With no
			''' match, it adds a new child row, so even a plain read can grow the child table.
			''' </summary>
			Public ReadOnly Property LANDID_Row() As LANDIDTable.LANDIDRow
				Get
					Dim row As LANDIDTable.LANDIDRow
					Dim childTable As LANDIDTable = DirectCast(MyBase.GetSafeChildTableProperties("LANDID"), LANDIDTable)
					Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
					If rows.Count <> 0 Then
						row = DirectCast(rows(0), LANDIDTable.LANDIDRow)
					Else
						row = DirectCast(childTable.NewRow(), LANDIDTable.LANDIDRow)
						' The key InitRow gave the new child is replaced with a fresh GUID in "N"
						' format, 32 hex digits without hyphens. REFPKEY then ties the child to
						' this row.
						row.PKEY = Guid.NewGuid().ToString("N")
						row.REFPKEY = PKEY
						childTable.AddRow(row)
					End If
					Return row
				End Get
			End Property

			''' <summary>
			''' Stored value lives in the child's VALUEDB. The getter goes through LANDID_Row, so
			''' reading it on a row without a child creates one.
			''' </summary>
			Public Property LANDID() As String
				Get
					Return LANDID_Row.VALUEDB
				End Get
				Set(ByVal value As String)
					Dim row As LANDIDTable.LANDIDRow = LANDID_Row
					' Writes happen only when the new value differs from the current VALUEDB. Both
					' VALUEDB and VALUE then receive the same value, so a changed LANDID also
					' overwrites the text LANDID_DESC returns.
					If Not Compare.String.Invoke(row.VALUEDB, value) Then
						row.VALUEDB = value
						row.VALUE = value
					End If
					row = Nothing
				End Set
			End Property

			''' <summary>
			''' Returns the child's VALUE, which the LANDID setter last overwrote with the raw
			''' value; like the getter above, it creates the child row if none is linked.
			''' </summary>
			Public ReadOnly Property LANDID_DESC() As String
				Get
					Return LANDID_Row.VALUE
				End Get
			End Property
		End Class
	End Class

	''' <summary>
	''' Field table holding LANDID data for AKTEST09ST02 rows, each linked to its parent row by
	''' REFPKEY; it has no child tables of its own.
	''' </summary>
	Public Class LANDIDTable
		Inherits ObroFen.Data.Specialized.ModelTable

		Public ReadOnly PKEYColumn As ModelColumn(Of String)
		Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
		Public ReadOnly IDXColumn As ModelColumn(Of Integer)
		Public ReadOnly VALUEColumn As ModelColumn(Of String)
		Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
		Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
		Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
		Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

		''' <summary>
		''' Clone-only constructor without a parent table; the parent-table overload below builds
		''' the same columns.
		''' </summary>
		Protected Sub New()
			MyBase.New("LANDID")
			PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
			IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
			VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
			VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
			VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
			VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
			AddColumns()
			InitClass()
		End Sub

		Public Sub New(ByVal parentTable As AKTEST09ST02Table)
			MyBase.New("LANDID", parentTable)
			PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
			IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
			VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
			VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
			VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
			VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
			AddColumns()
			InitClass()
		End Sub

		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Return InitClone(New LANDIDTable())
		End Function

		''' <summary>
		''' Column order here is the table's column order, matching the field order above.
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
		''' Sets the key to RowIdentifier; LANDID_Row in the parent row then overwrites it with a
		''' GUID for children it creates.
		''' </summary>
		Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New LANDIDRow(Me))
		End Function

		Public Overrides ReadOnly Property RowType() As Type
			Get
				Return GetType(LANDIDRow)
			End Get
		End Property

		Public Overrides ReadOnly Property TableKind() As enumTableKind
			Get
				Return enumTableKind.FieldTable
			End Get
		End Property

		''' <summary>
		''' Typed LANDID row; VALUEDB and VALUE are the pair the parent's LANDID setter writes
		''' together.
		''' </summary>
		Public Class LANDIDRow
			Inherits ObroFen.Data.ModelRow

			Public Sub New(ByVal table As LANDIDTable)
				MyBase.New(table)
			End Sub

			Public Property PKEY() As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, LANDIDTable).PKEYColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(DirectCast(_container, LANDIDTable).PKEYColumn, value)
				End Set
			End Property

			Public Property REFPKEY() As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, LANDIDTable).REFPKEYColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(DirectCast(_container, LANDIDTable).REFPKEYColumn, value)
				End Set
			End Property

			Public Property IDX() As Integer
				Get
					Return Me.Get(Of Integer)(DirectCast(_container, LANDIDTable).IDXColumn)
				End Get
				Set(ByVal value As Integer)
					Me.Set(Of Integer)(DirectCast(_container, LANDIDTable).IDXColumn, value)
				End Set
			End Property

			Public Property VALUE() As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, LANDIDTable).VALUEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(DirectCast(_container, LANDIDTable).VALUEColumn, value)
				End Set
			End Property

			Public Property VALUEFIC() As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, LANDIDTable).VALUEFICColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(DirectCast(_container, LANDIDTable).VALUEFICColumn, value)
				End Set
			End Property

			Public Property VALUEQMODE() As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, LANDIDTable).VALUEQMODEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(DirectCast(_container, LANDIDTable).VALUEQMODEColumn, value)
				End Set
			End Property

			Public Property VALUEINFOCONDPARAM() As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, LANDIDTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(DirectCast(_container, LANDIDTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			''' <summary>
			''' Read by the parent row's LANDID getter and compared there before any write.
			''' </summary>
			Public Property VALUEDB() As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, LANDIDTable).VALUEDBColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(DirectCast(_container, LANDIDTable).VALUEDBColumn, value)
				End Set
			End Property
		End Class
	End Class

	Partial Public Class AKTEST09ST02RowView
		Inherits ModelRowView

		''' <summary>
		''' The display names mirror the table row's properties: this view column over VALUE is
		''' shown as "LANDID_DESC", and the one over VALUEDB as "LANDID".
		''' </summary>
		<DisplayName("LANDID_DESC")>
		Public Property LANDID_VALUE() As String
			Get
				' Reads through the view column made in CreateColumns, converted to ModelColumn(Of
				' String), so it needs that method to have run on the owning view.
				Return Me.Get(Of String)(CType(DirectCast(_container, AKTEST09ST02View).LANDID_VALUEColumn, ModelColumn(Of String)))
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(DirectCast(_container, AKTEST09ST02View).LANDID_VALUEColumn, ModelColumn(Of String)), value)
			End Set
		End Property

		''' <summary>
		''' Exposes VALUEFIC, which nothing else in this code writes.
		''' </summary>
		<DisplayName("LANDID_VALUEFIC")>
		Public Property LANDID_VALUEFIC() As String
			Get
				Return Me.Get(Of String)(CType(DirectCast(_container, AKTEST09ST02View).LANDID_VALUEFICColumn, ModelColumn(Of String)))
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(DirectCast(_container, AKTEST09ST02View).LANDID_VALUEFICColumn, ModelColumn(Of String)), value)
			End Set
		End Property

		''' <summary>
		''' Passes VALUEQMODE through the view column of the same name; no shown code ties it to
		''' other columns.
		''' </summary>
		<DisplayName("LANDID_VALUEQMODE")>
		Public Property LANDID_VALUEQMODE() As String
			Get
				Return Me.Get(Of String)(CType(DirectCast(_container, AKTEST09ST02View).LANDID_VALUEQMODEColumn, ModelColumn(Of String)))
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(DirectCast(_container, AKTEST09ST02View).LANDID_VALUEQMODEColumn, ModelColumn(Of String)), value)
			End Set
		End Property

		''' <summary>
		''' Passes VALUEINFOCONDPARAM through unchanged; the LANDID setter never touches it.
		''' </summary>
		<DisplayName("LANDID_VALUEINFOCONDPARAM")>
		Public Property LANDID_VALUEINFOCONDPARAM() As String
			Get
				Return Me.Get(Of String)(CType(DirectCast(_container, AKTEST09ST02View).LANDID_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(DirectCast(_container, AKTEST09ST02View).LANDID_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
			End Set
		End Property

		''' <summary>
		''' Shown as "LANDID" to match the row property over the same VALUEDB column.
		''' </summary>
		<DisplayName("LANDID")>
		Public Property LANDID_VALUEDB() As String
			Get
				Return Me.Get(Of String)(CType(DirectCast(_container, AKTEST09ST02View).LANDID_VALUEDBColumn, ModelColumn(Of String)))
			End Get
			Set(ByVal value As String)
				' Writes only this view column; unlike the table row's LANDID setter, it does not
				' itself copy the value into LANDID_VALUE.
				Me.Set(Of String)(CType(DirectCast(_container, AKTEST09ST02View).LANDID_VALUEDBColumn, ModelColumn(Of String)), value)
			End Set
		End Property
	End Class

End Class
End Namespace
