' Exposes the typed column objects of a combined record view as read-only properties and hooks the
' view into the model-view framework it inherits from. The columns fall into blocks by prefix.
' There is a large P5AKTE block, an AKTEEX01 block, and a FEGRUCAPTIONIDBER block with ID and
' VALUE variants. Nine further blocks each carry the same five VALUE variants. Each getter returns
' its backing field unchanged, so the column instances are created and assigned outside these
' getters. On load, AddLoadedHandler runs the inherited registration and then registers one lookup
' table by name, while NewRow and RowType together make each inner row surface as a P5AKTERowView.
Namespace BaseTypes.PW.AKTE
Partial Public Class P5AKTEView
    Inherits ObroFen.Data.Specialized.ModelView
    ''' <summary>
    ''' The P5AKTE_ columns form the primary block. Each property is ReadOnly with no setter, so
    ''' callers can use a column object but cannot replace it. Both type arguments of ModelColumn
    ''' are the same type for every column in this class. Changing a column's type therefore means
    ''' changing both arguments and the backing field together, because the getter returns the field
    ''' directly.
    ''' </summary>
    Public ReadOnly Property P5AKTE_AKFAMGRUColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            ' No lazy creation and no null check happen here: the getter returns whatever the
            ' field holds at the moment of the call, Nothing included if the field has not been
            ' assigned yet.
            Return _P5AKTE_AKFAMGRUColumn
        End Get
    End Property
    ''' <summary>
    ''' The integral P5AKTE columns use three widths: Long here and for the other AKFAMPOS,
    ''' ANSICHTC01, PRIOANZ and SENIOANZ columns, Integer for ANSICHTC07, and Short for the rest.
    ''' The width fixes the range a caller can read, e.g. a Short column tops out at 32767.
    ''' </summary>
    Public ReadOnly Property P5AKTE_AKFAMLEVColumn As ObroFen.Data.Generic.ModelColumn(Of Long, Long)
        Get
            Return _P5AKTE_AKFAMLEVColumn
        End Get
    End Property
    Public ReadOnly Property P5AKTE_AKFAMPARENTColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _P5AKTE_AKFAMPARENTColumn
        End Get
    End Property
    Public ReadOnly Property P5AKTE_AKFAMPOSANFColumn As ObroFen.Data.Generic.ModelColumn(Of Long, Long)
        Get
            Return _P5AKTE_AKFAMPOSANFColumn
        End Get
    End Property
    ''' <summary>
    ''' Shares the AKFAMPOSANF stem with the column just above and has the same Long type, so values
    ''' move between the two without conversion.
    ''' </summary>
    Public ReadOnly Property P5AKTE_AKFAMPOSANFUEBWColumn As ObroFen.Data.Generic.ModelColumn(Of Long, Long)
        Get
            Return _P5AKTE_AKFAMPOSANFUEBWColumn
        End Get
    End Property
    Public ReadOnly Property P5AKTE_AKFAMRELColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _P5AKTE_AKFAMRELColumn
        End Get
    End Property
    Public ReadOnly Property P5AKTE_AKFAMSLColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _P5AKTE_AKFAMSLColumn
        End Get
    End Property
    ''' <summary>
    ''' Paired with AKFAMSL above by the UEBW suffix, as with the AKFAMPOSANF pair; both are String.
    ''' </summary>
    Public ReadOnly Property P5AKTE_AKFAMSLUEBWColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _P5AKTE_AKFAMSLUEBWColumn
        End Get
    End Property
    Public ReadOnly Property P5AKTE_AKFAMVG11Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _P5AKTE_AKFAMVG11Column
        End Get
    End Property
    Public ReadOnly Property P5AKTE_AKTYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _P5AKTE_AKTYColumn
        End Get
    End Property
    Public ReadOnly Property P5AKTE_ALTESUZColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _P5AKTE_ALTESUZColumn
        End Get
    End Property
    Public ReadOnly Property P5AKTE_ALTPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _P5AKTE_ALTPKEYColumn
        End Get
    End Property
    ''' <summary>
    ''' Several stems come as a String column plus a Date column suffixed DAT: ALTPKEY/ALTPKEYDAT
    ''' here, LAGORT/LAGORTDAT and STANDORT/STANDORTDAT further down. Each of the pair is a separate
    ''' column object, so code updating one must set the other itself.
    ''' </summary>
    Public ReadOnly Property P5AKTE_ALTPKEYDATColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
        Get
            Return _P5AKTE_ALTPKEYDATColumn
        End Get
    End Property
    Public ReadOnly Property P5AKTE_ANSICHTC01Column As ObroFen.Data.Generic.ModelColumn(Of Long, Long)
        Get
            Return _P5AKTE_ANSICHTC01Column
        End Get
    End Property
    ''' <summary>
    ''' Unlike ANSICHTC01 just above, which is Long, this column is Integer, so code handling both
    ''' cannot assume one numeric type for the ANSICHT columns.
    ''' </summary>
    Public ReadOnly Property P5AKTE_ANSICHTC07Column As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
        Get
            Return _P5AKTE_ANSICHTC07Column
        End Get
    End Property
    Public ReadOnly Property P5AKTE_ANTEILBERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _P5AKTE_ANTEILBERColumn
        End Get
    End Property
    Public ReadOnly Property P5AKTE_ANTFAKMANColumn As ObroFen.Data.Generic.ModelColumn(Of Short, Short)
        Get
            Return _P5AKTE_ANTFAKMANColumn
        End Get
    End Property
    Public ReadOnly Property P5AKTE_AUFTRDATColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
        Get
            Return _P5AKTE_AUFTRDATColumn
        End Get
    End Property
    ''' <summary>
    ''' Every column whose name ends in BER in this view is String, whatever its stem. For example,
    ''' BENDATUMBER is String although DATUM-named columns such as DATUMZU are Date, so its contents
    ''' are not exposed as a Date through this column.
    ''' </summary>
    Public ReadOnly Property P5AKTE_BENDATUMBERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _P5AKTE_BENDATUMBERColumn
        End Get
    End Property
    ''' <summary>
    ''' Short, like the other ...MAN columns in this block, so values outside -32768 to 32767 cannot
    ''' be carried.
    ''' </summary>
    Public ReadOnly Property P5AKTE_BETEILNMANColumn As ObroFen.Data.Generic.ModelColumn(Of Short, Short)
        Get
            Return _P5AKTE_BETEILNMANColumn
        End Get
    End Property
    Public ReadOnly Property P5AKTE_C01VIELZWELColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _P5AKTE_C01VIELZWELColumn
        End Get
    End Property
    Public ReadOnly Property P5AKTE_C01VIELZWIDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _P5AKTE_C01VIELZWIDColumn
        End Get
    End Property
    ''' <summary>
    ''' These identifiers contain the non-ASCII letter Ä, which VB accepts in names. The source
    ''' file's encoding must preserve it, or the property and its backing field will no longer
    ''' match. DATUMÄN1 to DATUMÄN3 line up by suffix with the String columns USERÄN1 to USERÄN3
    ''' further down.
    ''' </summary>
    Public ReadOnly Property P5AKTE_DATUMÄN1Column As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
        Get
            Return _P5AKTE_DATUMÄN1Column
        End Get
    End Property
    Public ReadOnly Property P5AKTE_DATUMÄN2Column As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
        Get
            Return _P5AKTE_DATUMÄN2Column
        End Get
    End Property
    Public ReadOnly Property P5AKTE_DATUMÄN3Column As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
        Get
            Return _P5AKTE_DATUMÄN3Column
        End Get
    End Property
    ''' <summary>
    ''' DATUMZU (Date) pairs by stem ending with USERZU (String) in the same way the numbered ÄN
    ''' columns pair with each other.
    ''' </summary>
    Public ReadOnly Property P5AKTE_DATUMZUColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
        Get
            Return _P5AKTE_DATUMZUColumn
        End Get
    End Property
    Public ReadOnly Property P5AKTE_DATVJColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _P5AKTE_DATVJColumn
        End Get
    End Property
    ''' <summary>
    ''' The number 3 of the ERFVIELZW stem lives directly in the P5AKTE block as a String BER/ID
    ''' pair. Numbers 1 and 2 appear instead as separate five-column blocks further down.
    ''' </summary>
    Public ReadOnly Property P5AKTE_ERFVIELZW3BERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _P5AKTE_ERFVIELZW3BERColumn
        End Get
    End Property
    Public ReadOnly Property P5AKTE_ERFVIELZW3IDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _P5AKTE_ERFVIELZW3IDColumn
        End Get
    End Property
    Public ReadOnly Property P5AKTE_ERGDAT1IDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _P5AKTE_ERGDAT1IDColumn
        End Get
    End Property
    Public ReadOnly Property P5AKTE_ERGDAT2IDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _P5AKTE_ERGDAT2IDColumn
        End Get
    End Property
    Public ReadOnly Property P5AKTE_GJBERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _P5AKTE_GJBERColumn
        End Get
    End Property
    ''' <summary>
    ''' HAKTE and UAKTE are both Short, matching each other, so their values fit in -32768 to 32767.
    ''' </summary>
    Public ReadOnly Property P5AKTE_HAKTEColumn As ObroFen.Data.Generic.ModelColumn(Of Short, Short)
        Get
            Return _P5AKTE_HAKTEColumn
        End Get
    End Property
    Public ReadOnly Property P5AKTE_HERKUNFTColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _P5AKTE_HERKUNFTColumn
        End Get
    End Property
    Public ReadOnly Property P5AKTE_KLASSMRLEITColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _P5AKTE_KLASSMRLEITColumn
        End Get
    End Property
    ''' <summary>
    ''' LAGORT is String, and its companion LAGORTDAT below is Date. STANDORT/STANDORTDAT follow the
    ''' same pattern.
    ''' </summary>
    Public ReadOnly Property P5AKTE_LAGORTColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _P5AKTE_LAGORTColumn
        End Get
    End Property
    Public ReadOnly Property P5AKTE_LAGORTDATColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
        Get
            Return _P5AKTE_LAGORTDATColumn
        End Get
    End Property
    Public ReadOnly Property P5AKTE_MASKBEZColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _P5AKTE_MASKBEZColumn
        End Get
    End Property
    ''' <summary>
    ''' This String column sits in the P5AKTE block, while NAMEAGANID further down is a separate
    ''' block of five VALUE-variant columns. The two are distinct objects with no link in these
    ''' getters.
    ''' </summary>
    Public ReadOnly Property P5AKTE_NAMEAGANColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _P5AKTE_NAMEAGANColumn
        End Get
    End Property
    Public ReadOnly Property P5AKTE_PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _P5AKTE_PKEYColumn
        End Get
    End Property
    ''' <summary>
    ''' PRIOANZ is Long while PRIOANZMAN below is Short, and SENIOANZ/SENIOANZMAN split the same
    ''' way. Copying a value such as 40000 from the Long column into the Short one would exceed
    ''' Short's maximum of 32767.
    ''' </summary>
    Public ReadOnly Property P5AKTE_PRIOANZColumn As ObroFen.Data.Generic.ModelColumn(Of Long, Long)
        Get
            Return _P5AKTE_PRIOANZColumn
        End Get
    End Property
    Public ReadOnly Property P5AKTE_PRIOANZMANColumn As ObroFen.Data.Generic.ModelColumn(Of Short, Short)
        Get
            Return _P5AKTE_PRIOANZMANColumn
        End Get
    End Property
    Public ReadOnly Property P5AKTE_PRIOAZISUZColumn As ObroFen.Data.Generic.ModelColumn(Of Short, Short)
        Get
            Return _P5AKTE_PRIOAZISUZColumn
        End Get
    End Property
    Public ReadOnly Property P5AKTE_PRIOBLGVRHBERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _P5AKTE_PRIOBLGVRHBERColumn
        End Get
    End Property
    Public ReadOnly Property P5AKTE_PRIOTEILBERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _P5AKTE_PRIOTEILBERColumn
        End Get
    End Property
    Public ReadOnly Property P5AKTE_SENIOANZColumn As ObroFen.Data.Generic.ModelColumn(Of Long, Long)
        Get
            Return _P5AKTE_SENIOANZColumn
        End Get
    End Property
    Public ReadOnly Property P5AKTE_SENIOANZMANColumn As ObroFen.Data.Generic.ModelColumn(Of Short, Short)
        Get
            Return _P5AKTE_SENIOANZMANColumn
        End Get
    End Property
    Public ReadOnly Property P5AKTE_SENIOSTBERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _P5AKTE_SENIOSTBERColumn
        End Get
    End Property
    Public ReadOnly Property P5AKTE_STANDORTColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _P5AKTE_STANDORTColumn
        End Get
    End Property
    Public ReadOnly Property P5AKTE_STANDORTDATColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
        Get
            Return _P5AKTE_STANDORTDATColumn
        End Get
    End Property
    ''' <summary>
    ''' These three Date columns share stems with the STATUSAKT_, STATUSSACH_ and STATUSTX_ blocks
    ''' further down. Each is nevertheless its own column object inside the P5AKTE block.
    ''' </summary>
    Public ReadOnly Property P5AKTE_STATUSAKTDATColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
        Get
            Return _P5AKTE_STATUSAKTDATColumn
        End Get
    End Property
    Public ReadOnly Property P5AKTE_STATUSSACHDATColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
        Get
            Return _P5AKTE_STATUSSACHDATColumn
        End Get
    End Property
    Public ReadOnly Property P5AKTE_STATUSTXDATColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
        Get
            Return _P5AKTE_STATUSTXDATColumn
        End Get
    End Property
    ''' <summary>
    ''' STATUSTXINFO and STATUSTXUSID are String columns of the P5AKTE block, distinct from both
    ''' STATUSTX_ and STATUSTXID_ columns below.
    ''' </summary>
    Public ReadOnly Property P5AKTE_STATUSTXINFOColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _P5AKTE_STATUSTXINFOColumn
        End Get
    End Property
    Public ReadOnly Property P5AKTE_STATUSTXUSIDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _P5AKTE_STATUSTXUSIDColumn
        End Get
    End Property
    Public ReadOnly Property P5AKTE_THESAURENColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _P5AKTE_THESAURENColumn
        End Get
    End Property
    Public ReadOnly Property P5AKTE_UAKTEColumn As ObroFen.Data.Generic.ModelColumn(Of Short, Short)
        Get
            Return _P5AKTE_UAKTEColumn
        End Get
    End Property
    Public ReadOnly Property P5AKTE_UNIFLDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _P5AKTE_UNIFLDColumn
        End Get
    End Property
    ''' <summary>
    ''' The USERÄN columns are String, while the DATUMÄN columns with the same numeral are Date, so
    ''' each numbered pair mixes two column types.
    ''' </summary>
    Public ReadOnly Property P5AKTE_USERÄN1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _P5AKTE_USERÄN1Column
        End Get
    End Property
    Public ReadOnly Property P5AKTE_USERÄN2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _P5AKTE_USERÄN2Column
        End Get
    End Property
    Public ReadOnly Property P5AKTE_USERÄN3Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _P5AKTE_USERÄN3Column
        End Get
    End Property
    Public ReadOnly Property P5AKTE_USERZUColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _P5AKTE_USERZUColumn
        End Get
    End Property
    Public ReadOnly Property P5AKTE_UZBERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _P5AKTE_UZBERColumn
        End Get
    End Property
    Public ReadOnly Property P5AKTE_WICHTUNGBERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _P5AKTE_WICHTUNGBERColumn
        End Get
    End Property
    Public ReadOnly Property P5AKTE_ZUOBERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _P5AKTE_ZUOBERColumn
        End Get
    End Property
    ''' <summary>
    ''' The AKTEEX01_ columns form a second block, mostly String. The numeric exceptions are FACTOR
    ''' and WEIGHT, which are Integer, and VALUE, which is Double.
    ''' </summary>
    Public ReadOnly Property AKTEEX01_ABLGColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _AKTEEX01_ABLGColumn
        End Get
    End Property
    Public ReadOnly Property AKTEEX01_APBEMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _AKTEEX01_APBEMColumn
        End Get
    End Property
    Public ReadOnly Property AKTEEX01_APEMAILColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _AKTEEX01_APEMAILColumn
        End Get
    End Property
    Public ReadOnly Property AKTEEX01_APNAMEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _AKTEEX01_APNAMEColumn
        End Get
    End Property
    Public ReadOnly Property AKTEEX01_APTELColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _AKTEEX01_APTELColumn
        End Get
    End Property
    Public ReadOnly Property AKTEEX01_BEMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _AKTEEX01_BEMColumn
        End Get
    End Property
    Public ReadOnly Property AKTEEX01_DESCRIPTIONColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _AKTEEX01_DESCRIPTIONColumn
        End Get
    End Property
    Public ReadOnly Property AKTEEX01_FACHGColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _AKTEEX01_FACHGColumn
        End Get
    End Property
    ''' <summary>
    ''' Integer, like WEIGHT below, unlike the Long and Short widths used in the P5AKTE block.
    ''' </summary>
    Public ReadOnly Property AKTEEX01_FACTORColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
        Get
            Return _AKTEEX01_FACTORColumn
        End Get
    End Property
    ''' <summary>
    ''' Shares the FEGRU stem with the FEGRUCAPTIONIDBER block below, but it is a separate String
    ''' column of the AKTEEX01 block.
    ''' </summary>
    Public ReadOnly Property AKTEEX01_FEGRUBERColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _AKTEEX01_FEGRUBERColumn
        End Get
    End Property
    Public ReadOnly Property AKTEEX01_INHRIGHTSColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _AKTEEX01_INHRIGHTSColumn
        End Get
    End Property
    Public ReadOnly Property AKTEEX01_INTNRColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _AKTEEX01_INTNRColumn
        End Get
    End Property
    Public ReadOnly Property AKTEEX01_LIPROColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _AKTEEX01_LIPROColumn
        End Get
    End Property
    Public ReadOnly Property AKTEEX01_LIZBEMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _AKTEEX01_LIZBEMColumn
        End Get
    End Property
    Public ReadOnly Property AKTEEX01_TECHNOColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _AKTEEX01_TECHNOColumn
        End Get
    End Property
    ''' <summary>
    ''' The only Double column in the view. Binary floating point cannot hold most decimal fractions
    ''' exactly, e.g. 0.1 is stored as the nearest binary value, so equality tests on this column
    ''' can fail after arithmetic.
    ''' </summary>
    Public ReadOnly Property AKTEEX01_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of Double, Double)
        Get
            Return _AKTEEX01_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property AKTEEX01_VTRGINFColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _AKTEEX01_VTRGINFColumn
        End Get
    End Property
    Public ReadOnly Property AKTEEX01_WEIGHTColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
        Get
            Return _AKTEEX01_WEIGHTColumn
        End Get
    End Property
    ''' <summary>
    ''' FEGRUCAPTIONIDBER is the only block with both ID and VALUE variants, five of each (plain,
    ''' DB, FIC, INFOCONDPARAM, QMODE). All ten of its columns are String.
    ''' </summary>
    Public ReadOnly Property FEGRUCAPTIONIDBER_IDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _FEGRUCAPTIONIDBER_IDColumn
        End Get
    End Property
    Public ReadOnly Property FEGRUCAPTIONIDBER_IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _FEGRUCAPTIONIDBER_IDDBColumn
        End Get
    End Property
    Public ReadOnly Property FEGRUCAPTIONIDBER_IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _FEGRUCAPTIONIDBER_IDFICColumn
        End Get
    End Property
    Public ReadOnly Property FEGRUCAPTIONIDBER_IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _FEGRUCAPTIONIDBER_IDINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property FEGRUCAPTIONIDBER_IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _FEGRUCAPTIONIDBER_IDQMODEColumn
        End Get
    End Property
    ''' <summary>
    ''' The VALUE variants mirror the ID variants above one for one, by suffix.
    ''' </summary>
    Public ReadOnly Property FEGRUCAPTIONIDBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _FEGRUCAPTIONIDBER_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property FEGRUCAPTIONIDBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _FEGRUCAPTIONIDBER_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property FEGRUCAPTIONIDBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _FEGRUCAPTIONIDBER_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property FEGRUCAPTIONIDBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _FEGRUCAPTIONIDBER_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property FEGRUCAPTIONIDBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _FEGRUCAPTIONIDBER_VALUEQMODEColumn
        End Get
    End Property
    ''' <summary>
    ''' From here on, each block exposes exactly the five VALUE variants and no ID variants, all as
    ''' String. Code iterating a block by suffix can therefore rely on the same five names in each
    ''' of these nine blocks.
    ''' </summary>
    Public ReadOnly Property ERFVIELZW1ID_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW1ID_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property ERFVIELZW1ID_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW1ID_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property ERFVIELZW1ID_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW1ID_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property ERFVIELZW1ID_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW1ID_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property ERFVIELZW1ID_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW1ID_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property ERFVIELZW2ID_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW2ID_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property ERFVIELZW2ID_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW2ID_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property ERFVIELZW2ID_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW2ID_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property ERFVIELZW2ID_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW2ID_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property ERFVIELZW2ID_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW2ID_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property LANDSL_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _LANDSL_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property LANDSL_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _LANDSL_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property LANDSL_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _LANDSL_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property LANDSL_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _LANDSL_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property LANDSL_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _LANDSL_VALUEQMODEColumn
        End Get
    End Property
    ''' <summary>
    ''' NAMEAGANID is a block of its own, separate from the P5AKTE_NAMEAGAN column.
    ''' </summary>
    Public ReadOnly Property NAMEAGANID_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _NAMEAGANID_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property NAMEAGANID_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _NAMEAGANID_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property NAMEAGANID_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _NAMEAGANID_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property NAMEAGANID_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _NAMEAGANID_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property NAMEAGANID_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _NAMEAGANID_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property STATUSAKT_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _STATUSAKT_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property STATUSAKT_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _STATUSAKT_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property STATUSAKT_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _STATUSAKT_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property STATUSAKT_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _STATUSAKT_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property STATUSAKT_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _STATUSAKT_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property STATUSSACH_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _STATUSSACH_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property STATUSSACH_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _STATUSSACH_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property STATUSSACH_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _STATUSSACH_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property STATUSSACH_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _STATUSSACH_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property STATUSSACH_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _STATUSSACH_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property STATUSTX_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _STATUSTX_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property STATUSTX_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _STATUSTX_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property STATUSTX_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _STATUSTX_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property STATUSTX_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _STATUSTX_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property STATUSTX_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _STATUSTX_VALUEQMODEColumn
        End Get
    End Property
    ''' <summary>
    ''' STATUSTXID is a separate block from STATUSTX above, not an alias. Code that selects columns
    ''' by name prefix must match the whole stem, because STATUSTX is also a prefix of STATUSTXID.
    ''' </summary>
    Public ReadOnly Property STATUSTXID_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _STATUSTXID_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property STATUSTXID_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _STATUSTXID_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property STATUSTXID_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _STATUSTXID_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property STATUSTXID_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _STATUSTXID_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property STATUSTXID_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _STATUSTXID_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property VGART_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _VGART_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property VGART_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _VGART_VALUEDBColumn
        End Get
    End Property
    Public ReadOnly Property VGART_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _VGART_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property VGART_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _VGART_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property VGART_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _VGART_VALUEQMODEColumn
        End Get
    End Property
    ''' <summary>
    ''' The override extends the inherited load handling rather than replacing it. The loadable
    ''' argument reaches only the inherited call, so the table registration that follows depends on
    ''' this view and the named table, not on which loadable triggered loading.
    ''' </summary>
    Protected Overrides Sub AddLoadedHandler(loadable As ObroFen.Interfaces.ILoadable)
        ' The inherited handler runs first, so whatever it sets up is already in place when the
        ' named table is registered. Removing this line would drop the inherited registration
        ' entirely.
        MyBase.AddLoadedHandler(loadable)
        ' This call goes to ObroFen.Data.ModelView, not to Specialized.ModelView,
        ' which this class inherits from, so it is not a second base call. The table is found by
        ' the string key "FEGRUCAPTIONIDBER", which must match the table name exactly because the
        ' compiler does not check it. It is the only lookup table handled here; the ERFVIELZW1ID,
        ' ERFVIELZW2ID, LANDSL, NAMEAGANID, STATUSAKT, STATUSSACH, STATUSTX, STATUSTXID and VGART
        ' groups get no registration in this method.
        ObroFen.Data.ModelView.AddLoadedHandler(Me, Tables("FEGRUCAPTIONIDBER"))
    End Sub
    ''' <summary>
    ''' Wraps the inner row in a P5AKTERowView bound to this view. CType is a reference cast here:
    ''' an inner row of any other type raises InvalidCastException, and Nothing passes through to
    ''' the constructor as Nothing.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        ' The constructor receives the view first and then the cast row, so the row view can reach
        ' both the view's columns and the nested P5AKTETable row it wraps.
        Return New P5AKTERowView(Me, CType(innerRow, P5AKTEView.P5AKTETable.P5AKTERow))
    End Function
    ''' <summary>
    ''' Reports the same P5AKTERowView type that NewRow constructs. The two stay consistent only if
    ''' they are changed together; otherwise the reported row type would differ from the instances
    ''' NewRow returns.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
        Get
            Return GetType(P5AKTERowView)
        End Get
    End Property
End Class
End Namespace
