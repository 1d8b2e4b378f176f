' Sets up the K000 table model. A protected parameterless constructor passes the literal "K000" to
' the ModelTable base, then builds 250 typed ModelColumn objects, one per line, and stores each in
' its matching ...Column field. Only PKEY is flagged with IsPKey, so it is the one key column
' declared in this constructor. Each column's .NET type (String, Date, Integer, Double or Decimal)
' is fixed by its generic argument, and every column gets Nothing as its second constructor
' argument. Only after all fields are filled do AddColumns and then InitClass run, in that order,
' so both see a complete set of column fields.
Namespace BaseTypes.P6.K000
Partial Public Class K000View
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class K000Table
        Inherits ObroFen.Data.Specialized.ModelTable

#Region "Constructor"
        ''' <summary>
        ''' Because this constructor is Protected, code outside K000Table and the types derived from
        ''' it can't write New K000Table(). An instance must come from a derived class or from a
        ''' member of this class. The constructor has no parameters, so every instance gets the same
        ''' table name, the same 250 columns in the same order and the same single key flag.
        ''' </summary>
        Protected Sub New()
            ' VB requires a base constructor call to be the first statement of a constructor, so
            ' the "K000" string reaches ModelTable before any column field here is assigned. The
            ' literal repeats the text used in the namespace and class names, but nothing ties
            ' them together: renaming the class leaves this string as it is.
            MyBase.New("K000")

            'initialize the Columns
            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ' DATUMÄN1, DATUMÄN2, DATUMÄN3 and DATUMZU are the only four Date columns. VB's Date
            ' is System.DateTime, a value type, so these four hold dates with a time part rather
            ' than strings. Values read from them come back typed as Date, not as text to be
            ' parsed.
            DATUMÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMÄN1", Nothing)
            ' Each String column, like this one, is built as ModelColumn(Of String) with its name
            ' and Nothing. Every field name is the quoted name with "Column" appended. That
            ' pairing holds on every line of this constructor, so a maintainer adding a column
            ' should keep it: the string is what the column is called, while the field name is
            ' only the VB handle for it.
            USERÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN1", Nothing)
            DATUMÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMÄN2", Nothing)
            USERÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN2", Nothing)
            DATUMÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMÄN3", Nothing)
            USERÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN3", Nothing)
            DATUMZUColumn = New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMZU", Nothing)
            USERZUColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERZU", Nothing)
            STANDORTColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("STANDORT", Nothing)
            STOADRSColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("STOADRS", Nothing)
            INLANDSLColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("INLANDSL", Nothing)
            KAKENNANColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("KAKENNAN", Nothing)
            KAKENNAGColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("KAKENNAG", Nothing)
            PATORGANWColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PATORGANW", Nothing)
            ' BRENGL and USENGL start the run of Integer columns. VB's Integer is a 32-bit signed
            ' type with a range of -2,147,483,648 to 2,147,483,647. A value beyond that range
            ' can't be held by these columns without changing the generic argument on this line.
            BRENGLColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("BRENGL", Nothing)
            USENGLColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("USENGL", Nothing)
            SPRSLEL01Column = New ObroFen.Data.Generic.ModelColumn(Of String)("SPRSLEL01", Nothing)
            SPRSLEL02Column = New ObroFen.Data.Generic.ModelColumn(Of String)("SPRSLEL02", Nothing)
            SPRSLEL03Column = New ObroFen.Data.Generic.ModelColumn(Of String)("SPRSLEL03", Nothing)
            SPRSLEL04Column = New ObroFen.Data.Generic.ModelColumn(Of String)("SPRSLEL04", Nothing)
            SPRSLEL05Column = New ObroFen.Data.Generic.ModelColumn(Of String)("SPRSLEL05", Nothing)
            STANDORTEL01Column = New ObroFen.Data.Generic.ModelColumn(Of String)("STANDORTEL01", Nothing)
            STANDORTEL02Column = New ObroFen.Data.Generic.ModelColumn(Of String)("STANDORTEL02", Nothing)
            STANDORTEL03Column = New ObroFen.Data.Generic.ModelColumn(Of String)("STANDORTEL03", Nothing)
            STANDORTEL04Column = New ObroFen.Data.Generic.ModelColumn(Of String)("STANDORTEL04", Nothing)
            STANDORTEL05Column = New ObroFen.Data.Generic.ModelColumn(Of String)("STANDORTEL05", Nothing)
            ' ADRLNG is the first of the Double columns. Double is binary floating point, so a
            ' value such as 0.1 isn't held exactly. Whole numbers up to 2^53
            ' (9,007,199,254,740,992) are exact, so integral values stored here compare reliably.
            ADRLNGColumn = New ObroFen.Data.Generic.ModelColumn(Of Double)("ADRLNG", Nothing)
            ADRAUFBMITLDColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("ADRAUFBMITLD", Nothing)
            ADREINGColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("ADREING", Nothing)
            ADRKONTRColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("ADRKONTR", Nothing)
            DEBKTOOBLColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("DEBKTOOBL", Nothing)
            KEDEBKREOBLColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("KEDEBKREOBL", Nothing)
            UZLNGColumn = New ObroFen.Data.Generic.ModelColumn(Of Double)("UZLNG", Nothing)
            UZBLDVORColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("UZBLDVOR", Nothing)
            UZAUFBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("UZAUFBER", Nothing)
            VERPROBColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("VERPROB", Nothing)
            FIRANBEAColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("FIRANBEA", Nothing)
            STATUSTXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("STATUSTX", Nothing)
            LAGORTColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("LAGORT", Nothing)
            NEUAKTEPERMASKAUSWColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("NEUAKTEPERMASKAUSW", Nothing)
            ' The name string holds the letter Ü exactly as written, and VB identifiers accept it
            ' too. The field PRÜFTAXColumn and the string "PRÜFTAX" therefore match character for
            ' character. Changing either to an ASCII spelling such as "PRUEFTAX" produces a
            ' different name.
            PRÜFTAXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("PRÜFTAX", Nothing)
            ' RUNDRGPOS is one of only four Decimal columns, the others being MWSTPZ, MINBETRAUSZ
            ' and K08RUNDUNG. Decimal stores base-ten digits exactly. In Double, 0.1 + 0.2 gives
            ' 0.30000000000000004, while in Decimal it gives exactly 0.3, so sums and rounding on
            ' these columns produce the digits written.
            RUNDRGPOSColumn = New ObroFen.Data.Generic.ModelColumn(Of Decimal)("RUNDRGPOS", Nothing)
            RGSTATUSALLGColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("RGSTATUSALLG", Nothing)
            RGSTATUSTAXColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("RGSTATUSTAX", Nothing)
            RGNREINGEBBARColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("RGNREINGEBBAR", Nothing)
            RGNRBEIENDGColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("RGNRBEIENDG", Nothing)
            ' RGNRLNG is typed Double even though it sits among Integer neighbours. Each line
            ' picks its type on its own. Code that reads this column must expect a Double, and
            ' assigning it to an Integer variable needs an explicit conversion under Option Strict
            ' On.
            RGNRLNGColumn = New ObroFen.Data.Generic.ModelColumn(Of Double)("RGNRLNG", Nothing)
            MWSTSLColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("MWSTSL", Nothing)
            MWSTPZColumn = New ObroFen.Data.Generic.ModelColumn(Of Decimal)("MWSTPZ", Nothing)
            ' INLWÄHRSL, INLWÄHRKRZL and PARWÄHRSL, PARWÄHRKRZL form two String pairs that differ
            ' only in their prefix. Each is a separate column with its own field, and the Ä in
            ' each string is part of the name that this constructor passes on.
            INLWÄHRSLColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("INLWÄHRSL", Nothing)
            INLWÄHRKRZLColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("INLWÄHRKRZL", Nothing)
            PARWÄHRSLColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PARWÄHRSL", Nothing)
            PARWÄHRKRZLColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PARWÄHRKRZL", Nothing)
            EUSTEUERIDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("EUSTEUERID", Nothing)
            ERLKEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ERLKE", Nothing)
            ERIMITRGColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("ERIMITRG", Nothing)
            WKURSINRGColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("WKURSINRG", Nothing)
            UIDBEATAXColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("UIDBEATAX", Nothing)
            ERMUMSPROColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("ERMUMSPRO", Nothing)
            ' AUFBREGSL has a counterpart, AUFBREGSLTAX, further down. The two are independent
            ' String columns; nothing here links their values or makes one default to the other.
            AUFBREGSLColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("AUFBREGSL", Nothing)
            STDRGTYPColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("STDRGTYP", Nothing)
            RGSPEICHColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("RGSPEICH", Nothing)
            DOCFILEMITUZColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("DOCFILEMITUZ", Nothing)
            ' The six FOBR... String columns are built one after another. Their order in this list
            ' is the order in which they are constructed and assigned. FOBRSRG, FOBRKTXADRS and
            ' FOBRREIN share the prefix but are created much later, so the FOBR names don't form
            ' one block.
            FOBRAMTColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("FOBRAMT", Nothing)
            FOBRANMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("FOBRANM", Nothing)
            FOBRBUCColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("FOBRBUC", Nothing)
            FOBRKTXColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("FOBRKTX", Nothing)
            FOBRVTRColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("FOBRVTR", Nothing)
            FOBRWVZColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("FOBRWVZ", Nothing)
            ' AUTOWFST starts a family of Integer columns whose names add suffixes such as C01,
            ' C16 and C18. Later lines add C11, C12, C14, C17, C21, C08, FRST, ADRS and DOVE. They
            ' are created in line order, not in numeric order, so the suffixes say nothing about
            ' position.
            AUTOWFSTColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("AUTOWFST", Nothing)
            AUTOWFSTC01Column = New ObroFen.Data.Generic.ModelColumn(Of Integer)("AUTOWFSTC01", Nothing)
            AUTOWFSTC16Column = New ObroFen.Data.Generic.ModelColumn(Of Integer)("AUTOWFSTC16", Nothing)
            AUTOWFSTC18Column = New ObroFen.Data.Generic.ModelColumn(Of Integer)("AUTOWFSTC18", Nothing)
            ' UZÄNDERBAR carries the Ä inside the name string, while the nearby GEBINTAX and
            ' GEBINRG use only ASCII letters. Exact string spelling matters for every column, not
            ' just those with umlauts.
            UZÄNDERBARColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("UZÄNDERBAR", Nothing)
            GEBINTAXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("GEBINTAX", Nothing)
            GEBINRGColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("GEBINRG", Nothing)
            AUFBREGSLTAXColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("AUFBREGSLTAX", Nothing)
            EXTDOCREADONLYColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("EXTDOCREADONLY", Nothing)
            ISTBASISEURColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("ISTBASISEUR", Nothing)
            LIZENZIDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("LIZENZID", Nothing)
            BEZUGSGRIDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("BEZUGSGRID", Nothing)
            MINBETRAUSZColumn = New ObroFen.Data.Generic.ModelColumn(Of Decimal)("MINBETRAUSZ", Nothing)
            ADRAUFBLDUCASEColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("ADRAUFBLDUCASE", Nothing)
            ADRLNGKONTRColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("ADRLNGKONTR", Nothing)
            ' LISTMAX, ALLGZHLZIEL and TAXZHLZIEL are consecutive Double columns. TAXZHLZIELRGDT,
            ' TAXZHLZIELMAX and TAXZHLZIELFLL0, added later, are Integer columns. Names that share
            ' a stem can still differ in type, so the type must be checked on each line.
            LISTMAXColumn = New ObroFen.Data.Generic.ModelColumn(Of Double)("LISTMAX", Nothing)
            ALLGZHLZIELColumn = New ObroFen.Data.Generic.ModelColumn(Of Double)("ALLGZHLZIEL", Nothing)
            TAXZHLZIELColumn = New ObroFen.Data.Generic.ModelColumn(Of Double)("TAXZHLZIEL", Nothing)
            TRNBEIRGGRUColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("TRNBEIRGGRU", Nothing)
            SECIDAMT1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("SECIDAMT1", Nothing)
            SECIDAMT2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("SECIDAMT2", Nothing)
            IDENTLAGERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDENTLAGER", Nothing)
            LIEFERANTColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("LIEFERANT", Nothing)
            DOVEKEINSTANDORTColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("DOVEKEINSTANDORT", Nothing)
            AUTOWFSTC11Column = New ObroFen.Data.Generic.ModelColumn(Of Integer)("AUTOWFSTC11", Nothing)
            AUTOWFSTC12Column = New ObroFen.Data.Generic.ModelColumn(Of Integer)("AUTOWFSTC12", Nothing)
            MINDESTAUSZColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("MINDESTAUSZ", Nothing)
            ' KOSTENSTELLE is a String column. KOSTENSTELLE2 and KOSTENSTELLE3 appear much later
            ' as separate String columns, each with its own field, rather than as entries of one
            ' array-like column.
            KOSTENSTELLEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("KOSTENSTELLE", Nothing)
            AGEBPKEYPRFColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("AGEBPKEYPRF", Nothing)
            DRUTERPROColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("DRUTERPRO", Nothing)
            DRUTERONLColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("DRUTERONL", Nothing)
            DRUTERDIRColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("DRUTERDIR", Nothing)
            DRUTERDRUColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("DRUTERDRU", Nothing)
            ' The K08... columns mix types: K08RUNDUNG is Decimal, the three K08KEINEAUSZ...
            ' columns are String, K08PARTIALERTRISIKO is Integer, and K08STAFFELID, K08MINEWID and
            ' K08AKOSID are String. A shared prefix does not imply a shared type.
            K08RUNDUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of Decimal)("K08RUNDUNG", Nothing)
            K08KEINEAUSZADRSColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("K08KEINEAUSZADRS", Nothing)
            K08KEINEAUSZAKTEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("K08KEINEAUSZAKTE", Nothing)
            K08KEINEAUSZEFABColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("K08KEINEAUSZEFAB", Nothing)
            LOPTGEBNRColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("LOPTGEBNR", Nothing)
            HINBEAZEITColumn = New ObroFen.Data.Generic.ModelColumn(Of Double)("HINBEAZEIT", Nothing)
            AUTOWFSTC14Column = New ObroFen.Data.Generic.ModelColumn(Of Integer)("AUTOWFSTC14", Nothing)
            TAXERSTAKTColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("TAXERSTAKT", Nothing)
            TAXERSTDATIDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("TAXERSTDATID", Nothing)
            ' TAXERSTDIFF is the only Double in the TAXERST... group; the other four are String.
            ' Reading the group with one common type would fail for this column.
            TAXERSTDIFFColumn = New ObroFen.Data.Generic.ModelColumn(Of Double)("TAXERSTDIFF", Nothing)
            TAXERSTEINHColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("TAXERSTEINH", Nothing)
            TAXERSTRNDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("TAXERSTRND", Nothing)
            TERUZOBLColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("TERUZOBL", Nothing)
            INSTMULColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("INSTMUL", Nothing)
            ADRONLBNKColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("ADRONLBNK", Nothing)
            STORTAUSAKTEColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("STORTAUSAKTE", Nothing)
            ADRAUFBLNDSPRColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ADRAUFBLNDSPR", Nothing)
            RFAKTORIDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("RFAKTORID", Nothing)
            AKOSSUMJ03Column = New ObroFen.Data.Generic.ModelColumn(Of Integer)("AKOSSUMJ03", Nothing)
            TERPREColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("TERPRE", Nothing)
            FLGSUPSAVEDLGColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("FLGSUPSAVEDLG", Nothing)
            FOBRKTXADRSColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("FOBRKTXADRS", Nothing)
            RGNRBEIURColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("RGNRBEIUR", Nothing)
            EINDKENNZK095Column = New ObroFen.Data.Generic.ModelColumn(Of Integer)("EINDKENNZK095", Nothing)
            RGNRPZLNGColumn = New ObroFen.Data.Generic.ModelColumn(Of Double)("RGNRPZLNG", Nothing)
            TAXZHLZIELRGDTColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("TAXZHLZIELRGDT", Nothing)
            FRIERLZULColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("FRIERLZUL", Nothing)
            AKTEC09EINSTUFIGColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("AKTEC09EINSTUFIG", Nothing)
            FOBRSRGColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("FOBRSRG", Nothing)
            ' K499LNG is Double and K499UCASE is Integer. This is another pair with a shared
            ' prefix whose types differ, created together in consecutive lines.
            K499LNGColumn = New ObroFen.Data.Generic.ModelColumn(Of Double)("K499LNG", Nothing)
            K499UCASEColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("K499UCASE", Nothing)
            ADRHINKEINEZUWColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("ADRHINKEINEZUW", Nothing)
            SECIDAMTNBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("SECIDAMTNB", Nothing)
            RGCPYVORLColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("RGCPYVORL", Nothing)
            K08PARTIALERTRISIKOColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("K08PARTIALERTRISIKO", Nothing)
            DT2ADTColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("DT2ADT", Nothing)
            ' C11C12 is an Integer column and C11C12FKT a String column. The field names differ
            ' only by the FKT suffix, so picking the wrong field yields a column of the other
            ' type.
            C11C12Column = New ObroFen.Data.Generic.ModelColumn(Of Integer)("C11C12", Nothing)
            C11C12FKTColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("C11C12FKT", Nothing)
            TERGESTRWEINOTColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("TERGESTRWEINOT", Nothing)
            FRIUZAUSLISTEColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("FRIUZAUSLISTE", Nothing)
            EMAILBPPColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("EMAILBPP", Nothing)
            FRIERLKEWEIColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("FRIERLKEWEI", Nothing)
            IDSTERMANLColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDSTERMANL", Nothing)
            DOMEARTGRAFColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("DOMEARTGRAF", Nothing)
            RGSTONOCHNGColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("RGSTONOCHNG", Nothing)
            FRIKEINLISTREIColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("FRIKEINLISTREI", Nothing)
            ' INTERVALLTIMER is a Double column. Fractional values such as 1.5 fit it, and nothing
            ' in this constructor limits its range.
            INTERVALLTIMERColumn = New ObroFen.Data.Generic.ModelColumn(Of Double)("INTERVALLTIMER", Nothing)
            VERPROBC16Column = New ObroFen.Data.Generic.ModelColumn(Of Integer)("VERPROBC16", Nothing)
            ADRBLLKONTRColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("ADRBLLKONTR", Nothing)
            ADRBLLIDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ADRBLLID", Nothing)
            KOMUMASKSENDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("KOMUMASKSEND", Nothing)
            KOMUSTATUSColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("KOMUSTATUS", Nothing)
            LKOSMUSTERIDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("LKOSMUSTERID", Nothing)
            RGMITNRNODELColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("RGMITNRNODEL", Nothing)
            FRIANZVGLColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("FRIANZVGL", Nothing)
            AKOSINFADRSColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("AKOSINFADRS", Nothing)
            WDOPTIONSColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("WDOPTIONS", Nothing)
            LKOSMUIDGEBOColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("LKOSMUIDGEBO", Nothing)
            WKURSLKOS2RGColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("WKURSLKOS2RG", Nothing)
            EUSTEUERIDOPTColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("EUSTEUERIDOPT", Nothing)
            AUTOWFSTFRSTColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("AUTOWFSTFRST", Nothing)
            FRIERMUZANMColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("FRIERMUZANM", Nothing)
            FRISTRIKETHROUGHColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("FRISTRIKETHROUGH", Nothing)
            AUTOWFSTC17Column = New ObroFen.Data.Generic.ModelColumn(Of Integer)("AUTOWFSTC17", Nothing)
            AUTOWFSTADRSColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("AUTOWFSTADRS", Nothing)
            AUTOWFSTDOVEColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("AUTOWFSTDOVE", Nothing)
            STRKEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("STRKE", Nothing)
            RGNRTAXEXTRAColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("RGNRTAXEXTRA", Nothing)
            FRIMAXDIFFDATColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("FRIMAXDIFFDAT", Nothing)
            UZDELOPTColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("UZDELOPT", Nothing)
            ADRSDELOPTColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("ADRSDELOPT", Nothing)
            ' DTABANKKTONRNOPRUEF spells its name with UE, whereas PRÜFTAX earlier uses Ü. Any
            ' lookup by name has to use exactly the spelling on the matching line, since the two
            ' forms are different strings.
            DTABANKKTONRNOPRUEFColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("DTABANKKTONRNOPRUEF", Nothing)
            EUSTEUERIDOBLColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("EUSTEUERIDOBL", Nothing)
            UPDATHUMBColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("UPDATHUMB", Nothing)
            FRICOPYFIRMAColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("FRICOPYFIRMA", Nothing)
            ADRAUFBORTUCASEColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("ADRAUFBORTUCASE", Nothing)
            K08STAFFELIDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("K08STAFFELID", Nothing)
            FRIANLFRAColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("FRIANLFRA", Nothing)
            RGGAENDGColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("RGGAENDG", Nothing)
            K08MINEWIDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("K08MINEWID", Nothing)
            ECMLLSERVColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ECMLLSERV", Nothing)
            ' ECMLLPORT is the one Double among the six ECMLL... columns; the other five are
            ' String. A caller reading this column has to handle a floating-point value, not text
            ' or an Integer.
            ECMLLPORTColumn = New ObroFen.Data.Generic.ModelColumn(Of Double)("ECMLLPORT", Nothing)
            ECMLLPROTColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ECMLLPROT", Nothing)
            ECMLLUSERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ECMLLUSER", Nothing)
            ECMLLPSWDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ECMLLPSWD", Nothing)
            ECMLLSCRIColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ECMLLSCRI", Nothing)
            AKTEWFSTColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("AKTEWFST", Nothing)
            GEBSORTKYOPTColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("GEBSORTKYOPT", Nothing)
            K08AKOSIDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("K08AKOSID", Nothing)
            FRISTRANLColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("FRISTRANL", Nothing)
            FRIENDANZColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("FRIENDANZ", Nothing)
            V12NOCHNGColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("V12NOCHNG", Nothing)
            RGEINZELOPColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("RGEINZELOP", Nothing)
            TAXZHLZIELMAXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("TAXZHLZIELMAX", Nothing)
            AUTOWFSTC21Column = New ObroFen.Data.Generic.ModelColumn(Of Integer)("AUTOWFSTC21", Nothing)
            PASSWDELAKTEOPTColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("PASSWDELAKTEOPT", Nothing)
            VERPROBC17Column = New ObroFen.Data.Generic.ModelColumn(Of Integer)("VERPROBC17", Nothing)
            MAGEMITNULLColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("MAGEMITNULL", Nothing)
            ANSICHTC17Column = New ObroFen.Data.Generic.ModelColumn(Of Integer)("ANSICHTC17", Nothing)
            DOVEWFSTColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("DOVEWFST", Nothing)
            FRILIMANColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("FRILIMAN", Nothing)
            ERMLIEFERANTColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("ERMLIEFERANT", Nothing)
            AUTOWFSTC08Column = New ObroFen.Data.Generic.ModelColumn(Of Integer)("AUTOWFSTC08", Nothing)
            TAXWBERENTFColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("TAXWBERENTF", Nothing)
            WPMDEFAULTColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("WPMDEFAULT", Nothing)
            GBZKNDNRColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("GBZKNDNR", Nothing)
            ' GBZKNDNR and GBZSHAREDSECRET are plain String columns built like every other. This
            ' constructor gives them no extra flag, and IsPKey stays unset on them.
            GBZSHAREDSECRETColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("GBZSHAREDSECRET", Nothing)
            OP4STORGColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("OP4STORG", Nothing)
            ERFAKFAMColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("ERFAKFAM", Nothing)
            RGANT101SAVColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("RGANT101SAV", Nothing)
            PASSWDELDOVEOPTColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("PASSWDELDOVEOPT", Nothing)
            DOVEBSTEXTEMAColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("DOVEBSTEXTEMA", Nothing)
            UZPUNIOPTColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("UZPUNIOPT", Nothing)
            NOALERTWORD2NDINSTANCEColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("NOALERTWORD2NDINSTANCE", Nothing)
            RGVERMOPTColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("RGVERMOPT", Nothing)
            RAVOPTColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("RAVOPT", Nothing)
            RAVTAXOPTColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("RAVTAXOPT", Nothing)
            ' IDSDOMARTFELDINFOID is one of three IDS... columns of differing types: IDSTERMANL
            ' and this one are String, while IDSFRISTALSID, a few lines below, is Integer.
            IDSDOMARTFELDINFOIDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDSDOMARTFELDINFOID", Nothing)
            LKOSRESETAUTOColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("LKOSRESETAUTO", Nothing)
            RAVABRCDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("RAVABRCD", Nothing)
            TAXNEXTDUEIDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("TAXNEXTDUEID", Nothing)
            LKOSUZDLGColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("LKOSUZDLG", Nothing)
            DOCNAMECHANGEFILENAMEColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("DOCNAMECHANGEFILENAME", Nothing)
            PDFPERPRINTERColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("PDFPERPRINTER", Nothing)
            RGWKPOPTColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("RGWKPOPT", Nothing)
            PASSWDELADRSOPTColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("PASSWDELADRSOPT", Nothing)
            EXTDOCNOTOPENColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("EXTDOCNOTOPEN", Nothing)
            AKTEKEINSTANDORTColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("AKTEKEINSTANDORT", Nothing)
            IDSFRISTALSIDColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDSFRISTALSID", Nothing)
            C12CUOPColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("C12CUOP", Nothing)
            KOSTENSTELLE2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("KOSTENSTELLE2", Nothing)
            KOSTENSTELLE3Column = New ObroFen.Data.Generic.ModelColumn(Of String)("KOSTENSTELLE3", Nothing)
            PIDARColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PIDAR", Nothing)
            RABATTINOPOPTColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("RABATTINOPOPT", Nothing)
            ' RABATTINOPABRCDALLG and RABATTINOPABRCDTAX mirror the ALLG/TAX naming used by
            ' RGSTATUSALLG and RGSTATUSTAX. Each is its own String column, and RABATTINOPOPT on
            ' the line above is Integer.
            RABATTINOPABRCDALLGColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("RABATTINOPABRCDALLG", Nothing)
            RABATTINOPABRCDTAXColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("RABATTINOPABRCDTAX", Nothing)
            INFLICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("INFLIC", Nothing)
            FRIWEITNEUColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("FRIWEITNEU", Nothing)
            TAXZHLZIELFLL0Column = New ObroFen.Data.Generic.ModelColumn(Of Integer)("TAXZHLZIELFLL0", Nothing)
            ' RUECKDATIERENMAX again writes UE where other names use Ü. The string is passed on
            ' exactly as written, so code that looks columns up by name must use this exact form.
            RUECKDATIERENMAXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("RUECKDATIERENMAX", Nothing)
            RAVUZVERRECHNUNGSOPTColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("RAVUZVERRECHNUNGSOPT", Nothing)
            DISPLAYRESULTSDAYFILTERColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("DISPLAYRESULTSDAYFILTER", Nothing)
            RECREINColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("RECREIN", Nothing)
            RUND4ALLColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("RUND4ALL", Nothing)
            RECPDFColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("RECPDF", Nothing)
            FOBRREINColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("FOBRREIN", Nothing)
            ' KEEPOLDMANTXT is the last column assigned before AddColumns. A new column has to be
            ' constructed and stored above the AddColumns call, or it won't exist yet when that
            ' call and InitClass run.
            KEEPOLDMANTXTColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("KEEPOLDMANTXT", Nothing)

            ' AddColumns is called only after all 250 fields have been assigned. Whatever it reads
            ' from the ...Column fields sees a built column with its name, type and, for PKEY, its
            ' key flag. Moving this call above any assignment would let it see that field still as
            ' Nothing.
            AddColumns()

            ' InitClass runs last, after AddColumns, so anything it does can rely on the columns
            ' having already been passed through AddColumns. Swapping the two calls changes that
            ' order.
            InitClass()

        End Sub
#End Region

    End Class

End Class
End Namespace
