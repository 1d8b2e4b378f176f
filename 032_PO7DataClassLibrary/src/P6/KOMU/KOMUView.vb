' Supplies the GUI variants of the KOMU root view and of two of its child views, BESCHRIDBER and
' BV_ADRSSEEBER, each with its table, table row and row view layered over the BaseTypes classes.
' The KOMU document builds a KOMUView, which creates a KOMUTable whose CreateChildTables
' constructs the child tables. For a child table, CreateView picks the view constructor from the
' runtime type of the parent row. That parent may be a KOMU row or a row of the child table
' itself, raw or wrapped. Each view then wraps inner rows in its own row view through NewRow and
' reports that type from RowType.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports PO7DataClassLibrary.P6.KOMU.KOMUView

Namespace P6.KOMU
	Public Class KOMUView
		Inherits BaseTypes.P6.KOMU.KOMUView

		Public Sub New (ByVal document As KOMUDocument)
			' Builds a new KOMUTable for the document and makes it this view's table.
			Me.New (New KOMUTable(document))
		End Sub

		Public Sub New (ByVal mt As KOMUTable)
			MyBase.New(mt) 
		End Sub

		''' <summary>
		''' These two overloads attach the view under a parent KOMU row, given either as a row view
		''' or as a raw table row.
		''' </summary>
		Public Sub New (ByVal parentRow As KOMURowView, ByVal relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		Public Sub New (ByVal parentRow As KOMUTable.KOMURow, ByVal relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		Public Overrides ReadOnly Property IsGUICompatible() As Boolean
			Get
				Return True
			End Get
		End Property

	
		Protected Overrides Function NewRow(ByVal innerRow as ModelRowBase) As ModelRowBase
			' The inner row has to be a KOMURow; CType raises InvalidCastException for any other
			' type.
			Return New KOMURowView(Me, CType(innerRow, KOMUTable.KOMURow))
		End Function

		Public Overrides ReadOnly Property RowType() As System.Type
			Get 
				Return GetType(KOMURowView)
			End Get
		End Property
  
		Public Class KOMUTable
			Inherits BaseTypes.P6.KOMU.KOMUView.KOMUTable

			protected Sub New()
				' Protected so that outside code cannot create an empty table; Clone passes the
				' blank instance to InitClone.
				MyBase.new() 
			End Sub
	
			Public Sub New(ByVal document As KOMUDocument)
				MyBase.New(document)
			End Sub


			Public Overrides Function Clone() as ObroFen.Data.ModelTable
				Return InitClone(New KOMUTable())
			End Function
  
			''' <summary>
			''' Eleven child tables are constructed in this order, each receiving this table as its
			''' parent; t only holds each new instance in turn.
			''' </summary>
			Protected Overrides Sub CreateChildTables()
				Dim t As ObroFen.Data.ModelTable

				t = New BV_ADRSSEEBERView.BV_ADRSSEEBERTable(Me)
				t = New BV_BDMERKIDBERView.BV_BDMERKIDBERTable(Me)
				t = New BESCHRIDBERView.BESCHRIDBERTable(Me)
				t = New FEGRUView.FEGRUTable(Me)
				t = New VIELZWIDBERView.VIELZWIDBERTable(Me)
				t = New ZUORDIDBERView.ZUORDIDBERTable(Me)
				t = New KINDTable(Me)
				t = New SENDERTable(Me)

				t = New STATUSTable(Me)
				t = New KOMUView.USERDATAENIDBERTable(Me)
				t = New KOMUView.USERDATZUIDBERTable(Me)

			End Sub

			Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
				' Parent relation and parent row are ignored, so this always yields a root
				' KOMUView over this table.
				Return New KOMUView(Me)
			End Function

			Public Overrides Function NewRow() As ModelRowBase
				' Creates the KOMURow subclass declared below so it agrees with RowType, then
				' passes it through InitRow.
				Return InitRow(New KOMURow(Me))
			End Function

			Public Overrides ReadOnly Property RowType() As Type
				Get
					Return GetType(KOMURow)
				End Get
			End Property

			Public Class KOMURow
				Inherits BaseTypes.P6.KOMU.KOMUView.KOMUTable.KOMURow

				Public Sub New(ByVal table As KOMUTable)
					MyBase.new(table)
				End Sub
			End Class
		End Class

		''' <summary>
		''' Row view created by KOMUView.NewRow, pairing the view with one KOMURow.
		''' </summary>
		Public Class KOMURowView
			Inherits BaseTypes.P6.KOMU.KOMUView.KOMURowView

			Public Sub New(ByVal container As KOMUView, ByVal innerRow As KOMUTable.KOMURow)
				MyBase.New(container, innerRow)
			End Sub

		End Class

	End Class

	''' <summary>
	''' View over BESCHRIDBER rows. It can stand alone over its table, sit beneath a KOMU row, or
	''' sit beneath another BESCHRIDBER row.
	''' </summary>
	Public Class BESCHRIDBERView
		Inherits BaseTypes.P6.KOMU.BESCHRIDBERView

		''' <summary>
		''' Root constructor, used by CreateView when no parent row is supplied.
		''' </summary>
		Public Sub New(ByVal mt as BESCHRIDBERTable)
			MyBase.new(mt)
		End Sub

		Public Sub New(ByVal parentRow As KOMURowView, ByVal relation as ModelRelation)
			MyBase.new (parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow as KOMUTable.KOMURow, ByVal relation as ModelRelation)
			MyBase.new (parentRow, relation)
		End Sub

		''' <summary>
		''' These two overloads nest the view under a row of its own table, given as a row view or
		''' as a raw row.
		''' </summary>
		Public Sub New(ByVal parentRow As BESCHRIDBERRowView, ByVal relation as ModelRelation)
			MyBase.new(parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow as BESCHRIDBERTable.BESCHRIDBERRow, ByVal relation as ModelRelation)
			MyBase.new(parentRow, relation)
		End Sub

		Public Overrides ReadOnly Property IsGuiCompatible() As Boolean
			Get
				Return True
			End Get
		End Property

		' Overriden to make sure that our GUI row view is returned instead of the original row view
		Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
			' CType demands a BESCHRIDBERRow; any other inner row raises InvalidCastException.
			Return New BESCHRIDBERRowView(Me, CType(innerRow, BESCHRIDBERTable.BESCHRIDBERRow))
		End Function

		' Overriden to make sure that our GUI row view type is returned instead of the original row view type
		Public Overrides ReadOnly Property RowType() As System.Type
			Get 
				Return GetType(BESCHRIDBERRowView)
			End Get
		End Property

		Public Class BESCHRIDBERTable
			Inherits BaseTypes.P6.KOMU.BESCHRIDBERView.BESCHRIDBERTable

			Protected Sub New()
				MyBase.new()
			End Sub

			''' <summary>
			''' The parent must be a KOMUTable, which ties this table into the KOMU hierarchy.
			''' </summary>
			Public Sub New(ByVal parentTable As KOMUTable)
				MyBase.new(parentTable)
			End Sub

			Public Overrides Function Clone() as ObroFen.Data.ModelTable
				Return InitClone(New BESCHRIDBERTable())
			End Function

			' Overriden to make sure that our GUI row view is returned instead of the original row view
			Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
				Dim result As ObroFen.Data.ModelView
				' Nothing gives a root view. Otherwise the type tests run in order and the first
				' match picks the constructor; a parent row of any other type is handed to the
				' base CreateView.
				If parentRow Is Nothing Then
					result = New BESCHRIDBERView(Me)
				ElseIf TypeOf parentRow Is KOMURowView
					result = New BESCHRIDBERView(CType(parentRow, KOMURowView), parentRelation)
				ElseIf TypeOf parentRow Is KOMUTable.KOMURow
					result = New BESCHRIDBERView(CType(parentRow, KOMUTable.KOMURow), parentRelation)
				ElseIf TypeOf parentRow Is BESCHRIDBERRowView
					result = New BESCHRIDBERView(CType(parentRow, BESCHRIDBERRowView), parentRelation)
				ElseIf TypeOf parentRow Is BESCHRIDBERTable.BESCHRIDBERRow
					result = New BESCHRIDBERView(CType(parentRow, BESCHRIDBERTable.BESCHRIDBERRow), parentRelation)
				Else
					result = MyBase.CreateView(parentRelation, parentRow)
				End If
				Return result
			End Function

			Public Overrides Function NewRow() As ModelRowBase
				' Uses the subclass declared below so the row matches RowType, then passes it
				' through InitRow.
				Return InitRow(New BESCHRIDBERRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType() As Type
				Get
					Return GetType(BESCHRIDBERRow)
				End Get
			End Property

			Public Class BESCHRIDBERRow
				Inherits BaseTypes.P6.KOMU.BESCHRIDBERView.BESCHRIDBERTable.BESCHRIDBERRow

				Public Sub New(ByVal table As BESCHRIDBERTable)
					MyBase.new(table)
				End Sub
			End Class
		End Class

		''' <summary>
		''' Row view that BESCHRIDBERView.NewRow produces for each BESCHRIDBERRow.
		''' </summary>
		Public Class BESCHRIDBERRowView
			Inherits BaseTypes.P6.KOMU.BESCHRIDBERView.BESCHRIDBERRowView

			Public Sub New(ByVal container As BESCHRIDBERView, ByVal innerRow As BESCHRIDBERTable.BESCHRIDBERRow)
				MyBase.New(container, innerRow)
			End Sub

		End Class

	End Class

	''' <summary>
	''' View over BV_ADRSSEEBER rows, built like BESCHRIDBERView: standalone, under a KOMU row, or
	''' under another row of its own table.
	''' </summary>
	Public Class BV_ADRSSEEBERView
		Inherits BaseTypes.P6.KOMU.BV_ADRSSEEBERView

		Public Sub New(ByVal mt as BV_ADRSSEEBERTable)
			MyBase.new(mt)
		End Sub

		Public Sub New(ByVal parentRow As KOMURowView, ByVal relation as ModelRelation)
			MyBase.new (parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow as KOMUTable.KOMURow, ByVal relation as ModelRelation)
			MyBase.new (parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As BV_ADRSSEEBERRowView, ByVal relation as ModelRelation)
			MyBase.new(parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow as BV_ADRSSEEBERTable.BV_ADRSSEEBERRow, ByVal relation as ModelRelation)
			MyBase.new(parentRow, relation)
		End Sub

		Public Overrides ReadOnly Property IsGuiCompatible() As Boolean
			Get
				Return True
			End Get
		End Property

		' Overriden to make sure that our GUI row view is returned instead of the original row view
		Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
			' Only a BV_ADRSSEEBERRow is accepted; CType raises InvalidCastException for anything
			' else.
			Return New BV_ADRSSEEBERRowView(Me, CType(innerRow, BV_ADRSSEEBERTable.BV_ADRSSEEBERRow))
		End Function

		' Overriden to make sure that our GUI row view type is returned instead of the original row view type
		Public Overrides ReadOnly Property RowType() As System.Type
			Get 
				Return GetType(BV_ADRSSEEBERRowView)
			End Get
		End Property

		Public Class BV_ADRSSEEBERTable
			Inherits BaseTypes.P6.KOMU.BV_ADRSSEEBERView.BV_ADRSSEEBERTable

			''' <summary>
			''' Protected so that Clone can start from an empty instance of this subclass before
			''' InitClone.
			''' </summary>
			Protected Sub New()
				MyBase.new()
			End Sub

			''' <summary>
			''' The parent must be a KOMUTable, placing this table beneath KOMU.
			''' </summary>
			Public Sub New(ByVal parentTable As KOMUTable)
				MyBase.new(parentTable)
			End Sub

			Public Overrides Function Clone() as ObroFen.Data.ModelTable
				Return InitClone(New BV_ADRSSEEBERTable())
			End Function

			''' <summary>
			''' Three child tables are constructed with this table as their parent; t merely holds
			''' each new instance in turn.
			''' </summary>
			Protected Overrides Sub CreateChildTables()
				Dim t As ObroFen.Data.ModelTable

				t = New ADRSSEEBERTable (Me)
				t = New ADRSDATBERTable (Me)
				t = New ADRSUIDBERTable (Me)


			End Sub

			' Overriden to make sure that our GUI row view is returned instead of the original row view
			Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
				Dim result As ObroFen.Data.ModelView
				' Same dispatch as in BESCHRIDBERTable: Nothing gives a root view, the first
				' matching type picks the constructor, and unmatched parent rows go to the base
				' CreateView.
				If parentRow Is Nothing Then
					result = New BV_ADRSSEEBERView(Me)
				ElseIf TypeOf parentRow Is KOMURowView
					result = New BV_ADRSSEEBERView(CType(parentRow, KOMURowView), parentRelation)
				ElseIf TypeOf parentRow Is KOMUTable.KOMURow
					result = New BV_ADRSSEEBERView(CType(parentRow, KOMUTable.KOMURow), parentRelation)
				ElseIf TypeOf parentRow Is BV_ADRSSEEBERRowView
					result = New BV_ADRSSEEBERView(CType(parentRow, BV_ADRSSEEBERRowView), parentRelation)
				ElseIf TypeOf parentRow Is BV_ADRSSEEBERTable.BV_ADRSSEEBERRow
					result = New BV_ADRSSEEBERView(CType(parentRow, BV_ADRSSEEBERTable.BV_ADRSSEEBERRow), parentRelation)
				Else
					result = MyBase.CreateView(parentRelation, parentRow)
				End If
				Return result
			End Function

			Public Overrides Function NewRow() As ModelRowBase
				' Builds the subclass row declared below, matching RowType, and passes it through
				' InitRow.
				Return InitRow(New BV_ADRSSEEBERRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType() As Type
				Get
					Return GetType(BV_ADRSSEEBERRow)
				End Get
			End Property

			Public Class BV_ADRSSEEBERRow
				Inherits BaseTypes.P6.KOMU.BV_ADRSSEEBERView.BV_ADRSSEEBERTable.BV_ADRSSEEBERRow

				Public Sub New(ByVal table As BV_ADRSSEEBERTable)
					MyBase.new(table)
				End Sub
			End Class
		End Class

		''' <summary>
		''' Row view produced by BV_ADRSSEEBERView.NewRow for each BV_ADRSSEEBERRow.
		''' </summary>
		Public Class BV_ADRSSEEBERRowView
			Inherits BaseTypes.P6.KOMU.BV_ADRSSEEBERView.BV_ADRSSEEBERRowView

			Public Sub New(ByVal container As BV_ADRSSEEBERView, ByVal innerRow As BV_ADRSSEEBERTable.BV_ADRSSEEBERRow)
				MyBase.New(container, innerRow)
			End Sub

		End Class

	End Class

End Namespace
