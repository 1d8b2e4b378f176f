' Defines the table behind P5AKTEView: a fixed set of typed columns keyed by PKEY, a set of child
' tables, and one relation from PKEY to each child. The constructor sets a strict order: columns
' are added first, then child tables are built with this table as their argument, then relations
' look up their columns by table and column name, and InitClass runs last. NewRow builds P5AKTERow
' instances and passes each through InitRow, which writes the table's initial primary key value.
' RowType reports the same row type. Clone yields a new table carrying this one's expressions and
' extended properties, and CreateView wraps this table in a new P5AKTEView.
Imports System.ComponentModel
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Resources.VB
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PW.AKTEFHGIIS

Partial Public Class P5AKTEView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class P5AKTETable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' This is the only column flagged with IsPKey. Every relation built in the constructor
        ''' finds it through the literal name "PKEY", so changing that string here would break all
        ''' of them.
        ''' </summary>
        Friend PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
        ''' <summary>
        ''' Each column receives its stored name, a default value and an empty filter array.
        ''' DateTime columns default to DateTime.MinValue, which is also what Nothing gives for a
        ''' DateTime in VB. String columns default to Nothing.
        ''' </summary>
        Friend DATUMÄN1Column As New ModelColumn(Of DateTime)("DATUMÄN1", DateTime.MinValue, New ModelColumnFilter() {})
        Friend USERÄN1Column As New ModelColumn(Of String)("USERÄN1", Nothing, New ModelColumnFilter() {})
        Friend DATUMÄN2Column As New ModelColumn(Of DateTime)("DATUMÄN2", DateTime.MinValue, New ModelColumnFilter() {})
        Friend USERÄN2Column As New ModelColumn(Of String)("USERÄN2", Nothing, New ModelColumnFilter() {})
        Friend DATUMÄN3Column As New ModelColumn(Of DateTime)("DATUMÄN3", DateTime.MinValue, New ModelColumnFilter() {})
        Friend USERÄN3Column As New ModelColumn(Of String)("USERÄN3", Nothing, New ModelColumnFilter() {})
        Friend DATUMZUColumn As New ModelColumn(Of DateTime)("DATUMZU", DateTime.MinValue, New ModelColumnFilter() {})
        Friend USERZUColumn As New ModelColumn(Of String)("USERZU", Nothing, New ModelColumnFilter() {})
        Friend UNIFLDColumn As New ModelColumn(Of String)("UNIFLD", Nothing, New ModelColumnFilter() {})
        Friend NAMEAGANColumn As New ModelColumn(Of String)("NAMEAGAN", Nothing, New ModelColumnFilter() {})
        Friend STATUSAKTDATColumn As New ModelColumn(Of DateTime)("STATUSAKTDAT", DateTime.MinValue, New ModelColumnFilter() {})
        Friend STATUSTXDATColumn As New ModelColumn(Of DateTime)("STATUSTXDAT", DateTime.MinValue, New ModelColumnFilter() {})
        Friend AUFTRDATColumn As New ModelColumn(Of DateTime)("AUFTRDAT", DateTime.MinValue, New ModelColumnFilter() {})
        Friend DATVJColumn As New ModelColumn(Of String)("DATVJ", Nothing, New ModelColumnFilter() {})
        Friend STANDORTColumn As New ModelColumn(Of String)("STANDORT", Nothing, New ModelColumnFilter() {})
        Friend LAGORTColumn As New ModelColumn(Of String)("LAGORT", Nothing, New ModelColumnFilter() {})
        Friend LAGORTDATColumn As New ModelColumn(Of DateTime)("LAGORTDAT", DateTime.MinValue, New ModelColumnFilter() {})
        Friend ERGDAT1IDColumn As New ModelColumn(Of String)("ERGDAT1ID", Nothing, New ModelColumnFilter() {})
        Friend ERGDAT2IDColumn As New ModelColumn(Of String)("ERGDAT2ID", Nothing, New ModelColumnFilter() {})
        ''' <summary>
        ''' Numeric defaults are typed literals that match the generic parameter: 0L for Long, 0S
        ''' for Short, and plain 0 for the one Integer column, ANSICHTC07. No conversion is needed
        ''' when the default is stored.
        ''' </summary>
        Friend PRIOANZColumn As New ModelColumn(Of Long)("PRIOANZ", 0L, New ModelColumnFilter() {})
        Friend PRIOANZMANColumn As New ModelColumn(Of Short)("PRIOANZMAN", 0S, New ModelColumnFilter() {})
        Friend AKFAMSLColumn As New ModelColumn(Of String)("AKFAMSL", Nothing, New ModelColumnFilter() {})
        Friend AKFAMLEVColumn As New ModelColumn(Of Long)("AKFAMLEV", 0L, New ModelColumnFilter() {})
        Friend AKFAMVG11Column As New ModelColumn(Of String)("AKFAMVG11", Nothing, New ModelColumnFilter() {})
        Friend AKFAMPOSANFColumn As New ModelColumn(Of Long)("AKFAMPOSANF", 0L, New ModelColumnFilter() {})
        Friend KLASSMRLEITColumn As New ModelColumn(Of String)("KLASSMRLEIT", Nothing, New ModelColumnFilter() {})
        Friend THESAURENColumn As New ModelColumn(Of String)("THESAUREN", Nothing, New ModelColumnFilter() {})
        Friend ZUOBERColumn As New ModelColumn(Of String)("ZUOBER", Nothing, New ModelColumnFilter() {})
        Friend BETEILNMANColumn As New ModelColumn(Of Short)("BETEILNMAN", 0S, New ModelColumnFilter() {})
        Friend ANSICHTC01Column As New ModelColumn(Of Long)("ANSICHTC01", 0L, New ModelColumnFilter() {})
        Friend STANDORTDATColumn As New ModelColumn(Of DateTime)("STANDORTDAT", DateTime.MinValue, New ModelColumnFilter() {})
        Friend ALTESUZColumn As New ModelColumn(Of String)("ALTESUZ", Nothing, New ModelColumnFilter() {})
        Friend SENIOANZColumn As New ModelColumn(Of Long)("SENIOANZ", 0L, New ModelColumnFilter() {})
        Friend SENIOANZMANColumn As New ModelColumn(Of Short)("SENIOANZMAN", 0S, New ModelColumnFilter() {})
        Friend C01VIELZWIDColumn As New ModelColumn(Of String)("C01VIELZWID", Nothing, New ModelColumnFilter() {})
        Friend C01VIELZWELColumn As New ModelColumn(Of String)("C01VIELZWEL", Nothing, New ModelColumnFilter() {})
        Friend AKFAMGRUColumn As New ModelColumn(Of String)("AKFAMGRU", Nothing, New ModelColumnFilter() {})
        Friend AKFAMRELColumn As New ModelColumn(Of String)("AKFAMREL", Nothing, New ModelColumnFilter() {})
        Friend HAKTEColumn As New ModelColumn(Of Short)("HAKTE", 0S, New ModelColumnFilter() {})
        Friend UAKTEColumn As New ModelColumn(Of Short)("UAKTE", 0S, New ModelColumnFilter() {})
        Friend AKFAMSLUEBWColumn As New ModelColumn(Of String)("AKFAMSLUEBW", Nothing, New ModelColumnFilter() {})
        Friend AKFAMPOSANFUEBWColumn As New ModelColumn(Of Long)("AKFAMPOSANFUEBW", 0L, New ModelColumnFilter() {})
        Friend HERKUNFTColumn As New ModelColumn(Of String)("HERKUNFT", Nothing, New ModelColumnFilter() {})
        Friend MASKBEZColumn As New ModelColumn(Of String)("MASKBEZ", Nothing, New ModelColumnFilter() {})
        Friend STATUSSACHDATColumn As New ModelColumn(Of DateTime)("STATUSSACHDAT", DateTime.MinValue, New ModelColumnFilter() {})
        Friend UZBERColumn As New ModelColumn(Of String)("UZBER", Nothing, New ModelColumnFilter() {})
        Friend GJBERColumn As New ModelColumn(Of String)("GJBER", Nothing, New ModelColumnFilter() {})
        Friend WICHTUNGBERColumn As New ModelColumn(Of String)("WICHTUNGBER", Nothing, New ModelColumnFilter() {})
        Friend ALTPKEYColumn As New ModelColumn(Of String)("ALTPKEY", Nothing, New ModelColumnFilter() {})
        Friend ALTPKEYDATColumn As New ModelColumn(Of DateTime)("ALTPKEYDAT", DateTime.MinValue, New ModelColumnFilter() {})
        Friend STATUSTXUSIDColumn As New ModelColumn(Of String)("STATUSTXUSID", Nothing, New ModelColumnFilter() {})
        Friend STATUSTXINFOColumn As New ModelColumn(Of String)("STATUSTXINFO", Nothing, New ModelColumnFilter() {})
        Friend BENDATUMBERColumn As New ModelColumn(Of String)("BENDATUMBER", Nothing, New ModelColumnFilter() {})
        Friend AKTYColumn As New ModelColumn(Of String)("AKTY", Nothing, New ModelColumnFilter() {})
        Friend PRIOAZISUZColumn As New ModelColumn(Of Short)("PRIOAZISUZ", 0S, New ModelColumnFilter() {})
        Friend ANSICHTC07Column As New ModelColumn(Of Integer)("ANSICHTC07", 0, New ModelColumnFilter() {})
        Friend SENIOSTBERColumn As New ModelColumn(Of String)("SENIOSTBER", Nothing, New ModelColumnFilter() {})
        Friend ERFVIELZW3BERColumn As New ModelColumn(Of String)("ERFVIELZW3BER", Nothing, New ModelColumnFilter() {})
        Friend ERFVIELZW3IDColumn As New ModelColumn(Of String)("ERFVIELZW3ID", Nothing, New ModelColumnFilter() {})
        Friend ANTEILBERColumn As New ModelColumn(Of String)("ANTEILBER", Nothing, New ModelColumnFilter() {})
        Friend ANTFAKMANColumn As New ModelColumn(Of Short)("ANTFAKMAN", 0S, New ModelColumnFilter() {})
        Friend PRIOTEILBERColumn As New ModelColumn(Of String)("PRIOTEILBER", Nothing, New ModelColumnFilter() {})
        Friend PRIOBLGVRHBERColumn As New ModelColumn(Of String)("PRIOBLGVRHBER", Nothing, New ModelColumnFilter() {})
        Friend AKFAMPARENTColumn As New ModelColumn(Of String)("AKFAMPARENT", Nothing, New ModelColumnFilter() {})
        ''' <summary>
        ''' This is an ordinary column of this table. Its name differs from the child table
        ''' BV_VERWEIIDBER, which is joined through a relation in the constructor, so the two must
        ''' not be confused when editing either.
        ''' </summary>
        Friend _VERWEIIDBERColumn As New ModelColumn(Of String)("_VERWEIIDBER", Nothing, New ModelColumnFilter() {})
        Friend _ADRSIDBERColumn As New ModelColumn(Of String)("_ADRSIDBER", Nothing, New ModelColumnFilter() {})

        ''' <summary>
        ''' Builds the complete table for a given document. Each step depends on the one before it:
        ''' relations need PKEY to be in Columns and need the child tables to exist, and InitClass
        ''' comes only after all of them.
        ''' </summary>
        Sub New(ByVal document As P5AKTEDocument)
            ' Registers the table under the name "P5AKTE" with the owning document. Every relation
            ' name below starts with this same prefix.
            MyBase.New("P5AKTE", document)
            ' Must run before the relations, because they look up "PKEY" by name in Columns.
            AddColumns()
            ' Must run before any CreateRelation call, because each relation's child side is
            ' looked up by table name and column name through Column.
            CreateChildTables()
            ' Each relation joins this table's PKEY to the REFPKEY column of one child, and is
            ' named P5AKTE_ followed by the child's name. For example, a row whose PKEY is K
            ' relates to the BV_SENIOAZBER rows whose REFPKEY is K. Every call passes True as its
            ' last argument.
            CreateRelation("P5AKTE_BV_SENIOAZBER", Columns.Column("PKEY"), Column("BV_SENIOAZBER", "REFPKEY"), True)
            CreateRelation("P5AKTE_BV_PRIOAZBER", Columns.Column("PKEY"), Column("BV_PRIOAZBER", "REFPKEY"), True)
            CreateRelation("P5AKTE_BV_AMTAZIDBER", Columns.Column("PKEY"), Column("BV_AMTAZIDBER", "REFPKEY"), True)
            CreateRelation("P5AKTE_BV_BENLNDBER", Columns.Column("PKEY"), Column("BV_BENLNDBER", "REFPKEY"), True)
            CreateRelation("P5AKTE_BV_VARFLDIDBER", Columns.Column("PKEY"), Column("BV_VARFLDIDBER", "REFPKEY"), True)
            CreateRelation("P5AKTE_BV_BDMERKIDBER", Columns.Column("PKEY"), Column("BV_BDMERKIDBER", "REFPKEY"), True)
            CreateRelation("P5AKTE_BV_ADRSBER", Columns.Column("PKEY"), Column("BV_ADRSBER", "REFPKEY"), True)
            CreateRelation("P5AKTE_BV_CMERKIDBER", Columns.Column("PKEY"), Column("BV_CMERKIDBER", "REFPKEY"), True)
            CreateRelation("P5AKTE_BV_ERFBER", Columns.Column("PKEY"), Column("BV_ERFBER", "REFPKEY"), True)
            CreateRelation("P5AKTE_BV_ERGGERICHTBER", Columns.Column("PKEY"), Column("BV_ERGGERICHTBER", "REFPKEY"), True)
            CreateRelation("P5AKTE_BV_KLASSMRBER", Columns.Column("PKEY"), Column("BV_KLASSMRBER", "REFPKEY"), True)
            CreateRelation("P5AKTE_BV_BETRAGIDBER", Columns.Column("PKEY"), Column("BV_BETRAGIDBER", "REFPKEY"), True)
            CreateRelation("P5AKTE_BV_VERWEIIDBER", Columns.Column("PKEY"), Column("BV_VERWEIIDBER", "REFPKEY"), True)
            CreateRelation("P5AKTE_BV_HISTIDBER", Columns.Column("PKEY"), Column("BV_HISTIDBER", "REFPKEY"), True)
            CreateRelation("P5AKTE_BV_RT_TAXLITYPBER", Columns.Column("PKEY"), Column("BV_RT_TAXLITYPBER", "REFPKEY"), True)
            ' From here on the child names lack the BV_ prefix, but the PKEY to REFPKEY pattern is
            ' unchanged up to AKTEEX01.
            CreateRelation("P5AKTE_UIDBEABER", Columns.Column("PKEY"), Column("UIDBEABER", "REFPKEY"), True)
            CreateRelation("P5AKTE_ADRSIDBER", Columns.Column("PKEY"), Column("ADRSIDBER", "REFPKEY"), True)
            CreateRelation("P5AKTE_FEGRU", Columns.Column("PKEY"), Column("FEGRU", "REFPKEY"), True)
            CreateRelation("P5AKTE_C01TEXTEIDBER", Columns.Column("PKEY"), Column("C01TEXTEIDBER", "REFPKEY"), True)
            CreateRelation("P5AKTE_BMERKIDBER", Columns.Column("PKEY"), Column("BMERKIDBER", "REFPKEY"), True)
            CreateRelation("P5AKTE_MENGEIDBER", Columns.Column("PKEY"), Column("MENGEIDBER", "REFPKEY"), True)
            CreateRelation("P5AKTE_KLASSPTBER", Columns.Column("PKEY"), Column("KLASSPTBER", "REFPKEY"), True)
            CreateRelation("P5AKTE_TRAPOIDBER", Columns.Column("PKEY"), Column("TRAPOIDBER", "REFPKEY"), True)
            CreateRelation("P5AKTE_VGART", Columns.Column("PKEY"), Column("VGART", "REFPKEY"), True)
            CreateRelation("P5AKTE_NAMEAGANID", Columns.Column("PKEY"), Column("NAMEAGANID", "REFPKEY"), True)
            CreateRelation("P5AKTE_STATUSSACH", Columns.Column("PKEY"), Column("STATUSSACH", "REFPKEY"), True)
            CreateRelation("P5AKTE_STATUSAKT", Columns.Column("PKEY"), Column("STATUSAKT", "REFPKEY"), True)
            CreateRelation("P5AKTE_ERFVIELZW1ID", Columns.Column("PKEY"), Column("ERFVIELZW1ID", "REFPKEY"), True)
            CreateRelation("P5AKTE_ERFVIELZW2ID", Columns.Column("PKEY"), Column("ERFVIELZW2ID", "REFPKEY"), True)
            CreateRelation("P5AKTE_STATUSTX", Columns.Column("PKEY"), Column("STATUSTX", "REFPKEY"), True)
            CreateRelation("P5AKTE_VIELZWIDBER", Columns.Column("PKEY"), Column("VIELZWIDBER", "REFPKEY"), True)
            CreateRelation("P5AKTE_STATUSTXID", Columns.Column("PKEY"), Column("STATUSTXID", "REFPKEY"), True)
            CreateRelation("P5AKTE_LANDSL", Columns.Column("PKEY"), Column("LANDSL", "REFPKEY"), True)
            ' AKTEEX01 is the only child matched on its own PKEY rather than on REFPKEY. A related
            ' AKTEEX01 row therefore has the same key value as its P5AKTE row.
            CreateRelation("P5AKTE_AKTEEX01", Columns.Column("PKEY"), Column("AKTEEX01", "PKEY"), True)
            ' Called last, once columns, child tables and relations are all in place.
            InitClass()
        End Sub

        ''' <summary>
        ''' Builds a fresh P5AKTETable and copies over only this table's Expressions and
        ''' ExtendedProperties. The copy's columns and relations come from its own constructor, and
        ''' this method moves no rows into it.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim tbl As ObroFen.Data.ModelTable = New P5AKTETable
            Me.Expressions.CopyTo(tbl.Expressions)
            ' ExtendedProperties is reached on the new table through a cast to ModelRowContainer,
            ' because tbl is typed as the base ModelTable.
            Me.ExtendedProperties.CopyTo(CType(tbl, ModelRowContainer).ExtendedProperties)
            Return tbl
        End Function

        ''' <summary>
        ''' Registers every column field with Columns, in the same order as the declarations. A
        ''' field that is declared above but not added here does not appear in Columns through this
        ''' code, so any new column needs both a declaration and an Add.
        ''' </summary>
        Protected Sub AddColumns()
            Me.Columns.Add(PKEYColumn)
            Me.Columns.Add(DATUMÄN1Column)
            Me.Columns.Add(USERÄN1Column)
            Me.Columns.Add(DATUMÄN2Column)
            Me.Columns.Add(USERÄN2Column)
            Me.Columns.Add(DATUMÄN3Column)
            Me.Columns.Add(USERÄN3Column)
            Me.Columns.Add(DATUMZUColumn)
            Me.Columns.Add(USERZUColumn)
            Me.Columns.Add(UNIFLDColumn)
            Me.Columns.Add(NAMEAGANColumn)
            Me.Columns.Add(STATUSAKTDATColumn)
            Me.Columns.Add(STATUSTXDATColumn)
            Me.Columns.Add(AUFTRDATColumn)
            Me.Columns.Add(DATVJColumn)
            Me.Columns.Add(STANDORTColumn)
            Me.Columns.Add(LAGORTColumn)
            Me.Columns.Add(LAGORTDATColumn)
            Me.Columns.Add(ERGDAT1IDColumn)
            Me.Columns.Add(ERGDAT2IDColumn)
            Me.Columns.Add(PRIOANZColumn)
            Me.Columns.Add(PRIOANZMANColumn)
            Me.Columns.Add(AKFAMSLColumn)
            Me.Columns.Add(AKFAMLEVColumn)
            Me.Columns.Add(AKFAMVG11Column)
            Me.Columns.Add(AKFAMPOSANFColumn)
            Me.Columns.Add(KLASSMRLEITColumn)
            Me.Columns.Add(THESAURENColumn)
            Me.Columns.Add(ZUOBERColumn)
            Me.Columns.Add(BETEILNMANColumn)
            Me.Columns.Add(ANSICHTC01Column)
            Me.Columns.Add(STANDORTDATColumn)
            Me.Columns.Add(ALTESUZColumn)
            Me.Columns.Add(SENIOANZColumn)
            Me.Columns.Add(SENIOANZMANColumn)
            Me.Columns.Add(C01VIELZWIDColumn)
            Me.Columns.Add(C01VIELZWELColumn)
            Me.Columns.Add(AKFAMGRUColumn)
            Me.Columns.Add(AKFAMRELColumn)
            Me.Columns.Add(HAKTEColumn)
            Me.Columns.Add(UAKTEColumn)
            Me.Columns.Add(AKFAMSLUEBWColumn)
            Me.Columns.Add(AKFAMPOSANFUEBWColumn)
            Me.Columns.Add(HERKUNFTColumn)
            Me.Columns.Add(MASKBEZColumn)
            Me.Columns.Add(STATUSSACHDATColumn)
            Me.Columns.Add(UZBERColumn)
            Me.Columns.Add(GJBERColumn)
            Me.Columns.Add(WICHTUNGBERColumn)
            Me.Columns.Add(ALTPKEYColumn)
            Me.Columns.Add(ALTPKEYDATColumn)
            Me.Columns.Add(STATUSTXUSIDColumn)
            Me.Columns.Add(STATUSTXINFOColumn)
            Me.Columns.Add(BENDATUMBERColumn)
            Me.Columns.Add(AKTYColumn)
            Me.Columns.Add(PRIOAZISUZColumn)
            Me.Columns.Add(ANSICHTC07Column)
            Me.Columns.Add(SENIOSTBERColumn)
            Me.Columns.Add(ERFVIELZW3BERColumn)
            Me.Columns.Add(ERFVIELZW3IDColumn)
            Me.Columns.Add(ANTEILBERColumn)
            Me.Columns.Add(ANTFAKMANColumn)
            Me.Columns.Add(PRIOTEILBERColumn)
            Me.Columns.Add(PRIOBLGVRHBERColumn)
            Me.Columns.Add(AKFAMPARENTColumn)
            Me.Columns.Add(_VERWEIIDBERColumn)
            Me.Columns.Add(_ADRSIDBERColumn)
        End Sub

        ''' <summary>
        ''' Builds one child table per relation created in the constructor, handing this table to
        ''' each child's constructor. Because it is Overridable and is called from the constructor,
        ''' an override runs before any derived constructor body. It must still provide every table
        ''' name the constructor's CreateRelation calls look up.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            ' The order here matches the order of the CreateRelation calls. Most children come
            ' from their own view types.
            Dim BV_SENIOAZBERView As BV_SENIOAZBERView.BV_SENIOAZBERTable = New BV_SENIOAZBERView.BV_SENIOAZBERTable(Me)
            Dim BV_PRIOAZBERView As BV_PRIOAZBERView.BV_PRIOAZBERTable = New BV_PRIOAZBERView.BV_PRIOAZBERTable(Me)
            Dim BV_AMTAZIDBERView As BV_AMTAZIDBERView.BV_AMTAZIDBERTable = New BV_AMTAZIDBERView.BV_AMTAZIDBERTable(Me)
            Dim BV_BENLNDBERView As BV_BENLNDBERView.BV_BENLNDBERTable = New BV_BENLNDBERView.BV_BENLNDBERTable(Me)
            Dim BV_VARFLDIDBERView As BV_VARFLDIDBERView.BV_VARFLDIDBERTable = New BV_VARFLDIDBERView.BV_VARFLDIDBERTable(Me)
            Dim BV_BDMERKIDBERView As BV_BDMERKIDBERView.BV_BDMERKIDBERTable = New BV_BDMERKIDBERView.BV_BDMERKIDBERTable(Me)
            Dim BV_ADRSBERView As BV_ADRSBERView.BV_ADRSBERTable = New BV_ADRSBERView.BV_ADRSBERTable(Me)
            Dim BV_CMERKIDBERView As BV_CMERKIDBERView.BV_CMERKIDBERTable = New BV_CMERKIDBERView.BV_CMERKIDBERTable(Me)
            Dim BV_ERFBERView As BV_ERFBERView.BV_ERFBERTable = New BV_ERFBERView.BV_ERFBERTable(Me)
            Dim BV_ERGGERICHTBERView As BV_ERGGERICHTBERView.BV_ERGGERICHTBERTable = New BV_ERGGERICHTBERView.BV_ERGGERICHTBERTable(Me)
            Dim BV_KLASSMRBERView As BV_KLASSMRBERView.BV_KLASSMRBERTable = New BV_KLASSMRBERView.BV_KLASSMRBERTable(Me)
            Dim BV_BETRAGIDBERView As BV_BETRAGIDBERView.BV_BETRAGIDBERTable = New BV_BETRAGIDBERView.BV_BETRAGIDBERTable(Me)
            Dim BV_VERWEIIDBERView As BV_VERWEIIDBERView.BV_VERWEIIDBERTable = New BV_VERWEIIDBERView.BV_VERWEIIDBERTable(Me)
            Dim BV_HISTIDBERView As BV_HISTIDBERView.BV_HISTIDBERTable = New BV_HISTIDBERView.BV_HISTIDBERTable(Me)
            Dim BV_RT_TAXLITYPBERView As BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable = New BV_RT_TAXLITYPBERView.BV_RT_TAXLITYPBERTable(Me)
            Dim UIDBEABERView As UIDBEABERView.UIDBEABERTable = New UIDBEABERView.UIDBEABERTable(Me)
            Dim ADRSIDBERView As ADRSIDBERView.ADRSIDBERTable = New ADRSIDBERView.ADRSIDBERTable(Me)
            Dim FEGRUView As FEGRUView.FEGRUTable = New FEGRUView.FEGRUTable(Me)
            Dim C01TEXTEIDBERView As C01TEXTEIDBERView.C01TEXTEIDBERTable = New C01TEXTEIDBERView.C01TEXTEIDBERTable(Me)
            Dim BMERKIDBERView As BMERKIDBERView.BMERKIDBERTable = New BMERKIDBERView.BMERKIDBERTable(Me)
            Dim MENGEIDBERView As MENGEIDBERView.MENGEIDBERTable = New MENGEIDBERView.MENGEIDBERTable(Me)
            Dim KLASSPTBERView As KLASSPTBERView.KLASSPTBERTable = New KLASSPTBERView.KLASSPTBERTable(Me)
            Dim TRAPOIDBERView As TRAPOIDBERView.TRAPOIDBERTable = New TRAPOIDBERView.TRAPOIDBERTable(Me)
            ' VGART and the children after it, apart from VIELZWIDBER, are tables nested in
            ' P5AKTEView rather than in views of their own.
            Dim VGARTView As P5AKTEView.VGARTTable = New P5AKTEView.VGARTTable(Me)
            Dim NAMEAGANIDView As P5AKTEView.NAMEAGANIDTable = New P5AKTEView.NAMEAGANIDTable(Me)
            Dim STATUSSACHView As P5AKTEView.STATUSSACHTable = New P5AKTEView.STATUSSACHTable(Me)
            Dim STATUSAKTView As P5AKTEView.STATUSAKTTable = New P5AKTEView.STATUSAKTTable(Me)
            Dim ERFVIELZW1IDView As P5AKTEView.ERFVIELZW1IDTable = New P5AKTEView.ERFVIELZW1IDTable(Me)
            Dim ERFVIELZW2IDView As P5AKTEView.ERFVIELZW2IDTable = New P5AKTEView.ERFVIELZW2IDTable(Me)
            Dim STATUSTXView As P5AKTEView.STATUSTXTable = New P5AKTEView.STATUSTXTable(Me)
            Dim VIELZWIDBERView As VIELZWIDBERView.VIELZWIDBERTable = New VIELZWIDBERView.VIELZWIDBERTable(Me)
            Dim STATUSTXIDView As P5AKTEView.STATUSTXIDTable = New P5AKTEView.STATUSTXIDTable(Me)
            Dim LANDSLView As P5AKTEView.LANDSLTable = New P5AKTEView.LANDSLTable(Me)
            Dim AKTEEX01View As P5AKTEView.AKTEEX01Table = New P5AKTEView.AKTEEX01Table(Me)
        End Sub

        ''' <summary>
        ''' Every call returns a new P5AKTEView over this table, whatever relation or parent row is
        ''' passed in.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            Return New P5AKTEView(Me)
        End Function

        ''' <summary>
        ''' Writes initialPrimaryKeyValue into the primary key column of the given row and returns
        ''' that same row. This gives each new row a known starting key before the caller fills in
        ''' anything else.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(Me.PrimaryKeyColumn) = initialPrimaryKeyValue
            Return result
        End Function

        ''' <summary>
        ''' Creates a P5AKTERow bound to this table and returns it after InitRow has set its
        ''' starting key. This is the path by which this table's rows receive that initial value.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New P5AKTERow(Me))
        End Function

        ''' <summary>
        ''' Reports P5AKTERow, the same type NewRow creates, so the two must change together.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(P5AKTERow)
            End Get
        End Property

        ''' <summary>
        ''' Marks this as a standard table kind.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.StdTable
            End Get
        End Property

        Partial Public Class P5AKTERow
            Inherits ObroFen.Data.ModelRow
            ''' <summary>
            ''' Binds the row to its owning P5AKTETable by passing the table to the base ModelRow.
            ''' </summary>
            Sub New(ByVal table As P5AKTETable)
                MyBase.New(table)
            End Sub

        End Class

    End Class

End Class

End Namespace
