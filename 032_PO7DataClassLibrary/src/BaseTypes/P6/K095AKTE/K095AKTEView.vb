' Defines a typed data model for the K095AKTE table: a storage table with a fixed column set and
' typed row accessors, two child tables linked to it through REFPKEY, and a view whose columns
' wrap the table columns under K095AKTE_-prefixed names. Building the table from a document adds
' its columns, creates both child tables and then relates the parent PKEY to each child's REFPKEY,
' so columns and children must exist before the relations are made. View rows wrap table rows, and
' the row-view properties read and write through the view columns. Each table row reaches its
' first companion row in either child table on demand, creating it when missing, and exposes
' LastModifiedBy and Author as strings kept in those companion rows.
Option Strict On
Option Explicit On
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Common

Namespace BaseTypes.P6.K095AKTE
	
	''' <summary>
	''' View over the K095AKTE table. CreateColumns builds each view column from the table column
	''' with the same base name, and NewRow wraps each inner table row in a K095AKTERowView. Typed
	''' access therefore runs from the view column to the table column to the row's storage.
	''' </summary>
	Public Class K095AKTEView
		Inherits ObroFen.Data.Specialized.ModelView
		
		''' <summary>
		''' Wrappers for every table column except SORTIERFELD, which has no view counterpart and is
		''' reached only through K095AKTETable.K095AKTERow. Each field stays Nothing until
		''' CreateColumns assigns it, so the public accessors below return Nothing if they are read
		''' before that.
		''' </summary>
		Protected _K095AKTE_ACTVALUENOTDELETEColumn As ModelColumn(Of Integer, Integer)
		Protected _K095AKTE_AUTOCHECKEDColumn As ModelColumn(Of Integer, Integer)
		Protected _K095AKTE_AUTOWENNEMPTYColumn As ModelColumn(Of Integer, Integer)
		Protected _K095AKTE_AUTOWENNGESETZTColumn As ModelColumn(Of Integer, Integer)
		Protected _K095AKTE_BEZEICHNUNGColumn As ModelColumn(Of String, String)
		''' <summary>
		''' The three color wrappers default to Double.NaN, the same as the table columns. NaN is
		''' unequal to every value including itself, so tests on these values need Double.IsNaN
		''' rather than =.
		''' </summary>
		Protected _K095AKTE_COLORCHECKEDColumn As ModelColumn(Of Double, Double)
		Protected _K095AKTE_COLORUNCHECKEDColumn As ModelColumn(Of Double, Double)
		Protected _K095AKTE_COLORUNDEFINEDColumn As ModelColumn(Of Double, Double)
		''' <summary>
		''' Date wrappers default to Date.MinValue, matching the table columns, so an unset date
		''' shows as Date.MinValue rather than as Nothing.
		''' </summary>
		Protected _K095AKTE_DATUMÄN1Column As ModelColumn(Of Date, Date)
		Protected _K095AKTE_DATUMÄN2Column As ModelColumn(Of Date, Date)
		Protected _K095AKTE_DATUMÄN3Column As ModelColumn(Of Date, Date)
		Protected _K095AKTE_DATUMZUColumn As ModelColumn(Of Date, Date)
		Protected _K095AKTE_FESTPROGColumn As ModelColumn(Of Integer, Integer)
		Protected _K095AKTE_KENNWORTColumn As ModelColumn(Of String, String)
		Protected _K095AKTE_MITADRSColumn As ModelColumn(Of Integer, Integer)
		Protected _K095AKTE_MITDATUMColumn As ModelColumn(Of Integer, Integer)
		Protected _K095AKTE_MITVIELZColumn As ModelColumn(Of Integer, Integer)
		Protected _K095AKTE_OHNEDATUMColumn As ModelColumn(Of Integer, Integer)
		Protected _K095AKTE_PKEYColumn As ModelColumn(Of String, String)
		Protected _K095AKTE_RANGBETRTXTColumn As ModelColumn(Of String, String)
		Protected _K095AKTE_STATUSDSColumn As ModelColumn(Of String, String)
		Protected _K095AKTE_TOOLTIPTEXTColumn As ModelColumn(Of String, String)
		Protected _K095AKTE_USERÄN1Column As ModelColumn(Of String, String)
		Protected _K095AKTE_USERÄN2Column As ModelColumn(Of String, String)
		Protected _K095AKTE_USERÄN3Column As ModelColumn(Of String, String)
		Protected _K095AKTE_USERZUColumn As ModelColumn(Of String, String)
		
		''' <summary>
		''' Builds a fresh K095AKTETable bound to the document, which also creates both child tables
		''' and their relations. It then chains to the table constructor below.
		''' </summary>
		Public Sub New(document As K095AKTEDocument)
			Me.New(New K095AKTETable(document))
		End Sub
		
		''' <summary>
		''' Binds the view to an existing table under the name K095AKTE. CreateColumns later looks
		''' the table up in _tables by this same name, so the two strings must stay equal.
		''' </summary>
		Public Sub New(mt As K095AKTETable)
			MyBase.New("K095AKTE", mt)
		End Sub
		
		''' <summary>
		''' Builds the view for the rows related to a parent row view through the given relation,
		''' again under the name K095AKTE, so CreateColumns can find the table the same way.
		''' </summary>
		Public Sub New(parentRow As K095AKTERowView, relation As ModelRelation)
			MyBase.New("K095AKTE", parentRow, relation)
		End Sub
		
		''' <summary>
		''' Same as the row-view overload, but takes a plain table row as the parent.
		''' </summary>
		Public Sub New(parentRow As K095AKTETable.K095AKTERow, relation As ModelRelation)
			MyBase.New("K095AKTE", parentRow, relation)
		End Sub
		
		''' <summary>
		''' Creates one view column per table column and registers it in Columns. Each wrapper gets
		''' its public name with the K095AKTE_ prefix, the underlying table column, Nothing as the
		''' third argument, and the same last argument the table column carries (0, Nothing,
		''' Double.NaN or Date.MinValue).
		''' </summary>
		Protected Overrides Sub CreateColumns()
			' The CType needs the entry stored under K095AKTE to be a K095AKTETable; any other
			' table type throws InvalidCastException here, before any column is built. Inside the
			' With block, each .XxxColumn refers to a public column field of that table.
			With CType(_tables.Value("K095AKTE"), K095AKTETable)
				' Wrappers are added in alphabetical order of their names, not in the order used
				' by the table's AddColumns. View column positions therefore differ from table
				' column positions.
				_K095AKTE_ACTVALUENOTDELETEColumn = New ModelColumn(Of Integer, Integer)("K095AKTE_ACTVALUENOTDELETE", .ACTVALUENOTDELETEColumn, Nothing, 0)
				Columns.Add(_K095AKTE_ACTVALUENOTDELETEColumn)
				_K095AKTE_AUTOCHECKEDColumn = New ModelColumn(Of Integer, Integer)("K095AKTE_AUTOCHECKED", .AUTOCHECKEDColumn, Nothing, 0)
				Columns.Add(_K095AKTE_AUTOCHECKEDColumn)
				_K095AKTE_AUTOWENNEMPTYColumn = New ModelColumn(Of Integer, Integer)("K095AKTE_AUTOWENNEMPTY", .AUTOWENNEMPTYColumn, Nothing, 0)
				Columns.Add(_K095AKTE_AUTOWENNEMPTYColumn)
				_K095AKTE_AUTOWENNGESETZTColumn = New ModelColumn(Of Integer, Integer)("K095AKTE_AUTOWENNGESETZT", .AUTOWENNGESETZTColumn, Nothing, 0)
				Columns.Add(_K095AKTE_AUTOWENNGESETZTColumn)
				_K095AKTE_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("K095AKTE_BEZEICHNUNG", .BEZEICHNUNGColumn, Nothing, Nothing)
				Columns.Add(_K095AKTE_BEZEICHNUNGColumn)
				_K095AKTE_COLORCHECKEDColumn = New ModelColumn(Of Double, Double)("K095AKTE_COLORCHECKED", .COLORCHECKEDColumn, Nothing, Double.NaN)
				Columns.Add(_K095AKTE_COLORCHECKEDColumn)
				_K095AKTE_COLORUNCHECKEDColumn = New ModelColumn(Of Double, Double)("K095AKTE_COLORUNCHECKED", .COLORUNCHECKEDColumn, Nothing, Double.NaN)
				Columns.Add(_K095AKTE_COLORUNCHECKEDColumn)
				_K095AKTE_COLORUNDEFINEDColumn = New ModelColumn(Of Double, Double)("K095AKTE_COLORUNDEFINED", .COLORUNDEFINEDColumn, Nothing, Double.NaN)
				Columns.Add(_K095AKTE_COLORUNDEFINEDColumn)
				_K095AKTE_DATUMÄN1Column = New ModelColumn(Of Date, Date)("K095AKTE_DATUMÄN1", .DATUMÄN1Column, Nothing, Date.MinValue)
				Columns.Add(_K095AKTE_DATUMÄN1Column)
				_K095AKTE_DATUMÄN2Column = New ModelColumn(Of Date, Date)("K095AKTE_DATUMÄN2", .DATUMÄN2Column, Nothing, Date.MinValue)
				Columns.Add(_K095AKTE_DATUMÄN2Column)
				_K095AKTE_DATUMÄN3Column = New ModelColumn(Of Date, Date)("K095AKTE_DATUMÄN3", .DATUMÄN3Column, Nothing, Date.MinValue)
				Columns.Add(_K095AKTE_DATUMÄN3Column)
				_K095AKTE_DATUMZUColumn = New ModelColumn(Of Date, Date)("K095AKTE_DATUMZU", .DATUMZUColumn, Nothing, Date.MinValue)
				Columns.Add(_K095AKTE_DATUMZUColumn)
				_K095AKTE_FESTPROGColumn = New ModelColumn(Of Integer, Integer)("K095AKTE_FESTPROG", .FESTPROGColumn, Nothing, 0)
				Columns.Add(_K095AKTE_FESTPROGColumn)
				_K095AKTE_KENNWORTColumn = New ModelColumn(Of String, String)("K095AKTE_KENNWORT", .KENNWORTColumn, Nothing, Nothing)
				Columns.Add(_K095AKTE_KENNWORTColumn)
				_K095AKTE_MITADRSColumn = New ModelColumn(Of Integer, Integer)("K095AKTE_MITADRS", .MITADRSColumn, Nothing, 0)
				Columns.Add(_K095AKTE_MITADRSColumn)
				_K095AKTE_MITDATUMColumn = New ModelColumn(Of Integer, Integer)("K095AKTE_MITDATUM", .MITDATUMColumn, Nothing, 0)
				Columns.Add(_K095AKTE_MITDATUMColumn)
				_K095AKTE_MITVIELZColumn = New ModelColumn(Of Integer, Integer)("K095AKTE_MITVIELZ", .MITVIELZColumn, Nothing, 0)
				Columns.Add(_K095AKTE_MITVIELZColumn)
				_K095AKTE_OHNEDATUMColumn = New ModelColumn(Of Integer, Integer)("K095AKTE_OHNEDATUM", .OHNEDATUMColumn, Nothing, 0)
				Columns.Add(_K095AKTE_OHNEDATUMColumn)
				' PKEY is wrapped like any other string column; the IsPKey flag is set only on the
				' table's own column field.
				_K095AKTE_PKEYColumn = New ModelColumn(Of String, String)("K095AKTE_PKEY", .PKEYColumn, Nothing, Nothing)
				Columns.Add(_K095AKTE_PKEYColumn)
				_K095AKTE_RANGBETRTXTColumn = New ModelColumn(Of String, String)("K095AKTE_RANGBETRTXT", .RANGBETRTXTColumn, Nothing, Nothing)
				Columns.Add(_K095AKTE_RANGBETRTXTColumn)
				_K095AKTE_STATUSDSColumn = New ModelColumn(Of String, String)("K095AKTE_STATUSDS", .STATUSDSColumn, Nothing, Nothing)
				Columns.Add(_K095AKTE_STATUSDSColumn)
				_K095AKTE_TOOLTIPTEXTColumn = New ModelColumn(Of String, String)("K095AKTE_TOOLTIPTEXT", .TOOLTIPTEXTColumn, Nothing, Nothing)
				Columns.Add(_K095AKTE_TOOLTIPTEXTColumn)
				_K095AKTE_USERÄN1Column = New ModelColumn(Of String, String)("K095AKTE_USERÄN1", .USERÄN1Column, Nothing, Nothing)
				Columns.Add(_K095AKTE_USERÄN1Column)
				_K095AKTE_USERÄN2Column = New ModelColumn(Of String, String)("K095AKTE_USERÄN2", .USERÄN2Column, Nothing, Nothing)
				Columns.Add(_K095AKTE_USERÄN2Column)
				_K095AKTE_USERÄN3Column = New ModelColumn(Of String, String)("K095AKTE_USERÄN3", .USERÄN3Column, Nothing, Nothing)
				Columns.Add(_K095AKTE_USERÄN3Column)
				_K095AKTE_USERZUColumn = New ModelColumn(Of String, String)("K095AKTE_USERZU", .USERZUColumn, Nothing, Nothing)
				Columns.Add(_K095AKTE_USERZUColumn)
			End With
		End Sub
		
		''' <summary>
		''' The accessors here expose the wrappers assigned in CreateColumns without building
		''' anything themselves. A caller that runs before CreateColumns gets Nothing back.
		''' </summary>
		Public ReadOnly Property K095AKTE_ACTVALUENOTDELETEColumn As ModelColumn(Of Integer, Integer)
			Get
				Return _K095AKTE_ACTVALUENOTDELETEColumn
			End Get
		End Property
		
		Public ReadOnly Property K095AKTE_AUTOCHECKEDColumn As ModelColumn(Of Integer, Integer)
			Get
				Return _K095AKTE_AUTOCHECKEDColumn
			End Get
		End Property
		
		Public ReadOnly Property K095AKTE_AUTOWENNEMPTYColumn As ModelColumn(Of Integer, Integer)
			Get
				Return _K095AKTE_AUTOWENNEMPTYColumn
			End Get
		End Property
		
		Public ReadOnly Property K095AKTE_AUTOWENNGESETZTColumn As ModelColumn(Of Integer, Integer)
			Get
				Return _K095AKTE_AUTOWENNGESETZTColumn
			End Get
		End Property
		
		Public ReadOnly Property K095AKTE_BEZEICHNUNGColumn As ModelColumn(Of String, String)
			Get
				Return _K095AKTE_BEZEICHNUNGColumn
			End Get
		End Property
		
		Public ReadOnly Property K095AKTE_COLORCHECKEDColumn As ModelColumn(Of Double, Double)
			Get
				Return _K095AKTE_COLORCHECKEDColumn
			End Get
		End Property
		
		Public ReadOnly Property K095AKTE_COLORUNCHECKEDColumn As ModelColumn(Of Double, Double)
			Get
				Return _K095AKTE_COLORUNCHECKEDColumn
			End Get
		End Property
		
		Public ReadOnly Property K095AKTE_COLORUNDEFINEDColumn As ModelColumn(Of Double, Double)
			Get
				Return _K095AKTE_COLORUNDEFINEDColumn
			End Get
		End Property
		
		Public ReadOnly Property K095AKTE_DATUMÄN1Column As ModelColumn(Of Date, Date)
			Get
				Return _K095AKTE_DATUMÄN1Column
			End Get
		End Property
		
		Public ReadOnly Property K095AKTE_DATUMÄN2Column As ModelColumn(Of Date, Date)
			Get
				Return _K095AKTE_DATUMÄN2Column
			End Get
		End Property
		
		Public ReadOnly Property K095AKTE_DATUMÄN3Column As ModelColumn(Of Date, Date)
			Get
				Return _K095AKTE_DATUMÄN3Column
			End Get
		End Property
		
		Public ReadOnly Property K095AKTE_DATUMZUColumn As ModelColumn(Of Date, Date)
			Get
				Return _K095AKTE_DATUMZUColumn
			End Get
		End Property
		
		Public ReadOnly Property K095AKTE_FESTPROGColumn As ModelColumn(Of Integer, Integer)
			Get
				Return _K095AKTE_FESTPROGColumn
			End Get
		End Property
		
		Public ReadOnly Property K095AKTE_KENNWORTColumn As ModelColumn(Of String, String)
			Get
				Return _K095AKTE_KENNWORTColumn
			End Get
		End Property
		
		Public ReadOnly Property K095AKTE_MITADRSColumn As ModelColumn(Of Integer, Integer)
			Get
				Return _K095AKTE_MITADRSColumn
			End Get
		End Property
		
		Public ReadOnly Property K095AKTE_MITDATUMColumn As ModelColumn(Of Integer, Integer)
			Get
				Return _K095AKTE_MITDATUMColumn
			End Get
		End Property
		
		Public ReadOnly Property K095AKTE_MITVIELZColumn As ModelColumn(Of Integer, Integer)
			Get
				Return _K095AKTE_MITVIELZColumn
			End Get
		End Property
		
		Public ReadOnly Property K095AKTE_OHNEDATUMColumn As ModelColumn(Of Integer, Integer)
			Get
				Return _K095AKTE_OHNEDATUMColumn
			End Get
		End Property
		
		Public ReadOnly Property K095AKTE_PKEYColumn As ModelColumn(Of String, String)
			Get
				Return _K095AKTE_PKEYColumn
			End Get
		End Property
		
		Public ReadOnly Property K095AKTE_RANGBETRTXTColumn As ModelColumn(Of String, String)
			Get
				Return _K095AKTE_RANGBETRTXTColumn
			End Get
		End Property
		
		Public ReadOnly Property K095AKTE_STATUSDSColumn As ModelColumn(Of String, String)
			Get
				Return _K095AKTE_STATUSDSColumn
			End Get
		End Property
		
		Public ReadOnly Property K095AKTE_TOOLTIPTEXTColumn As ModelColumn(Of String, String)
			Get
				Return _K095AKTE_TOOLTIPTEXTColumn
			End Get
		End Property
		
		Public ReadOnly Property K095AKTE_USERÄN1Column As ModelColumn(Of String, String)
			Get
				Return _K095AKTE_USERÄN1Column
			End Get
		End Property
		
		Public ReadOnly Property K095AKTE_USERÄN2Column As ModelColumn(Of String, String)
			Get
				Return _K095AKTE_USERÄN2Column
			End Get
		End Property
		
		Public ReadOnly Property K095AKTE_USERÄN3Column As ModelColumn(Of String, String)
			Get
				Return _K095AKTE_USERÄN3Column
			End Get
		End Property
		
		Public ReadOnly Property K095AKTE_USERZUColumn As ModelColumn(Of String, String)
			Get
				Return _K095AKTE_USERZUColumn
			End Get
		End Property
		
		''' <summary>
		''' The base view calls this to wrap each inner row. The cast requires inner rows to be
		''' K095AKTETable.K095AKTERow, which holds for rows produced by K095AKTETable.NewRow.
		''' </summary>
		Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
			Return New K095AKTERowView(Me, CType(innerRow, K095AKTETable.K095AKTERow))
		End Function
		
		''' <summary>
		''' Reports the same type that NewRow produces, so code handling rows generically can match
		''' the wrappers it receives.
		''' </summary>
		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(K095AKTERowView)
			End Get
		End Property
		
		''' <summary>
		''' Storage table for K095AKTE: 27 typed columns with PKEY as the primary key, its own row
		''' class, and two child tables that hold the strings behind LastModifiedBy and Author.
		''' </summary>
		Public Class K095AKTETable
			Inherits ObroFen.Data.Specialized.ModelTable
			
			''' <summary>
			''' The second argument of each column mirrors the last argument of the matching view
			''' wrapper in CreateColumns, so a change to one calls for the same change to the other.
			''' Only PKEY is flagged with IsPKey.
			''' </summary>
			Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			Public ReadOnly DATUMÄN1Column As New ModelColumn(Of Date)("DATUMÄN1", Date.MinValue)
			Public ReadOnly USERÄN1Column As New ModelColumn(Of String)("USERÄN1", Nothing)
			Public ReadOnly DATUMÄN2Column As New ModelColumn(Of Date)("DATUMÄN2", Date.MinValue)
			Public ReadOnly USERÄN2Column As New ModelColumn(Of String)("USERÄN2", Nothing)
			Public ReadOnly DATUMÄN3Column As New ModelColumn(Of Date)("DATUMÄN3", Date.MinValue)
			Public ReadOnly USERÄN3Column As New ModelColumn(Of String)("USERÄN3", Nothing)
			Public ReadOnly DATUMZUColumn As New ModelColumn(Of Date)("DATUMZU", Date.MinValue)
			Public ReadOnly USERZUColumn As New ModelColumn(Of String)("USERZU", Nothing)
			Public ReadOnly BEZEICHNUNGColumn As New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
			Public ReadOnly KENNWORTColumn As New ModelColumn(Of String)("KENNWORT", Nothing)
			Public ReadOnly FESTPROGColumn As New ModelColumn(Of Integer)("FESTPROG", 0)
			Public ReadOnly MITDATUMColumn As New ModelColumn(Of Integer)("MITDATUM", 0)
			Public ReadOnly OHNEDATUMColumn As New ModelColumn(Of Integer)("OHNEDATUM", 0)
			Public ReadOnly MITADRSColumn As New ModelColumn(Of Integer)("MITADRS", 0)
			Public ReadOnly MITVIELZColumn As New ModelColumn(Of Integer)("MITVIELZ", 0)
			Public ReadOnly AUTOCHECKEDColumn As New ModelColumn(Of Integer)("AUTOCHECKED", 0)
			Public ReadOnly TOOLTIPTEXTColumn As New ModelColumn(Of String)("TOOLTIPTEXT", Nothing)
			Public ReadOnly RANGBETRTXTColumn As New ModelColumn(Of String)("RANGBETRTXT", Nothing)
			Public ReadOnly AUTOWENNGESETZTColumn As New ModelColumn(Of Integer)("AUTOWENNGESETZT", 0)
			Public ReadOnly AUTOWENNEMPTYColumn As New ModelColumn(Of Integer)("AUTOWENNEMPTY", 0)
			Public ReadOnly ACTVALUENOTDELETEColumn As New ModelColumn(Of Integer)("ACTVALUENOTDELETE", 0)
			Public ReadOnly STATUSDSColumn As New ModelColumn(Of String)("STATUSDS", Nothing)
			Public ReadOnly COLORCHECKEDColumn As New ModelColumn(Of Double)("COLORCHECKED", Double.NaN)
			Public ReadOnly COLORUNCHECKEDColumn As New ModelColumn(Of Double)("COLORUNCHECKED", Double.NaN)
			Public ReadOnly COLORUNDEFINEDColumn As New ModelColumn(Of Double)("COLORUNDEFINED", Double.NaN)
			''' <summary>
			''' SORTIERFELD is the only column here that has no K095AKTE_ wrapper in the view.
			''' </summary>
			Public ReadOnly SORTIERFELDColumn As New ModelColumn(Of String)("SORTIERFELD", Nothing)
			
			''' <summary>
			''' Parameterless constructor used by Clone. It adds the columns and runs InitClass, but
			''' it creates no child tables and no relations itself.
			''' </summary>
			Protected Sub New()
				MyBase.New("K095AKTE")
				AddColumns()
				InitClass()
			End Sub
			
			''' <remarks>Initializes a new instance</remarks>
			Public Sub New(document As K095AKTEDocument)
				' Order matters here. AddColumns runs first because CreateRelation looks PKEY up
				' by name. CreateChildTables must come before the relations, because
				' Me.Column("USERDATAENIDBER", "REFPKEY") resolves a child table's column by table
				' name. InitClass runs last, once all columns and relations exist.
				MyBase.New("K095AKTE", document)
				AddColumns()
				CreateChildTables()
				' Pairs this table's PKEY with the child's REFPKEY. The companion-row lookups in
				' K095AKTERow search the child's REFPKEY index with the parent's PKEY, which is
				' the same pairing.
				CreateRelation("K095AKTE_USERDATAENIDBER", Columns.Column("PKEY"), Me.Column("USERDATAENIDBER", "REFPKEY"), True)
				CreateRelation("K095AKTE_USERDATZUIDBER", Columns.Column("PKEY"), Me.Column("USERDATZUIDBER", "REFPKEY"), True)
				InitClass()
			End Sub
			
			''' <remarks>Creates a new table of the same type with no parent.</remarks>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				' Starts from the protected constructor, so the new instance gets columns but no
				' document, child tables or relations from construction. InitClone receives it and
				' supplies the returned table.
				Return InitClone(New K095AKTETable)
			End Function
			
			''' <remarks>Adds the native columns.
			'''	    Called only from "new" methods of this class.
			'''	 </remarks>
			Protected Sub AddColumns()
				' The order of Columns.Add fixes the table's column order. PKEY must be added here
				' before the document constructor calls CreateRelation.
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
				Columns.Add(KENNWORTColumn)
				Columns.Add(FESTPROGColumn)
				Columns.Add(MITDATUMColumn)
				Columns.Add(OHNEDATUMColumn)
				Columns.Add(MITADRSColumn)
				Columns.Add(MITVIELZColumn)
				Columns.Add(AUTOCHECKEDColumn)
				Columns.Add(TOOLTIPTEXTColumn)
				Columns.Add(RANGBETRTXTColumn)
				Columns.Add(AUTOWENNGESETZTColumn)
				Columns.Add(AUTOWENNEMPTYColumn)
				Columns.Add(ACTVALUENOTDELETEColumn)
				Columns.Add(STATUSDSColumn)
				Columns.Add(COLORCHECKEDColumn)
				Columns.Add(COLORUNCHECKEDColumn)
				Columns.Add(COLORUNDEFINEDColumn)
				Columns.Add(SORTIERFELDColumn)
			End Sub
			
			''' <summary>
			''' Each child constructor receives Me as its parent table. The locals are not kept, so
			''' the children are afterwards found only by name, through Me.Column in CreateRelation
			''' and GetSafeChildTableProperties in the row class. An override must still provide
			''' both names, because the constructor's relations and the companion properties expect
			''' them.
			''' </summary>
			Protected Overridable Sub CreateChildTables()
				Dim enidberTable As New USERDATAENIDBERTable(Me)
				Dim zuidberTable As New USERDATZUIDBERTable(Me)
			End Sub
			
			''' <summary>
			''' Returns a view over this same table through the table constructor of K095AKTEView.
			''' </summary>
			Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
				Return New K095AKTEView(Me)
			End Function
			
			''' <summary>
			''' Sets each new row's PKEY to the base class's initialPrimaryKeyValue. Both child
			''' tables instead start rows with their own RowIdentifier.
			''' </summary>
			Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(PrimaryKeyColumn) = initialPrimaryKeyValue
				Return result
			End Function
			
			''' <summary>
			''' Creates and initialises a row but does not add it to the table. The caller must call
			''' AddRow, as the companion-row properties do.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New K095AKTERow(Me))
			End Function
			
			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(K095AKTERow)
				End Get
			End Property
			
			''' <summary>
			''' Reports the Normal kind, while both child tables report UserData.
			''' </summary>
			Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.Normal
				End Get
			End Property
			
			''' <summary>
			''' Typed row. Every property casts _container to K095AKTETable and reads or writes
			''' through the matching column field, so a row must belong to a K095AKTETable or the
			''' casts throw.
			''' </summary>
			Public Class K095AKTERow
				Inherits ObroFen.Data.ModelRow
				
				Public Sub New(table As K095AKTETable)
					MyBase.New(table)
				End Sub
				
				''' <summary>
				''' PKEY is also the value the companion lookups search for in each child's REFPKEY
				''' index. If PKEY changes from P1 to P2 after companions exist for P1, the next
				''' lookup finds nothing for P2 and creates new companion rows.
				''' </summary>
				Public Property PKEY As String
					Get
						Return [Get](CType(_container, K095AKTETable).PKEYColumn)
					End Get
					Set
						[Set](CType(_container, K095AKTETable).PKEYColumn, value)
					End Set
				End Property
				
				Public Property DATUMÄN1 As Date
					Get
						Return [Get](CType(_container, K095AKTETable).DATUMÄN1Column)
					End Get
					Set
						[Set](CType(_container, K095AKTETable).DATUMÄN1Column, value)
					End Set
				End Property
				
				Public Property USERÄN1 As String
					Get
						Return [Get](CType(_container, K095AKTETable).USERÄN1Column)
					End Get
					Set
						[Set](CType(_container, K095AKTETable).USERÄN1Column, value)
					End Set
				End Property
				
				Public Property DATUMÄN2 As Date
					Get
						Return [Get](CType(_container, K095AKTETable).DATUMÄN2Column)
					End Get
					Set
						[Set](CType(_container, K095AKTETable).DATUMÄN2Column, value)
					End Set
				End Property
				
				Public Property USERÄN2 As String
					Get
						Return [Get](CType(_container, K095AKTETable).USERÄN2Column)
					End Get
					Set
						[Set](CType(_container, K095AKTETable).USERÄN2Column, value)
					End Set
				End Property
				
				Public Property DATUMÄN3 As Date
					Get
						Return [Get](CType(_container, K095AKTETable).DATUMÄN3Column)
					End Get
					Set
						[Set](CType(_container, K095AKTETable).DATUMÄN3Column, value)
					End Set
				End Property
				
				Public Property USERÄN3 As String
					Get
						Return [Get](CType(_container, K095AKTETable).USERÄN3Column)
					End Get
					Set
						[Set](CType(_container, K095AKTETable).USERÄN3Column, value)
					End Set
				End Property
				
				Public Property DATUMZU As Date
					Get
						Return [Get](CType(_container, K095AKTETable).DATUMZUColumn)
					End Get
					Set
						[Set](CType(_container, K095AKTETable).DATUMZUColumn, value)
					End Set
				End Property
				
				Public Property USERZU As String
					Get
						Return [Get](CType(_container, K095AKTETable).USERZUColumn)
					End Get
					Set
						[Set](CType(_container, K095AKTETable).USERZUColumn, value)
					End Set
				End Property
				
				Public Property BEZEICHNUNG As String
					Get
						Return [Get](CType(_container, K095AKTETable).BEZEICHNUNGColumn)
					End Get
					Set
						[Set](CType(_container, K095AKTETable).BEZEICHNUNGColumn, value)
					End Set
				End Property
				
				Public Property KENNWORT As String
					Get
						Return [Get](CType(_container, K095AKTETable).KENNWORTColumn)
					End Get
					Set
						[Set](CType(_container, K095AKTETable).KENNWORTColumn, value)
					End Set
				End Property
				
				Public Property FESTPROG As Integer
					Get
						Return [Get](CType(_container, K095AKTETable).FESTPROGColumn)
					End Get
					Set
						[Set](CType(_container, K095AKTETable).FESTPROGColumn, value)
					End Set
				End Property
				
				Public Property MITDATUM As Integer
					Get
						Return [Get](CType(_container, K095AKTETable).MITDATUMColumn)
					End Get
					Set
						[Set](CType(_container, K095AKTETable).MITDATUMColumn, value)
					End Set
				End Property
				
				Public Property OHNEDATUM As Integer
					Get
						Return [Get](CType(_container, K095AKTETable).OHNEDATUMColumn)
					End Get
					Set
						[Set](CType(_container, K095AKTETable).OHNEDATUMColumn, value)
					End Set
				End Property
				
				Public Property MITADRS As Integer
					Get
						Return [Get](CType(_container, K095AKTETable).MITADRSColumn)
					End Get
					Set
						[Set](CType(_container, K095AKTETable).MITADRSColumn, value)
					End Set
				End Property
				
				Public Property MITVIELZ As Integer
					Get
						Return [Get](CType(_container, K095AKTETable).MITVIELZColumn)
					End Get
					Set
						[Set](CType(_container, K095AKTETable).MITVIELZColumn, value)
					End Set
				End Property
				
				Public Property AUTOCHECKED As Integer
					Get
						Return [Get](CType(_container, K095AKTETable).AUTOCHECKEDColumn)
					End Get
					Set
						[Set](CType(_container, K095AKTETable).AUTOCHECKEDColumn, value)
					End Set
				End Property
				
				Public Property TOOLTIPTEXT As String
					Get
						Return [Get](CType(_container, K095AKTETable).TOOLTIPTEXTColumn)
					End Get
					Set
						[Set](CType(_container, K095AKTETable).TOOLTIPTEXTColumn, value)
					End Set
				End Property
				
				Public Property RANGBETRTXT As String
					Get
						Return [Get](CType(_container, K095AKTETable).RANGBETRTXTColumn)
					End Get
					Set
						[Set](CType(_container, K095AKTETable).RANGBETRTXTColumn, value)
					End Set
				End Property
				
				Public Property AUTOWENNGESETZT As Integer
					Get
						Return [Get](CType(_container, K095AKTETable).AUTOWENNGESETZTColumn)
					End Get
					Set
						[Set](CType(_container, K095AKTETable).AUTOWENNGESETZTColumn, value)
					End Set
				End Property
				
				Public Property AUTOWENNEMPTY As Integer
					Get
						Return [Get](CType(_container, K095AKTETable).AUTOWENNEMPTYColumn)
					End Get
					Set
						[Set](CType(_container, K095AKTETable).AUTOWENNEMPTYColumn, value)
					End Set
				End Property
				
				Public Property ACTVALUENOTDELETE As Integer
					Get
						Return [Get](CType(_container, K095AKTETable).ACTVALUENOTDELETEColumn)
					End Get
					Set
						[Set](CType(_container, K095AKTETable).ACTVALUENOTDELETEColumn, value)
					End Set
				End Property
				
				Public Property STATUSDS As String
					Get
						Return [Get](CType(_container, K095AKTETable).STATUSDSColumn)
					End Get
					Set
						[Set](CType(_container, K095AKTETable).STATUSDSColumn, value)
					End Set
				End Property
				
				Public Property COLORCHECKED As Double
					Get
						Return [Get](CType(_container, K095AKTETable).COLORCHECKEDColumn)
					End Get
					Set
						[Set](CType(_container, K095AKTETable).COLORCHECKEDColumn, value)
					End Set
				End Property
				
				Public Property COLORUNCHECKED As Double
					Get
						Return [Get](CType(_container, K095AKTETable).COLORUNCHECKEDColumn)
					End Get
					Set
						[Set](CType(_container, K095AKTETable).COLORUNCHECKEDColumn, value)
					End Set
				End Property
				
				Public Property COLORUNDEFINED As Double
					Get
						Return [Get](CType(_container, K095AKTETable).COLORUNDEFINEDColumn)
					End Get
					Set
						[Set](CType(_container, K095AKTETable).COLORUNDEFINEDColumn, value)
					End Set
				End Property
				
				''' <summary>
				''' SORTIERFELD is reachable only through this row class; K095AKTERowView has no
				''' matching property.
				''' </summary>
				Public Property SORTIERFELD As String
					Get
						Return [Get](CType(_container, K095AKTETable).SORTIERFELDColumn)
					End Get
					Set
						[Set](CType(_container, K095AKTETable).SORTIERFELDColumn, value)
					End Set
				End Property
				
				''' <summary>
				''' Finds the first USERDATAENIDBER row whose REFPKEY equals this row's PKEY, using
				''' the child table's REFPKEY index. If none exists, even a read creates one: NewRow
				''' keys it with its RowIdentifier, then the key is replaced by a new GUID, REFPKEY
				''' is set to PKEY, and the row is added. For example, a parent with PKEY P1 and no
				''' child gets a new child with REFPKEY P1 on its first read.
				''' </summary>
				Public ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow
					Get
						Dim row As USERDATAENIDBERTable.USERDATAENIDBERRow
						' Resolves the child table by name. The cast needs it to be the
						' USERDATAENIDBERTable created in CreateChildTables; a table built only
						' through Clone's constructor has not created one itself.
						Dim t = CType(GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
						Dim r = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY)
						' When several child rows share this REFPKEY, only the first one the index
						' returns is used.
						If r.Count <> 0 Then
							row = CType(r(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
						Else
							row = CType(t.NewRow(), USERDATAENIDBERTable.USERDATAENIDBERRow)
							' The "N" format gives 32 hex digits without hyphens. This value
							' overwrites the RowIdentifier that InitRow placed in PKEY.
							row.PKEY = Guid.NewGuid().ToString("N")
							row.REFPKEY = PKEY
							t.AddRow(row)
						End If
						Return row
					End Get
				End Property
				
				''' <summary>
				''' Reads and writes the companion row's VALUEDB. Both the getter and the setter go
				''' through USERDATAENIDBER_Row, so either one adds the companion row when it is
				''' missing.
				''' </summary>
				Public Property LastModifiedBy As String
					Get
						Return USERDATAENIDBER_Row.VALUEDB
					End Get
					Set
						Dim row = USERDATAENIDBER_Row
						' Nothing is written unless the comparer reports a difference from
						' VALUEDB. On a write, VALUE gets the same string as VALUEDB, so
						' LastModifiedBy_DESC matches the stored value until VALUE is changed some
						' other way.
						If Not CommonFunctions.Compare.String.Invoke(row.VALUEDB, value) Then
							row.VALUEDB = value
							row.VALUE = value
						End If
						row = Nothing
					End Set
				End Property
				
				''' <summary>
				''' Reads VALUE rather than VALUEDB. The two can differ only when one of those
				''' columns is written by something other than the setter above.
				''' </summary>
				Public ReadOnly Property LastModifiedBy_DESC As String
					Get
						Return USERDATAENIDBER_Row.VALUE
					End Get
				End Property
				
				''' <summary>
				''' Follows USERDATAENIDBER_Row step for step against the USERDATZUIDBER child
				''' table, including the GUID key and the row added on a read.
				''' </summary>
				Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
					Get
						Dim row As USERDATZUIDBERTable.USERDATZUIDBERRow
						Dim t = CType(GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
						Dim r = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY)
						If r.Count <> 0 Then
							row = CType(r(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
						Else
							row = CType(t.NewRow(), USERDATZUIDBERTable.USERDATZUIDBERRow)
							row.PKEY = Guid.NewGuid().ToString("N")
							row.REFPKEY = PKEY
							t.AddRow(row)
						End If
						Return row
					End Get
				End Property
				
				''' <summary>
				''' Keeps Author in the USERDATZUIDBER companion's VALUEDB with the same
				''' compare-then-write rule as LastModifiedBy: VALUEDB and VALUE are both set, and
				''' only when the value differs.
				''' </summary>
				Public Property Author As String
					Get
						Return USERDATZUIDBER_Row.VALUEDB
					End Get
					Set
						Dim row = USERDATZUIDBER_Row
						If Not CommonFunctions.Compare.String.Invoke(row.VALUEDB, value) Then
							row.VALUEDB = value
							row.VALUE = value
						End If
						row = Nothing
					End Set
				End Property
				
				''' <summary>
				''' Description form, read from VALUE of the same companion row; reading it can also
				''' add that row.
				''' </summary>
				Public ReadOnly Property Author_DESC As String
					Get
						Return USERDATZUIDBER_Row.VALUE
					End Get
				End Property
				
			End Class
			
		End Class
		
		''' <summary>
		''' Child table that holds the companion rows behind LastModifiedBy. Each row points to a
		''' K095AKTE row through REFPKEY; of its 13 columns, this file touches only PKEY, REFPKEY,
		''' VALUE and VALUEDB.
		''' </summary>
		Public Class USERDATAENIDBERTable
			Inherits ObroFen.Data.Specialized.ModelTable
			
			Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
			Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
			Public ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing)
			Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC", Nothing)
			Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE", Nothing)
			Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
			Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB", Nothing)
			Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
			Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
			Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
			Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
			
			''' <summary>
			''' Used by Clone; it builds the columns without any parent table.
			''' </summary>
			Protected Sub New()
				MyBase.New("USERDATAENIDBER")
				AddColumns()
				InitClass()
			End Sub
			
			''' <remarks>Initializes a new instance</remarks>
			Public Sub New(parentTable As K095AKTEView.K095AKTETable)
				' Registers the table under the name USERDATAENIDBER with the given parent. The
				' parent's CreateRelation and the companion lookups in K095AKTERow find it by this
				' exact name.
				MyBase.New("USERDATAENIDBER", parentTable)
				AddColumns()
				InitClass()
			End Sub
			
			''' <remarks>Creates a new table of the same type with no parent.</remarks>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				' Goes through the parentless constructor, so the new instance has columns but no
				' parent from construction.
				Return InitClone(New USERDATAENIDBERTable)
			End Function
			
			''' <remarks>Adds the native columns.
			'''	    Called only from "new" methods of this class.
			'''	 </remarks>
			Protected Sub AddColumns()
				' REFPKEY has to be in Columns before the parent's CreateRelation resolves it. The
				' constructor ensures this, because it adds the columns before control returns to
				' CreateChildTables.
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
			''' Each new row's key starts as its RowIdentifier. The companion-row code in
			''' K095AKTERow then replaces it with a GUID string before it adds the row.
			''' </summary>
			Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function
			
			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New USERDATAENIDBERRow(Me))
			End Function
			
			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(USERDATAENIDBERRow)
				End Get
			End Property
			
			''' <summary>
			''' Reports the UserData kind, unlike the Normal kind of the parent table.
			''' </summary>
			Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.UserData
				End Get
			End Property
			
			''' <summary>
			''' Typed row over USERDATAENIDBERTable. Each property casts _container to that table
			''' type, so the row must belong to one.
			''' </summary>
			Public Class USERDATAENIDBERRow
				Inherits ObroFen.Data.ModelRow
				
				Public Sub New(table As USERDATAENIDBERTable)
					MyBase.New(table)
				End Sub
				
				Public Property PKEY As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).PKEYColumn)
					End Get
					Set
						[Set](CType(_container, USERDATAENIDBERTable).PKEYColumn, value)
					End Set
				End Property
				
				''' <summary>
				''' The parent's companion lookup searches this column through the table's index,
				''' and sets it to the parent's PKEY when it creates a row.
				''' </summary>
				Public Property REFPKEY As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).REFPKEYColumn)
					End Get
					Set
						[Set](CType(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
					End Set
				End Property
				
				Public Property IDX As Integer
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).IDXColumn)
					End Get
					Set
						[Set](CType(_container, USERDATAENIDBERTable).IDXColumn, value)
					End Set
				End Property
				
				Public Property ID As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).IDColumn)
					End Get
					Set
						[Set](CType(_container, USERDATAENIDBERTable).IDColumn, value)
					End Set
				End Property
				
				Public Property IDFIC As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).IDFICColumn)
					End Get
					Set
						[Set](CType(_container, USERDATAENIDBERTable).IDFICColumn, value)
					End Set
				End Property
				
				Public Property IDQMODE As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).IDQMODEColumn)
					End Get
					Set
						[Set](CType(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
					End Set
				End Property
				
				Public Property IDINFOCONDPARAM As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
					End Get
					Set
						[Set](CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
					End Set
				End Property
				
				Public Property IDDB As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).IDDBColumn)
					End Get
					Set
						[Set](CType(_container, USERDATAENIDBERTable).IDDBColumn, value)
					End Set
				End Property
				
				''' <summary>
				''' Together with VALUEDB, this is the column the parent's LastModifiedBy setter
				''' writes, and the one LastModifiedBy_DESC reads.
				''' </summary>
				Public Property VALUE As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).VALUEColumn)
					End Get
					Set
						[Set](CType(_container, USERDATAENIDBERTable).VALUEColumn, value)
					End Set
				End Property
				
				Public Property VALUEFIC As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).VALUEFICColumn)
					End Get
					Set
						[Set](CType(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
					End Set
				End Property
				
				Public Property VALUEQMODE As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
					End Get
					Set
						[Set](CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
					End Set
				End Property
				
				Public Property VALUEINFOCONDPARAM As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set
						[Set](CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property
				
				''' <summary>
				''' Holds the value the parent's LastModifiedBy getter returns and its setter
				''' compares against.
				''' </summary>
				Public Property VALUEDB As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).VALUEDBColumn)
					End Get
					Set
						[Set](CType(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
					End Set
				End Property
				
			End Class
			
		End Class
		
		''' <summary>
		''' Built the same way as USERDATAENIDBERTable but registered as USERDATZUIDBER. It holds
		''' the companion rows behind Author and Author_DESC.
		''' </summary>
		Public Class USERDATZUIDBERTable
			Inherits ObroFen.Data.Specialized.ModelTable
			
			Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
			Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
			Public ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing)
			Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC", Nothing)
			Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE", Nothing)
			Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
			Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB", Nothing)
			Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
			Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
			Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
			Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
			
			''' <summary>
			''' Used by Clone; it builds the columns without any parent table.
			''' </summary>
			Protected Sub New()
				MyBase.New("USERDATZUIDBER")
				AddColumns()
				InitClass()
			End Sub
			
			''' <remarks>Initializes a new instance</remarks>
			Public Sub New(parentTable As K095AKTEView.K095AKTETable)
				' Registers the table under the name USERDATZUIDBER with the given parent. The
				' parent's CreateRelation and the companion lookups in K095AKTERow find it by this
				' exact name.
				MyBase.New("USERDATZUIDBER", parentTable)
				AddColumns()
				InitClass()
			End Sub
			
			''' <remarks>Creates a new table of the same type with no parent.</remarks>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New USERDATZUIDBERTable)
			End Function
			
			''' <remarks>Adds the native columns.
			'''	    Called only from "new" methods of this class.
			'''	 </remarks>
			Protected Sub AddColumns()
				' REFPKEY must be in Columns before the parent calls CreateRelation with
				' Me.Column("USERDATZUIDBER", "REFPKEY").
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
			''' Each new row's key starts as its RowIdentifier; USERDATZUIDBER_Row replaces it with
			''' a GUID string before it adds the row.
			''' </summary>
			Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function
			
			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New USERDATZUIDBERRow(Me))
			End Function
			
			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(USERDATZUIDBERRow)
				End Get
			End Property
			
			''' <summary>
			''' Reports UserData, the same kind as the other companion table.
			''' </summary>
			Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.UserData
				End Get
			End Property
			
			''' <summary>
			''' Typed row over USERDATZUIDBERTable. Each property casts _container to that table
			''' type.
			''' </summary>
			Public Class USERDATZUIDBERRow
				Inherits ObroFen.Data.ModelRow
				
				Public Sub New(table As USERDATZUIDBERTable)
					MyBase.New(table)
				End Sub
				
				Public Property PKEY As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).PKEYColumn)
					End Get
					Set
						[Set](CType(_container, USERDATZUIDBERTable).PKEYColumn, value)
					End Set
				End Property
				
				''' <summary>
				''' The parent's USERDATZUIDBER_Row matches this column against its own PKEY, and
				''' fills it in when it creates a new companion.
				''' </summary>
				Public Property REFPKEY As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).REFPKEYColumn)
					End Get
					Set
						[Set](CType(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
					End Set
				End Property
				
				Public Property IDX As Integer
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).IDXColumn)
					End Get
					Set
						[Set](CType(_container, USERDATZUIDBERTable).IDXColumn, value)
					End Set
				End Property
				
				Public Property ID As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).IDColumn)
					End Get
					Set
						[Set](CType(_container, USERDATZUIDBERTable).IDColumn, value)
					End Set
				End Property
				
				Public Property IDFIC As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).IDFICColumn)
					End Get
					Set
						[Set](CType(_container, USERDATZUIDBERTable).IDFICColumn, value)
					End Set
				End Property
				
				Public Property IDQMODE As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).IDQMODEColumn)
					End Get
					Set
						[Set](CType(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
					End Set
				End Property
				
				Public Property IDINFOCONDPARAM As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
					End Get
					Set
						[Set](CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
					End Set
				End Property
				
				Public Property IDDB As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).IDDBColumn)
					End Get
					Set
						[Set](CType(_container, USERDATZUIDBERTable).IDDBColumn, value)
					End Set
				End Property
				
				''' <summary>
				''' Author_DESC reads this column. The Author setter writes it together with VALUEDB
				''' whenever the value changes.
				''' </summary>
				Public Property VALUE As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).VALUEColumn)
					End Get
					Set
						[Set](CType(_container, USERDATZUIDBERTable).VALUEColumn, value)
					End Set
				End Property
				
				Public Property VALUEFIC As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).VALUEFICColumn)
					End Get
					Set
						[Set](CType(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
					End Set
				End Property
				
				Public Property VALUEQMODE As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
					End Get
					Set
						[Set](CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
					End Set
				End Property
				
				Public Property VALUEINFOCONDPARAM As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set
						[Set](CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property
				
				''' <summary>
				''' Holds the value the parent's Author getter returns and its setter compares
				''' against.
				''' </summary>
				Public Property VALUEDB As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).VALUEDBColumn)
					End Get
					Set
						[Set](CType(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
					End Set
				End Property
				
			End Class
			
		End Class
		
		Partial Public Class K095AKTERowView
			Inherits ModelRowView
			
			''' <summary>
			''' Row-view properties go through the view's wrapper columns rather than the table
			''' columns directly. The DisplayName attribute gives components that read property
			''' descriptors the bare column name, without the K095AKTE_ prefix.
			''' </summary>
			<System.ComponentModel.DisplayName("ACTVALUENOTDELETE")>
			Public Property K095AKTE_ACTVALUENOTDELETE As Integer
				Get
					' The cast requires this row's container to be a K095AKTEView. The column
					' property returns Nothing if CreateColumns has not run yet.
					Return [Get](CType(_container, K095AKTEView).K095AKTE_ACTVALUENOTDELETEColumn)
				End Get
				Set
					[Set](CType(_container, K095AKTEView).K095AKTE_ACTVALUENOTDELETEColumn, value)
				End Set
			End Property
			
			<System.ComponentModel.DisplayName("AUTOCHECKED")>
			Public Property K095AKTE_AUTOCHECKED As Integer
				Get
					Return [Get](CType(_container, K095AKTEView).K095AKTE_AUTOCHECKEDColumn)
				End Get
				Set
					[Set](CType(_container, K095AKTEView).K095AKTE_AUTOCHECKEDColumn, value)
				End Set
			End Property
			
			<System.ComponentModel.DisplayName("AUTOWENNEMPTY")>
			Public Property K095AKTE_AUTOWENNEMPTY As Integer
				Get
					Return [Get](CType(_container, K095AKTEView).K095AKTE_AUTOWENNEMPTYColumn)
				End Get
				Set
					[Set](CType(_container, K095AKTEView).K095AKTE_AUTOWENNEMPTYColumn, value)
				End Set
			End Property
			
			<System.ComponentModel.DisplayName("AUTOWENNGESETZT")>
			Public Property K095AKTE_AUTOWENNGESETZT As Integer
				Get
					Return [Get](CType(_container, K095AKTEView).K095AKTE_AUTOWENNGESETZTColumn)
				End Get
				Set
					[Set](CType(_container, K095AKTEView).K095AKTE_AUTOWENNGESETZTColumn, value)
				End Set
			End Property
			
			<System.ComponentModel.DisplayName("BEZEICHNUNG")>
			Public Property K095AKTE_BEZEICHNUNG As String
				Get
					Return [Get](CType(_container, K095AKTEView).K095AKTE_BEZEICHNUNGColumn)
				End Get
				Set
					[Set](CType(_container, K095AKTEView).K095AKTE_BEZEICHNUNGColumn, value)
				End Set
			End Property
			
			''' <summary>
			''' Unset color values show the wrapper default, Double.NaN, so comparisons need
			''' Double.IsNaN.
			''' </summary>
			<System.ComponentModel.DisplayName("COLORCHECKED")>
			Public Property K095AKTE_COLORCHECKED As Double
				Get
					Return [Get](CType(_container, K095AKTEView).K095AKTE_COLORCHECKEDColumn)
				End Get
				Set
					[Set](CType(_container, K095AKTEView).K095AKTE_COLORCHECKEDColumn, value)
				End Set
			End Property
			
			<System.ComponentModel.DisplayName("COLORUNCHECKED")>
			Public Property K095AKTE_COLORUNCHECKED As Double
				Get
					Return [Get](CType(_container, K095AKTEView).K095AKTE_COLORUNCHECKEDColumn)
				End Get
				Set
					[Set](CType(_container, K095AKTEView).K095AKTE_COLORUNCHECKEDColumn, value)
				End Set
			End Property
			
			<System.ComponentModel.DisplayName("COLORUNDEFINED")>
			Public Property K095AKTE_COLORUNDEFINED As Double
				Get
					Return [Get](CType(_container, K095AKTEView).K095AKTE_COLORUNDEFINEDColumn)
				End Get
				Set
					[Set](CType(_container, K095AKTEView).K095AKTE_COLORUNDEFINEDColumn, value)
				End Set
			End Property
			
			''' <summary>
			''' An unset date shows the wrapper default, Date.MinValue, not Nothing.
			''' </summary>
			<System.ComponentModel.DisplayName("DATUMÄN1")>
			Public Property K095AKTE_DATUMÄN1 As Date
				Get
					Return [Get](CType(_container, K095AKTEView).K095AKTE_DATUMÄN1Column)
				End Get
				Set
					[Set](CType(_container, K095AKTEView).K095AKTE_DATUMÄN1Column, value)
				End Set
			End Property
			
			<System.ComponentModel.DisplayName("DATUMÄN2")>
			Public Property K095AKTE_DATUMÄN2 As Date
				Get
					Return [Get](CType(_container, K095AKTEView).K095AKTE_DATUMÄN2Column)
				End Get
				Set
					[Set](CType(_container, K095AKTEView).K095AKTE_DATUMÄN2Column, value)
				End Set
			End Property
			
			<System.ComponentModel.DisplayName("DATUMÄN3")>
			Public Property K095AKTE_DATUMÄN3 As Date
				Get
					Return [Get](CType(_container, K095AKTEView).K095AKTE_DATUMÄN3Column)
				End Get
				Set
					[Set](CType(_container, K095AKTEView).K095AKTE_DATUMÄN3Column, value)
				End Set
			End Property
			
			<System.ComponentModel.DisplayName("DATUMZU")>
			Public Property K095AKTE_DATUMZU As Date
				Get
					Return [Get](CType(_container, K095AKTEView).K095AKTE_DATUMZUColumn)
				End Get
				Set
					[Set](CType(_container, K095AKTEView).K095AKTE_DATUMZUColumn, value)
				End Set
			End Property
			
			<System.ComponentModel.DisplayName("FESTPROG")>
			Public Property K095AKTE_FESTPROG As Integer
				Get
					Return [Get](CType(_container, K095AKTEView).K095AKTE_FESTPROGColumn)
				End Get
				Set
					[Set](CType(_container, K095AKTEView).K095AKTE_FESTPROGColumn, value)
				End Set
			End Property
			
			<System.ComponentModel.DisplayName("KENNWORT")>
			Public Property K095AKTE_KENNWORT As String
				Get
					Return [Get](CType(_container, K095AKTEView).K095AKTE_KENNWORTColumn)
				End Get
				Set
					[Set](CType(_container, K095AKTEView).K095AKTE_KENNWORTColumn, value)
				End Set
			End Property
			
			<System.ComponentModel.DisplayName("MITADRS")>
			Public Property K095AKTE_MITADRS As Integer
				Get
					Return [Get](CType(_container, K095AKTEView).K095AKTE_MITADRSColumn)
				End Get
				Set
					[Set](CType(_container, K095AKTEView).K095AKTE_MITADRSColumn, value)
				End Set
			End Property
			
			<System.ComponentModel.DisplayName("MITDATUM")>
			Public Property K095AKTE_MITDATUM As Integer
				Get
					Return [Get](CType(_container, K095AKTEView).K095AKTE_MITDATUMColumn)
				End Get
				Set
					[Set](CType(_container, K095AKTEView).K095AKTE_MITDATUMColumn, value)
				End Set
			End Property
			
			<System.ComponentModel.DisplayName("MITVIELZ")>
			Public Property K095AKTE_MITVIELZ As Integer
				Get
					Return [Get](CType(_container, K095AKTEView).K095AKTE_MITVIELZColumn)
				End Get
				Set
					[Set](CType(_container, K095AKTEView).K095AKTE_MITVIELZColumn, value)
				End Set
			End Property
			
			<System.ComponentModel.DisplayName("OHNEDATUM")>
			Public Property K095AKTE_OHNEDATUM As Integer
				Get
					Return [Get](CType(_container, K095AKTEView).K095AKTE_OHNEDATUMColumn)
				End Get
				Set
					[Set](CType(_container, K095AKTEView).K095AKTE_OHNEDATUMColumn, value)
				End Set
			End Property
			
			''' <summary>
			''' This property wraps the same PKEY column that the companion lookups in
			''' K095AKTETable.K095AKTERow search by. Changing it here has the same effect as
			''' changing it on the table row: the next lookup misses any existing companions.
			''' </summary>
			<System.ComponentModel.DisplayName("PKEY")>
			Public Property K095AKTE_PKEY As String
				Get
					Return [Get](CType(_container, K095AKTEView).K095AKTE_PKEYColumn)
				End Get
				Set
					[Set](CType(_container, K095AKTEView).K095AKTE_PKEYColumn, value)
				End Set
			End Property
			
			<System.ComponentModel.DisplayName("RANGBETRTXT")>
			Public Property K095AKTE_RANGBETRTXT As String
				Get
					Return [Get](CType(_container, K095AKTEView).K095AKTE_RANGBETRTXTColumn)
				End Get
				Set
					[Set](CType(_container, K095AKTEView).K095AKTE_RANGBETRTXTColumn, value)
				End Set
			End Property
			
			<System.ComponentModel.DisplayName("STATUSDS")>
			Public Property K095AKTE_STATUSDS As String
				Get
					Return [Get](CType(_container, K095AKTEView).K095AKTE_STATUSDSColumn)
				End Get
				Set
					[Set](CType(_container, K095AKTEView).K095AKTE_STATUSDSColumn, value)
				End Set
			End Property
			
			<System.ComponentModel.DisplayName("TOOLTIPTEXT")>
			Public Property K095AKTE_TOOLTIPTEXT As String
				Get
					Return [Get](CType(_container, K095AKTEView).K095AKTE_TOOLTIPTEXTColumn)
				End Get
				Set
					[Set](CType(_container, K095AKTEView).K095AKTE_TOOLTIPTEXTColumn, value)
				End Set
			End Property
			
			<System.ComponentModel.DisplayName("USERÄN1")>
			Public Property K095AKTE_USERÄN1 As String
				Get
					Return [Get](CType(_container, K095AKTEView).K095AKTE_USERÄN1Column)
				End Get
				Set
					[Set](CType(_container, K095AKTEView).K095AKTE_USERÄN1Column, value)
				End Set
			End Property
			
			<System.ComponentModel.DisplayName("USERÄN2")>
			Public Property K095AKTE_USERÄN2 As String
				Get
					Return [Get](CType(_container, K095AKTEView).K095AKTE_USERÄN2Column)
				End Get
				Set
					[Set](CType(_container, K095AKTEView).K095AKTE_USERÄN2Column, value)
				End Set
			End Property
			
			<System.ComponentModel.DisplayName("USERÄN3")>
			Public Property K095AKTE_USERÄN3 As String
				Get
					Return [Get](CType(_container, K095AKTEView).K095AKTE_USERÄN3Column)
				End Get
				Set
					[Set](CType(_container, K095AKTEView).K095AKTE_USERÄN3Column, value)
				End Set
			End Property
			
			''' <summary>
			''' Last of the view properties in this part of the class. It has no SORTIERFELD,
			''' LastModifiedBy or Author counterparts, which are declared on
			''' K095AKTETable.K095AKTERow.
			''' </summary>
			<System.ComponentModel.DisplayName("USERZU")>
			Public Property K095AKTE_USERZU As String
				Get
					Return [Get](CType(_container, K095AKTEView).K095AKTE_USERZUColumn)
				End Get
				Set
					[Set](CType(_container, K095AKTEView).K095AKTE_USERZUColumn, value)
				End Set
			End Property
			
		End Class
		
	End Class
	
End Namespace
