' Describes one child table under the COMBOBOXDEF table and a view over it. The table has two
' string columns, BEZEICHNUNG tagged "DESC" and PKEY tagged "KEY", plus three bookkeeping columns:
' a row GUID that serves as primary key, a parent-row GUID and an integer row index. CreateView
' picks a view constructor from the runtime type of the parent row. The view then finds the table
' by its name "COMBOBOXDEF_VALUEST00" and wraps the two string columns under prefixed names. New
' inner rows are wrapped in COMBOBOXDEF_VALUEST00RowView objects, whose properties read and write
' through those wrapped columns.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.PO.AKTE
	Partial Public Class COMBOBOXDEF_VALUEST00View
		Inherits ObroFen.Data.Specialized.ModelView

#Region "Table"
		''' <summary>
		''' Holds the stored columns; the view further down only wraps two of them.
		''' </summary>
		Public Class COMBOBOXDEF_VALUEST00Table
			Inherits ObroFen.Data.Specialized.ModelTable

			' Felder sind als public deklariert, um den direkten Zugriff aus externen DLL's zu unterstützen.
			Public ReadOnly BEZEICHNUNGColumn As New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
			Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing)

			''' <summary>
			''' Clone uses this parameterless constructor to build an empty table of the same type,
			''' which it hands to InitClone.
			''' </summary>
			Protected Sub New()
				MyBase.New("COMBOBOXDEF_VALUEST00")
				' Both constructors call AddColumns and then InitClass in the same order, so a
				' table built either way has the same column layout.
				AddColumns()
				InitClass()
			End Sub

			Public Sub New(ByVal parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
				MyBase.New("COMBOBOXDEF_VALUEST00", parentTable)
				AddColumns()
				InitClass()
			End Sub

			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New COMBOBOXDEF_VALUEST00Table())
			End Function

			''' <summary>
			''' The "ColFunction" tags mark which column holds the description and which the key.
			''' The three columns with the "¤" prefix have no typed field, so they are reached by
			''' name lookup.
			''' </summary>
			Protected Sub AddColumns()
				Columns.Add(BEZEICHNUNGColumn)
				BEZEICHNUNGColumn.ExtendedProperties("ColFunction") = "DESC"
				Columns.Add(PKEYColumn)
				PKEYColumn.ExtendedProperties("ColFunction") = "KEY"
				' IsPKey makes the row GUID the table's key; InitRow fills it from the row's own
				' identifier.
				Columns.Add(New GuidColumn("¤RowIdentifier") With {.IsPKey = True})
				' The GuidColumn instance is not kept in a field, so it is found again by table
				' and column name to set its flag.
				Column("COMBOBOXDEF_VALUEST00", "¤RowIdentifier").ExtendedProperties("IsGuidColumn") = True
				Columns.Add(New GuidColumn("¤ParentRowIdentifier"))
				Column("COMBOBOXDEF_VALUEST00", "¤ParentRowIdentifier").ExtendedProperties("IsGuidColumn") = True
				' The row index starts at 0 for every new row.
				Columns.Add(New ModelColumn(Of Integer)("¤RowIndex", 0))
			End Sub

			''' <summary>
			''' A Nothing parent gives an unparented view over this table. Parent rows of the
			''' COMBOBOXDEF type or of this table's own type, as either row or row view, get the
			''' matching constructor and the relation. Any other parent type goes to the base
			''' implementation.
			''' </summary>
			Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
				If parentRow Is Nothing Then
					Return New COMBOBOXDEF_VALUEST00View(Me)
				ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
					Return New COMBOBOXDEF_VALUEST00View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
				ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
					Return New COMBOBOXDEF_VALUEST00View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
				ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView Then
					Return New COMBOBOXDEF_VALUEST00View(DirectCast(parentRow, COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView), parentRelation)
				ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row Then
					Return New COMBOBOXDEF_VALUEST00View(DirectCast(parentRow, COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row), parentRelation)
				Else
					Return MyBase.CreateView(parentRelation, parentRow)
				End If
			End Function

			''' <summary>
			''' Copies the row's RowIdentifier into PrimaryKeyColumn, so a new row's key equals its
			''' identifier.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			''' <summary>
			''' Rows created here always pass through InitRow, so their key is set before the caller
			''' sees them.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New COMBOBOXDEF_VALUEST00Row(Me))
			End Function

			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(COMBOBOXDEF_VALUEST00Row)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.enSpecialized
				End Get
			End Property

			Public Class COMBOBOXDEF_VALUEST00Row
				Inherits ObroFen.Data.ModelRow

				''' <summary>
				''' The properties below cast _container to this table type to reach the column
				''' fields. That cast fails for a row held by another table type.
				''' </summary>
				Public Sub New(ByVal table As COMBOBOXDEF_VALUEST00Table)
					MyBase.New(table)
				End Sub

				Public Property BEZEICHNUNG As String
					Get
						Return MyBase.Get(DirectCast(_container, COMBOBOXDEF_VALUEST00Table).BEZEICHNUNGColumn)
					End Get
					Set(ByVal value As String)
						MyBase.Set(DirectCast(_container, COMBOBOXDEF_VALUEST00Table).BEZEICHNUNGColumn, value)
					End Set
				End Property

				Public Property PKEY As String
					Get
						Return MyBase.Get(DirectCast(_container, COMBOBOXDEF_VALUEST00Table).PKEYColumn)
					End Get
					Set(ByVal value As String)
						MyBase.Set(DirectCast(_container, COMBOBOXDEF_VALUEST00Table).PKEYColumn, value)
					End Set
				End Property

			End Class

		End Class
#End Region

#Region "Columns"

		''' <summary>
		''' These stay Nothing until CreateColumns has run.
		''' </summary>
		Protected _COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn As ModelColumn(Of String, String)
		Protected _COMBOBOXDEF_VALUEST00_PKEYColumn As ModelColumn(Of String, String)

#End Region

#Region "Constructors"

		''' <summary>
		''' Every constructor passes the same relation name, "COMBOBOXDEF_COMBOBOXDEF_VALUEST00",
		''' whether the view is unparented or hangs under a parent row.
		''' </summary>
		Public Sub New(ByVal mt As COMBOBOXDEF_VALUEST00Table)
			MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", mt)
		End Sub

		Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, ByVal relation As ModelRelation)
			MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As ModelRelation)
			MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView, ByVal relation As ModelRelation)
			MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row, ByVal relation As ModelRelation)
			MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", parentRow, relation)
		End Sub

#End Region

		Protected Overrides Sub CreateColumns()
			' The key "COMBOBOXDEF_VALUEST00" must equal the name given to the table's
			' constructors, or the lookup finds no table.
			Dim innerTable As COMBOBOXDEF_VALUEST00Table = DirectCast(_tables.Value("COMBOBOXDEF_VALUEST00"), COMBOBOXDEF_VALUEST00Table)
			' Each view column is named with the table prefix and wraps the matching table column.
			_COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST00_BEZEICHNUNG", innerTable.BEZEICHNUNGColumn)
			Columns.Add(_COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn)
			_COMBOBOXDEF_VALUEST00_PKEYColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST00_PKEY", innerTable.PKEYColumn)
			Columns.Add(_COMBOBOXDEF_VALUEST00_PKEYColumn)
		End Sub

		Public ReadOnly Property COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn As ModelColumn(Of String, String)
			Get
				Return Me._COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn
			End Get
		End Property

		Public ReadOnly Property COMBOBOXDEF_VALUEST00_PKEYColumn As ModelColumn(Of String, String)
			Get
				Return Me._COMBOBOXDEF_VALUEST00_PKEYColumn
			End Get
		End Property

		''' <summary>
		''' CType throws if the inner row is not a COMBOBOXDEF_VALUEST00Row.
		''' </summary>
		Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
			Return New COMBOBOXDEF_VALUEST00RowView(Me, CType(innerRow, COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row))
		End Function

		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(COMBOBOXDEF_VALUEST00RowView)
			End Get
		End Property

		Partial Public Class COMBOBOXDEF_VALUEST00RowView
			Inherits ModelRowView

			''' <summary>
			''' DisplayName shows the short column name in bound UIs, while the property keeps the
			''' table prefix.
			''' </summary>
			<DisplayName("BEZEICHNUNG")>
			Public Property COMBOBOXDEF_VALUEST00_BEZEICHNUNG As String
				Get
					Return MyBase.Get(DirectCast(_container, COMBOBOXDEF_VALUEST00View).COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn)
				End Get
				Set(ByVal value As String)
					MyBase.Set(DirectCast(_container, COMBOBOXDEF_VALUEST00View).COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn, value)
				End Set
			End Property

			<DisplayName("PKEY")>
			Public Property COMBOBOXDEF_VALUEST00_PKEY As String
				Get
					Return MyBase.Get(DirectCast(_container, COMBOBOXDEF_VALUEST00View).COMBOBOXDEF_VALUEST00_PKEYColumn)
				End Get
				Set(ByVal value As String)
					MyBase.Set(DirectCast(_container, COMBOBOXDEF_VALUEST00View).COMBOBOXDEF_VALUEST00_PKEYColumn, value)
				End Set
			End Property

		End Class

	End Class
End Namespace
