' Builds a flat view named NERO whose columns combine the fields of a NERO table row with the
' value fields of its CONTEXT child row, and defines both tables and their typed rows.
' NEROView.CreateColumns takes the NEROTable and CONTEXTTable out of the base view's table set and
' wraps each source column in a prefixed view column, which NERORowView then reads and writes. A
' NEROTable built from a document creates its NEROST01, NEROST02 and CONTEXT child tables and
' links each one to itself by matching the child's REFPKEY to its own PKEY. NERORow follows those
' links through an index on REFPKEY. It creates a CONTEXT row whenever none exists, and creates
' NEROST rows only when ensureRow is set.
Option Explicit On

Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic

Namespace BaseTypes.GS.NERO


	Partial Public Class NEROView
		Inherits ObroFen.Data.Specialized.ModelView

		''' <summary>
		''' View columns mirroring NEROTable columns under a NERO_ prefix. They are assigned only in
		''' CreateColumns and are Nothing before it runs. USERDATZUIDBER and USERDATAENIDBER have no
		''' counterpart in the view.
		''' </summary>
		Protected _NERO_BEZEICHNUNGColumn As ModelColumn(Of String, String)
		Protected _NERO_DBTABLENAMEColumn As ModelColumn(Of String, String)
		Protected _NERO_DESCRIPTIONColumn As ModelColumn(Of String, String)
		Protected _NERO_DOMAINColumn As ModelColumn(Of String, String)
		Protected _NERO_LOCKEDColumn As ModelColumn(Of Integer, Integer)
		Protected _NERO_MESSAGETEXTColumn As ModelColumn(Of String, String)
		Protected _NERO_NEROTYPEColumn As ModelColumn(Of Integer, Integer)
		Protected _NERO_PKEYColumn As ModelColumn(Of String, String)
		Protected _NERO_PRECHECKCONTEXTColumn As ModelColumn(Of String, String)
		''' <summary>
		''' Date is the VB keyword for System.DateTime, so the ModelColumn(Of DateTime, DateTime)
		''' built in CreateColumns fits this field.
		''' </summary>
		Protected _NERO_REFDATEColumn As ModelColumn(Of Date, Date)
		Protected _NERO_SQLCOMMANDColumn As ModelColumn(Of String, String)
		Protected _NERO_STATIONColumn As ModelColumn(Of String, String)
		Protected _NERO_TABS2DELETEColumn As ModelColumn(Of String, String)
		Protected _NERO_TESTFIRMColumn As ModelColumn(Of String, String)
		Protected _NERO_USERNAMEColumn As ModelColumn(Of String, String)
		' context table columns
		Protected _CONTEXT_VALUEColumn As ModelColumn(Of String, String)
		Protected _CONTEXT_VALUEDBColumn As ModelColumn(Of String, String)
		Protected _CONTEXT_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _CONTEXT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _CONTEXT_VALUEQMODEColumn As ModelColumn(Of String, String)

		''' <summary>
		''' Builds a new NEROTable from the document, which also creates its child tables and
		''' relations, and then views that table.
		''' </summary>
		Public Sub New(document As NERODocument)
			Me.New(New NEROTable(document))
		End Sub

		''' <summary>
		''' Hands the table to the base under the view name NERO. CreateColumns later expects the
		''' base's _tables to hold entries named NERO and CONTEXT.
		''' </summary>
		Public Sub New(mt As NEROTable)
			MyBase.New("NERO", mt)
		End Sub

		''' <summary>
		''' Builds a view limited to the rows reached from a parent row view through the given
		''' relation. The overload below does the same starting from a raw NERORow.
		''' </summary>
		Public Sub New(parentRow As NERORowView, relation As ModelRelation)
			MyBase.New("NERO", parentRow, relation)
		End Sub

		Public Sub New(parentRow As NEROTable.NERORow, relation As ModelRelation)
			MyBase.New("NERO", parentRow, relation)
		End Sub

		''' <summary>
		''' The base view calls this to fill Columns. DirectCast throws InvalidCastException if the
		''' NERO or CONTEXT entry in _tables is not of the expected table type. View columns are
		''' added alphabetically within each table, so their order differs from the order in
		''' NEROTable.AddColumns.
		''' </summary>
		Protected Overrides Sub CreateColumns()
			Dim mt As NEROTable = DirectCast(_tables.Value("NERO"), NEROTable)
			' pt supplies the source columns for the five CONTEXT_ view columns added after the
			' NERO ones.
			Dim pt As CONTEXTTable = DirectCast(_tables.Value("CONTEXT"), CONTEXTTable)

			' Add columns
			_NERO_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("NERO_BEZEICHNUNG", mt.BEZEICHNUNGColumn)
			' Each view column is added right after it is created, so its field and its slot in
			' Columns always hold the same instance.
			Columns.Add(_NERO_BEZEICHNUNGColumn)
			_NERO_DBTABLENAMEColumn = New ModelColumn(Of String, String)("NERO_DBTABLENAME", mt.DBTABLENAMEColumn)
			Columns.Add(_NERO_DBTABLENAMEColumn)
			_NERO_DESCRIPTIONColumn = New ModelColumn(Of String, String)("NERO_DESCRIPTION", mt.DESCRIPTIONColumn)
			Columns.Add(_NERO_DESCRIPTIONColumn)
			_NERO_DOMAINColumn = New ModelColumn(Of String, String)("NERO_DOMAIN", mt.DOMAINColumn)
			Columns.Add(_NERO_DOMAINColumn)
			_NERO_LOCKEDColumn = New ModelColumn(Of Integer, Integer)("NERO_LOCKED", mt.LOCKEDColumn)
			Columns.Add(_NERO_LOCKEDColumn)
			_NERO_MESSAGETEXTColumn = New ModelColumn(Of String, String)("NERO_MESSAGETEXT", mt.MESSAGETEXTColumn)
			Columns.Add(_NERO_MESSAGETEXTColumn)
			_NERO_NEROTYPEColumn = New ModelColumn(Of Integer, Integer)("NERO_NEROTYPE", mt.NEROTYPEColumn)
			Columns.Add(_NERO_NEROTYPEColumn)
			_NERO_PKEYColumn = New ModelColumn(Of String, String)("NERO_PKEY", mt.PKEYColumn)
			Columns.Add(_NERO_PKEYColumn)
			_NERO_PRECHECKCONTEXTColumn = New ModelColumn(Of String, String)("NERO_PRECHECKCONTEXT", mt.PRECHECKCONTEXTColumn)
			Columns.Add(_NERO_PRECHECKCONTEXTColumn)
			_NERO_REFDATEColumn = New ModelColumn(Of DateTime, DateTime)("NERO_REFDATE", mt.REFDATEColumn)
			Columns.Add(_NERO_REFDATEColumn)
			_NERO_SQLCOMMANDColumn = New ModelColumn(Of String, String)("NERO_SQLCOMMAND", mt.SQLCOMMANDColumn)
			Columns.Add(_NERO_SQLCOMMANDColumn)
			_NERO_STATIONColumn = New ModelColumn(Of String, String)("NERO_STATION", mt.STATIONColumn)
			Columns.Add(_NERO_STATIONColumn)
			_NERO_TABS2DELETEColumn = New ModelColumn(Of String, String)("NERO_TABS2DELETE", mt.TABS2DELETEColumn)
			Columns.Add(_NERO_TABS2DELETEColumn)
			_NERO_TESTFIRMColumn = New ModelColumn(Of String, String)("NERO_TESTFIRM", mt.TESTFIRMColumn)
			Columns.Add(_NERO_TESTFIRMColumn)
			_NERO_USERNAMEColumn = New ModelColumn(Of String, String)("NERO_USERNAME", mt.USERNAMEColumn)
			Columns.Add(_NERO_USERNAMEColumn)
			' Add context columns
			_CONTEXT_VALUEColumn = New ModelColumn(Of String, String)("CONTEXT_VALUE", pt.VALUEColumn)
			Columns.Add(_CONTEXT_VALUEColumn)
			_CONTEXT_VALUEDBColumn = New ModelColumn(Of String, String)("CONTEXT_VALUEDB", pt.VALUEDBColumn)
			Columns.Add(_CONTEXT_VALUEDBColumn)
			_CONTEXT_VALUEFICColumn = New ModelColumn(Of String, String)("CONTEXT_VALUEFIC", pt.VALUEFICColumn)
			Columns.Add(_CONTEXT_VALUEFICColumn)
			_CONTEXT_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("CONTEXT_VALUEINFOCONDPARAM", pt.VALUEINFOCONDPARAMColumn)
			Columns.Add(_CONTEXT_VALUEINFOCONDPARAMColumn)
			_CONTEXT_VALUEQMODEColumn = New ModelColumn(Of String, String)("CONTEXT_VALUEQMODE", pt.VALUEQMODEColumn)
			Columns.Add(_CONTEXT_VALUEQMODEColumn)
		End Sub

		Public ReadOnly Property NERO_BEZEICHNUNGColumn As ModelColumn(Of String, String)
			Get
				Return _NERO_BEZEICHNUNGColumn
			End Get
		End Property

		Public ReadOnly Property NERO_DBTABLENAMEColumn As ModelColumn(Of String, String)
			Get
				Return _NERO_DBTABLENAMEColumn
			End Get
		End Property

		Public ReadOnly Property NERO_DESCRIPTIONColumn As ModelColumn(Of String, String)
			Get
				Return _NERO_DESCRIPTIONColumn
			End Get
		End Property

		Public ReadOnly Property NERO_DOMAINColumn As ModelColumn(Of String, String)
			Get
				Return _NERO_DOMAINColumn
			End Get
		End Property

		Public ReadOnly Property NERO_LOCKEDColumn As ModelColumn(Of Integer, Integer)
			Get
				Return _NERO_LOCKEDColumn
			End Get
		End Property

		Public ReadOnly Property NERO_MESSAGETEXTColumn As ModelColumn(Of String, String)
			Get
				Return _NERO_MESSAGETEXTColumn
			End Get
		End Property

		Public ReadOnly Property NERO_NEROTYPEColumn As ModelColumn(Of Integer, Integer)
			Get
				Return _NERO_NEROTYPEColumn
			End Get
		End Property

		Public ReadOnly Property NERO_PKEYColumn As ModelColumn(Of String, String)
			Get
				Return _NERO_PKEYColumn
			End Get
		End Property

		Public ReadOnly Property NERO_PRECHECKCONTEXTColumn As ModelColumn(Of String, String)
			Get
				Return _NERO_PRECHECKCONTEXTColumn
			End Get
		End Property

		Public ReadOnly Property NERO_REFDATEColumn As ModelColumn(Of Date, Date)
			Get
				Return _NERO_REFDATEColumn
			End Get
		End Property

		Public ReadOnly Property NERO_SQLCOMMANDColumn As ModelColumn(Of String, String)
			Get
				Return _NERO_SQLCOMMANDColumn
			End Get
		End Property

		Public ReadOnly Property NERO_STATIONColumn As ModelColumn(Of String, String)
			Get
				Return _NERO_STATIONColumn
			End Get
		End Property

		Public ReadOnly Property NERO_TABS2DELETEColumn As ModelColumn(Of String, String)
			Get
				Return _NERO_TABS2DELETEColumn
			End Get
		End Property

		Public ReadOnly Property NERO_TESTFIRMColumn As ModelColumn(Of String, String)
			Get
				Return _NERO_TESTFIRMColumn
			End Get
		End Property

		Public ReadOnly Property NERO_USERNAMEColumn As ModelColumn(Of String, String)
			Get
				Return _NERO_USERNAMEColumn
			End Get
		End Property

		Public ReadOnly Property CONTEXT_VALUEColumn As ModelColumn(Of String, String)
			Get
				Return _CONTEXT_VALUEColumn
			End Get
		End Property

		Public ReadOnly Property CONTEXT_VALUEDBColumn As ModelColumn(Of String, String)
			Get
				Return _CONTEXT_VALUEDBColumn
			End Get
		End Property

		Public ReadOnly Property CONTEXT_VALUEFICColumn As ModelColumn(Of String, String)
			Get
				Return _CONTEXT_VALUEFICColumn
			End Get
		End Property

		Public ReadOnly Property CONTEXT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
			Get
				Return _CONTEXT_VALUEINFOCONDPARAMColumn
			End Get
		End Property

		Public ReadOnly Property CONTEXT_VALUEQMODEColumn As ModelColumn(Of String, String)
			Get
				Return _CONTEXT_VALUEQMODEColumn
			End Get
		End Property

		''' <summary>
		''' Wraps each inner row supplied by the base in a NERORowView bound to this view.
		''' DirectCast throws InvalidCastException if the inner row is not a NERORow.
		''' </summary>
		Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
			Return New NERORowView(Me, DirectCast(innerRow, NEROTable.NERORow))
		End Function

		''' <summary>
		''' Reports NERORowView, the type that NewRow above produces for this view.
		''' </summary>
		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(NERORowView)
			End Get
		End Property

		''' <summary>
		''' Concrete NERO table. Each column is a ReadOnly field created with the instance and
		''' registered by AddColumns, and PKEY is flagged as the primary key.
		''' </summary>
		Public Class NEROTable
			Inherits ObroFen.Data.Specialized.ModelTable

			Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
			Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String) = New ModelColumn(Of String)("USERDATZUIDBER")
			Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String) = New ModelColumn(Of String)("USERDATAENIDBER")
			Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String) = New ModelColumn(Of String)("BEZEICHNUNG")
			Public ReadOnly REFDATEColumn As ModelColumn(Of Date) = New ModelColumn(Of Date)("REFDATE")
			Public ReadOnly DOMAINColumn As ModelColumn(Of String) = New ModelColumn(Of String)("DOMAIN")
			Public ReadOnly NEROTYPEColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("NEROTYPE")
			Public ReadOnly MESSAGETEXTColumn As ModelColumn(Of String) = New ModelColumn(Of String)("MESSAGETEXT")
			Public ReadOnly DESCRIPTIONColumn As ModelColumn(Of String) = New ModelColumn(Of String)("DESCRIPTION")
			Public ReadOnly TESTFIRMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("TESTFIRM")
			Public ReadOnly PRECHECKCONTEXTColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PRECHECKCONTEXT")
			Public ReadOnly SQLCOMMANDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("SQLCOMMAND")
			Public ReadOnly LOCKEDColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("LOCKED")
			Public ReadOnly USERNAMEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("USERNAME")
			Public ReadOnly STATIONColumn As ModelColumn(Of String) = New ModelColumn(Of String)("STATION")
			Public ReadOnly TABS2DELETEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("TABS2DELETE")
			Public ReadOnly DBTABLENAMEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("DBTABLENAME")


			''' <summary>
			''' Bare constructor used by Clone. Unlike the document constructor, it creates no child
			''' tables and no relations.
			''' </summary>
			Protected Sub New()
				MyBase.New("NERO")

				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Full constructor, which runs in a fixed order: columns, then child tables, then
			''' relations, then InitClass. The relations look up child columns by table name, so the
			''' child tables must already exist when they are created.
			''' </summary>
			Public Sub New(document As NERODocument)
				MyBase.New("NERO", document)
				AddColumns()

				' create child tables
				CreateChildTables()

				' create relations to child tables
				CreateRelation("NERO_NEROST01", Columns.Column("PKEY"), Column("NEROST01", "REFPKEY"), True)
				' Each relation joins this table's PKEY to the child's REFPKEY. This is the same
				' link that NERORow's child accessors follow through the REFPKEY index.
				CreateRelation("NERO_NEROST02", Columns.Column("PKEY"), Column("NEROST02", "REFPKEY"), True)
				CreateRelation("NERO_CONTEXT", Columns.Column("PKEY"), Column("CONTEXT", "REFPKEY"), True)

				InitClass()
			End Sub

			''' <summary>
			''' The table passed to InitClone comes from the bare constructor, so it brings no child
			''' tables or relations of its own.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New NEROTable())
			End Function

			''' <summary>
			''' Registers the 17 columns in declaration order, starting with the primary key.
			''' </summary>
			Protected Sub AddColumns()

				Columns.Add(PKEYColumn)
				Columns.Add(USERDATZUIDBERColumn)
				Columns.Add(USERDATAENIDBERColumn)
				Columns.Add(BEZEICHNUNGColumn)
				Columns.Add(REFDATEColumn)
				Columns.Add(DOMAINColumn)
				Columns.Add(NEROTYPEColumn)
				Columns.Add(MESSAGETEXTColumn)
				Columns.Add(DESCRIPTIONColumn)
				Columns.Add(TESTFIRMColumn)
				Columns.Add(PRECHECKCONTEXTColumn)
				Columns.Add(SQLCOMMANDColumn)
				Columns.Add(LOCKEDColumn)
				Columns.Add(USERNAMEColumn)
				Columns.Add(STATIONColumn)
				Columns.Add(TABS2DELETEColumn)
				Columns.Add(DBTABLENAMEColumn)

			End Sub

			''' <summary>
			''' Builds the three child tables with this table as their parent. Overridable: a
			''' subclass that replaces it must still supply tables named NEROST01, NEROST02 and
			''' CONTEXT, each with a REFPKEY column, because the relations and the NERORow accessors
			''' look them up by those names.
			''' </summary>
			Protected Overridable Sub CreateChildTables()

				Dim nerost01Table As New NEROST01View.NEROST01Table(Me)
				Dim nerost02Table As New NEROST02View.NEROST02Table(Me)

				' new Contexttable..
				Dim contextTable As New CONTEXTTable(Me)
			End Sub

			Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
				Return New NEROView(Me)
			End Function

			''' <summary>
			''' Seeds each new row's primary key with the base's initialPrimaryKeyValue. A row
			''' therefore needs its real PKEY set before children are linked, because new child rows
			''' copy PKEY into REFPKEY.
			''' </summary>
			Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(PrimaryKeyColumn) = initialPrimaryKeyValue
				Return result
			End Function

			''' <summary>
			''' Row factory for this table: creates a typed NERORow and passes it through InitRow.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New NERORow(Me))
			End Function

			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(NERORow)
				End Get
			End Property

			''' <summary>
			''' Marks NERO as a standard table, whereas CONTEXTTable reports SystemTable.
			''' </summary>
			Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.Standard
				End Get
			End Property

			''' <summary>
			''' Typed row. Each property reaches its column through the owning NEROTable, which it
			''' gets by casting _container.
			''' </summary>
			Public Class NERORow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(table As NEROTable)
					MyBase.New(table)
				End Sub

				''' <summary>
				''' PKEY is the value that child rows store in REFPKEY. Every child accessor below
				''' searches the REFPKEY index with the current PKEY.
				''' </summary>
				Public Property PKEY As String
					Get
						Return Me.Get(DirectCast(_container, NEROTable).PKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container, NEROTable).PKEYColumn, value)
					End Set
				End Property

				Public Property USERDATZUIDBER As String
					Get
						Return Me.Get(DirectCast(_container, NEROTable).USERDATZUIDBERColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container, NEROTable).USERDATZUIDBERColumn, value)
					End Set
				End Property

				Public Property USERDATAENIDBER As String
					Get
						Return Me.Get(DirectCast(_container, NEROTable).USERDATAENIDBERColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container, NEROTable).USERDATAENIDBERColumn, value)
					End Set
				End Property

				Public Property BEZEICHNUNG As String
					Get
						Return Me.Get(DirectCast(_container, NEROTable).BEZEICHNUNGColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container, NEROTable).BEZEICHNUNGColumn, value)
					End Set
				End Property

				Public Property REFDATE As Date
					Get
						Return Me.Get(DirectCast(_container, NEROTable).REFDATEColumn)
					End Get
					Set(ByVal value As Date)
						Me.Set(DirectCast(_container, NEROTable).REFDATEColumn, value)
					End Set
				End Property

				Public Property DOMAIN As String
					Get
						Return Me.Get(DirectCast(_container, NEROTable).DOMAINColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container, NEROTable).DOMAINColumn, value)
					End Set
				End Property

				Public Property NEROTYPE As Integer
					Get
						Return Me.Get(DirectCast(_container, NEROTable).NEROTYPEColumn)
					End Get
					Set(ByVal value As Integer)
						Me.Set(DirectCast(_container, NEROTable).NEROTYPEColumn, value)
					End Set
				End Property

				Public Property MESSAGETEXT As String
					Get
						Return Me.Get(DirectCast(_container, NEROTable).MESSAGETEXTColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container, NEROTable).MESSAGETEXTColumn, value)
					End Set
				End Property

				Public Property DESCRIPTION As String
					Get
						Return Me.Get(DirectCast(_container, NEROTable).DESCRIPTIONColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container, NEROTable).DESCRIPTIONColumn, value)
					End Set
				End Property

				Public Property TESTFIRM As String
					Get
						Return Me.Get(DirectCast(_container, NEROTable).TESTFIRMColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container, NEROTable).TESTFIRMColumn, value)
					End Set
				End Property

				Public Property PRECHECKCONTEXT As String
					Get
						Return Me.Get(DirectCast(_container, NEROTable).PRECHECKCONTEXTColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container, NEROTable).PRECHECKCONTEXTColumn, value)
					End Set
				End Property

				Public Property SQLCOMMAND As String
					Get
						Return Me.Get(DirectCast(_container, NEROTable).SQLCOMMANDColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container, NEROTable).SQLCOMMANDColumn, value)
					End Set
				End Property

				Public Property LOCKED As Integer
					Get
						Return Me.Get(DirectCast(_container, NEROTable).LOCKEDColumn)
					End Get
					Set(ByVal value As Integer)
						Me.Set(DirectCast(_container, NEROTable).LOCKEDColumn, value)
					End Set
				End Property

				Public Property USERNAME As String
					Get
						Return Me.Get(DirectCast(_container, NEROTable).USERNAMEColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container, NEROTable).USERNAMEColumn, value)
					End Set
				End Property

				Public Property STATION As String
					Get
						Return Me.Get(DirectCast(_container, NEROTable).STATIONColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container, NEROTable).STATIONColumn, value)
					End Set
				End Property

				Public Property TABS2DELETE As String
					Get
						Return Me.Get(DirectCast(_container, NEROTable).TABS2DELETEColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container, NEROTable).TABS2DELETEColumn, value)
					End Set
				End Property

				Public Property DBTABLENAME As String
					Get
						Return Me.Get(DirectCast(_container, NEROTable).DBTABLENAMEColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container, NEROTable).DBTABLENAMEColumn, value)
					End Set
				End Property

				' NEROST01
				Default Public ReadOnly Property NEROST01_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As NEROST01View.NEROST01Table.NEROST01Row
					Get
						' As the class's Default property, row(i) means NEROST01_Row(i). pc holds
						' the NEROST01 rows whose REFPKEY equals this row's PKEY, taken from the
						' index on REFPKEY.
						Dim result As NEROST01View.NEROST01Table.NEROST01Row
						Dim pt As NEROST01View.NEROST01Table = GetSafeChildTableProperties("NEROST01")
						' Rows(PKEY) selects the rows by key value. rowIndex then counts positions
						' within that selection; it is not compared with IDX.
						Dim pc As ModelRowCollection = pt.IndexContainer.GetIndex(pt.REFPKEYColumn).Rows(PKEY)
						' An existing row is returned whenever position rowIndex already exists in
						' pc.
						If pc.Count > rowIndex Then
							result = CType(pc(rowIndex), NEROST01View.NEROST01Table.NEROST01Row)
						Else
							' With ensureRow, rows are appended until position rowIndex exists,
							' and the last row created is returned. Without ensureRow the result
							' is Nothing.
							If ensureRow Then
								' Example: with two existing rows and rowIndex 3, there are two
								' passes, adding rows with IDX 2 and 3; the loop stops when
								' pc.Count reaches 4. The loop can only end because pc.Count grows
								' with each AddRow.
								Do
									result = pt.NewRow()
									' Each new child key is a fresh GUID in the N format: 32 hex
									' digits with no hyphens.
									result.PKEY = Guid.NewGuid().ToString("N")
									result.REFPKEY = PKEY
									' IDX records the row's position at creation and is read
									' before AddRow, so the first child gets 0.
									result.IDX = pc.Count
									pt.AddRow(result)
								Loop While pc.Count <= rowIndex
							Else
								result = Nothing
							End If
						End If

						Return result
					End Get
				End Property

				''' <summary>
				''' Enumerates the linked NEROST01 rows without creating any. The result is empty
				''' when no row shares this PKEY.
				''' </summary>
				Public ReadOnly Property NEROST01_Rows As IEnumerable(Of NEROST01View.NEROST01Table.NEROST01Row)
					Get
						Dim pt As NEROST01View.NEROST01Table = GetSafeChildTableProperties("NEROST01")
						Return pt.IndexContainer.GetIndex(pt.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of NEROST01View.NEROST01Table.NEROST01Row)()
					End Get
				End Property
				' NEROST02
				Public ReadOnly Property NEROST02_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As NEROST02View.NEROST02Table.NEROST02Row
					Get
						' Same lookup and on-demand creation as NEROST01_Row, but against
						' NEROST02. It is not the default property, so callers must name it.
						Dim result As NEROST02View.NEROST02Table.NEROST02Row
						Dim pt As NEROST02View.NEROST02Table = GetSafeChildTableProperties("NEROST02")
						Dim pc As ModelRowCollection = pt.IndexContainer.GetIndex(pt.REFPKEYColumn).Rows(PKEY)
						If pc.Count > rowIndex Then
							result = CType(pc(rowIndex), NEROST02View.NEROST02Table.NEROST02Row)
						Else
							If ensureRow Then
								Do
									result = pt.NewRow()
									result.PKEY = Guid.NewGuid().ToString("N")
									result.REFPKEY = PKEY
									result.IDX = pc.Count
									pt.AddRow(result)
								Loop While pc.Count <= rowIndex
							Else
								result = Nothing
							End If
						End If

						Return result
					End Get
				End Property

				Public ReadOnly Property NEROST02_Rows As IEnumerable(Of NEROST02View.NEROST02Table.NEROST02Row)
					Get
						Dim pt As NEROST02View.NEROST02Table = GetSafeChildTableProperties("NEROST02")
						' Lists the linked NEROST02 rows and never adds one.
						Return pt.IndexContainer.GetIndex(pt.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of NEROST02View.NEROST02Table.NEROST02Row)()
					End Get
				End Property
				' CONTEXT
				Public ReadOnly Property CONTEXT_Row As CONTEXTTable.CONTEXTRow
					Get
						' Treats CONTEXT as a single row per NERO row. The first linked row is
						' returned, and if none exists one is created and added, so even a read
						' can add a CONTEXT row.
						Dim result As CONTEXTTable.CONTEXTRow
						Dim pt As CONTEXTTable = GetSafeChildTableProperties("CONTEXT")
						Dim pc As ModelRowCollection = pt.IndexContainer.GetIndex(pt.REFPKEYColumn).Rows(PKEY)
						' If several rows share this PKEY, only pc(0) is used.
						If pc.Count <> 0 Then
							result = CType(pc(0), CONTEXTTable.CONTEXTRow)
						Else
							' NewRow sets PKEY to the RowIdentifier through CONTEXTTable.InitRow,
							' and the next line then replaces it with a GUID. IDX is not assigned
							' on this path.
							result = pt.NewRow()
							result.PKEY = Guid.NewGuid().ToString("N")
							result.REFPKEY = PKEY
							' The row is added before it is returned, so a later call finds it
							' through the index instead of creating a second one.
							pt.AddRow(result)
						End If
						Return result
					End Get
				End Property

				''' <summary>
				''' Reads VALUEDB of the context row, creating that row first if none exists.
				''' </summary>
				Public Property CONTEXT As String
					Get
						Return CONTEXT_Row.VALUEDB
					End Get
					Set(ByVal value As String)
						With CONTEXT_Row
							' Both fields are written only when the comparison reports a
							' difference. The same value goes into VALUEDB and VALUE, so
							' CONTEXT_DESC returns it afterwards too.
							If CommonFunctions.Compare.String(.VALUEDB, value) = False Then
								.VALUEDB = value
								.VALUE = value
							End If
						End With
					End Set
				End Property


				' context value
				Public ReadOnly Property CONTEXT_DESC As String
					Get
						' Returns VALUE of the context row. The CONTEXT setter keeps VALUE equal
						' to VALUEDB, but VALUE can also be set directly on the row.
						Return CONTEXT_Row.VALUE
					End Get
				End Property
			End Class

		End Class

		''' <summary>
		''' Child table holding the context values of NERO rows. Its rows are linked to NERO's PKEY
		''' through REFPKEY and are reached through NERORow.CONTEXT_Row.
		''' </summary>
		Public Class CONTEXTTable
			Inherits ObroFen.Data.Specialized.ModelTable

			Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
			Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX")
			Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")
			Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
			Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")


			''' <summary>
			''' Bare constructor used by Clone, built without a parent table.
			''' </summary>
			Protected Sub New()
				MyBase.New("CONTEXT")
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Constructor used by NEROTable.CreateChildTables; it passes the parent table to the
			''' base.
			''' </summary>
			Public Sub New(parentTable As NEROTable)
				MyBase.New("CONTEXT", parentTable)

				AddColumns()
				InitClass()
			End Sub

			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New CONTEXTTable())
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

			End Sub

			''' <summary>
			''' Unlike NEROTable, seeds the primary key from the row's own RowIdentifier.
			''' CONTEXT_Row later overwrites this key with a GUID.
			''' </summary>
			Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New CONTEXTRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(CONTEXTRow)
				End Get
			End Property

			''' <summary>
			''' SystemTable kind, as opposed to NEROTable's Standard.
			''' </summary>
			Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.SystemTable
				End Get
			End Property

			''' <summary>
			''' Typed CONTEXT row. Each property reaches its column by casting _container to
			''' CONTEXTTable.
			''' </summary>
			Public Class CONTEXTRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(table As CONTEXTTable)
					MyBase.New(table)
				End Sub

				Public Property PKEY As String
					Get
						Return Me.Get(DirectCast(_container, CONTEXTTable).PKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container, CONTEXTTable).PKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEY As String
					Get
						Return Me.Get(DirectCast(_container, CONTEXTTable).REFPKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container, CONTEXTTable).REFPKEYColumn, value)
					End Set
				End Property

				Public Property IDX As Integer
					Get
						Return Me.Get(DirectCast(_container, CONTEXTTable).IDXColumn)
					End Get
					Set(ByVal value As Integer)
						Me.Set(DirectCast(_container, CONTEXTTable).IDXColumn, value)
					End Set
				End Property

				Public Property VALUE As String
					Get
						Return Me.Get(DirectCast(_container, CONTEXTTable).VALUEColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container, CONTEXTTable).VALUEColumn, value)
					End Set
				End Property

				Public Property VALUEFIC As String
					Get
						Return Me.Get(DirectCast(_container, CONTEXTTable).VALUEFICColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container, CONTEXTTable).VALUEFICColumn, value)
					End Set
				End Property

				Public Property VALUEQMODE As String
					Get
						Return Me.Get(DirectCast(_container, CONTEXTTable).VALUEQMODEColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container, CONTEXTTable).VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM As String
					Get
						Return Me.Get(DirectCast(_container, CONTEXTTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container, CONTEXTTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				''' <summary>
				''' VALUEDB is what NERORow.CONTEXT reads. Its setter writes VALUEDB together with
				''' VALUE.
				''' </summary>
				Public Property VALUEDB As String
					Get
						Return Me.Get(DirectCast(_container, CONTEXTTable).VALUEDBColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(DirectCast(_container, CONTEXTTable).VALUEDBColumn, value)
					End Set
				End Property

			End Class

		End Class

		Partial Public Class NERORowView
			Inherits ModelRowView


			''' <summary>
			''' Each property resolves its view column through the containing NEROView, then
			''' converts it with CType to the single-type ModelColumn used by the row's Get and Set.
			''' DisplayName shows the source column name without the NERO_ prefix.
			''' </summary>
			<System.ComponentModel.DisplayName("BEZEICHNUNG")>
			Public Property NERO_BEZEICHNUNG As String
				Get
					' DirectCast throws InvalidCastException if this row view belongs to a
					' container other than a NEROView.
					Return Me.Get(CType(DirectCast(_container, NEROView).NERO_BEZEICHNUNGColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					Me.Set(CType(DirectCast(_container, NEROView).NERO_BEZEICHNUNGColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("DBTABLENAME")>
			Public Property NERO_DBTABLENAME As String
				Get
					Return Me.Get(CType(DirectCast(_container, NEROView).NERO_DBTABLENAMEColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					Me.Set(CType(DirectCast(_container, NEROView).NERO_DBTABLENAMEColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("DESCRIPTION")>
			Public Property NERO_DESCRIPTION As String
				Get
					Return Me.Get(CType(DirectCast(_container, NEROView).NERO_DESCRIPTIONColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					Me.Set(CType(DirectCast(_container, NEROView).NERO_DESCRIPTIONColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("DOMAIN")>
			Public Property NERO_DOMAIN As String
				Get
					Return Me.Get(CType(DirectCast(_container, NEROView).NERO_DOMAINColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					Me.Set(CType(DirectCast(_container, NEROView).NERO_DOMAINColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("LOCKED")>
			Public Property NERO_LOCKED As Integer
				Get
					Return Me.Get(CType(DirectCast(_container, NEROView).NERO_LOCKEDColumn, ModelColumn(Of Integer)))
				End Get
				Set(ByVal value As Integer)
					Me.Set(CType(DirectCast(_container, NEROView).NERO_LOCKEDColumn, ModelColumn(Of Integer)), value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("MESSAGETEXT")>
			Public Property NERO_MESSAGETEXT As String
				Get
					Return Me.Get(CType(DirectCast(_container, NEROView).NERO_MESSAGETEXTColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					Me.Set(CType(DirectCast(_container, NEROView).NERO_MESSAGETEXTColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("NEROTYPE")>
			Public Property NERO_NEROTYPE As Integer
				Get
					Return Me.Get(CType(DirectCast(_container, NEROView).NERO_NEROTYPEColumn, ModelColumn(Of Integer)))
				End Get
				Set(ByVal value As Integer)
					Me.Set(CType(DirectCast(_container, NEROView).NERO_NEROTYPEColumn, ModelColumn(Of Integer)), value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("PKEY")>
			Public Property NERO_PKEY As String
				Get
					Return Me.Get(CType(DirectCast(_container, NEROView).NERO_PKEYColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					Me.Set(CType(DirectCast(_container, NEROView).NERO_PKEYColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("PRECHECKCONTEXT")>
			Public Property NERO_PRECHECKCONTEXT As String
				Get
					Return Me.Get(CType(DirectCast(_container, NEROView).NERO_PRECHECKCONTEXTColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					Me.Set(CType(DirectCast(_container, NEROView).NERO_PRECHECKCONTEXTColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("REFDATE")>
			Public Property NERO_REFDATE As Date
				Get
					Return Me.Get(CType(DirectCast(_container, NEROView).NERO_REFDATEColumn, ModelColumn(Of Date)))
				End Get
				Set(ByVal value As Date)
					Me.Set(CType(DirectCast(_container, NEROView).NERO_REFDATEColumn, ModelColumn(Of Date)), value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("SQLCOMMAND")>
			Public Property NERO_SQLCOMMAND As String
				Get
					Return Me.Get(CType(DirectCast(_container, NEROView).NERO_SQLCOMMANDColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					Me.Set(CType(DirectCast(_container, NEROView).NERO_SQLCOMMANDColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("STATION")>
			Public Property NERO_STATION As String
				Get
					Return Me.Get(CType(DirectCast(_container, NEROView).NERO_STATIONColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					Me.Set(CType(DirectCast(_container, NEROView).NERO_STATIONColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("TABS2DELETE")>
			Public Property NERO_TABS2DELETE As String
				Get
					Return Me.Get(CType(DirectCast(_container, NEROView).NERO_TABS2DELETEColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					Me.Set(CType(DirectCast(_container, NEROView).NERO_TABS2DELETEColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("TESTFIRM")>
			Public Property NERO_TESTFIRM As String
				Get
					Return Me.Get(CType(DirectCast(_container, NEROView).NERO_TESTFIRMColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					Me.Set(CType(DirectCast(_container, NEROView).NERO_TESTFIRMColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("USERNAME")>
			Public Property NERO_USERNAME As String
				Get
					Return Me.Get(CType(DirectCast(_container, NEROView).NERO_USERNAMEColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					Me.Set(CType(DirectCast(_container, NEROView).NERO_USERNAMEColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			''' <summary>
			''' The display names follow NERORow's naming: VALUE is shown as CONTEXT_DESC, and
			''' VALUEDB on the next property is shown as CONTEXT, matching the row properties that
			''' return each of them.
			''' </summary>
			<System.ComponentModel.DisplayName("CONTEXT_DESC")>
			Public Property CONTEXT_VALUE As String
				Get
					Return Me.Get(CType(DirectCast(_container, NEROView).CONTEXT_VALUEColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					Me.Set(CType(DirectCast(_container, NEROView).CONTEXT_VALUEColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("CONTEXT")>
			Public Property CONTEXT_VALUEDB As String
				Get
					Return Me.Get(CType(DirectCast(_container, NEROView).CONTEXT_VALUEDBColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					Me.Set(CType(DirectCast(_container, NEROView).CONTEXT_VALUEDBColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("CONTEXT_VALUEFIC")>
			Public Property CONTEXT_VALUEFIC As String
				Get
					Return Me.Get(CType(DirectCast(_container, NEROView).CONTEXT_VALUEFICColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					Me.Set(CType(DirectCast(_container, NEROView).CONTEXT_VALUEFICColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("CONTEXT_VALUEINFOCONDPARAM")>
			Public Property CONTEXT_VALUEINFOCONDPARAM As String
				Get
					Return Me.Get(CType(DirectCast(_container, NEROView).CONTEXT_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					Me.Set(CType(DirectCast(_container, NEROView).CONTEXT_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("CONTEXT_VALUEQMODE")>
			Public Property CONTEXT_VALUEQMODE As String
				Get
					Return Me.Get(CType(DirectCast(_container, NEROView).CONTEXT_VALUEQMODEColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					Me.Set(CType(DirectCast(_container, NEROView).CONTEXT_VALUEQMODEColumn, ModelColumn(Of String)), value)
				End Set
			End Property

		End Class

	End Class

End Namespace
