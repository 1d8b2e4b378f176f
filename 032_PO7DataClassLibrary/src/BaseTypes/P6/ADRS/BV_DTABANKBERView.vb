' Defines a ModelView over BV_DTABANKBER data that carries sixty protected string-to-string column
' fields and five constructors. Every constructor passes the base class the same view name,
' "ADRS_BV_DTABANKBER". One constructor binds the view directly to a table. The other four bind it
' beneath a parent row through a ModelRelation. That parent may be an ADRS row or a row of this
' same BV_DTABANKBER kind, given either as a row view or as a table row, so this view can sit
' under ADRS or under its own type. No field is assigned in this part of the class.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.ADRS

    Partial Public Class BV_DTABANKBERView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' The columns come in twelve blocks of five that share one stem and differ only by suffix:
        ''' VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB. Adding a stem means adding
        ''' all five fields to keep the blocks uniform. Being Protected, the fields are reachable
        ''' from derived views as well as from this class. With no initializer here, each one stays
        ''' Nothing until some code assigns it.
        ''' </summary>
        Protected _DTABANKBEZBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _DTABANKBEZBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _DTABANKBEZBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _DTABANKBEZBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _DTABANKBEZBER_VALUEDBColumn As ModelColumn(Of String, String)

        Protected _DTABANKSTRBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _DTABANKSTRBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _DTABANKSTRBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _DTABANKSTRBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _DTABANKSTRBER_VALUEDBColumn As ModelColumn(Of String, String)

        Protected _DTABANKORTBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _DTABANKORTBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _DTABANKORTBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _DTABANKORTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _DTABANKORTBER_VALUEDBColumn As ModelColumn(Of String, String)

        Protected _DTABANKLANDBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _DTABANKLANDBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _DTABANKLANDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _DTABANKLANDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _DTABANKLANDBER_VALUEDBColumn As ModelColumn(Of String, String)

        Protected _DTABANKBLZBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _DTABANKBLZBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _DTABANKBLZBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _DTABANKBLZBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _DTABANKBLZBER_VALUEDBColumn As ModelColumn(Of String, String)

        Protected _DTABANKKTONRBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _DTABANKKTONRBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _DTABANKKTONRBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _DTABANKKTONRBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _DTABANKKTONRBER_VALUEDBColumn As ModelColumn(Of String, String)

        Protected _DTABANKWSLBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _DTABANKWSLBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _DTABANKWSLBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _DTABANKWSLBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _DTABANKWSLBER_VALUEDBColumn As ModelColumn(Of String, String)

        Protected _DTAZAHLARTBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _DTAZAHLARTBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _DTAZAHLARTBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _DTAZAHLARTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _DTAZAHLARTBER_VALUEDBColumn As ModelColumn(Of String, String)

        Protected _DTAWEISUNGBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _DTAWEISUNGBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _DTAWEISUNGBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _DTAWEISUNGBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _DTAWEISUNGBER_VALUEDBColumn As ModelColumn(Of String, String)

        Protected _DTAKOSTVERBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _DTAKOSTVERBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _DTAKOSTVERBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _DTAKOSTVERBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _DTAKOSTVERBER_VALUEDBColumn As ModelColumn(Of String, String)

        Protected _DTAMNDNRBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _DTAMNDNRBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _DTAMNDNRBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _DTAMNDNRBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _DTAMNDNRBER_VALUEDBColumn As ModelColumn(Of String, String)

        Protected _DTAMNDDTBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _DTAMNDDTBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _DTAMNDDTBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _DTAMNDDTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _DTAMNDDTBER_VALUEDBColumn As ModelColumn(Of String, String)


        ''' <summary>
        ''' Binds the view straight to a table, with no parent row or relation. The name string is
        ''' repeated in all five constructors, so renaming the view means editing each one.
        ''' </summary>
        Public Sub New(mt As BV_DTABANKBERTable)
            MyBase.New("ADRS_BV_DTABANKBER", mt)
        End Sub

        ''' <summary>
        ''' Attaches the view under an ADRS row view and hands the relation to the base constructor
        ''' unchanged, along with the same name.
        ''' </summary>
        Public Sub New(parentRow As ADRSView.ADRSRowView, relation As ModelRelation)
            MyBase.New("ADRS_BV_DTABANKBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Counterpart of the overload above for a plain ADRS table row instead of its row view.
        ''' The compiler picks between the two by the declared type of the argument.
        ''' </summary>
        Public Sub New(parentRow As ADRSView.ADRSTable.ADRSRow, relation As ModelRelation)
            MyBase.New("ADRS_BV_DTABANKBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Lets one BV_DTABANKBER view be nested under a row view of the same kind, so parent and
        ''' child belong to one type.
        ''' </summary>
        Public Sub New(parentRow As BV_DTABANKBERRowView, relation As ModelRelation)
            MyBase.New("ADRS_BV_DTABANKBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Table-row counterpart of the self-nesting overload above, taking a BV_DTABANKBER row
        ''' directly rather than a row view.
        ''' </summary>
        Public Sub New(parentRow As BV_DTABANKBERTable.BV_DTABANKBERRow, relation As ModelRelation)
            MyBase.New("ADRS_BV_DTABANKBER", parentRow, relation)
        End Sub

    End Class


End Namespace
