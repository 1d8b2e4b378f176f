' Declares a view named "AKTE" over the ModelView base and holds one protected, typed ModelColumn
' field per column it exposes. Every field uses the same .NET type for both type arguments. The
' fields follow the AKTE_-prefixed columns first and then a run of prefix groups with shared
' suffixes. Four constructors feed the base. Two constructors pass an AKTETable, one of them
' building that table from a document first. The other two pass a parent row and a ModelRelation,
' so the view is tied to that row instead of receiving a table directly.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Namespace BaseTypes.P6.AKTE
	Partial Public Class AKTEView
		Inherits ObroFen.Data.Specialized.ModelView
		
		''' <summary>
		''' From here through _AKTE_USERZUColumn every field carries the AKTE_ prefix. Their type
		''' arguments mix String, Double, Integer, DateTime and one Byte() array. When changing a
		''' column's type, change both arguments together so the pair stays identical like every
		''' other field here.
		''' </summary>
		Protected _AKTE_AKFAMGRUColumn As ModelColumn(Of String, String)
		
		''' <summary>
		''' LEV, POSANF, POSANFUEBW, ANSICHTC01, PRIOANZ and SENIOANZ are Double. ANSICHTC07, the
		''' *MAN fields, HAKTE and UAKTE are Integer, so numeric values are not all of one type in
		''' this group.
		''' </summary>
		Protected _AKTE_AKFAMLEVColumn As ModelColumn(Of Double, Double)
		
		Protected _AKTE_AKFAMPARENTColumn As ModelColumn(Of String, String)
		
		Protected _AKTE_AKFAMPOSANFColumn As ModelColumn(Of Double, Double)
		
		Protected _AKTE_AKFAMPOSANFUEBWColumn As ModelColumn(Of Double, Double)
		
		Protected _AKTE_AKFAMRELColumn As ModelColumn(Of String, String)
		
		Protected _AKTE_AKFAMSLColumn As ModelColumn(Of String, String)
		
		Protected _AKTE_AKFAMSLUEBWColumn As ModelColumn(Of String, String)
		
		Protected _AKTE_AKFAMVG11Column As ModelColumn(Of String, String)
		
		Protected _AKTE_AKTYColumn As ModelColumn(Of String, String)
		
		Protected _AKTE_ALTESUZColumn As ModelColumn(Of String, String)
		
		Protected _AKTE_ALTPKEYColumn As ModelColumn(Of String, String)
		
		''' <summary>
		''' ALTPKEYDAT is a DateTime even though ALTPKEY beside it is a String. Code that copies one
		''' into the other needs a conversion.
		''' </summary>
		Protected _AKTE_ALTPKEYDATColumn As ModelColumn(Of System.DateTime, System.DateTime)
		
		Protected _AKTE_ANSICHTC01Column As ModelColumn(Of Double, Double)
		
		Protected _AKTE_ANSICHTC07Column As ModelColumn(Of Integer, Integer)
		
		Protected _AKTE_ANTFAKMANColumn As ModelColumn(Of Integer, Integer)
		
		Protected _AKTE_AUFTRDATColumn As ModelColumn(Of System.DateTime, System.DateTime)
		
		Protected _AKTE_BETEILNMANColumn As ModelColumn(Of Integer, Integer)
		
		''' <summary>
		''' DATUMÄN1 to DATUMÄN3, like USERÄN1 to USERÄN3 below, use the letter Ä in the identifier.
		''' Visual Basic accepts Unicode letters in names, but the source file's encoding must
		''' preserve that character or these declarations stop matching their uses.
		''' </summary>
		Protected _AKTE_DATUMÄN1Column As ModelColumn(Of System.DateTime, System.DateTime)
		
		Protected _AKTE_DATUMÄN2Column As ModelColumn(Of System.DateTime, System.DateTime)
		
		Protected _AKTE_DATUMÄN3Column As ModelColumn(Of System.DateTime, System.DateTime)
		
		Protected _AKTE_DATUMZUColumn As ModelColumn(Of System.DateTime, System.DateTime)
		
		Protected _AKTE_DATVJColumn As ModelColumn(Of String, String)
		
		Protected _AKTE_HAKTEColumn As ModelColumn(Of Integer, Integer)
		
		Protected _AKTE_HERKUNFTColumn As ModelColumn(Of String, String)
		
		Protected _AKTE_HISTDTBER_LEGACYColumn As ModelColumn(Of String, String)
		
		Protected _AKTE_HISTIDBER_LEGACYColumn As ModelColumn(Of String, String)
		
		Protected _AKTE_HISTINFOBER_LEGACYColumn As ModelColumn(Of String, String)
		
		Protected _AKTE_HISTUSIDBER_LEGACYColumn As ModelColumn(Of String, String)
		
		''' <summary>
		''' IMAGE is the only column typed as Byte(). Its value is an array reference rather than a
		''' value type, unlike the DateTime and numeric columns around it.
		''' </summary>
		Protected _AKTE_IMAGEColumn As ModelColumn(Of Byte(), Byte())
		
		Protected _AKTE_KLASSMRLEITColumn As ModelColumn(Of String, String)
		
		Protected _AKTE_LAGORTDATColumn As ModelColumn(Of System.DateTime, System.DateTime)
		
		Protected _AKTE_MASKBEZColumn As ModelColumn(Of String, String)
		
		Protected _AKTE_NAMEAGANColumn As ModelColumn(Of String, String)
		
		Protected _AKTE_PDVSIDColumn As ModelColumn(Of String, String)
		
		''' <summary>
		''' PKEY is declared as a String column, the same type as ALTPKEY.
		''' </summary>
		Protected _AKTE_PKEYColumn As ModelColumn(Of String, String)
		
		Protected _AKTE_PRIOANZColumn As ModelColumn(Of Double, Double)
		
		Protected _AKTE_PRIOANZMANColumn As ModelColumn(Of Integer, Integer)
		
		Protected _AKTE_RT_TAXMEMOColumn As ModelColumn(Of String, String)
		
		Protected _AKTE_SENIOANZColumn As ModelColumn(Of Double, Double)
		
		Protected _AKTE_SENIOANZMANColumn As ModelColumn(Of Integer, Integer)
		
		Protected _AKTE_STANDORTDATColumn As ModelColumn(Of System.DateTime, System.DateTime)
		
		Protected _AKTE_STATUSAKTDATColumn As ModelColumn(Of System.DateTime, System.DateTime)
		
		Protected _AKTE_STATUSSACHDATColumn As ModelColumn(Of System.DateTime, System.DateTime)
		
		Protected _AKTE_STATUSTXDATColumn As ModelColumn(Of System.DateTime, System.DateTime)
		
		Protected _AKTE_STATUSTXINFOColumn As ModelColumn(Of String, String)
		
		Protected _AKTE_STATUSTXUSIDColumn As ModelColumn(Of String, String)
		
		Protected _AKTE_UAKTEColumn As ModelColumn(Of Integer, Integer)
		
		Protected _AKTE_UNIFLDColumn As ModelColumn(Of String, String)
		
		''' <summary>
		''' USERÄN1 to USERÄN3 pair by number with DATUMÄN1 to DATUMÄN3 above. The user fields are
		''' String and the date fields are DateTime.
		''' </summary>
		Protected _AKTE_USERÄN1Column As ModelColumn(Of String, String)
		
		Protected _AKTE_USERÄN2Column As ModelColumn(Of String, String)
		
		Protected _AKTE_USERÄN3Column As ModelColumn(Of String, String)
		
		Protected _AKTE_USERZUColumn As ModelColumn(Of String, String)
		
		''' <summary>
		''' From here the fields come in groups sharing a prefix before _VALUE. Every group has
		''' _VALUE, _VALUEDB, _VALUEFIC, _VALUEINFOCONDPARAM and _VALUEQMODE columns. Some groups
		''' add numbered VALUE1, VALUE2 or VALUE3 columns. Every column in this section is String
		''' except certain VALUE2 columns. C01VIELZWEL has only the five shared suffixes.
		''' </summary>
		Protected _C01VIELZWEL_VALUEColumn As ModelColumn(Of String, String)
		
		Protected _C01VIELZWEL_VALUEDBColumn As ModelColumn(Of String, String)
		
		Protected _C01VIELZWEL_VALUEFICColumn As ModelColumn(Of String, String)
		
		Protected _C01VIELZWEL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		
		Protected _C01VIELZWEL_VALUEQMODEColumn As ModelColumn(Of String, String)
		
		''' <summary>
		''' C01VIELZWID has all three numbered columns, VALUE1 through VALUE3, on top of the five
		''' shared suffixes.
		''' </summary>
		Protected _C01VIELZWID_VALUEColumn As ModelColumn(Of String, String)
		
		Protected _C01VIELZWID_VALUE1Column As ModelColumn(Of String, String)
		
		''' <summary>
		''' This VALUE2 is Double, as are VALUE2 in the three ERFVIELZW groups and in VGART. VALUE2
		''' in ERGDAT1ID, ERGDAT2ID, LANDSL and STATUSTXID is String. Code that treats VALUE2
		''' columns alike across groups must handle both types.
		''' </summary>
		Protected _C01VIELZWID_VALUE2Column As ModelColumn(Of Double, Double)
		
		Protected _C01VIELZWID_VALUE3Column As ModelColumn(Of String, String)
		
		Protected _C01VIELZWID_VALUEDBColumn As ModelColumn(Of String, String)
		
		Protected _C01VIELZWID_VALUEFICColumn As ModelColumn(Of String, String)
		
		Protected _C01VIELZWID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		
		Protected _C01VIELZWID_VALUEQMODEColumn As ModelColumn(Of String, String)
		
		''' <summary>
		''' ERFVIELZW1ID, ERFVIELZW2ID and ERFVIELZW3ID are declared with the same eight columns,
		''' with the same types in the same order as C01VIELZWID. A change to one of these groups'
		''' shape leaves the others different unless it is repeated.
		''' </summary>
		Protected _ERFVIELZW1ID_VALUEColumn As ModelColumn(Of String, String)
		
		Protected _ERFVIELZW1ID_VALUE1Column As ModelColumn(Of String, String)
		
		Protected _ERFVIELZW1ID_VALUE2Column As ModelColumn(Of Double, Double)
		
		Protected _ERFVIELZW1ID_VALUE3Column As ModelColumn(Of String, String)
		
		Protected _ERFVIELZW1ID_VALUEDBColumn As ModelColumn(Of String, String)
		
		Protected _ERFVIELZW1ID_VALUEFICColumn As ModelColumn(Of String, String)
		
		Protected _ERFVIELZW1ID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		
		Protected _ERFVIELZW1ID_VALUEQMODEColumn As ModelColumn(Of String, String)
		
		Protected _ERFVIELZW2ID_VALUEColumn As ModelColumn(Of String, String)
		
		Protected _ERFVIELZW2ID_VALUE1Column As ModelColumn(Of String, String)
		
		Protected _ERFVIELZW2ID_VALUE2Column As ModelColumn(Of Double, Double)
		
		Protected _ERFVIELZW2ID_VALUE3Column As ModelColumn(Of String, String)
		
		Protected _ERFVIELZW2ID_VALUEDBColumn As ModelColumn(Of String, String)
		
		Protected _ERFVIELZW2ID_VALUEFICColumn As ModelColumn(Of String, String)
		
		Protected _ERFVIELZW2ID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		
		Protected _ERFVIELZW2ID_VALUEQMODEColumn As ModelColumn(Of String, String)
		
		Protected _ERFVIELZW3ID_VALUEColumn As ModelColumn(Of String, String)
		
		Protected _ERFVIELZW3ID_VALUE1Column As ModelColumn(Of String, String)
		
		Protected _ERFVIELZW3ID_VALUE2Column As ModelColumn(Of Double, Double)
		
		Protected _ERFVIELZW3ID_VALUE3Column As ModelColumn(Of String, String)
		
		Protected _ERFVIELZW3ID_VALUEDBColumn As ModelColumn(Of String, String)
		
		Protected _ERFVIELZW3ID_VALUEFICColumn As ModelColumn(Of String, String)
		
		Protected _ERFVIELZW3ID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		
		Protected _ERFVIELZW3ID_VALUEQMODEColumn As ModelColumn(Of String, String)
		
		''' <summary>
		''' ERGDAT1ID and ERGDAT2ID carry VALUE1 and VALUE2 but no VALUE3. All seven columns in each
		''' of these groups are String.
		''' </summary>
		Protected _ERGDAT1ID_VALUEColumn As ModelColumn(Of String, String)
		
		Protected _ERGDAT1ID_VALUE1Column As ModelColumn(Of String, String)
		
		Protected _ERGDAT1ID_VALUE2Column As ModelColumn(Of String, String)
		
		Protected _ERGDAT1ID_VALUEDBColumn As ModelColumn(Of String, String)
		
		Protected _ERGDAT1ID_VALUEFICColumn As ModelColumn(Of String, String)
		
		Protected _ERGDAT1ID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		
		Protected _ERGDAT1ID_VALUEQMODEColumn As ModelColumn(Of String, String)
		
		Protected _ERGDAT2ID_VALUEColumn As ModelColumn(Of String, String)
		
		Protected _ERGDAT2ID_VALUE1Column As ModelColumn(Of String, String)
		
		Protected _ERGDAT2ID_VALUE2Column As ModelColumn(Of String, String)
		
		Protected _ERGDAT2ID_VALUEDBColumn As ModelColumn(Of String, String)
		
		Protected _ERGDAT2ID_VALUEFICColumn As ModelColumn(Of String, String)
		
		Protected _ERGDAT2ID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		
		Protected _ERGDAT2ID_VALUEQMODEColumn As ModelColumn(Of String, String)
		
		''' <summary>
		''' LAGORT has only the five shared suffixes with no numbered columns. NAMEAGANID, STANDORT,
		''' STATUSAKT, STATUSSACH and STATUSTX follow the same five-column shape.
		''' </summary>
		Protected _LAGORT_VALUEColumn As ModelColumn(Of String, String)
		
		Protected _LAGORT_VALUEDBColumn As ModelColumn(Of String, String)
		
		Protected _LAGORT_VALUEFICColumn As ModelColumn(Of String, String)
		
		Protected _LAGORT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		
		Protected _LAGORT_VALUEQMODEColumn As ModelColumn(Of String, String)
		
		''' <summary>
		''' LANDSL has the same shape as the ERGDAT groups: VALUE1 and VALUE2 both String, with no
		''' VALUE3.
		''' </summary>
		Protected _LANDSL_VALUEColumn As ModelColumn(Of String, String)
		
		Protected _LANDSL_VALUE1Column As ModelColumn(Of String, String)
		
		Protected _LANDSL_VALUE2Column As ModelColumn(Of String, String)
		
		Protected _LANDSL_VALUEDBColumn As ModelColumn(Of String, String)
		
		Protected _LANDSL_VALUEFICColumn As ModelColumn(Of String, String)
		
		Protected _LANDSL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		
		Protected _LANDSL_VALUEQMODEColumn As ModelColumn(Of String, String)
		
		Protected _NAMEAGANID_VALUEColumn As ModelColumn(Of String, String)
		
		Protected _NAMEAGANID_VALUEDBColumn As ModelColumn(Of String, String)
		
		Protected _NAMEAGANID_VALUEFICColumn As ModelColumn(Of String, String)
		
		Protected _NAMEAGANID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		
		Protected _NAMEAGANID_VALUEQMODEColumn As ModelColumn(Of String, String)
		
		Protected _STANDORT_VALUEColumn As ModelColumn(Of String, String)
		
		Protected _STANDORT_VALUEDBColumn As ModelColumn(Of String, String)
		
		Protected _STANDORT_VALUEFICColumn As ModelColumn(Of String, String)
		
		Protected _STANDORT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		
		Protected _STANDORT_VALUEQMODEColumn As ModelColumn(Of String, String)
		
		Protected _STATUSAKT_VALUEColumn As ModelColumn(Of String, String)
		
		Protected _STATUSAKT_VALUEDBColumn As ModelColumn(Of String, String)
		
		Protected _STATUSAKT_VALUEFICColumn As ModelColumn(Of String, String)
		
		Protected _STATUSAKT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		
		Protected _STATUSAKT_VALUEQMODEColumn As ModelColumn(Of String, String)
		
		Protected _STATUSSACH_VALUEColumn As ModelColumn(Of String, String)
		
		Protected _STATUSSACH_VALUEDBColumn As ModelColumn(Of String, String)
		
		Protected _STATUSSACH_VALUEFICColumn As ModelColumn(Of String, String)
		
		Protected _STATUSSACH_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		
		Protected _STATUSSACH_VALUEQMODEColumn As ModelColumn(Of String, String)
		
		Protected _STATUSTX_VALUEColumn As ModelColumn(Of String, String)
		
		Protected _STATUSTX_VALUEDBColumn As ModelColumn(Of String, String)
		
		Protected _STATUSTX_VALUEFICColumn As ModelColumn(Of String, String)
		
		Protected _STATUSTX_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		
		Protected _STATUSTX_VALUEQMODEColumn As ModelColumn(Of String, String)
		
		''' <summary>
		''' STATUSTXID also has String VALUE1 and VALUE2, whereas the STATUSTX group just above has
		''' no numbered columns at all.
		''' </summary>
		Protected _STATUSTXID_VALUEColumn As ModelColumn(Of String, String)
		
		Protected _STATUSTXID_VALUE1Column As ModelColumn(Of String, String)
		
		Protected _STATUSTXID_VALUE2Column As ModelColumn(Of String, String)
		
		Protected _STATUSTXID_VALUEDBColumn As ModelColumn(Of String, String)
		
		Protected _STATUSTXID_VALUEFICColumn As ModelColumn(Of String, String)
		
		Protected _STATUSTXID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		
		Protected _STATUSTXID_VALUEQMODEColumn As ModelColumn(Of String, String)
		
		''' <summary>
		''' VGART has a Double VALUE2 like C01VIELZWID but stops at VALUE2, so it is the only group
		''' with a Double VALUE2 and no VALUE3.
		''' </summary>
		Protected _VGART_VALUEColumn As ModelColumn(Of String, String)
		
		Protected _VGART_VALUE1Column As ModelColumn(Of String, String)
		
		Protected _VGART_VALUE2Column As ModelColumn(Of Double, Double)
		
		Protected _VGART_VALUEDBColumn As ModelColumn(Of String, String)
		
		Protected _VGART_VALUEFICColumn As ModelColumn(Of String, String)
		
		Protected _VGART_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		
		Protected _VGART_VALUEQMODEColumn As ModelColumn(Of String, String)
		
		''' <summary>
		''' Wraps the document in a newly constructed AKTETable and hands it to the table overload.
		''' Each call therefore gets its own table instance, so two views built from one document
		''' this way do not share a table object.
		''' </summary>
		Public Sub New(ByVal document As AKTEDocument)
			Me.New(New AKTETable(document))
		End Sub
		
		''' <summary>
		''' Passes the fixed view name "AKTE" and the given table to ModelView. All four
		''' constructors use this same literal, so renaming the view means changing each of them.
		''' </summary>
		Public Sub New(ByVal mt As AKTETable)
			MyBase.New("AKTE", mt)
		End Sub
		
		''' <summary>
		''' No AKTETable is supplied on this path. The base constructor receives the parent row view
		''' and the relation, which ties this view to that row.
		''' </summary>
		Public Sub New(ByVal parentRow As AKTERowView, ByVal relation As ModelRelation)
			MyBase.New("AKTE", parentRow, relation)
		End Sub
		
		''' <summary>
		''' Does the same as the overload above but accepts the table's nested AKTERow instead of an
		''' AKTERowView. Both forward identical arguments, so which overload to call depends only on
		''' which kind of row the caller holds.
		''' </summary>
		Public Sub New(ByVal parentRow As AKTETable.AKTERow, ByVal relation As ModelRelation)
			MyBase.New("AKTE", parentRow, relation)
		End Sub
	End Class
End Namespace
