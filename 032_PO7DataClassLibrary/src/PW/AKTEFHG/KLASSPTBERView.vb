Imports ObroFen.Data
Namespace PW.AKTEFHG
	''' <summary>
	''' Typed view over the KLASSPTBER child rows of a P5AKTE record. The behaviour lives in the
	''' base type; this class only wires in the concrete table, row and row view types.
	''' </summary>
	Public Class KLASSPTBERView
		Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.KLASSPTBERView

#Region "View Specific Code - Type: View"
	#Region "Custom Code - Type: View"
	#End Region 'Custom Code

		' ****************************************************************
		' Constructors ...
		' ****************************************************************
		Sub New(ByVal mt As KLASSPTBERTable)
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
		Sub New(ByVal parentRow As KLASSPTBERRowView, ByVal relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub


		''' <summary>
		''' Constructor to be used by ParenViews - reading Parent/Child Relations
		''' </summary>
		''' <param name="parentRow"></param>
		''' <param name="relation"></param>
		''' <remarks></remarks>
		Sub New(ByVal parentRow As KLASSPTBERTable.KLASSPTBERRow, ByVal relation As ModelRelation)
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
			' CType throws InvalidCastException if the inner row is not a KLASSPTBERRow, so this
			' view only ever wraps rows of its own table.
			Return New KLASSPTBERRowView(Me, CType(innerRow, KLASSPTBERTable.KLASSPTBERRow))
		End Function

		''' <summary>
		''' Get the RowView type so the model can create new RowViews
		''' </summary>
		Public Overrides ReadOnly Property RowType() As System.Type
			Get
				' Must stay in step with the class NewRow returns.
				Return GetType(KLASSPTBERRowView)
			End Get
		End Property

	#Region "Custom Views - Type: View"
	#End Region 'Custom Views

#End Region


		''' <summary>
		''' The Table Part
		''' </summary>
		Public Class KLASSPTBERTable
			Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.KLASSPTBERView.KLASSPTBERTable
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
				Dim ct As ModelTable = New KLASSPTBERView.KLASSPTBERTable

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
					Return New KLASSPTBERView(Me)
				ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
					' A P5AKTE parent may arrive as a row view or as a bare row; each goes to its
					' own typed constructor.
					Return New KLASSPTBERView(CType(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
				ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
					Return New KLASSPTBERView(CType(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
				ElseIf TypeOf parentRow Is KLASSPTBERView.KLASSPTBERRowView Then
					' A KLASSPTBER row as parent covers relations from this table to itself.
					Return New KLASSPTBERView(CType(parentRow, KLASSPTBERView.KLASSPTBERRowView), parentRelation)
				ElseIf TypeOf parentRow Is KLASSPTBERView.KLASSPTBERTable.KLASSPTBERRow Then
					Return New KLASSPTBERView(CType(parentRow, KLASSPTBERView.KLASSPTBERTable.KLASSPTBERRow), parentRelation)
				Else
					' Any other parent type is left to the base class to resolve.
					Return MyBase.CreateView(parentRelation, parentRow)
				End If
			End Function

			' ****************************************************************
			Public Overrides Function NewRow() As ModelRowBase
				' The new row passes through InitRow before it is returned. Its class must match
				' RowType below.
				Return (Me.InitRow(New KLASSPTBERView.KLASSPTBERTable.KLASSPTBERRow(Me)))
			End Function
			''' <summary>
			''' Must name the class NewRow builds, since the model creates rows from this type.
			''' </summary>
			Public Overrides ReadOnly Property RowType() As System.Type
				Get
					Return GetType(KLASSPTBERView.KLASSPTBERTable.KLASSPTBERRow)
				End Get
			End Property

	#Region "Custom Columns"
	#End Region 'Custom Columns

		#End Region

			''' <summary>
			''' The Row object that will hold the individual cells of data
			''' </summary>
			Public Class KLASSPTBERRow
				Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.KLASSPTBERView.KLASSPTBERTable.KLASSPTBERRow
	#Region "Row Specific Code"
	#Region "Custom Code"
	#End Region 'Custom Code


				Public Sub New(ByVal table As KLASSPTBERTable)
					MyBase.New(table)
				End Sub

	#Region "Override Properties"
	#End Region 'Override Properties

	#Region "Custom Columns"
	#End Region 'Custom Columns

	#End Region
			End Class 'KLASSPTBERRow

		#Region "Custom Table"
		#End Region 'Custom Table

		End Class 'KLASSPTBERTable

#Region "KLASSPTBERRowView"
	Public Class KLASSPTBERRowView
		Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.KLASSPTBERView.KLASSPTBERRowView
		''' <summary>
		''' Binds one table row to the view that contains it.
		''' </summary>
		Public Sub New(ByVal container As KLASSPTBERView, ByVal innerRow As KLASSPTBERTable.KLASSPTBERRow)
			MyBase.New(container, innerRow)
		End Sub

		#Region "Custom RowView Code"
		#End Region 'Custom Code
	End Class 'KLASSPTBERRowView
#End Region ' RowView
End Class 'KLASSPTBERView
End Namespace
