Imports ObroFen.Data
Namespace PW.AKTEFHG
	''' <summary>
	''' Typed view over the C01TEXTEIDBER child rows of a P5AKTE record. The behaviour lives in the
	''' base type; this class only supplies the concrete table, row and row view types.
	''' </summary>
	Public Class C01TEXTEIDBERView
		Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.C01TEXTEIDBERView

#Region "View Specific Code - Type: View"
	#Region "Custom Code - Type: View"
	#End Region 'Custom Code

		' ****************************************************************
		' Constructors ...
		' ****************************************************************
		Sub New(ByVal mt As C01TEXTEIDBERTable)
			MyBase.New(mt)
		End Sub

		''' <summary>
		''' Constructor to be used by ChildViews - reading Parent/Child Relations.
		''' </summary>
		''' <param name="parentRow"></param>
		''' <param name="relation"></param>
		''' <remarks></remarks>
		Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		''' <summary>
		''' Constructor to be used by ParentViews - reading Parent/Child Relations
		''' </summary>
		''' <param name="parentRow"></param>
		''' <param name="relation"></param>
		''' <remarks></remarks>
		Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		' ****************************************************************
		' Constructors ...
		' ****************************************************************
		Sub New(ByVal parentRow As C01TEXTEIDBERRowView, ByVal relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub


		''' <summary>
		''' Constructor to be used by ParenViews - reading Parent/Child Relations
		''' </summary>
		''' <param name="parentRow"></param>
		''' <param name="relation"></param>
		''' <remarks></remarks>
		Sub New(ByVal parentRow As C01TEXTEIDBERTable.C01TEXTEIDBERRow, ByVal relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub

		''' <summary>
		''' True indicates that the View can be displayed within the GUI.
		''' </summary>
		Public Overrides ReadOnly Property IsGUICompatible() As Boolean
			Get
				Return True
			End Get
		End Property


		''' <summary>
		''' Create a new RowView to be associated with the View
		''' </summary>
		''' <param name="innerRow"></param>
		''' <returns></returns>
		''' <remarks></remarks>
		Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
			' CType throws InvalidCastException if the inner row is not a C01TEXTEIDBERRow, so
			' this view only wraps rows of its own table.
			Return New C01TEXTEIDBERRowView(Me, CType(innerRow, C01TEXTEIDBERTable.C01TEXTEIDBERRow))
		End Function

		''' <summary>
		''' Get the RowView type so the model can create new RowViews
		''' </summary>
		Public Overrides ReadOnly Property RowType() As System.Type
			Get
				' Must stay in step with the class NewRow returns.
				Return GetType(C01TEXTEIDBERRowView)
			End Get
		End Property

	#Region "Custom Views - Type: View"
	#End Region 'Custom Views

#End Region


		''' <summary>
		''' The Table Part
		''' </summary>
		Public Class C01TEXTEIDBERTable
			Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.C01TEXTEIDBERView.C01TEXTEIDBERTable
		#Region "Table Specific Code"
	#Region "Custom Code"
	#End Region 'Custom Code


		    'Isolate table so only inherited classes can create
			' Constructors ...
			' ****************************************************************
		Protected Sub New()
		End Sub

			    ''' <summary>
				''' Constructor to be used by ModelViews - having child relationship
				''' </summary>
				''' <param name="parentTable"></param>
				''' <remarks></remarks>
		Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
			MyBase.New(parentTable)
		End Sub

			Public Overrides Function Clone() As ModelTable
				' The protected parameterless constructor leaves the copy without a parent table.
				' Only Expressions and ExtendedProperties are copied below; the rows stay behind.
				Dim ct As ModelTable = New C01TEXTEIDBERView.C01TEXTEIDBERTable

				MyBase.Expressions.CopyTo(ct.Expressions)
				' The copy's ExtendedProperties is reached through ModelRowContainer.
				MyBase.ExtendedProperties.CopyTo(CType(ct, ModelRowContainer).ExtendedProperties)

				Return (ct)
			End Function

			' ****************************************************************
			Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
				' This check has to come first. TypeOf on Nothing is False for every branch below,
				' so Nothing would otherwise reach the base CreateView rather than yield a view
				' over the whole table.
				If parentRow Is Nothing Then
					Return New C01TEXTEIDBERView(Me)
				ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
					' A P5AKTE parent is accepted both as a row view and as a bare row, each
					' through its own typed constructor.
					Return New C01TEXTEIDBERView(CType(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
				ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
					Return New C01TEXTEIDBERView(CType(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
				ElseIf TypeOf parentRow Is C01TEXTEIDBERView.C01TEXTEIDBERRowView Then
					' A C01TEXTEIDBER row as parent covers relations from this table to itself.
					Return New C01TEXTEIDBERView(CType(parentRow, C01TEXTEIDBERView.C01TEXTEIDBERRowView), parentRelation)
				ElseIf TypeOf parentRow Is C01TEXTEIDBERView.C01TEXTEIDBERTable.C01TEXTEIDBERRow Then
					Return New C01TEXTEIDBERView(CType(parentRow, C01TEXTEIDBERView.C01TEXTEIDBERTable.C01TEXTEIDBERRow), parentRelation)
				Else
					' Any other parent type is resolved by the base class.
					Return MyBase.CreateView(parentRelation, parentRow)
				End If
			End Function

			' ****************************************************************
			Public Overrides Function NewRow() As ModelRowBase
				' The new row passes through InitRow before it is returned. Its class must match
				' RowType below.
				Return (Me.InitRow(New C01TEXTEIDBERView.C01TEXTEIDBERTable.C01TEXTEIDBERRow(Me)))
			End Function
			''' <summary>
			''' Must name the class NewRow builds, since the model creates rows from this type.
			''' </summary>
			Public Overrides ReadOnly Property RowType() As System.Type
				Get
					Return GetType(C01TEXTEIDBERView.C01TEXTEIDBERTable.C01TEXTEIDBERRow)
				End Get
			End Property

	#Region "Custom Columns"
	#End Region 'Custom Columns

		#End Region

			''' <summary>
			''' The Row object that will hold the individual cells of data
			''' </summary>
			Public Class C01TEXTEIDBERRow
				Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.C01TEXTEIDBERView.C01TEXTEIDBERTable.C01TEXTEIDBERRow
	#Region "Row Specific Code"
	#Region "Custom Code"
	#End Region 'Custom Code


				Public Sub New(ByVal table As C01TEXTEIDBERTable)
					MyBase.New(table)
				End Sub

	#Region "Override Properties"
	#End Region 'Override Properties

	#Region "Custom Columns"
	#End Region 'Custom Columns

	#End Region
			End Class 'C01TEXTEIDBERRow

		#Region "Custom Table"
		#End Region 'Custom Table

		End Class 'C01TEXTEIDBERTable

#Region "C01TEXTEIDBERRowView"
	Public Class C01TEXTEIDBERRowView
		Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.C01TEXTEIDBERView.C01TEXTEIDBERRowView
		''' <summary>
		''' Binds one table row to the view that contains it.
		''' </summary>
		Public Sub New(ByVal container As C01TEXTEIDBERView, ByVal innerRow As C01TEXTEIDBERTable.C01TEXTEIDBERRow)
			MyBase.New(container, innerRow)
		End Sub

		#Region "Custom RowView Code"
		#End Region 'Custom Code
	End Class 'C01TEXTEIDBERRowView
#End Region ' RowView
End Class 'C01TEXTEIDBERView
End Namespace
