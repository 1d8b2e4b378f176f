' Wraps a child table that holds a colour value (Farbe) and an ID. The nested table declares these
' two string columns, tags them "COLOR" and "KEY", and adds GUID and index columns for its own
' bookkeeping. The table's CreateView builds the outer view for whichever parent row it is given.
' The view then looks up the table by name and re-exposes each column under a
' "COMBOBOXDEF_VALUEST01_" prefix, and its row views read and write through those columns. NewRow
' copies each new row's identifier into its primary key before handing the row out.
Option Explicit On
Option Infer Off
Option Strict On

Imports PatConstants

Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic

Imports PO7DataClassLibrary.BaseTypes.PI.RQEL.COMBOBOXDEFView


Namespace BaseTypes.PI.RQEL
	''' <summary>
	''' The base receives "COMBOBOXDEF_COMBOBOXDEF_VALUEST01" from every overload, so all views of
	''' this table share one name whatever their parent.
	''' </summary>
	Public Class COMBOBOXDEF_VALUEST01View
		Inherits ObroFen.Data.Specialized.ModelView


#Region "Fields"
		'Simple Columns
		Protected _COMBOBOXDEF_VALUEST01_FarbeColumn As ModelColumn(Of String, String)
		''' <summary>
		''' These fields are set only inside CreateColumns in this class, so the properties
		''' returning them give Nothing before that call.
		''' </summary>
		Protected _COMBOBOXDEF_VALUEST01_IDColumn As ModelColumn(Of String, String)
#End Region

		''' <summary>
		''' This is the table-only form, which CreateView picks when the parent row is Nothing.
		''' </summary>
		Public Sub New(ByVal mt As COMBOBOXDEF_VALUEST01Table)
			MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", mt)
		End Sub

		''' <summary>
		''' Parent rows can be a COMBOBOXDEF row or row view, or one of this table's own rows or row
		''' views. Each form has one overload and one branch in CreateView.
		''' </summary>
		Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, ByVal relation As ModelRelation)
			MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As ModelRelation)
			MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST01RowView, ByVal relation As ModelRelation)
			MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row, ByVal relation As ModelRelation)
			MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", parentRow, relation)
		End Sub

		Protected Overrides Sub CreateColumns()
			' The lookup key must equal the name given to MyBase.New in the table constructors; a
			' value of another type under it makes the cast throw.
			Dim mt As COMBOBOXDEF_VALUEST01Table = DirectCast(_tables("COMBOBOXDEF_VALUEST01"), COMBOBOXDEF_VALUEST01Table)

			'Simple Columns
			_COMBOBOXDEF_VALUEST01_FarbeColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST01_Farbe", mt.FarbeColumn)
			Columns.Add(_COMBOBOXDEF_VALUEST01_FarbeColumn)

			' The view column "COMBOBOXDEF_VALUEST01_ID" maps to the table column "ID"; Farbe is
			' mapped the same way just above.
			_COMBOBOXDEF_VALUEST01_IDColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST01_ID", mt.IDColumn)
			Columns.Add(_COMBOBOXDEF_VALUEST01_IDColumn)

		End Sub


#Region "Properties"
		Public ReadOnly Property COMBOBOXDEF_VALUEST01_FarbeColumn() As ModelColumn(Of String, String)
			Get
				Return Me._COMBOBOXDEF_VALUEST01_FarbeColumn
			End Get
		End Property

		Public ReadOnly Property COMBOBOXDEF_VALUEST01_IDColumn() As ModelColumn(Of String, String)
			Get
				Return Me._COMBOBOXDEF_VALUEST01_IDColumn
			End Get
		End Property

#End Region

#Region "Methods"
		Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
			' Builds the row view for an inner row and throws InvalidCastException if that row
			' does not belong to COMBOBOXDEF_VALUEST01Table.
			Return New COMBOBOXDEF_VALUEST01RowView(Me, DirectCast(innerRow, COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row))
		End Function

		Public Overrides ReadOnly Property RowType() As System.Type
			Get
				Return GetType(COMBOBOXDEF_VALUEST01RowView)
			End Get
		End Property
#End Region


#Region "COMBOBOXDEF_VALUEST01Table"
		Public Class COMBOBOXDEF_VALUEST01Table
			Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>
			''' Being ReadOnly, this field and IDColumn must be created in each constructor before
			''' AddColumns reads them.
			''' </summary>
			Public ReadOnly FarbeColumn As ModelColumn(Of String)

			Public ReadOnly IDColumn As ModelColumn(Of String)


#Region "Constructors"
			''' <summary>
			''' Clone is the only caller of this parameterless constructor, which supplies no parent
			''' table.
			''' </summary>
			Protected Sub New()
				MyBase.New("COMBOBOXDEF_VALUEST01")

				'Simple Columns
				FarbeColumn = New ModelColumn(Of String)("Farbe")

				IDColumn = New ModelColumn(Of String)("ID")

				' The order matters: the columns are created first, AddColumns then registers
				' them, and InitClass runs last.
				AddColumns()
				InitClass()
			End Sub


			Public Sub New(ByVal parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
				MyBase.New("COMBOBOXDEF_VALUEST01", parentTable)

				'Simple Columns
				FarbeColumn = New ModelColumn(Of String)("Farbe")

				IDColumn = New ModelColumn(Of String)("ID")

				AddColumns()
				InitClass()
			End Sub

			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return MyBase.InitClone(New COMBOBOXDEF_VALUEST01Table())
			End Function


#End Region

#Region "Methods"
			Protected Sub AddColumns()

				'Simple Columns
				Me.Columns.Add(FarbeColumn)
				' Tags Farbe with the role "COLOR" and ID with "KEY" under ColFunction.
				Me.FarbeColumn.ExtendedProperties("ColFunction") = "COLOR"

				Me.Columns.Add(IDColumn)
				Me.IDColumn.ExtendedProperties("ColFunction") = "KEY"

				' ¤RowIdentifier is the column flagged IsPKey. It and ¤ParentRowIdentifier are
				' also marked IsGuidColumn, and ¤RowIndex is an Integer column created with 0.
				Columns.Add(New GuidColumn("¤RowIdentifier") With {.IsPKey = True})
				Me.Column(TableName, "¤RowIdentifier").ExtendedProperties("IsGuidColumn") = True
				Columns.Add(New GuidColumn("¤ParentRowIdentifier"))
				Me.Column(TableName, "¤ParentRowIdentifier").ExtendedProperties("IsGuidColumn") = True
				Columns.Add(New ModelColumn(Of Integer)("¤RowIndex", 0))

			End Sub


			Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
				' Tests run in order: Nothing first, then the COMBOBOXDEF row view, the
				' COMBOBOXDEF row, this table's row view, and this table's row.
				If parentRow Is Nothing Then
					Return New COMBOBOXDEF_VALUEST01View(Me)
				ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
					Return New COMBOBOXDEF_VALUEST01View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
				ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
					Return New COMBOBOXDEF_VALUEST01View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
				ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView Then
					Return New COMBOBOXDEF_VALUEST01View(DirectCast(parentRow, COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView), parentRelation)
				ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row Then
					Return New COMBOBOXDEF_VALUEST01View(DirectCast(parentRow, COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row), parentRelation)
				End If

				' Any parent type not tested above falls through to the base CreateView.
				Return (MyBase.CreateView(parentRelation, parentRow))
			End Function

			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				' Writes RowIdentifier into the key column, so a new row's ID-style key in
				' ¤RowIdentifier matches its identifier from the start.
				result(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				' Every row returned here has already passed through InitRow.
				Return InitRow(New COMBOBOXDEF_VALUEST01Row(Me))
			End Function

			Public Overrides ReadOnly Property RowType() As System.Type
				Get
					Return GetType(COMBOBOXDEF_VALUEST01Row)
				End Get
			End Property
			Public Overrides ReadOnly Property TableKind() As enumTableKind
				Get
					' Reports this table as a base table to callers of TableKind.
					Return enumTableKind.BaseTable
				End Get
			End Property

#End Region

#Region "COMBOBOXDEF_VALUEST01Row"
			''' <summary>
			''' Farbe and ID cast _container to this table type on every get and set, which throws
			''' for a row held elsewhere.
			''' </summary>
			Public Class COMBOBOXDEF_VALUEST01Row
				Inherits ObroFen.Data.ModelRow


#Region "Constructors"
				Public Sub New(ByVal table As COMBOBOXDEF_VALUEST01Table)
					MyBase.New(table)

				End Sub

#End Region

#Region "Properties"

				Public Property Farbe() As String
					Get
						Return [Get](DirectCast(_container, COMBOBOXDEF_VALUEST01Table).FarbeColumn)
					End Get
					Set(ByVal Value As String)
						[Set](DirectCast(_container, COMBOBOXDEF_VALUEST01Table).FarbeColumn, Value)
					End Set
				End Property

				Public Property ID() As String
					Get
						Return [Get](DirectCast(_container, COMBOBOXDEF_VALUEST01Table).IDColumn)
					End Get
					Set(ByVal Value As String)
						[Set](DirectCast(_container, COMBOBOXDEF_VALUEST01Table).IDColumn, Value)
					End Set
				End Property
#End Region

			End Class

#End Region
		End Class

#End Region

#Region "COMBOBOXDEF_VALUEST01RowView"
		Partial Public Class COMBOBOXDEF_VALUEST01RowView
			Inherits ModelRowView


#Region "Properties"

			''' <summary>
			''' DisplayName shows "Farbe" rather than the prefixed property name, and ID below is
			''' labelled the same way.
			''' </summary>
			<System.ComponentModel.DisplayName("Farbe")>
			Public Property COMBOBOXDEF_VALUEST01_Farbe() As String
				Get
					Return [Get](Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST01View).COMBOBOXDEF_VALUEST01_FarbeColumn)
				End Get
				Set(ByVal Value As String)
					[Set](Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST01View).COMBOBOXDEF_VALUEST01_FarbeColumn, Value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("ID")>
			Public Property COMBOBOXDEF_VALUEST01_ID() As String
				Get
					Return [Get](Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST01View).COMBOBOXDEF_VALUEST01_IDColumn)
				End Get
				Set(ByVal Value As String)
					[Set](Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST01View).COMBOBOXDEF_VALUEST01_IDColumn, Value)
				End Set
			End Property
#End Region


		End Class

#End Region


	End Class
End Namespace
