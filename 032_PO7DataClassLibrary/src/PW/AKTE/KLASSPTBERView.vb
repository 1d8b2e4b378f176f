' Gives the KLASSPTBER data model its concrete types over the ObroFen.Data base classes: view,
' table, table row and row view. The table creates views either unfiltered or scoped to a parent
' row from P5AKTE or from KLASSPTBER itself, choosing the constructor in CreateView by runtime
' type. Inner rows reach callers as KLASSPTBERRowView objects built in the view's NewRow. That is
' the type its RowType property reports.
Imports ObroFen.Data

Namespace PW.AKTE

	Public Class KLASSPTBERView
		Inherits BaseTypes.PW.AKTE.KLASSPTBERView

		Public Sub New(ByVal mt As KLASSPTBERTable)
			MyBase.New(mt)
		End Sub

		''' <summary>
		''' For each parent kind there is one overload for the row view and one for the table row;
		''' both forward the parent and the relation unchanged.
		''' </summary>
		Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Sub New(ByVal parentRow As KLASSPTBERView.KLASSPTBERRowView, ByVal relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Sub New(ByVal parentRow As KLASSPTBERView.KLASSPTBERTable.KLASSPTBERRow, ByVal relation As ModelRelation)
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
		''' Passing any row other than a KLASSPTBERRow makes the cast throw InvalidCastException.
		''' </summary>
		Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
			Return New KLASSPTBERRowView(Me, CType(innerRow, KLASSPTBERTable.KLASSPTBERRow))
		End Function


		Public Overrides ReadOnly Property RowType As System.Type
			Get
				Return GetType(KLASSPTBERRowView)
			End Get
		End Property

#Region "Table"

		Public Class KLASSPTBERTable
			Inherits BaseTypes.PW.AKTE.KLASSPTBERView.KLASSPTBERTable

			Protected Sub New()
				MyBase.New
			End Sub
			Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
				MyBase.New(parentTable)
			End Sub


			''' <summary>
			''' The copy is built without a parent P5AKTE table. It takes over only the expressions
			''' and extended properties, not rows.
			''' </summary>
			Public Overrides Function Clone() As ModelTable
				Dim t As ModelTable = New KLASSPTBERTable
				MyBase.Expressions.CopyTo(t.Expressions)
				MyBase.ExtendedProperties.CopyTo(CType(t, ModelRowContainer).ExtendedProperties)
				Return t
			End Function

			''' <summary>
			''' A missing parent row gives a view over the whole table and does not use
			''' parentRelation. Otherwise the tests are tried top to bottom, and the first type that
			''' fits picks the constructor. Example: a KLASSPTBERRow passes only the last test and
			''' gives a self-scoped view. Other types go to the base method.
			''' </summary>
			Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView

				If parentRow Is Nothing Then
					Return New KLASSPTBERView(Me)
				ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
					Return New KLASSPTBERView(CType(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
				ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
					Return New KLASSPTBERView(CType(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
				ElseIf TypeOf parentRow Is KLASSPTBERView.KLASSPTBERRowView Then
					Return New KLASSPTBERView(CType(parentRow, KLASSPTBERView.KLASSPTBERRowView), parentRelation)
				ElseIf TypeOf parentRow Is KLASSPTBERView.KLASSPTBERTable.KLASSPTBERRow Then
					Return New KLASSPTBERView(CType(parentRow, KLASSPTBERView.KLASSPTBERTable.KLASSPTBERRow), parentRelation)
				Else
					Return MyBase.CreateView(parentRelation, parentRow)
				End If
			End Function


			''' <summary>
			''' The freshly constructed row is passed to InitRow, and InitRow's return value is what
			''' callers get.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New KLASSPTBERRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType As System.Type
				Get
					Return GetType(KLASSPTBERRow)
				End Get
			End Property

			Public Class KLASSPTBERRow
				Inherits BaseTypes.PW.AKTE.KLASSPTBERView.KLASSPTBERTable.KLASSPTBERRow

				''' <summary>
				''' Standard Konstruktor Aufruf von <see cref="KLASSPTBERTable">KLASSPTBERTable</see>
				''' </summary>
				Public Sub New(ByVal table As KLASSPTBERTable)
					MyBase.New(table)
				End Sub

			End Class

		End Class

#End Region

#Region "Row"
		''' <summary>
		''' Instances come from KLASSPTBERView.NewRow, each tying one inner row to its view.
		''' </summary>
		Public Class KLASSPTBERRowView
			Inherits BaseTypes.PW.AKTE.KLASSPTBERView.KLASSPTBERRowView

				Public Sub New(ByVal container As KLASSPTBERView, ByVal innerRow As KLASSPTBERView.KLASSPTBERTable.KLASSPTBERRow)
					MyBase.New(container, innerRow)
				End Sub

		End Class
#End Region

	End Class

End Namespace
