' Defines the RENNETO amounts view with its table and row classes. A BV_BETRAEGETable hangs under
' a P5RENNETOTable and creates seven child tables. Its CreateView picks the view constructor from
' the runtime type of the parent row, which may be a P5RENNETO row or one of its own rows. The
' view wraps each inner BV_BETRAEGERow in a BV_BETRAEGERowView.
Imports System.Collections.Generic

Namespace PW.RENNETO

''' <summary/>
Public Class BV_BETRAEGEView
	Inherits BaseTypes.PW.RENNETO.BV_BETRAEGEView

	''' <summary/>
	Public Sub New(ByVal mt As BV_BETRAEGEView.BV_BETRAEGETable)
		MyBase.New(mt)
	End Sub

	''' <summary/>
	Public Sub New( _
					ByVal parentRow As P5RENNETOView.P5RENNETORowView, _
					ByVal relation As ObroFen.Data.ModelRelation)
		' Builds a child view under a P5RENNETO row view; the next overload takes the raw
		' P5RENNETO table row instead.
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
					ByVal parentRow As BV_BETRAEGEView.BV_BETRAEGERowView, _
					ByVal relation As ObroFen.Data.ModelRelation)
		' These two overloads let a BV_BETRAEGE row be the parent of a BV_BETRAEGE view, for a
		' relation whose parent is a row of this same table.
		MyBase.New(parentRow, relation)
	End Sub

	''' <summary/>
	Public Sub New( _
					ByVal parentRow As BV_BETRAEGEView.BV_BETRAEGETable.BV_BETRAEGERow, _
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
		' DirectCast throws InvalidCastException unless the inner row is a BV_BETRAEGERow, the
		' type produced by BV_BETRAEGETable.NewRow.
		Return New BV_BETRAEGEView.BV_BETRAEGERowView(Me, DirectCast(innerRow, BV_BETRAEGEView.BV_BETRAEGETable.BV_BETRAEGERow))
	End Function

	''' <summary/>
	Public Overrides ReadOnly Property RowType() As System.Type
		Get
			Return GetType(BV_BETRAEGERowView)
		End Get
	End Property

	#Region "Table Section"

	''' <summary/>
	Public Class BV_BETRAEGETable
		Inherits BaseTypes.PW.RENNETO.BV_BETRAEGEView.BV_BETRAEGETable

		#Region "Constructors and Destructors"

		''' <summary/>
		Protected Sub New()
			MyBase.New()
		End Sub

		''' <summary/>
		Public Sub New(parentTable As P5RENNETOView.P5RENNETOTable)
			' The public constructor requires the parent P5RENNETO table; the protected one is
			' used by Clone.
			MyBase.New(parentTable)
		End Sub

		#End Region


		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			' The copy gets only expressions and extended properties. It is built without a parent
			' table, and this method copies no rows.
			Dim insT As New BV_BETRAEGEView.BV_BETRAEGETable

			Me.Expressions.CopyTo(insT.Expressions)
			Me.ExtendedProperties.CopyTo(insT.ExtendedProperties)

			Return insT
		End Function

		''' <summary/>
		Protected Overrides Sub CreateChildTables()
			' The seven child tables are base types built with this table as their argument. The
			' locals are not used again, so the child constructors do any linking.
			Dim EWNETTOBERTbl As New BaseTypes.PW.RENNETO.BV_BETRAEGEView.EWNETTOBERTable(Me)
			Dim EWBRUTTOBERTbl As New BaseTypes.PW.RENNETO.BV_BETRAEGEView.EWBRUTTOBERTable(Me)
			Dim FWBRUTTOBERTbl As New BaseTypes.PW.RENNETO.BV_BETRAEGEView.FWBRUTTOBERTable(Me)
			Dim FWNETTOBERTbl As New BaseTypes.PW.RENNETO.BV_BETRAEGEView.FWNETTOBERTable(Me)
			Dim USTSLBERTbl As New BaseTypes.PW.RENNETO.BV_BETRAEGEView.USTSLBERTable(Me)
			Dim EWUSTBETRAGBERTbl As New BaseTypes.PW.RENNETO.BV_BETRAEGEView.EWUSTBETRAGBERTable(Me)
			Dim FWUSTBETRAGBERTbl As New BaseTypes.PW.RENNETO.BV_BETRAEGEView.FWUSTBETRAGBERTable(Me)
		End Sub

		''' <summary/>
		Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
			' A null parent yields an unparented view over this table. Otherwise the checks run in
			' order: for example, a BV_BETRAEGERow parent fails the first three tests and reaches
			' the fourth branch. Any other row type goes to the base implementation.
			If parentRow Is Nothing Then
				Return New BV_BETRAEGEView(Me)
			Else
				If TypeOf parentRow Is P5RENNETOView.P5RENNETORowView Then
					Return New BV_BETRAEGEView(DirectCast(parentRow, P5RENNETOView.P5RENNETORowView), parentRelation)
				ElseIf TypeOf parentRow Is P5RENNETOView.P5RENNETOTable.P5RENNETORow Then
					Return New BV_BETRAEGEView(DirectCast(parentRow, P5RENNETOView.P5RENNETOTable.P5RENNETORow), parentRelation)
				ElseIf TypeOf parentRow Is BV_BETRAEGEView.BV_BETRAEGERowView Then
					Return New BV_BETRAEGEView(DirectCast(parentRow, BV_BETRAEGEView.BV_BETRAEGERowView), parentRelation)
				ElseIf TypeOf parentRow Is BV_BETRAEGEView.BV_BETRAEGETable.BV_BETRAEGERow Then
					Return New BV_BETRAEGEView(DirectCast(parentRow, BV_BETRAEGEView.BV_BETRAEGETable.BV_BETRAEGERow), parentRelation)
				Else
					Return MyBase.CreateView(parentRelation, parentRow)
				End If
			End If
		End Function

		''' <summary/>
		Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
			' InitRow runs on each new BV_BETRAEGERow before it is returned.
			Return InitRow(New BV_BETRAEGERow(Me))
		End Function

		''' <summary/>
		Public Overrides ReadOnly Property RowType() As System.Type
			Get
				Return GetType(BV_BETRAEGERow)
			End Get
		End Property

		
		''' <summary/>
		Public Class BV_BETRAEGERow
			Inherits BaseTypes.PW.RENNETO.BV_BETRAEGEView.BV_BETRAEGETable.BV_BETRAEGERow
			Public Sub New(ByVal table As BV_BETRAEGEView.BV_BETRAEGETable)
				MyBase.New(table)
			End Sub
		End Class
	End Class

	#End Region

	''' <summary/>
	Public Class BV_BETRAEGERowView
		Inherits BaseTypes.PW.RENNETO.BV_BETRAEGEView.BV_BETRAEGERowView
		Public Sub New(ByVal container As BV_BETRAEGEView, ByVal innerRow As BV_BETRAEGEView.BV_BETRAEGETable.BV_BETRAEGERow)
			MyBase.New(container, innerRow)
		End Sub
	End Class
End Class

End Namespace
