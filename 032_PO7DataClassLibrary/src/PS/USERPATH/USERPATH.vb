' Binds the USERPATH model and its PATHBER detail set to GUI-ready view, table and row classes
' layered over the generated base types. A document feeds a USERPATHView, which builds a
' USERPATHTable. That table's CreateChildTables attaches the PATHBER table and the other child
' tables, and each is given the main table as parent. Views turn table rows into row views through
' NewRow. PATHBERTable.CreateView picks a view constructor by the kind of parent row it gets, so a
' PATHBER set can sit below a USERPATH row or below another PATHBER row.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports PatConstants

Namespace PS.USERPATH


#Region "View USERPATH"

	Public Class USERPATHView
		Inherits PO7DataClassLibrary.BaseTypes.PS.USERPATH.USERPATHView

#Region "ctor"
		''' <summary>
		''' Builds a fresh table bound to the document and passes it to the table-based constructor,
		''' so the view and its table are created together.
		''' </summary>
		Public Sub New(document As USERPATHDocument)
			Me.New(New USERPATHTable(document))
		End Sub
		Public Sub New(mt As USERPATHTable)
			MyBase.New(mt)
		End Sub
		''' <summary>
		''' The two parent-row constructors give a view tied to one parent through the given
		''' relation: the first takes the parent's row view, the second its raw table row.
		''' </summary>
		Public Sub New(parentRow As USERPATHRowView, relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Sub New(parentRow As USERPATHTable.USERPATHRow, relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
#End Region

      Public Overrides ReadOnly Property IsGUICompatible As Boolean
         Get
            Return True
         End Get
      End Property

      ''' <summary>
      ''' Wraps each table row in a USERPATHRowView owned by this view. The DirectCast throws
      ''' InvalidCastException if the row is not a USERPATHTable.USERPATHRow.
      ''' </summary>
      Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
			Return New USERPATHRowView(Me, DirectCast(innerRow, USERPATHTable.USERPATHRow))
		End Function

		Public Overrides ReadOnly Property RowType As System.Type
			Get
				Return GetType(USERPATHRowView)
			End Get
		End Property

#Region "ModelTable"
		Public Class USERPATHTable
			Inherits PO7DataClassLibrary.BaseTypes.PS.USERPATH.USERPATHView.USERPATHTable

			Protected Sub New()
			End Sub

			Public Sub New(document As USERPATHDocument)
				MyBase.New(document)
			End Sub

         ''' <summary>
         ''' Starts the copy from the protected empty constructor, which takes no document, and lets
         ''' InitClone fill it from this table.
         ''' </summary>
         Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New USERPATHTable())
         End Function

         ''' <summary>
         ''' Creates the child tables, each with this table as parent. PATHBER uses the derived
         ''' class below, the two USERDAT tables come through this view's inherited nested types,
         ''' and LANCLIENT, LANDOCUMENT and STORAGEID come straight from the base types.
         ''' </summary>
         Protected Overrides Sub CreateChildTables()
				Dim pathberTable As New PATHBERView.PATHBERTable(Me)

				Dim userdataenidberTable As New USERPATHView.USERDATAENIDBERTable(Me)
				Dim userdatzuidberTable As New USERPATHView.USERDATZUIDBERTable(Me)

				Dim lanclientTable As New PO7DataClassLibrary.BaseTypes.PS.USERPATH.USERPATHView.LANCLIENTTable(Me)
				Dim landocumentTable As New PO7DataClassLibrary.BaseTypes.PS.USERPATH.USERPATHView.LANDOCUMENTTable(Me)
				Dim storageidTable As New PO7DataClassLibrary.BaseTypes.PS.USERPATH.USERPATHView.STORAGEIDTable(Me)

			End Sub

			''' <summary>
			''' Ignores both arguments and returns a top-level view over this table.
			''' </summary>
			Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
				Return New USERPATHView(Me)
			End Function

			''' <summary>
			''' InitRow prepares the new row for this table before it is returned, and RowType below
			''' reports the same class.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New USERPATHRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType As System.Type
				Get
					Return GetType(USERPATHRow)
				End Get
			End Property

			Public Class USERPATHRow
				Inherits PO7DataClassLibrary.BaseTypes.PS.USERPATH.USERPATHView.USERPATHTable.USERPATHRow

				Public Sub New(table As USERPATHTable)
					MyBase.New(table)
				End Sub

			End Class

		End Class
#End Region

		Public Class USERPATHRowView
			Inherits PO7DataClassLibrary.BaseTypes.PS.USERPATH.USERPATHView.USERPATHRowView

#Region "ctor"
			Public Sub New(container As USERPATHView, innerRow As USERPATHTable.USERPATHRow)
				MyBase.New(container, innerRow)
			End Sub
#End Region

		End Class

	End Class
#End Region

#Region "View PATHBER"

	Public Class PATHBERView
		Inherits PO7DataClassLibrary.BaseTypes.PS.USERPATH.PATHBERView

		Public Sub New(mt As PATHBERTable)
			MyBase.New(mt)
		End Sub
		Public Sub New(parentRow As USERPATHView.USERPATHRowView, relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Sub New(parentRow As USERPATHView.USERPATHTable.USERPATHRow, relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Sub New(parentRow As PATHBERRowView, relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub
		Public Sub New(parentRow As PATHBERTable.PATHBERRow, relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

      Public Overrides ReadOnly Property IsGUICompatible As Boolean
         Get
            Return True
         End Get
      End Property

      ''' <summary>
      ''' Uses the same row wrapping as USERPATHView, here producing a PATHBERRowView. A row from
      ''' another table makes the cast fail.
      ''' </summary>
      Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
			Return New PATHBERRowView(Me, DirectCast(innerRow, PATHBERTable.PATHBERRow))
		End Function

		Public Overrides ReadOnly Property RowType As System.Type
			Get
				Return GetType(PATHBERRowView)
			End Get
		End Property

#Region "ModelTable"
		Public Class PATHBERTable
			Inherits PO7DataClassLibrary.BaseTypes.PS.USERPATH.PATHBERView.PATHBERTable

			Protected Sub New()
			End Sub

			Public Sub New(parentTable As USERPATHView.USERPATHTable)
				MyBase.New(parentTable)
			End Sub

         Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New PATHBERTable())
         End Function

         ''' <summary>
         ''' Picks the constructor by the runtime type of parentRow. Nothing gives a view over the
         ''' whole table. A USERPATHRowView or USERPATHRow gives a view tied to that row through
         ''' parentRelation. A PATHBERRowView or PATHBERRow nests the view under another PATHBER
         ''' row. Any other type falls through to the base implementation.
         ''' </summary>
         Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
				If parentRow Is Nothing Then
					Return New PATHBERView(Me)
				ElseIf TypeOf (parentRow) Is USERPATHView.USERPATHRowView Then
					Return New PATHBERView(DirectCast(parentRow, USERPATHView.USERPATHRowView), parentRelation)
				ElseIf TypeOf (parentRow) Is USERPATHView.USERPATHTable.USERPATHRow Then
					Return New PATHBERView(DirectCast(parentRow, USERPATHView.USERPATHTable.USERPATHRow), parentRelation)
				ElseIf TypeOf (parentRow) Is PATHBERView.PATHBERRowView Then
					Return New PATHBERView(DirectCast(parentRow, PATHBERView.PATHBERRowView), parentRelation)
				ElseIf TypeOf (parentRow) Is PATHBERView.PATHBERTable.PATHBERRow Then
					Return New PATHBERView(DirectCast(parentRow, PATHBERView.PATHBERTable.PATHBERRow), parentRelation)
				End If
				Return MyBase.CreateView(parentRelation, parentRow)
			End Function

			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New PATHBERRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType As System.Type
				Get
					Return GetType(PATHBERRow)
				End Get
			End Property

			Public Class PATHBERRow
				Inherits PO7DataClassLibrary.BaseTypes.PS.USERPATH.PATHBERView.PATHBERTable.PATHBERRow

				Public Sub New(table As PATHBERTable)
					MyBase.New(table)
				End Sub

			End Class

		End Class
#End Region

		Public Class PATHBERRowView
			Inherits PO7DataClassLibrary.BaseTypes.PS.USERPATH.PATHBERView.PATHBERRowView

#Region "ctor"
			Public Sub New(container As PATHBERView, innerRow As PATHBERTable.PATHBERRow)
				MyBase.New(container, innerRow)
			End Sub
#End Region

		End Class

	End Class
#End Region

End Namespace
