Imports ObroFen.Data.Common
Imports ObroFen.Data.Update
Imports ObroFen.Data.Retrieve

Namespace P6.K461
''' <summary>
''' Specialized view over a K461Table. Its overrides pick this file's table, row and row-view types,
''' so callers get rows in their specialized form.
''' </summary>
Public Class K461View
	Inherits PO7DataClassLibrary.BaseTypes.P6.K461.K461View

	''' <summary>
	''' Construct a K461View.
	''' </summary>
	Public Sub New(ByVal document As K461Document)
		' MyClass binds this call to this class's table overload, so every view built from a
		' document gets its own new K461Table.
		MyClass.New(New K461Table(document))
	End Sub

	''' <summary>
	''' Construct a K461View.
	''' </summary>
	Public Sub New(ByVal mt As K461Table)
		' The upcast to the base table type selects the base constructor that takes a table.
		MyBase.New(CType(mt, PO7DataClassLibrary.BaseTypes.P6.K461.K461View.K461Table))
	End Sub

	''' <summary>
	''' Construct a K461View.
	''' </summary>
	Public Sub New(ByVal parentRow As K461RowView, ByVal relation As ObroFen.Data.ModelRelation)
		MyBase.New(parentRow, relation)
	End Sub

	''' <summary>
	''' Construct a K461View.
	''' </summary>
	Public Sub New(ByVal parentRow As K461Table.K461Row, ByVal relation As ObroFen.Data.ModelRelation)
		' Accepts a parent row from the table itself instead of a row view; both overloads pass
		' the row and relation unchanged to the base constructor.
		MyBase.New(parentRow, relation)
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
		' The inner row must be a K461Row from this file. Any other row type makes CType throw
		' InvalidCastException.
		Return New K461RowView(Me, CType(innerRow, K461Table.K461Row))

	End Function


	''' <summary>
	''' Must name the type NewRow creates; change both together.
	''' </summary>
	Public Overrides ReadOnly Property RowType() As Type
		Get
			Return GetType(K461RowView)
		End Get
	End Property

	''' -----------------------------------------------------------------------------
	''' <summary>
	''' This class represents a data view of a K461Table.
	''' </summary>
	Public Class K461Table
		Inherits PO7DataClassLibrary.BaseTypes.P6.K461.K461View.K461Table

		''' -----------------------------------------------------------------------------
		''' <summary>
		''' Constructor for a new release of a K461Table.
		''' Protected: Creation only by Clone.
		''' </summary>
		''' -----------------------------------------------------------------------------
		Protected Sub New()
			' Builds a table with no document. It is reachable only from inside this class, which
			' here means Clone.
			MyBase.New()
		End Sub

		''' -----------------------------------------------------------------------------
		''' <summary>
		''' Constructor of a K461Table for a document.
		''' </summary>
		''' <param name="document">The K461Document.</param>
		''' -----------------------------------------------------------------------------
		Public Sub New(ByVal document As K461Document)
			MyBase.New(CType(document, PO7DataClassLibrary.BaseTypes.P6.K461.K461Document))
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
			Return InitClone(New K461Table())
		End Function

		''' -----------------------------------------------------------------------------
		''' <summary>
		''' Allows to build subtables (AbstractView Overload).
		''' </summary>
		''' -----------------------------------------------------------------------------
		Protected Overrides Sub CreateChildTables()

			' Each child table gets this table as its parent through its constructor. The locals
			' are never read again, so the constructor call is the only effect of each line, and
			' dropping a line removes that child table.
			Dim persap As New PO7DataClassLibrary.BaseTypes.P6.K461.K461View.PERSAPTable(Me)
			Dim persid As New PO7DataClassLibrary.BaseTypes.P6.K461.K461View.PERSIDTable(Me)
			Dim userDataEnId As New PO7DataClassLibrary.BaseTypes.P6.K461.K461View.USERDATAENIDBERTable(Me)
			Dim userDatZuId As New PO7DataClassLibrary.BaseTypes.P6.K461.K461View.USERDATZUIDBERTable(Me)

		End Sub

		''' <summary>
		''' Create a K461View for this table.
		''' </summary>
		Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
			' Both arguments are ignored. The result is always a new view over this whole table,
			' whatever parent is passed.
			Return New K461View(Me)
		End Function

		''' -----------------------------------------------------------------------------
		''' <summary>
		''' Allows to return a specialized TableRow class (AbstractView overload)/
		''' </summary>
		''' -----------------------------------------------------------------------------
		Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
			' InitRow receives the new row before it is handed back.
			Return InitRow(New K461Row(Me))
		End Function


		''' <summary>
		''' Must match the row type created in NewRow.
		''' </summary>
		Public Overrides ReadOnly Property RowType() As Type
			Get
				Return GetType(K461Row)
			End Get
		End Property

		''' <summary>
		''' Specialized ModelRow for the goal table.
		''' </summary>
		Public Class K461Row
			Inherits PO7DataClassLibrary.BaseTypes.P6.K461.K461View.K461Table.K461Row
			''' <summary>
			''' Construct a Row.
			''' </summary>
			Public Sub New(ByVal table As K461Table)
				MyBase.New(table)
			End Sub

		End Class
	End Class

	''' -----------------------------------------------------------------------------
	''' <summary>
	''' This class represents a specialized K461RowView.
	''' </summary>
	Public Class K461RowView
		Inherits PO7DataClassLibrary.BaseTypes.P6.K461.K461View.K461RowView
		''' -----------------------------------------------------------------------------
		''' <summary>
		''' Constructor for the container K461View of a K461RowView.
		''' </summary>
		''' <param name="Container">The K461View.</param>
		''' <param name="innerRow">The innerRow.</param>
		''' -----------------------------------------------------------------------------
		Public Sub New(ByVal Container As K461View, ByVal innerRow As K461View.K461Table.K461Row)
			' Container is the view that created this row view in NewRow.
			MyBase.New(Container, innerRow)

		End Sub

	End Class


End Class
End Namespace
