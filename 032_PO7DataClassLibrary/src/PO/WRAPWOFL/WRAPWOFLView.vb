' Compiled only under the GUI symbol, this defines the GUI specializations of the WRAPWOFL
' top-level view and its two sub-level views, ST01 and ST02. Each has nested table, row and
' row-view classes. The document's main container is a WRAPWOFLView over a new WRAPWOFLTable. That
' table's CreateChildTables attaches the ST01 and ST02 tables along with three further tables. The
' ST01 and ST02 tables each add one child table of their own. Each view wraps raw table rows in
' its own row-view type, and each sub-level CreateView selects a constructor from the runtime type
' of the parent row.
#If GUI Then
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace PO.WRAPWOFL

	Public Class WRAPWOFLView
		Inherits PO7DataClassLibrary.BaseTypes.PO.WRAPWOFL.WRAPWOFLView

		''' <summary>
		''' Each document-based view gets a fresh WRAPWOFLTable bound to that document; two views
		''' made this way do not share a table.
		''' </summary>
		Public Sub New(ByVal document As WRAPWOFLDocument)
			Me.New(New WRAPWOFLTable(document))
		End Sub

		Public Sub New(ByVal mt As WRAPWOFLTable)
			MyBase.New(mt)
		End Sub

		Public Sub New(ByVal parentRow As WRAPWOFLRowView, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As WRAPWOFLTable.WRAPWOFLRow, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		Public Overrides ReadOnly Property IsGUICompatible() As Boolean
			Get
				Return True
			End Get
		End Property

		''' <summary>
		''' CType throws an InvalidCastException unless the inner row is a WRAPWOFLRow.
		''' </summary>
		Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
			Return New WRAPWOFLRowView(Me, CType(innerRow, WRAPWOFLTable.WRAPWOFLRow))
		End Function

		''' <summary>
		''' Reports the row-view type rather than the raw row type, because this view hands out
		''' WRAPWOFLRowView instances.
		''' </summary>
		Public Overrides ReadOnly Property RowType() As System.Type
			Get
				Return GetType(WRAPWOFLRowView)
			End Get
		End Property

		Public Class WRAPWOFLTable
			Inherits PO7DataClassLibrary.BaseTypes.PO.WRAPWOFL.WRAPWOFLView.WRAPWOFLTable

			Protected Sub New()
				MyBase.New()
			End Sub

			Public Sub New(ByVal document As WRAPWOFLDocument)
				MyBase.New(document)
			End Sub

			''' <summary>
			''' Built through the protected parameterless constructor, so the new table has no
			''' document until InitClone copies state into it.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New WRAPWOFLTable())
			End Function

			''' <summary>
			''' Each of the five tables receives this table as its parent. The ST01 and ST02 tables
			''' accept only a WRAPWOFLTable parent, which ties them to this level.
			''' </summary>
			Protected Overrides Sub CreateChildTables()
				Dim st01Table As New WRAPWOFLST01View.WRAPWOFLST01Table(Me)
				Dim st02Table As New WRAPWOFLST02View.WRAPWOFLST02Table(Me)
				Dim zuidberTable As New WRAPWOFLView.USERDATZUIDBERTable(Me)
				Dim aenidberTable As New WRAPWOFLView.USERDATAENIDBERTable(Me)
				Dim qualifiedNameTable As New ACTIVITYQUALIFIEDNAMETable(Me)
			End Sub

			''' <summary>
			''' Both arguments are ignored. The result is always a new top-level view over this
			''' table, even when a parent row is passed.
			''' </summary>
			Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
				Return New WRAPWOFLView(Me)
			End Function

			''' <summary>
			''' InitRow prepares the new WRAPWOFLRow before it is returned, so callers get a row of
			''' the type given by RowType.
			''' </summary>
			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				Return InitRow(New WRAPWOFLRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType() As System.Type
				Get
					Return GetType(WRAPWOFLRow)
				End Get
			End Property

			Public Class WRAPWOFLRow
				Inherits PO7DataClassLibrary.BaseTypes.PO.WRAPWOFL.WRAPWOFLView.WRAPWOFLTable.WRAPWOFLRow

				Public Sub New(ByVal table As WRAPWOFLTable)
					MyBase.New(table)
				End Sub

			End Class

		End Class

		Public Class WRAPWOFLRowView
			Inherits PO7DataClassLibrary.BaseTypes.PO.WRAPWOFL.WRAPWOFLView.WRAPWOFLRowView

			Public Sub New(ByVal container As WRAPWOFLView, ByVal innerRow As WRAPWOFLTable.WRAPWOFLRow)
				MyBase.New(container, innerRow)
			End Sub

		End Class

	End Class

	''' <summary>
	''' Sub-level view whose parent can be a WRAPWOFL row or row view, or another ST01 row or row
	''' view.
	''' </summary>
	Public Class WRAPWOFLST01View
		Inherits PO7DataClassLibrary.BaseTypes.PO.WRAPWOFL.WRAPWOFLST01View

		Public Sub New(ByVal mt As WRAPWOFLST01Table)
			MyBase.New(mt)
		End Sub

		''' <summary>
		''' These constructors accept the parent either as a row view or as a raw row, and pass the
		''' relation on to the base class unchanged.
		''' </summary>
		Public Sub New(ByVal parentRow As WRAPWOFLView.WRAPWOFLRowView, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As WRAPWOFLView.WRAPWOFLTable.WRAPWOFLRow, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As WRAPWOFLST01RowView, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As WRAPWOFLST01Table.WRAPWOFLST01Row, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		Public Overrides ReadOnly Property IsGUICompatible() As Boolean
			Get
				Return True
			End Get
		End Property

		''' <summary>
		''' Requires a WRAPWOFLST01Row; any other inner row type makes the cast throw.
		''' </summary>
		Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
			Return New WRAPWOFLST01RowView(Me, CType(innerRow, WRAPWOFLST01Table.WRAPWOFLST01Row))
		End Function

		Public Overrides ReadOnly Property RowType() As System.Type
			Get
				Return GetType(WRAPWOFLST01RowView)
			End Get
		End Property

		''' <summary>
		''' The public constructor takes only a WRAPWOFLTable parent, so ST01 tables are created as
		''' children of the top-level table.
		''' </summary>
		Public Class WRAPWOFLST01Table
			Inherits PO7DataClassLibrary.BaseTypes.PO.WRAPWOFL.WRAPWOFLST01View.WRAPWOFLST01Table

			Protected Sub New()
				MyBase.New()
			End Sub

			Public Sub New(ByVal parentTable As WRAPWOFLView.WRAPWOFLTable)
				MyBase.New(parentTable)
			End Sub

			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New WRAPWOFLST01Table())
			End Function

			''' <summary>
			''' Adds one child table under each ST01 table.
			''' </summary>
			Protected Overrides Sub CreateChildTables()
				Dim contextTable As New FICONTEXTTable(Me)
			End Sub

			''' <summary>
			''' Checked in order, and the first match wins. For example, a WRAPWOFLST01Row parent
			''' builds the view from that raw row and parentRelation. A null parent yields a view
			''' over this table alone. Any other type falls through to the base implementation.
			''' </summary>
			Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
				If (parentRow Is Nothing) Then
					Return New WRAPWOFLST01View(Me)
				ElseIf (TypeOf parentRow Is WRAPWOFLView.WRAPWOFLRowView) Then
					Return New WRAPWOFLST01View(CType(parentRow, WRAPWOFLView.WRAPWOFLRowView), parentRelation)
				ElseIf (TypeOf parentRow Is WRAPWOFLView.WRAPWOFLTable.WRAPWOFLRow) Then
					Return New WRAPWOFLST01View(CType(parentRow, WRAPWOFLView.WRAPWOFLTable.WRAPWOFLRow), parentRelation)
				ElseIf (TypeOf parentRow Is WRAPWOFLST01RowView) Then
					Return New WRAPWOFLST01View(CType(parentRow, WRAPWOFLST01RowView), parentRelation)
				ElseIf (TypeOf parentRow Is WRAPWOFLST01Table.WRAPWOFLST01Row) Then
					Return New WRAPWOFLST01View(CType(parentRow, WRAPWOFLST01Table.WRAPWOFLST01Row), parentRelation)
				Else
					Return MyBase.CreateView(parentRelation, parentRow)
				End If
			End Function

			''' <summary>
			''' Rows are created through InitRow, so they match RowType.
			''' </summary>
			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				Return InitRow(New WRAPWOFLST01Row(Me))
			End Function

			Public Overrides ReadOnly Property RowType() As System.Type
				Get
					Return GetType(WRAPWOFLST01Row)
				End Get
			End Property

			Public Class WRAPWOFLST01Row
				Inherits PO7DataClassLibrary.BaseTypes.PO.WRAPWOFL.WRAPWOFLST01View.WRAPWOFLST01Table.WRAPWOFLST01Row

				Public Sub New(ByVal table As WRAPWOFLST01Table)
					MyBase.New(table)
				End Sub

			End Class

		End Class

		''' <summary>
		''' Wraps a WRAPWOFLST01Row for display inside a WRAPWOFLST01View; both must be supplied
		''' together.
		''' </summary>
		Public Class WRAPWOFLST01RowView
			Inherits PO7DataClassLibrary.BaseTypes.PO.WRAPWOFL.WRAPWOFLST01View.WRAPWOFLST01RowView

			Public Sub New(ByVal container As WRAPWOFLST01View, ByVal innerRow As WRAPWOFLST01Table.WRAPWOFLST01Row)
				MyBase.New(container, innerRow)
			End Sub

		End Class

	End Class

	''' <summary>
	''' Follows the same pattern as the ST01 view, with ST02 types in place of the ST01 ones.
	''' </summary>
	Public Class WRAPWOFLST02View
		Inherits PO7DataClassLibrary.BaseTypes.PO.WRAPWOFL.WRAPWOFLST02View

		Public Sub New(ByVal mt As WRAPWOFLST02Table)
			MyBase.New(mt)
		End Sub

		Public Sub New(ByVal parentRow As WRAPWOFLView.WRAPWOFLRowView, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As WRAPWOFLView.WRAPWOFLTable.WRAPWOFLRow, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As WRAPWOFLST02RowView, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As WRAPWOFLST02Table.WRAPWOFLST02Row, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		Public Overrides ReadOnly Property IsGUICompatible() As Boolean
			Get
				Return True
			End Get
		End Property

		Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
			' CType throws an InvalidCastException unless the inner row is a WRAPWOFLST02Row.
			Return New WRAPWOFLST02RowView(Me, CType(innerRow, WRAPWOFLST02Table.WRAPWOFLST02Row))
		End Function

		Public Overrides ReadOnly Property RowType() As System.Type
			Get
				Return GetType(WRAPWOFLST02RowView)
			End Get
		End Property

		''' <summary>
		''' Its public constructor also requires a WRAPWOFLTable parent.
		''' </summary>
		Public Class WRAPWOFLST02Table
			Inherits PO7DataClassLibrary.BaseTypes.PO.WRAPWOFL.WRAPWOFLST02View.WRAPWOFLST02Table

			Protected Sub New()
				MyBase.New()
			End Sub

			Public Sub New(ByVal parentTable As WRAPWOFLView.WRAPWOFLTable)
				MyBase.New(parentTable)
			End Sub

			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New WRAPWOFLST02Table())
			End Function

			Protected Overrides Sub CreateChildTables()
				' Adds one child table under each ST02 table, passing this table as its parent.
				Dim groupTable As New FEGRUTable(Me)
			End Sub

			''' <summary>
			''' Uses the same dispatch order as the ST01 CreateView: a null parent comes first, then
			''' the WRAPWOFL row view and row, then this level's row view and row, and finally the
			''' base implementation.
			''' </summary>
			Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
				If (parentRow Is Nothing) Then
					Return New WRAPWOFLST02View(Me)
				ElseIf (TypeOf parentRow Is WRAPWOFLView.WRAPWOFLRowView) Then
					Return New WRAPWOFLST02View(CType(parentRow, WRAPWOFLView.WRAPWOFLRowView), parentRelation)
				ElseIf (TypeOf parentRow Is WRAPWOFLView.WRAPWOFLTable.WRAPWOFLRow) Then
					Return New WRAPWOFLST02View(CType(parentRow, WRAPWOFLView.WRAPWOFLTable.WRAPWOFLRow), parentRelation)
				ElseIf (TypeOf parentRow Is WRAPWOFLST02RowView) Then
					Return New WRAPWOFLST02View(CType(parentRow, WRAPWOFLST02RowView), parentRelation)
				ElseIf (TypeOf parentRow Is WRAPWOFLST02Table.WRAPWOFLST02Row) Then
					Return New WRAPWOFLST02View(CType(parentRow, WRAPWOFLST02Table.WRAPWOFLST02Row), parentRelation)
				Else
					Return MyBase.CreateView(parentRelation, parentRow)
				End If
			End Function

			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				Return InitRow(New WRAPWOFLST02Row(Me))
			End Function

			Public Overrides ReadOnly Property RowType() As System.Type
				Get
					Return GetType(WRAPWOFLST02Row)
				End Get
			End Property

			Public Class WRAPWOFLST02Row
				Inherits PO7DataClassLibrary.BaseTypes.PO.WRAPWOFL.WRAPWOFLST02View.WRAPWOFLST02Table.WRAPWOFLST02Row

				Public Sub New(ByVal table As WRAPWOFLST02Table)
					MyBase.New(table)
				End Sub

			End Class

		End Class

		''' <summary>
		''' Wraps a WRAPWOFLST02Row inside its WRAPWOFLST02View container.
		''' </summary>
		Public Class WRAPWOFLST02RowView
			Inherits PO7DataClassLibrary.BaseTypes.PO.WRAPWOFL.WRAPWOFLST02View.WRAPWOFLST02RowView

			Public Sub New(ByVal container As WRAPWOFLST02View, ByVal innerRow As WRAPWOFLST02Table.WRAPWOFLST02Row)
				MyBase.New(container, innerRow)
			End Sub

		End Class

	End Class

End Namespace
#End If
