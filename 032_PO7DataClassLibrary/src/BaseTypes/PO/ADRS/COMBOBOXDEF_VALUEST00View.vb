' Presents a child table of COMBOBOXDEF with two string columns, BEZEICHNUNG tagged DESC and PKEY
' tagged KEY, through a nested ModelTable with a typed row class and an outer ModelView with a
' typed row-view class. The table builds its data and hidden columns in its constructors, and its
' CreateView picks the view constructor that fits the parent row it receives. The view's
' CreateColumns looks that table up by name and wraps each table column in a prefixed view column.
' NewRow then wraps each table row in a row view that reads and writes through those view columns.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PO.ADRS
	Public Class COMBOBOXDEF_VALUEST00View
		Inherits Specialized.ModelView

		''' <summary>
		''' All five constructors pass the same view name. They differ only in the anchor: the table
		''' itself, or a parent row or row view of COMBOBOXDEF or of this table, together with the
		''' relation that links it.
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

		Protected Overrides Sub CreateColumns()
			' The key is the name the nested table passes to its base constructor. DirectCast
			' throws InvalidCastException if _tables or the entry found under that key has another
			' type.
			Dim mt As COMBOBOXDEF_VALUEST00Table = DirectCast(DirectCast(_tables, ObroFen.Collections.Generic.PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("COMBOBOXDEF_VALUEST00"), COMBOBOXDEF_VALUEST00Table)

			' Each view column gets a prefixed name and the table column it reads through. The
			' row-view properties reach these columns via the protected fields, which stay Nothing
			' until this method has run.
			_COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn = New Generic.ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST00_BEZEICHNUNG", mt.BEZEICHNUNGColumn)
			Columns.Add(_COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn)

			_COMBOBOXDEF_VALUEST00_PKEYColumn = New Generic.ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST00_PKEY", mt.PKEYColumn)
			Columns.Add(_COMBOBOXDEF_VALUEST00_PKEYColumn)
		End Sub

		Protected _COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn As Generic.ModelColumn(Of String, String)
		Protected _COMBOBOXDEF_VALUEST00_PKEYColumn As Generic.ModelColumn(Of String, String)

		Public ReadOnly Property COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn As Generic.ModelColumn(Of String, String)
			Get
				Return _COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn
			End Get
		End Property

		Public ReadOnly Property COMBOBOXDEF_VALUEST00_PKEYColumn As Generic.ModelColumn(Of String, String)
			Get
				Return _COMBOBOXDEF_VALUEST00_PKEYColumn
			End Get
		End Property

		''' <summary>
		''' The cast rejects, with InvalidCastException, any inner row that is not a
		''' COMBOBOXDEF_VALUEST00Row, so no row view is ever built over another table's row.
		''' </summary>
		Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
			Return New COMBOBOXDEF_VALUEST00RowView(Me, DirectCast(innerRow, COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row))
		End Function

		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(COMBOBOXDEF_VALUEST00RowView)
			End Get
		End Property

		Public Class COMBOBOXDEF_VALUEST00Table
			Inherits Specialized.ModelTable

			Public ReadOnly BEZEICHNUNGColumn As Generic.ModelColumn(Of String)
			Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)


			''' <summary>
			''' Clone relies on this parentless constructor. The columns must exist before
			''' AddColumns adds them, and InitClass runs last, when every column is in place; the
			''' parent-table constructor below repeats the same order.
			''' </summary>
			Protected Sub New()
				MyBase.New("COMBOBOXDEF_VALUEST00")

				BEZEICHNUNGColumn = New Generic.ModelColumn(Of String)("BEZEICHNUNG")
				PKEYColumn = New Generic.ModelColumn(Of String)("PKEY")

				AddColumns()
				InitClass()
			End Sub

			Public Sub New(ByVal parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
				MyBase.New("COMBOBOXDEF_VALUEST00", parentTable)

				BEZEICHNUNGColumn = New Generic.ModelColumn(Of String)("BEZEICHNUNG")
				PKEYColumn = New Generic.ModelColumn(Of String)("PKEY")

				AddColumns()
				InitClass()
			End Sub


			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return MyBase.InitClone(New COMBOBOXDEF_VALUEST00Table)
			End Function

			''' <summary>
			''' After the two data columns come three hidden ones: a GUID ¤RowIdentifier flagged as
			''' primary key, a GUID ¤ParentRowIdentifier, and an integer ¤RowIndex created with 0 as
			''' its second argument.
			''' </summary>
			Protected Sub AddColumns()
				Columns.Add(BEZEICHNUNGColumn)
				BEZEICHNUNGColumn.ExtendedProperties("ColFunction") = "DESC"
				Columns.Add(PKEYColumn)
				PKEYColumn.ExtendedProperties("ColFunction") = "KEY"

				Columns.Add(New GuidColumn("¤RowIdentifier") With {.IsPKey = True})
				MyBase.Column("COMBOBOXDEF_VALUEST00", "¤RowIdentifier").ExtendedProperties("IsGuidColumn") = True
				Columns.Add(New GuidColumn("¤ParentRowIdentifier"))
				MyBase.Column("COMBOBOXDEF_VALUEST00", "¤ParentRowIdentifier").ExtendedProperties("IsGuidColumn") = True
				Columns.Add(New Generic.ModelColumn(Of Integer)("¤RowIndex", 0))
			End Sub

			''' <summary>
			''' Nothing yields a top-level view over this table. A row or row view of COMBOBOXDEF or
			''' of this table yields a view tied to it through parentRelation, each through its own
			''' overload. Any other row type falls through to the base method.
			''' </summary>
			Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
				If parentRow Is Nothing Then Return New COMBOBOXDEF_VALUEST00View(Me)
				If TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then Return New COMBOBOXDEF_VALUEST00View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
				If TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then Return New COMBOBOXDEF_VALUEST00View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
				If TypeOf parentRow Is COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView Then Return New COMBOBOXDEF_VALUEST00View(DirectCast(parentRow, COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView), parentRelation)
				If TypeOf parentRow Is COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row Then Return New COMBOBOXDEF_VALUEST00View(DirectCast(parentRow, COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row), parentRelation)
				Return MyBase.CreateView(parentRelation, parentRow)
			End Function

			''' <summary>
			''' Copies the row's RowIdentifier into whichever column the base reports as
			''' PrimaryKeyColumn, so a row is already keyed when NewRow returns it.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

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
					Return PatConstants.enumTableKind.SubTable
				End Get
			End Property

			Public Class COMBOBOXDEF_VALUEST00Row
				Inherits ObroFen.Data.ModelRow

				Public Sub New(ByVal table As COMBOBOXDEF_VALUEST00Table)
					MyBase.New(table)
				End Sub

				Public Property BEZEICHNUNG As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST00Table).BEZEICHNUNGColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST00Table).BEZEICHNUNGColumn, value)
					End Set
				End Property

				Public Property PKEY As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST00Table).PKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST00Table).PKEYColumn, value)
					End Set
				End Property

			End Class

		End Class

		Partial Public Class COMBOBOXDEF_VALUEST00RowView
			Inherits ObroFen.Data.ModelRowView

			''' <summary>
			''' These properties go through the view's prefixed columns, not the table's.
			''' DisplayName supplies the short name for data-bound display.
			''' </summary>
			<DisplayName("BEZEICHNUNG")>
			Public Property COMBOBOXDEF_VALUEST00_BEZEICHNUNG As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST00View).COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn)
				End Get
				Set(ByVal value As String)
					Me.[Set](Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST00View).COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn, value)
				End Set
			End Property

			<DisplayName("PKEY")>
			Public Property COMBOBOXDEF_VALUEST00_PKEY As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST00View).COMBOBOXDEF_VALUEST00_PKEYColumn)
				End Get
				Set(ByVal value As String)
					Me.[Set](Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST00View).COMBOBOXDEF_VALUEST00_PKEYColumn, value)
				End Set
			End Property

		End Class

	End Class

End Namespace
