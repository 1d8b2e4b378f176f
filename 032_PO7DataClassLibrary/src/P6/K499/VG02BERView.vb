Imports ObroFen.Data.Common
Imports ObroFen.Data.Retrieve


Namespace P6.K499
''' <summary>
''' Specialized view over the VG02BER child table of K499. It can be built over the whole table or
''' under a parent row of several types.
''' </summary>
Public Class VG02BERView
	Inherits PO7DataClassLibrary.BaseTypes.P6.K499.VG02BERView

	''' <summary>
	''' Construct a VG02BERView.
	''' </summary>
	Public Sub New(ByVal mt As VG02BERTable)
		' The upcast to the base table type selects the base constructor that takes a table.
		MyBase.New(CType(mt, PO7DataClassLibrary.BaseTypes.P6.K499.VG02BERView.VG02BERTable))
	End Sub

	''' <summary>
	''' Construct a VG02BERView.
	''' </summary>
	Public Sub New(ByVal parentRow As K499View.K499RowView, ByVal relation As ObroFen.Data.ModelRelation)
		' Parent is a row view from the K499 main level. It is upcast so the base constructor
		' overload for the base row-view type is chosen, and the relation is passed unchanged.
		MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.K499.K499View.K499RowView), relation)
	End Sub

	''' <summary>
	''' Construct a VG02BERView.
	''' </summary>
	Public Sub New(ByVal parentRow As K499View.K499Table.K499Row, ByVal relation As ObroFen.Data.ModelRelation)
		' Same as the row-view overload, but for a raw K499Row.
		MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.K499.K499View.K499Table.K499Row), relation)
	End Sub

	''' <summary>
	''' Construct a VG02BERView.
	''' </summary>
	Public Sub New(ByVal parentRow As VG02BERRowView, ByVal relation As ObroFen.Data.ModelRelation)
		' Parent is a row view of this same table. The relation is passed unchanged.
		MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.K499.VG02BERView.VG02BERRowView), relation)
	End Sub

	''' <summary>
	''' Construct a VG02BERView.
	''' </summary>
	Public Sub New(ByVal parentRow As VG02BERTable.VG02BERRow, ByVal relation As ObroFen.Data.ModelRelation)
		MyBase.New(CType(parentRow, PO7DataClassLibrary.BaseTypes.P6.K499.VG02BERView.VG02BERTable.VG02BERRow), relation)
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
		' The inner row must be a VG02BERRow from this file. Any other row type makes CType throw
		' InvalidCastException.
		Return New VG02BERRowView(Me, CType(innerRow, VG02BERTable.VG02BERRow))

	End Function


	''' <summary>
	''' Must name the type NewRow creates; change both together.
	''' </summary>
	Public Overrides ReadOnly Property RowType() As Type
		Get
			Return GetType(VG02BERRowView)
		End Get
	End Property

	''' -----------------------------------------------------------------------------
	''' <summary>
	''' This class represents a data view of a VG02BERTable.
	''' </summary>
	Public Class VG02BERTable
		Inherits PO7DataClassLibrary.BaseTypes.P6.K499.VG02BERView.VG02BERTable

		''' -----------------------------------------------------------------------------
		''' <summary>
		''' Constructor for a new release of a VG02BERTable.
		''' Protected: Creation only by Clone.
		''' </summary>
		''' -----------------------------------------------------------------------------
		Protected Sub New()
			MyBase.New()
		End Sub

		''' -----------------------------------------------------------------------------
		''' <summary>
		''' Constructor of a VG02BERTable as subtable of a K499Table.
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
			Return InitClone(New VG02BERTable())
		End Function

		''' <summary>
		''' Create a VG02BERView for this table, depending on the parent row.
		''' </summary>
		Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
			Dim d As ObroFen.Data.ModelView
			' With no parent row, the view covers the whole table, and parentRelation is not used.
			If parentRow Is Nothing Then
				d = New VG02BERView(Me)
			ElseIf TypeOf parentRow Is K499View.K499RowView Then
				' Each DirectCast follows a matching TypeOf test, so it cannot fail. Each branch
				' routes to the constructor overload for that exact parent type.
				d = New VG02BERView(DirectCast(parentRow, K499View.K499RowView), parentRelation)
			ElseIf TypeOf parentRow Is K499View.K499Table.K499Row Then
				d = New VG02BERView(DirectCast(parentRow, K499View.K499Table.K499Row), parentRelation)
			ElseIf TypeOf parentRow Is VG02BERRowView Then
				d = New VG02BERView(DirectCast(parentRow, VG02BERRowView), parentRelation)
			ElseIf TypeOf parentRow Is VG02BERRow Then
				' The short name VG02BERRow resolves to the row class nested in this table.
				d = New VG02BERView(DirectCast(parentRow, VG02BERRow), parentRelation)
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
			Return InitRow(New VG02BERRow(Me))
		End Function


		''' <summary>
		''' Must match the row type created in NewRow.
		''' </summary>
		Public Overrides ReadOnly Property RowType() As Type
			Get
				Return GetType(VG02BERRow)
			End Get
		End Property

		''' <summary>
		''' Specialized ModelRow for the goal table.
		''' </summary>
		Public Class VG02BERRow
			Inherits PO7DataClassLibrary.BaseTypes.P6.K499.VG02BERView.VG02BERTable.VG02BERRow
			''' <summary>
			''' Construct a Row.
			''' </summary>
			Public Sub New(ByVal table As VG02BERTable)
				MyBase.New(table)
			End Sub

		End Class
	End Class

	''' -----------------------------------------------------------------------------
	''' <summary>
	''' This class represents a specialized VG02BERRowView.
	''' </summary>
	Public Class VG02BERRowView
		Inherits PO7DataClassLibrary.BaseTypes.P6.K499.VG02BERView.VG02BERRowView
		''' -----------------------------------------------------------------------------
		''' <summary>
		''' Constructor for the container VG02BERView of a VG02BERRowView.
		''' </summary>
		''' <param name="Container">The VG02BERView.</param>
		''' <param name="innerRow">The innerRow.</param>
		''' -----------------------------------------------------------------------------
		Public Sub New(ByVal Container As VG02BERView, ByVal innerRow As VG02BERView.VG02BERTable.VG02BERRow)
			MyBase.New(Container, innerRow)

		End Sub

	End Class


End Class
End Namespace
