' Builds a model view derived from ObroFen.Data.Specialized.ModelView whose column handles are all
' ModelColumn(Of String, String). Every constructor gives the base the same view name,
' "P5AKTE_BV_ADRSBER". A view is created either from its own BV_ADRSBERTable or from a parent row
' plus a ModelRelation. The parent can be a P5AKTE row or a row of this same view, as a row view
' or as a table row. The column handles are protected fields, so derived classes can reach them
' directly.
Namespace BaseTypes.PW.AKTEFHGIIS
Partial Public Class BV_ADRSBERView
    Inherits ObroFen.Data.Specialized.ModelView
#Region "Members"
    ''' <summary>
    ''' Each logical column is stored as five fields with a shared stem, in a fixed order: the plain
    ''' handle, then the DB, FIC, INFOCONDPARAM and QMODE variants. Eleven stems give 55 fields in
    ''' all. Adding a column to this view means adding all five fields in the same pattern.
    ''' </summary>
    Protected _ADRSANGBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _ADRSANGBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _ADRSANGBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _ADRSANGBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _ADRSANGBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _ADRSAPBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _ADRSAPBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _ADRSAPBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _ADRSAPBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _ADRSAPBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _ADRSBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _ADRSBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _ADRSBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _ADRSBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _ADRSBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' FKTBER and IDPABER are the only stems with both an _ID group and a _VALUE group. Every other
    ''' stem here has only a _VALUE group.
    ''' </summary>
    Protected _ADRSFKTBER_IDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _ADRSFKTBER_IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _ADRSFKTBER_IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _ADRSFKTBER_IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _ADRSFKTBER_IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _ADRSFKTBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _ADRSFKTBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _ADRSFKTBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _ADRSFKTBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _ADRSFKTBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' The IDPABER stem has the same ten-field layout as FKTBER above: five _ID handles followed by
    ''' five _VALUE handles.
    ''' </summary>
    Protected _ADRSIDPABER_IDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _ADRSIDPABER_IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _ADRSIDPABER_IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _ADRSIDPABER_IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _ADRSIDPABER_IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _ADRSIDPABER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _ADRSIDPABER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _ADRSIDPABER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _ADRSIDPABER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _ADRSIDPABER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _ADRSPOSTARTBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _ADRSPOSTARTBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _ADRSPOSTARTBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _ADRSPOSTARTBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _ADRSPOSTARTBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _ADRSRABER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _ADRSRABER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _ADRSRABER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _ADRSRABER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _ADRSRABER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _ADRSSZBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _ADRSSZBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _ADRSSZBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _ADRSSZBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _ADRSSZBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' This is the only stem that starts with RT_ rather than ADRS. It still follows the same
    ''' five-field layout as the others.
    ''' </summary>
    Protected _RT_ADRSKRZNAMEIDSBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _RT_ADRSKRZNAMEIDSBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _RT_ADRSKRZNAMEIDSBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _RT_ADRSKRZNAMEIDSBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _RT_ADRSKRZNAMEIDSBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
#End Region
#Region "Constructor"
    ''' <summary>
    ''' Builds the view from its own table, with no parent row and no relation. The name literal is
    ''' repeated in all five constructors, so renaming the view means changing each of them.
    ''' </summary>
    Sub New(ByVal mt As BV_ADRSBERView.BV_ADRSBERTable)
        MyBase.New("P5AKTE_BV_ADRSBER", mt)
    End Sub
    ''' <summary>
    ''' The parent here is a P5AKTE row view. The base receives the name, that parent and the
    ''' relation, in that order.
    ''' </summary>
    Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("P5AKTE_BV_ADRSBER", parentRow, relation)
    End Sub
    ''' <summary>
    ''' Same as the overload above, except that the P5AKTE parent is a table row rather than a row
    ''' view.
    ''' </summary>
    Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("P5AKTE_BV_ADRSBER", parentRow, relation)
    End Sub
    ''' <summary>
    ''' The parent here is a row view of this same view. This lets one BV_ADRSBER row act as the
    ''' parent of another BV_ADRSBER view through the given relation.
    ''' </summary>
    Sub New(ByVal parentRow As BV_ADRSBERView.BV_ADRSBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("P5AKTE_BV_ADRSBER", parentRow, relation)
    End Sub
    ''' <summary>
    ''' Table-row form of the self-parent overload above. All four parent-based constructors pass
    ''' the same name, parent and relation in the same order; only the declared type of the parent
    ''' differs.
    ''' </summary>
    Sub New(ByVal parentRow As BV_ADRSBERView.BV_ADRSBERTable.BV_ADRSBERRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("P5AKTE_BV_ADRSBER", parentRow, relation)
    End Sub
#End Region

End Class
End Namespace
