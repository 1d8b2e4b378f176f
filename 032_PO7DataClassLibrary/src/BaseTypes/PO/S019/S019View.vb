' Builds an editable "S019" model over a document: a parent table with PKEY and BEZEICHNUNG
' columns, and a view that exposes those columns under "S019_"-prefixed names through S019RowView.
' Creating the table from a document first adds its columns, then constructs three child tables
' (S019ST01 and the two nested user-data tables), then links each child's REFPKEY to the parent
' PKEY, and only then calls InitClass. Typed S019Row accessors find child rows through an index on
' REFPKEY keyed by the parent's PKEY. Several of these accessors add child rows on demand, so
' reading Author, LastModifiedBy or their _DESC forms can add a row to a child table. The two
' user-data tables have the same thirteen-column layout and differ only in their table name.
Imports ObroFen
Imports ObroFen.Common.CommonFunctions
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Collections.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Specialized.USERDATZUIDBERView
Imports ObroFen.Data.Specialized.USERDATAENIDBERView


Namespace BaseTypes.PO.S019

	''' <summary>
	''' View named "S019" over one S019Table; its own columns wrap the table's columns, and NewRow
	''' wraps each table row in an S019RowView.
	''' </summary>
	Public Class S019View
		Inherits ObroFen.Data.Specialized.ModelView

#Region "Constructors"
		''' <summary>
		''' Constructor for root and detailview
		''' </summary>
		Public Sub New(ByVal document As S019Document)
			' Builds a new S019Table for the document, which creates the child tables and
			' relations, and then continues through the table constructor below.
			Me.New(New S019Table(document))
		End Sub

		Public Sub New(ByVal mt As S019Table)
			' CreateColumns later fetches the table from _tables under the key "S019", the same
			' string passed here, so the two must be kept in step.
			MyBase.New("S019", CType(mt, ObroFen.Data.Specialized.ModelTable))
		End Sub

		''' <summary>
		''' constructor for child views
		''' </summary>
		Public Sub New(ByVal parentRow As S019RowView, ByVal relation As ModelRelation)
			' Child-view constructor: the base receives the parent row wrapper and the relation,
			' and the view keeps the name "S019".
			MyBase.New("S019", parentRow, relation)
		End Sub

		''' <summary>
		''' Same as the overload above, but takes the raw table row instead of its row-view wrapper.
		''' </summary>
		Public Sub New(ByVal parentRow As S019Table.S019Row, ByVal relation As ModelRelation)
			MyBase.New("S019", parentRow, relation)
		End Sub
#End Region

		''' <summary>
		''' Maps each view column onto the matching table column under an "S019_"-prefixed name. The
		''' CType throws if the "S019" entry is not an S019Table.
		''' </summary>
		Protected Overrides Sub CreateColumns()
			Dim tab = CType(_tables.Value("S019"), S019Table)
			' S019RowView reads and writes through these column fields, so they stay Nothing until
			' this method has run.
			_S019_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("S019_BEZEICHNUNG", tab.BEZEICHNUNGColumn)
			Columns.Add(_S019_BEZEICHNUNGColumn)
			_S019_PKEYColumn = New ModelColumn(Of String, String)("S019_PKEY", tab.PKEYColumn)
			Columns.Add(_S019_PKEYColumn)
		End Sub

		''' <summary>
		''' Assigned only in CreateColumns; read by S019RowView.S019_BEZEICHNUNG.
		''' </summary>
		Protected _S019_BEZEICHNUNGColumn As ModelColumn(Of String, String)
		Public ReadOnly Property S019_BEZEICHNUNGColumn As ModelColumn(Of String, String)
			Get
				Return Me._S019_BEZEICHNUNGColumn
			End Get
		End Property
		''' <summary>
		''' Assigned only in CreateColumns; read by S019RowView.S019_PKEY.
		''' </summary>
		Protected _S019_PKEYColumn As ModelColumn(Of String, String)
		Public ReadOnly Property S019_PKEYColumn As ModelColumn(Of String, String)
			Get
				Return Me._S019_PKEYColumn
			End Get
		End Property

		Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
			' The cast throws InvalidCastException if the inner row is not an S019Row, so this
			' view only accepts rows made by S019Table.
			Return New S019RowView(Me, CType(innerRow, S019Table.S019Row))
		End Function

		''' <summary>
		''' Reports the wrapper type that NewRow produces, not the table's row type.
		''' </summary>
		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(S019RowView)
			End Get
		End Property

#Region "S019Table"
		''' <summary>
		''' Parent table; its PKEY is the value every child table stores in REFPKEY.
		''' </summary>
		Public Class S019Table
			Inherits ObroFen.Data.Specialized.ModelTable

#Region "Column definitions"
			''' <summary>
			''' Marked as the primary key; S019Row's child lookups key on this value.
			''' </summary>
			Public ReadOnly PKEYColumn As ModelColumn(Of String) =
				New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String) =
				New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
#End Region

#Region "Constructors"
			''' <summary>
			''' Used only by Clone: it adds the two columns but creates no child tables and no
			''' relations.
			''' </summary>
			Protected Sub New()
				MyBase.New("S019")
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' The order of steps matters: columns first, then the child tables, then relations
			''' that look up each child table's REFPKEY column by table name, and InitClass last.
			''' </summary>
			Public Sub New(document As S019Document)
				MyBase.New("S019", document)
				AddColumns()
				CreateChildTables()
				' Creating DBKeys
				CreateRelation("S019_S019ST01", Me.Columns.Column("PKEY"),
					 Me.Column("S019ST01", "REFPKEY"), True)
				CreateRelation("S019_USERDATZUIDBER", Me.Columns.Column("PKEY"),
					 Me.Column("USERDATZUIDBER", "REFPKEY"), True)
				CreateRelation("S019_USERDATAENIDBER", Me.Columns.Column("PKEY"),
					 Me.Column("USERDATAENIDBER", "REFPKEY"), True)
				' Runs after the relations exist, so whatever it sets up already sees the full set
				' of tables and links.
				InitClass()
			End Sub

#End Region

			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				' The instance passed to InitClone comes from the parameterless constructor and
				' holds only the two columns.
				Return InitClone(New S019Table)
			End Function

#Region "Column creation"
			''' <summary>
			''' Shared by both constructors; the columns are added in the order PKEY, then
			''' BEZEICHNUNG.
			''' </summary>
			Protected Sub AddColumns()
				Columns.Add(PKEYColumn)
				Columns.Add(BEZEICHNUNGColumn)
			End Sub
#End Region

#Region "Create Child Tables"
			''' <summary>
			''' Constructing each child with Me as its parent is what attaches it to this table. An
			''' override must still create tables named S019ST01, USERDATZUIDBER and
			''' USERDATAENIDBER, because the constructor builds relations to those names.
			''' </summary>
			Protected Overridable Sub CreateChildTables()
				Dim s019St01Child As New S019ST01View.S019ST01Table(Me)
				Dim createdChild As New S019View.USERDATZUIDBERTable(Me)
				Dim modifiedChild As New S019View.USERDATAENIDBERTable(Me)
			End Sub
#End Region

			Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
				' The result wraps this table the same way the root constructor does;
				' parentRelation and parentRow are not passed on to it.
				Return New S019View(Me)
			End Function

			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				' Parent rows start with initialPrimaryKeyValue as their key. The child tables use
				' the row's RowIdentifier instead.
				result.Item(PrimaryKeyColumn) = initialPrimaryKeyValue
				Return result
			End Function

			Public Overrides Function NewRow() As ModelRowBase
				' Creates and initialises a row but does not add it to the table; the caller must
				' call AddRow, as the S019Row child accessors do.
				Return InitRow(New S019Row(Me))
			End Function

			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(S019Row)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
				Get
					' The parent is classified as PLANTDATA, while both nested user-data tables
					' return LANGUAGESDATA.
					Return PatConstants.enumTableKind.PLANTDATA
				End Get
			End Property

#Region "PO7DataRow"
			''' <summary>
			''' Typed row of S019Table; its accessors cast _container to S019Table, so it is valid
			''' only inside that table.
			''' </summary>
			Public Class S019Row
				Inherits ObroFen.Data.ModelRow

#Region "Constructor"
				Public Sub New(ByVal table As S019Table)
					MyBase.New(table)
				End Sub
#End Region

#Region "Column encapsulations"

				''' <summary>
				''' Child tables find this row's children by matching their REFPKEY against this
				''' value, so changing it detaches existing children from these lookups.
				''' </summary>
				Public Property PKEY As String
					Get
						Return Me.Get(Of String)(CType(Me._container, S019Table).PKEYColumn)
					End Get
					Set(Value As String)
						Me.Set(Of String)(CType(Me._container, S019Table).PKEYColumn, Value)
					End Set
				End Property

				Public Property BEZEICHNUNG As String
					Get
						Return Me.Get(Of String)(CType(Me._container, S019Table).BEZEICHNUNGColumn)
					End Get
					Set(Value As String)
						Me.Set(Of String)(CType(Me._container, S019Table).BEZEICHNUNGColumn, Value)
					End Set
				End Property


#End Region

#Region "Related Child Tables"


				''' <summary>
				''' Returns the child S019ST01 row at position rowIndex among this row's children.
				''' If that position is missing, it returns Nothing, or it appends rows when
				''' ensureRow is True. A negative rowIndex passes the first test and reaches rowList
				''' with a negative index.
				''' </summary>
				Default Public ReadOnly Property S019ST01_Row(ByVal rowIndex As Integer, Optional ensureRow As Boolean = False) As S019ST01View.S019ST01Table.S019ST01Row
					Get
						Dim childTable As S019ST01View.S019ST01Table = GetSafeChildTableProperties("S019ST01")
						' The REFPKEY index groups child rows by parent key, so Rows(PKEY) gives
						' only this row's children.
						Dim refPKEYIndex = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn)
						Dim rowList = refPKEYIndex.Rows(PKEY)
						Dim result As S019ST01View.S019ST01Table.S019ST01Row
						' The position is the row's place in the index list, not its IDX value.
						' The two match when the rows were created by this loop.
						If rowList.Count > rowIndex Then
							result = DirectCast(rowList(rowIndex), S019ST01View.S019ST01Table.S019ST01Row)
						ElseIf ensureRow Then
							' Relies on rowList growing as AddRow indexes each new row. For
							' example, with 2 existing children and rowIndex 4, it adds rows with
							' IDX 2, 3 and 4 and returns the last one.
							Do
								result = DirectCast(childTable.NewRow, S019ST01View.S019ST01Table.S019ST01Row)
								' Format "N" gives 32 hex digits with no hyphens; this replaces
								' the key set by the child table's InitRow.
								result.PKEY = Guid.NewGuid.ToString("N")
								result.REFPKEY = Me.PKEY
								' IDX continues from the current child count, so appended rows are
								' numbered in sequence after the existing ones.
								result.IDX = rowList.Count
								childTable.AddRow(result)
							Loop While (rowList.Count <= rowIndex)
						Else
							' Without ensureRow, an index past the end returns Nothing instead of
							' throwing.
							result = Nothing
						End If
						Return result
					End Get
				End Property

				''' <summary>
				''' Read-only enumeration of this row's S019ST01 children from the REFPKEY index;
				''' unlike the indexer, it never creates rows.
				''' </summary>
				Public ReadOnly Property S019ST01_Rows As IEnumerable(Of S019ST01View.S019ST01Table.S019ST01Row)
					Get
						Dim childTable As S019ST01View.S019ST01Table = GetSafeChildTableProperties("S019ST01")
						Dim result = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
						Return result.AsEnumerable(Of S019ST01View.S019ST01Table.S019ST01Row)
					End Get
				End Property


				''' <summary>
				''' Returns the first USERDATZUIDBER child of this row. If there is none, it creates
				''' one, sets a GUID key and REFPKEY, and adds it, so reading this property can
				''' change the child table. IDX is not set on the created row.
				''' </summary>
				Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
					Get
						Dim childTable As USERDATZUIDBERTable = GetSafeChildTableProperties("USERDATZUIDBER")
						Dim result As USERDATZUIDBERTable.USERDATZUIDBERRow
						Dim rowList = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
						' When several child rows share this PKEY, only the row at position 0 is
						' used; the others are ignored by Author and Author_DESC.
						If rowList.Count <> 0 Then
							result =
								DirectCast(rowList(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
						Else
							result = DirectCast(childTable.NewRow, USERDATZUIDBERTable.USERDATZUIDBERRow)
							result.PKEY = Guid.NewGuid.ToString("N")
							result.REFPKEY = Me.PKEY
							childTable.AddRow(result)
						End If
						Return result
					End Get
				End Property

				Public Property Author As String
					Get
						' Goes through USERDATZUIDBER_Row, so even reading Author adds an empty
						' child row when none exists.
						Return USERDATZUIDBER_Row.VALUEDB
					End Get
					Set(value As String)
						Dim child = USERDATZUIDBER_Row
						' Returns early when the stored value already equals the new one, so an
						' unchanged value leaves the child row untouched.
						If Compare.String(child.VALUEDB, value) Then Return
						child.VALUEDB = value
						' VALUE receives the same text as VALUEDB, so Author_DESC equals Author
						' right after this setter runs.
						child.VALUE = value
					End Set
				End Property

				''' <summary>
				''' Returns VALUE rather than VALUEDB, so it differs from Author only if VALUE was
				''' written on the child row directly.
				''' </summary>
				Public ReadOnly Property Author_DESC As String
					Get
						Return USERDATZUIDBER_Row.VALUE
					End Get
				End Property


				''' <summary>
				''' Same get-or-create pattern as USERDATZUIDBER_Row, applied to the USERDATAENIDBER
				''' child table; reading it can add a row.
				''' </summary>
				Public ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow
					Get
						Dim childTable As USERDATAENIDBERTable = GetSafeChildTableProperties("USERDATAENIDBER")
						Dim result As USERDATAENIDBERTable.USERDATAENIDBERRow
						Dim rowList = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(PKEY)
						If rowList.Count <> 0 Then
							result =
								DirectCast(rowList(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
						Else
							result = DirectCast(childTable.NewRow, USERDATAENIDBERTable.USERDATAENIDBERRow)
							result.PKEY = Guid.NewGuid.ToString("N")
							result.REFPKEY = Me.PKEY
							childTable.AddRow(result)
						End If
						Return result
					End Get
				End Property

				''' <summary>
				''' Reads and writes VALUEDB of the USERDATAENIDBER child; reading creates that
				''' child row if it is missing.
				''' </summary>
				Public Property LastModifiedBy As String
					Get
						Return USERDATAENIDBER_Row.VALUEDB
					End Get
					Set(value As String)
						Dim child = USERDATAENIDBER_Row
						' Returns early when the stored value already equals the new one, so an
						' unchanged value leaves the child row untouched.
						If Compare.String(child.VALUEDB, value) Then Return
						child.VALUEDB = value
						' Keeps VALUE in step with VALUEDB, so LastModifiedBy_DESC matches
						' LastModifiedBy after this setter runs.
						child.VALUE = value
					End Set
				End Property

				''' <summary>
				''' Returns VALUE, which differs from LastModifiedBy only if VALUE was written on
				''' the child row directly.
				''' </summary>
				Public ReadOnly Property LastModifiedBy_DESC As String
					Get
						Return USERDATAENIDBER_Row.VALUE
					End Get
				End Property

#End Region
			End Class
#End Region
		End Class
#End Region

#Region "USERDATZUIDBERTable"
		''' <summary>
		''' Child table of S019Table, joined by REFPKEY to the parent's PKEY. S019Row uses at most
		''' one row of it per parent.
		''' </summary>
		Public Class USERDATZUIDBERTable
			Inherits ObroFen.Data.Specialized.ModelTable

#Region "Column definitions"
			Public ReadOnly PKEYColumn As ModelColumn(Of String) =
				New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String) =
				New ModelColumn(Of String)("REFPKEY", Nothing)
			Public ReadOnly IDXColumn As ModelColumn(Of Integer) =
				New ModelColumn(Of Integer)("IDX", Nothing)
			Public ReadOnly IDColumn As ModelColumn(Of String) =
				New ModelColumn(Of String)("ID", Nothing)
			Public ReadOnly IDFICColumn As ModelColumn(Of String) =
				New ModelColumn(Of String)("IDFIC", Nothing)
			Public ReadOnly IDQMODEColumn As ModelColumn(Of String) =
				New ModelColumn(Of String)("IDQMODE", Nothing)
			Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String) =
				New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
			Public ReadOnly IDDBColumn As ModelColumn(Of String) =
				New ModelColumn(Of String)("IDDB", Nothing)
			Public ReadOnly VALUEColumn As ModelColumn(Of String) =
				New ModelColumn(Of String)("VALUE", Nothing)
			Public ReadOnly VALUEFICColumn As ModelColumn(Of String) =
				New ModelColumn(Of String)("VALUEFIC", Nothing)
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) =
				New ModelColumn(Of String)("VALUEQMODE", Nothing)
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) =
				New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			Public ReadOnly VALUEDBColumn As ModelColumn(Of String) =
				New ModelColumn(Of String)("VALUEDB", Nothing)
#End Region

#Region "Constructors"
			Protected Sub New()
				MyBase.New("USERDATZUIDBER")
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Takes the parent table so that the child is attached to it. The relation itself is
			''' created later, in the S019Table constructor.
			''' </summary>
			Public Sub New(parentTable As S019Table)
				MyBase.New("USERDATZUIDBER", parentTable)
				AddColumns()
				InitClass()
			End Sub

#End Region


			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				' The clone starts from the parameterless constructor, which has no parent table.
				Return InitClone(New USERDATZUIDBERTable)
			End Function

#Region "Column creation"
			''' <summary>
			''' Adds all thirteen columns in the same order as USERDATAENIDBERTable.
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
#End Region

			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				' The key starts as the row's RowIdentifier; USERDATZUIDBER_Row replaces it with a
				' GUID right after NewRow.
				result.Item(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			Public Overrides Function NewRow() As ModelRowBase
				' Creates and initialises the row without adding it; the S019Row accessor calls
				' AddRow afterwards.
				Return InitRow(New USERDATZUIDBERRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(USERDATZUIDBERRow)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
				Get
					' Both user-data child tables return LANGUAGESDATA, unlike the parent's
					' PLANTDATA.
					Return PatConstants.enumTableKind.LANGUAGESDATA
				End Get
			End Property

#Region "PO7DataRow"
			''' <summary>
			''' Typed row whose accessors cast _container to USERDATZUIDBERTable, so it is valid
			''' only inside that table.
			''' </summary>
			Public Class USERDATZUIDBERRow
				Inherits ObroFen.Data.ModelRow

#Region "Constructor"
				Public Sub New(ByVal table As USERDATZUIDBERTable)
					MyBase.New(table)
				End Sub
#End Region

#Region "Column encapsulations"

				Public Property PKEY As String
					Get
						Return Me.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).PKEYColumn)
					End Get
					Set(Value As String)
						Me.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).PKEYColumn, Value)
					End Set
				End Property

				''' <summary>
				''' Holds the parent's PKEY; the REFPKEY index uses it to find the row from S019Row.
				''' </summary>
				Public Property REFPKEY As String
					Get
						Return Me.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).REFPKEYColumn)
					End Get
					Set(Value As String)
						Me.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).REFPKEYColumn, Value)
					End Set
				End Property

				''' <summary>
				''' The only non-string column; S019Row does not set it when it creates a row here.
				''' </summary>
				Public Property IDX As Integer
					Get
						Return Me.Get(Of Integer)(CType(Me._container, USERDATZUIDBERTable).IDXColumn)
					End Get
					Set(Value As Integer)
						Me.Set(Of Integer)(CType(Me._container, USERDATZUIDBERTable).IDXColumn, Value)
					End Set
				End Property

				Public Property ID As String
					Get
						Return Me.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).IDColumn)
					End Get
					Set(Value As String)
						Me.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).IDColumn, Value)
					End Set
				End Property

				Public Property IDFIC As String
					Get
						Return Me.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).IDFICColumn)
					End Get
					Set(Value As String)
						Me.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).IDFICColumn, Value)
					End Set
				End Property

				Public Property IDQMODE As String
					Get
						Return Me.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).IDQMODEColumn)
					End Get
					Set(Value As String)
						Me.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).IDQMODEColumn, Value)
					End Set
				End Property

				Public Property IDINFOCONDPARAM As String
					Get
						Return Me.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
					End Get
					Set(Value As String)
						Me.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, Value)
					End Set
				End Property

				Public Property IDDB As String
					Get
						Return Me.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).IDDBColumn)
					End Get
					Set(Value As String)
						Me.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).IDDBColumn, Value)
					End Set
				End Property

				''' <summary>
				''' S019Row writes the same text here and into VALUEDB; the _DESC properties read
				''' this column.
				''' </summary>
				Public Property VALUE As String
					Get
						Return Me.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEColumn)
					End Get
					Set(Value As String)
						Me.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEColumn, Value)
					End Set
				End Property

				Public Property VALUEFIC As String
					Get
						Return Me.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEFICColumn)
					End Get
					Set(Value As String)
						Me.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEFICColumn, Value)
					End Set
				End Property

				Public Property VALUEQMODE As String
					Get
						Return Me.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEQMODEColumn)
					End Get
					Set(Value As String)
						Me.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEQMODEColumn, Value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM As String
					Get
						Return Me.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(Value As String)
						Me.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, Value)
					End Set
				End Property

				''' <summary>
				''' S019Row's Author getter and setter work on this column and skip the write when
				''' the value is unchanged.
				''' </summary>
				Public Property VALUEDB As String
					Get
						Return Me.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEDBColumn)
					End Get
					Set(Value As String)
						Me.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEDBColumn, Value)
					End Set
				End Property


#End Region

#Region "Related Child Tables"


#End Region
			End Class
#End Region
		End Class
#End Region

#Region "USERDATAENIDBERTable"
		''' <summary>
		''' Second user-data child table, with the same column layout as USERDATZUIDBERTable;
		''' S019Row's LastModifiedBy reads and writes it.
		''' </summary>
		Public Class USERDATAENIDBERTable
			Inherits ObroFen.Data.Specialized.ModelTable

#Region "Column definitions"
			Public ReadOnly PKEYColumn As ModelColumn(Of String) =
				New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String) =
				New ModelColumn(Of String)("REFPKEY", Nothing)
			Public ReadOnly IDXColumn As ModelColumn(Of Integer) =
				New ModelColumn(Of Integer)("IDX", Nothing)
			Public ReadOnly IDColumn As ModelColumn(Of String) =
				New ModelColumn(Of String)("ID", Nothing)
			Public ReadOnly IDFICColumn As ModelColumn(Of String) =
				New ModelColumn(Of String)("IDFIC", Nothing)
			Public ReadOnly IDQMODEColumn As ModelColumn(Of String) =
				New ModelColumn(Of String)("IDQMODE", Nothing)
			Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String) =
				New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
			Public ReadOnly IDDBColumn As ModelColumn(Of String) =
				New ModelColumn(Of String)("IDDB", Nothing)
			Public ReadOnly VALUEColumn As ModelColumn(Of String) =
				New ModelColumn(Of String)("VALUE", Nothing)
			Public ReadOnly VALUEFICColumn As ModelColumn(Of String) =
				New ModelColumn(Of String)("VALUEFIC", Nothing)
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) =
				New ModelColumn(Of String)("VALUEQMODE", Nothing)
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) =
				New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			Public ReadOnly VALUEDBColumn As ModelColumn(Of String) =
				New ModelColumn(Of String)("VALUEDB", Nothing)
#End Region

#Region "Constructors"
			Protected Sub New()
				MyBase.New("USERDATAENIDBER")
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Takes the parent table so that the child is attached to it; the REFPKEY relation is
			''' created later by S019Table.
			''' </summary>
			Public Sub New(parentTable As S019Table)
				MyBase.New("USERDATAENIDBER", parentTable)
				AddColumns()
				InitClass()
			End Sub

#End Region


			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				' The clone starts from the parameterless constructor, which has no parent table.
				Return InitClone(New USERDATAENIDBERTable)
			End Function

#Region "Column creation"
			''' <summary>
			''' Adds all thirteen columns in the same order as USERDATZUIDBERTable.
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
#End Region

			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				' The key starts as the row's RowIdentifier; USERDATAENIDBER_Row replaces it with
				' a GUID right after NewRow.
				result.Item(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			Public Overrides Function NewRow() As ModelRowBase
				' Creates and initialises the row without adding it; the caller must call AddRow.
				Return InitRow(New USERDATAENIDBERRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(USERDATAENIDBERRow)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
				Get
					' Same LANGUAGESDATA kind as the other user-data child table.
					Return PatConstants.enumTableKind.LANGUAGESDATA
				End Get
			End Property

#Region "PO7DataRow"
			''' <summary>
			''' Typed row whose accessors cast _container to USERDATAENIDBERTable, so it is valid
			''' only inside that table.
			''' </summary>
			Public Class USERDATAENIDBERRow
				Inherits ObroFen.Data.ModelRow

#Region "Constructor"
				Public Sub New(ByVal table As USERDATAENIDBERTable)
					MyBase.New(table)
				End Sub
#End Region

#Region "Column encapsulations"

				Public Property PKEY As String
					Get
						Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).PKEYColumn)
					End Get
					Set(Value As String)
						Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).PKEYColumn, Value)
					End Set
				End Property

				''' <summary>
				''' Holds the parent's PKEY; the REFPKEY index uses it to find the row from S019Row.
				''' </summary>
				Public Property REFPKEY As String
					Get
						Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).REFPKEYColumn)
					End Get
					Set(Value As String)
						Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).REFPKEYColumn, Value)
					End Set
				End Property

				''' <summary>
				''' Integer column that S019Row does not set when it creates a row here.
				''' </summary>
				Public Property IDX As Integer
					Get
						Return Me.Get(Of Integer)(CType(Me._container, USERDATAENIDBERTable).IDXColumn)
					End Get
					Set(Value As Integer)
						Me.Set(Of Integer)(CType(Me._container, USERDATAENIDBERTable).IDXColumn, Value)
					End Set
				End Property

				Public Property ID As String
					Get
						Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).IDColumn)
					End Get
					Set(Value As String)
						Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).IDColumn, Value)
					End Set
				End Property

				Public Property IDFIC As String
					Get
						Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).IDFICColumn)
					End Get
					Set(Value As String)
						Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).IDFICColumn, Value)
					End Set
				End Property

				Public Property IDQMODE As String
					Get
						Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).IDQMODEColumn)
					End Get
					Set(Value As String)
						Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).IDQMODEColumn, Value)
					End Set
				End Property

				Public Property IDINFOCONDPARAM As String
					Get
						Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
					End Get
					Set(Value As String)
						Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, Value)
					End Set
				End Property

				Public Property IDDB As String
					Get
						Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).IDDBColumn)
					End Get
					Set(Value As String)
						Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).IDDBColumn, Value)
					End Set
				End Property

				''' <summary>
				''' S019Row's LastModifiedBy setter writes the same text here and into VALUEDB;
				''' LastModifiedBy_DESC reads this column.
				''' </summary>
				Public Property VALUE As String
					Get
						Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEColumn)
					End Get
					Set(Value As String)
						Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEColumn, Value)
					End Set
				End Property

				Public Property VALUEFIC As String
					Get
						Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEFICColumn)
					End Get
					Set(Value As String)
						Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEFICColumn, Value)
					End Set
				End Property

				Public Property VALUEQMODE As String
					Get
						Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEQMODEColumn)
					End Get
					Set(Value As String)
						Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEQMODEColumn, Value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM As String
					Get
						Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(Value As String)
						Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, Value)
					End Set
				End Property

				''' <summary>
				''' S019Row's LastModifiedBy works on this column and skips the write when the value
				''' is unchanged.
				''' </summary>
				Public Property VALUEDB As String
					Get
						Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEDBColumn)
					End Get
					Set(Value As String)
						Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEDBColumn, Value)
					End Set
				End Property


#End Region

#Region "Related Child Tables"


#End Region
			End Class
#End Region
		End Class
#End Region

#Region "S019RowView"


		''' <summary>
		''' Row view wrapper to provide illusion of normal model
		''' </summary>
		Partial Public Class S019RowView
			Inherits ModelRowView

			''' <summary>
			''' The display name drops the "S019_" prefix, so bound grids show the table's column
			''' name.
			''' </summary>
			<System.ComponentModel.DisplayName("BEZEICHNUNG")>
			Public Property S019_BEZEICHNUNG() As String
				Get
					' Reads through the view column that CreateColumns assigns, so the row view
					' must belong to an S019View that has already created its columns.
					Return Me.Get(Of String)(CType(Me._container, S019View).S019_BEZEICHNUNGColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container, S019View).S019_BEZEICHNUNGColumn, value)
				End Set
			End Property
			''' <summary>
			''' Shown as "PKEY"; it reads and writes the parent key through the view's S019_PKEY
			''' column.
			''' </summary>
			<System.ComponentModel.DisplayName("PKEY")>
			Public Property S019_PKEY() As String
				Get
					Return Me.Get(Of String)(CType(Me._container, S019View).S019_PKEYColumn)
				End Get
				Set(ByVal value As String)
					' Writing here changes the parent key that child tables match through REFPKEY.
					Me.Set(Of String)(CType(Me._container, S019View).S019_PKEYColumn, value)
				End Set
			End Property
		End Class
#End Region
	End Class
End Namespace
