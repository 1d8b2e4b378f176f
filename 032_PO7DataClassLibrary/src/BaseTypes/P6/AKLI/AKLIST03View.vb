' Models a text-content list whose rows each pair with a row of a child table that holds a value
' in several forms (VALUE, VALUEDB, VALUEFIC and others), and exposes both as one flat view. The
' parented AKLIST03Table constructor creates the TEXTFLDID child table and a relation from its own
' PKEY to the child's REFPKEY. Each AKLIST03Row reaches its child through the child table's
' REFPKEY index and creates that child on first read if none exists. AKLIST03View maps view
' columns onto the columns of both tables in CreateColumns, AKLIST03RowView reads and writes
' through those mapped columns, and CreateView picks the view constructor from the runtime type of
' the parent row.
Imports ObroFen.Common
Imports ObroFen.Common.CommonFunctions.Convert
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports PatConstants
Imports System.ComponentModel

Namespace BaseTypes.P6.AKLI
Partial Public Class AKLIST03View
	Inherits ObroFen.Data.Specialized.ModelView

#Region "inner Declarations"
	''' <summary>
	''' Table of text-content rows; each row is tied to rows of the TEXTFLDID child table whose
	''' REFPKEY equals its PKEY.
	''' </summary>
	Public Class AKLIST03Table
		Inherits ObroFen.Data.Specialized.ModelTable

		''' <summary>
		''' Marked as primary key; InitRow fills it with RowIdentifier when NewRow creates a row, so
		''' a row has a key before it is added.
		''' </summary>
		Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
		Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
		Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
		Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
		Public ReadOnly TEXTFLDCONTENTColumn As ModelColumn(Of String) = New ModelColumn(Of String)("TEXTFLDCONTENT", Nothing)

		''' <summary>
		''' Used by Clone; this path adds columns only and builds no child table and no relation.
		''' </summary>
		Protected Sub New()
			MyBase.New("AKLIST03")
			AddColumns()
			InitClass()
		End Sub

		Public Sub New(parentTable As AKLIView.AKLITable)
			MyBase.New("AKLIST03", parentTable)
			AddColumns()
			CreateChildTables()
			' CreateChildTables must run first, because the TEXTFLDID table looked up here by name
			' is only created there. The relation joins this table's PKEY to the child's REFPKEY.
			CreateRelation("AKLIST03_TEXTFLDID", Columns.Column("PKEY"), Me.Column("TEXTFLDID", "REFPKEY"), True)
			InitClass()
		End Sub

		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Return InitClone(New AKLIST03Table)
		End Function

		Protected Sub AddColumns()
			Columns.Add(PKEYColumn)
			Columns.Add(REFPKEYColumn)
			Columns.Add(REFPKEYMAINColumn)
			Columns.Add(IDXColumn)
			Columns.Add(TEXTFLDCONTENTColumn)
		End Sub

		''' <summary>
		''' Constructing TEXTFLDIDTable with Me as parent is the whole step; the local is not read
		''' again. Being Overridable, a subclass can change which child tables are built.
		''' </summary>
		Protected Overridable Sub CreateChildTables()
			Dim t As New TEXTFLDIDTable(Me)
		End Sub

		''' <summary>
		''' Nothing as parent gives a root view over this table. Each of the four known parent row
		''' kinds gives a view filtered under that row through parentRelation. Any other row type
		''' falls back to the base implementation.
		''' </summary>
		Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
			If parentRow Is Nothing Then
				Return New AKLIST03View(Me)
			ElseIf TypeOf parentRow Is AKLIView.AKLIRowView Then
				Return New AKLIST03View(CType(parentRow, AKLIView.AKLIRowView), parentRelation)
			ElseIf TypeOf parentRow Is AKLIView.AKLITable.AKLIRow Then
				Return New AKLIST03View(CType(parentRow, AKLIView.AKLITable.AKLIRow), parentRelation)
			ElseIf TypeOf parentRow Is AKLIST03RowView Then
				Return New AKLIST03View(CType(parentRow, AKLIST03RowView), parentRelation)
			ElseIf TypeOf parentRow Is AKLIST03Table.AKLIST03Row Then
				Return New AKLIST03View(CType(parentRow, AKLIST03Table.AKLIST03Row), parentRelation)
			End If

			Return MyBase.CreateView(parentRelation, parentRow)
		End Function

		''' <summary>
		''' The key comes from the row itself, so a caller may still overwrite it afterwards, as
		''' TEXTFLDID_Row does with a GUID.
		''' </summary>
		Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result.Item(PrimaryKeyColumn) = result.RowIdentifier()

			Return result
		End Function

		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New AKLIST03Row(Me))
		End Function

		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(AKLIST03Row)
			End Get
		End Property

		''' <summary>
		''' Marks this as a virtual table; the child table reports ttVirtualChildTable instead.
		''' </summary>
		Public Overrides ReadOnly Property TableKind As enumTableKind
			Get
				Return enumTableKind.ttVirtualTable
			End Get
		End Property

		''' <summary>
		''' Typed row; every property reads or writes through the column objects of the owning
		''' AKLIST03Table, reached by casting _container.
		''' </summary>
		Public Class AKLIST03Row
			Inherits ObroFen.Data.ModelRow

			Sub New(table As AKLIST03Table)
				MyBase.New(table)
			End Sub

			Property PKEY As String
				Get
					Return MyBase.Get(Of String)(DirectCast(_container, AKLIST03Table).PKEYColumn)
				End Get
				Set(value As String)
					MyBase.Set(Of String)(DirectCast(_container, AKLIST03Table).PKEYColumn, value)
				End Set
			End Property

			Property REFPKEY As String
				Get
					Return MyBase.Get(Of String)(DirectCast(_container, AKLIST03Table).REFPKEYColumn)
				End Get
				Set(value As String)
					MyBase.Set(Of String)(DirectCast(_container, AKLIST03Table).REFPKEYColumn, value)
				End Set
			End Property

			Property REFPKEYMAIN As String
				Get
					Return MyBase.Get(Of String)(DirectCast(_container, AKLIST03Table).REFPKEYMAINColumn)
				End Get
				Set(value As String)
					MyBase.Set(Of String)(DirectCast(_container, AKLIST03Table).REFPKEYMAINColumn, value)
				End Set
			End Property

			Property IDX As Integer
				Get
					Return MyBase.Get(Of Integer)(DirectCast(_container, AKLIST03Table).IDXColumn)
				End Get
				Set(value As Integer)
					MyBase.Set(Of Integer)(DirectCast(_container, AKLIST03Table).IDXColumn, value)
				End Set
			End Property

			Property TEXTFLDCONTENT As String
				Get
					Return MyBase.Get(Of String)(DirectCast(_container, AKLIST03Table).TEXTFLDCONTENTColumn)
				End Get
				Set(value As String)
					MyBase.Set(Of String)(DirectCast(_container, AKLIST03Table).TEXTFLDCONTENTColumn, value)
				End Set
			End Property

			''' <summary>
			''' Finds the child row whose REFPKEY equals this row's PKEY. If several match, only the
			''' first is used. If none exists, one is created and added, so reading this property
			''' can change the child table.
			''' </summary>
			Public ReadOnly Property TEXTFLDID_Row As TEXTFLDIDTable.TEXTFLDIDRow
				Get
					Dim t As TEXTFLDIDTable = GetSafeChildTableProperties("TEXTFLDID")
					' The lookup goes through the index on the child's REFPKEY column and returns
					' every row keyed by this PKEY.
					Dim rds As ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY)

					' Count is an Integer here; any nonzero count converts to True.
					If rds.Count Then
						Return CType(rds(0), TEXTFLDIDTable.TEXTFLDIDRow)
					Else
						' Inside the Get, assigning to the property name sets its return value.
						' The following TEXTFLDID_Row references use that local value and do not
						' call the getter again.
						TEXTFLDID_Row = CType(t.NewRow(), TEXTFLDIDTable.TEXTFLDIDRow)
						' Replaces the RowIdentifier key set by InitRow with a fresh GUID written
						' as 32 hex digits without hyphens.
						TEXTFLDID_Row.PKEY = System.Guid.NewGuid.ToString("N")
						TEXTFLDID_Row.REFPKEY = PKEY
						t.AddRow(TEXTFLDID_Row)
					End If
				End Get
			End Property

			''' <summary>
			''' The getter returns the child's VALUEDB and goes through TEXTFLDID_Row, so it creates
			''' the child row if none exists.
			''' </summary>
			Public Property TEXTFLDID As String
				Get
					Return Me.TEXTFLDID_Row.VALUEDB
				End Get
				Set(value As String)
					With Me.TEXTFLDID_Row
						' Writes only when the value differs. Example: with VALUEDB "X", setting
						' "X" changes nothing, while setting "Y" sets both VALUEDB and VALUE to
						' "Y".
						If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
							.VALUEDB = value
							.VALUE = value
						End If
					End With
				End Set
			End Property

			''' <summary>
			''' Returns the child's VALUE, which the TEXTFLDID setter keeps equal to VALUEDB until
			''' VALUE is changed some other way.
			''' </summary>
			Public ReadOnly Property TEXTFLDID_DESC As String
				Get
					Return Me.TEXTFLDID_Row.VALUE
				End Get
			End Property

		End Class

	End Class

	''' <summary>
	''' Child table of AKLIST03Table; its rows point to their parent row through REFPKEY and carry
	''' the value in several columns.
	''' </summary>
	Public Class TEXTFLDIDTable
		Inherits ObroFen.Data.Specialized.ModelTable

		Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
		Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
		Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
		Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
		Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
		Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
		Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
		Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)

		Protected Sub New()
			MyBase.New("TEXTFLDID")
			AddColumns()
			InitClass()
		End Sub

		''' <summary>
		''' Unlike the parent table, this constructor creates no child tables and no relations.
		''' </summary>
		Public Sub New(parentTable As AKLIST03Table)
			MyBase.New("TEXTFLDID", parentTable)
			AddColumns()
			InitClass()
		End Sub

		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Return InitClone(New TEXTFLDIDTable)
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
		''' Same rule as the parent table: a new row's primary key is set to its RowIdentifier.
		''' </summary>
		Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result.Item(PrimaryKeyColumn) = result.RowIdentifier()

			Return result
		End Function

		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New TEXTFLDIDRow(Me))
		End Function

		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(TEXTFLDIDRow)
			End Get
		End Property

		Public Overrides ReadOnly Property TableKind As enumTableKind
			Get
				Return enumTableKind.ttVirtualChildTable
			End Get
		End Property


		''' <summary>
		''' Typed row; every property casts _container to TEXTFLDIDTable to reach its column
		''' objects.
		''' </summary>
		Public Class TEXTFLDIDRow
			Inherits ObroFen.Data.ModelRow

			Sub New(table As TEXTFLDIDTable)
				MyBase.New(table)
			End Sub

			Property PKEY As String
				Get
					Return MyBase.Get(Of String)(DirectCast(_container, TEXTFLDIDTable).PKEYColumn)
				End Get
				Set(value As String)
					MyBase.Set(Of String)(DirectCast(_container, TEXTFLDIDTable).PKEYColumn, value)
				End Set
			End Property

			Property REFPKEY As String
				Get
					Return MyBase.Get(Of String)(DirectCast(_container, TEXTFLDIDTable).REFPKEYColumn)
				End Get
				Set(value As String)
					MyBase.Set(Of String)(DirectCast(_container, TEXTFLDIDTable).REFPKEYColumn, value)
				End Set
			End Property

			Property IDX As Integer
				Get
					Return MyBase.Get(Of Integer)(DirectCast(_container, TEXTFLDIDTable).IDXColumn)
				End Get
				Set(value As Integer)
					MyBase.Set(Of Integer)(DirectCast(_container, TEXTFLDIDTable).IDXColumn, value)
				End Set
			End Property

			Property VALUE As String
				Get
					Return MyBase.Get(Of String)(DirectCast(_container, TEXTFLDIDTable).VALUEColumn)
				End Get
				Set(value As String)
					MyBase.Set(Of String)(DirectCast(_container, TEXTFLDIDTable).VALUEColumn, value)
				End Set
			End Property

			Property VALUEFIC As String
				Get
					Return MyBase.Get(Of String)(DirectCast(_container, TEXTFLDIDTable).VALUEFICColumn)
				End Get
				Set(value As String)
					MyBase.Set(Of String)(DirectCast(_container, TEXTFLDIDTable).VALUEFICColumn, value)
				End Set
			End Property

			Property VALUEQMODE As String
				Get
					Return MyBase.Get(Of String)(DirectCast(_container, TEXTFLDIDTable).VALUEQMODEColumn)
				End Get
				Set(value As String)
					MyBase.Set(Of String)(DirectCast(_container, TEXTFLDIDTable).VALUEQMODEColumn, value)
				End Set
			End Property

			Property VALUEINFOCONDPARAM As String
				Get
					Return MyBase.Get(Of String)(DirectCast(_container, TEXTFLDIDTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					MyBase.Set(Of String)(DirectCast(_container, TEXTFLDIDTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			Property VALUEDB As String
				Get
					Return MyBase.Get(Of String)(DirectCast(_container, TEXTFLDIDTable).VALUEDBColumn)
				End Get
				Set(value As String)
					MyBase.Set(Of String)(DirectCast(_container, TEXTFLDIDTable).VALUEDBColumn, value)
				End Set
			End Property

		End Class

	End Class

	Partial Public Class AKLIST03RowView
		Inherits ModelRowView

		''' <summary>
		''' Each property casts _container to AKLIST03View and uses the view column that
		''' CreateColumns assigned.
		''' </summary>
		<DisplayName("TEXTFLDCONTENT")>
		Public Property AKLIST03_TEXTFLDCONTENT As String
			Get
				Return MyBase.Get(Of String)(DirectCast(_container, AKLIST03View).AKLIST03_TEXTFLDCONTENTColumn)
			End Get
			Set(value As String)
				MyBase.Set(Of String)(DirectCast(_container, AKLIST03View).AKLIST03_TEXTFLDCONTENTColumn, value)
			End Set
		End Property

		''' <summary>
		''' The display names follow the row properties of AKLIST03Row. VALUE is shown as
		''' TEXTFLDID_DESC, and VALUEDB (below) is shown as TEXTFLDID.
		''' </summary>
		<DisplayName("TEXTFLDID_DESC")>
		Public Property TEXTFLDID_VALUE As String
			Get
				Return MyBase.Get(Of String)(DirectCast(_container, AKLIST03View).TEXTFLDID_VALUEColumn)
			End Get
			Set(value As String)
				MyBase.Set(Of String)(DirectCast(_container, AKLIST03View).TEXTFLDID_VALUEColumn, value)
			End Set
		End Property

		<DisplayName("TEXTFLDID_VALUEFIC")>
		Public Property TEXTFLDID_VALUEFIC As String
			Get
				Return MyBase.Get(Of String)(DirectCast(_container, AKLIST03View).TEXTFLDID_VALUEFICColumn)
			End Get
			Set(value As String)
				MyBase.Set(Of String)(DirectCast(_container, AKLIST03View).TEXTFLDID_VALUEFICColumn, value)
			End Set
		End Property

		<DisplayName("TEXTFLDID_VALUEQMODE")>
		Public Property TEXTFLDID_VALUEQMODE As String
			Get
				Return MyBase.Get(Of String)(DirectCast(_container, AKLIST03View).TEXTFLDID_VALUEQMODEColumn)
			End Get
			Set(value As String)
				MyBase.Set(Of String)(DirectCast(_container, AKLIST03View).TEXTFLDID_VALUEQMODEColumn, value)
			End Set
		End Property

		<DisplayName("TEXTFLDID_VALUEINFOCONDPARAM")>
		Public Property TEXTFLDID_VALUEINFOCONDPARAM As String
			Get
				Return MyBase.Get(Of String)(DirectCast(_container, AKLIST03View).TEXTFLDID_VALUEINFOCONDPARAMColumn)
			End Get
			Set(value As String)
				MyBase.Set(Of String)(DirectCast(_container, AKLIST03View).TEXTFLDID_VALUEINFOCONDPARAMColumn, value)
			End Set
		End Property

		<DisplayName("TEXTFLDID")>
		Public Property TEXTFLDID_VALUEDB As String
			Get
				Return MyBase.Get(Of String)(DirectCast(_container, AKLIST03View).TEXTFLDID_VALUEDBColumn)
			End Get
			Set(value As String)
				MyBase.Set(Of String)(DirectCast(_container, AKLIST03View).TEXTFLDID_VALUEDBColumn, value)
			End Set
		End Property

	End Class

#End Region

#Region "View Declarations"
	''' <summary>
	''' These fields stay Nothing until CreateColumns runs, so the matching properties and row-view
	''' accessors return Nothing or fail before then.
	''' </summary>
	Protected _AKLIST03_TEXTFLDCONTENTColumn As ModelColumn(Of String, String)
	Protected _TEXTFLDID_VALUEColumn As ModelColumn(Of String, String)
	Protected _TEXTFLDID_VALUEFICColumn As ModelColumn(Of String, String)
	Protected _TEXTFLDID_VALUEQMODEColumn As ModelColumn(Of String, String)
	Protected _TEXTFLDID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
	Protected _TEXTFLDID_VALUEDBColumn As ModelColumn(Of String, String)

	''' <summary>
	''' Every constructor uses the view name AKLI_AKLIST03. This one builds a root view over the
	''' table, and the others build views under a parent row and relation.
	''' </summary>
	Public Sub New(mt As AKLIST03Table)
		MyBase.New("AKLI_AKLIST03", mt)
	End Sub

	Public Sub New(parentRow As AKLIView.AKLIRowView, relation As ModelRelation)
		MyBase.New("AKLI_AKLIST03", parentRow, relation)
	End Sub

	Public Sub New(parentRow As AKLIView.AKLITable.AKLIRow, relation As ModelRelation)
		MyBase.New("AKLI_AKLIST03", parentRow, relation)
	End Sub

	Public Sub New(parentRow As AKLIST03RowView, relation As ModelRelation)
		MyBase.New("AKLI_AKLIST03", parentRow, relation)
	End Sub

	Public Sub New(parentRow As AKLIST03Table.AKLIST03Row, relation As ModelRelation)
		MyBase.New("AKLI_AKLIST03", parentRow, relation)
	End Sub

	''' <summary>
	''' Finds both tables by name and casts them to their typed classes. Each view column pairs a
	''' flat name (table_column) with the table column it maps to. The order of the Columns.Add
	''' calls sets the view's column order.
	''' </summary>
	Protected Overrides Sub CreateColumns()
		Dim AKLIST03 As AKLIST03Table = Tables("AKLIST03")
		Dim TEXTFLDID As TEXTFLDIDTable = Tables("TEXTFLDID")
		_AKLIST03_TEXTFLDCONTENTColumn = New ModelColumn(Of String, String)("AKLIST03_TEXTFLDCONTENT", AKLIST03.TEXTFLDCONTENTColumn)
		Columns.Add(_AKLIST03_TEXTFLDCONTENTColumn)

		_TEXTFLDID_VALUEColumn = New ModelColumn(Of String, String)("TEXTFLDID_VALUE", TEXTFLDID.VALUEColumn)
		Columns.Add(_TEXTFLDID_VALUEColumn)

		_TEXTFLDID_VALUEFICColumn = New ModelColumn(Of String, String)("TEXTFLDID_VALUEFIC", TEXTFLDID.VALUEFICColumn)
		Columns.Add(_TEXTFLDID_VALUEFICColumn)

		_TEXTFLDID_VALUEQMODEColumn = New ModelColumn(Of String, String)("TEXTFLDID_VALUEQMODE", TEXTFLDID.VALUEQMODEColumn)
		Columns.Add(_TEXTFLDID_VALUEQMODEColumn)

		_TEXTFLDID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("TEXTFLDID_VALUEINFOCONDPARAM", TEXTFLDID.VALUEINFOCONDPARAMColumn)
		Columns.Add(_TEXTFLDID_VALUEINFOCONDPARAMColumn)

		_TEXTFLDID_VALUEDBColumn = New ModelColumn(Of String, String)("TEXTFLDID_VALUEDB", TEXTFLDID.VALUEDBColumn)
		Columns.Add(_TEXTFLDID_VALUEDBColumn)

	End Sub

	''' <summary>
	''' Read-only access to the mapped columns, used by AKLIST03RowView and by callers that need the
	''' column objects.
	''' </summary>
	Public ReadOnly Property AKLIST03_TEXTFLDCONTENTColumn As ModelColumn(Of String, String)
		Get
			Return _AKLIST03_TEXTFLDCONTENTColumn
		End Get
	End Property

	Public ReadOnly Property TEXTFLDID_VALUEColumn As ModelColumn(Of String, String)
		Get
			Return _TEXTFLDID_VALUEColumn
		End Get
	End Property

	Public ReadOnly Property TEXTFLDID_VALUEFICColumn As ModelColumn(Of String, String)
		Get
			Return _TEXTFLDID_VALUEFICColumn
		End Get
	End Property

	Public ReadOnly Property TEXTFLDID_VALUEQMODEColumn As ModelColumn(Of String, String)
		Get
			Return _TEXTFLDID_VALUEQMODEColumn
		End Get
	End Property

	Public ReadOnly Property TEXTFLDID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Get
			Return _TEXTFLDID_VALUEINFOCONDPARAMColumn
		End Get
	End Property

	Public ReadOnly Property TEXTFLDID_VALUEDBColumn As ModelColumn(Of String, String)
		Get
			Return _TEXTFLDID_VALUEDBColumn
		End Get
	End Property

	''' <summary>
	''' Wraps each inner row in AKLIST03RowView so its typed properties are available; RowType
	''' reports the same type.
	''' </summary>
	Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
		Return New AKLIST03RowView(Me, innerRow)
	End Function

	Public Overrides ReadOnly Property RowType As Type
		Get
			Return GetType(AKLIST03RowView)
		End Get
	End Property
#End Region

End Class
End Namespace
