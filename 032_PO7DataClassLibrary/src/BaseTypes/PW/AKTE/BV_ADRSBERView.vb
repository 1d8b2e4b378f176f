' Defines a view over the BV_ADRSBER model that inherits its behaviour from ModelView and adds
' protected string column fields and constructors. The fields come in groups of five sharing a
' base name: a plain column plus its DB, FIC, INFOCONDPARAM and QMODE variants, all typed
' ModelColumn(Of String, String). Every constructor passes the same fixed name,
' "P5AKTE_BV_ADRSBER", to the base class, so the view is named the same way however it is built.
' One overload builds it from a whole table, and four build it from a parent row plus a relation,
' differing only in the parent row's type.
Namespace BaseTypes.PW.AKTE
Partial Public Class BV_ADRSBERView
	Inherits Global.ObroFen.Data.Specialized.ModelView

	''' <summary>
	''' Each base name here has exactly five fields, always in the suffix order none, DB, FIC,
	''' INFOCONDPARAM, QMODE. A new base name would follow the same five-field pattern to stay
	''' consistent with the existing groups. The ADRSANGBER_VALUE group starts on this line.
	''' </summary>
	Protected _ADRSANGBER_VALUEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)
	Protected _ADRSANGBER_VALUEDBColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)
  Protected _ADRSANGBER_VALUEFICColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)
	Protected _ADRSANGBER_VALUEINFOCONDPARAMColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)
  Protected _ADRSANGBER_VALUEQMODEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)
  Protected _ADRSAPBER_VALUEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)
	Protected _ADRSAPBER_VALUEDBColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)
  Protected _ADRSAPBER_VALUEFICColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)
	Protected _ADRSAPBER_VALUEINFOCONDPARAMColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)
  Protected _ADRSAPBER_VALUEQMODEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)
  Protected _ADRSBER_VALUEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)
	Protected _ADRSBER_VALUEDBColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)
  Protected _ADRSBER_VALUEFICColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)
  Protected _ADRSBER_VALUEINFOCONDPARAMColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)
  Protected _ADRSBER_VALUEQMODEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)
  ''' <summary>
  ''' ADRSFKTBER and ADRSIDPABER each have two groups, one ending in _ID and one in _VALUE. Every
  ''' other base name has only a _VALUE group. That gives eleven groups and fifty-five fields in
  ''' total.
  ''' </summary>
  Protected _ADRSFKTBER_IDColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)
  Protected _ADRSFKTBER_IDDBColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)
  Protected _ADRSFKTBER_IDFICColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)
  Protected _ADRSFKTBER_IDINFOCONDPARAMColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)
  Protected _ADRSFKTBER_IDQMODEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)
  Protected _ADRSFKTBER_VALUEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)
  Protected _ADRSFKTBER_VALUEDBColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)
  Protected _ADRSFKTBER_VALUEFICColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)
  Protected _ADRSFKTBER_VALUEINFOCONDPARAMColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)
  Protected _ADRSFKTBER_VALUEQMODEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)
  ''' <summary>
  ''' This _ID group is paired with the ADRSIDPABER_VALUE group that follows. The pairing mirrors
  ''' the ADRSFKTBER _ID and _VALUE groups above.
  ''' </summary>
  Protected _ADRSIDPABER_IDColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)
  Protected _ADRSIDPABER_IDDBColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)
  Protected _ADRSIDPABER_IDFICColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)
  Protected _ADRSIDPABER_IDINFOCONDPARAMColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)
  Protected _ADRSIDPABER_IDQMODEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)
  Protected _ADRSIDPABER_VALUEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)
  Protected _ADRSIDPABER_VALUEDBColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)
  Protected _ADRSIDPABER_VALUEFICColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)
  Protected _ADRSIDPABER_VALUEINFOCONDPARAMColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)
  Protected _ADRSIDPABER_VALUEQMODEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)
  Protected _ADRSPOSTARTBER_VALUEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)
	Protected _ADRSPOSTARTBER_VALUEDBColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)
  Protected _ADRSPOSTARTBER_VALUEFICColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)
	Protected _ADRSPOSTARTBER_VALUEINFOCONDPARAMColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)
  Protected _ADRSPOSTARTBER_VALUEQMODEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)
  Protected _ADRSRABER_VALUEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)
	Protected _ADRSRABER_VALUEDBColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)
  Protected _ADRSRABER_VALUEFICColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)
	Protected _ADRSRABER_VALUEINFOCONDPARAMColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)
  Protected _ADRSRABER_VALUEQMODEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)
  Protected _ADRSSZBER_VALUEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)
	Protected _ADRSSZBER_VALUEDBColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)
  Protected _ADRSSZBER_VALUEFICColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)
	Protected _ADRSSZBER_VALUEINFOCONDPARAMColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)
  Protected _ADRSSZBER_VALUEQMODEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)
  ''' <summary>
  ''' Only this group carries the RT_ prefix. It still follows the same five-suffix layout as the
  ''' ADRS groups before it, and it is the last group before the constructors.
  ''' </summary>
  Protected _RT_ADRSKRZNAMEIDSBER_VALUEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)
	Protected _RT_ADRSKRZNAMEIDSBER_VALUEDBColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)
  Protected _RT_ADRSKRZNAMEIDSBER_VALUEFICColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)
  Protected _RT_ADRSKRZNAMEIDSBER_VALUEINFOCONDPARAMColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)
  Protected _RT_ADRSKRZNAMEIDSBER_VALUEQMODEColumn As Global.ObroFen.Data.Generic.ModelColumn(Of Global.System.String, Global.System.String)

	''' <summary>
	''' Builds the view directly over a BV_ADRSBERTable. The string literal passed to the base is
	''' repeated word for word in every overload, so renaming it means changing all five
	''' constructors together.
	''' </summary>
	Public Sub New(ByVal mt As BV_ADRSBERTable)
		MyBase.New("P5AKTE_BV_ADRSBER", mt)
	End Sub

	''' <summary>
	''' Builds the view from a relation whose parent is a P5AKTE row view. The parent row and the
	''' relation are forwarded to the base unchanged, together with the same fixed name.
	''' </summary>
	Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As Global.ObroFen.Data.ModelRelation)
		MyBase.New("P5AKTE_BV_ADRSBER", parentRow, relation)
	End Sub

	''' <summary>
	''' Does the same as the row-view overload but accepts the P5AKTE table row instead. Callers
	''' holding either form of the parent can therefore build the view without converting it first.
	''' </summary>
	Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As Global.ObroFen.Data.ModelRelation)
		MyBase.New("P5AKTE_BV_ADRSBER", parentRow, relation)
	End Sub

	''' <summary>
	''' Here the parent is a row view of this same BV_ADRSBER type. This overload covers a relation
	''' whose parent side is itself a BV_ADRSBER row rather than a P5AKTE row.
	''' </summary>
	Public Sub New(ByVal parentRow As BV_ADRSBERRowView, ByVal relation As Global.ObroFen.Data.ModelRelation)
		MyBase.New("P5AKTE_BV_ADRSBER", parentRow, relation)
	End Sub

	''' <summary>
	''' Table-row counterpart of the previous overload. Like the other relation-based constructors
	''' it differs only in the parent's static type, so overload resolution picks it when the caller
	''' passes a BV_ADRSBERTable.BV_ADRSBERRow.
	''' </summary>
	Public Sub New(ByVal parentRow As BV_ADRSBERTable.BV_ADRSBERRow, ByVal relation As Global.ObroFen.Data.ModelRelation)
		MyBase.New("P5AKTE_BV_ADRSBER", parentRow, relation)
	End Sub

End Class

End Namespace
