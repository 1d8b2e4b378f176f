' Declares the typed column fields of a model view named "TALA" and gives it four ways to be
' built. Every constructor ends in a base ModelView constructor that receives the literal "TALA".
' Two constructors start from a table, either one passed in or one made from a document. The other
' two start from a parent row and a ModelRelation. The fields are declared with no initializer, so
' they hold Nothing until something assigns them. Each field spells out its full namespace, so
' none of them relies on this Imports line.
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.TALA
  Partial Public Class TALAView
    Inherits ObroFen.Data.Specialized.ModelView


#Region "Columns"

  ''' <summary>
  ''' The TALA_-prefixed fields form the first block. Each field uses the same type for both generic
  ''' arguments of ModelColumn. Most are String, with the exceptions marked below. If you change a
  ''' field's type, change both arguments together to keep that pattern.
  ''' </summary>
  Protected _TALA_AKTSTAOPColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _TALA_ALLGDATOPColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _TALA_ALLGDATWRTColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _TALA_BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _TALA_BNLNDOPColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  ''' <summary>
  ''' Four fields in this block use System.DateTime as both type arguments: the three numbered
  ''' DATUMÄN fields and DATUMZU. Code that reads or writes them works with DateTime values, not
  ''' strings.
  ''' </summary>
  Protected _TALA_DATUMÄN1Column As ObroFen.Data.Generic.ModelColumn(Of System.DateTime, System.DateTime)
  Protected _TALA_DATUMÄN2Column As ObroFen.Data.Generic.ModelColumn(Of System.DateTime, System.DateTime)
  Protected _TALA_DATUMÄN3Column As ObroFen.Data.Generic.ModelColumn(Of System.DateTime, System.DateTime)
  Protected _TALA_DATUMZUColumn As ObroFen.Data.Generic.ModelColumn(Of System.DateTime, System.DateTime)
  Protected _TALA_ENTFVGLOPColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _TALA_GLTLANDOPColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _TALA_HERKUNFTColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _TALA_HERKUNFT2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _TALA_HERKUNFTOPColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  ''' <summary>
  ''' LFOPTDIFF is the only field in the whole class that uses Double. The other non-string TALA_
  ''' fields use DateTime or Integer.
  ''' </summary>
  Protected _TALA_LFOPTDIFFColumn As ObroFen.Data.Generic.ModelColumn(Of Double, Double)
  Protected _TALA_LFOPTLZColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  ''' <summary>
  ''' OPTLDUNABH, OPTPRUEFSDT, OPTTAXALL and the three SZAOPT fields are the Integer-typed columns.
  ''' Every other field from here on is String-typed.
  ''' </summary>
  Protected _TALA_OPTLDUNABHColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
  Protected _TALA_OPTPRUEFSDTColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
  Protected _TALA_OPTTAXALLColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
  ''' <summary>
  ''' PKEY is an ordinary String column here, declared the same way as its neighbours. Nothing in
  ''' this class gives it special treatment.
  ''' </summary>
  Protected _TALA_PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _TALA_SACHSTAOPColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _TALA_SZAOPTENTFColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
  Protected _TALA_SZAOPTENTFNColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
  Protected _TALA_SZAOPTGRENZColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
  Protected _TALA_USERÄN1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _TALA_USERÄN2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _TALA_USERÄN3Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _TALA_USERZUColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  ''' <summary>
  ''' A second block begins here and repeats one pattern for each prefix, from ALLGDATID through
  ''' TAXZHLÜBER. Every prefix has exactly five String columns with the suffixes VALUE, VALUEDB,
  ''' VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE. A new prefix added to this block should follow
  ''' the same five-suffix set.
  ''' </summary>
  Protected _ALLGDATID_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _ALLGDATID_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _ALLGDATID_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _ALLGDATID_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _ALLGDATID_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _AUFGBLM02_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _AUFGBLM02_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _AUFGBLM02_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _AUFGBLM02_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _AUFGBLM02_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _AUFGBLM06_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _AUFGBLM06_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _AUFGBLM06_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _AUFGBLM06_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _AUFGBLM06_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _AUFGBLM07_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _AUFGBLM07_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _AUFGBLM07_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _AUFGBLM07_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _AUFGBLM07_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _AUFGBLM14_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _AUFGBLM14_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _AUFGBLM14_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _AUFGBLM14_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _AUFGBLM14_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  ''' <summary>
  ''' BNLNDSL breaks the five-column pattern with two extra fields, VALUE1 and VALUE2, placed
  ''' straight after VALUE. That gives it seven columns instead of five.
  ''' </summary>
  Protected _BNLNDSL_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _BNLNDSL_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _BNLNDSL_VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _BNLNDSL_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _BNLNDSL_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _BNLNDSL_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _BNLNDSL_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _BNLNDSTATUS_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _BNLNDSTATUS_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _BNLNDSTATUS_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _BNLNDSTATUS_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _BNLNDSTATUS_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _ENDELZY_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _ENDELZY_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _ENDELZY_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _ENDELZY_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _ENDELZY_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _ENTFSTGSL1_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _ENTFSTGSL1_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _ENTFSTGSL1_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _ENTFSTGSL1_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _ENTFSTGSL1_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _ENTFSTGSL2_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _ENTFSTGSL2_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _ENTFSTGSL2_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _ENTFSTGSL2_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _ENTFSTGSL2_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _ERSTALGO_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _ERSTALGO_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _ERSTALGO_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _ERSTALGO_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _ERSTALGO_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _ERSTLZY_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _ERSTLZY_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _ERSTLZY_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _ERSTLZY_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _ERSTLZY_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  ''' <summary>
  ''' GLTLANDSL has the same two extra columns as BNLNDSL, VALUE1 and VALUE2. These two are the only
  ''' prefixes in the block with seven columns.
  ''' </summary>
  Protected _GLTLANDSL_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _GLTLANDSL_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _GLTLANDSL_VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _GLTLANDSL_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _GLTLANDSL_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _GLTLANDSL_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _GLTLANDSL_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _STATUSAKT_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _STATUSAKT_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _STATUSAKT_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _STATUSAKT_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _STATUSAKT_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _STATUSSACH_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _STATUSSACH_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _STATUSSACH_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _STATUSSACH_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _STATUSSACH_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _TAXZHLÜBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _TAXZHLÜBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _TAXZHLÜBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _TAXZHLÜBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
  Protected _TAXZHLÜBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
#End Region


#Region "Constructor"

  ''' <summary>
  ''' This overload builds a fresh TALATable from the document and then chains through Me.New to the
  ''' table constructor below. As a result, the "TALA" name and the base call live in one place for
  ''' both entry points. Each call creates its own TALATable, so two views built from the same
  ''' document do not share a table instance.
  ''' </summary>
  Public Sub New(ByVal document As TALADocument)
    Me.New(New TALATable(document))
  End Sub

  ''' <summary>
  ''' The table overload is where the document path ends up. It passes the literal view name "TALA"
  ''' and the table to ModelView. The same literal also appears in the two row-based constructors,
  ''' so renaming the view means editing all three.
  ''' </summary>
  Public Sub New(ByVal mt As TALATable)
    MyBase.New("TALA", mt)
  End Sub

  ''' <summary>
  ''' This overload starts from a TALARowView plus a ModelRelation instead of a table. It hands both
  ''' straight to the base constructor with the same "TALA" name and does nothing else.
  ''' </summary>
  Public Sub New(ByVal parentRow As TALARowView, ByVal relation As ObroFen.Data.ModelRelation)
    MyBase.New("TALA", parentRow, relation)
  End Sub

  ''' <summary>
  ''' This overload matches the previous one except that the parent is a TALATable.TALARow rather
  ''' than a TALARowView. The compiler picks which base overload to call from the argument's
  ''' declared type.
  ''' </summary>
  Public Sub New(ByVal parentRow As TALATable.TALARow, ByVal relation As ObroFen.Data.ModelRelation)
    MyBase.New("TALA", parentRow, relation)
  End Sub

#End Region


  End Class

End Namespace
