' Defines a view over P5AKTE data that derives from ModelView and holds one typed ModelColumn
' field for each column it exposes. The four constructors differ only in where the view's rows
' come from: a document, which is first wrapped in a new P5AKTETable; a table passed in directly;
' or a parent row together with a relation. Every route gives the base class the same name,
' "P5AKTE", so views built any of these ways are named alike. The column fields are Protected, so
' this class and classes derived from it can reach them, but outside code cannot.
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PW.AKTE

    Partial Public Class P5AKTEView
        Inherits ModelView

        ''' <summary>
        ''' The fields prefixed P5AKTE_ form the first and largest group. Their value types are
        ''' String, Long, Short, Integer and Date, and in every field of this class both type
        ''' arguments of ModelColumn are the same type. No field here has an initializer, so each
        ''' one holds Nothing until something assigns it.
        ''' </summary>
        Protected _P5AKTE_AKFAMGRUColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Long columns hold 64-bit signed values, Integer columns 32-bit and Short columns 16-bit.
        ''' A value written through a Short column such as ANTFAKMAN must therefore fall between
        ''' -32768 and 32767, and a larger number such as 40000 cannot be held.
        ''' </summary>
        Protected _P5AKTE_AKFAMLEVColumn As ModelColumn(Of Long, Long)
        Protected _P5AKTE_AKFAMPARENTColumn As ModelColumn(Of String, String)
        Protected _P5AKTE_AKFAMPOSANFColumn As ModelColumn(Of Long, Long)
        Protected _P5AKTE_AKFAMPOSANFUEBWColumn As ModelColumn(Of Long, Long)
        Protected _P5AKTE_AKFAMRELColumn As ModelColumn(Of String, String)
        Protected _P5AKTE_AKFAMSLColumn As ModelColumn(Of String, String)
        Protected _P5AKTE_AKFAMSLUEBWColumn As ModelColumn(Of String, String)
        Protected _P5AKTE_AKFAMVG11Column As ModelColumn(Of String, String)
        Protected _P5AKTE_AKTYColumn As ModelColumn(Of String, String)
        Protected _P5AKTE_ALTESUZColumn As ModelColumn(Of String, String)
        Protected _P5AKTE_ALTPKEYColumn As ModelColumn(Of String, String)
        Protected _P5AKTE_ALTPKEYDATColumn As ModelColumn(Of Date, Date)
        Protected _P5AKTE_ANSICHTC01Column As ModelColumn(Of Long, Long)
        Protected _P5AKTE_ANSICHTC07Column As ModelColumn(Of Integer, Integer)
        Protected _P5AKTE_ANTEILBERColumn As ModelColumn(Of String, String)
        Protected _P5AKTE_ANTFAKMANColumn As ModelColumn(Of Short, Short)
        Protected _P5AKTE_AUFTRDATColumn As ModelColumn(Of Date, Date)
        Protected _P5AKTE_BENDATUMBERColumn As ModelColumn(Of String, String)
        Protected _P5AKTE_BETEILNMANColumn As ModelColumn(Of Short, Short)
        Protected _P5AKTE_C01VIELZWELColumn As ModelColumn(Of String, String)
        Protected _P5AKTE_C01VIELZWIDColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' The three DATUMÄN and three USERÄN columns use the same numbered suffixes 1 to 3, and
        ''' the names contain a non-ASCII letter. Any edit must keep that character exactly as
        ''' written, or the field becomes a different identifier.
        ''' </summary>
        Protected _P5AKTE_DATUMÄN1Column As ModelColumn(Of Date, Date)
        Protected _P5AKTE_DATUMÄN2Column As ModelColumn(Of Date, Date)
        Protected _P5AKTE_DATUMÄN3Column As ModelColumn(Of Date, Date)
        Protected _P5AKTE_DATUMZUColumn As ModelColumn(Of Date, Date)
        Protected _P5AKTE_DATVJColumn As ModelColumn(Of String, String)
        Protected _P5AKTE_ERFVIELZW3BERColumn As ModelColumn(Of String, String)
        Protected _P5AKTE_ERFVIELZW3IDColumn As ModelColumn(Of String, String)
        Protected _P5AKTE_ERGDAT1IDColumn As ModelColumn(Of String, String)
        Protected _P5AKTE_ERGDAT2IDColumn As ModelColumn(Of String, String)
        Protected _P5AKTE_GJBERColumn As ModelColumn(Of String, String)
        Protected _P5AKTE_HAKTEColumn As ModelColumn(Of Short, Short)
        Protected _P5AKTE_HERKUNFTColumn As ModelColumn(Of String, String)
        Protected _P5AKTE_KLASSMRLEITColumn As ModelColumn(Of String, String)
        Protected _P5AKTE_LAGORTColumn As ModelColumn(Of String, String)
        Protected _P5AKTE_LAGORTDATColumn As ModelColumn(Of Date, Date)
        Protected _P5AKTE_MASKBEZColumn As ModelColumn(Of String, String)
        Protected _P5AKTE_NAMEAGANColumn As ModelColumn(Of String, String)
        Protected _P5AKTE_PKEYColumn As ModelColumn(Of String, String)
        Protected _P5AKTE_PRIOANZColumn As ModelColumn(Of Long, Long)
        Protected _P5AKTE_PRIOANZMANColumn As ModelColumn(Of Short, Short)
        Protected _P5AKTE_PRIOAZISUZColumn As ModelColumn(Of Short, Short)
        Protected _P5AKTE_PRIOBLGVRHBERColumn As ModelColumn(Of String, String)
        Protected _P5AKTE_PRIOTEILBERColumn As ModelColumn(Of String, String)
        Protected _P5AKTE_SENIOANZColumn As ModelColumn(Of Long, Long)
        Protected _P5AKTE_SENIOANZMANColumn As ModelColumn(Of Short, Short)
        Protected _P5AKTE_SENIOSTBERColumn As ModelColumn(Of String, String)
        Protected _P5AKTE_STANDORTColumn As ModelColumn(Of String, String)
        Protected _P5AKTE_STANDORTDATColumn As ModelColumn(Of Date, Date)
        Protected _P5AKTE_STATUSAKTDATColumn As ModelColumn(Of Date, Date)
        Protected _P5AKTE_STATUSSACHDATColumn As ModelColumn(Of Date, Date)
        Protected _P5AKTE_STATUSTXDATColumn As ModelColumn(Of Date, Date)
        Protected _P5AKTE_STATUSTXINFOColumn As ModelColumn(Of String, String)
        Protected _P5AKTE_STATUSTXUSIDColumn As ModelColumn(Of String, String)
        Protected _P5AKTE_THESAURENColumn As ModelColumn(Of String, String)
        Protected _P5AKTE_UAKTEColumn As ModelColumn(Of Short, Short)
        Protected _P5AKTE_UNIFLDColumn As ModelColumn(Of String, String)
        Protected _P5AKTE_USERÄN1Column As ModelColumn(Of String, String)
        Protected _P5AKTE_USERÄN2Column As ModelColumn(Of String, String)
        Protected _P5AKTE_USERÄN3Column As ModelColumn(Of String, String)
        Protected _P5AKTE_USERZUColumn As ModelColumn(Of String, String)
        Protected _P5AKTE_UZBERColumn As ModelColumn(Of String, String)
        Protected _P5AKTE_WICHTUNGBERColumn As ModelColumn(Of String, String)
        Protected _P5AKTE_ZUOBERColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' The AKTEEX01_ group follows the same pattern and is mostly String. Its only numeric
        ''' members are FACTOR and WEIGHT, both Integer, and VALUE, which is Double.
        ''' </summary>
        Protected _AKTEEX01_ABLGColumn As ModelColumn(Of String, String)
        Protected _AKTEEX01_APBEMColumn As ModelColumn(Of String, String)
        Protected _AKTEEX01_APEMAILColumn As ModelColumn(Of String, String)
        Protected _AKTEEX01_APNAMEColumn As ModelColumn(Of String, String)
        Protected _AKTEEX01_APTELColumn As ModelColumn(Of String, String)
        Protected _AKTEEX01_BEMColumn As ModelColumn(Of String, String)
        Protected _AKTEEX01_DESCRIPTIONColumn As ModelColumn(Of String, String)
        Protected _AKTEEX01_FACHGColumn As ModelColumn(Of String, String)
        Protected _AKTEEX01_FACTORColumn As ModelColumn(Of Integer, Integer)
        Protected _AKTEEX01_FEGRUBERColumn As ModelColumn(Of String, String)
        Protected _AKTEEX01_INHRIGHTSColumn As ModelColumn(Of String, String)
        Protected _AKTEEX01_INTNRColumn As ModelColumn(Of String, String)
        Protected _AKTEEX01_LIPROColumn As ModelColumn(Of String, String)
        Protected _AKTEEX01_LIZBEMColumn As ModelColumn(Of String, String)
        Protected _AKTEEX01_TECHNOColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' VALUE is the only Double column in the class. Double is binary floating point, so a
        ''' decimal amount such as 0.1 is stored approximately, and exact equality tests on it can
        ''' fail where a rounded comparison would succeed.
        ''' </summary>
        Protected _AKTEEX01_VALUEColumn As ModelColumn(Of Double, Double)
        Protected _AKTEEX01_VTRGINFColumn As ModelColumn(Of String, String)
        Protected _AKTEEX01_WEIGHTColumn As ModelColumn(Of Integer, Integer)
        ''' <summary>
        ''' The FEGRUCAPTIONIDBER_ fields come in two parallel sets, ID and VALUE. Each set has the
        ''' same five endings (none, DB, FIC, INFOCONDPARAM, QMODE), and all ten fields are String
        ''' columns.
        ''' </summary>
        Protected _FEGRUCAPTIONIDBER_IDColumn As ModelColumn(Of String, String)
        Protected _FEGRUCAPTIONIDBER_IDDBColumn As ModelColumn(Of String, String)
        Protected _FEGRUCAPTIONIDBER_IDFICColumn As ModelColumn(Of String, String)
        Protected _FEGRUCAPTIONIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _FEGRUCAPTIONIDBER_IDQMODEColumn As ModelColumn(Of String, String)
        Protected _FEGRUCAPTIONIDBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _FEGRUCAPTIONIDBER_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _FEGRUCAPTIONIDBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _FEGRUCAPTIONIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _FEGRUCAPTIONIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' From here to the end, each group repeats only the VALUE set with those five endings, all
        ''' String, in the same order. The nine groups from ERFVIELZW1ID_ through VGART_ each
        ''' declare exactly these five fields, so a group added in this style stays parallel by
        ''' declaring all five.
        ''' </summary>
        Protected _ERFVIELZW1ID_VALUEColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW1ID_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW1ID_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW1ID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW1ID_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW2ID_VALUEColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW2ID_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW2ID_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW2ID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW2ID_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _LANDSL_VALUEColumn As ModelColumn(Of String, String)
        Protected _LANDSL_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _LANDSL_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _LANDSL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _LANDSL_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _NAMEAGANID_VALUEColumn As ModelColumn(Of String, String)
        Protected _NAMEAGANID_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _NAMEAGANID_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _NAMEAGANID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _NAMEAGANID_VALUEQMODEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' STATUSAKT_ and STATUSSACH_ sit next to the similar P5AKTE_STATUSAKTDAT and
        ''' P5AKTE_STATUSSACHDAT Date columns, but they are separate String fields in a different
        ''' group. Search by the full field name when changing one of them.
        ''' </summary>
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
        ''' STATUSTXID_ is its own group, distinct from STATUSTX_ just above. The two sets of names
        ''' differ only by the ID before the underscore, so a typo silently picks the other field.
        ''' </summary>
        Protected _STATUSTXID_VALUEColumn As ModelColumn(Of String, String)
        Protected _STATUSTXID_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _STATUSTXID_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _STATUSTXID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _STATUSTXID_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _VGART_VALUEColumn As ModelColumn(Of String, String)
        Protected _VGART_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _VGART_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _VGART_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _VGART_VALUEQMODEColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Builds a new P5AKTETable around the given document and hands it to the table constructor
        ''' below. Each call therefore creates its own table instance and does not share one between
        ''' views. MyClass.New binds to this class's constructor, so the naming logic lives in one
        ''' place for this route.
        ''' </summary>
        Public Sub New(document As P5AKTEDocument)
            MyClass.New(New P5AKTETable(document))
        End Sub

        ''' <summary>
        ''' Passes the fixed name "P5AKTE" and the table to ModelView. The document constructor
        ''' reaches the base through here, while the two row-based constructors repeat the same
        ''' literal. Renaming the view therefore means changing that literal in three places.
        ''' </summary>
        Public Sub New(mt As P5AKTETable)
            MyBase.New("P5AKTE", mt)
        End Sub

        ''' <summary>
        ''' Builds the view from a parent given as a P5AKTERowView, together with the relation to
        ''' follow from it. Nothing is checked here: the name, the row and the relation go straight
        ''' to ModelView, so a Nothing row or relation reaches the base unchanged.
        ''' </summary>
        Public Sub New(parentRow As P5AKTERowView, relation As ObroFen.Data.ModelRelation)
            MyBase.New("P5AKTE", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Overload of the constructor above that takes a P5AKTETable.P5AKTERow instead of a row
        ''' view. Apart from the parent's type, it forwards the name, row and relation to ModelView
        ''' in exactly the same way.
        ''' </summary>
        Public Sub New(parentRow As P5AKTETable.P5AKTERow, relation As ObroFen.Data.ModelRelation)
            MyBase.New("P5AKTE", parentRow, relation)
        End Sub

    End Class

End Namespace
