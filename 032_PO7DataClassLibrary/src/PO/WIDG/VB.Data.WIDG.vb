' Document, view, table, row and row-view classes for the WIDG model, with WIDGDocument as the
' root that GUI code reaches through IGUIDataEnvironment. The document builds its main row
' container as a WIDGView, which in turn builds a new WIDGTable tied to that document, and that
' table creates four child tables in CreateChildTables. Rows come from WIDGTable.NewRow through
' InitRow and are wrapped as WIDGRowView by the view.
Imports ObroFen.Data
Imports System.Windows.Threading
Imports ObroFen.Data.Specialized.Interfaces
Imports ObroFen.ComponentModel
Imports ObroFen.Data.Specialized


Namespace PO.WIDG
	<ModelDocument("PO.WIDG")> _
	Partial Public Class WIDGDocument
		Inherits BaseTypes.PO.WIDG.WIDGDocument
		Implements IGUIDataEnvironment

		Public Overrides Function CreateMetadataEnvironment() As Specialized.Interfaces.IDataEnvironment
			Return New ModelDocument.GUIMetadataEnvironment(Me)
		End Function

		''' <summary>
		''' Each call builds a new WIDGView, and through its constructor a new WIDGTable, for this
		''' document.
		''' </summary>
		Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
			Return New WIDGView(Me)
		End Function

		''' <summary>
		''' Set once by the field initializer while the document is constructed, so Dispatcher
		''' returns whatever ModelDocument.GetDispatcher gave at that moment.
		''' </summary>
		Private _Dispatcher As Dispatcher = ModelDocument.GetDispatcher()

		Public ReadOnly Property Dispatcher() As Dispatcher Implements Global.ObroFen.Data.Specialized.Interfaces.IGUIDataEnvironment.Dispatcher
			Get
				Return Me._Dispatcher
			End Get
		End Property

		Public Overrides ReadOnly Property IsGUICompatible() As Boolean
			Get
				Return True
			End Get
		End Property
	End Class
	Partial Public Class WIDGView
		Inherits BaseTypes.PO.WIDG.WIDGView

		Public Sub New(ByVal document As WIDGDocument)
			' Chains to the table constructor with a fresh WIDGTable created for this document.
			Me.New(New WIDGView.WIDGTable(document))
		End Sub
		Public Sub New(ByVal mt As WIDGView.WIDGTable)
			MyBase.New(mt)
		End Sub

		Public Sub New(ByVal parentRow As WIDGView.WIDGRowView, ByVal relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Sub New(ByVal parentRow As WIDGView.WIDGTable.WIDGRow, ByVal relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Overrides ReadOnly Property IsGUICompatible() As Boolean
			Get
				Return True
			End Get
		End Property

		Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
			Return New WIDGView.WIDGRowView(Me, DirectCast(innerRow, WIDGView.WIDGTable.WIDGRow))
		End Function
		Public Overrides ReadOnly Property RowType() As Type
			Get
				Return GetType(WIDGView.WIDGRowView)
			End Get
		End Property
	End Class


	Partial Public Class WIDGView
		Inherits BaseTypes.PO.WIDG.WIDGView

		Partial Public Class WIDGTable
			Inherits BaseTypes.PO.WIDG.WIDGView.WIDGTable
			Protected Sub New()
				MyBase.New()
			End Sub
			Public Sub New(ByVal document As WIDGDocument)
				MyBase.New(document)
			End Sub
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New WIDGView.WIDGTable)
			End Function

			Protected Overrides Sub CreateChildTables()
				' Declared with the base WIDGST01 table type, while the other three child tables
				' use types reached from this view.
				Dim dtWIDGST01 As BaseTypes.PO.WIDG.WIDGST01View.WIDGST01Table = New BaseTypes.PO.WIDG.WIDGST01View.WIDGST01Table(Me)
				Dim dtUSERDATAENIDBER As WIDGView.USERDATAENIDBERTable = New WIDGView.USERDATAENIDBERTable(Me)
				Dim dtUSERDATZUIDBER As WIDGView.USERDATZUIDBERTable = New WIDGView.USERDATZUIDBERTable(Me)
				Dim dtWIDGETDBQERYCNTX As WIDGETDBQERYCNTXTable = New WIDGETDBQERYCNTXTable(Me)
			End Sub

			Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
				Return New WIDGView(Me)
			End Function

			Public Overrides Function NewRow() As ModelRowBase
				' New WIDG rows always pass through InitRow before they are returned.
				Return InitRow(New WIDGView.WIDGTable.WIDGRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType() As Type
				Get
					Return GetType(WIDGView.WIDGTable.WIDGRow)
				End Get
			End Property

			Partial Public Class WIDGRow
				Inherits BaseTypes.PO.WIDG.WIDGView.WIDGTable.WIDGRow
				Public Sub New(ByVal table As WIDGView.WIDGTable)
					MyBase.New(table)
				End Sub
			End Class
		End Class
	End Class


	Partial Public Class WIDGView
		Inherits BaseTypes.PO.WIDG.WIDGView

		Public Class WIDGRowView
			Inherits BaseTypes.PO.WIDG.WIDGView.WIDGRowView

			Public Sub New(ByVal container As WIDGView, ByVal innerRow As WIDGView.WIDGTable.WIDGRow)
				MyBase.New(container, innerRow)
			End Sub
		End Class
	End Class

End Namespace
