' Defines the model document marked with the name PO.DASB and the view, table and row types
' beneath it. The document's main container is a DASBView, whose constructor builds a DASBTable
' for the document. That table's CreateChildTables constructs the DASBST01 table and two user-data
' tables with itself as parent, and DASBST01Table in turn builds a WIDGETID table. The document
' takes a WPF dispatcher when it is constructed and exposes it through IGUIDataEnvironment. As in
' the other families, each View wraps table rows in RowViews and each child Table picks a View
' constructor from the parent row's type.
Imports PO7DataClassLibrary.PO.COMU.COMBOBOXDEF_VALUEST01View
Imports PO7DataClassLibrary.PO.COMU.COMBOBOXDEF_VALUEST02View
Imports System.ComponentModel
Imports ObroFen.ComponentModel
Imports ObroFen.Data

Namespace PO.DASB

#Region "DASB"

	<ModelDocument("PO.DASB")>
	Public Class DASBDocument
		Inherits BaseTypes.PO.DASB.DASBDocument
		Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment

		''' <summary>
		''' Assigned only in the constructor and never reassigned, so every read of Dispatcher
		''' returns the same instance.
		''' </summary>
		Private _Dispatcher As System.Windows.Threading.Dispatcher

		Public Sub New()
			_Dispatcher = ObroFen.Data.Specialized.ModelDocument.GetDispatcher()
		End Sub

		''' <summary>
		''' Supplies the GUI metadata environment bound to this document in place of the base one.
		''' </summary>
		Public Overrides Function CreateMetadataEnvironment() As ObroFen.Data.Specialized.Interfaces.IDataEnvironment
			Return New ObroFen.Data.Specialized.ModelDocument.GUIMetadataEnvironment(Me)
		End Function

		''' <summary>
		''' Creating the DASBView here also creates this document's DASBTable, through the view's
		''' document constructor.
		''' </summary>
		Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
			Return New DASBView(Me)
		End Function

		Public ReadOnly Property Dispatcher As System.Windows.Threading.Dispatcher Implements ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment.Dispatcher
			Get
				Return _Dispatcher
			End Get
		End Property

		Public Overrides ReadOnly Property IsGUICompatible As Boolean
			Get
				Return True
			End Get
		End Property

	End Class

	Public Class DASBView
		Inherits BaseTypes.PO.DASB.DASBView

		' Component Model Constructors
		Public Sub New(ByVal document As DASBDocument)
			' Each call to this overload creates a fresh DASBTable for the document rather than
			' reusing an existing one.
			Me.New(New DASBTable(document))
		End Sub

		Public Sub New(ByVal mt As DASBTable)
			MyBase.New(mt)
		End Sub

		Public Sub New(ByVal parentRow As DASBRowView, ByVal relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As DASBView.DASBTable.DASBRow, ByVal relation As ModelRelation) ' Overload: Container Root
			MyBase.New(parentRow, relation)
		End Sub

		Public Overrides ReadOnly Property IsGUICompatible As Boolean
			Get
				Return True
			End Get
		End Property

		Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
			Return New DASBRowView(Me, DirectCast(innerRow, DASBTable.DASBRow))
		End Function 'NewRow

		Public Overrides ReadOnly Property RowType As System.Type
			Get
				Return GetType(DASBRowView)
			End Get
		End Property

		Public Class DASBTable
			Inherits BaseTypes.PO.DASB.DASBView.DASBTable

			Protected Sub New()
			End Sub

			Public Sub New(ByVal document As DASBDocument)
				MyBase.New(document)
			End Sub

			Public Overrides Function Clone() As ModelTable
				Return InitClone(New DASBTable())
			End Function

			''' <summary>
			''' Each child table receives this table as its parent in its constructor, and the
			''' locals are never read again. Any link from a child to this table is therefore made
			''' inside those constructors, and removing a line drops that child table.
			''' </summary>
			Protected Overrides Sub CreateChildTables()
				Dim dasbst01Table As New DASBST01View.DASBST01Table(Me)
				Dim enidberTable As New DASBView.USERDATAENIDBERTable(Me)
				Dim zuidberTable As New DASBView.USERDATZUIDBERTable(Me)
			End Sub

			''' <summary>
			''' Both arguments are ignored. DASB is the document's main table, so every call gives a
			''' view over all of its rows.
			''' </summary>
			Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
				Return New DASBView(Me)
			End Function

			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New DASBRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(DASBRow)
				End Get
			End Property

			Public Class DASBRow
				Inherits BaseTypes.PO.DASB.DASBView.DASBTable.DASBRow

				Public Sub New(ByVal table As DASBTable)
					MyBase.New(table)
				End Sub

			End Class

		End Class

		Public Class DASBRowView
			Inherits BaseTypes.PO.DASB.DASBView.DASBRowView

			Public Sub New(ByVal container As DASBView, ByVal innerRow As DASBTable.DASBRow)
				MyBase.New(container, innerRow)
			End Sub

		End Class

	End Class

#End Region ' DASB

#Region "DASBST01"

	''' <summary>
	''' Child view under DASB rows. Its constructors follow the same pattern as the COMBOBOXDEF
	''' value views, with DASB as the parent.
	''' </summary>
	Public Class DASBST01View
		Inherits BaseTypes.PO.DASB.DASBST01View

		' Component Model Constructors
		Public Sub New(ByVal mt As DASBST01Table)
			MyBase.New(mt)
		End Sub

		Public Sub New(ByVal parentRow As DASBView.DASBRowView, ByVal relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As DASBView.DASBTable.DASBRow, ByVal relation As ModelRelation) ' Overload: Container Root
			MyBase.New(parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As DASBST01RowView, ByVal relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As DASBST01View.DASBST01Table.DASBST01Row, ByVal relation As ModelRelation) ' Overload: Container Root
			MyBase.New(parentRow, relation)
		End Sub

		Public Overrides ReadOnly Property IsGUICompatible As Boolean
			Get
				Return True
			End Get
		End Property

		''' <summary>
		''' The DirectCast relies on every inner row being a DASBST01Row created by
		''' DASBST01Table.NewRow.
		''' </summary>
		Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
			Return New DASBST01RowView(Me, DirectCast(innerRow, DASBST01Table.DASBST01Row))
		End Function 'NewRow

		Public Overrides ReadOnly Property RowType As System.Type
			Get
				Return GetType(DASBST01RowView)
			End Get
		End Property

		Public Class DASBST01Table
			Inherits BaseTypes.PO.DASB.DASBST01View.DASBST01Table

			Protected Sub New()
			End Sub

			Public Sub New(ByVal parentTable As DASBView.DASBTable)
				MyBase.New(parentTable)
			End Sub

			Public Overrides Function Clone() As ModelTable
				Return InitClone(New DASBST01Table())
			End Function

			''' <summary>
			''' Builds the WIDGETID table one level below this one, so DASB, DASBST01 and WIDGETID
			''' form a chain of three levels.
			''' </summary>
			Protected Overrides Sub CreateChildTables()
				Dim widgetIdTable As New WIDGETIDView.WIDGETIDTable(Me)
			End Sub

			''' <summary>
			''' Example: a DASBRow taken straight from the root table fails the DASBRowView test and
			''' matches the next branch, so the Container Root constructor is used. A Nothing parent
			''' gives a view over the whole table, and unlisted types go to the base.
			''' </summary>
			Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
				If parentRow Is Nothing Then
					Return New DASBST01View(Me)
				ElseIf TypeOf parentRow Is DASBView.DASBRowView Then
					Return New DASBST01View(DirectCast(parentRow, DASBView.DASBRowView), parentRelation)
				ElseIf TypeOf parentRow Is DASBView.DASBTable.DASBRow Then
					Return New DASBST01View(DirectCast(parentRow, DASBView.DASBTable.DASBRow), parentRelation)
				ElseIf TypeOf parentRow Is DASBST01View.DASBST01RowView Then
					Return New DASBST01View(DirectCast(parentRow, DASBST01View.DASBST01RowView), parentRelation)
				ElseIf TypeOf parentRow Is DASBST01View.DASBST01Table.DASBST01Row Then
					Return New DASBST01View(DirectCast(parentRow, DASBST01View.DASBST01Table.DASBST01Row), parentRelation)
				Else
					Return MyBase.CreateView(parentRelation, parentRow)
				End If
			End Function

			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New DASBST01Row(Me))
			End Function

			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(DASBST01Row)
				End Get
			End Property

			Public Class DASBST01Row
				Inherits BaseTypes.PO.DASB.DASBST01View.DASBST01Table.DASBST01Row

				Public Sub New(ByVal table As DASBST01Table)
					MyBase.New(table)
				End Sub

			End Class

		End Class

		''' <summary>
		''' Binds one DASBST01Row to the DASBST01View that displays it.
		''' </summary>
		Public Class DASBST01RowView
			Inherits BaseTypes.PO.DASB.DASBST01View.DASBST01RowView


			Public Sub New(ByVal container As DASBST01View, ByVal innerRow As DASBST01Table.DASBST01Row)
				MyBase.New(container, innerRow)
			End Sub

		End Class

	End Class

#End Region ' DASBST01

End Namespace
