' Gives typed, read-only access to the column objects of the P5RENNETO model view and tells the
' ModelView base how to wrap its rows. Each Column property hands back the ModelColumn object held
' in its matching underscore field, with the value type fixed by the generic arguments, so callers
' reach a column through a property whose element type is known at compile time. NewRow turns an
' inner P5RENNETORow into a P5RENNETORowView bound to this view, and RowType reports that same
' wrapper class. The two overrides must name the same class; if only one of them changed, the rows
' NewRow builds would no longer match the type the view reports.
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports PO7DataClassLibrary.BaseTypes.PW.RENNETO
Imports ObroFen.Data


Namespace BaseTypes.PW.RENNETO

    Partial Public Class P5RENNETOView
        Inherits ObroFen.Data.Specialized.ModelView


        ''' <summary>
        ''' Every Column property here follows one pattern: the getter reads its field and returns
        ''' it, creating nothing and checking nothing. Repeated calls give the same object as long
        ''' as the field is not reassigned, and a field still holding Nothing comes back as Nothing
        ''' instead of raising an error here. Both generic arguments of each ModelColumn are the
        ''' same type, and a generic class does not convert across type arguments, so a
        ''' ModelColumn(Of Integer, Integer) field could not be returned from a Short property.
        ''' </summary>
        Public ReadOnly Property P5RENNETO_ANSICHTJ03KURZColumn As ModelColumn(Of Short, Short)
            Get
                Return _P5RENNETO_ANSICHTJ03KURZColumn
            End Get
        End Property

        ''' <summary>
        ''' Short columns such as this one hold whole numbers from -32768 to 32767. In VB, adding
        ''' two Short values gives a Short, so 30000 + 5000 raises OverflowException unless the
        ''' project turns off integer overflow checks; widen to Integer first when summing many
        ''' rows.
        ''' </summary>
        Public ReadOnly Property P5RENNETO_AUSTEILKOSColumn As ModelColumn(Of Short, Short)
            Get
                Return _P5RENNETO_AUSTEILKOSColumn
            End Get
        End Property

        Public ReadOnly Property P5RENNETO_AUSTEILVAKTEColumn As ModelColumn(Of Short, Short)
            Get
                Return _P5RENNETO_AUSTEILVAKTEColumn
            End Get
        End Property

        ''' <summary>
        ''' Decimal columns keep base-10 values exactly, so 0.1D + 0.2D equals 0.3D. An expression
        ''' that mixes a Decimal with one of this view's Double columns is evaluated as Double, and
        ''' its result then carries binary rounding.
        ''' </summary>
        Public ReadOnly Property P5RENNETO_BANKSPESENColumn As ModelColumn(Of Decimal, Decimal)
            Get
                Return _P5RENNETO_BANKSPESENColumn
            End Get
        End Property

        Public ReadOnly Property P5RENNETO_BEAZTColumn As ModelColumn(Of Decimal, Decimal)
            Get
                Return _P5RENNETO_BEAZTColumn
            End Get
        End Property

        ''' <summary>
        ''' String columns can carry Nothing as well as an empty string. With VB's = operator,
        ''' Nothing = "" is True, while String.Equals(Nothing, "") is False, so the comparison
        ''' chosen decides whether a missing value and an empty one count as the same.
        ''' </summary>
        Public ReadOnly Property P5RENNETO_BEMERKUNGColumn As ModelColumn(Of String, String)
            Get
                Return _P5RENNETO_BEMERKUNGColumn
            End Get
        End Property

        Public ReadOnly Property P5RENNETO_BEZEICHNUNGColumn As ModelColumn(Of String, String)
            Get
                Return _P5RENNETO_BEZEICHNUNGColumn
            End Get
        End Property

        Public ReadOnly Property P5RENNETO_BRUTTOAUFTColumn As ModelColumn(Of Short, Short)
            Get
                Return _P5RENNETO_BRUTTOAUFTColumn
            End Get
        End Property

        ''' <summary>
        ''' Date is a value type, so a Date variable cannot hold a null: assigning Nothing yields
        ''' #1/1/0001 12:00:00 AM#, which equals Date.MinValue and can pass for a real date.
        ''' DATUMÄN1 to DATUMÄN3 are three separate columns with nothing here linking them. The Ä is
        ''' part of each identifier, so the source must be saved in an encoding that keeps it and
        ''' callers must spell it the same way.
        ''' </summary>
        Public ReadOnly Property P5RENNETO_DATUMÄN1Column As ModelColumn(Of Date, Date)
            Get
                Return _P5RENNETO_DATUMÄN1Column
            End Get
        End Property

        Public ReadOnly Property P5RENNETO_DATUMÄN2Column As ModelColumn(Of Date, Date)
            Get
                Return _P5RENNETO_DATUMÄN2Column
            End Get
        End Property

        Public ReadOnly Property P5RENNETO_DATUMÄN3Column As ModelColumn(Of Date, Date)
            Get
                Return _P5RENNETO_DATUMÄN3Column
            End Get
        End Property

        Public ReadOnly Property P5RENNETO_DATUMZUColumn As ModelColumn(Of Date, Date)
            Get
                Return _P5RENNETO_DATUMZUColumn
            End Get
        End Property

        Public ReadOnly Property P5RENNETO_EWSLColumn As ModelColumn(Of String, String)
            Get
                Return _P5RENNETO_EWSLColumn
            End Get
        End Property

        ''' <summary>
        ''' Long holds 64-bit whole numbers. Multiplying a Long by one of the Double columns, such
        ''' as P5RENNETO_KURSNACHEURO, gives a Double, which stops holding every integer exactly
        ''' once values pass 2^53, that is 9007199254740992.
        ''' </summary>
        Public ReadOnly Property P5RENNETO_FAKTORNACHEUROColumn As ModelColumn(Of Long, Long)
            Get
                Return _P5RENNETO_FAKTORNACHEUROColumn
            End Get
        End Property

        Public ReadOnly Property P5RENNETO_FAKTORVONEUROColumn As ModelColumn(Of Long, Long)
            Get
                Return _P5RENNETO_FAKTORVONEUROColumn
            End Get
        End Property

        ''' <summary>
        ''' This is a String column like P5RENNETO_EWSL, and the two are read independently.
        ''' </summary>
        Public ReadOnly Property P5RENNETO_FWSLColumn As ModelColumn(Of String, String)
            Get
                Return _P5RENNETO_FWSLColumn
            End Get
        End Property

        ''' <summary>
        ''' ISDEAKTIV and ISMUSTERMASKE are typed Short, not Boolean, so any value in the Short
        ''' range can appear. CBool turns every nonzero value into True, while a test for = 1 treats
        ''' 2 or -1 as not set; pick one reading and use it everywhere.
        ''' </summary>
        Public ReadOnly Property P5RENNETO_ISDEAKTIVColumn As ModelColumn(Of Short, Short)
            Get
                Return _P5RENNETO_ISDEAKTIVColumn
            End Get
        End Property

        Public ReadOnly Property P5RENNETO_ISMUSTERMASKEColumn As ModelColumn(Of Short, Short)
            Get
                Return _P5RENNETO_ISMUSTERMASKEColumn
            End Get
        End Property

        Public ReadOnly Property P5RENNETO_KSLBETRAGColumn As ModelColumn(Of Decimal, Decimal)
            Get
                Return _P5RENNETO_KSLBETRAGColumn
            End Get
        End Property

        ''' <summary>
        ''' Double columns are binary floating point: 0.1 + 0.2 gives 0.30000000000000004, not 0.3.
        ''' Equality tests on these values therefore need rounding or a tolerance first, and a value
        ''' stored here and read back can differ in its last digits from a decimal literal.
        ''' </summary>
        Public ReadOnly Property P5RENNETO_KURSNACHEUROColumn As ModelColumn(Of Double, Double)
            Get
                Return _P5RENNETO_KURSNACHEUROColumn
            End Get
        End Property

        Public ReadOnly Property P5RENNETO_KURSVONEUROColumn As ModelColumn(Of Double, Double)
            Get
                Return _P5RENNETO_KURSVONEUROColumn
            End Get
        End Property

        Public ReadOnly Property P5RENNETO_LEISTARTColumn As ModelColumn(Of String, String)
            Get
                Return _P5RENNETO_LEISTARTColumn
            End Get
        End Property

        Public ReadOnly Property P5RENNETO_NICHTWBELASTENColumn As ModelColumn(Of Short, Short)
            Get
                Return _P5RENNETO_NICHTWBELASTENColumn
            End Get
        End Property

        ''' <summary>
        ''' PKEY is a String column, so under the default Option Compare Binary the = operator
        ''' compares it case-sensitively: "a1" and "A1" count as two different keys, and trailing
        ''' spaces also make values differ.
        ''' </summary>
        Public ReadOnly Property P5RENNETO_PKEYColumn As ModelColumn(Of String, String)
            Get
                Return _P5RENNETO_PKEYColumn
            End Get
        End Property

        ''' <summary>
        ''' RGAUSGNR, and RGEINGNR below it, are typed String, so leading zeros survive: "007" and
        ''' "7" are two different values, and sorting works on text, not on numeric size.
        ''' </summary>
        Public ReadOnly Property P5RENNETO_RGAUSGNRColumn As ModelColumn(Of String, String)
            Get
                Return _P5RENNETO_RGAUSGNRColumn
            End Get
        End Property

        Public ReadOnly Property P5RENNETO_RGDATUMColumn As ModelColumn(Of Date, Date)
            Get
                Return _P5RENNETO_RGDATUMColumn
            End Get
        End Property

        ''' <summary>
        ''' Unlike P5RENNETO_RGDATUM, this column is typed String. It carries no date check, and
        ''' sorting or comparing it works on text, where "10" orders before "9".
        ''' </summary>
        Public ReadOnly Property P5RENNETO_RGDATUMVORGColumn As ModelColumn(Of String, String)
            Get
                Return _P5RENNETO_RGDATUMVORGColumn
            End Get
        End Property

        Public ReadOnly Property P5RENNETO_RGEINGNRColumn As ModelColumn(Of String, String)
            Get
                Return _P5RENNETO_RGEINGNRColumn
            End Get
        End Property

        ''' <summary>
        ''' The P5RENNETO_RT_ columns mix types: RT_ABRCDART is String, while RT_BEAGS and the three
        ''' RT_EW columns that follow are Double.
        ''' </summary>
        Public ReadOnly Property P5RENNETO_RT_ABRCDARTColumn As ModelColumn(Of String, String)
            Get
                Return _P5RENNETO_RT_ABRCDARTColumn
            End Get
        End Property

        Public ReadOnly Property P5RENNETO_RT_BEAGSColumn As ModelColumn(Of Double, Double)
            Get
                Return _P5RENNETO_RT_BEAGSColumn
            End Get
        End Property

        ''' <summary>
        ''' RT_EWBRUTTOSUM, RT_EWNETTOSUM and RT_EWUSTSUM are three independent Double columns, and
        ''' nothing in this view computes one from the others. A caller that expects a fixed
        ''' relation between them must check it itself and, as they are Double, allow for rounding:
        ''' a sum of 0.1 and 0.2 does not compare equal to 0.3.
        ''' </summary>
        Public ReadOnly Property P5RENNETO_RT_EWBRUTTOSUMColumn As ModelColumn(Of Double, Double)
            Get
                Return _P5RENNETO_RT_EWBRUTTOSUMColumn
            End Get
        End Property

        Public ReadOnly Property P5RENNETO_RT_EWNETTOSUMColumn As ModelColumn(Of Double, Double)
            Get
                Return _P5RENNETO_RT_EWNETTOSUMColumn
            End Get
        End Property

        Public ReadOnly Property P5RENNETO_RT_EWUSTSUMColumn As ModelColumn(Of Double, Double)
            Get
                Return _P5RENNETO_RT_EWUSTSUMColumn
            End Get
        End Property

        ''' <summary>
        ''' STATUS is free String data here; the view keeps no list of allowed values, so any text,
        ''' empty string or Nothing can reach a caller.
        ''' </summary>
        Public ReadOnly Property P5RENNETO_STATUSColumn As ModelColumn(Of String, String)
            Get
                Return _P5RENNETO_STATUSColumn
            End Get
        End Property

        ''' <summary>
        ''' This column is typed String like P5RENNETO_PKEY, and its values compare as exact text.
        ''' </summary>
        Public ReadOnly Property P5RENNETO_STOBEZPKEYColumn As ModelColumn(Of String, String)
            Get
                Return _P5RENNETO_STOBEZPKEYColumn
            End Get
        End Property

        ''' <summary>
        ''' STORNIERT and STORNO are separate Short columns. The view keeps no rule between them, so
        ''' a row may carry any combination of their values, and each must be read on its own.
        ''' </summary>
        Public ReadOnly Property P5RENNETO_STORNIERTColumn As ModelColumn(Of Short, Short)
            Get
                Return _P5RENNETO_STORNIERTColumn
            End Get
        End Property

        Public ReadOnly Property P5RENNETO_STORNOColumn As ModelColumn(Of Short, Short)
            Get
                Return _P5RENNETO_STORNOColumn
            End Get
        End Property

        ''' <summary>
        ''' STUNDENSATZ is Decimal, so multiplying it by another Decimal stays exact, for example
        ''' 12.50D * 3D gives 37.50D with its scale kept.
        ''' </summary>
        Public ReadOnly Property P5RENNETO_STUNDENSATZColumn As ModelColumn(Of Decimal, Decimal)
            Get
                Return _P5RENNETO_STUNDENSATZColumn
            End Get
        End Property

        Public ReadOnly Property P5RENNETO_TAXKYColumn As ModelColumn(Of String, String)
            Get
                Return _P5RENNETO_TAXKYColumn
            End Get
        End Property

        ''' <summary>
        ''' USERÄN1 to USERÄN3 and USERZU are String columns that pair by suffix with the Date
        ''' columns DATUMÄN1 to DATUMÄN3 and DATUMZU. The pairing lies only in the names; this view
        ''' sets neither column of a pair from the other.
        ''' </summary>
        Public ReadOnly Property P5RENNETO_USERÄN1Column As ModelColumn(Of String, String)
            Get
                Return _P5RENNETO_USERÄN1Column
            End Get
        End Property

        Public ReadOnly Property P5RENNETO_USERÄN2Column As ModelColumn(Of String, String)
            Get
                Return _P5RENNETO_USERÄN2Column
            End Get
        End Property

        Public ReadOnly Property P5RENNETO_USERÄN3Column As ModelColumn(Of String, String)
            Get
                Return _P5RENNETO_USERÄN3Column
            End Get
        End Property

        Public ReadOnly Property P5RENNETO_USERZUColumn As ModelColumn(Of String, String)
            Get
                Return _P5RENNETO_USERZUColumn
            End Get
        End Property

        ''' <summary>
        ''' USTBETR is typed Short, so it holds no fraction: CShort(19.5) gives 20 and CShort(18.5)
        ''' gives 18, because VB rounds halves to the even number.
        ''' </summary>
        Public ReadOnly Property P5RENNETO_USTBETRColumn As ModelColumn(Of Short, Short)
            Get
                Return _P5RENNETO_USTBETRColumn
            End Get
        End Property

        Public ReadOnly Property P5RENNETO_VAKTEColumn As ModelColumn(Of String, String)
            Get
                Return _P5RENNETO_VAKTEColumn
            End Get
        End Property

        Public ReadOnly Property P5RENNETO_WBELASTENColumn As ModelColumn(Of Short, Short)
            Get
                Return _P5RENNETO_WBELASTENColumn
            End Get
        End Property

        ''' <summary>
        ''' This Date column stands beside the Short column P5RENNETO_WBELASTEN. The two are separate
        ''' columns, and this view does not set one from the other.
        ''' </summary>
        Public ReadOnly Property P5RENNETO_WBELASTENDTColumn As ModelColumn(Of Date, Date)
            Get
                Return _P5RENNETO_WBELASTENDTColumn
            End Get
        End Property

        Public ReadOnly Property P5RENNETO_WBELASTETColumn As ModelColumn(Of Short, Short)
            Get
                Return _P5RENNETO_WBELASTETColumn
            End Get
        End Property

        ''' <summary>
        ''' This Date column stands beside P5RENNETO_WBELASTET, and each is read and written on its
        ''' own.
        ''' </summary>
        Public ReadOnly Property P5RENNETO_WBELASTETDTColumn As ModelColumn(Of Date, Date)
            Get
                Return _P5RENNETO_WBELASTETDTColumn
            End Get
        End Property

        ''' <summary>
        ''' WBELBRUTTO, WBELMWST and WBELNETTO are three separate Decimal columns. Being Decimal,
        ''' sums of them stay exact, for example 100.10 + 19.02 gives 119.12 with no drift, unlike
        ''' the Double RT_EW columns, yet the view still ties none of them to the others.
        ''' </summary>
        Public ReadOnly Property P5RENNETO_WBELBRUTTOColumn As ModelColumn(Of Decimal, Decimal)
            Get
                Return _P5RENNETO_WBELBRUTTOColumn
            End Get
        End Property

        Public ReadOnly Property P5RENNETO_WBELMWSTColumn As ModelColumn(Of Decimal, Decimal)
            Get
                Return _P5RENNETO_WBELMWSTColumn
            End Get
        End Property

        Public ReadOnly Property P5RENNETO_WBELNETTOColumn As ModelColumn(Of Decimal, Decimal)
            Get
                Return _P5RENNETO_WBELNETTOColumn
            End Get
        End Property

        ''' <summary>
        ''' Date values carry a time of day as well. Testing ZHLFAELLDT = Date.Today fails for a
        ''' value at 14:30 on the same day, so compare its .Date part when only the day counts.
        ''' </summary>
        Public ReadOnly Property P5RENNETO_ZHLFAELLDTColumn As ModelColumn(Of Date, Date)
            Get
                Return _P5RENNETO_ZHLFAELLDTColumn
            End Get
        End Property

        ''' <summary>
        ''' ZHLLSTNR is typed String, so like the other number-like text columns it keeps leading
        ''' zeros and sorts by text.
        ''' </summary>
        Public ReadOnly Property P5RENNETO_ZHLLSTNRColumn As ModelColumn(Of String, String)
            Get
                Return _P5RENNETO_ZHLLSTNRColumn
            End Get
        End Property

        Public ReadOnly Property P5RENNETO_ZHLVERANLColumn As ModelColumn(Of Short, Short)
            Get
                Return _P5RENNETO_ZHLVERANLColumn
            End Get
        End Property

        ''' <summary>
        ''' This Date column stands beside the Short column P5RENNETO_ZHLVERANL, and this view does not
        ''' tie them together.
        ''' </summary>
        Public ReadOnly Property P5RENNETO_ZHLVERANLDTColumn As ModelColumn(Of Date, Date)
            Get
                Return _P5RENNETO_ZHLVERANLDTColumn
            End Get
        End Property

        ''' <summary>
        ''' Apart from the four RT_AKTE_ columns, the rest of this view comes in String families
        ''' that share a prefix and end in VALUE, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and
        ''' VALUEQMODE. ABRCD, ADRS, BEZDATSEG, BUTYP, FOERDERAKTE, GEBONR, KOSTENSTELLE, UZ,
        ''' WBELSTSL and ZHLART have exactly these five. BEAID, WBELASTENUID, WBELASTETUID and
        ''' ZHLVERANLUID add a sixth, VALUE1.
        ''' </summary>
        Public ReadOnly Property ABRCD_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _ABRCD_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property ABRCD_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _ABRCD_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property ABRCD_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _ABRCD_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property ABRCD_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _ABRCD_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property ABRCD_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _ABRCD_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' The ADRS family has the same five members as ABRCD, and each member is a separate
        ''' column, so filling ADRS_VALUE leaves ADRS_VALUEDB and the others as they were.
        ''' </summary>
        Public ReadOnly Property ADRS_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _ADRS_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property ADRS_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _ADRS_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property ADRS_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _ADRS_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property ADRS_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _ADRS_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property ADRS_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _ADRS_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' BEAID is one of the four families with a VALUE1 column beside VALUE. The two are
        ''' distinct String columns, read and written on their own.
        ''' </summary>
        Public ReadOnly Property BEAID_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _BEAID_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property BEAID_VALUE1Column As ModelColumn(Of String, String)
            Get
                Return _BEAID_VALUE1Column
            End Get
        End Property

        Public ReadOnly Property BEAID_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _BEAID_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property BEAID_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _BEAID_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property BEAID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _BEAID_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property BEAID_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _BEAID_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property BEZDATSEG_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _BEZDATSEG_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property BEZDATSEG_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _BEZDATSEG_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property BEZDATSEG_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _BEZDATSEG_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property BEZDATSEG_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _BEZDATSEG_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property BEZDATSEG_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _BEZDATSEG_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property BUTYP_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _BUTYP_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property BUTYP_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _BUTYP_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property BUTYP_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _BUTYP_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property BUTYP_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _BUTYP_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property BUTYP_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _BUTYP_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property FOERDERAKTE_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _FOERDERAKTE_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property FOERDERAKTE_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _FOERDERAKTE_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property FOERDERAKTE_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _FOERDERAKTE_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property FOERDERAKTE_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _FOERDERAKTE_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property FOERDERAKTE_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _FOERDERAKTE_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property GEBONR_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _GEBONR_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property GEBONR_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _GEBONR_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property GEBONR_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _GEBONR_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property GEBONR_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _GEBONR_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property GEBONR_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _GEBONR_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property KOSTENSTELLE_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _KOSTENSTELLE_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property KOSTENSTELLE_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _KOSTENSTELLE_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property KOSTENSTELLE_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _KOSTENSTELLE_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property KOSTENSTELLE_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _KOSTENSTELLE_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property KOSTENSTELLE_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _KOSTENSTELLE_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' The four RT_AKTE_ columns break the family pattern: ANMNR, LANDSL, STATUSTX and VGART
        ''' are plain String columns with no DB, FIC, INFOCONDPARAM or QMODE variants.
        ''' </summary>
        Public ReadOnly Property RT_AKTE_ANMNRColumn As ModelColumn(Of String, String)
            Get
                Return _RT_AKTE_ANMNRColumn
            End Get
        End Property

        Public ReadOnly Property RT_AKTE_LANDSLColumn As ModelColumn(Of String, String)
            Get
                Return _RT_AKTE_LANDSLColumn
            End Get
        End Property

        Public ReadOnly Property RT_AKTE_STATUSTXColumn As ModelColumn(Of String, String)
            Get
                Return _RT_AKTE_STATUSTXColumn
            End Get
        End Property

        Public ReadOnly Property RT_AKTE_VGARTColumn As ModelColumn(Of String, String)
            Get
                Return _RT_AKTE_VGARTColumn
            End Get
        End Property

        ''' <summary>
        ''' The UZ family holds the usual five String members, with no VALUE1.
        ''' </summary>
        Public ReadOnly Property UZ_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _UZ_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property UZ_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _UZ_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property UZ_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _UZ_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property UZ_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _UZ_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property UZ_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _UZ_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' WBELASTENUID sits beside the P5RENNETO_WBELASTEN Short and Date columns, and
        ''' WBELASTETUID beside P5RENNETO_WBELASTET. The match is by name only; this view copies no
        ''' value between the families and those columns.
        ''' </summary>
        Public ReadOnly Property WBELASTENUID_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _WBELASTENUID_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property WBELASTENUID_VALUE1Column As ModelColumn(Of String, String)
            Get
                Return _WBELASTENUID_VALUE1Column
            End Get
        End Property

        Public ReadOnly Property WBELASTENUID_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _WBELASTENUID_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property WBELASTENUID_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _WBELASTENUID_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property WBELASTENUID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _WBELASTENUID_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property WBELASTENUID_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _WBELASTENUID_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property WBELASTETUID_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _WBELASTETUID_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property WBELASTETUID_VALUE1Column As ModelColumn(Of String, String)
            Get
                Return _WBELASTETUID_VALUE1Column
            End Get
        End Property

        Public ReadOnly Property WBELASTETUID_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _WBELASTETUID_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property WBELASTETUID_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _WBELASTETUID_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property WBELASTETUID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _WBELASTETUID_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property WBELASTETUID_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _WBELASTETUID_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' WBELSTSL has the five standard members and no VALUE1, unlike the two WBELAST families
        ''' just above it.
        ''' </summary>
        Public ReadOnly Property WBELSTSL_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _WBELSTSL_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property WBELSTSL_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _WBELSTSL_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property WBELSTSL_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _WBELSTSL_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property WBELSTSL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _WBELSTSL_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property WBELSTSL_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _WBELSTSL_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' ZHLART has the five standard members; none of them is tied to the Short column
        ''' P5RENNETO_ZHLVERANL or its Date partner.
        ''' </summary>
        Public ReadOnly Property ZHLART_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _ZHLART_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property ZHLART_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _ZHLART_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property ZHLART_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _ZHLART_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property ZHLART_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _ZHLART_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property ZHLART_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _ZHLART_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' ZHLVERANLUID is the last six-member family, with VALUE1 beside VALUE. Its name pairs it
        ''' with P5RENNETO_ZHLVERANL and P5RENNETO_ZHLVERANLDT, but this view moves no data between
        ''' them.
        ''' </summary>
        Public ReadOnly Property ZHLVERANLUID_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _ZHLVERANLUID_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property ZHLVERANLUID_VALUE1Column As ModelColumn(Of String, String)
            Get
                Return _ZHLVERANLUID_VALUE1Column
            End Get
        End Property

        Public ReadOnly Property ZHLVERANLUID_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _ZHLVERANLUID_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property ZHLVERANLUID_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _ZHLVERANLUID_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property ZHLVERANLUID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _ZHLVERANLUID_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property ZHLVERANLUID_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _ZHLVERANLUID_VALUEQMODEColumn
            End Get
        End Property


        ''' <inheritdoc/>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            ' The cast is checked, so an inner row of any other type raises InvalidCastException
            ' here and never becomes a mis-typed view row. A Nothing inner row passes through the
            ' cast as Nothing and is handed to the row view as it is. Every call builds a fresh
            ' P5RENNETORowView, so two calls with the same inner row give two distinct wrapper
            ' objects. Where identity matters, compare the inner rows, not the wrappers.
            Return New P5RENNETOView.P5RENNETORowView(Me, CType(innerRow, P5RENNETOView.P5RENNETOTable.P5RENNETORow))
        End Function

        ''' <inheritdoc/>
        Public Overrides ReadOnly Property RowType As Type
            Get
                ' GetType names a fixed class here, the nested P5RENNETOView.P5RENNETORowView, so
                ' each call returns the same Type object, whatever the view holds and whether or
                ' not any row has been built yet.
                Return GetType(P5RENNETOView.P5RENNETORowView)
            End Get
        End Property


    End Class

End Namespace
