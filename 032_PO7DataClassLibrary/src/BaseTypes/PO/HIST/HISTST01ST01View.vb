' Exposes history records of the HISTST01ST01 table as a typed model view that also brings in
' values from a child lookup table, LFLDPKEY, matched on REFPKEY equal to the history row's PKEY.
' The view's CreateColumns wraps columns of both inner tables as prefixed view columns, and
' HISTST01ST01RowView reads and writes row values through those view columns. HISTST01ST01Table
' builds its columns, creates the LFLDPKEY child table and the PKEY-to-REFPKEY relation, and hands
' out views for several parent row kinds through CreateView. The inner row's LFLDPKEY_Row finds or
' creates the lookup row, so callers can read or set LFLDPKEY without first checking that a child
' row exists.
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Common.CommonFunctions

Namespace BaseTypes.PO.HIST
	Partial Public Class HISTST01ST01View
		Inherits ObroFen.Data.Specialized.ModelView

		''' <summary>
		''' Backing fields for the view columns built in CreateColumns; each wraps one column of
		''' HISTST01ST01Table and stays Nothing until CreateColumns has run. Only nineteen of that
		''' table's twenty-five columns appear here: PKEY, USERDATZUIDBER, USERDATAENIDBER, REFPKEY,
		''' REFPKEYMAIN and IDX have no view column, and HISTST01ST01RowView exposes no property for
		''' them.
		''' </summary>
		Protected _HISTST01ST01_BLOBCONTENTColumn As ModelColumn(Of Byte(), Byte())
		Protected _HISTST01ST01_CLOBCONTENTColumn As ModelColumn(Of String, String)
		Protected _HISTST01ST01_CONTENTTYPEColumn As ModelColumn(Of Integer, Integer)
		Protected _HISTST01ST01_DATECONTENTColumn As ModelColumn(Of Date, Date)
		Protected _HISTST01ST01_LFLDPARAMSColumn As ModelColumn(Of String, String)
		Protected _HISTST01ST01_MULIDColumn As ModelColumn(Of String, String)
		Protected _HISTST01ST01_NEWBLOBCONTENTColumn As ModelColumn(Of String, String)
		Protected _HISTST01ST01_NEWCLOBCONTENTColumn As ModelColumn(Of String, String)
		Protected _HISTST01ST01_NEWDATECONTENTColumn As ModelColumn(Of String, String)
		Protected _HISTST01ST01_NEWNUMBERCONTENTColumn As ModelColumn(Of String, String)
		''' <summary>
		''' Typed Object rather than String, unlike the other NEW view columns, to match the inner
		''' NEWVARCHAR2CONTENTColumn; HISTST01ST01_NEWVARCHAR2CONTENT on the row view therefore
		''' hands out Object.
		''' </summary>
		Protected _HISTST01ST01_NEWVARCHAR2CONTENTColumn As ModelColumn(Of Object, Object)
		Protected _HISTST01ST01_NEWXMLCONTENTColumn As ModelColumn(Of String, String)
		Protected _HISTST01ST01_NUMBERCONTENTColumn As ModelColumn(Of Decimal, Decimal)
		Protected _HISTST01ST01_ORIGINALPKEYColumn As ModelColumn(Of String, String)
		Protected _HISTST01ST01_ST01ST01ACTIONColumn As ModelColumn(Of Integer, Integer)
		Protected _HISTST01ST01_ST01ST01COMMENTColumn As ModelColumn(Of String, String)
		Protected _HISTST01ST01_ST01ST01LEVELColumn As ModelColumn(Of Integer, Integer)
		Protected _HISTST01ST01_VARCHAR2CONTENTColumn As ModelColumn(Of String, String)
		Protected _HISTST01ST01_XMLCONTENTColumn As ModelColumn(Of String, String)
		''' <summary>
		''' View columns over the LFLDPKEY child table. That table's PKEY, REFPKEY and IDX columns
		''' are left out, so the view shows only its VALUE columns.
		''' </summary>
		Protected _LFLDPKEY_VALUEColumn As ModelColumn(Of String, String)
		Protected _LFLDPKEY_VALUE1Column As ModelColumn(Of String, String)
		Protected _LFLDPKEY_VALUE2Column As ModelColumn(Of String, String)
		Protected _LFLDPKEY_VALUE3Column As ModelColumn(Of String, String)
		''' <summary>
		''' Field for LFLDPKEY_CAPTION; its source is VALUE4Column of the lookup table, and
		''' HISTST01ST01RowView shows it under the display name LFLDPKEY_VALUE4.
		''' </summary>
		Protected _LFLDPKEY_CAPTIONColumn As ModelColumn(Of String, String)
		Protected _LFLDPKEY_VALUE5Column As ModelColumn(Of String, String)
		Protected _LFLDPKEY_VALUE6Column As ModelColumn(Of String, String)
		Protected _LFLDPKEY_VALUE7Column As ModelColumn(Of String, String)
		Protected _LFLDPKEY_VALUEDBColumn As ModelColumn(Of String, String)
		Protected _LFLDPKEY_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _LFLDPKEY_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _LFLDPKEY_VALUEQMODEColumn As ModelColumn(Of String, String)


#Region " Construction "

		''' <summary>
		''' Builds the view directly over a HISTST01ST01Table with no parent row; CreateView picks
		''' this overload when it receives no parent row. All five constructors pass the same view
		''' name, HISTST01_HISTST01ST01, to the base.
		''' </summary>
		Public Sub New(ByVal mt As HISTST01ST01Table)
			MyBase.New("HISTST01_HISTST01ST01", mt)
		End Sub

		''' <summary>
		''' Builds the view beneath a HISTST01 row view, following the given relation. The four
		''' parent-row overloads differ only in the static type of parentRow, which lets CreateView
		''' call the matching one after its TypeOf tests.
		''' </summary>
		Public Sub New(ByVal parentRow As HISTST01View.HISTST01RowView, ByVal relation As ModelRelation)
			MyBase.New("HISTST01_HISTST01ST01", parentRow, relation)
		End Sub
		''' <summary>
		''' Same as the previous overload, for a raw HISTST01 table row instead of its row view.
		''' </summary>
		Public Sub New(ByVal parentRow As HISTST01View.HISTST01Table.HISTST01Row, ByVal relation As ModelRelation)
			MyBase.New("HISTST01_HISTST01ST01", parentRow, relation)
		End Sub

		''' <summary>
		''' Overload for a parent that is itself a HISTST01ST01 row view, so this view type can be
		''' created beneath one of its own rows.
		''' </summary>
		Public Sub New(ByVal parentRow As HISTST01ST01RowView, ByVal relation As ModelRelation)
			MyBase.New("HISTST01_HISTST01ST01", parentRow, relation)
		End Sub
		''' <summary>
		''' Overload for a raw HISTST01ST01Row parent, the last of the cases CreateView tests.
		''' </summary>
		Public Sub New(ByVal parentRow As HISTST01ST01Table.HISTST01ST01Row, ByVal relation As ModelRelation)
			MyBase.New("HISTST01_HISTST01ST01", parentRow, relation)
		End Sub

		''' <summary>
		''' Override that fills Me.Columns for the base ModelView. It needs both inner tables
		''' already present in _tables under the keys HISTST01ST01 and LFLDPKEY. Each view column
		''' gets a name of the form TABLE_COLUMN, which keeps columns from the two tables apart
		''' inside one collection.
		''' </summary>
		Protected Overrides Sub CreateColumns()
			' DirectCast throws InvalidCastException if the entry is some other table type; if a
			' lookup yields Nothing, the first column access below fails instead.
			Dim innerTable As HISTST01ST01Table = DirectCast(_tables.Value("HISTST01ST01"), HISTST01ST01Table)
			' The child lookup table, registered under its own name; its columns become the
			' LFLDPKEY_ view columns further down.
			Dim innerTableLFLDPKEY As LFLDPKEYTable = DirectCast(_tables.Value("LFLDPKEY"), LFLDPKEYTable)

			' Reference-typed columns pass only the view name, the inner column and Nothing; the
			' value-typed ones below add a fourth argument.
			_HISTST01ST01_BLOBCONTENTColumn = New ModelColumn(Of Byte(), Byte())("HISTST01ST01_BLOBCONTENT", innerTable.BLOBCONTENTColumn, Nothing)
			Me.Columns.Add(_HISTST01ST01_BLOBCONTENTColumn)
			_HISTST01ST01_CLOBCONTENTColumn = New ModelColumn(Of String, String)("HISTST01ST01_CLOBCONTENT", innerTable.CLOBCONTENTColumn, Nothing)
			Me.Columns.Add(_HISTST01ST01_CLOBCONTENTColumn)
			' The fourth argument, 0, is the same value HISTST01ST01Table passes when it builds
			' CONTENTTYPEColumn; keep the two in step if either changes.
			_HISTST01ST01_CONTENTTYPEColumn = New ModelColumn(Of Integer, Integer)("HISTST01ST01_CONTENTTYPE", innerTable.CONTENTTYPEColumn, Nothing, 0)
			Me.Columns.Add(_HISTST01ST01_CONTENTTYPEColumn)
			' New Date(0) is zero ticks, midnight on 1 January of year 1, again the value the
			' inner DATECONTENTColumn is built with.
			_HISTST01ST01_DATECONTENTColumn = New ModelColumn(Of Date, Date)("HISTST01ST01_DATECONTENT", innerTable.DATECONTENTColumn, Nothing, New Date(0))
			Me.Columns.Add(_HISTST01ST01_DATECONTENTColumn)
			_HISTST01ST01_LFLDPARAMSColumn = New ModelColumn(Of String, String)("HISTST01ST01_LFLDPARAMS", innerTable.LFLDPARAMSColumn, Nothing)
			Me.Columns.Add(_HISTST01ST01_LFLDPARAMSColumn)
			_HISTST01ST01_MULIDColumn = New ModelColumn(Of String, String)("HISTST01ST01_MULID", innerTable.MULIDColumn, Nothing)
			Me.Columns.Add(_HISTST01ST01_MULIDColumn)
			_HISTST01ST01_NEWBLOBCONTENTColumn = New ModelColumn(Of String, String)("HISTST01ST01_NEWBLOBCONTENT", innerTable.NEWBLOBCONTENTColumn, Nothing)
			Me.Columns.Add(_HISTST01ST01_NEWBLOBCONTENTColumn)
			_HISTST01ST01_NEWCLOBCONTENTColumn = New ModelColumn(Of String, String)("HISTST01ST01_NEWCLOBCONTENT", innerTable.NEWCLOBCONTENTColumn, Nothing)
			Me.Columns.Add(_HISTST01ST01_NEWCLOBCONTENTColumn)
			_HISTST01ST01_NEWDATECONTENTColumn = New ModelColumn(Of String, String)("HISTST01ST01_NEWDATECONTENT", innerTable.NEWDATECONTENTColumn, Nothing)
			Me.Columns.Add(_HISTST01ST01_NEWDATECONTENTColumn)
			_HISTST01ST01_NEWNUMBERCONTENTColumn = New ModelColumn(Of String, String)("HISTST01ST01_NEWNUMBERCONTENT", innerTable.NEWNUMBERCONTENTColumn, Nothing)
			Me.Columns.Add(_HISTST01ST01_NEWNUMBERCONTENTColumn)
			' Typed (Of Object, Object) to match the inner NEWVARCHAR2CONTENTColumn, which is
			' ModelColumn(Of Object); the other NEW columns are String throughout.
			_HISTST01ST01_NEWVARCHAR2CONTENTColumn = New ModelColumn(Of Object, Object)("HISTST01ST01_NEWVARCHAR2CONTENT", innerTable.NEWVARCHAR2CONTENTColumn, Nothing)
			Me.Columns.Add(_HISTST01ST01_NEWVARCHAR2CONTENTColumn)
			_HISTST01ST01_NEWXMLCONTENTColumn = New ModelColumn(Of String, String)("HISTST01ST01_NEWXMLCONTENT", innerTable.NEWXMLCONTENTColumn, Nothing)
			Me.Columns.Add(_HISTST01ST01_NEWXMLCONTENTColumn)
			' 0@ is a Decimal literal, so the argument already has the column's Decimal type
			' instead of being an Integer zero.
			_HISTST01ST01_NUMBERCONTENTColumn = New ModelColumn(Of Decimal, Decimal)("HISTST01ST01_NUMBERCONTENT", innerTable.NUMBERCONTENTColumn, Nothing, 0@)
			Me.Columns.Add(_HISTST01ST01_NUMBERCONTENTColumn)
			_HISTST01ST01_ORIGINALPKEYColumn = New ModelColumn(Of String, String)("HISTST01ST01_ORIGINALPKEY", innerTable.ORIGINALPKEYColumn, Nothing)
			Me.Columns.Add(_HISTST01ST01_ORIGINALPKEYColumn)
			_HISTST01ST01_ST01ST01ACTIONColumn = New ModelColumn(Of Integer, Integer)("HISTST01ST01_ST01ST01ACTION", innerTable.ST01ST01ACTIONColumn, Nothing, 0)
			Me.Columns.Add(_HISTST01ST01_ST01ST01ACTIONColumn)
			_HISTST01ST01_ST01ST01COMMENTColumn = New ModelColumn(Of String, String)("HISTST01ST01_ST01ST01COMMENT", innerTable.ST01ST01COMMENTColumn, Nothing)
			Me.Columns.Add(_HISTST01ST01_ST01ST01COMMENTColumn)
			_HISTST01ST01_ST01ST01LEVELColumn = New ModelColumn(Of Integer, Integer)("HISTST01ST01_ST01ST01LEVEL", innerTable.ST01ST01LEVELColumn, Nothing, 0)
			Me.Columns.Add(_HISTST01ST01_ST01ST01LEVELColumn)
			_HISTST01ST01_VARCHAR2CONTENTColumn = New ModelColumn(Of String, String)("HISTST01ST01_VARCHAR2CONTENT", innerTable.VARCHAR2CONTENTColumn, Nothing)
			Me.Columns.Add(_HISTST01ST01_VARCHAR2CONTENTColumn)
			_HISTST01ST01_XMLCONTENTColumn = New ModelColumn(Of String, String)("HISTST01ST01_XMLCONTENT", innerTable.XMLCONTENTColumn, Nothing)
			Me.Columns.Add(_HISTST01ST01_XMLCONTENTColumn)
			' From here on the source is the LFLDPKEY table, so these columns carry values of the
			' lookup row rather than of the history row itself.
			_LFLDPKEY_VALUEColumn = New ModelColumn(Of String, String)("LFLDPKEY_VALUE", innerTableLFLDPKEY.VALUEColumn, Nothing)
			Me.Columns.Add(_LFLDPKEY_VALUEColumn)
			_LFLDPKEY_VALUE1Column = New ModelColumn(Of String, String)("LFLDPKEY_VALUE1", innerTableLFLDPKEY.VALUE1Column, Nothing)
			Me.Columns.Add(_LFLDPKEY_VALUE1Column)
			_LFLDPKEY_VALUE2Column = New ModelColumn(Of String, String)("LFLDPKEY_VALUE2", innerTableLFLDPKEY.VALUE2Column, Nothing)
			Me.Columns.Add(_LFLDPKEY_VALUE2Column)
			_LFLDPKEY_VALUE3Column = New ModelColumn(Of String, String)("LFLDPKEY_VALUE3", innerTableLFLDPKEY.VALUE3Column, Nothing)
			Me.Columns.Add(_LFLDPKEY_VALUE3Column)
			' The one view column whose name does not follow its source name: LFLDPKEY_CAPTION
			' reads VALUE4Column, which LFLDPKEYTable.AddColumns tags with ColFunction "CAPT".
			' Search for VALUE4 as well as CAPTION when tracing this value.
			_LFLDPKEY_CAPTIONColumn = New ModelColumn(Of String, String)("LFLDPKEY_CAPTION", innerTableLFLDPKEY.VALUE4Column, Nothing)
			Me.Columns.Add(_LFLDPKEY_CAPTIONColumn)
			_LFLDPKEY_VALUE5Column = New ModelColumn(Of String, String)("LFLDPKEY_VALUE5", innerTableLFLDPKEY.VALUE5Column, Nothing)
			Me.Columns.Add(_LFLDPKEY_VALUE5Column)
			_LFLDPKEY_VALUE6Column = New ModelColumn(Of String, String)("LFLDPKEY_VALUE6", innerTableLFLDPKEY.VALUE6Column, Nothing)
			Me.Columns.Add(_LFLDPKEY_VALUE6Column)
			_LFLDPKEY_VALUE7Column = New ModelColumn(Of String, String)("LFLDPKEY_VALUE7", innerTableLFLDPKEY.VALUE7Column, Nothing)
			Me.Columns.Add(_LFLDPKEY_VALUE7Column)
			_LFLDPKEY_VALUEDBColumn = New ModelColumn(Of String, String)("LFLDPKEY_VALUEDB", innerTableLFLDPKEY.VALUEDBColumn, Nothing)
			Me.Columns.Add(_LFLDPKEY_VALUEDBColumn)
			_LFLDPKEY_VALUEFICColumn = New ModelColumn(Of String, String)("LFLDPKEY_VALUEFIC", innerTableLFLDPKEY.VALUEFICColumn, Nothing)
			Me.Columns.Add(_LFLDPKEY_VALUEFICColumn)
			_LFLDPKEY_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("LFLDPKEY_VALUEINFOCONDPARAM", innerTableLFLDPKEY.VALUEINFOCONDPARAMColumn, Nothing)
			Me.Columns.Add(_LFLDPKEY_VALUEINFOCONDPARAMColumn)
			_LFLDPKEY_VALUEQMODEColumn = New ModelColumn(Of String, String)("LFLDPKEY_VALUEQMODE", innerTableLFLDPKEY.VALUEQMODEColumn, Nothing)
			Me.Columns.Add(_LFLDPKEY_VALUEQMODEColumn)
		End Sub
#End Region

#Region " Columns "


		''' <summary>
		''' Read-only accessors that hand out the view columns built in CreateColumns; they return
		''' Nothing if read before CreateColumns has run. They let callers address a view column
		''' through a typed member instead of its string name.
		''' </summary>
		Public ReadOnly Property HISTST01ST01_BLOBCONTENTColumn As ModelColumn(Of Byte(), Byte())
			Get
				Return _HISTST01ST01_BLOBCONTENTColumn
			End Get
		End Property 'BLOBCONTENT
		Public ReadOnly Property HISTST01ST01_CLOBCONTENTColumn As ModelColumn(Of String, String)
			Get
				Return _HISTST01ST01_CLOBCONTENTColumn
			End Get
		End Property 'CLOBCONTENT
		Public ReadOnly Property HISTST01ST01_CONTENTTYPEColumn As ModelColumn(Of Integer, Integer)
			Get
				Return _HISTST01ST01_CONTENTTYPEColumn
			End Get
		End Property 'CONTENTTYPE
		Public ReadOnly Property HISTST01ST01_DATECONTENTColumn As ModelColumn(Of Date, Date)
			Get
				Return _HISTST01ST01_DATECONTENTColumn
			End Get
		End Property 'DATECONTENT
		Public ReadOnly Property HISTST01ST01_LFLDPARAMSColumn As ModelColumn(Of String, String)
			Get
				Return _HISTST01ST01_LFLDPARAMSColumn
			End Get
		End Property 'LFLDPARAMS
		Public ReadOnly Property HISTST01ST01_MULIDColumn As ModelColumn(Of String, String)
			Get
				Return _HISTST01ST01_MULIDColumn
			End Get
		End Property 'MULID
		Public ReadOnly Property HISTST01ST01_NEWBLOBCONTENTColumn As ModelColumn(Of String, String)
			Get
				Return _HISTST01ST01_NEWBLOBCONTENTColumn
			End Get
		End Property 'NEWBLOBCONTENT
		Public ReadOnly Property HISTST01ST01_NEWCLOBCONTENTColumn As ModelColumn(Of String, String)
			Get
				Return _HISTST01ST01_NEWCLOBCONTENTColumn
			End Get
		End Property 'NEWCLOBCONTENT
		Public ReadOnly Property HISTST01ST01_NEWDATECONTENTColumn As ModelColumn(Of String, String)
			Get
				Return _HISTST01ST01_NEWDATECONTENTColumn
			End Get
		End Property 'NEWDATECONTENT
		Public ReadOnly Property HISTST01ST01_NEWNUMBERCONTENTColumn As ModelColumn(Of String, String)
			Get
				Return _HISTST01ST01_NEWNUMBERCONTENTColumn
			End Get
		End Property 'NEWNUMBERCONTENT
		Public ReadOnly Property HISTST01ST01_NEWVARCHAR2CONTENTColumn As ModelColumn(Of Object, Object)
			Get
				Return _HISTST01ST01_NEWVARCHAR2CONTENTColumn
			End Get
		End Property 'NEWVARCHAR2CONTENT
		Public ReadOnly Property HISTST01ST01_NEWXMLCONTENTColumn As ModelColumn(Of String, String)
			Get
				Return _HISTST01ST01_NEWXMLCONTENTColumn
			End Get
		End Property 'NEWXMLCONTENT
		Public ReadOnly Property HISTST01ST01_NUMBERCONTENTColumn As ModelColumn(Of Decimal, Decimal)
			Get
				Return _HISTST01ST01_NUMBERCONTENTColumn
			End Get
		End Property 'NUMBERCONTENT
		Public ReadOnly Property HISTST01ST01_ORIGINALPKEYColumn As ModelColumn(Of String, String)
			Get
				Return _HISTST01ST01_ORIGINALPKEYColumn
			End Get
		End Property 'ORIGINALPKEY
		Public ReadOnly Property HISTST01ST01_ST01ST01ACTIONColumn As ModelColumn(Of Integer, Integer)
			Get
				Return _HISTST01ST01_ST01ST01ACTIONColumn
			End Get
		End Property 'ST01ST01ACTION
		Public ReadOnly Property HISTST01ST01_ST01ST01COMMENTColumn As ModelColumn(Of String, String)
			Get
				Return _HISTST01ST01_ST01ST01COMMENTColumn
			End Get
		End Property 'ST01ST01COMMENT
		Public ReadOnly Property HISTST01ST01_ST01ST01LEVELColumn As ModelColumn(Of Integer, Integer)
			Get
				Return _HISTST01ST01_ST01ST01LEVELColumn
			End Get
		End Property 'ST01ST01LEVEL
		Public ReadOnly Property HISTST01ST01_VARCHAR2CONTENTColumn As ModelColumn(Of String, String)
			Get
				Return _HISTST01ST01_VARCHAR2CONTENTColumn
			End Get
		End Property 'VARCHAR2CONTENT
		Public ReadOnly Property HISTST01ST01_XMLCONTENTColumn As ModelColumn(Of String, String)
			Get
				Return _HISTST01ST01_XMLCONTENTColumn
			End Get
		End Property 'XMLCONTENT

		''' <summary>
		''' HISTST01ST01RowView uses these LFLDPKEY_ accessors for its lookup properties, while its
		''' HISTST01ST01_ properties read the protected fields directly; both routes return the same
		''' column object.
		''' </summary>
		Public ReadOnly Property LFLDPKEY_VALUEColumn As ModelColumn(Of String, String)
			Get
				Return _LFLDPKEY_VALUEColumn
			End Get
		End Property
		Public ReadOnly Property LFLDPKEY_VALUE1Column As ModelColumn(Of String, String)
			Get
				Return _LFLDPKEY_VALUE1Column
			End Get
		End Property
		Public ReadOnly Property LFLDPKEY_VALUE2Column As ModelColumn(Of String, String)
			Get
				Return _LFLDPKEY_VALUE2Column
			End Get
		End Property
		Public ReadOnly Property LFLDPKEY_VALUE3Column As ModelColumn(Of String, String)
			Get
				Return _LFLDPKEY_VALUE3Column
			End Get
		End Property
		''' <summary>
		''' Returns the column built over VALUE4Column, despite the CAPTION name.
		''' </summary>
		Public ReadOnly Property LFLDPKEY_CAPTIONColumn As ModelColumn(Of String, String)
			Get
				Return _LFLDPKEY_CAPTIONColumn
			End Get
		End Property
		Public ReadOnly Property LFLDPKEY_VALUE5Column As ModelColumn(Of String, String)
			Get
				Return _LFLDPKEY_VALUE5Column
			End Get
		End Property
		Public ReadOnly Property LFLDPKEY_VALUE6Column As ModelColumn(Of String, String)
			Get
				Return _LFLDPKEY_VALUE6Column
			End Get
		End Property
		Public ReadOnly Property LFLDPKEY_VALUE7Column As ModelColumn(Of String, String)
			Get
				Return _LFLDPKEY_VALUE7Column
			End Get
		End Property
		Public ReadOnly Property LFLDPKEY_VALUEDBColumn As ModelColumn(Of String, String)
			Get
				Return _LFLDPKEY_VALUEDBColumn
			End Get
		End Property
		Public ReadOnly Property LFLDPKEY_VALUEFICColumn As ModelColumn(Of String, String)
			Get
				Return _LFLDPKEY_VALUEFICColumn
			End Get
		End Property
		Public ReadOnly Property LFLDPKEY_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
			Get
				Return _LFLDPKEY_VALUEINFOCONDPARAMColumn
			End Get
		End Property
		Public ReadOnly Property LFLDPKEY_VALUEQMODEColumn As ModelColumn(Of String, String)
			Get
				Return _LFLDPKEY_VALUEQMODEColumn
			End Get
		End Property

#End Region

#Region " Construction innerRow "

		''' <summary>
		''' Wraps an inner row in HISTST01ST01RowView, the type RowType reports. DirectCast means
		''' only HISTST01ST01Row instances are accepted; any other ModelRowBase throws
		''' InvalidCastException.
		''' </summary>
		Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
			Return New HISTST01ST01RowView(Me, DirectCast(innerRow, HISTST01ST01Table.HISTST01ST01Row))
		End Function

		''' <summary>
		''' Must name the same class NewRow creates, so code that inspects RowType sees the type of
		''' the rows actually produced.
		''' </summary>
		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(HISTST01ST01RowView)
			End Get
		End Property

#End Region

#Region " Inner Tables "

		''' <summary>
		''' Table of history records. Each row gets its PKEY from InitRow and is linked to rows of
		''' the nested LFLDPKEY table whose REFPKEY holds that PKEY. TableKind reports HISTORY.
		''' </summary>
		Public Class HISTST01ST01Table
			Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>
			''' Typed row of HISTST01ST01Table. Each Base Properties accessor casts _container to
			''' HISTST01ST01Table and reads or writes through the base Get and Set with the matching
			''' column field, so the cast throws if the row belongs to any other table type.
			''' </summary>
			Public Class HISTST01ST01Row
				Inherits ObroFen.Data.ModelRow

#Region " Construction "

				''' <summary>
				''' Accepts only a HISTST01ST01Table and hands it to the base as a plain ModelTable;
				''' the table's NewRow calls this and then runs InitRow.
				''' </summary>
				Public Sub New(ByVal Table As HISTST01ST01Table)
					MyBase.New(CType(Table, ObroFen.Data.ModelTable))
				End Sub

#End Region

#Region " Column Properties "

#Region " Base Properties "

				''' <summary>
				''' Key of the history row; the table constructors mark PKEYColumn with IsPKey,
				''' InitRow fills it with the RowIdentifier, and LFLDPKEY_Row uses it as the REFPKEY
				''' value when it finds or creates the lookup row.
				''' </summary>
				Public Overloads Property PKEY As String
					Get
						Return MyBase.Get(Of String)(CType(_container, HISTST01ST01Table).PKEYColumn)
					End Get
					Set(ByVal value As String)
						MyBase.Set(Of String)(CType(_container, HISTST01ST01Table).PKEYColumn, value)
					End Set
				End Property
				Public Overloads Property USERDATZUIDBER As String
					Get
						Return MyBase.Get(Of String)(CType(_container, HISTST01ST01Table).USERDATZUIDBERColumn)
					End Get
					Set(ByVal value As String)
						MyBase.Set(Of String)(CType(_container, HISTST01ST01Table).USERDATZUIDBERColumn, value)
					End Set
				End Property
				Public Overloads Property USERDATAENIDBER As String
					Get
						Return MyBase.Get(Of String)(CType(_container, HISTST01ST01Table).USERDATAENIDBERColumn)
					End Get
					Set(ByVal value As String)
						MyBase.Set(Of String)(CType(_container, HISTST01ST01Table).USERDATAENIDBERColumn, value)
					End Set
				End Property
				Public Overloads Property REFPKEY As String
					Get
						Return MyBase.Get(Of String)(CType(_container, HISTST01ST01Table).REFPKEYColumn)
					End Get
					Set(ByVal value As String)
						MyBase.Set(Of String)(CType(_container, HISTST01ST01Table).REFPKEYColumn, value)
					End Set
				End Property
				Public Overloads Property REFPKEYMAIN As String
					Get
						Return MyBase.Get(Of String)(CType(_container, HISTST01ST01Table).REFPKEYMAINColumn)
					End Get
					Set(ByVal value As String)
						MyBase.Set(Of String)(CType(_container, HISTST01ST01Table).REFPKEYMAINColumn, value)
					End Set
				End Property
				Public Overloads Property IDX As Integer
					Get
						Return MyBase.Get(Of Integer)(CType(_container, HISTST01ST01Table).IDXColumn)
					End Get
					Set(ByVal value As Integer)
						MyBase.Set(Of Integer)(CType(_container, HISTST01ST01Table).IDXColumn, value)
					End Set
				End Property
				Public Overloads Property ST01ST01ACTION As Integer
					Get
						Return MyBase.Get(Of Integer)(CType(_container, HISTST01ST01Table).ST01ST01ACTIONColumn)
					End Get
					Set(ByVal value As Integer)
						MyBase.Set(Of Integer)(CType(_container, HISTST01ST01Table).ST01ST01ACTIONColumn, value)
					End Set
				End Property
				Public Overloads Property ST01ST01COMMENT As String
					Get
						Return MyBase.Get(Of String)(CType(_container, HISTST01ST01Table).ST01ST01COMMENTColumn)
					End Get
					Set(ByVal value As String)
						MyBase.Set(Of String)(CType(_container, HISTST01ST01Table).ST01ST01COMMENTColumn, value)
					End Set
				End Property
				Public Overloads Property LFLDPARAMS As String
					Get
						Return MyBase.Get(Of String)(CType(_container, HISTST01ST01Table).LFLDPARAMSColumn)
					End Get
					Set(ByVal value As String)
						MyBase.Set(Of String)(CType(_container, HISTST01ST01Table).LFLDPARAMSColumn, value)
					End Set
				End Property
				Public Overloads Property ORIGINALPKEY As String
					Get
						Return MyBase.Get(Of String)(CType(_container, HISTST01ST01Table).ORIGINALPKEYColumn)
					End Get
					Set(ByVal value As String)
						MyBase.Set(Of String)(CType(_container, HISTST01ST01Table).ORIGINALPKEYColumn, value)
					End Set
				End Property
				Public Overloads Property VARCHAR2CONTENT As String
					Get
						Return MyBase.Get(Of String)(CType(_container, HISTST01ST01Table).VARCHAR2CONTENTColumn)
					End Get
					Set(ByVal value As String)
						MyBase.Set(Of String)(CType(_container, HISTST01ST01Table).VARCHAR2CONTENTColumn, value)
					End Set
				End Property
				''' <summary>
				''' Date is a value type, so this property cannot return Nothing; DATECONTENTColumn
				''' is built with New Date(0).
				''' </summary>
				Public Overloads Property DATECONTENT As Date
					Get
						Return MyBase.Get(Of Date)(CType(_container, HISTST01ST01Table).DATECONTENTColumn)
					End Get
					Set(ByVal value As Date)
						MyBase.Set(Of Date)(CType(_container, HISTST01ST01Table).DATECONTENTColumn, value)
					End Set
				End Property
				Public Overloads Property NUMBERCONTENT As Decimal
					Get
						Return MyBase.Get(Of Decimal)(CType(_container, HISTST01ST01Table).NUMBERCONTENTColumn)
					End Get
					Set(ByVal value As Decimal)
						MyBase.Set(Of Decimal)(CType(_container, HISTST01ST01Table).NUMBERCONTENTColumn, value)
					End Set
				End Property
				Public Overloads Property CLOBCONTENT As String
					Get
						Return MyBase.Get(Of String)(CType(_container, HISTST01ST01Table).CLOBCONTENTColumn)
					End Get
					Set(ByVal value As String)
						MyBase.Set(Of String)(CType(_container, HISTST01ST01Table).CLOBCONTENTColumn, value)
					End Set
				End Property
				Public Overloads Property BLOBCONTENT As Byte()
					Get
						Return MyBase.Get(Of Byte())(CType(_container, HISTST01ST01Table).BLOBCONTENTColumn)
					End Get
					Set(ByVal value As Byte())
						MyBase.Set(Of Byte())(CType(_container, HISTST01ST01Table).BLOBCONTENTColumn, value)
					End Set
				End Property
				Public Overloads Property XMLCONTENT As String
					Get
						Return MyBase.Get(Of String)(CType(_container, HISTST01ST01Table).XMLCONTENTColumn)
					End Get
					Set(ByVal value As String)
						MyBase.Set(Of String)(CType(_container, HISTST01ST01Table).XMLCONTENTColumn, value)
					End Set
				End Property
				Public Overloads Property ST01ST01LEVEL As Integer
					Get
						Return MyBase.Get(Of Integer)(CType(_container, HISTST01ST01Table).ST01ST01LEVELColumn)
					End Get
					Set(ByVal value As Integer)
						MyBase.Set(Of Integer)(CType(_container, HISTST01ST01Table).ST01ST01LEVELColumn, value)
					End Set
				End Property
				Public Overloads Property CONTENTTYPE As Integer
					Get
						Return MyBase.Get(Of Integer)(CType(_container, HISTST01ST01Table).CONTENTTYPEColumn)
					End Get
					Set(ByVal value As Integer)
						MyBase.Set(Of Integer)(CType(_container, HISTST01ST01Table).CONTENTTYPEColumn, value)
					End Set
				End Property
				Public Overloads Property MULID As String
					Get
						Return MyBase.Get(Of String)(CType(_container, HISTST01ST01Table).MULIDColumn)
					End Get
					Set(ByVal value As String)
						MyBase.Set(Of String)(CType(_container, HISTST01ST01Table).MULIDColumn, value)
					End Set
				End Property
				''' <summary>
				''' The only NEW property typed Object; the others are String. Among the NEW and
				''' plain pairs, only CLOB and XML share a type: VARCHAR2 is String against Object,
				''' DATE is Date against String, NUMBER is Decimal against String and BLOB is Byte()
				''' against String.
				''' </summary>
				Public Overloads Property NEWVARCHAR2CONTENT As Object
					Get
						Return MyBase.Get(Of Object)(CType(_container, HISTST01ST01Table).NEWVARCHAR2CONTENTColumn)
					End Get
					Set(ByVal value As Object)
						MyBase.Set(Of Object)(CType(_container, HISTST01ST01Table).NEWVARCHAR2CONTENTColumn, value)
					End Set
				End Property
				Public Overloads Property NEWDATECONTENT As String
					Get
						Return MyBase.Get(Of String)(CType(_container, HISTST01ST01Table).NEWDATECONTENTColumn)
					End Get
					Set(ByVal value As String)
						MyBase.Set(Of String)(CType(_container, HISTST01ST01Table).NEWDATECONTENTColumn, value)
					End Set
				End Property
				Public Overloads Property NEWNUMBERCONTENT As String
					Get
						Return MyBase.Get(Of String)(CType(_container, HISTST01ST01Table).NEWNUMBERCONTENTColumn)
					End Get
					Set(ByVal value As String)
						MyBase.Set(Of String)(CType(_container, HISTST01ST01Table).NEWNUMBERCONTENTColumn, value)
					End Set
				End Property
				Public Overloads Property NEWCLOBCONTENT As String
					Get
						Return MyBase.Get(Of String)(CType(_container, HISTST01ST01Table).NEWCLOBCONTENTColumn)
					End Get
					Set(ByVal value As String)
						MyBase.Set(Of String)(CType(_container, HISTST01ST01Table).NEWCLOBCONTENTColumn, value)
					End Set
				End Property
				Public Overloads Property NEWBLOBCONTENT As String
					Get
						Return MyBase.Get(Of String)(CType(_container, HISTST01ST01Table).NEWBLOBCONTENTColumn)
					End Get
					Set(ByVal value As String)
						MyBase.Set(Of String)(CType(_container, HISTST01ST01Table).NEWBLOBCONTENTColumn, value)
					End Set
				End Property
				Public Overloads Property NEWXMLCONTENT As String
					Get
						Return MyBase.Get(Of String)(CType(_container, HISTST01ST01Table).NEWXMLCONTENTColumn)
					End Get
					Set(ByVal value As String)
						MyBase.Set(Of String)(CType(_container, HISTST01ST01Table).NEWXMLCONTENTColumn, value)
					End Set
				End Property

#End Region

#Region " Relation Properties "

				''' <summary>
				''' Finds the lookup row for this history row and creates it when absent, so both
				''' branches return a row, and even a read can add a row to the child table.
				''' Example: for PKEY "H1" with no child row whose REFPKEY is "H1", the first read
				''' creates one with REFPKEY "H1" and a fresh GUID PKEY; later reads find that row
				''' through the REFPKEY index and return it.
				''' </summary>
				Public ReadOnly Property LFLDPKEY_Row As LFLDPKEYTable.LFLDPKEYRow
					Get
						' Looks the child table up by name through the base helper; the CType
						' fails if what comes back is not an LFLDPKEYTable.
						Dim innerTable As LFLDPKEYTable = CType(Me.GetSafeChildTableProperties("LFLDPKEY"), LFLDPKEYTable)
						' Uses the table's index on REFPKEY rather than a scan. The lookup key is
						' this row's PKEY, so a lookup row belongs to the history row whose PKEY
						' equals its REFPKEY.
						Dim t As ModelRowCollection = innerTable.IndexContainer.GetIndex(innerTable.REFPKEYColumn).Rows(PKEY)

						' When several child rows share this REFPKEY, only the first in the index
						' result is returned; the else branch runs only when the index gives no
						' row at all.
						If (t.Count <> 0) Then
							Return CType(t.Item(0), LFLDPKEYTable.LFLDPKEYRow)
						Else
							' NewRow runs LFLDPKEYTable.InitRow, which puts the row's
							' RowIdentifier into the primary key; the next line replaces that
							' value.
							Dim result As LFLDPKEYTable.LFLDPKEYRow = CType(innerTable.NewRow, LFLDPKEYTable.LFLDPKEYRow)
							' Format "N" gives 32 hexadecimal digits with no hyphens or braces, so
							' the lookup row's key is always 32 characters long.
							result.PKEY = System.Guid.NewGuid.ToString("N")
							' Links the new row back to this history row; this REFPKEY value is
							' what the index lookup above matches on later reads.
							result.REFPKEY = PKEY
							' The row is added before it is returned, so it stays in the child
							' table even if the caller only reads from it.
							innerTable.AddRow(result)
							Return result
						End If
					End Get
				End Property
				''' <summary>
				''' Key value of this history row, stored as VALUEDB on its lookup row. Both the
				''' read and the write go through LFLDPKEY_Row, so either one may create that row
				''' first.
				''' </summary>
				Public Property LFLDPKEY As String
					Get
						' For a lookup row just created, VALUEDB has never been set, so this
						' returns whatever an unset VALUEDB holds; the column is built with
						' Nothing.
						Return LFLDPKEY_Row.VALUEDB
					End Get
					Set(ByVal value As String)
						' The With block evaluates LFLDPKEY_Row once, so the lookup or creation
						' happens a single time for all the assignments below.
						With LFLDPKEY_Row
							' Writes happen only when Compare.String reports the stored and new
							' values as different, so setting the current value again leaves
							' VALUE1 to VALUE7 as they are. Example: with VALUEDB "A", setting "B"
							' stores "B" in VALUEDB and VALUE and clears VALUE1 to VALUE7; setting
							' "B" a second time changes nothing.
							If Not Compare.String(.VALUEDB, value) Then
								.VALUEDB = value
								' VALUE, which LFLDPKEY_DESC returns, is set to the raw key, so
								' right after a change the description reads the same as the key.
								.VALUE = value
								' VALUE1 to VALUE7 are cleared so that values filled in for the
								' previous key do not survive the change; VALUEFIC, VALUEQMODE and
								' VALUEINFOCONDPARAM are not touched here.
								.VALUE1 = Nothing
								.VALUE2 = Nothing
								.VALUE3 = Nothing
								.VALUE4 = Nothing
								.VALUE5 = Nothing
								.VALUE6 = Nothing
								.VALUE7 = Nothing
							End If
						End With
					End Set
				End Property
				''' <summary>
				''' Returns VALUE of the lookup row, which the LFLDPKEY setter makes equal to the
				''' key. Like LFLDPKEY, it may create the lookup row on first read.
				''' </summary>
				Public ReadOnly Property LFLDPKEY_DESC As String
					Get
						Return LFLDPKEY_Row.VALUE
					End Get
				End Property

#End Region

#End Region

			End Class

#Region " Column Properties "

#Region " Base Properties "

			''' <summary>
			''' Public read-only fields assigned once in each constructor. The row properties and
			''' the view's CreateColumns reference them directly, so renaming one means changing
			''' both places.
			''' </summary>
			Public ReadOnly PKEYColumn As ModelColumn(Of String)
			Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String)
			Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String)
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
			Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)
			Public ReadOnly IDXColumn As ModelColumn(Of Integer)
			Public ReadOnly ST01ST01ACTIONColumn As ModelColumn(Of Integer)
			Public ReadOnly ST01ST01COMMENTColumn As ModelColumn(Of String)
			Public ReadOnly LFLDPARAMSColumn As ModelColumn(Of String)
			Public ReadOnly ORIGINALPKEYColumn As ModelColumn(Of String)
			Public ReadOnly VARCHAR2CONTENTColumn As ModelColumn(Of String)
			Public ReadOnly DATECONTENTColumn As ModelColumn(Of Date)
			Public ReadOnly NUMBERCONTENTColumn As ModelColumn(Of Decimal)
			Public ReadOnly CLOBCONTENTColumn As ModelColumn(Of String)
			Public ReadOnly BLOBCONTENTColumn As ModelColumn(Of Byte())
			Public ReadOnly XMLCONTENTColumn As ModelColumn(Of String)
			Public ReadOnly ST01ST01LEVELColumn As ModelColumn(Of Integer)
			Public ReadOnly CONTENTTYPEColumn As ModelColumn(Of Integer)
			Public ReadOnly MULIDColumn As ModelColumn(Of String)
			''' <summary>
			''' The only Object column of this table; the view column and the row view property
			''' carry the same type.
			''' </summary>
			Public ReadOnly NEWVARCHAR2CONTENTColumn As ModelColumn(Of Object)
			Public ReadOnly NEWDATECONTENTColumn As ModelColumn(Of String)
			Public ReadOnly NEWNUMBERCONTENTColumn As ModelColumn(Of String)
			Public ReadOnly NEWCLOBCONTENTColumn As ModelColumn(Of String)
			Public ReadOnly NEWBLOBCONTENTColumn As ModelColumn(Of String)
			Public ReadOnly NEWXMLCONTENTColumn As ModelColumn(Of String)

#End Region

#End Region

#Region " Construction "

			''' <summary>
			''' Parameterless constructor reached through Clone. It adds the columns but, unlike the
			''' parent-table constructor, creates no LFLDPKEY child table and no relation.
			''' </summary>
			Protected Sub New()
				MyBase.New("HISTST01ST01")

				' PKEY is the only column this table flags with IsPKey.
				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
				PKEYColumn.IsPKey = True

				USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
				USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
				' Value-typed columns get a zero value as their second argument (0 here, New
				' Date(0) for DATECONTENT), and reference-typed columns get Nothing; the view's
				' CreateColumns repeats the same values for its value-typed columns.
				IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				ST01ST01ACTIONColumn = New ModelColumn(Of Integer)("ST01ST01ACTION", 0)
				ST01ST01COMMENTColumn = New ModelColumn(Of String)("ST01ST01COMMENT", Nothing)
				LFLDPARAMSColumn = New ModelColumn(Of String)("LFLDPARAMS", Nothing)
				ORIGINALPKEYColumn = New ModelColumn(Of String)("ORIGINALPKEY", Nothing)
				VARCHAR2CONTENTColumn = New ModelColumn(Of String)("VARCHAR2CONTENT", Nothing)
				DATECONTENTColumn = New ModelColumn(Of Date)("DATECONTENT", New Date(0))
				NUMBERCONTENTColumn = New ModelColumn(Of Decimal)("NUMBERCONTENT", 0)
				CLOBCONTENTColumn = New ModelColumn(Of String)("CLOBCONTENT", Nothing)
				BLOBCONTENTColumn = New ModelColumn(Of Byte())("BLOBCONTENT", Nothing)
				XMLCONTENTColumn = New ModelColumn(Of String)("XMLCONTENT", Nothing)
				ST01ST01LEVELColumn = New ModelColumn(Of Integer)("ST01ST01LEVEL", 0)
				CONTENTTYPEColumn = New ModelColumn(Of Integer)("CONTENTTYPE", 0)
				MULIDColumn = New ModelColumn(Of String)("MULID", Nothing)
				NEWVARCHAR2CONTENTColumn = New ModelColumn(Of Object)("NEWVARCHAR2CONTENT", Nothing)
				NEWDATECONTENTColumn = New ModelColumn(Of String)("NEWDATECONTENT", Nothing)
				NEWNUMBERCONTENTColumn = New ModelColumn(Of String)("NEWNUMBERCONTENT", Nothing)
				NEWCLOBCONTENTColumn = New ModelColumn(Of String)("NEWCLOBCONTENT", Nothing)
				NEWBLOBCONTENTColumn = New ModelColumn(Of String)("NEWBLOBCONTENT", Nothing)
				NEWXMLCONTENTColumn = New ModelColumn(Of String)("NEWXMLCONTENT", Nothing)
				' InitClass runs last, after AddColumns has registered every column.
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Constructor taking a HISTST01 parent table. Besides the columns, it builds the
			''' LFLDPKEY child table and the relation to it.
			''' </summary>
			Public Sub New(ByVal parentTable As HISTST01View.HISTST01Table)
				MyBase.New("HISTST01ST01", parentTable)

				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
				PKEYColumn.IsPKey = True

				USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
				USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
				IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				ST01ST01ACTIONColumn = New ModelColumn(Of Integer)("ST01ST01ACTION", 0)
				ST01ST01COMMENTColumn = New ModelColumn(Of String)("ST01ST01COMMENT", Nothing)
				LFLDPARAMSColumn = New ModelColumn(Of String)("LFLDPARAMS", Nothing)
				ORIGINALPKEYColumn = New ModelColumn(Of String)("ORIGINALPKEY", Nothing)
				VARCHAR2CONTENTColumn = New ModelColumn(Of String)("VARCHAR2CONTENT", Nothing)
				DATECONTENTColumn = New ModelColumn(Of Date)("DATECONTENT", New Date(0))
				NUMBERCONTENTColumn = New ModelColumn(Of Decimal)("NUMBERCONTENT", 0)
				CLOBCONTENTColumn = New ModelColumn(Of String)("CLOBCONTENT", Nothing)
				BLOBCONTENTColumn = New ModelColumn(Of Byte())("BLOBCONTENT", Nothing)
				XMLCONTENTColumn = New ModelColumn(Of String)("XMLCONTENT", Nothing)
				ST01ST01LEVELColumn = New ModelColumn(Of Integer)("ST01ST01LEVEL", 0)
				CONTENTTYPEColumn = New ModelColumn(Of Integer)("CONTENTTYPE", 0)
				MULIDColumn = New ModelColumn(Of String)("MULID", Nothing)
				NEWVARCHAR2CONTENTColumn = New ModelColumn(Of Object)("NEWVARCHAR2CONTENT", Nothing)
				NEWDATECONTENTColumn = New ModelColumn(Of String)("NEWDATECONTENT", Nothing)
				NEWNUMBERCONTENTColumn = New ModelColumn(Of String)("NEWNUMBERCONTENT", Nothing)
				NEWCLOBCONTENTColumn = New ModelColumn(Of String)("NEWCLOBCONTENT", Nothing)
				NEWBLOBCONTENTColumn = New ModelColumn(Of String)("NEWBLOBCONTENT", Nothing)
				NEWXMLCONTENTColumn = New ModelColumn(Of String)("NEWXMLCONTENT", Nothing)
				' Order matters here. AddColumns must come before CreateRelation, which finds PKEY
				' by name in Me.Columns, and CreateChildTables must also come first, since the
				' relation's second column is looked up in the LFLDPKEY table.
				AddColumns()
				CreateChildTables()
				' Links this table's PKEY to REFPKEY of the LFLDPKEY child table under the name
				' HISTST01ST01_LFLDPKEY; LFLDPKEY_Row relies on the same pairing when it matches
				' REFPKEY against PKEY.
				CreateRelation("HISTST01ST01_LFLDPKEY", Me.Columns.Column("PKEY"), Me.Column("LFLDPKEY", "REFPKEY"), True)
				' InitClass again runs last, here after the child table and relation exist as
				' well.
				InitClass()
			End Sub

			''' <summary>
			''' Builds the copy through the protected parameterless constructor and lets InitClone
			''' fill it; that constructor makes no child table or relation of its own.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New HISTST01ST01Table)
			End Function

			''' <summary>
			''' Registers the columns in a fixed order, PKEY first. The six NEW columns also get a
			''' ColFunction extended property, set right after each one is added.
			''' </summary>
			Protected Sub AddColumns()
				Me.Columns.Add(PKEYColumn)
				Me.Columns.Add(USERDATZUIDBERColumn)
				Me.Columns.Add(USERDATAENIDBERColumn)
				Me.Columns.Add(REFPKEYColumn)
				Me.Columns.Add(REFPKEYMAINColumn)
				Me.Columns.Add(IDXColumn)
				Me.Columns.Add(ST01ST01ACTIONColumn)
				Me.Columns.Add(ST01ST01COMMENTColumn)
				Me.Columns.Add(LFLDPARAMSColumn)
				Me.Columns.Add(ORIGINALPKEYColumn)
				Me.Columns.Add(VARCHAR2CONTENTColumn)
				Me.Columns.Add(DATECONTENTColumn)
				Me.Columns.Add(NUMBERCONTENTColumn)
				Me.Columns.Add(CLOBCONTENTColumn)
				Me.Columns.Add(BLOBCONTENTColumn)
				Me.Columns.Add(XMLCONTENTColumn)
				Me.Columns.Add(ST01ST01LEVELColumn)
				Me.Columns.Add(CONTENTTYPEColumn)
				Me.Columns.Add(MULIDColumn)
				Me.Columns.Add(NEWVARCHAR2CONTENTColumn)
				' In this table only the NEW columns carry a ColFunction tag, and in each of the
				' six cases the tag equals the column's own name.
				NEWVARCHAR2CONTENTColumn.ExtendedProperties("ColFunction") = "NEWVARCHAR2CONTENT"
				Me.Columns.Add(NEWDATECONTENTColumn)
				NEWDATECONTENTColumn.ExtendedProperties("ColFunction") = "NEWDATECONTENT"
				Me.Columns.Add(NEWNUMBERCONTENTColumn)
				NEWNUMBERCONTENTColumn.ExtendedProperties("ColFunction") = "NEWNUMBERCONTENT"
				Me.Columns.Add(NEWCLOBCONTENTColumn)
				NEWCLOBCONTENTColumn.ExtendedProperties("ColFunction") = "NEWCLOBCONTENT"
				Me.Columns.Add(NEWBLOBCONTENTColumn)
				NEWBLOBCONTENTColumn.ExtendedProperties("ColFunction") = "NEWBLOBCONTENT"
				Me.Columns.Add(NEWXMLCONTENTColumn)
				NEWXMLCONTENTColumn.ExtendedProperties("ColFunction") = "NEWXMLCONTENT"
			End Sub

			''' <summary>
			''' Overridable, so a derived table can build a different set of child tables; this
			''' version builds only LFLDPKEY.
			''' </summary>
			Protected Overridable Sub CreateChildTables()
				' Constructs the lookup table with this table as its parent; CreateRelation and
				' GetSafeChildTableProperties later reach it by the name LFLDPKEY rather than
				' through this local.
				Dim t As New LFLDPKEYTable(Me)
			End Sub

			''' <summary>
			''' Chooses a view constructor from the runtime type of parentRow. No parent gives a
			''' view over this table, the four known parent kinds each get their matching overload,
			''' and the first TypeOf test that matches wins.
			''' </summary>
			Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
				If parentRow Is Nothing Then
					Return New HISTST01ST01View(Me)
				ElseIf TypeOf parentRow Is HISTST01View.HISTST01RowView Then
					Return New HISTST01ST01View(CType(parentRow, HISTST01View.HISTST01RowView), parentRelation)
				ElseIf TypeOf parentRow Is HISTST01View.HISTST01Table.HISTST01Row Then
					Return New HISTST01ST01View(CType(parentRow, HISTST01View.HISTST01Table.HISTST01Row), parentRelation)
				ElseIf TypeOf parentRow Is HISTST01ST01RowView Then
					Return New HISTST01ST01View(CType(parentRow, HISTST01ST01RowView), parentRelation)
				ElseIf TypeOf parentRow Is HISTST01ST01Table.HISTST01ST01Row Then
					Return New HISTST01ST01View(CType(parentRow, HISTST01ST01Table.HISTST01ST01Row), parentRelation)
				End If
				' Reached only when parentRow is not Nothing and matches none of the four types
				' above.
				Return MyBase.CreateView(parentRelation, parentRow)
			End Function
			''' <summary>
			''' Fills the primary key with the row's RowIdentifier so a new row has a key before any
			''' caller sets one; NewRow calls this on each row it creates.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function
			''' <summary>
			''' Returning ModelRowBase keeps the base signature, while the instance is a
			''' HISTST01ST01Row already passed through InitRow.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New HISTST01ST01Row(Me))
			End Function

			''' <summary>
			''' Matches the class NewRow instantiates.
			''' </summary>
			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(HISTST01ST01Row)
				End Get
			End Property

			''' <summary>
			''' Marks this as a history table, whereas the LFLDPKEY child table reports DYNAMIC.
			''' </summary>
			Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.HISTORY
				End Get
			End Property


#End Region

		End Class


		''' <summary>
		''' Child lookup table holding the rows LFLDPKEY_Row matches to history rows by REFPKEY. A
		''' row stores the key in VALUEDB, the text LFLDPKEY_DESC returns in VALUE, and further
		''' values in VALUE1 to VALUE7. It creates no child tables, so its two constructors differ
		''' only in the parent.
		''' </summary>
		Public Class LFLDPKEYTable
			Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>
			''' Typed row of the lookup table; each accessor casts _container to LFLDPKEYTable and
			''' goes through the base Get and Set with the matching column.
			''' </summary>
			Public Class LFLDPKEYRow
				Inherits ObroFen.Data.ModelRow

#Region " Construction "

				Public Sub New(ByVal Table As LFLDPKEYTable)
					MyBase.New(CType(Table, ObroFen.Data.ModelTable))
				End Sub

#End Region

#Region " Column Properties "

#Region " Base Properties "

				''' <summary>
				''' InitRow first sets this to the RowIdentifier, and for rows created by
				''' LFLDPKEY_Row it is then overwritten with a 32-character GUID string.
				''' </summary>
				Public Overloads Property PKEY As String
					Get
						Return MyBase.Get(Of String)(CType(_container, LFLDPKEYTable).PKEYColumn)
					End Get
					Set(ByVal value As String)
						MyBase.Set(Of String)(CType(_container, LFLDPKEYTable).PKEYColumn, value)
					End Set
				End Property
				''' <summary>
				''' Holds the PKEY of the history row this lookup row belongs to; the REFPKEY index
				''' used in LFLDPKEY_Row searches on it.
				''' </summary>
				Public Overloads Property REFPKEY As String
					Get
						Return MyBase.Get(Of String)(CType(_container, LFLDPKEYTable).REFPKEYColumn)
					End Get
					Set(ByVal value As String)
						MyBase.Set(Of String)(CType(_container, LFLDPKEYTable).REFPKEYColumn, value)
					End Set
				End Property
				Public Overloads Property IDX As Integer
					Get
						Return MyBase.Get(Of Integer)(CType(_container, LFLDPKEYTable).IDXColumn)
					End Get
					Set(ByVal value As Integer)
						MyBase.Set(Of Integer)(CType(_container, LFLDPKEYTable).IDXColumn, value)
					End Set
				End Property
				Public Overloads Property VALUE As String
					Get
						Return MyBase.Get(Of String)(CType(_container, LFLDPKEYTable).VALUEColumn)
					End Get
					Set(ByVal value As String)
						MyBase.Set(Of String)(CType(_container, LFLDPKEYTable).VALUEColumn, value)
					End Set
				End Property
				Public Overloads Property VALUEFIC As String
					Get
						Return MyBase.Get(Of String)(CType(_container, LFLDPKEYTable).VALUEFICColumn)
					End Get
					Set(ByVal value As String)
						MyBase.Set(Of String)(CType(_container, LFLDPKEYTable).VALUEFICColumn, value)
					End Set
				End Property
				Public Overloads Property VALUEQMODE As String
					Get
						Return MyBase.Get(Of String)(CType(_container, LFLDPKEYTable).VALUEQMODEColumn)
					End Get
					Set(ByVal value As String)
						MyBase.Set(Of String)(CType(_container, LFLDPKEYTable).VALUEQMODEColumn, value)
					End Set
				End Property
				Public Overloads Property VALUEINFOCONDPARAM As String
					Get
						Return MyBase.Get(Of String)(CType(_container, LFLDPKEYTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(ByVal value As String)
						MyBase.Set(Of String)(CType(_container, LFLDPKEYTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property
				''' <summary>
				''' The stored key value. The history row's LFLDPKEY property returns it and
				''' compares against it before writing.
				''' </summary>
				Public Overloads Property VALUEDB As String
					Get
						Return MyBase.Get(Of String)(CType(_container, LFLDPKEYTable).VALUEDBColumn)
					End Get
					Set(ByVal value As String)
						MyBase.Set(Of String)(CType(_container, LFLDPKEYTable).VALUEDBColumn, value)
					End Set
				End Property
				Public Overloads Property VALUE1 As String
					Get
						Return MyBase.Get(Of String)(CType(_container, LFLDPKEYTable).VALUE1Column)
					End Get
					Set(ByVal value As String)
						MyBase.Set(Of String)(CType(_container, LFLDPKEYTable).VALUE1Column, value)
					End Set
				End Property
				Public Overloads Property VALUE2 As String
					Get
						Return MyBase.Get(Of String)(CType(_container, LFLDPKEYTable).VALUE2Column)
					End Get
					Set(ByVal value As String)
						MyBase.Set(Of String)(CType(_container, LFLDPKEYTable).VALUE2Column, value)
					End Set
				End Property
				Public Overloads Property VALUE3 As String
					Get
						Return MyBase.Get(Of String)(CType(_container, LFLDPKEYTable).VALUE3Column)
					End Get
					Set(ByVal value As String)
						MyBase.Set(Of String)(CType(_container, LFLDPKEYTable).VALUE3Column, value)
					End Set
				End Property
				''' <summary>
				''' VALUE4 is the column the view exposes as LFLDPKEY_CAPTION; the LFLDPKEY setter
				''' clears it along with the other numbered values.
				''' </summary>
				Public Overloads Property VALUE4 As String
					Get
						Return MyBase.Get(Of String)(CType(_container, LFLDPKEYTable).VALUE4Column)
					End Get
					Set(ByVal value As String)
						MyBase.Set(Of String)(CType(_container, LFLDPKEYTable).VALUE4Column, value)
					End Set
				End Property
				Public Overloads Property VALUE5 As String
					Get
						Return MyBase.Get(Of String)(CType(_container, LFLDPKEYTable).VALUE5Column)
					End Get
					Set(ByVal value As String)
						MyBase.Set(Of String)(CType(_container, LFLDPKEYTable).VALUE5Column, value)
					End Set
				End Property
				Public Overloads Property VALUE6 As String
					Get
						Return MyBase.Get(Of String)(CType(_container, LFLDPKEYTable).VALUE6Column)
					End Get
					Set(ByVal value As String)
						MyBase.Set(Of String)(CType(_container, LFLDPKEYTable).VALUE6Column, value)
					End Set
				End Property
				Public Overloads Property VALUE7 As String
					Get
						Return MyBase.Get(Of String)(CType(_container, LFLDPKEYTable).VALUE7Column)
					End Get
					Set(ByVal value As String)
						MyBase.Set(Of String)(CType(_container, LFLDPKEYTable).VALUE7Column, value)
					End Set
				End Property

#End Region

#End Region

			End Class

#Region " Column Properties "

#Region " Base Properties "

			''' <summary>
			''' Column fields assigned once in the constructors and referenced directly by the row
			''' accessors and by the view's CreateColumns.
			''' </summary>
			Public ReadOnly PKEYColumn As ModelColumn(Of String)
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
			Public ReadOnly IDXColumn As ModelColumn(Of Integer)
			Public ReadOnly VALUEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
			Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
			Public ReadOnly VALUE1Column As ModelColumn(Of String)
			Public ReadOnly VALUE2Column As ModelColumn(Of String)
			Public ReadOnly VALUE3Column As ModelColumn(Of String)
			Public ReadOnly VALUE4Column As ModelColumn(Of String)
			Public ReadOnly VALUE5Column As ModelColumn(Of String)
			Public ReadOnly VALUE6Column As ModelColumn(Of String)
			Public ReadOnly VALUE7Column As ModelColumn(Of String)

#End Region

#End Region

#Region " Construction "

			''' <summary>
			''' Parameterless constructor reached through Clone; it builds the same columns as the
			''' parent-table constructor.
			''' </summary>
			Protected Sub New()
				MyBase.New("LFLDPKEY")

				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
				PKEYColumn.IsPKey = True

				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
				VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
				VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)
				VALUE3Column = New ModelColumn(Of String)("VALUE3", Nothing)
				VALUE4Column = New ModelColumn(Of String)("VALUE4", Nothing)
				VALUE5Column = New ModelColumn(Of String)("VALUE5", Nothing)
				VALUE6Column = New ModelColumn(Of String)("VALUE6", Nothing)
				VALUE7Column = New ModelColumn(Of String)("VALUE7", Nothing)
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Called from HISTST01ST01Table.CreateChildTables with that table as the parent.
			''' </summary>
			Public Sub New(ByVal parentTable As HISTST01ST01Table)
				MyBase.New("LFLDPKEY", parentTable)

				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
				PKEYColumn.IsPKey = True

				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
				VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
				VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)
				VALUE3Column = New ModelColumn(Of String)("VALUE3", Nothing)
				VALUE4Column = New ModelColumn(Of String)("VALUE4", Nothing)
				VALUE5Column = New ModelColumn(Of String)("VALUE5", Nothing)
				VALUE6Column = New ModelColumn(Of String)("VALUE6", Nothing)
				VALUE7Column = New ModelColumn(Of String)("VALUE7", Nothing)
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Copies through the parameterless constructor; InitClone fills the fresh instance.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New LFLDPKEYTable)
			End Function

			''' <summary>
			''' Adds the columns in declaration order. Among VALUE1 to VALUE7, every column except
			''' VALUE2 gets a ColFunction tag.
			''' </summary>
			Protected Sub AddColumns()
				Me.Columns.Add(PKEYColumn)
				Me.Columns.Add(REFPKEYColumn)
				Me.Columns.Add(IDXColumn)
				Me.Columns.Add(VALUEColumn)
				Me.Columns.Add(VALUEFICColumn)
				Me.Columns.Add(VALUEQMODEColumn)
				Me.Columns.Add(VALUEINFOCONDPARAMColumn)
				Me.Columns.Add(VALUEDBColumn)
				Me.Columns.Add(VALUE1Column)
				' These tag strings differ from the column names, unlike the tags in
				' HISTST01ST01Table, where each tag repeats its column's name.
				VALUE1Column.ExtendedProperties("ColFunction") = "COL"
				Me.Columns.Add(VALUE2Column)
				Me.Columns.Add(VALUE3Column)
				VALUE3Column.ExtendedProperties("ColFunction") = "WIDTH"
				Me.Columns.Add(VALUE4Column)
				VALUE4Column.ExtendedProperties("ColFunction") = "CAPT"
				Me.Columns.Add(VALUE5Column)
				VALUE5Column.ExtendedProperties("ColFunction") = "PARAM"
				Me.Columns.Add(VALUE6Column)
				VALUE6Column.ExtendedProperties("ColFunction") = "DESCLFLDPKEY"
				Me.Columns.Add(VALUE7Column)
				VALUE7Column.ExtendedProperties("ColFunction") = "DESCLFLDTABSEL"
			End Sub

			''' <summary>
			''' Same as in the history table: the primary key starts as the RowIdentifier, and
			''' LFLDPKEY_Row replaces it with a GUID straight away for the rows it creates.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function
			''' <summary>
			''' LFLDPKEY_Row casts the returned ModelRowBase back to LFLDPKEYRow.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New LFLDPKEYRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(LFLDPKEYRow)
				End Get
			End Property

			''' <summary>
			''' DYNAMIC, as opposed to HISTORY for the parent table.
			''' </summary>
			Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.DYNAMIC
				End Get
			End Property

#End Region

		End Class


#End Region

#Region " Derivate Row Views "

		Partial Public Class HISTST01ST01RowView
			Inherits ModelRowView


#Region " Relation model Properties "


#End Region

#Region " Other model Properties "


			''' <summary>
			''' Each property of this row view casts _container to HISTST01ST01View, takes the view
			''' column for its value and converts it to the one-parameter ModelColumn(Of T) form
			''' that the base Get and Set take. For the HISTST01ST01_ properties, the DisplayName
			''' drops that prefix.
			''' </summary>
			<System.ComponentModel.DisplayName("BLOBCONTENT")>
			Public Property HISTST01ST01_BLOBCONTENT As Byte()
				Get
					' The cast of _container throws if this row view belongs to another view type;
					' HISTST01ST01View.NewRow is where these row views are made.
					Return MyBase.Get(Of Byte())(CType(CType(_container, HISTST01ST01View)._HISTST01ST01_BLOBCONTENTColumn, ModelColumn(Of Byte())))
				End Get
				Set(ByVal value As Byte())
					MyBase.Set(Of Byte())(CType(CType(_container, HISTST01ST01View)._HISTST01ST01_BLOBCONTENTColumn, ModelColumn(Of Byte())), value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("CLOBCONTENT")>
			Public Property HISTST01ST01_CLOBCONTENT As String
				Get
					Return MyBase.Get(Of String)(CType(CType(_container, HISTST01ST01View)._HISTST01ST01_CLOBCONTENTColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					MyBase.Set(Of String)(CType(CType(_container, HISTST01ST01View)._HISTST01ST01_CLOBCONTENTColumn, ModelColumn(Of String)), value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("CONTENTTYPE")>
			Public Property HISTST01ST01_CONTENTTYPE As Integer
				Get
					Return MyBase.Get(Of Integer)(CType(CType(_container, HISTST01ST01View)._HISTST01ST01_CONTENTTYPEColumn, ModelColumn(Of Integer)))
				End Get
				Set(ByVal value As Integer)
					MyBase.Set(Of Integer)(CType(CType(_container, HISTST01ST01View)._HISTST01ST01_CONTENTTYPEColumn, ModelColumn(Of Integer)), value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("DATECONTENT")>
			Public Property HISTST01ST01_DATECONTENT As Date
				Get
					Return MyBase.Get(Of Date)(CType(CType(_container, HISTST01ST01View)._HISTST01ST01_DATECONTENTColumn, ModelColumn(Of Date)))
				End Get
				Set(ByVal value As Date)
					MyBase.Set(Of Date)(CType(CType(_container, HISTST01ST01View)._HISTST01ST01_DATECONTENTColumn, ModelColumn(Of Date)), value)
				End Set
			End Property
			''' <summary>
			''' LFLDPARAMS is a column of the history row itself, not of the LFLDPKEY lookup table.
			''' </summary>
			<System.ComponentModel.DisplayName("LFLDPARAMS")>
			Public Property HISTST01ST01_LFLDPARAMS As String
				Get
					Return MyBase.Get(Of String)(CType(CType(_container, HISTST01ST01View)._HISTST01ST01_LFLDPARAMSColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					MyBase.Set(Of String)(CType(CType(_container, HISTST01ST01View)._HISTST01ST01_LFLDPARAMSColumn, ModelColumn(Of String)), value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("MULID")>
			Public Property HISTST01ST01_MULID As String
				Get
					Return MyBase.Get(Of String)(CType(CType(_container, HISTST01ST01View)._HISTST01ST01_MULIDColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					MyBase.Set(Of String)(CType(CType(_container, HISTST01ST01View)._HISTST01ST01_MULIDColumn, ModelColumn(Of String)), value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("NEWBLOBCONTENT")>
			Public Property HISTST01ST01_NEWBLOBCONTENT As String
				Get
					Return MyBase.Get(Of String)(CType(CType(_container, HISTST01ST01View)._HISTST01ST01_NEWBLOBCONTENTColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					MyBase.Set(Of String)(CType(CType(_container, HISTST01ST01View)._HISTST01ST01_NEWBLOBCONTENTColumn, ModelColumn(Of String)), value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("NEWCLOBCONTENT")>
			Public Property HISTST01ST01_NEWCLOBCONTENT As String
				Get
					Return MyBase.Get(Of String)(CType(CType(_container, HISTST01ST01View)._HISTST01ST01_NEWCLOBCONTENTColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					MyBase.Set(Of String)(CType(CType(_container, HISTST01ST01View)._HISTST01ST01_NEWCLOBCONTENTColumn, ModelColumn(Of String)), value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("NEWDATECONTENT")>
			Public Property HISTST01ST01_NEWDATECONTENT As String
				Get
					Return MyBase.Get(Of String)(CType(CType(_container, HISTST01ST01View)._HISTST01ST01_NEWDATECONTENTColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					MyBase.Set(Of String)(CType(CType(_container, HISTST01ST01View)._HISTST01ST01_NEWDATECONTENTColumn, ModelColumn(Of String)), value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("NEWNUMBERCONTENT")>
			Public Property HISTST01ST01_NEWNUMBERCONTENT As String
				Get
					Return MyBase.Get(Of String)(CType(CType(_container, HISTST01ST01View)._HISTST01ST01_NEWNUMBERCONTENTColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					MyBase.Set(Of String)(CType(CType(_container, HISTST01ST01View)._HISTST01ST01_NEWNUMBERCONTENTColumn, ModelColumn(Of String)), value)
				End Set
			End Property
			''' <summary>
			''' Object-typed like its view column, so callers must check or convert the value
			''' themselves.
			''' </summary>
			<System.ComponentModel.DisplayName("NEWVARCHAR2CONTENT")>
			Public Property HISTST01ST01_NEWVARCHAR2CONTENT As Object
				Get
					Return MyBase.Get(Of Object)(CType(CType(_container, HISTST01ST01View)._HISTST01ST01_NEWVARCHAR2CONTENTColumn, ModelColumn(Of Object)))
				End Get
				Set(ByVal value As Object)
					MyBase.Set(Of Object)(CType(CType(_container, HISTST01ST01View)._HISTST01ST01_NEWVARCHAR2CONTENTColumn, ModelColumn(Of Object)), value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("NEWXMLCONTENT")>
			Public Property HISTST01ST01_NEWXMLCONTENT As String
				Get
					Return MyBase.Get(Of String)(CType(CType(_container, HISTST01ST01View)._HISTST01ST01_NEWXMLCONTENTColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					MyBase.Set(Of String)(CType(CType(_container, HISTST01ST01View)._HISTST01ST01_NEWXMLCONTENTColumn, ModelColumn(Of String)), value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("NUMBERCONTENT")>
			Public Property HISTST01ST01_NUMBERCONTENT As Decimal
				Get
					Return MyBase.Get(Of Decimal)(CType(CType(_container, HISTST01ST01View)._HISTST01ST01_NUMBERCONTENTColumn, ModelColumn(Of Decimal)))
				End Get
				Set(ByVal value As Decimal)
					MyBase.Set(Of Decimal)(CType(CType(_container, HISTST01ST01View)._HISTST01ST01_NUMBERCONTENTColumn, ModelColumn(Of Decimal)), value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("ORIGINALPKEY")>
			Public Property HISTST01ST01_ORIGINALPKEY As String
				Get
					Return MyBase.Get(Of String)(CType(CType(_container, HISTST01ST01View)._HISTST01ST01_ORIGINALPKEYColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					MyBase.Set(Of String)(CType(CType(_container, HISTST01ST01View)._HISTST01ST01_ORIGINALPKEYColumn, ModelColumn(Of String)), value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("ST01ST01ACTION")>
			Public Property HISTST01ST01_ST01ST01ACTION As Integer
				Get
					Return MyBase.Get(Of Integer)(CType(CType(_container, HISTST01ST01View)._HISTST01ST01_ST01ST01ACTIONColumn, ModelColumn(Of Integer)))
				End Get
				Set(ByVal value As Integer)
					MyBase.Set(Of Integer)(CType(CType(_container, HISTST01ST01View)._HISTST01ST01_ST01ST01ACTIONColumn, ModelColumn(Of Integer)), value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("ST01ST01COMMENT")>
			Public Property HISTST01ST01_ST01ST01COMMENT As String
				Get
					Return MyBase.Get(Of String)(CType(CType(_container, HISTST01ST01View)._HISTST01ST01_ST01ST01COMMENTColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					MyBase.Set(Of String)(CType(CType(_container, HISTST01ST01View)._HISTST01ST01_ST01ST01COMMENTColumn, ModelColumn(Of String)), value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("ST01ST01LEVEL")>
			Public Property HISTST01ST01_ST01ST01LEVEL As Integer
				Get
					Return MyBase.Get(Of Integer)(CType(CType(_container, HISTST01ST01View)._HISTST01ST01_ST01ST01LEVELColumn, ModelColumn(Of Integer)))
				End Get
				Set(ByVal value As Integer)
					MyBase.Set(Of Integer)(CType(CType(_container, HISTST01ST01View)._HISTST01ST01_ST01ST01LEVELColumn, ModelColumn(Of Integer)), value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("VARCHAR2CONTENT")>
			Public Property HISTST01ST01_VARCHAR2CONTENT As String
				Get
					Return MyBase.Get(Of String)(CType(CType(_container, HISTST01ST01View)._HISTST01ST01_VARCHAR2CONTENTColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					MyBase.Set(Of String)(CType(CType(_container, HISTST01ST01View)._HISTST01ST01_VARCHAR2CONTENTColumn, ModelColumn(Of String)), value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("XMLCONTENT")>
			Public Property HISTST01ST01_XMLCONTENT As String
				Get
					Return MyBase.Get(Of String)(CType(CType(_container, HISTST01ST01View)._HISTST01ST01_XMLCONTENTColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					MyBase.Set(Of String)(CType(CType(_container, HISTST01ST01View)._HISTST01ST01_XMLCONTENTColumn, ModelColumn(Of String)), value)
				End Set
			End Property
			''' <summary>
			''' Property name and display name differ: the property reads VALUE of the lookup row
			''' and is shown as LFLDPKEY_DESC, the same name the inner row uses for that value.
			''' </summary>
			<System.ComponentModel.DisplayName("LFLDPKEY_DESC")>
			Public Property LFLDPKEY_VALUE As String
				Get
					' Goes through the public column accessor rather than the protected field, as
					' every LFLDPKEY_ property here does; both routes return the same column
					' object.
					Return MyBase.Get(Of String)(CType(CType(_container, HISTST01ST01View).LFLDPKEY_VALUEColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					MyBase.Set(Of String)(CType(CType(_container, HISTST01ST01View).LFLDPKEY_VALUEColumn, ModelColumn(Of String)), value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("LFLDPKEY_VALUE1")>
			Public Property LFLDPKEY_VALUE1 As String
				Get
					Return MyBase.Get(Of String)(CType(CType(_container, HISTST01ST01View).LFLDPKEY_VALUE1Column, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					MyBase.Set(Of String)(CType(CType(_container, HISTST01ST01View).LFLDPKEY_VALUE1Column, ModelColumn(Of String)), value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("LFLDPKEY_VALUE2")>
			Public Property LFLDPKEY_VALUE2 As String
				Get
					Return MyBase.Get(Of String)(CType(CType(_container, HISTST01ST01View).LFLDPKEY_VALUE2Column, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					MyBase.Set(Of String)(CType(CType(_container, HISTST01ST01View).LFLDPKEY_VALUE2Column, ModelColumn(Of String)), value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("LFLDPKEY_VALUE3")>
			Public Property LFLDPKEY_VALUE3 As String
				Get
					Return MyBase.Get(Of String)(CType(CType(_container, HISTST01ST01View).LFLDPKEY_VALUE3Column, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					MyBase.Set(Of String)(CType(CType(_container, HISTST01ST01View).LFLDPKEY_VALUE3Column, ModelColumn(Of String)), value)
				End Set
			End Property
			''' <summary>
			''' Shown as LFLDPKEY_VALUE4 because the view column reads VALUE4Column of the lookup
			''' table.
			''' </summary>
			<System.ComponentModel.DisplayName("LFLDPKEY_VALUE4")>
			Public Property LFLDPKEY_CAPTION As String
				Get
					Return MyBase.Get(Of String)(CType(CType(_container, HISTST01ST01View).LFLDPKEY_CAPTIONColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					MyBase.Set(Of String)(CType(CType(_container, HISTST01ST01View).LFLDPKEY_CAPTIONColumn, ModelColumn(Of String)), value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("LFLDPKEY_VALUE5")>
			Public Property LFLDPKEY_VALUE5 As String
				Get
					Return MyBase.Get(Of String)(CType(CType(_container, HISTST01ST01View).LFLDPKEY_VALUE5Column, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					MyBase.Set(Of String)(CType(CType(_container, HISTST01ST01View).LFLDPKEY_VALUE5Column, ModelColumn(Of String)), value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("LFLDPKEY_VALUE6")>
			Public Property LFLDPKEY_VALUE6 As String
				Get
					Return MyBase.Get(Of String)(CType(CType(_container, HISTST01ST01View).LFLDPKEY_VALUE6Column, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					MyBase.Set(Of String)(CType(CType(_container, HISTST01ST01View).LFLDPKEY_VALUE6Column, ModelColumn(Of String)), value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("LFLDPKEY_VALUE7")>
			Public Property LFLDPKEY_VALUE7 As String
				Get
					Return MyBase.Get(Of String)(CType(CType(_container, HISTST01ST01View).LFLDPKEY_VALUE7Column, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					MyBase.Set(Of String)(CType(CType(_container, HISTST01ST01View).LFLDPKEY_VALUE7Column, ModelColumn(Of String)), value)
				End Set
			End Property
			''' <summary>
			''' Shown as LFLDPKEY, matching the inner row's LFLDPKEY property, which also returns
			''' VALUEDB.
			''' </summary>
			<System.ComponentModel.DisplayName("LFLDPKEY")>
			Public Property LFLDPKEY_VALUEDB As String
				Get
					Return MyBase.Get(Of String)(CType(CType(_container, HISTST01ST01View).LFLDPKEY_VALUEDBColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					' Sets only this view column; unlike the inner row's LFLDPKEY setter, it does
					' not itself copy the value to VALUE or clear VALUE1 to VALUE7.
					MyBase.Set(Of String)(CType(CType(_container, HISTST01ST01View).LFLDPKEY_VALUEDBColumn, ModelColumn(Of String)), value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("LFLDPKEY_VALUEFIC")>
			Public Property LFLDPKEY_VALUEFIC As String
				Get
					Return MyBase.Get(Of String)(CType(CType(_container, HISTST01ST01View).LFLDPKEY_VALUEFICColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					MyBase.Set(Of String)(CType(CType(_container, HISTST01ST01View).LFLDPKEY_VALUEFICColumn, ModelColumn(Of String)), value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("LFLDPKEY_VALUEINFOCONDPARAM")>
			Public Property LFLDPKEY_VALUEINFOCONDPARAM As String
				Get
					Return MyBase.Get(Of String)(CType(CType(_container, HISTST01ST01View).LFLDPKEY_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					MyBase.Set(Of String)(CType(CType(_container, HISTST01ST01View).LFLDPKEY_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
				End Set
			End Property
			''' <summary>
			''' Adding another lookup column means touching four places: a field, a CreateColumns
			''' entry, a column accessor and a property here, all naming the same field.
			''' </summary>
			<System.ComponentModel.DisplayName("LFLDPKEY_VALUEQMODE")>
			Public Property LFLDPKEY_VALUEQMODE As String
				Get
					Return MyBase.Get(Of String)(CType(CType(_container, HISTST01ST01View).LFLDPKEY_VALUEQMODEColumn, ModelColumn(Of String)))
				End Get
				Set(ByVal value As String)
					MyBase.Set(Of String)(CType(CType(_container, HISTST01ST01View).LFLDPKEY_VALUEQMODEColumn, ModelColumn(Of String)), value)
				End Set
			End Property

#End Region

		End Class
#End Region

	End Class

End Namespace
