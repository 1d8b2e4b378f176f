' Declares the "P5AKTE" view as a ModelView subclass with one protected ModelColumn field per
' exposed column, covering both the P5AKTE_ columns and the columns prefixed AKTEEX01_,
' FEGRUCAPTIONIDBER_ and several lookup names. Its constructors either bind the view to a whole
' P5AKTETable or bind it to a parent row through a ModelRelation, and every path ends in a
' ModelView base constructor that receives the literal name "P5AKTE". The document constructor
' builds a fresh P5AKTETable and then chains to the table constructor, so both of those paths
' reach the base class the same way. The class is declared Partial, so other declarations of
' P5AKTEView can add members to the same type.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PW.AKTEFHG

    Partial Public Class P5AKTEView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Spalten"

        ' Spalten-Variablen der View
        Protected _P5AKTE_AKFAMGRUColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' The P5AKTE_ fields keep the same prefix and Column suffix from the unnumbered first
        ''' field down to the ZUOBER field. Their numeric types vary by column: Long here, Short for
        ''' fields such as ANTFAKMAN, and Integer for ANSICHTC07. Changing a field's type argument
        ''' changes the CLR type that code reading that field gets.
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
        ''' <summary>
        ''' The date-valued columns, such as ALTPKEYDAT and the DATUMÄN and STATUS...DAT fields, are
        ''' typed as the value type DateTime rather than Nullable(Of DateTime).
        ''' </summary>
        Protected _P5AKTE_ALTPKEYDATColumn As ModelColumn(Of DateTime, DateTime)
        Protected _P5AKTE_ANSICHTC01Column As ModelColumn(Of Long, Long)
        Protected _P5AKTE_ANSICHTC07Column As ModelColumn(Of Integer, Integer)
        Protected _P5AKTE_ANTEILBERColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Short columns such as ANTFAKMAN, BETEILNMAN, HAKTE and UAKTE are narrower than the Long
        ''' columns like PRIOANZ and SENIOANZ. Values beyond Short's range of -32768 to 32767 cannot
        ''' be held in these type arguments.
        ''' </summary>
        Protected _P5AKTE_ANTFAKMANColumn As ModelColumn(Of Short, Short)
        Protected _P5AKTE_AUFTRDATColumn As ModelColumn(Of DateTime, DateTime)
        Protected _P5AKTE_BENDATUMBERColumn As ModelColumn(Of String, String)
        Protected _P5AKTE_BETEILNMANColumn As ModelColumn(Of Short, Short)
        Protected _P5AKTE_C01VIELZWELColumn As ModelColumn(Of String, String)
        Protected _P5AKTE_C01VIELZWIDColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Identifiers containing Ä, such as DATUMÄN1 and USERÄN1, are legal Visual Basic names.
        ''' Any code referring to these fields must use exactly that spelling, including the umlaut.
        ''' </summary>
        Protected _P5AKTE_DATUMÄN1Column As ModelColumn(Of DateTime, DateTime)
        Protected _P5AKTE_DATUMÄN2Column As ModelColumn(Of DateTime, DateTime)
        Protected _P5AKTE_DATUMÄN3Column As ModelColumn(Of DateTime, DateTime)
        Protected _P5AKTE_DATUMZUColumn As ModelColumn(Of DateTime, DateTime)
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
        Protected _P5AKTE_LAGORTDATColumn As ModelColumn(Of DateTime, DateTime)
        Protected _P5AKTE_MASKBEZColumn As ModelColumn(Of String, String)
        Protected _P5AKTE_NAMEAGANColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' PKEY is declared as String like ALTPKEY, so key comparisons on these fields are string
        ''' comparisons, not numeric ones.
        ''' </summary>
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
        Protected _P5AKTE_STANDORTDATColumn As ModelColumn(Of DateTime, DateTime)
        Protected _P5AKTE_STATUSAKTDATColumn As ModelColumn(Of DateTime, DateTime)
        Protected _P5AKTE_STATUSSACHDATColumn As ModelColumn(Of DateTime, DateTime)
        Protected _P5AKTE_STATUSTXDATColumn As ModelColumn(Of DateTime, DateTime)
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
        ''' The fields prefixed AKTEEX01_ are all String except three: FACTOR and WEIGHT are
        ''' Integer, and VALUE is Double.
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
        ''' This is the only Double-typed column in the view, so it is the only one able to hold
        ''' fractional values.
        ''' </summary>
        Protected _AKTEEX01_VALUEColumn As ModelColumn(Of Double, Double)
        Protected _AKTEEX01_VTRGINFColumn As ModelColumn(Of String, String)
        Protected _AKTEEX01_WEIGHTColumn As ModelColumn(Of Integer, Integer)
        ''' <summary>
        ''' The FEGRUCAPTIONIDBER group has both ID and VALUE fields, each in five variants: plain,
        ''' DB, FIC, INFOCONDPARAM and QMODE. That makes ten String fields, in place of the five
        ''' VALUE-only fields used by the groups that follow.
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
        ''' From here on, each prefix (ERFVIELZW1ID, ERFVIELZW2ID, LANDSL, NAMEAGANID, STATUSAKT,
        ''' STATUSSACH, STATUSTX, STATUSTXID, VGART) declares the same five String fields: VALUE,
        ''' VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE. Adding another prefix in the same
        ''' shape means declaring all five.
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
        ''' The STATUSAKT, STATUSSACH and STATUSTX groups sit beside the P5AKTE_ fields
        ''' STATUSAKTDAT, STATUSSACHDAT and STATUSTXDAT. Those are separate fields with separate
        ''' types, DateTime there and String here.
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
        Protected _STATUSTXID_VALUEColumn As ModelColumn(Of String, String)
        Protected _STATUSTXID_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _STATUSTXID_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _STATUSTXID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _STATUSTXID_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _VGART_VALUEColumn As ModelColumn(Of String, String)
        Protected _VGART_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _VGART_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _VGART_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' This is the last column field. None of these declarations has an initializer, so each
        ''' field holds Nothing until some code assigns it.
        ''' </summary>
        Protected _VGART_VALUEQMODEColumn As ModelColumn(Of String, String)


#End Region

#Region "Konstruktoren"

        ''' <summary>
        ''' Builds a view from a document alone by wrapping it in a new table.
        ''' </summary>
        Public Sub New(ByVal document As P5AKTEDocument)
            ' Visual Basic requires Me.New to be the first statement in a constructor, so the
            ' table is created inline as the argument. Each call creates its own P5AKTETable,
            ' which means two views built from one document get two distinct table objects.
            Me.New(New P5AKTETable(document))
        End Sub

        ''' <summary>
        ''' Binds the view to an existing P5AKTETable, which may be shared with other views, unlike
        ''' the document overload.
        ''' </summary>
        Public Sub New(ByVal mt As P5AKTETable)
            ' The view name "P5AKTE" is repeated as a literal in all three base-constructor calls,
            ' so renaming it requires changing each of them.
            MyBase.New("P5AKTE", mt)
        End Sub

        ''' <summary>
        ''' Creates a view scoped through a relation from a parent row, given as a P5AKTERowView.
        ''' </summary>
        Public Sub New(ByVal parentRow As P5AKTERowView, ByVal relation As ModelRelation)
            ' Neither a table nor a document is passed here; the base class receives only the
            ' name, the parent row and the relation.
            MyBase.New("P5AKTE", parentRow, relation)
        End Sub
        ''' <summary>
        ''' This overload does the same as the one taking a P5AKTERowView, but accepts the table's
        ''' own row type P5AKTETable.P5AKTERow. The compiler picks between the two by the static
        ''' type of the argument.
        ''' </summary>
        Public Sub New(ByVal parentRow As P5AKTETable.P5AKTERow, ByVal relation As ModelRelation)
            ' This uses the same base call shape as the row-view overload, differing only in the
            ' type of parentRow handed to ModelView.
            MyBase.New("P5AKTE", parentRow, relation)
        End Sub


#End Region
        ' Konstruktoren


    End Class
    ' Class P5AKTEView


End Namespace
