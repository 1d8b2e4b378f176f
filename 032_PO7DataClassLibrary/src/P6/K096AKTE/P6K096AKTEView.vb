' Builds the GUI-ready view for K096AKTE and a second view type, BEZFELDAUSLBER, whose table is
' one of K096AKTETable's children. The K096AKTE view is built from a document: it creates a
' K096AKTETable, which constructs four child tables when asked for them. BEZFELDAUSLBERTable takes
' the K096AKTETable as its parent, and its CreateView picks a constructor from the runtime type of
' the parent row it receives. In both classes, RowType on the view and on the table must name the
' types their NewRow methods create.
Imports ObroFen

Namespace P6.K096AKTE

	Public Class K096AKTEView
		Inherits PO7DataClassLibrary.BaseTypes.P6.K096AKTE.K096AKTEView

		Sub New(ByVal document As K096AKTEDocument)
			' Chains to the table-based constructor, so each document-based view owns a new table.
			Me.New(New K096AKTETable(document))
		End Sub

		Sub New(ByVal mt As K096AKTETable)
			MyBase.New(mt)
		End Sub

		Sub New(ByVal parentRow As K096AKTERowView, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		Sub New(ByVal parentRow As K096AKTETable.K096AKTERow, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

#Region "IsGUICompatible"
		Public Overrides ReadOnly Property IsGUICompatible As Boolean
			Get
				Return True
			End Get
		End Property
#End Region

		Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
			' innerRow has to be a K096AKTERow: CType throws InvalidCastException for any other
			' row type and passes Nothing through.
			Return New K096AKTERowView(Me, CType(innerRow, K096AKTEView.K096AKTETable.K096AKTERow))
		End Function

		Public Overrides ReadOnly Property RowType() As System.Type
			Get
				Return GetType(K096AKTERowView)
			End Get
		End Property


		Public Class K096AKTETable
			Inherits PO7DataClassLibrary.BaseTypes.P6.K096AKTE.K096AKTEView.K096AKTETable

			''' <summary>
			''' Gives Clone an instance without a document, which InitClone then fills and returns.
			''' </summary>
			Protected Sub New()
			End Sub

			Sub New(ByVal document As K096AKTEDocument)
				MyBase.New(document)
			End Sub

			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New K096AKTEView.K096AKTETable())
			End Function

			Protected Overrides Sub CreateChildTables()
				' All four child tables are constructed with Me as their parent. Two of them are
				' the nested table classes of other view types, such as BEZFELDAUSLBERTable below,
				' and the other two are reached through K096AKTEView.
				Dim reportTable_BV_COMBOWERTB As BV_COMBOWERTBERView.BV_COMBOWERTBERTable = New BV_COMBOWERTBERView.BV_COMBOWERTBERTable(Me)
				Dim reportTableBEZFELDAUSLB As BEZFELDAUSLBERView.BEZFELDAUSLBERTable = New BEZFELDAUSLBERView.BEZFELDAUSLBERTable(Me)
				Dim reportTableUSERDATAENIDB As K096AKTEView.USERDATAENIDBERTable = New K096AKTEView.USERDATAENIDBERTable(Me)
				Dim reportTableUSERDATZUIDB As K096AKTEView.USERDATZUIDBERTable = New K096AKTEView.USERDATZUIDBERTable(Me)

			End Sub


#Region "CreateView"
			Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
				' Both arguments are ignored; every call returns a new top-level view over this
				' same table.
				Return New K096AKTEView(Me)
			End Function
#End Region

#Region "NewRow"
			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				Return InitRow(New K096AKTERow(Me))
			End Function
#End Region

			Public Overrides ReadOnly Property RowType() As System.Type
				Get
					Return GetType(K096AKTERow)
				End Get
			End Property

			Public Class K096AKTERow
				Inherits PO7DataClassLibrary.BaseTypes.P6.K096AKTE.K096AKTEView.K096AKTETable.K096AKTERow

				Sub New(ByVal table As K096AKTEView.K096AKTETable)
					MyBase.New(table)
				End Sub

			End Class ' K096AKTERow

		End Class ' K096AKTETable


		Public Class K096AKTERowView
			Inherits PO7DataClassLibrary.BaseTypes.P6.K096AKTE.K096AKTEView.K096AKTERowView

			Sub New(ByVal container As K096AKTEView, ByVal innerRow As K096AKTEView.K096AKTETable.K096AKTERow)
				MyBase.New(container, innerRow)
			End Sub

		End Class 'K096AKTERowView

	End Class '--- K096AKTEView
End Namespace

Namespace P6.K096AKTE
	''' <summary>
	''' Offers five constructors: one wraps a table directly, and the others attach the view under a
	''' parent row together with a relation. The parent can be a K096AKTE row or row view, or a
	''' BEZFELDAUSLBER row or row view, so this view can hang under its parent table or under
	''' itself.
	''' </summary>
	Public Class BEZFELDAUSLBERView
		Inherits PO7DataClassLibrary.BaseTypes.P6.K096AKTE.BEZFELDAUSLBERView

		Sub New(ByVal mt As BEZFELDAUSLBERTable)
			MyBase.New(mt)
		End Sub

		Sub New(ByVal parentRow As K096AKTEView.K096AKTERowView, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		Sub New(ByVal parentRow As K096AKTEView.K096AKTETable.K096AKTERow, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		Sub New(ByVal parentRow As BEZFELDAUSLBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		Sub New(ByVal parentRow As BEZFELDAUSLBERTable.BEZFELDAUSLBERRow, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

#Region "IsGUICompatible"
		Public Overrides ReadOnly Property IsGUICompatible As Boolean
			Get
				Return True
			End Get
		End Property
#End Region

		Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
			' Expects a BEZFELDAUSLBERRow: CType throws InvalidCastException for any other row
			' type and returns Nothing for Nothing.
			Return New BEZFELDAUSLBERRowView(Me, CType(innerRow, BEZFELDAUSLBERView.BEZFELDAUSLBERTable.BEZFELDAUSLBERRow))
		End Function

		Public Overrides ReadOnly Property RowType() As System.Type
			Get
				Return GetType(BEZFELDAUSLBERRowView)
			End Get
		End Property


		Public Class BEZFELDAUSLBERTable
			Inherits PO7DataClassLibrary.BaseTypes.P6.K096AKTE.BEZFELDAUSLBERView.BEZFELDAUSLBERTable

			''' <summary>
			''' Exists so Clone can create an instance without a parent table before InitClone fills
			''' it.
			''' </summary>
			Protected Sub New()
			End Sub

			Sub New(ByVal parentTable As K096AKTEView.K096AKTETable)
				' Unlike the K096AKTE table, this table is built from its parent table rather than
				' from a document.
				MyBase.New(parentTable)
			End Sub

			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New BEZFELDAUSLBERView.BEZFELDAUSLBERTable())
			End Function


#Region "CreateView"
			Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
				' Checks run top to bottom and the first match wins. For example, a
				' K096AKTERowView parent reaches the second branch and gets a view bound to that
				' row and parentRelation. A Nothing parent gets a top-level view over this table.
				If parentRow Is Nothing Then
					Return New BEZFELDAUSLBERView(Me)
				ElseIf TypeOf parentRow Is K096AKTEView.K096AKTERowView Then
					Return New BEZFELDAUSLBERView(CType(parentRow, K096AKTEView.K096AKTERowView), parentRelation)
				ElseIf TypeOf parentRow Is K096AKTEView.K096AKTETable.K096AKTERow Then
					Return New BEZFELDAUSLBERView(CType(parentRow, K096AKTEView.K096AKTETable.K096AKTERow), parentRelation)
				ElseIf TypeOf parentRow Is BEZFELDAUSLBERView.BEZFELDAUSLBERRowView Then
					Return New BEZFELDAUSLBERView(CType(parentRow, BEZFELDAUSLBERView.BEZFELDAUSLBERRowView), parentRelation)
				ElseIf TypeOf parentRow Is BEZFELDAUSLBERView.BEZFELDAUSLBERTable.BEZFELDAUSLBERRow Then
					Return New BEZFELDAUSLBERView(CType(parentRow, BEZFELDAUSLBERView.BEZFELDAUSLBERTable.BEZFELDAUSLBERRow), parentRelation)
				Else
					' Any other parent row type is handed to the base implementation unchanged.
					Return MyBase.CreateView(parentRelation, parentRow)
				End If
			End Function
#End Region

#Region "NewRow"
			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				' InitRow receives the new row built with this table, and its result is returned.
				Return InitRow(New BEZFELDAUSLBERRow(Me))
			End Function
#End Region

			Public Overrides ReadOnly Property RowType() As System.Type
				Get
					Return GetType(BEZFELDAUSLBERRow)
				End Get
			End Property

			Public Class BEZFELDAUSLBERRow
				Inherits PO7DataClassLibrary.BaseTypes.P6.K096AKTE.BEZFELDAUSLBERView.BEZFELDAUSLBERTable.BEZFELDAUSLBERRow

				Sub New(ByVal table As BEZFELDAUSLBERView.BEZFELDAUSLBERTable)
					MyBase.New(table)
				End Sub

			End Class ' BEZFELDAUSLBERRow

		End Class ' BEZFELDAUSLBERTable


		Public Class BEZFELDAUSLBERRowView
			Inherits PO7DataClassLibrary.BaseTypes.P6.K096AKTE.BEZFELDAUSLBERView.BEZFELDAUSLBERRowView

			Sub New(ByVal container As BEZFELDAUSLBERView, ByVal innerRow As BEZFELDAUSLBERView.BEZFELDAUSLBERTable.BEZFELDAUSLBERRow)
				' Pairs the owning view with its inner row; the view's NewRow supplies both
				' arguments, so no other combination is created there.
				MyBase.New(container, innerRow)
			End Sub

		End Class 'BEZFELDAUSLBERRowView

	End Class '--- BEZFELDAUSLBERView
End Namespace
