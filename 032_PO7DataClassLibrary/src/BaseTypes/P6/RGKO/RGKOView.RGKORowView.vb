' Gives each row of an RGKOView typed, named access to that view's columns, so callers and bound
' controls can read and write cells as ordinary properties. Every accessor takes the same path: it
' casts the inherited _container field to RGKOView, takes the matching column object from it, and
' passes that column to the inherited generic Get or Set of ModelRowView along with the type it
' expects. The row stores no column references of its own, so all rows of one view share that
' view's column objects. A row works only once _container holds an RGKOView. The DisplayName
' attributes supply the caption shown by System.ComponentModel-aware tools such as property grids.
Imports System.ComponentModel
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.RGKO

  Partial Public Class RGKOView
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class RGKORowView
      Inherits ModelRowView

#Region "Props"

      ''' <summary>
      ''' The caption drops the RGKO_ prefix that the property name carries. Code that finds columns
      ''' by caption and code that binds by property name therefore use different strings, and the
      ''' same holds for every RGKO_ property below.
      ''' </summary>
      <DisplayName("ISTZTABR")> _
      Public Property RGKO_ISTZTABR() As Integer
        Get
          ' DirectCast throws InvalidCastException when _container is another view type. A Nothing
          ' container passes the cast but then fails with NullReferenceException on the column
          ' lookup, so the row must already be attached to its RGKOView. The type argument Of
          ' Integer decides the type Get hands back.
          Return [Get](Of Integer)(DirectCast(_container, RGKOView).RGKO_ISTZTABRColumn)
        End Get
        Set(value As Integer)
          ' The setter passes the same column and type argument as the getter. If the property
          ' type is ever changed, both Of clauses and the As clause must change together, or reads
          ' and writes will disagree about the cell's type.
          [Set](Of Integer)(DirectCast(_container, RGKOView).RGKO_ISTZTABRColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' As a String property it can yield Nothing, unlike the Integer, Double, Decimal and
      ''' DateTime properties of this class, whose types cannot hold Nothing.
      ''' </summary>
      <DisplayName("KRZNAME")> _
      Public Property RGKO_KRZNAME() As String
        Get
          Return [Get](Of String)(DirectCast(_container, RGKOView).RGKO_KRZNAMEColumn)
        End Get
        Set(value As String)
          ' Nothing and empty strings are forwarded as given; this accessor does no trimming or
          ' substitution.
          [Set](Of String)(DirectCast(_container, RGKOView).RGKO_KRZNAMEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The value is held as Double rather than Decimal, so it goes through binary floating point.
      ''' For example, 0.1 + 0.2 in Double gives 0.30000000000000004, while 0.1D + 0.2D gives
      ''' exactly 0.3, so comparisons against literals need a tolerance.
      ''' </summary>
      <DisplayName("LZTPOSNR")> _
      Public Property RGKO_LZTPOSNR() As Double
        Get
          Return [Get](Of Double)(DirectCast(_container, RGKOView).RGKO_LZTPOSNRColumn)
        End Get
        Set(value As Double)
          [Set](Of Double)(DirectCast(_container, RGKOView).RGKO_LZTPOSNRColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' MITRABATT, OPERSTELLEN, OPERSTELLT, RABATTDEAKTIVIEREN, STORNIERT, STORNO and ZTABRMAN are
      ''' also Integer. Whatever the cell holds reaches callers as a 32-bit signed number, not as
      ''' Boolean.
      ''' </summary>
      <DisplayName("MANVERRECHNET")> _
      Public Property RGKO_MANVERRECHNET() As Integer
        Get
          Return [Get](Of Integer)(DirectCast(_container, RGKOView).RGKO_MANVERRECHNETColumn)
        End Get
        Set(value As Integer)
          [Set](Of Integer)(DirectCast(_container, RGKOView).RGKO_MANVERRECHNETColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The value is held as a String, so this accessor does no numeric parsing or validation.
      ''' Callers that need a number must convert it themselves and handle text that does not parse.
      ''' </summary>
      <DisplayName("MAXPREISST")> _
      Public Property RGKO_MAXPREISST() As String
        Get
          Return [Get](Of String)(DirectCast(_container, RGKOView).RGKO_MAXPREISSTColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, RGKOView).RGKO_MAXPREISSTColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' There is no range check here, so any Integer the caller assigns goes straight to Set.
      ''' </summary>
      <DisplayName("MITRABATT")> _
      Public Property RGKO_MITRABATT() As Integer
        Get
          Return [Get](Of Integer)(DirectCast(_container, RGKOView).RGKO_MITRABATTColumn)
        End Get
        Set(value As Integer)
          [Set](Of Integer)(DirectCast(_container, RGKOView).RGKO_MITRABATTColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Decimal keeps base-10 digits exactly, so sums of these cells do not drift the way the
      ''' Double columns can. MWSTBETRAG and OPMWSTBETRAG are separate columns, and nothing in this
      ''' class keeps them in step.
      ''' </summary>
      <DisplayName("MWSTBETRAG")> _
      Public Property RGKO_MWSTBETRAG() As Decimal
        Get
          Return [Get](Of Decimal)(DirectCast(_container, RGKOView).RGKO_MWSTBETRAGColumn)
        End Get
        Set(value As Decimal)
          [Set](Of Decimal)(DirectCast(_container, RGKOView).RGKO_MWSTBETRAGColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The RGFAKTOR and RGKURS columns are Double. Mixing the two types in arithmetic silently
      ''' widens the result to Double and loses Decimal's exact digits.
      ''' </summary>
      <DisplayName("MWSTPZ")> _
      Public Property RGKO_MWSTPZ() As Decimal
        Get
          Return [Get](Of Decimal)(DirectCast(_container, RGKOView).RGKO_MWSTPZColumn)
        End Get
        Set(value As Decimal)
          [Set](Of Decimal)(DirectCast(_container, RGKOView).RGKO_MWSTPZColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' NETTOSTFREI is paired by name with NETTOSTPFL and with the OP-prefixed pair below. Each is
      ''' read and written through its own column, and this class derives none of them from the
      ''' others.
      ''' </summary>
      <DisplayName("NETTOSTFREI")> _
      Public Property RGKO_NETTOSTFREI() As Decimal
        Get
          Return [Get](Of Decimal)(DirectCast(_container, RGKOView).RGKO_NETTOSTFREIColumn)
        End Get
        Set(value As Decimal)
          [Set](Of Decimal)(DirectCast(_container, RGKOView).RGKO_NETTOSTFREIColumn, value)
        End Set
      End Property

      <DisplayName("NETTOSTPFL")> _
      Public Property RGKO_NETTOSTPFL() As Decimal
        Get
          ' Every read casts _container again instead of caching the column. The row therefore
          ' reads through whatever _container refers to at the moment of the call.
          Return [Get](Of Decimal)(DirectCast(_container, RGKOView).RGKO_NETTOSTPFLColumn)
        End Get
        Set(value As Decimal)
          [Set](Of Decimal)(DirectCast(_container, RGKOView).RGKO_NETTOSTPFLColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' OPERSTELLEN and OPERSTELLT differ only in their ending and map to two distinct columns.
      ''' Because both are Integer, swapping one for the other compiles without any warning.
      ''' </summary>
      <DisplayName("OPERSTELLEN")> _
      Public Property RGKO_OPERSTELLEN() As Integer
        Get
          Return [Get](Of Integer)(DirectCast(_container, RGKOView).RGKO_OPERSTELLENColumn)
        End Get
        Set(value As Integer)
          [Set](Of Integer)(DirectCast(_container, RGKOView).RGKO_OPERSTELLENColumn, value)
        End Set
      End Property

      <DisplayName("OPERSTELLT")> _
      Public Property RGKO_OPERSTELLT() As Integer
        Get
          Return [Get](Of Integer)(DirectCast(_container, RGKOView).RGKO_OPERSTELLTColumn)
        End Get
        Set(value As Integer)
          [Set](Of Integer)(DirectCast(_container, RGKOView).RGKO_OPERSTELLTColumn, value)
        End Set
      End Property

      <DisplayName("OPKY")> _
      Public Property RGKO_OPKY() As String
        Get
          Return [Get](Of String)(DirectCast(_container, RGKOView).RGKO_OPKYColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, RGKOView).RGKO_OPKYColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' OPMWSTBETRAG, OPNETTOSTFREI, OPNETTOSTPFL, OPRGBETRAG and OPVORAUSZHLBTR mirror names
      ''' without the OP prefix. Both sides of each pair are Decimal, so values can be copied across
      ''' a pair without conversion.
      ''' </summary>
      <DisplayName("OPMWSTBETRAG")> _
      Public Property RGKO_OPMWSTBETRAG() As Decimal
        Get
          Return [Get](Of Decimal)(DirectCast(_container, RGKOView).RGKO_OPMWSTBETRAGColumn)
        End Get
        Set(value As Decimal)
          [Set](Of Decimal)(DirectCast(_container, RGKOView).RGKO_OPMWSTBETRAGColumn, value)
        End Set
      End Property

      <DisplayName("OPNETTOSTFREI")> _
      Public Property RGKO_OPNETTOSTFREI() As Decimal
        Get
          Return [Get](Of Decimal)(DirectCast(_container, RGKOView).RGKO_OPNETTOSTFREIColumn)
        End Get
        Set(value As Decimal)
          [Set](Of Decimal)(DirectCast(_container, RGKOView).RGKO_OPNETTOSTFREIColumn, value)
        End Set
      End Property

      <DisplayName("OPNETTOSTPFL")> _
      Public Property RGKO_OPNETTOSTPFL() As Decimal
        Get
          Return [Get](Of Decimal)(DirectCast(_container, RGKOView).RGKO_OPNETTOSTPFLColumn)
        End Get
        Set(value As Decimal)
          [Set](Of Decimal)(DirectCast(_container, RGKOView).RGKO_OPNETTOSTPFLColumn, value)
        End Set
      End Property

      <DisplayName("OPRGBETRAG")> _
      Public Property RGKO_OPRGBETRAG() As Decimal
        Get
          Return [Get](Of Decimal)(DirectCast(_container, RGKOView).RGKO_OPRGBETRAGColumn)
        End Get
        Set(value As Decimal)
          ' Set receives a value already typed as Decimal. A caller assigning a Double must
          ' convert it explicitly under Option Strict On, because Double to Decimal is a narrowing
          ' conversion.
          [Set](Of Decimal)(DirectCast(_container, RGKOView).RGKO_OPRGBETRAGColumn, value)
        End Set
      End Property

      <DisplayName("OPVORAUSZHLBTR")> _
      Public Property RGKO_OPVORAUSZHLBTR() As Decimal
        Get
          Return [Get](Of Decimal)(DirectCast(_container, RGKOView).RGKO_OPVORAUSZHLBTRColumn)
        End Get
        Set(value As Decimal)
          [Set](Of Decimal)(DirectCast(_container, RGKOView).RGKO_OPVORAUSZHLBTRColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The Ä is part of both the property name and the column member name. Code that spells it
      ''' with a plain A refers to a different member that does not exist, so the source encoding
      ''' must keep the character intact.
      ''' </summary>
      <DisplayName("OPWÄHRSL")> _
      Public Property RGKO_OPWÄHRSL() As String
        Get
          Return [Get](Of String)(DirectCast(_container, RGKOView).RGKO_OPWÄHRSLColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, RGKOView).RGKO_OPWÄHRSLColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' As a String property it may yield Nothing. Nothing here enforces that the value is
      ''' non-empty or unique across rows.
      ''' </summary>
      <DisplayName("PKEY")> _
      Public Property RGKO_PKEY() As String
        Get
          Return [Get](Of String)(DirectCast(_container, RGKOView).RGKO_PKEYColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, RGKOView).RGKO_PKEYColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' RABATTDEAKTIVIEREN and MITRABATT are independent Integer columns; writing one does not
      ''' read or change the other.
      ''' </summary>
      <DisplayName("RABATTDEAKTIVIEREN")> _
      Public Property RGKO_RABATTDEAKTIVIEREN() As Integer
        Get
          Return [Get](Of Integer)(DirectCast(_container, RGKOView).RGKO_RABATTDEAKTIVIERENColumn)
        End Get
        Set(value As Integer)
          [Set](Of Integer)(DirectCast(_container, RGKOView).RGKO_RABATTDEAKTIVIERENColumn, value)
        End Set
      End Property

      <DisplayName("RGBETRAG")> _
      Public Property RGKO_RGBETRAG() As Decimal
        Get
          Return [Get](Of Decimal)(DirectCast(_container, RGKOView).RGKO_RGBETRAGColumn)
        End Get
        Set(value As Decimal)
          [Set](Of Decimal)(DirectCast(_container, RGKOView).RGKO_RGBETRAGColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' DateTime is a non-nullable structure, so this property cannot report a missing date as
      ''' Nothing. Callers see whatever Get returns for such a cell.
      ''' </summary>
      <DisplayName("RGDATUM")> _
      Public Property RGKO_RGDATUM() As DateTime
        Get
          Return [Get](Of DateTime)(DirectCast(_container, RGKOView).RGKO_RGDATUMColumn)
        End Get
        Set(value As DateTime)
          [Set](Of DateTime)(DirectCast(_container, RGKOView).RGKO_RGDATUMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The NACHEURO and VONEURO factors and rates are four separate Double columns. Nothing here
      ''' derives one from another; for example, setting RGFAKTORNACHEURO does not recompute
      ''' RGFAKTORVONEURO.
      ''' </summary>
      <DisplayName("RGFAKTORNACHEURO")> _
      Public Property RGKO_RGFAKTORNACHEURO() As Double
        Get
          Return [Get](Of Double)(DirectCast(_container, RGKOView).RGKO_RGFAKTORNACHEUROColumn)
        End Get
        Set(value As Double)
          [Set](Of Double)(DirectCast(_container, RGKOView).RGKO_RGFAKTORNACHEUROColumn, value)
        End Set
      End Property

      <DisplayName("RGFAKTORVONEURO")> _
      Public Property RGKO_RGFAKTORVONEURO() As Double
        Get
          Return [Get](Of Double)(DirectCast(_container, RGKOView).RGKO_RGFAKTORVONEUROColumn)
        End Get
        Set(value As Double)
          [Set](Of Double)(DirectCast(_container, RGKOView).RGKO_RGFAKTORVONEUROColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Multiplying one of these Double rates by a Decimal cell widens the Decimal to Double
      ''' first. Storing the product back into a Decimal column needs an explicit CDec, and rounding
      ''' if fixed places matter.
      ''' </summary>
      <DisplayName("RGKURSNACHEURO")> _
      Public Property RGKO_RGKURSNACHEURO() As Double
        Get
          Return [Get](Of Double)(DirectCast(_container, RGKOView).RGKO_RGKURSNACHEUROColumn)
        End Get
        Set(value As Double)
          [Set](Of Double)(DirectCast(_container, RGKOView).RGKO_RGKURSNACHEUROColumn, value)
        End Set
      End Property

      <DisplayName("RGKURSVONEURO")> _
      Public Property RGKO_RGKURSVONEURO() As Double
        Get
          Return [Get](Of Double)(DirectCast(_container, RGKOView).RGKO_RGKURSVONEUROColumn)
        End Get
        Set(value As Double)
          [Set](Of Double)(DirectCast(_container, RGKOView).RGKO_RGKURSVONEUROColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The value is held as Double, so a whole value such as 3 comes back as 3.0 and must be
      ''' converted before use as an Integer. CInt rounds half to even: 2.5 becomes 2 and 3.5
      ''' becomes 4.
      ''' </summary>
      <DisplayName("RGPOSANZ")> _
      Public Property RGKO_RGPOSANZ() As Double
        Get
          Return [Get](Of Double)(DirectCast(_container, RGKOView).RGKO_RGPOSANZColumn)
        End Get
        Set(value As Double)
          [Set](Of Double)(DirectCast(_container, RGKOView).RGKO_RGPOSANZColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' RGWÄHRSL and OPWÄHRSL are separate String columns, and nothing here keeps them equal or
      ''' flags when they differ.
      ''' </summary>
      <DisplayName("RGWÄHRSL")> _
      Public Property RGKO_RGWÄHRSL() As String
        Get
          Return [Get](Of String)(DirectCast(_container, RGKOView).RGKO_RGWÄHRSLColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, RGKOView).RGKO_RGWÄHRSLColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The underscore inside RT_VERRBTR belongs to the column name. The property still only adds
      ''' the RGKO_ prefix, and the caption keeps the underscore.
      ''' </summary>
      <DisplayName("RT_VERRBTR")> _
      Public Property RGKO_RT_VERRBTR() As Decimal
        Get
          Return [Get](Of Decimal)(DirectCast(_container, RGKOView).RGKO_RT_VERRBTRColumn)
        End Get
        Set(value As Decimal)
          [Set](Of Decimal)(DirectCast(_container, RGKOView).RGKO_RT_VERRBTRColumn, value)
        End Set
      End Property

      <DisplayName("STATUSDAT")> _
      Public Property RGKO_STATUSDAT() As DateTime
        Get
          Return [Get](Of DateTime)(DirectCast(_container, RGKOView).RGKO_STATUSDATColumn)
        End Get
        Set(value As DateTime)
          [Set](Of DateTime)(DirectCast(_container, RGKOView).RGKO_STATUSDATColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' STORNIERT and STORNO are two Integer columns with similar names, and each accessor touches
      ''' only its own column.
      ''' </summary>
      <DisplayName("STORNIERT")> _
      Public Property RGKO_STORNIERT() As Integer
        Get
          Return [Get](Of Integer)(DirectCast(_container, RGKOView).RGKO_STORNIERTColumn)
        End Get
        Set(value As Integer)
          [Set](Of Integer)(DirectCast(_container, RGKOView).RGKO_STORNIERTColumn, value)
        End Set
      End Property

      <DisplayName("STORNO")> _
      Public Property RGKO_STORNO() As Integer
        Get
          Return [Get](Of Integer)(DirectCast(_container, RGKOView).RGKO_STORNOColumn)
        End Get
        Set(value As Integer)
          [Set](Of Integer)(DirectCast(_container, RGKOView).RGKO_STORNOColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' SUBSTART and SUBSTTEIL are plain String columns, passed through without conversion.
      ''' </summary>
      <DisplayName("SUBSTART")> _
      Public Property RGKO_SUBSTART() As String
        Get
          Return [Get](Of String)(DirectCast(_container, RGKOView).RGKO_SUBSTARTColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, RGKOView).RGKO_SUBSTARTColumn, value)
        End Set
      End Property

      <DisplayName("SUBSTTEIL")> _
      Public Property RGKO_SUBSTTEIL() As String
        Get
          Return [Get](Of String)(DirectCast(_container, RGKOView).RGKO_SUBSTTEILColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, RGKOView).RGKO_SUBSTTEILColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' USERÄN1 to USERÄN3 are three parallel String columns with the same Ä spelling rule as
      ''' OPWÄHRSL. Adding a fourth needs a new column on RGKOView and a property here built on the
      ''' same pattern.
      ''' </summary>
      <DisplayName("USERÄN1")> _
      Public Property RGKO_USERÄN1() As String
        Get
          Return [Get](Of String)(DirectCast(_container, RGKOView).RGKO_USERÄN1Column)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, RGKOView).RGKO_USERÄN1Column, value)
        End Set
      End Property

      <DisplayName("USERÄN2")> _
      Public Property RGKO_USERÄN2() As String
        Get
          Return [Get](Of String)(DirectCast(_container, RGKOView).RGKO_USERÄN2Column)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, RGKOView).RGKO_USERÄN2Column, value)
        End Set
      End Property

      <DisplayName("USERÄN3")> _
      Public Property RGKO_USERÄN3() As String
        Get
          Return [Get](Of String)(DirectCast(_container, RGKOView).RGKO_USERÄN3Column)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, RGKOView).RGKO_USERÄN3Column, value)
        End Set
      End Property

      <DisplayName("USERZU")> _
      Public Property RGKO_USERZU() As String
        Get
          Return [Get](Of String)(DirectCast(_container, RGKOView).RGKO_USERZUColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, RGKOView).RGKO_USERZUColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' VORAUSZHLBTR is Decimal while its companion VORAUSZHLDAT below is DateTime, and the two
      ''' are written independently.
      ''' </summary>
      <DisplayName("VORAUSZHLBTR")> _
      Public Property RGKO_VORAUSZHLBTR() As Decimal
        Get
          Return [Get](Of Decimal)(DirectCast(_container, RGKOView).RGKO_VORAUSZHLBTRColumn)
        End Get
        Set(value As Decimal)
          [Set](Of Decimal)(DirectCast(_container, RGKOView).RGKO_VORAUSZHLBTRColumn, value)
        End Set
      End Property

      <DisplayName("VORAUSZHLDAT")> _
      Public Property RGKO_VORAUSZHLDAT() As DateTime
        Get
          Return [Get](Of DateTime)(DirectCast(_container, RGKOView).RGKO_VORAUSZHLDATColumn)
        End Get
        Set(value As DateTime)
          [Set](Of DateTime)(DirectCast(_container, RGKOView).RGKO_VORAUSZHLDATColumn, value)
        End Set
      End Property

      <DisplayName("ZHLFLLDAT")> _
      Public Property RGKO_ZHLFLLDAT() As DateTime
        Get
          Return [Get](Of DateTime)(DirectCast(_container, RGKOView).RGKO_ZHLFLLDATColumn)
        End Get
        Set(value As DateTime)
          [Set](Of DateTime)(DirectCast(_container, RGKOView).RGKO_ZHLFLLDATColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' ZTABRBIS and ZTABRVON are separate DateTime columns. No accessor checks their order, so a
      ''' ZTABRVON later than ZTABRBIS is accepted as is.
      ''' </summary>
      <DisplayName("ZTABRBIS")> _
      Public Property RGKO_ZTABRBIS() As DateTime
        Get
          Return [Get](Of DateTime)(DirectCast(_container, RGKOView).RGKO_ZTABRBISColumn)
        End Get
        Set(value As DateTime)
          [Set](Of DateTime)(DirectCast(_container, RGKOView).RGKO_ZTABRBISColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' ZTABRMAN is Integer and, like ISTZTABR, is written without any link to the ZTABR date
      ''' columns.
      ''' </summary>
      <DisplayName("ZTABRMAN")> _
      Public Property RGKO_ZTABRMAN() As Integer
        Get
          Return [Get](Of Integer)(DirectCast(_container, RGKOView).RGKO_ZTABRMANColumn)
        End Get
        Set(value As Integer)
          [Set](Of Integer)(DirectCast(_container, RGKOView).RGKO_ZTABRMANColumn, value)
        End Set
      End Property

      <DisplayName("ZTABRVON")> _
      Public Property RGKO_ZTABRVON() As DateTime
        Get
          Return [Get](Of DateTime)(DirectCast(_container, RGKOView).RGKO_ZTABRVONColumn)
        End Get
        Set(value As DateTime)
          [Set](Of DateTime)(DirectCast(_container, RGKOView).RGKO_ZTABRVONColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' From here on, the properties drop the RGKO_ prefix and come in groups. In each group the
      ''' _VALUE property is captioned with the group name plus _DESC, while _VALUEDB gets the bare
      ''' group name. A grid column titled ADRSAP therefore shows ADRSAP_VALUEDB, not this property.
      ''' </summary>
      <DisplayName("ADRSAP_DESC")> _
      Public Property ADRSAP_VALUE() As String
        Get
          Return [Get](Of String)(DirectCast(_container, RGKOView).ADRSAP_VALUEColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, RGKOView).ADRSAP_VALUEColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' VALUE and VALUEDB are distinct columns, so writing one leaves the other unchanged as far
      ''' as this class is concerned.
      ''' </summary>
      <DisplayName("ADRSAP")> _
      Public Property ADRSAP_VALUEDB() As String
        Get
          Return [Get](Of String)(DirectCast(_container, RGKOView).ADRSAP_VALUEDBColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, RGKOView).ADRSAP_VALUEDBColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' ADRSAP_VALUEFIC, ADRSAP_VALUEINFOCONDPARAM and ADRSAP_VALUEQMODE use their own property
      ''' names as captions. That makes the ADRSAP group five properties in all.
      ''' </summary>
      <DisplayName("ADRSAP_VALUEFIC")> _
      Public Property ADRSAP_VALUEFIC() As String
        Get
          Return [Get](Of String)(DirectCast(_container, RGKOView).ADRSAP_VALUEFICColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, RGKOView).ADRSAP_VALUEFICColumn, value)
        End Set
      End Property
      <DisplayName("ADRSAP_VALUEINFOCONDPARAM")> _
      Public Property ADRSAP_VALUEINFOCONDPARAM() As String
        Get
          Return [Get](Of String)(DirectCast(_container, RGKOView).ADRSAP_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, RGKOView).ADRSAP_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      <DisplayName("ADRSAP_VALUEQMODE")> _
      Public Property ADRSAP_VALUEQMODE() As String
        Get
          Return [Get](Of String)(DirectCast(_container, RGKOView).ADRSAP_VALUEQMODEColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, RGKOView).ADRSAP_VALUEQMODEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The ADRSNR group repeats the ADRSAP layout and adds VALUE1 and VALUE2, giving seven
      ''' properties where ADRSAP has five.
      ''' </summary>
      <DisplayName("ADRSNR_DESC")> _
      Public Property ADRSNR_VALUE() As String
        Get
          Return [Get](Of String)(DirectCast(_container, RGKOView).ADRSNR_VALUEColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, RGKOView).ADRSNR_VALUEColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' ADRSNR_VALUE1 and ADRSNR_VALUE2 exist only in this group and are captioned with their
      ''' property names.
      ''' </summary>
      <DisplayName("ADRSNR_VALUE1")> _
      Public Property ADRSNR_VALUE1() As String
        Get
          Return [Get](Of String)(DirectCast(_container, RGKOView).ADRSNR_VALUE1Column)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, RGKOView).ADRSNR_VALUE1Column, value)
        End Set
      End Property
      <DisplayName("ADRSNR_VALUE2")> _
      Public Property ADRSNR_VALUE2() As String
        Get
          Return [Get](Of String)(DirectCast(_container, RGKOView).ADRSNR_VALUE2Column)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, RGKOView).ADRSNR_VALUE2Column, value)
        End Set
      End Property
      ''' <summary>
      ''' As with ADRSAP, the bare ADRSNR caption belongs to VALUEDB rather than to ADRSNR_VALUE.
      ''' </summary>
      <DisplayName("ADRSNR")> _
      Public Property ADRSNR_VALUEDB() As String
        Get
          Return [Get](Of String)(DirectCast(_container, RGKOView).ADRSNR_VALUEDBColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, RGKOView).ADRSNR_VALUEDBColumn, value)
        End Set
      End Property
      <DisplayName("ADRSNR_VALUEFIC")> _
      Public Property ADRSNR_VALUEFIC() As String
        Get
          Return [Get](Of String)(DirectCast(_container, RGKOView).ADRSNR_VALUEFICColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, RGKOView).ADRSNR_VALUEFICColumn, value)
        End Set
      End Property
      <DisplayName("ADRSNR_VALUEINFOCONDPARAM")> _
      Public Property ADRSNR_VALUEINFOCONDPARAM() As String
        Get
          Return [Get](Of String)(DirectCast(_container, RGKOView).ADRSNR_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, RGKOView).ADRSNR_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      <DisplayName("ADRSNR_VALUEQMODE")> _
      Public Property ADRSNR_VALUEQMODE() As String
        Get
          Return [Get](Of String)(DirectCast(_container, RGKOView).ADRSNR_VALUEQMODEColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, RGKOView).ADRSNR_VALUEQMODEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The AUFBREGSL group has only four properties and no QMODE member, unlike ADRSAP and
      ''' ADRSNR. Code that walks the groups by suffix must allow for that missing member.
      ''' </summary>
      <DisplayName("AUFBREGSL_DESC")> _
      Public Property AUFBREGSL_VALUE() As String
        Get
          Return [Get](Of String)(DirectCast(_container, RGKOView).AUFBREGSL_VALUEColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, RGKOView).AUFBREGSL_VALUEColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' This property gets the bare AUFBREGSL caption, as the other VALUEDB properties get their
      ''' bare names.
      ''' </summary>
      <DisplayName("AUFBREGSL")> _
      Public Property AUFBREGSL_VALUEDB() As String
        Get
          Return [Get](Of String)(DirectCast(_container, RGKOView).AUFBREGSL_VALUEDBColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, RGKOView).AUFBREGSL_VALUEDBColumn, value)
        End Set
      End Property
      <DisplayName("AUFBREGSL_VALUEFIC")> _
      Public Property AUFBREGSL_VALUEFIC() As String
        Get
          Return [Get](Of String)(DirectCast(_container, RGKOView).AUFBREGSL_VALUEFICColumn)
        End Get
        Set(value As String)
          [Set](Of String)(DirectCast(_container, RGKOView).AUFBREGSL_VALUEFICColumn, value)
        End Set
      End Property
      <DisplayName("AUFBREGSL_VALUEINFOCONDPARAM")> _
      Public Property AUFBREGSL_VALUEINFOCONDPARAM() As String
        Get
          Return [Get](Of String)(DirectCast(_container, RGKOView).AUFBREGSL_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          ' Like every setter here, this one only forwards to the inherited Set with the
          ' container's column. This class adds no validation or change notification of its own.
          [Set](Of String)(DirectCast(_container, RGKOView).AUFBREGSL_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

#End Region

    End Class
  End Class
End Namespace
