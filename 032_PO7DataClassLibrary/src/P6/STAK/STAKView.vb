' Typed view, table and row classes for four child tables that sit under STAK rows, each a thin
' subclass of a matching base type whose only job is to pick which concrete class gets built. A
' view is opened either over its whole table or under a parent row plus a relation. The table's
' CreateView picks the view constructor from the parent row's run-time type, and the view's NewRow
' wraps each inner table row in the matching row view. RowType on both view and table must name
' the classes that their NewRow methods build, so the pairs change together.
Imports ObroFen.Data
Imports System.Windows.Threading
Imports ObroFen.Data.Specialized
Imports ObroFen.Annotations

Namespace P6.STAK

	''' <summary>
	''' View over FEGRU rows; the constructors only forward to the base view, and the class's own
	''' logic is limited to choosing the row-view class.
	''' </summary>
	Public Class FEGRUView
		Inherits BaseTypes.P6.STAK.FEGRUView
		''' <summary>
		''' Parent may be a STAK row view or a raw STAK row; both forward the relation unchanged to
		''' the base view.
		''' </summary>
		Public Sub New(ByVal parentRow As STAKView.STAKRowView, ByVal relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Sub New(ByVal parentRow As STAKView.STAKTable.STAKRow, relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		''' <summary>
		''' Unparented view over the whole table; FEGRUTable.CreateView uses this when it is given
		''' no parent row.
		''' </summary>
		Public Sub New(ByVal mt As FEGRUTable)
			MyBase.New(mt)
		End Sub
		''' <summary>
		''' A row of this same kind can also act as parent, so a FEGRU view can be nested under one
		''' of its own rows.
		''' </summary>
		Public Sub New(ByVal parentRow As FEGRURowView, relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Sub New(ByVal parentRow As FEGRUTable.FEGRURow, relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		''' <summary>
		''' Fixed at True for every instance; no state is consulted.
		''' </summary>
		Public Overrides ReadOnly Property IsGUICompatible As Boolean
			Get
				Return True
			End Get
		End Property
		''' <summary>
		''' Wraps an inner row in a row view owned by this view. FEGRURowView's constructor takes a
		''' FEGRURow, so innerRow must be one at run time.
		''' </summary>
		Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ModelRowBase
			Return New FEGRURowView(Me, innerRow)
		End Function
		''' <summary>
		''' Must name the same class that NewRow(innerRow) creates, or code relying on RowType will
		''' disagree with the actual rows.
		''' </summary>
		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(FEGRURowView)
			End Get
		End Property
		''' <summary>
		''' Table class for FEGRU rows; it decides which row class to create and which view
		''' constructor serves a given parent row.
		''' </summary>
		Public Class FEGRUTable
			Inherits BaseTypes.P6.STAK.FEGRUView.FEGRUTable
			''' <summary>
			''' Normal construction path: the table is created as a child of a STAK table.
			''' </summary>
			Public Sub New(ByVal parentTable As STAKView.STAKTable)
				MyBase.New(parentTable)
			End Sub
			''' <summary>
			''' Parent-less instance; in the shown code only Clone calls this, handing the empty
			''' table to the base InitClone.
			''' </summary>
			Protected Sub New()
				MyBase.New
			End Sub
			''' <summary>
			''' Builds a bare table through the protected constructor and returns whatever the base
			''' InitClone gives back for it.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return MyBase.InitClone(New FEGRUTable)
			End Function
			''' <summary>
			''' Example: a STAKRowView parent with relation R gives New FEGRUView(thatRowView, R); a
			''' Nothing parent ignores the relation and gives a view over this whole table.
			''' </summary>
			Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
				If parentRow Is Nothing Then
					Return New FEGRUView(Me)
				ElseIf TypeOf(parentRow) Is STAKView.STAKRowView Then
					Return New FEGRUView(CType(parentRow, STAKView.STAKRowView), parentRelation)
				ElseIf TypeOf(parentRow) Is STAKView.STAKTable.STAKRow Then
					Return New FEGRUView(CType(parentRow, STAKView.STAKTable.STAKRow), parentRelation)
				ElseIf TypeOf(parentRow) Is FEGRUView.FEGRURowView Then
					Return New FEGRUView(CType(parentRow, FEGRUView.FEGRURowView), parentRelation)
				ElseIf TypeOf(parentRow) Is FEGRUView.FEGRUTable.FEGRURow Then
					Return New FEGRUView(CType(parentRow, FEGRUView.FEGRUTable.FEGRURow), parentRelation)
				End If
				' Any other parent row type falls through to the base implementation with the same
				' arguments.
				Return MyBase.CreateView(parentRelation, parentRow)
			End Function
			''' <summary>
			''' Creates a row bound to this table and returns whatever the base InitRow gives back
			''' for it.
			''' </summary>
			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				Return MyBase.InitRow(New FEGRURow(Me))
			End Function
			Public Class FEGRURow
				Inherits BaseTypes.P6.STAK.FEGRUView.FEGRUTable.FEGRURow
				Public Sub New(ByVal table As FEGRUTable)
					MyBase.New(table)
				End Sub
			End Class

			''' <summary>
			''' Must match the class NewRow creates.
			''' </summary>
			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(FEGRURow)
				End Get
			End Property
		End Class
		''' <summary>
		''' Row view pairing one FEGRURow with the FEGRUView that contains it.
		''' </summary>
		Public Class FEGRURowView
			Inherits BaseTypes.P6.STAK.FEGRUView.FEGRURowView
			Public Sub New(ByVal container As FEGRUView, ByVal innerRow As FEGRUTable.FEGRURow)
				MyBase.New(container, innerRow)
			End Sub
		End Class
	End Class
	''' <summary>
	''' Same structure as FEGRUView, for FILTERBEZBER rows.
	''' </summary>
	Public Class FILTERBEZBERView
		Inherits BaseTypes.P6.STAK.FILTERBEZBERView
		Public Sub New(ByVal parentRow As STAKView.STAKRowView, ByVal relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Sub New(ByVal parentRow As STAKView.STAKTable.STAKRow, relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Sub New(ByVal mt As FILTERBEZBERTable)
			MyBase.New(mt)
		End Sub
		''' <summary>
		''' Allows nesting a FILTERBEZBER view under one of its own rows.
		''' </summary>
		Public Sub New(ByVal parentRow As FILTERBEZBERRowView, relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Sub New(ByVal parentRow As FILTERBEZBERTable.FILTERBEZBERRow, relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Overrides ReadOnly Property IsGUICompatible As Boolean
			Get
				Return True
			End Get
		End Property
		''' <summary>
		''' innerRow must be a FILTERBEZBERRow at run time, since that is the type the row-view
		''' constructor takes.
		''' </summary>
		Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ModelRowBase
			Return New FILTERBEZBERRowView(Me, innerRow)
		End Function
		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(FILTERBEZBERRowView)
			End Get
		End Property
		Public Class FILTERBEZBERTable
			Inherits BaseTypes.P6.STAK.FILTERBEZBERView.FILTERBEZBERTable
			Public Sub New(ByVal parentTable As STAKView.STAKTable)
				MyBase.New(parentTable)
			End Sub
			''' <summary>
			''' Only Clone uses this in the shown code.
			''' </summary>
			Protected Sub New()
				MyBase.New
			End Sub
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return MyBase.InitClone(New FILTERBEZBERTable)
			End Function
			''' <summary>
			''' Same ordered dispatch as FEGRUTable.CreateView: Nothing gives a whole-table view,
			''' known parent types pick a constructor, anything else goes to the base.
			''' </summary>
			Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
				If parentRow Is Nothing Then
					Return New FILTERBEZBERView(Me)
				ElseIf TypeOf(parentRow) Is STAKView.STAKRowView Then
					Return New FILTERBEZBERView(CType(parentRow, STAKView.STAKRowView), parentRelation)
				ElseIf TypeOf(parentRow) Is STAKView.STAKTable.STAKRow Then
					Return New FILTERBEZBERView(CType(parentRow, STAKView.STAKTable.STAKRow), parentRelation)
				ElseIf TypeOf(parentRow) Is FILTERBEZBERView.FILTERBEZBERRowView Then
					Return New FILTERBEZBERView(CType(parentRow, FILTERBEZBERView.FILTERBEZBERRowView), parentRelation)
				ElseIf TypeOf(parentRow) Is FILTERBEZBERView.FILTERBEZBERTable.FILTERBEZBERRow Then
					Return New FILTERBEZBERView(CType(parentRow, FILTERBEZBERView.FILTERBEZBERTable.FILTERBEZBERRow), parentRelation)
				End If
				Return MyBase.CreateView(parentRelation, parentRow)
			End Function
			''' <summary>
			''' The row is built with this table as owner before the base InitRow sees it.
			''' </summary>
			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				Return MyBase.InitRow(New FILTERBEZBERRow(Me))
			End Function
			Public Class FILTERBEZBERRow
				Inherits BaseTypes.P6.STAK.FILTERBEZBERView.FILTERBEZBERTable.FILTERBEZBERRow
				Public Sub New(ByVal table As FILTERBEZBERTable)
					MyBase.New(table)
				End Sub
			End Class

			''' <summary>
			''' Kept in step with NewRow.
			''' </summary>
			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(FILTERBEZBERRow)
				End Get
			End Property
		End Class
		''' <summary>
		''' Row view pairing one FILTERBEZBERRow with its containing view.
		''' </summary>
		Public Class FILTERBEZBERRowView
			Inherits BaseTypes.P6.STAK.FILTERBEZBERView.FILTERBEZBERRowView
			Public Sub New(ByVal container As FILTERBEZBERView, ByVal innerRow As FILTERBEZBERTable.FILTERBEZBERRow)
				MyBase.New(container, innerRow)
			End Sub
		End Class
	End Class
	''' <summary>
	''' Same structure as FEGRUView, for FILTERIDBER rows.
	''' </summary>
	Public Class FILTERIDBERView
		Inherits BaseTypes.P6.STAK.FILTERIDBERView
		Public Sub New(ByVal parentRow As STAKView.STAKRowView, ByVal relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Sub New(ByVal parentRow As STAKView.STAKTable.STAKRow, relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Sub New(ByVal mt As FILTERIDBERTable)
			MyBase.New(mt)
		End Sub
		Public Sub New(ByVal parentRow As FILTERIDBERRowView, relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Sub New(ByVal parentRow As FILTERIDBERTable.FILTERIDBERRow, relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Overrides ReadOnly Property IsGUICompatible As Boolean
			Get
				Return True
			End Get
		End Property
		''' <summary>
		''' innerRow must be a FILTERIDBERRow at run time.
		''' </summary>
		Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ModelRowBase
			Return New FILTERIDBERRowView(Me, innerRow)
		End Function
		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(FILTERIDBERRowView)
			End Get
		End Property
		Public Class FILTERIDBERTable
			Inherits BaseTypes.P6.STAK.FILTERIDBERView.FILTERIDBERTable
			Public Sub New(ByVal parentTable As STAKView.STAKTable)
				MyBase.New(parentTable)
			End Sub
			Protected Sub New()
				MyBase.New
			End Sub
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return MyBase.InitClone(New FILTERIDBERTable)
			End Function
			''' <summary>
			''' Ordered type dispatch on the parent row; the first match wins and unmatched types
			''' fall back to the base CreateView.
			''' </summary>
			Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
				If parentRow Is Nothing Then
					Return New FILTERIDBERView(Me)
				ElseIf TypeOf(parentRow) Is STAKView.STAKRowView Then
					Return New FILTERIDBERView(CType(parentRow, STAKView.STAKRowView), parentRelation)
				ElseIf TypeOf(parentRow) Is STAKView.STAKTable.STAKRow Then
					Return New FILTERIDBERView(CType(parentRow, STAKView.STAKTable.STAKRow), parentRelation)
				ElseIf TypeOf(parentRow) Is FILTERIDBERView.FILTERIDBERRowView Then
					Return New FILTERIDBERView(CType(parentRow, FILTERIDBERView.FILTERIDBERRowView), parentRelation)
				ElseIf TypeOf(parentRow) Is FILTERIDBERView.FILTERIDBERTable.FILTERIDBERRow Then
					Return New FILTERIDBERView(CType(parentRow, FILTERIDBERView.FILTERIDBERTable.FILTERIDBERRow), parentRelation)
				End If
				Return MyBase.CreateView(parentRelation, parentRow)
			End Function
			''' <summary>
			''' The row is constructed with this table as owner, then passed through the base
			''' InitRow.
			''' </summary>
			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				Return MyBase.InitRow(New FILTERIDBERRow(Me))
			End Function
			Public Class FILTERIDBERRow
				Inherits BaseTypes.P6.STAK.FILTERIDBERView.FILTERIDBERTable.FILTERIDBERRow
				Public Sub New(ByVal table As FILTERIDBERTable)
					MyBase.New(table)
				End Sub
			End Class

			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(FILTERIDBERRow)
				End Get
			End Property
		End Class
		''' <summary>
		''' Row view pairing one FILTERIDBERRow with its containing view.
		''' </summary>
		Public Class FILTERIDBERRowView
			Inherits BaseTypes.P6.STAK.FILTERIDBERView.FILTERIDBERRowView
			Public Sub New(ByVal container As FILTERIDBERView, ByVal innerRow As FILTERIDBERTable.FILTERIDBERRow)
				MyBase.New(container, innerRow)
			End Sub
		End Class
	End Class
	''' <summary>
	''' Same structure as FEGRUView, for FIXPROG1BER rows.
	''' </summary>
	Public Class FIXPROG1BERView
		Inherits BaseTypes.P6.STAK.FIXPROG1BERView
		Public Sub New(ByVal parentRow As STAKView.STAKRowView, ByVal relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Sub New(ByVal parentRow As STAKView.STAKTable.STAKRow, relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Sub New(ByVal mt As FIXPROG1BERTable)
			MyBase.New(mt)
		End Sub
		Public Sub New(ByVal parentRow As FIXPROG1BERRowView, relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Sub New(ByVal parentRow As FIXPROG1BERTable.FIXPROG1BERRow, relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Overrides ReadOnly Property IsGUICompatible As Boolean
			Get
				Return True
			End Get
		End Property
		''' <summary>
		''' innerRow must be a FIXPROG1BERRow at run time.
		''' </summary>
		Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ModelRowBase
			Return New FIXPROG1BERRowView(Me, innerRow)
		End Function
		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(FIXPROG1BERRowView)
			End Get
		End Property
		Public Class FIXPROG1BERTable
			Inherits BaseTypes.P6.STAK.FIXPROG1BERView.FIXPROG1BERTable
			Public Sub New(ByVal parentTable As STAKView.STAKTable)
				MyBase.New(parentTable)
			End Sub
			Protected Sub New()
				MyBase.New
			End Sub
			''' <summary>
			''' Empty instance from the protected constructor, completed by the base InitClone.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return MyBase.InitClone(New FIXPROG1BERTable)
			End Function
			''' <summary>
			''' Ordered type dispatch on the parent row, identical in shape to the other three
			''' tables in this file.
			''' </summary>
			Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
				If parentRow Is Nothing Then
					Return New FIXPROG1BERView(Me)
				ElseIf TypeOf(parentRow) Is STAKView.STAKRowView Then
					Return New FIXPROG1BERView(CType(parentRow, STAKView.STAKRowView), parentRelation)
				ElseIf TypeOf(parentRow) Is STAKView.STAKTable.STAKRow Then
					Return New FIXPROG1BERView(CType(parentRow, STAKView.STAKTable.STAKRow), parentRelation)
				ElseIf TypeOf(parentRow) Is FIXPROG1BERView.FIXPROG1BERRowView Then
					Return New FIXPROG1BERView(CType(parentRow, FIXPROG1BERView.FIXPROG1BERRowView), parentRelation)
				ElseIf TypeOf(parentRow) Is FIXPROG1BERView.FIXPROG1BERTable.FIXPROG1BERRow Then
					Return New FIXPROG1BERView(CType(parentRow, FIXPROG1BERView.FIXPROG1BERTable.FIXPROG1BERRow), parentRelation)
				End If
				Return MyBase.CreateView(parentRelation, parentRow)
			End Function
			''' <summary>
			''' The row is constructed with this table as owner, then passed through the base
			''' InitRow.
			''' </summary>
			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				Return MyBase.InitRow(New FIXPROG1BERRow(Me))
			End Function
			Public Class FIXPROG1BERRow
				Inherits BaseTypes.P6.STAK.FIXPROG1BERView.FIXPROG1BERTable.FIXPROG1BERRow
				Public Sub New(ByVal table As FIXPROG1BERTable)
					MyBase.New(table)
				End Sub
			End Class

			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(FIXPROG1BERRow)
				End Get
			End Property
		End Class
		''' <summary>
		''' Row view pairing one FIXPROG1BERRow with its containing view.
		''' </summary>
		Public Class FIXPROG1BERRowView
			Inherits BaseTypes.P6.STAK.FIXPROG1BERView.FIXPROG1BERRowView
			Public Sub New(ByVal container As FIXPROG1BERView, ByVal innerRow As FIXPROG1BERTable.FIXPROG1BERRow)
				MyBase.New(container, innerRow)
			End Sub
		End Class
	End Class
End Namespace
