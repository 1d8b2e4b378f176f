' Defines a view type over the "GEBO_BV_SECIDEL" model by extending ModelView with typed column
' fields and a set of constructors. Every constructor passes that same fixed name to the base
' class, so any view built here is tied to this one model whichever way it is created. A view can
' be built either directly from its table or as a child reached from a parent row through a
' relation. The column fields are protected and are not assigned by these constructors, so derived
' or partial code that reads them must not rely on the constructors having filled them.
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.GEBO
Partial Public Class BV_SECIDELView
    Inherits ObroFen.Data.Specialized.ModelView
    ''' <summary>
    ''' Columns come in groups of five per element: the plain value followed by its FIC, QMODE,
    ''' INFOCONDPARAM and DB variants, all typed ModelColumn(Of String, String). Eleven elements
    ''' follow this pattern from here to the end of the list. Adding an element means adding all
    ''' five fields in the same order so the layout stays consistent.
    ''' </summary>
    Protected _SECIDEL_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _SECIDEL_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _SECIDEL_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _SECIDEL_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _SECIDEL_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _MANKENNZEL_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _MANKENNZEL_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _MANKENNZEL_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _MANKENNZEL_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _MANKENNZEL_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _FAKTEL_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _FAKTEL_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _FAKTEL_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _FAKTEL_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _FAKTEL_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _ICDEL_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _ICDEL_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _ICDEL_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _ICDEL_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _ICDEL_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _BETRCDEL_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _BETRCDEL_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _BETRCDEL_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _BETRCDEL_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _BETRCDEL_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' This element's name contains a non-ASCII letter, which Visual Basic accepts in identifiers;
    ''' the source file must keep an encoding that preserves it, or every reference to these five
    ''' fields will stop compiling.
    ''' </summary>
    Protected _WÄHREL_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _WÄHREL_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _WÄHREL_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _WÄHREL_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _WÄHREL_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _UIDBEABER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _UIDBEABER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _UIDBEABER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _UIDBEABER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _UIDBEABER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' UIDBEABER is the only element with a sixth field, a second value column after its DB column,
    ''' so it breaks the five-per-element pattern used everywhere else.
    ''' </summary>
    Protected _UIDBEABER_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _ABRCDEL_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _ABRCDEL_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _ABRCDEL_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _ABRCDEL_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _ABRCDEL_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _TAXANLEL_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _TAXANLEL_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _TAXANLEL_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _TAXANLEL_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _TAXANLEL_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _KNDCODEBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _KNDCODEBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _KNDCODEBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _KNDCODEBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _KNDCODEBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _KNDAKTIVCDBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _KNDAKTIVCDBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _KNDAKTIVCDBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _KNDAKTIVCDBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _KNDAKTIVCDBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

    ''' <summary>
    ''' Builds a top-level view over a whole BV_SECIDELTable, with no parent row or relation to
    ''' narrow it.
    ''' </summary>
    Public Sub New(ByVal mt As BV_SECIDELTable)
        MyBase.New("GEBO_BV_SECIDEL", mt)
    End Sub

    ''' <summary>
    ''' Builds a child view whose rows come from following the given relation from a GEBO row that
    ''' is reached through its row view.
    ''' </summary>
    Public Sub New(ByVal parentRow As GEBOView.GEBORowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("GEBO_BV_SECIDEL", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same as the row-view overload above, but it starts from a GEBO row taken directly from the
    ''' table rather than from a row view; both pass the same name and arguments to the base
    ''' constructor.
    ''' </summary>
    Public Sub New(ByVal parentRow As GEBOView.GEBOTable.GEBORow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("GEBO_BV_SECIDEL", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Lets a BV_SECIDEL row view act as the parent of another BV_SECIDEL view, so the model can be
    ''' reached from itself through a relation, for example a nested level of the same data.
    ''' </summary>
    Public Sub New(ByVal parentRow As BV_SECIDELRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("GEBO_BV_SECIDEL", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Table-row counterpart of the overload above: the parent is a BV_SECIDEL row taken directly
    ''' from the table instead of from a view, and the fixed name is passed to the base constructor
    ''' unchanged.
    ''' </summary>
    Public Sub New(ByVal parentRow As BV_SECIDELTable.BV_SECIDELRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("GEBO_BV_SECIDEL", parentRow, relation)
    End Sub
End Class
End Namespace
