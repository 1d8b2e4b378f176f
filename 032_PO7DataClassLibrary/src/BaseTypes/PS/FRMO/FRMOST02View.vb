' Defines a typed view over FRMOST02 table data, built on the library's ModelView base class. Its
' constructors let the view start from a whole FRMOST02Table, or from one parent row plus a
' ModelRelation. Every constructor hands the base the same name literal "FRMO_FRMOST02". The
' protected ModelColumn fields hold one accessor per table column, typed by the column's value
' kind, and derived classes can reach them. The fields are grouped by column name prefix and,
' within a group, listed in plain text order of their names.
Imports System.Data.SqlTypes
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PS.FRMO
    Partial Public Class FRMOST02View
        Inherits ObroFen.Data.Specialized.ModelView

#Region " Column accessors for master table "
        ''' <summary>
        ''' This region holds the three master-table accessors. Two are Integer-typed and one is
        ''' String-typed, unlike the later region, where every accessor is String-typed.
        ''' </summary>
        Protected _FRMOST02_AKTE_SHOWLASTPROCESSSTATECOUNTColumn As ModelColumn(Of Integer, Integer)
        Protected _FRMOST02_ANWENDUNGSARTColumn As ModelColumn(Of String, String)
        Protected _FRMOST02_KOMU_SENDMAILColumn As ModelColumn(Of Integer, Integer)
#End Region

        ''' <summary>
        ''' Root constructor: the view is built over a whole FRMOST02Table rather than under a
        ''' parent row. Whatever the table is, the base always receives "FRMO_FRMOST02" as the name.
        ''' </summary>
        Public Sub New(ByVal mt As FRMOST02View.FRMOST02Table)
            MyBase.New("FRMO_FRMOST02", mt)
        End Sub 'New


        ''' <summary>
        ''' Builds the view as the child side of relation, starting from a row view of the FRMO
        ''' parent view. The two FRMO overloads differ only in whether the parent is a row view or a
        ''' raw table row, and both pass relation on unchanged.
        ''' </summary>
        Public Sub New(parentRow As FRMOView.FRMORowView, relation As ModelRelation)
            MyBase.New("FRMO_FRMOST02", parentRow, relation)
        End Sub 'New

        ''' <summary>
        ''' Same as the row-view overload, but for a raw FRMORow of the FRMOTable. Keep the name
        ''' literal in step with the other four overloads, since all five pass the identical string.
        ''' </summary>
        Public Sub New(parentRow As FRMOView.FRMOTable.FRMORow, relation As ModelRelation)
            MyBase.New("FRMO_FRMOST02", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Here the parent row comes from an FRMOST02 view itself, so an FRMOST02 view can be
        ''' nested under another FRMOST02 row through relation. This class does no row filtering of
        ''' its own; it only forwards the row and relation to the base.
        ''' </summary>
        Public Sub New(parentRow As FRMOST02View.FRMOST02RowView, relation As ModelRelation)
            MyBase.New("FRMO_FRMOST02", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Raw-row counterpart of the previous overload, taking an FRMOST02Row of an FRMOST02Table
        ''' instead of a row view.
        ''' </summary>
        Public Sub New(parentRow As FRMOST02View.FRMOST02Table.FRMOST02Row, relation As ModelRelation)
            MyBase.New("FRMO_FRMOST02", parentRow, relation)
        End Sub

#Region " Remaining Column Properties for table FRMOST02 "
#Region " Column Accessors "
        ''' <summary>
        ''' Every accessor from here on is typed String in both arguments. Each group follows one
        ''' pattern: a base column ending in VALUE or ID, then its numbered variants, then variants
        ''' with the suffixes DB, FIC, INFOCONDPARAM and QMODE, in that order.
        ''' </summary>
        Protected _ADRS_CHKIDINTERNCOM_VALUEColumn As ModelColumn(Of String, String)
        Protected _ADRS_CHKIDINTERNCOM_VALUE1Column As ModelColumn(Of String, String)
        ''' <summary>
        ''' Numbered fields are in text order, not numeric order, so VALUE10 through VALUE19 come
        ''' before VALUE2. This group runs from VALUE1 to VALUE23 with no gaps.
        ''' </summary>
        Protected _ADRS_CHKIDINTERNCOM_VALUE10Column As ModelColumn(Of String, String)
        Protected _ADRS_CHKIDINTERNCOM_VALUE11Column As ModelColumn(Of String, String)
        Protected _ADRS_CHKIDINTERNCOM_VALUE12Column As ModelColumn(Of String, String)
        Protected _ADRS_CHKIDINTERNCOM_VALUE13Column As ModelColumn(Of String, String)
        Protected _ADRS_CHKIDINTERNCOM_VALUE14Column As ModelColumn(Of String, String)
        Protected _ADRS_CHKIDINTERNCOM_VALUE15Column As ModelColumn(Of String, String)
        Protected _ADRS_CHKIDINTERNCOM_VALUE16Column As ModelColumn(Of String, String)
        Protected _ADRS_CHKIDINTERNCOM_VALUE17Column As ModelColumn(Of String, String)
        Protected _ADRS_CHKIDINTERNCOM_VALUE18Column As ModelColumn(Of String, String)
        Protected _ADRS_CHKIDINTERNCOM_VALUE19Column As ModelColumn(Of String, String)
        Protected _ADRS_CHKIDINTERNCOM_VALUE2Column As ModelColumn(Of String, String)
        Protected _ADRS_CHKIDINTERNCOM_VALUE20Column As ModelColumn(Of String, String)
        Protected _ADRS_CHKIDINTERNCOM_VALUE21Column As ModelColumn(Of String, String)
        Protected _ADRS_CHKIDINTERNCOM_VALUE22Column As ModelColumn(Of String, String)
        Protected _ADRS_CHKIDINTERNCOM_VALUE23Column As ModelColumn(Of String, String)
        Protected _ADRS_CHKIDINTERNCOM_VALUE3Column As ModelColumn(Of String, String)
        Protected _ADRS_CHKIDINTERNCOM_VALUE4Column As ModelColumn(Of String, String)
        Protected _ADRS_CHKIDINTERNCOM_VALUE5Column As ModelColumn(Of String, String)
        Protected _ADRS_CHKIDINTERNCOM_VALUE6Column As ModelColumn(Of String, String)
        Protected _ADRS_CHKIDINTERNCOM_VALUE7Column As ModelColumn(Of String, String)
        Protected _ADRS_CHKIDINTERNCOM_VALUE8Column As ModelColumn(Of String, String)
        Protected _ADRS_CHKIDINTERNCOM_VALUE9Column As ModelColumn(Of String, String)
        ''' <summary>
        ''' The four suffixed variants close the ADRS_CHKIDINTERNCOM group. That gives 28 accessors
        ''' in it: the base column, 23 numbered ones and these four.
        ''' </summary>
        Protected _ADRS_CHKIDINTERNCOM_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _ADRS_CHKIDINTERNCOM_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _ADRS_CHKIDINTERNCOM_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _ADRS_CHKIDINTERNCOM_VALUEQMODEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' The ADRS_COPYTORELA group has the base column, numbered VALUE1 to VALUE8, then the four
        ''' suffixed variants. The numbers are single digits, so text order and numeric order agree
        ''' here.
        ''' </summary>
        Protected _ADRS_COPYTORELA_VALUEColumn As ModelColumn(Of String, String)
        Protected _ADRS_COPYTORELA_VALUE1Column As ModelColumn(Of String, String)
        Protected _ADRS_COPYTORELA_VALUE2Column As ModelColumn(Of String, String)
        Protected _ADRS_COPYTORELA_VALUE3Column As ModelColumn(Of String, String)
        Protected _ADRS_COPYTORELA_VALUE4Column As ModelColumn(Of String, String)
        Protected _ADRS_COPYTORELA_VALUE5Column As ModelColumn(Of String, String)
        Protected _ADRS_COPYTORELA_VALUE6Column As ModelColumn(Of String, String)
        Protected _ADRS_COPYTORELA_VALUE7Column As ModelColumn(Of String, String)
        Protected _ADRS_COPYTORELA_VALUE8Column As ModelColumn(Of String, String)
        Protected _ADRS_COPYTORELA_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _ADRS_COPYTORELA_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _ADRS_COPYTORELA_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _ADRS_COPYTORELA_VALUEQMODEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' ADRS_EMAIL has no numbered variants, only the base column and the four suffixed ones.
        ''' </summary>
        Protected _ADRS_EMAIL_VALUEColumn As ModelColumn(Of String, String)
        Protected _ADRS_EMAIL_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _ADRS_EMAIL_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _ADRS_EMAIL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _ADRS_EMAIL_VALUEQMODEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' ADRS_GROUPRELA has the same shape as ADRS_COPYTORELA, with VALUE1 to VALUE8 between the
        ''' base column and the suffixed variants, 13 accessors in all.
        ''' </summary>
        Protected _ADRS_GROUPRELA_VALUEColumn As ModelColumn(Of String, String)
        Protected _ADRS_GROUPRELA_VALUE1Column As ModelColumn(Of String, String)
        Protected _ADRS_GROUPRELA_VALUE2Column As ModelColumn(Of String, String)
        Protected _ADRS_GROUPRELA_VALUE3Column As ModelColumn(Of String, String)
        Protected _ADRS_GROUPRELA_VALUE4Column As ModelColumn(Of String, String)
        Protected _ADRS_GROUPRELA_VALUE5Column As ModelColumn(Of String, String)
        Protected _ADRS_GROUPRELA_VALUE6Column As ModelColumn(Of String, String)
        Protected _ADRS_GROUPRELA_VALUE7Column As ModelColumn(Of String, String)
        Protected _ADRS_GROUPRELA_VALUE8Column As ModelColumn(Of String, String)
        Protected _ADRS_GROUPRELA_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _ADRS_GROUPRELA_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _ADRS_GROUPRELA_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _ADRS_GROUPRELA_VALUEQMODEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' ADRS_LOGINIDSBER, like ADRS_EMAIL, has no numbered variants.
        ''' </summary>
        Protected _ADRS_LOGINIDSBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _ADRS_LOGINIDSBER_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _ADRS_LOGINIDSBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _ADRS_LOGINIDSBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _ADRS_LOGINIDSBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' KOMU_CHKIDLINK has the same shape as ADRS_CHKIDINTERNCOM. It has 23 numbered accessors
        ''' in text order, plus the base column and four suffixed ones, 28 in all.
        ''' </summary>
        Protected _KOMU_CHKIDLINK_VALUEColumn As ModelColumn(Of String, String)
        Protected _KOMU_CHKIDLINK_VALUE1Column As ModelColumn(Of String, String)
        Protected _KOMU_CHKIDLINK_VALUE10Column As ModelColumn(Of String, String)
        Protected _KOMU_CHKIDLINK_VALUE11Column As ModelColumn(Of String, String)
        Protected _KOMU_CHKIDLINK_VALUE12Column As ModelColumn(Of String, String)
        Protected _KOMU_CHKIDLINK_VALUE13Column As ModelColumn(Of String, String)
        Protected _KOMU_CHKIDLINK_VALUE14Column As ModelColumn(Of String, String)
        Protected _KOMU_CHKIDLINK_VALUE15Column As ModelColumn(Of String, String)
        Protected _KOMU_CHKIDLINK_VALUE16Column As ModelColumn(Of String, String)
        Protected _KOMU_CHKIDLINK_VALUE17Column As ModelColumn(Of String, String)
        Protected _KOMU_CHKIDLINK_VALUE18Column As ModelColumn(Of String, String)
        Protected _KOMU_CHKIDLINK_VALUE19Column As ModelColumn(Of String, String)
        Protected _KOMU_CHKIDLINK_VALUE2Column As ModelColumn(Of String, String)
        Protected _KOMU_CHKIDLINK_VALUE20Column As ModelColumn(Of String, String)
        Protected _KOMU_CHKIDLINK_VALUE21Column As ModelColumn(Of String, String)
        Protected _KOMU_CHKIDLINK_VALUE22Column As ModelColumn(Of String, String)
        Protected _KOMU_CHKIDLINK_VALUE23Column As ModelColumn(Of String, String)
        Protected _KOMU_CHKIDLINK_VALUE3Column As ModelColumn(Of String, String)
        Protected _KOMU_CHKIDLINK_VALUE4Column As ModelColumn(Of String, String)
        Protected _KOMU_CHKIDLINK_VALUE5Column As ModelColumn(Of String, String)
        Protected _KOMU_CHKIDLINK_VALUE6Column As ModelColumn(Of String, String)
        Protected _KOMU_CHKIDLINK_VALUE7Column As ModelColumn(Of String, String)
        Protected _KOMU_CHKIDLINK_VALUE8Column As ModelColumn(Of String, String)
        Protected _KOMU_CHKIDLINK_VALUE9Column As ModelColumn(Of String, String)
        Protected _KOMU_CHKIDLINK_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _KOMU_CHKIDLINK_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _KOMU_CHKIDLINK_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _KOMU_CHKIDLINK_VALUEQMODEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' RELAFAML_DEFAULTIDBER splits into two subgroups, one based on an ID column and one on a
        ''' VALUE column. The ID side has the numbered variants ID1 and ID2, followed by its own DB,
        ''' FIC, INFOCONDPARAM and QMODE variants.
        ''' </summary>
        Protected _RELAFAML_DEFAULTIDBER_IDColumn As ModelColumn(Of String, String)
        Protected _RELAFAML_DEFAULTIDBER_ID1Column As ModelColumn(Of String, String)
        Protected _RELAFAML_DEFAULTIDBER_ID2Column As ModelColumn(Of String, String)
        Protected _RELAFAML_DEFAULTIDBER_IDDBColumn As ModelColumn(Of String, String)
        Protected _RELAFAML_DEFAULTIDBER_IDFICColumn As ModelColumn(Of String, String)
        Protected _RELAFAML_DEFAULTIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _RELAFAML_DEFAULTIDBER_IDQMODEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' The VALUE side has three numbered variants, VALUE1 to VALUE3, one more than the ID side,
        ''' so the two subgroups do not pair up column for column.
        ''' </summary>
        Protected _RELAFAML_DEFAULTIDBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _RELAFAML_DEFAULTIDBER_VALUE1Column As ModelColumn(Of String, String)
        Protected _RELAFAML_DEFAULTIDBER_VALUE2Column As ModelColumn(Of String, String)
        Protected _RELAFAML_DEFAULTIDBER_VALUE3Column As ModelColumn(Of String, String)
        Protected _RELAFAML_DEFAULTIDBER_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _RELAFAML_DEFAULTIDBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _RELAFAML_DEFAULTIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' This is the last of 107 String-typed accessors in this region. With the three
        ''' master-table accessors, the class body declares 110 column fields.
        ''' </summary>
        Protected _RELAFAML_DEFAULTIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
#End Region
#End Region

    End Class 'FRMOST02View

End Namespace
