Imports ObroFen.Data


Namespace BaseTypes.PI.EAMS
Partial Public Class EAMSView
	Inherits Specialized.ModelView

	'create properties
	Protected _EAMS_BEZEICHNUNGColumn As Generic.ModelColumn(Of String, String)
	Protected _EAMS_PKEYColumn As Generic.ModelColumn(Of String, String)


	''' <summary>
	''' ctor - Creates New Main-Table and the View on it
	''' </summary>
	Public Sub New(document As EAMSDocument)
		' Each call builds a separate EAMSTable, with its own child tables and relations, in the
		' given document.
		MyClass.New(New EAMSTable(document))
	End Sub

	''' <summary>
	''' ctor - Use - existing table - to create a new view
	''' </summary>
	Public Sub New(mt As EAMSTable)
		MyBase.New("EAMS", mt)
	End Sub

	''' <summary>
	''' ctor - needed - for - relations - relationtype: oneToMany - create a collection of views
	''' </summary>
	Public Sub New(parentRow As EAMSRowView, relation As ModelRelation)
		' One view is built per parent row for a one-to-many relation. The name "EAMS" must stay
		' in step with CreateColumns.
		MyBase.New("EAMS", parentRow, relation)
	End Sub

	''' <summary>
	''' ctor - needed - for - relations - relationtype: oneToOne - create one view
	''' </summary>
	Public Sub New(parentRow As EAMSTable.EAMSRow, relation As ModelRelation)
		MyBase.New("EAMS", parentRow, relation)
	End Sub


	''' <summary>
	''' Creates - the table columns and view columns
	''' </summary>
	Protected Overrides Sub CreateColumns()
		' The key "EAMS" must match the name every constructor passes to MyBase.New, or the lookup
		' and cast fail.
		Dim _tab As EAMSTable = DirectCast(_tables.Value("EAMS"), EAMSTable)

		'create view-columns
		_EAMS_BEZEICHNUNGColumn = New Generic.ModelColumn(Of String, String)("EAMS_BEZEICHNUNG", _tab.BEZEICHNUNGColumn, Nothing)
		Columns.Add(_EAMS_BEZEICHNUNGColumn)	 'add column to the view
		_EAMS_PKEYColumn = New Generic.ModelColumn(Of String, String)("EAMS_PKEY", _tab.PKEYColumn, Nothing)
		Columns.Add(_EAMS_PKEYColumn)	 'add column to the view
	End Sub

	''' <summary>
	''' Gets - the BEZEICHNUNG - column for the current view
	''' </summary>
	Public ReadOnly Property EAMS_BEZEICHNUNGColumn As Generic.ModelColumn(Of String, String)
		Get
			Return _EAMS_BEZEICHNUNGColumn
		End Get
	End Property

	''' <summary>
	''' Gets - the PKEY - column for the current view
	''' </summary>
	Public ReadOnly Property EAMS_PKEYColumn As Generic.ModelColumn(Of String, String)
		Get
			Return _EAMS_PKEYColumn
		End Get
	End Property

	''' <summary>
	''' Creates - a new row view based on a table row
	''' </summary>
	Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
		' Only EAMSRow instances are accepted. Any other row type fails the DirectCast with
		' InvalidCastException.
		Return New EAMSRowView(Me, DirectCast(innerRow, EAMSTable.EAMSRow))
	End Function

	''' <summary>
	''' Gets - the type of the contained row view
	''' </summary>
	Public Overrides ReadOnly Property RowType As Type
		Get
			Return GetType(EAMSRowView)
		End Get
	End Property


	''' <summary>
	''' Encapsulates the Containertable
	''' containertable ist derived from ModelTable
	''' </summary>
	Public Class EAMSTable
		Inherits Specialized.ModelTable

		''' <summary>
		''' IsPKey marks this as the column InitRow fills through PrimaryKeyColumn.
		''' </summary>
		Public ReadOnly PKEYColumn As New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
		Public ReadOnly BEZEICHNUNGColumn As New Generic.ModelColumn(Of String)("BEZEICHNUNG", Nothing)

		''' <summary>
		''' ctor - Creates a new table
		''' </summary>
		Protected Sub New()
			' Columns are added before InitClass, so the customization it runs can see them.
			MyBase.New("EAMS")
			AddColumns()

			' init class and run ColumnRelation customization
			InitClass()
		End Sub

		''' <summary>
		''' ctor - Creates a new datable in the scope of DataDocument
		''' </summary>
		''' <param name="document"></param>
		Public Sub New(document As EAMSDocument)
			MyBase.New("EAMS", document)
			' PKEY must be in Columns before the relation calls below look it up by name.
			AddColumns()

			' create childtables (autorecursive)
			CreateChildTables()

			' create child relations(autorecursive)
			CreateRelation("EAMS_EAMSST01", Me.Columns.Column("PKEY"), Me.Column("EAMSST01", "REFPKEY"), True)
			CreateRelation("EAMS_EAMSST02", Me.Columns.Column("PKEY"), Me.Column("EAMSST02", "REFPKEY"), True)
			CreateRelation("EAMS_USERDATZUIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATZUIDBER", "REFPKEY"), True)
			CreateRelation("EAMS_USERDATAENIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATAENIDBER", "REFPKEY"), True)
			' init class and run ColumnRelation customization
			InitClass()
		End Sub

		''' <summary>
		''' Clone this table without data
		''' </summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			' This uses the parameterless constructor, so the clone has its columns but no child
			' tables and no relations.
			Return InitClone(New EAMSTable())
		End Function

		''' <summary>
		''' Add user defined columns
		''' </summary>
		Protected Sub AddColumns()
			Columns.Add(PKEYColumn) 'add column
			Columns.Add(BEZEICHNUNGColumn) 'add column
		End Sub

		''' <summary>
		''' Creates / Add - the child tables
		''' </summary>
		Protected Overridable Sub CreateChildTables()

			' These locals are never read again. The child tables are found later by name, which
			' depends on their constructors attaching them to Me.
			Dim EAMSST01 As New EAMSST01View.EAMSST01Table(Me) 'add child table
			Dim EAMSST02 As New EAMSST02View.EAMSST02Table(Me) 'add child table
			Dim USERDATZUIDBER As New EAMSView.USERDATZUIDBERTable(Me) 'add child table
			Dim USERDATAENIDBER As New EAMSView.USERDATAENIDBERTable(Me) 'add child table
		End Sub

		''' <summary>
		''' Creates a new view on this table
		''' </summary>
		Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
			' Both arguments are ignored. The result is always an unfiltered view over this whole
			' table.
			Return New EAMSView(Me)
		End Function

		''' <summary>
		''' Initialises a new row; must be overridden,
		''' so do insert in the virtual table work， userdefine initialization
		''' </summary>
		Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			' Every new main row starts with the same key value. Ensure-style child getters copy
			' it into REFPKEY if they run before a real key is assigned.
			result.Item(PrimaryKeyColumn) = Specialized.ModelTable.initialPrimaryKeyValue
			Return result
		End Function

		''' <summary>
		''' Creates a new EAMSRow
		''' </summary>
		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New EAMSRow(Me))
		End Function

		''' <summary>
		''' Gets - the type of the EAMSRow in the derived EAMSTable
		''' </summary>
		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(EAMSRow)
			End Get
		End Property

		''' <summary>
		''' Gets - the tablekind for this table in the derived EAMSTable
		''' </summary>
		Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
			Get
				' Main marks this as the top table. Its children report Relation.
				Return PatConstants.enumTableKind.Main
			End Get
		End Property


		''' <summary>
		''' Encapsolates a row in the container table
		''' containertable ist derived from ModelRow
		''' </summary>
		Public Class EAMSRow
			Inherits ObroFen.Data.ModelRow

			''' <summary>
			''' ctor - row with table reference
			''' </summary>
			Public Sub New(table As EAMSTable)
				MyBase.New(table)
			End Sub

			''' <summary>
			''' Get - or Set - the column PKEY
			''' </summary>
			Public Property PKEY As String
				Get
					' _container must be an EAMSTable. A row attached to another table type fails
					' the cast on every property access.
					Return Me.Get(Of String)(DirectCast(_container, EAMSTable).PKEYColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(_container, EAMSTable).PKEYColumn, value)
				End Set
			End Property

			''' <summary>
			''' Get - or Set - the column BEZEICHNUNG
			''' </summary>
			Public Property BEZEICHNUNG As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, EAMSTable).BEZEICHNUNGColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(_container, EAMSTable).BEZEICHNUNGColumn, value)
				End Set
			End Property


			''' <summary>
			''' Gets / Ensure - a child row with index by parent row
			''' </summary>
			Default Public Overloads ReadOnly Property EAMSST01_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As EAMSST01View.EAMSST01Table.EAMSST01Row
				Get
					Dim tab As EAMSST01View.EAMSST01Table = GetSafeChildTableProperties("EAMSST01")
					Dim rows As Collections.ModelRowCollection = tab.IndexContainer.GetIndex(tab.REFPKEYColumn).Rows(PKEY)
					Dim result As EAMSST01View.EAMSST01Table.EAMSST01Row
					If rows.Count > rowIndex Then
						result = DirectCast(rows(rowIndex), EAMSST01View.EAMSST01Table.EAMSST01Row)
					ElseIf ensureRow Then
						' The loop ends only once rows grows with each AddRow, so each new row
						' must appear in the REFPKEY index under this PKEY. Missing positions are
						' filled in order, and the row returned is the last one created. For
						' example, with no rows and rowIndex 2, rows with IDX 0, 1 and 2 are added
						' and the IDX 2 row is returned.
						While rows.Count <= rowIndex
							result = DirectCast(tab.NewRow(), EAMSST01View.EAMSST01Table.EAMSST01Row)
							'need to init the Interback column to ensure uniqueness
							result.PKEY = System.Guid.NewGuid.ToString("N")
							' The child carries whatever PKEY the parent has right now. A parent
							' that still holds initialPrimaryKeyValue passes that value on to its
							' children.
							result.REFPKEY = PKEY
							' This is read before AddRow, so it is the next free position. With
							' two rows already present, the new row gets IDX 2.
							result.IDX = rows.Count
							tab.AddRow(result)
						End While
					Else
						' Without ensureRow, a position past the end yields Nothing instead of
						' adding rows.
						result = Nothing
					End If
					Return result
				End Get
			End Property

			''' <summary>
			''' return - an enumeration for all EAMSST01 Row child rows
			''' </summary>
			Public ReadOnly Property EAMSST01_Rows As IEnumerable(Of EAMSST01View.EAMSST01Table.EAMSST01Row)
				Get
					Dim result As EAMSST01View.EAMSST01Table = Me.GetSafeChildTableProperties("EAMSST01")
					' This only reads the index and creates nothing. A parent with no children
					' gives an empty sequence.
					Return result.IndexContainer.GetIndex(result.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of EAMSST01View.EAMSST01Table.EAMSST01Row)()
				End Get
			End Property

			''' <summary>
			''' Gets / Ensure - a child row with index by parent row
			''' </summary>
			Public Overloads ReadOnly Property EAMSST02_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As EAMSST02View.EAMSST02Table.EAMSST02Row
				Get
					Dim tab As EAMSST02View.EAMSST02Table = GetSafeChildTableProperties("EAMSST02")
					Dim rows As Collections.ModelRowCollection = tab.IndexContainer.GetIndex(tab.REFPKEYColumn).Rows(PKEY)
					Dim result As EAMSST02View.EAMSST02Table.EAMSST02Row
					If rows.Count > rowIndex Then
						result = DirectCast(rows(rowIndex), EAMSST02View.EAMSST02Table.EAMSST02Row)
					ElseIf ensureRow Then
						' This is the same filling rule as EAMSST01_Row. One row is created per
						' missing position, with IDX equal to the row count before it is added.
						While rows.Count <= rowIndex
							result = DirectCast(tab.NewRow(), EAMSST02View.EAMSST02Table.EAMSST02Row)
							'need to init the Interback column to ensure uniqueness
							result.PKEY = System.Guid.NewGuid.ToString("N")
							result.REFPKEY = PKEY
							result.IDX = rows.Count
							tab.AddRow(result)
						End While
					Else
						result = Nothing
					End If
					Return result
				End Get
			End Property

			''' <summary>
			''' return - an enumeration for all EAMSST02 Row child rows
			''' </summary>
			Public ReadOnly Property EAMSST02_Rows As IEnumerable(Of EAMSST02View.EAMSST02Table.EAMSST02Row)
				Get
					Dim result As EAMSST02View.EAMSST02Table = Me.GetSafeChildTableProperties("EAMSST02")
					' This only reads the index and creates nothing. A parent with no children
					' gives an empty sequence.
					Return result.IndexContainer.GetIndex(result.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of EAMSST02View.EAMSST02Table.EAMSST02Row)()
				End Get
			End Property

			''' <summary>
			''' Gets / Ensure - the child row by parent row
			''' </summary>
			Public ReadOnly Property USERDATZUIDBER_Row As EAMSView.USERDATZUIDBERTable.USERDATZUIDBERRow
				Get
					' The table is fetched by name, so the string must match the name given in the
					' child table's constructor.
					Dim tab As EAMSView.USERDATZUIDBERTable = GetSafeChildTableProperties("USERDATZUIDBER")
					Dim rows As Collections.ModelRowCollection = tab.IndexContainer.GetIndex(tab.REFPKEYColumn).Rows(PKEY)
					Dim result As EAMSView.USERDATZUIDBERTable.USERDATZUIDBERRow
					' An Integer used as a condition is True when it is non-zero. Any existing row
					' is reused, and only the first is ever read or written.
					If rows.Count Then
						result = DirectCast(rows(0), EAMSView.USERDATZUIDBERTable.USERDATZUIDBERRow)
					Else
						' Reading this property adds a child row when none exists. Every read of
						' Author, Author_DESC or the row itself can therefore change the table.
						result = DirectCast(tab.NewRow(), EAMSView.USERDATZUIDBERTable.USERDATZUIDBERRow)
						'need to init the Interback column to ensure uniqueness
						result.PKEY = System.Guid.NewGuid.ToString("N")
						result.REFPKEY = PKEY
						tab.AddRow(result)
					End If
					Return result
				End Get
			End Property
		
			Public Property Author As String
				Get
					return USERDATZUIDBER_Row.VALUEDB
				End Get
				Set(ByVal Value As String)
					With USERDATZUIDBER_Row
						' Nothing is written when Compare reports the stored and new values as
						' equal. Both columns are set together, so Author_DESC returns the same
						' text right after a change.
						If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, Value) Then 
						.VALUEDB = Value
						.VALUE = Value
						End If
					End With
				End Set
			End Property

			Public ReadOnly Property Author_DESC As String
				Get
					' This reads VALUE, not VALUEDB. It can differ from Author when VALUE is set
					' directly on the row.
					Return USERDATZUIDBER_Row.VALUE
				End Get
			End Property
		


			''' <summary>
			''' Gets / Ensure - the child row by parent row
			''' </summary>
			Public ReadOnly Property USERDATAENIDBER_Row As EAMSView.USERDATAENIDBERTable.USERDATAENIDBERRow
				Get
					' The table is fetched by name, so the string must match the name given in the
					' child table's constructor.
					Dim tab As EAMSView.USERDATAENIDBERTable = GetSafeChildTableProperties("USERDATAENIDBER")
					Dim rows As Collections.ModelRowCollection = tab.IndexContainer.GetIndex(tab.REFPKEYColumn).Rows(PKEY)
					Dim result As EAMSView.USERDATAENIDBERTable.USERDATAENIDBERRow
					If rows.Count Then
						result = DirectCast(rows(0), EAMSView.USERDATAENIDBERTable.USERDATAENIDBERRow)
					Else
						result = DirectCast(tab.NewRow(), EAMSView.USERDATAENIDBERTable.USERDATAENIDBERRow)
						'need to init the Interback column to ensure uniqueness
						result.PKEY = System.Guid.NewGuid.ToString("N")
						result.REFPKEY = PKEY
						tab.AddRow(result)
					End If
					Return result
				End Get
			End Property
		
			Public Property LastModifiedBy As String
				Get
					return USERDATAENIDBER_Row.VALUEDB
				End Get
				Set(ByVal Value As String)
					With USERDATAENIDBER_Row
						' This is the same rule as Author: write only on a reported change, and
						' set VALUEDB and VALUE together.
						If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, Value) Then 
						.VALUEDB = Value
						.VALUE = Value
						End If
					End With
				End Set
			End Property

			Public ReadOnly Property LastModifiedBy_DESC As String
				Get
					' This reads VALUE, not VALUEDB, and creates the child row on first access
					' just like LastModifiedBy.
					Return USERDATAENIDBER_Row.VALUE
				End Get
			End Property
		


		End Class
	End Class

	''' <summary>
	''' Encapsulates the Special-Short-Table USERDATZUIDBER
	''' </summary>
	Public Class USERDATZUIDBERTable
		Inherits Specialized.ModelTable

		Public ReadOnly PKEYColumn As New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
		Public ReadOnly REFPKEYColumn As New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
		''' <summary>
		''' IDX defaults to 0, matching the first position the ensure getters assign.
		''' </summary>
		Public ReadOnly IDXColumn As New Generic.ModelColumn(Of Integer)("IDX", 0)
		Public ReadOnly IDColumn As New Generic.ModelColumn(Of String)("ID", Nothing)
		Public ReadOnly IDFICColumn As New Generic.ModelColumn(Of String)("IDFIC", Nothing)
		Public ReadOnly IDQMODEColumn As New Generic.ModelColumn(Of String)("IDQMODE", Nothing)
		Public ReadOnly IDINFOCONDPARAMColumn As New Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
		Public ReadOnly IDDBColumn As New Generic.ModelColumn(Of String)("IDDB", Nothing)
		Public ReadOnly VALUEColumn As New Generic.ModelColumn(Of String)("VALUE", Nothing)
		Public ReadOnly VALUEFICColumn As New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
		Public ReadOnly VALUEQMODEColumn As New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
		Public ReadOnly VALUEINFOCONDPARAMColumn As New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
		Public ReadOnly VALUEDBColumn As New Generic.ModelColumn(Of String)("VALUEDB", Nothing)

		''' <summary>
		''' ctor - Creates a new table
		''' </summary>
		Protected Sub New()
			MyBase.New("USERDATZUIDBER")
			AddColumns()

			' init class and run ColumnRelation customization
			InitClass()
		End Sub

		''' <summary>
		''' ctor - Creates a new child table in the scope of parentTable
		''' </summary>
		Public Sub New(parentTable As EAMSTable)
			' The parent table passed in is what the child table is later found through by name in
			' EAMSTable.
			MyBase.New("USERDATZUIDBER", parentTable)
			AddColumns()

			' init class and run ColumnRelation customization
			InitClass()
		End Sub

		''' <summary>
		''' Clone this table without data
		''' </summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			' The clone gets columns only and is not attached to any parent table.
			Return InitClone(New USERDATZUIDBERTable())
		End Function

		''' <summary>
		''' Add user defined columns
		''' </summary>
		Protected Sub AddColumns()
			Columns.Add(PKEYColumn) 'add column
			Columns.Add(REFPKEYColumn) 'add column
			Columns.Add(IDXColumn) 'add column
			Columns.Add(IDColumn) 'add column
			Columns.Add(IDFICColumn) 'add column
			Columns.Add(IDQMODEColumn) 'add column
			Columns.Add(IDINFOCONDPARAMColumn) 'add column
			Columns.Add(IDDBColumn) 'add column
			Columns.Add(VALUEColumn) 'add column
			Columns.Add(VALUEFICColumn) 'add column
			Columns.Add(VALUEQMODEColumn) 'add column
			Columns.Add(VALUEINFOCONDPARAMColumn) 'add column
			Columns.Add(VALUEDBColumn) 'add column
		End Sub

		''' <summary>
		''' Initialises a new row; must be overridden,
		''' so do insert in the virtual table work， userdefine initialization
		''' </summary>
		Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			' Child rows start keyed by their RowIdentifier. The ensure getters on EAMSRow
			' overwrite this with a GUID.
			result.Item(PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		''' <summary>
		''' Creates a new RelationRow
		''' </summary>
		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New USERDATZUIDBERRow(Me))
		End Function

		''' <summary>
		''' Gets - the type of the RelationRow in the derived RelationTable
		''' </summary>
		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(USERDATZUIDBERRow)
			End Get
		End Property

		''' <summary>
		''' Gets - the tablekind for this table in the derived RelationTable
		''' </summary>
		Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
			Get
				' This table holds at most one row per parent as far as USERDATZUIDBER_Row reads
				' it, since only the first row is used.
				Return PatConstants.enumTableKind.Relation
			End Get
		End Property

		''' <summary>
		''' Encapsulates a row in the RelationTable
		''' RelationTable ist derived from ModelRow
		''' </summary>
		Public Class USERDATZUIDBERRow
			Inherits ObroFen.Data.ModelRow

			''' <summary>
			''' ctor - row with table reference
			''' </summary>
			Public Sub New(table As USERDATZUIDBERTable)
				MyBase.New(table)
			End Sub

			''' <summary>
			''' Get - or Set - the column PKEY
			''' </summary>
			Public Property PKEY As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn, value)
				End Set
			End Property

			''' <summary>
			''' Get - or Set - the column REFPKEY
			''' </summary>
			Public Property REFPKEY As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
				End Set
			End Property

			''' <summary>
			''' Get - or Set - the column IDX
			''' </summary>
			Public Property IDX As Integer
				Get
					Return Me.Get(Of Integer)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn)
				End Get
				Set(value As Integer)
					Me.Set(Of Integer)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn, value)
				End Set
			End Property

			''' <summary>
			''' Get - or Set - the column ID
			''' </summary>
			Public Property ID As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn, value)
				End Set
			End Property

			''' <summary>
			''' Get - or Set - the column IDFIC
			''' </summary>
			Public Property IDFIC As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn, value)
				End Set
			End Property

			''' <summary>
			''' Get - or Set - the column IDQMODE
			''' </summary>
			Public Property IDQMODE As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
				End Set
			End Property

			''' <summary>
			''' Get - or Set - the column IDINFOCONDPARAM
			''' </summary>
			Public Property IDINFOCONDPARAM As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
				End Set
			End Property

			''' <summary>
			''' Get - or Set - the column IDDB
			''' </summary>
			Public Property IDDB As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn, value)
				End Set
			End Property

			''' <summary>
			''' Get - or Set - the column VALUE
			''' </summary>
			Public Property VALUE As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn)
				End Get
				Set(newValue As String)
					Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn, newValue)
				End Set
			End Property

			''' <summary>
			''' Get - or Set - the column VALUEFIC
			''' </summary>
			Public Property VALUEFIC As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
				End Set
			End Property

			''' <summary>
			''' Get - or Set - the column VALUEQMODE
			''' </summary>
			Public Property VALUEQMODE As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
				End Set
			End Property

			''' <summary>
			''' Get - or Set - the column VALUEINFOCONDPARAM
			''' </summary>
			Public Property VALUEINFOCONDPARAM As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			''' <summary>
			''' Get - or Set - the column VALUEDB
			''' </summary>
			Public Property VALUEDB As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
				End Set
			End Property


		End Class
	End Class

	''' <summary>
	''' Encapsulates the Special-Short-Table USERDATAENIDBER
	''' </summary>
	Public Class USERDATAENIDBERTable
		Inherits Specialized.ModelTable

		Public ReadOnly PKEYColumn As New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
		Public ReadOnly REFPKEYColumn As New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
		''' <summary>
		''' IDX defaults to 0, matching the first position the ensure getters assign.
		''' </summary>
		Public ReadOnly IDXColumn As New Generic.ModelColumn(Of Integer)("IDX", 0)
		Public ReadOnly IDColumn As New Generic.ModelColumn(Of String)("ID", Nothing)
		Public ReadOnly IDFICColumn As New Generic.ModelColumn(Of String)("IDFIC", Nothing)
		Public ReadOnly IDQMODEColumn As New Generic.ModelColumn(Of String)("IDQMODE", Nothing)
		Public ReadOnly IDINFOCONDPARAMColumn As New Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
		Public ReadOnly IDDBColumn As New Generic.ModelColumn(Of String)("IDDB", Nothing)
		Public ReadOnly VALUEColumn As New Generic.ModelColumn(Of String)("VALUE", Nothing)
		Public ReadOnly VALUEFICColumn As New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
		Public ReadOnly VALUEQMODEColumn As New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
		Public ReadOnly VALUEINFOCONDPARAMColumn As New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
		Public ReadOnly VALUEDBColumn As New Generic.ModelColumn(Of String)("VALUEDB", Nothing)

		''' <summary>
		''' ctor - Creates a new table
		''' </summary>
		Protected Sub New()
			MyBase.New("USERDATAENIDBER")
			AddColumns()

			' init class and run ColumnRelation customization
			InitClass()
		End Sub

		''' <summary>
		''' ctor - Creates a new child table in the scope of parentTable
		''' </summary>
		Public Sub New(parentTable As EAMSTable)
			' The parent table passed in is what the child table is later found through by name in
			' EAMSTable.
			MyBase.New("USERDATAENIDBER", parentTable)
			AddColumns()

			' init class and run ColumnRelation customization
			InitClass()
		End Sub

		''' <summary>
		''' Clone this table without data
		''' </summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			' The clone gets columns only and is not attached to any parent table.
			Return InitClone(New USERDATAENIDBERTable())
		End Function

		''' <summary>
		''' Add user defined columns
		''' </summary>
		Protected Sub AddColumns()
			Columns.Add(PKEYColumn) 'add column
			Columns.Add(REFPKEYColumn) 'add column
			Columns.Add(IDXColumn) 'add column
			Columns.Add(IDColumn) 'add column
			Columns.Add(IDFICColumn) 'add column
			Columns.Add(IDQMODEColumn) 'add column
			Columns.Add(IDINFOCONDPARAMColumn) 'add column
			Columns.Add(IDDBColumn) 'add column
			Columns.Add(VALUEColumn) 'add column
			Columns.Add(VALUEFICColumn) 'add column
			Columns.Add(VALUEQMODEColumn) 'add column
			Columns.Add(VALUEINFOCONDPARAMColumn) 'add column
			Columns.Add(VALUEDBColumn) 'add column
		End Sub

		''' <summary>
		''' Initialises a new row; must be overridden,
		''' so do insert in the virtual table work， userdefine initialization
		''' </summary>
		Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			' Child rows start keyed by their RowIdentifier. The ensure getters on EAMSRow
			' overwrite this with a GUID.
			result.Item(PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		''' <summary>
		''' Creates a new RelationRow
		''' </summary>
		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New USERDATAENIDBERRow(Me))
		End Function

		''' <summary>
		''' Gets - the type of the RelationRow in the derived RelationTable
		''' </summary>
		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(USERDATAENIDBERRow)
			End Get
		End Property

		''' <summary>
		''' Gets - the tablekind for this table in the derived RelationTable
		''' </summary>
		Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
			Get
				' This table holds at most one row per parent as far as USERDATAENIDBER_Row reads
				' it, since only the first row is used.
				Return PatConstants.enumTableKind.Relation
			End Get
		End Property

		''' <summary>
		''' Encapsulates a row in the RelationTable
		''' RelationTable ist derived from ModelRow
		''' </summary>
		Public Class USERDATAENIDBERRow
			Inherits ObroFen.Data.ModelRow

			''' <summary>
			''' ctor - row with table reference
			''' </summary>
			Public Sub New(table As USERDATAENIDBERTable)
				MyBase.New(table)
			End Sub

			''' <summary>
			''' Get - or Set - the column PKEY
			''' </summary>
			Public Property PKEY As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn, value)
				End Set
			End Property

			''' <summary>
			''' Get - or Set - the column REFPKEY
			''' </summary>
			Public Property REFPKEY As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
				End Set
			End Property

			''' <summary>
			''' Get - or Set - the column IDX
			''' </summary>
			Public Property IDX As Integer
				Get
					Return Me.Get(Of Integer)(DirectCast(_container, USERDATAENIDBERTable).IDXColumn)
				End Get
				Set(value As Integer)
					Me.Set(Of Integer)(DirectCast(_container, USERDATAENIDBERTable).IDXColumn, value)
				End Set
			End Property

			''' <summary>
			''' Get - or Set - the column ID
			''' </summary>
			Public Property ID As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDColumn, value)
				End Set
			End Property

			''' <summary>
			''' Get - or Set - the column IDFIC
			''' </summary>
			Public Property IDFIC As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn, value)
				End Set
			End Property

			''' <summary>
			''' Get - or Set - the column IDQMODE
			''' </summary>
			Public Property IDQMODE As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
				End Set
			End Property

			''' <summary>
			''' Get - or Set - the column IDINFOCONDPARAM
			''' </summary>
			Public Property IDINFOCONDPARAM As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
				End Set
			End Property

			''' <summary>
			''' Get - or Set - the column IDDB
			''' </summary>
			Public Property IDDB As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn, value)
				End Set
			End Property

			''' <summary>
			''' Get - or Set - the column VALUE
			''' </summary>
			Public Property VALUE As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn)
				End Get
				Set(newValue As String)
					Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn, newValue)
				End Set
			End Property

			''' <summary>
			''' Get - or Set - the column VALUEFIC
			''' </summary>
			Public Property VALUEFIC As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
				End Set
			End Property

			''' <summary>
			''' Get - or Set - the column VALUEQMODE
			''' </summary>
			Public Property VALUEQMODE As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
				End Set
			End Property

			''' <summary>
			''' Get - or Set - the column VALUEINFOCONDPARAM
			''' </summary>
			Public Property VALUEINFOCONDPARAM As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			''' <summary>
			''' Get - or Set - the column VALUEDB
			''' </summary>
			Public Property VALUEDB As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
				End Set
			End Property


		End Class
	End Class

	Partial Public Class EAMSRowView
		Inherits ModelRowView

		''' <summary>
		''' DisplayName lets bound grids and property editors show the plain column name without the
		''' EAMS_ prefix.
		''' </summary>
		<System.ComponentModel.DisplayName("BEZEICHNUNG")>
		Public Property EAMS_BEZEICHNUNG As String
			Get
				Return Me.Get(Of String)(DirectCast(_container, EAMSView).EAMS_BEZEICHNUNGColumn)
			End Get
			Set(ByVal Value As String)
				Me.Set(Of String)(DirectCast(_container, EAMSView).EAMS_BEZEICHNUNGColumn, Value)
			End Set
		End Property

		<System.ComponentModel.DisplayName("PKEY")>
		Public Property EAMS_PKEY As String
			Get
				' The value goes through the view column to EAMSTable's PKEY. Changing it does not
				' update REFPKEY on child rows already created.
				Return Me.Get(Of String)(DirectCast(_container, EAMSView).EAMS_PKEYColumn)
			End Get
			Set(ByVal Value As String)
				Me.Set(Of String)(DirectCast(_container, EAMSView).EAMS_PKEYColumn, Value)
			End Set
		End Property

	End Class

End Class
End Namespace
