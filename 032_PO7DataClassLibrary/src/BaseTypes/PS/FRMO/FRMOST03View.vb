' Declares the column fields and the constructors of a model view built on
' ObroFen.Data.Specialized.ModelView that is always tied to the fixed source name "FRMO_FRMOST03".
' Each constructor hands that same name to the base constructor, together with either an
' FRMOST03Table or a parent row and a ModelRelation, and does nothing else. The class is Partial,
' so other declarations of FRMOST03View can add members that use the 151 protected ModelColumn(Of
' String, String) fields declared here. Those fields form one single column, then five groups of
' 28 with a CHECKID prefix, then two groups of five with a DCSIGN prefix.
Imports System.Xml.Serialization
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.TypeHandlers
Imports PO7DataClassLibrary.DataModel
Imports PO7DataClassLibrary.BaseTypes.PS.FRMO

Namespace BaseTypes.PS.FRMO

    Partial Public Class FRMOST03View
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' The only field outside the grouped pattern. Its name ends in DATE, yet it is declared
        ''' with String for both type arguments like every other column here. Any date parsing or
        ''' formatting therefore cannot come from this declaration and has to happen wherever the
        ''' column is read or written.
        ''' </summary>
        Protected _FRMOST03_DCSIGNTARGETDATEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' First of five CHECKID groups with identical layout: a bare _VALUE column, then the FIC,
        ''' QMODE, INFOCONDPARAM and DB variants, then _VALUE1 through _VALUE23. That makes 28
        ''' fields per group. Code that walks one group by suffix can be reused for the others only
        ''' while all five keep exactly this suffix set and numbering. Adding or removing a numbered
        ''' slot in one group breaks that symmetry.
        ''' </summary>
        Protected _CHECKIDAREA_VALUEColumn As ModelColumn(Of String, String)
        Protected _CHECKIDAREA_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _CHECKIDAREA_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _CHECKIDAREA_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _CHECKIDAREA_VALUEDBColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' The numbered slots run from 1 to 23 without gaps. A loop over a group that builds names
        ''' from an index should use the range 1 to 23 and must not start at 0; the unnumbered
        ''' _VALUE column sits before the numbered slots and is not part of the sequence.
        ''' </summary>
        Protected _CHECKIDAREA_VALUE1Column As ModelColumn(Of String, String)
        Protected _CHECKIDAREA_VALUE2Column As ModelColumn(Of String, String)
        Protected _CHECKIDAREA_VALUE3Column As ModelColumn(Of String, String)
        Protected _CHECKIDAREA_VALUE4Column As ModelColumn(Of String, String)
        Protected _CHECKIDAREA_VALUE5Column As ModelColumn(Of String, String)
        Protected _CHECKIDAREA_VALUE6Column As ModelColumn(Of String, String)
        Protected _CHECKIDAREA_VALUE7Column As ModelColumn(Of String, String)
        Protected _CHECKIDAREA_VALUE8Column As ModelColumn(Of String, String)
        Protected _CHECKIDAREA_VALUE9Column As ModelColumn(Of String, String)
        Protected _CHECKIDAREA_VALUE10Column As ModelColumn(Of String, String)
        Protected _CHECKIDAREA_VALUE11Column As ModelColumn(Of String, String)
        Protected _CHECKIDAREA_VALUE12Column As ModelColumn(Of String, String)
        Protected _CHECKIDAREA_VALUE13Column As ModelColumn(Of String, String)
        Protected _CHECKIDAREA_VALUE14Column As ModelColumn(Of String, String)
        Protected _CHECKIDAREA_VALUE15Column As ModelColumn(Of String, String)
        Protected _CHECKIDAREA_VALUE16Column As ModelColumn(Of String, String)
        Protected _CHECKIDAREA_VALUE17Column As ModelColumn(Of String, String)
        Protected _CHECKIDAREA_VALUE18Column As ModelColumn(Of String, String)
        Protected _CHECKIDAREA_VALUE19Column As ModelColumn(Of String, String)
        Protected _CHECKIDAREA_VALUE20Column As ModelColumn(Of String, String)
        Protected _CHECKIDAREA_VALUE21Column As ModelColumn(Of String, String)
        Protected _CHECKIDAREA_VALUE22Column As ModelColumn(Of String, String)
        Protected _CHECKIDAREA_VALUE23Column As ModelColumn(Of String, String)
        ''' <summary>
        ''' Second CHECKID group. It uses the same 28-field layout as the CHECKIDAREA group above,
        ''' from the bare _VALUE column through _VALUE23.
        ''' </summary>
        Protected _CHECKIDBUSINESSUNIT_VALUEColumn As ModelColumn(Of String, String)
        Protected _CHECKIDBUSINESSUNIT_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _CHECKIDBUSINESSUNIT_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _CHECKIDBUSINESSUNIT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _CHECKIDBUSINESSUNIT_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _CHECKIDBUSINESSUNIT_VALUE1Column As ModelColumn(Of String, String)
        Protected _CHECKIDBUSINESSUNIT_VALUE2Column As ModelColumn(Of String, String)
        Protected _CHECKIDBUSINESSUNIT_VALUE3Column As ModelColumn(Of String, String)
        Protected _CHECKIDBUSINESSUNIT_VALUE4Column As ModelColumn(Of String, String)
        Protected _CHECKIDBUSINESSUNIT_VALUE5Column As ModelColumn(Of String, String)
        Protected _CHECKIDBUSINESSUNIT_VALUE6Column As ModelColumn(Of String, String)
        Protected _CHECKIDBUSINESSUNIT_VALUE7Column As ModelColumn(Of String, String)
        Protected _CHECKIDBUSINESSUNIT_VALUE8Column As ModelColumn(Of String, String)
        Protected _CHECKIDBUSINESSUNIT_VALUE9Column As ModelColumn(Of String, String)
        Protected _CHECKIDBUSINESSUNIT_VALUE10Column As ModelColumn(Of String, String)
        Protected _CHECKIDBUSINESSUNIT_VALUE11Column As ModelColumn(Of String, String)
        Protected _CHECKIDBUSINESSUNIT_VALUE12Column As ModelColumn(Of String, String)
        Protected _CHECKIDBUSINESSUNIT_VALUE13Column As ModelColumn(Of String, String)
        Protected _CHECKIDBUSINESSUNIT_VALUE14Column As ModelColumn(Of String, String)
        Protected _CHECKIDBUSINESSUNIT_VALUE15Column As ModelColumn(Of String, String)
        Protected _CHECKIDBUSINESSUNIT_VALUE16Column As ModelColumn(Of String, String)
        Protected _CHECKIDBUSINESSUNIT_VALUE17Column As ModelColumn(Of String, String)
        Protected _CHECKIDBUSINESSUNIT_VALUE18Column As ModelColumn(Of String, String)
        Protected _CHECKIDBUSINESSUNIT_VALUE19Column As ModelColumn(Of String, String)
        Protected _CHECKIDBUSINESSUNIT_VALUE20Column As ModelColumn(Of String, String)
        Protected _CHECKIDBUSINESSUNIT_VALUE21Column As ModelColumn(Of String, String)
        Protected _CHECKIDBUSINESSUNIT_VALUE22Column As ModelColumn(Of String, String)
        Protected _CHECKIDBUSINESSUNIT_VALUE23Column As ModelColumn(Of String, String)
        ''' <summary>
        ''' Third CHECKID group, with the same 28 fields in the same suffix order as the two groups
        ''' before it.
        ''' </summary>
        Protected _CHECKIDDEPARTMENT_VALUEColumn As ModelColumn(Of String, String)
        Protected _CHECKIDDEPARTMENT_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _CHECKIDDEPARTMENT_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _CHECKIDDEPARTMENT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _CHECKIDDEPARTMENT_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _CHECKIDDEPARTMENT_VALUE1Column As ModelColumn(Of String, String)
        Protected _CHECKIDDEPARTMENT_VALUE2Column As ModelColumn(Of String, String)
        Protected _CHECKIDDEPARTMENT_VALUE3Column As ModelColumn(Of String, String)
        Protected _CHECKIDDEPARTMENT_VALUE4Column As ModelColumn(Of String, String)
        Protected _CHECKIDDEPARTMENT_VALUE5Column As ModelColumn(Of String, String)
        Protected _CHECKIDDEPARTMENT_VALUE6Column As ModelColumn(Of String, String)
        Protected _CHECKIDDEPARTMENT_VALUE7Column As ModelColumn(Of String, String)
        Protected _CHECKIDDEPARTMENT_VALUE8Column As ModelColumn(Of String, String)
        Protected _CHECKIDDEPARTMENT_VALUE9Column As ModelColumn(Of String, String)
        Protected _CHECKIDDEPARTMENT_VALUE10Column As ModelColumn(Of String, String)
        Protected _CHECKIDDEPARTMENT_VALUE11Column As ModelColumn(Of String, String)
        Protected _CHECKIDDEPARTMENT_VALUE12Column As ModelColumn(Of String, String)
        Protected _CHECKIDDEPARTMENT_VALUE13Column As ModelColumn(Of String, String)
        Protected _CHECKIDDEPARTMENT_VALUE14Column As ModelColumn(Of String, String)
        Protected _CHECKIDDEPARTMENT_VALUE15Column As ModelColumn(Of String, String)
        Protected _CHECKIDDEPARTMENT_VALUE16Column As ModelColumn(Of String, String)
        Protected _CHECKIDDEPARTMENT_VALUE17Column As ModelColumn(Of String, String)
        Protected _CHECKIDDEPARTMENT_VALUE18Column As ModelColumn(Of String, String)
        Protected _CHECKIDDEPARTMENT_VALUE19Column As ModelColumn(Of String, String)
        Protected _CHECKIDDEPARTMENT_VALUE20Column As ModelColumn(Of String, String)
        Protected _CHECKIDDEPARTMENT_VALUE21Column As ModelColumn(Of String, String)
        Protected _CHECKIDDEPARTMENT_VALUE22Column As ModelColumn(Of String, String)
        Protected _CHECKIDDEPARTMENT_VALUE23Column As ModelColumn(Of String, String)
        ''' <summary>
        ''' Fourth CHECKID group, again 28 fields that follow the identical suffix order.
        ''' </summary>
        Protected _CHECKIDFIRM_VALUEColumn As ModelColumn(Of String, String)
        Protected _CHECKIDFIRM_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _CHECKIDFIRM_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _CHECKIDFIRM_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _CHECKIDFIRM_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _CHECKIDFIRM_VALUE1Column As ModelColumn(Of String, String)
        Protected _CHECKIDFIRM_VALUE2Column As ModelColumn(Of String, String)
        Protected _CHECKIDFIRM_VALUE3Column As ModelColumn(Of String, String)
        Protected _CHECKIDFIRM_VALUE4Column As ModelColumn(Of String, String)
        Protected _CHECKIDFIRM_VALUE5Column As ModelColumn(Of String, String)
        Protected _CHECKIDFIRM_VALUE6Column As ModelColumn(Of String, String)
        Protected _CHECKIDFIRM_VALUE7Column As ModelColumn(Of String, String)
        Protected _CHECKIDFIRM_VALUE8Column As ModelColumn(Of String, String)
        Protected _CHECKIDFIRM_VALUE9Column As ModelColumn(Of String, String)
        Protected _CHECKIDFIRM_VALUE10Column As ModelColumn(Of String, String)
        Protected _CHECKIDFIRM_VALUE11Column As ModelColumn(Of String, String)
        Protected _CHECKIDFIRM_VALUE12Column As ModelColumn(Of String, String)
        Protected _CHECKIDFIRM_VALUE13Column As ModelColumn(Of String, String)
        Protected _CHECKIDFIRM_VALUE14Column As ModelColumn(Of String, String)
        Protected _CHECKIDFIRM_VALUE15Column As ModelColumn(Of String, String)
        Protected _CHECKIDFIRM_VALUE16Column As ModelColumn(Of String, String)
        Protected _CHECKIDFIRM_VALUE17Column As ModelColumn(Of String, String)
        Protected _CHECKIDFIRM_VALUE18Column As ModelColumn(Of String, String)
        Protected _CHECKIDFIRM_VALUE19Column As ModelColumn(Of String, String)
        Protected _CHECKIDFIRM_VALUE20Column As ModelColumn(Of String, String)
        Protected _CHECKIDFIRM_VALUE21Column As ModelColumn(Of String, String)
        Protected _CHECKIDFIRM_VALUE22Column As ModelColumn(Of String, String)
        Protected _CHECKIDFIRM_VALUE23Column As ModelColumn(Of String, String)
        ''' <summary>
        ''' Fifth and last CHECKID group, ending at _VALUE23 on the final numbered line of the
        ''' block. Across the five groups that gives 5 × 28 = 140 CHECKID fields.
        ''' </summary>
        Protected _CHECKIDSPECIALISM_VALUEColumn As ModelColumn(Of String, String)
        Protected _CHECKIDSPECIALISM_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _CHECKIDSPECIALISM_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _CHECKIDSPECIALISM_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _CHECKIDSPECIALISM_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _CHECKIDSPECIALISM_VALUE1Column As ModelColumn(Of String, String)
        Protected _CHECKIDSPECIALISM_VALUE2Column As ModelColumn(Of String, String)
        Protected _CHECKIDSPECIALISM_VALUE3Column As ModelColumn(Of String, String)
        Protected _CHECKIDSPECIALISM_VALUE4Column As ModelColumn(Of String, String)
        Protected _CHECKIDSPECIALISM_VALUE5Column As ModelColumn(Of String, String)
        Protected _CHECKIDSPECIALISM_VALUE6Column As ModelColumn(Of String, String)
        Protected _CHECKIDSPECIALISM_VALUE7Column As ModelColumn(Of String, String)
        Protected _CHECKIDSPECIALISM_VALUE8Column As ModelColumn(Of String, String)
        Protected _CHECKIDSPECIALISM_VALUE9Column As ModelColumn(Of String, String)
        Protected _CHECKIDSPECIALISM_VALUE10Column As ModelColumn(Of String, String)
        Protected _CHECKIDSPECIALISM_VALUE11Column As ModelColumn(Of String, String)
        Protected _CHECKIDSPECIALISM_VALUE12Column As ModelColumn(Of String, String)
        Protected _CHECKIDSPECIALISM_VALUE13Column As ModelColumn(Of String, String)
        Protected _CHECKIDSPECIALISM_VALUE14Column As ModelColumn(Of String, String)
        Protected _CHECKIDSPECIALISM_VALUE15Column As ModelColumn(Of String, String)
        Protected _CHECKIDSPECIALISM_VALUE16Column As ModelColumn(Of String, String)
        Protected _CHECKIDSPECIALISM_VALUE17Column As ModelColumn(Of String, String)
        Protected _CHECKIDSPECIALISM_VALUE18Column As ModelColumn(Of String, String)
        Protected _CHECKIDSPECIALISM_VALUE19Column As ModelColumn(Of String, String)
        Protected _CHECKIDSPECIALISM_VALUE20Column As ModelColumn(Of String, String)
        Protected _CHECKIDSPECIALISM_VALUE21Column As ModelColumn(Of String, String)
        Protected _CHECKIDSPECIALISM_VALUE22Column As ModelColumn(Of String, String)
        Protected _CHECKIDSPECIALISM_VALUE23Column As ModelColumn(Of String, String)
        ''' <summary>
        ''' The DCSIGN groups carry only the five unnumbered variants (_VALUE, FIC, QMODE,
        ''' INFOCONDPARAM, DB) and no numbered slots. Code written for the CHECKID layout that also
        ''' expects _VALUE1 and above will find no such fields here.
        ''' </summary>
        Protected _DCSIGNINFORM_VALUEColumn As ModelColumn(Of String, String)
        Protected _DCSIGNINFORM_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _DCSIGNINFORM_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _DCSIGNINFORM_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _DCSIGNINFORM_VALUEDBColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Second DCSIGN group, the same five variants as DCSIGNINFORM. Together with the 140
        ''' CHECKID fields and the single date-named field, this gives 1 + 140 + 10 = 151 column
        ''' fields in this declaration.
        ''' </summary>
        Protected _DCSIGNKOMUPATTERN_VALUEColumn As ModelColumn(Of String, String)
        Protected _DCSIGNKOMUPATTERN_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _DCSIGNKOMUPATTERN_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _DCSIGNKOMUPATTERN_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _DCSIGNKOMUPATTERN_VALUEDBColumn As ModelColumn(Of String, String)

        '''<summary>
        ''' Standard (liest immer aus FRMO_FRMOST03) View
        ''' </summary>
        Public Sub New(ByVal mt As FRMOST03Table)
            ' Standalone form: the table is passed straight through with the fixed name and no
            ' parent row or relation. The same literal appears in all five constructors. Changing
            ' it in only some of them would make instances of one class refer to different sources
            ' depending on which overload built them.
            MyBase.New("FRMO_FRMOST03", mt)
        End Sub

        '''<summary>
        ''' View für Relation ('hängt" an row)
        ''' </summary>
        Public Sub New(ByVal parentRow As FRMOView.FRMORowView, ByVal relation As ModelRelation)
            ' Relation form whose parent is a row view of FRMOView. The parent row and relation go
            ' to the base constructor unchanged, alongside the same fixed name used everywhere
            ' else in this class.
            MyBase.New("FRMO_FRMOST03", parentRow, relation)
        End Sub

        '''<summary>
        ''' View für Relation ('hängt" an row)
        ''' </summary>
        Public Sub New(ByVal parentRow As FRMOView.FRMOTable.FRMORow, ByVal relation As ModelRelation)
            ' Same as the row-view overload above, but it accepts the table row type nested in
            ' FRMOView.FRMOTable. The compiler chooses between the two by the static type of the
            ' argument, and both lead to the same base call.
            MyBase.New("FRMO_FRMOST03", parentRow, relation)
        End Sub

        '''<summary>
        ''' View für Relation ('hängt" an row)
        ''' </summary>
        Public Sub New(ByVal parentRow As FRMOST03RowView, ByVal relation As ModelRelation)
            ' Relation form in which the parent is a row view of this same FRMOST03 family, so a
            ' view of this class can hang off another FRMOST03 row. The name passed on is still
            ' "FRMO_FRMOST03", the same as for FRMO parents.
            MyBase.New("FRMO_FRMOST03", parentRow, relation)
        End Sub

        '''<summary>
        ''' View für Relation ('hängt" an row)
        ''' </summary>
        Public Sub New(ByVal parentRow As FRMOST03Table.FRMOST03Row, ByVal relation As ModelRelation)
            ' Counterpart of the overload above for the raw FRMOST03Table.FRMOST03Row type instead
            ' of its row view. All four relation overloads differ only in the declared parent
            ' type, and their bodies are identical.
            MyBase.New("FRMO_FRMOST03", parentRow, relation)
        End Sub

    End Class

End Namespace
