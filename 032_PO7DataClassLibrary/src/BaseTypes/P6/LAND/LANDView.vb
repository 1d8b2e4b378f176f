' Defines a view of "LAND" data on top of the ObroFen ModelView base. The view can be built from a
' whole table or from one parent row plus a relation. Every constructor hands the fixed name
' "LAND" to the base, so each view of this class carries that name whatever its source. A document
' is first wrapped in a new LANDTable and then goes through the table constructor, so the document
' and table entry points reach the base in the same way. The class also holds protected typed
' column fields, both for the table's own columns and for four groups of generated value columns.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports PO7DataClassLibrary.BaseTypes.P6.LAND.LANDView

Namespace BaseTypes.P6.LAND

	Partial Public Class LANDView
		Inherits ObroFen.Data.Specialized.ModelView

		''' <summary>
		''' A new LANDTable is created on each call, so two views made from the same document each
		''' get their own table object.
		''' </summary>
		Public Sub New(document As LANDDocument)
			Me.New(New LANDTable(document))
		End Sub

		''' <summary>
		''' The literal "LAND" here matches the one in both row-based constructors; changing it in
		''' only one place would give views of this class differing names.
		''' </summary>
		Public Sub New(mt As LANDTable)
			MyBase.New("LAND", mt)
		End Sub

		''' <summary>
		''' Child-view form: instead of a table, the base receives the parent row view together with
		''' the relation, along with the same "LAND" name.
		''' </summary>
		Public Sub New(parentRow As LANDRowView, relation As ModelRelation)
			MyBase.New("LAND", parentRow, relation)
		End Sub

		''' <summary>
		''' Same shape as the row-view overload but takes the raw LANDTable.LANDRow, so callers
		''' holding either row type can build a child view without converting it.
		''' </summary>
		Public Sub New(parentRow As LANDTable.LANDRow, relation As ModelRelation)
			MyBase.New("LAND", parentRow, relation)
		End Sub

#Region "Standard ModelColumns"

		''' <summary>
		''' In every column field both type arguments of ModelColumn are the same, for example Of
		''' Date, Date for the DATUM fields and Of Byte(), Byte() for FLAG.
		''' </summary>
		Protected _LAND_ALPHA3CDColumn As ModelColumn(Of String, String)
		Protected _LAND_AMTSPRColumn As ModelColumn(Of String, String)
		Protected _LAND_BRENGLColumn As ModelColumn(Of Integer, Integer)
		Protected _LAND_DATUMÄN1Column As ModelColumn(Of Date, Date)
		Protected _LAND_DATUMÄN2Column As ModelColumn(Of Date, Date)
		Protected _LAND_DATUMÄN3Column As ModelColumn(Of Date, Date)
		Protected _LAND_DATUMZUColumn As ModelColumn(Of Date, Date)
		Protected _LAND_DTASLColumn As ModelColumn(Of String, String)
		Protected _LAND_DTATXTColumn As ModelColumn(Of String, String)
		Protected _LAND_EGLANDColumn As ModelColumn(Of Integer, Integer)
		Protected _LAND_FLAGColumn As ModelColumn(Of Byte(), Byte())
		Protected _LAND_KRZNAMColumn As ModelColumn(Of String, String)
		Protected _LAND_LANDSRTColumn As ModelColumn(Of String, String)
		Protected _LAND_LNDANSColumn As ModelColumn(Of String, String)
		Protected _LAND_PATENTAMTColumn As ModelColumn(Of String, String)
		Protected _LAND_PKEYColumn As ModelColumn(Of String, String)
		''' <summary>
		''' PLZLNG is the only column in the whole set typed Double; the other non-String columns
		''' are Integer, Date or Byte().
		''' </summary>
		Protected _LAND_PLZLNGColumn As ModelColumn(Of Double, Double)
		Protected _LAND_RT_K070Column As ModelColumn(Of String, String)
		Protected _LAND_SPRADJEL01Column As ModelColumn(Of String, String)
		Protected _LAND_SPRADJEL02Column As ModelColumn(Of String, String)
		Protected _LAND_SPRADJEL03Column As ModelColumn(Of String, String)
		Protected _LAND_SPRADJEL04Column As ModelColumn(Of String, String)
		Protected _LAND_SPRADJEL05Column As ModelColumn(Of String, String)
		Protected _LAND_SPRINTXEL01Column As ModelColumn(Of String, String)
		Protected _LAND_SPRINTXEL02Column As ModelColumn(Of String, String)
		Protected _LAND_SPRINTXEL03Column As ModelColumn(Of String, String)
		Protected _LAND_SPRINTXEL04Column As ModelColumn(Of String, String)
		Protected _LAND_SPRINTXEL05Column As ModelColumn(Of String, String)
		Protected _LAND_SPRNAMEL01Column As ModelColumn(Of String, String)
		Protected _LAND_SPRNAMEL02Column As ModelColumn(Of String, String)
		Protected _LAND_SPRNAMEL03Column As ModelColumn(Of String, String)
		Protected _LAND_SPRNAMEL04Column As ModelColumn(Of String, String)
		Protected _LAND_SPRNAMEL05Column As ModelColumn(Of String, String)
		Protected _LAND_USENGLColumn As ModelColumn(Of Integer, Integer)
		Protected _LAND_USERÄN1Column As ModelColumn(Of String, String)
		Protected _LAND_USERÄN2Column As ModelColumn(Of String, String)
		Protected _LAND_USERÄN3Column As ModelColumn(Of String, String)
		Protected _LAND_USERZUColumn As ModelColumn(Of String, String)
		Protected _LAND_UZPRÄFIXColumn As ModelColumn(Of String, String)
#End Region

#Region "Generated ModelColumns"

		''' <summary>
		''' Generated columns come in groups per prefix with the suffixes VALUE, VALUEDB, VALUEFIC,
		''' VALUEINFOCONDPARAM and VALUEQMODE. ADRSALGO alone adds VALUE1 and VALUE2, giving it
		''' seven fields against five for each other group. All of these fields are typed String.
		''' </summary>
		Protected _ADRSALGO_VALUEColumn As ModelColumn(Of String, String)
		Protected _ADRSALGO_VALUE1Column As ModelColumn(Of String, String)
		Protected _ADRSALGO_VALUE2Column As ModelColumn(Of String, String)
		Protected _ADRSALGO_VALUEDBColumn As ModelColumn(Of String, String)
		Protected _ADRSALGO_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _ADRSALGO_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _ADRSALGO_VALUEQMODEColumn As ModelColumn(Of String, String)

		Protected _AUSLFAKT_VALUEColumn As ModelColumn(Of String, String)
		Protected _AUSLFAKT_VALUEDBColumn As ModelColumn(Of String, String)
		Protected _AUSLFAKT_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _AUSLFAKT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _AUSLFAKT_VALUEQMODEColumn As ModelColumn(Of String, String)

		Protected _ERDTEIL_VALUEColumn As ModelColumn(Of String, String)
		Protected _ERDTEIL_VALUEDBColumn As ModelColumn(Of String, String)
		Protected _ERDTEIL_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _ERDTEIL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _ERDTEIL_VALUEQMODEColumn As ModelColumn(Of String, String)

		''' <summary>
		''' PORTO follows the plain five-field pattern, the same as AUSLFAKT and ERDTEIL.
		''' </summary>
		Protected _PORTO_VALUEColumn As ModelColumn(Of String, String)
		Protected _PORTO_VALUEDBColumn As ModelColumn(Of String, String)
		Protected _PORTO_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _PORTO_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _PORTO_VALUEQMODEColumn As ModelColumn(Of String, String)

#End Region

	End Class

End Namespace
