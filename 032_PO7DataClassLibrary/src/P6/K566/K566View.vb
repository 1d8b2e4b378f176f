Imports ObroFen.Data.Common
Imports ObroFen.Data.Retrieve


Namespace P6.K566
''' <summary>
''' Specialized view over a K566Table. Its overrides pick this file's table, row and row-view types,
''' so callers get rows in their specialized form.
''' </summary>
Public Class K566View
	Inherits PO7DataClassLibrary.BaseTypes.P6.K566.K566View

	''' <summary>
	''' Construct a K566View.
	''' </summary>
	Public Sub New(ByVal document As K566Document)
		' MyClass binds this call to this class's table overload, so every view built from a
		' document gets its own new K566Table.
		MyClass.New(New K566Table(document))
	End Sub

	''' <summary>
	''' Construct a K566View.
	''' </summary>
	Public Sub New(ByVal mt As K566Table)
		' The upcast to the base table type selects the base constructor that takes a table.
		MyBase.New(CType(mt, PO7DataClassLibrary.BaseTypes.P6.K566.K566View.K566Table))
	End Sub

	''' <summary>
	''' Construct a K566View.
	''' </summary>
	Public Sub New(ByVal parentRow As K566RowView, ByVal relation As ObroFen.Data.ModelRelation)
		MyBase.New(parentRow, relation)
	End Sub

	''' <summary>
	''' Construct a K566View.
	''' </summary>
	Public Sub New(ByVal parentRow As K566Table.K566Row, ByVal relation As ObroFen.Data.ModelRelation)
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
		' The inner row must be a K566Row from this file. Any other row type makes CType throw
		' InvalidCastException.
		Return New K566RowView(Me, CType(innerRow, K566Table.K566Row))

	End Function


	''' <summary>
	''' Must name the type NewRow creates; change both together.
	''' </summary>
	Public Overrides ReadOnly Property RowType() As Type
		Get
			Return GetType(K566RowView)
		End Get
	End Property

	''' -----------------------------------------------------------------------------
	''' <summary>
	''' This class represents a data view of a K566Table.
	''' </summary>
	Public Class K566Table
		Inherits PO7DataClassLibrary.BaseTypes.P6.K566.K566View.K566Table

		''' -----------------------------------------------------------------------------
		''' <summary>
		''' Constructor for a new release of a K566Table.
		''' Protected: Creation only by Clone.
		''' </summary>
		''' -----------------------------------------------------------------------------
		Protected Sub New()
			MyBase.New()
		End Sub

		''' -----------------------------------------------------------------------------
		''' <summary>
		''' Constructor of a K566Table for a document.
		''' </summary>
		''' <param name="document">The K566Document.</param>
		''' -----------------------------------------------------------------------------
		Public Sub New(ByVal document As K566Document)
			MyBase.New(CType(document, PO7DataClassLibrary.BaseTypes.P6.K566.K566Document))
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
			Return InitClone(New K566Table())
		End Function

		''' -----------------------------------------------------------------------------
		''' <summary>
		''' Allows to build subtables (AbstractView Overload).
		''' </summary>
		''' -----------------------------------------------------------------------------
		Protected Overrides Sub CreateChildTables()

			' Each child table gets this table as its parent through its constructor. The locals
			' are never read again, so the constructor call is the only effect of each line, and
			' dropping a line removes that child table. Only the first is named by short type
			' name; the rest use the full base-type path.
			Dim bvBezdat As New BV_BEZDATBERView.BV_BEZDATBERTable(Me)
			Dim area As New PO7DataClassLibrary.BaseTypes.P6.K566.K566View.AREATable(Me)
			Dim category As New PO7DataClassLibrary.BaseTypes.P6.K566.K566View.CATEGORYTable(Me)
			Dim doveMask As New PO7DataClassLibrary.BaseTypes.P6.K566.K566View.DOVEMASKTable(Me)
			Dim statusTbl As New PO7DataClassLibrary.BaseTypes.P6.K566.K566View.STATUSTable(Me)
			Dim userDataEnId As New PO7DataClassLibrary.BaseTypes.P6.K566.K566View.USERDATAENIDBERTable(Me)
			Dim userDatZuId As New PO7DataClassLibrary.BaseTypes.P6.K566.K566View.USERDATZUIDBERTable(Me)
			Dim woflid As New PO7DataClassLibrary.BaseTypes.P6.K566.K566View.WOFLIDTable(Me)

		End Sub

		''' <summary>
		''' Create a K566View for this table.
		''' </summary>
		Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
			' Both arguments are ignored. The result is always a new view over this whole table,
			' whatever parent is passed.
			Return New K566View(Me)
		End Function

		''' -----------------------------------------------------------------------------
		''' <summary>
		''' Allows to return a specialized TableRow class (AbstractView overload)/
		''' </summary>
		''' -----------------------------------------------------------------------------
		Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
			' InitRow receives the new row before it is handed back.
			Return InitRow(New K566Row(Me))
		End Function


		''' <summary>
		''' Must match the row type created in NewRow.
		''' </summary>
		Public Overrides ReadOnly Property RowType() As Type
			Get
				Return GetType(K566Row)
			End Get
		End Property

		''' <summary>
		''' Specialized ModelRow for the goal table.
		''' </summary>
		Public Class K566Row
			Inherits PO7DataClassLibrary.BaseTypes.P6.K566.K566View.K566Table.K566Row
			''' <summary>
			''' Construct a Row.
			''' </summary>
			Public Sub New(ByVal table As K566Table)
				MyBase.New(table)
			End Sub

		End Class
	End Class

	''' -----------------------------------------------------------------------------
	''' <summary>
	''' This class represents a specialized K566RowView.
	''' </summary>
	Public Class K566RowView
		Inherits PO7DataClassLibrary.BaseTypes.P6.K566.K566View.K566RowView
		''' -----------------------------------------------------------------------------
		''' <summary>
		''' Constructor for the container K566View of a K566RowView.
		''' </summary>
		''' <param name="Container">The K566View.</param>
		''' <param name="innerRow">The innerRow.</param>
		''' -----------------------------------------------------------------------------
		Public Sub New(ByVal Container As K566View, ByVal innerRow As K566View.K566Table.K566Row)
			' Container is the view that created this row view in NewRow.
			MyBase.New(Container, innerRow)

		End Sub

	End Class


End Class
End Namespace
