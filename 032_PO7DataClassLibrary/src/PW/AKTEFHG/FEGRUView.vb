Imports ObroFen.Data
Namespace PW.AKTEFHG
	''' <summary>
	''' Typed view over the FEGRU child rows of a P5AKTE record. All behaviour sits in the base
	''' type; this class only wires in the concrete table, row and row view types.
	''' </summary>
	Public Class FEGRUView
		Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.FEGRUView

#Region "View Specific Code - Type: View"
	#Region "Custom Code - Type: View"
	#End Region 'Custom Code

		' ****************************************************************
		' Constructors ...
		' ****************************************************************
		Sub New(ByVal mt As FEGRUTable)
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
		Sub New(ByVal parentRow As FEGRURowView, ByVal relation As ModelRelation)
			MyBase.New(parentRow, relation)
		End Sub


		''' <summary>
		''' Constructor to be used by ParenViews - reading Parent/Child Relations
		''' </summary>
		''' <param name="parentRow"></param>
		''' <param name="relation"></param>
		''' <remarks></remarks>
		Sub New(ByVal parentRow As FEGRUTable.FEGRURow, ByVal relation As ModelRelation)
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
			' CType throws InvalidCastException unless the inner row is a FEGRURow, so the view
			' wraps only rows of its own table.
			Return New FEGRURowView(Me, CType(innerRow, FEGRUTable.FEGRURow))
		End Function

		''' <summary>
		''' Get the RowView type so the model can create new RowViews
		''' </summary>
		Public Overrides ReadOnly Property RowType() As System.Type
			Get
				' Must stay in step with the class NewRow returns.
				Return GetType(FEGRURowView)
			End Get
		End Property

	#Region "Custom Views - Type: View"
	#End Region 'Custom Views

#End Region


		''' <summary>
		''' The Table Part
		''' </summary>
		Public Class FEGRUTable
			Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.FEGRUView.FEGRUTable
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
				' The protected parameterless constructor gives a copy with no parent table. Only
				' Expressions and ExtendedProperties are carried over, no rows.
				Dim ct As ModelTable = New FEGRUView.FEGRUTable

				MyBase.Expressions.CopyTo(ct.Expressions)
				' The copy's ExtendedProperties is reached through ModelRowContainer.
				MyBase.ExtendedProperties.CopyTo(CType(ct, ModelRowContainer).ExtendedProperties)

				Return (ct)
			End Function

			' ****************************************************************
			Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
				' Nothing is tested first because TypeOf on Nothing is False for every branch
				' below. Without this test it would fall through to the base CreateView instead of
				' giving a view over the whole table.
				If parentRow Is Nothing Then
					Return New FEGRUView(Me)
				ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
					' A P5AKTE parent may come as a row view or as a bare row; each has its own
					' constructor.
					Return New FEGRUView(CType(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
				ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
					Return New FEGRUView(CType(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
				ElseIf TypeOf parentRow Is FEGRUView.FEGRURowView Then
					' A FEGRU row as parent covers relations from this table to itself.
					Return New FEGRUView(CType(parentRow, FEGRUView.FEGRURowView), parentRelation)
				ElseIf TypeOf parentRow Is FEGRUView.FEGRUTable.FEGRURow Then
					Return New FEGRUView(CType(parentRow, FEGRUView.FEGRUTable.FEGRURow), parentRelation)
				Else
					' Other parent types are left to the base class.
					Return MyBase.CreateView(parentRelation, parentRow)
				End If
			End Function

			' ****************************************************************
			Public Overrides Function NewRow() As ModelRowBase
				' The new row passes through InitRow before it is returned. Its class must match
				' RowType below.
				Return (Me.InitRow(New FEGRUView.FEGRUTable.FEGRURow(Me)))
			End Function
			''' <summary>
			''' Must name the class NewRow builds, since the model creates rows from this type.
			''' </summary>
			Public Overrides ReadOnly Property RowType() As System.Type
				Get
					Return GetType(FEGRUView.FEGRUTable.FEGRURow)
				End Get
			End Property

	#Region "Custom Columns"
	#End Region 'Custom Columns

		#End Region

			''' <summary>
			''' The Row object that will hold the individual cells of data
			''' </summary>
			Public Class FEGRURow
				Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.FEGRUView.FEGRUTable.FEGRURow
	#Region "Row Specific Code"
	#Region "Custom Code"
	#End Region 'Custom Code


				Public Sub New(ByVal table As FEGRUTable)
					MyBase.New(table)
				End Sub

	#Region "Override Properties"
	#End Region 'Override Properties

	#Region "Custom Columns"
	#End Region 'Custom Columns

	#End Region
			End Class 'FEGRURow

		#Region "Custom Table"
		#End Region 'Custom Table

		End Class 'FEGRUTable

#Region "FEGRURowView"
	Public Class FEGRURowView
		Inherits PO7DataClassLibrary.BaseTypes.PW.AKTEFHG.FEGRUView.FEGRURowView
		''' <summary>
		''' Binds one table row to the view that contains it.
		''' </summary>
		Public Sub New(ByVal container As FEGRUView, ByVal innerRow As FEGRUTable.FEGRURow)
			MyBase.New(container, innerRow)
		End Sub

		#Region "Custom RowView Code"
		#End Region 'Custom Code
	End Class 'FEGRURowView
#End Region ' RowView
End Class 'FEGRUView
End Namespace
