' Declares the column fields and constructors of a partial ModelView over the ADRS table. Every
' constructor ends in a ModelView base constructor and always passes the literal name "ADRS". That
' base call takes either an ADRSTable, or a parent row together with a ModelRelation. The
' document-based constructor wraps the document in a new ADRSTable and then forwards to the
' table-based constructor, so both paths reach the same base call. The protected ModelColumn
' fields hold per-column state for this view, and each field uses one .NET type for both of its
' type arguments.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PO.ADRS

    ''' <summary>
    ''' Represents a set of views on the rows of the ADRS table. Each view corresponds to a predefined or user-defined filter, allowing the current table content to be viewed and edited using different criteria.
    ''' </summary>
    Partial Public Class ADRSView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Column fields"

        ''' <summary>
        ''' Columns with the ADRS_ prefix come first and are in alphabetical order of the rest of
        ''' the name, so a new ADRS_ column belongs at its sorted position. Every field is
        ''' Protected, so derived classes can read or replace it. Each field is a reference-typed
        ''' field, so it holds Nothing until some code assigns it, and any use before that
        ''' assignment fails with a null reference.
        ''' </summary>
        Protected _ADRS_ADRMEMOColumn As ModelColumn(Of String, String)
        Protected _ADRS_ADRSXAMLColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' The ADRS_ columns use Double, Decimal, Integer and String. The ALLGZHLZIEL, KREZHLZIEL
        ''' and TAXZHLZIEL fields use Double, which is binary floating point. KRESKONTOPZ uses
        ''' Decimal, which is base ten. When values from these columns are compared or combined,
        ''' rounding can differ between the two, so keep each column's declared type in mind before
        ''' mixing them in arithmetic.
        ''' </summary>
        Protected _ADRS_ALLGZHLZIELColumn As ModelColumn(Of Double, Double)
        Protected _ADRS_ALTERPKEYColumn As ModelColumn(Of String, String)
        Protected _ADRS_AUFBREGSLColumn As ModelColumn(Of String, String)
        Protected _ADRS_AUFBREGSLTAXColumn As ModelColumn(Of String, String)
        Protected _ADRS_BEZEICHNUNGColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' The CLERK, CLERKDUEDATE, LENLFDNR, MWST, ORGUNIT, PATTERN, STANDALONE, TAXZHLZIELMAX,
        ''' TAXZHLZIELRGDT and VST columns are typed Integer. Their values therefore stay within the
        ''' 32-bit signed range, and the value type itself gives no representation for Nothing.
        ''' </summary>
        Protected _ADRS_CLERKColumn As ModelColumn(Of Integer, Integer)
        Protected _ADRS_CLERKDUEDATEColumn As ModelColumn(Of Integer, Integer)
        Protected _ADRS_DEBITNRColumn As ModelColumn(Of String, String)
        Protected _ADRS_DEBITNRBEIColumn As ModelColumn(Of String, String)
        Protected _ADRS_EUSTEUERIDColumn As ModelColumn(Of String, String)
        Protected _ADRS_IDCODEColumn As ModelColumn(Of String, String)
        Protected _ADRS_KREDITNRColumn As ModelColumn(Of String, String)
        Protected _ADRS_KREDITNRBEIColumn As ModelColumn(Of String, String)
        Protected _ADRS_KREEUSTEUERIDColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' KRESKONTOPZ is the only Decimal column in the view. Every other ADRS_ numeric field uses
        ''' Double or Integer, so code that handles numeric columns generically needs a Decimal case
        ''' for this one.
        ''' </summary>
        Protected _ADRS_KRESKONTOPZColumn As ModelColumn(Of Decimal, Decimal)
        Protected _ADRS_KREZHLZIELColumn As ModelColumn(Of Double, Double)
        Protected _ADRS_LENLFDNRColumn As ModelColumn(Of Integer, Integer)
        Protected _ADRS_LIEFADRColumn As ModelColumn(Of String, String)
        Protected _ADRS_LIEFORTColumn As ModelColumn(Of String, String)
        Protected _ADRS_LIEFPLZColumn As ModelColumn(Of String, String)
        Protected _ADRS_LIEFSTRASSEColumn As ModelColumn(Of String, String)
        Protected _ADRS_MWSTColumn As ModelColumn(Of Integer, Integer)
        Protected _ADRS_ORGUNITColumn As ModelColumn(Of Integer, Integer)
        Protected _ADRS_PATTERNColumn As ModelColumn(Of Integer, Integer)
        Protected _ADRS_PERBEZColumn As ModelColumn(Of String, String)
        Protected _ADRS_PERSARTUNTERBEZColumn As ModelColumn(Of String, String)
        Protected _ADRS_PKEYColumn As ModelColumn(Of String, String)
        Protected _ADRS_POSTADRColumn As ModelColumn(Of String, String)
        Protected _ADRS_POSTFACHColumn As ModelColumn(Of String, String)
        Protected _ADRS_POSTORTColumn As ModelColumn(Of String, String)
        Protected _ADRS_POSTPLZColumn As ModelColumn(Of String, String)
        Protected _ADRS_STANDALONEColumn As ModelColumn(Of Integer, Integer)
        Protected _ADRS_TAXZHLZIELColumn As ModelColumn(Of Double, Double)
        Protected _ADRS_TAXZHLZIELMAXColumn As ModelColumn(Of Integer, Integer)
        Protected _ADRS_TAXZHLZIELRGDTColumn As ModelColumn(Of Integer, Integer)
        Protected _ADRS_UZPRAEFIXColumn As ModelColumn(Of String, String)
        Protected _ADRS_VSTColumn As ModelColumn(Of Integer, Integer)
        ''' <summary>
        ''' From here on, the fields are grouped by a prefix other than ADRS_. Every group has the
        ''' VALUE, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE suffixes. All of these
        ''' grouped fields are typed String, whatever types the ADRS_ columns above use.
        ''' </summary>
        Protected _AFBR_VALUEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Only the AFBR and LANDSL groups have DETERMINEPATTERN and BUILDPATTERN fields, and only
        ''' AFBR adds BESCHREIBUNG. Code that walks the groups uniformly must not assume these
        ''' suffixes exist for any other prefix.
        ''' </summary>
        Protected _AFBR_DETERMINEPATTERNColumn As ModelColumn(Of String, String)
        Protected _AFBR_BESCHREIBUNGColumn As ModelColumn(Of String, String)
        Protected _AFBR_BUILDPATTERNColumn As ModelColumn(Of String, String)
        Protected _AFBR_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _AFBR_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _AFBR_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _AFBR_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _ANSVOR_VALUEColumn As ModelColumn(Of String, String)
        Protected _ANSVOR_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _ANSVOR_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _ANSVOR_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _ANSVOR_VALUEQMODEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' The numbered VALUE fields differ from group to group. BABREDE, BANREDE, GESCHLECHT,
        ''' NUMERUS and STATUS run from VALUE1 to VALUE5. NATSL stops at VALUE2, BULA has only
        ''' VALUE1, and the rest have none. For example, a loop that builds names from 1 to 5 would
        ''' find all five for BABREDE, but only VALUE1 for BULA.
        ''' </summary>
        Protected _BABREDE_VALUEColumn As ModelColumn(Of String, String)
        Protected _BABREDE_VALUE1Column As ModelColumn(Of String, String)
        Protected _BABREDE_VALUE2Column As ModelColumn(Of String, String)
        Protected _BABREDE_VALUE3Column As ModelColumn(Of String, String)
        Protected _BABREDE_VALUE4Column As ModelColumn(Of String, String)
        Protected _BABREDE_VALUE5Column As ModelColumn(Of String, String)
        Protected _BABREDE_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _BABREDE_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _BABREDE_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _BABREDE_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _BANREDE_VALUEColumn As ModelColumn(Of String, String)
        Protected _BANREDE_VALUE1Column As ModelColumn(Of String, String)
        Protected _BANREDE_VALUE2Column As ModelColumn(Of String, String)
        Protected _BANREDE_VALUE3Column As ModelColumn(Of String, String)
        Protected _BANREDE_VALUE4Column As ModelColumn(Of String, String)
        Protected _BANREDE_VALUE5Column As ModelColumn(Of String, String)
        Protected _BANREDE_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _BANREDE_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _BANREDE_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _BANREDE_VALUEQMODEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' BULA sits between the five-value groups and has a single numbered field. Its layout is
        ''' therefore VALUE, VALUE1, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE, six
        ''' fields in all.
        ''' </summary>
        Protected _BULA_VALUEColumn As ModelColumn(Of String, String)
        Protected _BULA_VALUE1Column As ModelColumn(Of String, String)
        Protected _BULA_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _BULA_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _BULA_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _BULA_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _DEBWAEHRSL_VALUEColumn As ModelColumn(Of String, String)
        Protected _DEBWAEHRSL_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _DEBWAEHRSL_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _DEBWAEHRSL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _DEBWAEHRSL_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _GESCHLECHT_VALUEColumn As ModelColumn(Of String, String)
        Protected _GESCHLECHT_VALUE1Column As ModelColumn(Of String, String)
        Protected _GESCHLECHT_VALUE2Column As ModelColumn(Of String, String)
        Protected _GESCHLECHT_VALUE3Column As ModelColumn(Of String, String)
        Protected _GESCHLECHT_VALUE4Column As ModelColumn(Of String, String)
        Protected _GESCHLECHT_VALUE5Column As ModelColumn(Of String, String)
        Protected _GESCHLECHT_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _GESCHLECHT_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _GESCHLECHT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _GESCHLECHT_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _KREWAEHRSL_VALUEColumn As ModelColumn(Of String, String)
        Protected _KREWAEHRSL_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _KREWAEHRSL_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _KREWAEHRSL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _KREWAEHRSL_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _LANDSL_VALUEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' LANDSL shares the pattern pair with AFBR but has no BESCHREIBUNG field. Within the
        ''' group, DETERMINEPATTERN comes before BUILDPATTERN, which matches the order used in AFBR.
        ''' </summary>
        Protected _LANDSL_DETERMINEPATTERNColumn As ModelColumn(Of String, String)
        Protected _LANDSL_BUILDPATTERNColumn As ModelColumn(Of String, String)
        Protected _LANDSL_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _LANDSL_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _LANDSL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _LANDSL_VALUEQMODEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' NATSL has exactly two numbered values, so any code that expects the five-value layout of
        ''' GESCHLECHT or NUMERUS would look for NATSL_VALUE3 to NATSL_VALUE5, which are not
        ''' declared.
        ''' </summary>
        Protected _NATSL_VALUEColumn As ModelColumn(Of String, String)
        Protected _NATSL_VALUE1Column As ModelColumn(Of String, String)
        Protected _NATSL_VALUE2Column As ModelColumn(Of String, String)
        Protected _NATSL_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _NATSL_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _NATSL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _NATSL_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _NUMERUS_VALUEColumn As ModelColumn(Of String, String)
        Protected _NUMERUS_VALUE1Column As ModelColumn(Of String, String)
        Protected _NUMERUS_VALUE2Column As ModelColumn(Of String, String)
        Protected _NUMERUS_VALUE3Column As ModelColumn(Of String, String)
        Protected _NUMERUS_VALUE4Column As ModelColumn(Of String, String)
        Protected _NUMERUS_VALUE5Column As ModelColumn(Of String, String)
        Protected _NUMERUS_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _NUMERUS_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _NUMERUS_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _NUMERUS_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _PERSART_VALUEColumn As ModelColumn(Of String, String)
        Protected _PERSART_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _PERSART_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _PERSART_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _PERSART_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _SPRSL_VALUEColumn As ModelColumn(Of String, String)
        Protected _SPRSL_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _SPRSL_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _SPRSL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _SPRSL_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _STATUS_VALUEColumn As ModelColumn(Of String, String)
        Protected _STATUS_VALUE1Column As ModelColumn(Of String, String)
        Protected _STATUS_VALUE2Column As ModelColumn(Of String, String)
        Protected _STATUS_VALUE3Column As ModelColumn(Of String, String)
        Protected _STATUS_VALUE4Column As ModelColumn(Of String, String)
        Protected _STATUS_VALUE5Column As ModelColumn(Of String, String)
        Protected _STATUS_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _STATUS_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _STATUS_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' STATUS_VALUEQMODE closes the last prefix group. The groups run alphabetically from AFBR
        ''' to STATUS, so a new group fits in by prefix name, with the same set of common suffixes.
        ''' </summary>
        Protected _STATUS_VALUEQMODEColumn As ModelColumn(Of String, String)

#End Region ' Column fields

#Region "Constructors"

        ''' <summary>
        ''' Initializes a new instance of the class.
        ''' </summary>
        ''' <param name="document">The <see cref="ADRSDocument">ADRS document</see> to which the <see cref="ModelView"/> belongs.</param>
        Public Sub New(ByVal document As ADRSDocument)
            ' Each call builds a fresh ADRSTable from the document and then chains to the table
            ' overload. Two views created from the same document through this constructor
            ' therefore each get their own table instance rather than sharing one. To have several
            ' views over a single table, pass an existing ADRSTable to the other overload.
            Me.New(New ADRSTable(document))
        End Sub
        ''' <summary>
        ''' Initializes a new instance of the class.
        ''' </summary>
        ''' <param name="mt">The <see cref="ADRSTable"/> to which the <see cref="ModelView"/> belongs.</param>
        Public Sub New(ByVal mt As ADRSTable)
            ' The view name is fixed to "ADRS" here and in both parent-row overloads, so every
            ' ADRSView carries the same name whichever constructor builds it. Changing the literal
            ' in only one place would make views of the same table differ depending on how they
            ' were created.
            MyBase.New("ADRS", mt)
        End Sub
        ''' <summary>
        ''' Initializes a new instance of the class, belonging to a <see cref="ModelRow"/> parent and related through a specific <see cref="ModelRelation"/>.
        ''' </summary>
        ''' <param name="parentRow">The parent row of the view.</param>
        ''' <param name="relation">The <see cref="ModelRelation"/> relating the <see cref="ModelView"/> to the <see cref="Model.ModelTable"/>.</param>
        Public Sub New(ByVal parentRow As ADRSRowView, ByVal relation As ModelRelation)
            ' Use this overload when the parent is an ADRSRowView. Visual Basic chooses between it
            ' and the ADRSTable.ADRSRow overload at compile time, based on the declared type of
            ' the argument. The relation is passed through unchanged, so it must fit the parent
            ' row that is given.
            MyBase.New("ADRS", parentRow, relation)
        End Sub
        ''' <summary>
        ''' Initializes a new instance of the class, belonging to a <see cref="ModelRow"/> parent and related through a specific <see cref="ModelRelation"/>.
        ''' </summary>
        ''' <param name="parentRow">The parent row of the view.</param>
        ''' <param name="relation">The <see cref="ModelRelation"/> relating the <see cref="ModelView"/> to the <see cref="Model.ModelTable"/>.</param>
        Public Sub New(ByVal parentRow As ADRSTable.ADRSRow, ByVal relation As ModelRelation)
            ' Mirrors the ADRSRowView overload for a table row and forwards the name, row and
            ' relation unchanged to the ModelView base. Both parent kinds pass the same three
            ' arguments to the base class, and the row's type decides which base overload binds.
            MyBase.New("ADRS", parentRow, relation)
        End Sub

#End Region ' Constructors

    End Class 'ADRSView

End Namespace 'PO7DataClassLibrary.BaseTypes.PO.ADRS
