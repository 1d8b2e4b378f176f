' Declares the typed column fields and the constructors of the RENNETO view, a ModelView subclass
' whose rows come from a RENNETOTable. Every construction path ends in a base ModelView
' constructor that receives the literal name "RENNETO". A RENNETODocument is first wrapped in a
' new RENNETOTable and forwarded to the table overload. The two relation overloads hand a parent
' row, either a row view or a table row, together with a ModelRelation straight to the base. The
' fields carry one value type per data column, and no constructor here assigns them, so each holds
' Nothing until it is set.
Imports ObroFen
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports ObroFen.Data

Namespace BaseTypes.P6.RENNETO
	''' <summary>
	''' verantwortlich für die Bereitstellung der Daten für die RENNETO-Ansichten
	''' </summary>
	''' <remarks>
	''' RENNETO-Status etc. bei der HPs
	''' </remarks> 
	Partial Public Class RENNETOView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Column fields of the RENNETO record itself, one per data column, and the two type arguments
        ''' of ModelColumn are the same in every declaration here. They are Protected, so derived
        ''' view types reach them directly. Renaming one means changing every file that declares
        ''' part of this Partial class or inherits from it.
        ''' </summary>
        Protected _RENNETO_ANSICHTJ03KURZColumn As ModelColumn(Of Integer, Integer)
        ''' <summary>
        ''' Integer columns hold whole numbers only; used in arithmetic with the Decimal columns, an
        ''' Integer value is widened to Decimal, so nothing is lost in that direction.
        ''' </summary>
        Protected _RENNETO_AUSTEILKOSColumn As ModelColumn(Of Integer, Integer)
        Protected _RENNETO_AUSTEILVAKTEColumn As ModelColumn(Of Integer, Integer)
        ''' <summary>
        ''' Decimal columns keep base-10 values exactly, so 0.10 + 0.20 is exactly 0.30 here, while
        ''' the same sum in the Double columns further down gives 0.30000000000000004.
        ''' </summary>
        Protected _RENNETO_BANKSPESENColumn As ModelColumn(Of Decimal, Decimal)
        Protected _RENNETO_BEAZTColumn As ModelColumn(Of Decimal, Decimal)
        ''' <summary>
        ''' String is a reference type, so unlike the Integer, Decimal, Double and Date columns, the
        ''' value type of a String column admits Nothing as well as an empty string, and readers
        ''' have to allow for both.
        ''' </summary>
        Protected _RENNETO_BEMERKUNGColumn As ModelColumn(Of String, String)
        Protected _RENNETO_BEZDATSEGColumn As ModelColumn(Of String, String)
        Protected _RENNETO_BEZEICHNUNGColumn As ModelColumn(Of String, String)
        Protected _RENNETO_BRUTTOAUFTColumn As ModelColumn(Of Integer, Integer)
        ''' <summary>
        ''' The three numbered DATUMÄN dates line up by suffix with the three USERÄN strings below,
        ''' and DATUMZU with USERZU. The Ä in these names is a Unicode letter that VB accepts, but
        ''' the source must be saved in an encoding that keeps it, or the name stops matching the
        ''' same field in the other parts of the Partial class.
        ''' </summary>
        Protected _RENNETO_DATUMÄN1Column As ModelColumn(Of Date, Date)
        Protected _RENNETO_DATUMÄN2Column As ModelColumn(Of Date, Date)
        Protected _RENNETO_DATUMÄN3Column As ModelColumn(Of Date, Date)
        Protected _RENNETO_DATUMZUColumn As ModelColumn(Of Date, Date)
        ''' <summary>
        ''' FAKTOR and KURS columns are Double, and in VB a Decimal times a Double yields a Double,
        ''' so a converted amount needs CDec to return to Decimal and may carry binary error: 0.1D
        ''' times 3.0 gives 0.30000000000000004.
        ''' </summary>
        Protected _RENNETO_FAKTORNACHEUROColumn As ModelColumn(Of Double, Double)
        Protected _RENNETO_FAKTORVONEUROColumn As ModelColumn(Of Double, Double)
        ''' <summary>
        ''' These columns are typed Integer, not Boolean, so code that reads them compares numbers;
        ''' CBool turns any non-zero value into True, so 2 and -1 both count as True.
        ''' </summary>
        Protected _RENNETO_ISDEAKTIVColumn As ModelColumn(Of Integer, Integer)
        Protected _RENNETO_ISMUSTERMASKEColumn As ModelColumn(Of Integer, Integer)
        Protected _RENNETO_KSLBETRAGColumn As ModelColumn(Of Decimal, Decimal)
        Protected _RENNETO_KURSNACHEUROColumn As ModelColumn(Of Double, Double)
        Protected _RENNETO_KURSVONEUROColumn As ModelColumn(Of Double, Double)
        Protected _RENNETO_LEISTARTColumn As ModelColumn(Of String, String)
        Protected _RENNETO_NICHTWBELASTENColumn As ModelColumn(Of Integer, Integer)
        Protected _RENNETO_PKEYColumn As ModelColumn(Of String, String)
        Protected _RENNETO_RGDATUMColumn As ModelColumn(Of Date, Date)
        ''' <summary>
        ''' RGDATUMVORG is a String while RGDATUM is a Date, so the two cannot be compared without
        ''' parsing the string first.
        ''' </summary>
        Protected _RENNETO_RGDATUMVORGColumn As ModelColumn(Of String, String)
        Protected _RENNETO_RGEINGNRColumn As ModelColumn(Of String, String)
        Protected _RENNETO_STOBEZPKEYColumn As ModelColumn(Of String, String)
        Protected _RENNETO_STORNIERTColumn As ModelColumn(Of Integer, Integer)
        Protected _RENNETO_STORNOColumn As ModelColumn(Of Integer, Integer)
        Protected _RENNETO_STUNDENSATZColumn As ModelColumn(Of Decimal, Decimal)
        Protected _RENNETO_TAXKYColumn As ModelColumn(Of String, String)
        Protected _RENNETO_USERÄN1Column As ModelColumn(Of String, String)
        Protected _RENNETO_USERÄN2Column As ModelColumn(Of String, String)
        Protected _RENNETO_USERÄN3Column As ModelColumn(Of String, String)
        Protected _RENNETO_USERZUColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' USTBETR is Integer, unlike the Decimal amount columns. Storing a Decimal into it through
        ''' CInt rounds half to even, so 2.5 becomes 2 and 3.5 becomes 4.
        ''' </summary>
        Protected _RENNETO_USTBETRColumn As ModelColumn(Of Integer, Integer)
        Protected _RENNETO_WBELASTENColumn As ModelColumn(Of Integer, Integer)
        ''' <summary>
        ''' Date is a value type: assigning Nothing to a Date yields Date.MinValue rather than an
        ''' empty value, so an unset date in any of these columns has to be recognised by that
        ''' value.
        ''' </summary>
        Protected _RENNETO_WBELASTENDTColumn As ModelColumn(Of Date, Date)
        Protected _RENNETO_WBELASTETColumn As ModelColumn(Of Integer, Integer)
        Protected _RENNETO_WBELASTETDTColumn As ModelColumn(Of Date, Date)
        ''' <summary>
        ''' WBELBRUTTO, WBELMWST and WBELNETTO share the Decimal type, so adding or subtracting any
        ''' of them stays exact in base 10 with no conversion.
        ''' </summary>
        Protected _RENNETO_WBELBRUTTOColumn As ModelColumn(Of Decimal, Decimal)
        Protected _RENNETO_WBELMWSTColumn As ModelColumn(Of Decimal, Decimal)
        Protected _RENNETO_WBELNETTOColumn As ModelColumn(Of Decimal, Decimal)
        Protected _RENNETO_ZHLFAELLDTColumn As ModelColumn(Of Date, Date)
        Protected _RENNETO_ZHLVERANLColumn As ModelColumn(Of Integer, Integer)
        Protected _RENNETO_ZHLVERANLDTColumn As ModelColumn(Of Date, Date)
        ''' <summary>
        ''' From here on, the fields form groups that share a prefix. Each group shown carries the
        ''' same five suffixes, VALUE, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE, and
        ''' some prefixes add numbered VALUE columns. A new group should keep all five, so that code
        ''' treating the groups alike finds every suffix.
        ''' </summary>
        Protected _ABRCD_VALUEColumn As ModelColumn(Of String, String)
        Protected _ABRCD_VALUE1Column As ModelColumn(Of String, String)
        Protected _ABRCD_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _ABRCD_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _ABRCD_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _ABRCD_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _ADRS_VALUEColumn As ModelColumn(Of String, String)
        Protected _ADRS_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _ADRS_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _ADRS_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _ADRS_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _BEAID_VALUEColumn As ModelColumn(Of String, String)
        Protected _BEAID_VALUE1Column As ModelColumn(Of String, String)
        Protected _BEAID_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _BEAID_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _BEAID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _BEAID_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _BUTYP_VALUEColumn As ModelColumn(Of String, String)
        Protected _BUTYP_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _BUTYP_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _BUTYP_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _BUTYP_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _EWSL_VALUEColumn As ModelColumn(Of String, String)
        Protected _EWSL_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _EWSL_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _EWSL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _EWSL_VALUEQMODEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' FOERDERAKTE has the longest numbered run, VALUE1 to VALUE6. Like the single VALUE1 of
        ''' ABRCD and BEAID, the numbered fields sit between VALUE and VALUEDB, an order that
        ''' matters to readers but not to the compiler.
        ''' </summary>
        Protected _FOERDERAKTE_VALUEColumn As ModelColumn(Of String, String)
        Protected _FOERDERAKTE_VALUE1Column As ModelColumn(Of String, String)
        Protected _FOERDERAKTE_VALUE2Column As ModelColumn(Of String, String)
        Protected _FOERDERAKTE_VALUE3Column As ModelColumn(Of String, String)
        Protected _FOERDERAKTE_VALUE4Column As ModelColumn(Of String, String)
        Protected _FOERDERAKTE_VALUE5Column As ModelColumn(Of String, String)
        Protected _FOERDERAKTE_VALUE6Column As ModelColumn(Of String, String)
        Protected _FOERDERAKTE_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _FOERDERAKTE_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _FOERDERAKTE_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _FOERDERAKTE_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _FWSL_VALUEColumn As ModelColumn(Of String, String)
        Protected _FWSL_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _FWSL_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _FWSL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _FWSL_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _GEBONR_VALUEColumn As ModelColumn(Of String, String)
        Protected _GEBONR_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _GEBONR_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _GEBONR_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _GEBONR_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _KOSTENSTELLE_VALUEColumn As ModelColumn(Of String, String)
        Protected _KOSTENSTELLE_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _KOSTENSTELLE_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _KOSTENSTELLE_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _KOSTENSTELLE_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _RGAUSGNR_VALUEColumn As ModelColumn(Of String, String)
        Protected _RGAUSGNR_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _RGAUSGNR_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _RGAUSGNR_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _RGAUSGNR_VALUEQMODEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' STATUS adds five numbered columns, VALUE1 to VALUE5, to the five shared suffixes, and
        ''' one of them differs in type from the rest of its group.
        ''' </summary>
        Protected _STATUS_VALUEColumn As ModelColumn(Of String, String)
        Protected _STATUS_VALUE1Column As ModelColumn(Of String, String)
        Protected _STATUS_VALUE2Column As ModelColumn(Of String, String)
        Protected _STATUS_VALUE3Column As ModelColumn(Of String, String)
        ''' <summary>
        ''' STATUS_VALUE4 is the only Double among the prefixed groups. Code that handles all
        ''' numbered VALUE columns as String must treat it separately, for example by formatting it
        ''' with ToString before joining it with the others.
        ''' </summary>
        Protected _STATUS_VALUE4Column As ModelColumn(Of Double, Double)
        Protected _STATUS_VALUE5Column As ModelColumn(Of String, String)
        Protected _STATUS_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _STATUS_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _STATUS_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _STATUS_VALUEQMODEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Only the five shared suffixes of UZ are declared here; its numbered columns VALUE1 to
        ''' VALUE5 come at the very end of the field list.
        ''' </summary>
        Protected _UZ_VALUEColumn As ModelColumn(Of String, String)
        Protected _UZ_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _UZ_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _UZ_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _UZ_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _VAKTE_VALUEColumn As ModelColumn(Of String, String)
        Protected _VAKTE_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _VAKTE_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _VAKTE_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _VAKTE_VALUEQMODEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' WBELASTENUID, WBELASTETUID and ZHLVERANLUID each add a single VALUE1 column, placed
        ''' where ABRCD and BEAID place theirs.
        ''' </summary>
        Protected _WBELASTENUID_VALUEColumn As ModelColumn(Of String, String)
        Protected _WBELASTENUID_VALUE1Column As ModelColumn(Of String, String)
        Protected _WBELASTENUID_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _WBELASTENUID_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _WBELASTENUID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _WBELASTENUID_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _WBELASTETUID_VALUEColumn As ModelColumn(Of String, String)
        Protected _WBELASTETUID_VALUE1Column As ModelColumn(Of String, String)
        Protected _WBELASTETUID_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _WBELASTETUID_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _WBELASTETUID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _WBELASTETUID_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _WBELSTSL_VALUEColumn As ModelColumn(Of String, String)
        Protected _WBELSTSL_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _WBELSTSL_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _WBELSTSL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _WBELSTSL_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _ZHLART_VALUEColumn As ModelColumn(Of String, String)
        Protected _ZHLART_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _ZHLART_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _ZHLART_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _ZHLART_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _ZHLLSTNR_VALUEColumn As ModelColumn(Of String, String)
        Protected _ZHLLSTNR_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _ZHLLSTNR_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _ZHLLSTNR_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _ZHLLSTNR_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _ZHLVERANLUID_VALUEColumn As ModelColumn(Of String, String)
        Protected _ZHLVERANLUID_VALUE1Column As ModelColumn(Of String, String)
        Protected _ZHLVERANLUID_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _ZHLVERANLUID_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _ZHLVERANLUID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _ZHLVERANLUID_VALUEQMODEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' UZ_VALUE1 to UZ_VALUE5 belong to the UZ group declared above, despite their position, so
        ''' a search for the UZ columns by group has to include these five.
        ''' </summary>
        Protected _UZ_VALUE1Column As ModelColumn(Of String, String)
        Protected _UZ_VALUE2Column As ModelColumn(Of String, String)
        Protected _UZ_VALUE3Column As ModelColumn(Of String, String)
        Protected _UZ_VALUE4Column As ModelColumn(Of String, String)
        Protected _UZ_VALUE5Column As ModelColumn(Of String, String)

        ''' <summary>
        ''' Builds a new RENNETOTable from the document on every call, so two views created from the
        ''' same document do not share one table instance.
        ''' </summary>
        Public Sub New(document As RENNETODocument)
            ' Me.New must be the first statement of a VB constructor, so the table is built inline
            ' as the argument. The call then runs the RENNETOTable overload below, and a view made
            ' from a document and one made from a table end in the same base call.
            Me.New(New RENNETOTable(document))
        End Sub

        ''' <summary>
        ''' "RENNETO" is the name handed to ModelView. All four constructors pass the same literal, so
        ''' changing it in one place without the others would leave the views out of step.
        ''' </summary>
        Public Sub New(ByVal mt As RENNETOTable)
            ' Only the name and the table reach the base constructor. No parent row or relation is
            ' passed, unlike the two overloads below, so views built this way are not tied to a
            ' relation.
            MyBase.New("RENNETO", mt)
        End Sub

        ''' <summary>
        ''' angegebene Reihe ist die Elternreihe (umgekehrte Relation)
        ''' </summary>
        Public Sub New(ByVal parentRow As RENNETORowView, ByVal relation As ModelRelation)
            ' Neither parentRow nor relation is checked before the base call, so what happens when
            ' either is Nothing is decided entirely by the base ModelView constructor.
            MyBase.New("RENNETO", parentRow, relation)
        End Sub

        ''' <summary>
        ''' angegebene Reihe ist die Kindreihe (in Relation)
        ''' </summary>
        Public Sub New(ByVal parentRow As RENNETOTable.RENNETORow, ByVal relation As ModelRelation)
            ' Takes a row of RENNETOTable rather than a row view. Apart from that row type, this
            ' overload passes the same name and relation to the base constructor as the one above.
            MyBase.New("RENNETO", parentRow, relation)
        End Sub

	End Class

End Namespace
