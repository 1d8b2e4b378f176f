' Defines a typed table model for RGKO__RGKO inside RGPOView, built on the
' ObroFen.Data.Specialized model classes, together with its row class. The constructor creates the
' column objects, registers them in a fixed order, builds the child tables, links each child's
' REFPKEY column to this table's PKEY, and then calls InitClass. NewRow creates a typed row and
' seeds its primary key from the row identifier before returning it. The row class reads and
' writes values by casting its container back to this table and passing the table's column objects
' to the inherited Get and Set.
Option Explicit On

Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports PatConstants

Namespace BaseTypes.P6.RGPO
#Region "RGPOView"
Partial Public Class RGPOView
    Inherits ObroFen.Data.Specialized.ModelView

#Region "RGPOTable"
    Partial Public Class RGKO__RGKOTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' The order of steps matters. Column objects are created first and then registered by
        ''' AddColumns. Child tables are built next, and only then are relations created, because
        ''' each relation finds its child's REFPKEY column by the child's table name. InitClass runs
        ''' last, once columns and relations are in place. The parent table goes to the base
        ''' constructor together with the name "RGKO__RGKO".
        ''' </summary>
        Sub New(parentTable As RGPOTable)
            MyBase.New("RGKO__RGKO", parentTable)
            ' PKEY is the only column flagged IsPKey. InitRow later fills the base's
            ' PrimaryKeyColumn from the row identifier, so new rows start with a key value.
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ' The DATUM and USER columns are created as Date/String pairs, and the typed row
            ' properties use the same types. A type change here must be mirrored in the matching
            ' property's Get(Of T) and Set(Of T).
            DATUMÄN1Column = New ModelColumn(Of Date)("DATUMÄN1", Nothing)
            USERÄN1Column = New ModelColumn(Of String)("USERÄN1", Nothing)
            DATUMÄN2Column = New ModelColumn(Of Date)("DATUMÄN2", Nothing)
            USERÄN2Column = New ModelColumn(Of String)("USERÄN2", Nothing)
            DATUMÄN3Column = New ModelColumn(Of Date)("DATUMÄN3", Nothing)
            USERÄN3Column = New ModelColumn(Of String)("USERÄN3", Nothing)
            DATUMZUColumn = New ModelColumn(Of Date)("DATUMZU", Nothing)
            USERZUColumn = New ModelColumn(Of String)("USERZU", Nothing)
            FAKTNRColumn = New ModelColumn(Of String)("FAKTNR", Nothing)
            KRZNAMEColumn = New ModelColumn(Of String)("KRZNAME", Nothing)
            STATUSDATColumn = New ModelColumn(Of Date)("STATUSDAT", Nothing)
            ADRSSZColumn = New ModelColumn(Of String)("ADRSSZ", Nothing)
            ' Decimal is used for ANTEIL, MWSTPZ and the NETTO, BETRAG and BTR columns, including
            ' the OP and EXTRG variants and RT_VERRBTR. Any accessor for these must read them as
            ' Decimal.
            ANTEILColumn = New ModelColumn(Of Decimal)("ANTEIL", Nothing)
            RGDATUMColumn = New ModelColumn(Of Date)("RGDATUM", Nothing)
            BUPERColumn = New ModelColumn(Of Date)("BUPER", Nothing)
            BEZDATSEGColumn = New ModelColumn(Of String)("BEZDATSEG", Nothing)
            MWSTPZColumn = New ModelColumn(Of Decimal)("MWSTPZ", Nothing)
            NETTOSTPFLColumn = New ModelColumn(Of Decimal)("NETTOSTPFL", Nothing)
            NETTOSTFREIColumn = New ModelColumn(Of Decimal)("NETTOSTFREI", Nothing)
            MWSTBETRAGColumn = New ModelColumn(Of Decimal)("MWSTBETRAG", Nothing)
            RGBETRAGColumn = New ModelColumn(Of Decimal)("RGBETRAG", Nothing)
            VORAUSZHLBTRColumn = New ModelColumn(Of Decimal)("VORAUSZHLBTR", Nothing)
            OPNETTOSTPFLColumn = New ModelColumn(Of Decimal)("OPNETTOSTPFL", Nothing)
            OPNETTOSTFREIColumn = New ModelColumn(Of Decimal)("OPNETTOSTFREI", Nothing)
            OPMWSTBETRAGColumn = New ModelColumn(Of Decimal)("OPMWSTBETRAG", Nothing)
            OPRGBETRAGColumn = New ModelColumn(Of Decimal)("OPRGBETRAG", Nothing)
            OPVORAUSZHLBTRColumn = New ModelColumn(Of Decimal)("OPVORAUSZHLBTR", Nothing)
            RGWÄHRSLColumn = New ModelColumn(Of String)("RGWÄHRSL", Nothing)
            OPWÄHRSLColumn = New ModelColumn(Of String)("OPWÄHRSL", Nothing)
            ' The KURS and FAKTOR/FAKT columns, including the EXTRG ones further down, are Double
            ' rather than Decimal, as are LZTPOSNR and RGPOSANZ. An accessor for any of them must
            ' use Get(Of Double).
            RGKURSNACHEUROColumn = New ModelColumn(Of Double)("RGKURSNACHEURO", Nothing)
            RGKURSVONEUROColumn = New ModelColumn(Of Double)("RGKURSVONEURO", Nothing)
            RGFAKTORNACHEUROColumn = New ModelColumn(Of Double)("RGFAKTORNACHEURO", Nothing)
            RGFAKTORVONEUROColumn = New ModelColumn(Of Double)("RGFAKTORVONEURO", Nothing)
            ZHLFLLDATColumn = New ModelColumn(Of Date)("ZHLFLLDAT", Nothing)
            ' STORNIERT, STORNO and the other Integer columns below are typed Integer, not
            ' Boolean, so callers read and compare them as numbers.
            STORNIERTColumn = New ModelColumn(Of Integer)("STORNIERT", Nothing)
            STORNOColumn = New ModelColumn(Of Integer)("STORNO", Nothing)
            LZTPOSNRColumn = New ModelColumn(Of Double)("LZTPOSNR", Nothing)
            RGPOSANZColumn = New ModelColumn(Of Double)("RGPOSANZ", Nothing)
            OPERSTELLENColumn = New ModelColumn(Of Integer)("OPERSTELLEN", Nothing)
            OPERSTELLTColumn = New ModelColumn(Of Integer)("OPERSTELLT", Nothing)
            OPKYColumn = New ModelColumn(Of String)("OPKY", Nothing)
            SUBSTARTColumn = New ModelColumn(Of String)("SUBSTART", Nothing)
            SUBSTTEILColumn = New ModelColumn(Of String)("SUBSTTEIL", Nothing)
            ISTTAXColumn = New ModelColumn(Of Integer)("ISTTAX", Nothing)
            EXTRGBETRAGColumn = New ModelColumn(Of Decimal)("EXTRGBETRAG", Nothing)
            EXTRGWÄHRSLColumn = New ModelColumn(Of String)("EXTRGWÄHRSL", Nothing)
            EXTRGKURSNACHEUROColumn = New ModelColumn(Of Double)("EXTRGKURSNACHEURO", Nothing)
            EXTRGKURSVONEUROColumn = New ModelColumn(Of Double)("EXTRGKURSVONEURO", Nothing)
            EXTRGFAKTNACHEUROColumn = New ModelColumn(Of Double)("EXTRGFAKTNACHEURO", Nothing)
            EXTRGFAKTVONEUROColumn = New ModelColumn(Of Double)("EXTRGFAKTVONEURO", Nothing)
            MITRABATTColumn = New ModelColumn(Of Integer)("MITRABATT", Nothing)
            ISTZTABRColumn = New ModelColumn(Of Integer)("ISTZTABR", Nothing)
            ZTABRVONColumn = New ModelColumn(Of Date)("ZTABRVON", Nothing)
            ZTABRBISColumn = New ModelColumn(Of Date)("ZTABRBIS", Nothing)
            ISTUEBWColumn = New ModelColumn(Of Integer)("ISTUEBW", Nothing)
            VORAUSZHLDATColumn = New ModelColumn(Of Date)("VORAUSZHLDAT", Nothing)
            ISTKNDCDRGColumn = New ModelColumn(Of Integer)("ISTKNDCDRG", Nothing)
            GUTGESCHRIEBENColumn = New ModelColumn(Of Integer)("GUTGESCHRIEBEN", Nothing)
            MAXPREISSTColumn = New ModelColumn(Of String)("MAXPREISST", Nothing)
            ZTABRMANColumn = New ModelColumn(Of Integer)("ZTABRMAN", Nothing)
            MANVERRECHNETColumn = New ModelColumn(Of Integer)("MANVERRECHNET", Nothing)
            RABATTDEAKTIVIERENColumn = New ModelColumn(Of Integer)("RABATTDEAKTIVIEREN", Nothing)
            RT_VERRBTRColumn = New ModelColumn(Of Decimal)("RT_VERRBTR", Nothing)

            ' AddColumns adds the fields assigned above to Columns. If it ran before those
            ' assignments, it would pass Nothing to Columns.Add.
            AddColumns()
            ' The child tables must exist before the CreateRelation calls below, which look up
            ' each child's REFPKEY column by that child's table name.
            CreateChildTables()

            ' Each relation links this table's PKEY to the REFPKEY column of one child table. The
            ' relation names use a single underscore (RGKO_X), while the table names use two
            ' (RGKO__X). The 26 relations follow CreateChildTables one for one and in the same
            ' order, so a new child table needs a matching relation here with the same table name.
            CreateRelation("RGKO_RGKOST01", Columns.Column("PKEY"), Column("RGKO__RGKOST01", "REFPKEY"), True)
            CreateRelation("RGKO_SEKTIONBER", Columns.Column("PKEY"), Column("RGKO__SEKTIONBER", "REFPKEY"), True)
            CreateRelation("RGKO_UIDBEABER", Columns.Column("PKEY"), Column("RGKO__UIDBEABER", "REFPKEY"), True)
            CreateRelation("RGKO_VARFLDIDBER", Columns.Column("PKEY"), Column("RGKO__VARFLDIDBER", "REFPKEY"), True)
            CreateRelation("RGKO_ADRSAP", Columns.Column("PKEY"), Column("RGKO__ADRSAP", "REFPKEY"), True)
            CreateRelation("RGKO_ADRSNR", Columns.Column("PKEY"), Column("RGKO__ADRSNR", "REFPKEY"), True)
            CreateRelation("RGKO_AUFBREGSL", Columns.Column("PKEY"), Column("RGKO__AUFBREGSL", "REFPKEY"), True)
            CreateRelation("RGKO_BERSL", Columns.Column("PKEY"), Column("RGKO__BERSL", "REFPKEY"), True)
            CreateRelation("RGKO_BEZFAKTNR", Columns.Column("PKEY"), Column("RGKO__BEZFAKTNR", "REFPKEY"), True)
            CreateRelation("RGKO_BUTYP", Columns.Column("PKEY"), Column("RGKO__BUTYP", "REFPKEY"), True)
            CreateRelation("RGKO_CONTEXT", Columns.Column("PKEY"), Column("RGKO__CONTEXT", "REFPKEY"), True)
            CreateRelation("RGKO_EMPFLANDSL", Columns.Column("PKEY"), Column("RGKO__EMPFLANDSL", "REFPKEY"), True)
            CreateRelation("RGKO_MWSTSL", Columns.Column("PKEY"), Column("RGKO__MWSTSL", "REFPKEY"), True)
            CreateRelation("RGKO_RGTYP", Columns.Column("PKEY"), Column("RGKO__RGTYP", "REFPKEY"), True)
            CreateRelation("RGKO_SPRSL", Columns.Column("PKEY"), Column("RGKO__SPRSL", "REFPKEY"), True)
            CreateRelation("RGKO_SRECNR", Columns.Column("PKEY"), Column("RGKO__SRECNR", "REFPKEY"), True)
            CreateRelation("RGKO_STANDORT", Columns.Column("PKEY"), Column("RGKO__STANDORT", "REFPKEY"), True)
            CreateRelation("RGKO_STATUS", Columns.Column("PKEY"), Column("RGKO__STATUS", "REFPKEY"), True)
            CreateRelation("RGKO_TAXKY", Columns.Column("PKEY"), Column("RGKO__TAXKY", "REFPKEY"), True)
            CreateRelation("RGKO_USERDATAENIDBER", Columns.Column("PKEY"), Column("RGKO__USERDATAENIDBER", "REFPKEY"), True)
            CreateRelation("RGKO_USERDATZUIDBER", Columns.Column("PKEY"), Column("RGKO__USERDATZUIDBER", "REFPKEY"), True)
            CreateRelation("RGKO_UZ", Columns.Column("PKEY"), Column("RGKO__UZ", "REFPKEY"), True)
            CreateRelation("RGKO_VGART", Columns.Column("PKEY"), Column("RGKO__VGART", "REFPKEY"), True)
            CreateRelation("RGKO_VORAUSZHLMWSTSL", Columns.Column("PKEY"), Column("RGKO__VORAUSZHLMWSTSL", "REFPKEY"), True)
            CreateRelation("RGKO_ZIELLANDSL", Columns.Column("PKEY"), Column("RGKO__ZIELLANDSL", "REFPKEY"), True)
            CreateRelation("RGKO_ZTABRFRMBR", Columns.Column("PKEY"), Column("RGKO__ZTABRFRMBR", "REFPKEY"), True)

            ' InitClass is called only after columns, child tables and relations are all set up,
            ' so it can rely on each of them being present.
            InitClass()
        End Sub

        ''' <summary>
        ''' Clone builds a new instance through the parameterless constructor rather than the one
        ''' above. It lets the inherited InitClone fill that instance and returns whatever InitClone
        ''' gives back.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New RGKO__RGKOTable())
        End Function

        ''' <summary>
        ''' Registers the column fields in declaration order, which sets the order of Columns, with
        ''' PKEY first. Each of the 64 fields created in the constructor has exactly one Add here,
        ''' so adding a column needs both a construction line and an Add line.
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
            Columns.Add(FAKTNRColumn)
            Columns.Add(KRZNAMEColumn)
            Columns.Add(STATUSDATColumn)
            Columns.Add(ADRSSZColumn)
            Columns.Add(ANTEILColumn)
            Columns.Add(RGDATUMColumn)
            Columns.Add(BUPERColumn)
            Columns.Add(BEZDATSEGColumn)
            Columns.Add(MWSTPZColumn)
            Columns.Add(NETTOSTPFLColumn)
            Columns.Add(NETTOSTFREIColumn)
            Columns.Add(MWSTBETRAGColumn)
            Columns.Add(RGBETRAGColumn)
            Columns.Add(VORAUSZHLBTRColumn)
            Columns.Add(OPNETTOSTPFLColumn)
            Columns.Add(OPNETTOSTFREIColumn)
            Columns.Add(OPMWSTBETRAGColumn)
            Columns.Add(OPRGBETRAGColumn)
            Columns.Add(OPVORAUSZHLBTRColumn)
            Columns.Add(RGWÄHRSLColumn)
            Columns.Add(OPWÄHRSLColumn)
            Columns.Add(RGKURSNACHEUROColumn)
            Columns.Add(RGKURSVONEUROColumn)
            Columns.Add(RGFAKTORNACHEUROColumn)
            Columns.Add(RGFAKTORVONEUROColumn)
            Columns.Add(ZHLFLLDATColumn)
            Columns.Add(STORNIERTColumn)
            Columns.Add(STORNOColumn)
            Columns.Add(LZTPOSNRColumn)
            Columns.Add(RGPOSANZColumn)
            Columns.Add(OPERSTELLENColumn)
            Columns.Add(OPERSTELLTColumn)
            Columns.Add(OPKYColumn)
            Columns.Add(SUBSTARTColumn)
            Columns.Add(SUBSTTEILColumn)
            Columns.Add(ISTTAXColumn)
            Columns.Add(EXTRGBETRAGColumn)
            Columns.Add(EXTRGWÄHRSLColumn)
            Columns.Add(EXTRGKURSNACHEUROColumn)
            Columns.Add(EXTRGKURSVONEUROColumn)
            Columns.Add(EXTRGFAKTNACHEUROColumn)
            Columns.Add(EXTRGFAKTVONEUROColumn)
            Columns.Add(MITRABATTColumn)
            Columns.Add(ISTZTABRColumn)
            Columns.Add(ZTABRVONColumn)
            Columns.Add(ZTABRBISColumn)
            Columns.Add(ISTUEBWColumn)
            Columns.Add(VORAUSZHLDATColumn)
            Columns.Add(ISTKNDCDRGColumn)
            Columns.Add(GUTGESCHRIEBENColumn)
            Columns.Add(MAXPREISSTColumn)
            Columns.Add(ZTABRMANColumn)
            Columns.Add(MANVERRECHNETColumn)
            Columns.Add(RABATTDEAKTIVIERENColumn)
            Columns.Add(RT_VERRBTRColumn)
        End Sub

        ''' <summary>
        ''' Creates the 26 child tables, each with this table as parent; the constructor's
        ''' CreateRelation calls then reach them by name. The method is Overridable and called from
        ''' the constructor, so an override in a derived class runs before that class's own
        ''' constructor body. Such an override must still create tables with the names the relations
        ''' expect.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            Dim table As ObroFen.Data.Specialized.ModelTable = New RGKO__RGKOST01Table(Me)
            table = New RGKO__SEKTIONBERTable(Me)
            table = New RGKO__UIDBEABERTable(Me)
            table = New RGKO__VARFLDIDBERTable(Me)
            table = New RGKO__ADRSAPTable(Me)
            table = New RGKO__ADRSNRTable(Me)
            table = New RGKO__AUFBREGSLTable(Me)
            table = New RGKO__BERSLTable(Me)
            table = New RGKO__BEZFAKTNRTable(Me)
            table = New RGKO__BUTYPTable(Me)
            table = New RGKO__CONTEXTTable(Me)
            table = New RGKO__EMPFLANDSLTable(Me)
            table = New RGKO__MWSTSLTable(Me)
            table = New RGKO__RGTYPTable(Me)
            table = New RGKO__SPRSLTable(Me)
            table = New RGKO__SRECNRTable(Me)
            table = New RGKO__STANDORTTable(Me)
            table = New RGKO__STATUSTable(Me)
            table = New RGKO__TAXKYTable(Me)
            table = New RGKO__USERDATAENIDBERTable(Me)
            table = New RGKO__USERDATZUIDBERTable(Me)
            table = New RGKO__UZTable(Me)
            table = New RGKO__VGARTTable(Me)
            table = New RGKO__VORAUSZHLMWSTSLTable(Me)
            table = New RGKO__ZIELLANDSLTable(Me)
            table = New RGKO__ZTABRFRMBRTable(Me)

        End Sub

        ''' <summary>
        ''' Seeds the primary key from the row's own RowIdentifier, so a row from NewRow already
        ''' carries a key. For example, a row whose RowIdentifier is X leaves here with X in the
        ''' PrimaryKeyColumn, until a caller overwrites it through PKEY.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Creates the typed row bound to this table and passes it through InitRow. A row built
        ''' directly with New RGKO__RGKORow(table) skips that step and gets no key seeded here.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New RGKO__RGKORow(Me))
        End Function

        ''' <summary>
        ''' Reports the same row class that NewRow constructs; keep the two in step if the row class
        ''' is renamed or replaced.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(RGKO__RGKORow)
            End Get
        End Property

        ''' <summary>
        ''' Always BaseTable, even though this table has a parent RGPOTable and its own child
        ''' tables.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.BaseTable
            End Get
        End Property

#Region "RowClass"
        Partial Public Class RGKO__RGKORow
            Inherits ObroFen.Data.ModelRow


            ''' <summary>
            ''' The row hands its table to the base constructor. Every property below casts the
            ''' stored _container back to RGKO__RGKOTable to reach its column objects.
            ''' </summary>
            Sub New(table As RGKO__RGKOTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Each accessor keys its value by the column object held on the table, not by a name
            ''' string. It therefore reaches the same instance that AddColumns registered.
            ''' </summary>
            Public Property PKEY() As String
                Get
                    ' CType throws InvalidCastException if _container is not an RGKO__RGKOTable,
                    ' so a row held by another table type fails on every accessor here.
                    Return [Get](Of String)(CType(_container, RGKO__RGKOTable).PKEYColumn)
                End Get
                Set(value As String)
                    ' Writing PKEY replaces the value InitRow seeded from RowIdentifier.
                    [Set](Of String)(CType(_container, RGKO__RGKOTable).PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The Of Date type argument matches the Date column created in the constructor. Getter
            ''' and setter must use the same type as that declaration.
            ''' </summary>
            Public Property DATUMÄN1() As Date
                Get
                    Return [Get](Of Date)(CType(_container, RGKO__RGKOTable).DATUMÄN1Column)
                End Get
                Set(value As Date)
                    [Set](Of Date)(CType(_container, RGKO__RGKOTable).DATUMÄN1Column, value)
                End Set
            End Property

            ''' <summary>
            ''' USERÄN1 is the String half of the first DATUM/USER pair, read and written through
            ''' Get(Of String) and Set(Of String) on its own column object.
            ''' </summary>
            Public Property USERÄN1() As String
                Get
                    Return [Get](Of String)(CType(_container, RGKO__RGKOTable).USERÄN1Column)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, RGKO__RGKOTable).USERÄN1Column, value)
                End Set
            End Property

            Public Property DATUMÄN2() As Date
                Get
                    Return [Get](Of Date)(CType(_container, RGKO__RGKOTable).DATUMÄN2Column)
                End Get
                Set(value As Date)
                    [Set](Of Date)(CType(_container, RGKO__RGKOTable).DATUMÄN2Column, value)
                End Set
            End Property

            Public Property USERÄN2() As String
                Get
                    Return [Get](Of String)(CType(_container, RGKO__RGKOTable).USERÄN2Column)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, RGKO__RGKOTable).USERÄN2Column, value)
                End Set
            End Property

            Public Property DATUMÄN3() As Date
                Get
                    Return [Get](Of Date)(CType(_container, RGKO__RGKOTable).DATUMÄN3Column)
                End Get
                Set(value As Date)
                    [Set](Of Date)(CType(_container, RGKO__RGKOTable).DATUMÄN3Column, value)
                End Set
            End Property

            Public Property USERÄN3() As String
                Get
                    Return [Get](Of String)(CType(_container, RGKO__RGKOTable).USERÄN3Column)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, RGKO__RGKOTable).USERÄN3Column, value)
                End Set
            End Property

            ''' <summary>
            ''' DATUMZU and USERZU pair up the same way as the DATUMÄN and USERÄN columns: a Date
            ''' read through Get(Of Date) and a String through Get(Of String).
            ''' </summary>
            Public Property DATUMZU() As Date
                Get
                    Return [Get](Of Date)(CType(_container, RGKO__RGKOTable).DATUMZUColumn)
                End Get
                Set(value As Date)
                    [Set](Of Date)(CType(_container, RGKO__RGKOTable).DATUMZUColumn, value)
                End Set
            End Property

            Public Property USERZU() As String
                Get
                    Return [Get](Of String)(CType(_container, RGKO__RGKOTable).USERZUColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, RGKO__RGKOTable).USERZUColumn, value)
                End Set
            End Property

        End Class
#End Region

    End Class
#End Region

End Class
#End Region

End Namespace
