' Declares a model view over BV_KTOBERTable that holds fifty string-typed column references and
' offers five constructors, each handing the fixed view name "BUBE_BV_KTOBER" to the ModelView
' base. One constructor binds the view directly to a table. The other four bind it beneath a
' parent row through a ModelRelation. That parent row may come from BUBEView or from BV_KTOBERView
' itself, as either a row view or a table row.
Imports ObroFen.Data

Namespace BaseTypes.P6.BUBE
Partial Public Class BV_KTOBERView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Columns come in ten groups of five sharing one stem, with the suffixes none, FIC, QMODE,
    ''' INFOCONDPARAM and DB, all typed ModelColumn(Of String, String). This group is the first and
    ''' BUNETTOBER is the last. Being Protected, these fields are reachable from derived views, so
    ''' renaming one breaks any subclass that refers to it.
    ''' </summary>
    Protected _KTOSOLLBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _KTOSOLLBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _KTOSOLLBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _KTOSOLLBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _KTOSOLLBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _KTOHABENBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _KTOHABENBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _KTOHABENBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _KTOHABENBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _KTOHABENBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _BUBRUTTOBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _BUBRUTTOBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _BUBRUTTOBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _BUBRUTTOBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _BUBRUTTOBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _USTSLBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _USTSLBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _USTSLBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _USTSLBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _USTSLBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _USTBETRAGBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _USTBETRAGBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _USTBETRAGBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _USTBETRAGBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _USTBETRAGBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _USTKENSHBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _USTKENSHBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _USTKENSHBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _USTKENSHBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _USTKENSHBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _USTKTONRBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _USTKTONRBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _USTKTONRBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _USTKTONRBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _USTKTONRBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _KSTSOLLBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _KSTSOLLBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _KSTSOLLBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _KSTSOLLBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _KSTSOLLBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _KSTHABENBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _KSTHABENBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _KSTHABENBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _KSTHABENBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _KSTHABENBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' This is the last group, and it keeps the same suffix order as the others. Keeping each
    ''' stem's five fields adjacent in that order lets a reader check that a group is complete by
    ''' counting five lines.
    ''' </summary>
    Protected _BUNETTOBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _BUNETTOBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _BUNETTOBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _BUNETTOBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _BUNETTOBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

    ''' <summary>
    ''' Root constructor: the view is tied to the given table mt with no parent row. The view-name
    ''' string is repeated verbatim in every overload, so a change to it must be made in all five
    ''' constructors.
    ''' </summary>
    Public Sub New(ByVal mt As BV_KTOBERTable)
        MyBase.New("BUBE_BV_KTOBER", mt)
    End Sub

    ''' <summary>
    ''' Child constructors pass the parent row and the relation unchanged to the base, together with
    ''' the same view name. The four differ only in the parent's type, so the compiler chooses one
    ''' by the static type of the caller's row. A bare Nothing literal as parentRow matches all four
    ''' and is rejected as ambiguous.
    ''' </summary>
    Public Sub New(ByVal parentRow As PO7DataClassLibrary.BaseTypes.P6.BUBE.BUBEView.BUBERowView, relation As ModelRelation)
        MyBase.New("BUBE_BV_KTOBER", parentRow, relation)
    End Sub
    ''' <summary>
    ''' This overload matches the previous one but accepts the table-level BUBERow instead of its
    ''' row view.
    ''' </summary>
    Public Sub New(ByVal parentRow As PO7DataClassLibrary.BaseTypes.P6.BUBE.BUBEView.BUBETable.BUBERow, relation As ModelRelation)
        MyBase.New("BUBE_BV_KTOBER", parentRow, relation)
    End Sub
    ''' <summary>
    ''' A BV_KTOBERView row may itself be the parent, so views of this type can nest under one
    ''' another through the given relation.
    ''' </summary>
    Public Sub New(ByVal parentRow As PO7DataClassLibrary.BaseTypes.P6.BUBE.BV_KTOBERView.BV_KTOBERRowView, relation As ModelRelation)
        MyBase.New("BUBE_BV_KTOBER", parentRow, relation)
    End Sub
    ''' <summary>
    ''' This is the table-row form of the self-parent overload, for callers holding a BV_KTOBERRow
    ''' rather than its row view.
    ''' </summary>
    Public Sub New(ByVal parentRow As PO7DataClassLibrary.BaseTypes.P6.BUBE.BV_KTOBERView.BV_KTOBERTable.BV_KTOBERRow, relation As ModelRelation)
        MyBase.New("BUBE_BV_KTOBER", parentRow, relation)
    End Sub

End Class
End Namespace
