' Defines the RENNETO VIELZWIDBER view together with its table and row classes, each a thin
' subclass of a generated base type. The table is created under a P5RENNETOTable and has no child
' tables of its own here. Its NewRow makes VIELZWIDBERRow objects, and CreateView builds a
' VIELZWIDBERView matched to the parent row's runtime type. The view's NewRow wraps each inner row
' in a VIELZWIDBERRowView.
Imports System.Collections.Generic

Namespace PW.RENNETO

''' <summary/>
Public Class VIELZWIDBERView
	Inherits BaseTypes.PW.RENNETO.VIELZWIDBERView

	''' <summary/>
	Public Sub New(ByVal mt As VIELZWIDBERView.VIELZWIDBERTable)
		' Top-level view over an existing table, used by CreateView when no parent row is given.
		MyBase.New(mt)
	End Sub

	''' <summary/>
	Public Sub New( _
					ByVal parentRow As P5RENNETOView.P5RENNETORowView, _
					ByVal relation As ObroFen.Data.ModelRelation)
		' The four parent overloads cover P5RENNETO rows and VIELZWIDBER rows, each either as a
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
					ByVal parentRow As VIELZWIDBERView.VIELZWIDBERRowView, _
					ByVal relation As ObroFen.Data.ModelRelation)
		MyBase.New(parentRow, relation)
	End Sub

	''' <summary/>
	Public Sub New( _
					ByVal parentRow As VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow, _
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
		' The inner row is cast to VIELZWIDBERRow, so passing another row type throws
		' InvalidCastException.
		Return New VIELZWIDBERView.VIELZWIDBERRowView(Me, DirectCast(innerRow, VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow))
	End Function

	''' <summary/>
	Public Overrides ReadOnly Property RowType() As System.Type
		Get
			Return GetType(VIELZWIDBERRowView)
		End Get
	End Property

	#Region "Table Section"

	''' <summary/>
	Public Class VIELZWIDBERTable
		Inherits BaseTypes.PW.RENNETO.VIELZWIDBERView.VIELZWIDBERTable

		#Region "Constructors and Destructors"

		''' <summary/>
		Protected Sub New()
			MyBase.New()
		End Sub

		''' <summary/>
		Public Sub New(parentTable As P5RENNETOView.P5RENNETOTable)
			' Requires the parent P5RENNETO table; the protected constructor above is the one
			' Clone calls.
			MyBase.New(parentTable)
		End Sub

		#End Region


		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			' Copies only Expressions and ExtendedProperties into a table made without a parent;
			' this method copies no rows.
			Dim insT As New VIELZWIDBERView.VIELZWIDBERTable

			Me.Expressions.CopyTo(insT.Expressions)
			Me.ExtendedProperties.CopyTo(insT.ExtendedProperties)

			Return insT
		End Function

		''' <summary/>
		Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
			' A null parent gives an unparented view. For a VIELZWIDBERRowView parent, the third
			' test is the first to match, so the view is built from that row view and
			' parentRelation. Types matching none of the four tests go to MyBase.CreateView.
			If parentRow Is Nothing Then
				Return New VIELZWIDBERView(Me)
			Else
				If TypeOf parentRow Is P5RENNETOView.P5RENNETORowView Then
					Return New VIELZWIDBERView(DirectCast(parentRow, P5RENNETOView.P5RENNETORowView), parentRelation)
				ElseIf TypeOf parentRow Is P5RENNETOView.P5RENNETOTable.P5RENNETORow Then
					Return New VIELZWIDBERView(DirectCast(parentRow, P5RENNETOView.P5RENNETOTable.P5RENNETORow), parentRelation)
				ElseIf TypeOf parentRow Is VIELZWIDBERView.VIELZWIDBERRowView Then
					Return New VIELZWIDBERView(DirectCast(parentRow, VIELZWIDBERView.VIELZWIDBERRowView), parentRelation)
				ElseIf TypeOf parentRow Is VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow Then
					Return New VIELZWIDBERView(DirectCast(parentRow, VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow), parentRelation)
				Else
					Return MyBase.CreateView(parentRelation, parentRow)
				End If
			End If
		End Function

		''' <summary/>
		Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
			' Each new row passes through InitRow before being returned.
			Return InitRow(New VIELZWIDBERRow(Me))
		End Function

		''' <summary/>
		Public Overrides ReadOnly Property RowType() As System.Type
			Get
				Return GetType(VIELZWIDBERRow)
			End Get
		End Property

		
		''' <summary/>
		Public Class VIELZWIDBERRow
			Inherits BaseTypes.PW.RENNETO.VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow
			Public Sub New(ByVal table As VIELZWIDBERView.VIELZWIDBERTable)
				MyBase.New(table)
			End Sub
		End Class
	End Class

	#End Region

	''' <summary/>
	Public Class VIELZWIDBERRowView
		Inherits BaseTypes.PW.RENNETO.VIELZWIDBERView.VIELZWIDBERRowView
		Public Sub New(ByVal container As VIELZWIDBERView, ByVal innerRow As VIELZWIDBERView.VIELZWIDBERTable.VIELZWIDBERRow)
			MyBase.New(container, innerRow)
		End Sub
	End Class
End Class

End Namespace
