Imports ObroFen.Data
Imports System.Windows.Threading
Imports ObroFen.Data.Specialized.Interfaces
Imports ObroFen.ComponentModel
Imports ObroFen.Data.Specialized

Namespace PO.TODO
	Partial Public Class TODOST07View
		Inherits BaseTypes.PO.TODO.TODOST07View

		Public Sub New(ByVal mt As TODOST07View.TODOST07Table)
			MyBase.New(mt)
		End Sub

		Public Sub New(ByVal parentRow As TODOView.TODORowView, ByVal relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As TODOView.TODOTable.TODORow, ByVal relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Sub New(ByVal parentRow As TODOST07View.TODOST07RowView, ByVal relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Sub New(ByVal parentRow As TODOST07View.TODOST07Table.TODOST07Row, ByVal relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		Public Overrides ReadOnly Property IsGUICompatible() As Boolean
			Get
				Return True
			End Get
		End Property

		''' <summary>
		''' Wraps a table row in this view's row-view type; the DirectCast throws
		''' InvalidCastException if the row comes from any other table type, which is why RowType on
		''' the table and this cast must name matching types.
		''' </summary>
		Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
			Return New TODOST07View.TODOST07RowView(Me, DirectCast(innerRow, TODOST07View.TODOST07Table.TODOST07Row))
		End Function
		Public Overrides ReadOnly Property RowType() As Type
			Get
				Return GetType(TODOST07View.TODOST07RowView)
			End Get
		End Property
	End Class


	Partial Public Class TODOST07View
		Inherits BaseTypes.PO.TODO.TODOST07View

		Partial Public Class TODOST07Table
			Inherits BaseTypes.PO.TODO.TODOST07View.TODOST07Table
			Protected Sub New()
				MyBase.New()
			End Sub
			Public Sub New(ByVal parentTable As TODOView.TODOTable)
				MyBase.New(parentTable)
			End Sub
			''' <summary>
			''' Building the new instance here, not in the base, is what makes the clone this
			''' derived type; InitClone's result is returned as the clone.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New TODOST07View.TODOST07Table)
			End Function

			''' <summary>
			''' The local is never read again; the table is built only so that its constructor
			''' receives this table as its parent.
			''' </summary>
			Protected Overrides Sub CreateChildTables()
				Dim dtSUBSTATUS As SUBSTATUSTable = New SUBSTATUSTable(Me)
			End Sub


			Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
				If parentRow Is Nothing Then
					Return New TODOST07View(Me)
				ElseIf TypeOf parentRow Is TODOView.TODORowView Then
					Return New TODOST07View(DirectCast(parentRow, TODOView.TODORowView), parentRelation)
				ElseIf TypeOf parentRow Is TODOView.TODOTable.TODORow Then
					Return New TODOST07View(DirectCast(parentRow, TODOView.TODOTable.TODORow), parentRelation)
				ElseIf TypeOf parentRow Is TODOST07View.TODOST07RowView Then
					Return New TODOST07View(DirectCast(parentRow, TODOST07View.TODOST07RowView), parentRelation)
				ElseIf TypeOf parentRow Is TODOST07View.TODOST07Table.TODOST07Row Then
					Return New TODOST07View(DirectCast(parentRow, TODOST07View.TODOST07Table.TODOST07Row), parentRelation)
				Else
					Return MyBase.CreateView(parentRelation, parentRow)
				End If
			End Function

			''' <summary>
			''' Every row made here goes through InitRow before it is returned; calling the row
			''' constructor directly skips that step.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New TODOST07View.TODOST07Table.TODOST07Row(Me))
			End Function

			Public Overrides ReadOnly Property RowType() As Type
				Get
					Return GetType(TODOST07View.TODOST07Table.TODOST07Row)
				End Get
			End Property

			Partial Public Class TODOST07Row
				Inherits BaseTypes.PO.TODO.TODOST07View.TODOST07Table.TODOST07Row
				''' <summary>
				''' Only forwards its owning table to the base; NewRow is the path that also runs
				''' InitRow on the result.
				''' </summary>
				Public Sub New(ByVal table As TODOST07View.TODOST07Table)
					MyBase.New(table)
				End Sub
			End Class
		End Class
	End Class


	Partial Public Class TODOST07View
		Inherits BaseTypes.PO.TODO.TODOST07View

		Public Class TODOST07RowView
			Inherits BaseTypes.PO.TODO.TODOST07View.TODOST07RowView

			''' <summary>
			''' Binds one table row to the view that contains it; the view's NewRow override is what
			''' creates these.
			''' </summary>
			Public Sub New(ByVal container As TODOST07View, ByVal innerRow As TODOST07View.TODOST07Table.TODOST07Row)
				MyBase.New(container, innerRow)
			End Sub
		End Class
	End Class
	Partial Public Class FEGRUBERView
		Inherits BaseTypes.PO.TODO.FEGRUBERView

		''' <summary>
		''' Top-level FEGRUBER view over the whole table, chosen by CreateView when no parent row is
		''' given.
		''' </summary>
		Public Sub New(ByVal mt As FEGRUBERView.FEGRUBERTable)
			MyBase.New(mt)
		End Sub

		Public Sub New(ByVal parentRow As TODOView.TODORowView, ByVal relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As TODOView.TODOTable.TODORow, ByVal relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Sub New(ByVal parentRow As FEGRUBERView.FEGRUBERRowView, ByVal relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Sub New(ByVal parentRow As FEGRUBERView.FEGRUBERTable.FEGRUBERRow, ByVal relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		Public Overrides ReadOnly Property IsGUICompatible() As Boolean
			Get
				Return True
			End Get
		End Property

		''' <summary>
		''' Same pairing rule as the other views: the cast throws unless the base supplies a
		''' FEGRUBERRow.
		''' </summary>
		Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
			Return New FEGRUBERView.FEGRUBERRowView(Me, DirectCast(innerRow, FEGRUBERView.FEGRUBERTable.FEGRUBERRow))
		End Function
		Public Overrides ReadOnly Property RowType() As Type
			Get
				Return GetType(FEGRUBERView.FEGRUBERRowView)
			End Get
		End Property
	End Class


	Partial Public Class FEGRUBERView
		Inherits BaseTypes.PO.TODO.FEGRUBERView

		Partial Public Class FEGRUBERTable
			Inherits BaseTypes.PO.TODO.FEGRUBERView.FEGRUBERTable
			Protected Sub New()
				MyBase.New()
			End Sub
			Public Sub New(ByVal parentTable As TODOView.TODOTable)
				MyBase.New(parentTable)
			End Sub
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New FEGRUBERView.FEGRUBERTable)
			End Function

			Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
				If parentRow Is Nothing Then
					Return New FEGRUBERView(Me)
				ElseIf TypeOf parentRow Is TODOView.TODORowView Then
					Return New FEGRUBERView(DirectCast(parentRow, TODOView.TODORowView), parentRelation)
				ElseIf TypeOf parentRow Is TODOView.TODOTable.TODORow Then
					Return New FEGRUBERView(DirectCast(parentRow, TODOView.TODOTable.TODORow), parentRelation)
				ElseIf TypeOf parentRow Is FEGRUBERView.FEGRUBERRowView Then
					Return New FEGRUBERView(DirectCast(parentRow, FEGRUBERView.FEGRUBERRowView), parentRelation)
				ElseIf TypeOf parentRow Is FEGRUBERView.FEGRUBERTable.FEGRUBERRow Then
					Return New FEGRUBERView(DirectCast(parentRow, FEGRUBERView.FEGRUBERTable.FEGRUBERRow), parentRelation)
				Else
					Return MyBase.CreateView(parentRelation, parentRow)
				End If
			End Function

			Public Overrides Function NewRow() As ModelRowBase
				' Each new FEGRUBER row is passed through InitRow before being handed back.
				Return InitRow(New FEGRUBERView.FEGRUBERTable.FEGRUBERRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType() As Type
				Get
					Return GetType(FEGRUBERView.FEGRUBERTable.FEGRUBERRow)
				End Get
			End Property

			Partial Public Class FEGRUBERRow
				Inherits BaseTypes.PO.TODO.FEGRUBERView.FEGRUBERTable.FEGRUBERRow
				Public Sub New(ByVal table As FEGRUBERView.FEGRUBERTable)
					MyBase.New(table)
				End Sub
			End Class
		End Class
	End Class


	Partial Public Class FEGRUBERView
		Inherits BaseTypes.PO.TODO.FEGRUBERView

		Public Class FEGRUBERRowView
			Inherits BaseTypes.PO.TODO.FEGRUBERView.FEGRUBERRowView

			''' <summary>
			''' Pairs a FEGRUBER table row with its containing view; created by that view's NewRow.
			''' </summary>
			Public Sub New(ByVal container As FEGRUBERView, ByVal innerRow As FEGRUBERView.FEGRUBERTable.FEGRUBERRow)
				MyBase.New(container, innerRow)
			End Sub
		End Class
	End Class
	Partial Public Class _RELA_RELAView
		Inherits BaseTypes.PO.TODO._RELA_RELAView

		''' <summary>
		''' Top-level view over a whole _RELA_RELA table, used when CreateView gets no parent row.
		''' </summary>
		Public Sub New(ByVal mt As _RELA_RELAView._RELA_RELATable)
			MyBase.New(mt)
		End Sub

		Public Sub New(ByVal parentRow As TODOView.TODORowView, ByVal relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As TODOView.TODOTable.TODORow, ByVal relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Sub New(ByVal parentRow As _RELA_RELAView._RELA_RELARowView, ByVal relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		''' <summary>
		''' Self-related form taking a plain _RELA_RELA table row rather than its row view.
		''' </summary>
		Public Sub New(ByVal parentRow As _RELA_RELAView._RELA_RELATable._RELA_RELARow, ByVal relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		Public Overrides ReadOnly Property IsGUICompatible() As Boolean
			Get
				Return True
			End Get
		End Property

		''' <summary>
		''' Wraps the row in _RELA_RELARowView; the cast throws InvalidCastException if the row is
		''' of any other type.
		''' </summary>
		Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
			Return New _RELA_RELAView._RELA_RELARowView(Me, DirectCast(innerRow, _RELA_RELAView._RELA_RELATable._RELA_RELARow))
		End Function
		Public Overrides ReadOnly Property RowType() As Type
			Get
				Return GetType(_RELA_RELAView._RELA_RELARowView)
			End Get
		End Property
	End Class


	Partial Public Class _RELA_RELAView
		Inherits BaseTypes.PO.TODO._RELA_RELAView

		Partial Public Class _RELA_RELATable
			Inherits BaseTypes.PO.TODO._RELA_RELAView._RELA_RELATable
			Protected Sub New()
				MyBase.New()
			End Sub
			Public Sub New(ByVal parentTable As TODOView.TODOTable)
				MyBase.New(parentTable)
			End Sub
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				' Builds the empty derived instance and hands it to InitClone, so the clone stays
				' a _RELA_RELATable.
				Return InitClone(New _RELA_RELAView._RELA_RELATable)
			End Function

			''' <summary>
			''' Seven nested tables, each built with this table as parent argument; none of the
			''' locals is read after its constructor runs.
			''' </summary>
			Protected Overrides Sub CreateChildTables()
				Dim dt_RELA_USERDATZUIDBER As _RELA_USERDATZUIDBERTable = New _RELA_USERDATZUIDBERTable(Me)
				Dim dt_RELA_USERDATAENIDBER As _RELA_USERDATAENIDBERTable = New _RELA_USERDATAENIDBERTable(Me)
				Dim dt_RELA_LEFTCONTEXT As _RELA_LEFTCONTEXTTable = New _RELA_LEFTCONTEXTTable(Me)
				Dim dt_RELA_LEFTPKEY As _RELA_LEFTPKEYTable = New _RELA_LEFTPKEYTable(Me)
				Dim dt_RELA_RIGHTCONTEXT As _RELA_RIGHTCONTEXTTable = New _RELA_RIGHTCONTEXTTable(Me)
				Dim dt_RELA_RIGHTPKEY As _RELA_RIGHTPKEYTable = New _RELA_RIGHTPKEYTable(Me)
				Dim dt_RELA_RELATION As _RELA_RELATIONTable = New _RELA_RELATIONTable(Me)
			End Sub


			Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
				If parentRow Is Nothing Then
					Return New _RELA_RELAView(Me)
				ElseIf TypeOf parentRow Is TODOView.TODORowView Then
					Return New _RELA_RELAView(DirectCast(parentRow, TODOView.TODORowView), parentRelation)
				ElseIf TypeOf parentRow Is TODOView.TODOTable.TODORow Then
					Return New _RELA_RELAView(DirectCast(parentRow, TODOView.TODOTable.TODORow), parentRelation)
				ElseIf TypeOf parentRow Is _RELA_RELAView._RELA_RELARowView Then
					Return New _RELA_RELAView(DirectCast(parentRow, _RELA_RELAView._RELA_RELARowView), parentRelation)
				ElseIf TypeOf parentRow Is _RELA_RELAView._RELA_RELATable._RELA_RELARow Then
					Return New _RELA_RELAView(DirectCast(parentRow, _RELA_RELAView._RELA_RELATable._RELA_RELARow), parentRelation)
				Else
					Return MyBase.CreateView(parentRelation, parentRow)
				End If
			End Function

			Public Overrides Function NewRow() As ModelRowBase
				' New _RELA_RELA rows always pass through InitRow before they are returned.
				Return InitRow(New _RELA_RELAView._RELA_RELATable._RELA_RELARow(Me))
			End Function

			Public Overrides ReadOnly Property RowType() As Type
				Get
					Return GetType(_RELA_RELAView._RELA_RELATable._RELA_RELARow)
				End Get
			End Property

			Partial Public Class _RELA_RELARow
				Inherits BaseTypes.PO.TODO._RELA_RELAView._RELA_RELATable._RELA_RELARow
				Public Sub New(ByVal table As _RELA_RELAView._RELA_RELATable)
					MyBase.New(table)
				End Sub
			End Class
		End Class
	End Class


	Partial Public Class _RELA_RELAView
		Inherits BaseTypes.PO.TODO._RELA_RELAView

		Public Class _RELA_RELARowView
			Inherits BaseTypes.PO.TODO._RELA_RELAView._RELA_RELARowView

			''' <summary>
			''' Binds a _RELA_RELA table row to its containing view; created by that view's NewRow.
			''' </summary>
			Public Sub New(ByVal container As _RELA_RELAView, ByVal innerRow As _RELA_RELAView._RELA_RELATable._RELA_RELARow)
				MyBase.New(container, innerRow)
			End Sub
		End Class
	End Class
	Partial Public Class _TAGS_TAGSView
		Inherits BaseTypes.PO.TODO._TAGS_TAGSView

		''' <summary>
		''' Top-level _TAGS_TAGS view over the whole table, taken when CreateView has no parent row.
		''' </summary>
		Public Sub New(ByVal mt As _TAGS_TAGSView._TAGS_TAGSTable)
			MyBase.New(mt)
		End Sub

		Public Sub New(ByVal parentRow As TODOView.TODORowView, ByVal relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As TODOView.TODOTable.TODORow, ByVal relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		''' <summary>
		''' Self-related form whose parent is a row view of this same _TAGS_TAGS table.
		''' </summary>
		Public Sub New(ByVal parentRow As _TAGS_TAGSView._TAGS_TAGSRowView, ByVal relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Sub New(ByVal parentRow As _TAGS_TAGSView._TAGS_TAGSTable._TAGS_TAGSRow, ByVal relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		Public Overrides ReadOnly Property IsGUICompatible() As Boolean
			Get
				Return True
			End Get
		End Property

		''' <summary>
		''' Wraps the row in _TAGS_TAGSRowView; the cast throws unless the row is a _TAGS_TAGSRow.
		''' </summary>
		Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
			Return New _TAGS_TAGSView._TAGS_TAGSRowView(Me, DirectCast(innerRow, _TAGS_TAGSView._TAGS_TAGSTable._TAGS_TAGSRow))
		End Function
		Public Overrides ReadOnly Property RowType() As Type
			Get
				Return GetType(_TAGS_TAGSView._TAGS_TAGSRowView)
			End Get
		End Property
	End Class


	Partial Public Class _TAGS_TAGSView
		Inherits BaseTypes.PO.TODO._TAGS_TAGSView

		Partial Public Class _TAGS_TAGSTable
			Inherits BaseTypes.PO.TODO._TAGS_TAGSView._TAGS_TAGSTable
			Protected Sub New()
				MyBase.New()
			End Sub
			Public Sub New(ByVal parentTable As TODOView.TODOTable)
				MyBase.New(parentTable)
			End Sub
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				' Creates the empty derived instance so InitClone returns a _TAGS_TAGSTable rather
				' than the base type.
				Return InitClone(New _TAGS_TAGSView._TAGS_TAGSTable)
			End Function

			''' <summary>
			''' Four nested tables, each constructed with this table as parent argument; the locals
			''' are not used afterward.
			''' </summary>
			Protected Overrides Sub CreateChildTables()
				Dim dt_TAGS_USERDATAENIDBER As _TAGS_USERDATAENIDBERTable = New _TAGS_USERDATAENIDBERTable(Me)
				Dim dt_TAGS_TAGCONTEXT As _TAGS_TAGCONTEXTTable = New _TAGS_TAGCONTEXTTable(Me)
				Dim dt_TAGS_TAG As _TAGS_TAGTable = New _TAGS_TAGTable(Me)
				Dim dt_TAGS_USERDATZUIDBER As _TAGS_USERDATZUIDBERTable = New _TAGS_USERDATZUIDBERTable(Me)
			End Sub


			Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
				If parentRow Is Nothing Then
					Return New _TAGS_TAGSView(Me)
				ElseIf TypeOf parentRow Is TODOView.TODORowView Then
					Return New _TAGS_TAGSView(DirectCast(parentRow, TODOView.TODORowView), parentRelation)
				ElseIf TypeOf parentRow Is TODOView.TODOTable.TODORow Then
					Return New _TAGS_TAGSView(DirectCast(parentRow, TODOView.TODOTable.TODORow), parentRelation)
				ElseIf TypeOf parentRow Is _TAGS_TAGSView._TAGS_TAGSRowView Then
					Return New _TAGS_TAGSView(DirectCast(parentRow, _TAGS_TAGSView._TAGS_TAGSRowView), parentRelation)
				ElseIf TypeOf parentRow Is _TAGS_TAGSView._TAGS_TAGSTable._TAGS_TAGSRow Then
					Return New _TAGS_TAGSView(DirectCast(parentRow, _TAGS_TAGSView._TAGS_TAGSTable._TAGS_TAGSRow), parentRelation)
				Else
					Return MyBase.CreateView(parentRelation, parentRow)
				End If
			End Function

			Public Overrides Function NewRow() As ModelRowBase
				' Every new _TAGS_TAGS row goes through InitRow before it is returned.
				Return InitRow(New _TAGS_TAGSView._TAGS_TAGSTable._TAGS_TAGSRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType() As Type
				Get
					Return GetType(_TAGS_TAGSView._TAGS_TAGSTable._TAGS_TAGSRow)
				End Get
			End Property

			Partial Public Class _TAGS_TAGSRow
				Inherits BaseTypes.PO.TODO._TAGS_TAGSView._TAGS_TAGSTable._TAGS_TAGSRow
				Public Sub New(ByVal table As _TAGS_TAGSView._TAGS_TAGSTable)
					MyBase.New(table)
				End Sub
			End Class
		End Class
	End Class


	Partial Public Class _TAGS_TAGSView
		Inherits BaseTypes.PO.TODO._TAGS_TAGSView

		Public Class _TAGS_TAGSRowView
			Inherits BaseTypes.PO.TODO._TAGS_TAGSView._TAGS_TAGSRowView

			''' <summary>
			''' Pairs a _TAGS_TAGS table row with its containing view; created by that view's
			''' NewRow.
			''' </summary>
			Public Sub New(ByVal container As _TAGS_TAGSView, ByVal innerRow As _TAGS_TAGSView._TAGS_TAGSTable._TAGS_TAGSRow)
				MyBase.New(container, innerRow)
			End Sub
		End Class
	End Class

End Namespace
