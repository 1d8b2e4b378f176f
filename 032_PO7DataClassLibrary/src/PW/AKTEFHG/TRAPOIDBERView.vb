Imports ObroFen.Data
Namespace PW.AKTEFHG
	''' <summary>
	''' Typed view over the TRAPOIDBER child rows of a P5AKTE record. The behaviour lives in the
	''' base type; this class only wires in the concrete table, row and row view types.
	''' </summary>
	Public Class TRAPOIDBERView
		Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.TRAPOIDBERView

#Region "View Specific Code - Type: View"
	#Region "Custom Code - Type: View"
	#End Region 'Custom Code

		' ****************************************************************
		' Constructors ...
		' ****************************************************************
		Sub New(ByVal mt As TRAPOIDBERTable)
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
		Sub New(ByVal parentRow As TRAPOIDBERRowView, ByVal relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub


		''' <summary>
		''' Constructor to be used by ParenViews - reading Parent/Child Relations
		''' </summary>
		''' <param name="parentRow"></param>
		''' <param name="relation"></param>
		''' <remarks></remarks>
		Sub New(ByVal parentRow As TRAPOIDBERTable.TRAPOIDBERRow, ByVal relation As ModelRelation)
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
			' CType throws InvalidCastException if the inner row is not a TRAPOIDBERRow, so this
			' view only ever wraps rows of its own table.
			Return New TRAPOIDBERRowView(Me, CType(innerRow, TRAPOIDBERTable.TRAPOIDBERRow))
		End Function

		''' <summary>
		''' Get the RowView type so the model can create new RowViews
		''' </summary>
		Public Overrides ReadOnly Property RowType() As System.Type
			Get
				' Must stay in step with the class NewRow returns.
				Return GetType(TRAPOIDBERRowView)
			End Get
		End Property

	#Region "Custom Views - Type: View"
	#End Region 'Custom Views

#End Region


		''' <summary>
		''' The Table Part
		''' </summary>
		Public Class TRAPOIDBERTable
			Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.TRAPOIDBERView.TRAPOIDBERTable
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
				' Only Expressions and ExtendedProperties are carried over below, never rows.
				Dim ct As ModelTable = New TRAPOIDBERView.TRAPOIDBERTable

				MyBase.Expressions.CopyTo(ct.Expressions)
				' The copy's ExtendedProperties is reached through ModelRowContainer.
				MyBase.ExtendedProperties.CopyTo(CType(ct, ModelRowContainer).ExtendedProperties)

				Return (ct)
			End Function

			' ****************************************************************
			Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
				' Nothing must be caught first. TypeOf on Nothing is False for every branch below,
				' so it would otherwise fall through to the base CreateView instead of giving a
				' view over the whole table.
				If parentRow Is Nothing Then
					Return New TRAPOIDBERView(Me)
				ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
					' A P5AKTE parent may arrive as a row view or as a bare row; each goes to its
					' own typed constructor.
					Return New TRAPOIDBERView(CType(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
				ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
					Return New TRAPOIDBERView(CType(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
				ElseIf TypeOf parentRow Is TRAPOIDBERView.TRAPOIDBERRowView Then
					' A TRAPOIDBER row as parent covers relations from this table to itself.
					Return New TRAPOIDBERView(CType(parentRow, TRAPOIDBERView.TRAPOIDBERRowView), parentRelation)
				ElseIf TypeOf parentRow Is TRAPOIDBERView.TRAPOIDBERTable.TRAPOIDBERRow Then
					Return New TRAPOIDBERView(CType(parentRow, TRAPOIDBERView.TRAPOIDBERTable.TRAPOIDBERRow), parentRelation)
				Else
					' Any other parent type is left to the base class to resolve.
					Return MyBase.CreateView(parentRelation, parentRow)
				End If
			End Function

			' ****************************************************************
			Public Overrides Function NewRow() As ModelRowBase
				' The new row passes through InitRow before it is returned. Its class must match
				' RowType below.
				Return (Me.InitRow(New TRAPOIDBERView.TRAPOIDBERTable.TRAPOIDBERRow(Me)))
			End Function
			''' <summary>
			''' Must name the class NewRow builds, since the model creates rows from this type.
			''' </summary>
			Public Overrides ReadOnly Property RowType() As System.Type
				Get
					Return GetType(TRAPOIDBERView.TRAPOIDBERTable.TRAPOIDBERRow)
				End Get
			End Property

	#Region "Custom Columns"
	#End Region 'Custom Columns

		#End Region

			''' <summary>
			''' The Row object that will hold the individual cells of data
			''' </summary>
			Public Class TRAPOIDBERRow
				Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.TRAPOIDBERView.TRAPOIDBERTable.TRAPOIDBERRow
	#Region "Row Specific Code"
	#Region "Custom Code"
	#End Region 'Custom Code


				Public Sub New(ByVal table As TRAPOIDBERTable)
					MyBase.New(table)
				End Sub

	#Region "Override Properties"
	#End Region 'Override Properties

	#Region "Custom Columns"
	#End Region 'Custom Columns

	#End Region
			End Class 'TRAPOIDBERRow

		#Region "Custom Table"
		#End Region 'Custom Table

		End Class 'TRAPOIDBERTable

#Region "TRAPOIDBERRowView"
	Public Class TRAPOIDBERRowView
		Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.TRAPOIDBERView.TRAPOIDBERRowView
		''' <summary>
		''' Binds one table row to the view that contains it.
		''' </summary>
		Public Sub New(ByVal container As TRAPOIDBERView, ByVal innerRow As TRAPOIDBERTable.TRAPOIDBERRow)
			MyBase.New(container, innerRow)
		End Sub

		#Region "Custom RowView Code"
		#End Region 'Custom Code
	End Class 'TRAPOIDBERRowView
#End Region ' RowView
End Class 'TRAPOIDBERView
End Namespace
