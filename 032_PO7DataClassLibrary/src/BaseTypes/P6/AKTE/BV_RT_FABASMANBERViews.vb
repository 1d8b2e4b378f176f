' Defines a view type for the AKTE_BV_RT_FABASMANBER model on top of ModelView, holding one
' protected string column slot per exposed field and handing all construction to the base class.
' The fields come in groups of five per base name: the value itself and its FIC, QMODE,
' INFOCONDPARAM and DB variants, always in that order. Each constructor passes the same fixed
' model name to the base. Along with the name, it passes either a BV_RT_FABASMANBERTable or a
' parent row plus a ModelRelation, so every instance is bound to that one name however it is
' built.
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.AKTE
Partial Public Class BV_RT_FABASMANBERView
    Inherits ModelView

    ''' <summary>
    ''' The five BV_RT_FABASMANBER_ID fields form the identifier group. Like every column field
    ''' here, they are typed ModelColumn(Of String, String), and none of the constructors below
    ''' assigns them.
    ''' </summary>
    Protected _BV_RT_FABASMANBER_IDColumn As ModelColumn(Of String, String)
    Protected _BV_RT_FABASMANBER_IDFICColumn As ModelColumn(Of String, String)
    Protected _BV_RT_FABASMANBER_IDQMODEColumn As ModelColumn(Of String, String)
    Protected _BV_RT_FABASMANBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _BV_RT_FABASMANBER_IDDBColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' From here on, each RT_ name repeats the same five suffixes in the same order as the
    ''' identifier group, which makes a missing or misspelled member of a group easy to spot by
    ''' comparison.
    ''' </summary>
    Protected _RT_FABASMANBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _RT_FABASMANBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _RT_FABASMANBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _RT_FABASMANBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _RT_FABASMANBER_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _RT_FABASSTGBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _RT_FABASSTGBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _RT_FABASSTGBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _RT_FABASSTGBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _RT_FABASSTGBER_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _RT_FABASDATBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _RT_FABASDATBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _RT_FABASDATBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _RT_FABASDATBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _RT_FABASDATBER_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _RT_LZBASMANBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _RT_LZBASMANBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _RT_LZBASMANBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _RT_LZBASMANBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _RT_LZBASMANBER_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _RT_LZBASSTGBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _RT_LZBASSTGBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _RT_LZBASSTGBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _RT_LZBASSTGBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _RT_LZBASSTGBER_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _RT_LZBASDATBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _RT_LZBASDATBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _RT_LZBASDATBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _RT_LZBASDATBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _RT_LZBASDATBER_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' LZENDMANBER and LZENDEBER, further down, are separate groups whose names differ only
    ''' slightly, so check which group a field belongs to before using it.
    ''' </summary>
    Protected _RT_LZENDMANBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _RT_LZENDMANBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _RT_LZENDMANBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _RT_LZENDMANBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _RT_LZENDMANBER_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _RT_LZZTDIFBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _RT_LZZTDIFBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _RT_LZZTDIFBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _RT_LZZTDIFBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _RT_LZZTDIFBER_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _RT_LZZTEINBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _RT_LZZTEINBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _RT_LZZTEINBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _RT_LZZTEINBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _RT_LZZTEINBER_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _RT_LZENDEBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _RT_LZENDEBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _RT_LZENDEBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _RT_LZENDEBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _RT_LZENDEBER_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' ZHLUEBERBER and the following ZHLUEBERIDBER are distinct groups that differ only by the ID
    ''' infix, so each of their five fields must be paired with the correct group.
    ''' </summary>
    Protected _RT_ZHLUEBERBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _RT_ZHLUEBERBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _RT_ZHLUEBERBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _RT_ZHLUEBERBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _RT_ZHLUEBERBER_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _RT_ZHLUEBERIDBER_VALUEColumn As ModelColumn(Of String, String)
    Protected _RT_ZHLUEBERIDBER_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _RT_ZHLUEBERIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _RT_ZHLUEBERIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _RT_ZHLUEBERIDBER_VALUEDBColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Builds the view directly over a table. The model name literal is repeated verbatim in all
    ''' five constructors, so changing it means editing each one.
    ''' </summary>
    Public Sub New(ByVal mt As BV_RT_FABASMANBERTable)
        MyBase.New("AKTE_BV_RT_FABASMANBER", mt)
    End Sub
    ''' <summary>
    ''' The parent-row overloads differ only in the parent's type, and each passes the relation to
    ''' the base unchanged. Overload resolution picks one by the argument's static type, so passing
    ''' Nothing untyped can be ambiguous.
    ''' </summary>
    Public Sub New(ByVal parentRow As AKTEView.AKTERowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("AKTE_BV_RT_FABASMANBER", parentRow, relation)
    End Sub
    ''' <summary>
    ''' Same as the overload above, but it takes the AKTE table-level row instead of its row view.
    ''' </summary>
    Public Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("AKTE_BV_RT_FABASMANBER", parentRow, relation)
    End Sub
    ''' <summary>
    ''' Accepts a row view of this same BV_RT_FABASMANBER type as the parent, so a view of this
    ''' model can be created from one of its own rows.
    ''' </summary>
    Public Sub New(ByVal parentRow As BV_RT_FABASMANBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("AKTE_BV_RT_FABASMANBER", parentRow, relation)
    End Sub
    ''' <summary>
    ''' Table-row counterpart of the overload above, with the same name and relation forwarded to
    ''' the base.
    ''' </summary>
    Public Sub New(ByVal parentRow As BV_RT_FABASMANBERTable.BV_RT_FABASMANBERRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("AKTE_BV_RT_FABASMANBER", parentRow, relation)
    End Sub

End Class

End Namespace
