' Describes one view over P5AKTE records as a ModelView, and declares a typed column field for
' each field the view exposes. The fields fall into three blocks: P5AKTE fields with the P5AKTE_
' prefix, AKTEEX01 fields with the AKTEEX01_ prefix, and lookup groups that share a fixed set of
' suffixes. The four constructors differ only in how the base view is given its data. It can come
' from a document, which is wrapped in a new P5AKTETable, from an existing table, or from a parent
' row together with a ModelRelation. In every case the literal "P5AKTE" is passed to the base as
' the view name.
Namespace BaseTypes.PW.AKTEFHGIIS

	Partial Public Class P5AKTEView
		Inherits ObroFen.Data.Specialized.ModelView

#Region "Class Member Declarations"
		'Column Variable Declarations
		Protected _P5AKTE_AKFAMGRUColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		''' <summary>
		''' In every column field, both generic arguments are the same type: String, Long, Integer,
		''' Short, Date or Double. The type of each field has to match the underlying column. For
		''' example, this Long field can hold values beyond the range of a 32-bit Integer, so
		''' reading it into an Integer variable can overflow.
		''' </summary>
		Protected _P5AKTE_AKFAMLEVColumn As ObroFen.Data.Generic.ModelColumn(Of Long, Long)
		Protected _P5AKTE_AKFAMPARENTColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _P5AKTE_AKFAMPOSANFColumn As ObroFen.Data.Generic.ModelColumn(Of Long, Long)
		Protected _P5AKTE_AKFAMPOSANFUEBWColumn As ObroFen.Data.Generic.ModelColumn(Of Long, Long)
		Protected _P5AKTE_AKFAMRELColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _P5AKTE_AKFAMSLColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _P5AKTE_AKFAMSLUEBWColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _P5AKTE_AKFAMVG11Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _P5AKTE_AKTYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _P5AKTE_ALTESUZColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _P5AKTE_ALTPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		''' <summary>
		''' Date columns such as this one are declared with Date rather than Date?. A value read
		''' through them is therefore a plain Date, so callers cannot tell an empty value from the
		''' type alone.
		''' </summary>
		Protected _P5AKTE_ALTPKEYDATColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
		''' <summary>
		''' The two ANSICHT columns do not share a type: C01 is Long and C07 is Integer. Code that
		''' handles both needs a separate conversion for each.
		''' </summary>
		Protected _P5AKTE_ANSICHTC01Column As ObroFen.Data.Generic.ModelColumn(Of Long, Long)
		Protected _P5AKTE_ANSICHTC07Column As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
		Protected _P5AKTE_ANTEILBERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		''' <summary>
		''' Short columns like this one hold only -32768 to 32767. A computed value of 40000, for
		''' example, overflows when stored through this column's type, even though it would fit in
		''' the Long columns nearby.
		''' </summary>
		Protected _P5AKTE_ANTFAKMANColumn As ObroFen.Data.Generic.ModelColumn(Of Short, Short)
		Protected _P5AKTE_AUFTRDATColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
		Protected _P5AKTE_BENDATUMBERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _P5AKTE_BETEILNMANColumn As ObroFen.Data.Generic.ModelColumn(Of Short, Short)
		Protected _P5AKTE_C01VIELZWELColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _P5AKTE_C01VIELZWIDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _P5AKTE_DATUMÄN1Column As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
		Protected _P5AKTE_DATUMÄN2Column As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
		Protected _P5AKTE_DATUMÄN3Column As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
		Protected _P5AKTE_DATUMZUColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
		Protected _P5AKTE_DATVJColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _P5AKTE_ERFVIELZW3BERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _P5AKTE_ERFVIELZW3IDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _P5AKTE_ERGDAT1IDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _P5AKTE_ERGDAT2IDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _P5AKTE_GJBERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		''' <summary>
		''' HAKTE and UAKTE are both declared Short, so any comparison or arithmetic between them
		''' stays within the Short range.
		''' </summary>
		Protected _P5AKTE_HAKTEColumn As ObroFen.Data.Generic.ModelColumn(Of Short, Short)
		Protected _P5AKTE_HERKUNFTColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _P5AKTE_KLASSMRLEITColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _P5AKTE_LAGORTColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _P5AKTE_LAGORTDATColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
		Protected _P5AKTE_MASKBEZColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _P5AKTE_NAMEAGANColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		''' <summary>
		''' PKEY is a String column. Any key comparison made through this field is therefore a
		''' string comparison, not a numeric one.
		''' </summary>
		Protected _P5AKTE_PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _P5AKTE_PRIOANZColumn As ObroFen.Data.Generic.ModelColumn(Of Long, Long)
		Protected _P5AKTE_PRIOANZMANColumn As ObroFen.Data.Generic.ModelColumn(Of Short, Short)
		Protected _P5AKTE_PRIOAZISUZColumn As ObroFen.Data.Generic.ModelColumn(Of Short, Short)
		Protected _P5AKTE_PRIOBLGVRHBERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _P5AKTE_PRIOTEILBERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _P5AKTE_SENIOANZColumn As ObroFen.Data.Generic.ModelColumn(Of Long, Long)
		Protected _P5AKTE_SENIOANZMANColumn As ObroFen.Data.Generic.ModelColumn(Of Short, Short)
		Protected _P5AKTE_SENIOSTBERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _P5AKTE_STANDORTColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _P5AKTE_STANDORTDATColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
		''' <summary>
		''' The STATUS…DAT dates are separate fields from the STATUSAKT, STATUSSACH, STATUSTX and
		''' STATUSTXID lookup groups declared further down. Changing one does not change the other.
		''' </summary>
		Protected _P5AKTE_STATUSAKTDATColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
		Protected _P5AKTE_STATUSSACHDATColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
		Protected _P5AKTE_STATUSTXDATColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
		Protected _P5AKTE_STATUSTXINFOColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _P5AKTE_STATUSTXUSIDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _P5AKTE_THESAURENColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _P5AKTE_UAKTEColumn As ObroFen.Data.Generic.ModelColumn(Of Short, Short)
		Protected _P5AKTE_UNIFLDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _P5AKTE_USERÄN1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _P5AKTE_USERÄN2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _P5AKTE_USERÄN3Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _P5AKTE_USERZUColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _P5AKTE_UZBERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _P5AKTE_WICHTUNGBERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _P5AKTE_ZUOBERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		''' <summary>
		''' The AKTEEX01 block spans eighteen fields. FACTOR and WEIGHT are Integer, VALUE is
		''' Double, and the other fifteen are String.
		''' </summary>
		Protected _AKTEEX01_ABLGColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _AKTEEX01_APBEMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _AKTEEX01_APEMAILColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _AKTEEX01_APNAMEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _AKTEEX01_APTELColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _AKTEEX01_BEMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _AKTEEX01_DESCRIPTIONColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _AKTEEX01_FACHGColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _AKTEEX01_FACTORColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
		Protected _AKTEEX01_FEGRUBERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _AKTEEX01_INHRIGHTSColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _AKTEEX01_INTNRColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _AKTEEX01_LIPROColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _AKTEEX01_LIZBEMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _AKTEEX01_TECHNOColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		''' <summary>
		''' VALUE is Double, so values read through it are binary floating point. A stored 0.1 may
		''' not compare exactly equal to a value computed in code.
		''' </summary>
		Protected _AKTEEX01_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of Double, Double)
		Protected _AKTEEX01_VTRGINFColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _AKTEEX01_WEIGHTColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
		''' <summary>
		''' The FEGRUCAPTIONIDBER group is the only lookup group with ten fields. It has an
		''' ID-prefixed set (ID, IDDB, IDFIC, IDINFOCONDPARAM, IDQMODE) alongside the VALUE-prefixed
		''' set, and every field in it is String.
		''' </summary>
		Protected _FEGRUCAPTIONIDBER_IDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _FEGRUCAPTIONIDBER_IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _FEGRUCAPTIONIDBER_IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _FEGRUCAPTIONIDBER_IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _FEGRUCAPTIONIDBER_IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _FEGRUCAPTIONIDBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _FEGRUCAPTIONIDBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _FEGRUCAPTIONIDBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _FEGRUCAPTIONIDBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _FEGRUCAPTIONIDBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		''' <summary>
		''' From here to the end, each lookup group has exactly five String fields, suffixed VALUE,
		''' VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE. There are nine such groups, giving
		''' 45 fields. A new group of this kind follows the pattern only if all five suffixes are
		''' declared, in the same order.
		''' </summary>
		Protected _ERFVIELZW1ID_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _ERFVIELZW1ID_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _ERFVIELZW1ID_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _ERFVIELZW1ID_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _ERFVIELZW1ID_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _ERFVIELZW2ID_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _ERFVIELZW2ID_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _ERFVIELZW2ID_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _ERFVIELZW2ID_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _ERFVIELZW2ID_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _LANDSL_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _LANDSL_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _LANDSL_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _LANDSL_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _LANDSL_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		''' <summary>
		''' NAMEAGANID is a lookup group in its own right. It is separate from the plain String
		''' column _P5AKTE_NAMEAGANColumn in the P5AKTE block.
		''' </summary>
		Protected _NAMEAGANID_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _NAMEAGANID_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _NAMEAGANID_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _NAMEAGANID_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _NAMEAGANID_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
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
		Protected _STATUSTX_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _STATUSTX_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _STATUSTX_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _STATUSTX_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _STATUSTX_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		''' <summary>
		''' STATUSTXID and STATUSTX are two distinct five-field groups. Their fields differ only by
		''' the ID in the prefix, so it is easy to pick the wrong one when editing.
		''' </summary>
		Protected _STATUSTXID_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _STATUSTXID_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _STATUSTXID_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _STATUSTXID_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _STATUSTXID_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _VGART_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _VGART_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _VGART_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _VGART_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _VGART_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
#End Region 'Class Member Declarations

#Region "Constructors"
		''' <summary>
		''' Builds a new P5AKTETable from the document and hands it to the table constructor through
		''' MyClass.New. This keeps the "P5AKTE" name and the base call in one place. Each call
		''' creates its own table, so two views built from the same document get separate
		''' P5AKTETable instances.
		''' </summary>
		Public Sub New(ByVal document As P5AKTEDocument)
			MyClass.New(New P5AKTETable(document))
		End Sub
		''' <summary>
		''' Passes the view name "P5AKTE" and the given table directly to the base ModelView. The
		''' same literal also appears in the two parent-row constructors, so renaming the view means
		''' changing all three.
		''' </summary>
		Public Sub New(ByVal mt As P5AKTETable)
			MyBase.New("P5AKTE", mt)
		End Sub
		''' <summary>
		''' Uses a parent row view and a relation instead of a table, and passes both to the base
		''' with the "P5AKTE" name. Unlike the document constructor, no P5AKTETable is created here.
		''' </summary>
		Public Sub New(ByVal parentRow As P5AKTERowView, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New("P5AKTE", parentRow, relation)
		End Sub
		''' <summary>
		''' Same as the row-view overload, but for a raw P5AKTETable.P5AKTERow. The compile-time
		''' type of the argument decides which overload runs. A bare Nothing for parentRow converts
		''' equally well to both types, so the call is ambiguous and will not compile unless the
		''' argument is cast to one of them.
		''' </summary>
		Public Sub New(ByVal parentRow As P5AKTETable.P5AKTERow, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New("P5AKTE", parentRow, relation)
		End Sub

#End Region 'Constructors

	End Class

End Namespace
