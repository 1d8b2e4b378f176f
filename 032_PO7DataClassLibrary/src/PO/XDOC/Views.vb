' Typed view, table, row and row-view classes for four child tables: three under the COMBOBOXDEF
' table and one under the XDOC table. Each class only narrows the inherited base type of the same
' name and nests the same way: the table holds rows, and the view wraps each table row in a row
' view. The table's CreateView looks at the runtime type of a parent row and passes it to the
' matching view constructor, so a view is either over the whole table or scoped to one parent row
' through a relation. Clone and NewRow rebuild objects of the concrete types declared here, so
' those types carry through copies and row creation.
Imports ObroFen.Data

Namespace PO.XDOC

''' <summary>
''' View over COMBOBOXDEF_VALUEST00Table. It can also be scoped by a COMBOBOXDEF parent row or by a
''' row of its own table.
''' </summary>
Public Class COMBOBOXDEF_VALUEST00View
	Inherits PO7DataClassLibrary.BaseTypes.PO.XDOC.COMBOBOXDEF_VALUEST00View
	''' <summary>
	''' Unscoped view over every row of the given table; CreateView uses it when no parent row is
	''' given.
	''' </summary>
	Public Sub New(ByVal mt As COMBOBOXDEF_VALUEST00Table)
		MyBase.New(mt)
	End Sub

	''' <summary>
	''' Scoped to one COMBOBOXDEF row seen through its row view; the relation says which child rows
	''' belong to it.
	''' </summary>
	Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, ByVal relation As ModelRelation)
		MyBase.New(parentRow, relation)
	End Sub

	''' <summary>
	''' Same scoping as the row-view overload, but takes the raw table row, so callers holding
	''' either form get a view.
	''' </summary>
	Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As ModelRelation)
		MyBase.New(parentRow, relation)
	End Sub

	''' <summary>
	''' Accepts a row of this same table as parent, so a relation from the table to itself can build
	''' a nested view.
	''' </summary>
	Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView, ByVal relation As ModelRelation)
		MyBase.New(parentRow, relation)
	End Sub

	Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row, ByVal relation As ModelRelation)
		MyBase.New(parentRow, relation)
	End Sub

	''' <summary>
	''' Constant True for this view; nothing here depends on the rows it holds.
	''' </summary>
	Public Overrides ReadOnly Property IsGUICompatible() As Boolean
		Get
			Return True
		End Get
	End Property

	''' <summary>
	''' Wraps an inner table row in this view's row view. The CType throws InvalidCastException if
	''' the row comes from another table's row class.
	''' </summary>
	Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
		Return New COMBOBOXDEF_VALUEST00RowView(Me, CType(innerRow, COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row))
	End Function

	''' <summary>
	''' Reports the row-view class so code can find the concrete row type through the type.
	''' </summary>
	Public Overrides ReadOnly Property RowType() As Type
		Get
			Return GetType(COMBOBOXDEF_VALUEST00RowView)
		End Get
	End Property


	''' <summary>
	''' Table of COMBOBOXDEF_VALUEST00 rows, built under a COMBOBOXDEF table.
	''' </summary>
	Public Class COMBOBOXDEF_VALUEST00Table
		Inherits PO7DataClassLibrary.BaseTypes.PO.XDOC.COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table
		''' <summary>
		''' Parameterless and protected, so outside code cannot make a table without a parent; Clone
		''' uses it to get an empty instance of this exact class.
		''' </summary>
		Protected Sub New()
		End Sub
		''' <summary>
		''' Normal constructor; the parent must be the COMBOBOXDEF table this table hangs under.
		''' </summary>
		Public Sub New(ByVal parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
			MyBase.New(parentTable)
		End Sub

		''' <summary>
		''' InitClone fills a fresh instance of this class, so the copy keeps the derived type
		''' instead of falling back to the base table type.
		''' </summary>
		Public Overrides Function Clone() As ModelTable
			Return Me.InitClone(New COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table())
		End Function

		''' <summary>
		''' Picks a view constructor from the runtime type of parentRow. For example, a
		''' COMBOBOXDEFRowView gives View(rowView, parentRelation), while Nothing gives an unscoped
		''' view.
		''' </summary>
		Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
			' With no parent row, parentRelation is not used at all.
			If parentRow Is Nothing Then
				Return New COMBOBOXDEF_VALUEST00View(Me)
			ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
				' Row view of the parent table: the view is limited to that parent's children.
				Return New COMBOBOXDEF_VALUEST00View(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
			ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
				' Raw parent-table row: same result as the row-view branch, using the overload
				' that takes the row itself.
				Return New COMBOBOXDEF_VALUEST00View(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
			ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView Then
				' Row view from this same table: scoped by a relation of the table to itself.
				Return New COMBOBOXDEF_VALUEST00View(CType(parentRow, COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView), parentRelation)
			ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row Then
				' Raw row from this same table, handled like the row-view case.
				Return New COMBOBOXDEF_VALUEST00View(CType(parentRow, COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row), parentRelation)
			Else
				' Any other parent type goes to the base class, which decides the result; no view
				' of this class is built for it.
				Return MyBase.CreateView(parentRelation, parentRow)
			End If
		End Function


		''' <summary>
		''' Creates a row bound to this table and passes it through InitRow before returning it. The
		''' row is returned, not added to the table here.
		''' </summary>
		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New COMBOBOXDEF_VALUEST00Row(Me))
		End Function

		Public Overrides ReadOnly Property RowType() As Type
			Get
				Return GetType(COMBOBOXDEF_VALUEST00Row)
			End Get
		End Property


		''' <summary>
		''' Concrete row type that NewRow creates and RowType reports.
		''' </summary>
		Public Class COMBOBOXDEF_VALUEST00Row
			Inherits PO7DataClassLibrary.BaseTypes.PO.XDOC.COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row
			Public Sub New(ByVal table As COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table)
				MyBase.New(table)
			End Sub

		End Class

	End Class

	''' <summary>
	''' Binds one table row to the view that holds it; made only through the view's NewRow.
	''' </summary>
	Public Class COMBOBOXDEF_VALUEST00RowView
		Inherits PO7DataClassLibrary.BaseTypes.PO.XDOC.COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView
		Public Sub New(ByVal container As COMBOBOXDEF_VALUEST00View, ByVal innerRow As COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row)
			MyBase.New(container, innerRow)
		End Sub

	End Class

End Class

''' <summary>
''' Same view pattern as the 00 view, for the COMBOBOXDEF_VALUEST01 table, also under COMBOBOXDEF.
''' </summary>
Public Class COMBOBOXDEF_VALUEST01View
	Inherits PO7DataClassLibrary.BaseTypes.PO.XDOC.COMBOBOXDEF_VALUEST01View
	Public Sub New(ByVal mt As COMBOBOXDEF_VALUEST01Table)
		MyBase.New(mt)
	End Sub

	Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, ByVal relation As ModelRelation)
		MyBase.New(parentRow, relation)
	End Sub

	Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As ModelRelation)
		MyBase.New(parentRow, relation)
	End Sub

	Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView, ByVal relation As ModelRelation)
		MyBase.New(parentRow, relation)
	End Sub

	Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row, ByVal relation As ModelRelation)
		MyBase.New(parentRow, relation)
	End Sub

	Public Overrides ReadOnly Property IsGUICompatible() As Boolean
		Get
			Return True
		End Get
	End Property

	''' <summary>
	''' The cast requires a COMBOBOXDEF_VALUEST01Row; a row from the 00 or 02 table would fail here,
	''' even though the classes look alike.
	''' </summary>
	Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
		Return New COMBOBOXDEF_VALUEST01RowView(Me, CType(innerRow, COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row))
	End Function

	Public Overrides ReadOnly Property RowType() As Type
		Get
			Return GetType(COMBOBOXDEF_VALUEST01RowView)
		End Get
	End Property


	Public Class COMBOBOXDEF_VALUEST01Table
		Inherits PO7DataClassLibrary.BaseTypes.PO.XDOC.COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table
		Protected Sub New()
		End Sub
		Public Sub New(ByVal parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
			MyBase.New(parentTable)
		End Sub

		''' <summary>
		''' A copy built from the protected empty constructor, so Clone returns a
		''' COMBOBOXDEF_VALUEST01Table and not a base instance.
		''' </summary>
		Public Overrides Function Clone() As ModelTable
			Return Me.InitClone(New COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table())
		End Function

		''' <summary>
		''' Dispatch order matches the 00 table: no parent first, then COMBOBOXDEF rows, then this
		''' table's own rows, then the base class.
		''' </summary>
		Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
			If parentRow Is Nothing Then
				Return New COMBOBOXDEF_VALUEST01View(Me)
			ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
				Return New COMBOBOXDEF_VALUEST01View(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
			ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
				Return New COMBOBOXDEF_VALUEST01View(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
			ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView Then
				Return New COMBOBOXDEF_VALUEST01View(CType(parentRow, COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView), parentRelation)
			ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row Then
				Return New COMBOBOXDEF_VALUEST01View(CType(parentRow, COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row), parentRelation)
			Else
				' Types not listed above, such as an XDOC row, fall through to the inherited
				' handling.
				Return MyBase.CreateView(parentRelation, parentRow)
			End If
		End Function


		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New COMBOBOXDEF_VALUEST01Row(Me))
		End Function

		Public Overrides ReadOnly Property RowType() As Type
			Get
				Return GetType(COMBOBOXDEF_VALUEST01Row)
			End Get
		End Property


		Public Class COMBOBOXDEF_VALUEST01Row
			Inherits PO7DataClassLibrary.BaseTypes.PO.XDOC.COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row
			Public Sub New(ByVal table As COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table)
				MyBase.New(table)
			End Sub

		End Class

	End Class

	Public Class COMBOBOXDEF_VALUEST01RowView
		Inherits PO7DataClassLibrary.BaseTypes.PO.XDOC.COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView
		Public Sub New(ByVal container As COMBOBOXDEF_VALUEST01View, ByVal innerRow As COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row)
			MyBase.New(container, innerRow)
		End Sub

	End Class

End Class

''' <summary>
''' Third COMBOBOXDEF child view, for the COMBOBOXDEF_VALUEST02 table; its structure matches the 00
''' and 01 views.
''' </summary>
Public Class COMBOBOXDEF_VALUEST02View
	Inherits PO7DataClassLibrary.BaseTypes.PO.XDOC.COMBOBOXDEF_VALUEST02View
	Public Sub New(ByVal mt As COMBOBOXDEF_VALUEST02Table)
		MyBase.New(mt)
	End Sub

	Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, ByVal relation As ModelRelation)
		MyBase.New(parentRow, relation)
	End Sub

	Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As ModelRelation)
		MyBase.New(parentRow, relation)
	End Sub

	''' <summary>
	''' Self-parent overload: the parent is one of this view's own row views, matched by the third
	''' CreateView branch.
	''' </summary>
	Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView, ByVal relation As ModelRelation)
		MyBase.New(parentRow, relation)
	End Sub

	Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row, ByVal relation As ModelRelation)
		MyBase.New(parentRow, relation)
	End Sub

	Public Overrides ReadOnly Property IsGUICompatible() As Boolean
		Get
			Return True
		End Get
	End Property

	Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
		Return New COMBOBOXDEF_VALUEST02RowView(Me, CType(innerRow, COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row))
	End Function

	Public Overrides ReadOnly Property RowType() As Type
		Get
			Return GetType(COMBOBOXDEF_VALUEST02RowView)
		End Get
	End Property


	Public Class COMBOBOXDEF_VALUEST02Table
		Inherits PO7DataClassLibrary.BaseTypes.PO.XDOC.COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table
		Protected Sub New()
		End Sub
		Public Sub New(ByVal parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
			MyBase.New(parentTable)
		End Sub

		Public Overrides Function Clone() As ModelTable
			Return Me.InitClone(New COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table())
		End Function

		''' <summary>
		''' Example: a COMBOBOXDEF_VALUEST02Row as parent skips the first three tests and reaches
		''' the fourth, which gives a view scoped to that row through parentRelation.
		''' </summary>
		Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
			If parentRow Is Nothing Then
				Return New COMBOBOXDEF_VALUEST02View(Me)
			ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
				Return New COMBOBOXDEF_VALUEST02View(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
			ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
				Return New COMBOBOXDEF_VALUEST02View(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
			ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView Then
				Return New COMBOBOXDEF_VALUEST02View(CType(parentRow, COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView), parentRelation)
			ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row Then
				Return New COMBOBOXDEF_VALUEST02View(CType(parentRow, COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row), parentRelation)
			Else
				Return MyBase.CreateView(parentRelation, parentRow)
			End If
		End Function


		''' <summary>
		''' Each call gives a new, initialised row bound to this table; calling it twice gives two
		''' separate rows.
		''' </summary>
		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New COMBOBOXDEF_VALUEST02Row(Me))
		End Function

		Public Overrides ReadOnly Property RowType() As Type
			Get
				Return GetType(COMBOBOXDEF_VALUEST02Row)
			End Get
		End Property


		Public Class COMBOBOXDEF_VALUEST02Row
			Inherits PO7DataClassLibrary.BaseTypes.PO.XDOC.COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row
			Public Sub New(ByVal table As COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table)
				MyBase.New(table)
			End Sub

		End Class

	End Class

	Public Class COMBOBOXDEF_VALUEST02RowView
		Inherits PO7DataClassLibrary.BaseTypes.PO.XDOC.COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView
		Public Sub New(ByVal container As COMBOBOXDEF_VALUEST02View, ByVal innerRow As COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row)
			MyBase.New(container, innerRow)
		End Sub

	End Class

End Class

''' <summary>
''' View over XDOCST05Table. Its parent rows come from the XDOC table instead of COMBOBOXDEF, and it
''' is the only table here with its own child tables.
''' </summary>
Public Class XDOCST05View
	Inherits PO7DataClassLibrary.BaseTypes.PO.XDOC.XDOCST05View
	Public Sub New(ByVal mt As XDOCST05Table)
		MyBase.New(mt)
	End Sub

	''' <summary>
	''' Scoped to one XDOC row via its row view and the given relation.
	''' </summary>
	Public Sub New(ByVal parentRow As XDOCView.XDOCRowView, ByVal relation As ModelRelation)
		MyBase.New(parentRow, relation)
	End Sub

	Public Sub New(ByVal parentRow As XDOCView.XDOCTable.XDOCRow, ByVal relation As ModelRelation)
		MyBase.New(parentRow, relation)
	End Sub

	Public Sub New(ByVal parentRow As XDOCST05View.XDOCST05RowView, ByVal relation As ModelRelation)
		MyBase.New(parentRow, relation)
	End Sub

	Public Sub New(ByVal parentRow As XDOCST05View.XDOCST05Table.XDOCST05Row, ByVal relation As ModelRelation)
		MyBase.New(parentRow, relation)
	End Sub

	Public Overrides ReadOnly Property IsGUICompatible() As Boolean
		Get
			Return True
		End Get
	End Property

	Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
		Return New XDOCST05RowView(Me, CType(innerRow, XDOCST05Table.XDOCST05Row))
	End Function

	Public Overrides ReadOnly Property RowType() As Type
		Get
			Return GetType(XDOCST05RowView)
		End Get
	End Property


	Public Class XDOCST05Table
		Inherits PO7DataClassLibrary.BaseTypes.PO.XDOC.XDOCST05View.XDOCST05Table
		Protected Sub New()
		End Sub
		''' <summary>
		''' The parent must be the XDOC table; the COMBOBOXDEF child tables above take a COMBOBOXDEF
		''' table instead.
		''' </summary>
		Public Sub New(ByVal parentTable As XDOCView.XDOCTable)
			MyBase.New(parentTable)
		End Sub

		Public Overrides Function Clone() As ModelTable
			Return Me.InitClone(New XDOCST05View.XDOCST05Table())
		End Function

		''' <summary>
		''' Overridden only in this table. It builds the TOPICID child table that belongs under
		''' XDOCST05.
		''' </summary>
		Protected Overrides Sub CreateChildTables()
			' The new table gets Me as its argument, and the local is not read again, so any link
			' back to this table comes from what that constructor does with Me.
			Dim topicIdTable As New PO7DataClassLibrary.BaseTypes.PO.XDOC.XDOCST05View.TOPICIDTable(Me)
		End Sub


		''' <summary>
		''' Same five-way dispatch as the COMBOBOXDEF child tables, but the parent row types are
		''' XDOC rows or XDOCST05 rows.
		''' </summary>
		Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
			If parentRow Is Nothing Then
				Return New XDOCST05View(Me)
			ElseIf TypeOf parentRow Is XDOCView.XDOCRowView Then
				Return New XDOCST05View(CType(parentRow, XDOCView.XDOCRowView), parentRelation)
			ElseIf TypeOf parentRow Is XDOCView.XDOCTable.XDOCRow Then
				Return New XDOCST05View(CType(parentRow, XDOCView.XDOCTable.XDOCRow), parentRelation)
			ElseIf TypeOf parentRow Is XDOCST05View.XDOCST05RowView Then
				Return New XDOCST05View(CType(parentRow, XDOCST05View.XDOCST05RowView), parentRelation)
			ElseIf TypeOf parentRow Is XDOCST05View.XDOCST05Table.XDOCST05Row Then
				Return New XDOCST05View(CType(parentRow, XDOCST05View.XDOCST05Table.XDOCST05Row), parentRelation)
			Else
				Return MyBase.CreateView(parentRelation, parentRow)
			End If
		End Function


		''' <summary>
		''' InitRow gets a row already bound to this table, so the returned row has the XDOCST05Row
		''' type.
		''' </summary>
		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New XDOCST05Row(Me))
		End Function

		Public Overrides ReadOnly Property RowType() As Type
			Get
				Return GetType(XDOCST05Row)
			End Get
		End Property


		Public Class XDOCST05Row
			Inherits PO7DataClassLibrary.BaseTypes.PO.XDOC.XDOCST05View.XDOCST05Table.XDOCST05Row
			Public Sub New(ByVal table As XDOCST05View.XDOCST05Table)
				MyBase.New(table)
			End Sub

		End Class

	End Class

	''' <summary>
	''' Row view for XDOCST05; the XDOCST05 view's NewRow builds it by casting the inner row to
	''' XDOCST05Row.
	''' </summary>
	Public Class XDOCST05RowView
		Inherits PO7DataClassLibrary.BaseTypes.PO.XDOC.XDOCST05View.XDOCST05RowView
		Public Sub New(ByVal container As XDOCST05View, ByVal innerRow As XDOCST05View.XDOCST05Table.XDOCST05Row)
			MyBase.New(container, innerRow)
		End Sub

	End Class

End Class

End Namespace
