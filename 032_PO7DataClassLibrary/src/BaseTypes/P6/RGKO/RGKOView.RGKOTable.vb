' Defines the RGKO table inside RGKOView, along with RGKORow, the row type that gives typed access
' to its cells. The constructor builds the table in a fixed order. It creates 64 typed column
' objects, adds them to the column collection, attaches 27 child tables, links each child's
' REFPKEY column to this table's PKEY column, and finally calls InitClass. New rows come from
' NewRow. NewRow wraps an RGKORow around this table and seeds its primary key through InitRow.
' Each RGKORow property reads or writes its cell by casting the row's container back to RGKOTable
' and using that table's column field, so the table and its rows depend on the same column
' objects.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.FilterExpressions

Namespace BaseTypes.P6.RGKO

Partial Public Class RGKOView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class RGKOTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' The document passed in goes to the base constructor together with the table name "RGKO".
        ''' The rest of the constructor depends on order: column objects are created first, then
        ''' they are registered, then the child tables exist, and only then can the relations find
        ''' the columns they join.
        ''' </summary>
        Public Sub New(ByVal document As RGKODocument)
            ' The string "RGKO" is this table's name. The relation names built below start with
            ' it, for example "RGKO_RGKOST01".
            MyBase.New("RGKO", document)
            ' PKEY is the only column in this constructor flagged with IsPKey. Every relation
            ' below uses it as the parent side, so renaming it or dropping the flag would affect
            ' all 27 links. Its second argument is Nothing, like the other String columns, and
            ' each column gets an empty filter array, so none of them carries a ModelColumnFilter.
            Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {}) With {.IsPKey = True}
            ' In each ModelColumn call, the second argument matches the column's type parameter.
            ' DateTime columns use DateTime.MinValue, String columns use Nothing, Decimal columns
            ' use 0D, Double columns use 0.0 and Integer columns use 0. A new column should follow
            ' the same pattern so that its argument fits its type.
            Me.DATUMÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of DateTime)("DATUMÄN1", DateTime.MinValue, New ObroFen.Data.ModelColumnFilter() {})
            Me.USERÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN1", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Me.DATUMÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of DateTime)("DATUMÄN2", DateTime.MinValue, New ObroFen.Data.ModelColumnFilter() {})
            Me.USERÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN2", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Me.DATUMÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of DateTime)("DATUMÄN3", DateTime.MinValue, New ObroFen.Data.ModelColumnFilter() {})
            Me.USERÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN3", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Me.DATUMZUColumn = New ObroFen.Data.Generic.ModelColumn(Of DateTime)("DATUMZU", DateTime.MinValue, New ObroFen.Data.ModelColumnFilter() {})
            Me.USERZUColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERZU", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            ' The fields assigned here are the same ones the RGKORow properties cast back to. If a
            ' field is reassigned after AddColumns, the row accessors and the registered column
            ' collection can end up pointing at different objects.
            Me.FAKTNRColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("FAKTNR", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Me.KRZNAMEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("KRZNAME", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Me.STATUSDATColumn = New ObroFen.Data.Generic.ModelColumn(Of DateTime)("STATUSDAT", DateTime.MinValue, New ObroFen.Data.ModelColumnFilter() {})
            Me.ADRSSZColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ADRSSZ", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            ' The amount-like columns from here on, ANTEIL and the various BETRAG and BTR columns,
            ' are typed Decimal. The rate and factor columns, such as RGKURSNACHEURO and
            ' RGFAKTORNACHEURO, are typed Double.
            Me.ANTEILColumn = New ObroFen.Data.Generic.ModelColumn(Of Decimal)("ANTEIL", 0D, New ObroFen.Data.ModelColumnFilter() {})
            Me.RGDATUMColumn = New ObroFen.Data.Generic.ModelColumn(Of DateTime)("RGDATUM", DateTime.MinValue, New ObroFen.Data.ModelColumnFilter() {})
            Me.BUPERColumn = New ObroFen.Data.Generic.ModelColumn(Of DateTime)("BUPER", DateTime.MinValue, New ObroFen.Data.ModelColumnFilter() {})
            Me.BEZDATSEGColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("BEZDATSEG", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Me.MWSTPZColumn = New ObroFen.Data.Generic.ModelColumn(Of Decimal)("MWSTPZ", 0D, New ObroFen.Data.ModelColumnFilter() {})
            Me.NETTOSTPFLColumn = New ObroFen.Data.Generic.ModelColumn(Of Decimal)("NETTOSTPFL", 0D, New ObroFen.Data.ModelColumnFilter() {})
            Me.NETTOSTFREIColumn = New ObroFen.Data.Generic.ModelColumn(Of Decimal)("NETTOSTFREI", 0D, New ObroFen.Data.ModelColumnFilter() {})
            Me.MWSTBETRAGColumn = New ObroFen.Data.Generic.ModelColumn(Of Decimal)("MWSTBETRAG", 0D, New ObroFen.Data.ModelColumnFilter() {})
            Me.RGBETRAGColumn = New ObroFen.Data.Generic.ModelColumn(Of Decimal)("RGBETRAG", 0D, New ObroFen.Data.ModelColumnFilter() {})
            Me.VORAUSZHLBTRColumn = New ObroFen.Data.Generic.ModelColumn(Of Decimal)("VORAUSZHLBTR", 0D, New ObroFen.Data.ModelColumnFilter() {})
            Me.OPNETTOSTPFLColumn = New ObroFen.Data.Generic.ModelColumn(Of Decimal)("OPNETTOSTPFL", 0D, New ObroFen.Data.ModelColumnFilter() {})
            Me.OPNETTOSTFREIColumn = New ObroFen.Data.Generic.ModelColumn(Of Decimal)("OPNETTOSTFREI", 0D, New ObroFen.Data.ModelColumnFilter() {})
            Me.OPMWSTBETRAGColumn = New ObroFen.Data.Generic.ModelColumn(Of Decimal)("OPMWSTBETRAG", 0D, New ObroFen.Data.ModelColumnFilter() {})
            Me.OPRGBETRAGColumn = New ObroFen.Data.Generic.ModelColumn(Of Decimal)("OPRGBETRAG", 0D, New ObroFen.Data.ModelColumnFilter() {})
            Me.OPVORAUSZHLBTRColumn = New ObroFen.Data.Generic.ModelColumn(Of Decimal)("OPVORAUSZHLBTR", 0D, New ObroFen.Data.ModelColumnFilter() {})
            Me.RGWÄHRSLColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("RGWÄHRSL", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Me.OPWÄHRSLColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("OPWÄHRSL", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            ' The RGKURS, RGFAKTOR and EXTRG rate columns are all Double with 0.0 as their second
            ' argument. A row-level Get(Of Decimal) on one of them would not match the declared
            ' type parameter.
            Me.RGKURSNACHEUROColumn = New ObroFen.Data.Generic.ModelColumn(Of Double)("RGKURSNACHEURO", 0.0, New ObroFen.Data.ModelColumnFilter() {})
            Me.RGKURSVONEUROColumn = New ObroFen.Data.Generic.ModelColumn(Of Double)("RGKURSVONEURO", 0.0, New ObroFen.Data.ModelColumnFilter() {})
            Me.RGFAKTORNACHEUROColumn = New ObroFen.Data.Generic.ModelColumn(Of Double)("RGFAKTORNACHEURO", 0.0, New ObroFen.Data.ModelColumnFilter() {})
            Me.RGFAKTORVONEUROColumn = New ObroFen.Data.Generic.ModelColumn(Of Double)("RGFAKTORVONEURO", 0.0, New ObroFen.Data.ModelColumnFilter() {})
            Me.ZHLFLLDATColumn = New ObroFen.Data.Generic.ModelColumn(Of DateTime)("ZHLFLLDAT", DateTime.MinValue, New ObroFen.Data.ModelColumnFilter() {})
            ' STORNIERT, STORNO and the other Integer columns are declared with 0 as their second
            ' argument. LZTPOSNR and RGPOSANZ are Double, not Integer, even though they sit among
            ' them.
            Me.STORNIERTColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("STORNIERT", 0, New ObroFen.Data.ModelColumnFilter() {})
            Me.STORNOColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("STORNO", 0, New ObroFen.Data.ModelColumnFilter() {})
            Me.LZTPOSNRColumn = New ObroFen.Data.Generic.ModelColumn(Of Double)("LZTPOSNR", 0.0, New ObroFen.Data.ModelColumnFilter() {})
            Me.RGPOSANZColumn = New ObroFen.Data.Generic.ModelColumn(Of Double)("RGPOSANZ", 0.0, New ObroFen.Data.ModelColumnFilter() {})
            Me.OPERSTELLENColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("OPERSTELLEN", 0, New ObroFen.Data.ModelColumnFilter() {})
            Me.OPERSTELLTColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("OPERSTELLT", 0, New ObroFen.Data.ModelColumnFilter() {})
            Me.OPKYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("OPKY", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Me.SUBSTARTColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("SUBSTART", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Me.SUBSTTEILColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("SUBSTTEIL", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Me.ISTTAXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("ISTTAX", 0, New ObroFen.Data.ModelColumnFilter() {})
            Me.EXTRGBETRAGColumn = New ObroFen.Data.Generic.ModelColumn(Of Decimal)("EXTRGBETRAG", 0D, New ObroFen.Data.ModelColumnFilter() {})
            Me.EXTRGWÄHRSLColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("EXTRGWÄHRSL", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Me.EXTRGKURSNACHEUROColumn = New ObroFen.Data.Generic.ModelColumn(Of Double)("EXTRGKURSNACHEURO", 0.0, New ObroFen.Data.ModelColumnFilter() {})
            Me.EXTRGKURSVONEUROColumn = New ObroFen.Data.Generic.ModelColumn(Of Double)("EXTRGKURSVONEURO", 0.0, New ObroFen.Data.ModelColumnFilter() {})
            Me.EXTRGFAKTNACHEUROColumn = New ObroFen.Data.Generic.ModelColumn(Of Double)("EXTRGFAKTNACHEURO", 0.0, New ObroFen.Data.ModelColumnFilter() {})
            Me.EXTRGFAKTVONEUROColumn = New ObroFen.Data.Generic.ModelColumn(Of Double)("EXTRGFAKTVONEURO", 0.0, New ObroFen.Data.ModelColumnFilter() {})
            Me.MITRABATTColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("MITRABATT", 0, New ObroFen.Data.ModelColumnFilter() {})
            Me.ISTZTABRColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("ISTZTABR", 0, New ObroFen.Data.ModelColumnFilter() {})
            Me.ZTABRVONColumn = New ObroFen.Data.Generic.ModelColumn(Of DateTime)("ZTABRVON", DateTime.MinValue, New ObroFen.Data.ModelColumnFilter() {})
            Me.ZTABRBISColumn = New ObroFen.Data.Generic.ModelColumn(Of DateTime)("ZTABRBIS", DateTime.MinValue, New ObroFen.Data.ModelColumnFilter() {})
            Me.ISTUEBWColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("ISTUEBW", 0, New ObroFen.Data.ModelColumnFilter() {})
            Me.VORAUSZHLDATColumn = New ObroFen.Data.Generic.ModelColumn(Of DateTime)("VORAUSZHLDAT", DateTime.MinValue, New ObroFen.Data.ModelColumnFilter() {})
            Me.ISTKNDCDRGColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("ISTKNDCDRG", 0, New ObroFen.Data.ModelColumnFilter() {})
            Me.GUTGESCHRIEBENColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("GUTGESCHRIEBEN", 0, New ObroFen.Data.ModelColumnFilter() {})
            Me.MAXPREISSTColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("MAXPREISST", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            Me.ZTABRMANColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("ZTABRMAN", 0, New ObroFen.Data.ModelColumnFilter() {})
            Me.MANVERRECHNETColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("MANVERRECHNET", 0, New ObroFen.Data.ModelColumnFilter() {})
            Me.RABATTDEAKTIVIERENColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("RABATTDEAKTIVIEREN", 0, New ObroFen.Data.ModelColumnFilter() {})
            Me.RT_VERRBTRColumn = New ObroFen.Data.Generic.ModelColumn(Of Decimal)("RT_VERRBTR", 0D, New ObroFen.Data.ModelColumnFilter() {})
            ' AddColumns has to run before anything that calls Me.Columns.Column("PKEY"). Until it
            ' runs, the fields above exist only as objects and are not part of the table's column
            ' collection.
            Me.AddColumns()
            ' Child tables have to exist before the CreateRelation calls below. Each relation
            ' looks up its child side by table name with Me.Column(childName, "REFPKEY").
            Me.CreateChildTables()

            ' Each CreateRelation call joins this table's PKEY column (parent) to the REFPKEY
            ' column of the named child table. All 27 calls pass True as the fourth argument, and
            ' all use the naming pattern "RGKO_" plus the child name.
            Me.CreateRelation("RGKO_RGKOST01", Me.Columns.Column("PKEY"), Me.Column("RGKOST01", "REFPKEY"), True)
            Me.CreateRelation("RGKO_RGKOST02", Me.Columns.Column("PKEY"), Me.Column("RGKOST02", "REFPKEY"), True)
            Me.CreateRelation("RGKO_SEKTIONBER", Me.Columns.Column("PKEY"), Me.Column("SEKTIONBER", "REFPKEY"), True)
            Me.CreateRelation("RGKO_UIDBEABER", Me.Columns.Column("PKEY"), Me.Column("UIDBEABER", "REFPKEY"), True)
            Me.CreateRelation("RGKO_VARFLDIDBER", Me.Columns.Column("PKEY"), Me.Column("VARFLDIDBER", "REFPKEY"), True)
            Me.CreateRelation("RGKO_ADRSAP", Me.Columns.Column("PKEY"), Me.Column("ADRSAP", "REFPKEY"), True)
            Me.CreateRelation("RGKO_ADRSNR", Me.Columns.Column("PKEY"), Me.Column("ADRSNR", "REFPKEY"), True)
            Me.CreateRelation("RGKO_AUFBREGSL", Me.Columns.Column("PKEY"), Me.Column("AUFBREGSL", "REFPKEY"), True)
            Me.CreateRelation("RGKO_BERSL", Me.Columns.Column("PKEY"), Me.Column("BERSL", "REFPKEY"), True)
            Me.CreateRelation("RGKO_BEZFAKTNR", Me.Columns.Column("PKEY"), Me.Column("BEZFAKTNR", "REFPKEY"), True)
            Me.CreateRelation("RGKO_BUTYP", Me.Columns.Column("PKEY"), Me.Column("BUTYP", "REFPKEY"), True)
            Me.CreateRelation("RGKO_CONTEXT", Me.Columns.Column("PKEY"), Me.Column("CONTEXT", "REFPKEY"), True)
            Me.CreateRelation("RGKO_EMPFLANDSL", Me.Columns.Column("PKEY"), Me.Column("EMPFLANDSL", "REFPKEY"), True)
            Me.CreateRelation("RGKO_MWSTSL", Me.Columns.Column("PKEY"), Me.Column("MWSTSL", "REFPKEY"), True)
            Me.CreateRelation("RGKO_RGTYP", Me.Columns.Column("PKEY"), Me.Column("RGTYP", "REFPKEY"), True)
            Me.CreateRelation("RGKO_SPRSL", Me.Columns.Column("PKEY"), Me.Column("SPRSL", "REFPKEY"), True)
            Me.CreateRelation("RGKO_SRECNR", Me.Columns.Column("PKEY"), Me.Column("SRECNR", "REFPKEY"), True)
            Me.CreateRelation("RGKO_STANDORT", Me.Columns.Column("PKEY"), Me.Column("STANDORT", "REFPKEY"), True)
            Me.CreateRelation("RGKO_STATUS", Me.Columns.Column("PKEY"), Me.Column("STATUS", "REFPKEY"), True)
            Me.CreateRelation("RGKO_TAXKY", Me.Columns.Column("PKEY"), Me.Column("TAXKY", "REFPKEY"), True)
            Me.CreateRelation("RGKO_USERDATAENIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATAENIDBER", "REFPKEY"), True)
            Me.CreateRelation("RGKO_USERDATZUIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATZUIDBER", "REFPKEY"), True)
            Me.CreateRelation("RGKO_UZ", Me.Columns.Column("PKEY"), Me.Column("UZ", "REFPKEY"), True)
            Me.CreateRelation("RGKO_VGART", Me.Columns.Column("PKEY"), Me.Column("VGART", "REFPKEY"), True)
            Me.CreateRelation("RGKO_VORAUSZHLMWSTSL", Me.Columns.Column("PKEY"), Me.Column("VORAUSZHLMWSTSL", "REFPKEY"), True)
            Me.CreateRelation("RGKO_ZIELLANDSL", Me.Columns.Column("PKEY"), Me.Column("ZIELLANDSL", "REFPKEY"), True)
            ' ZTABRFRMBR is the last of the 27 relations. Each of them matches one child
            ' constructed in CreateChildTables, and the two lists run in the same order.
            Me.CreateRelation("RGKO_ZTABRFRMBR", Me.Columns.Column("PKEY"), Me.Column("ZTABRFRMBR", "REFPKEY"), True)
            ' InitClass runs last, after columns, child tables and relations are all in place.
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Cloning creates a new RGKOTable with the parameterless constructor and hands it to
        ''' InitClone. The result is returned as a ModelTable, so callers that need the typed table
        ''' must cast it.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' The new instance comes from the parameterless constructor, not the document
            ' constructor above, so it does not go through the column and relation setup shown
            ' here.
            Return Me.InitClone(New RGKOView.RGKOTable)
        End Function

        ''' <summary>
        ''' Registers all 64 column fields with the table, in the same order they are created in the
        ''' constructor. Any column added to the constructor must also be added here, or the RGKORow
        ''' accessors will refer to a column object that the collection does not hold.
        ''' </summary>
        Protected Sub AddColumns()
            ' PKEY is registered first. The relation calls in the constructor look it up by name
            ' through Me.Columns.Column("PKEY").
            Me.Columns.Add(Me.PKEYColumn)
            Me.Columns.Add(Me.DATUMÄN1Column)
            Me.Columns.Add(Me.USERÄN1Column)
            Me.Columns.Add(Me.DATUMÄN2Column)
            Me.Columns.Add(Me.USERÄN2Column)
            Me.Columns.Add(Me.DATUMÄN3Column)
            Me.Columns.Add(Me.USERÄN3Column)
            Me.Columns.Add(Me.DATUMZUColumn)
            Me.Columns.Add(Me.USERZUColumn)
            Me.Columns.Add(Me.FAKTNRColumn)
            Me.Columns.Add(Me.KRZNAMEColumn)
            Me.Columns.Add(Me.STATUSDATColumn)
            Me.Columns.Add(Me.ADRSSZColumn)
            Me.Columns.Add(Me.ANTEILColumn)
            Me.Columns.Add(Me.RGDATUMColumn)
            Me.Columns.Add(Me.BUPERColumn)
            Me.Columns.Add(Me.BEZDATSEGColumn)
            Me.Columns.Add(Me.MWSTPZColumn)
            Me.Columns.Add(Me.NETTOSTPFLColumn)
            Me.Columns.Add(Me.NETTOSTFREIColumn)
            Me.Columns.Add(Me.MWSTBETRAGColumn)
            Me.Columns.Add(Me.RGBETRAGColumn)
            Me.Columns.Add(Me.VORAUSZHLBTRColumn)
            Me.Columns.Add(Me.OPNETTOSTPFLColumn)
            Me.Columns.Add(Me.OPNETTOSTFREIColumn)
            Me.Columns.Add(Me.OPMWSTBETRAGColumn)
            Me.Columns.Add(Me.OPRGBETRAGColumn)
            Me.Columns.Add(Me.OPVORAUSZHLBTRColumn)
            Me.Columns.Add(Me.RGWÄHRSLColumn)
            Me.Columns.Add(Me.OPWÄHRSLColumn)
            Me.Columns.Add(Me.RGKURSNACHEUROColumn)
            Me.Columns.Add(Me.RGKURSVONEUROColumn)
            Me.Columns.Add(Me.RGFAKTORNACHEUROColumn)
            Me.Columns.Add(Me.RGFAKTORVONEUROColumn)
            Me.Columns.Add(Me.ZHLFLLDATColumn)
            Me.Columns.Add(Me.STORNIERTColumn)
            Me.Columns.Add(Me.STORNOColumn)
            Me.Columns.Add(Me.LZTPOSNRColumn)
            Me.Columns.Add(Me.RGPOSANZColumn)
            Me.Columns.Add(Me.OPERSTELLENColumn)
            Me.Columns.Add(Me.OPERSTELLTColumn)
            Me.Columns.Add(Me.OPKYColumn)
            Me.Columns.Add(Me.SUBSTARTColumn)
            Me.Columns.Add(Me.SUBSTTEILColumn)
            Me.Columns.Add(Me.ISTTAXColumn)
            Me.Columns.Add(Me.EXTRGBETRAGColumn)
            Me.Columns.Add(Me.EXTRGWÄHRSLColumn)
            Me.Columns.Add(Me.EXTRGKURSNACHEUROColumn)
            Me.Columns.Add(Me.EXTRGKURSVONEUROColumn)
            Me.Columns.Add(Me.EXTRGFAKTNACHEUROColumn)
            Me.Columns.Add(Me.EXTRGFAKTVONEUROColumn)
            Me.Columns.Add(Me.MITRABATTColumn)
            Me.Columns.Add(Me.ISTZTABRColumn)
            Me.Columns.Add(Me.ZTABRVONColumn)
            Me.Columns.Add(Me.ZTABRBISColumn)
            Me.Columns.Add(Me.ISTUEBWColumn)
            Me.Columns.Add(Me.VORAUSZHLDATColumn)
            Me.Columns.Add(Me.ISTKNDCDRGColumn)
            Me.Columns.Add(Me.GUTGESCHRIEBENColumn)
            Me.Columns.Add(Me.MAXPREISSTColumn)
            Me.Columns.Add(Me.ZTABRMANColumn)
            Me.Columns.Add(Me.MANVERRECHNETColumn)
            Me.Columns.Add(Me.RABATTDEAKTIVIERENColumn)
            ' RT_VERRBTR is the 64th column, matching the last field created in the constructor.
            Me.Columns.Add(Me.RT_VERRBTRColumn)

        End Sub

        ''' <summary>
        ''' Builds the 27 child tables, each by passing this table to its constructor. The local
        ''' variables are not read afterwards. The constructor later finds each child by name in
        ''' Me.Column(childName, "REFPKEY"), so each child must become reachable from this table
        ''' during its own construction. The method is Overridable, so a subclass that replaces it
        ''' must still produce children with these names, or the relation calls will not find them.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()

            ' The first five children belong to their own View classes (RGKOST01View,
            ' RGKOST02View, SEKTIONBERView, UIDBEABERView, VARFLDIDBERView). The children declared
            ' further down are named without such a prefix.
            Dim ModelTable As RGKOST01View.RGKOST01Table
            ModelTable = New RGKOST01View.RGKOST01Table(Me)
            Dim ModelTable_2 As RGKOST02View.RGKOST02Table
            ModelTable_2 = New RGKOST02View.RGKOST02Table(Me)
            Dim ModelTable_3 As SEKTIONBERView.SEKTIONBERTable
            ModelTable_3 = New SEKTIONBERView.SEKTIONBERTable(Me)
            Dim ModelTable_4 As UIDBEABERView.UIDBEABERTable
            ModelTable_4 = New UIDBEABERView.UIDBEABERTable(Me)
            Dim ModelTable_5 As VARFLDIDBERView.VARFLDIDBERTable
            ModelTable_5 = New VARFLDIDBERView.VARFLDIDBERTable(Me)
            ' From here on, the child table types are written without a qualifying View name,
            ' except USERDATAENIDBERTable and USERDATZUIDBERTable, which are written with the
            ' RGKOView qualifier.
            Dim ModelTable_6 As ADRSAPTable
            ModelTable_6 = New ADRSAPTable(Me)
            Dim ModelTable_7 As ADRSNRTable
            ModelTable_7 = New ADRSNRTable(Me)
            Dim ModelTable_8 As AUFBREGSLTable
            ModelTable_8 = New AUFBREGSLTable(Me)
            Dim ModelTable_9 As BERSLTable
            ModelTable_9 = New BERSLTable(Me)
            Dim ModelTable_10 As BEZFAKTNRTable
            ModelTable_10 = New BEZFAKTNRTable(Me)
            Dim ModelTable_11 As BUTYPTable
            ModelTable_11 = New BUTYPTable(Me)
            Dim ModelTable_12 As CONTEXTTable
            ModelTable_12 = New CONTEXTTable(Me)
            Dim ModelTable_13 As EMPFLANDSLTable
            ModelTable_13 = New EMPFLANDSLTable(Me)
            Dim ModelTable_14 As MWSTSLTable
            ModelTable_14 = New MWSTSLTable(Me)
            Dim ModelTable_15 As RGTYPTable
            ModelTable_15 = New RGTYPTable(Me)
            Dim ModelTable_16 As SPRSLTable
            ModelTable_16 = New SPRSLTable(Me)
            Dim ModelTable_17 As SRECNRTable
            ModelTable_17 = New SRECNRTable(Me)
            Dim ModelTable_18 As STANDORTTable
            ModelTable_18 = New STANDORTTable(Me)
            Dim ModelTable_19 As STATUSTable
            ModelTable_19 = New STATUSTable(Me)
            Dim ModelTable_20 As TAXKYTable
            ModelTable_20 = New TAXKYTable(Me)
            ' USERDATAENIDBER and USERDATZUIDBER are explicitly qualified as RGKOView members, and
            ' each has its own relation in the constructor.
            Dim ModelTable_21 As RGKOView.USERDATAENIDBERTable
            ModelTable_21 = New RGKOView.USERDATAENIDBERTable(Me)
            Dim ModelTable_22 As RGKOView.USERDATZUIDBERTable
            ModelTable_22 = New RGKOView.USERDATZUIDBERTable(Me)
            Dim ModelTable_23 As UZTable
            ModelTable_23 = New UZTable(Me)
            Dim ModelTable_24 As VGARTTable
            ModelTable_24 = New VGARTTable(Me)
            Dim ModelTable_25 As VORAUSZHLMWSTSLTable
            ModelTable_25 = New VORAUSZHLMWSTSLTable(Me)
            Dim ModelTable_26 As ZIELLANDSLTable
            ModelTable_26 = New ZIELLANDSLTable(Me)
            Dim ModelTable_27 As ZTABRFRMBRTable
            ' ZTABRFRMBR is the 27th and last child, and it pairs with the RGKO_ZTABRFRMBR
            ' relation.
            ModelTable_27 = New ZTABRFRMBRTable(Me)

        End Sub

        ''' <summary>
        ''' Both parameters are ignored. The view is built from this table alone, so every call
        ''' returns a new RGKOView over the same table, whatever the relation or parent row.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            ' A new RGKOView is created on every call. Nothing here caches or reuses an earlier
            ' view.
            Return New RGKOView(Me)
        End Function

        ''' <summary>
        ''' Seeds a newly built row before it is returned. Only the primary key cell is written.
        ''' Every other cell is left as the row's constructor produced it.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' The key comes from PrimaryKeyColumn, and PKEY is the only column flagged IsPKey in
            ' this table. The value comes from initialPrimaryKeyValue, which this file does not
            ' assign, so every row made by NewRow starts with that same value in its key cell.
            result.Item(Me.PrimaryKeyColumn) = initialPrimaryKeyValue
            Return result
        End Function

        ''' <summary>
        ''' Creating a row takes two steps. The RGKORow is constructed with this table as its
        ''' container, then InitRow writes the initial key. For example, NewRow() builds New
        ''' RGKORow(Me), sets its PKEY cell to initialPrimaryKeyValue, and returns that row typed as
        ''' ModelRowBase.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            ' The row is passed Me. This is what lets the RGKORow accessors cast _container back
            ' to RGKOTable without failing.
            Return Me.InitRow(New RGKORow(Me))
        End Function

        ''' <summary>
        ''' Reports RGKORow as the row type. This matches the type that NewRow constructs.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(RGKORow)
            End Get
        End Property

        ''' <summary>
        ''' Classifies this table as enumTableKind.Primary. The 27 tables built in CreateChildTables
        ''' are linked to it as children through their REFPKEY columns.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.Primary
            End Get
        End Property

        Partial Public Class RGKORow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' The table given here becomes the row's container. Every property below casts that
            ''' container to RGKOTable, so a row built on any other table type would throw
            ''' InvalidCastException on its first property access.
            ''' </summary>
            Public Sub New(ByVal table As RGKOTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Each typed property takes the same route. It casts _container to RGKOTable, takes
            ''' the matching column field, and calls the inherited Get(Of T) or Set(Of T) with that
            ''' column. The type parameter matches the column's declared type, here String for PKEY.
            ''' </summary>
            Public Property PKEY() As String
                Get
                    ' The cast uses CType, so a container that is not an RGKOTable throws rather
                    ' than returning Nothing.
                    Return Me.Get(Of String)(CType(Me._container, RGKOTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    ' Writes through the same column object that the getter reads, which is the
                    ' one the constructor marked with IsPKey.
                    Me.Set(Of String)(CType(Me._container, RGKOTable).PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' DATUMÄN1 is a DateTime column whose constructor argument was DateTime.MinValue, and
            ''' this accessor uses Get(Of DateTime) and Set(Of DateTime) to match.
            ''' </summary>
            Public Property DATUMÄN1() As DateTime
                Get
                    Return Me.Get(Of DateTime)(CType(Me._container, RGKOTable).DATUMÄN1Column)
                End Get
                Set(ByVal value As DateTime)
                    Me.Set(Of DateTime)(CType(Me._container, RGKOTable).DATUMÄN1Column, value)
                End Set
            End Property

            ''' <summary>
            ''' USERÄN1 has the same layout as PKEY: a String column whose constructor argument was
            ''' Nothing, accessed through Get(Of String).
            ''' </summary>
            Public Property USERÄN1() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, RGKOTable).USERÄN1Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, RGKOTable).USERÄN1Column, value)
                End Set
            End Property

            Public Property DATUMÄN2() As DateTime
                Get
                    Return Me.Get(Of DateTime)(CType(Me._container, RGKOTable).DATUMÄN2Column)
                End Get
                Set(ByVal value As DateTime)
                    Me.Set(Of DateTime)(CType(Me._container, RGKOTable).DATUMÄN2Column, value)
                End Set
            End Property

            Public Property USERÄN2() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, RGKOTable).USERÄN2Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, RGKOTable).USERÄN2Column, value)
                End Set
            End Property

            Public Property DATUMÄN3() As DateTime
                Get
                    Return Me.Get(Of DateTime)(CType(Me._container, RGKOTable).DATUMÄN3Column)
                End Get
                Set(ByVal value As DateTime)
                    Me.Set(Of DateTime)(CType(Me._container, RGKOTable).DATUMÄN3Column, value)
                End Set
            End Property

            Public Property USERÄN3() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, RGKOTable).USERÄN3Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, RGKOTable).USERÄN3Column, value)
                End Set
            End Property

            Public Property DATUMZU() As DateTime
                Get
                    Return Me.Get(Of DateTime)(CType(Me._container, RGKOTable).DATUMZUColumn)
                End Get
                Set(ByVal value As DateTime)
                    Me.Set(Of DateTime)(CType(Me._container, RGKOTable).DATUMZUColumn, value)
                End Set
            End Property

            Public Property USERZU() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, RGKOTable).USERZUColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, RGKOTable).USERZUColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' FAKTNR is a String column. Like every accessor in this class, it reaches its cell
            ''' only through the FAKTNRColumn field of the container table.
            ''' </summary>
            Public Property FAKTNR() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, RGKOTable).FAKTNRColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(Me._container, RGKOTable).FAKTNRColumn, value)
                End Set
            End Property

        End Class

    End Class

End Class
End Namespace
