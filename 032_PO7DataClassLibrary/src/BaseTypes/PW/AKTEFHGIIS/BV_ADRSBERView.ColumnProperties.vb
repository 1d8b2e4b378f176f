' Adds to BV_ADRSBERView, the view over the BV_ADRSBER table, read-only access to string columns
' named after its child tables, and tells the view how to wrap rows. Each property returns a
' stored column object named <child>_<field>Column. All nine children have VALUE, VALUEDB,
' VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE columns. ADRSFKTBER and ADRSIDPABER also have the
' same five variants for ID. NewRow and RowType together make each row the view builds a
' BV_ADRSBERRowView over a BV_ADRSBERRow of the inner table.
Imports ETWLogging.BaseLogger
Imports PatConstants

Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Specialized
Imports ObroFen.Common.CommonFunctions

Namespace BaseTypes.PW.AKTEFHGIIS

	Partial Public Class BV_ADRSBERView
		Inherits ObroFen.Data.Specialized.ModelView

		''' <summary>
		''' Unlike the table's single-type ModelColumn(Of T) fields, these are typed ModelColumn(Of
		''' String, String). Each getter only returns its field, so callers cannot replace a column
		''' through the property.
		''' </summary>
		Public ReadOnly Property ADRSANGBER_VALUEColumn As ModelColumn(Of String, String)
			Get
				Return _ADRSANGBER_VALUEColumn
			End Get
		End Property
		''' <summary>
		''' The VALUE and VALUEDB columns share names with the child-row properties that the table
		''' row's setters, such as ADRS, write together with one value.
		''' </summary>
		Public ReadOnly Property ADRSANGBER_VALUEDBColumn As ModelColumn(Of String, String)
			Get
				Return _ADRSANGBER_VALUEDBColumn
			End Get
		End Property
		''' <summary>
		''' For each child, the FIC, INFOCONDPARAM and QMODE variants are the base field name with
		''' that suffix added. The members are sorted by child name and then by field.
		''' </summary>
		Public ReadOnly Property ADRSANGBER_VALUEFICColumn As ModelColumn(Of String, String)
			Get
				Return _ADRSANGBER_VALUEFICColumn
			End Get
		End Property
		Public ReadOnly Property ADRSANGBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
			Get
				Return _ADRSANGBER_VALUEINFOCONDPARAMColumn
			End Get
		End Property
		Public ReadOnly Property ADRSANGBER_VALUEQMODEColumn As ModelColumn(Of String, String)
			Get
				Return _ADRSANGBER_VALUEQMODEColumn
			End Get
		End Property
		Public ReadOnly Property ADRSAPBER_VALUEColumn As ModelColumn(Of String, String)
			Get
				Return _ADRSAPBER_VALUEColumn
			End Get
		End Property
		Public ReadOnly Property ADRSAPBER_VALUEDBColumn As ModelColumn(Of String, String)
			Get
				Return _ADRSAPBER_VALUEDBColumn
			End Get
		End Property
		Public ReadOnly Property ADRSAPBER_VALUEFICColumn As ModelColumn(Of String, String)
			Get
				Return _ADRSAPBER_VALUEFICColumn
			End Get
		End Property
		Public ReadOnly Property ADRSAPBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
			Get
				Return _ADRSAPBER_VALUEINFOCONDPARAMColumn
			End Get
		End Property
		Public ReadOnly Property ADRSAPBER_VALUEQMODEColumn As ModelColumn(Of String, String)
			Get
				Return _ADRSAPBER_VALUEQMODEColumn
			End Get
		End Property
		''' <summary>
		''' ADRSBER here is the name of one of the nine child tables, not the BV_ADRSBER table that
		''' this view wraps.
		''' </summary>
		Public ReadOnly Property ADRSBER_VALUEColumn As ModelColumn(Of String, String)
			Get
				Return _ADRSBER_VALUEColumn
			End Get
		End Property
		Public ReadOnly Property ADRSBER_VALUEDBColumn As ModelColumn(Of String, String)
			Get
				Return _ADRSBER_VALUEDBColumn
			End Get
		End Property
		Public ReadOnly Property ADRSBER_VALUEFICColumn As ModelColumn(Of String, String)
			Get
				Return _ADRSBER_VALUEFICColumn
			End Get
		End Property
		Public ReadOnly Property ADRSBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
			Get
				Return _ADRSBER_VALUEINFOCONDPARAMColumn
			End Get
		End Property
		Public ReadOnly Property ADRSBER_VALUEQMODEColumn As ModelColumn(Of String, String)
			Get
				Return _ADRSBER_VALUEQMODEColumn
			End Get
		End Property
		''' <summary>
		''' ADRSFKTBER is one of the two children with an ID group. It sorts before that child's
		''' VALUE group and repeats the same suffix pattern.
		''' </summary>
		Public ReadOnly Property ADRSFKTBER_IDColumn As ModelColumn(Of String, String)
			Get
				Return _ADRSFKTBER_IDColumn
			End Get
		End Property
		Public ReadOnly Property ADRSFKTBER_IDDBColumn As ModelColumn(Of String, String)
			Get
				Return _ADRSFKTBER_IDDBColumn
			End Get
		End Property
		Public ReadOnly Property ADRSFKTBER_IDFICColumn As ModelColumn(Of String, String)
			Get
				Return _ADRSFKTBER_IDFICColumn
			End Get
		End Property
		Public ReadOnly Property ADRSFKTBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
			Get
				Return _ADRSFKTBER_IDINFOCONDPARAMColumn
			End Get
		End Property
		Public ReadOnly Property ADRSFKTBER_IDQMODEColumn As ModelColumn(Of String, String)
			Get
				Return _ADRSFKTBER_IDQMODEColumn
			End Get
		End Property
		Public ReadOnly Property ADRSFKTBER_VALUEColumn As ModelColumn(Of String, String)
			Get
				Return _ADRSFKTBER_VALUEColumn
			End Get
		End Property
		Public ReadOnly Property ADRSFKTBER_VALUEDBColumn As ModelColumn(Of String, String)
			Get
				Return _ADRSFKTBER_VALUEDBColumn
			End Get
		End Property
		Public ReadOnly Property ADRSFKTBER_VALUEFICColumn As ModelColumn(Of String, String)
			Get
				Return _ADRSFKTBER_VALUEFICColumn
			End Get
		End Property
		Public ReadOnly Property ADRSFKTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
			Get
				Return _ADRSFKTBER_VALUEINFOCONDPARAMColumn
			End Get
		End Property
		Public ReadOnly Property ADRSFKTBER_VALUEQMODEColumn As ModelColumn(Of String, String)
			Get
				Return _ADRSFKTBER_VALUEQMODEColumn
			End Get
		End Property
		''' <summary>
		''' ADRSIDPABER is the other child with both an ID group and a VALUE group.
		''' </summary>
		Public ReadOnly Property ADRSIDPABER_IDColumn As ModelColumn(Of String, String)
			Get
				Return _ADRSIDPABER_IDColumn
			End Get
		End Property
		Public ReadOnly Property ADRSIDPABER_IDDBColumn As ModelColumn(Of String, String)
			Get
				Return _ADRSIDPABER_IDDBColumn
			End Get
		End Property
		Public ReadOnly Property ADRSIDPABER_IDFICColumn As ModelColumn(Of String, String)
			Get
				Return _ADRSIDPABER_IDFICColumn
			End Get
		End Property
		Public ReadOnly Property ADRSIDPABER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
			Get
				Return _ADRSIDPABER_IDINFOCONDPARAMColumn
			End Get
		End Property
		Public ReadOnly Property ADRSIDPABER_IDQMODEColumn As ModelColumn(Of String, String)
			Get
				Return _ADRSIDPABER_IDQMODEColumn
			End Get
		End Property
		Public ReadOnly Property ADRSIDPABER_VALUEColumn As ModelColumn(Of String, String)
			Get
				Return _ADRSIDPABER_VALUEColumn
			End Get
		End Property
		Public ReadOnly Property ADRSIDPABER_VALUEDBColumn As ModelColumn(Of String, String)
			Get
				Return _ADRSIDPABER_VALUEDBColumn
			End Get
		End Property
		Public ReadOnly Property ADRSIDPABER_VALUEFICColumn As ModelColumn(Of String, String)
			Get
				Return _ADRSIDPABER_VALUEFICColumn
			End Get
		End Property
		Public ReadOnly Property ADRSIDPABER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
			Get
				Return _ADRSIDPABER_VALUEINFOCONDPARAMColumn
			End Get
		End Property
		Public ReadOnly Property ADRSIDPABER_VALUEQMODEColumn As ModelColumn(Of String, String)
			Get
				Return _ADRSIDPABER_VALUEQMODEColumn
			End Get
		End Property
		Public ReadOnly Property ADRSPOSTARTBER_VALUEColumn As ModelColumn(Of String, String)
			Get
				Return _ADRSPOSTARTBER_VALUEColumn
			End Get
		End Property
		Public ReadOnly Property ADRSPOSTARTBER_VALUEDBColumn As ModelColumn(Of String, String)
			Get
				Return _ADRSPOSTARTBER_VALUEDBColumn
			End Get
		End Property
		Public ReadOnly Property ADRSPOSTARTBER_VALUEFICColumn As ModelColumn(Of String, String)
			Get
				Return _ADRSPOSTARTBER_VALUEFICColumn
			End Get
		End Property
		Public ReadOnly Property ADRSPOSTARTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
			Get
				Return _ADRSPOSTARTBER_VALUEINFOCONDPARAMColumn
			End Get
		End Property
		Public ReadOnly Property ADRSPOSTARTBER_VALUEQMODEColumn As ModelColumn(Of String, String)
			Get
				Return _ADRSPOSTARTBER_VALUEQMODEColumn
			End Get
		End Property
		Public ReadOnly Property ADRSRABER_VALUEColumn As ModelColumn(Of String, String)
			Get
				Return _ADRSRABER_VALUEColumn
			End Get
		End Property
		Public ReadOnly Property ADRSRABER_VALUEDBColumn As ModelColumn(Of String, String)
			Get
				Return _ADRSRABER_VALUEDBColumn
			End Get
		End Property
		Public ReadOnly Property ADRSRABER_VALUEFICColumn As ModelColumn(Of String, String)
			Get
				Return _ADRSRABER_VALUEFICColumn
			End Get
		End Property
		Public ReadOnly Property ADRSRABER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
			Get
				Return _ADRSRABER_VALUEINFOCONDPARAMColumn
			End Get
		End Property
		Public ReadOnly Property ADRSRABER_VALUEQMODEColumn As ModelColumn(Of String, String)
			Get
				Return _ADRSRABER_VALUEQMODEColumn
			End Get
		End Property
		Public ReadOnly Property ADRSSZBER_VALUEColumn As ModelColumn(Of String, String)
			Get
				Return _ADRSSZBER_VALUEColumn
			End Get
		End Property
		Public ReadOnly Property ADRSSZBER_VALUEDBColumn As ModelColumn(Of String, String)
			Get
				Return _ADRSSZBER_VALUEDBColumn
			End Get
		End Property
		Public ReadOnly Property ADRSSZBER_VALUEFICColumn As ModelColumn(Of String, String)
			Get
				Return _ADRSSZBER_VALUEFICColumn
			End Get
		End Property
		Public ReadOnly Property ADRSSZBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
			Get
				Return _ADRSSZBER_VALUEINFOCONDPARAMColumn
			End Get
		End Property
		Public ReadOnly Property ADRSSZBER_VALUEQMODEColumn As ModelColumn(Of String, String)
			Get
				Return _ADRSSZBER_VALUEQMODEColumn
			End Get
		End Property
		''' <summary>
		''' RT_ADRSKRZNAMEIDSBER sorts last because of its RT_ prefix. Its five columns follow the
		''' same suffix pattern as the other children.
		''' </summary>
		Public ReadOnly Property RT_ADRSKRZNAMEIDSBER_VALUEColumn As ModelColumn(Of String, String)
			Get
				Return _RT_ADRSKRZNAMEIDSBER_VALUEColumn
			End Get
		End Property
		Public ReadOnly Property RT_ADRSKRZNAMEIDSBER_VALUEDBColumn As ModelColumn(Of String, String)
			Get
				Return _RT_ADRSKRZNAMEIDSBER_VALUEDBColumn
			End Get
		End Property
		Public ReadOnly Property RT_ADRSKRZNAMEIDSBER_VALUEFICColumn As ModelColumn(Of String, String)
			Get
				Return _RT_ADRSKRZNAMEIDSBER_VALUEFICColumn
			End Get
		End Property
		Public ReadOnly Property RT_ADRSKRZNAMEIDSBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
			Get
				Return _RT_ADRSKRZNAMEIDSBER_VALUEINFOCONDPARAMColumn
			End Get
		End Property
		Public ReadOnly Property RT_ADRSKRZNAMEIDSBER_VALUEQMODEColumn As ModelColumn(Of String, String)
			Get
				Return _RT_ADRSKRZNAMEIDSBER_VALUEQMODEColumn
			End Get
		End Property
		''' <summary>
		''' Wraps an inner table row in a BV_ADRSBERRowView bound to this view. The CType needs
		''' innerRow to be a BV_ADRSBERRow or a subclass of it, and any other ModelRowBase throws
		''' InvalidCastException. Nothing passes through the cast as Nothing.
		''' </summary>
		Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
			Return New BV_ADRSBERRowView(Me, CType(innerRow, BV_ADRSBERView.BV_ADRSBERTable.BV_ADRSBERRow))
		End Function

		''' <summary>
		''' Must stay in step with NewRow: both name BV_ADRSBERRowView as the view-level row type,
		''' while the inner table reports BV_ADRSBERRow as its RowType.
		''' </summary>
		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(BV_ADRSBERRowView)
			End Get
		End Property
	End Class

End Namespace
