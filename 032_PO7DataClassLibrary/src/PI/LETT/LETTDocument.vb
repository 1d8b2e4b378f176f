' Defines the LETT document and the view, table, row and row-view types for its main LETT data and
' its LETTST01 child data. The document supplies a LETTView as its main row container, and that
' view's constructor creates a new LETTTable for the document. The LETT table then creates its
' child tables, which include the derived LETTST01 to LETTST05 tables, so their overrides of
' CreateView and NewRow take effect. The document also captures a WPF Dispatcher when it is
' constructed and exposes it through IGUIDataEnvironment.
Option Strict Off

Imports System.ComponentModel
Imports dm = ObroFen.Data
Imports dms = ObroFen.Data.Specialized
Imports VB_PI_LETT = PO7DataClassLibrary.BaseTypes.PI.LETT
Imports ObroFen.Data.Specialized.Interfaces
Imports ObroFen.ComponentModel

Namespace PI.LETT

	''' <summary>
	''' Datasource object to be used for database access
	''' </summary>
	<ModelDocument("PI.LETT")> _
	Public Class LETTDocument
		Inherits VB_PI_LETT.LETTDocument
		Implements IGUIDataEnvironment

		''' <summary>
		''' Set once in the constructor and returned unchanged by the Dispatcher property.
		''' </summary>
		Private _Dispatcher As Windows.Threading.Dispatcher

		Public Sub New()
			MyBase.New()

			' Fetched a single time at construction; the Dispatcher property never fetches it
			' again.
			_Dispatcher = dms.ModelDocument.GetDispatcher

		End Sub

		''' <summary>
		''' Wraps this document in a GUIMetadataEnvironment, matching the GUI support the document
		''' declares through IGUIDataEnvironment and IsGUICompatible.
		''' </summary>
		Public Overrides Function CreateMetadataEnvironment() As IDataEnvironment
			Return New dms.ModelDocument.GUIMetadataEnvironment(Me)
		End Function

		''' <summary>
		''' Each call builds a new LETTView, and with it a new LETTTable, for this document.
		''' </summary>
		Protected Overrides Function CreateMainRowContainer() As dm.ModelRowContainer
			Return New LETTView(Me)
		End Function

		Public ReadOnly Property Dispatcher As Windows.Threading.Dispatcher Implements IGUIDataEnvironment.Dispatcher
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

	''' <summary>
	''' Datasource object to be used for database access
	''' </summary>
	Public Class LETTView
		Inherits VB_PI_LETT.LETTView

		''' <summary>
		''' Chains to the table constructor, creating a fresh LETTTable bound to the given document.
		''' </summary>
		Public Sub New(ByVal document As LETTDocument)
			Me.New(New LETTTable(document))
		End Sub
		Public Sub New(ByVal mt As LETTTable)
			MyBase.New(mt)
		End Sub
		''' <summary>
		''' Only LETT rows, as a row view or a raw row, can be parents here, unlike the child views
		''' that also accept a parent of another type.
		''' </summary>
		Public Sub New(ByVal parentRow As LETTRowView, relation As dm.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Sub New(ByVal parentRow As LETTTable.LETTRow, relation As dm.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Overrides ReadOnly Property IsGUICompatible() As Boolean
			Get
				Return True
			End Get
		End Property


		''' <summary>
		''' The cast needs a LETTRow, which the table's NewRow override produces.
		''' </summary>
		Protected Overrides Function NewRow(ByVal innerRow As dm.ModelRowBase) As dm.ModelRowBase
			Return New LETTRowView(Me, CType(innerRow, LETTTable.LETTRow))
		End Function

		Public Overrides ReadOnly Property RowType() As System.Type
			Get
				Return GetType(LETTRowView)
			End Get
		End Property


		Public Class LETTTable
			Inherits VB_PI_LETT.LETTView.LETTTable

			Protected Sub New()
			End Sub

			Public Sub New(document As LETTDocument)
				MyBase.New(document)
			End Sub


			Public Overrides Function Clone() As dm.ModelTable
				Return DirectCast(InitClone(New LETTTable()), dm.ModelTable)
			End Function

			''' <summary>
			''' Each child table receives this table as its constructor argument and is held only in
			''' a local. The LETTST tables use the derived classes, so those children create derived
			''' views and rows; FAMILYID uses the base type directly.
			''' </summary>
			Protected Overrides Sub CreateChildTables()
				Dim lettst02Table As New LETTST02View.LETTST02Table(Me)
				Dim lettst03Table As New LETTST03View.LETTST03Table(Me)
				Dim lettst04Table As New LETTST04View.LETTST04Table(Me)
				Dim lettst05Table As New LETTST05View.LETTST05Table(Me)
				Dim lettst01Table As New LETTST01View.LETTST01Table(Me)
				Dim userdatzuidberTable As New LETTView.USERDATZUIDBERTable(Me)
				Dim userdataenidberTable As New LETTView.USERDATAENIDBERTable(Me)
				Dim familyidTable As New VB_PI_LETT.LETTView.FAMILYIDTable(Me)
			End Sub

			''' <summary>
			''' Ignores both arguments and always returns a top-level view over this table, even
			''' when a parent row is passed.
			''' </summary>
			Public Overrides Function CreateView(parentRelation As dm.ModelRelation, parentRow As dm.ModelRowBase) As dm.ModelView
				Return New LETTView(Me)
			End Function

			''' <summary>
			''' Creates a LETTRow so that the view's NewRow cast succeeds.
			''' </summary>
			Public Overrides Function NewRow() As dm.ModelRowBase
				Return InitRow(New LETTRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType() As System.Type
				Get
					Return GetType(LETTRow)
				End Get
			End Property

			Public Class LETTRow
				Inherits VB_PI_LETT.LETTView.LETTTable.LETTRow

				Public Sub New(table As LETTTable)
					MyBase.New(table)
				End Sub

			End Class

		End Class

		Public Class LETTRowView
			Inherits VB_PI_LETT.LETTView.LETTRowView

			Public Sub New(container As LETTView, innerRow As LETTTable.LETTRow)
				MyBase.New(container, innerRow)
			End Sub

		End Class

	End Class

	''' <summary>
	''' Datasource object to be used for database access
	''' </summary>
	Public Class LETTST01View
		Inherits VB_PI_LETT.LETTST01View

		''' <summary>
		''' Opens a LETTST01 view over the whole table with no parent row.
		''' </summary>
		Public Sub New(ByVal mt As LETTST01Table)
			MyBase.New(mt)
		End Sub
		''' <summary>
		''' A LETTST01 view can sit under a LETT row or under another LETTST01 row, in either raw or
		''' row-view form.
		''' </summary>
		Public Sub New(ByVal parentRow As LETTView.LETTRowView, relation As dm.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Sub New(ByVal parentRow As LETTView.LETTTable.LETTRow, relation As dm.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Sub New(ByVal parentRow As LETTST01RowView, relation As dm.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Sub New(ByVal parentRow As LETTST01Table.LETTST01Row, relation As dm.ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Overrides ReadOnly Property IsGUICompatible() As Boolean
			Get
				Return True
			End Get
		End Property


		''' <summary>
		''' Requires a LETTST01Row; rows created by this table's NewRow satisfy that.
		''' </summary>
		Protected Overrides Function NewRow(ByVal innerRow As dm.ModelRowBase) As dm.ModelRowBase
			Return New LETTST01RowView(Me, CType(innerRow, LETTST01Table.LETTST01Row))
		End Function

		Public Overrides ReadOnly Property RowType() As System.Type
			Get
				Return GetType(LETTST01RowView)
			End Get
		End Property


		Public Class LETTST01Table
			Inherits VB_PI_LETT.LETTST01View.LETTST01Table

			''' <summary>
			''' Lets Clone create an empty table for InitClone without a parent LETT table.
			''' </summary>
			Protected Sub New()
			End Sub

			Public Sub New(parentTable As LETTView.LETTTable)
				MyBase.New(parentTable)
			End Sub

			Public Overrides Function Clone() As dm.ModelTable
				Return DirectCast(InitClone(New LETTST01Table()), dm.ModelTable)
			End Function

			''' <summary>
			''' Creates the TITID child table, passing Me; the local is not used after construction.
			''' </summary>
			Protected Overrides Sub CreateChildTables()
				Dim titidTable As New VB_PI_LETT.LETTST01View.TITIDTable(Me)
			End Sub

			''' <summary>
			''' The checks run in order. For example, a LETTTable.LETTRow parent fails the row-view
			''' test, matches the second one, and yields a view built from that row and
			''' parentRelation; any other type falls through to the base method.
			''' </summary>
			Public Overrides Function CreateView(parentRelation As dm.ModelRelation, parentRow As dm.ModelRowBase) As dm.ModelView
				If parentRow Is Nothing Then Return New LETTST01View(Me)
				If TypeOf parentRow Is LETTView.LETTRowView Then
					Return New LETTST01View(CType(parentRow, LETTView.LETTRowView), parentRelation)
				End If
				If TypeOf parentRow Is LETTView.LETTTable.LETTRow Then
					Return New LETTST01View(CType(parentRow, LETTView.LETTTable.LETTRow), parentRelation)
				End If
				If TypeOf parentRow Is LETTST01View.LETTST01RowView Then
					Return New LETTST01View(CType(parentRow, LETTST01View.LETTST01RowView), parentRelation)
				End If
				If TypeOf parentRow Is LETTST01View.LETTST01Table.LETTST01Row Then
					Return New LETTST01View(CType(parentRow, LETTST01View.LETTST01Table.LETTST01Row), parentRelation)
				End If
				Return MyBase.CreateView(parentRelation, parentRow)
			End Function

			''' <summary>
			''' Returns the derived row type, so the view's cast succeeds.
			''' </summary>
			Public Overrides Function NewRow() As dm.ModelRowBase
				Return InitRow(New LETTST01Row(Me))
			End Function

			Public Overrides ReadOnly Property RowType() As System.Type
				Get
					Return GetType(LETTST01Row)
				End Get
			End Property


			Public Class LETTST01Row
				Inherits VB_PI_LETT.LETTST01View.LETTST01Table.LETTST01Row

				Public Sub New(table As LETTST01Table)
					MyBase.New(table)
				End Sub

			End Class

		End Class


		Public Class LETTST01RowView
			Inherits VB_PI_LETT.LETTST01View.LETTST01RowView

			Public Sub New(container As LETTST01View, innerRow As LETTST01Table.LETTST01Row)
				MyBase.New(container, innerRow)
			End Sub

		End Class

	End Class

End Namespace
