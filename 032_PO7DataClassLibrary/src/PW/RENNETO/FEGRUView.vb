' Defines the RENNETO FEGRU view, table and row classes on top of generated base types. An
' FEGRUTable sits under a P5RENNETOTable. Its CreateView chooses a view constructor by the parent
' row's runtime type, and the view turns each inner FEGRURow into an FEGRURowView. Unlike the
' amounts table beside it, this table does not override CreateChildTables.
Imports System.Collections.Generic

Namespace PW.RENNETO

''' <summary/>
Public Class FEGRUView
	Inherits BaseTypes.PW.RENNETO.FEGRUView

	''' <summary/>
	Public Sub New(ByVal mt As FEGRUView.FEGRUTable)
		MyBase.New(mt)
	End Sub

	''' <summary/>
	Public Sub New( _
					ByVal parentRow As P5RENNETOView.P5RENNETORowView, _
					ByVal relation As ObroFen.Data.ModelRelation)
		' Parents may be P5RENNETO rows or rows of this same FEGRU table, each given either as a
		' row view or as a raw table row.
		MyBase.New(parentRow, relation)
	End Sub

	''' <summary/>
	Public Sub New( _
					ByVal parentRow As P5RENNETOView.P5RENNETOTable.P5RENNETORow, _
					ByVal relation As ObroFen.Data.ModelRelation)
		MyBase.New(parentRow, relation)
	End Sub

	''' <summary/>
	Public Sub New( _
					ByVal parentRow As FEGRUView.FEGRURowView, _
					ByVal relation As ObroFen.Data.ModelRelation)
		MyBase.New(parentRow, relation)
	End Sub

	''' <summary/>
	Public Sub New( _
					ByVal parentRow As FEGRUView.FEGRUTable.FEGRURow, _
					ByVal relation As ObroFen.Data.ModelRelation)
		MyBase.New(parentRow, relation)
	End Sub

	Public Overrides ReadOnly Property IsGUICompatible() As Boolean
		Get
			Return True
		End Get
	End Property

	''' <summary/>
	Protected Overloads Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) _
			As ObroFen.Data.ModelRowBase
		' The inner row must be an FEGRURow; any other type makes DirectCast throw
		' InvalidCastException.
		Return New FEGRUView.FEGRURowView(Me, DirectCast(innerRow, FEGRUView.FEGRUTable.FEGRURow))
	End Function

	''' <summary/>
	Public Overrides ReadOnly Property RowType() As System.Type
		Get
			Return GetType(FEGRURowView)
		End Get
	End Property

	#Region "Table Section"

	''' <summary/>
	Public Class FEGRUTable
		Inherits BaseTypes.PW.RENNETO.FEGRUView.FEGRUTable

		#Region "Constructors and Destructors"

		''' <summary/>
		Protected Sub New()
			MyBase.New()
		End Sub

		''' <summary/>
		Public Sub New(parentTable As P5RENNETOView.P5RENNETOTable)
			' Public construction needs the parent P5RENNETO table; the protected constructor
			' serves Clone.
			MyBase.New(parentTable)
		End Sub

		#End Region


		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			' Only expressions and extended properties reach the copy, which has no parent table
			' and gets no rows here.
			Dim insT As New FEGRUView.FEGRUTable

			Me.Expressions.CopyTo(insT.Expressions)
			Me.ExtendedProperties.CopyTo(insT.ExtendedProperties)

			Return insT
		End Function

		''' <summary/>
		Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
			' Nothing gives a standalone view. A P5RENNETORowView parent, for example, matches the
			' first test and yields a child view on parentRelation, while unknown row types are
			' passed to the base class.
			If parentRow Is Nothing Then
				Return New FEGRUView(Me)
			Else
				If TypeOf parentRow Is P5RENNETOView.P5RENNETORowView Then
					Return New FEGRUView(DirectCast(parentRow, P5RENNETOView.P5RENNETORowView), parentRelation)
				ElseIf TypeOf parentRow Is P5RENNETOView.P5RENNETOTable.P5RENNETORow Then
					Return New FEGRUView(DirectCast(parentRow, P5RENNETOView.P5RENNETOTable.P5RENNETORow), parentRelation)
				ElseIf TypeOf parentRow Is FEGRUView.FEGRURowView Then
					Return New FEGRUView(DirectCast(parentRow, FEGRUView.FEGRURowView), parentRelation)
				ElseIf TypeOf parentRow Is FEGRUView.FEGRUTable.FEGRURow Then
					Return New FEGRUView(DirectCast(parentRow, FEGRUView.FEGRUTable.FEGRURow), parentRelation)
				Else
					Return MyBase.CreateView(parentRelation, parentRow)
				End If
			End If
		End Function

		''' <summary/>
		Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
			' RowType below must stay GetType(FEGRURow) to match what this method creates.
			Return InitRow(New FEGRURow(Me))
		End Function

		''' <summary/>
		Public Overrides ReadOnly Property RowType() As System.Type
			Get
				Return GetType(FEGRURow)
			End Get
		End Property

		
		''' <summary/>
		Public Class FEGRURow
			Inherits BaseTypes.PW.RENNETO.FEGRUView.FEGRUTable.FEGRURow
			Public Sub New(ByVal table As FEGRUView.FEGRUTable)
				MyBase.New(table)
			End Sub
		End Class
	End Class

	#End Region

	''' <summary/>
	Public Class FEGRURowView
		Inherits BaseTypes.PW.RENNETO.FEGRUView.FEGRURowView
		''' <summary>
		''' Wraps an FEGRURow for the given FEGRUView; in this file it is built only through
		''' FEGRUView.NewRow.
		''' </summary>
		Public Sub New(ByVal container As FEGRUView, ByVal innerRow As FEGRUView.FEGRUTable.FEGRURow)
			MyBase.New(container, innerRow)
		End Sub
	End Class
End Class

End Namespace
