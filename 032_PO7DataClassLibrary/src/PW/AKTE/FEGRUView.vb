' Supplies the concrete FEGRU classes on top of the ObroFen.Data base types: a view, a table, a
' table row and a row view. CreateView on the table decides which view constructor to use by
' checking the runtime type of the parent row against P5AKTE and FEGRU types. The view's NewRow
' wraps inner rows as FEGRURowView, the type its RowType names.
Imports ObroFen.Data

Namespace PW.AKTE

	Public Class FEGRUView
		Inherits BaseTypes.PW.AKTE.FEGRUView

		Public Sub New(ByVal mt As FEGRUTable)
			MyBase.New(mt)
		End Sub

		''' <summary>
		''' Each parent row, whether given as a row view or as a table row, comes with the relation
		''' that links it to FEGRU. Both are passed to the base constructor as given.
		''' </summary>
		Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Sub New(ByVal parentRow As FEGRUView.FEGRURowView, ByVal relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Sub New(ByVal parentRow As FEGRUView.FEGRUTable.FEGRURow, ByVal relation As ModelRelation)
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
		''' A row that is not a FEGRURow makes the CType fail with InvalidCastException.
		''' </summary>
		Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
			Return New FEGRURowView(Me, CType(innerRow, FEGRUTable.FEGRURow))
		End Function


		Public Overrides ReadOnly Property RowType As System.Type
			Get
				Return GetType(FEGRURowView)
			End Get
		End Property

#Region "Table"

		Public Class FEGRUTable
			Inherits BaseTypes.PW.AKTE.FEGRUView.FEGRUTable

			''' <summary>
			''' Clone uses this constructor to get a table that has no parent P5AKTE table.
			''' </summary>
			Protected Sub New()
				MyBase.New
			End Sub
			Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
				MyBase.New(parentTable)
			End Sub


			''' <summary>
			''' The clone keeps the expressions and extended properties only; no rows are copied
			''' here.
			''' </summary>
			Public Overrides Function Clone() As ModelTable
				Dim t As ModelTable = New FEGRUTable
				MyBase.Expressions.CopyTo(t.Expressions)
				MyBase.ExtendedProperties.CopyTo(CType(t, ModelRowContainer).ExtendedProperties)
				Return t
			End Function

			''' <summary>
			''' The checks are made in sequence and stop at the first match. With parentRow Nothing,
			''' the result is an unfiltered view and parentRelation is unused. A P5AKTERowView
			''' parent matches the second check. Types not listed fall through to the base
			''' CreateView.
			''' </summary>
			Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView

				If parentRow Is Nothing Then
					Return New FEGRUView(Me)
				ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
					Return New FEGRUView(CType(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
				ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
					Return New FEGRUView(CType(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
				ElseIf TypeOf parentRow Is FEGRUView.FEGRURowView Then
					Return New FEGRUView(CType(parentRow, FEGRUView.FEGRURowView), parentRelation)
				ElseIf TypeOf parentRow Is FEGRUView.FEGRUTable.FEGRURow Then
					Return New FEGRUView(CType(parentRow, FEGRUView.FEGRUTable.FEGRURow), parentRelation)
				Else
					Return MyBase.CreateView(parentRelation, parentRow)
				End If
			End Function


			''' <summary>
			''' Returns InitRow's result for the freshly built FEGRURow.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New FEGRURow(Me))
			End Function

			Public Overrides ReadOnly Property RowType As System.Type
				Get
					Return GetType(FEGRURow)
				End Get
			End Property

			Public Class FEGRURow
				Inherits BaseTypes.PW.AKTE.FEGRUView.FEGRUTable.FEGRURow

				''' <summary>
				''' Standard Konstruktor Aufruf von <see cref="FEGRUTable">FEGRUTable</see>
				''' </summary>
				Public Sub New(ByVal table As FEGRUTable)
					MyBase.New(table)
				End Sub

			End Class

		End Class

#End Region

#Region "Row"
		''' <summary>
		''' Built by FEGRUView.NewRow, linking the owning view to one inner FEGRURow.
		''' </summary>
		Public Class FEGRURowView
			Inherits BaseTypes.PW.AKTE.FEGRUView.FEGRURowView

				Public Sub New(ByVal container As FEGRUView, ByVal innerRow As FEGRUView.FEGRUTable.FEGRURow)
					MyBase.New(container, innerRow)
				End Sub

		End Class
#End Region

	End Class

End Namespace
