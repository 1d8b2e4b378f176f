' Specializes the base-type CONF ID view, its table, row and row view so that whenever the
' framework creates one of these objects it gets the derived type. The table builds either a root
' view over itself or a child view under a CONF or CONF ID parent, given as a row or a row view.
' The view wraps each table row in a matching row view.
Imports ObroFen.ComponentModel
Imports PO7DataClassLibrary.BaseTypes.GS.CONF
Imports ObroFen.Data.Specialized.Interfaces


Namespace GS.CONF

	Public Class CONFIDView
		Inherits PO7DataClassLibrary.BaseTypes.GS.CONF.CONFIDView

		''' <summary>
		''' Root view over the given table, built by CONFIDTable.CreateView when no parent row is
		''' passed.
		''' </summary>
		Public Sub New(ByVal mt As CONFIDView.CONFIDTable)
			MyBase.New(mt)
		End Sub

		''' <summary>
		''' Child-view constructors, one per parent shape: CONF row view, CONF row, CONF ID row view
		''' and CONF ID row. CreateView picks among them by the parent's runtime type.
		''' </summary>
		Public Sub New(ByVal parentRow As CONFView.CONFRowView, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As CONFView.CONFTable.CONFRow, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As CONFIDView.CONFIDRowView, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As CONFIDView.CONFIDTable.CONFIDRow, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		Public Overrides ReadOnly Property IsGUICompatible() As Boolean
			Get
				Return True
			End Get
		End Property

#Region " GUI-Columns / RowView / Metadata "
		''' <summary>
		''' Wraps an inner row in a CONFIDRowView owned by this view. The cast throws if the row is
		''' not a CONFIDRow, so it relies on the table's NewRow producing that type.
		''' </summary>
		Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
			Return New CONFIDView.CONFIDRowView(Me, CType(innerRow, CONFIDView.CONFIDTable.CONFIDRow))
		End Function

		Public Overrides ReadOnly Property RowType() As Type
			Get
				Return GetType(CONFIDView.CONFIDRowView)
			End Get
		End Property
#End Region

		Public Class CONFIDTable
			Inherits PO7DataClassLibrary.BaseTypes.GS.CONF.CONFIDView.CONFIDTable

#Region " Constructors, Cloning, CreateView "
			''' <summary>
			''' Empty instance used by Clone, which hands it to InitClone to be filled.
			''' </summary>
			Protected Sub New()
			End Sub

			Public Sub New(ByVal parentTable As CONFView.CONFTable)
				MyBase.New(parentTable)
			End Sub

			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return MyBase.InitClone(New CONFIDView.CONFIDTable())
			End Function

			''' <summary>
			''' Picks the constructor from the runtime type of parentRow, testing the branches in
			''' order. Nothing gives a root view over this table, and each of the four known parent
			''' types gives a child view with the relation. Any other type falls through to the base
			''' implementation. Example: a CONFRowView parent yields New CONFIDView(parentRow,
			''' parentRelation).
			''' </summary>
			Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
				CreateView = Nothing
				If parentRow Is Nothing Then
					CreateView = New CONFIDView(Me)
				ElseIf TypeOf (parentRow) Is CONFView.CONFRowView Then
					CreateView = New CONFIDView(CType(parentRow, CONFView.CONFRowView), parentRelation)
				ElseIf TypeOf (parentRow) Is CONFView.CONFTable.CONFRow Then
					CreateView = New CONFIDView(CType(parentRow, CONFView.CONFTable.CONFRow), parentRelation)
				ElseIf TypeOf (parentRow) Is CONFIDView.CONFIDRowView Then
					CreateView = New CONFIDView(CType(parentRow, CONFIDView.CONFIDRowView), parentRelation)
				ElseIf TypeOf (parentRow) Is CONFIDView.CONFIDTable.CONFIDRow Then
					CreateView = New CONFIDView(CType(parentRow, CONFIDView.CONFIDTable.CONFIDRow), parentRelation)
				Else
					Return MyBase.CreateView(parentRelation, parentRow)
				End If
			End Function
#End Region

			''' <summary>
			''' Binds a new CONFIDRow to this table and passes it through InitRow before returning
			''' it.
			''' </summary>
			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				Return MyBase.InitRow(New CONFIDView.CONFIDTable.CONFIDRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType() As Type
				Get
					Return GetType(CONFIDView.CONFIDTable.CONFIDRow)
				End Get
			End Property

			Public Class CONFIDRow
				Inherits PO7DataClassLibrary.BaseTypes.GS.CONF.CONFIDView.CONFIDTable.CONFIDRow


				Public Sub New(ByVal table As CONFIDView.CONFIDTable)
					MyBase.New(table)
				End Sub

			End Class 'CONFIDRow


		End Class 'CONFIDTable

		Public Class CONFIDRowView
			Inherits PO7DataClassLibrary.BaseTypes.GS.CONF.CONFIDView.CONFIDRowView


			Public Sub New(ByVal container As CONFIDView, ByVal innerRow As CONFIDView.CONFIDTable.CONFIDRow)
				MyBase.New(container, innerRow)
			End Sub

		End Class 'CONFIDRowView

	End Class 'CONFIDView


End Namespace
