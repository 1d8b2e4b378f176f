' Builds the schema of the "ADRS" model table inside its owning ADRSDocument. The constructor
' first creates one typed ModelColumn per field, then calls AddColumns and CreateChildTables, then
' links this table's PKEY column to a REFPKEY column in each child table through CreateRelation,
' and finishes with InitClass. Order matters. The relations look up PKEY and each child's REFPKEY
' by name, so the columns and child tables must be in place before any CreateRelation call. Clone
' produces a second ADRSTable through the base class's InitClone.
Imports ObroFen.Data
Imports ObroFen.Data.Generic


Namespace BaseTypes.P6.ADRS

Partial Public Class ADRSView
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Document"

    Partial Public Class ADRSTable
        Inherits ObroFen.Data.Specialized.ModelTable


        ''' <summary>
        ''' Takes the owning document and passes it, with the table name "ADRS", to the base
        ''' ModelTable. All column fields, child-table relations and the final InitClass call are
        ''' set up here, in a fixed order.
        ''' </summary>
        Public Sub New(document As ADRSDocument)
            ' The base constructor must run first, because every later step (AddColumns,
            ' CreateChildTables, Columns.Column, Column, CreateRelation) is inherited from
            ' ModelTable and works on the table it creates.
            MyBase.New("ADRS", document)


            ' PKEY is the only column here flagged IsPKey, and every CreateRelation below uses it
            ' as the parent side. The name string "PKEY" must stay identical to the one passed to
            ' Columns.Column in those calls, or the lookups will not find it.
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}

            ' Each ModelColumn gets a name string and a second value of the column's own type. The
            ' pattern holds for the whole constructor: Nothing for String and Byte() columns,
            ' DateTime.MinValue or Date.MinValue for dates, 0 for Integer, 0.0 for Double and
            ' Decimal.Zero for Decimal.
            DATUMÄN1Column = New ModelColumn(Of DateTime)("DATUMÄN1", DateTime.MinValue)
            USERÄN1Column = New ModelColumn(Of String)("USERÄN1", Nothing)
            DATUMÄN2Column = New ModelColumn(Of DateTime)("DATUMÄN2", DateTime.MinValue)
            USERÄN2Column = New ModelColumn(Of String)("USERÄN2", Nothing)
            DATUMÄN3Column = New ModelColumn(Of DateTime)("DATUMÄN3", DateTime.MinValue)
            USERÄN3Column = New ModelColumn(Of String)("USERÄN3", Nothing)
            DATUMZUColumn = New ModelColumn(Of DateTime)("DATUMZU", DateTime.MinValue)
            USERZUColumn = New ModelColumn(Of String)("USERZU", Nothing)

            ' From here on the columns are plain data fields of the table. Each one pairs a field
            ' of this class with the column name it carries.
            KRZNAMEColumn = New ModelColumn(Of String)("KRZNAME", Nothing)
            UNIFLDColumn = New ModelColumn(Of String)("UNIFLD", Nothing)
            ' Integer columns start from 0 rather than Nothing. A column holding a flag or count
            ' therefore reads as 0 and not as empty when it is read with that value.
            MWSTColumn = New ModelColumn(Of Integer)("MWST", 0)
            DEBWAEHRSLColumn = New ModelColumn(Of String)("DEBWAEHRSL", Nothing)
            EUSTEUERIDColumn = New ModelColumn(Of String)("EUSTEUERID", Nothing)
            DEBITNRColumn = New ModelColumn(Of String)("DEBITNR", Nothing)
            ' Double and Decimal are used side by side. For example, ALLGZHLZIEL is Double while
            ' DEBWBERECH is Decimal. Keep each column's declared type when changing it, since the
            ' second argument has to match the generic type parameter.
            ALLGZHLZIELColumn = New ModelColumn(Of Double)("ALLGZHLZIEL", 0.0)
            TAXZHLZIELColumn = New ModelColumn(Of Double)("TAXZHLZIEL", 0.0)
            ' Decimal.Zero is used for the Decimal columns so that the paired value has exactly
            ' the column's type. The same pattern repeats for KREWBERECH, KREVOLGRBETR, LZHLGBETR
            ' and KRESKONTOPZ.
            DEBWBERECHColumn = New ModelColumn(Of Decimal)("DEBWBERECH", Decimal.Zero)
            MAHNFBRIEFColumn = New ModelColumn(Of String)("MAHNFBRIEF", Nothing)
            AUFBREGSLColumn = New ModelColumn(Of String)("AUFBREGSL", Nothing)
            ' Date is Visual Basic's alias for System.DateTime. This column therefore has the same
            ' type as the DateTime columns above, even though it is spelled differently.
            LZTMAHNDATColumn = New ModelColumn(Of Date)("LZTMAHNDAT", Date.MinValue)
            ANZMAHNColumn = New ModelColumn(Of Double)("ANZMAHN", 0.0)
            KREDITNRBEIColumn = New ModelColumn(Of String)("KREDITNRBEI", Nothing)
            KREWAEHRSLColumn = New ModelColumn(Of String)("KREWAEHRSL", Nothing)
            KREDITNRColumn = New ModelColumn(Of String)("KREDITNR", Nothing)
            KREZHLZIELColumn = New ModelColumn(Of Double)("KREZHLZIEL", 0.0)
            KREWBERECHColumn = New ModelColumn(Of Decimal)("KREWBERECH", Decimal.Zero)
            DEBITNRBEIColumn = New ModelColumn(Of String)("DEBITNRBEI", Nothing)
            ADRMEMOColumn = New ModelColumn(Of String)("ADRMEMO", Nothing)
            ORTColumn = New ModelColumn(Of String)("ORT", Nothing)
            PLZColumn = New ModelColumn(Of String)("PLZ", Nothing)
            PERBEZColumn = New ModelColumn(Of String)("PERBEZ", Nothing)
            LIEFADRColumn = New ModelColumn(Of String)("LIEFADR", Nothing)
            POSTADRColumn = New ModelColumn(Of String)("POSTADR", Nothing)
            STRASSEColumn = New ModelColumn(Of String)("STRASSE", Nothing)
            POSTFACHColumn = New ModelColumn(Of String)("POSTFACH", Nothing)
            DEBITORKZColumn = New ModelColumn(Of Integer)("DEBITORKZ", 0)
            KREDITORKZColumn = New ModelColumn(Of Integer)("KREDITORKZ", 0)
            KREACColumn = New ModelColumn(Of String)("KREAC", Nothing)
            MAHNENTFColumn = New ModelColumn(Of Integer)("MAHNENTF", 0)
            ANSICHTP01KURZColumn = New ModelColumn(Of Integer)("ANSICHTP01KURZ", 0)
            ALTERKEYColumn = New ModelColumn(Of String)("ALTERKEY", Nothing)
            RGTXINBWSLColumn = New ModelColumn(Of Integer)("RGTXINBWSL", 0)
            ZUWNAMEColumn = New ModelColumn(Of String)("ZUWNAME", Nothing)
            DEBWBERECHEINHColumn = New ModelColumn(Of String)("DEBWBERECHEINH", Nothing)
            KREWBERECHEINHColumn = New ModelColumn(Of String)("KREWBERECHEINH", Nothing)
            UZPRÄFIXColumn = New ModelColumn(Of String)("UZPRÄFIX", Nothing)
            LENLFDNRColumn = New ModelColumn(Of Integer)("LENLFDNR", 0)
            KRESKTONRColumn = New ModelColumn(Of String)("KRESKTONR", Nothing)
            AUFBREGSLTAXColumn = New ModelColumn(Of String)("AUFBREGSLTAX", Nothing)
            KREWBERECHENTFColumn = New ModelColumn(Of Integer)("KREWBERECHENTF", 0)
            KREVSTSLColumn = New ModelColumn(Of String)("KREVSTSL", Nothing)
            MASKBEZColumn = New ModelColumn(Of String)("MASKBEZ", Nothing)
            TAXZHLZIELRGDTColumn = New ModelColumn(Of Integer)("TAXZHLZIELRGDT", 0)
            KREVOLGRANZColumn = New ModelColumn(Of Double)("KREVOLGRANZ", 0.0)
            KREVOLGRBETRColumn = New ModelColumn(Of Decimal)("KREVOLGRBETR", Decimal.Zero)
            WARNSTGRColumn = New ModelColumn(Of Double)("WARNSTGR", 0.0)
            STANDDATUMColumn = New ModelColumn(Of DateTime)("STANDDATUM", DateTime.MinValue)
            ZUWVORNAMEColumn = New ModelColumn(Of String)("ZUWVORNAME", Nothing)
            ZUWBLANDColumn = New ModelColumn(Of String)("ZUWBLAND", Nothing)
            LZHLGDATUMColumn = New ModelColumn(Of DateTime)("LZHLGDATUM", DateTime.MinValue)
            LZHLGBETRColumn = New ModelColumn(Of Decimal)("LZHLGBETR", Decimal.Zero)
            CHARSETColumn = New ModelColumn(Of String)("CHARSET", Nothing)
            ZUSERINNZEITColumn = New ModelColumn(Of Integer)("ZUSERINNZEIT", 0)
            MAHNMITRGColumn = New ModelColumn(Of Integer)("MAHNMITRG", 0)
            DTAEXTRABEGUENNAMEColumn = New ModelColumn(Of String)("DTAEXTRABEGUENNAME", Nothing)
            DTAEXTRABEGUENSTRASSEColumn = New ModelColumn(Of String)("DTAEXTRABEGUENSTRASSE", Nothing)
            DTAEXTRABEGUENPLZORTColumn = New ModelColumn(Of String)("DTAEXTRABEGUENPLZORT", Nothing)
            ZUWTITELColumn = New ModelColumn(Of String)("ZUWTITEL", Nothing)
            KRESKONTOPZColumn = New ModelColumn(Of Decimal)("KRESKONTOPZ", Decimal.Zero)
            TAXZHLZIELMAXColumn = New ModelColumn(Of Integer)("TAXZHLZIELMAX", 0)
            SRECFBRIEFColumn = New ModelColumn(Of String)("SRECFBRIEF", Nothing)
            VSTColumn = New ModelColumn(Of Integer)("VST", 0)
            ZUSERINNBEZColumn = New ModelColumn(Of String)("ZUSERINNBEZ", Nothing)

            ' These two Integer columns follow the same 0 pattern as the other Integer columns.
            ' They sit apart only as a separate block within the column list.
            DEBKTOBLJAHRESWColumn = New ModelColumn(Of Integer)("DEBKTOBLJAHRESW", 0)
            KREKTOBLJAHRESWColumn = New ModelColumn(Of Integer)("KREKTOBLJAHRESW", 0)

            KNDCDRGALLGFBRIEFColumn = New ModelColumn(Of String)("KNDCDRGALLGFBRIEF", Nothing)
            KNDCDRGTAXFBRIEFColumn = New ModelColumn(Of String)("KNDCDRGTAXFBRIEF", Nothing)
            TAXZHLZIELFLL0Column = New ModelColumn(Of Integer)("TAXZHLZIELFLL0", 0)
            PLZPOSTFACHColumn = New ModelColumn(Of String)("PLZPOSTFACH", Nothing)
            WBERAUFSCHLNURAUSLColumn = New ModelColumn(Of Integer)("WBERAUFSCHLNURAUSL", 0)
            WBERAUFSCHLNURFWColumn = New ModelColumn(Of Integer)("WBERAUFSCHLNURFW", 0)
            BEREICHColumn = New ModelColumn(Of String)("BEREICH", Nothing)
            ORTPOSTFACHColumn = New ModelColumn(Of String)("ORTPOSTFACH", Nothing)
            ' IMAGE is the only Byte() column, so it uses Nothing like the string columns.
            IMAGEColumn = New ModelColumn(Of Byte())("IMAGE", Nothing)
            NATPERSONColumn = New ModelColumn(Of Integer)("NATPERSON", 0)

            ' AddColumns runs once, after every column field above has been assigned. It has to
            ' come before the Columns.Column("PKEY") lookups that the relations depend on.
            Me.AddColumns()
            ' CreateChildTables runs before any relation is created. Each CreateRelation call
            ' fetches a REFPKEY column from a child table by that table's name.
            Me.CreateChildTables()

            ' Each relation is named "ADRS_" followed by the child table's name. It joins this
            ' table's PKEY to that child's REFPKEY and passes True as the last argument. Adding a
            ' child table means adding one more call in this same form after CreateChildTables.
            ' For example, "ADRS_ADRSST01" joins PKEY to ADRSST01.REFPKEY.
            MyBase.CreateRelation("ADRS_ADRSST01", MyBase.Columns.Column("PKEY"), MyBase.Column("ADRSST01", "REFPKEY"), True)
            MyBase.CreateRelation("ADRS_ADRSST02", MyBase.Columns.Column("PKEY"), MyBase.Column("ADRSST02", "REFPKEY"), True)
            MyBase.CreateRelation("ADRS_ADRSST03", MyBase.Columns.Column("PKEY"), MyBase.Column("ADRSST03", "REFPKEY"), True)
            MyBase.CreateRelation("ADRS_ADRSST04", MyBase.Columns.Column("PKEY"), MyBase.Column("ADRSST04", "REFPKEY"), True)

            ' This group covers the child tables whose names start with "BV_". Every relation
            ' still uses PKEY as the parent and REFPKEY as the child column.
            MyBase.CreateRelation("ADRS_BV_ANSPGRLFDNRBER", MyBase.Columns.Column("PKEY"), MyBase.Column("BV_ANSPGRLFDNRBER", "REFPKEY"), True)
            MyBase.CreateRelation("ADRS_BV_CMERKIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("BV_CMERKIDBER", "REFPKEY"), True)
            MyBase.CreateRelation("ADRS_BV_DTABANKBER", MyBase.Columns.Column("PKEY"), MyBase.Column("BV_DTABANKBER", "REFPKEY"), True)
            MyBase.CreateRelation("ADRS_BV_KALANDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("BV_KALANDBER", "REFPKEY"), True)
            MyBase.CreateRelation("ADRS_BV_P22ADRSBER", MyBase.Columns.Column("PKEY"), MyBase.Column("BV_P22ADRSBER", "REFPKEY"), True)
            MyBase.CreateRelation("ADRS_BV_P23UIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("BV_P23UIDBER", "REFPKEY"), True)
            MyBase.CreateRelation("ADRS_BV_POSTARTIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("BV_POSTARTIDBER", "REFPKEY"), True)
            MyBase.CreateRelation("ADRS_BV_VGARTGR05BER", MyBase.Columns.Column("PKEY"), MyBase.Column("BV_VGARTGR05BER", "REFPKEY"), True)
            MyBase.CreateRelation("ADRS_BV_VIELZWMULTIELBER", MyBase.Columns.Column("PKEY"), MyBase.Column("BV_VIELZWMULTIELBER", "REFPKEY"), True)
            MyBase.CreateRelation("ADRS_BV_VOLLMIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("BV_VOLLMIDBER", "REFPKEY"), True)

            ' This group covers the child tables whose names end in "BER". The relation name is
            ' again "ADRS_" plus the child table name, for example "ADRS_AKTIONBER" for AKTIONBER.
            MyBase.CreateRelation("ADRS_AKTIONBER", MyBase.Columns.Column("PKEY"), MyBase.Column("AKTIONBER", "REFPKEY"), True)
            MyBase.CreateRelation("ADRS_ANMNRIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("ANMNRIDBER", "REFPKEY"), True)
            MyBase.CreateRelation("ADRS_ANZGRBER", MyBase.Columns.Column("PKEY"), MyBase.Column("ANZGRBER", "REFPKEY"), True)
            MyBase.CreateRelation("ADRS_ARTKENNZANZIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("ARTKENNZANZIDBER", "REFPKEY"), True)
            MyBase.CreateRelation("ADRS_ARTKENNZANZUAKTEIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("ARTKENNZANZUAKTEIDBER", "REFPKEY"), True)
            MyBase.CreateRelation("ADRS_BETRGRBER", MyBase.Columns.Column("PKEY"), MyBase.Column("BETRGRBER", "REFPKEY"), True)
            MyBase.CreateRelation("ADRS_BMERKIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("BMERKIDBER", "REFPKEY"), True)
            MyBase.CreateRelation("ADRS_FEGRU", MyBase.Columns.Column("PKEY"), MyBase.Column("FEGRU", "REFPKEY"), True)
            MyBase.CreateRelation("ADRS_GRUPPEIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("GRUPPEIDBER", "REFPKEY"), True)
            MyBase.CreateRelation("ADRS_HOCDBEZVGRBER", MyBase.Columns.Column("PKEY"), MyBase.Column("HOCDBEZVGRBER", "REFPKEY"), True)
            MyBase.CreateRelation("ADRS_HOCDGR2BER", MyBase.Columns.Column("PKEY"), MyBase.Column("HOCDGR2BER", "REFPKEY"), True)
            MyBase.CreateRelation("ADRS_HOCDGR3BER", MyBase.Columns.Column("PKEY"), MyBase.Column("HOCDGR3BER", "REFPKEY"), True)
            MyBase.CreateRelation("ADRS_HOCDGR4BER", MyBase.Columns.Column("PKEY"), MyBase.Column("HOCDGR4BER", "REFPKEY"), True)
            MyBase.CreateRelation("ADRS_HOCDGR5BER", MyBase.Columns.Column("PKEY"), MyBase.Column("HOCDGR5BER", "REFPKEY"), True)
            MyBase.CreateRelation("ADRS_HOCDGRBER", MyBase.Columns.Column("PKEY"), MyBase.Column("HOCDGRBER", "REFPKEY"), True)
            MyBase.CreateRelation("ADRS_KRESEKTIONBER", MyBase.Columns.Column("PKEY"), MyBase.Column("KRESEKTIONBER", "REFPKEY"), True)
            MyBase.CreateRelation("ADRS_MANDATBER", MyBase.Columns.Column("PKEY"), MyBase.Column("MANDATBER", "REFPKEY"), True)
            MyBase.CreateRelation("ADRS_MANSTBER", MyBase.Columns.Column("PKEY"), MyBase.Column("MANSTBER", "REFPKEY"), True)
            MyBase.CreateRelation("ADRS_SEKTIONBER", MyBase.Columns.Column("PKEY"), MyBase.Column("SEKTIONBER", "REFPKEY"), True)
            MyBase.CreateRelation("ADRS_UIDBEABER", MyBase.Columns.Column("PKEY"), MyBase.Column("UIDBEABER", "REFPKEY"), True)
            MyBase.CreateRelation("ADRS_VARFLDIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("VARFLDIDBER", "REFPKEY"), True)
            MyBase.CreateRelation("ADRS_VERBANDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("VERBANDBER", "REFPKEY"), True)
            MyBase.CreateRelation("ADRS_VIELZWIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("VIELZWIDBER", "REFPKEY"), True)
            MyBase.CreateRelation("ADRS_VIELZWMULTIIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("VIELZWMULTIIDBER", "REFPKEY"), True)

            ' This last group uses the same PKEY to REFPKEY pattern and the same True argument as
            ' all the relations above.
            MyBase.CreateRelation("ADRS_ANSVOR", MyBase.Columns.Column("PKEY"), MyBase.Column("ANSVOR", "REFPKEY"), True)
            MyBase.CreateRelation("ADRS_BABREDE", MyBase.Columns.Column("PKEY"), MyBase.Column("BABREDE", "REFPKEY"), True)
            MyBase.CreateRelation("ADRS_BANREDE", MyBase.Columns.Column("PKEY"), MyBase.Column("BANREDE", "REFPKEY"), True)
            MyBase.CreateRelation("ADRS_BULA", MyBase.Columns.Column("PKEY"), MyBase.Column("BULA", "REFPKEY"), True)
            MyBase.CreateRelation("ADRS_DEBITORGR", MyBase.Columns.Column("PKEY"), MyBase.Column("DEBITORGR", "REFPKEY"), True)
            MyBase.CreateRelation("ADRS_GESCHLECHT", MyBase.Columns.Column("PKEY"), MyBase.Column("GESCHLECHT", "REFPKEY"), True)
            MyBase.CreateRelation("ADRS_KREWBERGRUNDNB", MyBase.Columns.Column("PKEY"), MyBase.Column("KREWBERGRUNDNB", "REFPKEY"), True)
            MyBase.CreateRelation("ADRS_LANDSL", MyBase.Columns.Column("PKEY"), MyBase.Column("LANDSL", "REFPKEY"), True)
            MyBase.CreateRelation("ADRS_NUMERUS", MyBase.Columns.Column("PKEY"), MyBase.Column("NUMERUS", "REFPKEY"), True)
            MyBase.CreateRelation("ADRS_PERSART", MyBase.Columns.Column("PKEY"), MyBase.Column("PERSART", "REFPKEY"), True)
            MyBase.CreateRelation("ADRS_SATZTYP", MyBase.Columns.Column("PKEY"), MyBase.Column("SATZTYP", "REFPKEY"), True)
            MyBase.CreateRelation("ADRS_SPRSL", MyBase.Columns.Column("PKEY"), MyBase.Column("SPRSL", "REFPKEY"), True)
            MyBase.CreateRelation("ADRS_STATUS", MyBase.Columns.Column("PKEY"), MyBase.Column("STATUS", "REFPKEY"), True)
            MyBase.CreateRelation("ADRS_USERDATAENIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("USERDATAENIDBER", "REFPKEY"), True)
            MyBase.CreateRelation("ADRS_USERDATZUIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("USERDATZUIDBER", "REFPKEY"), True)
            MyBase.CreateRelation("ADRS_VARIANTE", MyBase.Columns.Column("PKEY"), MyBase.Column("VARIANTE", "REFPKEY"), True)

            ' InitClass is the final step. It runs only after all columns, child tables and
            ' relations exist.
            Me.InitClass()
        End Sub


        ''' <summary>
        ''' Overrides the base Clone and keeps ModelTable as the declared return type, so callers
        ''' get the base type back.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' A new ADRSTable, created without a document argument, is handed to the inherited
            ' InitClone. Whatever InitClone returns becomes the result of Clone.
            Return InitClone(New ADRSTable)
        End Function


    End Class

#End Region

End Class

End Namespace
