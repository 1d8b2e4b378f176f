Imports ObroFen.Data.Common
Imports ObroFen.Data.Retrieve


Namespace P6.K499
''' <summary>
''' Specialized view over the LDSLBER child table of K499. It can be built over the whole table or
''' under a parent row of several types.
''' </summary>
Public Class LDSLBERView
	Inherits PO7DataClassLibrary.BaseTypes.P6.K499.LDSLBERView

	''' <summary>
	''' Construct a LDSLBERView.
	''' </summary>
	Public Sub New(ByVal mt As LDSLBERTable)
		' The upcast to the base table type selects the base constructor that takes a table.
		MyBase.New(CType(mt, PO7DataClassLibrary.BaseTypes.P6.K499.LDSLBERView.LDSLBERTable))
	End Sub

	''' <summary>
	''' Construct a LDSLBERView.
	''' </summary>
	Public Sub New(ByVal parentRow As K499View.K499RowView, ByVal relation As ObroFen.Data.ModelRelation)
		' Parent is a row view from the K499 main level. It is upcast so the base constructor
		' overload for the base row-view type is chosen, and the relation is passed unchanged.
		MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.K499.K499View.K499RowView), relation)
	End Sub

	''' <summary>
	''' Construct a LDSLBERView.
	''' </summary>
	Public Sub New(ByVal parentRow As K499View.K499Table.K499Row, ByVal relation As ObroFen.Data.ModelRelation)
		' Same as the row-view overload, but for a raw K499Row.
		MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.K499.K499View.K499Table.K499Row), relation)
	End Sub

	''' <summary>
	''' Construct a LDSLBERView.
	''' </summary>
	Public Sub New(ByVal parentRow As LDSLBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
		' Parent is a row view of this same table. The relation is passed unchanged.
		MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.K499.LDSLBERView.LDSLBERRowView), relation)
	End Sub

	''' <summary>
	''' Construct a LDSLBERView.
	''' </summary>
	Public Sub New(ByVal parentRow As LDSLBERTable.LDSLBERRow, ByVal relation As ObroFen.Data.ModelRelation)
		MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.K499.LDSLBERView.LDSLBERTable.LDSLBERRow), relation)
	End Sub

	Public Overrides ReadOnly Property IsGUICompatible() As Boolean
		Get
			Return True
		End Get
	End Property

	''' -----------------------------------------------------------------------------
	''' <summary>
	''' Allows to return a specialized RowView class (AbstractView overload).
	''' </summary>
	''' <param name="innerRow">The ModelRow.</param>
	''' -----------------------------------------------------------------------------
	Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
		' The inner row must be an LDSLBERRow from this file. Any other row type makes CType throw
		' InvalidCastException.
		Return New LDSLBERRowView(Me, CType(innerRow, LDSLBERTable.LDSLBERRow))

	End Function


	''' <summary>
	''' Must name the type NewRow creates; change both together.
	''' </summary>
	Public Overrides ReadOnly Property RowType() As Type
		Get
			Return GetType(LDSLBERRowView)
		End Get
	End Property

	''' -----------------------------------------------------------------------------
	''' <summary>
	''' This class represents a data view of a LDSLBERTable.
	''' </summary>
	Public Class LDSLBERTable
		Inherits PO7DataClassLibrary.BaseTypes.P6.K499.LDSLBERView.LDSLBERTable

		''' -----------------------------------------------------------------------------
		''' <summary>
		''' Constructor for a new release of a LDSLBERTable.
		''' Protected: Creation only by Clone.
		''' </summary>
		''' -----------------------------------------------------------------------------
		Protected Sub New()
			MyBase.New()
		End Sub

		''' -----------------------------------------------------------------------------
		''' <summary>
		''' Constructor of a LDSLBERTable as subtable of a K499Table.
		''' </summary>
		''' <param name="parentTable">The K499Table.</param>
		''' -----------------------------------------------------------------------------
		Public Sub New(ByVal parentTable As K499View.K499Table)
			' The upcast selects the base constructor that links this table under the K499 table.
			MyBase.New(CType(parentTable, PO7DataClassLibrary.BaseTypes.P6.K499.K499View.K499Table))
		End Sub

		''' -----------------------------------------------------------------------------
		''' <summary>
		''' Clone ModelTable (AbstractView Overloads).
		''' Sets the Clone caller (initialize the Clone).
		''' </summary>
		''' -----------------------------------------------------------------------------
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			' InitClone receives a fresh empty instance; the parameterless constructor is
			' Protected, so only this path creates one.
			Return InitClone(New LDSLBERTable())
		End Function

		''' <summary>
		''' Create a LDSLBERView for this table, depending on the parent row.
		''' </summary>
		Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
			Dim d As ObroFen.Data.ModelView
			' With no parent row, the view covers the whole table, and parentRelation is not used.
			If parentRow Is Nothing Then
				d = New LDSLBERView(Me)
			ElseIf TypeOf parentRow Is K499View.K499RowView Then
				' Each DirectCast follows a matching TypeOf test, so it cannot fail. Each branch
				' routes to the constructor overload for that exact parent type.
				d = New LDSLBERView(DirectCast(parentRow, K499View.K499RowView), parentRelation)
			ElseIf TypeOf parentRow Is K499View.K499Table.K499Row Then
				d = New LDSLBERView(DirectCast(parentRow, K499View.K499Table.K499Row), parentRelation)
			ElseIf TypeOf parentRow Is LDSLBERRowView Then
				d = New LDSLBERView(DirectCast(parentRow, LDSLBERRowView), parentRelation)
			ElseIf TypeOf parentRow Is LDSLBERRow Then
				' The short name LDSLBERRow resolves to the row class nested in this table.
				d = New LDSLBERView(DirectCast(parentRow, LDSLBERRow), parentRelation)
			Else
				' Parent row types not listed above fall back to the base implementation.
				d = MyBase.CreateView(parentRelation, parentRow)
			End If
			Return d
		End Function

		''' -----------------------------------------------------------------------------
		''' <summary>
		''' Allows to return a specialized TableRow class (AbstractView overload)/
		''' </summary>
		''' -----------------------------------------------------------------------------
		Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
			' InitRow receives the new row before it is handed back.
			Return InitRow(New LDSLBERRow(Me))
		End Function


		''' <summary>
		''' Must match the row type created in NewRow.
		''' </summary>
		Public Overrides ReadOnly Property RowType() As Type
			Get
				Return GetType(LDSLBERRow)
			End Get
		End Property

		''' <summary>
		''' Specialized ModelRow for the goal table.
		''' </summary>
		Public Class LDSLBERRow
			Inherits PO7DataClassLibrary.BaseTypes.P6.K499.LDSLBERView.LDSLBERTable.LDSLBERRow
			''' <summary>
			''' Construct a Row.
			''' </summary>
			Public Sub New(ByVal table As LDSLBERTable)
				MyBase.New(table)
			End Sub

		End Class
	End Class

	''' -----------------------------------------------------------------------------
	''' <summary>
	''' This class represents a specialized LDSLBERRowView.
	''' </summary>
	Public Class LDSLBERRowView
		Inherits PO7DataClassLibrary.BaseTypes.P6.K499.LDSLBERView.LDSLBERRowView
		''' -----------------------------------------------------------------------------
		''' <summary>
		''' Constructor for the container LDSLBERView of a LDSLBERRowView.
		''' </summary>
		''' <param name="Container">The LDSLBERView.</param>
		''' <param name="innerRow">The innerRow.</param>
		''' -----------------------------------------------------------------------------
		Public Sub New(ByVal Container As LDSLBERView, ByVal innerRow As LDSLBERView.LDSLBERTable.LDSLBERRow)
			MyBase.New(Container, innerRow)

		End Sub

	End Class


End Class
End Namespace
