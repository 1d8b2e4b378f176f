' Defines GUI-facing model wrappers for two value tables nested under a COMBOBOXDEF parent and for
' a PARAMS table owned by a COMU document. Each family has three parts: a View that presents rows,
' an inner Table that creates rows and views, and a Row and RowView pair. The View's NewRow wraps
' each Table row in a RowView bound to that View. Tables build views through CreateView, which
' picks a View constructor from the runtime type of the parent row, so a view can hang off a
' parent row, a parent row view, or a row of its own kind. State and behaviour live in the
' BaseTypes classes; these classes only fix the concrete types.
Imports System.ComponentModel
Imports ObroFen.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Specialized.Interfaces


Namespace PO.COMU

#Region "COMBOBOXDEF_VALUEST01"

	''' <summary>
	''' View over a COMBOBOXDEF_VALUEST01Table. It shows either the whole table (the table
	''' constructor) or the rows reached through a ModelRelation from one parent row (the other
	''' constructors).
	''' </summary>
	Public Class COMBOBOXDEF_VALUEST01View
		Inherits PO7DataClassLibrary.BaseTypes.PO.COMU.COMBOBOXDEF_VALUEST01View

		' Component Model Constructors
		Public Sub New(ByVal mt As COMBOBOXDEF_VALUEST01Table)
			MyBase.New(mt)
		End Sub

		''' <summary>
		''' The parent here is a row view of the COMBOBOXDEF view, and the relation selects which
		''' child rows appear.
		''' </summary>
		Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, ByVal relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As ModelRelation) ' Overload: Container Root
			MyBase.New(parentRow, relation)
		End Sub

		''' <summary>
		''' A row of this same type may also act as the parent, so a relation can lead from one
		''' value row to other rows of the same table.
		''' </summary>
		Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST01RowView, ByVal relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row, ByVal relation As ModelRelation) ' Overload: Container Root
			MyBase.New(parentRow, relation)
		End Sub

		Public Overrides ReadOnly Property IsGUICompatible As Boolean
			Get
				Return True
			End Get
		End Property

		''' <summary>
		''' The base view calls this for each inner row. The DirectCast throws InvalidCastException
		''' if the row is not a COMBOBOXDEF_VALUEST01Row, so inner rows reaching here must come from
		''' this table's NewRow.
		''' </summary>
		Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
			Return New COMBOBOXDEF_VALUEST01RowView(Me, DirectCast(innerRow, COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row))
		End Function 'NewRow

		''' <summary>
		''' Kept equal to the type that NewRow(innerRow) returns, so code reading RowType sees the
		''' real row view class.
		''' </summary>
		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(COMBOBOXDEF_VALUEST01RowView)
			End Get
		End Property

		''' <summary>
		''' Holds the value rows. Its public constructor takes the COMBOBOXDEF table as its parent.
		''' </summary>
		Public Class COMBOBOXDEF_VALUEST01Table
			Inherits BaseTypes.PO.COMU.COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table

			''' <summary>
			''' Used only by Clone, which needs an empty instance before InitClone initialises it
			''' from this table. It is protected so that outside code must supply a parent table.
			''' </summary>
			Protected Sub New()
			End Sub

			Public Sub New(ByVal parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
				MyBase.New(parentTable)
			End Sub


			''' <summary>
			''' Creating the new instance here keeps the clone's type as this derived table rather
			''' than the base type.
			''' </summary>
			Public Overrides Function Clone() As ModelTable
				Return InitClone(New COMBOBOXDEF_VALUEST01Table)
			End Function

			''' <summary>
			''' A Nothing parent gives a view over every row of the table. Otherwise the first
			''' matching TypeOf test chooses the constructor. For example, a COMBOBOXDEFRowView
			''' parent yields a view tied to that row through parentRelation. Parent types not
			''' listed are handed to the base implementation.
			''' </summary>
			Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
				If parentRow Is Nothing Then
					Return New COMBOBOXDEF_VALUEST01View(Me)
				ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
					Return New COMBOBOXDEF_VALUEST01View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
				ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
					Return New COMBOBOXDEF_VALUEST01View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
				ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView Then
					Return New COMBOBOXDEF_VALUEST01View(DirectCast(parentRow, COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView), parentRelation)
				ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row Then
					Return New COMBOBOXDEF_VALUEST01View(DirectCast(parentRow, COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row), parentRelation)
				Else
					Return MyBase.CreateView(parentRelation, parentRow)
				End If
			End Function

			''' <summary>
			''' InitRow is applied to each new row before it is returned, which a plain New on the
			''' row class would skip.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New COMBOBOXDEF_VALUEST01Row(Me))
			End Function

			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(COMBOBOXDEF_VALUEST01Row)
				End Get
			End Property


			''' <summary>
			''' Concrete row type. It adds no members, but its constructor accepts only this table.
			''' </summary>
			Public Class COMBOBOXDEF_VALUEST01Row
				Inherits BaseTypes.PO.COMU.COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row

				Public Sub New(ByVal table As COMBOBOXDEF_VALUEST01Table)
					MyBase.New(table)
				End Sub

			End Class

		End Class

		''' <summary>
		''' Pairs one inner COMBOBOXDEF_VALUEST01Row with the view that displays it.
		''' </summary>
		Public Class COMBOBOXDEF_VALUEST01RowView
			Inherits BaseTypes.PO.COMU.COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView


			Public Sub New(ByVal container As COMBOBOXDEF_VALUEST01View, ByVal innerRow As COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row)
				MyBase.New(container, innerRow)
			End Sub

		End Class

	End Class

#End Region ' COMBOBOXDEF_VALUEST01

#Region "COMBOBOXDEF_VALUEST02"

	''' <summary>
	''' Same structure as the COMBOBOXDEF_VALUEST01 family, with VALUEST02 types in every position
	''' and the same COMBOBOXDEF parent.
	''' </summary>
	Public Class COMBOBOXDEF_VALUEST02View
		Inherits PO7DataClassLibrary.BaseTypes.PO.COMU.COMBOBOXDEF_VALUEST02View

		' Component Model Constructors
		Public Sub New(ByVal mt As COMBOBOXDEF_VALUEST02Table)
			MyBase.New(mt)
		End Sub

		Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, ByVal relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As ModelRelation) ' Overload: Container Root
			MyBase.New(parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST02RowView, ByVal relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row, ByVal relation As ModelRelation) ' Overload: Container Root
			MyBase.New(parentRow, relation)
		End Sub

		Public Overrides ReadOnly Property IsGUICompatible As Boolean
			Get
				Return True
			End Get
		End Property

		''' <summary>
		''' The cast target must match the row type created by COMBOBOXDEF_VALUEST02Table.NewRow, or
		''' the cast throws.
		''' </summary>
		Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
			Return New COMBOBOXDEF_VALUEST02RowView(Me, DirectCast(innerRow, COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row))
		End Function 'NewRow

		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(COMBOBOXDEF_VALUEST02RowView)
			End Get
		End Property

		Public Class COMBOBOXDEF_VALUEST02Table
			Inherits BaseTypes.PO.COMU.COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table

			Protected Sub New()
			End Sub

			Public Sub New(ByVal parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
				MyBase.New(parentTable)
			End Sub


			Public Overrides Function Clone() As ModelTable
				Return InitClone(New COMBOBOXDEF_VALUEST02Table)
			End Function

			''' <summary>
			''' Same dispatch order as the VALUEST01 table: a Nothing parent gives the whole table,
			''' listed parent types pick their constructor, and anything else falls to the base.
			''' </summary>
			Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
				If parentRow Is Nothing Then
					Return New COMBOBOXDEF_VALUEST02View(Me)
				ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
					Return New COMBOBOXDEF_VALUEST02View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
				ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
					Return New COMBOBOXDEF_VALUEST02View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
				ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView Then
					Return New COMBOBOXDEF_VALUEST02View(DirectCast(parentRow, COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView), parentRelation)
				ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row Then
					Return New COMBOBOXDEF_VALUEST02View(DirectCast(parentRow, COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row), parentRelation)
				Else
					Return MyBase.CreateView(parentRelation, parentRow)
				End If
			End Function

			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New COMBOBOXDEF_VALUEST02Row(Me))
			End Function

			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(COMBOBOXDEF_VALUEST02Row)
				End Get
			End Property


			Public Class COMBOBOXDEF_VALUEST02Row
				Inherits BaseTypes.PO.COMU.COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row

				Public Sub New(ByVal table As COMBOBOXDEF_VALUEST02Table)
					MyBase.New(table)
				End Sub

			End Class

		End Class

		Public Class COMBOBOXDEF_VALUEST02RowView
			Inherits BaseTypes.PO.COMU.COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView


			Public Sub New(ByVal container As COMBOBOXDEF_VALUEST02View, ByVal innerRow As COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row)
				MyBase.New(container, innerRow)
			End Sub

		End Class

	End Class

#End Region ' COMBOBOXDEF_VALUEST02

#Region "PARAMS"

	''' <summary>
	''' View over PARAMS rows. Its parent-row constructors accept COMU rows, COMU row views and
	''' PARAMS rows.
	''' </summary>
	Public Class PARAMSView
		Inherits BaseTypes.PO.COMU.PARAMSView

		' Component Model Constructors
		Public Sub New(ByVal mt As PARAMSTable)
			MyBase.New(mt)
		End Sub

		Public Sub New(ByVal parentRow As COMUView.COMURowView, ByVal relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As COMUView.COMUTable.COMURow, ByVal relation As ModelRelation) ' Overload: Container Root
			MyBase.New(parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As PARAMSRowView, ByVal relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As PARAMSView.PARAMSTable.PARAMSRow, ByVal relation As ModelRelation) ' Overload: Container Root
			MyBase.New(parentRow, relation)
		End Sub

		Public Overrides ReadOnly Property IsGUICompatible As Boolean
			Get
				Return True
			End Get
		End Property

		Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
			Return New PARAMSRowView(Me, DirectCast(innerRow, PARAMSTable.PARAMSRow))
		End Function 'NewRow

		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(PARAMSRowView)
			End Get
		End Property

		Public Class PARAMSTable
			Inherits BaseTypes.PO.COMU.PARAMSView.PARAMSTable

			Protected Sub New()
			End Sub

			''' <summary>
			''' Unlike the value tables, this table is built from the COMU document instead of a
			''' parent table.
			''' </summary>
			Public Sub New(ByVal document As COMUDocument)
				MyBase.New(document)
			End Sub


			Public Overrides Function Clone() As ModelTable
				Return InitClone(New PARAMSTable)
			End Function

			''' <summary>
			''' Both arguments are ignored, so every call returns a view over the whole table. The
			''' parent-row constructors of PARAMSView are never reached through this method.
			''' </summary>
			Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
				Return New PARAMSView(Me)
			End Function

			''' <summary>
			''' Rows pass through InitRow in the same way as in the value tables.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New PARAMSRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(PARAMSRow)
				End Get
			End Property


			Public Class PARAMSRow
				Inherits BaseTypes.PO.COMU.PARAMSView.PARAMSTable.PARAMSRow

				Public Sub New(ByVal table As PARAMSTable)
					MyBase.New(table)
				End Sub

			End Class

		End Class

		Public Class PARAMSRowView
			Inherits BaseTypes.PO.COMU.PARAMSView.PARAMSRowView


			''' <summary>
			''' Binds one PARAMSRow to the PARAMSView that shows it.
			''' </summary>
			Public Sub New(ByVal container As PARAMSView, ByVal innerRow As PARAMSTable.PARAMSRow)
				MyBase.New(container, innerRow)
			End Sub

		End Class

	End Class

#End Region ' PARAMS

End Namespace
