' Specialises the generic ObroFen.Data base types for BV_VERWEIIDBER with concrete view, table,
' row and row-view classes. A BV_VERWEIIDBERTable gives out either an unfiltered view of itself
' or, through CreateView, a view scoped to one parent row. That parent row can belong to P5AKTE or
' to this same type. The view turns each inner table row into a BV_VERWEIIDBERRowView through
' NewRow. Each RowType property must name the class that the matching NewRow builds.
Imports ObroFen.Data

Namespace PW.AKTE

	Public Class BV_VERWEIIDBERView
		Inherits BaseTypes.PW.AKTE.BV_VERWEIIDBERView

		Public Sub New(ByVal mt As BV_VERWEIIDBERTable)
			MyBase.New(mt)
		End Sub

		''' <summary>
		''' The parent-row constructors come in pairs, one for the row-view form and one for the
		''' plain table row. There is a pair for a P5AKTE parent and a pair for a parent of this
		''' same type. Each passes the relation to the base unchanged.
		''' </summary>
		Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Sub New(ByVal parentRow As BV_VERWEIIDBERView.BV_VERWEIIDBERRowView, ByVal relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Sub New(ByVal parentRow As BV_VERWEIIDBERView.BV_VERWEIIDBERTable.BV_VERWEIIDBERRow, ByVal relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		''' <summary>
		''' gibt immer True zurück, wenn die View GUIfähig ist bzw als GUIfähig deklariert wurde
		''' </summary>
		Public Overrides ReadOnly Property IsGUICompatible As Boolean
			Get
				Return True
			End Get
		End Property


		''' <summary>
		''' The CType requires innerRow to be a BV_VERWEIIDBERRow; any other row type raises an
		''' InvalidCastException instead of giving a mismatched row view.
		''' </summary>
		Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
			Return New BV_VERWEIIDBERRowView(Me, CType(innerRow, BV_VERWEIIDBERTable.BV_VERWEIIDBERRow))
		End Function


		Public Overrides ReadOnly Property RowType As System.Type
			Get
				Return GetType(BV_VERWEIIDBERRowView)
			End Get
		End Property

#Region "Table"

		Public Class BV_VERWEIIDBERTable
			Inherits BaseTypes.PW.AKTE.BV_VERWEIIDBERView.BV_VERWEIIDBERTable

			''' <summary>
			''' Being protected, it can be called only from this class or its subclasses, as Clone
			''' does to build a table with no parent P5AKTE table.
			''' </summary>
			Protected Sub New()
				MyBase.New
			End Sub
			Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
				MyBase.New(parentTable)
			End Sub


			''' <summary>
			''' The copy gets the expressions and extended properties but is built without a parent
			''' table, and this method copies no rows.
			''' </summary>
			Public Overrides Function Clone() As ModelTable
				Dim t As ModelTable = New BV_VERWEIIDBERTable
				MyBase.Expressions.CopyTo(t.Expressions)
				MyBase.ExtendedProperties.CopyTo(CType(t, ModelRowContainer).ExtendedProperties)
				Return t
			End Function
			''' <summary>
			''' Each of the three child tables is constructed with this table passed in, and the
			''' method keeps no reference to any of them.
			''' </summary>
			Protected Overrides Sub CreateChildTables()
				Dim verweiidberTable As New BaseTypes.PW.AKTE.BV_VERWEIIDBERView.VERWEIIDBERTable(Me)
				Dim verweibemidberTable As New BaseTypes.PW.AKTE.BV_VERWEIIDBERView.VERWEIBEMIDBERTable(Me)
				Dim verweiipcidberTable As New BaseTypes.PW.AKTE.BV_VERWEIIDBERView.VERWEIIPCIDBERTable(Me)
			End Sub
			''' <summary>
			''' The type tests run in order and the first match wins; parentRelation is not used
			''' when parentRow is Nothing. Example: a P5AKTERow fails the first two tests and gives
			''' a view built from that row and the relation. Unrecognised row types are passed to
			''' the base implementation.
			''' </summary>
			Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView

				If parentRow Is Nothing Then
					Return New BV_VERWEIIDBERView(Me)
				ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
					Return New BV_VERWEIIDBERView(CType(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
				ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
					Return New BV_VERWEIIDBERView(CType(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
				ElseIf TypeOf parentRow Is BV_VERWEIIDBERView.BV_VERWEIIDBERRowView Then
					Return New BV_VERWEIIDBERView(CType(parentRow, BV_VERWEIIDBERView.BV_VERWEIIDBERRowView), parentRelation)
				ElseIf TypeOf parentRow Is BV_VERWEIIDBERView.BV_VERWEIIDBERTable.BV_VERWEIIDBERRow Then
					Return New BV_VERWEIIDBERView(CType(parentRow, BV_VERWEIIDBERView.BV_VERWEIIDBERTable.BV_VERWEIIDBERRow), parentRelation)
				Else
					Return MyBase.CreateView(parentRelation, parentRow)
				End If
			End Function


			''' <summary>
			''' The new typed row goes through InitRow, and whatever InitRow returns is the result.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New BV_VERWEIIDBERRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType As System.Type
				Get
					Return GetType(BV_VERWEIIDBERRow)
				End Get
			End Property

			Public Class BV_VERWEIIDBERRow
				Inherits BaseTypes.PW.AKTE.BV_VERWEIIDBERView.BV_VERWEIIDBERTable.BV_VERWEIIDBERRow

				''' <summary>
				''' Standard Konstruktor Aufruf von <see cref="BV_VERWEIIDBERTable">BV_VERWEIIDBERTable</see>
				''' </summary>
				Public Sub New(ByVal table As BV_VERWEIIDBERTable)
					MyBase.New(table)
				End Sub

			End Class

		End Class

#End Region

#Region "Row"
		Public Class BV_VERWEIIDBERRowView
			Inherits BaseTypes.PW.AKTE.BV_VERWEIIDBERView.BV_VERWEIIDBERRowView

				Public Sub New(ByVal container As BV_VERWEIIDBERView, ByVal innerRow As BV_VERWEIIDBERView.BV_VERWEIIDBERTable.BV_VERWEIIDBERRow)
					MyBase.New(container, innerRow)
				End Sub

		End Class
#End Region

	End Class

End Namespace
