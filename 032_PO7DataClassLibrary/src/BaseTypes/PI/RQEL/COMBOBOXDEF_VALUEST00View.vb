' Gives typed access to a child table with two text columns, BEZEICHNUNG and PKEY, through three
' nested layers. The inner table defines and tags its columns, its row type reads and writes them,
' and the outer view shows them again under prefixed names through a row-view wrapper. The table's
' CreateView picks a view constructor that matches the parent row's type. The view's CreateColumns
' then finds the table under the key "COMBOBOXDEF_VALUEST00", so that key must match the name the
' table constructors pass to the base. Rows made by the table's NewRow get their primary key from
' their row identifier.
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
	''' Every constructor passes the same name, "COMBOBOXDEF_COMBOBOXDEF_VALUEST00", to the base,
	''' whether the view covers a whole table or sits under a parent row with a relation.
	''' </summary>
	Public Class COMBOBOXDEF_VALUEST00View
		Inherits ObroFen.Data.Specialized.ModelView


#Region "Fields"
		'Simple Columns
		Protected _COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn As ModelColumn(Of String, String)
		''' <summary>
		''' In this class these view columns are assigned only in CreateColumns, so the matching
		''' properties return Nothing until that method has run.
		''' </summary>
		Protected _COMBOBOXDEF_VALUEST00_PKEYColumn As ModelColumn(Of String, String)
#End Region

		''' <summary>
		''' CreateView uses this constructor when it is given no parent row.
		''' </summary>
		Public Sub New(ByVal mt As COMBOBOXDEF_VALUEST00Table)
			MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", mt)
		End Sub

		''' <summary>
		''' The four parent-row overloads cover a COMBOBOXDEF row or row view, and this table's own
		''' row or row view, matching the type tests in CreateView one for one.
		''' </summary>
		Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, ByVal relation As ModelRelation)
			MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As ModelRelation)
			MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST00RowView, ByVal relation As ModelRelation)
			MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row, ByVal relation As ModelRelation)
			MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", parentRow, relation)
		End Sub

		Protected Overrides Sub CreateColumns()
			' The DirectCast throws InvalidCastException if the entry stored under this key is not
			' a COMBOBOXDEF_VALUEST00Table.
			Dim mt As COMBOBOXDEF_VALUEST00Table = DirectCast(_tables("COMBOBOXDEF_VALUEST00"), COMBOBOXDEF_VALUEST00Table)

			'Simple Columns
			_COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST00_BEZEICHNUNG", mt.BEZEICHNUNGColumn)
			Columns.Add(_COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn)

			' Each view column gets a prefixed name and the table column it maps to, for example
			' "COMBOBOXDEF_VALUEST00_PKEY" maps to mt.PKEYColumn, named "PKEY".
			_COMBOBOXDEF_VALUEST00_PKEYColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST00_PKEY", mt.PKEYColumn)
			Columns.Add(_COMBOBOXDEF_VALUEST00_PKEYColumn)

		End Sub


#Region "Properties"
		Public ReadOnly Property COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn() As ModelColumn(Of String, String)
			Get
				Return Me._COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn
			End Get
		End Property

		Public ReadOnly Property COMBOBOXDEF_VALUEST00_PKEYColumn() As ModelColumn(Of String, String)
			Get
				Return Me._COMBOBOXDEF_VALUEST00_PKEYColumn
			End Get
		End Property

#End Region

#Region "Methods"
		Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
			' Wraps each table row in a typed row view; a row from any other table type makes the
			' cast throw.
			Return New COMBOBOXDEF_VALUEST00RowView(Me, DirectCast(innerRow, COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row))
		End Function

		Public Overrides ReadOnly Property RowType() As System.Type
			Get
				Return GetType(COMBOBOXDEF_VALUEST00RowView)
			End Get
		End Property
#End Region


#Region "COMBOBOXDEF_VALUEST00Table"
		Public Class COMBOBOXDEF_VALUEST00Table
			Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>
			''' ReadOnly fields can only be set in a constructor, so both constructors must create
			''' them before AddColumns adds them.
			''' </summary>
			Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String)

			Public ReadOnly PKEYColumn As ModelColumn(Of String)


#Region "Constructors"
			''' <summary>
			''' Takes no parent table; only Clone calls it.
			''' </summary>
			Protected Sub New()
				MyBase.New("COMBOBOXDEF_VALUEST00")

				'Simple Columns
				BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG")

				PKEYColumn = New ModelColumn(Of String)("PKEY")

				' AddColumns reads the fields set just above, so it must run after them, and
				' InitClass runs once all columns are present.
				AddColumns()
				InitClass()
			End Sub


			Public Sub New(ByVal parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
				MyBase.New("COMBOBOXDEF_VALUEST00", parentTable)

				'Simple Columns
				BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG")

				PKEYColumn = New ModelColumn(Of String)("PKEY")

				AddColumns()
				InitClass()
			End Sub

			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return MyBase.InitClone(New COMBOBOXDEF_VALUEST00Table())
			End Function


#End Region

#Region "Methods"
			Protected Sub AddColumns()

				'Simple Columns
				Me.Columns.Add(BEZEICHNUNGColumn)
				' The ColFunction tag marks this column as "DESC" and PKEY as "KEY", which lets
				' other code find the columns by role rather than by name.
				Me.BEZEICHNUNGColumn.ExtendedProperties("ColFunction") = "DESC"

				Me.Columns.Add(PKEYColumn)
				Me.PKEYColumn.ExtendedProperties("ColFunction") = "KEY"

				' Adds three bookkeeping columns: a GUID row identifier flagged IsPKey, a GUID
				' parent identifier, and an integer row index created with 0.
				Columns.Add(New GuidColumn("¤RowIdentifier") With {.IsPKey = True})
				Me.Column(TableName, "¤RowIdentifier").ExtendedProperties("IsGuidColumn") = True
				Columns.Add(New GuidColumn("¤ParentRowIdentifier"))
				Me.Column(TableName, "¤ParentRowIdentifier").ExtendedProperties("IsGuidColumn") = True
				Columns.Add(New ModelColumn(Of Integer)("¤RowIndex", 0))

			End Sub


			Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
				' A Nothing parent gives a view over the whole table; otherwise the first type
				' test that matches picks the constructor overload.
				If parentRow Is Nothing Then
					Return New COMBOBOXDEF_VALUEST00View(Me)
				ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
					Return New COMBOBOXDEF_VALUEST00View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
				ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
					Return New COMBOBOXDEF_VALUEST00View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
				ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView Then
					Return New COMBOBOXDEF_VALUEST00View(DirectCast(parentRow, COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView), parentRelation)
				ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row Then
					Return New COMBOBOXDEF_VALUEST00View(DirectCast(parentRow, COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row), parentRelation)
				End If

				' A parent row of any other type is passed on to the base implementation.
				Return (MyBase.CreateView(parentRelation, parentRow))
			End Function

			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				' Copies the row's RowIdentifier into PrimaryKeyColumn. In this table only the
				' ¤RowIdentifier column is flagged IsPKey, so a fresh row's key equals its
				' identifier.
				result(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				' Runs InitRow, so every row made here has its key filled in before it is
				' returned.
				Return InitRow(New COMBOBOXDEF_VALUEST00Row(Me))
			End Function

			Public Overrides ReadOnly Property RowType() As System.Type
				Get
					Return GetType(COMBOBOXDEF_VALUEST00Row)
				End Get
			End Property
			Public Overrides ReadOnly Property TableKind() As enumTableKind
				Get
					Return enumTableKind.BaseTable
				End Get
			End Property

#End Region

#Region "COMBOBOXDEF_VALUEST00Row"
			''' <summary>
			''' Each property casts _container to this table type, so a row held by any other
			''' container throws on access.
			''' </summary>
			Public Class COMBOBOXDEF_VALUEST00Row
				Inherits ObroFen.Data.ModelRow


#Region "Constructors"
				Public Sub New(ByVal table As COMBOBOXDEF_VALUEST00Table)
					MyBase.New(table)

				End Sub

#End Region

#Region "Properties"

				Public Property BEZEICHNUNG() As String
					Get
						Return [Get](DirectCast(_container, COMBOBOXDEF_VALUEST00Table).BEZEICHNUNGColumn)
					End Get
					Set(ByVal Value As String)
						[Set](DirectCast(_container, COMBOBOXDEF_VALUEST00Table).BEZEICHNUNGColumn, Value)
					End Set
				End Property

				Public Property PKEY() As String
					Get
						Return [Get](DirectCast(_container, COMBOBOXDEF_VALUEST00Table).PKEYColumn)
					End Get
					Set(ByVal Value As String)
						[Set](DirectCast(_container, COMBOBOXDEF_VALUEST00Table).PKEYColumn, Value)
					End Set
				End Property
#End Region

			End Class

#End Region
		End Class

#End Region

#Region "COMBOBOXDEF_VALUEST00RowView"
		Partial Public Class COMBOBOXDEF_VALUEST00RowView
			Inherits ModelRowView


#Region "Properties"

			''' <summary>
			''' DisplayName gives the short column name in place of the prefixed property name
			''' wherever this attribute is read.
			''' </summary>
			<System.ComponentModel.DisplayName("BEZEICHNUNG")>
			Public Property COMBOBOXDEF_VALUEST00_BEZEICHNUNG() As String
				Get
					Return [Get](Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST00View).COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn)
				End Get
				Set(ByVal Value As String)
					[Set](Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST00View).COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn, Value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("PKEY")>
			Public Property COMBOBOXDEF_VALUEST00_PKEY() As String
				Get
					Return [Get](Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST00View).COMBOBOXDEF_VALUEST00_PKEYColumn)
				End Get
				Set(ByVal Value As String)
					[Set](Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST00View).COMBOBOXDEF_VALUEST00_PKEYColumn, Value)
				End Set
			End Property
#End Region


		End Class

#End Region


	End Class
End Namespace
