Namespace PO.ADRS

''' <summary>
''' Typed view over _PAIN_PAINST01Table. It can cover the whole table, or be filtered through a
''' relation from a _PAIN_PAIN parent row or from a row of its own type.
''' </summary>
Public Class _PAIN_PAINST01View
	Inherits PO7DataClassLibrary.BaseTypes.PO.ADRS._PAIN_PAINST01View
	''' <summary>
	''' A view of the <see cref="_PAIN_PAINST01Table"/> table.
	''' </summary>
	Public Sub New(mt As _PAIN_PAINST01Table)
		MyBase.New(mt)
	End Sub

    ''' <summary>
    ''' A child view of the <see cref="_PAIN_PAINView._PAIN_PAINRowView"/> view.
    ''' </summary>
    Public Sub New(parentRow As _PAIN_PAINView._PAIN_PAINRowView, relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' A child view of the <see cref="_PAIN_PAINView._PAIN_PAINTable._PAIN_PAINRow"/> table.
    ''' </summary>
    Public Sub New(parentRow As _PAIN_PAINView._PAIN_PAINTable._PAIN_PAINRow, relation As ObroFen.Data.ModelRelation)
        MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' A sibling view of the <see cref="_PAIN_PAINST01View"/>.
    ''' </summary>
    Public Sub New(parentRow As _PAIN_PAINST01View._PAIN_PAINST01RowView, relation As ObroFen.Data.ModelRelation)
			' The parent here is a row of this same view type, so the relation links the table to
			' itself.
			MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' A child view of the <see cref="_PAIN_PAINST01View._PAIN_PAINST01Table._PAIN_PAINST01Row"/> table.
    ''' </summary>
    Public Sub New(parentRow As _PAIN_PAINST01View._PAIN_PAINST01Table._PAIN_PAINST01Row, relation As ObroFen.Data.ModelRelation)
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
		' CType throws InvalidCastException if innerRow is not a _PAIN_PAINST01Row, so only rows
		' of this view's own table may be handed in. A Nothing innerRow is not rejected here.
		Return New _PAIN_PAINST01RowView(Me, CType(innerRow, _PAIN_PAINST01Table._PAIN_PAINST01Row))
	End Function

	''' <summary>
	''' Gets the type of that rows in this view table.
	''' </summary>
	Public Overrides ReadOnly Property RowType As Type
			Get
				' Keep this in step with the row view type that NewRow creates.
				Return GetType(_PAIN_PAINST01RowView)
			End Get
	End Property

	''' <summary>
	''' A table of <see cref="_PAIN_PAINST01View"/>.
	''' </summary>
	Public Class _PAIN_PAINST01Table
		Inherits PO7DataClassLibrary.BaseTypes.PO.ADRS._PAIN_PAINST01View._PAIN_PAINST01Table

		''' <summary>
		''' Parameterless constructor for Clone; no parent table is passed on this path.
		''' </summary>
		Protected Sub New()
		End Sub

        ''' <summary>
        ''' A table that is a child of the <see cref="_PAIN_PAINView._PAIN_PAINTable"/> table.
        ''' </summary>
        Public Sub New(parentTable As _PAIN_PAINView._PAIN_PAINTable)
			MyBase.New(parentTable)
		End Sub

		''' <summary>
		''' Creates another table with the same structure.
		''' </summary>
		''' <returns>Cloned schema</returns>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Return InitClone(New _PAIN_PAINST01Table())
		End Function

		''' <summary>
		''' Builds the one child table, _PAIN_LINEFEEDTable, with this table as its parent. The
		''' local is dropped on return, so only the constructor call has an effect here.
		''' </summary>
		Protected Overrides Sub CreateChildTables()
			Dim temp As BaseTypes.PO.ADRS._PAIN_PAINST01View._PAIN_LINEFEEDTable
			temp = New BaseTypes.PO.ADRS._PAIN_PAINST01View._PAIN_LINEFEEDTable(Me)
		End Sub

		''' <summary>
		''' Creates a view of this table.
		''' </summary>
		''' <returns>The newly created view.</returns>
		Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
			' With no parent row the view covers the whole table, and parentRelation is not used.
			If (parentRow Is Nothing) Then
				Return New _PAIN_PAINST01View(Me)
			End If

			' The checks run in turn and the first type that matches wins. Each one passes
			' parentRelation on unchanged.
			If TypeOf parentRow Is _PAIN_PAINView._PAIN_PAINRowView Then
				Return New _PAIN_PAINST01View(CType(parentRow, _PAIN_PAINView._PAIN_PAINRowView), parentRelation)
			End If

			If TypeOf parentRow Is _PAIN_PAINView._PAIN_PAINTable._PAIN_PAINRow Then
				Return New _PAIN_PAINST01View(CType(parentRow, _PAIN_PAINView._PAIN_PAINTable._PAIN_PAINRow), parentRelation)
			End If

			If TypeOf parentRow Is _PAIN_PAINST01View._PAIN_PAINST01RowView Then
				Return New _PAIN_PAINST01View(CType(parentRow, _PAIN_PAINST01View._PAIN_PAINST01RowView), parentRelation)
			End If

			If TypeOf parentRow Is _PAIN_PAINST01View._PAIN_PAINST01Table._PAIN_PAINST01Row Then
				Return New _PAIN_PAINST01View(CType(parentRow, _PAIN_PAINST01View._PAIN_PAINST01Table._PAIN_PAINST01Row), parentRelation)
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
			Return InitRow(New _PAIN_PAINST01Row(Me))
		End Function

		''' <summary>
		''' Gets the type of that rows in this table.
		''' </summary>
		Public Overrides ReadOnly Property RowType() As Type
				Get
					Return GetType(_PAIN_PAINST01Row)
				End Get
		End Property

		Public Class _PAIN_PAINST01Row
			Inherits PO7DataClassLibrary.BaseTypes.PO.ADRS._PAIN_PAINST01View._PAIN_PAINST01Table._PAIN_PAINST01Row

			''' <summary>
			''' A row in the table <see cref="_PAIN_PAINST01Table"/>.
			''' </summary>
			Public Sub New(table As _PAIN_PAINST01Table)
				MyBase.New(table)
			End Sub
		End Class
	End Class

	''' <summary>
	''' A row of <see cref="_PAIN_PAINST01View"/>.
	''' </summary>
	Public Class _PAIN_PAINST01RowView
		Inherits PO7DataClassLibrary.BaseTypes.PO.ADRS._PAIN_PAINST01View._PAIN_PAINST01RowView

		''' <summary>
		''' Binds a view row to its container view and to the table row it wraps.
		''' </summary>
		Public Sub New(container As _PAIN_PAINST01View, innerRow As _PAIN_PAINST01View._PAIN_PAINST01Table._PAIN_PAINST01Row)
			MyBase.New(container, innerRow)
		End Sub
	End Class
End Class

End Namespace
