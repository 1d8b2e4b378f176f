Imports ObroFen
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.RGKO
    Partial Public Class RGKOView
        Inherits ModelView

#Region "Properties"
        ''' <summary>
        ''' Every property in this view is read-only and returns its field as stored; nothing is
        ''' constructed or looked up in a getter. Each column uses the same type for both
        ''' ModelColumn type arguments, so keep them paired when adding or retyping a column.
        ''' </summary>
        Public ReadOnly Property RGKO_ADRSSZColumn As ModelColumn(Of String, String)
            Get
                ' Because the property is ReadOnly, callers outside the class cannot assign
                ' RGKO_ADRSSZColumn. Only code that can reach _RGKO_ADRSSZColumn directly can
                ' change which column object this returns, and every read reflects what the field
                ' holds at that moment.
                Return _RGKO_ADRSSZColumn
            End Get
        End Property
        ''' <summary>
        ''' Amount columns like this one are Decimal, which stores decimal fractions exactly. For
        ''' example, 0.10D + 0.20D is exactly 0.30, while the same sum in Double is
        ''' 0.30000000000000004.
        ''' </summary>
        Public ReadOnly Property RGKO_ANTEILColumn As ModelColumn(Of Decimal, Decimal)
            Get
                ' Math.Round on a Decimal uses MidpointRounding.ToEven by default, so
                ' Math.Round(2.345D, 2) returns 2.34 and Math.Round(2.355D, 2) returns 2.36.
                ' Passing MidpointRounding.AwayFromZero makes every midpoint round away from zero,
                ' which turns 2.345D into 2.35.
                Return _RGKO_ANTEILColumn
            End Get
        End Property
        ''' <summary>
        ''' In Visual Basic the = operator on strings treats Nothing as equal to an empty string, so
        ''' s = "" is True when s is Nothing, while String.Equals(s, "") is False. The comparison a
        ''' caller picks decides whether an absent value in a String column matches an empty one.
        ''' </summary>
        Public ReadOnly Property RGKO_BEZDATSEGColumn As ModelColumn(Of String, String)
            Get
                Return _RGKO_BEZDATSEGColumn
            End Get
        End Property
        ''' <summary>
        ''' DateTime is a value type, so a column typed DateTime can never yield Nothing at its
        ''' declared type.
        ''' </summary>
        Public ReadOnly Property RGKO_BUPERColumn As ModelColumn(Of DateTime, DateTime)
            Get
                ' At this type, If value = Nothing compiles and tests for DateTime.MinValue,
                ' because Nothing converts to the type's default. A value explicitly set to
                ' DateTime.MinValue and one left at the default cannot be told apart by that test.
                Return _RGKO_BUPERColumn
            End Get
        End Property
        ''' <summary>
        ''' Several property names contain Ä, which is a valid Visual Basic identifier character.
        ''' Visual Basic ignores case, but Ä and A are different letters, so references must spell
        ''' the name exactly.
        ''' </summary>
        Public ReadOnly Property RGKO_DATUMÄN1Column As ModelColumn(Of DateTime, DateTime)
            Get
                ' RGKO_DATUMÄN1, RGKO_DATUMÄN2 and RGKO_DATUMÄN3 are three separate properties,
                ' not an indexed set. Code that handles all of them must name each one, and a
                ' property name built as text at run time must contain Ä exactly as declared here.
                Return _RGKO_DATUMÄN1Column
            End Get
        End Property
        Public ReadOnly Property RGKO_DATUMÄN2Column As ModelColumn(Of DateTime, DateTime)
            Get
                ' Subtracting two DateTime values gives a TimeSpan. For two values 36 hours apart,
                ' (later - earlier).Days is 1 while TotalDays is 1.5, so the member used decides
                ' whether partial days count.
                Return _RGKO_DATUMÄN2Column
            End Get
        End Property
        Public ReadOnly Property RGKO_DATUMÄN3Column As ModelColumn(Of DateTime, DateTime)
            Get
                ' DateTime comparison and subtraction look only at ticks and ignore Kind. A Utc
                ' value and a Local value with the same ticks therefore compare equal even though
                ' they stand for different instants, and = or < does not detect mixed kinds across
                ' these date columns.
                Return _RGKO_DATUMÄN3Column
            End Get
        End Property
        Public ReadOnly Property RGKO_DATUMZUColumn As ModelColumn(Of DateTime, DateTime)
            Get
                Return _RGKO_DATUMZUColumn
            End Get
        End Property
        Public ReadOnly Property RGKO_EXTRGBETRAGColumn As ModelColumn(Of Decimal, Decimal)
            Get
                ' Decimal arithmetic throws instead of saturating. A result beyond
                ' ±79,228,162,514,264,337,593,543,950,335 raises OverflowException, and dividing
                ' by 0D raises DivideByZeroException, so an error in amount arithmetic surfaces at
                ' the operation itself, unlike the Double columns below.
                Return _RGKO_EXTRGBETRAGColumn
            End Get
        End Property
        ''' <summary>
        ''' The EXTRG factor and rate columns are Double, while the amount columns are Decimal. In
        ''' Visual Basic, multiplying a Decimal by a Double yields a Double. A result headed for a
        ''' Decimal column therefore needs converting back, as in CDec(amount * rate).
        ''' </summary>
        Public ReadOnly Property RGKO_EXTRGFAKTNACHEUROColumn As ModelColumn(Of Double, Double)
            Get
                Return _RGKO_EXTRGFAKTNACHEUROColumn
            End Get
        End Property
        Public ReadOnly Property RGKO_EXTRGFAKTVONEUROColumn As ModelColumn(Of Double, Double)
            Get
                ' The / operator on Doubles never throws: 1.0 / 0.0 gives Double.PositiveInfinity
                ' and 0.0 / 0.0 gives Double.NaN. A zero factor or rate used as a divisor
                ' therefore spreads silently. Because NaN = NaN is False, Double.IsNaN is the test
                ' that finds such a value.
                Return _RGKO_EXTRGFAKTVONEUROColumn
            End Get
        End Property
        Public ReadOnly Property RGKO_EXTRGKURSNACHEUROColumn As ModelColumn(Of Double, Double)
            Get
                ' CDec on a Double keeps at most 15 significant digits. CDec(0.1R + 0.2R)
                ' therefore gives exactly 0.3D even though the Double sum is 0.30000000000000004,
                ' so the conversion can hide binary error. CDec of NaN or an infinity throws
                ' OverflowException.
                Return _RGKO_EXTRGKURSNACHEUROColumn
            End Get
        End Property
        Public ReadOnly Property RGKO_EXTRGKURSVONEUROColumn As ModelColumn(Of Double, Double)
            Get
                ' In both the EXTRG and the RG groups, the VONEURO and NACHEURO columns are stored
                ' values. Nothing in this view computes one from another or checks them against
                ' each other, so a change to one leaves the others as they are.
                Return _RGKO_EXTRGKURSVONEUROColumn
            End Get
        End Property
        Public ReadOnly Property RGKO_EXTRGWÄHRSLColumn As ModelColumn(Of String, String)
            Get
                ' Calling .Length on a String value that is Nothing throws NullReferenceException,
                ' while Len(value) returns 0 for Nothing. String.IsNullOrEmpty tests both cases in
                ' one call.
                Return _RGKO_EXTRGWÄHRSLColumn
            End Get
        End Property
        Public ReadOnly Property RGKO_FAKTNRColumn As ModelColumn(Of String, String)
            Get
                ' Numeric-looking text compares character by character. "10" < "9" is True because
                ' '1' precedes '9', so a sort on this String column puts "10" before "9" unless
                ' the values are converted to numbers first.
                Return _RGKO_FAKTNRColumn
            End Get
        End Property
        ''' <summary>
        ''' Flag-like columns are Int32, not Boolean, so the type admits any integer and code
        ''' reading them must compare against integers. With Option Strict On, the values cannot be
        ''' assigned to a Boolean without an explicit conversion.
        ''' </summary>
        Public ReadOnly Property RGKO_GUTGESCHRIEBENColumn As ModelColumn(Of Int32, Int32)
            Get
                ' In Visual Basic CInt(True) is -1, while Convert.ToInt32(True) is 1, so a flag
                ' written from a Boolean can hold either value depending on the conversion used.
                ' Testing value <> 0 accepts both, while testing value = 1 misses -1.
                Return _RGKO_GUTGESCHRIEBENColumn
            End Get
        End Property
        Public ReadOnly Property RGKO_ISTKNDCDRGColumn As ModelColumn(Of Int32, Int32)
            Get
                ' CBool turns any nonzero Int32 into True, so CBool(2) and CBool(-1) are both True
                ' and only 0 gives False. A stored 2 therefore reads as set through CBool but
                ' fails a comparison with 1.
                Return _RGKO_ISTKNDCDRGColumn
            End Get
        End Property
        Public ReadOnly Property RGKO_ISTTAXColumn As ModelColumn(Of Int32, Int32)
            Get
                ' Visual Basic checks integer overflow by default, so adding 1 to 2,147,483,647 in
                ' one of these Int32 columns throws OverflowException. In a project built with
                ' integer checks removed, the same step wraps to -2,147,483,648.
                Return _RGKO_ISTTAXColumn
            End Get
        End Property
        Public ReadOnly Property RGKO_ISTUEBWColumn As ModelColumn(Of Int32, Int32)
            Get
                Return _RGKO_ISTUEBWColumn
            End Get
        End Property
        Public ReadOnly Property RGKO_ISTZTABRColumn As ModelColumn(Of Int32, Int32)
            Get
                ' RGKO_ISTZTABR is its own Int32 column, separate from RGKO_ZTABRMAN,
                ' RGKO_ZTABRVON and RGKO_ZTABRBIS. Nothing in this view sets or clears those
                ' columns when it changes.
                Return _RGKO_ISTZTABRColumn
            End Get
        End Property
        Public ReadOnly Property RGKO_KRZNAMEColumn As ModelColumn(Of String, String)
            Get
                Return _RGKO_KRZNAMEColumn
            End Get
        End Property
        ''' <summary>
        ''' This column and RGKO_RGPOSANZ are Double, not an integer type. Using either as a loop
        ''' bound or index needs an explicit conversion such as CInt. CInt rounds half to even, so
        ''' 2.5 becomes 2 and 3.5 becomes 4.
        ''' </summary>
        Public ReadOnly Property RGKO_LZTPOSNRColumn As ModelColumn(Of Double, Double)
            Get
                ' A Double represents every integer exactly up to 2^53 = 9,007,199,254,740,992, so
                ' adding 1 to a position number stays exact until that point. Past it, x + 1 can
                ' equal x.
                Return _RGKO_LZTPOSNRColumn
            End Get
        End Property
        Public ReadOnly Property RGKO_MANVERRECHNETColumn As ModelColumn(Of Int32, Int32)
            Get
                Return _RGKO_MANVERRECHNETColumn
            End Get
        End Property
        Public ReadOnly Property RGKO_MAXPREISSTColumn As ModelColumn(Of String, String)
            Get
                Return _RGKO_MAXPREISSTColumn
            End Get
        End Property
        Public ReadOnly Property RGKO_MITRABATTColumn As ModelColumn(Of Int32, Int32)
            Get
                ' RGKO_MITRABATT and RGKO_RABATTDEAKTIVIERENColumn's column are separate Int32
                ' columns. Nothing here stops both from being nonzero at once or derives one from
                ' the other.
                Return _RGKO_MITRABATTColumn
            End Get
        End Property
        Public ReadOnly Property RGKO_MWSTBETRAGColumn As ModelColumn(Of Decimal, Decimal)
            Get
                ' Decimal keeps the scale it was produced with. 1.10D = 1.1D is True, but their
                ' ToString results are "1.10" and "1.1", so text built from an amount varies with
                ' how the value was computed unless a format such as "0.00" is given.
                Return _RGKO_MWSTBETRAGColumn
            End Get
        End Property
        ''' <summary>
        ''' This percentage column is Decimal like the amounts, but MWSTSL_VALUE1 further down is
        ''' Double. An expression mixing the two yields Double.
        ''' </summary>
        Public ReadOnly Property RGKO_MWSTPZColumn As ModelColumn(Of Decimal, Decimal)
            Get
                Return _RGKO_MWSTPZColumn
            End Get
        End Property
        Public ReadOnly Property RGKO_NETTOSTFREIColumn As ModelColumn(Of Decimal, Decimal)
            Get
                ' RGKO_NETTOSTFREI, RGKO_NETTOSTPFL, RGKO_MWSTBETRAG and RGKO_RGBETRAG are
                ' separate Decimal columns. This view computes none of them from the others, so
                ' any total over several of them must be summed by the caller.
                Return _RGKO_NETTOSTFREIColumn
            End Get
        End Property
        Public ReadOnly Property RGKO_NETTOSTPFLColumn As ModelColumn(Of Decimal, Decimal)
            Get
                Return _RGKO_NETTOSTPFLColumn
            End Get
        End Property
        Public ReadOnly Property RGKO_OPERSTELLENColumn As ModelColumn(Of Int32, Int32)
            Get
                ' RGKO_OPERSTELLEN and RGKO_OPERSTELLT are independent Int32 columns with no rule
                ' here tying one to the other. Both follow the CInt and CBool conversions
                ' described for the flag columns above.
                Return _RGKO_OPERSTELLENColumn
            End Get
        End Property
        Public ReadOnly Property RGKO_OPERSTELLTColumn As ModelColumn(Of Int32, Int32)
            Get
                Return _RGKO_OPERSTELLTColumn
            End Get
        End Property
        Public ReadOnly Property RGKO_OPKYColumn As ModelColumn(Of String, String)
            Get
                Return _RGKO_OPKYColumn
            End Get
        End Property
        ''' <summary>
        ''' The OP-prefixed amount columns are Decimal, like their unprefixed counterparts. Changing
        ''' the type of one set alone would make assignments between them need explicit conversions.
        ''' </summary>
        Public ReadOnly Property RGKO_OPMWSTBETRAGColumn As ModelColumn(Of Decimal, Decimal)
            Get
                Return _RGKO_OPMWSTBETRAGColumn
            End Get
        End Property
        Public ReadOnly Property RGKO_OPNETTOSTFREIColumn As ModelColumn(Of Decimal, Decimal)
            Get
                Return _RGKO_OPNETTOSTFREIColumn
            End Get
        End Property
        Public ReadOnly Property RGKO_OPNETTOSTPFLColumn As ModelColumn(Of Decimal, Decimal)
            Get
                Return _RGKO_OPNETTOSTPFLColumn
            End Get
        End Property
        Public ReadOnly Property RGKO_OPRGBETRAGColumn As ModelColumn(Of Decimal, Decimal)
            Get
                ' Each OP-prefixed amount sits beside an unprefixed one, for example
                ' RGKO_OPRGBETRAG beside RGKO_RGBETRAG. Both are plain stored values, and nothing
                ' here copies one into the other when either changes.
                Return _RGKO_OPRGBETRAGColumn
            End Get
        End Property
        Public ReadOnly Property RGKO_OPVORAUSZHLBTRColumn As ModelColumn(Of Decimal, Decimal)
            Get
                Return _RGKO_OPVORAUSZHLBTRColumn
            End Get
        End Property
        ''' <summary>
        ''' String columns can hold Nothing as well as an empty string. The three WÄHRSL columns
        ''' (RGKO_RGWÄHRSL, RGKO_OPWÄHRSL, RGKO_EXTRGWÄHRSL) are separate columns, and nothing in
        ''' this view keeps them equal.
        ''' </summary>
        Public ReadOnly Property RGKO_OPWÄHRSLColumn As ModelColumn(Of String, String)
            Get
                Return _RGKO_OPWÄHRSLColumn
            End Get
        End Property
        ''' <summary>
        ''' RGKO_PKEY is String. Comparing keys with = follows the file's Option Compare setting, so
        ''' under Option Compare Text, keys that differ only in case compare equal.
        ''' </summary>
        Public ReadOnly Property RGKO_PKEYColumn As ModelColumn(Of String, String)
            Get
                ' By default, Dictionary(Of String, T) and HashSet(Of String) compare keys
                ' ordinally and case-sensitively. "a1" and "A1" are therefore two keys there even
                ' where = under Option Compare Text calls them equal. A case-insensitive
                ' StringComparer passed to the collection makes lookups ignore case as = does.
                Return _RGKO_PKEYColumn
            End Get
        End Property
        Public ReadOnly Property RGKO_RABATTDEAKTIVIERENColumn As ModelColumn(Of Int32, Int32)
            Get
                Return _RGKO_RABATTDEAKTIVIERENColumn
            End Get
        End Property
        Public ReadOnly Property RGKO_RGBETRAGColumn As ModelColumn(Of Decimal, Decimal)
            Get
                ' Like DateTime, Decimal is a value type. At this declared type no distinct value
                ' marks an absent amount, and 0D, the type's default, reads the same as an amount
                ' that really is zero.
                Return _RGKO_RGBETRAGColumn
            End Get
        End Property
        Public ReadOnly Property RGKO_RGDATUMColumn As ModelColumn(Of DateTime, DateTime)
            Get
                ' DateTime.ToString with no format uses the current culture, so the same
                ' RGKO_RGDATUM value prints differently under different cultures. A format such as
                ' "yyyy-MM-dd" with CultureInfo.InvariantCulture gives text that stays the same.
                Return _RGKO_RGDATUMColumn
            End Get
        End Property
        ''' <summary>
        ''' These RG factor and rate columns are Double, like the EXTRG ones. An equality test on
        ''' Double compares exact binary values. On .NET Framework 4.8, the default ToString shows
        ''' 15 significant digits, so two rates that print alike can still compare unequal.
        ''' </summary>
        Public ReadOnly Property RGKO_RGFAKTORNACHEUROColumn As ModelColumn(Of Double, Double)
            Get
                Return _RGKO_RGFAKTORNACHEUROColumn
            End Get
        End Property
        Public ReadOnly Property RGKO_RGFAKTORVONEUROColumn As ModelColumn(Of Double, Double)
            Get
                ' Double.Parse follows the current culture. "1,5" reads as 1.5 where the comma is
                ' the decimal separator, but as 15 under en-US, where the comma is a group
                ' separator. Rates exchanged as text need a fixed culture on both sides.
                Return _RGKO_RGFAKTORVONEUROColumn
            End Get
        End Property
        Public ReadOnly Property RGKO_RGKURSNACHEUROColumn As ModelColumn(Of Double, Double)
            Get
                ' The "R" format, as in rate.ToString("R"), writes a Double so that Double.Parse
                ' reads back the same binary value. The default 15-digit output on .NET Framework
                ' does not always do that.
                Return _RGKO_RGKURSNACHEUROColumn
            End Get
        End Property
        Public ReadOnly Property RGKO_RGKURSVONEUROColumn As ModelColumn(Of Double, Double)
            Get
                ' Two rates computed by different routes can differ in their last bits: 0.1 + 0.2
                ' and 0.3 differ by about 5.55E-17. Comparing Math.Abs(a - b) against a small
                ' tolerance treats such values as the same where = does not.
                Return _RGKO_RGKURSVONEUROColumn
            End Get
        End Property
        Public ReadOnly Property RGKO_RGPOSANZColumn As ModelColumn(Of Double, Double)
            Get
                ' CInt on a Double throws OverflowException when the rounded value lies outside
                ' -2,147,483,648 to 2,147,483,647. CInt(3000000000.0) therefore throws, and so
                ' does CInt(Double.NaN), so a count read from RGKO_RGPOSANZ must be in that range
                ' before it becomes a loop bound.
                Return _RGKO_RGPOSANZColumn
            End Get
        End Property
        Public ReadOnly Property RGKO_RGWÄHRSLColumn As ModelColumn(Of String, String)
            Get
                Return _RGKO_RGWÄHRSLColumn
            End Get
        End Property
        Public ReadOnly Property RGKO_RT_VERRBTRColumn As ModelColumn(Of Decimal, Decimal)
            Get
                ' Decimal.Parse and CDec on text follow the current culture in the same way
                ' Double.Parse does, so amounts passed as strings read differently under cultures
                ' with different decimal separators.
                Return _RGKO_RT_VERRBTRColumn
            End Get
        End Property
        Public ReadOnly Property RGKO_STATUSDATColumn As ModelColumn(Of DateTime, DateTime)
            Get
                ' RGKO_STATUSDAT is a DateTime column, separate from the String lookup columns
                ' under the STATUS prefix. Nothing in this view changes it when those change.
                Return _RGKO_STATUSDATColumn
            End Get
        End Property
        ''' <summary>
        ''' RGKO_STORNIERT and RGKO_STORNO are both Int32 and are independent columns. Nothing in
        ''' this view ties one value to the other.
        ''' </summary>
        Public ReadOnly Property RGKO_STORNIERTColumn As ModelColumn(Of Int32, Int32)
            Get
                Return _RGKO_STORNIERTColumn
            End Get
        End Property
        Public ReadOnly Property RGKO_STORNOColumn As ModelColumn(Of Int32, Int32)
            Get
                Return _RGKO_STORNOColumn
            End Get
        End Property
        Public ReadOnly Property RGKO_SUBSTARTColumn As ModelColumn(Of String, String)
            Get
                Return _RGKO_SUBSTARTColumn
            End Get
        End Property
        Public ReadOnly Property RGKO_SUBSTTEILColumn As ModelColumn(Of String, String)
            Get
                ' String values never change in place. Trim, ToUpper and Substring return new
                ' strings and leave the value read from RGKO_SUBSTART or RGKO_SUBSTTEIL as it was.
                Return _RGKO_SUBSTTEILColumn
            End Get
        End Property
        Public ReadOnly Property RGKO_USERÄN1Column As ModelColumn(Of String, String)
            Get
                ' RGKO_USERÄN1 through RGKO_USERÄN3 and RGKO_USERZU are String columns, while the
                ' DATUMÄN1 to DATUMÄN3 and DATUMZU columns that share their suffixes are DateTime.
                ' Nothing in this view fills one of these when another is set.
                Return _RGKO_USERÄN1Column
            End Get
        End Property
        Public ReadOnly Property RGKO_USERÄN2Column As ModelColumn(Of String, String)
            Get
                Return _RGKO_USERÄN2Column
            End Get
        End Property
        Public ReadOnly Property RGKO_USERÄN3Column As ModelColumn(Of String, String)
            Get
                Return _RGKO_USERÄN3Column
            End Get
        End Property
        Public ReadOnly Property RGKO_USERZUColumn As ModelColumn(Of String, String)
            Get
                Return _RGKO_USERZUColumn
            End Get
        End Property
        Public ReadOnly Property RGKO_VORAUSZHLBTRColumn As ModelColumn(Of Decimal, Decimal)
            Get
                ' RGKO_VORAUSZHLBTR and RGKO_OPVORAUSZHLBTR are separate Decimal columns, and
                ' RGKO_VORAUSZHLDAT below is a DateTime. This view ties none of the three to the
                ' others.
                Return _RGKO_VORAUSZHLBTRColumn
            End Get
        End Property
        Public ReadOnly Property RGKO_VORAUSZHLDATColumn As ModelColumn(Of DateTime, DateTime)
            Get
                Return _RGKO_VORAUSZHLDATColumn
            End Get
        End Property
        Public ReadOnly Property RGKO_ZHLFLLDATColumn As ModelColumn(Of DateTime, DateTime)
            Get
                ' Each DateTime here carries a time of day. A value 18 hours into a day is greater
                ' than that day's midnight, so = between two such columns is False unless both
                ' sides are first cut to .Date.
                Return _RGKO_ZHLFLLDATColumn
            End Get
        End Property
        Public ReadOnly Property RGKO_ZTABRBISColumn As ModelColumn(Of DateTime, DateTime)
            Get
                ' RGKO_ZTABRVON and RGKO_ZTABRBIS are independent DateTime columns, and nothing in
                ' this view keeps one earlier than the other.
                Return _RGKO_ZTABRBISColumn
            End Get
        End Property
        Public ReadOnly Property RGKO_ZTABRMANColumn As ModelColumn(Of Int32, Int32)
            Get
                Return _RGKO_ZTABRMANColumn
            End Get
        End Property
        Public ReadOnly Property RGKO_ZTABRVONColumn As ModelColumn(Of DateTime, DateTime)
            Get
                Return _RGKO_ZTABRVONColumn
            End Get
        End Property

        ''' <summary>
        ''' Each lookup prefix carries _VALUE, _VALUEDB, _VALUEFIC, _VALUEINFOCONDPARAM and
        ''' _VALUEQMODE columns. Numbered _VALUEn columns exist only for some prefixes and in
        ''' differing counts, so code that builds column names from a prefix must not assume they
        ''' are there.
        ''' </summary>
        Public ReadOnly Property ADRSAP_VALUEColumn As ModelColumn(Of String, String)
            Get
                ' Type.GetProperty matches names case-sensitively unless BindingFlags.IgnoreCase
                ' is passed. A name built as "adrsap_valueColumn" therefore finds nothing at run
                ' time even though Visual Basic source would accept that spelling, so names built
                ' as text must use the casing declared here.
                Return _ADRSAP_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property ADRSAP_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _ADRSAP_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property ADRSAP_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _ADRSAP_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property ADRSAP_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _ADRSAP_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property ADRSAP_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _ADRSAP_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property ADRSNR_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _ADRSNR_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property ADRSNR_VALUE1Column As ModelColumn(Of String, String)
            Get
                ' Numbered columns per prefix are as follows. ADRSNR, CONTEXT and EMPFLANDSL have
                ' VALUE1 and VALUE2. BUTYP has VALUE1 to VALUE4, BEZFAKTNR has VALUE1 to VALUE13,
                ' and MWSTSL has only VALUE1. ADRSAP, AUFBREGSL, BERSL, RGTYP, SPRSL, SRECNR,
                ' STANDORT and STATUS have none.
                Return _ADRSNR_VALUE1Column
            End Get
        End Property
        Public ReadOnly Property ADRSNR_VALUE2Column As ModelColumn(Of String, String)
            Get
                Return _ADRSNR_VALUE2Column
            End Get
        End Property
        Public ReadOnly Property ADRSNR_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _ADRSNR_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property ADRSNR_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _ADRSNR_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property ADRSNR_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _ADRSNR_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property ADRSNR_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _ADRSNR_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property AUFBREGSL_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _AUFBREGSL_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property AUFBREGSL_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _AUFBREGSL_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property AUFBREGSL_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _AUFBREGSL_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property AUFBREGSL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _AUFBREGSL_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property AUFBREGSL_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _AUFBREGSL_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property BERSL_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _BERSL_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property BERSL_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _BERSL_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property BERSL_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _BERSL_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property BERSL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _BERSL_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property BERSL_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _BERSL_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property BEZFAKTNR_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _BEZFAKTNR_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property BEZFAKTNR_VALUE1Column As ModelColumn(Of String, String)
            Get
                Return _BEZFAKTNR_VALUE1Column
            End Get
        End Property
        ''' <summary>
        ''' The numbered columns are declared in text order, not numeric order, so VALUE10 through
        ''' VALUE13 sit between VALUE1 and VALUE2. Code that walks them should go by name, not by
        ''' declaration position.
        ''' </summary>
        Public ReadOnly Property BEZFAKTNR_VALUE10Column As ModelColumn(Of String, String)
            Get
                Return _BEZFAKTNR_VALUE10Column
            End Get
        End Property
        ''' <summary>
        ''' BEZFAKTNR_VALUE11 and BEZFAKTNR_VALUE9 are Double, while every other BEZFAKTNR column is
        ''' String. Code that treats all numbered _VALUEn columns as text will not compile against
        ''' these two when it expects ModelColumn(Of String, String).
        ''' </summary>
        Public ReadOnly Property BEZFAKTNR_VALUE11Column As ModelColumn(Of Double, Double)
            Get
                ' ModelColumn(Of Double, Double) does not convert to ModelColumn(Of Object,
                ' Object) either, because generic variance never applies to value-type arguments.
                ' A single typed collection holding every BEZFAKTNR column must therefore be typed
                ' as Object.
                Return _BEZFAKTNR_VALUE11Column
            End Get
        End Property
        Public ReadOnly Property BEZFAKTNR_VALUE12Column As ModelColumn(Of String, String)
            Get
                Return _BEZFAKTNR_VALUE12Column
            End Get
        End Property
        Public ReadOnly Property BEZFAKTNR_VALUE13Column As ModelColumn(Of String, String)
            Get
                Return _BEZFAKTNR_VALUE13Column
            End Get
        End Property
        Public ReadOnly Property BEZFAKTNR_VALUE2Column As ModelColumn(Of String, String)
            Get
                Return _BEZFAKTNR_VALUE2Column
            End Get
        End Property
        Public ReadOnly Property BEZFAKTNR_VALUE3Column As ModelColumn(Of String, String)
            Get
                Return _BEZFAKTNR_VALUE3Column
            End Get
        End Property
        Public ReadOnly Property BEZFAKTNR_VALUE4Column As ModelColumn(Of String, String)
            Get
                Return _BEZFAKTNR_VALUE4Column
            End Get
        End Property
        Public ReadOnly Property BEZFAKTNR_VALUE5Column As ModelColumn(Of String, String)
            Get
                Return _BEZFAKTNR_VALUE5Column
            End Get
        End Property
        Public ReadOnly Property BEZFAKTNR_VALUE6Column As ModelColumn(Of String, String)
            Get
                Return _BEZFAKTNR_VALUE6Column
            End Get
        End Property
        Public ReadOnly Property BEZFAKTNR_VALUE7Column As ModelColumn(Of String, String)
            Get
                Return _BEZFAKTNR_VALUE7Column
            End Get
        End Property
        Public ReadOnly Property BEZFAKTNR_VALUE8Column As ModelColumn(Of String, String)
            Get
                Return _BEZFAKTNR_VALUE8Column
            End Get
        End Property
        Public ReadOnly Property BEZFAKTNR_VALUE9Column As ModelColumn(Of Double, Double)
            Get
                ' Double.ToString follows the current culture, so a VALUE9 value of 1.5 prints as
                ' "1,5" under a culture with a comma separator. Text compared against the String
                ' columns beside it can therefore differ by culture. Val reads only a period and
                ' stops at the first character it cannot read, so Val("1,5") is 1.
                Return _BEZFAKTNR_VALUE9Column
            End Get
        End Property
        Public ReadOnly Property BEZFAKTNR_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _BEZFAKTNR_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property BEZFAKTNR_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _BEZFAKTNR_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property BEZFAKTNR_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _BEZFAKTNR_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property BEZFAKTNR_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _BEZFAKTNR_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property BUTYP_VALUEColumn As ModelColumn(Of String, String)
            Get
                ' BUTYP_VALUE1 through BUTYP_VALUE4 are all String, unlike the BEZFAKTNR and
                ' MWSTSL groups, which each include Double columns.
                Return _BUTYP_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property BUTYP_VALUE1Column As ModelColumn(Of String, String)
            Get
                Return _BUTYP_VALUE1Column
            End Get
        End Property
        Public ReadOnly Property BUTYP_VALUE2Column As ModelColumn(Of String, String)
            Get
                Return _BUTYP_VALUE2Column
            End Get
        End Property
        Public ReadOnly Property BUTYP_VALUE3Column As ModelColumn(Of String, String)
            Get
                Return _BUTYP_VALUE3Column
            End Get
        End Property
        Public ReadOnly Property BUTYP_VALUE4Column As ModelColumn(Of String, String)
            Get
                Return _BUTYP_VALUE4Column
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
        Public ReadOnly Property CONTEXT_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _CONTEXT_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property CONTEXT_VALUE1Column As ModelColumn(Of String, String)
            Get
                Return _CONTEXT_VALUE1Column
            End Get
        End Property
        Public ReadOnly Property CONTEXT_VALUE2Column As ModelColumn(Of String, String)
            Get
                Return _CONTEXT_VALUE2Column
            End Get
        End Property
        Public ReadOnly Property CONTEXT_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _CONTEXT_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property CONTEXT_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _CONTEXT_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property CONTEXT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _CONTEXT_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property CONTEXT_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _CONTEXT_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property EMPFLANDSL_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _EMPFLANDSL_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property EMPFLANDSL_VALUE1Column As ModelColumn(Of String, String)
            Get
                Return _EMPFLANDSL_VALUE1Column
            End Get
        End Property
        Public ReadOnly Property EMPFLANDSL_VALUE2Column As ModelColumn(Of String, String)
            Get
                Return _EMPFLANDSL_VALUE2Column
            End Get
        End Property
        Public ReadOnly Property EMPFLANDSL_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _EMPFLANDSL_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property EMPFLANDSL_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _EMPFLANDSL_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property EMPFLANDSL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _EMPFLANDSL_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property EMPFLANDSL_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _EMPFLANDSL_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property MWSTSL_VALUEColumn As ModelColumn(Of String, String)
            Get
                ' MWSTSL_VALUE is String while MWSTSL_VALUE1 is Double, so code that reads the two
                ' together must convert one of them. The culture rules for Double text apply to
                ' that conversion.
                Return _MWSTSL_VALUEColumn
            End Get
        End Property
        ''' <summary>
        ''' MWSTSL_VALUE1 is the only Double among the MWSTSL columns, and the unnumbered MWSTSL
        ''' columns are all String.
        ''' </summary>
        Public ReadOnly Property MWSTSL_VALUE1Column As ModelColumn(Of Double, Double)
            Get
                Return _MWSTSL_VALUE1Column
            End Get
        End Property
        Public ReadOnly Property MWSTSL_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _MWSTSL_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property MWSTSL_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _MWSTSL_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property MWSTSL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _MWSTSL_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property MWSTSL_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _MWSTSL_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property RGTYP_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _RGTYP_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property RGTYP_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _RGTYP_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property RGTYP_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _RGTYP_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property RGTYP_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _RGTYP_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property RGTYP_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _RGTYP_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property SPRSL_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _SPRSL_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property SPRSL_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _SPRSL_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property SPRSL_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _SPRSL_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property SPRSL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _SPRSL_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property SPRSL_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _SPRSL_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property SRECNR_VALUEColumn As ModelColumn(Of String, String)
            Get
                ' String.IsNullOrWhiteSpace also counts a value made only of spaces as empty,
                ' while String.IsNullOrEmpty and = "" do not. A value of "  " in a lookup column
                ' therefore passes those two tests as real text.
                Return _SRECNR_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property SRECNR_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _SRECNR_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property SRECNR_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _SRECNR_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property SRECNR_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _SRECNR_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property SRECNR_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _SRECNR_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property STANDORT_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _STANDORT_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property STANDORT_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _STANDORT_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property STANDORT_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _STANDORT_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property STANDORT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _STANDORT_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property STANDORT_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _STANDORT_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property STATUS_VALUEColumn As ModelColumn(Of String, String)
            Get
                ' STATUS_VALUE holds text, so the String rules above apply. = treats Nothing as
                ' "", and ordering is character by character rather than numeric.
                Return _STATUS_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property STATUS_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _STATUS_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property STATUS_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _STATUS_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property STATUS_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _STATUS_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property STATUS_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                ' The lookup groups are declared in alphabetical order of prefix, from ADRSAP to
                ' STATUS. Each group lists its suffixes in text order, the same ordering the
                ' BEZFAKTNR note describes for numbered columns.
                Return _STATUS_VALUEQMODEColumn
            End Get
        End Property
#End Region

    End Class
End Namespace
