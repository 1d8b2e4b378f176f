Namespace PO.ADRS

''' <summary>
''' Typed view over COMBOBOXDEF_VALUEST02Table. It can cover the whole table, or be filtered through
''' a relation from a COMBOBOXDEF parent row or from a row of its own type.
''' </summary>
Public Class COMBOBOXDEF_VALUEST02View
	Inherits PO7DataClassLibrary.BaseTypes.PO.ADRS.COMBOBOXDEF_VALUEST02View
	''' <summary>
	''' A view of the <see cref="COMBOBOXDEF_VALUEST02Table"/> table.
	''' </summary>
	Public Sub New(mt As COMBOBOXDEF_VALUEST02Table)
		MyBase.New(mt)
	End Sub

    ''' <summary>
    ''' A child view of the <see cref="COMBOBOXDEFView"/> view.
    ''' </summary>
    Public Sub New(parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' A child view of the <see cref="COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow"/> table.
    ''' </summary>
    Public Sub New(parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, relation As ObroFen.Data.ModelRelation)
			MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' A sibling view of the <see cref="COMBOBOXDEF_VALUEST02View"/>.
    ''' </summary>
    Public Sub New(parentRow As COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView, relation As ObroFen.Data.ModelRelation)
			' The parent here is a row of this same view type, so the relation links the table to
			' itself.
			MyBase.New(parentRow, relation)
    End Sub

    ''' <summary>
    ''' A child view of the <see cref="COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row"/> table.
    ''' </summary>
    Public Sub New(parentRow As COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row, relation As ObroFen.Data.ModelRelation)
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
		' CType throws InvalidCastException if innerRow is not a COMBOBOXDEF_VALUEST02Row, so only
		' rows of this view's own table may be handed in. A Nothing innerRow is not rejected here.
		Return New COMBOBOXDEF_VALUEST02RowView(Me, CType(innerRow, COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row))
	End Function

	''' <summary>
	''' Gets the type of that rows in this view table.
	''' </summary>
	Public Overrides ReadOnly Property RowType As Type
			Get
				' Keep this in step with the row view type that NewRow creates.
				Return GetType(COMBOBOXDEF_VALUEST02RowView)
			End Get
	End Property

	''' <summary>
	''' A table of <see cref="COMBOBOXDEF_VALUEST02View"/>.
	''' </summary>
	Public Class COMBOBOXDEF_VALUEST02Table
		Inherits PO7DataClassLibrary.BaseTypes.PO.ADRS.COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table

		''' <summary>
		''' Parameterless constructor for Clone; no parent table is passed on this path.
		''' </summary>
		Protected Sub New()
		End Sub

		''' <summary>
		''' A table that is a child of the <see cref="COMBOBOXDEFView.COMBOBOXDEFTable"/> table.
		''' </summary>
		Public Sub New(parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
			MyBase.New(parentTable)
		End Sub

		''' <summary>
		''' Creates another table with the same structure.
		''' </summary>
		''' <returns>Cloned schema</returns>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Return InitClone(New COMBOBOXDEF_VALUEST02Table())
		End Function

		''' <summary>
		''' Creates a view of this table.
		''' </summary>
		''' <returns>The newly created view.</returns>
		Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
			' With no parent row the view covers the whole table, and parentRelation is not used.
			If (parentRow Is Nothing) Then
				Return New COMBOBOXDEF_VALUEST02View(Me)
			End If

			' The checks run in turn and the first type that matches wins. Each one passes
			' parentRelation on unchanged.
			If TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
				Return New COMBOBOXDEF_VALUEST02View(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
			End If

			If TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
				Return New COMBOBOXDEF_VALUEST02View(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
			End If

			If TypeOf parentRow Is COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView Then
				Return New COMBOBOXDEF_VALUEST02View(CType(parentRow, COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView), parentRelation)
			End If

			If TypeOf parentRow Is COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row Then
				Return New COMBOBOXDEF_VALUEST02View(CType(parentRow, COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row), parentRelation)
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
			Return InitRow(New COMBOBOXDEF_VALUEST02Row(Me))
		End Function

		''' <summary>
		''' Gets the type of that rows in this table.
		''' </summary>
		Public Overrides ReadOnly Property RowType() As Type
				Get
					Return GetType(COMBOBOXDEF_VALUEST02Row)
				End Get
		End Property

		''' <summary>
		''' Typed row of this table; beyond the base row, it only ties its constructor to a
		''' COMBOBOXDEF_VALUEST02Table.
		''' </summary>
		Public Class COMBOBOXDEF_VALUEST02Row
			Inherits PO7DataClassLibrary.BaseTypes.PO.ADRS.COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row

			''' <summary>
			''' A row in the table <see cref="COMBOBOXDEF_VALUEST02Table"/>.
			''' </summary>
			Public Sub New(table As COMBOBOXDEF_VALUEST02Table)
				MyBase.New(table)
			End Sub
		End Class
	End Class

	''' <summary>
	''' A row of <see cref="COMBOBOXDEF_VALUEST02View"/>.
	''' </summary>
	Public Class COMBOBOXDEF_VALUEST02RowView
		Inherits PO7DataClassLibrary.BaseTypes.PO.ADRS.COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView

		''' <summary>
		''' Binds a view row to its container view and to the table row it wraps.
		''' </summary>
		Public Sub New(container As COMBOBOXDEF_VALUEST02View, innerRow As COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row)
			MyBase.New(container, innerRow)
		End Sub
	End Class
End Class

End Namespace
