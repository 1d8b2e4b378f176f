' Gives the AKTE view typed, read-only access to its columns and supplies the row wrapper type the
' view works with. Each column property returns a ModelColumn held in a private backing field,
' with two generic type arguments. The getters only read those fields, so nothing in this part of
' the class creates, replaces or changes a column. Apart from the AKTE_ group, the columns fall
' into groups that share a name stem and repeat a fixed set of suffixes. NewRow, an override from
' ModelView, wraps an inner AKTETable.AKTERow in an AKTERowView bound to this view. RowType
' reports that same wrapper type, so NewRow and RowType must be changed together.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PO.AKTE

    Partial Public Class AKTEView
        Inherits ObroFen.Data.Specialized.ModelView


#Region "Columns"
        ''' <summary>
        ''' The AKTE_ columns come first, and they are the only group that uses types other than
        ''' String. Two columns are Integer (this one and AKTE_ANZAHLSENIOColumn), seven are
        ''' DateTime, AKTE_PATTERNColumn is Short, and the three MANUELL columns are Boolean. The
        ''' rest of the AKTE_ group and every other group use String for both type arguments.
        ''' </summary>
        Public ReadOnly Property AKTE_ANZAHLPRIOColumn As ModelColumn(Of Integer, Integer)
            Get
                ' This is a plain field read with no null check and no lazy creation. If the
                ' backing field has not been assigned, the property returns Nothing, and a caller
                ' that dereferences the result will throw a NullReferenceException.
                Return _AKTE_ANZAHLPRIOColumn
            End Get
        End Property

        ''' <summary>
        ''' This column uses the same Integer, Integer typing as AKTE_ANZAHLPRIOColumn. If the value
        ''' type of either column changes, the property's generic arguments and the backing field's
        ''' declared type must change together, or the Return statement no longer matches the
        ''' property type.
        ''' </summary>
        Public ReadOnly Property AKTE_ANZAHLSENIOColumn As ModelColumn(Of Integer, Integer)
            Get
                Return _AKTE_ANZAHLSENIOColumn
            End Get
        End Property

        ''' <summary>
        ''' This is the first String-typed column in the AKTE_ group. AKTE_LEITKLASSE,
        ''' AKTE_NAMEAGAN, AKTE_OTHERSIGN, AKTE_PKEY and AKTE_STATUSTXINFO below use the same
        ''' String, String typing.
        ''' </summary>
        Public ReadOnly Property AKTE_BEZEICHNUNGColumn As ModelColumn(Of String, String)
            Get
                Return _AKTE_BEZEICHNUNGColumn
            End Get
        End Property

        ''' <summary>
        ''' This is the first of the seven DateTime columns. DateTime is a non-nullable value type,
        ''' so this typing does not, on its own, provide any way to represent a date that is absent.
        ''' </summary>
        Public ReadOnly Property AKTE_LAGORTDATColumn As ModelColumn(Of DateTime, DateTime)
            Get
                Return _AKTE_LAGORTDATColumn
            End Get
        End Property

        Public ReadOnly Property AKTE_LEITKLASSEColumn As ModelColumn(Of String, String)
            Get
                Return _AKTE_LEITKLASSEColumn
            End Get
        End Property

        ''' <summary>
        ''' This column is distinct from AKTE_NAMEAGANMANUELLColumn, which follows it, and from the
        ''' NAMEAGANID_ group further down. They share a name stem, but each has its own backing
        ''' field and its own type.
        ''' </summary>
        Public ReadOnly Property AKTE_NAMEAGANColumn As ModelColumn(Of String, String)
            Get
                Return _AKTE_NAMEAGANColumn
            End Get
        End Property

        ''' <summary>
        ''' Here the two generic arguments differ: Boolean first, Short second. The same Boolean,
        ''' Short pairing is used by AKTE_PRIOMANUELLColumn and AKTE_SENIOMANUELLColumn. These three
        ''' are the only columns whose two arguments are not the same type, so any code that assumes
        ''' both arguments always match must handle these three separately.
        ''' </summary>
        Public ReadOnly Property AKTE_NAMEAGANMANUELLColumn As ModelColumn(Of Boolean, Short)
            Get
                Return _AKTE_NAMEAGANMANUELLColumn
            End Get
        End Property

        ''' <summary>
        ''' This is typed DateTime, just like the columns ending in DAT, even though its name does
        ''' not share that suffix.
        ''' </summary>
        Public ReadOnly Property AKTE_ORDERDATEColumn As ModelColumn(Of DateTime, DateTime)
            Get
                Return _AKTE_ORDERDATEColumn
            End Get
        End Property

        Public ReadOnly Property AKTE_OTHERSIGNColumn As ModelColumn(Of String, String)
            Get
                Return _AKTE_OTHERSIGNColumn
            End Get
        End Property

        ''' <summary>
        ''' This is the only column typed Short, Short. The MANUELL columns use Short only as their
        ''' second argument.
        ''' </summary>
        Public ReadOnly Property AKTE_PATTERNColumn As ModelColumn(Of Short, Short)
            Get
                Return _AKTE_PATTERNColumn
            End Get
        End Property

        ''' <summary>
        ''' This is typed String, String like the other text columns. Nothing in these getters
        ''' treats it differently from any other column.
        ''' </summary>
        Public ReadOnly Property AKTE_PKEYColumn As ModelColumn(Of String, String)
            Get
                Return _AKTE_PKEYColumn
            End Get
        End Property

        ''' <summary>
        ''' This is the second Boolean, Short column. Keep its typing aligned with
        ''' AKTE_NAMEAGANMANUELLColumn and AKTE_SENIOMANUELLColumn whenever that pairing is changed
        ''' for any one of them.
        ''' </summary>
        Public ReadOnly Property AKTE_PRIOMANUELLColumn As ModelColumn(Of Boolean, Short)
            Get
                Return _AKTE_PRIOMANUELLColumn
            End Get
        End Property

        ''' <summary>
        ''' This is the third and last column with mismatched generic arguments.
        ''' </summary>
        Public ReadOnly Property AKTE_SENIOMANUELLColumn As ModelColumn(Of Boolean, Short)
            Get
                Return _AKTE_SENIOMANUELLColumn
            End Get
        End Property

        Public ReadOnly Property AKTE_STANDORTDATColumn As ModelColumn(Of DateTime, DateTime)
            Get
                Return _AKTE_STANDORTDATColumn
            End Get
        End Property

        ''' <summary>
        ''' The DAT columns carry stems that match the STATUSAKT, STATUSSACH and STATUSTX groups
        ''' below, but each is a separate column with its own backing field.
        ''' </summary>
        Public ReadOnly Property AKTE_STATUSAKTDATColumn As ModelColumn(Of DateTime, DateTime)
            Get
                Return _AKTE_STATUSAKTDATColumn
            End Get
        End Property

        Public ReadOnly Property AKTE_STATUSSACHDATColumn As ModelColumn(Of DateTime, DateTime)
            Get
                Return _AKTE_STATUSSACHDATColumn
            End Get
        End Property

        Public ReadOnly Property AKTE_STATUSTXDATColumn As ModelColumn(Of DateTime, DateTime)
            Get
                Return _AKTE_STATUSTXDATColumn
            End Get
        End Property

        ''' <summary>
        ''' This column shares the STATUSTX stem with AKTE_STATUSTXDATColumn and with the STATUSTX_
        ''' group further down. All three are independent columns.
        ''' </summary>
        Public ReadOnly Property AKTE_STATUSTXINFOColumn As ModelColumn(Of String, String)
            Get
                Return _AKTE_STATUSTXINFOColumn
            End Get
        End Property

        ''' <summary>
        ''' This is typed DateTime like the DAT columns, so callers receive a full DateTime value
        ''' from it.
        ''' </summary>
        Public ReadOnly Property AKTE_VERNICHTJAHRColumn As ModelColumn(Of DateTime, DateTime)
            Get
                Return _AKTE_VERNICHTJAHRColumn
            End Get
        End Property

        ''' <summary>
        ''' ERFVIELZW1HEAD through ERFVIELZW5HEAD each expose the same eight String columns in the
        ''' same order: VALUE, VALUE1 to VALUE3, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and
        ''' VALUEQMODE. That makes 40 columns across the five indexes. A column added to one index
        ''' is not mirrored in the others automatically.
        ''' </summary>
        Public ReadOnly Property ERFVIELZW1HEAD_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _ERFVIELZW1HEAD_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property ERFVIELZW1HEAD_VALUE1Column As ModelColumn(Of String, String)
            Get
                Return _ERFVIELZW1HEAD_VALUE1Column
            End Get
        End Property

        Public ReadOnly Property ERFVIELZW1HEAD_VALUE2Column As ModelColumn(Of String, String)
            Get
                Return _ERFVIELZW1HEAD_VALUE2Column
            End Get
        End Property

        Public ReadOnly Property ERFVIELZW1HEAD_VALUE3Column As ModelColumn(Of String, String)
            Get
                Return _ERFVIELZW1HEAD_VALUE3Column
            End Get
        End Property

        Public ReadOnly Property ERFVIELZW1HEAD_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _ERFVIELZW1HEAD_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property ERFVIELZW1HEAD_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _ERFVIELZW1HEAD_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property ERFVIELZW1HEAD_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _ERFVIELZW1HEAD_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property ERFVIELZW1HEAD_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _ERFVIELZW1HEAD_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' Index 2 repeats the index 1 layout exactly. Only the digit in each name and in each
        ''' backing field differs.
        ''' </summary>
        Public ReadOnly Property ERFVIELZW2HEAD_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _ERFVIELZW2HEAD_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property ERFVIELZW2HEAD_VALUE1Column As ModelColumn(Of String, String)
            Get
                Return _ERFVIELZW2HEAD_VALUE1Column
            End Get
        End Property

        Public ReadOnly Property ERFVIELZW2HEAD_VALUE2Column As ModelColumn(Of String, String)
            Get
                Return _ERFVIELZW2HEAD_VALUE2Column
            End Get
        End Property

        Public ReadOnly Property ERFVIELZW2HEAD_VALUE3Column As ModelColumn(Of String, String)
            Get
                Return _ERFVIELZW2HEAD_VALUE3Column
            End Get
        End Property

        Public ReadOnly Property ERFVIELZW2HEAD_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _ERFVIELZW2HEAD_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property ERFVIELZW2HEAD_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _ERFVIELZW2HEAD_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property ERFVIELZW2HEAD_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _ERFVIELZW2HEAD_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property ERFVIELZW2HEAD_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _ERFVIELZW2HEAD_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' Index 3 follows the same eight-column layout as indexes 1 and 2.
        ''' </summary>
        Public ReadOnly Property ERFVIELZW3HEAD_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _ERFVIELZW3HEAD_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property ERFVIELZW3HEAD_VALUE1Column As ModelColumn(Of String, String)
            Get
                Return _ERFVIELZW3HEAD_VALUE1Column
            End Get
        End Property

        Public ReadOnly Property ERFVIELZW3HEAD_VALUE2Column As ModelColumn(Of String, String)
            Get
                Return _ERFVIELZW3HEAD_VALUE2Column
            End Get
        End Property

        Public ReadOnly Property ERFVIELZW3HEAD_VALUE3Column As ModelColumn(Of String, String)
            Get
                Return _ERFVIELZW3HEAD_VALUE3Column
            End Get
        End Property

        Public ReadOnly Property ERFVIELZW3HEAD_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _ERFVIELZW3HEAD_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property ERFVIELZW3HEAD_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _ERFVIELZW3HEAD_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property ERFVIELZW3HEAD_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _ERFVIELZW3HEAD_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property ERFVIELZW3HEAD_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _ERFVIELZW3HEAD_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' Index 4 follows the same eight-column layout. Check the digit in both the property name
        ''' and the field name when editing these properties, because the blocks are otherwise
        ''' identical.
        ''' </summary>
        Public ReadOnly Property ERFVIELZW4HEAD_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _ERFVIELZW4HEAD_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property ERFVIELZW4HEAD_VALUE1Column As ModelColumn(Of String, String)
            Get
                Return _ERFVIELZW4HEAD_VALUE1Column
            End Get
        End Property

        Public ReadOnly Property ERFVIELZW4HEAD_VALUE2Column As ModelColumn(Of String, String)
            Get
                Return _ERFVIELZW4HEAD_VALUE2Column
            End Get
        End Property

        Public ReadOnly Property ERFVIELZW4HEAD_VALUE3Column As ModelColumn(Of String, String)
            Get
                Return _ERFVIELZW4HEAD_VALUE3Column
            End Get
        End Property

        Public ReadOnly Property ERFVIELZW4HEAD_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _ERFVIELZW4HEAD_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property ERFVIELZW4HEAD_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _ERFVIELZW4HEAD_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property ERFVIELZW4HEAD_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _ERFVIELZW4HEAD_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property ERFVIELZW4HEAD_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _ERFVIELZW4HEAD_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' Index 5 is the last ERFVIELZW group and completes the set of 40 columns.
        ''' </summary>
        Public ReadOnly Property ERFVIELZW5HEAD_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _ERFVIELZW5HEAD_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property ERFVIELZW5HEAD_VALUE1Column As ModelColumn(Of String, String)
            Get
                Return _ERFVIELZW5HEAD_VALUE1Column
            End Get
        End Property

        Public ReadOnly Property ERFVIELZW5HEAD_VALUE2Column As ModelColumn(Of String, String)
            Get
                Return _ERFVIELZW5HEAD_VALUE2Column
            End Get
        End Property

        Public ReadOnly Property ERFVIELZW5HEAD_VALUE3Column As ModelColumn(Of String, String)
            Get
                Return _ERFVIELZW5HEAD_VALUE3Column
            End Get
        End Property

        Public ReadOnly Property ERFVIELZW5HEAD_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _ERFVIELZW5HEAD_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property ERFVIELZW5HEAD_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _ERFVIELZW5HEAD_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property ERFVIELZW5HEAD_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _ERFVIELZW5HEAD_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property ERFVIELZW5HEAD_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _ERFVIELZW5HEAD_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' GEBZAHLER starts the five-column layout: VALUE, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM
        ''' and VALUEQMODE. The same layout is shared unchanged by LAGORT, LAND, ORIGIN, STANDORT,
        ''' STATUSAKT, STATUSSACH and VORGUNTERBEZ. Unlike the ERFVIELZW groups, this layout has no
        ''' numbered VALUE columns.
        ''' </summary>
        Public ReadOnly Property GEBZAHLER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _GEBZAHLER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property GEBZAHLER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _GEBZAHLER_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property GEBZAHLER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _GEBZAHLER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property GEBZAHLER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _GEBZAHLER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property GEBZAHLER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _GEBZAHLER_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' LAGORT uses the plain five-column layout. It is separate from AKTE_LAGORTDATColumn,
        ''' which is the DateTime column with the same stem.
        ''' </summary>
        Public ReadOnly Property LAGORT_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _LAGORT_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property LAGORT_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _LAGORT_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property LAGORT_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _LAGORT_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property LAGORT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _LAGORT_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property LAGORT_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _LAGORT_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' LAND uses the plain five-column layout, with all five columns typed String, String.
        ''' </summary>
        Public ReadOnly Property LAND_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _LAND_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property LAND_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _LAND_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property LAND_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _LAND_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property LAND_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _LAND_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property LAND_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _LAND_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' NAMEAGANID has the largest set of numbered columns, VALUE1 through VALUE8. They sit
        ''' between VALUE and VALUEDB, which gives this group 13 columns, the most of any
        ''' stem-and-suffix group.
        ''' </summary>
        Public ReadOnly Property NAMEAGANID_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _NAMEAGANID_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property NAMEAGANID_VALUE1Column As ModelColumn(Of String, String)
            Get
                Return _NAMEAGANID_VALUE1Column
            End Get
        End Property

        Public ReadOnly Property NAMEAGANID_VALUE2Column As ModelColumn(Of String, String)
            Get
                Return _NAMEAGANID_VALUE2Column
            End Get
        End Property

        Public ReadOnly Property NAMEAGANID_VALUE3Column As ModelColumn(Of String, String)
            Get
                Return _NAMEAGANID_VALUE3Column
            End Get
        End Property

        Public ReadOnly Property NAMEAGANID_VALUE4Column As ModelColumn(Of String, String)
            Get
                Return _NAMEAGANID_VALUE4Column
            End Get
        End Property

        Public ReadOnly Property NAMEAGANID_VALUE5Column As ModelColumn(Of String, String)
            Get
                Return _NAMEAGANID_VALUE5Column
            End Get
        End Property

        Public ReadOnly Property NAMEAGANID_VALUE6Column As ModelColumn(Of String, String)
            Get
                Return _NAMEAGANID_VALUE6Column
            End Get
        End Property

        Public ReadOnly Property NAMEAGANID_VALUE7Column As ModelColumn(Of String, String)
            Get
                Return _NAMEAGANID_VALUE7Column
            End Get
        End Property

        ''' <summary>
        ''' VALUE8 is the highest-numbered column in any group. The other groups stop at VALUE3 or
        ''' lower.
        ''' </summary>
        Public ReadOnly Property NAMEAGANID_VALUE8Column As ModelColumn(Of String, String)
            Get
                Return _NAMEAGANID_VALUE8Column
            End Get
        End Property

        Public ReadOnly Property NAMEAGANID_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _NAMEAGANID_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property NAMEAGANID_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _NAMEAGANID_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property NAMEAGANID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _NAMEAGANID_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property NAMEAGANID_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _NAMEAGANID_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' ORIGIN uses the plain five-column layout. VGART_SHOWORIGINColumn below is a separate
        ''' column that carries the same stem.
        ''' </summary>
        Public ReadOnly Property ORIGIN_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _ORIGIN_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property ORIGIN_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _ORIGIN_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property ORIGIN_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _ORIGIN_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property ORIGIN_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _ORIGIN_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property ORIGIN_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _ORIGIN_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' STANDORT uses the plain five-column layout. AKTE_STANDORTDATColumn is the matching
        ''' DateTime column in the AKTE_ group.
        ''' </summary>
        Public ReadOnly Property STANDORT_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _STANDORT_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property STANDORT_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _STANDORT_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property STANDORT_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _STANDORT_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property STANDORT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _STANDORT_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property STANDORT_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _STANDORT_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' STATUSAKT and STATUSSACH, which follows it, both use the plain five-column layout. Each
        ''' has a DateTime counterpart in the AKTE_ group.
        ''' </summary>
        Public ReadOnly Property STATUSAKT_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _STATUSAKT_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property STATUSAKT_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _STATUSAKT_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property STATUSAKT_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _STATUSAKT_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property STATUSAKT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _STATUSAKT_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property STATUSAKT_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _STATUSAKT_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property STATUSSACH_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _STATUSSACH_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property STATUSSACH_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _STATUSSACH_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property STATUSSACH_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _STATUSSACH_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property STATUSSACH_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _STATUSSACH_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property STATUSSACH_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _STATUSSACH_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' STATUSTX adds two numbered columns, VALUE1 and VALUE2, to the five-column layout, for
        ''' seven columns in all. Of the groups with numbered columns, it has the fewest after
        ''' VGARTGEBZAHLER.
        ''' </summary>
        Public ReadOnly Property STATUSTX_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _STATUSTX_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property STATUSTX_VALUE1Column As ModelColumn(Of String, String)
            Get
                Return _STATUSTX_VALUE1Column
            End Get
        End Property

        Public ReadOnly Property STATUSTX_VALUE2Column As ModelColumn(Of String, String)
            Get
                Return _STATUSTX_VALUE2Column
            End Get
        End Property

        Public ReadOnly Property STATUSTX_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _STATUSTX_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property STATUSTX_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _STATUSTX_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property STATUSTX_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _STATUSTX_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property STATUSTX_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _STATUSTX_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' VGART is the only group with SHOW columns. After VALUE1 and VALUE2 come SHOWORIGIN,
        ''' SHOWVORGUNTERBEZ and SHOWBEZEICHNUNG, followed by the usual DB, FIC, INFOCONDPARAM and
        ''' QMODE suffixes, for ten columns in all.
        ''' </summary>
        Public ReadOnly Property VGART_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _VGART_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property VGART_VALUE1Column As ModelColumn(Of String, String)
            Get
                Return _VGART_VALUE1Column
            End Get
        End Property

        Public ReadOnly Property VGART_VALUE2Column As ModelColumn(Of String, String)
            Get
                Return _VGART_VALUE2Column
            End Get
        End Property

        ''' <summary>
        ''' All three SHOW columns are typed String, String, not Boolean, so callers receive a
        ''' String from each of them.
        ''' </summary>
        Public ReadOnly Property VGART_SHOWORIGINColumn As ModelColumn(Of String, String)
            Get
                Return _VGART_SHOWORIGINColumn
            End Get
        End Property

        ''' <summary>
        ''' This carries the VORGUNTERBEZ stem, but it is distinct from the VORGUNTERBEZ_ group at
        ''' the end of the region.
        ''' </summary>
        Public ReadOnly Property VGART_SHOWVORGUNTERBEZColumn As ModelColumn(Of String, String)
            Get
                Return _VGART_SHOWVORGUNTERBEZColumn
            End Get
        End Property

        Public ReadOnly Property VGART_SHOWBEZEICHNUNGColumn As ModelColumn(Of String, String)
            Get
                Return _VGART_SHOWBEZEICHNUNGColumn
            End Get
        End Property

        Public ReadOnly Property VGART_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _VGART_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property VGART_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _VGART_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property VGART_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _VGART_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property VGART_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _VGART_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' VGARTGEBZAHLER has one numbered column, VALUE1, for six columns in all. It is a group of
        ''' its own, separate from both VGART and GEBZAHLER, even though its name combines both
        ''' stems.
        ''' </summary>
        Public ReadOnly Property VGARTGEBZAHLER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _VGARTGEBZAHLER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property VGARTGEBZAHLER_VALUE1Column As ModelColumn(Of String, String)
            Get
                Return _VGARTGEBZAHLER_VALUE1Column
            End Get
        End Property

        Public ReadOnly Property VGARTGEBZAHLER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _VGARTGEBZAHLER_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property VGARTGEBZAHLER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _VGARTGEBZAHLER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property VGARTGEBZAHLER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _VGARTGEBZAHLER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property VGARTGEBZAHLER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _VGARTGEBZAHLER_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' VORGUNTERBEZ closes the region with the plain five-column layout. Like every column
        ''' after the AKTE_ group, it is typed String, String.
        ''' </summary>
        Public ReadOnly Property VORGUNTERBEZ_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _VORGUNTERBEZ_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property VORGUNTERBEZ_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _VORGUNTERBEZ_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property VORGUNTERBEZ_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _VORGUNTERBEZ_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property VORGUNTERBEZ_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _VORGUNTERBEZ_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property VORGUNTERBEZ_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _VORGUNTERBEZ_VALUEQMODEColumn
            End Get
        End Property
#End Region

#Region "Overrides of ModelView"

        ''' <summary>
        ''' This wraps the inner row in an AKTERowView that also receives this view, so each wrapper
        ''' is tied to the view that built it. DirectCast performs no conversion. An innerRow whose
        ''' runtime type is neither AKTETable.AKTERow nor derived from it throws
        ''' InvalidCastException. A Nothing innerRow passes through the cast unchanged and reaches
        ''' the constructor. A new wrapper is created on every call, and nothing here reuses earlier
        ''' ones.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New AKTERowView(Me, DirectCast(innerRow, AKTETable.AKTERow))
        End Function

        ''' <summary>
        ''' This reports AKTERowView, the exact type that NewRow constructs. If NewRow is changed to
        ''' return a different wrapper type, this property must change with it, or the type it
        ''' reports will no longer match the rows the view actually creates. GetType is resolved for
        ''' a fixed type, so every call returns the same Type.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(AKTERowView)
            End Get
        End Property

#End Region

    End Class

End Namespace
