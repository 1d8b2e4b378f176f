' Defines the PW.AKTE view with its table and row classes, wiring each generated base type to
' these concrete subclasses. A P5AKTEDocument creates a P5AKTEView, and that view's constructor
' builds a P5AKTETable for the document. The table then creates its child tables and makes rows of
' type P5AKTERow, and the view wraps each inner row in a P5AKTERowView. RowType on the view and on
' the table must name the same classes that the two NewRow methods build.
Imports ObroFen.Data
Imports ObroFen.ComponentModel
Imports ObroFen.Data.Specialized
Imports System.Collections.Generic
Imports PO7DataClassLibrary.PW.AKTE

Namespace PW.AKTE

''' <summary/>
Public Class P5AKTEView
	Inherits BaseTypes.PW.AKTE.P5AKTEView


	''' <summary/>
	Public Sub New(ByVal document As P5AKTEDocument)
		' Creates the table from the document and passes it to the next constructor, so each view
		' made this way owns a new table instance.
		Me.New(New P5AKTETable(document))
	End Sub

	''' <summary/>
	Public Sub New(ByVal mt As P5AKTEView.P5AKTETable)
		MyBase.New(mt)
	End Sub

	''' <summary/>
	Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ModelRelation)
		' Child-view constructors take the parent either as a row view or as a raw table row,
		' together with the relation linking them.
		MyBase.New(parentRow, relation)
	End Sub

	''' <summary/>
	Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ModelRelation)
		MyBase.New(parentRow, relation)
	End Sub


	Public Overrides ReadOnly Property IsGUICompatible() As Boolean
		Get
			Return True
		End Get
	End Property

	''' <summary/>
	Protected Overloads Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
		' The inner row must be a P5AKTERow, as made by P5AKTETable.NewRow; any other row type
		' makes DirectCast throw InvalidCastException.
		Return New P5AKTERowView(Me, DirectCast(innerRow, P5AKTETable.P5AKTERow))
	End Function

	''' <summary/>
	Public Overrides ReadOnly Property RowType() As System.Type
		Get
			Return GetType(P5AKTERowView)
		End Get
	End Property


#Region "Table Section"

	''' <summary/>
	Public Class P5AKTETable
		Inherits BaseTypes.PW.AKTE.P5AKTEView.P5AKTETable


		''' <summary/>
		Protected Sub New()
			MyBase.New()
		End Sub

		''' <summary/>
		Public Sub New(ByVal document As P5AKTEDocument)
			MyBase.New(document)
		End Sub


		''' <summary>
		''' Builds the copy with the parameterless constructor, so no document is passed to it. Only
		''' Expressions and ExtendedProperties are copied; this method copies no rows or child
		''' tables.
		''' </summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Dim insT As New P5AKTEView.P5AKTETable

			Me.Expressions.CopyTo(insT.Expressions)
			Me.ExtendedProperties.CopyTo(insT.ExtendedProperties)

			Return insT
		End Function

		''' <summary/>
		Protected Overrides Sub CreateChildTables()
			' Each child table receives this table as its constructor argument, and the local is
			' not used afterwards, so whatever ties the child to this table happens in its
			' constructor. Some children are this library's classes; the others are base types
			' nested in BaseTypes P5AKTEView.
			Dim BV_SENIOAZBERTbl As New BV_SENIOAZBERView.BV_SENIOAZBERTable(Me)
			Dim BV_PRIOAZBERTbl As New BV_PRIOAZBERView.BV_PRIOAZBERTable(Me)
			Dim BV_AMTAZIDBERTbl As New BV_AMTAZIDBERView.BV_AMTAZIDBERTable(Me)
			Dim BV_BENLNDBERTbl As New BV_BENLNDBERView.BV_BENLNDBERTable(Me)
			Dim BV_VARFLDIDBERTbl As New BV_VARFLDIDBERView.BV_VARFLDIDBERTable(Me)
			Dim BV_BDMERKIDBERTbl As New BV_BDMERKIDBERView.BV_BDMERKIDBERTable(Me)
			Dim BV_ADRSBERTbl As New BV_ADRSBERView.BV_ADRSBERTable(Me)
			Dim BV_CMERKIDBERTbl As New BV_CMERKIDBERView.BV_CMERKIDBERTable(Me)
			Dim BV_ERFBERTbl As New BV_ERFBERView.BV_ERFBERTable(Me)
			Dim BV_ERGGERICHTBERTbl As New BV_ERGGERICHTBERView.BV_ERGGERICHTBERTable(Me)
			Dim BV_KLASSMRBERTbl As New BV_KLASSMRBERView.BV_KLASSMRBERTable(Me)
			Dim BV_BETRAGIDBERTbl As New BV_BETRAGIDBERView.BV_BETRAGIDBERTable(Me)
			Dim BV_VERWEIIDBERTbl As New BV_VERWEIIDBERView.BV_VERWEIIDBERTable(Me)
			Dim BV_HISTIDBERTbl As New BV_HISTIDBERView.BV_HISTIDBERTable(Me)
			Dim BV_RT_TAXLITYPBERTbl As New BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable(Me)
			Dim UIDBEABERTbl As New UIDBEABERView.UIDBEABERTable(Me)
			Dim ADRSIDBERTbl As New ADRSIDBERView.ADRSIDBERTable(Me)
			Dim FEGRUTbl As New FEGRUView.FEGRUTable(Me)
			Dim C01TEXTEIDBERTbl As New C01TEXTEIDBERView.C01TEXTEIDBERTable(Me)
			Dim BMERKIDBERTbl As New BMERKIDBERView.BMERKIDBERTable(Me)
			Dim MENGEIDBERTbl As New MENGEIDBERView.MENGEIDBERTable(Me)
			Dim KLASSPTBERTbl As New KLASSPTBERView.KLASSPTBERTable(Me)
			Dim TRAPOIDBERTbl As New TRAPOIDBERView.TRAPOIDBERTable(Me)
			Dim VGARTTbl As New PO7DataClassLibrary.BaseTypes.PW.AKTE.P5AKTEView.VGARTTable(Me)
			Dim NAMEAGANIDTbl As New PO7DataClassLibrary.BaseTypes.PW.AKTE.P5AKTEView.NAMEAGANIDTable(Me)
			Dim STATUSSACHTbl As New PO7DataClassLibrary.BaseTypes.PW.AKTE.P5AKTEView.STATUSSACHTable(Me)
			Dim STATUSAKTTbl As New PO7DataClassLibrary.BaseTypes.PW.AKTE.P5AKTEView.STATUSAKTTable(Me)
			Dim ERFVIELZW1IDTbl As New PO7DataClassLibrary.BaseTypes.PW.AKTE.P5AKTEView.ERFVIELZW1IDTable(Me)
			Dim ERFVIELZW2IDTbl As New PO7DataClassLibrary.BaseTypes.PW.AKTE.P5AKTEView.ERFVIELZW2IDTable(Me)
			Dim STATUSTXTbl As New PO7DataClassLibrary.BaseTypes.PW.AKTE.P5AKTEView.STATUSTXTable(Me)
			Dim VIELZWIDBERTbl As New VIELZWIDBERView.VIELZWIDBERTable(Me)
			Dim STATUSTXIDTbl As New PO7DataClassLibrary.BaseTypes.PW.AKTE.P5AKTEView.STATUSTXIDTable(Me)
			Dim LANDSLTbl As New PO7DataClassLibrary.BaseTypes.PW.AKTE.P5AKTEView.LANDSLTable(Me)
			Dim AKTEEX01Tbl As New PO7DataClassLibrary.BaseTypes.PW.AKTE.P5AKTEView.AKTEEX01Table(Me)
		End Sub

		''' <summary/>
		Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
			' Ignores both parentRelation and parentRow and always returns a top-level view over
			' this table, unlike the RENNETO tables, which build child views for a parent row.
			Return New P5AKTEView(Me)
		End Function

		''' <summary/>
		Public Overrides Function NewRow() As ModelRowBase
			' Builds a P5AKTERow bound to this table and returns it after InitRow; this is the
			' type that the view's NewRow later casts to.
			Return InitRow(New P5AKTERow(Me))
		End Function

		''' <summary/>
		Public Overrides ReadOnly Property RowType() As System.Type
			Get
				Return GetType(P5AKTERow)
			End Get
		End Property

		''' <summary/>
		Public Class P5AKTERow
			Inherits BaseTypes.PW.AKTE.P5AKTEView.P5AKTETable.P5AKTERow
			Public Sub New(ByVal table As P5AKTEView.P5AKTETable)
				MyBase.New(table)
			End Sub
		End Class
	End Class

#End Region

	''' <summary/>
	Public Class P5AKTERowView
		Inherits BaseTypes.PW.AKTE.P5AKTEView.P5AKTERowView

		''' <summary/>
		Public Sub New(ByVal container As P5AKTEView, ByVal innerRow As P5AKTEView.P5AKTETable.P5AKTERow)
			MyBase.New(container, innerRow)
		End Sub

	End Class
End Class

End Namespace
