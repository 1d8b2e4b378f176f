' Defines the P5AKTE table: its columns, its child tables and the key relations between them, plus
' how new rows and views are created. The constructor's order matters. It first assigns one typed
' ModelColumn per field, then AddColumns registers those fields, then CreateChildTables builds
' each nested table with this table as its parent. Only after that does CreateRelation look those
' tables up by name and link this table's PKEY to them, and InitClass runs last. New rows go
' through NewRow and then InitRow, which stamps the primary key before the row is returned. Clone
' produces a fresh table and carries over only its expressions and extended properties.
Imports System.Xml.Serialization
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports Constants = PatConstants.enumTableKind

Namespace BaseTypes.PW.AKTE

Partial Public Class P5AKTEView
   Inherits ObroFen.Data.Specialized.ModelView

   Partial Public Class P5AKTETable
      Inherits ObroFen.Data.Specialized.ModelTable

	''' <summary>
	''' Builds the complete table schema for one document. Every step below depends on the previous
	''' one having finished, so new columns, children or relations should be inserted at the
	''' matching stage rather than appended anywhere.
	''' </summary>
	Public Sub New(document as P5AKTEDocument)
	   ' The base table is named "P5AKTE" and tied to the owning document. That name is also the
	   ' prefix of every relation name created further down, for example "P5AKTE_FEGRU".
	   MyBase.New("P5AKTE", document)
         ' PKEY is the only column flagged IsPKey, and its default is Nothing. Real key values
         ' come from InitRow when rows are created, not from this default.
         PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
         ' Defaults follow the column type throughout. DateTime columns start at
         ' DateTime.MinValue, String columns at Nothing, and numeric columns at a typed zero: 0L
         ' for Long, 0S for Short and 0 for Integer. Every column gets an empty ModelColumnFilter
         ' array.
         DATUMÄN1Column = New ModelColumn(Of DateTime)("DATUMÄN1", DateTime.MinValue, New ModelColumnFilter() {})
         USERÄN1Column = New ModelColumn(Of String)("USERÄN1", Nothing, New ModelColumnFilter() {})
         DATUMÄN2Column = New ModelColumn(Of DateTime)("DATUMÄN2", DateTime.MinValue, New ModelColumnFilter() {})
         USERÄN2Column = New ModelColumn(Of String)("USERÄN2", Nothing, New ModelColumnFilter() {})
         DATUMÄN3Column = New ModelColumn(Of DateTime)("DATUMÄN3", DateTime.MinValue, New ModelColumnFilter() {})
         USERÄN3Column = New ModelColumn(Of String)("USERÄN3", Nothing, New ModelColumnFilter() {})
         DATUMZUColumn = New ModelColumn(Of DateTime)("DATUMZU", DateTime.MinValue, New ModelColumnFilter() {})
         USERZUColumn = New ModelColumn(Of String)("USERZU", Nothing, New ModelColumnFilter() {})
         UNIFLDColumn = New ModelColumn(Of String)("UNIFLD", Nothing, New ModelColumnFilter() {})
         NAMEAGANColumn = New ModelColumn(Of String)("NAMEAGAN", Nothing, New ModelColumnFilter() {})
         STATUSAKTDATColumn = New ModelColumn(Of DateTime)("STATUSAKTDAT", DateTime.MinValue, New ModelColumnFilter() {})
         STATUSTXDATColumn = New ModelColumn(Of DateTime)("STATUSTXDAT", DateTime.MinValue, New ModelColumnFilter() {})
         AUFTRDATColumn = New ModelColumn(Of DateTime)("AUFTRDAT", DateTime.MinValue, New ModelColumnFilter() {})
         DATVJColumn = New ModelColumn(Of String)("DATVJ", Nothing, New ModelColumnFilter() {})
         STANDORTColumn = New ModelColumn(Of String)("STANDORT", Nothing, New ModelColumnFilter() {})
         LAGORTColumn = New ModelColumn(Of String)("LAGORT", Nothing, New ModelColumnFilter() {})
         LAGORTDATColumn = New ModelColumn(Of DateTime)("LAGORTDAT", DateTime.MinValue, New ModelColumnFilter() {})
         ERGDAT1IDColumn = New ModelColumn(Of String)("ERGDAT1ID", Nothing, New ModelColumnFilter() {})
         ERGDAT2IDColumn = New ModelColumn(Of String)("ERGDAT2ID", Nothing, New ModelColumnFilter() {})
         ' The counter pairs differ in width. PRIOANZ and SENIOANZ are Long, while their MAN
         ' companions PRIOANZMAN and SENIOANZMAN are Short, so values copied between a pair must
         ' fit the Short range.
         PRIOANZColumn = New ModelColumn(Of Long)("PRIOANZ", 0L, New ModelColumnFilter() {})
         PRIOANZMANColumn = New ModelColumn(Of Short)("PRIOANZMAN", 0S, New ModelColumnFilter() {})
         AKFAMSLColumn = New ModelColumn(Of String)("AKFAMSL", Nothing, New ModelColumnFilter() {})
         AKFAMLEVColumn = New ModelColumn(Of Long)("AKFAMLEV", 0L, New ModelColumnFilter() {})
         AKFAMVG11Column = New ModelColumn(Of String)("AKFAMVG11", Nothing, New ModelColumnFilter() {})
         AKFAMPOSANFColumn = New ModelColumn(Of Long)("AKFAMPOSANF", 0L, New ModelColumnFilter() {})
         KLASSMRLEITColumn = New ModelColumn(Of String)("KLASSMRLEIT", Nothing, New ModelColumnFilter() {})
         THESAURENColumn = New ModelColumn(Of String)("THESAUREN", Nothing, New ModelColumnFilter() {})
         ZUOBERColumn = New ModelColumn(Of String)("ZUOBER", Nothing, New ModelColumnFilter() {})
         BETEILNMANColumn = New ModelColumn(Of Short)("BETEILNMAN", 0S, New ModelColumnFilter() {})
         ANSICHTC01Column = New ModelColumn(Of Long)("ANSICHTC01", 0L, New ModelColumnFilter() {})
         STANDORTDATColumn = New ModelColumn(Of DateTime)("STANDORTDAT", DateTime.MinValue, New ModelColumnFilter() {})
         ALTESUZColumn = New ModelColumn(Of String)("ALTESUZ", Nothing, New ModelColumnFilter() {})
         SENIOANZColumn = New ModelColumn(Of Long)("SENIOANZ", 0L, New ModelColumnFilter() {})
         SENIOANZMANColumn = New ModelColumn(Of Short)("SENIOANZMAN", 0S, New ModelColumnFilter() {})
         C01VIELZWIDColumn = New ModelColumn(Of String)("C01VIELZWID", Nothing, New ModelColumnFilter() {})
         C01VIELZWELColumn = New ModelColumn(Of String)("C01VIELZWEL", Nothing, New ModelColumnFilter() {})
         AKFAMGRUColumn = New ModelColumn(Of String)("AKFAMGRU", Nothing, New ModelColumnFilter() {})
         AKFAMRELColumn = New ModelColumn(Of String)("AKFAMREL", Nothing, New ModelColumnFilter() {})
         HAKTEColumn = New ModelColumn(Of Short)("HAKTE", 0S, New ModelColumnFilter() {})
         UAKTEColumn = New ModelColumn(Of Short)("UAKTE", 0S, New ModelColumnFilter() {})
         AKFAMSLUEBWColumn = New ModelColumn(Of String)("AKFAMSLUEBW", Nothing, New ModelColumnFilter() {})
         AKFAMPOSANFUEBWColumn = New ModelColumn(Of Long)("AKFAMPOSANFUEBW", 0L, New ModelColumnFilter() {})
         HERKUNFTColumn = New ModelColumn(Of String)("HERKUNFT", Nothing, New ModelColumnFilter() {})
         MASKBEZColumn = New ModelColumn(Of String)("MASKBEZ", Nothing, New ModelColumnFilter() {})
         STATUSSACHDATColumn = New ModelColumn(Of DateTime)("STATUSSACHDAT", DateTime.MinValue, New ModelColumnFilter() {})
         UZBERColumn = New ModelColumn(Of String)("UZBER", Nothing, New ModelColumnFilter() {})
         GJBERColumn = New ModelColumn(Of String)("GJBER", Nothing, New ModelColumnFilter() {})
         WICHTUNGBERColumn = New ModelColumn(Of String)("WICHTUNGBER", Nothing, New ModelColumnFilter() {})
         ALTPKEYColumn = New ModelColumn(Of String)("ALTPKEY", Nothing, New ModelColumnFilter() {})
         ALTPKEYDATColumn = New ModelColumn(Of DateTime)("ALTPKEYDAT", DateTime.MinValue, New ModelColumnFilter() {})
         STATUSTXUSIDColumn = New ModelColumn(Of String)("STATUSTXUSID", Nothing, New ModelColumnFilter() {})
         STATUSTXINFOColumn = New ModelColumn(Of String)("STATUSTXINFO", Nothing, New ModelColumnFilter() {})
         BENDATUMBERColumn = New ModelColumn(Of String)("BENDATUMBER", Nothing, New ModelColumnFilter() {})
         AKTYColumn = New ModelColumn(Of String)("AKTY", Nothing, New ModelColumnFilter() {})
         PRIOAZISUZColumn = New ModelColumn(Of Short)("PRIOAZISUZ", 0S, New ModelColumnFilter() {})
         ' ANSICHTC07 is the only Integer column. ANSICHTC01 above is a Long, so the two are not
         ' interchangeable when read or assigned.
         ANSICHTC07Column = New ModelColumn(Of Integer)("ANSICHTC07", 0, New ModelColumnFilter() {})
         SENIOSTBERColumn = New ModelColumn(Of String)("SENIOSTBER", Nothing, New ModelColumnFilter() {})
         ERFVIELZW3BERColumn = New ModelColumn(Of String)("ERFVIELZW3BER", Nothing, New ModelColumnFilter() {})
         ERFVIELZW3IDColumn = New ModelColumn(Of String)("ERFVIELZW3ID", Nothing, New ModelColumnFilter() {})
         ANTEILBERColumn = New ModelColumn(Of String)("ANTEILBER", Nothing, New ModelColumnFilter() {})
         ANTFAKMANColumn = New ModelColumn(Of Short)("ANTFAKMAN", 0S, New ModelColumnFilter() {})
         PRIOTEILBERColumn = New ModelColumn(Of String)("PRIOTEILBER", Nothing, New ModelColumnFilter() {})
         PRIOBLGVRHBERColumn = New ModelColumn(Of String)("PRIOBLGVRHBER", Nothing, New ModelColumnFilter() {})
         AKFAMPARENTColumn = New ModelColumn(Of String)("AKFAMPARENT", Nothing, New ModelColumnFilter() {})
         ' The leading underscore is part of the stored column name, so lookups must use
         ' "_VERWEIIDBER" exactly. This column is separate from the child table BV_VERWEIIDBER
         ' linked below, and "_ADRSIDBER" is likewise separate from the ADRSIDBER child table.
         _VERWEIIDBERColumn = New ModelColumn(Of String)("_VERWEIIDBER", Nothing, New ModelColumnFilter() {})
         _ADRSIDBERColumn = New ModelColumn(Of String)("_ADRSIDBER", Nothing, New ModelColumnFilter() {})
         ' AddColumns reads the column fields, so it must run after all the assignments above. A
         ' column that is created but not listed in AddColumns never joins the Columns collection.
         AddColumns()
         ' Child tables have to exist before the relations below, because each relation resolves
         ' the child column by table name and column name through MyBase.Column.
         CreateChildTables()
         ' Each relation pairs this table's PKEY with the child table's REFPKEY column. Every call
         ' passes True as the final argument. A relation name is "P5AKTE_" followed by the child
         ' table name.
         MyBase.CreateRelation("P5AKTE_BV_SENIOAZBER", MyBase.Columns.Column("PKEY"), MyBase.Column("BV_SENIOAZBER", "REFPKEY"), True)
         MyBase.CreateRelation("P5AKTE_BV_PRIOAZBER", MyBase.Columns.Column("PKEY"), MyBase.Column("BV_PRIOAZBER", "REFPKEY"), True)
         MyBase.CreateRelation("P5AKTE_BV_AMTAZIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("BV_AMTAZIDBER", "REFPKEY"), True)
         MyBase.CreateRelation("P5AKTE_BV_BENLNDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("BV_BENLNDBER", "REFPKEY"), True)
         MyBase.CreateRelation("P5AKTE_BV_VARFLDIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("BV_VARFLDIDBER", "REFPKEY"), True)
         MyBase.CreateRelation("P5AKTE_BV_BDMERKIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("BV_BDMERKIDBER", "REFPKEY"), True)
         MyBase.CreateRelation("P5AKTE_BV_ADRSBER", MyBase.Columns.Column("PKEY"), MyBase.Column("BV_ADRSBER", "REFPKEY"), True)
         MyBase.CreateRelation("P5AKTE_BV_CMERKIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("BV_CMERKIDBER", "REFPKEY"), True)
         MyBase.CreateRelation("P5AKTE_BV_ERFBER", MyBase.Columns.Column("PKEY"), MyBase.Column("BV_ERFBER", "REFPKEY"), True)
         MyBase.CreateRelation("P5AKTE_BV_ERGGERICHTBER", MyBase.Columns.Column("PKEY"), MyBase.Column("BV_ERGGERICHTBER", "REFPKEY"), True)
         MyBase.CreateRelation("P5AKTE_BV_KLASSMRBER", MyBase.Columns.Column("PKEY"), MyBase.Column("BV_KLASSMRBER", "REFPKEY"), True)
         MyBase.CreateRelation("P5AKTE_BV_BETRAGIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("BV_BETRAGIDBER", "REFPKEY"), True)
         MyBase.CreateRelation("P5AKTE_BV_VERWEIIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("BV_VERWEIIDBER", "REFPKEY"), True)
         MyBase.CreateRelation("P5AKTE_BV_HISTIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("BV_HISTIDBER", "REFPKEY"), True)
         MyBase.CreateRelation("P5AKTE_BV_RT_TAXLITYPBER", MyBase.Columns.Column("PKEY"), MyBase.Column("BV_RT_TAXLITYPBER", "REFPKEY"), True)
         MyBase.CreateRelation("P5AKTE_UIDBEABER", MyBase.Columns.Column("PKEY"), MyBase.Column("UIDBEABER", "REFPKEY"), True)
         MyBase.CreateRelation("P5AKTE_ADRSIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("ADRSIDBER", "REFPKEY"), True)
         MyBase.CreateRelation("P5AKTE_FEGRU", MyBase.Columns.Column("PKEY"), MyBase.Column("FEGRU", "REFPKEY"), True)
         MyBase.CreateRelation("P5AKTE_C01TEXTEIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("C01TEXTEIDBER", "REFPKEY"), True)
         MyBase.CreateRelation("P5AKTE_BMERKIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("BMERKIDBER", "REFPKEY"), True)
         MyBase.CreateRelation("P5AKTE_MENGEIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("MENGEIDBER", "REFPKEY"), True)
         MyBase.CreateRelation("P5AKTE_KLASSPTBER", MyBase.Columns.Column("PKEY"), MyBase.Column("KLASSPTBER", "REFPKEY"), True)
         MyBase.CreateRelation("P5AKTE_TRAPOIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("TRAPOIDBER", "REFPKEY"), True)
         MyBase.CreateRelation("P5AKTE_VGART", MyBase.Columns.Column("PKEY"), MyBase.Column("VGART", "REFPKEY"), True)
         MyBase.CreateRelation("P5AKTE_NAMEAGANID", MyBase.Columns.Column("PKEY"), MyBase.Column("NAMEAGANID", "REFPKEY"), True)
         MyBase.CreateRelation("P5AKTE_STATUSSACH", MyBase.Columns.Column("PKEY"), MyBase.Column("STATUSSACH", "REFPKEY"), True)
         MyBase.CreateRelation("P5AKTE_STATUSAKT", MyBase.Columns.Column("PKEY"), MyBase.Column("STATUSAKT", "REFPKEY"), True)
         MyBase.CreateRelation("P5AKTE_ERFVIELZW1ID", MyBase.Columns.Column("PKEY"), MyBase.Column("ERFVIELZW1ID", "REFPKEY"), True)
         MyBase.CreateRelation("P5AKTE_ERFVIELZW2ID", MyBase.Columns.Column("PKEY"), MyBase.Column("ERFVIELZW2ID", "REFPKEY"), True)
         MyBase.CreateRelation("P5AKTE_STATUSTX", MyBase.Columns.Column("PKEY"), MyBase.Column("STATUSTX", "REFPKEY"), True)
         MyBase.CreateRelation("P5AKTE_VIELZWIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("VIELZWIDBER", "REFPKEY"), True)
         MyBase.CreateRelation("P5AKTE_STATUSTXID", MyBase.Columns.Column("PKEY"), MyBase.Column("STATUSTXID", "REFPKEY"), True)
         MyBase.CreateRelation("P5AKTE_LANDSL", MyBase.Columns.Column("PKEY"), MyBase.Column("LANDSL", "REFPKEY"), True)
         ' AKTEEX01 is the only child joined on its own PKEY rather than on a REFPKEY column, so
         ' its rows are matched key to key with P5AKTE rows.
         MyBase.CreateRelation("P5AKTE_AKTEEX01", MyBase.Columns.Column("PKEY"), MyBase.Column("AKTEEX01", "PKEY"), True)
         ' InitClass is called last, once columns, child tables and relations all exist.
         InitClass()
	End Sub


      ''' <summary>
      ''' Builds the copy with a parameterless constructor instead of the document-taking one above.
      ''' Only Expressions and ExtendedProperties are copied, and rows are not carried over.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
         Dim result As ObroFen.Data.ModelTable = New P5AKTETable()
         Expressions.CopyTo(result.Expressions)
         ' The result is typed as ModelTable, so it is cast to ModelRowContainer to reach the
         ' ExtendedProperties collection that receives the copy.
         ExtendedProperties.CopyTo(CType(result, ModelRowContainer).ExtendedProperties)
         Return result
      End Function

      ''' <summary>
      ''' Adds the current columns to the table. 
      ''' </summary>
      Protected Sub AddColumns()
        ' PKEY is registered first and the rest follow in constructor order. Adding a column needs
        ' both a field assignment in the constructor and a matching Add line here.
        Columns.Add(PKEYColumn)
        Columns.Add(DATUMÄN1Column)
        Columns.Add(USERÄN1Column)
        Columns.Add(DATUMÄN2Column)
        Columns.Add(USERÄN2Column)
        Columns.Add(DATUMÄN3Column)
        Columns.Add(USERÄN3Column)
        Columns.Add(DATUMZUColumn)
        Columns.Add(USERZUColumn)
        Columns.Add(UNIFLDColumn)
        Columns.Add(NAMEAGANColumn)
        Columns.Add(STATUSAKTDATColumn)
        Columns.Add(STATUSTXDATColumn)
        Columns.Add(AUFTRDATColumn)
        Columns.Add(DATVJColumn)
        Columns.Add(STANDORTColumn)
        Columns.Add(LAGORTColumn)
        Columns.Add(LAGORTDATColumn)
        Columns.Add(ERGDAT1IDColumn)
        Columns.Add(ERGDAT2IDColumn)
        Columns.Add(PRIOANZColumn)
        Columns.Add(PRIOANZMANColumn)
        Columns.Add(AKFAMSLColumn)
        Columns.Add(AKFAMLEVColumn)
        Columns.Add(AKFAMVG11Column)
        Columns.Add(AKFAMPOSANFColumn)
        Columns.Add(KLASSMRLEITColumn)
        Columns.Add(THESAURENColumn)
        Columns.Add(ZUOBERColumn)
        Columns.Add(BETEILNMANColumn)
        Columns.Add(ANSICHTC01Column)
        Columns.Add(STANDORTDATColumn)
        Columns.Add(ALTESUZColumn)
        Columns.Add(SENIOANZColumn)
        Columns.Add(SENIOANZMANColumn)
        Columns.Add(C01VIELZWIDColumn)
        Columns.Add(C01VIELZWELColumn)
        Columns.Add(AKFAMGRUColumn)
        Columns.Add(AKFAMRELColumn)
        Columns.Add(HAKTEColumn)
        Columns.Add(UAKTEColumn)
        Columns.Add(AKFAMSLUEBWColumn)
        Columns.Add(AKFAMPOSANFUEBWColumn)
        Columns.Add(HERKUNFTColumn)
        Columns.Add(MASKBEZColumn)
        Columns.Add(STATUSSACHDATColumn)
        Columns.Add(UZBERColumn)
        Columns.Add(GJBERColumn)
        Columns.Add(WICHTUNGBERColumn)
        Columns.Add(ALTPKEYColumn)
        Columns.Add(ALTPKEYDATColumn)
        Columns.Add(STATUSTXUSIDColumn)
        Columns.Add(STATUSTXINFOColumn)
        Columns.Add(BENDATUMBERColumn)
        Columns.Add(AKTYColumn)
        Columns.Add(PRIOAZISUZColumn)
        Columns.Add(ANSICHTC07Column)
        Columns.Add(SENIOSTBERColumn)
        Columns.Add(ERFVIELZW3BERColumn)
        Columns.Add(ERFVIELZW3IDColumn)
        Columns.Add(ANTEILBERColumn)
        Columns.Add(ANTFAKMANColumn)
        Columns.Add(PRIOTEILBERColumn)
        Columns.Add(PRIOBLGVRHBERColumn)
        Columns.Add(AKFAMPARENTColumn)
        Columns.Add(_VERWEIIDBERColumn)
        Columns.Add(_ADRSIDBERColumn)
      End Sub

      ''' <summary>
      ''' Each child table is constructed with Me as its parent. The childTable local is overwritten
      ''' on every line and never read, so any link from a child back to this table has to come from
      ''' that child's constructor. A subclass overriding this method must still create every table
      ''' named in the constructor's relations, or those lookups have nothing to resolve against.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
         Dim childTable As Object

         ' The child tables whose names start with BV_ are each nested inside their own View
         ' class.
         childTable = New BV_SENIOAZBERView.BV_SENIOAZBERTable(Me)
         childTable = New BV_PRIOAZBERView.BV_PRIOAZBERTable(Me)
         childTable = New BV_AMTAZIDBERView.BV_AMTAZIDBERTable(Me)
         childTable = New BV_BENLNDBERView.BV_BENLNDBERTable(Me)
         childTable = New BV_VARFLDIDBERView.BV_VARFLDIDBERTable(Me)
         childTable = New BV_BDMERKIDBERView.BV_BDMERKIDBERTable(Me)
         childTable = New BV_ADRSBERView.BV_ADRSBERTable(Me)
         childTable = New BV_CMERKIDBERView.BV_CMERKIDBERTable(Me)
         childTable = New BV_ERFBERView.BV_ERFBERTable(Me)
         childTable = New BV_ERGGERICHTBERView.BV_ERGGERICHTBERTable(Me)
         childTable = New BV_KLASSMRBERView.BV_KLASSMRBERTable(Me)
         childTable = New BV_BETRAGIDBERView.BV_BETRAGIDBERTable(Me)
         childTable = New BV_VERWEIIDBERView.BV_VERWEIIDBERTable(Me)
         childTable = New BV_HISTIDBERView.BV_HISTIDBERTable(Me)
         childTable = New BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable(Me)
         childTable = New UIDBEABERView.UIDBEABERTable(Me)
         childTable = New ADRSIDBERView.ADRSIDBERTable(Me)
         childTable = New FEGRUView.FEGRUTable(Me)
         childTable = New C01TEXTEIDBERView.C01TEXTEIDBERTable(Me)
         childTable = New BMERKIDBERView.BMERKIDBERTable(Me)
         childTable = New MENGEIDBERView.MENGEIDBERTable(Me)
         childTable = New KLASSPTBERView.KLASSPTBERTable(Me)
         childTable = New TRAPOIDBERView.TRAPOIDBERTable(Me)
         ' From here on, several child tables are referenced without a View qualifier. VIELZWIDBER
         ' is the exception and still goes through its View class.
         childTable = New VGARTTable(Me)
         childTable = New NAMEAGANIDTable(Me)
         childTable = New STATUSSACHTable(Me)
         childTable = New STATUSAKTTable(Me)
         childTable = New ERFVIELZW1IDTable(Me)
         childTable = New ERFVIELZW2IDTable(Me)
         childTable = New STATUSTXTable(Me)
         childTable = New VIELZWIDBERView.VIELZWIDBERTable(Me)
         childTable = New STATUSTXIDTable(Me)
         childTable = New LANDSLTable(Me)
         ' AKTEEX01 is created last and is the child whose relation uses its PKEY column.
         childTable = New AKTEEX01Table(Me)

      End Sub

      ''' <summary>
      '''  Creates a view of the table
      ''' </summary>
      ''' <param name="parentRelation"></param>
      ''' <param name="parentRow"></param>
      Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
         ' Both parameters are ignored, so every call returns a new P5AKTEView wrapping this same
         ' table, whatever relation or parent row is passed.
         Return New P5AKTEView(Me)
      End Function

      ''' <summary>
      ''' Runs for each row produced by NewRow.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
         ' Writes the base table's initialPrimaryKeyValue into the primary key column, the one
         ' marked IsPKey in the constructor, before the row is handed out.
         result(PrimaryKeyColumn) = initialPrimaryKeyValue
         Return result
      End Function

      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
		' Wraps a freshly constructed P5AKTERow in InitRow, so every row from this method already
		' carries the initial primary key value.
		Return InitRow(New P5AKTERow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
         Get
            ' Reports P5AKTERow, which is the same type NewRow constructs, so callers that check
            ' the row type see what they actually get.
            Return GetType(P5AKTERow)
         End Get
      End Property

      Public Overrides ReadOnly Property TableKind() As Constants
			Get
				' Always returns the Generic member of PatConstants.enumTableKind, reached here
				' through the Constants import alias.
				Return Constants.Generic
			End Get
		End Property

		Partial Public Class P5AKTERow
			Inherits ObroFen.Data.ModelRow
			''' <summary>
			''' Only forwards the owning table to ModelRow and sets no field values. Initial values
			''' come from the column defaults and from InitRow.
			''' </summary>
			Public Sub New(table As P5AKTETable)
				MyBase.New(table)
			End Sub
		End Class

   End Class

End Class

End Namespace
