' Declares a view over the RTYP table that derives from ModelView, with one typed column field for
' each exposed column and a set of constructors that all pass the fixed name "RTYP" to the base
' class. A view can be built from a document, which is first wrapped in a new RTYPTable. It can
' also be built directly from such a table. It can also be built as a child of a parent row
' through a ModelRelation, where the parent is either an RTYPRowView or an RTYPTable.RTYPRow. The
' column fields are Protected, so derived classes and other declarations of this partial class can
' reach them.
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports PO7DataClassLibrary.BaseTypes.P6
Imports System.Data.SqlClient

Namespace BaseTypes.P6.RTYP

    ''' <summary>
    ''' A ModelView for the RTYP Table.
    ''' </summary>
    ''' <remarks></remarks>
    Partial Public Class RTYPView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Columns"


        ''' <summary>
        ''' Each column field uses the same type for both generic arguments, which is String, Int32
        ''' or DateTime. The fields from here through RTYP_WFLTABMON carry the RTYP_ prefix of the
        ''' table's own columns.
        ''' </summary>
        Protected _RTYP_ABFRColumn As ModelColumn(Of String, String)

        Protected _RTYP_ABRZTDLGColumn As ModelColumn(Of Int32, Int32)

        Protected _RTYP_BEZEICHNUNGColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' The three numbered DATUMÄN fields and DATUMZU are the only DateTime columns, while the
        ''' USERÄN and USERZU fields with the same suffixes are String.
        ''' </summary>
        Protected _RTYP_DATUMÄN1Column As ModelColumn(Of DateTime, DateTime)

        Protected _RTYP_DATUMÄN2Column As ModelColumn(Of DateTime, DateTime)

        Protected _RTYP_DATUMÄN3Column As ModelColumn(Of DateTime, DateTime)

        Protected _RTYP_DATUMZUColumn As ModelColumn(Of DateTime, DateTime)

        Protected _RTYP_DELNULLPOSColumn As ModelColumn(Of Int32, Int32)

        Protected _RTYP_DLGRGBEARBColumn As ModelColumn(Of Int32, Int32)

        Protected _RTYP_DLGRGKOPFColumn As ModelColumn(Of Int32, Int32)

        Protected _RTYP_DLGTXTAUSGAColumn As ModelColumn(Of Int32, Int32)

        Protected _RTYP_HINBEAColumn As ModelColumn(Of String, String)

        Protected _RTYP_ISTKNDCDRGColumn As ModelColumn(Of Int32, Int32)

        Protected _RTYP_ISTTAXColumn As ModelColumn(Of Int32, Int32)

        Protected _RTYP_NURLKOSColumn As ModelColumn(Of Int32, Int32)

        Protected _RTYP_PKEYColumn As ModelColumn(Of String, String)

        Protected _RTYP_RGKOPIERENColumn As ModelColumn(Of Int32, Int32)

        Protected _RTYP_USERÄN1Column As ModelColumn(Of String, String)

        Protected _RTYP_USERÄN2Column As ModelColumn(Of String, String)

        Protected _RTYP_USERÄN3Column As ModelColumn(Of String, String)

        Protected _RTYP_USERZUColumn As ModelColumn(Of String, String)

        Protected _RTYP_WFLTABIDColumn As ModelColumn(Of String, String)

        Protected _RTYP_WFLTABKWEColumn As ModelColumn(Of Int32, Int32)

        Protected _RTYP_WFLTABMONColumn As ModelColumn(Of Int32, Int32)

        ''' <summary>
        ''' From here, six prefixes (AUFBREGSL, BSTEXT, BSTEXTNACH, BSTEXTRGKO, FORMBRIEF, RGSTATUS)
        ''' each repeat the same five String suffixes: VALUE, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM
        ''' and VALUEQMODE. That gives 30 fields, and each field name is its prefix plus its suffix.
        ''' </summary>
        Protected _AUFBREGSL_VALUEColumn As ModelColumn(Of String, String)

        Protected _AUFBREGSL_VALUEDBColumn As ModelColumn(Of String, String)

        Protected _AUFBREGSL_VALUEFICColumn As ModelColumn(Of String, String)

        Protected _AUFBREGSL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

        Protected _AUFBREGSL_VALUEQMODEColumn As ModelColumn(Of String, String)

        Protected _BSTEXT_VALUEColumn As ModelColumn(Of String, String)

        Protected _BSTEXT_VALUEDBColumn As ModelColumn(Of String, String)

        Protected _BSTEXT_VALUEFICColumn As ModelColumn(Of String, String)

        Protected _BSTEXT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

        Protected _BSTEXT_VALUEQMODEColumn As ModelColumn(Of String, String)

        Protected _BSTEXTNACH_VALUEColumn As ModelColumn(Of String, String)

        Protected _BSTEXTNACH_VALUEDBColumn As ModelColumn(Of String, String)

        Protected _BSTEXTNACH_VALUEFICColumn As ModelColumn(Of String, String)

        Protected _BSTEXTNACH_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

        Protected _BSTEXTNACH_VALUEQMODEColumn As ModelColumn(Of String, String)

        Protected _BSTEXTRGKO_VALUEColumn As ModelColumn(Of String, String)

        Protected _BSTEXTRGKO_VALUEDBColumn As ModelColumn(Of String, String)

        Protected _BSTEXTRGKO_VALUEFICColumn As ModelColumn(Of String, String)

        Protected _BSTEXTRGKO_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

        Protected _BSTEXTRGKO_VALUEQMODEColumn As ModelColumn(Of String, String)

        Protected _FORMBRIEF_VALUEColumn As ModelColumn(Of String, String)

        Protected _FORMBRIEF_VALUEDBColumn As ModelColumn(Of String, String)

        Protected _FORMBRIEF_VALUEFICColumn As ModelColumn(Of String, String)

        Protected _FORMBRIEF_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

        Protected _FORMBRIEF_VALUEQMODEColumn As ModelColumn(Of String, String)

        Protected _RGSTATUS_VALUEColumn As ModelColumn(Of String, String)

        Protected _RGSTATUS_VALUEDBColumn As ModelColumn(Of String, String)

        Protected _RGSTATUS_VALUEFICColumn As ModelColumn(Of String, String)

        Protected _RGSTATUS_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

        Protected _RGSTATUS_VALUEQMODEColumn As ModelColumn(Of String, String)

#End Region

#Region "Constructors"


        ''' <param name="document"></param>
        ''' <remarks></remarks>
        Public Sub New(ByVal document As RTYPDocument)

            ' Chains to the table overload, so a view made from a document gets a freshly built
            ' RTYPTable for that document instead of taking an existing table.
            Me.New(New RTYPTable(document))

        End Sub

#End Region

#Region "Overloaded Constructors"


        ''' <param name="mt"></param>
        ''' <remarks></remarks>
        Public Sub New(ByVal mt As RTYPTable)
            ' The name "RTYP" is passed as a literal, so every constructor path gives the base the
            ' same view name whatever table or parent row is supplied.
            MyBase.New("RTYP", mt)

        End Sub

        ''' <param name="relation">A relation to the parent table.</param>
        ''' <remarks></remarks>
        Public Sub New(ByVal parentRow As RTYPRowView, ByVal relation As ModelRelation)
            ' Builds a child view from an RTYPRowView parent. Unlike the table overloads, no
            ' RTYPTable is given here, only the parent row and the relation, which the base
            ' receives unchanged together with the "RTYP" name.
            MyBase.New("RTYP", parentRow, relation)
        End Sub

        ''' <param name="relation">A relation to the parent table.</param>
        ''' <remarks></remarks>
        Public Sub New(ByVal parentRow As RTYPTable.RTYPRow, ByVal relation As ModelRelation)
            ' Works like the RTYPRowView overload but accepts the table's own row type, so a
            ' caller holding an RTYPTable.RTYPRow does not have to wrap it in a view first.
            MyBase.New("RTYP", parentRow, relation)
        End Sub
#End Region

    End Class

End Namespace
