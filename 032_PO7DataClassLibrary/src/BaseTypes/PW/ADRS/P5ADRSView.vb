' Declares a view over the model named "P5ADRS" that inherits ObroFen's ModelView and holds one
' protected, typed ModelColumn field for each column it exposes. Some fields match the document's
' own columns. Others carry values reached through lookups, in groups of fields that share a
' prefix. Four constructors pass the same literal "P5ADRS" to the base class. Two of them start
' from a table, and one of those first builds the table from a P5ADRSDocument. The other two place
' the view under a parent row through a ModelRelation.
Imports ObroFen




Namespace BaseTypes.PW.ADRS

    Partial Public Class P5ADRSView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Members"

#Region "<Gen2ViewColumn> BaseTypes.PW.ADRS.P5ADRSDocument"
        ''' <summary>
        ''' The document-column fields are kept in alphabetical order of their column names, from
        ''' ADRMEMO down to ZUWVORNAME. Each ModelColumn repeats one value type in both type
        ''' parameters. That type is String, Long, Short, Integer, Decimal or Date. A change to a
        ''' column's type must update both parameters together so the pair stays matched.
        ''' </summary>
        Protected _P5ADRS_ADRMEMOColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' Long is used for whole-number columns such as this one and the other counts and terms
        ''' further down. Short marks the smaller whole-number columns, so values beyond the Short
        ''' range cannot be stored in those fields.
        ''' </summary>
        Protected _P5ADRS_ALLGZHLZIELColumn As ObroFen.Data.Generic.ModelColumn(Of Long, Long)
        Protected _P5ADRS_ALTERKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P5ADRS_ANSICHTP01KURZColumn As ObroFen.Data.Generic.ModelColumn(Of Short, Short)
        Protected _P5ADRS_ANSVORColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P5ADRS_ANZGRBERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P5ADRS_ANZMAHNColumn As ObroFen.Data.Generic.ModelColumn(Of Long, Long)
        Protected _P5ADRS_ARTKENNZANZUAKTEIDBERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P5ADRS_AUFBREGSLColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P5ADRS_AUFBREGSLTAXColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P5ADRS_BANREDEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P5ADRS_BETRGRBERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P5ADRS_CHARSETColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' These identifiers contain the letter Ä, which Visual Basic accepts as a letter in names.
        ''' The source file must therefore be saved in an encoding that keeps the character, or the
        ''' names will no longer match.
        ''' </summary>
        Protected _P5ADRS_DATUMÄN1Column As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
        Protected _P5ADRS_DATUMÄN2Column As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
        Protected _P5ADRS_DATUMÄN3Column As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
        ''' <summary>
        ''' Date columns hold a plain Date in both type parameters rather than Nullable(Of Date).
        ''' Any empty value has to be represented some other way than Nothing-as-null on a value
        ''' type.
        ''' </summary>
        Protected _P5ADRS_DATUMZUColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
        Protected _P5ADRS_DEBITNRColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P5ADRS_DEBITNRBEIColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P5ADRS_DEBITORGRColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P5ADRS_DEBITORKZColumn As ObroFen.Data.Generic.ModelColumn(Of Short, Short)
        Protected _P5ADRS_DEBKTOBLJAHRESWColumn As ObroFen.Data.Generic.ModelColumn(Of Short, Short)
        Protected _P5ADRS_DEBWAEHRSLColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' Decimal is used for this column and the other amount and percentage columns below, such
        ''' as KRESKONTOPZ and LZHLGBETR. Decimal keeps decimal fractions exact, with no binary
        ''' rounding.
        ''' </summary>
        Protected _P5ADRS_DEBWBERECHColumn As ObroFen.Data.Generic.ModelColumn(Of Decimal, Decimal)
        Protected _P5ADRS_DEBWBERECHEINHColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P5ADRS_DTABANKWSLBERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P5ADRS_DTAEXTRABEGUENNAMEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P5ADRS_DTAEXTRABEGUENPLZORTColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P5ADRS_DTAEXTRABEGUENSTRASSEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P5ADRS_DTAKOSTVERBERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P5ADRS_DTAMNDDTBERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P5ADRS_DTAMNDNRBERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P5ADRS_DTAWEISUNGBERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P5ADRS_DTAZAHLARTBERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P5ADRS_EUSTEUERIDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P5ADRS_HOCDBEZVGRBERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P5ADRS_HOCDGR2BERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P5ADRS_HOCDGR3BERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P5ADRS_HOCDGR4BERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P5ADRS_HOCDGR5BERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P5ADRS_KREACColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P5ADRS_KREDITNRColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P5ADRS_KREDITNRBEIColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P5ADRS_KREDITORKZColumn As ObroFen.Data.Generic.ModelColumn(Of Short, Short)
        Protected _P5ADRS_KREKTOBLJAHRESWColumn As ObroFen.Data.Generic.ModelColumn(Of Short, Short)
        Protected _P5ADRS_KRESKONTOPZColumn As ObroFen.Data.Generic.ModelColumn(Of Decimal, Decimal)
        Protected _P5ADRS_KRESKTONRColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P5ADRS_KREVOLGRANZColumn As ObroFen.Data.Generic.ModelColumn(Of Long, Long)
        Protected _P5ADRS_KREVOLGRBETRColumn As ObroFen.Data.Generic.ModelColumn(Of Decimal, Decimal)
        Protected _P5ADRS_KREVSTSLColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P5ADRS_KREWAEHRSLColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P5ADRS_KREWBERECHColumn As ObroFen.Data.Generic.ModelColumn(Of Decimal, Decimal)
        Protected _P5ADRS_KREWBERECHEINHColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P5ADRS_KREWBERECHENTFColumn As ObroFen.Data.Generic.ModelColumn(Of Short, Short)
        Protected _P5ADRS_KREWBERGRUNDNBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P5ADRS_KREZHLZIELColumn As ObroFen.Data.Generic.ModelColumn(Of Long, Long)
        Protected _P5ADRS_KRZNAMEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' This is the only document column typed as Integer. Every other whole-number column here
        ''' is either Long or Short.
        ''' </summary>
        Protected _P5ADRS_LENLFDNRColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
        Protected _P5ADRS_LIEFADRColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P5ADRS_LZHLGBETRColumn As ObroFen.Data.Generic.ModelColumn(Of Decimal, Decimal)
        Protected _P5ADRS_LZHLGDATUMColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
        Protected _P5ADRS_LZTMAHNDATColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
        Protected _P5ADRS_MAHNENTFColumn As ObroFen.Data.Generic.ModelColumn(Of Short, Short)
        Protected _P5ADRS_MAHNFBRIEFColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P5ADRS_MAHNMITRGColumn As ObroFen.Data.Generic.ModelColumn(Of Short, Short)
        Protected _P5ADRS_MANDATBERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P5ADRS_MANSTBERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P5ADRS_MASKBEZColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P5ADRS_MWSTColumn As ObroFen.Data.Generic.ModelColumn(Of Short, Short)
        Protected _P5ADRS_NUMERUSColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P5ADRS_ORTColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P5ADRS_P13LANDBERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P5ADRS_P22ADRSBERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P5ADRS_P22ANSVORBERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P5ADRS_P23BABREDEBERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P5ADRS_P23BANREDEBERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P5ADRS_P23UIDBERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P5ADRS_PERBEZColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P5ADRS_PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P5ADRS_PLZColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P5ADRS_POSTADRColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P5ADRS_POSTFACHColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' Like the other Short columns, this field takes its Short type in both type parameters.
        ''' Code that assigns a wider numeric value to it has to convert explicitly, or the build
        ''' fails when Option Strict is on.
        ''' </summary>
        Protected _P5ADRS_RGTXINBWSLColumn As ObroFen.Data.Generic.ModelColumn(Of Short, Short)
        Protected _P5ADRS_SATZTYPColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P5ADRS_SRECFBRIEFColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P5ADRS_STANDDATUMColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
        Protected _P5ADRS_STATUSColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P5ADRS_STRASSEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P5ADRS_TAXZHLZIELColumn As ObroFen.Data.Generic.ModelColumn(Of Long, Long)
        Protected _P5ADRS_TAXZHLZIELMAXColumn As ObroFen.Data.Generic.ModelColumn(Of Short, Short)
        Protected _P5ADRS_TAXZHLZIELRGDTColumn As ObroFen.Data.Generic.ModelColumn(Of Short, Short)
        Protected _P5ADRS_UNIFLDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' The USERÄN fields are numbered 1 to 3 in the same way as the DATUMÄN Date fields above.
        ''' Both sets also contain the Ä character in their identifiers.
        ''' </summary>
        Protected _P5ADRS_USERÄN1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P5ADRS_USERÄN2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P5ADRS_USERÄN3Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P5ADRS_USERZUColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' The Ä in this name falls under the same encoding rule as the DATUMÄN and USERÄN fields.
        ''' </summary>
        Protected _P5ADRS_UZPRÄFIXColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P5ADRS_VARIANTEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P5ADRS_VIELZWMULTIEL1BERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P5ADRS_VIELZWMULTIEL2BERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P5ADRS_VIELZWMULTIEL3BERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P5ADRS_VIELZWMULTIEL4BERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P5ADRS_VIELZWMULTIEL5BERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P5ADRS_VIELZWMULTIIDBERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P5ADRS_VOLLMBEABERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P5ADRS_VSTColumn As ObroFen.Data.Generic.ModelColumn(Of Short, Short)
        Protected _P5ADRS_WARNSTGRColumn As ObroFen.Data.Generic.ModelColumn(Of Long, Long)
        Protected _P5ADRS_ZUSERINNBEZColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P5ADRS_ZUSERINNZEITColumn As ObroFen.Data.Generic.ModelColumn(Of Short, Short)
        Protected _P5ADRS_ZUWBLANDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P5ADRS_ZUWNAMEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _P5ADRS_ZUWTITELColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' This is the last field of the document-column region. Any new document column belongs
        ''' inside this region, at its alphabetical place among these fields.
        ''' </summary>
        Protected _P5ADRS_ZUWVORNAMEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)


#End Region

#Region "<View2ViewColumn> P22ANSVOR_VALUE"

#Region "<Gen2ViewColumn> Reference_P5ADRS.""P22ANSVOR""->Lookup_P22ANSVOR.""BABREDE"""
        ''' <summary>
        ''' These five fields sit in a region named for the reference from P5ADRS."P22ANSVOR" to the
        ''' lookup P22ANSVOR."BABREDE". That region is nested inside the P22ANSVOR_VALUE region.
        ''' They share the prefix BABREDE_ and use the suffixes VALUE, VALUEDB, VALUEFIC,
        ''' VALUEINFOCONDPARAM and VALUEQMODE. All five are String, even where the suffix names a
        ''' mode or parameter.
        ''' </summary>
        Protected _BABREDE_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _BABREDE_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _BABREDE_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _BABREDE_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _BABREDE_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

#End Region
#End Region

        ''' <summary>
        ''' The BULA group uses the same five-suffix pattern as the BABREDE group. It sits outside
        ''' the P22ANSVOR_VALUE region, directly under the Members region. A lookup added here
        ''' should follow the same set of suffixes.
        ''' </summary>
        Protected _BULA_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _BULA_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _BULA_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _BULA_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _BULA_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' GESCHLECHT is the only group with numbered fields, VALUE1, VALUE2 and VALUE3. Together
        ''' with the five usual suffixes, that gives it eight String fields instead of five.
        ''' </summary>
        Protected _GESCHLECHT_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _GESCHLECHT_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _GESCHLECHT_VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _GESCHLECHT_VALUE3Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _GESCHLECHT_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _GESCHLECHT_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _GESCHLECHT_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _GESCHLECHT_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' The LANDSL group repeats the five-suffix String pattern of the BULA group, from VALUE
        ''' through VALUEQMODE.
        ''' </summary>
        Protected _LANDSL_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _LANDSL_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _LANDSL_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _LANDSL_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _LANDSL_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' The PERSART group follows the same five-field String layout as the other lookup groups.
        ''' </summary>
        Protected _PERSART_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _PERSART_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _PERSART_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _PERSART_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _PERSART_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' SPRSL is the last lookup group and again has five String fields. The Members region ends
        ''' right after it.
        ''' </summary>
        Protected _SPRSL_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _SPRSL_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _SPRSL_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _SPRSL_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _SPRSL_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

#End Region

        ''' <summary>
        ''' Builds the view from a document by creating a new P5ADRSTable for that document. It then
        ''' hands the table to the table overload. Each call creates its own table object, so two
        ''' views built from the same document do not share one table instance.
        ''' </summary>
        Public Sub New(ByVal document As P5ADRSDocument)
            ' A Visual Basic constructor may call Me.New only as its first statement. That is why
            ' the table is built inline in the argument instead of in a local variable first.
            Me.New(New P5ADRSView.P5ADRSTable(document))
        End Sub

        ''' <summary>
        ''' Each of the four constructors passes the literal "P5ADRS" as the first base argument.
        ''' Renaming the model means changing the literal in all four places, or the overloads will
        ''' disagree.
        ''' </summary>
        Public Sub New(ByVal mt As P5ADRSView.P5ADRSTable)
            MyBase.New("P5ADRS", mt)
        End Sub

        ''' <summary>
        ''' Creates the view under a parent row through a ModelRelation, using the row-view type
        ''' P5ADRSView.P5ADRSRowView. Which base constructor receives the arguments is decided by
        ''' the static type of parentRow.
        ''' </summary>
        Public Sub New(ByVal parentRow As P5ADRSView.P5ADRSRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("P5ADRS", parentRow, relation)
        End Sub

        ''' <summary>
        ''' This overload differs from the one above only in the parent type, the table row
        ''' P5ADRSView.P5ADRSTable.P5ADRSRow. Both overloads forward the same name and relation to
        ''' the base, so callers can pass either kind of row directly.
        ''' </summary>
        Public Sub New(ByVal parentRow As P5ADRSView.P5ADRSTable.P5ADRSRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("P5ADRS", parentRow, relation)
        End Sub

    End Class

End Namespace
