' Defines a view named "AKTE" on the ObroFen ModelView base. It can sit directly over a whole
' AKTETable or beneath a parent row through a ModelRelation. Every constructor ends in a base
' constructor call with the fixed name "AKTE". The document overload wraps its argument in a new
' AKTETable and chains to the table overload, so a document and a table reach the same base call.
' Next to the constructors is a long set of protected typed column fields, reachable from this
' class and from derived classes.
Option Explicit On
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PO.AKTE

    Partial Public Class AKTEView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Lets a caller that holds only an AKTEDocument build a view. Me.New must be the first
        ''' statement, so the table is built inline in the chained call. Example: New AKTEView(doc)
        ''' runs New AKTETable(doc), then the table overload, then MyBase.New("AKTE", table).
        ''' </summary>
        Sub New(ByVal document As AKTEDocument)
            Me.New(New AKTETable(document))

        End Sub

        ''' <summary>
        ''' Root-level form. The explicit CType to ObroFen.Data.ModelTable selects the table-based
        ''' base constructor rather than the parent-row one.
        ''' </summary>
        Sub New(ByVal mt As AKTETable)
            MyBase.New("AKTE", CType(mt, ObroFen.Data.ModelTable))

        End Sub

        ''' <summary>
        ''' Child-level form for a parent that is itself a row view. The row is widened to
        ''' ModelRowBase and passed with the relation, so the base receives the same argument types
        ''' as from the raw-row overload below.
        ''' </summary>
        Sub New(ByVal parentRow As AKTERowView, ByVal relation As ModelRelation)
            MyBase.New("AKTE", CType(parentRow, ModelRowBase), relation)

        End Sub

        ''' <summary>
        ''' Same as the row-view overload but for a raw AKTETable.AKTERow parent. Both widen to
        ''' ModelRowBase and call the same three-argument base constructor, so they differ only in
        ''' which parent type a caller may pass.
        ''' </summary>
        Sub New(ByVal parentRow As AKTETable.AKTERow, ByVal relation As ModelRelation)
            MyBase.New("AKTE", CType(parentRow, ModelRowBase), relation)

        End Sub
        ''' <summary>
        ''' Columns prefixed AKTE_ hold the record's own typed attributes: two Integer, six String,
        ''' seven DateTime, one Short and three Boolean columns. Each ModelColumn takes two type
        ''' arguments, and they match except in the Boolean columns.
        ''' </summary>
        Protected _AKTE_ANZAHLPRIOColumn As ModelColumn(Of Integer, Integer)

        Protected _AKTE_ANZAHLSENIOColumn As ModelColumn(Of Integer, Integer)

        Protected _AKTE_BEZEICHNUNGColumn As ModelColumn(Of String, String)

        Protected _AKTE_LAGORTDATColumn As ModelColumn(Of DateTime, DateTime)

        Protected _AKTE_LEITKLASSEColumn As ModelColumn(Of String, String)

        Protected _AKTE_NAMEAGANColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' First of three Boolean columns, with PRIOMANUELL and SENIOMANUELL below, that pair
        ''' Boolean with Short as second type argument. A change to either argument changes the
        ''' column's declared shape.
        ''' </summary>
        Protected _AKTE_NAMEAGANMANUELLColumn As ModelColumn(Of Boolean, Short)

        Protected _AKTE_ORDERDATEColumn As ModelColumn(Of DateTime, DateTime)

        Protected _AKTE_OTHERSIGNColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' PATTERN is the only column whose first type argument is Short; the Boolean columns use
        ''' Short only as their second argument.
        ''' </summary>
        Protected _AKTE_PATTERNColumn As ModelColumn(Of Short, Short)

        ''' <summary>
        ''' PKEY is a String column, as is every column from ERFVIELZW1HEAD onward.
        ''' </summary>
        Protected _AKTE_PKEYColumn As ModelColumn(Of String, String)

        Protected _AKTE_PRIOMANUELLColumn As ModelColumn(Of Boolean, Short)

        Protected _AKTE_SENIOMANUELLColumn As ModelColumn(Of Boolean, Short)

        Protected _AKTE_STANDORTDATColumn As ModelColumn(Of DateTime, DateTime)

        Protected _AKTE_STATUSAKTDATColumn As ModelColumn(Of DateTime, DateTime)

        Protected _AKTE_STATUSSACHDATColumn As ModelColumn(Of DateTime, DateTime)

        Protected _AKTE_STATUSTXDATColumn As ModelColumn(Of DateTime, DateTime)

        Protected _AKTE_STATUSTXINFOColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' VERNICHTJAHR is typed DateTime, not Integer, so code reading it gets a full date-time
        ''' value.
        ''' </summary>
        Protected _AKTE_VERNICHTJAHRColumn As ModelColumn(Of DateTime, DateTime)

        ''' <summary>
        ''' From here on, columns come in groups that share a prefix. Each group has VALUE, VALUEDB,
        ''' VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE, and some groups add numbered VALUE columns
        ''' or SHOW columns. ERFVIELZW1HEAD to ERFVIELZW5HEAD each have the same eight columns in
        ''' the same order, VALUE1 to VALUE3 included.
        ''' </summary>
        Protected _ERFVIELZW1HEAD_VALUEColumn As ModelColumn(Of String, String)

        Protected _ERFVIELZW1HEAD_VALUE1Column As ModelColumn(Of String, String)

        Protected _ERFVIELZW1HEAD_VALUE2Column As ModelColumn(Of String, String)

        Protected _ERFVIELZW1HEAD_VALUE3Column As ModelColumn(Of String, String)

        Protected _ERFVIELZW1HEAD_VALUEDBColumn As ModelColumn(Of String, String)

        Protected _ERFVIELZW1HEAD_VALUEFICColumn As ModelColumn(Of String, String)

        Protected _ERFVIELZW1HEAD_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

        Protected _ERFVIELZW1HEAD_VALUEQMODEColumn As ModelColumn(Of String, String)

        Protected _ERFVIELZW2HEAD_VALUEColumn As ModelColumn(Of String, String)

        Protected _ERFVIELZW2HEAD_VALUE1Column As ModelColumn(Of String, String)

        Protected _ERFVIELZW2HEAD_VALUE2Column As ModelColumn(Of String, String)

        Protected _ERFVIELZW2HEAD_VALUE3Column As ModelColumn(Of String, String)

        Protected _ERFVIELZW2HEAD_VALUEDBColumn As ModelColumn(Of String, String)

        Protected _ERFVIELZW2HEAD_VALUEFICColumn As ModelColumn(Of String, String)

        Protected _ERFVIELZW2HEAD_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

        Protected _ERFVIELZW2HEAD_VALUEQMODEColumn As ModelColumn(Of String, String)

        Protected _ERFVIELZW3HEAD_VALUEColumn As ModelColumn(Of String, String)

        Protected _ERFVIELZW3HEAD_VALUE1Column As ModelColumn(Of String, String)

        Protected _ERFVIELZW3HEAD_VALUE2Column As ModelColumn(Of String, String)

        Protected _ERFVIELZW3HEAD_VALUE3Column As ModelColumn(Of String, String)

        Protected _ERFVIELZW3HEAD_VALUEDBColumn As ModelColumn(Of String, String)

        Protected _ERFVIELZW3HEAD_VALUEFICColumn As ModelColumn(Of String, String)

        Protected _ERFVIELZW3HEAD_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

        Protected _ERFVIELZW3HEAD_VALUEQMODEColumn As ModelColumn(Of String, String)

        Protected _ERFVIELZW4HEAD_VALUEColumn As ModelColumn(Of String, String)

        Protected _ERFVIELZW4HEAD_VALUE1Column As ModelColumn(Of String, String)

        Protected _ERFVIELZW4HEAD_VALUE2Column As ModelColumn(Of String, String)

        Protected _ERFVIELZW4HEAD_VALUE3Column As ModelColumn(Of String, String)

        Protected _ERFVIELZW4HEAD_VALUEDBColumn As ModelColumn(Of String, String)

        Protected _ERFVIELZW4HEAD_VALUEFICColumn As ModelColumn(Of String, String)

        Protected _ERFVIELZW4HEAD_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

        Protected _ERFVIELZW4HEAD_VALUEQMODEColumn As ModelColumn(Of String, String)

        Protected _ERFVIELZW5HEAD_VALUEColumn As ModelColumn(Of String, String)

        Protected _ERFVIELZW5HEAD_VALUE1Column As ModelColumn(Of String, String)

        Protected _ERFVIELZW5HEAD_VALUE2Column As ModelColumn(Of String, String)

        Protected _ERFVIELZW5HEAD_VALUE3Column As ModelColumn(Of String, String)

        Protected _ERFVIELZW5HEAD_VALUEDBColumn As ModelColumn(Of String, String)

        Protected _ERFVIELZW5HEAD_VALUEFICColumn As ModelColumn(Of String, String)

        Protected _ERFVIELZW5HEAD_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

        Protected _ERFVIELZW5HEAD_VALUEQMODEColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' GEBZAHLER, LAGORT, LAND, ORIGIN, STANDORT, STATUSAKT, STATUSSACH and VORGUNTERBEZ carry
        ''' just the five basic suffixes, with no numbered VALUE columns.
        ''' </summary>
        Protected _GEBZAHLER_VALUEColumn As ModelColumn(Of String, String)

        Protected _GEBZAHLER_VALUEDBColumn As ModelColumn(Of String, String)

        Protected _GEBZAHLER_VALUEFICColumn As ModelColumn(Of String, String)

        Protected _GEBZAHLER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

        Protected _GEBZAHLER_VALUEQMODEColumn As ModelColumn(Of String, String)

        Protected _LAGORT_VALUEColumn As ModelColumn(Of String, String)

        Protected _LAGORT_VALUEDBColumn As ModelColumn(Of String, String)

        Protected _LAGORT_VALUEFICColumn As ModelColumn(Of String, String)

        Protected _LAGORT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

        Protected _LAGORT_VALUEQMODEColumn As ModelColumn(Of String, String)

        Protected _LAND_VALUEColumn As ModelColumn(Of String, String)

        Protected _LAND_VALUEDBColumn As ModelColumn(Of String, String)

        Protected _LAND_VALUEFICColumn As ModelColumn(Of String, String)

        Protected _LAND_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

        Protected _LAND_VALUEQMODEColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' NAMEAGANID is the widest group, with VALUE1 to VALUE8 between VALUE and the four shared
        ''' suffixes, thirteen columns in all.
        ''' </summary>
        Protected _NAMEAGANID_VALUEColumn As ModelColumn(Of String, String)

        Protected _NAMEAGANID_VALUE1Column As ModelColumn(Of String, String)

        Protected _NAMEAGANID_VALUE2Column As ModelColumn(Of String, String)

        Protected _NAMEAGANID_VALUE3Column As ModelColumn(Of String, String)

        Protected _NAMEAGANID_VALUE4Column As ModelColumn(Of String, String)

        Protected _NAMEAGANID_VALUE5Column As ModelColumn(Of String, String)

        Protected _NAMEAGANID_VALUE6Column As ModelColumn(Of String, String)

        Protected _NAMEAGANID_VALUE7Column As ModelColumn(Of String, String)

        Protected _NAMEAGANID_VALUE8Column As ModelColumn(Of String, String)

        Protected _NAMEAGANID_VALUEDBColumn As ModelColumn(Of String, String)

        Protected _NAMEAGANID_VALUEFICColumn As ModelColumn(Of String, String)

        Protected _NAMEAGANID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

        Protected _NAMEAGANID_VALUEQMODEColumn As ModelColumn(Of String, String)

        Protected _ORIGIN_VALUEColumn As ModelColumn(Of String, String)

        Protected _ORIGIN_VALUEDBColumn As ModelColumn(Of String, String)

        Protected _ORIGIN_VALUEFICColumn As ModelColumn(Of String, String)

        Protected _ORIGIN_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

        Protected _ORIGIN_VALUEQMODEColumn As ModelColumn(Of String, String)

        Protected _STANDORT_VALUEColumn As ModelColumn(Of String, String)

        Protected _STANDORT_VALUEDBColumn As ModelColumn(Of String, String)

        Protected _STANDORT_VALUEFICColumn As ModelColumn(Of String, String)

        Protected _STANDORT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

        Protected _STANDORT_VALUEQMODEColumn As ModelColumn(Of String, String)

        Protected _STATUSAKT_VALUEColumn As ModelColumn(Of String, String)

        Protected _STATUSAKT_VALUEDBColumn As ModelColumn(Of String, String)

        Protected _STATUSAKT_VALUEFICColumn As ModelColumn(Of String, String)

        Protected _STATUSAKT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

        Protected _STATUSAKT_VALUEQMODEColumn As ModelColumn(Of String, String)

        Protected _STATUSSACH_VALUEColumn As ModelColumn(Of String, String)

        Protected _STATUSSACH_VALUEDBColumn As ModelColumn(Of String, String)

        Protected _STATUSSACH_VALUEFICColumn As ModelColumn(Of String, String)

        Protected _STATUSSACH_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

        Protected _STATUSSACH_VALUEQMODEColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' STATUSTX adds only VALUE1 and VALUE2, for seven columns.
        ''' </summary>
        Protected _STATUSTX_VALUEColumn As ModelColumn(Of String, String)

        Protected _STATUSTX_VALUE1Column As ModelColumn(Of String, String)

        Protected _STATUSTX_VALUE2Column As ModelColumn(Of String, String)

        Protected _STATUSTX_VALUEDBColumn As ModelColumn(Of String, String)

        Protected _STATUSTX_VALUEFICColumn As ModelColumn(Of String, String)

        Protected _STATUSTX_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

        Protected _STATUSTX_VALUEQMODEColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' VGART has ten columns: VALUE1, VALUE2 and three SHOW columns before the four shared
        ''' suffixes. It is the only group with SHOW columns.
        ''' </summary>
        Protected _VGART_VALUEColumn As ModelColumn(Of String, String)

        Protected _VGART_VALUE1Column As ModelColumn(Of String, String)

        Protected _VGART_VALUE2Column As ModelColumn(Of String, String)

        ''' <summary>
        ''' The SHOW columns reuse names found elsewhere, such as ORIGIN, VORGUNTERBEZ and
        ''' BEZEICHNUNG, yet each is a separate String column in the VGART group.
        ''' </summary>
        Protected _VGART_SHOWORIGINColumn As ModelColumn(Of String, String)

        Protected _VGART_SHOWVORGUNTERBEZColumn As ModelColumn(Of String, String)

        Protected _VGART_SHOWBEZEICHNUNGColumn As ModelColumn(Of String, String)

        Protected _VGART_VALUEDBColumn As ModelColumn(Of String, String)

        Protected _VGART_VALUEFICColumn As ModelColumn(Of String, String)

        Protected _VGART_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

        Protected _VGART_VALUEQMODEColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' VGARTGEBZAHLER has six columns and adds only VALUE1. It is a group of its own, apart
        ''' from both VGART and GEBZAHLER.
        ''' </summary>
        Protected _VGARTGEBZAHLER_VALUEColumn As ModelColumn(Of String, String)

        Protected _VGARTGEBZAHLER_VALUE1Column As ModelColumn(Of String, String)

        Protected _VGARTGEBZAHLER_VALUEDBColumn As ModelColumn(Of String, String)

        Protected _VGARTGEBZAHLER_VALUEFICColumn As ModelColumn(Of String, String)

        Protected _VGARTGEBZAHLER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

        Protected _VGARTGEBZAHLER_VALUEQMODEColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' VORGUNTERBEZ ends the list with the five basic suffixes. A new group follows the same
        ''' pattern: one field per suffix, each with String, String type arguments.
        ''' </summary>
        Protected _VORGUNTERBEZ_VALUEColumn As ModelColumn(Of String, String)

        Protected _VORGUNTERBEZ_VALUEDBColumn As ModelColumn(Of String, String)

        Protected _VORGUNTERBEZ_VALUEFICColumn As ModelColumn(Of String, String)

        Protected _VORGUNTERBEZ_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

        Protected _VORGUNTERBEZ_VALUEQMODEColumn As ModelColumn(Of String, String)
    End Class


End Namespace
