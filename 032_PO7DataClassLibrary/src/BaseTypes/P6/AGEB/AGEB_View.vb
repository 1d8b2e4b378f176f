' Defines AGEBView, a ModelView whose Columns region hands out typed column objects, and its
' nested AGEBTable, a ModelTable built under the name "AGEB" with 38 typed column fields. The
' table's protected constructor creates every column with a name, an initial value and an empty
' filter array, flags only PKEY with IsPKey, and then calls AddColumns and InitClass in that
' order. On the view side, NewRow wraps each inner row, which must be an
' AGEBView.AGEBTable.AGEBRow, in an AGEBRowView bound to this view, and RowType reports that same
' wrapper type. Each of the 38 table columns has an AGEB_-prefixed view property with the same
' value type, while the nine ABRCODE, DID, GEBOVGART, GÜLDATID, KRZLBEHÖRDE, SID, WÄHSLLAND1,
' WÄHSLLAND2 and ZDIFF groups are string-only view properties whose names match no column built in
' the table constructor.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Namespace BaseTypes.P6.AGEB
Partial Public Class AGEBView
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Columns"
    ''' <summary>
    ''' Every property in this region only returns its underscore-prefixed field and never creates
    ''' or replaces it, so repeated reads on one view instance give back the same column object, and
    ''' a field that holds Nothing comes back as Nothing. The AGEB_-prefixed properties mirror the
    ''' 38 AGEBTable columns one for one, but they are listed alphabetically here rather than in the
    ''' table constructor's order, so match them by name, not by position.
    ''' </summary>
    Public ReadOnly Property [AGEB_AMTCODEColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            ' A plain field read with no lazy creation, so the getter has no side effects and is
            ' cheap to call repeatedly.
            Return _AGEB_AMTCODEColumn
        End Get
    End Property

    ''' <summary>
    ''' AGEB_AMTTEXTEL01Column through AGEB_AMTTEXTEL05Column form a numbered run of five string
    ''' properties matching AMTTEXTEL01 to AMTTEXTEL05 in the table, which sit directly after the
    ''' TEXTEL01 to TEXTEL05 run in the constructor.
    ''' </summary>
    Public ReadOnly Property [AGEB_AMTTEXTEL01Column] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _AGEB_AMTTEXTEL01Column
        End Get
    End Property

    Public ReadOnly Property [AGEB_AMTTEXTEL02Column] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _AGEB_AMTTEXTEL02Column
        End Get
    End Property

    Public ReadOnly Property [AGEB_AMTTEXTEL03Column] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _AGEB_AMTTEXTEL03Column
        End Get
    End Property

    Public ReadOnly Property [AGEB_AMTTEXTEL04Column] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _AGEB_AMTTEXTEL04Column
        End Get
    End Property

    Public ReadOnly Property [AGEB_AMTTEXTEL05Column] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _AGEB_AMTTEXTEL05Column
        End Get
    End Property

    ''' <summary>
    ''' String-typed on both type arguments, matching CODEABRECHColumn, whose initial value in the
    ''' table constructor is Nothing.
    ''' </summary>
    Public ReadOnly Property [AGEB_CODEABRECHColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _AGEB_CODEABRECHColumn
        End Get
    End Property

    ''' <summary>
    ''' Date properties use DateTime for both type arguments, matching DATUMÄN1Column, whose initial
    ''' value in the table is DateTime.MinValue rather than Nothing; in Visual Basic, assigning
    ''' Nothing to a DateTime yields that same MinValue, so a comparison with Nothing and a
    ''' comparison with MinValue give the same result.
    ''' </summary>
    Public ReadOnly Property [AGEB_DATUMÄN1Column] As ObroFen.Data.Generic.ModelColumn(Of System.DateTime, System.DateTime)
        Get
            Return _AGEB_DATUMÄN1Column
        End Get
    End Property

    Public ReadOnly Property [AGEB_DATUMÄN2Column] As ObroFen.Data.Generic.ModelColumn(Of System.DateTime, System.DateTime)
        Get
            Return _AGEB_DATUMÄN2Column
        End Get
    End Property

    Public ReadOnly Property [AGEB_DATUMÄN3Column] As ObroFen.Data.Generic.ModelColumn(Of System.DateTime, System.DateTime)
        Get
            Return _AGEB_DATUMÄN3Column
        End Get
    End Property

    ''' <summary>
    ''' AGEB_DATUMZUColumn follows the three numbered DATUMÄN properties alphabetically, while the
    ''' table constructor places DATUMZU after USERÄN3 and before USERZU.
    ''' </summary>
    Public ReadOnly Property [AGEB_DATUMZUColumn] As ObroFen.Data.Generic.ModelColumn(Of System.DateTime, System.DateTime)
        Get
            Return _AGEB_DATUMZUColumn
        End Get
    End Property

    ''' <summary>
    ''' The two GEBLAND properties carry Decimal, as do their table columns, which start at 0D;
    ''' Decimal stores a value such as 0.1 exactly, whereas the Double used by AGEB_HGRUFARColumn
    ''' and AGEB_VGRUFARColumn does not.
    ''' </summary>
    Public ReadOnly Property [AGEB_GEBLAND1AColumn] As ObroFen.Data.Generic.ModelColumn(Of System.Decimal, System.Decimal)
        Get
            Return _AGEB_GEBLAND1AColumn
        End Get
    End Property

    Public ReadOnly Property [AGEB_GEBLAND2AColumn] As ObroFen.Data.Generic.ModelColumn(Of System.Decimal, System.Decimal)
        Get
            Return _AGEB_GEBLAND2AColumn
        End Get
    End Property

    ''' <summary>
    ''' GUELVGLOP spells out UE, while GÜLDATUM and GÜLINTID just below use Ü; a search by name has
    ''' to try both spellings to find all related columns.
    ''' </summary>
    Public ReadOnly Property [AGEB_GUELVGLOPColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _AGEB_GUELVGLOPColumn
        End Get
    End Property

    Public ReadOnly Property [AGEB_GÜLDATUMColumn] As ObroFen.Data.Generic.ModelColumn(Of System.DateTime, System.DateTime)
        Get
            Return _AGEB_GÜLDATUMColumn
        End Get
    End Property

    Public ReadOnly Property [AGEB_GÜLINTIDColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _AGEB_GÜLINTIDColumn
        End Get
    End Property

    ''' <summary>
    ''' AGEB_HGRUFARColumn and AGEB_VGRUFARColumn are the only Double-typed properties in the view;
    ''' both table counterparts start at 0.0.
    ''' </summary>
    Public ReadOnly Property [AGEB_HGRUFARColumn] As ObroFen.Data.Generic.ModelColumn(Of System.Double, System.Double)
        Get
            Return _AGEB_HGRUFARColumn
        End Get
    End Property

    ''' <summary>
    ''' AGEB_MWSTColumn is the only Int32 property, matching MWSTColumn, whose initial value in the
    ''' table constructor is the Integer literal 0.
    ''' </summary>
    Public ReadOnly Property [AGEB_MWSTColumn] As ObroFen.Data.Generic.ModelColumn(Of System.Int32, System.Int32)
        Get
            Return _AGEB_MWSTColumn
        End Get
    End Property

    ''' <summary>
    ''' The view's handle for PKEY, the one column that the AGEBTable constructor flags with IsPKey
    ''' = True.
    ''' </summary>
    Public ReadOnly Property [AGEB_PKEYColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _AGEB_PKEYColumn
        End Get
    End Property

    ''' <summary>
    ''' The RT_FIPASPR properties come in four numbered ID and BEZEICHNUNG pairs; the table
    ''' interleaves them pair by pair (ID1, BEZEICHNUNG1, ID2, ...), while this region lists all
    ''' four BEZEICHNUNG properties before all four ID properties, so number n in one run goes with
    ''' number n in the other.
    ''' </summary>
    Public ReadOnly Property [AGEB_RT_FIPASPRBEZEICHNUNG1Column] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _AGEB_RT_FIPASPRBEZEICHNUNG1Column
        End Get
    End Property

    Public ReadOnly Property [AGEB_RT_FIPASPRBEZEICHNUNG2Column] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _AGEB_RT_FIPASPRBEZEICHNUNG2Column
        End Get
    End Property

    Public ReadOnly Property [AGEB_RT_FIPASPRBEZEICHNUNG3Column] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _AGEB_RT_FIPASPRBEZEICHNUNG3Column
        End Get
    End Property

    Public ReadOnly Property [AGEB_RT_FIPASPRBEZEICHNUNG4Column] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _AGEB_RT_FIPASPRBEZEICHNUNG4Column
        End Get
    End Property

    Public ReadOnly Property [AGEB_RT_FIPASPRID1Column] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _AGEB_RT_FIPASPRID1Column
        End Get
    End Property

    Public ReadOnly Property [AGEB_RT_FIPASPRID2Column] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _AGEB_RT_FIPASPRID2Column
        End Get
    End Property

    Public ReadOnly Property [AGEB_RT_FIPASPRID3Column] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _AGEB_RT_FIPASPRID3Column
        End Get
    End Property

    Public ReadOnly Property [AGEB_RT_FIPASPRID4Column] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _AGEB_RT_FIPASPRID4Column
        End Get
    End Property

    ''' <summary>
    ''' AGEB_STICHWORTColumn is a single string property, matching STICHWORTColumn, which the table
    ''' constructor places directly after USERZU.
    ''' </summary>
    Public ReadOnly Property [AGEB_STICHWORTColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _AGEB_STICHWORTColumn
        End Get
    End Property

    ''' <summary>
    ''' AGEB_TEXTEL01Column through AGEB_TEXTEL05Column mirror the five TEXTEL table columns, all
    ''' strings starting at Nothing.
    ''' </summary>
    Public ReadOnly Property [AGEB_TEXTEL01Column] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _AGEB_TEXTEL01Column
        End Get
    End Property

    Public ReadOnly Property [AGEB_TEXTEL02Column] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _AGEB_TEXTEL02Column
        End Get
    End Property

    Public ReadOnly Property [AGEB_TEXTEL03Column] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _AGEB_TEXTEL03Column
        End Get
    End Property

    Public ReadOnly Property [AGEB_TEXTEL04Column] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _AGEB_TEXTEL04Column
        End Get
    End Property

    Public ReadOnly Property [AGEB_TEXTEL05Column] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _AGEB_TEXTEL05Column
        End Get
    End Property

    ''' <summary>
    ''' USERÄN1 to USERÄN3 and USERZU are strings; in the table constructor each one directly
    ''' follows the DateTime column with the same suffix (DATUMÄN1, USERÄN1, DATUMÄN2, ...), while
    ''' here the user properties are grouped together.
    ''' </summary>
    Public ReadOnly Property [AGEB_USERÄN1Column] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _AGEB_USERÄN1Column
        End Get
    End Property

    Public ReadOnly Property [AGEB_USERÄN2Column] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _AGEB_USERÄN2Column
        End Get
    End Property

    Public ReadOnly Property [AGEB_USERÄN3Column] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _AGEB_USERÄN3Column
        End Get
    End Property

    Public ReadOnly Property [AGEB_USERZUColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _AGEB_USERZUColumn
        End Get
    End Property

    ''' <summary>
    ''' AGEB_VGRUFARColumn is the last AGEB_-prefixed property and brings the mirrored set to 38,
    ''' the same as the number of column fields in AGEBTable.
    ''' </summary>
    Public ReadOnly Property [AGEB_VGRUFARColumn] As ObroFen.Data.Generic.ModelColumn(Of System.Double, System.Double)
        Get
            Return _AGEB_VGRUFARColumn
        End Get
    End Property

    ''' <summary>
    ''' From here on the view exposes nine groups, ABRCODE, DID, GEBOVGART, GÜLDATID, KRZLBEHÖRDE,
    ''' SID, WÄHSLLAND1, WÄHSLLAND2 and ZDIFF, each with VALUE, VALUEDB, VALUEFIC,
    ''' VALUEINFOCONDPARAM and VALUEQMODE properties, all typed String for both arguments; no column
    ''' created in the AGEBTable constructor carries any of these names.
    ''' </summary>
    Public ReadOnly Property [ABRCODE_VALUEColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _ABRCODE_VALUEColumn
        End Get
    End Property

    ''' <summary>
    ''' ABRCODE_VALUE1Column is the only VALUE1 member in the region, so ABRCODE has six properties
    ''' where each other group has five, giving 6 + 8 × 5 = 46 properties in these groups and 38 +
    ''' 46 = 84 in the region overall.
    ''' </summary>
    Public ReadOnly Property [ABRCODE_VALUE1Column] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _ABRCODE_VALUE1Column
        End Get
    End Property

    Public ReadOnly Property [ABRCODE_VALUEDBColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _ABRCODE_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property [ABRCODE_VALUEFICColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _ABRCODE_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property [ABRCODE_VALUEINFOCONDPARAMColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _ABRCODE_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property [ABRCODE_VALUEQMODEColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _ABRCODE_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' DID repeats the five-suffix pattern without a VALUE1 member; every group after ABRCODE has
    ''' the same five suffixes in the same order.
    ''' </summary>
    Public ReadOnly Property [DID_VALUEColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _DID_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property [DID_VALUEDBColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _DID_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property [DID_VALUEFICColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _DID_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property [DID_VALUEINFOCONDPARAMColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _DID_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property [DID_VALUEQMODEColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _DID_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' The GEBOVGART group follows the same five-suffix layout as DID, all string-typed.
    ''' </summary>
    Public ReadOnly Property [GEBOVGART_VALUEColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _GEBOVGART_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property [GEBOVGART_VALUEDBColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _GEBOVGART_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property [GEBOVGART_VALUEFICColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _GEBOVGART_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property [GEBOVGART_VALUEINFOCONDPARAMColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _GEBOVGART_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property [GEBOVGART_VALUEQMODEColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _GEBOVGART_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' GÜLDATID uses the Ü spelling in its identifier, the same spelling as AGEB_GÜLDATUMColumn and
    ''' AGEB_GÜLINTIDColumn.
    ''' </summary>
    Public ReadOnly Property [GÜLDATID_VALUEColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _GÜLDATID_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property [GÜLDATID_VALUEDBColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _GÜLDATID_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property [GÜLDATID_VALUEFICColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _GÜLDATID_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property [GÜLDATID_VALUEINFOCONDPARAMColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _GÜLDATID_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property [GÜLDATID_VALUEQMODEColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _GÜLDATID_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' Letters such as Ö are valid in Visual Basic identifiers; the square brackets around each
    ''' property name escape keywords and are not what makes these names legal.
    ''' </summary>
    Public ReadOnly Property [KRZLBEHÖRDE_VALUEColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _KRZLBEHÖRDE_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property [KRZLBEHÖRDE_VALUEDBColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _KRZLBEHÖRDE_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property [KRZLBEHÖRDE_VALUEFICColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _KRZLBEHÖRDE_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property [KRZLBEHÖRDE_VALUEINFOCONDPARAMColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _KRZLBEHÖRDE_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property [KRZLBEHÖRDE_VALUEQMODEColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _KRZLBEHÖRDE_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property [SID_VALUEColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _SID_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property [SID_VALUEDBColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _SID_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property [SID_VALUEFICColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _SID_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property [SID_VALUEINFOCONDPARAMColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _SID_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property [SID_VALUEQMODEColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _SID_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' WÄHSLLAND1 and the following WÄHSLLAND2 are separate five-property groups that differ only
    ''' by their trailing digit.
    ''' </summary>
    Public ReadOnly Property [WÄHSLLAND1_VALUEColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _WÄHSLLAND1_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property [WÄHSLLAND1_VALUEDBColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _WÄHSLLAND1_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property [WÄHSLLAND1_VALUEFICColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _WÄHSLLAND1_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property [WÄHSLLAND1_VALUEINFOCONDPARAMColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _WÄHSLLAND1_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property [WÄHSLLAND1_VALUEQMODEColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _WÄHSLLAND1_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' The second WÄHSLLAND group mirrors the first suffix for suffix, all strings.
    ''' </summary>
    Public ReadOnly Property [WÄHSLLAND2_VALUEColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _WÄHSLLAND2_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property [WÄHSLLAND2_VALUEDBColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _WÄHSLLAND2_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property [WÄHSLLAND2_VALUEFICColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _WÄHSLLAND2_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property [WÄHSLLAND2_VALUEINFOCONDPARAMColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _WÄHSLLAND2_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property [WÄHSLLAND2_VALUEQMODEColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _WÄHSLLAND2_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' ZDIFF is the last group and follows the same five-suffix pattern.
    ''' </summary>
    Public ReadOnly Property [ZDIFF_VALUEColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _ZDIFF_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property [ZDIFF_VALUEDBColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _ZDIFF_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property [ZDIFF_VALUEFICColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _ZDIFF_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property [ZDIFF_VALUEINFOCONDPARAMColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _ZDIFF_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    ''' <summary>
    ''' Closes the region; like every property above, it returns its field as-is, with no conversion
    ''' between the two type arguments.
    ''' </summary>
    Public ReadOnly Property [ZDIFF_VALUEQMODEColumn] As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Get
            Return _ZDIFF_VALUEQMODEColumn
        End Get
    End Property
#End Region

    ''' <summary>
    ''' The row factory for this view: it receives an inner row from the base ModelView machinery
    ''' and returns the AGEBRowView that wraps it, passing Me so each wrapper is tied to the view
    ''' instance that created it.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        ' CType on a reference type performs a checked cast: an innerRow whose runtime type is not
        ' AGEBView.AGEBTable.AGEBRow throws InvalidCastException here, while Nothing passes
        ' through as Nothing to the AGEBRowView constructor.
        Return New AGEBView.AGEBRowView(Me, CType(innerRow, AGEBView.AGEBTable.AGEBRow))
    End Function

    ''' <summary>
    ''' Reports the same type that NewRow constructs, so the two members have to change together if
    ''' the wrapper type is ever replaced.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
        Get
            ' GetType is resolved at compile time and returns the same Type object on every call,
            ' so this getter allocates nothing.
            Return GetType(AGEBView.AGEBRowView)
        End Get
    End Property


End Class

Partial Public Class AGEBView
    Inherits ObroFen.Data.Specialized.ModelView

Partial Public Class AGEBTable
    Inherits ObroFen.Data.Specialized.ModelTable

    ''' <summary>
    ''' AGEBTable's column fields are Public ReadOnly, so they can be assigned only inside this
    ''' class's constructor; the column objects stay fixed for the lifetime of a table instance,
    ''' although their own settable members, such as IsPKey, can still change.
    ''' </summary>
    Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
    Public ReadOnly DATUMÄN1Column As ObroFen.Data.Generic.ModelColumn(Of System.DateTime)
    Public ReadOnly USERÄN1Column As ObroFen.Data.Generic.ModelColumn(Of System.String)
    Public ReadOnly DATUMÄN2Column As ObroFen.Data.Generic.ModelColumn(Of System.DateTime)
    Public ReadOnly USERÄN2Column As ObroFen.Data.Generic.ModelColumn(Of System.String)
    Public ReadOnly DATUMÄN3Column As ObroFen.Data.Generic.ModelColumn(Of System.DateTime)
    Public ReadOnly USERÄN3Column As ObroFen.Data.Generic.ModelColumn(Of System.String)
    Public ReadOnly DATUMZUColumn As ObroFen.Data.Generic.ModelColumn(Of System.DateTime)
    Public ReadOnly USERZUColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
    Public ReadOnly STICHWORTColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
    Public ReadOnly GEBLAND1AColumn As ObroFen.Data.Generic.ModelColumn(Of System.Decimal)
    Public ReadOnly GEBLAND2AColumn As ObroFen.Data.Generic.ModelColumn(Of System.Decimal)
    Public ReadOnly AMTCODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
    Public ReadOnly CODEABRECHColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
    Public ReadOnly MWSTColumn As ObroFen.Data.Generic.ModelColumn(Of System.Int32)
    Public ReadOnly TEXTEL01Column As ObroFen.Data.Generic.ModelColumn(Of System.String)
    Public ReadOnly TEXTEL02Column As ObroFen.Data.Generic.ModelColumn(Of System.String)
    Public ReadOnly TEXTEL03Column As ObroFen.Data.Generic.ModelColumn(Of System.String)
    Public ReadOnly TEXTEL04Column As ObroFen.Data.Generic.ModelColumn(Of System.String)
    Public ReadOnly TEXTEL05Column As ObroFen.Data.Generic.ModelColumn(Of System.String)
    Public ReadOnly AMTTEXTEL01Column As ObroFen.Data.Generic.ModelColumn(Of System.String)
    Public ReadOnly AMTTEXTEL02Column As ObroFen.Data.Generic.ModelColumn(Of System.String)
    Public ReadOnly AMTTEXTEL03Column As ObroFen.Data.Generic.ModelColumn(Of System.String)
    Public ReadOnly AMTTEXTEL04Column As ObroFen.Data.Generic.ModelColumn(Of System.String)
    Public ReadOnly AMTTEXTEL05Column As ObroFen.Data.Generic.ModelColumn(Of System.String)
    Public ReadOnly GÜLINTIDColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
    Public ReadOnly GÜLDATUMColumn As ObroFen.Data.Generic.ModelColumn(Of System.DateTime)
    Public ReadOnly GUELVGLOPColumn As ObroFen.Data.Generic.ModelColumn(Of System.String)
    Public ReadOnly VGRUFARColumn As ObroFen.Data.Generic.ModelColumn(Of System.Double)
    Public ReadOnly HGRUFARColumn As ObroFen.Data.Generic.ModelColumn(Of System.Double)
    Public ReadOnly RT_FIPASPRID1Column As ObroFen.Data.Generic.ModelColumn(Of System.String)
    Public ReadOnly RT_FIPASPRBEZEICHNUNG1Column As ObroFen.Data.Generic.ModelColumn(Of System.String)
    Public ReadOnly RT_FIPASPRID2Column As ObroFen.Data.Generic.ModelColumn(Of System.String)
    Public ReadOnly RT_FIPASPRBEZEICHNUNG2Column As ObroFen.Data.Generic.ModelColumn(Of System.String)
    Public ReadOnly RT_FIPASPRID3Column As ObroFen.Data.Generic.ModelColumn(Of System.String)
    Public ReadOnly RT_FIPASPRBEZEICHNUNG3Column As ObroFen.Data.Generic.ModelColumn(Of System.String)
    Public ReadOnly RT_FIPASPRID4Column As ObroFen.Data.Generic.ModelColumn(Of System.String)
    Public ReadOnly RT_FIPASPRBEZEICHNUNG4Column As ObroFen.Data.Generic.ModelColumn(Of System.String)

    ''' <summary>
    ''' Protected, so only this class's own code and derived classes can call New; it passes "AGEB"
    ''' to the ModelTable base constructor, which runs before any column field below is assigned.
    ''' </summary>
    Protected Sub New()
        MyBase.New("AGEB")
        ' IsPKey is set through a With object initializer, which runs on the new object before it
        ' is stored in PKEYColumn; no other column in this constructor sets it.
        PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("PKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {}) With {.IsPKey = True}
        ' The second argument is each column's initial value: Nothing for strings,
        ' DateTime.MinValue for dates and zero for numbers. The third is a fresh zero-length
        ' ModelColumnFilter array, so each column gets its own empty array and none has filters
        ' attached here.
        DATUMÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of System.DateTime)("DATUMÄN1", System.DateTime.MinValue, New ObroFen.Data.ModelColumnFilter() {})
        USERÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of System.String)("USERÄN1", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        DATUMÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of System.DateTime)("DATUMÄN2", System.DateTime.MinValue, New ObroFen.Data.ModelColumnFilter() {})
        USERÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of System.String)("USERÄN2", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        DATUMÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of System.DateTime)("DATUMÄN3", System.DateTime.MinValue, New ObroFen.Data.ModelColumnFilter() {})
        USERÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of System.String)("USERÄN3", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        DATUMZUColumn = New ObroFen.Data.Generic.ModelColumn(Of System.DateTime)("DATUMZU", System.DateTime.MinValue, New ObroFen.Data.ModelColumnFilter() {})
        USERZUColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("USERZU", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        STICHWORTColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("STICHWORT", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        ' 0D is a Decimal literal, so the argument already matches the Decimal type argument
        ' without a widening conversion from Integer.
        GEBLAND1AColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Decimal)("GEBLAND1A", 0D, New ObroFen.Data.ModelColumnFilter() {})
        GEBLAND2AColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Decimal)("GEBLAND2A", 0D, New ObroFen.Data.ModelColumnFilter() {})
        AMTCODEColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("AMTCODE", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        CODEABRECHColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("CODEABRECH", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        ' The Integer literal 0 matches ModelColumn(Of System.Int32) directly, since Integer and
        ' System.Int32 are the same type in Visual Basic.
        MWSTColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("MWST", 0, New ObroFen.Data.ModelColumnFilter() {})
        TEXTEL01Column = New ObroFen.Data.Generic.ModelColumn(Of System.String)("TEXTEL01", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        TEXTEL02Column = New ObroFen.Data.Generic.ModelColumn(Of System.String)("TEXTEL02", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        TEXTEL03Column = New ObroFen.Data.Generic.ModelColumn(Of System.String)("TEXTEL03", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        TEXTEL04Column = New ObroFen.Data.Generic.ModelColumn(Of System.String)("TEXTEL04", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        TEXTEL05Column = New ObroFen.Data.Generic.ModelColumn(Of System.String)("TEXTEL05", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        AMTTEXTEL01Column = New ObroFen.Data.Generic.ModelColumn(Of System.String)("AMTTEXTEL01", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        AMTTEXTEL02Column = New ObroFen.Data.Generic.ModelColumn(Of System.String)("AMTTEXTEL02", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        AMTTEXTEL03Column = New ObroFen.Data.Generic.ModelColumn(Of System.String)("AMTTEXTEL03", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        AMTTEXTEL04Column = New ObroFen.Data.Generic.ModelColumn(Of System.String)("AMTTEXTEL04", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        AMTTEXTEL05Column = New ObroFen.Data.Generic.ModelColumn(Of System.String)("AMTTEXTEL05", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        GÜLINTIDColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("GÜLINTID", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        ' GÜLDATUM is the only date column outside the DATUMÄN and DATUMZU set, and like them it
        ' starts at DateTime.MinValue.
        GÜLDATUMColumn = New ObroFen.Data.Generic.ModelColumn(Of System.DateTime)("GÜLDATUM", System.DateTime.MinValue, New ObroFen.Data.ModelColumnFilter() {})
        GUELVGLOPColumn = New ObroFen.Data.Generic.ModelColumn(Of System.String)("GUELVGLOP", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        ' 0.0 is a Double literal, so VGRUFAR and HGRUFAR get an exact zero of their own type.
        VGRUFARColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Double)("VGRUFAR", 0.0, New ObroFen.Data.ModelColumnFilter() {})
        HGRUFARColumn = New ObroFen.Data.Generic.ModelColumn(Of System.Double)("HGRUFAR", 0.0, New ObroFen.Data.ModelColumnFilter() {})
        ' The four RT_FIPASPR pairs are created in ID, BEZEICHNUNG order for numbers 1 to 4, all
        ' strings starting at Nothing.
        RT_FIPASPRID1Column = New ObroFen.Data.Generic.ModelColumn(Of System.String)("RT_FIPASPRID1", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        RT_FIPASPRBEZEICHNUNG1Column = New ObroFen.Data.Generic.ModelColumn(Of System.String)("RT_FIPASPRBEZEICHNUNG1", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        RT_FIPASPRID2Column = New ObroFen.Data.Generic.ModelColumn(Of System.String)("RT_FIPASPRID2", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        RT_FIPASPRBEZEICHNUNG2Column = New ObroFen.Data.Generic.ModelColumn(Of System.String)("RT_FIPASPRBEZEICHNUNG2", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        RT_FIPASPRID3Column = New ObroFen.Data.Generic.ModelColumn(Of System.String)("RT_FIPASPRID3", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        RT_FIPASPRBEZEICHNUNG3Column = New ObroFen.Data.Generic.ModelColumn(Of System.String)("RT_FIPASPRBEZEICHNUNG3", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        RT_FIPASPRID4Column = New ObroFen.Data.Generic.ModelColumn(Of System.String)("RT_FIPASPRID4", Nothing, New ObroFen.Data.ModelColumnFilter() {})
        RT_FIPASPRBEZEICHNUNG4Column = New ObroFen.Data.Generic.ModelColumn(Of System.String)("RT_FIPASPRBEZEICHNUNG4", Nothing, New ObroFen.Data.ModelColumnFilter() {})

        ' Runs only after all 38 ReadOnly fields are assigned, so any column field read in
        ' AddColumns sees a constructed column rather than Nothing; a new column assignment must
        ' go above this call for the same reason.
        AddColumns()
        ' InitClass comes last, after AddColumns, so anything it depends on from AddColumns or
        ' from the column fields is already in place when it runs.
        InitClass()
    End Sub


End Class
End Class
End Namespace
