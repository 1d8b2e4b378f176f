' Exposes the typed column objects of the RENNETOView model view as read-only properties, and
' makes the view hand out RENNETORowView rows. Each getter returns its private backing field as
' is. The properties therefore share no state beyond those fields and can be read in any order
' once the fields are set. The columns fall into two groups. The first is the view's own RENNETO_
' columns, typed Int32, decimal, Double, DateTime or String. The second is the "Checklist-Columns
' Links" region, where each prefix carries a fixed set of suffix columns. Every ModelColumn here
' uses the same type for both of its type arguments.
Imports st = StringTools
Imports db = ObroFen.Data

Namespace BaseTypes.P6.RENNETO
    Partial Public Class RENNETOView
        Inherits db.Specialized.ModelView

        ''' <summary>
        ''' Declared above the View-Columns region rather than inside it. Anything that relies on
        ''' the region markers to find the view's columns, such as folding or a text search between
        ''' #Region and #End Region, passes over this Int32 column.
        ''' </summary>
        Public ReadOnly Property RENNETO_ANSICHTJ03KURZColumn() As db.Generic.ModelColumn(Of Int32, Int32)
            Get
                ' Like every getter in this class, this does no creation, caching or check of its
                ' own. It yields whatever the backing field holds at the moment of the call, so
                ' whatever assigns these fields has to run before any column is read.
                Return Me._RENNETO_ANSICHTJ03KURZColumn
            End Get
        End Property
#Region "View-Columns"
        ''' <summary>
        ''' Int32 column. A value taken from one of the decimal or Double columns must be converted
        ''' before it fits here. VB's CInt rounds halves to the even neighbour, so CInt(2.5) gives 2
        ''' and CInt(3.5) gives 4, not 3 and 4.
        ''' </summary>
        Public ReadOnly Property RENNETO_AUSTEILKOSColumn() As db.Generic.ModelColumn(Of Int32, Int32)
            Get
                Return Me._RENNETO_AUSTEILKOSColumn
            End Get
        End Property
        Public ReadOnly Property RENNETO_AUSTEILVAKTEColumn() As db.Generic.ModelColumn(Of Int32, Int32)
            Get
                Return Me._RENNETO_AUSTEILVAKTEColumn
            End Get
        End Property
        ''' <summary>
        ''' A decimal column, held in exact base-10. VB widens Decimal to Double when it meets one
        ''' of the Double columns in an expression, and the result then carries binary rounding
        ''' error. For example, 0.1D + 0.2 is computed as Double and gives 0.30000000000000004,
        ''' while 0.1D + 0.2D gives exactly 0.3.
        ''' </summary>
        Public ReadOnly Property RENNETO_BANKSPESENColumn() As db.Generic.ModelColumn(Of decimal, decimal)
            Get
                Return Me._RENNETO_BANKSPESENColumn
            End Get
        End Property
        ''' <summary>
        ''' Decimal arithmetic throws OverflowException once a result passes about 7.9E28. The
        ''' Double columns in this view never do this; they turn into Infinity instead. Code that
        ''' mixes the two kinds has to expect both outcomes.
        ''' </summary>
        Public ReadOnly Property RENNETO_BEAZTColumn() As db.Generic.ModelColumn(Of decimal, decimal)
            Get
                Return Me._RENNETO_BEAZTColumn
            End Get
        End Property
        ''' <summary>
        ''' String column. With VB's default Option Compare Binary, the = operator compares strings
        ''' ordinally and case-sensitively, so text that differs only in letter case counts as
        ''' different.
        ''' </summary>
        Public ReadOnly Property RENNETO_BEMERKUNGColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._RENNETO_BEMERKUNGColumn
            End Get
        End Property
        Public ReadOnly Property RENNETO_BEZDATSEGColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._RENNETO_BEZDATSEGColumn
            End Get
        End Property
        ''' <summary>
        ''' Also a String column, with the same comparison behaviour as RENNETO_BEMERKUNGColumn.
        ''' Culture-aware sorting needs String.Compare with an explicit culture or StringComparer.
        ''' </summary>
        Public ReadOnly Property RENNETO_BEZEICHNUNGColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._RENNETO_BEZEICHNUNGColumn
            End Get
        End Property
        ''' <summary>
        ''' Int32 values range up to 2,147,483,647. VB checks integer overflow by default, so adding
        ''' 1 to that maximum throws OverflowException rather than wrapping around to a negative
        ''' number.
        ''' </summary>
        Public ReadOnly Property RENNETO_BRUTTOAUFTColumn() As db.Generic.ModelColumn(Of Int32, Int32)
            Get
                Return Me._RENNETO_BRUTTOAUFTColumn
            End Get
        End Property
        ''' <summary>
        ''' The identifier contains the non-ASCII letter Ä, which VB accepts in names. A search,
        ''' rename or reflection lookup must use that exact character. The source file must also be
        ''' saved in an encoding that keeps it, or the name changes and every reference breaks.
        ''' </summary>
        Public ReadOnly Property RENNETO_DATUMÄN1Column() As db.Generic.ModelColumn(Of DateTime, DateTime)
            Get
                Return Me._RENNETO_DATUMÄN1Column
            End Get
        End Property
        ''' <summary>
        ''' Same type and naming pattern as RENNETO_DATUMÄN1Column. Each numbered variant has its
        ''' own backing field, and no getter here links or orders their values.
        ''' </summary>
        Public ReadOnly Property RENNETO_DATUMÄN2Column() As db.Generic.ModelColumn(Of DateTime, DateTime)
            Get
                Return Me._RENNETO_DATUMÄN2Column
            End Get
        End Property
        Public ReadOnly Property RENNETO_DATUMÄN3Column() As db.Generic.ModelColumn(Of DateTime, DateTime)
            Get
                Return Me._RENNETO_DATUMÄN3Column
            End Get
        End Property
        ''' <summary>
        ''' Typed with the non-nullable DateTime. In VB, Nothing assigned to a DateTime variable
        ''' becomes DateTime.MinValue (midnight, 1 January of year 1). A value typed this way
        ''' therefore cannot be tested against Nothing and needs a MinValue comparison instead.
        ''' </summary>
        Public ReadOnly Property RENNETO_DATUMZUColumn() As db.Generic.ModelColumn(Of DateTime, DateTime)
            Get
                Return Me._RENNETO_DATUMZUColumn
            End Get
        End Property
        ''' <summary>
        ''' Double column. Equality on Double compares exact binary values, so two results reached
        ''' by different arithmetic can differ in the last bit. Compare factor values within a
        ''' tolerance, for example Math.Abs(a - b) &lt; 1E-9, rather than with =.
        ''' </summary>
        Public ReadOnly Property RENNETO_FAKTORNACHEUROColumn() As db.Generic.ModelColumn(Of Double, Double)
            Get
                Return Me._RENNETO_FAKTORNACHEUROColumn
            End Get
        End Property
        ''' <summary>
        ''' Paired by name with RENNETO_FAKTORNACHEUROColumn, but the two getters are independent.
        ''' Nothing here keeps their values consistent with each other.
        ''' </summary>
        Public ReadOnly Property RENNETO_FAKTORVONEUROColumn() As db.Generic.ModelColumn(Of Double, Double)
            Get
                Return Me._RENNETO_FAKTORVONEUROColumn
            End Get
        End Property
        ''' <summary>
        ''' Held as Int32, not Boolean. Code that reads it with CBool gets True for any nonzero
        ''' value, so 1, 2 and -1 all become True. Compare against a specific number where the exact
        ''' stored value matters.
        ''' </summary>
        Public ReadOnly Property RENNETO_ISDEAKTIVColumn() As db.Generic.ModelColumn(Of Int32, Int32)
            Get
                Return Me._RENNETO_ISDEAKTIVColumn
            End Get
        End Property
        Public ReadOnly Property RENNETO_ISMUSTERMASKEColumn() As db.Generic.ModelColumn(Of Int32, Int32)
            Get
                Return Me._RENNETO_ISMUSTERMASKEColumn
            End Get
        End Property
        ''' <summary>
        ''' For decimal values, Math.Round without a MidpointRounding argument rounds halves to
        ''' even. Math.Round(2.345D, 2) gives 2.34, and Math.Round(2.355D, 2) gives 2.36. Pass
        ''' MidpointRounding.AwayFromZero where the other rule is wanted.
        ''' </summary>
        Public ReadOnly Property RENNETO_KSLBETRAGColumn() As db.Generic.ModelColumn(Of decimal, decimal)
            Get
                Return Me._RENNETO_KSLBETRAGColumn
            End Get
        End Property
        ''' <summary>
        ''' Double can hold NaN, and NaN = NaN evaluates to False. A NaN value therefore matches
        ''' nothing in an equality filter, including itself. Use Double.IsNaN to detect it.
        ''' </summary>
        Public ReadOnly Property RENNETO_KURSNACHEUROColumn() As db.Generic.ModelColumn(Of Double, Double)
            Get
                Return Me._RENNETO_KURSNACHEUROColumn
            End Get
        End Property
        ''' <summary>
        ''' Same Double type as RENNETO_KURSNACHEUROColumn. Both the NaN rule and the tolerance
        ''' advice for the FAKTOR columns apply here as well.
        ''' </summary>
        Public ReadOnly Property RENNETO_KURSVONEUROColumn() As db.Generic.ModelColumn(Of Double, Double)
            Get
                Return Me._RENNETO_KURSVONEUROColumn
            End Get
        End Property
        ''' <summary>
        ''' String column, compared ordinally under the default Option Compare Binary. Surrounding
        ''' whitespace is kept, so "A" and "A " are different values.
        ''' </summary>
        Public ReadOnly Property RENNETO_LEISTARTColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._RENNETO_LEISTARTColumn
            End Get
        End Property
        ''' <summary>
        ''' Another Int32 column, read separately from RENNETO_WBELASTENColumn further down. These
        ''' getters do not enforce any relation between the two values.
        ''' </summary>
        Public ReadOnly Property RENNETO_NICHTWBELASTENColumn() As db.Generic.ModelColumn(Of Int32, Int32)
            Get
                Return Me._RENNETO_NICHTWBELASTENColumn
            End Get
        End Property
        ''' <summary>
        ''' String typed, so the key is compared as text. Under Option Compare Binary, "ab" and "AB"
        ''' are different keys. Code that looks rows up by this key must keep case and padding
        ''' exactly as stored.
        ''' </summary>
        Public ReadOnly Property RENNETO_PKEYColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._RENNETO_PKEYColumn
            End Get
        End Property
        ''' <summary>
        ''' DateTime equality and ordering look only at the tick count and ignore Kind. A UTC value
        ''' and a local value with the same clock reading compare equal even though they mean
        ''' different instants.
        ''' </summary>
        Public ReadOnly Property RENNETO_RGDATUMColumn() As db.Generic.ModelColumn(Of DateTime, DateTime)
            Get
                Return Me._RENNETO_RGDATUMColumn
            End Get
        End Property
        ''' <summary>
        ''' This column is a String, unlike RENNETO_RGDATUMColumn just above. Compare or sort it as a
        ''' date only after parsing. As plain text, "10.01" orders before "9.01".
        ''' </summary>
        Public ReadOnly Property RENNETO_RGDATUMVORGColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._RENNETO_RGDATUMVORGColumn
            End Get
        End Property
        ''' <summary>
        ''' String column. If it holds digit sequences, they order as text: "100" sorts before "99"
        ''' because "1" comes before "9". Parse the values first where numeric order is needed.
        ''' </summary>
        Public ReadOnly Property RENNETO_RGEINGNRColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._RENNETO_RGEINGNRColumn
            End Get
        End Property
        ''' <summary>
        ''' This column has the same column type as RENNETO_PKEYColumn, so values from the two can be
        ''' compared directly without conversion.
        ''' </summary>
        Public ReadOnly Property RENNETO_STOBEZPKEYColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._RENNETO_STOBEZPKEYColumn
            End Get
        End Property
        ''' <summary>
        ''' Int32 column, separate from RENNETO_STORNOColumn just below. Each has its own field, and
        ''' reading one says nothing about the other.
        ''' </summary>
        Public ReadOnly Property RENNETO_STORNIERTColumn() As db.Generic.ModelColumn(Of Int32, Int32)
            Get
                Return Me._RENNETO_STORNIERTColumn
            End Get
        End Property
        Public ReadOnly Property RENNETO_STORNOColumn() As db.Generic.ModelColumn(Of Int32, Int32)
            Get
                Return Me._RENNETO_STORNOColumn
            End Get
        End Property
        ''' <summary>
        ''' In VB, Int32 widens to Decimal when mixed with this decimal column, so multiplying an
        ''' Int32 column's value by it stays exact. For example, 3 * 12.50D gives 37.50D with no
        ''' binary rounding.
        ''' </summary>
        Public ReadOnly Property RENNETO_STUNDENSATZColumn() As db.Generic.ModelColumn(Of decimal, decimal)
            Get
                Return Me._RENNETO_STUNDENSATZColumn
            End Get
        End Property
        ''' <summary>
        ''' String column with the same ordinal, case-sensitive comparison as the other String
        ''' columns. Its type differs from the numeric RENNETO_USTBETRColumn, so the two cannot be
        ''' compared without conversion.
        ''' </summary>
        Public ReadOnly Property RENNETO_TAXKYColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._RENNETO_TAXKYColumn
            End Get
        End Property
        ''' <summary>
        ''' Contains Ä like the DATUMÄN columns, with the same encoding and exact-spelling
        ''' requirement. USERÄN1 to USERÄN3 are three independent String columns.
        ''' </summary>
        Public ReadOnly Property RENNETO_USERÄN1Column() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._RENNETO_USERÄN1Column
            End Get
        End Property
        Public ReadOnly Property RENNETO_USERÄN2Column() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._RENNETO_USERÄN2Column
            End Get
        End Property
        Public ReadOnly Property RENNETO_USERÄN3Column() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._RENNETO_USERÄN3Column
            End Get
        End Property
        ''' <summary>
        ''' String column, typed differently from RENNETO_DATUMZUColumn, which is DateTime. Their
        ''' values are not interchangeable without parsing or formatting.
        ''' </summary>
        Public ReadOnly Property RENNETO_USERZUColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._RENNETO_USERZUColumn
            End Get
        End Property
        ''' <summary>
        ''' Int32, while RENNETO_WBELBRUTTOColumn, RENNETO_WBELMWSTColumn and
        ''' RENNETO_WBELNETTOColumn below are decimal. In a mixed expression VB widens this value to
        ''' Decimal, so 19 + 0.5D yields 19.5D exactly.
        ''' </summary>
        Public ReadOnly Property RENNETO_USTBETRColumn() As db.Generic.ModelColumn(Of Int32, Int32)
            Get
                Return Me._RENNETO_USTBETRColumn
            End Get
        End Property
        ''' <summary>
        ''' Int32, like the other indicator-style columns. It has the same Boolean-conversion rule
        ''' as RENNETO_ISDEAKTIVColumn.
        ''' </summary>
        Public ReadOnly Property RENNETO_WBELASTENColumn() As db.Generic.ModelColumn(Of Int32, Int32)
            Get
                Return Me._RENNETO_WBELASTENColumn
            End Get
        End Property
        ''' <summary>
        ''' DateTime column stored beside the Int32 RENNETO_WBELASTENColumn. The non-nullable type
        ''' means an unset value shows up as DateTime.MinValue, not Nothing.
        ''' </summary>
        Public ReadOnly Property RENNETO_WBELASTENDTColumn() As db.Generic.ModelColumn(Of DateTime, DateTime)
            Get
                Return Me._RENNETO_WBELASTENDTColumn
            End Get
        End Property
        ''' <summary>
        ''' Int32 column. Its name differs from RENNETO_WBELASTENColumn by one letter, and the same
        ''' holds for the two DT columns. Picking the wrong one still compiles, because both pairs
        ''' share a type.
        ''' </summary>
        Public ReadOnly Property RENNETO_WBELASTETColumn() As db.Generic.ModelColumn(Of Int32, Int32)
            Get
                Return Me._RENNETO_WBELASTETColumn
            End Get
        End Property
        Public ReadOnly Property RENNETO_WBELASTETDTColumn() As db.Generic.ModelColumn(Of DateTime, DateTime)
            Get
                Return Me._RENNETO_WBELASTETDTColumn
            End Get
        End Property
        ''' <summary>
        ''' The getters here compute nothing. WBELBRUTTO, WBELMWST and WBELNETTO are three
        ''' independent decimal columns, and no arithmetic relation between their values is enforced
        ''' by these properties.
        ''' </summary>
        Public ReadOnly Property RENNETO_WBELBRUTTOColumn() As db.Generic.ModelColumn(Of decimal, decimal)
            Get
                Return Me._RENNETO_WBELBRUTTOColumn
            End Get
        End Property
        Public ReadOnly Property RENNETO_WBELMWSTColumn() As db.Generic.ModelColumn(Of decimal, decimal)
            Get
                Return Me._RENNETO_WBELMWSTColumn
            End Get
        End Property
        Public ReadOnly Property RENNETO_WBELNETTOColumn() As db.Generic.ModelColumn(Of decimal, decimal)
            Get
                Return Me._RENNETO_WBELNETTOColumn
            End Get
        End Property
        ''' <summary>
        ''' DateTime column with the same MinValue and Kind rules described at RENNETO_DATUMZUColumn
        ''' and RENNETO_RGDATUMColumn.
        ''' </summary>
        Public ReadOnly Property RENNETO_ZHLFAELLDTColumn() As db.Generic.ModelColumn(Of DateTime, DateTime)
            Get
                Return Me._RENNETO_ZHLFAELLDTColumn
            End Get
        End Property
        ''' <summary>
        ''' Int32 column paired by name with RENNETO_ZHLVERANLDTColumn and with the String
        ''' ZHLVERANLUID_ checklist columns. Only the Int32 one can take part in arithmetic
        ''' directly.
        ''' </summary>
        Public ReadOnly Property RENNETO_ZHLVERANLColumn() As db.Generic.ModelColumn(Of Int32, Int32)
            Get
                Return Me._RENNETO_ZHLVERANLColumn
            End Get
        End Property
        Public ReadOnly Property RENNETO_ZHLVERANLDTColumn() As db.Generic.ModelColumn(Of DateTime, DateTime)
            Get
                Return Me._RENNETO_ZHLVERANLDTColumn
            End Get
        End Property
#End Region 'View-Columns
#Region "Checklist-Columns Links"
        ''' <summary>
        ''' First of the checklist groups. Every prefix in this region has VALUE, VALUEDB, VALUEFIC,
        ''' VALUEINFOCONDPARAM and VALUEQMODE columns, declared in that order after any numbered
        ''' VALUE columns. All are String except STATUS_VALUE4.
        ''' </summary>
        Public ReadOnly Property ABRCD_VALUEColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ABRCD_VALUEColumn
            End Get
        End Property
        ''' <summary>
        ''' Only some prefixes have numbered VALUE columns: ABRCD, BEAID, FOERDERAKTE, STATUS,
        ''' WBELASTENUID, WBELASTETUID and ZHLVERANLUID. Code that builds a column name from a
        ''' prefix plus "VALUE1" must not assume every group has one.
        ''' </summary>
        Public ReadOnly Property ABRCD_VALUE1Column() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ABRCD_VALUE1Column
            End Get
        End Property
        Public ReadOnly Property ABRCD_VALUEDBColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ABRCD_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property ABRCD_VALUEFICColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ABRCD_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property ABRCD_VALUEINFOCONDPARAMColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ABRCD_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property ABRCD_VALUEQMODEColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ABRCD_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' The ADRS group has no VALUE1 column, only the five common suffixes.
        ''' </summary>
        Public ReadOnly Property ADRS_VALUEColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ADRS_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property ADRS_VALUEDBColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ADRS_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property ADRS_VALUEFICColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ADRS_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property ADRS_VALUEINFOCONDPARAMColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ADRS_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property ADRS_VALUEQMODEColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ADRS_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' BEAID follows the ABRCD layout: VALUE and VALUE1, then the four common suffix columns.
        ''' </summary>
        Public ReadOnly Property BEAID_VALUEColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._BEAID_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property BEAID_VALUE1Column() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._BEAID_VALUE1Column
            End Get
        End Property
        Public ReadOnly Property BEAID_VALUEDBColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._BEAID_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property BEAID_VALUEFICColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._BEAID_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property BEAID_VALUEINFOCONDPARAMColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._BEAID_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property BEAID_VALUEQMODEColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._BEAID_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' BUTYP has only the five common suffix columns, all String.
        ''' </summary>
        Public ReadOnly Property BUTYP_VALUEColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._BUTYP_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property BUTYP_VALUEDBColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._BUTYP_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property BUTYP_VALUEFICColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._BUTYP_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property BUTYP_VALUEINFOCONDPARAMColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._BUTYP_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property BUTYP_VALUEQMODEColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._BUTYP_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' EWSL has the five common suffix columns only. It shares its layout with FWSL further
        ''' down.
        ''' </summary>
        Public ReadOnly Property EWSL_VALUEColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._EWSL_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property EWSL_VALUEDBColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._EWSL_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property EWSL_VALUEFICColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._EWSL_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property EWSL_VALUEINFOCONDPARAMColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._EWSL_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property EWSL_VALUEQMODEColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._EWSL_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' FOERDERAKTE has the most numbered columns, VALUE through VALUE6, all String. Code that
        ''' loops over numbered suffixes for this group must run to 6, while STATUS stops at 5.
        ''' </summary>
        Public ReadOnly Property FOERDERAKTE_VALUEColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._FOERDERAKTE_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property FOERDERAKTE_VALUE1Column() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._FOERDERAKTE_VALUE1Column
            End Get
        End Property
        Public ReadOnly Property FOERDERAKTE_VALUE2Column() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._FOERDERAKTE_VALUE2Column
            End Get
        End Property
        Public ReadOnly Property FOERDERAKTE_VALUE3Column() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._FOERDERAKTE_VALUE3Column
            End Get
        End Property
        Public ReadOnly Property FOERDERAKTE_VALUE4Column() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._FOERDERAKTE_VALUE4Column
            End Get
        End Property
        Public ReadOnly Property FOERDERAKTE_VALUE5Column() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._FOERDERAKTE_VALUE5Column
            End Get
        End Property
        Public ReadOnly Property FOERDERAKTE_VALUE6Column() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._FOERDERAKTE_VALUE6Column
            End Get
        End Property
        Public ReadOnly Property FOERDERAKTE_VALUEDBColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._FOERDERAKTE_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property FOERDERAKTE_VALUEFICColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._FOERDERAKTE_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property FOERDERAKTE_VALUEINFOCONDPARAMColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._FOERDERAKTE_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property FOERDERAKTE_VALUEQMODEColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._FOERDERAKTE_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' FWSL has the same five-column String layout as EWSL.
        ''' </summary>
        Public ReadOnly Property FWSL_VALUEColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._FWSL_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property FWSL_VALUEDBColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._FWSL_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property FWSL_VALUEFICColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._FWSL_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property FWSL_VALUEINFOCONDPARAMColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._FWSL_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property FWSL_VALUEQMODEColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._FWSL_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' GEBONR has only the common five String columns.
        ''' </summary>
        Public ReadOnly Property GEBONR_VALUEColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._GEBONR_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property GEBONR_VALUEDBColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._GEBONR_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property GEBONR_VALUEFICColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._GEBONR_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property GEBONR_VALUEINFOCONDPARAMColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._GEBONR_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property GEBONR_VALUEQMODEColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._GEBONR_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' KOSTENSTELLE has only the common five String columns, the same layout as GEBONR and
        ''' RGAUSGNR.
        ''' </summary>
        Public ReadOnly Property KOSTENSTELLE_VALUEColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._KOSTENSTELLE_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property KOSTENSTELLE_VALUEDBColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._KOSTENSTELLE_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property KOSTENSTELLE_VALUEFICColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._KOSTENSTELLE_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property KOSTENSTELLE_VALUEINFOCONDPARAMColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._KOSTENSTELLE_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property KOSTENSTELLE_VALUEQMODEColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._KOSTENSTELLE_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' RGAUSGNR has only the five common String columns.
        ''' </summary>
        Public ReadOnly Property RGAUSGNR_VALUEColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._RGAUSGNR_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property RGAUSGNR_VALUEDBColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._RGAUSGNR_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property RGAUSGNR_VALUEFICColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._RGAUSGNR_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property RGAUSGNR_VALUEINFOCONDPARAMColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._RGAUSGNR_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property RGAUSGNR_VALUEQMODEColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._RGAUSGNR_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' STATUS has numbered columns VALUE1 through VALUE5 in addition to the common five.
        ''' </summary>
        Public ReadOnly Property STATUS_VALUEColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._STATUS_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property STATUS_VALUE1Column() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._STATUS_VALUE1Column
            End Get
        End Property
        Public ReadOnly Property STATUS_VALUE2Column() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._STATUS_VALUE2Column
            End Get
        End Property
        Public ReadOnly Property STATUS_VALUE3Column() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._STATUS_VALUE3Column
            End Get
        End Property
        ''' <summary>
        ''' The only Double column in this region; every other checklist column is String. Generic
        ''' code that reads all checklist columns as String must convert this one, and
        ''' Double.ToString output depends on the current culture's decimal separator.
        ''' </summary>
        Public ReadOnly Property STATUS_VALUE4Column() As db.Generic.ModelColumn(Of Double, Double)
            Get
                Return Me._STATUS_VALUE4Column
            End Get
        End Property
        Public ReadOnly Property STATUS_VALUE5Column() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._STATUS_VALUE5Column
            End Get
        End Property
        Public ReadOnly Property STATUS_VALUEDBColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._STATUS_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property STATUS_VALUEFICColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._STATUS_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property STATUS_VALUEINFOCONDPARAMColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._STATUS_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property STATUS_VALUEQMODEColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._STATUS_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' UZ has only the five common String columns.
        ''' </summary>
        Public ReadOnly Property UZ_VALUEColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._UZ_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property UZ_VALUEDBColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._UZ_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property UZ_VALUEFICColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._UZ_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property UZ_VALUEINFOCONDPARAMColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._UZ_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property UZ_VALUEQMODEColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._UZ_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' VAKTE has only the five common String columns.
        ''' </summary>
        Public ReadOnly Property VAKTE_VALUEColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._VAKTE_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property VAKTE_VALUEDBColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._VAKTE_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property VAKTE_VALUEFICColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._VAKTE_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property VAKTE_VALUEINFOCONDPARAMColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._VAKTE_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property VAKTE_VALUEQMODEColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._VAKTE_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' String columns, while RENNETO_WBELASTENColumn is Int32. Matching the two needs a parse,
        ''' and Integer.Parse("007") and Integer.Parse("7") both give 7, even though the strings
        ''' differ.
        ''' </summary>
        Public ReadOnly Property WBELASTENUID_VALUEColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._WBELASTENUID_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property WBELASTENUID_VALUE1Column() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._WBELASTENUID_VALUE1Column
            End Get
        End Property
        Public ReadOnly Property WBELASTENUID_VALUEDBColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._WBELASTENUID_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property WBELASTENUID_VALUEFICColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._WBELASTENUID_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property WBELASTENUID_VALUEINFOCONDPARAMColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._WBELASTENUID_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property WBELASTENUID_VALUEQMODEColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._WBELASTENUID_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' WBELASTETUID mirrors the WBELASTENUID layout, VALUE, VALUE1 and the common four. The
        ''' prefixes differ by one letter, so a typo still compiles.
        ''' </summary>
        Public ReadOnly Property WBELASTETUID_VALUEColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._WBELASTETUID_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property WBELASTETUID_VALUE1Column() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._WBELASTETUID_VALUE1Column
            End Get
        End Property
        Public ReadOnly Property WBELASTETUID_VALUEDBColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._WBELASTETUID_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property WBELASTETUID_VALUEFICColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._WBELASTETUID_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property WBELASTETUID_VALUEINFOCONDPARAMColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._WBELASTETUID_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property WBELASTETUID_VALUEQMODEColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._WBELASTETUID_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' WBELSTSL has only the five common String columns.
        ''' </summary>
        Public ReadOnly Property WBELSTSL_VALUEColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._WBELSTSL_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property WBELSTSL_VALUEDBColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._WBELSTSL_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property WBELSTSL_VALUEFICColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._WBELSTSL_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property WBELSTSL_VALUEINFOCONDPARAMColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._WBELSTSL_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property WBELSTSL_VALUEQMODEColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._WBELSTSL_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' ZHLART has only the five common String columns.
        ''' </summary>
        Public ReadOnly Property ZHLART_VALUEColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ZHLART_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property ZHLART_VALUEDBColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ZHLART_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property ZHLART_VALUEFICColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ZHLART_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property ZHLART_VALUEINFOCONDPARAMColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ZHLART_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property ZHLART_VALUEQMODEColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ZHLART_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' ZHLLSTNR has only the five common String columns.
        ''' </summary>
        Public ReadOnly Property ZHLLSTNR_VALUEColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ZHLLSTNR_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property ZHLLSTNR_VALUEDBColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ZHLLSTNR_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property ZHLLSTNR_VALUEFICColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ZHLLSTNR_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property ZHLLSTNR_VALUEINFOCONDPARAMColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ZHLLSTNR_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property ZHLLSTNR_VALUEQMODEColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ZHLLSTNR_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' Last checklist group, with VALUE, VALUE1 and the common four. As with WBELASTENUID,
        ''' these String columns need parsing before comparison with the Int32
        ''' RENNETO_ZHLVERANLColumn.
        ''' </summary>
        Public ReadOnly Property ZHLVERANLUID_VALUEColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ZHLVERANLUID_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property ZHLVERANLUID_VALUE1Column() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ZHLVERANLUID_VALUE1Column
            End Get
        End Property
        Public ReadOnly Property ZHLVERANLUID_VALUEDBColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ZHLVERANLUID_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property ZHLVERANLUID_VALUEFICColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ZHLVERANLUID_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property ZHLVERANLUID_VALUEINFOCONDPARAMColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ZHLVERANLUID_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property ZHLVERANLUID_VALUEQMODEColumn() As db.Generic.ModelColumn(Of String, String)
            Get
                Return Me._ZHLVERANLUID_VALUEQMODEColumn
            End Get
        End Property

#End Region 'Checklist-Columns

        ''' <summary>
        ''' Overrides the base row factory, so every row this view wraps comes back as an
        ''' RENNETOView.RENNETORowView. Callers can therefore cast a row of this view to RENNETORowView. The
        ''' return type stays ModelRowBase, which RENNETORowView must derive from for this to compile.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As db.ModelRowBase) As db.ModelRowBase
            ' DirectCast does no conversion: a row of any other type throws InvalidCastException
            ' here instead of producing a half-usable view row. A Nothing innerRow is not caught
            ' by the cast and is passed on as Nothing. Me is handed in so the new row view is tied
            ' to this view instance. The inner row type is spelled out from Global so the name
            ' resolves from the root namespace, not relative to the enclosing
            ' PO7DataClassLibrary.BaseTypes.P6.RENNETO namespace.
            Return New RENNETOView.RENNETORowView(Me, DirectCast(innerRow, Global.PO7DataClassLibrary.BaseTypes.P6.RENNETO.RENNETOView.RENNETOTable.RENNETORow))
        End Function
    End Class
End Namespace
