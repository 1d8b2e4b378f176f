' Gives the nested row class K000RowView typed properties over a set of columns of its owning
' K000View, one part of a partial class. Every property takes the same path: it casts the row's
' _container to K000View, picks the matching column member from that view, and passes it as a
' ModelColumn of the property's value type to the base ModelRowView Get or Set. The properties
' store nothing themselves, so each read and write goes back to the container's column at the time
' of the call. A row therefore has to sit in a K000View before any property here is used, or the
' cast in the accessor fails. The DisplayName attributes give each property its bare column name
' for code that reads labels through System.ComponentModel.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.K000
Partial Public Class K000View : Inherits ObroFen.Data.Specialized.ModelView

#Region "Nested Classes"

    '	This class allows for accessors in inherited Views written by the user to reference row column info in a strongly typed manner
    ''' <summary>
    ''' ModelRowView that provides strong typed references when used in derived classes
    ''' </summary>
    Partial Public Class K000RowView : Inherits ModelRowView

        ''' <summary>
        ''' DisplayNameAttribute from System.ComponentModel is what TypeDescriptor-based consumers,
        ''' such as property grids and bound column headers, show in place of the member name, so
        ''' this property is labelled FRIMAXDIFFDAT without the K000_ prefix that the member names
        ''' carry.
        ''' </summary>
        <DisplayName("FRIMAXDIFFDAT")>
        Public Property K000_FRIMAXDIFFDAT() As Int32
            Get
                ' The read takes three steps: CObj widens _container to Object, DirectCast narrows
                ' it to K000View so its column members can be reached, and CType turns the column
                ' into ModelColumn(Of Int32), which fixes the type argument for the base Get. If
                ' _container is Nothing, accessing the column member on the cast result throws
                ' NullReferenceException; if it holds some other view type, DirectCast throws
                ' InvalidCastException.
                Return Me.Get(Of Int32)(CType(DirectCast(CObj(_container), K000View).K000_FRIMAXDIFFDATColumn, ModelColumn(Of Int32)))
            End Get
            Set(value As Int32)
                ' The write follows the same container-to-column path as the getter, and both
                ' accessors name the same column member; pointing them at different columns would
                ' make a value written through K000_FRIMAXDIFFDAT read back from another field.
                Me.Set(Of Int32)(CType(DirectCast(CObj(_container), K000View).K000_FRIMAXDIFFDATColumn, ModelColumn(Of Int32)), value)
            End Set
        End Property

        <DisplayName("FRISTRANL")>
        Public Property K000_FRISTRANL() As Int32
            Get
                ' Going through CObj before DirectCast lets the cast compile whatever static type
                ' _container is declared with, because DirectCast from Object to a class is always
                ' accepted at compile time; the type is checked only at run time, on every access.
                Return Me.Get(Of Int32)(CType(DirectCast(CObj(_container), K000View).K000_FRISTRANLColumn, ModelColumn(Of Int32)))
            End Get
            Set(value As Int32)
                ' Int32 has no empty state, and Nothing assigned to an Int32 in Visual Basic
                ' becomes 0, so writing Nothing through this property sends 0 to the column rather
                ' than an absent value.
                Me.Set(Of Int32)(CType(DirectCast(CObj(_container), K000View).K000_FRISTRANLColumn, ModelColumn(Of Int32)), value)
            End Set
        End Property

        <DisplayName("FRISTRIKETHROUGH")>
        Public Property K000_FRISTRIKETHROUGH() As Int32
            Get
                Return Me.Get(Of Int32)(CType(DirectCast(CObj(_container), K000View).K000_FRISTRIKETHROUGHColumn, ModelColumn(Of Int32)))
            End Get
            Set(value As Int32)
                ' Me.Set is called as a statement, so if it returns a value, that value is
                ' discarded here and the caller of the property never sees it.
                Me.Set(Of Int32)(CType(DirectCast(CObj(_container), K000View).K000_FRISTRIKETHROUGHColumn, ModelColumn(Of Int32)), value)
            End Set
        End Property

        <DisplayName("FRIUZAUSLISTE")>
        Public Property K000_FRIUZAUSLISTE() As Int32
            Get
                Return Me.Get(Of Int32)(CType(DirectCast(CObj(_container), K000View).K000_FRIUZAUSLISTEColumn, ModelColumn(Of Int32)))
            End Get
            Set(value As Int32)
                ' With Option Strict Off, a Double assigned to an Int32 property like this one is
                ' rounded to the nearest even number on ties before Set runs, for example 2.5
                ' becomes 2 and 3.5 becomes 4; with Option Strict On, such an assignment does not
                ' compile without an explicit conversion.
                Me.Set(Of Int32)(CType(DirectCast(CObj(_container), K000View).K000_FRIUZAUSLISTEColumn, ModelColumn(Of Int32)), value)
            End Set
        End Property

        <DisplayName("FRIWEITNEU")>
        Public Property K000_FRIWEITNEU() As Int32
            Get
                Return Me.Get(Of Int32)(CType(DirectCast(CObj(_container), K000View).K000_FRIWEITNEUColumn, ModelColumn(Of Int32)))
            End Get
            Set(value As Int32)
                Me.Set(Of Int32)(CType(DirectCast(CObj(_container), K000View).K000_FRIWEITNEUColumn, ModelColumn(Of Int32)), value)
            End Set
        End Property

        <DisplayName("GBZKNDNR")>
        Public Property K000_GBZKNDNR() As String
            Get
                ' If the getter returns Nothing, comparing the result with "" using = is still
                ' True in Visual Basic, because that operator treats Nothing and the empty string
                ' as equal; Is Nothing or String.Equals tell the two apart.
                Return Me.Get(Of String)(CType(DirectCast(CObj(_container), K000View).K000_GBZKNDNRColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                ' The string reference is passed on as given, including Nothing or the empty
                ' string, and strings are immutable, so the caller later reassigning its own
                ' variable does not alter what was written.
                Me.Set(Of String)(CType(DirectCast(CObj(_container), K000View).K000_GBZKNDNRColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("GBZSHAREDSECRET")>
        Public Property K000_GBZSHAREDSECRET() As String
            Get
                Return Me.Get(Of String)(CType(DirectCast(CObj(_container), K000View).K000_GBZSHAREDSECRETColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(DirectCast(CObj(_container), K000View).K000_GBZSHAREDSECRETColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Each DisplayName string equals the property name without K000_, and each column member
        ''' is the property name with Column appended, as in GEBINRG, K000_GEBINRG and
        ''' K000_GEBINRGColumn; a new property keeps all three in step.
        ''' </summary>
        <DisplayName("GEBINRG")>
        Public Property K000_GEBINRG() As Int32
            Get
                Return Me.Get(Of Int32)(CType(DirectCast(CObj(_container), K000View).K000_GEBINRGColumn, ModelColumn(Of Int32)))
            End Get
            Set(value As Int32)
                Me.Set(Of Int32)(CType(DirectCast(CObj(_container), K000View).K000_GEBINRGColumn, ModelColumn(Of Int32)), value)
            End Set
        End Property

        <DisplayName("GEBINTAX")>
        Public Property K000_GEBINTAX() As Int32
            Get
                Return Me.Get(Of Int32)(CType(DirectCast(CObj(_container), K000View).K000_GEBINTAXColumn, ModelColumn(Of Int32)))
            End Get
            Set(value As Int32)
                Me.Set(Of Int32)(CType(DirectCast(CObj(_container), K000View).K000_GEBINTAXColumn, ModelColumn(Of Int32)), value)
            End Set
        End Property

        <DisplayName("GEBSORTKYOPT")>
        Public Property K000_GEBSORTKYOPT() As Int32
            Get
                Return Me.Get(Of Int32)(CType(DirectCast(CObj(_container), K000View).K000_GEBSORTKYOPTColumn, ModelColumn(Of Int32)))
            End Get
            Set(value As Int32)
                Me.Set(Of Int32)(CType(DirectCast(CObj(_container), K000View).K000_GEBSORTKYOPTColumn, ModelColumn(Of Int32)), value)
            End Set
        End Property

        <DisplayName("HINBEAZEIT")>
        Public Property K000_HINBEAZEIT() As Double
            Get
                ' Double is a binary floating type, so a value such as 0.1 written here reads back
                ' as the nearest binary fraction rather than exactly 0.1; the Decimal columns in
                ' this row, like K08RUNDUNG, keep base-ten digits exactly.
                Return Me.Get(Of Double)(CType(DirectCast(CObj(_container), K000View).K000_HINBEAZEITColumn, ModelColumn(Of Double)))
            End Get
            Set(value As Double)
                ' An Int32 argument such as 15 widens implicitly to 15.0 before the call, so
                ' callers can write whole numbers into this Double column without converting them.
                Me.Set(Of Double)(CType(DirectCast(CObj(_container), K000View).K000_HINBEAZEITColumn, ModelColumn(Of Double)), value)
            End Set
        End Property

        <DisplayName("IDENTLAGER")>
        Public Property K000_IDENTLAGER() As String
            Get
                Return Me.Get(Of String)(CType(DirectCast(CObj(_container), K000View).K000_IDENTLAGERColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(DirectCast(CObj(_container), K000View).K000_IDENTLAGERColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("IDSDOMARTFELDINFOID")>
        Public Property K000_IDSDOMARTFELDINFOID() As String
            Get
                Return Me.Get(Of String)(CType(DirectCast(CObj(_container), K000View).K000_IDSDOMARTFELDINFOIDColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(DirectCast(CObj(_container), K000View).K000_IDSDOMARTFELDINFOIDColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("IDSFRISTALSID")>
        Public Property K000_IDSFRISTALSID() As Int32
            Get
                Return Me.Get(Of Int32)(CType(DirectCast(CObj(_container), K000View).K000_IDSFRISTALSIDColumn, ModelColumn(Of Int32)))
            End Get
            Set(value As Int32)
                Me.Set(Of Int32)(CType(DirectCast(CObj(_container), K000View).K000_IDSFRISTALSIDColumn, ModelColumn(Of Int32)), value)
            End Set
        End Property

        <DisplayName("IDSTERMANL")>
        Public Property K000_IDSTERMANL() As String
            Get
                Return Me.Get(Of String)(CType(DirectCast(CObj(_container), K000View).K000_IDSTERMANLColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(DirectCast(CObj(_container), K000View).K000_IDSTERMANLColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("INFLIC")>
        Public Property K000_INFLIC() As String
            Get
                Return Me.Get(Of String)(CType(DirectCast(CObj(_container), K000View).K000_INFLICColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(DirectCast(CObj(_container), K000View).K000_INFLICColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("INLANDSL")>
        Public Property K000_INLANDSL() As String
            Get
                Return Me.Get(Of String)(CType(DirectCast(CObj(_container), K000View).K000_INLANDSLColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(DirectCast(CObj(_container), K000View).K000_INLANDSLColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' Visual Basic identifiers may contain Unicode letters, so the Ä in the property name, the
        ''' display name and the column member is part of each name; the column reference has to
        ''' match the member declared on K000View character for character, or the file stops
        ''' compiling.
        ''' </summary>
        <DisplayName("INLWÄHRKRZL")>
        Public Property K000_INLWÄHRKRZL() As String
            Get
                Return Me.Get(Of String)(CType(DirectCast(CObj(_container), K000View).K000_INLWÄHRKRZLColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(DirectCast(CObj(_container), K000View).K000_INLWÄHRKRZLColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("INLWÄHRSL")>
        Public Property K000_INLWÄHRSL() As String
            Get
                Return Me.Get(Of String)(CType(DirectCast(CObj(_container), K000View).K000_INLWÄHRSLColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(DirectCast(CObj(_container), K000View).K000_INLWÄHRSLColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("INSTMUL")>
        Public Property K000_INSTMUL() As String
            Get
                Return Me.Get(Of String)(CType(DirectCast(CObj(_container), K000View).K000_INSTMULColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(DirectCast(CObj(_container), K000View).K000_INSTMULColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("INTERVALLTIMER")>
        Public Property K000_INTERVALLTIMER() As Double
            Get
                Return Me.Get(Of Double)(CType(DirectCast(CObj(_container), K000View).K000_INTERVALLTIMERColumn, ModelColumn(Of Double)))
            End Get
            Set(value As Double)
                Me.Set(Of Double)(CType(DirectCast(CObj(_container), K000View).K000_INTERVALLTIMERColumn, ModelColumn(Of Double)), value)
            End Set
        End Property

        <DisplayName("ISTBASISEUR")>
        Public Property K000_ISTBASISEUR() As Int32
            Get
                Return Me.Get(Of Int32)(CType(DirectCast(CObj(_container), K000View).K000_ISTBASISEURColumn, ModelColumn(Of Int32)))
            End Get
            Set(value As Int32)
                Me.Set(Of Int32)(CType(DirectCast(CObj(_container), K000View).K000_ISTBASISEURColumn, ModelColumn(Of Int32)), value)
            End Set
        End Property

        <DisplayName("K08AKOSID")>
        Public Property K000_K08AKOSID() As String
            Get
                Return Me.Get(Of String)(CType(DirectCast(CObj(_container), K000View).K000_K08AKOSIDColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(DirectCast(CObj(_container), K000View).K000_K08AKOSIDColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("K08KEINEAUSZADRS")>
        Public Property K000_K08KEINEAUSZADRS() As String
            Get
                Return Me.Get(Of String)(CType(DirectCast(CObj(_container), K000View).K000_K08KEINEAUSZADRSColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(DirectCast(CObj(_container), K000View).K000_K08KEINEAUSZADRSColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("K08KEINEAUSZAKTE")>
        Public Property K000_K08KEINEAUSZAKTE() As String
            Get
                Return Me.Get(Of String)(CType(DirectCast(CObj(_container), K000View).K000_K08KEINEAUSZAKTEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(DirectCast(CObj(_container), K000View).K000_K08KEINEAUSZAKTEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("K08KEINEAUSZEFAB")>
        Public Property K000_K08KEINEAUSZEFAB() As String
            Get
                Return Me.Get(Of String)(CType(DirectCast(CObj(_container), K000View).K000_K08KEINEAUSZEFABColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(DirectCast(CObj(_container), K000View).K000_K08KEINEAUSZEFABColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("K08MINEWID")>
        Public Property K000_K08MINEWID() As String
            Get
                Return Me.Get(Of String)(CType(DirectCast(CObj(_container), K000View).K000_K08MINEWIDColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(DirectCast(CObj(_container), K000View).K000_K08MINEWIDColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("K08PARTIALERTRISIKO")>
        Public Property K000_K08PARTIALERTRISIKO() As Int32
            Get
                Return Me.Get(Of Int32)(CType(DirectCast(CObj(_container), K000View).K000_K08PARTIALERTRISIKOColumn, ModelColumn(Of Int32)))
            End Get
            Set(value As Int32)
                Me.Set(Of Int32)(CType(DirectCast(CObj(_container), K000View).K000_K08PARTIALERTRISIKOColumn, ModelColumn(Of Int32)), value)
            End Set
        End Property

        <DisplayName("K08RUNDUNG")>
        Public Property K000_K08RUNDUNG() As Decimal
            Get
                ' Decimal carries 28 to 29 significant digits in base ten, so a value read here,
                ' such as 0.05, comes back exactly as written instead of as a binary
                ' approximation.
                Return Me.Get(Of Decimal)(CType(DirectCast(CObj(_container), K000View).K000_K08RUNDUNGColumn, ModelColumn(Of Decimal)))
            End Get
            Set(value As Decimal)
                ' Assigning 0.05D sends exactly 0.05 to Set(Of Decimal); a plain 0.05 literal is a
                ' Double, which converts implicitly to Decimal only with Option Strict Off, and
                ' with Option Strict On it needs CDec or the D suffix.
                Me.Set(Of Decimal)(CType(DirectCast(CObj(_container), K000View).K000_K08RUNDUNGColumn, ModelColumn(Of Decimal)), value)
            End Set
        End Property

        <DisplayName("K08STAFFELID")>
        Public Property K000_K08STAFFELID() As String
            Get
                Return Me.Get(Of String)(CType(DirectCast(CObj(_container), K000View).K000_K08STAFFELIDColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(DirectCast(CObj(_container), K000View).K000_K08STAFFELIDColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("K499LNG")>
        Public Property K000_K499LNG() As Double
            Get
                Return Me.Get(Of Double)(CType(DirectCast(CObj(_container), K000View).K000_K499LNGColumn, ModelColumn(Of Double)))
            End Get
            Set(value As Double)
                Me.Set(Of Double)(CType(DirectCast(CObj(_container), K000View).K000_K499LNGColumn, ModelColumn(Of Double)), value)
            End Set
        End Property

        <DisplayName("K499UCASE")>
        Public Property K000_K499UCASE() As Int32
            Get
                Return Me.Get(Of Int32)(CType(DirectCast(CObj(_container), K000View).K000_K499UCASEColumn, ModelColumn(Of Int32)))
            End Get
            Set(value As Int32)
                ' With the default integer overflow checks, a Long above Int32.MaxValue
                ' (2147483647) assigned here under Option Strict Off throws OverflowException
                ' during the implicit conversion, so the out-of-range value never reaches Set.
                Me.Set(Of Int32)(CType(DirectCast(CObj(_container), K000View).K000_K499UCASEColumn, ModelColumn(Of Int32)), value)
            End Set
        End Property

        <DisplayName("KAKENNAG")>
        Public Property K000_KAKENNAG() As String
            Get
                Return Me.Get(Of String)(CType(DirectCast(CObj(_container), K000View).K000_KAKENNAGColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(DirectCast(CObj(_container), K000View).K000_KAKENNAGColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("KAKENNAN")>
        Public Property K000_KAKENNAN() As String
            Get
                Return Me.Get(Of String)(CType(DirectCast(CObj(_container), K000View).K000_KAKENNANColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(DirectCast(CObj(_container), K000View).K000_KAKENNANColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("KEDEBKREOBL")>
        Public Property K000_KEDEBKREOBL() As Int32
            Get
                Return Me.Get(Of Int32)(CType(DirectCast(CObj(_container), K000View).K000_KEDEBKREOBLColumn, ModelColumn(Of Int32)))
            End Get
            Set(value As Int32)
                Me.Set(Of Int32)(CType(DirectCast(CObj(_container), K000View).K000_KEDEBKREOBLColumn, ModelColumn(Of Int32)), value)
            End Set
        End Property

        <DisplayName("KEEPOLDMANTXT")>
        Public Property K000_KEEPOLDMANTXT() As Int32
            Get
                Return Me.Get(Of Int32)(CType(DirectCast(CObj(_container), K000View).K000_KEEPOLDMANTXTColumn, ModelColumn(Of Int32)))
            End Get
            Set(value As Int32)
                Me.Set(Of Int32)(CType(DirectCast(CObj(_container), K000View).K000_KEEPOLDMANTXTColumn, ModelColumn(Of Int32)), value)
            End Set
        End Property

        <DisplayName("KOMUMASKSEND")>
        Public Property K000_KOMUMASKSEND() As String
            Get
                Return Me.Get(Of String)(CType(DirectCast(CObj(_container), K000View).K000_KOMUMASKSENDColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(DirectCast(CObj(_container), K000View).K000_KOMUMASKSENDColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("KOMUSTATUS")>
        Public Property K000_KOMUSTATUS() As String
            Get
                Return Me.Get(Of String)(CType(DirectCast(CObj(_container), K000View).K000_KOMUSTATUSColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(DirectCast(CObj(_container), K000View).K000_KOMUSTATUSColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("KOSTENSTELLE")>
        Public Property K000_KOSTENSTELLE() As String
            Get
                Return Me.Get(Of String)(CType(DirectCast(CObj(_container), K000View).K000_KOSTENSTELLEColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(DirectCast(CObj(_container), K000View).K000_KOSTENSTELLEColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        ''' <summary>
        ''' KOSTENSTELLE, KOSTENSTELLE2 and KOSTENSTELLE3 are three separate properties, each naming
        ''' its own column member on K000View; the digit is part of the name and not an index, so
        ''' nothing here lets code loop over them.
        ''' </summary>
        <DisplayName("KOSTENSTELLE2")>
        Public Property K000_KOSTENSTELLE2() As String
            Get
                Return Me.Get(Of String)(CType(DirectCast(CObj(_container), K000View).K000_KOSTENSTELLE2Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(DirectCast(CObj(_container), K000View).K000_KOSTENSTELLE2Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("KOSTENSTELLE3")>
        Public Property K000_KOSTENSTELLE3() As String
            Get
                Return Me.Get(Of String)(CType(DirectCast(CObj(_container), K000View).K000_KOSTENSTELLE3Column, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(DirectCast(CObj(_container), K000View).K000_KOSTENSTELLE3Column, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("LAGORT")>
        Public Property K000_LAGORT() As Int32
            Get
                ' Int32 has no Nothing state, so this getter always yields a number; a caller who
                ' needs to know whether the column held no value cannot learn that from the result
                ' of this property alone.
                Return Me.Get(Of Int32)(CType(DirectCast(CObj(_container), K000View).K000_LAGORTColumn, ModelColumn(Of Int32)))
            End Get
            Set(value As Int32)
                Me.Set(Of Int32)(CType(DirectCast(CObj(_container), K000View).K000_LAGORTColumn, ModelColumn(Of Int32)), value)
            End Set
        End Property

        <DisplayName("LIEFERANT")>
        Public Property K000_LIEFERANT() As String
            Get
                Return Me.Get(Of String)(CType(DirectCast(CObj(_container), K000View).K000_LIEFERANTColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(DirectCast(CObj(_container), K000View).K000_LIEFERANTColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("LISTMAX")>
        Public Property K000_LISTMAX() As Double
            Get
                Return Me.Get(Of Double)(CType(DirectCast(CObj(_container), K000View).K000_LISTMAXColumn, ModelColumn(Of Double)))
            End Get
            Set(value As Double)
                ' NaN and the infinities are valid Double values and reach Set unchanged; this
                ' property performs no range check on anything it forwards.
                Me.Set(Of Double)(CType(DirectCast(CObj(_container), K000View).K000_LISTMAXColumn, ModelColumn(Of Double)), value)
            End Set
        End Property

        <DisplayName("LIZENZID")>
        Public Property K000_LIZENZID() As String
            Get
                Return Me.Get(Of String)(CType(DirectCast(CObj(_container), K000View).K000_LIZENZIDColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(DirectCast(CObj(_container), K000View).K000_LIZENZIDColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("LKOSMUIDGEBO")>
        Public Property K000_LKOSMUIDGEBO() As String
            Get
                Return Me.Get(Of String)(CType(DirectCast(CObj(_container), K000View).K000_LKOSMUIDGEBOColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(DirectCast(CObj(_container), K000View).K000_LKOSMUIDGEBOColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("LKOSMUSTERID")>
        Public Property K000_LKOSMUSTERID() As String
            Get
                Return Me.Get(Of String)(CType(DirectCast(CObj(_container), K000View).K000_LKOSMUSTERIDColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(DirectCast(CObj(_container), K000View).K000_LKOSMUSTERIDColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("LKOSRESETAUTO")>
        Public Property K000_LKOSRESETAUTO() As Int32
            Get
                Return Me.Get(Of Int32)(CType(DirectCast(CObj(_container), K000View).K000_LKOSRESETAUTOColumn, ModelColumn(Of Int32)))
            End Get
            Set(value As Int32)
                Me.Set(Of Int32)(CType(DirectCast(CObj(_container), K000View).K000_LKOSRESETAUTOColumn, ModelColumn(Of Int32)), value)
            End Set
        End Property

        <DisplayName("LKOSUZDLG")>
        Public Property K000_LKOSUZDLG() As Int32
            Get
                Return Me.Get(Of Int32)(CType(DirectCast(CObj(_container), K000View).K000_LKOSUZDLGColumn, ModelColumn(Of Int32)))
            End Get
            Set(value As Int32)
                Me.Set(Of Int32)(CType(DirectCast(CObj(_container), K000View).K000_LKOSUZDLGColumn, ModelColumn(Of Int32)), value)
            End Set
        End Property

        <DisplayName("LOPTGEBNR")>
        Public Property K000_LOPTGEBNR() As Int32
            Get
                Return Me.Get(Of Int32)(CType(DirectCast(CObj(_container), K000View).K000_LOPTGEBNRColumn, ModelColumn(Of Int32)))
            End Get
            Set(value As Int32)
                Me.Set(Of Int32)(CType(DirectCast(CObj(_container), K000View).K000_LOPTGEBNRColumn, ModelColumn(Of Int32)), value)
            End Set
        End Property

        <DisplayName("MAGEMITNULL")>
        Public Property K000_MAGEMITNULL() As Int32
            Get
                Return Me.Get(Of Int32)(CType(DirectCast(CObj(_container), K000View).K000_MAGEMITNULLColumn, ModelColumn(Of Int32)))
            End Get
            Set(value As Int32)
                Me.Set(Of Int32)(CType(DirectCast(CObj(_container), K000View).K000_MAGEMITNULLColumn, ModelColumn(Of Int32)), value)
            End Set
        End Property

        <DisplayName("MINBETRAUSZ")>
        Public Property K000_MINBETRAUSZ() As Decimal
            Get
                Return Me.Get(Of Decimal)(CType(DirectCast(CObj(_container), K000View).K000_MINBETRAUSZColumn, ModelColumn(Of Decimal)))
            End Get
            Set(value As Decimal)
                ' Decimal arithmetic in caller code throws OverflowException beyond about 7.9E28
                ' instead of wrapping around, so an out-of-range sum fails before this setter is
                ' ever reached.
                Me.Set(Of Decimal)(CType(DirectCast(CObj(_container), K000View).K000_MINBETRAUSZColumn, ModelColumn(Of Decimal)), value)
            End Set
        End Property

        <DisplayName("MINDESTAUSZ")>
        Public Property K000_MINDESTAUSZ() As Int32
            Get
                Return Me.Get(Of Int32)(CType(DirectCast(CObj(_container), K000View).K000_MINDESTAUSZColumn, ModelColumn(Of Int32)))
            End Get
            Set(value As Int32)
                Me.Set(Of Int32)(CType(DirectCast(CObj(_container), K000View).K000_MINDESTAUSZColumn, ModelColumn(Of Int32)), value)
            End Set
        End Property

        <DisplayName("MWSTPZ")>
        Public Property K000_MWSTPZ() As Decimal
            Get
                ' Decimal keeps the scale it was given, so 19.0D and 19D compare as equal but
                ' ToString yields "19.0" and "19"; code that formats this value sees whatever
                ' scale was last written.
                Return Me.Get(Of Decimal)(CType(DirectCast(CObj(_container), K000View).K000_MWSTPZColumn, ModelColumn(Of Decimal)))
            End Get
            Set(value As Decimal)
                Me.Set(Of Decimal)(CType(DirectCast(CObj(_container), K000View).K000_MWSTPZColumn, ModelColumn(Of Decimal)), value)
            End Set
        End Property

        <DisplayName("MWSTSL")>
        Public Property K000_MWSTSL() As String
            Get
                Return Me.Get(Of String)(CType(DirectCast(CObj(_container), K000View).K000_MWSTSLColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(DirectCast(CObj(_container), K000View).K000_MWSTSLColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("NEUAKTEPERMASKAUSW")>
        Public Property K000_NEUAKTEPERMASKAUSW() As Int32
            Get
                Return Me.Get(Of Int32)(CType(DirectCast(CObj(_container), K000View).K000_NEUAKTEPERMASKAUSWColumn, ModelColumn(Of Int32)))
            End Get
            Set(value As Int32)
                Me.Set(Of Int32)(CType(DirectCast(CObj(_container), K000View).K000_NEUAKTEPERMASKAUSWColumn, ModelColumn(Of Int32)), value)
            End Set
        End Property

        <DisplayName("NOALERTWORD2NDINSTANCE")>
        Public Property K000_NOALERTWORD2NDINSTANCE() As Int32
            Get
                Return Me.Get(Of Int32)(CType(DirectCast(CObj(_container), K000View).K000_NOALERTWORD2NDINSTANCEColumn, ModelColumn(Of Int32)))
            End Get
            Set(value As Int32)
                Me.Set(Of Int32)(CType(DirectCast(CObj(_container), K000View).K000_NOALERTWORD2NDINSTANCEColumn, ModelColumn(Of Int32)), value)
            End Set
        End Property

        <DisplayName("OP4STORG")>
        Public Property K000_OP4STORG() As Int32
            Get
                Return Me.Get(Of Int32)(CType(DirectCast(CObj(_container), K000View).K000_OP4STORGColumn, ModelColumn(Of Int32)))
            End Get
            Set(value As Int32)
                Me.Set(Of Int32)(CType(DirectCast(CObj(_container), K000View).K000_OP4STORGColumn, ModelColumn(Of Int32)), value)
            End Set
        End Property

        ''' <summary>
        ''' The PARWÄHR pair has the same form as the INLWÄHR pair, two String properties ending in
        ''' KRZL and SL, each bound to its own column member, so writing one leaves the other
        ''' untouched.
        ''' </summary>
        <DisplayName("PARWÄHRKRZL")>
        Public Property K000_PARWÄHRKRZL() As String
            Get
                Return Me.Get(Of String)(CType(DirectCast(CObj(_container), K000View).K000_PARWÄHRKRZLColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(DirectCast(CObj(_container), K000View).K000_PARWÄHRKRZLColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("PARWÄHRSL")>
        Public Property K000_PARWÄHRSL() As String
            Get
                Return Me.Get(Of String)(CType(DirectCast(CObj(_container), K000View).K000_PARWÄHRSLColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(DirectCast(CObj(_container), K000View).K000_PARWÄHRSLColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("PASSWDELADRSOPT")>
        Public Property K000_PASSWDELADRSOPT() As Int32
            Get
                ' The three PASSWDEL...OPT properties are independent Int32 columns; each setter
                ' names exactly one column member, so setting one option never changes the other
                ' two.
                Return Me.Get(Of Int32)(CType(DirectCast(CObj(_container), K000View).K000_PASSWDELADRSOPTColumn, ModelColumn(Of Int32)))
            End Get
            Set(value As Int32)
                Me.Set(Of Int32)(CType(DirectCast(CObj(_container), K000View).K000_PASSWDELADRSOPTColumn, ModelColumn(Of Int32)), value)
            End Set
        End Property

        <DisplayName("PASSWDELAKTEOPT")>
        Public Property K000_PASSWDELAKTEOPT() As Int32
            Get
                Return Me.Get(Of Int32)(CType(DirectCast(CObj(_container), K000View).K000_PASSWDELAKTEOPTColumn, ModelColumn(Of Int32)))
            End Get
            Set(value As Int32)
                Me.Set(Of Int32)(CType(DirectCast(CObj(_container), K000View).K000_PASSWDELAKTEOPTColumn, ModelColumn(Of Int32)), value)
            End Set
        End Property

        <DisplayName("PASSWDELDOVEOPT")>
        Public Property K000_PASSWDELDOVEOPT() As Int32
            Get
                Return Me.Get(Of Int32)(CType(DirectCast(CObj(_container), K000View).K000_PASSWDELDOVEOPTColumn, ModelColumn(Of Int32)))
            End Get
            Set(value As Int32)
                Me.Set(Of Int32)(CType(DirectCast(CObj(_container), K000View).K000_PASSWDELDOVEOPTColumn, ModelColumn(Of Int32)), value)
            End Set
        End Property

        <DisplayName("PATORGANW")>
        Public Property K000_PATORGANW() As String
            Get
                Return Me.Get(Of String)(CType(DirectCast(CObj(_container), K000View).K000_PATORGANWColumn, ModelColumn(Of String)))
            End Get
            Set(value As String)
                Me.Set(Of String)(CType(DirectCast(CObj(_container), K000View).K000_PATORGANWColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <DisplayName("PDFPERPRINTER")>
        Public Property K000_PDFPERPRINTER() As Int32
            Get
                ' The getter returns Int32 by value, so changing the returned number in caller
                ' code has no effect on the row until it is assigned back through the setter.
                Return Me.Get(Of Int32)(CType(DirectCast(CObj(_container), K000View).K000_PDFPERPRINTERColumn, ModelColumn(Of Int32)))
            End Get
            Set(value As Int32)
                ' The properties here are sorted by column name in plain character order, with
                ' digits before letters, as in K08 and K499 ahead of KAKENNAG, and end with
                ' PDFPERPRINTER; adding a column in its sorted place keeps the list searchable by
                ' name.
                Me.Set(Of Int32)(CType(DirectCast(CObj(_container), K000View).K000_PDFPERPRINTERColumn, ModelColumn(Of Int32)), value)
            End Set
        End Property


    End Class
#End Region

End Class
End Namespace
