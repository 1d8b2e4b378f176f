' Defines a model view named "P5AKTE_BV_ADRSBER" on top of ObroFen's ModelView base. The base
' receives that name together with either a source table, or a parent row and a relation. The
' class holds eleven groups of string-typed column handles, five per group, and they are Protected
' so derived code can reach them. The constructors do no work of their own: every overload
' forwards the same fixed name, so each instance is identified alike however it is created.
Namespace BaseTypes.PW.AKTEFHG
Partial Public Class BV_ADRSBERView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Each group covers one base field: the plain column, then its DB, FIC, INFOCONDPARAM and
    ''' QMODE variants, always in that order. All handles are ModelColumn(Of String, String), and as
    ''' reference fields they stay Nothing until assigned.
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
    ''' The ADRSFKTBER and ADRSIDPABER fields each come as both an _ID group and a _VALUE group, so
    ''' each has ten handles rather than five.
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
    ''' The last group has an RT_ prefix but uses the same type and the same five suffixes as the
    ''' others.
    ''' </summary>
    Protected _RT_ADRSKRZNAMEIDSBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _RT_ADRSKRZNAMEIDSBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _RT_ADRSKRZNAMEIDSBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _RT_ADRSKRZNAMEIDSBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _RT_ADRSKRZNAMEIDSBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

    ''' <summary>
    ''' Builds the view over a whole table. The constructor passes mt straight to the base with the
    ''' fixed name and does no check of its own, so a Nothing table reaches the base unchanged.
    ''' </summary>
    Public Sub New(mt As BV_ADRSBERTable)
        MyBase.New("P5AKTE_BV_ADRSBER", mt)
    End Sub

    ''' <summary>
    ''' Builds the view as the child set reached from a P5AKTE row view through the given relation.
    ''' The base receives the row, the relation and the fixed name.
    ''' </summary>
    Public Sub New(parentRow As P5AKTEView.P5AKTERowView, relation As ObroFen.Data.ModelRelation)
        MyBase.New("P5AKTE_BV_ADRSBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Works like the row-view overload but takes the P5AKTE table row, so a caller holding either
    ''' form of the parent row needs no conversion.
    ''' </summary>
    Public Sub New(parentRow As P5AKTEView.P5AKTETable.P5AKTERow, relation As ObroFen.Data.ModelRelation)
        MyBase.New("P5AKTE_BV_ADRSBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Takes a row view of this same BV_ADRSBER type as the parent, so the view can be opened
    ''' beneath one of its own rows through the given relation.
    ''' </summary>
    Public Sub New(parentRow As BV_ADRSBERRowView, relation As ObroFen.Data.ModelRelation)
        MyBase.New("P5AKTE_BV_ADRSBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Table-row form of the previous overload. All five constructors differ only in how the source
    ''' is passed in.
    ''' </summary>
    Public Sub New(parentRow As BV_ADRSBERTable.BV_ADRSBERRow, relation As ObroFen.Data.ModelRelation)
        MyBase.New("P5AKTE_BV_ADRSBER", parentRow, relation)
    End Sub

End Class
End Namespace
