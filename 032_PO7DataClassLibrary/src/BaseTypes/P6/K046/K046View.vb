' Declares K046View, a view derived from ObroFen's ModelView that holds one protected, typed
' ModelColumn field per K046 column, plus a block of five string columns for each of thirteen
' further prefixes. Every constructor ends in a base ModelView constructor that receives the
' literal name "K046". A view is built either over a whole table or beneath a parent K046 row
' reached through a ModelRelation. For the table path, a K046Document is first wrapped in a new
' K046Table and routed through the table overload. For the row path, the parent may be a
' K046RowView or a raw K046Table.K046Row.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.K046

  Partial Public Class K046View
    Inherits ObroFen.Data.Specialized.ModelView


    ''' <summary>
    ''' The K046_ columns number 31: 13 typed Int32, 14 String and 4 DateTime. Each ModelColumn uses
    ''' the same type for both type arguments. Being Protected, these fields can be reached from
    ''' derived views as well as from this class. Each is Nothing until something assigns it, so
    ''' code that reads one has to allow for that.
    ''' </summary>
    Protected _K046_ALERTDATEColumn As ObroFen.Data.Generic.ModelColumn(Of Int32, Int32)
    Protected _K046_AMTAZColumn As ObroFen.Data.Generic.ModelColumn(Of Int32, Int32)
    Protected _K046_ANLASSColumn As ObroFen.Data.Generic.ModelColumn(Of Int32, Int32)
    Protected _K046_AUTOWNOTColumn As ObroFen.Data.Generic.ModelColumn(Of Int32, Int32)
    Protected _K046_AUTOWNOT2Column As ObroFen.Data.Generic.ModelColumn(Of Int32, Int32)
    Protected _K046_BEZAUSLColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _K046_BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    ''' <summary>
    ''' The four DateTime columns, DATUMÄN1 to DATUMÄN3 and DATUMZU, pair by suffix with the String
    ''' columns USERÄN1 to USERÄN3 and USERZU below. The identifiers contain Ä, so any code that
    ''' looks these fields up by name must use that exact character.
    ''' </summary>
    Protected _K046_DATUMÄN1Column As ObroFen.Data.Generic.ModelColumn(Of System.DateTime, System.DateTime)
    Protected _K046_DATUMÄN2Column As ObroFen.Data.Generic.ModelColumn(Of System.DateTime, System.DateTime)
    Protected _K046_DATUMÄN3Column As ObroFen.Data.Generic.ModelColumn(Of System.DateTime, System.DateTime)
    Protected _K046_DATUMZUColumn As ObroFen.Data.Generic.ModelColumn(Of System.DateTime, System.DateTime)
    Protected _K046_GEBZHLColumn As ObroFen.Data.Generic.ModelColumn(Of Int32, Int32)
    Protected _K046_GERAZColumn As ObroFen.Data.Generic.ModelColumn(Of Int32, Int32)
    Protected _K046_KENNMASKColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _K046_MANTEXTColumn As ObroFen.Data.Generic.ModelColumn(Of Int32, Int32)
    Protected _K046_MANUELLTEXTColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _K046_NAMIZColumn As ObroFen.Data.Generic.ModelColumn(Of Int32, Int32)
    Protected _K046_PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _K046_TXBLOVISColumn As ObroFen.Data.Generic.ModelColumn(Of Int32, Int32)
    ''' <summary>
    ''' TXID2 and TXID3 are single String columns. They are separate from the five-field TXID block
    ''' further down, despite the shared stem.
    ''' </summary>
    Protected _K046_TXID2Column As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _K046_TXID3Column As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    ''' <summary>
    ''' UEBDAT, like ALERTDATE at the top of the list, is typed Int32 rather than DateTime. Reading
    ''' it yields a whole number, and a caller that wants a date must convert it.
    ''' </summary>
    Protected _K046_UEBDATColumn As ObroFen.Data.Generic.ModelColumn(Of Int32, Int32)
    Protected _K046_USERÄN1Column As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _K046_USERÄN2Column As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _K046_USERÄN3Column As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _K046_USERZUColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _K046_WEITERTEXTColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _K046_WKEINDIALOGColumn As ObroFen.Data.Generic.ModelColumn(Of Int32, Int32)
    Protected _K046_WOFLABSColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _K046_ZTAUFWColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _K046_ZTDIFFColumn As ObroFen.Data.Generic.ModelColumn(Of Int32, Int32)
    ''' <summary>
    ''' From here the fields come in blocks of five String columns that share a prefix and differ
    ''' only by the suffixes _VALUE, _VALUEDB, _VALUEFIC, _VALUEINFOCONDPARAM and _VALUEQMODE.
    ''' Thirteen prefixes times five suffixes gives these 65 fields. A new prefix would need all
    ''' five suffixes to keep the blocks uniform.
    ''' </summary>
    Protected _AMTAZID_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _AMTAZID_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _AMTAZID_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _AMTAZID_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _AMTAZID_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    ''' <summary>
    ''' BEAZUOEL01 through BEAZUOEL04 repeat the five-suffix block four times, once per numbered
    ''' prefix.
    ''' </summary>
    Protected _BEAZUOEL01_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _BEAZUOEL01_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _BEAZUOEL01_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _BEAZUOEL01_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _BEAZUOEL01_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _BEAZUOEL02_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _BEAZUOEL02_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _BEAZUOEL02_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _BEAZUOEL02_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _BEAZUOEL02_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _BEAZUOEL03_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _BEAZUOEL03_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _BEAZUOEL03_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _BEAZUOEL03_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _BEAZUOEL03_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _BEAZUOEL04_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _BEAZUOEL04_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _BEAZUOEL04_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _BEAZUOEL04_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _BEAZUOEL04_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _FRINST_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _FRINST_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _FRINST_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _FRINST_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _FRINST_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _KATEG_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _KATEG_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _KATEG_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _KATEG_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _KATEG_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    ''' <summary>
    ''' NAMIZID1 to NAMIZID3 form three numbered blocks. They are distinct from the single Int32
    ''' column K046_NAMIZ above.
    ''' </summary>
    Protected _NAMIZID1_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _NAMIZID1_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _NAMIZID1_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _NAMIZID1_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _NAMIZID1_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _NAMIZID2_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _NAMIZID2_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _NAMIZID2_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _NAMIZID2_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _NAMIZID2_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _NAMIZID3_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _NAMIZID3_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _NAMIZID3_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _NAMIZID3_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _NAMIZID3_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _TXID_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _TXID_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _TXID_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _TXID_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _TXID_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _WOFLID_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _WOFLID_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _WOFLID_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _WOFLID_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _WOFLID_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _ZTDIFFEINH_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _ZTDIFFEINH_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _ZTDIFFEINH_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _ZTDIFFEINH_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
    Protected _ZTDIFFEINH_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)


    ''' <summary>
    ''' Each call creates a fresh K046Table around the document. Two views made this way from the
    ''' same document therefore hold two separate table objects. The document is not checked here;
    ''' whatever is passed, Nothing included, goes straight to the K046Table constructor.
    ''' </summary>
    Public Sub New(ByVal document As K046Document)
      ' MyClass.New chains to the K046Table overload below, so both table-based paths reach the
      ' base through one call carrying the "K046" name.
      MyClass.New(New K046Table(document))
    End Sub

    ''' <summary>
    ''' Passing an existing table lets several views share one K046Table instance, which the
    ''' document overload never does. The literal "K046" matches the one in the row-based overloads.
    ''' Changing it in one constructor but not the others would give views built by different paths
    ''' different names.
    ''' </summary>
    Public Sub New(ByVal mt As K046Table)
      MyBase.New("K046", mt)
    End Sub

    ''' <summary>
    ''' The parent here is a K046 row view, so the new view sits beneath another K046 row through
    ''' the given relation. Nothing in this constructor checks that the relation fits those types.
    ''' </summary>
    Public Sub New(ByVal parentRow As K046RowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("K046", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Works like the overload above but takes a raw K046Table.K046Row, so a caller holding only a
    ''' table row needs no row view first. Both arguments reach the base unchanged.
    ''' </summary>
    Public Sub New(ByVal parentRow As K046Table.K046Row, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("K046", parentRow, relation)
    End Sub



  End Class

End Namespace
