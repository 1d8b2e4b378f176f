' Exposes the typed columns of an LKOS model view and defines the nested LKOS table that those
' columns mirror. Each view column property returns whatever its backing field holds, with no
' computation or creation. LKOSTable builds each of its columns once in its constructor, giving
' every column a name, a default value and an empty filter list, and then calls AddColumns and
' InitClass in that order. NewRow wraps an inner table row in an LKOSRowView, and RowType reports
' that same wrapper type, so the two must change together. Option Strict Off lets the file use
' implicit narrowing conversions and late binding, which the compiler would otherwise reject.
Option Strict Off
Option Explicit On
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Persistence

Namespace BaseTypes.P6.LKOS
Partial Public Class LKOSView
    Inherits ObroFen.Data.Specialized.ModelView

    #Region "Columns"
    ''' <summary>
    ''' The getter returns the backing field as it is and does no lazy creation, so it yields
    ''' Nothing if the field was never assigned. Both type arguments are the same in every column of
    ''' this view; here both are String, the type used by all text columns.
    ''' </summary>
    Public ReadOnly Property LKOS_ABGERPOSKYColumn() As ModelColumn(Of String, String)
        Get
            Return (_LKOS_ABGERPOSKYColumn)
        End Get
    End Property

    ''' <summary>
    ''' Integer-valued view column. Like every LKOS_ property, it has a counterpart in LKOSTable:
    ''' the same name without the LKOS_ prefix, with the same value type.
    ''' </summary>
    Public ReadOnly Property LKOS_ANSICHTV20LANGColumn() As ModelColumn(Of Integer, Integer)
        Get
            Return (_LKOS_ANSICHTV20LANGColumn)
        End Get
    End Property

    Public ReadOnly Property LKOS_ANSICHTV23LANGColumn() As ModelColumn(Of Integer, Integer)
        Get
            Return (_LKOS_ANSICHTV23LANGColumn)
        End Get
    End Property

    ''' <summary>
    ''' Decimal-valued column. Its table counterpart, ANTEIL, is created with Decimal.Zero as its
    ''' default.
    ''' </summary>
    Public ReadOnly Property LKOS_ANTEILColumn() As ModelColumn(Of Decimal, Decimal)
        Get
            Return (_LKOS_ANTEILColumn)
        End Get
    End Property

    ''' <summary>
    ''' DateTime-valued column. Its table counterpart is created with DateTime.MinValue as its
    ''' default, not Nothing.
    ''' </summary>
    Public ReadOnly Property LKOS_AUSGDATUMColumn() As ModelColumn(Of DateTime, DateTime)
        Get
            Return (_LKOS_AUSGDATUMColumn)
        End Get
    End Property

    Public ReadOnly Property LKOS_BEZDATSEGColumn() As ModelColumn(Of String, String)
        Get
            Return (_LKOS_BEZDATSEGColumn)
        End Get
    End Property

    Public ReadOnly Property LKOS_COSTINDEXColumn() As ModelColumn(Of String, String)
        Get
            Return (_LKOS_COSTINDEXColumn)
        End Get
    End Property

    ''' <summary>
    ''' DATUMÄN1 to DATUMÄN3 and USERÄN1 to USERÄN3 form three numbered pairs, each a DateTime plus
    ''' a String, matching the paired fields in LKOSTable. Visual Basic accepts Ä in identifiers, so
    ''' any code that refers to these members or their column name strings must keep the character
    ''' exactly.
    ''' </summary>
    Public ReadOnly Property LKOS_DATUMÄN1Column() As ModelColumn(Of DateTime, DateTime)
        Get
            Return (_LKOS_DATUMÄN1Column)
        End Get
    End Property

    Public ReadOnly Property LKOS_DATUMÄN2Column() As ModelColumn(Of DateTime, DateTime)
        Get
            Return (_LKOS_DATUMÄN2Column)
        End Get
    End Property

    Public ReadOnly Property LKOS_DATUMÄN3Column() As ModelColumn(Of DateTime, DateTime)
        Get
            Return (_LKOS_DATUMÄN3Column)
        End Get
    End Property

    Public ReadOnly Property LKOS_DATUMZUColumn() As ModelColumn(Of DateTime, DateTime)
        Get
            Return (_LKOS_DATUMZUColumn)
        End Get
    End Property

    Public ReadOnly Property LKOS_GEBOBEZColumn() As ModelColumn(Of String, String)
        Get
            Return (_LKOS_GEBOBEZColumn)
        End Get
    End Property

    Public ReadOnly Property LKOS_HINTXTColumn() As ModelColumn(Of String, String)
        Get
            Return (_LKOS_HINTXTColumn)
        End Get
    End Property

    Public ReadOnly Property LKOS_ISMUSTERMASKEColumn() As ModelColumn(Of Integer, Integer)
        Get
            Return (_LKOS_ISMUSTERMASKEColumn)
        End Get
    End Property

    Public ReadOnly Property LKOS_ISTLEISTUNGColumn() As ModelColumn(Of String, String)
        Get
            Return (_LKOS_ISTLEISTUNGColumn)
        End Get
    End Property

    Public ReadOnly Property LKOS_ISTZEITColumn() As ModelColumn(Of Decimal, Decimal)
        Get
            Return (_LKOS_ISTZEITColumn)
        End Get
    End Property

    Public ReadOnly Property LKOS_ISTZEITBEZOGENColumn() As ModelColumn(Of Integer, Integer)
        Get
            Return (_LKOS_ISTZEITBEZOGENColumn)
        End Get
    End Property

    Public ReadOnly Property LKOS_NULLABRColumn() As ModelColumn(Of Integer, Integer)
        Get
            Return (_LKOS_NULLABRColumn)
        End Get
    End Property

    Public ReadOnly Property LKOS_OPKOKYColumn() As ModelColumn(Of String, String)
        Get
            Return (_LKOS_OPKOKYColumn)
        End Get
    End Property

    Public ReadOnly Property LKOS_OPPOSBETRAGColumn() As ModelColumn(Of Decimal, Decimal)
        Get
            Return (_LKOS_OPPOSBETRAGColumn)
        End Get
    End Property

    Public ReadOnly Property LKOS_OPWÄHRSLColumn() As ModelColumn(Of String, String)
        Get
            Return (_LKOS_OPWÄHRSLColumn)
        End Get
    End Property

    ''' <summary>
    ''' View counterpart of the table column that LKOSTable's constructor marks with IsPKey, the
    ''' only column marked that way there.
    ''' </summary>
    Public ReadOnly Property LKOS_PKEYColumn() As ModelColumn(Of String, String)
        Get
            Return (_LKOS_PKEYColumn)
        End Get
    End Property

    Public ReadOnly Property LKOS_POSTXTColumn() As ModelColumn(Of String, String)
        Get
            Return (_LKOS_POSTXTColumn)
        End Get
    End Property

    Public ReadOnly Property LKOS_REDATUMColumn() As ModelColumn(Of DateTime, DateTime)
        Get
            Return (_LKOS_REDATUMColumn)
        End Get
    End Property

    Public ReadOnly Property LKOS_RENRColumn() As ModelColumn(Of String, String)
        Get
            Return (_LKOS_RENRColumn)
        End Get
    End Property

    Public ReadOnly Property LKOS_SPRSLColumn() As ModelColumn(Of String, String)
        Get
            Return (_LKOS_SPRSLColumn)
        End Get
    End Property

    Public ReadOnly Property LKOS_STATUSColumn() As ModelColumn(Of String, String)
        Get
            Return (_LKOS_STATUSColumn)
        End Get
    End Property

    Public ReadOnly Property LKOS_STATUSDATUMColumn() As ModelColumn(Of DateTime, DateTime)
        Get
            Return (_LKOS_STATUSDATUMColumn)
        End Get
    End Property

    Public ReadOnly Property LKOS_STATUSUIDColumn() As ModelColumn(Of String, String)
        Get
            Return (_LKOS_STATUSUIDColumn)
        End Get
    End Property

    Public ReadOnly Property LKOS_USERÄN1Column() As ModelColumn(Of String, String)
        Get
            Return (_LKOS_USERÄN1Column)
        End Get
    End Property

    Public ReadOnly Property LKOS_USERÄN2Column() As ModelColumn(Of String, String)
        Get
            Return (_LKOS_USERÄN2Column)
        End Get
    End Property

    Public ReadOnly Property LKOS_USERÄN3Column() As ModelColumn(Of String, String)
        Get
            Return (_LKOS_USERÄN3Column)
        End Get
    End Property

    Public ReadOnly Property LKOS_USERZUColumn() As ModelColumn(Of String, String)
        Get
            Return (_LKOS_USERZUColumn)
        End Get
    End Property

    ''' <summary>
    ''' This is the last of the 34 LKOS_ properties, which run in alphabetical order. Each of the 34
    ''' fields in LKOSTable has exactly one of them, with a matching value type.
    ''' </summary>
    Public ReadOnly Property LKOS_ZEITMESSUNGPKEYColumn() As ModelColumn(Of String, String)
        Get
            Return (_LKOS_ZEITMESSUNGPKEYColumn)
        End Get
    End Property

    ''' <summary>
    ''' From here on the view columns follow a different pattern. They have no LKOS_ prefix, every
    ''' one is String-typed, and they come in groups of a base name with the suffixes VALUE,
    ''' VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE. None of these names is among the
    ''' columns that LKOSTable's constructor creates.
    ''' </summary>
    Public ReadOnly Property ADRSNR_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _ADRSNR_VALUEColumn
        End Get
    End Property

    ''' <summary>
    ''' ADRSNR is the only group with the extra VALUE1 and VALUE2 variants; the other groups stop at
    ''' the five common suffixes.
    ''' </summary>
    Public ReadOnly Property ADRSNR_VALUE1Column() As ModelColumn(Of String, String)
        Get
            Return _ADRSNR_VALUE1Column
        End Get
    End Property

    Public ReadOnly Property ADRSNR_VALUE2Column() As ModelColumn(Of String, String)
        Get
            Return _ADRSNR_VALUE2Column
        End Get
    End Property

    Public ReadOnly Property ADRSNR_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _ADRSNR_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property ADRSNR_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _ADRSNR_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property ADRSNR_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _ADRSNR_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property ADRSNR_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _ADRSNR_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' GEBONR, GRUID, PROJECT, UZ and ZTRGICD each repeat the same five-suffix set, so a group
    ''' added alongside them would need all five properties to match its neighbours.
    ''' </summary>
    Public ReadOnly Property GEBONR_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _GEBONR_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property GEBONR_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _GEBONR_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property GEBONR_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _GEBONR_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property GEBONR_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _GEBONR_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property GEBONR_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _GEBONR_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property GRUID_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _GRUID_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property GRUID_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _GRUID_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property GRUID_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _GRUID_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property GRUID_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _GRUID_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property GRUID_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _GRUID_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property PROJECT_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _PROJECT_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property PROJECT_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _PROJECT_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property PROJECT_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _PROJECT_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property PROJECT_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _PROJECT_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property PROJECT_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _PROJECT_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property UZ_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _UZ_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property UZ_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _UZ_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property UZ_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _UZ_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property UZ_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _UZ_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property UZ_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _UZ_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property ZTRGICD_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _ZTRGICD_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property ZTRGICD_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _ZTRGICD_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property ZTRGICD_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _ZTRGICD_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property ZTRGICD_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _ZTRGICD_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    ''' <summary>
    ''' Closes the ZTRGICD group and the region. Like the other grouped properties, it returns its
    ''' field directly rather than wrapped in parentheses; the result is the same value either way.
    ''' </summary>
    Public ReadOnly Property ZTRGICD_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _ZTRGICD_VALUEQMODEColumn
        End Get
    End Property

    #End Region

    ''' <summary>
    ''' Turns a table row into a view row bound to this view, since Me is passed as the first
    ''' argument.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        ' CType here is a reference conversion. An innerRow that is not an LKOSTable.LKOSRow fails
        ' with InvalidCastException, while Nothing passes through and reaches the LKOSRowView
        ' constructor as Nothing.
        Return New LKOSRowView(Me, CType(innerRow, LKOSTable.LKOSRow))
    End Function


    ''' <summary>
    ''' Reports the type that NewRow produces. If NewRow is changed to build a different row class,
    ''' this property must change with it so that the declared type and the created objects agree.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(LKOSRowView)
        End Get
    End Property


    Partial Public Class LKOSTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Each column field is ReadOnly, so Visual Basic allows it to be assigned only within a
        ''' constructor of LKOSTable; the constructor below assigns all 34. The declaration order
        ''' here is not alphabetical, and the constructor follows this same order rather than the
        ''' view's.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly DATUMÄN1Column As ModelColumn(Of DateTime)
        Public ReadOnly USERÄN1Column As ModelColumn(Of String)
        Public ReadOnly DATUMÄN2Column As ModelColumn(Of DateTime)
        Public ReadOnly USERÄN2Column As ModelColumn(Of String)
        Public ReadOnly DATUMÄN3Column As ModelColumn(Of DateTime)
        Public ReadOnly USERÄN3Column As ModelColumn(Of String)
        Public ReadOnly DATUMZUColumn As ModelColumn(Of DateTime)
        Public ReadOnly USERZUColumn As ModelColumn(Of String)
        Public ReadOnly STATUSColumn As ModelColumn(Of String)
        Public ReadOnly STATUSDATUMColumn As ModelColumn(Of DateTime)
        Public ReadOnly BEZDATSEGColumn As ModelColumn(Of String)
        Public ReadOnly SPRSLColumn As ModelColumn(Of String)
        Public ReadOnly AUSGDATUMColumn As ModelColumn(Of DateTime)
        Public ReadOnly GEBOBEZColumn As ModelColumn(Of String)
        Public ReadOnly POSTXTColumn As ModelColumn(Of String)
        Public ReadOnly ABGERPOSKYColumn As ModelColumn(Of String)
        Public ReadOnly ANTEILColumn As ModelColumn(Of Decimal)
        Public ReadOnly STATUSUIDColumn As ModelColumn(Of String)
        ''' <summary>
        ''' The column name string passed in the constructor contains Ä, the same as the field name,
        ''' so the two stay identical.
        ''' </summary>
        Public ReadOnly OPWÄHRSLColumn As ModelColumn(Of String)
        Public ReadOnly OPPOSBETRAGColumn As ModelColumn(Of Decimal)
        Public ReadOnly ISMUSTERMASKEColumn As ModelColumn(Of Integer)
        Public ReadOnly ISTZEITColumn As ModelColumn(Of Decimal)
        Public ReadOnly ISTLEISTUNGColumn As ModelColumn(Of String)
        Public ReadOnly ANSICHTV23LANGColumn As ModelColumn(Of Integer)
        Public ReadOnly OPKOKYColumn As ModelColumn(Of String)
        Public ReadOnly ZEITMESSUNGPKEYColumn As ModelColumn(Of String)
        Public ReadOnly NULLABRColumn As ModelColumn(Of Integer)
        Public ReadOnly ANSICHTV20LANGColumn As ModelColumn(Of Integer)
        Public ReadOnly REDATUMColumn As ModelColumn(Of DateTime)
        Public ReadOnly RENRColumn As ModelColumn(Of String)
        Public ReadOnly COSTINDEXColumn As ModelColumn(Of String)
        Public ReadOnly HINTXTColumn As ModelColumn(Of String)
        Public ReadOnly ISTZEITBEZOGENColumn As ModelColumn(Of Integer)


        ''' <summary>
        ''' Because the constructor is Protected, only LKOSTable itself or a class derived from it
        ''' can call New; code elsewhere cannot create the table directly.
        ''' </summary>
        Protected Sub New()
            ' The base constructor runs first with the name "LKOS", which matches the view's LKOS_
            ' prefix. At that point every column field below is still Nothing, so nothing the base
            ' constructor does can reach these columns.
            MyBase.New("LKOS")

            ' PKEY is the only column this constructor flags as the primary key, set through an
            ' object initializer right after the column is created. Like every column here, it
            ' gets its own zero-length ModelColumnFilter array, so no filters are attached and no
            ' array is shared between columns.
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
            ' DateTime columns default to DateTime.MinValue. In Visual Basic, assigning Nothing to
            ' a DateTime gives that same minimum value, so a default cannot be told apart from an
            ' explicit Nothing.
            DATUMÄN1Column = New ModelColumn(Of DateTime)("DATUMÄN1", DateTime.MinValue, New ModelColumnFilter() {})
            ' String columns default to Nothing, a null reference. Code that reads an unset text
            ' value must therefore handle Nothing.
            USERÄN1Column = New ModelColumn(Of String)("USERÄN1", Nothing, New ModelColumnFilter() {})
            DATUMÄN2Column = New ModelColumn(Of DateTime)("DATUMÄN2", DateTime.MinValue, New ModelColumnFilter() {})
            USERÄN2Column = New ModelColumn(Of String)("USERÄN2", Nothing, New ModelColumnFilter() {})
            DATUMÄN3Column = New ModelColumn(Of DateTime)("DATUMÄN3", DateTime.MinValue, New ModelColumnFilter() {})
            USERÄN3Column = New ModelColumn(Of String)("USERÄN3", Nothing, New ModelColumnFilter() {})
            DATUMZUColumn = New ModelColumn(Of DateTime)("DATUMZU", DateTime.MinValue, New ModelColumnFilter() {})
            USERZUColumn = New ModelColumn(Of String)("USERZU", Nothing, New ModelColumnFilter() {})
            STATUSColumn = New ModelColumn(Of String)("STATUS", Nothing, New ModelColumnFilter() {})
            STATUSDATUMColumn = New ModelColumn(Of DateTime)("STATUSDATUM", DateTime.MinValue, New ModelColumnFilter() {})
            BEZDATSEGColumn = New ModelColumn(Of String)("BEZDATSEG", Nothing, New ModelColumnFilter() {})
            SPRSLColumn = New ModelColumn(Of String)("SPRSL", Nothing, New ModelColumnFilter() {})
            AUSGDATUMColumn = New ModelColumn(Of DateTime)("AUSGDATUM", DateTime.MinValue, New ModelColumnFilter() {})
            GEBOBEZColumn = New ModelColumn(Of String)("GEBOBEZ", Nothing, New ModelColumnFilter() {})
            POSTXTColumn = New ModelColumn(Of String)("POSTXT", Nothing, New ModelColumnFilter() {})
            ABGERPOSKYColumn = New ModelColumn(Of String)("ABGERPOSKY", Nothing, New ModelColumnFilter() {})
            ' Decimal columns start at Decimal.Zero and Integer columns at 0. By value alone, a
            ' default cannot be told apart from a stored zero; for example, an OPPOSBETRAG of 0
            ' looks the same whether it was set or never written.
            ANTEILColumn = New ModelColumn(Of Decimal)("ANTEIL", Decimal.Zero, New ModelColumnFilter() {})
            STATUSUIDColumn = New ModelColumn(Of String)("STATUSUID", Nothing, New ModelColumnFilter() {})
            OPWÄHRSLColumn = New ModelColumn(Of String)("OPWÄHRSL", Nothing, New ModelColumnFilter() {})
            OPPOSBETRAGColumn = New ModelColumn(Of Decimal)("OPPOSBETRAG", Decimal.Zero, New ModelColumnFilter() {})
            ' Integer columns such as ISMUSTERMASKE, ANSICHTV23LANG, NULLABR, ANSICHTV20LANG and
            ' ISTZEITBEZOGEN all use 0 as their default.
            ISMUSTERMASKEColumn = New ModelColumn(Of Integer)("ISMUSTERMASKE", 0, New ModelColumnFilter() {})
            ISTZEITColumn = New ModelColumn(Of Decimal)("ISTZEIT", Decimal.Zero, New ModelColumnFilter() {})
            ISTLEISTUNGColumn = New ModelColumn(Of String)("ISTLEISTUNG", Nothing, New ModelColumnFilter() {})
            ANSICHTV23LANGColumn = New ModelColumn(Of Integer)("ANSICHTV23LANG", 0, New ModelColumnFilter() {})
            OPKOKYColumn = New ModelColumn(Of String)("OPKOKY", Nothing, New ModelColumnFilter() {})
            ZEITMESSUNGPKEYColumn = New ModelColumn(Of String)("ZEITMESSUNGPKEY", Nothing, New ModelColumnFilter() {})
            NULLABRColumn = New ModelColumn(Of Integer)("NULLABR", 0, New ModelColumnFilter() {})
            ANSICHTV20LANGColumn = New ModelColumn(Of Integer)("ANSICHTV20LANG", 0, New ModelColumnFilter() {})
            REDATUMColumn = New ModelColumn(Of DateTime)("REDATUM", DateTime.MinValue, New ModelColumnFilter() {})
            RENRColumn = New ModelColumn(Of String)("RENR", Nothing, New ModelColumnFilter() {})
            COSTINDEXColumn = New ModelColumn(Of String)("COSTINDEX", Nothing, New ModelColumnFilter() {})
            HINTXTColumn = New ModelColumn(Of String)("HINTXT", Nothing, New ModelColumnFilter() {})
            ' This is the last of the 34 assignments; every ReadOnly field declared above now
            ' holds a column object.
            ISTZEITBEZOGENColumn = New ModelColumn(Of Integer)("ISTZEITBEZOGEN", 0, New ModelColumnFilter() {})


            ' Runs only after all 34 fields are assigned, so anything AddColumns reads from them
            ' sees column objects rather than Nothing. Moving this call above the assignments
            ' would expose unassigned fields.
            AddColumns()

            ' InitClass comes last, after AddColumns has returned, so it works on a table whose
            ' column fields and AddColumns step are both complete.
            InitClass()
        End Sub

    End Class

End Class
End Namespace
