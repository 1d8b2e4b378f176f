' Declares a ModelView named "TAXA_BV_BTRCODEIDBER" that holds a set of string-typed column fields
' and offers five constructors. Each constructor forwards the same fixed name to the base class,
' so every instance carries that name however it is built. One constructor binds the view directly
' to a BV_BTRCODEIDBERTable. The other four attach it beneath a parent row through a
' ModelRelation; that parent is either a row view or a table row, of TAXAView or of this view's
' own types. The column fields come in groups that share a stem and differ only by suffix, and
' they are protected so that derived classes can reach them.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.TAXA
    Partial Public Class BV_BTRCODEIDBERView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Starts the group for the BV_BTRCODEIDBER_ID stem, which has a plain column plus FIC,
        ''' QMODE, INFOCONDPARAM and DB variants. Every later stem repeats this five-suffix pattern,
        ''' and every field is a ModelColumn with String as both type arguments.
        ''' </summary>
        Protected _BV_BTRCODEIDBER_IDColumn As ModelColumn(Of String, String)

        Protected _BV_BTRCODEIDBER_IDFICColumn As ModelColumn(Of String, String)

        Protected _BV_BTRCODEIDBER_IDQMODEColumn As ModelColumn(Of String, String)

        Protected _BV_BTRCODEIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)

        Protected _BV_BTRCODEIDBER_IDDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' From here on, each stem ends in IDBER_VALUE instead of carrying the view's own name, but
        ''' the suffix pattern stays the same.
        ''' </summary>
        Protected _BTRCODEIDBER_VALUEColumn As ModelColumn(Of String, String)

        Protected _BTRCODEIDBER_VALUEFICColumn As ModelColumn(Of String, String)

        Protected _BTRCODEIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)

        Protected _BTRCODEIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

        Protected _BTRCODEIDBER_VALUEDBColumn As ModelColumn(Of String, String)

        Protected _ABRCODEIDBER_VALUEColumn As ModelColumn(Of String, String)

        Protected _ABRCODEIDBER_VALUEFICColumn As ModelColumn(Of String, String)

        Protected _ABRCODEIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)

        Protected _ABRCODEIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

        Protected _ABRCODEIDBER_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' A sixth column with a VALUE1 suffix, outside the five-suffix pattern. Only this stem and
        ''' the UIDBEAIDBER stem have one.
        ''' </summary>
        Protected _ABRCODEIDBER_VALUE1Column As ModelColumn(Of String, String)

        Protected _FAKTORIDBER_VALUEColumn As ModelColumn(Of String, String)

        Protected _FAKTORIDBER_VALUEFICColumn As ModelColumn(Of String, String)

        Protected _FAKTORIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)

        Protected _FAKTORIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

        Protected _FAKTORIDBER_VALUEDBColumn As ModelColumn(Of String, String)

        Protected _FREMDWBTRIDBER_VALUEColumn As ModelColumn(Of String, String)

        Protected _FREMDWBTRIDBER_VALUEFICColumn As ModelColumn(Of String, String)

        Protected _FREMDWBTRIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)

        Protected _FREMDWBTRIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

        Protected _FREMDWBTRIDBER_VALUEDBColumn As ModelColumn(Of String, String)

        Protected _FREMDWSLIDBER_VALUEColumn As ModelColumn(Of String, String)

        Protected _FREMDWSLIDBER_VALUEFICColumn As ModelColumn(Of String, String)

        Protected _FREMDWSLIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)

        Protected _FREMDWSLIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

        Protected _FREMDWSLIDBER_VALUEDBColumn As ModelColumn(Of String, String)

        Protected _IDCODEIDBER_VALUEColumn As ModelColumn(Of String, String)

        Protected _IDCODEIDBER_VALUEFICColumn As ModelColumn(Of String, String)

        Protected _IDCODEIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)

        Protected _IDCODEIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

        Protected _IDCODEIDBER_VALUEDBColumn As ModelColumn(Of String, String)

        Protected _RGWBTRIDBER_VALUEColumn As ModelColumn(Of String, String)

        Protected _RGWBTRIDBER_VALUEFICColumn As ModelColumn(Of String, String)

        Protected _RGWBTRIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)

        Protected _RGWBTRIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

        Protected _RGWBTRIDBER_VALUEDBColumn As ModelColumn(Of String, String)

        Protected _UIDBEAIDBER_VALUEColumn As ModelColumn(Of String, String)

        Protected _UIDBEAIDBER_VALUEFICColumn As ModelColumn(Of String, String)

        Protected _UIDBEAIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)

        Protected _UIDBEAIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

        Protected _UIDBEAIDBER_VALUEDBColumn As ModelColumn(Of String, String)

        Protected _UIDBEAIDBER_VALUE1Column As ModelColumn(Of String, String)

        Protected _WFAKTORNACHEUROIDBER_VALUEColumn As ModelColumn(Of String, String)

        Protected _WFAKTORNACHEUROIDBER_VALUEFICColumn As ModelColumn(Of String, String)

        Protected _WFAKTORNACHEUROIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)

        Protected _WFAKTORNACHEUROIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

        Protected _WFAKTORNACHEUROIDBER_VALUEDBColumn As ModelColumn(Of String, String)

        Protected _WFAKTORVONEUROIDBER_VALUEColumn As ModelColumn(Of String, String)

        Protected _WFAKTORVONEUROIDBER_VALUEFICColumn As ModelColumn(Of String, String)

        Protected _WFAKTORVONEUROIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)

        Protected _WFAKTORVONEUROIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

        Protected _WFAKTORVONEUROIDBER_VALUEDBColumn As ModelColumn(Of String, String)

        Protected _WKURSNACHEUROIDBER_VALUEColumn As ModelColumn(Of String, String)

        Protected _WKURSNACHEUROIDBER_VALUEFICColumn As ModelColumn(Of String, String)

        Protected _WKURSNACHEUROIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)

        Protected _WKURSNACHEUROIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

        Protected _WKURSNACHEUROIDBER_VALUEDBColumn As ModelColumn(Of String, String)

        Protected _WKURSVONEUROIDBER_VALUEColumn As ModelColumn(Of String, String)

        Protected _WKURSVONEUROIDBER_VALUEFICColumn As ModelColumn(Of String, String)

        Protected _WKURSVONEUROIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)

        Protected _WKURSVONEUROIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

        Protected _WKURSVONEUROIDBER_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Binds the view straight to a BV_BTRCODEIDBERTable, with no parent row or relation. The
        ''' name string here matches the one in each other constructor, so editing it in one place
        ''' but not the others would give instances of the same class different names.
        ''' </summary>
        Public Sub New(mt As BV_BTRCODEIDBERView.BV_BTRCODEIDBERTable)
            MyBase.New("TAXA_BV_BTRCODEIDBER", mt)
        End Sub

        ''' <summary>
        ''' Builds the view under a TAXA row view. The parent row and relation go to the base class
        ''' unchanged, together with the fixed name.
        ''' </summary>
        Public Sub New(parentRow As TAXAView.TAXARowView, relation As ModelRelation)
            MyBase.New("TAXA_BV_BTRCODEIDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Same as the row-view overload but takes a TAXATable row, so a caller holding either form
        ''' of a TAXA row can build this view without converting it.
        ''' </summary>
        Public Sub New(parentRow As TAXAView.TAXATable.TAXARow, relation As ModelRelation)
            MyBase.New("TAXA_BV_BTRCODEIDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Lets a BV_BTRCODEIDBER row view act as the parent of another instance of this same view,
        ''' so the view can nest under itself through a relation.
        ''' </summary>
        Public Sub New(parentRow As BV_BTRCODEIDBERView.BV_BTRCODEIDBERRowView, relation As ModelRelation)
            MyBase.New("TAXA_BV_BTRCODEIDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Table-row counterpart of the self-parent overload. The compiler picks among the four
        ''' parent constructors only by the static type of parentRow.
        ''' </summary>
        Public Sub New(parentRow As BV_BTRCODEIDBERView.BV_BTRCODEIDBERTable.BV_BTRCODEIDBERRow, relation As ModelRelation)
            MyBase.New("TAXA_BV_BTRCODEIDBER", parentRow, relation)
        End Sub

    End Class
End Namespace
