' Declares the column fields and the constructors of a model view named "GEBO" built on the
' ObroFen.Data.Specialized.ModelView base. The fields hold typed ModelColumn references:
' twenty-six GEBO_-prefixed columns of String, Double, Int32 or Date type, then many String
' columns grouped by a shared prefix. A view is built one of two ways. From a document or a
' GEBOTable it becomes a top-level view over that table; from a parent row plus a ModelRelation it
' is tied to that parent. Every constructor hands the base the same name "GEBO", so the name does
' not depend on which overload was used.
Option Strict Off
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports PO7DataClassLibrary.BaseTypes.Common
Imports PO7DataClassLibrary.BaseTypes.P6.GEBO.GEBOView

Namespace BaseTypes.P6.GEBO

    Partial Public Class GEBOView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Columns"

        ''' <summary>
        ''' Each column field is a ModelColumn whose two type arguments are identical, here String
        ''' and String, and this pairing holds for every declaration below. Protected access lets
        ''' subclasses and other parts of this partial class read and assign the field.
        ''' </summary>
        Protected _GEBO_ABFRColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        ''' <summary>
        ''' One of the three Double columns, alongside _GEBO_HGRUFARColumn and _GEBO_VGRUFARColumn.
        ''' The other GEBO_ columns are twelve String, six Int32 and five Date columns.
        ''' </summary>
        Protected _GEBO_ANTEILColumn As ObroFen.Data.Generic.ModelColumn(Of Double, Double)

        ''' <summary>
        ''' Int32 column. Under Option Strict Off, assigning a Double to an Int32 target compiles as
        ''' an implicit narrowing that rounds half to even, so 2.5 becomes 2 and 3.5 becomes 4, and
        ''' an out-of-range value throws an OverflowException.
        ''' </summary>
        Protected _GEBO_AUSColumn As ObroFen.Data.Generic.ModelColumn(Of Int32, Int32)

        Protected _GEBO_BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        ''' <summary>
        ''' First of four Date columns with the DATUMÄN1 to DATUMÄN3 and DATUMZU stems. By suffix
        ''' they line up with the four String columns _GEBO_USERÄN1Column to _GEBO_USERZUColumn
        ''' further down.
        ''' </summary>
        Protected _GEBO_DATUMÄN1Column As ObroFen.Data.Generic.ModelColumn(Of Date, Date)

        Protected _GEBO_DATUMÄN2Column As ObroFen.Data.Generic.ModelColumn(Of Date, Date)

        Protected _GEBO_DATUMÄN3Column As ObroFen.Data.Generic.ModelColumn(Of Date, Date)

        Protected _GEBO_DATUMZUColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)

        Protected _GEBO_EXTGEBNRColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _GEBO_HGRUFARColumn As ObroFen.Data.Generic.ModelColumn(Of Double, Double)

        Protected _GEBO_HINColumn As ObroFen.Data.Generic.ModelColumn(Of Int32, Int32)

        Protected _GEBO_HINTXTColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _GEBO_ISMUSTERMASKEColumn As ObroFen.Data.Generic.ModelColumn(Of Int32, Int32)

        Protected _GEBO_ISTTAXColumn As ObroFen.Data.Generic.ModelColumn(Of Int32, Int32)

        Protected _GEBO_LFDNRColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _GEBO_LSTKSTGRColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _GEBO_PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        ''' <summary>
        ''' The fifth Date column, which stands apart from the numbered DATUM group.
        ''' </summary>
        Protected _GEBO_PREISDATUMColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)

        Protected _GEBO_TAX5JGColumn As ObroFen.Data.Generic.ModelColumn(Of Int32, Int32)

        Protected _GEBO_ÜBERWEINZLPOSColumn As ObroFen.Data.Generic.ModelColumn(Of Int32, Int32)

        Protected _GEBO_USERÄN1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _GEBO_USERÄN2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _GEBO_USERÄN3Column As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _GEBO_USERZUColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _GEBO_VGRUFARColumn As ObroFen.Data.Generic.ModelColumn(Of Double, Double)

        Protected _GEBO_VTXTELColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        ''' <summary>
        ''' From here to the end every column is String-typed and belongs to a prefix group. Each
        ''' group has at least the suffixes VALUE, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and
        ''' VALUEQMODE. The BEARBEITER group adds a VALUE1 column, giving six members.
        ''' </summary>
        Protected _BEARBEITER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _BEARBEITER_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _BEARBEITER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _BEARBEITER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _BEARBEITER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _BEARBEITER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _BEREICHSTR_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _BEREICHSTR_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _BEREICHSTR_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _BEREICHSTR_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _BEREICHSTR_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _ABRCDEL_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _ABRCDEL_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _ABRCDEL_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _ABRCDEL_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _ABRCDEL_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _BETRCDEL_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _BETRCDEL_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _BETRCDEL_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _BETRCDEL_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _BETRCDEL_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _FAKTEL_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _FAKTEL_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _FAKTEL_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _FAKTEL_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _FAKTEL_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _ICDEL_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _ICDEL_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _ICDEL_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _ICDEL_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _ICDEL_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _SECIDEL_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _SECIDEL_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _SECIDEL_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _SECIDEL_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _SECIDEL_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _TAXANLEL_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _TAXANLEL_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _TAXANLEL_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _TAXANLEL_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _TAXANLEL_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        ''' <summary>
        ''' Identifiers with Ä and Ü are valid Visual Basic names. The source file's encoding must
        ''' preserve these characters, or these declarations and every reference to them change
        ''' name.
        ''' </summary>
        Protected _WÄHREL_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _WÄHREL_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _WÄHREL_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _WÄHREL_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _WÄHREL_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _GEBOVGARTSTR_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _GEBOVGARTSTR_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _GEBOVGARTSTR_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _GEBOVGARTSTR_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _GEBOVGARTSTR_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        ''' <summary>
        ''' Like BEARBEITER, the GEMID group adds a VALUE1 column beside the five common suffixes,
        ''' so it has six members.
        ''' </summary>
        Protected _GEMID_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _GEMID_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _GEMID_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _GEMID_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _GEMID_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _GEMID_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _HGRU_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _HGRU_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _HGRU_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _HGRU_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _HGRU_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        ''' <summary>
        ''' LANDSLSTR is the largest group. It carries both VALUE1 and VALUE2 beside the five common
        ''' suffixes, seven members in all.
        ''' </summary>
        Protected _LANDSLSTR_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _LANDSLSTR_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _LANDSLSTR_VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _LANDSLSTR_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _LANDSLSTR_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _LANDSLSTR_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _LANDSLSTR_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _SORTKY_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _SORTKY_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _SORTKY_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _SORTKY_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _SORTKY_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _TXTAUFBRG_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _TXTAUFBRG_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _TXTAUFBRG_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _TXTAUFBRG_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _TXTAUFBRG_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _ÜBERWBEZAUF_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _ÜBERWBEZAUF_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _ÜBERWBEZAUF_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _ÜBERWBEZAUF_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _ÜBERWBEZAUF_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _UGRU_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _UGRU_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _UGRU_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _UGRU_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _UGRU_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _VERZID_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _VERZID_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _VERZID_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _VERZID_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _VERZID_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _ZTRGICD_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _ZTRGICD_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _ZTRGICD_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _ZTRGICD_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        ''' <summary>
        ''' Last field of the ZTRGICD group, the nineteenth and final String prefix group. Sixteen
        ''' of those groups have exactly the five common suffixes.
        ''' </summary>
        Protected _ZTRGICD_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

#End Region 'Columns

        ''' <summary>
        ''' Convenience overload for a top-level view. It wraps the document in a fresh GEBOTable
        ''' and delegates, so each call builds a new table rather than reusing one from an earlier
        ''' view on the same document.
        ''' </summary>
        Public Sub New(ByVal document As GEBODocument)

            ' Me.New must be the first statement in a Visual Basic constructor, so the table is
            ' created inline as the argument. The chain runs New(document), then New(GEBOTable),
            ' then MyBase.New("GEBO", table).
            Me.New(New GEBOView.GEBOTable(document))
        End Sub

        ''' <summary>
        ''' Builds a top-level view over the table it is given. Unlike the document overload, it
        ''' creates no table of its own.
        ''' </summary>
        Public Sub New(ByVal mt As GEBOView.GEBOTable)

            ' The explicit CType to ModelTable selects the base constructor that takes a table.
            ' This differs from the ModelRowBase form used by the two parent-row constructors
            ' below.
            MyBase.New("GEBO", CType(mt, ObroFen.Data.Specialized.ModelTable))
        End Sub

        ''' <summary>
        ''' Builds a view tied to a parent row view through a ModelRelation. The two parent-row
        ''' overloads end in the same base call and differ only in whether the parent is a
        ''' GEBORowView or a GEBOTable.GEBORow.
        ''' </summary>
        Public Sub New(ByVal parentRow As GEBOView.GEBORowView, ByVal relation As ObroFen.Data.ModelRelation)

            ' Casting to ModelRowBase lets one base constructor serve both kinds of parent. The
            ' relation is passed on unchanged, and the "GEBO" name matches the one used by the
            ' table-based overloads.
            MyBase.New("GEBO", CType(parentRow, ObroFen.Data.ModelRowBase), relation)
        End Sub

        ''' <summary>
        ''' Same as the GEBORowView overload, but for a row taken directly from a GEBOTable.
        ''' </summary>
        Public Sub New(ByVal parentRow As GEBOView.GEBOTable.GEBORow, ByVal relation As ObroFen.Data.ModelRelation)

            ' Same base call as in the GEBORowView overload. Both row types are converted to
            ' ModelRowBase, so a view built from either kind of parent goes through one base
            ' constructor.
            MyBase.New("GEBO", CType(parentRow, ObroFen.Data.ModelRowBase), relation)
        End Sub

    End Class 'GEBOView

End Namespace
