' Declares the typed columns of a model view and of its nested table class, and ties the view to
' its row wrapper type. The view exposes 39 TAXA_-prefixed properties that pair one-to-one with
' the 39 fields of TAXATable, matched by the name after the prefix and by value type. It also
' exposes 69 string-only properties that have no matching table field. NewRow wraps each inner
' TAXATable.TAXARow in a TAXARowView, and RowType reports that same wrapper type. AddLoadedHandler
' keeps the base registration and adds one for the table stored under the TAXANLASS key. Option
' Strict On forbids implicit narrowing, so NewRow converts its argument with an explicit
' DirectCast.
Option Strict On
Imports ObroFen.Data.Generic
Imports ObroFen.Collections.Generic
Imports ObroFen.Data
Imports ObroFen.Interfaces
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.TAXA
  Partial Public Class TAXAView
    Inherits ObroFen.Data.Specialized.ModelView
    ''' <summary>
    ''' ReadOnly auto properties like this can be assigned only from an initializer or a TAXAView
    ''' constructor, so callers cannot replace a column afterwards. Both type arguments of each
    ''' TAXA_ property equal the element type of the same-named TAXATable field. For example, this
    ''' one is String, as is AKFAMSLColumn, and the next one is DateTime, as is AKTFLLDATColumn.
    ''' </summary>
    Public ReadOnly Property TAXA_AKFAMSLColumn As ModelColumn(Of String, String)
    Public ReadOnly Property TAXA_AKTFLLDATColumn As ModelColumn(Of DateTime, DateTime)
    Public ReadOnly Property TAXA_AMTAZColumn As ModelColumn(Of String, String)
    Public ReadOnly Property TAXA_BEMERKUNGColumn As ModelColumn(Of String, String)
    Public ReadOnly Property TAXA_DATUMÄN1Column As ModelColumn(Of DateTime, DateTime)
    Public ReadOnly Property TAXA_DATUMÄN2Column As ModelColumn(Of DateTime, DateTime)
    Public ReadOnly Property TAXA_DATUMÄN3Column As ModelColumn(Of DateTime, DateTime)
    Public ReadOnly Property TAXA_DATUMZUColumn As ModelColumn(Of DateTime, DateTime)
    Public ReadOnly Property TAXA_DENREMINDACTIONColumn As ModelColumn(Of String, String)
    Public ReadOnly Property TAXA_ISIMPREMINDERColumn As ModelColumn(Of Int32, Int32)
    Public ReadOnly Property TAXA_ISMUSTERMASKEColumn As ModelColumn(Of Int32, Int32)
    Public ReadOnly Property TAXA_LANDSLColumn As ModelColumn(Of String, String)
    Public ReadOnly Property TAXA_LZTAKTIONDTColumn As ModelColumn(Of DateTime, DateTime)
    Public ReadOnly Property TAXA_LZTREAKTIONDTColumn As ModelColumn(Of DateTime, DateTime)
    Public ReadOnly Property TAXA_M07FLLDATColumn As ModelColumn(Of DateTime, DateTime)
    ''' <summary>
    ''' MWSTBETRAG, NETTOSTFREI, NETTOSTPFL and POSBETRAG are the view's only Decimal columns, and
    ''' each pairs with a Decimal field of the same name on TAXATable.
    ''' </summary>
    Public ReadOnly Property TAXA_MWSTBETRAGColumn As ModelColumn(Of Decimal, Decimal)
    Public ReadOnly Property TAXA_MWSTSLColumn As ModelColumn(Of String, String)
    Public ReadOnly Property TAXA_NAMEAGANColumn As ModelColumn(Of String, String)
    Public ReadOnly Property TAXA_NETTOSTFREIColumn As ModelColumn(Of Decimal, Decimal)
    Public ReadOnly Property TAXA_NETTOSTPFLColumn As ModelColumn(Of Decimal, Decimal)
    Public ReadOnly Property TAXA_NEXTAKTIONDTColumn As ModelColumn(Of DateTime, DateTime)
    ''' <summary>
    ''' This mirrors PKEYColumn, the first field declared on TAXATable. The view lists its TAXA_
    ''' properties alphabetically while the table keeps its own order, so only the name after the
    ''' prefix links a property to its field, not its position.
    ''' </summary>
    Public ReadOnly Property TAXA_PKEYColumn As ModelColumn(Of String, String)
    Public ReadOnly Property TAXA_POSBETRAGColumn As ModelColumn(Of Decimal, Decimal)
    Public ReadOnly Property TAXA_RGDATUMColumn As ModelColumn(Of DateTime, DateTime)
    Public ReadOnly Property TAXA_RGKOTABLEEXTColumn As ModelColumn(Of String, String)
    Public ReadOnly Property TAXA_RGWÄHRSLColumn As ModelColumn(Of String, String)
    Public ReadOnly Property TAXA_STATUSAKTColumn As ModelColumn(Of String, String)
    Public ReadOnly Property TAXA_STATUSDATColumn As ModelColumn(Of DateTime, DateTime)
    Public ReadOnly Property TAXA_STATUSSACHColumn As ModelColumn(Of String, String)
    Public ReadOnly Property TAXA_STATUSUIDColumn As ModelColumn(Of String, String)
    Public ReadOnly Property TAXA_SUCHMONATColumn As ModelColumn(Of DateTime, DateTime)
    Public ReadOnly Property TAXA_TAXZHLÜBERColumn As ModelColumn(Of String, String)
    Public ReadOnly Property TAXA_TAXZHLÜBERAPColumn As ModelColumn(Of String, String)
    Public ReadOnly Property TAXA_TIWORTColumn As ModelColumn(Of String, String)
    Public ReadOnly Property TAXA_USERÄN1Column As ModelColumn(Of String, String)
    Public ReadOnly Property TAXA_USERÄN2Column As ModelColumn(Of String, String)
    Public ReadOnly Property TAXA_USERÄN3Column As ModelColumn(Of String, String)
    Public ReadOnly Property TAXA_USERZUColumn As ModelColumn(Of String, String)
    Public ReadOnly Property TAXA_VGARTColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' The base call handles the loadable passed in. The second call ignores that argument and
    ''' always registers this view with the table stored under TAXANLASS, whatever loadable is
    ''' given.
    ''' </summary>
    Protected Overrides Sub AddLoadedHandler(loadable As ILoadable)
      MyBase.AddLoadedHandler(loadable)
      ' The fully qualified name selects ObroFen.Data.ModelView, a different type from the
      ' ObroFen.Data.Specialized.ModelView base, and passes two arguments, so this is not a call
      ' back into the override. Because it runs after MyBase, the base registration is made first.
      ObroFen.Data.ModelView.AddLoadedHandler(Me, Me.Tables.Value("TAXANLASS"))
    End Sub
    ''' <summary>
    ''' None of the next 69 properties has a counterpart among TAXATable's fields, and all are typed
    ''' String to String. There are twelve prefixes, each carrying the suffixes VALUE, VALUEDB,
    ''' VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE, which gives 12 × 5 = 60. LZTAKTIONUID and
    ''' LZTREAKTIONUID each add VALUE1, and UZ adds VALUE1 to VALUE7, for 60 + 2 + 7 = 69.
    ''' </summary>
    Public ReadOnly Property AKTABRSTUFE_VALUEColumn As ModelColumn(Of String, String)
    Public ReadOnly Property AKTABRSTUFE_VALUEDBColumn As ModelColumn(Of String, String)
    Public ReadOnly Property AKTABRSTUFE_VALUEFICColumn As ModelColumn(Of String, String)
    Public ReadOnly Property AKTABRSTUFE_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Public ReadOnly Property AKTABRSTUFE_VALUEQMODEColumn As ModelColumn(Of String, String)
    Public ReadOnly Property BEASTATUS_VALUEColumn As ModelColumn(Of String, String)
    Public ReadOnly Property BEASTATUS_VALUEDBColumn As ModelColumn(Of String, String)
    Public ReadOnly Property BEASTATUS_VALUEFICColumn As ModelColumn(Of String, String)
    Public ReadOnly Property BEASTATUS_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Public ReadOnly Property BEASTATUS_VALUEQMODEColumn As ModelColumn(Of String, String)
    Public ReadOnly Property LZTAKTIONID_VALUEColumn As ModelColumn(Of String, String)
    Public ReadOnly Property LZTAKTIONID_VALUEDBColumn As ModelColumn(Of String, String)
    Public ReadOnly Property LZTAKTIONID_VALUEFICColumn As ModelColumn(Of String, String)
    Public ReadOnly Property LZTAKTIONID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Public ReadOnly Property LZTAKTIONID_VALUEQMODEColumn As ModelColumn(Of String, String)
    Public ReadOnly Property LZTAKTIONUID_VALUEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' LZTREAKTIONUID carries the same extra VALUE1 member, so the two UID groups have an identical
    ''' six-column shape, one more than the ID groups.
    ''' </summary>
    Public ReadOnly Property LZTAKTIONUID_VALUE1Column As ModelColumn(Of String, String)
    Public ReadOnly Property LZTAKTIONUID_VALUEDBColumn As ModelColumn(Of String, String)
    Public ReadOnly Property LZTAKTIONUID_VALUEFICColumn As ModelColumn(Of String, String)
    Public ReadOnly Property LZTAKTIONUID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Public ReadOnly Property LZTAKTIONUID_VALUEQMODEColumn As ModelColumn(Of String, String)
    Public ReadOnly Property LZTREAKTIONID_VALUEColumn As ModelColumn(Of String, String)
    Public ReadOnly Property LZTREAKTIONID_VALUEDBColumn As ModelColumn(Of String, String)
    Public ReadOnly Property LZTREAKTIONID_VALUEFICColumn As ModelColumn(Of String, String)
    Public ReadOnly Property LZTREAKTIONID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Public ReadOnly Property LZTREAKTIONID_VALUEQMODEColumn As ModelColumn(Of String, String)
    Public ReadOnly Property LZTREAKTIONUID_VALUEColumn As ModelColumn(Of String, String)
    Public ReadOnly Property LZTREAKTIONUID_VALUE1Column As ModelColumn(Of String, String)
    Public ReadOnly Property LZTREAKTIONUID_VALUEDBColumn As ModelColumn(Of String, String)
    Public ReadOnly Property LZTREAKTIONUID_VALUEFICColumn As ModelColumn(Of String, String)
    Public ReadOnly Property LZTREAKTIONUID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Public ReadOnly Property LZTREAKTIONUID_VALUEQMODEColumn As ModelColumn(Of String, String)
    Public ReadOnly Property NAMEAGANID_VALUEColumn As ModelColumn(Of String, String)
    Public ReadOnly Property NAMEAGANID_VALUEDBColumn As ModelColumn(Of String, String)
    Public ReadOnly Property NAMEAGANID_VALUEFICColumn As ModelColumn(Of String, String)
    Public ReadOnly Property NAMEAGANID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Public ReadOnly Property NAMEAGANID_VALUEQMODEColumn As ModelColumn(Of String, String)
    Public ReadOnly Property NEXTAKTIONID_VALUEColumn As ModelColumn(Of String, String)
    Public ReadOnly Property NEXTAKTIONID_VALUEDBColumn As ModelColumn(Of String, String)
    Public ReadOnly Property NEXTAKTIONID_VALUEFICColumn As ModelColumn(Of String, String)
    Public ReadOnly Property NEXTAKTIONID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Public ReadOnly Property NEXTAKTIONID_VALUEQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' TAXANLASS is also the key that AddLoadedHandler looks up in Tables. No other prefix in this
    ''' block is referenced elsewhere in the file.
    ''' </summary>
    Public ReadOnly Property TAXANLASS_VALUEColumn As ModelColumn(Of String, String)
    Public ReadOnly Property TAXANLASS_VALUEDBColumn As ModelColumn(Of String, String)
    Public ReadOnly Property TAXANLASS_VALUEFICColumn As ModelColumn(Of String, String)
    Public ReadOnly Property TAXANLASS_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Public ReadOnly Property TAXANLASS_VALUEQMODEColumn As ModelColumn(Of String, String)
    Public ReadOnly Property TAXLDSL_VALUEColumn As ModelColumn(Of String, String)
    Public ReadOnly Property TAXLDSL_VALUEDBColumn As ModelColumn(Of String, String)
    Public ReadOnly Property TAXLDSL_VALUEFICColumn As ModelColumn(Of String, String)
    Public ReadOnly Property TAXLDSL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Public ReadOnly Property TAXLDSL_VALUEQMODEColumn As ModelColumn(Of String, String)
    Public ReadOnly Property TAXZHLÜBERPERS_VALUEColumn As ModelColumn(Of String, String)
    Public ReadOnly Property TAXZHLÜBERPERS_VALUEDBColumn As ModelColumn(Of String, String)
    Public ReadOnly Property TAXZHLÜBERPERS_VALUEFICColumn As ModelColumn(Of String, String)
    Public ReadOnly Property TAXZHLÜBERPERS_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Public ReadOnly Property TAXZHLÜBERPERS_VALUEQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' UZ is the largest group, with twelve columns: VALUE and VALUE1 to VALUE7, followed by the
    ''' usual DB, FIC, INFOCONDPARAM and QMODE columns.
    ''' </summary>
    Public ReadOnly Property UZ_VALUEColumn As ModelColumn(Of String, String)
    Public ReadOnly Property UZ_VALUE1Column As ModelColumn(Of String, String)
    Public ReadOnly Property UZ_VALUE2Column As ModelColumn(Of String, String)
    Public ReadOnly Property UZ_VALUE3Column As ModelColumn(Of String, String)
    Public ReadOnly Property UZ_VALUE4Column As ModelColumn(Of String, String)
    Public ReadOnly Property UZ_VALUE5Column As ModelColumn(Of String, String)
    Public ReadOnly Property UZ_VALUE6Column As ModelColumn(Of String, String)
    Public ReadOnly Property UZ_VALUE7Column As ModelColumn(Of String, String)
    Public ReadOnly Property UZ_VALUEDBColumn As ModelColumn(Of String, String)
    Public ReadOnly Property UZ_VALUEFICColumn As ModelColumn(Of String, String)
    Public ReadOnly Property UZ_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Public ReadOnly Property UZ_VALUEQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' DirectCast requires innerRow to be a TAXATable.TAXARow or a type derived from it and throws
    ''' InvalidCastException otherwise. Nothing passes through the cast unchanged, and the view
    ''' hands itself to the new row as the first argument.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
      Return New TAXARowView(Me, DirectCast(innerRow, TAXATable.TAXARow))
    End Function
    ''' <summary>
    ''' This returns the same type that NewRow constructs, so RowType matches the rows actually
    ''' created. Changing one without the other would make them disagree.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(TAXARowView)
      End Get
    End Property
    Partial Public Class TAXATable
      Inherits ObroFen.Data.Specialized.ModelTable
      ''' <summary>
      ''' Unlike the view's two-argument ModelColumn(Of T, T), the table's fields use the
      ''' single-argument ModelColumn(Of T). As ReadOnly fields, each can be assigned only in its
      ''' declaration or in a TAXATable instance constructor.
      ''' </summary>
      Public Readonly PKEYColumn As ModelColumn(Of String)
      Public Readonly DATUMÄN1Column As ModelColumn(Of DateTime)
      Public Readonly USERÄN1Column As ModelColumn(Of String)
      Public Readonly DATUMÄN2Column As ModelColumn(Of DateTime)
      Public Readonly USERÄN2Column As ModelColumn(Of String)
      Public Readonly DATUMÄN3Column As ModelColumn(Of DateTime)
      Public Readonly USERÄN3Column As ModelColumn(Of String)
      Public Readonly DATUMZUColumn As ModelColumn(Of DateTime)
      Public Readonly USERZUColumn As ModelColumn(Of String)
      Public Readonly STATUSDATColumn As ModelColumn(Of DateTime)
      Public Readonly STATUSUIDColumn As ModelColumn(Of String)
      Public Readonly NAMEAGANColumn As ModelColumn(Of String)
      Public Readonly STATUSAKTColumn As ModelColumn(Of String)
      Public Readonly STATUSSACHColumn As ModelColumn(Of String)
      Public Readonly LANDSLColumn As ModelColumn(Of String)
      Public Readonly VGARTColumn As ModelColumn(Of String)
      Public Readonly TIWORTColumn As ModelColumn(Of String)
      Public Readonly LZTAKTIONDTColumn As ModelColumn(Of DateTime)
      Public Readonly LZTREAKTIONDTColumn As ModelColumn(Of DateTime)
      Public Readonly NEXTAKTIONDTColumn As ModelColumn(Of DateTime)
      Public Readonly AKTFLLDATColumn As ModelColumn(Of DateTime)
      Public Readonly SUCHMONATColumn As ModelColumn(Of DateTime)
      Public Readonly RGDATUMColumn As ModelColumn(Of DateTime)
      Public Readonly RGKOTABLEEXTColumn As ModelColumn(Of String)
      Public Readonly AMTAZColumn As ModelColumn(Of String)
      Public Readonly NETTOSTPFLColumn As ModelColumn(Of Decimal)
      Public Readonly NETTOSTFREIColumn As ModelColumn(Of Decimal)
      Public Readonly MWSTBETRAGColumn As ModelColumn(Of Decimal)
      Public Readonly POSBETRAGColumn As ModelColumn(Of Decimal)
      Public Readonly RGWÄHRSLColumn As ModelColumn(Of String)
      Public Readonly MWSTSLColumn As ModelColumn(Of String)
      Public Readonly AKFAMSLColumn As ModelColumn(Of String)
      Public Readonly TAXZHLÜBERColumn As ModelColumn(Of String)
      Public Readonly BEMERKUNGColumn As ModelColumn(Of String)
      Public Readonly TAXZHLÜBERAPColumn As ModelColumn(Of String)
      ''' <summary>
      ''' These two are the table's only Int32 fields, paired with TAXA_ISMUSTERMASKEColumn and
      ''' TAXA_ISIMPREMINDERColumn on the view, which are also Int32.
      ''' </summary>
      Public Readonly ISMUSTERMASKEColumn As ModelColumn(Of Int32)
      Public Readonly ISIMPREMINDERColumn As ModelColumn(Of Int32)
      Public Readonly DENREMINDACTIONColumn As ModelColumn(Of String)
      ''' <summary>
      ''' Although declared last here, this field appears mid-list in the view's alphabetical order
      ''' as TAXA_M07FLLDATColumn, with the same DateTime type.
      ''' </summary>
      Public Readonly M07FLLDATColumn As ModelColumn(Of DateTime)
    End Class
  End Class
End Namespace
