' A view over the AKTE_AKTEST13 model that can be built either directly on its table or on a
' parent row through a relation. The class declares one protected column field per data member but
' assigns none of them here, so whatever sets them must run before a subclass reads them, or it
' will see Nothing. Every constructor hands the same name literal to ModelView, so all five
' constructors resolve to the same model whatever the starting point. The class is Partial, so
' other declarations of AKTEST13View may add members to it.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic

Namespace BaseTypes.PO.AKTE
    Partial Public Class AKTEST13View : Inherits ObroFen.Data.Specialized.ModelView
        ''' <summary>
        ''' The first five columns are the only ones typed Decimal in both type arguments. Every
        ''' column from here to the end of the list is String in both.
        ''' </summary>
        Protected _AKTEST13_BETEILColumn As ModelColumn(Of Decimal, Decimal)
        Protected _AKTEST13_ANTFAK1Column As ModelColumn(Of Decimal, Decimal)
        Protected _AKTEST13_ANTFAK2Column As ModelColumn(Of Decimal, Decimal)
        Protected _AKTEST13_ANTFAK3Column As ModelColumn(Of Decimal, Decimal)
        Protected _AKTEST13_ANTEILColumn As ModelColumn(Of Decimal, Decimal)
        ''' <summary>
        ''' The ERFID columns come as a set of five that share the base name: plain VALUE, then FIC,
        ''' QMODE, INFOCONDPARAM and DB. The ERFVIELZW groups below repeat exactly this suffix
        ''' order, so a column added to one group should be added to every group in the same
        ''' position.
        ''' </summary>
        Protected _ERFID_VALUEColumn As ModelColumn(Of String, String)
        Protected _ERFID_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _ERFID_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _ERFID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _ERFID_VALUEDBColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' ERFVIELZW1 through ERFVIELZW5 each have the same five suffixed columns as ERFID. That
        ''' gives 25 fields in this block.
        ''' </summary>
        Protected _ERFVIELZW1_VALUEColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW1_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW1_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW1_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW1_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW2_VALUEColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW2_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW2_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW2_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW2_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW3_VALUEColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW3_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW3_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW3_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW3_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW4_VALUEColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW4_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW4_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW4_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW4_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW5_VALUEColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW5_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW5_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW5_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW5_VALUEDBColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' The INFCPAR groups have eight columns each instead of five. After the usual five
        ''' suffixes they add VALUE1, VALUE2 and VALUE3. The five INFCPAR groups give 40 fields, and
        ''' the class declares 75 column fields in all.
        ''' </summary>
        Protected _ERFVIELZW1INFCPAR_VALUEColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW1INFCPAR_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW1INFCPAR_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW1INFCPAR_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW1INFCPAR_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW1INFCPAR_VALUE1Column As ModelColumn(Of String, String)
        Protected _ERFVIELZW1INFCPAR_VALUE2Column As ModelColumn(Of String, String)
        Protected _ERFVIELZW1INFCPAR_VALUE3Column As ModelColumn(Of String, String)
        Protected _ERFVIELZW2INFCPAR_VALUEColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW2INFCPAR_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW2INFCPAR_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW2INFCPAR_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW2INFCPAR_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW2INFCPAR_VALUE1Column As ModelColumn(Of String, String)
        Protected _ERFVIELZW2INFCPAR_VALUE2Column As ModelColumn(Of String, String)
        Protected _ERFVIELZW2INFCPAR_VALUE3Column As ModelColumn(Of String, String)
        Protected _ERFVIELZW3INFCPAR_VALUEColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW3INFCPAR_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW3INFCPAR_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW3INFCPAR_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW3INFCPAR_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW3INFCPAR_VALUE1Column As ModelColumn(Of String, String)
        Protected _ERFVIELZW3INFCPAR_VALUE2Column As ModelColumn(Of String, String)
        Protected _ERFVIELZW3INFCPAR_VALUE3Column As ModelColumn(Of String, String)
        Protected _ERFVIELZW4INFCPAR_VALUEColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW4INFCPAR_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW4INFCPAR_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW4INFCPAR_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW4INFCPAR_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW4INFCPAR_VALUE1Column As ModelColumn(Of String, String)
        Protected _ERFVIELZW4INFCPAR_VALUE2Column As ModelColumn(Of String, String)
        Protected _ERFVIELZW4INFCPAR_VALUE3Column As ModelColumn(Of String, String)
        Protected _ERFVIELZW5INFCPAR_VALUEColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW5INFCPAR_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW5INFCPAR_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW5INFCPAR_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW5INFCPAR_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW5INFCPAR_VALUE1Column As ModelColumn(Of String, String)
        Protected _ERFVIELZW5INFCPAR_VALUE2Column As ModelColumn(Of String, String)
        Protected _ERFVIELZW5INFCPAR_VALUE3Column As ModelColumn(Of String, String)

        ''' <summary>
        ''' This is the root form: the view is bound straight to an AKTEST13Table, with no parent
        ''' row and no relation.
        ''' </summary>
        Public Sub New(ByVal mt As AKTEST13Table)
            MyBase.New("AKTE_AKTEST13", mt)
        End Sub

        ''' <summary>
        ''' This overload and the next three pass a parent row together with a ModelRelation, and
        ''' ModelView receives the same model name each time. They differ only in the static type of
        ''' the parent they accept. The model name string appears in every constructor, so renaming
        ''' the model means editing all five literals identically.
        ''' </summary>
        Public Sub New(ByVal parentRow As AKTEView.AKTERowView, ByVal relation As ModelRelation)
            MyBase.New("AKTE_AKTEST13", parentRow, relation)
        End Sub

        ''' <summary>
        ''' This overload accepts the parent as a raw AKTEView.AKTETable.AKTERow rather than its
        ''' row-view wrapper from the overload above.
        ''' </summary>
        Public Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow, ByVal relation As ModelRelation)
            MyBase.New("AKTE_AKTEST13", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Here the parent is a row view of AKTEST13 itself, not of AKTE, so the relation passed in
        ''' connects this model to itself.
        ''' </summary>
        Public Sub New(ByVal parentRow As AKTEST13RowView, ByVal relation As ModelRelation)
            MyBase.New("AKTE_AKTEST13", parentRow, relation)
        End Sub

        ''' <summary>
        ''' This is the raw-row counterpart of the AKTEST13RowView overload above; it takes an
        ''' AKTEST13Table.AKTEST13Row as the parent.
        ''' </summary>
        Public Sub New(ByVal parentRow As AKTEST13Table.AKTEST13Row, ByVal relation As ModelRelation)
            MyBase.New("AKTE_AKTEST13", parentRow, relation)
        End Sub

    End Class

End Namespace
