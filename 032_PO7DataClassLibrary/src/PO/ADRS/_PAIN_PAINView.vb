Namespace PO.ADRS

''' <summary>
''' Typed view over _PAIN_PAINTable. It can cover the whole table, or be filtered through a relation
''' from an ADRS parent row or from a row of its own type.
''' </summary>
Public Class _PAIN_PAINView
	Inherits PO7DataClassLibrary.BaseTypes.PO.ADRS._PAIN_PAINView
	''' <summary>
	''' A view of the <see cref="_PAIN_PAINTable"/> table.
	''' </summary>
	Public Sub New(mt As _PAIN_PAINTable)
		MyBase.New(mt)
	End Sub

    ''' <summary>
    ''' A child view of the <see cref="ADRSView.ADRSRowView"/> view.
    ''' </summary>
    Public Sub New(parentRow As ADRSView.ADRSRowView, relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' A child view of the <see cref="ADRSView.ADRSTable.ADRSRow"/> table.
    ''' </summary>
    Public Sub New(parentRow As ADRSView.ADRSTable.ADRSRow, relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' A sibling view of the <see cref="_PAIN_PAINView"/>.
    ''' </summary>
    Public Sub New(parentRow As _PAIN_PAINView._PAIN_PAINRowView, relation As ObroFen.Data.ModelRelation)
			' The parent here is a row of this same view type, so the relation links the table to
			' itself.
			MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' A child view of the <see cref="_PAIN_PAINView._PAIN_PAINTable._PAIN_PAINRow"/> table.
    ''' </summary>
    Public Sub New(parentRow As _PAIN_PAINView._PAIN_PAINTable._PAIN_PAINRow, relation As ObroFen.Data.ModelRelation)
		MyBase.New(parentRow, relation)
	End Sub

    ''' <summary>
    ''' determines if the view is compatible to application logic.
    ''' </summary>
    ''' <value>True if the view is compatible, false otherwise.</value>
    Public Overrides ReadOnly Property IsGUICompatible As Boolean
			Get
				' Always true; no state of the view changes the answer.
				Return True
			End Get
	End Property

	''' <summary>
	''' Creates a new row in the view for the specifed row in the table.
	''' </summary>
	''' <param name="innerRow">The row in the table to create the row in the view for.</param>
	Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
		' CType throws InvalidCastException if innerRow is not a _PAIN_PAINRow, so only rows of
		' this view's own table may be handed in. A Nothing innerRow is not rejected here.
		Return New _PAIN_PAINRowView(Me, CType(innerRow, _PAIN_PAINTable._PAIN_PAINRow))
	End Function

	''' <summary>
	''' Gets the type of that rows in this view table.
	''' </summary>
	Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(_PAIN_PAINRowView)
			End Get
	End Property

	''' <summary>
	''' A table of <see cref="_PAIN_PAINView"/>.
	''' </summary>
	Public Class _PAIN_PAINTable
		Inherits PO7DataClassLibrary.BaseTypes.PO.ADRS._PAIN_PAINView._PAIN_PAINTable

		''' <summary>
		''' Parameterless constructor for Clone; no parent table is passed on this path.
		''' </summary>
		Protected Sub New()
		End Sub

		''' <summary>
		''' A table that is a child of the <see cref="ADRSView.ADRSTable"/> table.
		''' </summary>
		Public Sub New(parentTable As ADRSView.ADRSTable)
			MyBase.New(parentTable)
		End Sub

		''' <summary>
		''' Creates another table with the same structure.
		''' </summary>
		''' <returns>Cloned schema</returns>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Return InitClone(New _PAIN_PAINTable())
		End Function

		''' <summary>
		''' Builds three child tables with this table as their parent: first the typed
		''' _PAIN_PAINST01Table, then the two base-type tables. The locals are dropped on return, so
		''' only the constructor calls have an effect here.
		''' </summary>
		Protected Overrides Sub CreateChildTables()
			Dim temp As _PAIN_PAINST01View._PAIN_PAINST01Table
			temp = New _PAIN_PAINST01View._PAIN_PAINST01Table(Me)
			Dim temp1 As BaseTypes.PO.ADRS._PAIN_PAINView._PAIN_USERDATAENIDBERTable
			temp1 = New BaseTypes.PO.ADRS._PAIN_PAINView._PAIN_USERDATAENIDBERTable(Me)
			Dim temp2 As BaseTypes.PO.ADRS._PAIN_PAINView._PAIN_USERDATZUIDBERTable
			temp2 = New BaseTypes.PO.ADRS._PAIN_PAINView._PAIN_USERDATZUIDBERTable(Me)
		End Sub

		''' <summary>
		''' Creates a view of this table.
		''' </summary>
		''' <returns>The newly created view.</returns>
		Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
			' With no parent row the view covers the whole table, and parentRelation is not used.
			If (parentRow Is Nothing) Then
				Return New _PAIN_PAINView(Me)
			End If

			' The checks run in turn and the first type that matches wins. Each one passes
			' parentRelation on unchanged.
			If TypeOf parentRow Is ADRSView.ADRSRowView Then
				Return New _PAIN_PAINView(CType(parentRow, ADRSView.ADRSRowView), parentRelation)
			End If

			If TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then
				Return New _PAIN_PAINView(CType(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
			End If

			If TypeOf parentRow Is _PAIN_PAINView._PAIN_PAINRowView Then
				Return New _PAIN_PAINView(CType(parentRow, _PAIN_PAINView._PAIN_PAINRowView), parentRelation)
			End If

			If TypeOf parentRow Is _PAIN_PAINView._PAIN_PAINTable._PAIN_PAINRow Then
				Return New _PAIN_PAINView(CType(parentRow, _PAIN_PAINView._PAIN_PAINTable._PAIN_PAINRow), parentRelation)
			End If

			' Any other parent row type is left to the base class.
			Return MyBase.CreateView(parentRelation, parentRow)
		End Function

		''' <summary>
		''' Creates a new row in the table.
		''' </summary>
		''' <returns>The newly created row.</returns>
		Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
			' Rows are always built against this table and pass through InitRow. RowType below
			' must name the same class.
			Return InitRow(New _PAIN_PAINRow(Me))
		End Function

		''' <summary>
		''' Gets the type of that rows in this table.
		''' </summary>
		Public Overrides ReadOnly Property RowType() As Type
				Get
					Return GetType(_PAIN_PAINRow)
				End Get
		End Property

		Public Class _PAIN_PAINRow
			Inherits PO7DataClassLibrary.BaseTypes.PO.ADRS._PAIN_PAINView._PAIN_PAINTable._PAIN_PAINRow

			''' <summary>
			''' A row in the table <see cref="_PAIN_PAINTable"/>.
			''' </summary>
			Public Sub New(table As _PAIN_PAINTable)
				MyBase.New(table)
			End Sub
		End Class
	End Class

	''' <summary>
	''' A row of <see cref="_PAIN_PAINView"/>.
	''' </summary>
	Public Class _PAIN_PAINRowView
		Inherits PO7DataClassLibrary.BaseTypes.PO.ADRS._PAIN_PAINView._PAIN_PAINRowView

		''' <summary>
		''' Binds a view row to its container view and to the table row it wraps.
		''' </summary>
		Public Sub New(container As _PAIN_PAINView, innerRow As _PAIN_PAINView._PAIN_PAINTable._PAIN_PAINRow)
			MyBase.New(container, innerRow)
		End Sub
	End Class
End Class

End Namespace
