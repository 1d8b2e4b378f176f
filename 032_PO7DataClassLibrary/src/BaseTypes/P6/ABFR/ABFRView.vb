' Models ABFR records in memory: ABFRTable holds 36 typed columns keyed by PKEY and, when built
' from a document, owns six child tables joined from its PKEY to their REFPKEY columns. ABFRView
' wraps the table's columns, plus five columns taken from a VERGLOPER table, as one flat column
' set, and ABFRRowView reads and writes each record through those view columns. ABFRRow reaches
' its children through indexes on REFPKEY, or on REFPKEY and IDDB for SORTBER and SORTOPTBER, and
' its setters append child rows until the requested position exists. The two user-data child
' tables are read through single-row accessors that create their row on first use.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Collections
Imports ObroFen.Interfaces
Imports ObroFen.Common.CommonFunctions

Namespace BaseTypes.P6.ABFR
Partial Public Class ABFRView
	Inherits ObroFen.Data.Specialized.ModelView

	''' <summary>
	''' Each field holds one view column built in CreateColumns and returned by the read-only
	''' property of the same name without the leading underscore. ABFRRowView reads and writes
	''' through those properties, so every field stays Nothing until CreateColumns has run. Both
	''' type arguments match the CLR type of the wrapped ABFRTable column, for example Double for
	''' ALERTLIMIT and Date for the DATUM columns.
	''' </summary>
	Protected _ABFR_ALERTLIMITColumn As ModelColumn(Of Double, Double)
	Protected _ABFR_ARCFRMColumn As ModelColumn(Of String, String)
	Protected _ABFR_AUSFMODUSColumn As ModelColumn(Of String, String)
	Protected _ABFR_BARCMODEColumn As ModelColumn(Of Integer, Integer)
	Protected _ABFR_BEREGRUColumn As ModelColumn(Of String, String)
	Protected _ABFR_BEZEICHNUNGColumn As ModelColumn(Of String, String)
	Protected _ABFR_CLOSELISTColumn As ModelColumn(Of Integer, Integer)
	Protected _ABFR_DATUMÄN1Column As ModelColumn(Of Date, Date)
	Protected _ABFR_DATUMÄN2Column As ModelColumn(Of Date, Date)
	Protected _ABFR_DATUMÄN3Column As ModelColumn(Of Date, Date)
	Protected _ABFR_DATUMZUColumn As ModelColumn(Of Date, Date)
	Protected _ABFR_DLGTXTBEARBColumn As ModelColumn(Of Integer, Integer)
	Protected _ABFR_DRUVORLColumn As ModelColumn(Of String, String)
	Protected _ABFR_FOBRColumn As ModelColumn(Of String, String)
	Protected _ABFR_LISTIDColumn As ModelColumn(Of String, String)
	Protected _ABFR_MANVERKNColumn As ModelColumn(Of Integer, Integer)
	Protected _ABFR_MEHRZWECKFELDColumn As ModelColumn(Of String, String)
	Protected _ABFR_MODVERKNColumn As ModelColumn(Of Integer, Integer)
	Protected _ABFR_PFLEGEPROFIMODUSColumn As ModelColumn(Of Integer, Integer)
	Protected _ABFR_PFLEGEVERKNColumn As ModelColumn(Of String, String)
	Protected _ABFR_PKEYColumn As ModelColumn(Of String, String)
	Protected _ABFR_QUERColumn As ModelColumn(Of Integer, Integer)
	Protected _ABFR_SORTFESTColumn As ModelColumn(Of Integer, Integer)
	Protected _ABFR_SQLTOPColumn As ModelColumn(Of Double, Double)
	Protected _ABFR_USERÄN1Column As ModelColumn(Of String, String)
	Protected _ABFR_USERÄN2Column As ModelColumn(Of String, String)
	Protected _ABFR_USERÄN3Column As ModelColumn(Of String, String)
	Protected _ABFR_USERZUColumn As ModelColumn(Of String, String)
	Protected _ABFR_UTITELColumn As ModelColumn(Of String, String)
	Protected _ABFR_VERKNColumn As ModelColumn(Of String, String)
	Protected _ABFR_VORSCHAUColumn As ModelColumn(Of String, String)
	Protected _ABFR_VORSCHAU2Column As ModelColumn(Of String, String)
	Protected _ABFR_WFTABIDColumn As ModelColumn(Of String, String)
	Protected _ABFR_WOFLABSColumn As ModelColumn(Of String, String)
	Protected _ABFR_WOFLDLGColumn As ModelColumn(Of Integer, Integer)
	Protected _ABFR_WOFLIDColumn As ModelColumn(Of String, String)
	''' <summary>
	''' These five fields wrap columns of the table registered as "VERGLOPER" rather than ABFRTable
	''' columns, so one ABFRView row carries values from two tables; all five are String typed.
	''' </summary>
	Protected _VERGLOPER_VALUEColumn As ModelColumn(Of String, String)
	Protected _VERGLOPER_VALUEDBColumn As ModelColumn(Of String, String)
	Protected _VERGLOPER_VALUEFICColumn As ModelColumn(Of String, String)
	Protected _VERGLOPER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
	Protected _VERGLOPER_VALUEQMODEColumn As ModelColumn(Of String, String)

	''' <summary>
	''' Creates a fresh ABFRTable for the document, which builds its own columns, child tables and
	''' relations, and then continues with the ABFRTable overload, so a view built this way never
	''' shares its table with another view.
	''' </summary>
	Public Sub New(document As ABFRDocument)
		MyClass.New(New ABFRTable(document))
	End Sub
	''' <summary>
	''' Passes "ABFR" as the view name together with an existing table; the same string appears as
	''' the key CreateColumns uses to fetch the ABFR table from _tables.
	''' </summary>
	Public Sub New(mt As ABFRTable)
		MyBase.New("ABFR", mt)
	End Sub
	''' <summary>
	''' The two parent-row constructors make the view depend on one existing ABFR record, given
	''' either as its row view or as the raw ABFRRow, and on the relation to follow from it; unlike
	''' the first two overloads, no table object is passed.
	''' </summary>
	Public Sub New(parentRow As ABFRRowView, relation As ModelRelation)
		MyBase.New("ABFR", parentRow, relation)
	End Sub
	Public Sub New(parentRow As ABFRTable.ABFRRow, relation As ModelRelation)
		MyBase.New("ABFR", parentRow, relation)
	End Sub

	' membervariables for Column - Accessors
	Protected Overrides Sub CreateColumns()

		' CreateColumns expects _tables to hold both entries, the ABFR table under "ABFR" and a
		' BV_FLTFLDBERView.VERGLOPERTable under "VERGLOPER"; at supplies the 36 ABFR source
		' columns and vt the five VERGLOPER ones.
		Dim at As ABFRTable = _tables.Value("ABFR")
		Dim vt As BV_FLTFLDBERView.VERGLOPERTable = _tables.Value("VERGLOPER")

		' Every ABFR column follows the same two steps: build a ModelColumn named "ABFR_" plus the
		' table column's name over that column, then add it to Columns. Double and Integer columns
		' pass 0 as the last argument while String and Date columns pass Nothing, matching the 0
		' given to the same numeric columns in ABFRTable, so a new column should follow that
		' pattern. Columns are added here in alphabetical order, not in the table's order.
		_ABFR_ALERTLIMITColumn = New ModelColumn(Of Double, Double)("ABFR_ALERTLIMIT", at.ALERTLIMITColumn, Nothing, 0)
		Columns.Add(_ABFR_ALERTLIMITColumn)
		_ABFR_ARCFRMColumn = New ModelColumn(Of String, String)("ABFR_ARCFRM", at.ARCFRMColumn, Nothing, Nothing)
		Columns.Add(_ABFR_ARCFRMColumn)
		_ABFR_AUSFMODUSColumn = New ModelColumn(Of String, String)("ABFR_AUSFMODUS", at.AUSFMODUSColumn, Nothing, Nothing)
		Columns.Add(_ABFR_AUSFMODUSColumn)
		_ABFR_BARCMODEColumn = New ModelColumn(Of Integer, Integer)("ABFR_BARCMODE", at.BARCMODEColumn, Nothing, 0)
		Columns.Add(_ABFR_BARCMODEColumn)
		_ABFR_BEREGRUColumn = New ModelColumn(Of String, String)("ABFR_BEREGRU", at.BEREGRUColumn, Nothing, Nothing)
		Columns.Add(_ABFR_BEREGRUColumn)
		_ABFR_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("ABFR_BEZEICHNUNG", at.BEZEICHNUNGColumn, Nothing, Nothing)
		Columns.Add(_ABFR_BEZEICHNUNGColumn)
		_ABFR_CLOSELISTColumn = New ModelColumn(Of Integer, Integer)("ABFR_CLOSELIST", at.CLOSELISTColumn, Nothing, 0)
		Columns.Add(_ABFR_CLOSELISTColumn)
		_ABFR_DATUMÄN1Column = New ModelColumn(Of Date, Date)("ABFR_DATUMÄN1", at.DATUMÄN1Column, Nothing, Nothing)
		Columns.Add(_ABFR_DATUMÄN1Column)
		_ABFR_DATUMÄN2Column = New ModelColumn(Of Date, Date)("ABFR_DATUMÄN2", at.DATUMÄN2Column, Nothing, Nothing)
		Columns.Add(_ABFR_DATUMÄN2Column)
		_ABFR_DATUMÄN3Column = New ModelColumn(Of Date, Date)("ABFR_DATUMÄN3", at.DATUMÄN3Column, Nothing, Nothing)
		Columns.Add(_ABFR_DATUMÄN3Column)
		_ABFR_DATUMZUColumn = New ModelColumn(Of Date, Date)("ABFR_DATUMZU", at.DATUMZUColumn, Nothing, Nothing)
		Columns.Add(_ABFR_DATUMZUColumn)
		_ABFR_DLGTXTBEARBColumn = New ModelColumn(Of Integer, Integer)("ABFR_DLGTXTBEARB", at.DLGTXTBEARBColumn, Nothing, 0)
		Columns.Add(_ABFR_DLGTXTBEARBColumn)
		_ABFR_DRUVORLColumn = New ModelColumn(Of String, String)("ABFR_DRUVORL", at.DRUVORLColumn, Nothing, Nothing)
		Columns.Add(_ABFR_DRUVORLColumn)
		_ABFR_FOBRColumn = New ModelColumn(Of String, String)("ABFR_FOBR", at.FOBRColumn, Nothing, Nothing)
		Columns.Add(_ABFR_FOBRColumn)
		_ABFR_LISTIDColumn = New ModelColumn(Of String, String)("ABFR_LISTID", at.LISTIDColumn, Nothing, Nothing)
		Columns.Add(_ABFR_LISTIDColumn)
		_ABFR_MANVERKNColumn = New ModelColumn(Of Integer, Integer)("ABFR_MANVERKN", at.MANVERKNColumn, Nothing, 0)
		Columns.Add(_ABFR_MANVERKNColumn)
		_ABFR_MEHRZWECKFELDColumn = New ModelColumn(Of String, String)("ABFR_MEHRZWECKFELD", at.MEHRZWECKFELDColumn, Nothing, Nothing)
		Columns.Add(_ABFR_MEHRZWECKFELDColumn)
		_ABFR_MODVERKNColumn = New ModelColumn(Of Integer, Integer)("ABFR_MODVERKN", at.MODVERKNColumn, Nothing, 0)
		Columns.Add(_ABFR_MODVERKNColumn)
		_ABFR_PFLEGEPROFIMODUSColumn = New ModelColumn(Of Integer, Integer)("ABFR_PFLEGEPROFIMODUS", at.PFLEGEPROFIMODUSColumn, Nothing, 0)
		Columns.Add(_ABFR_PFLEGEPROFIMODUSColumn)
		_ABFR_PFLEGEVERKNColumn = New ModelColumn(Of String, String)("ABFR_PFLEGEVERKN", at.PFLEGEVERKNColumn, Nothing, Nothing)
		Columns.Add(_ABFR_PFLEGEVERKNColumn)
		' ABFR_PKEY wraps ABFRTable's key column, the one declared with IsPKey = True; writing it
		' through ABFRRowView changes the value that ABFRRow's child accessors match against
		' REFPKEY.
		_ABFR_PKEYColumn = New ModelColumn(Of String, String)("ABFR_PKEY", at.PKEYColumn, Nothing, Nothing)
		Columns.Add(_ABFR_PKEYColumn)
		_ABFR_QUERColumn = New ModelColumn(Of Integer, Integer)("ABFR_QUER", at.QUERColumn, Nothing, 0)
		Columns.Add(_ABFR_QUERColumn)
		_ABFR_SORTFESTColumn = New ModelColumn(Of Integer, Integer)("ABFR_SORTFEST", at.SORTFESTColumn, Nothing, 0)
		Columns.Add(_ABFR_SORTFESTColumn)
		_ABFR_SQLTOPColumn = New ModelColumn(Of Double, Double)("ABFR_SQLTOP", at.SQLTOPColumn, Nothing, 0)
		Columns.Add(_ABFR_SQLTOPColumn)
		_ABFR_USERÄN1Column = New ModelColumn(Of String, String)("ABFR_USERÄN1", at.USERÄN1Column, Nothing, Nothing)
		Columns.Add(_ABFR_USERÄN1Column)
		_ABFR_USERÄN2Column = New ModelColumn(Of String, String)("ABFR_USERÄN2", at.USERÄN2Column, Nothing, Nothing)
		Columns.Add(_ABFR_USERÄN2Column)
		_ABFR_USERÄN3Column = New ModelColumn(Of String, String)("ABFR_USERÄN3", at.USERÄN3Column, Nothing, Nothing)
		Columns.Add(_ABFR_USERÄN3Column)
		_ABFR_USERZUColumn = New ModelColumn(Of String, String)("ABFR_USERZU", at.USERZUColumn, Nothing, Nothing)
		Columns.Add(_ABFR_USERZUColumn)
		_ABFR_UTITELColumn = New ModelColumn(Of String, String)("ABFR_UTITEL", at.UTITELColumn, Nothing, Nothing)
		Columns.Add(_ABFR_UTITELColumn)
		_ABFR_VERKNColumn = New ModelColumn(Of String, String)("ABFR_VERKN", at.VERKNColumn, Nothing, Nothing)
		Columns.Add(_ABFR_VERKNColumn)
		_ABFR_VORSCHAUColumn = New ModelColumn(Of String, String)("ABFR_VORSCHAU", at.VORSCHAUColumn, Nothing, Nothing)
		Columns.Add(_ABFR_VORSCHAUColumn)
		_ABFR_VORSCHAU2Column = New ModelColumn(Of String, String)("ABFR_VORSCHAU2", at.VORSCHAU2Column, Nothing, Nothing)
		Columns.Add(_ABFR_VORSCHAU2Column)
		_ABFR_WFTABIDColumn = New ModelColumn(Of String, String)("ABFR_WFTABID", at.WFTABIDColumn, Nothing, Nothing)
		Columns.Add(_ABFR_WFTABIDColumn)
		_ABFR_WOFLABSColumn = New ModelColumn(Of String, String)("ABFR_WOFLABS", at.WOFLABSColumn, Nothing, Nothing)
		Columns.Add(_ABFR_WOFLABSColumn)
		_ABFR_WOFLDLGColumn = New ModelColumn(Of Integer, Integer)("ABFR_WOFLDLG", at.WOFLDLGColumn, Nothing, 0)
		Columns.Add(_ABFR_WOFLDLGColumn)
		_ABFR_WOFLIDColumn = New ModelColumn(Of String, String)("ABFR_WOFLID", at.WOFLIDColumn, Nothing, Nothing)
		Columns.Add(_ABFR_WOFLIDColumn)


		' The VERGLOPER columns take the "VERGLOPER_" prefix and wrap vt's columns, so the view
		' mixes two tables; AddLoadedHandler registers the view with that same table, and
		' ABFRRowView labels VALUE as "VERGLOPER_DESC" and VALUEDB as plain "VERGLOPER".
		_VERGLOPER_VALUEColumn = New ModelColumn(Of String, String)("VERGLOPER_VALUE", vt.VALUEColumn, Nothing, Nothing)
		Columns.Add(_VERGLOPER_VALUEColumn)
		_VERGLOPER_VALUEDBColumn = New ModelColumn(Of String, String)("VERGLOPER_VALUEDB", vt.VALUEDBColumn, Nothing, Nothing)
		Columns.Add(_VERGLOPER_VALUEDBColumn)
		_VERGLOPER_VALUEFICColumn = New ModelColumn(Of String, String)("VERGLOPER_VALUEFIC", vt.VALUEFICColumn, Nothing, Nothing)
		Columns.Add(_VERGLOPER_VALUEFICColumn)
		_VERGLOPER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("VERGLOPER_VALUEINFOCONDPARAM", vt.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
		Columns.Add(_VERGLOPER_VALUEINFOCONDPARAMColumn)
		_VERGLOPER_VALUEQMODEColumn = New ModelColumn(Of String, String)("VERGLOPER_VALUEQMODE", vt.VALUEQMODEColumn, Nothing, Nothing)
		Columns.Add(_VERGLOPER_VALUEQMODEColumn)

	End Sub


		''' <summary>
		''' These accessors return the fields set in CreateColumns and are what ABFRRowView reaches
		''' after casting its container to ABFRView; read before CreateColumns has run, one yields
		''' Nothing, and the matching row-view property would then pass Nothing to Get or Set.
		''' </summary>
		Public ReadOnly Property ABFR_ALERTLIMITColumn() As ModelColumn(Of Double, Double)
			Get
				Return _ABFR_ALERTLIMITColumn
			End Get
		End Property
		Public ReadOnly Property ABFR_ARCFRMColumn() As ModelColumn(Of String, String)
			Get
				Return _ABFR_ARCFRMColumn
			End Get
		End Property
		Public ReadOnly Property ABFR_AUSFMODUSColumn() As ModelColumn(Of String, String)
			Get
				Return _ABFR_AUSFMODUSColumn
			End Get
		End Property
		Public ReadOnly Property ABFR_BARCMODEColumn() As ModelColumn(Of Integer, Integer)
			Get
				Return _ABFR_BARCMODEColumn
			End Get
		End Property
		Public ReadOnly Property ABFR_BEREGRUColumn() As ModelColumn(Of String, String)
			Get
				Return _ABFR_BEREGRUColumn
			End Get
		End Property
		Public ReadOnly Property ABFR_BEZEICHNUNGColumn() As ModelColumn(Of String, String)
			Get
				Return _ABFR_BEZEICHNUNGColumn
			End Get
		End Property
		Public ReadOnly Property ABFR_CLOSELISTColumn() As ModelColumn(Of Integer, Integer)
			Get
				Return _ABFR_CLOSELISTColumn
			End Get
		End Property
		Public ReadOnly Property ABFR_DATUMÄN1Column() As ModelColumn(Of Date, Date)
			Get
				Return _ABFR_DATUMÄN1Column
			End Get
		End Property
		Public ReadOnly Property ABFR_DATUMÄN2Column() As ModelColumn(Of Date, Date)
			Get
				Return _ABFR_DATUMÄN2Column
			End Get
		End Property
		Public ReadOnly Property ABFR_DATUMÄN3Column() As ModelColumn(Of Date, Date)
			Get
				Return _ABFR_DATUMÄN3Column
			End Get
		End Property
		Public ReadOnly Property ABFR_DATUMZUColumn() As ModelColumn(Of Date, Date)
			Get
				Return _ABFR_DATUMZUColumn
			End Get
		End Property
		Public ReadOnly Property ABFR_DLGTXTBEARBColumn() As ModelColumn(Of Integer, Integer)
			Get
				Return _ABFR_DLGTXTBEARBColumn
			End Get
		End Property
		Public ReadOnly Property ABFR_DRUVORLColumn() As ModelColumn(Of String, String)
			Get
				Return _ABFR_DRUVORLColumn
			End Get
		End Property
		Public ReadOnly Property ABFR_FOBRColumn() As ModelColumn(Of String, String)
			Get
				Return _ABFR_FOBRColumn
			End Get
		End Property
		Public ReadOnly Property ABFR_LISTIDColumn() As ModelColumn(Of String, String)
			Get
				Return _ABFR_LISTIDColumn
			End Get
		End Property
		Public ReadOnly Property ABFR_MANVERKNColumn() As ModelColumn(Of Integer, Integer)
			Get
				Return _ABFR_MANVERKNColumn
			End Get
		End Property
		Public ReadOnly Property ABFR_MEHRZWECKFELDColumn() As ModelColumn(Of String, String)
			Get
				Return _ABFR_MEHRZWECKFELDColumn
			End Get
		End Property
		Public ReadOnly Property ABFR_MODVERKNColumn() As ModelColumn(Of Integer, Integer)
			Get
				Return _ABFR_MODVERKNColumn
			End Get
		End Property
		Public ReadOnly Property ABFR_PFLEGEPROFIMODUSColumn() As ModelColumn(Of Integer, Integer)
			Get
				Return _ABFR_PFLEGEPROFIMODUSColumn
			End Get
		End Property
		Public ReadOnly Property ABFR_PFLEGEVERKNColumn() As ModelColumn(Of String, String)
			Get
				Return _ABFR_PFLEGEVERKNColumn
			End Get
		End Property
		Public ReadOnly Property ABFR_PKEYColumn() As ModelColumn(Of String, String)
			Get
				Return _ABFR_PKEYColumn
			End Get
		End Property
		Public ReadOnly Property ABFR_QUERColumn() As ModelColumn(Of Integer, Integer)
			Get
				Return _ABFR_QUERColumn
			End Get
		End Property
		Public ReadOnly Property ABFR_SORTFESTColumn() As ModelColumn(Of Integer, Integer)
			Get
				Return _ABFR_SORTFESTColumn
			End Get
		End Property
		Public ReadOnly Property ABFR_SQLTOPColumn() As ModelColumn(Of Double, Double)
			Get
				Return _ABFR_SQLTOPColumn
			End Get
		End Property
		Public ReadOnly Property ABFR_USERÄN1Column() As ModelColumn(Of String, String)
			Get
				Return _ABFR_USERÄN1Column
			End Get
		End Property
		Public ReadOnly Property ABFR_USERÄN2Column() As ModelColumn(Of String, String)
			Get
				Return _ABFR_USERÄN2Column
			End Get
		End Property
		Public ReadOnly Property ABFR_USERÄN3Column() As ModelColumn(Of String, String)
			Get
				Return _ABFR_USERÄN3Column
			End Get
		End Property
		Public ReadOnly Property ABFR_USERZUColumn() As ModelColumn(Of String, String)
			Get
				Return _ABFR_USERZUColumn
			End Get
		End Property
		Public ReadOnly Property ABFR_UTITELColumn() As ModelColumn(Of String, String)
			Get
				Return _ABFR_UTITELColumn
			End Get
		End Property
		Public ReadOnly Property ABFR_VERKNColumn() As ModelColumn(Of String, String)
			Get
				Return _ABFR_VERKNColumn
			End Get
		End Property
		Public ReadOnly Property ABFR_VORSCHAUColumn() As ModelColumn(Of String, String)
			Get
				Return _ABFR_VORSCHAUColumn
			End Get
		End Property
		Public ReadOnly Property ABFR_VORSCHAU2Column() As ModelColumn(Of String, String)
			Get
				Return _ABFR_VORSCHAU2Column
			End Get
		End Property
		Public ReadOnly Property ABFR_WFTABIDColumn() As ModelColumn(Of String, String)
			Get
				Return _ABFR_WFTABIDColumn
			End Get
		End Property
		Public ReadOnly Property ABFR_WOFLABSColumn() As ModelColumn(Of String, String)
			Get
				Return _ABFR_WOFLABSColumn
			End Get
		End Property
		Public ReadOnly Property ABFR_WOFLDLGColumn() As ModelColumn(Of Integer, Integer)
			Get
				Return _ABFR_WOFLDLGColumn
			End Get
		End Property
		Public ReadOnly Property ABFR_WOFLIDColumn() As ModelColumn(Of String, String)
			Get
				Return _ABFR_WOFLIDColumn
			End Get
		End Property
		''' <summary>
		''' The VERGLOPER accessors follow the same pattern for the five columns built over vt.
		''' </summary>
		Public ReadOnly Property VERGLOPER_VALUEColumn() As ModelColumn(Of String, String)
			Get
				Return _VERGLOPER_VALUEColumn
			End Get
		End Property
		Public ReadOnly Property VERGLOPER_VALUEDBColumn() As ModelColumn(Of String, String)
			Get
				Return _VERGLOPER_VALUEDBColumn
			End Get
		End Property
		Public ReadOnly Property VERGLOPER_VALUEFICColumn() As ModelColumn(Of String, String)
			Get
				Return _VERGLOPER_VALUEFICColumn
			End Get
		End Property
		Public ReadOnly Property VERGLOPER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
			Get
				Return _VERGLOPER_VALUEINFOCONDPARAMColumn
			End Get
		End Property
		Public ReadOnly Property VERGLOPER_VALUEQMODEColumn() As ModelColumn(Of String, String)
			Get
				Return _VERGLOPER_VALUEQMODEColumn
			End Get
		End Property

	''' <summary>
	''' After the base registration for loadable, the shared ModelView.AddLoadedHandler also
	''' registers this view with the VERGLOPER table from Tables, the second source CreateColumns
	''' draws on; without this call only the base registration would apply to the view.
	''' </summary>
	Protected Overrides Sub AddLoadedHandler(loadable As ILoadable)
		MyBase.AddLoadedHandler(loadable)
		ObroFen.Data.ModelView.AddLoadedHandler(Me, Me.Tables.Value("VERGLOPER"))
	End Sub

	''' <summary>
	''' Each inner row is wrapped in an ABFRRowView tied to this view, which is what lets
	''' ABFRRowView cast _container back to ABFRView. DirectCast throws InvalidCastException when
	''' innerRow is not an ABFRTable.ABFRRow, so this view only works over ABFR rows.
	''' </summary>
	Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
		Return New ABFRRowView(Me, DirectCast(innerRow, ABFRTable.ABFRRow))
	End Function

	''' <summary>
	''' Reports the same type NewRow builds, so code that inspects RowType sees ABFRRowView rather
	''' than the table's ABFRRow.
	''' </summary>
	Public Overrides ReadOnly Property RowType() As Type
		Get
			Return GetType(ABFRRowView)
		End Get
	End Property


#Region " ABFRTable "

	''' <summary>
	''' ABFRTable stores one ABFR record per ABFRRow; its document constructor also creates six
	''' child tables and links each by the parent's PKEY to the child's REFPKEY, and ABFRRow reaches
	''' those children by position, by IDDB value or through a single-row accessor.
	''' </summary>
	Public Class ABFRTable
		Inherits ObroFen.Data.Specialized.ModelTable

		''' <summary>
		''' All column objects are created by field initialisers, which in Visual Basic run right
		''' after MyBase.New and before the constructor's next statement, so AddColumns finds them
		''' ready. PKEY is the only column marked IsPKey, and the eleven numeric columns are the
		''' only ones given 0 as second argument.
		''' </summary>
		Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
		Public ReadOnly DATUMÄN1Column As ModelColumn(Of Date) = New ModelColumn(Of Date)("DATUMÄN1")
		Public ReadOnly USERÄN1Column As ModelColumn(Of String) = New ModelColumn(Of String)("USERÄN1")
		Public ReadOnly DATUMÄN2Column As ModelColumn(Of Date) = New ModelColumn(Of Date)("DATUMÄN2")
		Public ReadOnly USERÄN2Column As ModelColumn(Of String) = New ModelColumn(Of String)("USERÄN2")
		Public ReadOnly DATUMÄN3Column As ModelColumn(Of Date) = New ModelColumn(Of Date)("DATUMÄN3")
		Public ReadOnly USERÄN3Column As ModelColumn(Of String) = New ModelColumn(Of String)("USERÄN3")
		Public ReadOnly DATUMZUColumn As ModelColumn(Of Date) = New ModelColumn(Of Date)("DATUMZU")
		Public ReadOnly USERZUColumn As ModelColumn(Of String) = New ModelColumn(Of String)("USERZU")
		Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String) = New ModelColumn(Of String)("BEZEICHNUNG")
		Public ReadOnly SQLTOPColumn As ModelColumn(Of Double) = New ModelColumn(Of Double)("SQLTOP", 0)
		Public ReadOnly QUERColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("QUER", 0)
		Public ReadOnly UTITELColumn As ModelColumn(Of String) = New ModelColumn(Of String)("UTITEL")
		Public ReadOnly FOBRColumn As ModelColumn(Of String) = New ModelColumn(Of String)("FOBR")
		Public ReadOnly VERKNColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VERKN")
		Public ReadOnly MANVERKNColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("MANVERKN", 0)
		Public ReadOnly AUSFMODUSColumn As ModelColumn(Of String) = New ModelColumn(Of String)("AUSFMODUS")
		Public ReadOnly SORTFESTColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("SORTFEST", 0)
		Public ReadOnly MEHRZWECKFELDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("MEHRZWECKFELD")
		Public ReadOnly DLGTXTBEARBColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("DLGTXTBEARB", 0)
		Public ReadOnly DRUVORLColumn As ModelColumn(Of String) = New ModelColumn(Of String)("DRUVORL")
		Public ReadOnly PFLEGEVERKNColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PFLEGEVERKN")
		Public ReadOnly PFLEGEPROFIMODUSColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("PFLEGEPROFIMODUS", 0)
		Public ReadOnly MODVERKNColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("MODVERKN", 0)
		Public ReadOnly BEREGRUColumn As ModelColumn(Of String) = New ModelColumn(Of String)("BEREGRU")
		Public ReadOnly ALERTLIMITColumn As ModelColumn(Of Double) = New ModelColumn(Of Double)("ALERTLIMIT", 0)
		Public ReadOnly WOFLIDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("WOFLID")
		Public ReadOnly WOFLABSColumn As ModelColumn(Of String) = New ModelColumn(Of String)("WOFLABS")
		Public ReadOnly WOFLDLGColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("WOFLDLG", 0)
		Public ReadOnly WFTABIDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("WFTABID")
		Public ReadOnly BARCMODEColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("BARCMODE", 0)
		Public ReadOnly ARCFRMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("ARCFRM")
		Public ReadOnly VORSCHAUColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VORSCHAU")
		Public ReadOnly LISTIDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("LISTID")
		Public ReadOnly CLOSELISTColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("CLOSELIST", 0)
		Public ReadOnly VORSCHAU2Column As ModelColumn(Of String) = New ModelColumn(Of String)("VORSCHAU2")

		''' <summary>
		''' Protected constructor that Clone uses: it adds the columns and calls InitClass but
		''' creates no child tables and no relations, unlike the document constructor below.
		''' </summary>
		Protected Sub New()
			MyBase.New("ABFR")
			AddColumns()
			InitClass()
		End Sub
		''' <summary>
		''' Builds a document-bound table in a fixed order: base registration with the document,
		''' columns, child tables, relations, and InitClass last, after the relations exist.
		''' </summary>
		Public Sub New(document As ABFRDocument)
			MyBase.New("ABFR", document)
			AddColumns()
			' Child tables must exist before the relations below, because each CreateRelation call
			' looks the child's REFPKEY column up by table name through MyBase.Column. Each
			' relation joins this table's PKEY column to one child's REFPKEY, and the six names
			' match the six tables built in CreateChildTables.
			CreateChildTables()

			' Create custom relations

			CreateRelation("ABFR_BV_FLTFLDBER", Columns.Column("PKEY"), MyBase.Column("BV_FLTFLDBER", "REFPKEY"), True)
			CreateRelation("ABFR_FEGRU", Columns.Column("PKEY"), MyBase.Column("FEGRU", "REFPKEY"), True)
			CreateRelation("ABFR_SORTBER", Columns.Column("PKEY"), MyBase.Column("SORTBER", "REFPKEY"), True)
			CreateRelation("ABFR_SORTOPTBER", Columns.Column("PKEY"), MyBase.Column("SORTOPTBER", "REFPKEY"), True)
			CreateRelation("ABFR_USERDATAENIDBER", Columns.Column("PKEY"), MyBase.Column("USERDATAENIDBER", "REFPKEY"), True)
			CreateRelation("ABFR_USERDATZUIDBER", Columns.Column("PKEY"), MyBase.Column("USERDATZUIDBER", "REFPKEY"), True)


			InitClass()
		End Sub

		''' <summary>
		''' Clone passes an empty table from the protected constructor to InitClone and returns what
		''' InitClone returns.
		''' </summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Return InitClone(New ABFRTable())
		End Function

		''' <summary>
		''' Adds the 36 column fields in declaration order, PKEY first. A new ABFR column needs a
		''' field above, a line here, a ModelColumn and accessor in ABFRView, a typed property on
		''' ABFRRow and one on ABFRRowView to be reachable from all of them.
		''' </summary>
		Protected Sub AddColumns()

			Columns.Add(PKEYColumn)
			Columns.Add(DATUMÄN1Column)
			Columns.Add(USERÄN1Column)
			Columns.Add(DATUMÄN2Column)
			Columns.Add(USERÄN2Column)
			Columns.Add(DATUMÄN3Column)
			Columns.Add(USERÄN3Column)
			Columns.Add(DATUMZUColumn)
			Columns.Add(USERZUColumn)
			Columns.Add(BEZEICHNUNGColumn)
			Columns.Add(SQLTOPColumn)
			Columns.Add(QUERColumn)
			Columns.Add(UTITELColumn)
			Columns.Add(FOBRColumn)
			Columns.Add(VERKNColumn)
			Columns.Add(MANVERKNColumn)
			Columns.Add(AUSFMODUSColumn)
			Columns.Add(SORTFESTColumn)
			Columns.Add(MEHRZWECKFELDColumn)
			Columns.Add(DLGTXTBEARBColumn)
			Columns.Add(DRUVORLColumn)
			Columns.Add(PFLEGEVERKNColumn)
			Columns.Add(PFLEGEPROFIMODUSColumn)
			Columns.Add(MODVERKNColumn)
			Columns.Add(BEREGRUColumn)
			Columns.Add(ALERTLIMITColumn)
			Columns.Add(WOFLIDColumn)
			Columns.Add(WOFLABSColumn)
			Columns.Add(WOFLDLGColumn)
			Columns.Add(WFTABIDColumn)
			Columns.Add(BARCMODEColumn)
			Columns.Add(ARCFRMColumn)
			Columns.Add(VORSCHAUColumn)
			Columns.Add(LISTIDColumn)
			Columns.Add(CLOSELISTColumn)
			Columns.Add(VORSCHAU2Column)

		End Sub

		''' <summary>
		''' Creates one table per child type, each constructed with this table as its parent; the
		''' constructor's relations name all six tables, so an override of this Overridable method
		''' still has to create tables with those names.
		''' </summary>
		Protected Overridable Sub CreateChildTables()


			Dim BV_FLTFLDBERTable1 As New BV_FLTFLDBERView.BV_FLTFLDBERTable(Me)

			Dim FEGRUTable1 As New FEGRUView.FEGRUTable(Me)

			Dim SORTBERTable1 As New SORTBERView.SORTBERTable(Me)

			Dim SORTOPTBERTable1 As New SORTOPTBERView.SORTOPTBERTable(Me)

			Dim USERDATAENIDBERTable1 As New ABFRView.USERDATAENIDBERTable(Me)

			Dim USERDATZUIDBERTable1 As New ABFRView.USERDATZUIDBERTable(Me)

		End Sub

		''' <summary>
		''' Returns a new ABFRView over this table through the ABFRView(ABFRTable) constructor.
		''' </summary>
		Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView

			Return New ABFRView(Me)

		End Function

		''' <summary>
		''' New ABFR rows take initialPrimaryKeyValue as their key. The two user-data child tables
		''' key their new rows with RowIdentifier instead, and the ABFRRow accessors that create
		''' child rows then overwrite that key with a fresh GUID.
		''' </summary>
		Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result.Item(PrimaryKeyColumn) = initialPrimaryKeyValue
			Return result
		End Function

		''' <summary>
		''' Creates an ABFRRow and keys it through InitRow; the row is not added to the table here,
		''' so callers add it themselves, as the child accessors below do with AddRow.
		''' </summary>
		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New ABFRRow(Me))
		End Function

		Public Overrides ReadOnly Property RowType() As Type
			Get
				Return GetType(ABFRRow)
			End Get
		End Property


		''' <summary>
		''' ABFR reports InMemory, while its two user-data child tables report PersistIfEmpty.
		''' </summary>
		Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
			Get
				Return PatConstants.enumTableKind.InMemory
			End Get
		End Property

		''' <summary>
		''' Every scalar property casts _container to ABFRTable and calls Get or Set with the
		''' matching column field, so a row only works inside an ABFRTable, which NewRow ensures.
		''' The rest of the class reaches child rows through the child tables' indexes, keyed by
		''' this row's PKEY.
		''' </summary>
		Public Class ABFRRow
			Inherits ObroFen.Data.ModelRow

			Public Sub New(table As ABFRTable)
				MyBase.New(table)
			End Sub

			''' <summary>
			''' Child rows are found by REFPKEY equal to the current PKEY, and rows created by the
			''' accessors below copy PKEY into REFPKEY at creation time.
			''' </summary>
			Public Property PKEY() As String
				Get
					Return Me.Get(DirectCast(_container, ABFRTable).PKEYColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(DirectCast(_container, ABFRTable).PKEYColumn, Value)
				End Set
			End Property
			Public Property DATUMÄN1() As Date
				Get
					Return Me.Get(DirectCast(_container, ABFRTable).DATUMÄN1Column)
				End Get
				Set(ByVal Value As Date)
					Me.Set(DirectCast(_container, ABFRTable).DATUMÄN1Column, Value)
				End Set
			End Property
			Public Property USERÄN1() As String
				Get
					Return Me.Get(DirectCast(_container, ABFRTable).USERÄN1Column)
				End Get
				Set(ByVal Value As String)
					Me.Set(DirectCast(_container, ABFRTable).USERÄN1Column, Value)
				End Set
			End Property
			Public Property DATUMÄN2() As Date
				Get
					Return Me.Get(DirectCast(_container, ABFRTable).DATUMÄN2Column)
				End Get
				Set(ByVal Value As Date)
					Me.Set(DirectCast(_container, ABFRTable).DATUMÄN2Column, Value)
				End Set
			End Property
			Public Property USERÄN2() As String
				Get
					Return Me.Get(DirectCast(_container, ABFRTable).USERÄN2Column)
				End Get
				Set(ByVal Value As String)
					Me.Set(DirectCast(_container, ABFRTable).USERÄN2Column, Value)
				End Set
			End Property
			Public Property DATUMÄN3() As Date
				Get
					Return Me.Get(DirectCast(_container, ABFRTable).DATUMÄN3Column)
				End Get
				Set(ByVal Value As Date)
					Me.Set(DirectCast(_container, ABFRTable).DATUMÄN3Column, Value)
				End Set
			End Property
			Public Property USERÄN3() As String
				Get
					Return Me.Get(DirectCast(_container, ABFRTable).USERÄN3Column)
				End Get
				Set(ByVal Value As String)
					Me.Set(DirectCast(_container, ABFRTable).USERÄN3Column, Value)
				End Set
			End Property
			Public Property DATUMZU() As Date
				Get
					Return Me.Get(DirectCast(_container, ABFRTable).DATUMZUColumn)
				End Get
				Set(ByVal Value As Date)
					Me.Set(DirectCast(_container, ABFRTable).DATUMZUColumn, Value)
				End Set
			End Property
			Public Property USERZU() As String
				Get
					Return Me.Get(DirectCast(_container, ABFRTable).USERZUColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(DirectCast(_container, ABFRTable).USERZUColumn, Value)
				End Set
			End Property
			Public Property BEZEICHNUNG() As String
				Get
					Return Me.Get(DirectCast(_container, ABFRTable).BEZEICHNUNGColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(DirectCast(_container, ABFRTable).BEZEICHNUNGColumn, Value)
				End Set
			End Property
			Public Property SQLTOP() As Double
				Get
					Return Me.Get(DirectCast(_container, ABFRTable).SQLTOPColumn)
				End Get
				Set(ByVal Value As Double)
					Me.Set(DirectCast(_container, ABFRTable).SQLTOPColumn, Value)
				End Set
			End Property
			Public Property QUER() As Integer
				Get
					Return Me.Get(DirectCast(_container, ABFRTable).QUERColumn)
				End Get
				Set(ByVal Value As Integer)
					Me.Set(DirectCast(_container, ABFRTable).QUERColumn, Value)
				End Set
			End Property
			Public Property UTITEL() As String
				Get
					Return Me.Get(DirectCast(_container, ABFRTable).UTITELColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(DirectCast(_container, ABFRTable).UTITELColumn, Value)
				End Set
			End Property
			Public Property FOBR() As String
				Get
					Return Me.Get(DirectCast(_container, ABFRTable).FOBRColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(DirectCast(_container, ABFRTable).FOBRColumn, Value)
				End Set
			End Property
			Public Property VERKN() As String
				Get
					Return Me.Get(DirectCast(_container, ABFRTable).VERKNColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(DirectCast(_container, ABFRTable).VERKNColumn, Value)
				End Set
			End Property
			Public Property MANVERKN() As Integer
				Get
					Return Me.Get(DirectCast(_container, ABFRTable).MANVERKNColumn)
				End Get
				Set(ByVal Value As Integer)
					Me.Set(DirectCast(_container, ABFRTable).MANVERKNColumn, Value)
				End Set
			End Property
			Public Property AUSFMODUS() As String
				Get
					Return Me.Get(DirectCast(_container, ABFRTable).AUSFMODUSColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(DirectCast(_container, ABFRTable).AUSFMODUSColumn, Value)
				End Set
			End Property
			Public Property SORTFEST() As Integer
				Get
					Return Me.Get(DirectCast(_container, ABFRTable).SORTFESTColumn)
				End Get
				Set(ByVal Value As Integer)
					Me.Set(DirectCast(_container, ABFRTable).SORTFESTColumn, Value)
				End Set
			End Property
			Public Property MEHRZWECKFELD() As String
				Get
					Return Me.Get(DirectCast(_container, ABFRTable).MEHRZWECKFELDColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(DirectCast(_container, ABFRTable).MEHRZWECKFELDColumn, Value)
				End Set
			End Property
			Public Property DLGTXTBEARB() As Integer
				Get
					Return Me.Get(DirectCast(_container, ABFRTable).DLGTXTBEARBColumn)
				End Get
				Set(ByVal Value As Integer)
					Me.Set(DirectCast(_container, ABFRTable).DLGTXTBEARBColumn, Value)
				End Set
			End Property
			Public Property DRUVORL() As String
				Get
					Return Me.Get(DirectCast(_container, ABFRTable).DRUVORLColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(DirectCast(_container, ABFRTable).DRUVORLColumn, Value)
				End Set
			End Property
			Public Property PFLEGEVERKN() As String
				Get
					Return Me.Get(DirectCast(_container, ABFRTable).PFLEGEVERKNColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(DirectCast(_container, ABFRTable).PFLEGEVERKNColumn, Value)
				End Set
			End Property
			Public Property PFLEGEPROFIMODUS() As Integer
				Get
					Return Me.Get(DirectCast(_container, ABFRTable).PFLEGEPROFIMODUSColumn)
				End Get
				Set(ByVal Value As Integer)
					Me.Set(DirectCast(_container, ABFRTable).PFLEGEPROFIMODUSColumn, Value)
				End Set
			End Property
			Public Property MODVERKN() As Integer
				Get
					Return Me.Get(DirectCast(_container, ABFRTable).MODVERKNColumn)
				End Get
				Set(ByVal Value As Integer)
					Me.Set(DirectCast(_container, ABFRTable).MODVERKNColumn, Value)
				End Set
			End Property
			Public Property BEREGRU() As String
				Get
					Return Me.Get(DirectCast(_container, ABFRTable).BEREGRUColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(DirectCast(_container, ABFRTable).BEREGRUColumn, Value)
				End Set
			End Property
			Public Property ALERTLIMIT() As Double
				Get
					Return Me.Get(DirectCast(_container, ABFRTable).ALERTLIMITColumn)
				End Get
				Set(ByVal Value As Double)
					Me.Set(DirectCast(_container, ABFRTable).ALERTLIMITColumn, Value)
				End Set
			End Property
			Public Property WOFLID() As String
				Get
					Return Me.Get(DirectCast(_container, ABFRTable).WOFLIDColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(DirectCast(_container, ABFRTable).WOFLIDColumn, Value)
				End Set
			End Property
			Public Property WOFLABS() As String
				Get
					Return Me.Get(DirectCast(_container, ABFRTable).WOFLABSColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(DirectCast(_container, ABFRTable).WOFLABSColumn, Value)
				End Set
			End Property
			Public Property WOFLDLG() As Integer
				Get
					Return Me.Get(DirectCast(_container, ABFRTable).WOFLDLGColumn)
				End Get
				Set(ByVal Value As Integer)
					Me.Set(DirectCast(_container, ABFRTable).WOFLDLGColumn, Value)
				End Set
			End Property
			Public Property WFTABID() As String
				Get
					Return Me.Get(DirectCast(_container, ABFRTable).WFTABIDColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(DirectCast(_container, ABFRTable).WFTABIDColumn, Value)
				End Set
			End Property
			Public Property BARCMODE() As Integer
				Get
					Return Me.Get(DirectCast(_container, ABFRTable).BARCMODEColumn)
				End Get
				Set(ByVal Value As Integer)
					Me.Set(DirectCast(_container, ABFRTable).BARCMODEColumn, Value)
				End Set
			End Property
			Public Property ARCFRM() As String
				Get
					Return Me.Get(DirectCast(_container, ABFRTable).ARCFRMColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(DirectCast(_container, ABFRTable).ARCFRMColumn, Value)
				End Set
			End Property
			Public Property VORSCHAU() As String
				Get
					Return Me.Get(DirectCast(_container, ABFRTable).VORSCHAUColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(DirectCast(_container, ABFRTable).VORSCHAUColumn, Value)
				End Set
			End Property
			Public Property LISTID() As String
				Get
					Return Me.Get(DirectCast(_container, ABFRTable).LISTIDColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(DirectCast(_container, ABFRTable).LISTIDColumn, Value)
				End Set
			End Property
			Public Property CLOSELIST() As Integer
				Get
					Return Me.Get(DirectCast(_container, ABFRTable).CLOSELISTColumn)
				End Get
				Set(ByVal Value As Integer)
					Me.Set(DirectCast(_container, ABFRTable).CLOSELISTColumn, Value)
				End Set
			End Property
			Public Property VORSCHAU2() As String
				Get
					Return Me.Get(DirectCast(_container, ABFRTable).VORSCHAU2Column)
				End Get
				Set(ByVal Value As String)
					Me.Set(DirectCast(_container, ABFRTable).VORSCHAU2Column, Value)
				End Set
			End Property

			''' <summary>
			''' Default property, so abfrRow(i) in Visual Basic returns the i-th BV_FLTFLDBER child.
			''' It returns the row at rowIndex when there are more than rowIndex children, pads the
			''' child table when ensureRow is True, and otherwise returns Nothing, so plain reads
			''' never create rows.
			''' </summary>
			Public Default ReadOnly Property BV_FLTFLDBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As BV_FLTFLDBERView.BV_FLTFLDBERTable.BV_FLTFLDBERRow
				Get
					Dim ret As BV_FLTFLDBERView.BV_FLTFLDBERTable.BV_FLTFLDBERRow
					' GetSafeChildTableProperties receives the child table's registered name, the
					' same name the child's constructor gives its base class and ABFRTable's
					' relation refers to.
					Dim childTable As BV_FLTFLDBERView.BV_FLTFLDBERTable = GetSafeChildTableProperties("BV_FLTFLDBER")

					' The REFPKEY index groups child rows by parent key, so rowColl holds only
					' this record's children and its Count is their number, not the table's total.
					Dim index As ModelIndex = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn)
					' Me.PKEY is read at call time, so a record whose PKEY was changed sees only
					' children whose REFPKEY carries the new value.
					Dim rowColl As ModelRowCollection = index.Rows(Me.PKEY)

					' With rowIndex 0 and no children, Count 0 is not greater than 0, so a read
					' returns Nothing and a call with ensureRow True creates the first child.
					If rowColl.Count > rowIndex Then
						ret = rowColl(rowIndex)
					ElseIf ensureRow Then

						' Appends rows until position rowIndex exists: each gets a new GUID in "N"
						' format (32 hex digits without hyphens) as PKEY, this PKEY as REFPKEY and
						' the current child count as IDX. With one existing child and rowIndex 3,
						' three rows are added with IDX 1, 2 and 3 and the last one is returned.
						' The loop ends only when rowColl.Count exceeds rowIndex, so it depends on
						' rowColl growing as AddRow inserts rows.
						Do
							ret = CType(childTable.NewRow, BV_FLTFLDBERView.BV_FLTFLDBERTable.BV_FLTFLDBERRow)
							ret.PKEY = Guid.NewGuid.ToString("N")
							ret.REFPKEY = Me.PKEY
							ret.IDX = rowColl.Count
							childTable.AddRow(ret)
						Loop While rowColl.Count <= rowIndex
					Else
						ret = Nothing
					End If

					Return ret
				End Get
			End Property
			''' <summary>
			''' Returns this record's current BV_FLTFLDBER children as typed rows without creating
			''' any, unlike the indexed accessor with ensureRow True.
			''' </summary>
			Public ReadOnly Property BV_FLTFLDBER_Rows As IEnumerable(Of BV_FLTFLDBERView.BV_FLTFLDBERTable.BV_FLTFLDBERRow)
				Get
					Dim ttable As BV_FLTFLDBERView.BV_FLTFLDBERTable = GetSafeChildTableProperties("BV_FLTFLDBER")
					Dim index As ModelIndex = ttable.IndexContainer.GetIndex(ttable.REFPKEYColumn)
					Dim rowColl As ModelRowCollection = index.Rows(Me.PKEY)

					Return rowColl.AsEnumerable(Of BV_FLTFLDBERView.BV_FLTFLDBERTable.BV_FLTFLDBERRow)
				End Get
			End Property

			''' <summary>
			''' Getter and setter differ on missing rows: the getter returns Nothing past the end
			''' and never creates a row, while the setter calls the default property with ensureRow
			''' True. Setting FLTFLDEl(4) on a record with two children creates children at
			''' positions 2, 3 and 4 and writes FLTFLD only on the one at 4.
			''' </summary>
			Public Property FLTFLDEl(index As Integer) As String
				Get
					Dim row As BV_FLTFLDBERView.BV_FLTFLDBERTable.BV_FLTFLDBERRow = Me.BV_FLTFLDBER_Row(index)
					If Not row Is Nothing Then
						Return row.FLTFLD
					End If
					Return Nothing
				End Get
				Set(ByVal Value As String)
					Me.BV_FLTFLDBER_Row(index, True).FLTFLD = Value
				End Set
			End Property

			''' <summary>
			''' FILTERINHBISEl and the following El properties repeat that pattern for one field
			''' each of the same child row, so writing several fields at one index fills a single
			''' child row.
			''' </summary>
			Public Property FILTERINHBISEl(index As Integer) As String
				Get
					Dim row As BV_FLTFLDBERView.BV_FLTFLDBERTable.BV_FLTFLDBERRow = Me.BV_FLTFLDBER_Row(index)
					If Not row Is Nothing Then
						Return row.FILTERINHBIS
					End If
					Return Nothing
				End Get
				Set(ByVal Value As String)
					Me.BV_FLTFLDBER_Row(index, True).FILTERINHBIS = Value
				End Set
			End Property

			Public Property FILTERINHIDEl(index As Integer) As String
				Get
					Dim row As BV_FLTFLDBERView.BV_FLTFLDBERTable.BV_FLTFLDBERRow = Me.BV_FLTFLDBER_Row(index)
					If Not row Is Nothing Then
						Return row.FILTERINHID
					End If
					Return Nothing
				End Get
				Set(ByVal Value As String)
					Me.BV_FLTFLDBER_Row(index, True).FILTERINHID = Value
				End Set
			End Property

			Public Property FILTERINHVONEl(index As Integer) As String
				Get
					Dim row As BV_FLTFLDBERView.BV_FLTFLDBERTable.BV_FLTFLDBERRow = Me.BV_FLTFLDBER_Row(index)
					If Not row Is Nothing Then
						Return row.FILTERINHVON
					End If
					Return Nothing
				End Get
				Set(ByVal Value As String)
					Me.BV_FLTFLDBER_Row(index, True).FILTERINHVON = Value
				End Set
			End Property

			Public Property UABFREl(index As Integer) As String
				Get
					Dim row As BV_FLTFLDBERView.BV_FLTFLDBERTable.BV_FLTFLDBERRow = Me.BV_FLTFLDBER_Row(index)
					If Not row Is Nothing Then
						Return row.UABFR
					End If
					Return Nothing
				End Get
				Set(ByVal Value As String)
					Me.BV_FLTFLDBER_Row(index, True).UABFR = Value
				End Set
			End Property

			Public Property UABFRDIALOGEl(index As Integer) As String
				Get
					Dim row As BV_FLTFLDBERView.BV_FLTFLDBERTable.BV_FLTFLDBERRow = Me.BV_FLTFLDBER_Row(index)
					If Not row Is Nothing Then
						Return row.UABFRDIALOG
					End If
					Return Nothing
				End Get
				Set(ByVal Value As String)
					Me.BV_FLTFLDBER_Row(index, True).UABFRDIALOG = Value
				End Set
			End Property

			''' <summary>
			''' VERGLOPEREl writes the child's own VERGLOPER field; it is separate from the
			''' VERGLOPER_ view columns, which ABFRView reads from the table registered as
			''' "VERGLOPER".
			''' </summary>
			Public Property VERGLOPEREl(index As Integer) As String
				Get
					Dim row As BV_FLTFLDBERView.BV_FLTFLDBERTable.BV_FLTFLDBERRow = Me.BV_FLTFLDBER_Row(index)
					If Not row Is Nothing Then
						Return row.VERGLOPER
					End If
					Return Nothing
				End Get
				Set(ByVal Value As String)
					Me.BV_FLTFLDBER_Row(index, True).VERGLOPER = Value
				End Set
			End Property


			''' <summary>
			''' Positional access to FEGRU children with the same lookup and padding as the
			''' BV_FLTFLDBER accessor, but not as the default property, so it is called by name.
			''' </summary>
			Public ReadOnly Property FEGRU_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As FEGRUView.FEGRUTable.FEGRURow
				Get
					Dim ret As FEGRUView.FEGRUTable.FEGRURow
					Dim childTable As FEGRUView.FEGRUTable = GetSafeChildTableProperties("FEGRU")

					Dim index As ModelIndex = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn)
					Dim rowColl As ModelRowCollection = index.Rows(Me.PKEY)

					If rowColl.Count > rowIndex Then
						ret = rowColl(rowIndex)
					ElseIf ensureRow Then

						Do
							ret = CType(childTable.NewRow, FEGRUView.FEGRUTable.FEGRURow)
							ret.PKEY = Guid.NewGuid.ToString("N")
							ret.REFPKEY = Me.PKEY
							ret.IDX = rowColl.Count
							childTable.AddRow(ret)
						Loop While rowColl.Count <= rowIndex
					Else
						ret = Nothing
					End If

					Return ret
				End Get
			End Property
			''' <summary>
			''' Enumerates the current FEGRU children of this record without adding rows.
			''' </summary>
			Public ReadOnly Property FEGRU_Rows As IEnumerable(Of FEGRUView.FEGRUTable.FEGRURow)
				Get
					Dim ttable As FEGRUView.FEGRUTable = GetSafeChildTableProperties("FEGRU")
					Dim index As ModelIndex = ttable.IndexContainer.GetIndex(ttable.REFPKEYColumn)
					Dim rowColl As ModelRowCollection = index.Rows(Me.PKEY)

					Return rowColl.AsEnumerable(Of FEGRUView.FEGRUTable.FEGRURow)
				End Get
			End Property


			''' <summary>
			''' Positional access to SORTBER children over the REFPKEY index alone, so IDDB values
			''' play no part in which row sits at rowIndex, and padding rows leave IDDB as NewRow
			''' created it.
			''' </summary>
			Public ReadOnly Property SORTBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As SORTBERView.SORTBERTable.SORTBERRow
				Get
					Dim ret As SORTBERView.SORTBERTable.SORTBERRow
					Dim childTable As SORTBERView.SORTBERTable = GetSafeChildTableProperties("SORTBER")

					Dim index As ModelIndex = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn)
					Dim rowColl As ModelRowCollection = index.Rows(Me.PKEY)

					If rowColl.Count > rowIndex Then
						ret = rowColl(rowIndex)
					ElseIf ensureRow Then

						Do
							ret = CType(childTable.NewRow, SORTBERView.SORTBERTable.SORTBERRow)
							ret.PKEY = Guid.NewGuid.ToString("N")
							ret.REFPKEY = Me.PKEY
							ret.IDX = rowColl.Count
							childTable.AddRow(ret)
						Loop While rowColl.Count <= rowIndex
					Else
						ret = Nothing
					End If

					Return ret
				End Get
			End Property

			''' <summary>
			''' Looks SORTBER children up by IDDB: the index over REFPKEY and IDDB gives this
			''' record's rows with that id, and skipRows picks the n-th of them, 0 for the first.
			''' When ensureRow is True and too few match, rows are added with IDDB set to id and IDX
			''' set to the number of rows already holding that id, so IDX counts per id: with rows
			''' for id "A" at IDX 0 and 1, a call with "B", True, 0 adds one "B" row with IDX 0.
			''' </summary>
			Public ReadOnly Property SORTBER_Row(id As String, Optional ensureRow As Boolean = False, Optional skipRows As Integer = 0) As SORTBERView.SORTBERTable.SORTBERRow
				Get
					Dim ret As SORTBERView.SORTBERTable.SORTBERRow
					Dim childTable As SORTBERView.SORTBERTable = GetSafeChildTableProperties("SORTBER")

					' The composite index takes REFPKEY first and IDDB second, and index.Rows
					' receives the values in the same order.
					Dim index As ModelIndex = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn, childTable.IDDBColumn)
					Dim rowColl As ModelRowCollection = index.Rows(Me.PKEY, id)

					' The test counts only rows with this id: with two matching rows, skipRows 1
					' returns the second and skipRows 2 returns Nothing unless ensureRow is True.
					If rowColl.Count > skipRows Then
						ret = rowColl(skipRows)
					ElseIf ensureRow Then

						Do
							ret = CType(childTable.NewRow, SORTBERView.SORTBERTable.SORTBERRow)
							ret.PKEY = Guid.NewGuid.ToString("N")
							ret.REFPKEY = Me.PKEY
							ret.IDX = rowColl.Count
							' Setting IDDB to id before AddRow puts the new row into the group
							' rowColl counts; without it the new row would fall outside that group
							' and the loop condition would never change.
							ret.IDDB = id
							childTable.AddRow(ret)
						Loop While rowColl.Count <= skipRows
					Else
						ret = Nothing
					End If

					Return ret
				End Get
			End Property
			''' <summary>
			''' All SORTBER children of this record regardless of IDDB; the overload with an id
			''' narrows them to one id through the composite index.
			''' </summary>
			Public ReadOnly Property SORTBER_Rows As IEnumerable(Of SORTBERView.SORTBERTable.SORTBERRow)
				Get
					Dim ttable As SORTBERView.SORTBERTable = GetSafeChildTableProperties("SORTBER")
					Dim index As ModelIndex = ttable.IndexContainer.GetIndex(ttable.REFPKEYColumn)
					Dim rowColl As ModelRowCollection = index.Rows(Me.PKEY)

					Return rowColl.AsEnumerable(Of SORTBERView.SORTBERTable.SORTBERRow)
				End Get
			End Property
			Public ReadOnly Property SORTBER_Rows(id As String) As IEnumerable(Of SORTBERView.SORTBERTable.SORTBERRow)
				Get
					Dim ttable As SORTBERView.SORTBERTable = GetSafeChildTableProperties("SORTBER")
					Dim index As ModelIndex = ttable.IndexContainer.GetIndex(ttable.REFPKEYColumn, ttable.IDDBColumn)
					Dim rowColl As ModelRowCollection = index.Rows(Me.PKEY, id)

					Return rowColl.AsEnumerable(Of SORTBERView.SORTBERTable.SORTBERRow)
				End Get
			End Property

			''' <summary>
			''' SORTId reads or writes IDDB on the row at a position among all children. Writing it
			''' changes which id-based lookups find that row, so SORTId(0) = "x" followed by
			''' SORTEl("x") reads the VALUEDB of that same row when no other child already has id
			''' "x".
			''' </summary>
			Public Property SORTId(index As Integer) As String
				Get
					Dim row As SORTBERView.SORTBERTable.SORTBERRow = Me.SORTBER_Row(index)
					If Not row Is Nothing Then
						Return row.IDDB
					End If
					Return Nothing
				End Get
				Set(ByVal Value As String)
					Me.SORTBER_Row(index, True).IDDB = Value
				End Set
			End Property

			''' <summary>
			''' Reads or writes VALUEDB on the skipRows-th row holding IDDB id. The getter returns
			''' Nothing when no such row exists; the setter creates the missing rows, so setting
			''' SORTEl("k", 1) with no "k" rows adds two rows with IDDB "k" and IDX 0 and 1 and
			''' stores the value on the second.
			''' </summary>
			Public Property SORTEl(id As String, Optional skipRows As Integer = 0) As String
				Get
					Dim row As SORTBERView.SORTBERTable.SORTBERRow = Me.SORTBER_Row(id, False, skipRows)
					If Not row Is Nothing Then
						Return row.VALUEDB
					End If
					Return Nothing
				End Get
				Set(ByVal Value As String)
					Me.SORTBER_Row(id, True, skipRows).VALUEDB = Value
				End Set
			End Property

			''' <summary>
			''' Positional overload of SORTEl; Visual Basic picks between the two by argument type,
			''' so SORTEl(0) goes by position and SORTEl("0") goes by IDDB value.
			''' </summary>
			Public Property SORTEl(index As Integer) As String
				Get
					Dim row As SORTBERView.SORTBERTable.SORTBERRow = Me.SORTBER_Row(index)
					If Not row Is Nothing Then
						Return row.VALUEDB
					End If
					Return Nothing
				End Get
				Set(ByVal Value As String)
					Me.SORTBER_Row(index, True).VALUEDB = Value
				End Set
			End Property


			''' <summary>
			''' The SORTOPTBER accessors mirror the SORTBER ones, with positional and IDDB-based
			''' lookups, the same padding rules and the same per-id IDX numbering.
			''' </summary>
			Public ReadOnly Property SORTOPTBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As SORTOPTBERView.SORTOPTBERTable.SORTOPTBERRow
				Get
					Dim ret As SORTOPTBERView.SORTOPTBERTable.SORTOPTBERRow
					Dim childTable As SORTOPTBERView.SORTOPTBERTable = GetSafeChildTableProperties("SORTOPTBER")

					Dim index As ModelIndex = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn)
					Dim rowColl As ModelRowCollection = index.Rows(Me.PKEY)

					If rowColl.Count > rowIndex Then
						ret = rowColl(rowIndex)
					ElseIf ensureRow Then

						Do
							ret = CType(childTable.NewRow, SORTOPTBERView.SORTOPTBERTable.SORTOPTBERRow)
							ret.PKEY = Guid.NewGuid.ToString("N")
							ret.REFPKEY = Me.PKEY
							ret.IDX = rowColl.Count
							childTable.AddRow(ret)
						Loop While rowColl.Count <= rowIndex
					Else
						ret = Nothing
					End If

					Return ret
				End Get
			End Property

			Public ReadOnly Property SORTOPTBER_Row(id As String, Optional ensureRow As Boolean = False, Optional skipRows As Integer = 0) As SORTOPTBERView.SORTOPTBERTable.SORTOPTBERRow
				Get
					Dim ret As SORTOPTBERView.SORTOPTBERTable.SORTOPTBERRow
					Dim childTable As SORTOPTBERView.SORTOPTBERTable = GetSafeChildTableProperties("SORTOPTBER")

					Dim index As ModelIndex = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn, childTable.IDDBColumn)
					Dim rowColl As ModelRowCollection = index.Rows(Me.PKEY, id)

					If rowColl.Count > skipRows Then
						ret = rowColl(skipRows)
					ElseIf ensureRow Then

						Do
							ret = CType(childTable.NewRow, SORTOPTBERView.SORTOPTBERTable.SORTOPTBERRow)
							ret.PKEY = Guid.NewGuid.ToString("N")
							ret.REFPKEY = Me.PKEY
							ret.IDX = rowColl.Count
							' As in the SORTBER version, IDDB must be set before AddRow so the new
							' row joins the group the loop condition counts.
							ret.IDDB = id
							childTable.AddRow(ret)
						Loop While rowColl.Count <= skipRows
					Else
						ret = Nothing
					End If

					Return ret
				End Get
			End Property
			Public ReadOnly Property SORTOPTBER_Rows As IEnumerable(Of SORTOPTBERView.SORTOPTBERTable.SORTOPTBERRow)
				Get
					Dim ttable As SORTOPTBERView.SORTOPTBERTable = GetSafeChildTableProperties("SORTOPTBER")
					Dim index As ModelIndex = ttable.IndexContainer.GetIndex(ttable.REFPKEYColumn)
					Dim rowColl As ModelRowCollection = index.Rows(Me.PKEY)

					Return rowColl.AsEnumerable(Of SORTOPTBERView.SORTOPTBERTable.SORTOPTBERRow)
				End Get
			End Property

			Public ReadOnly Property SORTOPTBER_Rows(id As String) As IEnumerable(Of SORTOPTBERView.SORTOPTBERTable.SORTOPTBERRow)
				Get
					Dim ttable As SORTOPTBERView.SORTOPTBERTable = GetSafeChildTableProperties("SORTOPTBER")
					Dim index As ModelIndex = ttable.IndexContainer.GetIndex(ttable.REFPKEYColumn, ttable.IDDBColumn)
					Dim rowColl As ModelRowCollection = index.Rows(Me.PKEY, id)

					Return rowColl.AsEnumerable(Of SORTOPTBERView.SORTOPTBERTable.SORTOPTBERRow)
				End Get
			End Property

			''' <summary>
			''' SORTOPTId and the two SORTOPTEl overloads work like SORTId and SORTEl, on the
			''' SORTOPTBER children.
			''' </summary>
			Public Property SORTOPTId(index As Integer) As String
				Get
					Dim row As SORTOPTBERView.SORTOPTBERTable.SORTOPTBERRow = Me.SORTOPTBER_Row(index)
					If Not row Is Nothing Then
						Return row.IDDB
					End If
					Return Nothing
				End Get
				Set(ByVal Value As String)
					Me.SORTOPTBER_Row(index, True).IDDB = Value
				End Set
			End Property

			Public Property SORTOPTEl(id As String, Optional skipRows As Integer = 0) As String
				Get
					Dim row As SORTOPTBERView.SORTOPTBERTable.SORTOPTBERRow = Me.SORTOPTBER_Row(id, False, skipRows)
					If Not row Is Nothing Then
						Return row.VALUEDB
					End If
					Return Nothing
				End Get
				Set(ByVal Value As String)
					Me.SORTOPTBER_Row(id, True, skipRows).VALUEDB = Value
				End Set
			End Property

			Public Property SORTOPTEl(index As Integer) As String
				Get
					Dim row As SORTOPTBERView.SORTOPTBERTable.SORTOPTBERRow = Me.SORTOPTBER_Row(index)
					If Not row Is Nothing Then
						Return row.VALUEDB
					End If
					Return Nothing
				End Get
				Set(ByVal Value As String)
					Me.SORTOPTBER_Row(index, True).VALUEDB = Value
				End Set
			End Property


			''' <summary>
			''' Returns the first USERDATAENIDBER child of this record and, when there is none,
			''' creates one with a new GUID key and this PKEY as REFPKEY and adds it, so even a read
			''' adds a row. Only the row at position 0 is returned; further children with the same
			''' REFPKEY are never reached through this property.
			''' </summary>
			Public ReadOnly Property USERDATAENIDBER_Row() As USERDATAENIDBERTable.USERDATAENIDBERRow
				Get
					Dim ret As USERDATAENIDBERTable.USERDATAENIDBERRow
					Dim childTable As USERDATAENIDBERTable = GetSafeChildTableProperties("USERDATAENIDBER")

					Dim index As ModelIndex = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn)
					Dim rowColl As ModelRowCollection = index.Rows(Me.PKEY)

					If rowColl.Count <> 0 Then
						ret = rowColl(0)
					Else
						' Unlike the positional accessors, this path sets no IDX on the created
						' row.
						ret = CType(childTable.NewRow, USERDATAENIDBERTable.USERDATAENIDBERRow)
						ret.PKEY = Guid.NewGuid.ToString("N")
						ret.REFPKEY = Me.PKEY

						childTable.AddRow(ret)
					End If

					Return ret
				End Get
			End Property
			''' <summary>
			''' LastModifiedBy reads VALUEDB of the single user-data row, creating that row if it is
			''' missing.
			''' </summary>
			Public Property LastModifiedBy() As String
				Get
					Return USERDATAENIDBER_Row.VALUEDB
				End Get
				Set(ByVal Value As String)
					' The row is fetched once through With; VALUEDB and VALUE are written
					' together, and only when Compare.[String] returns False for the stored and
					' the new value, so assigning a value it treats as equal writes nothing.
					With USERDATAENIDBER_Row
						If Not Compare.[String].Invoke(.VALUEDB, Value) Then
							.VALUEDB = Value
							.VALUE = Value
						End If
					End With
				End Set
			End Property
			''' <summary>
			''' Returns VALUE of the same row; after a set through LastModifiedBy it equals VALUEDB,
			''' but code writing VALUE directly can make the two differ.
			''' </summary>
			Public ReadOnly Property LastModifiedBy_DESC() As String
				Get
					Return USERDATAENIDBER_Row.VALUE
				End Get
			End Property
			''' <summary>
			''' Same find-or-create accessor as USERDATAENIDBER_Row, over the USERDATZUIDBER child
			''' table.
			''' </summary>
			Public ReadOnly Property USERDATZUIDBER_Row() As USERDATZUIDBERTable.USERDATZUIDBERRow
				Get
					Dim ret As USERDATZUIDBERTable.USERDATZUIDBERRow
					Dim childTable As USERDATZUIDBERTable = GetSafeChildTableProperties("USERDATZUIDBER")

					Dim index As ModelIndex = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn)
					Dim rowColl As ModelRowCollection = index.Rows(Me.PKEY)

					If rowColl.Count <> 0 Then
						ret = rowColl(0)
					Else
						ret = CType(childTable.NewRow, USERDATZUIDBERTable.USERDATZUIDBERRow)
						ret.PKEY = Guid.NewGuid.ToString("N")
						ret.REFPKEY = Me.PKEY

						childTable.AddRow(ret)
					End If

					Return ret
				End Get
			End Property
			''' <summary>
			''' Author and Author_DESC pair VALUEDB and VALUE of the USERDATZUIDBER row exactly as
			''' LastModifiedBy and LastModifiedBy_DESC do for USERDATAENIDBER, including creating
			''' the row on first read and skipping writes when Compare.[String] finds the values
			''' equal.
			''' </summary>
			Public Property Author() As String
				Get
					Return USERDATZUIDBER_Row.VALUEDB
				End Get
				Set(ByVal Value As String)
					With USERDATZUIDBER_Row
						If Not Compare.[String].Invoke(.VALUEDB, Value) Then
							.VALUEDB = Value
							.VALUE = Value
						End If
					End With
				End Set
			End Property
			Public ReadOnly Property Author_DESC() As String
				Get
					Return USERDATZUIDBER_Row.VALUE
				End Get
			End Property

		End Class

	End Class

	''' <summary>
	''' Child table of ABFR with 13 columns: its own PKEY, the parent's key in REFPKEY, IDX, an ID
	''' group and a VALUE group. ABFRRow reaches only its first row per parent, through
	''' USERDATAENIDBER_Row.
	''' </summary>
	Public Class USERDATAENIDBERTable
		Inherits ObroFen.Data.Specialized.ModelTable

		''' <summary>
		''' PKEY is the only key column; REFPKEY carries the parent ABFR key and is the column
		''' ABFRRow builds its lookup index on.
		''' </summary>
		Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
		Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
		Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
		Public ReadOnly IDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("ID")
		Public ReadOnly IDFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDFIC")
		Public ReadOnly IDQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDQMODE")
		Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDINFOCONDPARAM")
		Public ReadOnly IDDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDDB")
		Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")
		Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")
		Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")
		Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
		Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")

		''' <summary>
		''' Parameterless constructor used by Clone; it registers no parent table.
		''' </summary>
		Protected Sub New()
			MyBase.New("USERDATAENIDBER")
			AddColumns()
			InitClass()
		End Sub
		''' <summary>
		''' Called from ABFRTable.CreateChildTables with the parent table; it registers under
		''' "USERDATAENIDBER", the name used by the parent's relation and by
		''' GetSafeChildTableProperties.
		''' </summary>
		Public Sub New(parentTable As ABFRTable)
			MyBase.New("USERDATAENIDBER", parentTable)
			AddColumns()
			InitClass()
		End Sub

		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Return InitClone(New USERDATAENIDBERTable())
		End Function

		''' <summary>
		''' Adds the 13 columns in declaration order, PKEY first.
		''' </summary>
		Protected Sub AddColumns()

			Columns.Add(PKEYColumn)
			Columns.Add(REFPKEYColumn)
			Columns.Add(IDXColumn)
			Columns.Add(IDColumn)
			Columns.Add(IDFICColumn)
			Columns.Add(IDQMODEColumn)
			Columns.Add(IDINFOCONDPARAMColumn)
			Columns.Add(IDDBColumn)
			Columns.Add(VALUEColumn)
			Columns.Add(VALUEFICColumn)
			Columns.Add(VALUEQMODEColumn)
			Columns.Add(VALUEINFOCONDPARAMColumn)
			Columns.Add(VALUEDBColumn)

		End Sub


		''' <summary>
		''' New rows are keyed with their RowIdentifier; ABFRRow.USERDATAENIDBER_Row then replaces
		''' that key with a GUID before adding the row.
		''' </summary>
		Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result.Item(PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New USERDATAENIDBERRow(Me))
		End Function

		Public Overrides ReadOnly Property RowType() As Type
			Get
				Return GetType(USERDATAENIDBERRow)
			End Get
		End Property


		''' <summary>
		''' Reports PersistIfEmpty, unlike the parent ABFR table's InMemory.
		''' </summary>
		Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
			Get
				Return PatConstants.enumTableKind.PersistIfEmpty
			End Get
		End Property

		''' <summary>
		''' Typed accessors over the 13 columns; each casts _container to USERDATAENIDBERTable, so
		''' the row must belong to that table.
		''' </summary>
		Public Class USERDATAENIDBERRow
			Inherits ObroFen.Data.ModelRow

			Public Sub New(table As USERDATAENIDBERTable)
				MyBase.New(table)
			End Sub

			Public Property PKEY() As String
				Get
					Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn, Value)
				End Set
			End Property
			Public Property REFPKEY() As String
				Get
					Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, Value)
				End Set
			End Property
			Public Property IDX() As Integer
				Get
					Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDXColumn)
				End Get
				Set(ByVal Value As Integer)
					Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDXColumn, Value)
				End Set
			End Property
			Public Property ID() As String
				Get
					Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDColumn, Value)
				End Set
			End Property
			Public Property IDFIC() As String
				Get
					Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn, Value)
				End Set
			End Property
			Public Property IDQMODE() As String
				Get
					Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn, Value)
				End Set
			End Property
			Public Property IDINFOCONDPARAM() As String
				Get
					Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, Value)
				End Set
			End Property
			Public Property IDDB() As String
				Get
					Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn, Value)
				End Set
			End Property
			''' <summary>
			''' VALUE backs LastModifiedBy_DESC and is written together with VALUEDB by the
			''' LastModifiedBy setter.
			''' </summary>
			Public Property VALUE() As String
				Get
					Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn, Value)
				End Set
			End Property
			Public Property VALUEFIC() As String
				Get
					Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn, Value)
				End Set
			End Property
			Public Property VALUEQMODE() As String
				Get
					Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn, Value)
				End Set
			End Property
			Public Property VALUEINFOCONDPARAM() As String
				Get
					Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, Value)
				End Set
			End Property
			''' <summary>
			''' VALUEDB is what LastModifiedBy returns and what its setter compares with before
			''' writing.
			''' </summary>
			Public Property VALUEDB() As String
				Get
					Return Me.Get(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn, Value)
				End Set
			End Property

		End Class

	End Class

	''' <summary>
	''' Same layout and behaviour as USERDATAENIDBERTable, registered under "USERDATZUIDBER" and
	''' read by ABFRRow through USERDATZUIDBER_Row for Author and Author_DESC.
	''' </summary>
	Public Class USERDATZUIDBERTable
		Inherits ObroFen.Data.Specialized.ModelTable

		Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
		Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
		Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
		Public ReadOnly IDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("ID")
		Public ReadOnly IDFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDFIC")
		Public ReadOnly IDQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDQMODE")
		Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDINFOCONDPARAM")
		Public ReadOnly IDDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDDB")
		Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")
		Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")
		Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")
		Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
		Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")

		Protected Sub New()
			MyBase.New("USERDATZUIDBER")
			AddColumns()
			InitClass()
		End Sub
		''' <summary>
		''' Called from ABFRTable.CreateChildTables with the parent table, under the name the
		''' parent's relation refers to.
		''' </summary>
		Public Sub New(parentTable As ABFRTable)
			MyBase.New("USERDATZUIDBER", parentTable)
			AddColumns()
			InitClass()
		End Sub

		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Return InitClone(New USERDATZUIDBERTable())
		End Function

		Protected Sub AddColumns()

			Columns.Add(PKEYColumn)
			Columns.Add(REFPKEYColumn)
			Columns.Add(IDXColumn)
			Columns.Add(IDColumn)
			Columns.Add(IDFICColumn)
			Columns.Add(IDQMODEColumn)
			Columns.Add(IDINFOCONDPARAMColumn)
			Columns.Add(IDDBColumn)
			Columns.Add(VALUEColumn)
			Columns.Add(VALUEFICColumn)
			Columns.Add(VALUEQMODEColumn)
			Columns.Add(VALUEINFOCONDPARAMColumn)
			Columns.Add(VALUEDBColumn)

		End Sub


		''' <summary>
		''' Keys new rows with RowIdentifier; the ABFRRow accessor overwrites that key with a GUID
		''' before adding the row.
		''' </summary>
		Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result.Item(PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New USERDATZUIDBERRow(Me))
		End Function

		Public Overrides ReadOnly Property RowType() As Type
			Get
				Return GetType(USERDATZUIDBERRow)
			End Get
		End Property


		''' <summary>
		''' PersistIfEmpty, like the other user-data table.
		''' </summary>
		Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
			Get
				Return PatConstants.enumTableKind.PersistIfEmpty
			End Get
		End Property

		''' <summary>
		''' Typed accessors over the 13 columns, each casting _container to USERDATZUIDBERTable.
		''' </summary>
		Public Class USERDATZUIDBERRow
			Inherits ObroFen.Data.ModelRow

			Public Sub New(table As USERDATZUIDBERTable)
				MyBase.New(table)
			End Sub

			Public Property PKEY() As String
				Get
					Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn, Value)
				End Set
			End Property
			Public Property REFPKEY() As String
				Get
					Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn, Value)
				End Set
			End Property
			Public Property IDX() As Integer
				Get
					Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDXColumn)
				End Get
				Set(ByVal Value As Integer)
					Me.Set(DirectCast(_container, USERDATZUIDBERTable).IDXColumn, Value)
				End Set
			End Property
			Public Property ID() As String
				Get
					Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(DirectCast(_container, USERDATZUIDBERTable).IDColumn, Value)
				End Set
			End Property
			Public Property IDFIC() As String
				Get
					Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn, Value)
				End Set
			End Property
			Public Property IDQMODE() As String
				Get
					Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn, Value)
				End Set
			End Property
			Public Property IDINFOCONDPARAM() As String
				Get
					Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, Value)
				End Set
			End Property
			Public Property IDDB() As String
				Get
					Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn, Value)
				End Set
			End Property
			''' <summary>
			''' VALUE backs Author_DESC and is written together with VALUEDB by the Author setter.
			''' </summary>
			Public Property VALUE() As String
				Get
					Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn, Value)
				End Set
			End Property
			Public Property VALUEFIC() As String
				Get
					Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn, Value)
				End Set
			End Property
			Public Property VALUEQMODE() As String
				Get
					Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn, Value)
				End Set
			End Property
			Public Property VALUEINFOCONDPARAM() As String
				Get
					Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, Value)
				End Set
			End Property
			''' <summary>
			''' VALUEDB backs Author and is compared with the new value before the Author setter
			''' writes.
			''' </summary>
			Public Property VALUEDB() As String
				Get
					Return Me.Get(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn, Value)
				End Set
			End Property

		End Class

	End Class
#End Region ' ABFRTable

#Region " ABFRRowView "

	Partial Public Class ABFRRowView
		Inherits ModelRowView

		''' <summary>
		''' Each property of ABFRRowView casts _container to ABFRView and goes through that view's
		''' column, so reads and writes land in the ABFRTable column the view wraps. DisplayName
		''' from System.ComponentModel sets the name property descriptors report, for example to a
		''' grid, and here drops the "ABFR_" prefix, so the label is ALERTLIMIT while code uses
		''' ABFR_ALERTLIMIT.
		''' </summary>
		<DisplayName("ALERTLIMIT")> _
		Public Property ABFR_ALERTLIMIT() As Double
			Get
				Return Me.Get(DirectCast(_container, ABFRView).ABFR_ALERTLIMITColumn)
			End Get
			Set(ByVal Value As Double)
				Me.Set(DirectCast(_container, ABFRView).ABFR_ALERTLIMITColumn, Value)
			End Set
		End Property
		<DisplayName("ARCFRM")> _
		Public Property ABFR_ARCFRM() As String
			Get
				Return Me.Get(DirectCast(_container, ABFRView).ABFR_ARCFRMColumn)
			End Get
			Set(ByVal Value As String)
				Me.Set(DirectCast(_container, ABFRView).ABFR_ARCFRMColumn, Value)
			End Set
		End Property
		<DisplayName("AUSFMODUS")> _
		Public Property ABFR_AUSFMODUS() As String
			Get
				Return Me.Get(DirectCast(_container, ABFRView).ABFR_AUSFMODUSColumn)
			End Get
			Set(ByVal Value As String)
				Me.Set(DirectCast(_container, ABFRView).ABFR_AUSFMODUSColumn, Value)
			End Set
		End Property
		<DisplayName("BARCMODE")> _
		Public Property ABFR_BARCMODE() As Integer
			Get
				Return Me.Get(DirectCast(_container, ABFRView).ABFR_BARCMODEColumn)
			End Get
			Set(ByVal Value As Integer)
				Me.Set(DirectCast(_container, ABFRView).ABFR_BARCMODEColumn, Value)
			End Set
		End Property
		<DisplayName("BEREGRU")> _
		Public Property ABFR_BEREGRU() As String
			Get
				Return Me.Get(DirectCast(_container, ABFRView).ABFR_BEREGRUColumn)
			End Get
			Set(ByVal Value As String)
				Me.Set(DirectCast(_container, ABFRView).ABFR_BEREGRUColumn, Value)
			End Set
		End Property
		<DisplayName("BEZEICHNUNG")> _
		Public Property ABFR_BEZEICHNUNG() As String
			Get
				Return Me.Get(DirectCast(_container, ABFRView).ABFR_BEZEICHNUNGColumn)
			End Get
			Set(ByVal Value As String)
				Me.Set(DirectCast(_container, ABFRView).ABFR_BEZEICHNUNGColumn, Value)
			End Set
		End Property
		<DisplayName("CLOSELIST")> _
		Public Property ABFR_CLOSELIST() As Integer
			Get
				Return Me.Get(DirectCast(_container, ABFRView).ABFR_CLOSELISTColumn)
			End Get
			Set(ByVal Value As Integer)
				Me.Set(DirectCast(_container, ABFRView).ABFR_CLOSELISTColumn, Value)
			End Set
		End Property
		<DisplayName("DATUMÄN1")> _
		Public Property ABFR_DATUMÄN1() As Date
			Get
				Return Me.Get(DirectCast(_container, ABFRView).ABFR_DATUMÄN1Column)
			End Get
			Set(ByVal Value As Date)
				Me.Set(DirectCast(_container, ABFRView).ABFR_DATUMÄN1Column, Value)
			End Set
		End Property
		<DisplayName("DATUMÄN2")> _
		Public Property ABFR_DATUMÄN2() As Date
			Get
				Return Me.Get(DirectCast(_container, ABFRView).ABFR_DATUMÄN2Column)
			End Get
			Set(ByVal Value As Date)
				Me.Set(DirectCast(_container, ABFRView).ABFR_DATUMÄN2Column, Value)
			End Set
		End Property
		<DisplayName("DATUMÄN3")> _
		Public Property ABFR_DATUMÄN3() As Date
			Get
				Return Me.Get(DirectCast(_container, ABFRView).ABFR_DATUMÄN3Column)
			End Get
			Set(ByVal Value As Date)
				Me.Set(DirectCast(_container, ABFRView).ABFR_DATUMÄN3Column, Value)
			End Set
		End Property
		<DisplayName("DATUMZU")> _
		Public Property ABFR_DATUMZU() As Date
			Get
				Return Me.Get(DirectCast(_container, ABFRView).ABFR_DATUMZUColumn)
			End Get
			Set(ByVal Value As Date)
				Me.Set(DirectCast(_container, ABFRView).ABFR_DATUMZUColumn, Value)
			End Set
		End Property
		<DisplayName("DLGTXTBEARB")> _
		Public Property ABFR_DLGTXTBEARB() As Integer
			Get
				Return Me.Get(DirectCast(_container, ABFRView).ABFR_DLGTXTBEARBColumn)
			End Get
			Set(ByVal Value As Integer)
				Me.Set(DirectCast(_container, ABFRView).ABFR_DLGTXTBEARBColumn, Value)
			End Set
		End Property
		<DisplayName("DRUVORL")> _
		Public Property ABFR_DRUVORL() As String
			Get
				Return Me.Get(DirectCast(_container, ABFRView).ABFR_DRUVORLColumn)
			End Get
			Set(ByVal Value As String)
				Me.Set(DirectCast(_container, ABFRView).ABFR_DRUVORLColumn, Value)
			End Set
		End Property
		<DisplayName("FOBR")> _
		Public Property ABFR_FOBR() As String
			Get
				Return Me.Get(DirectCast(_container, ABFRView).ABFR_FOBRColumn)
			End Get
			Set(ByVal Value As String)
				Me.Set(DirectCast(_container, ABFRView).ABFR_FOBRColumn, Value)
			End Set
		End Property
		<DisplayName("LISTID")> _
		Public Property ABFR_LISTID() As String
			Get
				Return Me.Get(DirectCast(_container, ABFRView).ABFR_LISTIDColumn)
			End Get
			Set(ByVal Value As String)
				Me.Set(DirectCast(_container, ABFRView).ABFR_LISTIDColumn, Value)
			End Set
		End Property
		<DisplayName("MANVERKN")> _
		Public Property ABFR_MANVERKN() As Integer
			Get
				Return Me.Get(DirectCast(_container, ABFRView).ABFR_MANVERKNColumn)
			End Get
			Set(ByVal Value As Integer)
				Me.Set(DirectCast(_container, ABFRView).ABFR_MANVERKNColumn, Value)
			End Set
		End Property
		<DisplayName("MEHRZWECKFELD")> _
		Public Property ABFR_MEHRZWECKFELD() As String
			Get
				Return Me.Get(DirectCast(_container, ABFRView).ABFR_MEHRZWECKFELDColumn)
			End Get
			Set(ByVal Value As String)
				Me.Set(DirectCast(_container, ABFRView).ABFR_MEHRZWECKFELDColumn, Value)
			End Set
		End Property
		<DisplayName("MODVERKN")> _
		Public Property ABFR_MODVERKN() As Integer
			Get
				Return Me.Get(DirectCast(_container, ABFRView).ABFR_MODVERKNColumn)
			End Get
			Set(ByVal Value As Integer)
				Me.Set(DirectCast(_container, ABFRView).ABFR_MODVERKNColumn, Value)
			End Set
		End Property
		<DisplayName("PFLEGEPROFIMODUS")> _
		Public Property ABFR_PFLEGEPROFIMODUS() As Integer
			Get
				Return Me.Get(DirectCast(_container, ABFRView).ABFR_PFLEGEPROFIMODUSColumn)
			End Get
			Set(ByVal Value As Integer)
				Me.Set(DirectCast(_container, ABFRView).ABFR_PFLEGEPROFIMODUSColumn, Value)
			End Set
		End Property
		<DisplayName("PFLEGEVERKN")> _
		Public Property ABFR_PFLEGEVERKN() As String
			Get
				Return Me.Get(DirectCast(_container, ABFRView).ABFR_PFLEGEVERKNColumn)
			End Get
			Set(ByVal Value As String)
				Me.Set(DirectCast(_container, ABFRView).ABFR_PFLEGEVERKNColumn, Value)
			End Set
		End Property
		''' <summary>
		''' Writing ABFR_PKEY changes the key of the underlying ABFR record; from then on ABFRRow's
		''' child accessors match children by REFPKEY against the new value.
		''' </summary>
		<DisplayName("PKEY")> _
		Public Property ABFR_PKEY() As String
			Get
				Return Me.Get(DirectCast(_container, ABFRView).ABFR_PKEYColumn)
			End Get
			Set(ByVal Value As String)
				Me.Set(DirectCast(_container, ABFRView).ABFR_PKEYColumn, Value)
			End Set
		End Property
		<DisplayName("QUER")> _
		Public Property ABFR_QUER() As Integer
			Get
				Return Me.Get(DirectCast(_container, ABFRView).ABFR_QUERColumn)
			End Get
			Set(ByVal Value As Integer)
				Me.Set(DirectCast(_container, ABFRView).ABFR_QUERColumn, Value)
			End Set
		End Property
		<DisplayName("SORTFEST")> _
		Public Property ABFR_SORTFEST() As Integer
			Get
				Return Me.Get(DirectCast(_container, ABFRView).ABFR_SORTFESTColumn)
			End Get
			Set(ByVal Value As Integer)
				Me.Set(DirectCast(_container, ABFRView).ABFR_SORTFESTColumn, Value)
			End Set
		End Property
		<DisplayName("SQLTOP")> _
		Public Property ABFR_SQLTOP() As Double
			Get
				Return Me.Get(DirectCast(_container, ABFRView).ABFR_SQLTOPColumn)
			End Get
			Set(ByVal Value As Double)
				Me.Set(DirectCast(_container, ABFRView).ABFR_SQLTOPColumn, Value)
			End Set
		End Property
		<DisplayName("USERÄN1")> _
		Public Property ABFR_USERÄN1() As String
			Get
				Return Me.Get(DirectCast(_container, ABFRView).ABFR_USERÄN1Column)
			End Get
			Set(ByVal Value As String)
				Me.Set(DirectCast(_container, ABFRView).ABFR_USERÄN1Column, Value)
			End Set
		End Property
		<DisplayName("USERÄN2")> _
		Public Property ABFR_USERÄN2() As String
			Get
				Return Me.Get(DirectCast(_container, ABFRView).ABFR_USERÄN2Column)
			End Get
			Set(ByVal Value As String)
				Me.Set(DirectCast(_container, ABFRView).ABFR_USERÄN2Column, Value)
			End Set
		End Property
		<DisplayName("USERÄN3")> _
		Public Property ABFR_USERÄN3() As String
			Get
				Return Me.Get(DirectCast(_container, ABFRView).ABFR_USERÄN3Column)
			End Get
			Set(ByVal Value As String)
				Me.Set(DirectCast(_container, ABFRView).ABFR_USERÄN3Column, Value)
			End Set
		End Property
		<DisplayName("USERZU")> _
		Public Property ABFR_USERZU() As String
			Get
				Return Me.Get(DirectCast(_container, ABFRView).ABFR_USERZUColumn)
			End Get
			Set(ByVal Value As String)
				Me.Set(DirectCast(_container, ABFRView).ABFR_USERZUColumn, Value)
			End Set
		End Property
		<DisplayName("UTITEL")> _
		Public Property ABFR_UTITEL() As String
			Get
				Return Me.Get(DirectCast(_container, ABFRView).ABFR_UTITELColumn)
			End Get
			Set(ByVal Value As String)
				Me.Set(DirectCast(_container, ABFRView).ABFR_UTITELColumn, Value)
			End Set
		End Property
		<DisplayName("VERKN")> _
		Public Property ABFR_VERKN() As String
			Get
				Return Me.Get(DirectCast(_container, ABFRView).ABFR_VERKNColumn)
			End Get
			Set(ByVal Value As String)
				Me.Set(DirectCast(_container, ABFRView).ABFR_VERKNColumn, Value)
			End Set
		End Property
		<DisplayName("VORSCHAU")> _
		Public Property ABFR_VORSCHAU() As String
			Get
				Return Me.Get(DirectCast(_container, ABFRView).ABFR_VORSCHAUColumn)
			End Get
			Set(ByVal Value As String)
				Me.Set(DirectCast(_container, ABFRView).ABFR_VORSCHAUColumn, Value)
			End Set
		End Property
		<DisplayName("VORSCHAU2")> _
		Public Property ABFR_VORSCHAU2() As String
			Get
				Return Me.Get(DirectCast(_container, ABFRView).ABFR_VORSCHAU2Column)
			End Get
			Set(ByVal Value As String)
				Me.Set(DirectCast(_container, ABFRView).ABFR_VORSCHAU2Column, Value)
			End Set
		End Property
		<DisplayName("WFTABID")> _
		Public Property ABFR_WFTABID() As String
			Get
				Return Me.Get(DirectCast(_container, ABFRView).ABFR_WFTABIDColumn)
			End Get
			Set(ByVal Value As String)
				Me.Set(DirectCast(_container, ABFRView).ABFR_WFTABIDColumn, Value)
			End Set
		End Property
		<DisplayName("WOFLABS")> _
		Public Property ABFR_WOFLABS() As String
			Get
				Return Me.Get(DirectCast(_container, ABFRView).ABFR_WOFLABSColumn)
			End Get
			Set(ByVal Value As String)
				Me.Set(DirectCast(_container, ABFRView).ABFR_WOFLABSColumn, Value)
			End Set
		End Property
		<DisplayName("WOFLDLG")> _
		Public Property ABFR_WOFLDLG() As Integer
			Get
				Return Me.Get(DirectCast(_container, ABFRView).ABFR_WOFLDLGColumn)
			End Get
			Set(ByVal Value As Integer)
				Me.Set(DirectCast(_container, ABFRView).ABFR_WOFLDLGColumn, Value)
			End Set
		End Property
		<DisplayName("WOFLID")> _
		Public Property ABFR_WOFLID() As String
			Get
				Return Me.Get(DirectCast(_container, ABFRView).ABFR_WOFLIDColumn)
			End Get
			Set(ByVal Value As String)
				Me.Set(DirectCast(_container, ABFRView).ABFR_WOFLIDColumn, Value)
			End Set
		End Property
		''' <summary>
		''' VALUE is labelled "VERGLOPER_DESC" and VALUEDB carries the bare "VERGLOPER", the same
		''' pairing of VALUE with a _DESC name that LastModifiedBy_DESC and Author_DESC use on
		''' ABFRRow.
		''' </summary>
		<DisplayName("VERGLOPER_DESC")> _
		Public Property VERGLOPER_VALUE() As String
			Get
				Return Me.Get(DirectCast(_container, ABFRView).VERGLOPER_VALUEColumn)
			End Get
			Set(ByVal Value As String)
				Me.Set(DirectCast(_container, ABFRView).VERGLOPER_VALUEColumn, Value)
			End Set
		End Property
		<DisplayName("VERGLOPER")> _
		Public Property VERGLOPER_VALUEDB() As String
			Get
				Return Me.Get(DirectCast(_container, ABFRView).VERGLOPER_VALUEDBColumn)
			End Get
			Set(ByVal Value As String)
				Me.Set(DirectCast(_container, ABFRView).VERGLOPER_VALUEDBColumn, Value)
			End Set
		End Property
		''' <summary>
		''' The remaining VERGLOPER properties keep their property name as display name.
		''' </summary>
		<DisplayName("VERGLOPER_VALUEFIC")> _
		Public Property VERGLOPER_VALUEFIC() As String
			Get
				Return Me.Get(DirectCast(_container, ABFRView).VERGLOPER_VALUEFICColumn)
			End Get
			Set(ByVal Value As String)
				Me.Set(DirectCast(_container, ABFRView).VERGLOPER_VALUEFICColumn, Value)
			End Set
		End Property
		<DisplayName("VERGLOPER_VALUEINFOCONDPARAM")> _
		Public Property VERGLOPER_VALUEINFOCONDPARAM() As String
			Get
				Return Me.Get(DirectCast(_container, ABFRView).VERGLOPER_VALUEINFOCONDPARAMColumn)
			End Get
			Set(ByVal Value As String)
				Me.Set(DirectCast(_container, ABFRView).VERGLOPER_VALUEINFOCONDPARAMColumn, Value)
			End Set
		End Property
		<DisplayName("VERGLOPER_VALUEQMODE")> _
		Public Property VERGLOPER_VALUEQMODE() As String
			Get
				Return Me.Get(DirectCast(_container, ABFRView).VERGLOPER_VALUEQMODEColumn)
			End Get
			Set(ByVal Value As String)
				Me.Set(DirectCast(_container, ABFRView).VERGLOPER_VALUEQMODEColumn, Value)
			End Set
		End Property
	End Class

#End Region ' ABFRRowView

End Class
End Namespace
