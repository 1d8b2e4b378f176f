Imports ObroFen.Data.Common
Imports ObroFen.Data.Retrieve


Namespace P6.K499
''' <summary>
''' Specialized view over a K499Table. Its overrides pick this file's table, row and row-view types,
''' so callers get rows in their specialized form.
''' </summary>
Public Class K499View
	Inherits PO7DataClassLibrary.BaseTypes.P6.K499.K499View

	''' <summary>
	''' Construct a K499View.
	''' </summary>
	Public Sub New(ByVal document As K499Document)
		' MyClass binds this call to this class's table overload, so every view built from a
		' document gets its own new K499Table.
		MyClass.New(New K499Table(document))
	End Sub

	''' <summary>
	''' Construct a K499View.
	''' </summary>
	Public Sub New(ByVal mt As K499Table)
		' The upcast to the base table type selects the base constructor that takes a table.
		MyBase.New(CType(mt, PO7DataClassLibrary.BaseTypes.P6.K499.K499View.K499Table))
	End Sub

	''' <summary>
	''' Construct a K499View.
	''' </summary>
	Public Sub New(ByVal parentRow As K499RowView, ByVal relation As ObroFen.Data.ModelRelation)
		MyBase.New(parentRow, relation)
	End Sub

	''' <summary>
	''' Construct a K499View.
	''' </summary>
	Public Sub New(ByVal parentRow As K499Table.K499Row, ByVal relation As ObroFen.Data.ModelRelation)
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
		' The inner row must be a K499Row from this file. Any other row type makes CType throw
		' InvalidCastException.
		Return New K499RowView(Me, CType(innerRow, K499Table.K499Row))

	End Function


	''' <summary>
	''' Must name the type NewRow creates; change both together.
	''' </summary>
	Public Overrides ReadOnly Property RowType() As Type
		Get
			Return GetType(K499RowView)
		End Get
	End Property

	''' -----------------------------------------------------------------------------
	''' <summary>
	''' This class represents a data view of a K499Table.
	''' </summary>
	Public Class K499Table
		Inherits PO7DataClassLibrary.BaseTypes.P6.K499.K499View.K499Table

		''' -----------------------------------------------------------------------------
		''' <summary>
		''' Constructor for a new release of a K499Table.
		''' Protected: Creation only by Clone.
		''' </summary>
		''' -----------------------------------------------------------------------------
		Protected Sub New()
			MyBase.New()
		End Sub

		''' -----------------------------------------------------------------------------
		''' <summary>
		''' Constructor of a K499Table for a document.
		''' </summary>
		''' <param name="document">The K499Document.</param>
		''' -----------------------------------------------------------------------------
		Public Sub New(ByVal document As K499Document)
			MyBase.New(CType(document, PO7DataClassLibrary.BaseTypes.P6.K499.K499Document))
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
			Return InitClone(New K499Table())
		End Function

		''' -----------------------------------------------------------------------------
		''' <summary>
		''' Allows to build subtables (AbstractView Overload).
		''' </summary>
		''' -----------------------------------------------------------------------------
		Protected Overrides Sub CreateChildTables()

			' Each child table gets this table as its parent through its constructor. The locals
			' are never read again, so the constructor call is the only effect of each line, and
			' dropping a line removes that child table. The first two child tables are the
			' specialized tables from this namespace.
			Dim ldslber As New LDSLBERView.LDSLBERTable(Me)
			Dim vg02ber As New VG02BERView.VG02BERTable(Me)
			Dim userDataEnId As New K499View.USERDATAENIDBERTable(Me)
			Dim userDatZuId As New K499View.USERDATZUIDBERTable(Me)

		End Sub

		''' <summary>
		''' Create a K499View for this table.
		''' </summary>
		Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
			' Both arguments are ignored. The result is always a new view over this whole table,
			' whatever parent is passed.
			Return New K499View(Me)
		End Function

		''' -----------------------------------------------------------------------------
		''' <summary>
		''' Allows to return a specialized TableRow class (AbstractView overload)/
		''' </summary>
		''' -----------------------------------------------------------------------------
		Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
			' InitRow receives the new row before it is handed back.
			Return InitRow(New K499Row(Me))
		End Function


		''' <summary>
		''' Must match the row type created in NewRow.
		''' </summary>
		Public Overrides ReadOnly Property RowType() As Type
			Get
				Return GetType(K499Row)
			End Get
		End Property

		''' <summary>
		''' Specialized ModelRow for the goal table.
		''' </summary>
		Public Class K499Row
			Inherits PO7DataClassLibrary.BaseTypes.P6.K499.K499View.K499Table.K499Row
			''' <summary>
			''' Construct a Row.
			''' </summary>
			Public Sub New(ByVal table As K499Table)
				MyBase.New(table)
			End Sub

		End Class
	End Class

	''' -----------------------------------------------------------------------------
	''' <summary>
	''' This class represents a specialized K499RowView.
	''' </summary>
	Public Class K499RowView
		Inherits PO7DataClassLibrary.BaseTypes.P6.K499.K499View.K499RowView
		''' -----------------------------------------------------------------------------
		''' <summary>
		''' Constructor for the container K499View of a K499RowView.
		''' </summary>
		''' <param name="Container">The K499View.</param>
		''' <param name="innerRow">The innerRow.</param>
		''' -----------------------------------------------------------------------------
		Public Sub New(ByVal Container As K499View, ByVal innerRow As K499View.K499Table.K499Row)
			MyBase.New(Container, innerRow)

		End Sub

	End Class


End Class
End Namespace
