' Exposes the columns of a view over the MAGE table and builds that table's column set. On the
' view side, read-only accessors hand out column objects. The ones prefixed MAGE_ match, by name
' and value type, the 33 columns that the nested MAGETable declares. The others come in
' String-typed groups that share a stem and differ only by suffix. When a row is needed, NewRow
' wraps a MAGETable.MAGERow in a MAGERowView bound to this view, and RowType reports that same
' type. MAGETable's constructor names the table "MAGE", creates each column with a name, a second
' value and an empty filter array, and only then calls AddColumns and InitClass.
Namespace BaseTypes.P6.MAGE
Partial Public Class MAGEView
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Properties"
    ''' <summary>
    ''' Each accessor only returns the field it wraps, with no creation, caching or checks, so it
    ''' yields whatever that field holds when called. The MAGE_ accessors are sorted alphabetically
    ''' by column name, while MAGETable declares its fields in a different order, so match by name
    ''' rather than by position. The view uses the two-argument ModelColumn(Of T, T) with both type
    ''' arguments equal to the single type of the matching table column.
    ''' </summary>
    Public ReadOnly Property MAGE_AMTAZColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _MAGE_AMTAZColumn
        End Get
    End Property
    ''' <summary>
    ''' The only Decimal column on the view; its table counterpart AMTBETRAGGESColumn is created
    ''' with Decimal.Zero as its second argument.
    ''' </summary>
    Public ReadOnly Property MAGE_AMTBETRAGGESColumn() As ObroFen.Data.Generic.ModelColumn(Of Decimal, Decimal)
        Get
            Return _MAGE_AMTBETRAGGESColumn
        End Get
    End Property
    ''' <summary>
    ''' The matching table column gets DateTime.MinValue as its second argument. In VB, Nothing
    ''' converted to DateTime also equals DateTime.MinValue, so a comparison against either spelling
    ''' gives the same result.
    ''' </summary>
    Public ReadOnly Property MAGE_AMTQUIDATColumn() As ObroFen.Data.Generic.ModelColumn(Of DateTime, DateTime)
        Get
            Return _MAGE_AMTQUIDATColumn
        End Get
    End Property
    Public ReadOnly Property MAGE_AMTZHLDATColumn() As ObroFen.Data.Generic.ModelColumn(Of DateTime, DateTime)
        Get
            Return _MAGE_AMTZHLDATColumn
        End Get
    End Property
    ''' <summary>
    ''' The Int32 columns here, AUSDIREKT, AUSRECH and AUSTAX, and those further down, get 0 as
    ''' their second argument on the table side.
    ''' </summary>
    Public ReadOnly Property MAGE_AUSDIREKTColumn() As ObroFen.Data.Generic.ModelColumn(Of Int32, Int32)
        Get
            Return _MAGE_AUSDIREKTColumn
        End Get
    End Property
    Public ReadOnly Property MAGE_AUSRECHColumn() As ObroFen.Data.Generic.ModelColumn(Of Int32, Int32)
        Get
            Return _MAGE_AUSRECHColumn
        End Get
    End Property
    Public ReadOnly Property MAGE_AUSTAXColumn() As ObroFen.Data.Generic.ModelColumn(Of Int32, Int32)
        Get
            Return _MAGE_AUSTAXColumn
        End Get
    End Property
    ''' <summary>
    ''' The String columns, this one included, get Nothing as their table-side second argument, not
    ''' an empty string.
    ''' </summary>
    Public ReadOnly Property MAGE_BEMERKUNGColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _MAGE_BEMERKUNGColumn
        End Get
    End Property
    ''' <summary>
    ''' The Ä belongs to both the identifier and the name string "DATUMÄN1" passed in MAGETable's
    ''' constructor. A rename that changes one spelling and not the other would separate the
    ''' accessor name from the table column's name.
    ''' </summary>
    Public ReadOnly Property MAGE_DATUMÄN1Column() As ObroFen.Data.Generic.ModelColumn(Of DateTime, DateTime)
        Get
            Return _MAGE_DATUMÄN1Column
        End Get
    End Property
    Public ReadOnly Property MAGE_DATUMÄN2Column() As ObroFen.Data.Generic.ModelColumn(Of DateTime, DateTime)
        Get
            Return _MAGE_DATUMÄN2Column
        End Get
    End Property
    Public ReadOnly Property MAGE_DATUMÄN3Column() As ObroFen.Data.Generic.ModelColumn(Of DateTime, DateTime)
        Get
            Return _MAGE_DATUMÄN3Column
        End Get
    End Property
    ''' <summary>
    ''' DATUMZU pairs with USERZU further down, just as each DATUMÄN number pairs with the USERÄN of
    ''' the same number. The table declares each pair side by side.
    ''' </summary>
    Public ReadOnly Property MAGE_DATUMZUColumn() As ObroFen.Data.Generic.ModelColumn(Of DateTime, DateTime)
        Get
            Return _MAGE_DATUMZUColumn
        End Get
    End Property
    ''' <summary>
    ''' FREIGABEDAT is a DateTime column and FREIGABEUID is a String column. Both sit next to each
    ''' other in the table's field order.
    ''' </summary>
    Public ReadOnly Property MAGE_FREIGABEDATColumn() As ObroFen.Data.Generic.ModelColumn(Of DateTime, DateTime)
        Get
            Return _MAGE_FREIGABEDATColumn
        End Get
    End Property
    Public ReadOnly Property MAGE_FREIGABEUIDColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _MAGE_FREIGABEUIDColumn
        End Get
    End Property
    Public ReadOnly Property MAGE_GEPFLLDATColumn() As ObroFen.Data.Generic.ModelColumn(Of DateTime, DateTime)
        Get
            Return _MAGE_GEPFLLDATColumn
        End Get
    End Property
    ''' <summary>
    ''' ISMUSTERMASKE is typed Int32, not Boolean, so callers compare it with integer values. On the
    ''' table side it starts from the second argument 0.
    ''' </summary>
    Public ReadOnly Property MAGE_ISMUSTERMASKEColumn() As ObroFen.Data.Generic.ModelColumn(Of Int32, Int32)
        Get
            Return _MAGE_ISMUSTERMASKEColumn
        End Get
    End Property
    Public ReadOnly Property MAGE_MUSTERBEZEICHNUNGColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _MAGE_MUSTERBEZEICHNUNGColumn
        End Get
    End Property
    Public ReadOnly Property MAGE_OPKOKYColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _MAGE_OPKOKYColumn
        End Get
    End Property
    ''' <summary>
    ''' Pairs with PKEYColumn, the only table column whose initializer sets IsPKey to True.
    ''' </summary>
    Public ReadOnly Property MAGE_PKEYColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _MAGE_PKEYColumn
        End Get
    End Property
    ''' <summary>
    ''' QUIERSTELLEN is another Int32 column. Like the others, its table counterpart receives 0 as
    ''' its second argument.
    ''' </summary>
    Public ReadOnly Property MAGE_QUIERSTELLENColumn() As ObroFen.Data.Generic.ModelColumn(Of Int32, Int32)
        Get
            Return _MAGE_QUIERSTELLENColumn
        End Get
    End Property
    Public ReadOnly Property MAGE_RECHKYColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _MAGE_RECHKYColumn
        End Get
    End Property
    Public ReadOnly Property MAGE_REGFLLDATColumn() As ObroFen.Data.Generic.ModelColumn(Of DateTime, DateTime)
        Get
            Return _MAGE_REGFLLDATColumn
        End Get
    End Property
    Public ReadOnly Property MAGE_RGGUTGESCHRIEBENColumn() As ObroFen.Data.Generic.ModelColumn(Of Int32, Int32)
        Get
            Return _MAGE_RGGUTGESCHRIEBENColumn
        End Get
    End Property
    Public ReadOnly Property MAGE_RGSTORNIERTColumn() As ObroFen.Data.Generic.ModelColumn(Of Int32, Int32)
        Get
            Return _MAGE_RGSTORNIERTColumn
        End Get
    End Property
    Public ReadOnly Property MAGE_SAMMELZHLColumn() As ObroFen.Data.Generic.ModelColumn(Of Int32, Int32)
        Get
            Return _MAGE_SAMMELZHLColumn
        End Get
    End Property
    ''' <summary>
    ''' SQLFLLDAT is one of the DateTime columns that take DateTime.MinValue on the table side,
    ''' alongside REGFLLDAT and GEPFLLDAT.
    ''' </summary>
    Public ReadOnly Property MAGE_SQLFLLDATColumn() As ObroFen.Data.Generic.ModelColumn(Of DateTime, DateTime)
        Get
            Return _MAGE_SQLFLLDATColumn
        End Get
    End Property
    Public ReadOnly Property MAGE_TAXKYColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _MAGE_TAXKYColumn
        End Get
    End Property
    Public ReadOnly Property MAGE_USERÄN1Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _MAGE_USERÄN1Column
        End Get
    End Property
    Public ReadOnly Property MAGE_USERÄN2Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _MAGE_USERÄN2Column
        End Get
    End Property
    Public ReadOnly Property MAGE_USERÄN3Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _MAGE_USERÄN3Column
        End Get
    End Property
    Public ReadOnly Property MAGE_USERZUColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _MAGE_USERZUColumn
        End Get
    End Property
    ''' <summary>
    ''' The name string "WÄHRSL" in the table constructor carries the same Ä as this identifier, so
    ''' both must change together.
    ''' </summary>
    Public ReadOnly Property MAGE_WÄHRSLColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _MAGE_WÄHRSLColumn
        End Get
    End Property
    ''' <summary>
    ''' Last accessor with the MAGE_ prefix. Every MAGE_ accessor's name, minus the prefix, equals a
    ''' MAGETable field name minus its Column suffix.
    ''' </summary>
    Public ReadOnly Property MAGE_ZHLLISTNRColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _MAGE_ZHLLISTNRColumn
        End Get
    End Property
    ''' <summary>
    ''' From here on, accessors have no MAGE_ prefix and no same-named field in MAGETable. Each
    ''' stem, AMTID, AMTQUIUID, AMTZHLART, AMTZHLFREIGABE, AMTZHLUID, GEPABRSTUFE and REGABRSTUFE,
    ''' repeats with the suffixes VALUE, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE. All
    ''' of them are typed ModelColumn(Of String, String).
    ''' </summary>
    Public ReadOnly Property AMTID_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _AMTID_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property AMTID_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _AMTID_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property AMTID_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _AMTID_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property AMTID_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _AMTID_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property AMTID_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _AMTID_VALUEQMODEColumn
        End Get
    End Property
    ''' <summary>
    ''' AMTQUIUID adds a VALUE1 variant to the five usual suffixes, so this stem has six accessors;
    ''' AMTZHLUID follows the same six-accessor layout.
    ''' </summary>
    Public ReadOnly Property AMTQUIUID_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _AMTQUIUID_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property AMTQUIUID_VALUE1Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _AMTQUIUID_VALUE1Column
        End Get
    End Property
    Public ReadOnly Property AMTQUIUID_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _AMTQUIUID_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property AMTQUIUID_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _AMTQUIUID_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property AMTQUIUID_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _AMTQUIUID_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property AMTQUIUID_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _AMTQUIUID_VALUEQMODEColumn
        End Get
    End Property
    ''' <summary>
    ''' AMTZHLART uses only the five standard suffixes, with no VALUE1 variant.
    ''' </summary>
    Public ReadOnly Property AMTZHLART_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _AMTZHLART_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property AMTZHLART_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _AMTZHLART_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property AMTZHLART_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _AMTZHLART_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property AMTZHLART_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _AMTZHLART_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property AMTZHLART_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _AMTZHLART_VALUEQMODEColumn
        End Get
    End Property
    ''' <summary>
    ''' AMTZHLFREIGABE also has exactly the five standard suffixes.
    ''' </summary>
    Public ReadOnly Property AMTZHLFREIGABE_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _AMTZHLFREIGABE_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property AMTZHLFREIGABE_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _AMTZHLFREIGABE_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property AMTZHLFREIGABE_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _AMTZHLFREIGABE_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property AMTZHLFREIGABE_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _AMTZHLFREIGABE_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property AMTZHLFREIGABE_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _AMTZHLFREIGABE_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property AMTZHLUID_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _AMTZHLUID_VALUEColumn
        End Get
    End Property
    ''' <summary>
    ''' The second VALUE1 variant, matching the one under AMTQUIUID. A new suffix added to one stem
    ''' is not reflected in the others automatically.
    ''' </summary>
    Public ReadOnly Property AMTZHLUID_VALUE1Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _AMTZHLUID_VALUE1Column
        End Get
    End Property
    Public ReadOnly Property AMTZHLUID_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _AMTZHLUID_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property AMTZHLUID_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _AMTZHLUID_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property AMTZHLUID_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _AMTZHLUID_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property AMTZHLUID_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _AMTZHLUID_VALUEQMODEColumn
        End Get
    End Property
    ''' <summary>
    ''' GEPABRSTUFE and REGABRSTUFE below each have the five standard suffixes, all String-typed
    ''' like the rest of this group.
    ''' </summary>
    Public ReadOnly Property GEPABRSTUFE_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _GEPABRSTUFE_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property GEPABRSTUFE_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _GEPABRSTUFE_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property GEPABRSTUFE_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _GEPABRSTUFE_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property GEPABRSTUFE_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _GEPABRSTUFE_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property GEPABRSTUFE_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _GEPABRSTUFE_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property REGABRSTUFE_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _REGABRSTUFE_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property REGABRSTUFE_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _REGABRSTUFE_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property REGABRSTUFE_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _REGABRSTUFE_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property REGABRSTUFE_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _REGABRSTUFE_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    ''' <summary>
    ''' Last of the stem-and-suffix accessors. A new view column needs an accessor like these. Only
    ''' if it maps to a table column does it also need a field and a construction line in MAGETable.
    ''' </summary>
    Public ReadOnly Property REGABRSTUFE_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _REGABRSTUFE_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' Wraps a single table row for this view. DirectCast requires innerRow to be a
    ''' MAGETable.MAGERow or a type derived from it, and throws InvalidCastException for any other
    ''' ModelRowBase. A Nothing argument passes through DirectCast as Nothing into the MAGERowView
    ''' constructor. The new row view receives both this view and the cast row.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New MAGERowView(Me, DirectCast(innerRow, MAGETable.MAGERow))
    End Function

    ''' <summary>
    ''' Names the same type that NewRow constructs. If NewRow is changed to build a different row
    ''' class, this property has to change with it, or RowType and the actual row objects will
    ''' disagree.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(MAGERowView)
        End Get
    End Property
#End Region

#Region "Embedded Table Class"
    Partial Public Class MAGETable
        Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"
        ''' <summary>
        ''' All 33 column fields are ReadOnly, so VB lets them be assigned only in a constructor of
        ''' MAGETable. That is why every column is built in Sub New below. Their declaration order
        ''' differs from the view's alphabetical accessor order.
        ''' </summary>
        Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly DATUMÄN1Column As ObroFen.Data.Generic.ModelColumn(Of DateTime)
        Public ReadOnly USERÄN1Column As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly DATUMÄN2Column As ObroFen.Data.Generic.ModelColumn(Of DateTime)
        Public ReadOnly USERÄN2Column As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly DATUMÄN3Column As ObroFen.Data.Generic.ModelColumn(Of DateTime)
        Public ReadOnly USERÄN3Column As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly DATUMZUColumn As ObroFen.Data.Generic.ModelColumn(Of DateTime)
        Public ReadOnly USERZUColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly REGFLLDATColumn As ObroFen.Data.Generic.ModelColumn(Of DateTime)
        Public ReadOnly GEPFLLDATColumn As ObroFen.Data.Generic.ModelColumn(Of DateTime)
        Public ReadOnly AMTZHLDATColumn As ObroFen.Data.Generic.ModelColumn(Of DateTime)
        Public ReadOnly AMTQUIDATColumn As ObroFen.Data.Generic.ModelColumn(Of DateTime)
        ''' <summary>
        ''' The only Decimal field; every other field is String, DateTime or Int32.
        ''' </summary>
        Public ReadOnly AMTBETRAGGESColumn As ObroFen.Data.Generic.ModelColumn(Of Decimal)
        Public ReadOnly WÄHRSLColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly AUSRECHColumn As ObroFen.Data.Generic.ModelColumn(Of Int32)
        Public ReadOnly AUSTAXColumn As ObroFen.Data.Generic.ModelColumn(Of Int32)
        Public ReadOnly AUSDIREKTColumn As ObroFen.Data.Generic.ModelColumn(Of Int32)
        Public ReadOnly TAXKYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly RECHKYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly RGSTORNIERTColumn As ObroFen.Data.Generic.ModelColumn(Of Int32)
        Public ReadOnly SQLFLLDATColumn As ObroFen.Data.Generic.ModelColumn(Of DateTime)
        Public ReadOnly FREIGABEDATColumn As ObroFen.Data.Generic.ModelColumn(Of DateTime)
        Public ReadOnly FREIGABEUIDColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly SAMMELZHLColumn As ObroFen.Data.Generic.ModelColumn(Of Int32)
        Public ReadOnly QUIERSTELLENColumn As ObroFen.Data.Generic.ModelColumn(Of Int32)
        Public ReadOnly AMTAZColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly ZHLLISTNRColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly ISMUSTERMASKEColumn As ObroFen.Data.Generic.ModelColumn(Of Int32)
        Public ReadOnly MUSTERBEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly RGGUTGESCHRIEBENColumn As ObroFen.Data.Generic.ModelColumn(Of Int32)
        Public ReadOnly BEMERKUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly OPKOKYColumn As ObroFen.Data.Generic.ModelColumn(Of String)

        ''' <summary>
        ''' Being Protected, this constructor can be called only from within MAGETable or from a
        ''' derived class. The string "MAGE" passed to MyBase.New is the same stem that prefixes the
        ''' view's table-backed accessors.
        ''' </summary>
        Protected Sub New()
            MyBase.New("MAGE")
#Region "Init Columns"
            ' Each column receives three arguments: its name string, a second value of its own
            ' type, and an empty ModelColumnFilter array. PKEY is the only column that also sets
            ' IsPKey = True through the With initializer.
            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {}) With {.IsPKey = True}
            ' DateTime columns get DateTime.MinValue as their second argument, since a DateTime
            ' cannot hold Nothing as a distinct value.
            DATUMÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of DateTime)("DATUMÄN1", DateTime.MinValue, New ObroFen.Data.ModelColumnFilter() {})
            USERÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN1", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            DATUMÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of DateTime)("DATUMÄN2", DateTime.MinValue, New ObroFen.Data.ModelColumnFilter() {})
            USERÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN2", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            DATUMÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of DateTime)("DATUMÄN3", DateTime.MinValue, New ObroFen.Data.ModelColumnFilter() {})
            USERÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN3", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            DATUMZUColumn = New ObroFen.Data.Generic.ModelColumn(Of DateTime)("DATUMZU", DateTime.MinValue, New ObroFen.Data.ModelColumnFilter() {})
            USERZUColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERZU", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            REGFLLDATColumn = New ObroFen.Data.Generic.ModelColumn(Of DateTime)("REGFLLDAT", DateTime.MinValue, New ObroFen.Data.ModelColumnFilter() {})
            GEPFLLDATColumn = New ObroFen.Data.Generic.ModelColumn(Of DateTime)("GEPFLLDAT", DateTime.MinValue, New ObroFen.Data.ModelColumnFilter() {})
            AMTZHLDATColumn = New ObroFen.Data.Generic.ModelColumn(Of DateTime)("AMTZHLDAT", DateTime.MinValue, New ObroFen.Data.ModelColumnFilter() {})
            AMTQUIDATColumn = New ObroFen.Data.Generic.ModelColumn(Of DateTime)("AMTQUIDAT", DateTime.MinValue, New ObroFen.Data.ModelColumnFilter() {})
            ' The Decimal column gets Decimal.Zero as its second argument, in line with the 0
            ' given to the Int32 columns.
            AMTBETRAGGESColumn = New ObroFen.Data.Generic.ModelColumn(Of Decimal)("AMTBETRAGGES", Decimal.Zero, New ObroFen.Data.ModelColumnFilter() {})
            WÄHRSLColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("WÄHRSL", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            ' Int32 columns get the literal 0 as their second argument; for example, AUSRECH,
            ' AUSTAX and AUSDIREKT all start from 0.
            AUSRECHColumn = New ObroFen.Data.Generic.ModelColumn(Of Int32)("AUSRECH", 0, New ObroFen.Data.ModelColumnFilter() {})
            AUSTAXColumn = New ObroFen.Data.Generic.ModelColumn(Of Int32)("AUSTAX", 0, New ObroFen.Data.ModelColumnFilter() {})
            AUSDIREKTColumn = New ObroFen.Data.Generic.ModelColumn(Of Int32)("AUSDIREKT", 0, New ObroFen.Data.ModelColumnFilter() {})
            TAXKYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("TAXKY", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            RECHKYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("RECHKY", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            RGSTORNIERTColumn = New ObroFen.Data.Generic.ModelColumn(Of Int32)("RGSTORNIERT", 0, New ObroFen.Data.ModelColumnFilter() {})
            SQLFLLDATColumn = New ObroFen.Data.Generic.ModelColumn(Of DateTime)("SQLFLLDAT", DateTime.MinValue, New ObroFen.Data.ModelColumnFilter() {})
            FREIGABEDATColumn = New ObroFen.Data.Generic.ModelColumn(Of DateTime)("FREIGABEDAT", DateTime.MinValue, New ObroFen.Data.ModelColumnFilter() {})
            FREIGABEUIDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("FREIGABEUID", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            SAMMELZHLColumn = New ObroFen.Data.Generic.ModelColumn(Of Int32)("SAMMELZHL", 0, New ObroFen.Data.ModelColumnFilter() {})
            QUIERSTELLENColumn = New ObroFen.Data.Generic.ModelColumn(Of Int32)("QUIERSTELLEN", 0, New ObroFen.Data.ModelColumnFilter() {})
            AMTAZColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("AMTAZ", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            ZHLLISTNRColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ZHLLISTNR", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            ISMUSTERMASKEColumn = New ObroFen.Data.Generic.ModelColumn(Of Int32)("ISMUSTERMASKE", 0, New ObroFen.Data.ModelColumnFilter() {})
            MUSTERBEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("MUSTERBEZEICHNUNG", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            RGGUTGESCHRIEBENColumn = New ObroFen.Data.Generic.ModelColumn(Of Int32)("RGGUTGESCHRIEBEN", 0, New ObroFen.Data.ModelColumnFilter() {})
            BEMERKUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("BEMERKUNG", Nothing, New ObroFen.Data.ModelColumnFilter() {})
            ' OPKOKY is the last column created. At this point all 33 ReadOnly fields hold column
            ' objects.
            OPKOKYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("OPKOKY", Nothing, New ObroFen.Data.ModelColumnFilter() {})
#End Region
            ' AddColumns and InitClass run only after every field assignment above. If either call
            ' were moved ahead of those lines, any read of the column fields from inside them
            ' would find Nothing.
            AddColumns()
            InitClass()
        End Sub
#End Region

    End Class

#End Region
End Class
End Namespace
