' Exposes columns of the containing RGPOView as typed properties on each RGPORowView row: the
' RGKO__ columns and two MAGE__USERDATZUIDBER_ columns. Every property works the same way. The
' getter casts the row's _container to RGPOView, takes the matching ...Column property, casts it
' to ModelColumn(Of T) and passes it to the inherited [Get](Of T). The setter resolves the column
' the same way and hands it with the incoming value to [Set](Of T). The row keeps no state of its
' own here; the column objects come from the view, and reads and writes go through the base
' ModelRowView members.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.RGPO
    Partial Public Class RGPOView
        Inherits ObroFen.Data.Specialized.ModelView

        Partial Public Class RGPORowView
            Inherits ModelRowView

            ''' <summary>
            ''' The DisplayName text matches the identifier exactly. Tools that read
            ''' System.ComponentModel metadata, such as a property grid or a bound grid header, show
            ''' this string, while binding still goes by the property name, so editing only the
            ''' attribute changes the caption and nothing else.
            ''' </summary>
            <DisplayName("MAGE__USERDATZUIDBER_VALUEINFOCONDPARAM")>
            Public Property MAGE__USERDATZUIDBER_VALUEINFOCONDPARAM As String
                Get
                    ' Two casts run on every read. _container must be an RGPOView or a subclass,
                    ' or DirectCast throws InvalidCastException here. The column object must be a
                    ' ModelColumn(Of String), so that [Get](Of String) receives a column whose
                    ' type argument matches the property type.
                    Return [Get](Of String)(DirectCast(DirectCast(Me._container, RGPOView).MAGE__USERDATZUIDBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    ' The setter resolves the column through the same two casts as the getter, so
                    ' a row whose container is not an RGPOView fails on writes just as it does on
                    ' reads. The value, including Nothing, is handed on unchanged; this property
                    ' does no checking.
                    [Set](Of String)(DirectCast(DirectCast(Me._container, RGPOView).MAGE__USERDATZUIDBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' As with every DisplayName in this class, the caption is a literal copy of the
            ''' identifier, so renaming the property leaves the caption at its old text unless this
            ''' string is edited too.
            ''' </summary>
            <DisplayName("MAGE__USERDATZUIDBER_VALUEQMODE")>
            Public Property MAGE__USERDATZUIDBER_VALUEQMODE As String
                Get
                    ' Nothing is cached between calls. Each read fetches
                    ' MAGE__USERDATZUIDBER_VALUEQMODEColumn from the container again, so the row
                    ' reads through whatever column object the view exposes at that moment.
                    Return [Get](Of String)(DirectCast(DirectCast(Me._container, RGPOView).MAGE__USERDATZUIDBER_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(DirectCast(Me._container, RGPOView).MAGE__USERDATZUIDBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("RGKO__RGKO_ADRSSZ")>
            Public Property RGKO__RGKO_ADRSSZ As String
                Get
                    ' The property type, the type argument of [Get] and the cast target
                    ' ModelColumn(Of String) are the same here and in every other property.
                    ' Changing ADRSSZ to another type means changing all three, plus the matching
                    ' three in the setter.
                    Return [Get](Of String)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_ADRSSZColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_ADRSSZColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Decimal is a base-10 type with 28 to 29 significant digits, so a value such as 0.1
            ''' is held exactly, unlike in the Double columns further down.
            ''' </summary>
            <DisplayName("RGKO__RGKO_ANTEIL")>
            Public Property RGKO__RGKO_ANTEIL As Decimal
                Get
                    Return [Get](Of Decimal)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_ANTEILColumn, ModelColumn(Of Decimal)))
                End Get
                Set(ByVal value As Decimal)
                    ' A Decimal keeps its scale when passed along. Assigning 1.50D hands [Set] a
                    ' value whose ToString is "1.50", while 1.5D gives "1.5", even though the two
                    ' compare equal.
                    [Set](Of Decimal)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_ANTEILColumn, ModelColumn(Of Decimal)), value)
                End Set
            End Property

            <DisplayName("RGKO__RGKO_BEZDATSEG")>
            Public Property RGKO__RGKO_BEZDATSEG As String
                Get
                    ' The String columns are the only ones in this class whose property type can
                    ' hold Nothing. Whatever the inherited [Get](Of String) returns reaches the
                    ' caller as it is, so callers of this getter must handle Nothing as well as
                    ' "".
                    Return [Get](Of String)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_BEZDATSEGColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_BEZDATSEGColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Date is a value type, so this property cannot carry a null. In VB, assigning Nothing
            ''' to it passes Date.MinValue to [Set].
            ''' </summary>
            <DisplayName("RGKO__RGKO_BUPER")>
            Public Property RGKO__RGKO_BUPER As Date
                Get
                    ' The getter returns a Date by value. Calling AddDays(1) on the result
                    ' produces a new Date and leaves the row unchanged until that result is
                    ' assigned back through this property.
                    Return [Get](Of Date)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_BUPERColumn, ModelColumn(Of Date)))
                End Get
                Set(ByVal value As Date)
                    [Set](Of Date)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_BUPERColumn, ModelColumn(Of Date)), value)
                End Set
            End Property

            ''' <summary>
            ''' The identifier contains the letter Ä, which VB allows. Reflection or string-based
            ''' binding must use the same character; a lookup for the name spelled with a plain A
            ''' finds nothing.
            ''' </summary>
            <DisplayName("RGKO__RGKO_DATUMÄN1")>
            Public Property RGKO__RGKO_DATUMÄN1 As Date
                Get
                    ' The view's column property also carries Ä, so this getter and the setter
                    ' below resolve only while both spellings agree character for character.
                    Return [Get](Of Date)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_DATUMÄN1Column, ModelColumn(Of Date)))
                End Get
                Set(ByVal value As Date)
                    [Set](Of Date)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_DATUMÄN1Column, ModelColumn(Of Date)), value)
                End Set
            End Property

            ''' <summary>
            ''' Each numbered sibling points to its own column, here the ...N2Column. All of them
            ''' are Date, so pointing two properties at one column would still compile; only the
            ''' column name keeps them apart.
            ''' </summary>
            <DisplayName("RGKO__RGKO_DATUMÄN2")>
            Public Property RGKO__RGKO_DATUMÄN2 As Date
                Get
                    Return [Get](Of Date)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_DATUMÄN2Column, ModelColumn(Of Date)))
                End Get
                Set(ByVal value As Date)
                    [Set](Of Date)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_DATUMÄN2Column, ModelColumn(Of Date)), value)
                End Set
            End Property

            ''' <summary>
            ''' Same rule as the N1 and N2 properties: this one must reference the ...N3Column in
            ''' both the getter and the setter, or reads and writes would go to different columns
            ''' without any error.
            ''' </summary>
            <DisplayName("RGKO__RGKO_DATUMÄN3")>
            Public Property RGKO__RGKO_DATUMÄN3 As Date
                Get
                    Return [Get](Of Date)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_DATUMÄN3Column, ModelColumn(Of Date)))
                End Get
                Set(ByVal value As Date)
                    [Set](Of Date)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_DATUMÄN3Column, ModelColumn(Of Date)), value)
                End Set
            End Property

            <DisplayName("RGKO__RGKO_DATUMZU")>
            Public Property RGKO__RGKO_DATUMZU As Date
                Get
                    Return [Get](Of Date)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_DATUMZUColumn, ModelColumn(Of Date)))
                End Get
                Set(ByVal value As Date)
                    ' A Date also carries a time of day, and nothing here strips it. A value with
                    ' a time part and the same day at midnight are different values when they
                    ' reach [Set].
                    [Set](Of Date)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_DATUMZUColumn, ModelColumn(Of Date)), value)
                End Set
            End Property

            ''' <summary>
            ''' This Decimal amount is passed through without rounding. Decimal arithmetic that
            ''' exceeds about 7.9 × 10^28 throws OverflowException in the caller, before this setter
            ''' is reached.
            ''' </summary>
            <DisplayName("RGKO__RGKO_EXTRGBETRAG")>
            Public Property RGKO__RGKO_EXTRGBETRAG As Decimal
                Get
                    Return [Get](Of Decimal)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_EXTRGBETRAGColumn, ModelColumn(Of Decimal)))
                End Get
                Set(ByVal value As Decimal)
                    [Set](Of Decimal)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_EXTRGBETRAGColumn, ModelColumn(Of Decimal)), value)
                End Set
            End Property

            ''' <summary>
            ''' Double is binary floating point. 0.1 + 0.2 evaluates to 0.30000000000000004, so a
            ''' value written here and compared later with = may differ in the last bits; the
            ''' Decimal columns do not behave this way.
            ''' </summary>
            <DisplayName("RGKO__RGKO_EXTRGFAKTNACHEURO")>
            Public Property RGKO__RGKO_EXTRGFAKTNACHEURO As Double
                Get
                    ' ModelColumn(Of Double) is a different closed generic type from
                    ' ModelColumn(Of Decimal). The cast succeeds only if the column property holds
                    ' a ModelColumn(Of Double) or a type derived from it; any other column type
                    ' throws InvalidCastException.
                    Return [Get](Of Double)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_EXTRGFAKTNACHEUROColumn, ModelColumn(Of Double)))
                End Get
                Set(ByVal value As Double)
                    [Set](Of Double)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_EXTRGFAKTNACHEUROColumn, ModelColumn(Of Double)), value)
                End Set
            End Property

            <DisplayName("RGKO__RGKO_EXTRGFAKTVONEURO")>
            Public Property RGKO__RGKO_EXTRGFAKTVONEURO As Double
                Get
                    Return [Get](Of Double)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_EXTRGFAKTVONEUROColumn, ModelColumn(Of Double)))
                End Get
                Set(ByVal value As Double)
                    ' Floating-point division does not throw in VB. 1.0 / 0.0 yields
                    ' Double.PositiveInfinity and 0.0 / 0.0 yields NaN, and this setter passes
                    ' either one to [Set] without a check.
                    [Set](Of Double)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_EXTRGFAKTVONEUROColumn, ModelColumn(Of Double)), value)
                End Set
            End Property

            <DisplayName("RGKO__RGKO_EXTRGKURSNACHEURO")>
            Public Property RGKO__RGKO_EXTRGKURSNACHEURO As Double
                Get
                    ' NaN never equals itself, so after a NaN is stored, comparing the value read
                    ' here with = to the value written returns False; use Double.IsNaN to test for
                    ' it.
                    Return [Get](Of Double)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_EXTRGKURSNACHEUROColumn, ModelColumn(Of Double)))
                End Get
                Set(ByVal value As Double)
                    [Set](Of Double)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_EXTRGKURSNACHEUROColumn, ModelColumn(Of Double)), value)
                End Set
            End Property

            <DisplayName("RGKO__RGKO_EXTRGKURSVONEURO")>
            Public Property RGKO__RGKO_EXTRGKURSVONEURO As Double
                Get
                    ' The getter and setter use the ...KURSVONEUROColumn, not the similarly named
                    ' ...KURSNACHEURO or FAKT columns; all are Double, so a mix-up among them
                    ' would compile without notice.
                    Return [Get](Of Double)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_EXTRGKURSVONEUROColumn, ModelColumn(Of Double)))
                End Get
                Set(ByVal value As Double)
                    [Set](Of Double)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_EXTRGKURSVONEUROColumn, ModelColumn(Of Double)), value)
                End Set
            End Property

            ''' <summary>
            ''' A String column whose name contains Ä in both the identifier and the DisplayName;
            ''' both must match the view's EXTRGWÄHRSLColumn spelling.
            ''' </summary>
            <DisplayName("RGKO__RGKO_EXTRGWÄHRSL")>
            Public Property RGKO__RGKO_EXTRGWÄHRSL As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_EXTRGWÄHRSLColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_EXTRGWÄHRSLColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' The value is a String, so ordering follows text rules, not numbers. For example,
            ''' "10" sorts before "9", and leading zeros make "007" and "7" different values.
            ''' </summary>
            <DisplayName("RGKO__RGKO_FAKTNR")>
            Public Property RGKO__RGKO_FAKTNR As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_FAKTNRColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_FAKTNRColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' VB Integer is 32-bit. Converting a Boolean to it gives -1 for True, not 1:
            ''' CInt(True) = -1. That number is what reaches [Set] if a Boolean is assigned through
            ''' a conversion.
            ''' </summary>
            <DisplayName("RGKO__RGKO_GUTGESCHRIEBEN")>
            Public Property RGKO__RGKO_GUTGESCHRIEBEN As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_GUTGESCHRIEBENColumn, ModelColumn(Of Integer)))
                End Get
                Set(ByVal value As Integer)
                    ' A Long outside the Int32 range, such as 3000000000, throws OverflowException
                    ' when it is converted for this setter, before [Set] runs.
                    [Set](Of Integer)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_GUTGESCHRIEBENColumn, ModelColumn(Of Integer)), value)
                End Set
            End Property

            <DisplayName("RGKO__RGKO_ISTKNDCDRG")>
            Public Property RGKO__RGKO_ISTKNDCDRG As Integer
                Get
                    ' VB converts a Double to this Integer property with banker's rounding.
                    ' CInt(2.5) is 2 and CInt(3.5) is 4, so halves do not always round up.
                    Return [Get](Of Integer)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_ISTKNDCDRGColumn, ModelColumn(Of Integer)))
                End Get
                Set(ByVal value As Integer)
                    [Set](Of Integer)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_ISTKNDCDRGColumn, ModelColumn(Of Integer)), value)
                End Set
            End Property

            <DisplayName("RGKO__RGKO_ISTTAX")>
            Public Property RGKO__RGKO_ISTTAX As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_ISTTAXColumn, ModelColumn(Of Integer)))
                End Get
                Set(ByVal value As Integer)
                    ' The value goes straight to [Set](Of Integer) with no range check, so any
                    ' Int32, including negatives, is accepted by this property.
                    [Set](Of Integer)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_ISTTAXColumn, ModelColumn(Of Integer)), value)
                End Set
            End Property

            <DisplayName("RGKO__RGKO_ISTUEBW")>
            Public Property RGKO__RGKO_ISTUEBW As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_ISTUEBWColumn, ModelColumn(Of Integer)))
                End Get
                Set(ByVal value As Integer)
                    ' Like the other Integer columns, this one cannot hold Nothing. In VB,
                    ' assigning Nothing here passes 0 to [Set].
                    [Set](Of Integer)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_ISTUEBWColumn, ModelColumn(Of Integer)), value)
                End Set
            End Property

            <DisplayName("RGKO__RGKO_ISTZTABR")>
            Public Property RGKO__RGKO_ISTZTABR As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_ISTZTABRColumn, ModelColumn(Of Integer)))
                End Get
                Set(ByVal value As Integer)
                    ' This setter shares only its pattern with the ISTTAX and ISTUEBW setters;
                    ' each resolves its own column, so a value written here is not visible through
                    ' those properties.
                    [Set](Of Integer)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_ISTZTABRColumn, ModelColumn(Of Integer)), value)
                End Set
            End Property

            ''' <summary>
            ''' Nothing and "" are distinct String values, and this property forwards whichever one
            ''' it is given; any treatment of them as equal would have to come from [Set] or its
            ''' callers.
            ''' </summary>
            <DisplayName("RGKO__RGKO_KRZNAME")>
            Public Property RGKO__RGKO_KRZNAME As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_KRZNAMEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_KRZNAMEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Whole numbers up to 2^53 (9,007,199,254,740,992) are exact in Double, so integral
            ''' values stored through this Double property round-trip exactly. Above that,
            ''' neighbouring integers can collapse into one value.
            ''' </summary>
            <DisplayName("RGKO__RGKO_LZTPOSNR")>
            Public Property RGKO__RGKO_LZTPOSNR As Double
                Get
                    Return [Get](Of Double)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_LZTPOSNRColumn, ModelColumn(Of Double)))
                End Get
                Set(ByVal value As Double)
                    [Set](Of Double)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_LZTPOSNRColumn, ModelColumn(Of Double)), value)
                End Set
            End Property

            <DisplayName("RGKO__RGKO_MANVERRECHNET")>
            Public Property RGKO__RGKO_MANVERRECHNET As Integer
                Get
                    ' The getter returns 0 when the inherited [Get](Of Integer) yields the default
                    ' for Integer. From this property alone, a stored 0 cannot be told apart from
                    ' that default.
                    Return [Get](Of Integer)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_MANVERRECHNETColumn, ModelColumn(Of Integer)))
                End Get
                Set(ByVal value As Integer)
                    [Set](Of Integer)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_MANVERRECHNETColumn, ModelColumn(Of Integer)), value)
                End Set
            End Property

            ''' <summary>
            ''' A String column despite sitting among numeric ones; the text is forwarded as is, and
            ''' parsing it into a number is left to the caller.
            ''' </summary>
            <DisplayName("RGKO__RGKO_MAXPREISST")>
            Public Property RGKO__RGKO_MAXPREISST As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_MAXPREISSTColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_MAXPREISSTColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("RGKO__RGKO_MITRABATT")>
            Public Property RGKO__RGKO_MITRABATT As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_MITRABATTColumn, ModelColumn(Of Integer)))
                End Get
                Set(ByVal value As Integer)
                    ' Same Integer setter pattern as the others. CInt(True) = -1 applies here too
                    ' if a Boolean is converted on assignment.
                    [Set](Of Integer)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_MITRABATTColumn, ModelColumn(Of Integer)), value)
                End Set
            End Property

            ''' <summary>
            ''' This Decimal amount is stored through its own column, independent of the NETTO
            ''' columns below; this class does no cross-column arithmetic.
            ''' </summary>
            <DisplayName("RGKO__RGKO_MWSTBETRAG")>
            Public Property RGKO__RGKO_MWSTBETRAG As Decimal
                Get
                    Return [Get](Of Decimal)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_MWSTBETRAGColumn, ModelColumn(Of Decimal)))
                End Get
                Set(ByVal value As Decimal)
                    [Set](Of Decimal)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_MWSTBETRAGColumn, ModelColumn(Of Decimal)), value)
                End Set
            End Property

            ''' <summary>
            ''' No rounding is done in this property. 100.00D * 0.19D gives 19.0000D because the
            ''' scales add up, and that four-decimal value is what reaches [Set] unless the caller
            ''' rounds it, for example with Math.Round.
            ''' </summary>
            <DisplayName("RGKO__RGKO_MWSTPZ")>
            Public Property RGKO__RGKO_MWSTPZ As Decimal
                Get
                    Return [Get](Of Decimal)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_MWSTPZColumn, ModelColumn(Of Decimal)))
                End Get
                Set(ByVal value As Decimal)
                    [Set](Of Decimal)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_MWSTPZColumn, ModelColumn(Of Decimal)), value)
                End Set
            End Property

            <DisplayName("RGKO__RGKO_NETTOSTFREI")>
            Public Property RGKO__RGKO_NETTOSTFREI As Decimal
                Get
                    Return [Get](Of Decimal)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_NETTOSTFREIColumn, ModelColumn(Of Decimal)))
                End Get
                Set(ByVal value As Decimal)
                    ' The Decimal value is forwarded unchanged, so a negative amount such as
                    ' -12.50D is accepted here just like a positive one.
                    [Set](Of Decimal)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_NETTOSTFREIColumn, ModelColumn(Of Decimal)), value)
                End Set
            End Property

            <DisplayName("RGKO__RGKO_NETTOSTPFL")>
            Public Property RGKO__RGKO_NETTOSTPFL As Decimal
                Get
                    Return [Get](Of Decimal)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_NETTOSTPFLColumn, ModelColumn(Of Decimal)))
                End Get
                Set(ByVal value As Decimal)
                    ' Bound to the NETTOSTPFLColumn. The sibling NETTOSTFREI property has the same
                    ' type, so the column reference is the only thing that distinguishes the two
                    ' in code.
                    [Set](Of Decimal)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_NETTOSTPFLColumn, ModelColumn(Of Decimal)), value)
                End Set
            End Property

            ''' <summary>
            ''' OPERSTELLEN and OPERSTELLT below differ only in their endings but map to separate
            ''' columns; renaming either one must also rename its column reference on RGPOView.
            ''' </summary>
            <DisplayName("RGKO__RGKO_OPERSTELLEN")>
            Public Property RGKO__RGKO_OPERSTELLEN As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_OPERSTELLENColumn, ModelColumn(Of Integer)))
                End Get
                Set(ByVal value As Integer)
                    [Set](Of Integer)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_OPERSTELLENColumn, ModelColumn(Of Integer)), value)
                End Set
            End Property

            <DisplayName("RGKO__RGKO_OPERSTELLT")>
            Public Property RGKO__RGKO_OPERSTELLT As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_OPERSTELLTColumn, ModelColumn(Of Integer)))
                End Get
                Set(ByVal value As Integer)
                    ' Writes through the OPERSTELLTColumn, so setting this property does not
                    ' change the value read back from OPERSTELLEN.
                    [Set](Of Integer)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_OPERSTELLTColumn, ModelColumn(Of Integer)), value)
                End Set
            End Property

            ''' <summary>
            ''' A String column; forwarded without trimming or case changes, so "ab" and "AB "
            ''' arrive at [Set] as different values.
            ''' </summary>
            <DisplayName("RGKO__RGKO_OPKY")>
            Public Property RGKO__RGKO_OPKY As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_OPKYColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_OPKYColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("RGKO__RGKO_OPMWSTBETRAG")>
            Public Property RGKO__RGKO_OPMWSTBETRAG As Decimal
                Get
                    ' The OP-prefixed Decimal properties from here on each read a separate column;
                    ' none is derived from the non-OP counterparts such as MWSTBETRAG.
                    Return [Get](Of Decimal)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_OPMWSTBETRAGColumn, ModelColumn(Of Decimal)))
                End Get
                Set(ByVal value As Decimal)
                    [Set](Of Decimal)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_OPMWSTBETRAGColumn, ModelColumn(Of Decimal)), value)
                End Set
            End Property

            <DisplayName("RGKO__RGKO_OPNETTOSTFREI")>
            Public Property RGKO__RGKO_OPNETTOSTFREI As Decimal
                Get
                    Return [Get](Of Decimal)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_OPNETTOSTFREIColumn, ModelColumn(Of Decimal)))
                End Get
                Set(ByVal value As Decimal)
                    [Set](Of Decimal)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_OPNETTOSTFREIColumn, ModelColumn(Of Decimal)), value)
                End Set
            End Property

            <DisplayName("RGKO__RGKO_OPNETTOSTPFL")>
            Public Property RGKO__RGKO_OPNETTOSTPFL As Decimal
                Get
                    Return [Get](Of Decimal)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_OPNETTOSTPFLColumn, ModelColumn(Of Decimal)))
                End Get
                Set(ByVal value As Decimal)
                    ' A Decimal setter like the others; a value with more than 28 fractional
                    ' digits cannot occur, because Decimal itself holds at most 28 decimal places.
                    [Set](Of Decimal)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_OPNETTOSTPFLColumn, ModelColumn(Of Decimal)), value)
                End Set
            End Property

            <DisplayName("RGKO__RGKO_OPRGBETRAG")>
            Public Property RGKO__RGKO_OPRGBETRAG As Decimal
                Get
                    Return [Get](Of Decimal)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_OPRGBETRAGColumn, ModelColumn(Of Decimal)))
                End Get
                Set(ByVal value As Decimal)
                    [Set](Of Decimal)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_OPRGBETRAGColumn, ModelColumn(Of Decimal)), value)
                End Set
            End Property

            <DisplayName("RGKO__RGKO_OPVORAUSZHLBTR")>
            Public Property RGKO__RGKO_OPVORAUSZHLBTR As Decimal
                Get
                    ' The getter returns whatever [Get](Of Decimal) yields for this column.
                    ' Decimal cannot be Nothing, so an absent value surfaces as a number, 0D in
                    ' the default case.
                    Return [Get](Of Decimal)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_OPVORAUSZHLBTRColumn, ModelColumn(Of Decimal)))
                End Get
                Set(ByVal value As Decimal)
                    [Set](Of Decimal)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_OPVORAUSZHLBTRColumn, ModelColumn(Of Decimal)), value)
                End Set
            End Property

            ''' <summary>
            ''' Another identifier with Ä. The view's OPWÄHRSLColumn must use the same character for
            ''' this getter and setter to resolve.
            ''' </summary>
            <DisplayName("RGKO__RGKO_OPWÄHRSL")>
            Public Property RGKO__RGKO_OPWÄHRSL As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_OPWÄHRSLColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_OPWÄHRSLColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("RGKO__RGKO_RABATTDEAKTIVIEREN")>
            Public Property RGKO__RGKO_RABATTDEAKTIVIEREN As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_RABATTDEAKTIVIERENColumn, ModelColumn(Of Integer)))
                End Get
                Set(ByVal value As Integer)
                    ' As with the other Integer columns, a Double assigned here is converted with
                    ' banker's rounding first, so 0.5 becomes 0 and 1.5 becomes 2.
                    [Set](Of Integer)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_RABATTDEAKTIVIERENColumn, ModelColumn(Of Integer)), value)
                End Set
            End Property

            <DisplayName("RGKO__RGKO_RGBETRAG")>
            Public Property RGKO__RGKO_RGBETRAG As Decimal
                Get
                    ' Reads the RGBETRAGColumn, which is separate from the OPRGBETRAGColumn and
                    ' the EXTRGBETRAGColumn; all three are Decimal, so the column name alone keeps
                    ' them apart.
                    Return [Get](Of Decimal)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_RGBETRAGColumn, ModelColumn(Of Decimal)))
                End Get
                Set(ByVal value As Decimal)
                    [Set](Of Decimal)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_RGBETRAGColumn, ModelColumn(Of Decimal)), value)
                End Set
            End Property

            ''' <summary>
            ''' Date values are compared by ticks, ignoring DateTime.Kind, so a local and a UTC
            ''' value with the same ticks compare equal even though they mean different instants;
            ''' this property passes Kind through untouched.
            ''' </summary>
            <DisplayName("RGKO__RGKO_RGDATUM")>
            Public Property RGKO__RGKO_RGDATUM As Date
                Get
                    Return [Get](Of Date)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_RGDATUMColumn, ModelColumn(Of Date)))
                End Get
                Set(ByVal value As Date)
                    [Set](Of Date)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_RGDATUMColumn, ModelColumn(Of Date)), value)
                End Set
            End Property

            <DisplayName("RGKO__RGKO_RGFAKTORNACHEURO")>
            Public Property RGKO__RGKO_RGFAKTORNACHEURO As Double
                Get
                    ' Bound to the RGFAKTORNACHEUROColumn; the RG... factor and rate properties
                    ' mirror the EXTRG... ones but read their own columns.
                    Return [Get](Of Double)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_RGFAKTORNACHEUROColumn, ModelColumn(Of Double)))
                End Get
                Set(ByVal value As Double)
                    [Set](Of Double)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_RGFAKTORNACHEUROColumn, ModelColumn(Of Double)), value)
                End Set
            End Property

            <DisplayName("RGKO__RGKO_RGFAKTORVONEURO")>
            Public Property RGKO__RGKO_RGFAKTORVONEURO As Double
                Get
                    Return [Get](Of Double)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_RGFAKTORVONEUROColumn, ModelColumn(Of Double)))
                End Get
                Set(ByVal value As Double)
                    ' Double setter. Assigning a Decimal here converts it to the nearest Double,
                    ' so 0.1D becomes a binary approximation before [Set] sees it.
                    [Set](Of Double)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_RGFAKTORVONEUROColumn, ModelColumn(Of Double)), value)
                End Set
            End Property

            <DisplayName("RGKO__RGKO_RGKURSNACHEURO")>
            Public Property RGKO__RGKO_RGKURSNACHEURO As Double
                Get
                    Return [Get](Of Double)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_RGKURSNACHEUROColumn, ModelColumn(Of Double)))
                End Get
                Set(ByVal value As Double)
                    ' The setter resolves RGKURSNACHEUROColumn, the same column its getter reads,
                    ' so a write and a later read of this property go through one column.
                    [Set](Of Double)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_RGKURSNACHEUROColumn, ModelColumn(Of Double)), value)
                End Set
            End Property

            <DisplayName("RGKO__RGKO_RGKURSVONEURO")>
            Public Property RGKO__RGKO_RGKURSVONEURO As Double
                Get
                    Return [Get](Of Double)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_RGKURSVONEUROColumn, ModelColumn(Of Double)))
                End Get
                Set(ByVal value As Double)
                    [Set](Of Double)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_RGKURSVONEUROColumn, ModelColumn(Of Double)), value)
                End Set
            End Property

            ''' <summary>
            ''' A count-like name held as Double; fractional values such as 2.5 are accepted here
            ''' without rounding or checking.
            ''' </summary>
            <DisplayName("RGKO__RGKO_RGPOSANZ")>
            Public Property RGKO__RGKO_RGPOSANZ As Double
                Get
                    Return [Get](Of Double)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_RGPOSANZColumn, ModelColumn(Of Double)))
                End Get
                Set(ByVal value As Double)
                    [Set](Of Double)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_RGPOSANZColumn, ModelColumn(Of Double)), value)
                End Set
            End Property

            ''' <summary>
            ''' String column with Ä in its name, matching the view's RGWÄHRSLColumn; the value is
            ''' forwarded without validation.
            ''' </summary>
            <DisplayName("RGKO__RGKO_RGWÄHRSL")>
            Public Property RGKO__RGKO_RGWÄHRSL As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_RGWÄHRSLColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    [Set](Of String)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_RGWÄHRSLColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' The single underscore inside RT_VERRBTR is part of the name, unlike the double
            ''' underscore after RGKO, so string-based lookups must keep both exactly.
            ''' </summary>
            <DisplayName("RGKO__RGKO_RT_VERRBTR")>
            Public Property RGKO__RGKO_RT_VERRBTR As Decimal
                Get
                    Return [Get](Of Decimal)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_RT_VERRBTRColumn, ModelColumn(Of Decimal)))
                End Get
                Set(ByVal value As Decimal)
                    [Set](Of Decimal)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_RT_VERRBTRColumn, ModelColumn(Of Decimal)), value)
                End Set
            End Property

            <DisplayName("RGKO__RGKO_STATUSDAT")>
            Public Property RGKO__RGKO_STATUSDAT As Date
                Get
                    ' Date getter like the others; Date.MinValue is what a caller sees if the
                    ' underlying column yields the default for Date.
                    Return [Get](Of Date)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_STATUSDATColumn, ModelColumn(Of Date)))
                End Get
                Set(ByVal value As Date)
                    [Set](Of Date)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_STATUSDATColumn, ModelColumn(Of Date)), value)
                End Set
            End Property

            ''' <summary>
            ''' STORNIERT and STORNO below are both Integer and map to different columns; setting
            ''' one does not affect what the other returns.
            ''' </summary>
            <DisplayName("RGKO__RGKO_STORNIERT")>
            Public Property RGKO__RGKO_STORNIERT As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_STORNIERTColumn, ModelColumn(Of Integer)))
                End Get
                Set(ByVal value As Integer)
                    [Set](Of Integer)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_STORNIERTColumn, ModelColumn(Of Integer)), value)
                End Set
            End Property

            <DisplayName("RGKO__RGKO_STORNO")>
            Public Property RGKO__RGKO_STORNO As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_STORNOColumn, ModelColumn(Of Integer)))
                End Get
                Set(ByVal value As Integer)
                    ' Writes through the STORNOColumn. Like every setter here, it depends on
                    ' _container being an RGPOView at the moment of the call.
                    [Set](Of Integer)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_STORNOColumn, ModelColumn(Of Integer)), value)
                End Set
            End Property

            ''' <summary>
            ''' The last String column in this class, following the same getter and setter pattern;
            ''' its DisplayName must stay a literal match if tools are expected to show the
            ''' identifier.
            ''' </summary>
            <DisplayName("RGKO__RGKO_SUBSTART")>
            Public Property RGKO__RGKO_SUBSTART As String
                Get
                    Return [Get](Of String)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_SUBSTARTColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    ' Forwards the text unchanged through the SUBSTARTColumn; Nothing is passed to
                    ' [Set] as Nothing, not converted to "".
                    [Set](Of String)(DirectCast(DirectCast(Me._container, RGPOView).RGKO__RGKO_SUBSTARTColumn, ModelColumn(Of String)), value)
                End Set
            End Property

        End Class

    End Class

End Namespace
