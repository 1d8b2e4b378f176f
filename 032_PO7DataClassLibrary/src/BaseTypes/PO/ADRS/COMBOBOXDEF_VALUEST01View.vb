' Describes the COMBOBOXDEF child table that holds a Farbe column, tagged COLOR, and an ID column,
' tagged KEY, both strings. The nested table owns the real columns and its typed rows, while the
' outer view re-exposes those columns under COMBOBOXDEF_VALUEST01_ prefixes. When a view is
' requested, CreateView matches the parent row's type to a constructor. The view then rebuilds its
' columns from the table found in _tables and turns every table row into a
' COMBOBOXDEF_VALUEST01RowView through NewRow.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PO.ADRS
	Public Class COMBOBOXDEF_VALUEST01View
		Inherits Specialized.ModelView

		''' <summary>
		''' The view name stays the same in every constructor. Only the anchor changes: this table
		''' directly, or a row or row view of COMBOBOXDEF or of this table together with the linking
		''' relation.
		''' </summary>
		Public Sub New(ByVal mt As COMBOBOXDEF_VALUEST01Table)
			MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", mt)
		End Sub

		Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, ByVal relation As ModelRelation)
			MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As ModelRelation)
			MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView, ByVal relation As ModelRelation)
			MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row, ByVal relation As ModelRelation)
			MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", parentRow, relation)
		End Sub

		Protected Overrides Sub CreateColumns()
			' The table is found under the same string the nested table passes to its base
			' constructor. If _tables is not a PeerToPeerDictionary, or the entry is some other
			' table type, DirectCast raises InvalidCastException.
			Dim mt As COMBOBOXDEF_VALUEST01Table = DirectCast(DirectCast(_tables, ObroFen.Collections.Generic.PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("COMBOBOXDEF_VALUEST01"), COMBOBOXDEF_VALUEST01Table)

			' The prefixed name keeps the view column apart from the table's plain Farbe column,
			' which it wraps.
			_COMBOBOXDEF_VALUEST01_FarbeColumn = New Generic.ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST01_Farbe", mt.FarbeColumn)
			Columns.Add(_COMBOBOXDEF_VALUEST01_FarbeColumn)

			_COMBOBOXDEF_VALUEST01_IDColumn = New Generic.ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST01_ID", mt.IDColumn)
			Columns.Add(_COMBOBOXDEF_VALUEST01_IDColumn)
		End Sub

		''' <summary>
		''' These fields are assigned only in CreateColumns. The row-view getters and setters
		''' dereference them, so reading a row view before that method runs hits Nothing.
		''' </summary>
		Protected _COMBOBOXDEF_VALUEST01_FarbeColumn As Generic.ModelColumn(Of String, String)
		Protected _COMBOBOXDEF_VALUEST01_IDColumn As Generic.ModelColumn(Of String, String)

		Public ReadOnly Property COMBOBOXDEF_VALUEST01_FarbeColumn As Generic.ModelColumn(Of String, String)
			Get
				Return _COMBOBOXDEF_VALUEST01_FarbeColumn
			End Get
		End Property

		Public ReadOnly Property COMBOBOXDEF_VALUEST01_IDColumn As Generic.ModelColumn(Of String, String)
			Get
				Return _COMBOBOXDEF_VALUEST01_IDColumn
			End Get
		End Property

		''' <summary>
		''' Only a COMBOBOXDEF_VALUEST01Row gets through this cast; any other inner row raises
		''' InvalidCastException.
		''' </summary>
		Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
			Return New COMBOBOXDEF_VALUEST01RowView(Me, DirectCast(innerRow, COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row))
		End Function

		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(COMBOBOXDEF_VALUEST01RowView)
			End Get
		End Property

		Public Class COMBOBOXDEF_VALUEST01Table
			Inherits Specialized.ModelTable

			Public ReadOnly FarbeColumn As Generic.ModelColumn(Of String)
			Public ReadOnly IDColumn As Generic.ModelColumn(Of String)


			''' <summary>
			''' Clone calls this constructor, which has no parent table. Both constructors create
			''' Farbe and ID first, then call AddColumns, which needs those fields set, and finally
			''' InitClass.
			''' </summary>
			Protected Sub New()
				MyBase.New("COMBOBOXDEF_VALUEST01")

				FarbeColumn = New Generic.ModelColumn(Of String)("Farbe")
				IDColumn = New Generic.ModelColumn(Of String)("ID")

				AddColumns()
				InitClass()
			End Sub

			Public Sub New(ByVal parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
				MyBase.New("COMBOBOXDEF_VALUEST01", parentTable)

				FarbeColumn = New Generic.ModelColumn(Of String)("Farbe")
				IDColumn = New Generic.ModelColumn(Of String)("ID")

				AddColumns()
				InitClass()
			End Sub


			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return MyBase.InitClone(New COMBOBOXDEF_VALUEST01Table)
			End Function

			''' <summary>
			''' Every row also carries a GUID ¤RowIdentifier marked IsPKey, a GUID
			''' ¤ParentRowIdentifier, and an integer ¤RowIndex built with 0 as its second argument.
			''' Each GUID column is flagged IsGuidColumn after it is added.
			''' </summary>
			Protected Sub AddColumns()
				Columns.Add(FarbeColumn)
				FarbeColumn.ExtendedProperties("ColFunction") = "COLOR"
				Columns.Add(IDColumn)
				IDColumn.ExtendedProperties("ColFunction") = "KEY"

				Columns.Add(New GuidColumn("¤RowIdentifier") With {.IsPKey = True})
				MyBase.Column("COMBOBOXDEF_VALUEST01", "¤RowIdentifier").ExtendedProperties("IsGuidColumn") = True
				Columns.Add(New GuidColumn("¤ParentRowIdentifier"))
				MyBase.Column("COMBOBOXDEF_VALUEST01", "¤ParentRowIdentifier").ExtendedProperties("IsGuidColumn") = True
				Columns.Add(New Generic.ModelColumn(Of Integer)("¤RowIndex", 0))
			End Sub

			''' <summary>
			''' The checks run in order. A missing parent gives a root view on this table, and the
			''' four known row and row-view types each map to their own overload with
			''' parentRelation. Anything else is left to the base implementation.
			''' </summary>
			Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
				If parentRow Is Nothing Then Return New COMBOBOXDEF_VALUEST01View(Me)
				If TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then Return New COMBOBOXDEF_VALUEST01View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
				If TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then Return New COMBOBOXDEF_VALUEST01View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
				If TypeOf parentRow Is COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView Then Return New COMBOBOXDEF_VALUEST01View(DirectCast(parentRow, COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView), parentRelation)
				If TypeOf parentRow Is COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row Then Return New COMBOBOXDEF_VALUEST01View(DirectCast(parentRow, COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row), parentRelation)
				Return MyBase.CreateView(parentRelation, parentRow)
			End Function

			''' <summary>
			''' The new row's RowIdentifier becomes its primary-key value, so NewRow always hands
			''' back a row that is already keyed.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New COMBOBOXDEF_VALUEST01Row(Me))
			End Function

			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(COMBOBOXDEF_VALUEST01Row)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.SubTable
				End Get
			End Property

			''' <summary>
			''' Each property casts _container to COMBOBOXDEF_VALUEST01Table to find its column, so
			''' the row must live in that table type.
			''' </summary>
			Public Class COMBOBOXDEF_VALUEST01Row
				Inherits ObroFen.Data.ModelRow

				Public Sub New(ByVal table As COMBOBOXDEF_VALUEST01Table)
					MyBase.New(table)
				End Sub

				Public Property Farbe As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST01Table).FarbeColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST01Table).FarbeColumn, value)
					End Set
				End Property

				Public Property ID As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST01Table).IDColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST01Table).IDColumn, value)
					End Set
				End Property

			End Class

		End Class

		Partial Public Class COMBOBOXDEF_VALUEST01RowView
			Inherits ObroFen.Data.ModelRowView

			''' <summary>
			''' Reads and writes go through the view's prefixed Farbe column. DisplayName shows the
			''' short label in data-bound controls.
			''' </summary>
			<DisplayName("Farbe")>
			Public Property COMBOBOXDEF_VALUEST01_Farbe As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST01View).COMBOBOXDEF_VALUEST01_FarbeColumn)
				End Get
				Set(ByVal value As String)
					Me.[Set](Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST01View).COMBOBOXDEF_VALUEST01_FarbeColumn, value)
				End Set
			End Property

			<DisplayName("ID")>
			Public Property COMBOBOXDEF_VALUEST01_ID As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST01View).COMBOBOXDEF_VALUEST01_IDColumn)
				End Get
				Set(ByVal value As String)
					Me.[Set](Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST01View).COMBOBOXDEF_VALUEST01_IDColumn, value)
				End Set
			End Property

		End Class

	End Class

End Namespace
