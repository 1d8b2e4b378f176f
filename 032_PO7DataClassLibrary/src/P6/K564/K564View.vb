Imports ObroFen.Data.Common
Imports ObroFen.Data.Retrieve


Namespace P6.K564
''' <summary>
''' Specialized view over a K564Table. Its overrides pick this file's table, row and row-view types,
''' so callers get rows in their specialized form.
''' </summary>
Public Class K564View
	Inherits PO7DataClassLibrary.BaseTypes.P6.K564.K564View

	''' <summary>
	''' Construct a K564View.
	''' </summary>
	Public Sub New(ByVal document As K564Document)
		' MyClass binds this call to this class's table overload, so every view built from a
		' document gets its own new K564Table.
		MyClass.New(New K564Table(document))
	End Sub

	''' <summary>
	''' Construct a K564View.
	''' </summary>
	Public Sub New(ByVal mt As K564Table)
		' The upcast to the base table type selects the base constructor that takes a table.
		MyBase.New(CType(mt, PO7DataClassLibrary.BaseTypes.P6.K564.K564View.K564Table))
	End Sub

	''' <summary>
	''' Construct a K564View.
	''' </summary>
	Public Sub New(ByVal parentRow As K564RowView, ByVal relation As ObroFen.Data.ModelRelation)
		MyBase.New(parentRow, relation)
	End Sub

	''' <summary>
	''' Construct a K564View.
	''' </summary>
	Public Sub New(ByVal parentRow As K564Table.K564Row, ByVal relation As ObroFen.Data.ModelRelation)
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
		' The inner row must be a K564Row from this file. Any other row type makes CType throw
		' InvalidCastException.
		Return New K564RowView(Me, CType(innerRow, K564Table.K564Row))

	End Function


	''' <summary>
	''' Must name the type NewRow creates; change both together.
	''' </summary>
	Public Overrides ReadOnly Property RowType() As Type
		Get
			Return GetType(K564RowView)
		End Get
	End Property

	''' -----------------------------------------------------------------------------
	''' <summary>
	''' This class represents a data view of a K564Table.
	''' </summary>
	Public Class K564Table
		Inherits PO7DataClassLibrary.BaseTypes.P6.K564.K564View.K564Table

		''' -----------------------------------------------------------------------------
		''' <summary>
		''' Constructor for a new release of a K564Table.
		''' Protected: Creation only by Clone.
		''' </summary>
		''' -----------------------------------------------------------------------------
		Protected Sub New()
			MyBase.New()
		End Sub

		''' -----------------------------------------------------------------------------
		''' <summary>
		''' Constructor of a K564Table for a document.
		''' </summary>
		''' <param name="document">The K564Document.</param>
		''' -----------------------------------------------------------------------------
		Public Sub New(ByVal document As K564Document)
			MyBase.New(CType(document, PO7DataClassLibrary.BaseTypes.P6.K564.K564Document))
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
			Return InitClone(New K564Table())
		End Function

		''' -----------------------------------------------------------------------------
		''' <summary>
		''' Allows to build subtables (AbstractView Overload).
		''' </summary>
		''' -----------------------------------------------------------------------------
		Protected Overrides Sub CreateChildTables()

			' Each child table gets this table as its parent through its constructor. The locals
			' are never read again, so the constructor call is the only effect of each line, and
			' dropping a line removes that child table. The first three use the base types
			' directly, with no specialized subclass.
			Dim fsspezi As New PO7DataClassLibrary.BaseTypes.P6.K564.K564View.FSSPEZITable(Me)
			Dim fsspeziQuery As New PO7DataClassLibrary.BaseTypes.P6.K564.K564View.FSSPEZIQERYTable(Me)
			Dim maske As New PO7DataClassLibrary.BaseTypes.P6.K564.K564View.MASKETable(Me)
			Dim userDataEnId As New PO7DataClassLibrary.BaseTypes.P6.K564.K564View.USERDATAENIDBERTable(Me)
			Dim userDatZuId As New PO7DataClassLibrary.BaseTypes.P6.K564.K564View.USERDATZUIDBERTable(Me)

		End Sub

		''' <summary>
		''' Create a K564View for this table.
		''' </summary>
		Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
			' Both arguments are ignored. The result is always a new view over this whole table,
			' whatever parent is passed.
			Return New K564View(Me)
		End Function

		''' -----------------------------------------------------------------------------
		''' <summary>
		''' Allows to return a specialized TableRow class (AbstractView overload)/
		''' </summary>
		''' -----------------------------------------------------------------------------
		Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
			' InitRow receives the new row before it is handed back.
			Return InitRow(New K564Row(Me))
		End Function


		''' <summary>
		''' Must match the row type created in NewRow.
		''' </summary>
		Public Overrides ReadOnly Property RowType() As Type
			Get
				Return GetType(K564Row)
			End Get
		End Property

		''' <summary>
		''' Specialized ModelRow for the goal table.
		''' </summary>
		Public Class K564Row
			Inherits PO7DataClassLibrary.BaseTypes.P6.K564.K564View.K564Table.K564Row
			''' <summary>
			''' Construct a Row.
			''' </summary>
			Public Sub New(ByVal table As K564Table)
				MyBase.New(table)
			End Sub

		End Class
	End Class

	''' -----------------------------------------------------------------------------
	''' <summary>
	''' This class represents a specialized K564RowView.
	''' </summary>
	Public Class K564RowView
		Inherits PO7DataClassLibrary.BaseTypes.P6.K564.K564View.K564RowView
		''' -----------------------------------------------------------------------------
		''' <summary>
		''' Constructor for the container K564View of a K564RowView.
		''' </summary>
		''' <param name="Container">The K564View.</param>
		''' <param name="innerRow">The innerRow.</param>
		''' -----------------------------------------------------------------------------
		Public Sub New(ByVal Container As K564View, ByVal innerRow As K564View.K564Table.K564Row)
			' Container is the view that created this row view in NewRow.
			MyBase.New(Container, innerRow)

		End Sub

	End Class


End Class
End Namespace
