' Exposes the column objects of AKTEView, a ModelView, as public read-only properties, each typed
' as a ModelColumn whose two type arguments are the same type: String, Double, Integer, Date or
' Byte(). Each getter simply returns a private field with the same name plus a leading underscore.
' The getters never create, check or cache anything. A caller therefore gets whatever object the
' field holds at that moment, and gets Nothing if the field has not been assigned. The first
' group, prefixed AKTE_, holds single columns. The later groups are families that share a stem and
' repeat one set of suffixes, so code that walks them by name can rely on that shared shape.
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.AKTE

Partial Public Class AKTEView
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Properties"

    ''' <summary>
    ''' The nine AKTE_AKFAM properties share a prefix but not a type. GRU, PARENT, REL, SL, SLUEBW
    ''' and VG11 are String columns, while LEV, POSANF and POSANFUEBW are Double columns. Code that
    ''' handles the group together must branch on each column's type arguments, because the name
    ''' prefix alone does not tell them apart.
    ''' </summary>
    Public ReadOnly Property AKTE_AKFAMGRUColumn() As _
        ModelColumn(Of String, String)
        Get
            ' The getter hands back the field itself. It adds no lazy creation and no guard
            ' against Nothing, so every property here behaves the same as its field. Every getter
            ' in this region follows this same pattern, so a change to how one column is supplied
            ' does not carry over to the others.
            Return _AKTE_AKFAMGRUColumn
        End Get
    End Property

    Public ReadOnly Property AKTE_AKFAMLEVColumn() As _
        ModelColumn(Of Double, Double)
        Get
            Return _AKTE_AKFAMLEVColumn
        End Get
    End Property

    Public ReadOnly Property AKTE_AKFAMPARENTColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _AKTE_AKFAMPARENTColumn
        End Get
    End Property

    Public ReadOnly Property AKTE_AKFAMPOSANFColumn() As _
        ModelColumn(Of Double, Double)
        Get
            Return _AKTE_AKFAMPOSANFColumn
        End Get
    End Property

    ''' <summary>
    ''' Each UEBW-suffixed property has the same column type as the property it extends. POSANFUEBW
    ''' is Double like POSANF, and SLUEBW is String like SL. Changing the type of one of a pair
    ''' without the other would break that pairing for any caller that treats the two alike.
    ''' </summary>
    Public ReadOnly Property AKTE_AKFAMPOSANFUEBWColumn() As _
        ModelColumn(Of Double, Double)
        Get
            Return _AKTE_AKFAMPOSANFUEBWColumn
        End Get
    End Property

    Public ReadOnly Property AKTE_AKFAMRELColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _AKTE_AKFAMRELColumn
        End Get
    End Property

    Public ReadOnly Property AKTE_AKFAMSLColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _AKTE_AKFAMSLColumn
        End Get
    End Property

    Public ReadOnly Property AKTE_AKFAMSLUEBWColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _AKTE_AKFAMSLUEBWColumn
        End Get
    End Property

    Public ReadOnly Property AKTE_AKFAMVG11Column() As _
        ModelColumn(Of String, String)
        Get
            Return _AKTE_AKFAMVG11Column
        End Get
    End Property

    Public ReadOnly Property AKTE_AKTYColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _AKTE_AKTYColumn
        End Get
    End Property

    Public ReadOnly Property AKTE_ALTESUZColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _AKTE_ALTESUZColumn
        End Get
    End Property

    ''' <summary>
    ''' PKEY and ALTPKEY are String columns, while ALTPKEYDAT is a Date column. ModelColumn(Of
    ''' String, String) and ModelColumn(Of Integer, Integer) are different constructed types.
    ''' Changing a type argument here therefore changes the public signature of the property, and
    ''' every compiled caller that binds to it has to be rebuilt.
    ''' </summary>
    Public ReadOnly Property AKTE_ALTPKEYColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _AKTE_ALTPKEYColumn
        End Get
    End Property

    Public ReadOnly Property AKTE_ALTPKEYDATColumn() As _
        ModelColumn(Of Date, Date)
        Get
            Return _AKTE_ALTPKEYDATColumn
        End Get
    End Property

    ''' <summary>
    ''' ANSICHTC01 is a Double column, but ANSICHTC07 on the next property is an Integer column,
    ''' even though both share the ANSICHTC stem. Their types have to be read from each declaration
    ''' rather than assumed from the name.
    ''' </summary>
    Public ReadOnly Property AKTE_ANSICHTC01Column() As _
        ModelColumn(Of Double, Double)
        Get
            Return _AKTE_ANSICHTC01Column
        End Get
    End Property

    Public ReadOnly Property AKTE_ANSICHTC07Column() As _
        ModelColumn(Of Integer, Integer)
        Get
            Return _AKTE_ANSICHTC07Column
        End Get
    End Property

    ''' <summary>
    ''' Every property in this region whose name ends in MAN is an Integer column: ANTFAKMAN,
    ''' BETEILNMAN, PRIOANZMAN and SENIOANZMAN. Their counterparts without the suffix, PRIOANZ and
    ''' SENIOANZ, are Double columns. A value moved between a MAN column and its counterpart crosses
    ''' from Integer to Double or back.
    ''' </summary>
    Public ReadOnly Property AKTE_ANTFAKMANColumn() As _
        ModelColumn(Of Integer, Integer)
        Get
            Return _AKTE_ANTFAKMANColumn
        End Get
    End Property

    Public ReadOnly Property AKTE_AUFTRDATColumn() As _
        ModelColumn(Of Date, Date)
        Get
            Return _AKTE_AUFTRDATColumn
        End Get
    End Property

    Public ReadOnly Property AKTE_BETEILNMANColumn() As _
        ModelColumn(Of Integer, Integer)
        Get
            Return _AKTE_BETEILNMANColumn
        End Get
    End Property

    ''' <summary>
    ''' Visual Basic accepts the letter Ä in identifiers, so callers must use this exact spelling,
    ''' including from other .NET languages. DATUMÄN1 to DATUMÄN3 are Date columns, and they line up
    ''' one by one with the String columns USERÄN1 to USERÄN3 further down.
    ''' </summary>
    Public ReadOnly Property AKTE_DATUMÄN1Column() As _
        ModelColumn(Of Date, Date)
        Get
            Return _AKTE_DATUMÄN1Column
        End Get
    End Property

    Public ReadOnly Property AKTE_DATUMÄN2Column() As _
        ModelColumn(Of Date, Date)
        Get
            Return _AKTE_DATUMÄN2Column
        End Get
    End Property

    Public ReadOnly Property AKTE_DATUMÄN3Column() As _
        ModelColumn(Of Date, Date)
        Get
            Return _AKTE_DATUMÄN3Column
        End Get
    End Property

    ''' <summary>
    ''' DATUMZU is a Date column that pairs by suffix with the String column USERZU. This matches
    ''' how the ÄN1 to ÄN3 date properties pair with their user properties.
    ''' </summary>
    Public ReadOnly Property AKTE_DATUMZUColumn() As _
        ModelColumn(Of Date, Date)
        Get
            Return _AKTE_DATUMZUColumn
        End Get
    End Property

    ''' <summary>
    ''' DATVJ is a String column. Several other AKTE_ properties whose names contain DAT are Date
    ''' columns, so code must not pick a Date conversion based on the name.
    ''' </summary>
    Public ReadOnly Property AKTE_DATVJColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _AKTE_DATVJColumn
        End Get
    End Property

    ''' <summary>
    ''' HAKTE is an Integer column, as is UAKTE further down. Both use the same ModelColumn(Of
    ''' Integer, Integer) type.
    ''' </summary>
    Public ReadOnly Property AKTE_HAKTEColumn() As _
        ModelColumn(Of Integer, Integer)
        Get
            Return _AKTE_HAKTEColumn
        End Get
    End Property

    Public ReadOnly Property AKTE_HERKUNFTColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _AKTE_HERKUNFTColumn
        End Get
    End Property

    ''' <summary>
    ''' The four HIST…BER_LEGACY properties for DT, ID, INFO and USID are all String columns. The
    ''' trailing _LEGACY is part of each identifier, and callers must spell it that way.
    ''' </summary>
    Public ReadOnly Property AKTE_HISTDTBER_LEGACYColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _AKTE_HISTDTBER_LEGACYColumn
        End Get
    End Property

    Public ReadOnly Property AKTE_HISTIDBER_LEGACYColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _AKTE_HISTIDBER_LEGACYColumn
        End Get
    End Property

    Public ReadOnly Property AKTE_HISTINFOBER_LEGACYColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _AKTE_HISTINFOBER_LEGACYColumn
        End Get
    End Property

    Public ReadOnly Property AKTE_HISTUSIDBER_LEGACYColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _AKTE_HISTUSIDBER_LEGACYColumn
        End Get
    End Property

    ''' <summary>
    ''' IMAGE is the only Byte() column. Both of its type arguments are an array type, which is a
    ''' reference type. Shared code that handles every column through one path must therefore allow
    ''' for an array value here, unlike the Date, Double and Integer columns, whose values are value
    ''' types.
    ''' </summary>
    Public ReadOnly Property AKTE_IMAGEColumn() As _
        ModelColumn(Of Byte(), Byte())
        Get
            Return _AKTE_IMAGEColumn
        End Get
    End Property

    Public ReadOnly Property AKTE_KLASSMRLEITColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _AKTE_KLASSMRLEITColumn
        End Get
    End Property

    ''' <summary>
    ''' LAGORTDAT is a Date column. The LAGORT_ family further down has the same stem but contains
    ''' only String columns.
    ''' </summary>
    Public ReadOnly Property AKTE_LAGORTDATColumn() As _
        ModelColumn(Of Date, Date)
        Get
            Return _AKTE_LAGORTDATColumn
        End Get
    End Property

    Public ReadOnly Property AKTE_MASKBEZColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _AKTE_MASKBEZColumn
        End Get
    End Property

    Public ReadOnly Property AKTE_NAMEAGANColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _AKTE_NAMEAGANColumn
        End Get
    End Property

    Public ReadOnly Property AKTE_PDVSIDColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _AKTE_PDVSIDColumn
        End Get
    End Property

    Public ReadOnly Property AKTE_PKEYColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _AKTE_PKEYColumn
        End Get
    End Property

    Public ReadOnly Property AKTE_PRIOANZColumn() As _
        ModelColumn(Of Double, Double)
        Get
            Return _AKTE_PRIOANZColumn
        End Get
    End Property

    Public ReadOnly Property AKTE_PRIOANZMANColumn() As _
        ModelColumn(Of Integer, Integer)
        Get
            Return _AKTE_PRIOANZMANColumn
        End Get
    End Property

    ''' <summary>
    ''' The underscore inside RT_TAXMEMO is part of the identifier. It does not separate a prefix
    ''' from a suffix the way the underscore after AKTE does.
    ''' </summary>
    Public ReadOnly Property AKTE_RT_TAXMEMOColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _AKTE_RT_TAXMEMOColumn
        End Get
    End Property

    Public ReadOnly Property AKTE_SENIOANZColumn() As _
        ModelColumn(Of Double, Double)
        Get
            Return _AKTE_SENIOANZColumn
        End Get
    End Property

    Public ReadOnly Property AKTE_SENIOANZMANColumn() As _
        ModelColumn(Of Integer, Integer)
        Get
            Return _AKTE_SENIOANZMANColumn
        End Get
    End Property

    ''' <summary>
    ''' STANDORTDAT, STATUSAKTDAT, STATUSSACHDAT and STATUSTXDAT are Date columns. STATUSTXINFO and
    ''' STATUSTXUSID, which follow them, are String columns. Each of these stems also names a
    ''' String-only family further down, which is a separate set of columns.
    ''' </summary>
    Public ReadOnly Property AKTE_STANDORTDATColumn() As _
        ModelColumn(Of Date, Date)
        Get
            Return _AKTE_STANDORTDATColumn
        End Get
    End Property

    Public ReadOnly Property AKTE_STATUSAKTDATColumn() As _
        ModelColumn(Of Date, Date)
        Get
            Return _AKTE_STATUSAKTDATColumn
        End Get
    End Property

    Public ReadOnly Property AKTE_STATUSSACHDATColumn() As _
        ModelColumn(Of Date, Date)
        Get
            Return _AKTE_STATUSSACHDATColumn
        End Get
    End Property

    Public ReadOnly Property AKTE_STATUSTXDATColumn() As _
        ModelColumn(Of Date, Date)
        Get
            Return _AKTE_STATUSTXDATColumn
        End Get
    End Property

    Public ReadOnly Property AKTE_STATUSTXINFOColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _AKTE_STATUSTXINFOColumn
        End Get
    End Property

    Public ReadOnly Property AKTE_STATUSTXUSIDColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _AKTE_STATUSTXUSIDColumn
        End Get
    End Property

    ''' <summary>
    ''' UAKTE is an Integer column, matching HAKTE above.
    ''' </summary>
    Public ReadOnly Property AKTE_UAKTEColumn() As _
        ModelColumn(Of Integer, Integer)
        Get
            Return _AKTE_UAKTEColumn
        End Get
    End Property

    ''' <summary>
    ''' UNIFLD is a String column.
    ''' </summary>
    Public ReadOnly Property AKTE_UNIFLDColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _AKTE_UNIFLDColumn
        End Get
    End Property

    ''' <summary>
    ''' USERÄN1 to USERÄN3 are String columns numbered in step with the DATUMÄN1 to DATUMÄN3 Date
    ''' columns. Adding a fourth to one series without the other would break that one-to-one
    ''' numbering.
    ''' </summary>
    Public ReadOnly Property AKTE_USERÄN1Column() As _
        ModelColumn(Of String, String)
        Get
            Return _AKTE_USERÄN1Column
        End Get
    End Property

    Public ReadOnly Property AKTE_USERÄN2Column() As _
        ModelColumn(Of String, String)
        Get
            Return _AKTE_USERÄN2Column
        End Get
    End Property

    Public ReadOnly Property AKTE_USERÄN3Column() As _
        ModelColumn(Of String, String)
        Get
            Return _AKTE_USERÄN3Column
        End Get
    End Property

    Public ReadOnly Property AKTE_USERZUColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _AKTE_USERZUColumn
        End Get
    End Property

    ''' <summary>
    ''' The families begin here. Every family in this region has the members VALUE, VALUEDB,
    ''' VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE, and these five are String columns in every
    ''' family. C01VIELZWEL has exactly these five and no numbered members.
    ''' </summary>
    Public ReadOnly Property C01VIELZWEL_VALUEColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _C01VIELZWEL_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property C01VIELZWEL_VALUEDBColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _C01VIELZWEL_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property C01VIELZWEL_VALUEFICColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _C01VIELZWEL_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property C01VIELZWEL_VALUEINFOCONDPARAMColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _C01VIELZWEL_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property C01VIELZWEL_VALUEQMODEColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _C01VIELZWEL_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' C01VIELZWID extends the common five with VALUE1, VALUE2 and VALUE3, giving eight members.
    ''' VALUE1 and VALUE3 are String columns, while VALUE2 is a Double column.
    ''' </summary>
    Public ReadOnly Property C01VIELZWID_VALUEColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _C01VIELZWID_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property C01VIELZWID_VALUE1Column() As _
        ModelColumn(Of String, String)
        Get
            Return _C01VIELZWID_VALUE1Column
        End Get
    End Property

    ''' <summary>
    ''' VALUE2 is a Double column in C01VIELZWID, in ERFVIELZW1ID to ERFVIELZW3ID and in VGART. It
    ''' is a String column in ERGDAT1ID, ERGDAT2ID, LANDSL and STATUSTXID. Code that looks up the
    ''' VALUE2 member of any family must therefore check its type instead of assuming one.
    ''' </summary>
    Public ReadOnly Property C01VIELZWID_VALUE2Column() As _
        ModelColumn(Of Double, Double)
        Get
            Return _C01VIELZWID_VALUE2Column
        End Get
    End Property

    Public ReadOnly Property C01VIELZWID_VALUE3Column() As _
        ModelColumn(Of String, String)
        Get
            Return _C01VIELZWID_VALUE3Column
        End Get
    End Property

    Public ReadOnly Property C01VIELZWID_VALUEDBColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _C01VIELZWID_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property C01VIELZWID_VALUEFICColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _C01VIELZWID_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property C01VIELZWID_VALUEINFOCONDPARAMColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _C01VIELZWID_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property C01VIELZWID_VALUEQMODEColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _C01VIELZWID_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' ERFVIELZW1ID has the same eight-member layout as C01VIELZWID, with VALUE2 as a Double
    ''' column. ERFVIELZW2ID and ERFVIELZW3ID below repeat it exactly. A member added to one of
    ''' these four families would break the symmetry that code iterating over them can rely on.
    ''' </summary>
    Public ReadOnly Property ERFVIELZW1ID_VALUEColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW1ID_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property ERFVIELZW1ID_VALUE1Column() As _
        ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW1ID_VALUE1Column
        End Get
    End Property

    Public ReadOnly Property ERFVIELZW1ID_VALUE2Column() As _
        ModelColumn(Of Double, Double)
        Get
            Return _ERFVIELZW1ID_VALUE2Column
        End Get
    End Property

    Public ReadOnly Property ERFVIELZW1ID_VALUE3Column() As _
        ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW1ID_VALUE3Column
        End Get
    End Property

    Public ReadOnly Property ERFVIELZW1ID_VALUEDBColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW1ID_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property ERFVIELZW1ID_VALUEFICColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW1ID_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property ERFVIELZW1ID_VALUEINFOCONDPARAMColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW1ID_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property ERFVIELZW1ID_VALUEQMODEColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW1ID_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' ERFVIELZW2ID has the same eight members and types as ERFVIELZW1ID.
    ''' </summary>
    Public ReadOnly Property ERFVIELZW2ID_VALUEColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW2ID_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property ERFVIELZW2ID_VALUE1Column() As _
        ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW2ID_VALUE1Column
        End Get
    End Property

    Public ReadOnly Property ERFVIELZW2ID_VALUE2Column() As _
        ModelColumn(Of Double, Double)
        Get
            Return _ERFVIELZW2ID_VALUE2Column
        End Get
    End Property

    Public ReadOnly Property ERFVIELZW2ID_VALUE3Column() As _
        ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW2ID_VALUE3Column
        End Get
    End Property

    Public ReadOnly Property ERFVIELZW2ID_VALUEDBColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW2ID_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property ERFVIELZW2ID_VALUEFICColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW2ID_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property ERFVIELZW2ID_VALUEINFOCONDPARAMColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW2ID_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property ERFVIELZW2ID_VALUEQMODEColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW2ID_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' ERFVIELZW3ID completes the three numbered ERFVIELZW families. It uses the same eight members
    ''' and types as the other two.
    ''' </summary>
    Public ReadOnly Property ERFVIELZW3ID_VALUEColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW3ID_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property ERFVIELZW3ID_VALUE1Column() As _
        ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW3ID_VALUE1Column
        End Get
    End Property

    Public ReadOnly Property ERFVIELZW3ID_VALUE2Column() As _
        ModelColumn(Of Double, Double)
        Get
            Return _ERFVIELZW3ID_VALUE2Column
        End Get
    End Property

    Public ReadOnly Property ERFVIELZW3ID_VALUE3Column() As _
        ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW3ID_VALUE3Column
        End Get
    End Property

    Public ReadOnly Property ERFVIELZW3ID_VALUEDBColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW3ID_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property ERFVIELZW3ID_VALUEFICColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW3ID_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property ERFVIELZW3ID_VALUEINFOCONDPARAMColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW3ID_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property ERFVIELZW3ID_VALUEQMODEColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _ERFVIELZW3ID_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' ERGDAT1ID has seven members: the common five plus VALUE1 and VALUE2. It has no VALUE3, and
    ''' every member is a String column, including VALUE2.
    ''' </summary>
    Public ReadOnly Property ERGDAT1ID_VALUEColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _ERGDAT1ID_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property ERGDAT1ID_VALUE1Column() As _
        ModelColumn(Of String, String)
        Get
            Return _ERGDAT1ID_VALUE1Column
        End Get
    End Property

    Public ReadOnly Property ERGDAT1ID_VALUE2Column() As _
        ModelColumn(Of String, String)
        Get
            Return _ERGDAT1ID_VALUE2Column
        End Get
    End Property

    Public ReadOnly Property ERGDAT1ID_VALUEDBColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _ERGDAT1ID_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property ERGDAT1ID_VALUEFICColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _ERGDAT1ID_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property ERGDAT1ID_VALUEINFOCONDPARAMColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _ERGDAT1ID_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property ERGDAT1ID_VALUEQMODEColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _ERGDAT1ID_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' ERGDAT2ID has the same seven String members as ERGDAT1ID.
    ''' </summary>
    Public ReadOnly Property ERGDAT2ID_VALUEColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _ERGDAT2ID_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property ERGDAT2ID_VALUE1Column() As _
        ModelColumn(Of String, String)
        Get
            Return _ERGDAT2ID_VALUE1Column
        End Get
    End Property

    Public ReadOnly Property ERGDAT2ID_VALUE2Column() As _
        ModelColumn(Of String, String)
        Get
            Return _ERGDAT2ID_VALUE2Column
        End Get
    End Property

    Public ReadOnly Property ERGDAT2ID_VALUEDBColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _ERGDAT2ID_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property ERGDAT2ID_VALUEFICColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _ERGDAT2ID_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property ERGDAT2ID_VALUEINFOCONDPARAMColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _ERGDAT2ID_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property ERGDAT2ID_VALUEQMODEColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _ERGDAT2ID_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' LAGORT has only the common five String members.
    ''' </summary>
    Public ReadOnly Property LAGORT_VALUEColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _LAGORT_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property LAGORT_VALUEDBColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _LAGORT_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property LAGORT_VALUEFICColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _LAGORT_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property LAGORT_VALUEINFOCONDPARAMColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _LAGORT_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property LAGORT_VALUEQMODEColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _LAGORT_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' LANDSL has seven members like the ERGDAT families. VALUE1 and VALUE2 are both String
    ''' columns, and there is no VALUE3.
    ''' </summary>
    Public ReadOnly Property LANDSL_VALUEColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _LANDSL_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property LANDSL_VALUE1Column() As _
        ModelColumn(Of String, String)
        Get
            Return _LANDSL_VALUE1Column
        End Get
    End Property

    Public ReadOnly Property LANDSL_VALUE2Column() As _
        ModelColumn(Of String, String)
        Get
            Return _LANDSL_VALUE2Column
        End Get
    End Property

    Public ReadOnly Property LANDSL_VALUEDBColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _LANDSL_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property LANDSL_VALUEFICColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _LANDSL_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property LANDSL_VALUEINFOCONDPARAMColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _LANDSL_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property LANDSL_VALUEQMODEColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _LANDSL_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' NAMEAGANID has only the common five String members. It is separate from the single String
    ''' column AKTE_NAMEAGAN above.
    ''' </summary>
    Public ReadOnly Property NAMEAGANID_VALUEColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _NAMEAGANID_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property NAMEAGANID_VALUEDBColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _NAMEAGANID_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property NAMEAGANID_VALUEFICColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _NAMEAGANID_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property NAMEAGANID_VALUEINFOCONDPARAMColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _NAMEAGANID_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property NAMEAGANID_VALUEQMODEColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _NAMEAGANID_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' STANDORT has only the common five String members.
    ''' </summary>
    Public ReadOnly Property STANDORT_VALUEColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _STANDORT_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property STANDORT_VALUEDBColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _STANDORT_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property STANDORT_VALUEFICColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _STANDORT_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property STANDORT_VALUEINFOCONDPARAMColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _STANDORT_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property STANDORT_VALUEQMODEColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _STANDORT_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' STATUSAKT has only the common five String members.
    ''' </summary>
    Public ReadOnly Property STATUSAKT_VALUEColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _STATUSAKT_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property STATUSAKT_VALUEDBColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _STATUSAKT_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property STATUSAKT_VALUEFICColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _STATUSAKT_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property STATUSAKT_VALUEINFOCONDPARAMColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _STATUSAKT_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property STATUSAKT_VALUEQMODEColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _STATUSAKT_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' STATUSSACH has only the common five String members.
    ''' </summary>
    Public ReadOnly Property STATUSSACH_VALUEColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _STATUSSACH_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property STATUSSACH_VALUEDBColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _STATUSSACH_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property STATUSSACH_VALUEFICColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _STATUSSACH_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property STATUSSACH_VALUEINFOCONDPARAMColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _STATUSSACH_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property STATUSSACH_VALUEQMODEColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _STATUSSACH_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' STATUSTX has only the common five members. STATUSTXID below is a separate family with a
    ''' different layout, so the two must not be merged by stem.
    ''' </summary>
    Public ReadOnly Property STATUSTX_VALUEColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _STATUSTX_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property STATUSTX_VALUEDBColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _STATUSTX_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property STATUSTX_VALUEFICColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _STATUSTX_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property STATUSTX_VALUEINFOCONDPARAMColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _STATUSTX_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property STATUSTX_VALUEQMODEColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _STATUSTX_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' STATUSTXID has seven members: the common five plus VALUE1 and VALUE2, both of them String
    ''' columns, and no VALUE3.
    ''' </summary>
    Public ReadOnly Property STATUSTXID_VALUEColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _STATUSTXID_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property STATUSTXID_VALUE1Column() As _
        ModelColumn(Of String, String)
        Get
            Return _STATUSTXID_VALUE1Column
        End Get
    End Property

    Public ReadOnly Property STATUSTXID_VALUE2Column() As _
        ModelColumn(Of String, String)
        Get
            Return _STATUSTXID_VALUE2Column
        End Get
    End Property

    Public ReadOnly Property STATUSTXID_VALUEDBColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _STATUSTXID_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property STATUSTXID_VALUEFICColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _STATUSTXID_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property STATUSTXID_VALUEINFOCONDPARAMColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _STATUSTXID_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property STATUSTXID_VALUEQMODEColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _STATUSTXID_VALUEQMODEColumn
        End Get
    End Property

    ''' <summary>
    ''' VGART has seven members with VALUE2 as a Double column and no VALUE3. It is the only family
    ''' here with a Double VALUE2 that lacks a VALUE3, so code written for the eight-member families
    ''' cannot be applied to it unchanged.
    ''' </summary>
    Public ReadOnly Property VGART_VALUEColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _VGART_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property VGART_VALUE1Column() As _
        ModelColumn(Of String, String)
        Get
            Return _VGART_VALUE1Column
        End Get
    End Property

    Public ReadOnly Property VGART_VALUE2Column() As _
        ModelColumn(Of Double, Double)
        Get
            Return _VGART_VALUE2Column
        End Get
    End Property

    Public ReadOnly Property VGART_VALUEDBColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _VGART_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property VGART_VALUEFICColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _VGART_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property VGART_VALUEINFOCONDPARAMColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _VGART_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    ''' <summary>
    ''' A new column is added as one more read-only property of this form. It is placed next to the
    ''' other members of its family, so that each family's members stay together in the region.
    ''' </summary>
    Public ReadOnly Property VGART_VALUEQMODEColumn() As _
        ModelColumn(Of String, String)
        Get
            Return _VGART_VALUEQMODEColumn
        End Get
    End Property

#End Region

End Class

End Namespace
