' Defines a model view over the ADRSST09 table, the table itself and its row types. The table sits
' under an ADRS table and is the parent of two child tables, ADRSST09ST01 and ADRSST09ST02, linked
' from its PKEY to each child's REFPKEY. The view exposes a single column that wraps the table's
' ANSPGRUPPENID column, and it wraps each inner ADRSST09Row in an ADRSST09RowView. A row reaches
' its children by looking up the child table's REFPKEY index with its own PKEY, and it can create
' missing child rows on request.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Collections

Imports ADRSST09Row = PO7DataClassLibrary.BaseTypes.PO.ADRS.ADRSST09View.ADRSST09Table.ADRSST09Row

Namespace BaseTypes.PO.ADRS

#Region "ADRSST09View (PO-Kunden-Gruppe**)"
	Partial Public Class ADRSST09View
		Inherits ObroFen.Data.Specialized.ModelView

		''' <summary>
		''' Holds Nothing until CreateColumns assigns it, so the property below returns Nothing
		''' before then.
		''' </summary>
		Protected _ADRSST09_ANSPGRUPPENIDColumn As ModelColumn(Of String, String)
		''' <summary>
		''' Builds a view over the whole table without a parent row; every constructor passes the
		''' same view name "ADRS_ADRSST09".
		''' </summary>
		Public Sub New(mt As ADRSST09View.ADRSST09Table)
			MyBase.New("ADRS_ADRSST09", mt)
		End Sub

		''' <summary>
		''' CreateView on the table picks one of these parented overloads by the runtime type of the
		''' parent row.
		''' </summary>
		Public Sub New(parentRow As ADRSView.ADRSRowView, relation As ModelRelation)
			MyBase.New("ADRS_ADRSST09", parentRow, relation)
		End Sub

		Public Sub New(parentRow As ADRSView.ADRSTable.ADRSRow, relation As ModelRelation)
			MyBase.New("ADRS_ADRSST09", parentRow, relation)
		End Sub

		''' <summary>
		''' The parent row can also be an ADRSST09 row view or row, not only an ADRS one.
		''' </summary>
		Public Sub New(parentRow As ADRSST09View.ADRSST09RowView, relation As ModelRelation)
			MyBase.New("ADRS_ADRSST09", parentRow, relation)
		End Sub

		Public Sub New(parentRow As ADRSST09View.ADRSST09Table.ADRSST09Row, relation As ModelRelation)
			MyBase.New("ADRS_ADRSST09", parentRow, relation)
		End Sub

		Protected Overrides Sub CreateColumns()
			' The table is fetched under the key "ADRSST09", and the DirectCast throws if that
			' entry is not an ADRSST09Table.
			Dim childTable As ADRSST09View.ADRSST09Table = DirectCast(_tables.Value("ADRSST09"), ADRSST09View.ADRSST09Table)
			Me._ADRSST09_ANSPGRUPPENIDColumn = New ModelColumn(Of String, String)("ADRSST09_ANSPGRUPPENID", childTable.ANSPGRUPPENIDColumn)
			Me.Columns.Add(Me._ADRSST09_ANSPGRUPPENIDColumn)
		End Sub

		Public ReadOnly Property ADRSST09_ANSPGRUPPENIDColumn() As ModelColumn(Of String, String)
			Get
				Return Me._ADRSST09_ANSPGRUPPENIDColumn
			End Get
		End Property

		''' <summary>
		''' The inner row must be an ADRSST09Row, or the DirectCast throws an InvalidCastException.
		''' </summary>
		Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
			Return New ADRSST09RowView(Me, DirectCast(innerRow, ADRSST09Row))
		End Function

		Public Overrides ReadOnly Property RowType() As System.Type
			Get
				Return GetType(ADRSST09RowView)
			End Get
		End Property

		''' <summary>
		''' Declares seven columns with fixed names. When built under a parent ADRS table, it also
		''' creates its two child tables and the relations to them.
		''' </summary>
		Public Class ADRSST09Table
			Inherits ObroFen.Data.Specialized.ModelTable

			Public ReadOnly PKEYColumn As ModelColumn(Of String)
			Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String)
			Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String)
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
			Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)
			Public ReadOnly IDXColumn As ModelColumn(Of Integer)
			Public ReadOnly ANSPGRUPPENIDColumn As ModelColumn(Of String)
			''' <summary>
			''' Only Clone uses this constructor. It registers the columns but creates no child
			''' tables or relations.
			''' </summary>
			Protected Sub New()
				MyBase.New("ADRSST09")

				' The string columns default to Nothing and IDX defaults to 0. PKEY is flagged as
				' the primary key, which InitRow later fills.
				Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
				Me.PKEYColumn.IsPKey = True
				Me.USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
				Me.USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
				Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				Me.REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
				Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				Me.ANSPGRUPPENIDColumn = New ModelColumn(Of String)("ANSPGRUPPENID", Nothing)
				' The columns are added before InitClass runs, so InitClass sees the full column
				' set.
				AddColumns()
				InitClass()
			End Sub

			Public Sub New(parentTable As ADRSView.ADRSTable)
				MyBase.New("ADRSST09", parentTable)

				Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
				Me.PKEYColumn.IsPKey = True
				Me.USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
				Me.USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
				Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				Me.REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
				Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				Me.ANSPGRUPPENIDColumn = New ModelColumn(Of String)("ANSPGRUPPENID", Nothing)
				AddColumns()
				' The relations look up the REFPKEY column of each child table by table name, so
				' the child tables have to be created before CreateRelation is called.
				CreateChildTables()
				CreateRelation("ADRSST09_ADRSST09ST01", Columns.Column("PKEY"), Me.Column("ADRSST09ST01", "REFPKEY"), True)
				CreateRelation("ADRSST09_ADRSST09ST02", Columns.Column("PKEY"), Me.Column("ADRSST09ST02", "REFPKEY"), True)

				InitClass()
			End Sub

			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				' Builds the copy with the parameterless constructor and hands it to InitClone, so
				' the clone starts with the same columns.
				Return InitClone(New ADRSST09Table())
			End Function

			''' <summary>
			''' The order of Add calls sets the order of the columns in the Columns collection.
			''' </summary>
			Protected Sub AddColumns()
				Me.Columns.Add(Me.PKEYColumn)
				Me.Columns.Add(Me.USERDATZUIDBERColumn)
				Me.Columns.Add(Me.USERDATAENIDBERColumn)
				Me.Columns.Add(Me.REFPKEYColumn)
				Me.Columns.Add(Me.REFPKEYMAINColumn)
				Me.Columns.Add(Me.IDXColumn)
				Me.Columns.Add(Me.ANSPGRUPPENIDColumn)
			End Sub

			''' <summary>
			''' Each child table constructor receives this table as its parent. The method is
			''' Overridable, so a derived table can build a different set of children.
			''' </summary>
			Protected Overridable Sub CreateChildTables()
				Dim childTable01 As New ADRSST09ST01View.ADRSST09ST01Table(Me)
				Dim childTable02 As New ADRSST09ST02View.ADRSST09ST02Table(Me)
			End Sub

			''' <summary>
			''' A Nothing parent yields an unparented view. Any parent type not listed here falls
			''' through to the base implementation.
			''' </summary>
			Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
				If parentRow Is Nothing Then
					Return New ADRSST09View(Me)
				ElseIf TypeOf parentRow Is ADRSView.ADRSRowView Then
					Return New ADRSST09View(DirectCast(parentRow, ADRSView.ADRSRowView), parentRelation)
				ElseIf TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then
					Return New ADRSST09View(DirectCast(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
				ElseIf TypeOf parentRow Is ADRSST09RowView Then
					Return New ADRSST09View(DirectCast(parentRow, ADRSST09RowView), parentRelation)
				ElseIf TypeOf parentRow Is ADRSST09Row Then
					Return New ADRSST09View(DirectCast(parentRow, ADRSST09Row), parentRelation)
				Else
					Return MyBase.CreateView(parentRelation, parentRow)
				End If
			End Function

			Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				' The new row's primary key is set to its RowIdentifier, so each row starts with a
				' key without the caller supplying one.
				result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			''' <summary>
			''' Creates and keys a row but does not add it to the table. Callers still need AddRow,
			''' as the child accessors below do.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New ADRSST09Row(Me))
			End Function

			Public Overrides ReadOnly Property RowType() As System.Type
				Get
					Return GetType(ADRSST09Row)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.Workflow
				End Get
			End Property

			''' <summary>
			''' Each property reads or writes its value through the matching column of the owning
			''' table, found by casting _container.
			''' </summary>
			Public Class ADRSST09Row
				Inherits ObroFen.Data.ModelRow

				Public Sub New(table As ADRSST09Table)
					MyBase.New(table)
				End Sub

				Public Property PKEY() As String
					Get
						' The cast requires the row's container to be an ADRSST09Table.
						Return Me.Get(DirectCast(_container, ADRSST09Table).PKEYColumn)
					End Get
					Set(value As String)
						Me.Set(DirectCast(_container, ADRSST09Table).PKEYColumn, value)
					End Set
				End Property

				Public Property USERDATZUIDBER() As String
					Get
						Return Me.Get(DirectCast(_container, ADRSST09Table).USERDATZUIDBERColumn)
					End Get
					Set(value As String)
						Me.Set(DirectCast(_container, ADRSST09Table).USERDATZUIDBERColumn, value)
					End Set
				End Property

				Public Property USERDATAENIDBER() As String
					Get
						Return Me.Get(DirectCast(_container, ADRSST09Table).USERDATAENIDBERColumn)
					End Get
					Set(value As String)
						Me.Set(DirectCast(_container, ADRSST09Table).USERDATAENIDBERColumn, value)
					End Set
				End Property

				Public Property REFPKEY() As String
					Get
						Return Me.Get(DirectCast(_container, ADRSST09Table).REFPKEYColumn)
					End Get
					Set(value As String)
						Me.Set(DirectCast(_container, ADRSST09Table).REFPKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEYMAIN() As String
					Get
						Return Me.Get(DirectCast(_container, ADRSST09Table).REFPKEYMAINColumn)
					End Get
					Set(value As String)
						Me.Set(DirectCast(_container, ADRSST09Table).REFPKEYMAINColumn, value)
					End Set
				End Property

				Public Property IDX() As Integer
					Get
						Return Me.Get(DirectCast(_container, ADRSST09Table).IDXColumn)
					End Get
					Set(value As Integer)
						Me.Set(DirectCast(_container, ADRSST09Table).IDXColumn, value)
					End Set
				End Property

				Public Property ANSPGRUPPENID() As String
					Get
						Return Me.Get(DirectCast(_container, ADRSST09Table).ANSPGRUPPENIDColumn)
					End Get
					Set(value As String)
						Me.Set(DirectCast(_container, ADRSST09Table).ANSPGRUPPENIDColumn, value)
					End Set
				End Property

#Region "Relation: ADRSST09_ADRSST09ST01"
				''' <summary>
				''' Returns the child row at position rowIndex among the ADRSST09ST01 rows whose
				''' REFPKEY equals this PKEY. If there are too few and ensureRow is set, it appends
				''' rows until the index exists. Example: with 2 rows and rowIndex 3, it adds rows
				''' with IDX 2 and IDX 3 and returns the last one.
				''' </summary>
				Default Public ReadOnly Property ADRSST09ST01_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As ADRSST09ST01View.ADRSST09ST01Table.ADRSST09ST01Row
					Get
						Dim childTable As ADRSST09ST01View.ADRSST09ST01Table = DirectCast(GetSafeChildTableProperties("ADRSST09ST01"), ADRSST09ST01View.ADRSST09ST01Table)
						' Looks up the child table's index on REFPKEY with this row's PKEY. Each
						' call rebuilds the lookup.
						Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {Me.PKEY})
						If rows.Count > rowIndex Then
							Return DirectCast(rows(rowIndex), ADRSST09ST01View.ADRSST09ST01Table.ADRSST09ST01Row)
						ElseIf ensureRow Then
							Dim result As ADRSST09ST01View.ADRSST09ST01Table.ADRSST09ST01Row
							' The loop condition reads rows.Count again after each AddRow, so it
							' ends only because the collection taken from the index reflects rows
							' added to the child table.
							Do
								result = DirectCast(childTable.NewRow(), ADRSST09ST01View.ADRSST09ST01Table.ADRSST09ST01Row)
								' The "N" format gives 32 hex digits with no hyphens.
								result.PKEY = System.Guid.NewGuid().ToString("N")
								result.REFPKEY = Me.PKEY
								' IDX takes the count before the add, so new rows get consecutive
								' positions starting at the current count.
								result.IDX = rows.Count
								childTable.AddRow(result)
							Loop While rows.Count <= rowIndex
							Return result
						Else
							' Without ensureRow, a missing index yields Nothing rather than an
							' exception.
							Return Nothing
						End If
					End Get
				End Property

				''' <summary>
				''' Enumerates every ADRSST09ST01 row whose REFPKEY equals this PKEY, in the order
				''' the index returns them.
				''' </summary>
				Public ReadOnly Property ADRSST09ST01_Rows() As IEnumerable(Of ADRSST09ST01View.ADRSST09ST01Table.ADRSST09ST01Row)
					Get
						Dim childTable As ADRSST09ST01View.ADRSST09ST01Table = DirectCast(GetSafeChildTableProperties("ADRSST09ST01"), ADRSST09ST01View.ADRSST09ST01Table)
						Return childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {Me.PKEY}).AsEnumerable(Of ADRSST09ST01View.ADRSST09ST01Table.ADRSST09ST01Row)()
					End Get
				End Property
#End Region

#Region "Relation: ADRSST09_ADRSST09ST02"
				''' <summary>
				''' Works the same as ADRSST09ST01_Row but for ADRSST09ST02, and it is not the
				''' default property.
				''' </summary>
				Public ReadOnly Property ADRSST09ST02_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As ADRSST09ST02View.ADRSST09ST02Table.ADRSST09ST02Row
					Get
						Dim childTable As ADRSST09ST02View.ADRSST09ST02Table = DirectCast(GetSafeChildTableProperties("ADRSST09ST02"), ADRSST09ST02View.ADRSST09ST02Table)
						Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {Me.PKEY})
						' A rowIndex below the current count returns the existing row and creates
						' nothing.
						If rows.Count > rowIndex Then
							Return DirectCast(rows(rowIndex), ADRSST09ST02View.ADRSST09ST02Table.ADRSST09ST02Row)
						ElseIf ensureRow Then
							Dim result As ADRSST09ST02View.ADRSST09ST02Table.ADRSST09ST02Row
							Do
								result = DirectCast(childTable.NewRow(), ADRSST09ST02View.ADRSST09ST02Table.ADRSST09ST02Row)
								result.PKEY = System.Guid.NewGuid().ToString("N")
								result.REFPKEY = Me.PKEY
								result.IDX = rows.Count
								childTable.AddRow(result)
							Loop While rows.Count <= rowIndex
							Return result
						Else
							Return Nothing
						End If
					End Get
				End Property

				''' <summary>
				''' Enumerates every ADRSST09ST02 row linked to this PKEY through the REFPKEY index.
				''' </summary>
				Public ReadOnly Property ADRSST09ST02_Rows() As IEnumerable(Of ADRSST09ST02View.ADRSST09ST02Table.ADRSST09ST02Row)
					Get
						Dim childTable As ADRSST09ST02View.ADRSST09ST02Table = DirectCast(GetSafeChildTableProperties("ADRSST09ST02"), ADRSST09ST02View.ADRSST09ST02Table)
						Return childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {Me.PKEY}).AsEnumerable(Of ADRSST09ST02View.ADRSST09ST02Table.ADRSST09ST02Row)()
					End Get
				End Property
#End Region

			End Class
		End Class


		Partial Public Class ADRSST09RowView
			Inherits ObroFen.Data.ModelRowView

			''' <summary>
			''' The DisplayName attribute from System.ComponentModel gives binding and property-grid
			''' code the label "ANSPGRUPPENID".
			''' </summary>
			<DisplayName("ANSPGRUPPENID")>
			Public Property ADRSST09_ANSPGRUPPENID() As String
				Get
					' Reads through the view's column, which CreateColumns mapped to the table's
					' ANSPGRUPPENID column, so the container must be an ADRSST09View.
					Return Me.Get(DirectCast(_container, ADRSST09View).ADRSST09_ANSPGRUPPENIDColumn)
				End Get
				Set(value As String)
					Me.Set(DirectCast(_container, ADRSST09View).ADRSST09_ANSPGRUPPENIDColumn, value)
				End Set
			End Property

		End Class
	End Class
#End Region

End Namespace
