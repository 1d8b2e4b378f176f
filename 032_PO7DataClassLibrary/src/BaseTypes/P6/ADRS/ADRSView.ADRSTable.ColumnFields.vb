' Defines the column schema of the table named "ADRS" and a view over it. ADRSTable, nested inside
' ADRSView, creates one typed ModelColumn per stored field as a read-only instance field and marks
' PKEY as the key. Its constructor hands the table name to ModelTable, then calls AddColumns and
' after that InitClass. ADRSView exposes further STATUS_ and VARIANTE_ columns through read-only
' properties over backing fields. When asked for a row, it wraps an ADRSTable.ADRSRow in a new
' ADRSRowView, so NewRow and RowType must name the same row class.
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports ObroFen.Data

Namespace BaseTypes.P6.ADRS
    Partial Public Class ADRSView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "ColumnsOnView"
#End Region

#Region "_STATUS_VALUE1"

        ''' <summary>
        ''' Das Element wird abgefragt.
        ''' </summary>
        Public ReadOnly Property STATUS_VALUE1Column As ModelColumn(Of String, String)
            Get
                ' Returns the backing field as it stands, with no lazy creation and no null check.
                ' If the field has not been assigned, callers get Nothing, so it must be set
                ' before the view is used.
                Return _STATUS_VALUE1Column
            End Get
        End Property

#End Region

#Region "_STATUS_VALUE2"

        ''' <summary>
        ''' Das Element wird abgefragt.
        ''' </summary>
        Public ReadOnly Property STATUS_VALUE2Column As ModelColumn(Of String, String)
            Get
                ' Same pass-through pattern as STATUS_VALUE1Column. The numbered STATUS_VALUE1 to
                ' STATUS_VALUE5 columns are separate fields, so each must be assigned on its own.
                Return _STATUS_VALUE2Column
            End Get
        End Property

#End Region

#Region "_STATUS_VALUE3"

        ''' <summary>
        ''' Das Element wird abgefragt.
        ''' </summary>
        Public ReadOnly Property STATUS_VALUE3Column As ModelColumn(Of String, String)
            Get
                ' Each property name is its region name without the leading underscore, plus
                ' Column. The backing field is that property name with the underscore kept, a
                ' convention every property in this class follows.
                Return _STATUS_VALUE3Column
            End Get
        End Property

#End Region

#Region "_STATUS_VALUE4"

        ''' <summary>
        ''' Das Element wird abgefragt.
        ''' </summary>
        Public ReadOnly Property STATUS_VALUE4Column As ModelColumn(Of Double, Double)
            Get
                ' This is the only view column typed Double, Double; every other STATUS_ and
                ' VARIANTE_ property here uses String, String. Code that handles the numbered
                ' status columns together therefore cannot treat them as one type.
                Return _STATUS_VALUE4Column
            End Get
        End Property

#End Region

#Region "_STATUS_VALUE5"

        ''' <summary>
        ''' Das Element wird abgefragt.
        ''' </summary>
        Public ReadOnly Property STATUS_VALUE5Column As ModelColumn(Of String, String)
            Get
                ' Closes the numbered run STATUS_VALUE1 to STATUS_VALUE5. The properties after it
                ' drop the number and use the suffixes DB, FIC, INFOCONDPARAM and QMODE instead.
                Return _STATUS_VALUE5Column
            End Get
        End Property

#End Region

#Region "_STATUS_VALUEDB"

        ''' <summary>
        ''' Das Element wird abgefragt.
        ''' </summary>
        Public ReadOnly Property STATUS_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                ' Starts the suffix set DB, FIC, INFOCONDPARAM, QMODE, which the VARIANTE_VALUE
                ' properties further down repeat one for one with the same String, String typing.
                Return _STATUS_VALUEDBColumn
            End Get
        End Property

#End Region

#Region "_STATUS_VALUEFIC"

        ''' <summary>
        ''' Das Element wird abgefragt.
        ''' </summary>
        Public ReadOnly Property STATUS_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                ' Counterpart of VARIANTE_VALUEFICColumn below; both carry String, String.
                Return _STATUS_VALUEFICColumn
            End Get
        End Property

#End Region

#Region "_STATUS_VALUEINFOCONDPARAM"

        ''' <summary>
        ''' Das Element wird abgefragt.
        ''' </summary>
        Public ReadOnly Property STATUS_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                ' Counterpart of VARIANTE_VALUEINFOCONDPARAMColumn below; both carry String,
                ' String.
                Return _STATUS_VALUEINFOCONDPARAMColumn
            End Get
        End Property

#End Region

#Region "_STATUS_VALUEQMODE"

        ''' <summary>
        ''' Das Element wird abgefragt.
        ''' </summary>
        Public ReadOnly Property STATUS_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                ' Last member of the STATUS_ family and counterpart of VARIANTE_VALUEQMODEColumn.
                Return _STATUS_VALUEQMODEColumn
            End Get
        End Property

#End Region

#Region "_VARIANTE_VALUE"

        ''' <summary>
        ''' Das Element wird abgefragt.
        ''' </summary>
        Public ReadOnly Property VARIANTE_VALUEColumn As ModelColumn(Of String, String)
            Get
                ' Unlike the STATUS_ family, the VARIANTE_ family has a single unnumbered base
                ' column, VARIANTE_VALUE, followed by the same four suffixes.
                Return _VARIANTE_VALUEColumn
            End Get
        End Property

#End Region

#Region "_VARIANTE_VALUEDB"

        ''' <summary>
        ''' Das Element wird abgefragt.
        ''' </summary>
        Public ReadOnly Property VARIANTE_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                ' Counterpart of STATUS_VALUEDBColumn above.
                Return _VARIANTE_VALUEDBColumn
            End Get
        End Property

#End Region

#Region "_VARIANTE_VALUEFIC"

        ''' <summary>
        ''' Das Element wird abgefragt.
        ''' </summary>
        Public ReadOnly Property VARIANTE_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                ' Counterpart of STATUS_VALUEFICColumn above.
                Return _VARIANTE_VALUEFICColumn
            End Get
        End Property

#End Region

#Region "_VARIANTE_VALUEINFOCONDPARAM"

        ''' <summary>
        ''' Das Element wird abgefragt.
        ''' </summary>
        Public ReadOnly Property VARIANTE_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                ' Counterpart of STATUS_VALUEINFOCONDPARAMColumn above.
                Return _VARIANTE_VALUEINFOCONDPARAMColumn
            End Get
        End Property

#End Region

#Region "_VARIANTE_VALUEQMODE"

        ''' <summary>
        ''' Das Element wird abgefragt.
        ''' </summary>
        Public ReadOnly Property VARIANTE_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                ' Last VARIANTE_ property, mirroring STATUS_VALUEQMODEColumn.
                Return _VARIANTE_VALUEQMODEColumn
            End Get
        End Property

#End Region

#Region "Overrides"
        ''' <summary>
        ''' Override of ModelView's row factory. Each call builds a fresh ADRSRowView around the
        ''' given row and passes Me, so the row view is tied to this particular view instance.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            ' DirectCast requires innerRow to be an ADRSTable.ADRSRow or a derived type; a row of
            ' any other type raises InvalidCastException instead of yielding Nothing. A Nothing
            ' innerRow passes through the cast as Nothing.
            Return New ADRSRowView(Me, DirectCast(innerRow, ADRSTable.ADRSRow))
        End Function

        ''' <summary>
        ''' Reports the row class this view produces.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                ' Must stay in step with the class constructed in NewRow. Otherwise code that
                ' relies on RowType would see a type the produced rows do not have.
                Return GetType(ADRSRowView)
            End Get
        End Property
#End Region

    End Class

    Partial Public Class ADRSView
        Partial Public Class ADRSTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Constructors"
            ''' <summary>
            ''' Protected, so only code inside ADRSTable or in a class derived from it can call this
            ''' constructor.
            ''' </summary>
            Protected Sub New()
                ' Runs the base constructor first with the table name "ADRS". In Visual Basic the
                ' column field initializers below run only after this call returns, so nothing
                ' reached from inside the base constructor can see those columns yet.
                MyBase.New("ADRS")
                ' By now every column field below holds its ModelColumn, because the initializers
                ' have run, so AddColumns works on real instances rather than Nothing.
                Me.AddColumns()
                ' InitClass comes last, after the columns are added; swapping these two calls
                ' would change what state InitClass sees.
                Me.InitClass()
            End Sub
#End Region

            ''' <summary>
            ''' PKEY is the only column with IsPKey set to True. The With block sets it on the new
            ''' object before the field is assigned. Every column is built alike: a name string
            ''' equal to the field name minus Column, Nothing, and an empty ModelColumnFilter array,
            ''' so no column is given filters.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {
                .IsPKey = True
            }

            ''' <summary>
            ''' DATUMÄN1/USERÄN1 through DATUMÄN3/USERÄN3, plus DATUMZU/USERZU, form four
            ''' Date-and-String pairs declared side by side. These name strings contain Ä, so
            ''' anything matching them must keep the umlaut exactly.
            ''' </summary>
            Public ReadOnly DATUMÄN1Column As ModelColumn(Of Date) = New ModelColumn(Of Date)("DATUMÄN1", Nothing, New ModelColumnFilter() {})

            Public ReadOnly USERÄN1Column As ModelColumn(Of String) = New ModelColumn(Of String)("USERÄN1", Nothing, New ModelColumnFilter() {})

            Public ReadOnly DATUMÄN2Column As ModelColumn(Of Date) = New ModelColumn(Of Date)("DATUMÄN2", Nothing, New ModelColumnFilter() {})

            Public ReadOnly USERÄN2Column As ModelColumn(Of String) = New ModelColumn(Of String)("USERÄN2", Nothing, New ModelColumnFilter() {})

            Public ReadOnly DATUMÄN3Column As ModelColumn(Of Date) = New ModelColumn(Of Date)("DATUMÄN3", Nothing, New ModelColumnFilter() {})

            Public ReadOnly USERÄN3Column As ModelColumn(Of String) = New ModelColumn(Of String)("USERÄN3", Nothing, New ModelColumnFilter() {})

            Public ReadOnly DATUMZUColumn As ModelColumn(Of Date) = New ModelColumn(Of Date)("DATUMZU", Nothing, New ModelColumnFilter() {})

            Public ReadOnly USERZUColumn As ModelColumn(Of String) = New ModelColumn(Of String)("USERZU", Nothing, New ModelColumnFilter() {})

            Public ReadOnly KRZNAMEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("KRZNAME", Nothing, New ModelColumnFilter() {})

            Public ReadOnly UNIFLDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("UNIFLD", Nothing, New ModelColumnFilter() {})

            ''' <summary>
            ''' Integer-typed, like the other numeric flag-style columns further down; all other
            ''' numeric columns use Double or Decimal.
            ''' </summary>
            Public ReadOnly MWSTColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("MWST", Nothing, New ModelColumnFilter() {})

            ''' <summary>
            ''' Many fields come in DEB and KRE mirrors with matching types, for example
            ''' DEBWAEHRSL/KREWAEHRSL, DEBITNR/KREDITNR and DEBITNRBEI/KREDITNRBEI.
            ''' </summary>
            Public ReadOnly DEBWAEHRSLColumn As ModelColumn(Of String) = New ModelColumn(Of String)("DEBWAEHRSL", Nothing, New ModelColumnFilter() {})

            Public ReadOnly EUSTEUERIDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("EUSTEUERID", Nothing, New ModelColumnFilter() {})

            Public ReadOnly DEBITNRColumn As ModelColumn(Of String) = New ModelColumn(Of String)("DEBITNR", Nothing, New ModelColumnFilter() {})

            ''' <summary>
            ''' ALLGZHLZIEL and TAXZHLZIEL are Double, while TAXZHLZIELRGDT, TAXZHLZIELMAX and
            ''' TAXZHLZIELFLL0 below are Integer. Columns with the same prefix therefore yield
            ''' different value types.
            ''' </summary>
            Public ReadOnly ALLGZHLZIELColumn As ModelColumn(Of Double) = New ModelColumn(Of Double)("ALLGZHLZIEL", Nothing, New ModelColumnFilter() {})

            Public ReadOnly TAXZHLZIELColumn As ModelColumn(Of Double) = New ModelColumn(Of Double)("TAXZHLZIEL", Nothing, New ModelColumnFilter() {})

            ''' <summary>
            ''' Decimal is used here and for KREWBERECH, KREVOLGRBETR, LZHLGBETR and KRESKONTOPZ.
            ''' Decimal keeps base-10 fractions exact, for example 0.1 + 0.2 equals 0.3, which
            ''' Double does not guarantee.
            ''' </summary>
            Public ReadOnly DEBWBERECHColumn As ModelColumn(Of Decimal) = New ModelColumn(Of Decimal)("DEBWBERECH", Nothing, New ModelColumnFilter() {})

            Public ReadOnly MAHNFBRIEFColumn As ModelColumn(Of String) = New ModelColumn(Of String)("MAHNFBRIEF", Nothing, New ModelColumnFilter() {})

            Public ReadOnly AUFBREGSLColumn As ModelColumn(Of String) = New ModelColumn(Of String)("AUFBREGSL", Nothing, New ModelColumnFilter() {})

            ''' <summary>
            ''' The type argument is the non-nullable Date structure rather than Date?, as it is for
            ''' every Date column here.
            ''' </summary>
            Public ReadOnly LZTMAHNDATColumn As ModelColumn(Of Date) = New ModelColumn(Of Date)("LZTMAHNDAT", Nothing, New ModelColumnFilter() {})

            ''' <summary>
            ''' Declared as Double, not Integer, so comparisons with whole numbers follow
            ''' floating-point rules.
            ''' </summary>
            Public ReadOnly ANZMAHNColumn As ModelColumn(Of Double) = New ModelColumn(Of Double)("ANZMAHN", Nothing, New ModelColumnFilter() {})

            Public ReadOnly KREDITNRBEIColumn As ModelColumn(Of String) = New ModelColumn(Of String)("KREDITNRBEI", Nothing, New ModelColumnFilter() {})

            Public ReadOnly KREWAEHRSLColumn As ModelColumn(Of String) = New ModelColumn(Of String)("KREWAEHRSL", Nothing, New ModelColumnFilter() {})

            Public ReadOnly KREDITNRColumn As ModelColumn(Of String) = New ModelColumn(Of String)("KREDITNR", Nothing, New ModelColumnFilter() {})

            Public ReadOnly KREZHLZIELColumn As ModelColumn(Of Double) = New ModelColumn(Of Double)("KREZHLZIEL", Nothing, New ModelColumnFilter() {})

            ''' <summary>
            ''' Decimal mirror of DEBWBERECH above; their String companions DEBWBERECHEINH and
            ''' KREWBERECHEINH are declared further down.
            ''' </summary>
            Public ReadOnly KREWBERECHColumn As ModelColumn(Of Decimal) = New ModelColumn(Of Decimal)("KREWBERECH", Nothing, New ModelColumnFilter() {})

            Public ReadOnly DEBITNRBEIColumn As ModelColumn(Of String) = New ModelColumn(Of String)("DEBITNRBEI", Nothing, New ModelColumnFilter() {})

            Public ReadOnly ADRMEMOColumn As ModelColumn(Of String) = New ModelColumn(Of String)("ADRMEMO", Nothing, New ModelColumnFilter() {})

            Public ReadOnly ORTColumn As ModelColumn(Of String) = New ModelColumn(Of String)("ORT", Nothing, New ModelColumnFilter() {})

            Public ReadOnly PLZColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PLZ", Nothing, New ModelColumnFilter() {})

            Public ReadOnly PERBEZColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PERBEZ", Nothing, New ModelColumnFilter() {})

            Public ReadOnly LIEFADRColumn As ModelColumn(Of String) = New ModelColumn(Of String)("LIEFADR", Nothing, New ModelColumnFilter() {})

            Public ReadOnly POSTADRColumn As ModelColumn(Of String) = New ModelColumn(Of String)("POSTADR", Nothing, New ModelColumnFilter() {})

            Public ReadOnly STRASSEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("STRASSE", Nothing, New ModelColumnFilter() {})

            Public ReadOnly POSTFACHColumn As ModelColumn(Of String) = New ModelColumn(Of String)("POSTFACH", Nothing, New ModelColumnFilter() {})

            ''' <summary>
            ''' DEBITORKZ and KREDITORKZ are an Integer pair, in line with the DEB/KRE mirroring
            ''' elsewhere.
            ''' </summary>
            Public ReadOnly DEBITORKZColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("DEBITORKZ", Nothing, New ModelColumnFilter() {})

            Public ReadOnly KREDITORKZColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("KREDITORKZ", Nothing, New ModelColumnFilter() {})

            Public ReadOnly KREACColumn As ModelColumn(Of String) = New ModelColumn(Of String)("KREAC", Nothing, New ModelColumnFilter() {})

            Public ReadOnly MAHNENTFColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("MAHNENTF", Nothing, New ModelColumnFilter() {})

            Public ReadOnly ANSICHTP01KURZColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("ANSICHTP01KURZ", Nothing, New ModelColumnFilter() {})

            Public ReadOnly ALTERKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("ALTERKEY", Nothing, New ModelColumnFilter() {})

            Public ReadOnly RGTXINBWSLColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("RGTXINBWSL", Nothing, New ModelColumnFilter() {})

            Public ReadOnly ZUWNAMEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("ZUWNAME", Nothing, New ModelColumnFilter() {})

            ''' <summary>
            ''' String companion to the Decimal DEBWBERECH column, declared apart from it.
            ''' </summary>
            Public ReadOnly DEBWBERECHEINHColumn As ModelColumn(Of String) = New ModelColumn(Of String)("DEBWBERECHEINH", Nothing, New ModelColumnFilter() {})

            Public ReadOnly KREWBERECHEINHColumn As ModelColumn(Of String) = New ModelColumn(Of String)("KREWBERECHEINH", Nothing, New ModelColumnFilter() {})

            ''' <summary>
            ''' Another name string with an umlaut, Ä, which must be kept exactly in the column
            ''' name.
            ''' </summary>
            Public ReadOnly UZPRÄFIXColumn As ModelColumn(Of String) = New ModelColumn(Of String)("UZPRÄFIX", Nothing, New ModelColumnFilter() {})

            Public ReadOnly LENLFDNRColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("LENLFDNR", Nothing, New ModelColumnFilter() {})

            Public ReadOnly KRESKTONRColumn As ModelColumn(Of String) = New ModelColumn(Of String)("KRESKTONR", Nothing, New ModelColumnFilter() {})

            Public ReadOnly AUFBREGSLTAXColumn As ModelColumn(Of String) = New ModelColumn(Of String)("AUFBREGSLTAX", Nothing, New ModelColumnFilter() {})

            Public ReadOnly KREWBERECHENTFColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("KREWBERECHENTF", Nothing, New ModelColumnFilter() {})

            Public ReadOnly KREVSTSLColumn As ModelColumn(Of String) = New ModelColumn(Of String)("KREVSTSL", Nothing, New ModelColumnFilter() {})

            Public ReadOnly MASKBEZColumn As ModelColumn(Of String) = New ModelColumn(Of String)("MASKBEZ", Nothing, New ModelColumnFilter() {})

            Public ReadOnly TAXZHLZIELRGDTColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("TAXZHLZIELRGDT", Nothing, New ModelColumnFilter() {})

            ''' <summary>
            ''' KREVOLGRANZ is Double, while its neighbour KREVOLGRBETR is Decimal.
            ''' </summary>
            Public ReadOnly KREVOLGRANZColumn As ModelColumn(Of Double) = New ModelColumn(Of Double)("KREVOLGRANZ", Nothing, New ModelColumnFilter() {})

            Public ReadOnly KREVOLGRBETRColumn As ModelColumn(Of Decimal) = New ModelColumn(Of Decimal)("KREVOLGRBETR", Nothing, New ModelColumnFilter() {})

            Public ReadOnly WARNSTGRColumn As ModelColumn(Of Double) = New ModelColumn(Of Double)("WARNSTGR", Nothing, New ModelColumnFilter() {})

            Public ReadOnly STANDDATUMColumn As ModelColumn(Of Date) = New ModelColumn(Of Date)("STANDDATUM", Nothing, New ModelColumnFilter() {})

            Public ReadOnly ZUWVORNAMEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("ZUWVORNAME", Nothing, New ModelColumnFilter() {})

            Public ReadOnly ZUWBLANDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("ZUWBLAND", Nothing, New ModelColumnFilter() {})

            Public ReadOnly LZHLGDATUMColumn As ModelColumn(Of Date) = New ModelColumn(Of Date)("LZHLGDATUM", Nothing, New ModelColumnFilter() {})

            Public ReadOnly LZHLGBETRColumn As ModelColumn(Of Decimal) = New ModelColumn(Of Decimal)("LZHLGBETR", Nothing, New ModelColumnFilter() {})

            Public ReadOnly CHARSETColumn As ModelColumn(Of String) = New ModelColumn(Of String)("CHARSET", Nothing, New ModelColumnFilter() {})

            Public ReadOnly ZUSERINNZEITColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("ZUSERINNZEIT", Nothing, New ModelColumnFilter() {})

            Public ReadOnly MAHNMITRGColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("MAHNMITRG", Nothing, New ModelColumnFilter() {})

            ''' <summary>
            ''' First of three String columns sharing the DTAEXTRABEGUEN prefix, declared
            ''' consecutively.
            ''' </summary>
            Public ReadOnly DTAEXTRABEGUENNAMEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("DTAEXTRABEGUENNAME", Nothing, New ModelColumnFilter() {})

            Public ReadOnly DTAEXTRABEGUENSTRASSEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("DTAEXTRABEGUENSTRASSE", Nothing, New ModelColumnFilter() {})

            Public ReadOnly DTAEXTRABEGUENPLZORTColumn As ModelColumn(Of String) = New ModelColumn(Of String)("DTAEXTRABEGUENPLZORT", Nothing, New ModelColumnFilter() {})

            Public ReadOnly ZUWTITELColumn As ModelColumn(Of String) = New ModelColumn(Of String)("ZUWTITEL", Nothing, New ModelColumnFilter() {})

            Public ReadOnly KRESKONTOPZColumn As ModelColumn(Of Decimal) = New ModelColumn(Of Decimal)("KRESKONTOPZ", Nothing, New ModelColumnFilter() {})

            Public ReadOnly TAXZHLZIELMAXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("TAXZHLZIELMAX", Nothing, New ModelColumnFilter() {})

            Public ReadOnly SRECFBRIEFColumn As ModelColumn(Of String) = New ModelColumn(Of String)("SRECFBRIEF", Nothing, New ModelColumnFilter() {})

            Public ReadOnly VSTColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("VST", Nothing, New ModelColumnFilter() {})

            Public ReadOnly ZUSERINNBEZColumn As ModelColumn(Of String) = New ModelColumn(Of String)("ZUSERINNBEZ", Nothing, New ModelColumnFilter() {})

            ''' <summary>
            ''' DEBKTOBLJAHRESW and KREKTOBLJAHRESW form one more Integer DEB/KRE pair.
            ''' </summary>
            Public ReadOnly DEBKTOBLJAHRESWColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("DEBKTOBLJAHRESW", Nothing, New ModelColumnFilter() {})

            Public ReadOnly KREKTOBLJAHRESWColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("KREKTOBLJAHRESW", Nothing, New ModelColumnFilter() {})

            Public ReadOnly KNDCDRGALLGFBRIEFColumn As ModelColumn(Of String) = New ModelColumn(Of String)("KNDCDRGALLGFBRIEF", Nothing, New ModelColumnFilter() {})

            Public ReadOnly KNDCDRGTAXFBRIEFColumn As ModelColumn(Of String) = New ModelColumn(Of String)("KNDCDRGTAXFBRIEF", Nothing, New ModelColumnFilter() {})

            Public ReadOnly TAXZHLZIELFLL0Column As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("TAXZHLZIELFLL0", Nothing, New ModelColumnFilter() {})

            ''' <summary>
            ''' PLZPOSTFACH and ORTPOSTFACH join POSTFACH as a second set alongside PLZ and ORT, and
            ''' all of them are String.
            ''' </summary>
            Public ReadOnly PLZPOSTFACHColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PLZPOSTFACH", Nothing, New ModelColumnFilter() {})

            Public ReadOnly WBERAUFSCHLNURAUSLColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("WBERAUFSCHLNURAUSL", Nothing, New ModelColumnFilter() {})

            Public ReadOnly WBERAUFSCHLNURFWColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("WBERAUFSCHLNURFW", Nothing, New ModelColumnFilter() {})

            Public ReadOnly BEREICHColumn As ModelColumn(Of String) = New ModelColumn(Of String)("BEREICH", Nothing, New ModelColumnFilter() {})

            Public ReadOnly ORTPOSTFACHColumn As ModelColumn(Of String) = New ModelColumn(Of String)("ORTPOSTFACH", Nothing, New ModelColumnFilter() {})

            ''' <summary>
            ''' The only array-typed column. Byte() is a reference type, so Nothing is a possible
            ''' value, and an array read from a row can be changed in place by whoever holds it.
            ''' </summary>
            Public ReadOnly IMAGEColumn As ModelColumn(Of Byte()) = New ModelColumn(Of Byte())("IMAGE", Nothing, New ModelColumnFilter() {})

            ''' <summary>
            ''' Field initializers run in declaration order, so this is the last column created
            ''' before the constructor calls AddColumns.
            ''' </summary>
            Public ReadOnly NATPERSONColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("NATPERSON", Nothing, New ModelColumnFilter() {})

        End Class

    End Class
End Namespace
