' Describes the RGKO model as typed column objects and links it to row objects. RGKOView, a
' ModelView, exposes read-only ModelColumn(Of T, T) properties. It wraps each inner row it
' receives in an RGKORowView bound to itself, and RowType reports that same wrapper type. The
' nested RGKOTable, a ModelTable created under the name "RGKO", builds one ModelColumn(Of T) for
' every public read-only field in its constructor and marks PKEY as the key column. Only after
' that does it call AddColumns and then InitClass. Rows passed to NewRow must therefore be
' RGKOTable.RGKORow instances.
Imports PO7DataClassLibrary.BaseTypes.p6
Imports PO7DataClassLibrary.BaseTypes.Glk
Imports PO7DataClassLibrary.AdditionalFunctions
Imports ObroFen.Data


Namespace BaseTypes.P6.RGKO

    Partial Public Class RGKOView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Each view column property returns its backing field directly, so nothing is created,
        ''' copied or checked on read. Callers share the one instance held in the field and get
        ''' Nothing if that field was never set. The properties come in runs that share a prefix and
        ''' use the suffixes VALUE, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE; TAXKY is
        ''' the first run.
        ''' </summary>
        Public ReadOnly Property TAXKY_VALUEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _TAXKY_VALUEColumn
            End Get
        End Property

        ''' <summary>
        ''' The DB, FIC, INFOCONDPARAM and QMODE variants have the same String typing as the base
        ''' property. No getter links one variant to another, so the code that assigns the fields
        ''' must keep them in step.
        ''' </summary>
        Public ReadOnly Property TAXKY_VALUEDBColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _TAXKY_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property TAXKY_VALUEFICColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _TAXKY_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property TAXKY_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _TAXKY_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property TAXKY_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _TAXKY_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' The UZ run repeats the same five suffixes and String typing as TAXKY. Any new run should
        ''' keep the property name, its underscore-prefixed field name and the two identical type
        ''' arguments consistent.
        ''' </summary>
        Public ReadOnly Property UZ_VALUEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _UZ_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property UZ_VALUEDBColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _UZ_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property UZ_VALUEFICColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _UZ_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property UZ_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _UZ_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property UZ_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _UZ_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' VGART follows the same five-member pattern and differs from the runs above only in its
        ''' prefix. A change to the suffix set has to be made in every run to keep them parallel.
        ''' </summary>
        Public ReadOnly Property VGART_VALUEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _VGART_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property VGART_VALUEDBColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _VGART_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property VGART_VALUEFICColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _VGART_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property VGART_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _VGART_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property VGART_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _VGART_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' VORAUSZHLMWSTSL has an extra VALUE1 member next to the usual five, which makes six
        ''' members in this run.
        ''' </summary>
        Public ReadOnly Property VORAUSZHLMWSTSL_VALUEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _VORAUSZHLMWSTSL_VALUEColumn
            End Get
        End Property

        ''' <summary>
        ''' VALUE1 here is the only view column typed ModelColumn(Of Double, Double); every other
        ''' view column uses String for both type arguments. Code that handles these properties
        ''' generically must not assume a String value for this one.
        ''' </summary>
        Public ReadOnly Property VORAUSZHLMWSTSL_VALUE1Column As Generic.ModelColumn(Of Double, Double)
            Get
                Return _VORAUSZHLMWSTSL_VALUE1Column
            End Get
        End Property

        Public ReadOnly Property VORAUSZHLMWSTSL_VALUEDBColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _VORAUSZHLMWSTSL_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property VORAUSZHLMWSTSL_VALUEFICColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _VORAUSZHLMWSTSL_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property VORAUSZHLMWSTSL_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _VORAUSZHLMWSTSL_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property VORAUSZHLMWSTSL_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _VORAUSZHLMWSTSL_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' ZIELLANDSL is the largest run, with seven members: the standard five plus VALUE1 and
        ''' VALUE2.
        ''' </summary>
        Public ReadOnly Property ZIELLANDSL_VALUEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _ZIELLANDSL_VALUEColumn
            End Get
        End Property

        ''' <summary>
        ''' Unlike VORAUSZHLMWSTSL_VALUE1, this VALUE1 and the VALUE2 after it are typed String, so
        ''' the same suffix does not mean the same value type across runs.
        ''' </summary>
        Public ReadOnly Property ZIELLANDSL_VALUE1Column As Generic.ModelColumn(Of String, String)
            Get
                Return _ZIELLANDSL_VALUE1Column
            End Get
        End Property

        Public ReadOnly Property ZIELLANDSL_VALUE2Column As Generic.ModelColumn(Of String, String)
            Get
                Return _ZIELLANDSL_VALUE2Column
            End Get
        End Property

        Public ReadOnly Property ZIELLANDSL_VALUEDBColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _ZIELLANDSL_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property ZIELLANDSL_VALUEFICColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _ZIELLANDSL_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property ZIELLANDSL_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _ZIELLANDSL_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property ZIELLANDSL_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _ZIELLANDSL_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' ZTABRFRMBR is the last run and has only the standard five members.
        ''' </summary>
        Public ReadOnly Property ZTABRFRMBR_VALUEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _ZTABRFRMBR_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property ZTABRFRMBR_VALUEDBColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _ZTABRFRMBR_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property ZTABRFRMBR_VALUEFICColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _ZTABRFRMBR_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property ZTABRFRMBR_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _ZTABRFRMBR_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property ZTABRFRMBR_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _ZTABRFRMBR_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps the inner row handed over by the base class in the view-specific row type and
        ''' passes Me so the wrapper is bound to this view. CType converts innerRow to
        ''' RGKOTable.RGKORow, so an inner row of any other type raises InvalidCastException at this
        ''' point. A Nothing innerRow goes through the cast as Nothing and reaches the RGKORowView
        ''' constructor that way.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New RGKOView.RGKORowView(Me, CType(innerRow, RGKOView.RGKOTable.RGKORow))
        End Function

        ''' <summary>
        ''' Must name the same type that NewRow constructs. If only one of the two is changed to
        ''' another row class, the reported type and the objects actually created no longer agree.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(RGKOView.RGKORowView)
            End Get
        End Property


        Partial Public Class RGKOTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Each field is Public ReadOnly, so outside code can read the column objects but only
            ''' the constructor can assign them. The single type argument fixes the value type,
            ''' unlike the two-argument view columns above.
            ''' </summary>
            Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)
            ''' <summary>
            ''' The fields from DATUMÄN1/USERÄN1 through DATUMZU/USERZU alternate between DateTime
            ''' and String. Their names contain Ä, and the name strings passed in the constructor
            ''' spell them the same way.
            ''' </summary>
            Public ReadOnly DATUMÄN1Column As Generic.ModelColumn(Of DateTime)
            Public ReadOnly USERÄN1Column As Generic.ModelColumn(Of String)
            Public ReadOnly DATUMÄN2Column As Generic.ModelColumn(Of DateTime)
            Public ReadOnly USERÄN2Column As Generic.ModelColumn(Of String)
            Public ReadOnly DATUMÄN3Column As Generic.ModelColumn(Of DateTime)
            Public ReadOnly USERÄN3Column As Generic.ModelColumn(Of String)
            Public ReadOnly DATUMZUColumn As Generic.ModelColumn(Of DateTime)
            Public ReadOnly USERZUColumn As Generic.ModelColumn(Of String)
            Public ReadOnly FAKTNRColumn As Generic.ModelColumn(Of String)
            Public ReadOnly KRZNAMEColumn As Generic.ModelColumn(Of String)
            Public ReadOnly STATUSDATColumn As Generic.ModelColumn(Of DateTime)
            Public ReadOnly ADRSSZColumn As Generic.ModelColumn(Of String)
            ''' <summary>
            ''' Both Decimal and Double appear among the numeric fields; for example, RGBETRAG is
            ''' Decimal while RGKURSNACHEURO is Double. A new numeric column has to be declared with
            ''' the right generic argument, because that argument fixes what the column holds.
            ''' </summary>
            Public ReadOnly ANTEILColumn As Generic.ModelColumn(Of Decimal)
            Public ReadOnly RGDATUMColumn As Generic.ModelColumn(Of DateTime)
            Public ReadOnly BUPERColumn As Generic.ModelColumn(Of DateTime)
            Public ReadOnly BEZDATSEGColumn As Generic.ModelColumn(Of String)
            Public ReadOnly MWSTPZColumn As Generic.ModelColumn(Of Decimal)
            Public ReadOnly NETTOSTPFLColumn As Generic.ModelColumn(Of Decimal)
            Public ReadOnly NETTOSTFREIColumn As Generic.ModelColumn(Of Decimal)
            Public ReadOnly MWSTBETRAGColumn As Generic.ModelColumn(Of Decimal)
            Public ReadOnly RGBETRAGColumn As Generic.ModelColumn(Of Decimal)
            Public ReadOnly VORAUSZHLBTRColumn As Generic.ModelColumn(Of Decimal)
            ''' <summary>
            ''' Each OP-prefixed field from here through OPVORAUSZHLBTR pairs by name with an
            ''' unprefixed Decimal field above and has the same type. For example, OPRGBETRAG pairs
            ''' with RGBETRAG.
            ''' </summary>
            Public ReadOnly OPNETTOSTPFLColumn As Generic.ModelColumn(Of Decimal)
            Public ReadOnly OPNETTOSTFREIColumn As Generic.ModelColumn(Of Decimal)
            Public ReadOnly OPMWSTBETRAGColumn As Generic.ModelColumn(Of Decimal)
            Public ReadOnly OPRGBETRAGColumn As Generic.ModelColumn(Of Decimal)
            Public ReadOnly OPVORAUSZHLBTRColumn As Generic.ModelColumn(Of Decimal)
            Public ReadOnly RGWÄHRSLColumn As Generic.ModelColumn(Of String)
            Public ReadOnly OPWÄHRSLColumn As Generic.ModelColumn(Of String)
            Public ReadOnly RGKURSNACHEUROColumn As Generic.ModelColumn(Of Double)
            Public ReadOnly RGKURSVONEUROColumn As Generic.ModelColumn(Of Double)
            Public ReadOnly RGFAKTORNACHEUROColumn As Generic.ModelColumn(Of Double)
            Public ReadOnly RGFAKTORVONEUROColumn As Generic.ModelColumn(Of Double)
            Public ReadOnly ZHLFLLDATColumn As Generic.ModelColumn(Of DateTime)
            ''' <summary>
            ''' STORNIERT, STORNO and the other Integer fields below all receive 0 as their second
            ''' constructor argument.
            ''' </summary>
            Public ReadOnly STORNIERTColumn As Generic.ModelColumn(Of Integer)
            Public ReadOnly STORNOColumn As Generic.ModelColumn(Of Integer)
            Public ReadOnly LZTPOSNRColumn As Generic.ModelColumn(Of Double)
            Public ReadOnly RGPOSANZColumn As Generic.ModelColumn(Of Double)
            Public ReadOnly OPERSTELLENColumn As Generic.ModelColumn(Of Integer)
            Public ReadOnly OPERSTELLTColumn As Generic.ModelColumn(Of Integer)
            Public ReadOnly OPKYColumn As Generic.ModelColumn(Of String)
            Public ReadOnly SUBSTARTColumn As Generic.ModelColumn(Of String)
            Public ReadOnly SUBSTTEILColumn As Generic.ModelColumn(Of String)
            Public ReadOnly ISTTAXColumn As Generic.ModelColumn(Of Integer)
            ''' <summary>
            ''' The EXTRG fields match the RG fields above in name and type: EXTRGBETRAG is Decimal
            ''' like RGBETRAG, EXTRGWÄHRSL is String like RGWÄHRSL, and four Double fields
            ''' correspond to the RGKURS and RGFAKTOR ones. Here the factor names use FAKT rather
            ''' than FAKTOR.
            ''' </summary>
            Public ReadOnly EXTRGBETRAGColumn As Generic.ModelColumn(Of Decimal)
            Public ReadOnly EXTRGWÄHRSLColumn As Generic.ModelColumn(Of String)
            Public ReadOnly EXTRGKURSNACHEUROColumn As Generic.ModelColumn(Of Double)
            Public ReadOnly EXTRGKURSVONEUROColumn As Generic.ModelColumn(Of Double)
            Public ReadOnly EXTRGFAKTNACHEUROColumn As Generic.ModelColumn(Of Double)
            Public ReadOnly EXTRGFAKTVONEUROColumn As Generic.ModelColumn(Of Double)
            Public ReadOnly MITRABATTColumn As Generic.ModelColumn(Of Integer)
            Public ReadOnly ISTZTABRColumn As Generic.ModelColumn(Of Integer)
            Public ReadOnly ZTABRVONColumn As Generic.ModelColumn(Of DateTime)
            Public ReadOnly ZTABRBISColumn As Generic.ModelColumn(Of DateTime)
            Public ReadOnly ISTUEBWColumn As Generic.ModelColumn(Of Integer)
            Public ReadOnly VORAUSZHLDATColumn As Generic.ModelColumn(Of DateTime)
            Public ReadOnly ISTKNDCDRGColumn As Generic.ModelColumn(Of Integer)
            Public ReadOnly GUTGESCHRIEBENColumn As Generic.ModelColumn(Of Integer)
            Public ReadOnly MAXPREISSTColumn As Generic.ModelColumn(Of String)
            Public ReadOnly ZTABRMANColumn As Generic.ModelColumn(Of Integer)
            Public ReadOnly MANVERRECHNETColumn As Generic.ModelColumn(Of Integer)
            Public ReadOnly RABATTDEAKTIVIERENColumn As Generic.ModelColumn(Of Integer)
            ''' <summary>
            ''' RT_VERRBTR is the last field. Any field added after it also needs a matching
            ''' assignment in the constructor before the AddColumns call.
            ''' </summary>
            Public ReadOnly RT_VERRBTRColumn As Generic.ModelColumn(Of Decimal)

            ''' <summary>
            ''' Protected, so an RGKOTable can be created only from within this class or a class
            ''' derived from it, not directly by other code.
            ''' </summary>
            Protected Sub New()
                ' Passes the table name "RGKO" to ModelTable before any column exists; at this
                ' point every column field is still Nothing.
                MyBase.New("RGKO")
                ' PKEY is the only column built with IsPKey set to True, through an object
                ' initializer. Every construction takes three arguments: the column name string, a
                ' per-type second value and an empty ModelColumnFilter array, so no column here
                ' starts with any filter.
                PKEYColumn = New Generic.ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
                ' The second value follows the column type without exception: DateTime.MinValue
                ' for DateTime, Nothing for String, 0D for Decimal, 0.0 for Double and 0 for
                ' Integer. New columns should follow the same rule.
                DATUMÄN1Column = New Generic.ModelColumn(Of DateTime)("DATUMÄN1", DateTime.MinValue, New ModelColumnFilter() {})
                USERÄN1Column = New Generic.ModelColumn(Of String)("USERÄN1", Nothing, New ModelColumnFilter() {})
                DATUMÄN2Column = New Generic.ModelColumn(Of DateTime)("DATUMÄN2", DateTime.MinValue, New ModelColumnFilter() {})
                USERÄN2Column = New Generic.ModelColumn(Of String)("USERÄN2", Nothing, New ModelColumnFilter() {})
                DATUMÄN3Column = New Generic.ModelColumn(Of DateTime)("DATUMÄN3", DateTime.MinValue, New ModelColumnFilter() {})
                USERÄN3Column = New Generic.ModelColumn(Of String)("USERÄN3", Nothing, New ModelColumnFilter() {})
                DATUMZUColumn = New Generic.ModelColumn(Of DateTime)("DATUMZU", DateTime.MinValue, New ModelColumnFilter() {})
                USERZUColumn = New Generic.ModelColumn(Of String)("USERZU", Nothing, New ModelColumnFilter() {})
                FAKTNRColumn = New Generic.ModelColumn(Of String)("FAKTNR", Nothing, New ModelColumnFilter() {})
                KRZNAMEColumn = New Generic.ModelColumn(Of String)("KRZNAME", Nothing, New ModelColumnFilter() {})
                STATUSDATColumn = New Generic.ModelColumn(Of DateTime)("STATUSDAT", DateTime.MinValue, New ModelColumnFilter() {})
                ADRSSZColumn = New Generic.ModelColumn(Of String)("ADRSSZ", Nothing, New ModelColumnFilter() {})
                ' The name string is written separately from the field name; for example,
                ' ANTEILColumn receives "ANTEIL". Renaming the field does not change the column's
                ' name, and editing the string does not rename the field.
                ANTEILColumn = New Generic.ModelColumn(Of Decimal)("ANTEIL", 0D, New ModelColumnFilter() {})
                RGDATUMColumn = New Generic.ModelColumn(Of DateTime)("RGDATUM", DateTime.MinValue, New ModelColumnFilter() {})
                BUPERColumn = New Generic.ModelColumn(Of DateTime)("BUPER", DateTime.MinValue, New ModelColumnFilter() {})
                BEZDATSEGColumn = New Generic.ModelColumn(Of String)("BEZDATSEG", Nothing, New ModelColumnFilter() {})
                MWSTPZColumn = New Generic.ModelColumn(Of Decimal)("MWSTPZ", 0D, New ModelColumnFilter() {})
                NETTOSTPFLColumn = New Generic.ModelColumn(Of Decimal)("NETTOSTPFL", 0D, New ModelColumnFilter() {})
                NETTOSTFREIColumn = New Generic.ModelColumn(Of Decimal)("NETTOSTFREI", 0D, New ModelColumnFilter() {})
                MWSTBETRAGColumn = New Generic.ModelColumn(Of Decimal)("MWSTBETRAG", 0D, New ModelColumnFilter() {})
                RGBETRAGColumn = New Generic.ModelColumn(Of Decimal)("RGBETRAG", 0D, New ModelColumnFilter() {})
                VORAUSZHLBTRColumn = New Generic.ModelColumn(Of Decimal)("VORAUSZHLBTR", 0D, New ModelColumnFilter() {})
                OPNETTOSTPFLColumn = New Generic.ModelColumn(Of Decimal)("OPNETTOSTPFL", 0D, New ModelColumnFilter() {})
                OPNETTOSTFREIColumn = New Generic.ModelColumn(Of Decimal)("OPNETTOSTFREI", 0D, New ModelColumnFilter() {})
                OPMWSTBETRAGColumn = New Generic.ModelColumn(Of Decimal)("OPMWSTBETRAG", 0D, New ModelColumnFilter() {})
                OPRGBETRAGColumn = New Generic.ModelColumn(Of Decimal)("OPRGBETRAG", 0D, New ModelColumnFilter() {})
                OPVORAUSZHLBTRColumn = New Generic.ModelColumn(Of Decimal)("OPVORAUSZHLBTR", 0D, New ModelColumnFilter() {})
                ' RGWÄHRSL and OPWÄHRSL keep the Ä in their name strings. An ASCII spelling would
                ' give the column a different name.
                RGWÄHRSLColumn = New Generic.ModelColumn(Of String)("RGWÄHRSL", Nothing, New ModelColumnFilter() {})
                OPWÄHRSLColumn = New Generic.ModelColumn(Of String)("OPWÄHRSL", Nothing, New ModelColumnFilter() {})
                ' The four RG rate and factor columns are Double with 0.0, matching their field
                ' declarations. Passing 0D here would not fit the Double type argument.
                RGKURSNACHEUROColumn = New Generic.ModelColumn(Of Double)("RGKURSNACHEURO", 0.0, New ModelColumnFilter() {})
                RGKURSVONEUROColumn = New Generic.ModelColumn(Of Double)("RGKURSVONEURO", 0.0, New ModelColumnFilter() {})
                RGFAKTORNACHEUROColumn = New Generic.ModelColumn(Of Double)("RGFAKTORNACHEURO", 0.0, New ModelColumnFilter() {})
                RGFAKTORVONEUROColumn = New Generic.ModelColumn(Of Double)("RGFAKTORVONEURO", 0.0, New ModelColumnFilter() {})
                ZHLFLLDATColumn = New Generic.ModelColumn(Of DateTime)("ZHLFLLDAT", DateTime.MinValue, New ModelColumnFilter() {})
                STORNIERTColumn = New Generic.ModelColumn(Of Integer)("STORNIERT", 0, New ModelColumnFilter() {})
                STORNOColumn = New Generic.ModelColumn(Of Integer)("STORNO", 0, New ModelColumnFilter() {})
                LZTPOSNRColumn = New Generic.ModelColumn(Of Double)("LZTPOSNR", 0.0, New ModelColumnFilter() {})
                RGPOSANZColumn = New Generic.ModelColumn(Of Double)("RGPOSANZ", 0.0, New ModelColumnFilter() {})
                OPERSTELLENColumn = New Generic.ModelColumn(Of Integer)("OPERSTELLEN", 0, New ModelColumnFilter() {})
                OPERSTELLTColumn = New Generic.ModelColumn(Of Integer)("OPERSTELLT", 0, New ModelColumnFilter() {})
                OPKYColumn = New Generic.ModelColumn(Of String)("OPKY", Nothing, New ModelColumnFilter() {})
                SUBSTARTColumn = New Generic.ModelColumn(Of String)("SUBSTART", Nothing, New ModelColumnFilter() {})
                SUBSTTEILColumn = New Generic.ModelColumn(Of String)("SUBSTTEIL", Nothing, New ModelColumnFilter() {})
                ISTTAXColumn = New Generic.ModelColumn(Of Integer)("ISTTAX", 0, New ModelColumnFilter() {})
                EXTRGBETRAGColumn = New Generic.ModelColumn(Of Decimal)("EXTRGBETRAG", 0D, New ModelColumnFilter() {})
                EXTRGWÄHRSLColumn = New Generic.ModelColumn(Of String)("EXTRGWÄHRSL", Nothing, New ModelColumnFilter() {})
                EXTRGKURSNACHEUROColumn = New Generic.ModelColumn(Of Double)("EXTRGKURSNACHEURO", 0.0, New ModelColumnFilter() {})
                EXTRGKURSVONEUROColumn = New Generic.ModelColumn(Of Double)("EXTRGKURSVONEURO", 0.0, New ModelColumnFilter() {})
                EXTRGFAKTNACHEUROColumn = New Generic.ModelColumn(Of Double)("EXTRGFAKTNACHEURO", 0.0, New ModelColumnFilter() {})
                EXTRGFAKTVONEUROColumn = New Generic.ModelColumn(Of Double)("EXTRGFAKTVONEURO", 0.0, New ModelColumnFilter() {})
                MITRABATTColumn = New Generic.ModelColumn(Of Integer)("MITRABATT", 0, New ModelColumnFilter() {})
                ISTZTABRColumn = New Generic.ModelColumn(Of Integer)("ISTZTABR", 0, New ModelColumnFilter() {})
                ZTABRVONColumn = New Generic.ModelColumn(Of DateTime)("ZTABRVON", DateTime.MinValue, New ModelColumnFilter() {})
                ZTABRBISColumn = New Generic.ModelColumn(Of DateTime)("ZTABRBIS", DateTime.MinValue, New ModelColumnFilter() {})
                ISTUEBWColumn = New Generic.ModelColumn(Of Integer)("ISTUEBW", 0, New ModelColumnFilter() {})
                VORAUSZHLDATColumn = New Generic.ModelColumn(Of DateTime)("VORAUSZHLDAT", DateTime.MinValue, New ModelColumnFilter() {})
                ISTKNDCDRGColumn = New Generic.ModelColumn(Of Integer)("ISTKNDCDRG", 0, New ModelColumnFilter() {})
                GUTGESCHRIEBENColumn = New Generic.ModelColumn(Of Integer)("GUTGESCHRIEBEN", 0, New ModelColumnFilter() {})
                MAXPREISSTColumn = New Generic.ModelColumn(Of String)("MAXPREISST", Nothing, New ModelColumnFilter() {})
                ZTABRMANColumn = New Generic.ModelColumn(Of Integer)("ZTABRMAN", 0, New ModelColumnFilter() {})
                MANVERRECHNETColumn = New Generic.ModelColumn(Of Integer)("MANVERRECHNET", 0, New ModelColumnFilter() {})
                RABATTDEAKTIVIERENColumn = New Generic.ModelColumn(Of Integer)("RABATTDEAKTIVIEREN", 0, New ModelColumnFilter() {})
                ' This is the last column construction, and each field declared above has exactly
                ' one assignment in this constructor. Once the constructor returns, the ReadOnly
                ' fields cannot be assigned again.
                RT_VERRBTRColumn = New Generic.ModelColumn(Of Decimal)("RT_VERRBTR", 0D, New ModelColumnFilter() {})
                ' AddColumns runs only after every column field holds a constructed instance, so
                ' anything it does with these fields sees real columns. Moving this call above the
                ' assignments would expose fields that are still Nothing.
                AddColumns()
                ' InitClass is the final step. It runs after all columns have been assigned and
                ' after AddColumns has returned, so any setup it relies on from AddColumns depends
                ' on this order.
                InitClass()
            End Sub

        End Class

    End Class

End Namespace
