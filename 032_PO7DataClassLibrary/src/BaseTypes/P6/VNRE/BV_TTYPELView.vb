' Declares BV_TTYPELView as a ModelView and holds the protected fields for its fifty view columns,
' five over the BV_TTYPEL table and five over each of its nine children. CreateColumns assigns the
' fields and the read-only column properties hand them out; BV_TTYPELRowView uses those properties
' on every get and set. The nested tables, the row view, the constructors and the column set-up
' belong to the same partial class.
Imports PatConstants
Imports ObroFen.Data.Generic
Namespace BaseTypes.P6.VNRE

    Partial Public Class BV_TTYPELView
        Inherits ObroFen.Data.Specialized.ModelView
        ' Field mapping
        Protected _BV_TTYPEL_IDColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' The first five fields wrap BV_TTYPELTable's ID, IDFIC, IDQMODE, IDINFOCONDPARAM and IDDB
        ''' under the prefix BV_TTYPEL_.
        ''' </summary>
        Protected _BV_TTYPEL_IDFICColumn As ModelColumn(Of String, String)
        Protected _BV_TTYPEL_IDQMODEColumn As ModelColumn(Of String, String)
        Protected _BV_TTYPEL_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _BV_TTYPEL_IDDBColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' From here on there are five fields per child, in the order TTYPEL, ANLAKTEL, TIDEL,
        ''' SIDEL, ETIDEL, DIDEL, IIDEL, RNDEL, ZDIFFEL, each wrapping that child's VALUE, VALUEFIC,
        ''' VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB.
        ''' </summary>
        Protected _TTYPEL_VALUEColumn As ModelColumn(Of String, String)
        Protected _TTYPEL_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _TTYPEL_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _TTYPEL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Each field stays Nothing until CreateColumns runs; being Protected, they can also be
        ''' read or assigned by subclasses.
        ''' </summary>
        Protected _TTYPEL_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _ANLAKTEL_VALUEColumn As ModelColumn(Of String, String)
        Protected _ANLAKTEL_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _ANLAKTEL_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _ANLAKTEL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _ANLAKTEL_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _TIDEL_VALUEColumn As ModelColumn(Of String, String)
        Protected _TIDEL_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _TIDEL_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _TIDEL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _TIDEL_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _SIDEL_VALUEColumn As ModelColumn(Of String, String)
        Protected _SIDEL_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _SIDEL_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _SIDEL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _SIDEL_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _ETIDEL_VALUEColumn As ModelColumn(Of String, String)
        Protected _ETIDEL_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _ETIDEL_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _ETIDEL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _ETIDEL_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _DIDEL_VALUEColumn As ModelColumn(Of String, String)
        Protected _DIDEL_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _DIDEL_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _DIDEL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _DIDEL_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _IIDEL_VALUEColumn As ModelColumn(Of String, String)
        Protected _IIDEL_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _IIDEL_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _IIDEL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _IIDEL_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _RNDEL_VALUEColumn As ModelColumn(Of String, String)
        Protected _RNDEL_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _RNDEL_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _RNDEL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _RNDEL_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _ZDIFFEL_VALUEColumn As ModelColumn(Of String, String)
        Protected _ZDIFFEL_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _ZDIFFEL_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _ZDIFFEL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' The last field, matching the last column CreateColumns adds.
        ''' </summary>
        Protected _ZDIFFEL_VALUEDBColumn As ModelColumn(Of String, String)
    
    End Class
    
End Namespace
