' Gives the nested row view one strongly typed read/write property for each ADRS column, so
' callers and bound controls can use named members on a row instead of looking columns up
' themselves. Every accessor follows the same path. It casts the row's _container to ADRSView,
' takes the matching column object from that view, and passes the column to the generic Get(Of T)
' or Set(Of T) helper, with T equal to the property's declared type. The row view holds no column
' values of its own, so all reads and writes depend on the container and on what Get and Set do
' with the column. Each DisplayName attribute repeats the property name without its ADRS_ prefix.
Imports System.ComponentModel
Imports System.Runtime.CompilerServices
Imports ObroFen

Namespace BaseTypes.P6.ADRS
  Partial Public Class ADRSView
    Inherits ObroFen.Data.Specialized.ModelView

#Region "DataRowView"

#Region "Property access"

    Partial Public Class ADRSRowView
      Inherits ObroFen.Data.ModelRowView

      ''' <summary>
      ''' The DisplayName string is what TypeDescriptor-based consumers, such as a PropertyGrid or a
      ''' bound grid's column header, show in place of the member name. Renaming the property leaves
      ''' that label unchanged, and editing the label leaves the compiled member name unchanged.
      ''' </summary>
      <DisplayName("DATUMÄN2")> Public Property ADRS_DATUMÄN2 As Date
        Get
          ' DirectCast converts nothing. If _container holds an object that is not an ADRSView,
          ' the cast throws InvalidCastException. If it is Nothing, the member access that follows
          ' throws NullReferenceException. A row view therefore has to be attached to an ADRSView
          ' before any accessor in this class runs.
          Return Me.Get(Of Date)(DirectCast(_container, ADRSView).ADRS_DATUMÄN2Column)
        End Get
        Set(ByVal value As Date)
          ' The column object is fetched from the container on every call rather than cached in
          ' the row. A row view therefore always writes through whichever column instance the view
          ' exposes at that moment.
          Me.Set(Of Date)(DirectCast(_container, ADRSView).ADRS_DATUMÄN2Column, value)
        End Set
      End Property

      <DisplayName("DATUMÄN3")> Public Property ADRS_DATUMÄN3 As Date
        Get
          ' The type argument of Get, the type argument of Set and the As clause must agree. When
          ' a property's type changes, all three have to change together.
          Return Me.Get(Of Date)(DirectCast(_container, ADRSView).ADRS_DATUMÄN3Column)
        End Get
        Set(ByVal value As Date)
          ' Date is a value type, so assigning Nothing here hands Set DateTime.MinValue, never a
          ' null reference. Any special treatment of that value happens inside Set, not in this
          ' setter.
          Me.Set(Of Date)(DirectCast(_container, ADRSView).ADRS_DATUMÄN3Column, value)
        End Set
      End Property

      <DisplayName("DATUMZU")> Public Property ADRS_DATUMZU As Date
        Get
          ' This getter adds no defaulting or range check. What a caller sees for an empty stored
          ' value is decided entirely by Get(Of Date).
          Return Me.Get(Of Date)(DirectCast(_container, ADRSView).ADRS_DATUMZUColumn)
        End Get
        Set(ByVal value As Date)
          Me.Set(Of Date)(DirectCast(_container, ADRSView).ADRS_DATUMZUColumn, value)
        End Set
      End Property

      <DisplayName("DEBITNR")> Public Property ADRS_DEBITNR As String
        Get
          ' Among the types used by these properties (Date, String, Integer, Decimal, Double and
          ' Byte()), only String and Byte() are reference types. Only their getters can return
          ' Nothing.
          Return Me.Get(Of String)(DirectCast(_container, ADRSView).ADRS_DEBITNRColumn)
        End Get
        Set(ByVal value As String)
          ' The string goes to Set unchanged. No trimming, length limit, case change or format
          ' check happens in this accessor.
          Me.Set(Of String)(DirectCast(_container, ADRSView).ADRS_DEBITNRColumn, value)
        End Set
      End Property

      <DisplayName("DEBITNRBEI")> Public Property ADRS_DEBITNRBEI As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, ADRSView).ADRS_DEBITNRBEIColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, ADRSView).ADRS_DEBITNRBEIColumn, value)
        End Set
      End Property

      <DisplayName("DEBITORKZ")> Public Property ADRS_DEBITORKZ As Integer
        Get
          ' Integer is the 32-bit System.Int32. Under Option Strict Off, a Long or Double assigned
          ' to this property is converted at the call site. An out-of-range value throws
          ' OverflowException before Set is reached.
          Return Me.Get(Of Integer)(DirectCast(_container, ADRSView).ADRS_DEBITORKZColumn)
        End Get
        Set(ByVal value As Integer)
          ' A fractional value converted implicitly to Integer uses banker's rounding. For
          ' example, 2.5 becomes 2 and 3.5 becomes 4, so Set may receive a value different from
          ' the one the caller wrote.
          Me.Set(Of Integer)(DirectCast(_container, ADRSView).ADRS_DEBITORKZColumn, value)
        End Set
      End Property

      <DisplayName("DEBKTOBLJAHRESW")> Public Property ADRS_DEBKTOBLJAHRESW As Integer
        Get
          Return Me.Get(Of Integer)(DirectCast(_container, ADRSView).ADRS_DEBKTOBLJAHRESWColumn)
        End Get
        Set(ByVal value As Integer)
          Me.Set(Of Integer)(DirectCast(_container, ADRSView).ADRS_DEBKTOBLJAHRESWColumn, value)
        End Set
      End Property

      <DisplayName("DEBWAEHRSL")> Public Property ADRS_DEBWAEHRSL As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, ADRSView).ADRS_DEBWAEHRSLColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, ADRSView).ADRS_DEBWAEHRSLColumn, value)
        End Set
      End Property

      <DisplayName("DEBWBERECH")> Public Property ADRS_DEBWBERECH As Decimal
        Get
          ' Decimal holds base-10 digits exactly, so a value such as 0.1 round-trips through this
          ' property without the binary rounding a Double would introduce.
          Return Me.Get(Of Decimal)(DirectCast(_container, ADRSView).ADRS_DEBWBERECHColumn)
        End Get
        Set(ByVal value As Decimal)
          Me.Set(Of Decimal)(DirectCast(_container, ADRSView).ADRS_DEBWBERECHColumn, value)
        End Set
      End Property

      <DisplayName("DEBWBERECHEINH")> Public Property ADRS_DEBWBERECHEINH As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, ADRSView).ADRS_DEBWBERECHEINHColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, ADRSView).ADRS_DEBWBERECHEINHColumn, value)
        End Set
      End Property

      <DisplayName("DTAEXTRABEGUENNAME")> Public Property ADRS_DTAEXTRABEGUENNAME As String
        Get
          ' The three DTAEXTRABEGUEN properties are independent String columns. Nothing here ties
          ' them together, so setting one leaves the other two as they were.
          Return Me.Get(Of String)(DirectCast(_container, ADRSView).ADRS_DTAEXTRABEGUENNAMEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, ADRSView).ADRS_DTAEXTRABEGUENNAMEColumn, value)
        End Set
      End Property

      <DisplayName("DTAEXTRABEGUENPLZORT")> Public Property ADRS_DTAEXTRABEGUENPLZORT As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, ADRSView).ADRS_DTAEXTRABEGUENPLZORTColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, ADRSView).ADRS_DTAEXTRABEGUENPLZORTColumn, value)
        End Set
      End Property

      <DisplayName("DTAEXTRABEGUENSTRASSE")> Public Property ADRS_DTAEXTRABEGUENSTRASSE As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, ADRSView).ADRS_DTAEXTRABEGUENSTRASSEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, ADRSView).ADRS_DTAEXTRABEGUENSTRASSEColumn, value)
        End Set
      End Property

      <DisplayName("EUSTEUERID")> Public Property ADRS_EUSTEUERID As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, ADRSView).ADRS_EUSTEUERIDColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, ADRSView).ADRS_EUSTEUERIDColumn, value)
        End Set
      End Property

      <DisplayName("IMAGE")> Public Property ADRS_IMAGE As Byte()
        Get
          ' The array reference is handed to Set as-is, with no copy made in this accessor.
          ' Whether Get returns the stored array or a copy depends only on Get.
          Return Me.Get(Of Byte())(DirectCast(_container, ADRSView).ADRS_IMAGEColumn)
        End Get
        Set(ByVal value As Byte())
          ' Assigning Nothing passes a null array reference to Set. A zero-length array is a
          ' different value and is also passed through unchanged.
          Me.Set(Of Byte())(DirectCast(_container, ADRSView).ADRS_IMAGEColumn, value)
        End Set
      End Property

      <DisplayName("KNDCDRGALLGFBRIEF")> Public Property ADRS_KNDCDRGALLGFBRIEF As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, ADRSView).ADRS_KNDCDRGALLGFBRIEFColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, ADRSView).ADRS_KNDCDRGALLGFBRIEFColumn, value)
        End Set
      End Property

      <DisplayName("KNDCDRGTAXFBRIEF")> Public Property ADRS_KNDCDRGTAXFBRIEF As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, ADRSView).ADRS_KNDCDRGTAXFBRIEFColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, ADRSView).ADRS_KNDCDRGTAXFBRIEFColumn, value)
        End Set
      End Property

      <DisplayName("KREAC")> Public Property ADRS_KREAC As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, ADRSView).ADRS_KREACColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, ADRSView).ADRS_KREACColumn, value)
        End Set
      End Property

      <DisplayName("KREDITNR")> Public Property ADRS_KREDITNR As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, ADRSView).ADRS_KREDITNRColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, ADRSView).ADRS_KREDITNRColumn, value)
        End Set
      End Property

      <DisplayName("KREDITNRBEI")> Public Property ADRS_KREDITNRBEI As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, ADRSView).ADRS_KREDITNRBEIColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, ADRSView).ADRS_KREDITNRBEIColumn, value)
        End Set
      End Property

      <DisplayName("KREDITORKZ")> Public Property ADRS_KREDITORKZ As Integer
        Get
          ' This property follows the same Integer pattern as ADRS_DEBITORKZ but targets its own
          ' column. No code in this class keeps the two consistent with each other.
          Return Me.Get(Of Integer)(DirectCast(_container, ADRSView).ADRS_KREDITORKZColumn)
        End Get
        Set(ByVal value As Integer)
          Me.Set(Of Integer)(DirectCast(_container, ADRSView).ADRS_KREDITORKZColumn, value)
        End Set
      End Property

      <DisplayName("KREKTOBLJAHRESW")> Public Property ADRS_KREKTOBLJAHRESW As Integer
        Get
          Return Me.Get(Of Integer)(DirectCast(_container, ADRSView).ADRS_KREKTOBLJAHRESWColumn)
        End Get
        Set(ByVal value As Integer)
          Me.Set(Of Integer)(DirectCast(_container, ADRSView).ADRS_KREKTOBLJAHRESWColumn, value)
        End Set
      End Property

      <DisplayName("KRESKONTOPZ")> Public Property ADRS_KRESKONTOPZ As Decimal
        Get
          ' This property is a Decimal like ADRS_DEBWBERECH. Arithmetic on values read from it
          ' stays in exact base-10 unless it is mixed with the Double properties.
          Return Me.Get(Of Decimal)(DirectCast(_container, ADRSView).ADRS_KRESKONTOPZColumn)
        End Get
        Set(ByVal value As Decimal)
          Me.Set(Of Decimal)(DirectCast(_container, ADRSView).ADRS_KRESKONTOPZColumn, value)
        End Set
      End Property

      <DisplayName("KRESKTONR")> Public Property ADRS_KRESKTONR As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, ADRSView).ADRS_KRESKTONRColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, ADRSView).ADRS_KRESKTONRColumn, value)
        End Set
      End Property

      <DisplayName("KREVOLGRANZ")> Public Property ADRS_KREVOLGRANZ As Double
        Get
          ' Double is binary floating point. For example, 0.1 + 0.2 computed from values of this
          ' property is not exactly 0.3, so compare results with a tolerance rather than with =.
          Return Me.Get(Of Double)(DirectCast(_container, ADRSView).ADRS_KREVOLGRANZColumn)
        End Get
        Set(ByVal value As Double)
          Me.Set(Of Double)(DirectCast(_container, ADRSView).ADRS_KREVOLGRANZColumn, value)
        End Set
      End Property

      <DisplayName("KREVOLGRBETR")> Public Property ADRS_KREVOLGRBETR As Decimal
        Get
          ' This property is Decimal, while ADRS_KREVOLGRANZ just above it is Double. Under Option
          ' Strict On, assigning one to the other needs CDec or CDbl. CDec throws
          ' OverflowException for values beyond the Decimal range, for example 1E+30.
          Return Me.Get(Of Decimal)(DirectCast(_container, ADRSView).ADRS_KREVOLGRBETRColumn)
        End Get
        Set(ByVal value As Decimal)
          Me.Set(Of Decimal)(DirectCast(_container, ADRSView).ADRS_KREVOLGRBETRColumn, value)
        End Set
      End Property

      <DisplayName("KREVSTSL")> Public Property ADRS_KREVSTSL As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, ADRSView).ADRS_KREVSTSLColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, ADRSView).ADRS_KREVSTSLColumn, value)
        End Set
      End Property

      <DisplayName("KREWAEHRSL")> Public Property ADRS_KREWAEHRSL As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, ADRSView).ADRS_KREWAEHRSLColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, ADRSView).ADRS_KREWAEHRSLColumn, value)
        End Set
      End Property

      <DisplayName("KREWBERECH")> Public Property ADRS_KREWBERECH As Decimal
        Get
          Return Me.Get(Of Decimal)(DirectCast(_container, ADRSView).ADRS_KREWBERECHColumn)
        End Get
        Set(ByVal value As Decimal)
          Me.Set(Of Decimal)(DirectCast(_container, ADRSView).ADRS_KREWBERECHColumn, value)
        End Set
      End Property

      <DisplayName("KREWBERECHEINH")> Public Property ADRS_KREWBERECHEINH As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, ADRSView).ADRS_KREWBERECHEINHColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, ADRSView).ADRS_KREWBERECHEINHColumn, value)
        End Set
      End Property

      <DisplayName("KREWBERECHENTF")> Public Property ADRS_KREWBERECHENTF As Integer
        Get
          ' Like every Integer property here, this one always carries a number. Assigning Nothing
          ' passes 0 to Set.
          Return Me.Get(Of Integer)(DirectCast(_container, ADRSView).ADRS_KREWBERECHENTFColumn)
        End Get
        Set(ByVal value As Integer)
          Me.Set(Of Integer)(DirectCast(_container, ADRSView).ADRS_KREWBERECHENTFColumn, value)
        End Set
      End Property

      <DisplayName("KREZHLZIEL")> Public Property ADRS_KREZHLZIEL As Double
        Get
          ' Assigning an Integer to this Double property widens without loss, so whole numbers up
          ' to Int32 range keep their exact value.
          Return Me.Get(Of Double)(DirectCast(_container, ADRSView).ADRS_KREZHLZIELColumn)
        End Get
        Set(ByVal value As Double)
          Me.Set(Of Double)(DirectCast(_container, ADRSView).ADRS_KREZHLZIELColumn, value)
        End Set
      End Property

      <DisplayName("KRZNAME")> Public Property ADRS_KRZNAME As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, ADRSView).ADRS_KRZNAMEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, ADRSView).ADRS_KRZNAMEColumn, value)
        End Set
      End Property

      <DisplayName("LENLFDNR")> Public Property ADRS_LENLFDNR As Integer
        Get
          ' This getter returns whatever Get(Of Integer) yields for the column. No lower or upper
          ' bound is applied here.
          Return Me.Get(Of Integer)(DirectCast(_container, ADRSView).ADRS_LENLFDNRColumn)
        End Get
        Set(ByVal value As Integer)
          Me.Set(Of Integer)(DirectCast(_container, ADRSView).ADRS_LENLFDNRColumn, value)
        End Set
      End Property

      <DisplayName("LIEFADR")> Public Property ADRS_LIEFADR As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, ADRSView).ADRS_LIEFADRColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, ADRSView).ADRS_LIEFADRColumn, value)
        End Set
      End Property

      <DisplayName("LZHLGBETR")> Public Property ADRS_LZHLGBETR As Decimal
        Get
          Return Me.Get(Of Decimal)(DirectCast(_container, ADRSView).ADRS_LZHLGBETRColumn)
        End Get
        Set(ByVal value As Decimal)
          Me.Set(Of Decimal)(DirectCast(_container, ADRSView).ADRS_LZHLGBETRColumn, value)
        End Set
      End Property

      <DisplayName("LZHLGDATUM")> Public Property ADRS_LZHLGDATUM As Date
        Get
          ' Date values include a time of day. Two Date properties holding the same calendar day
          ' compare as unequal unless their time parts also match, so use .Date when only the day
          ' matters.
          Return Me.Get(Of Date)(DirectCast(_container, ADRSView).ADRS_LZHLGDATUMColumn)
        End Get
        Set(ByVal value As Date)
          Me.Set(Of Date)(DirectCast(_container, ADRSView).ADRS_LZHLGDATUMColumn, value)
        End Set
      End Property

      <DisplayName("LZTMAHNDAT")> Public Property ADRS_LZTMAHNDAT As Date
        Get
          ' Assigning a Date with Kind Local or Utc passes the Kind through to Set unchanged. This
          ' accessor performs no time-zone conversion.
          Return Me.Get(Of Date)(DirectCast(_container, ADRSView).ADRS_LZTMAHNDATColumn)
        End Get
        Set(ByVal value As Date)
          Me.Set(Of Date)(DirectCast(_container, ADRSView).ADRS_LZTMAHNDATColumn, value)
        End Set
      End Property

      <DisplayName("MAHNENTF")> Public Property ADRS_MAHNENTF As Integer
        Get
          Return Me.Get(Of Integer)(DirectCast(_container, ADRSView).ADRS_MAHNENTFColumn)
        End Get
        Set(ByVal value As Integer)
          Me.Set(Of Integer)(DirectCast(_container, ADRSView).ADRS_MAHNENTFColumn, value)
        End Set
      End Property

      <DisplayName("MAHNFBRIEF")> Public Property ADRS_MAHNFBRIEF As String
        Get
          ' This property is an ordinary String pass-through. An empty string and Nothing reach
          ' Set as two distinct values.
          Return Me.Get(Of String)(DirectCast(_container, ADRSView).ADRS_MAHNFBRIEFColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, ADRSView).ADRS_MAHNFBRIEFColumn, value)
        End Set
      End Property

      <DisplayName("MAHNMITRG")> Public Property ADRS_MAHNMITRG As Integer
        Get
          Return Me.Get(Of Integer)(DirectCast(_container, ADRSView).ADRS_MAHNMITRGColumn)
        End Get
        Set(ByVal value As Integer)
          Me.Set(Of Integer)(DirectCast(_container, ADRSView).ADRS_MAHNMITRGColumn, value)
        End Set
      End Property

      <DisplayName("MASKBEZ")> Public Property ADRS_MASKBEZ As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, ADRSView).ADRS_MASKBEZColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, ADRSView).ADRS_MASKBEZColumn, value)
        End Set
      End Property

      <DisplayName("MWST")> Public Property ADRS_MWST As Integer
        Get
          ' An Integer property such as this one accepts any Int32, including negatives. This
          ' accessor restricts the value to no smaller set.
          Return Me.Get(Of Integer)(DirectCast(_container, ADRSView).ADRS_MWSTColumn)
        End Get
        Set(ByVal value As Integer)
          Me.Set(Of Integer)(DirectCast(_container, ADRSView).ADRS_MWSTColumn, value)
        End Set
      End Property

      <DisplayName("NATPERSON")> Public Property ADRS_NATPERSON As Integer
        Get
          Return Me.Get(Of Integer)(DirectCast(_container, ADRSView).ADRS_NATPERSONColumn)
        End Get
        Set(ByVal value As Integer)
          Me.Set(Of Integer)(DirectCast(_container, ADRSView).ADRS_NATPERSONColumn, value)
        End Set
      End Property

      <DisplayName("ORT")> Public Property ADRS_ORT As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, ADRSView).ADRS_ORTColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, ADRSView).ADRS_ORTColumn, value)
        End Set
      End Property

      <DisplayName("ORTPOSTFACH")> Public Property ADRS_ORTPOSTFACH As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, ADRSView).ADRS_ORTPOSTFACHColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, ADRSView).ADRS_ORTPOSTFACHColumn, value)
        End Set
      End Property

      <DisplayName("PERBEZ")> Public Property ADRS_PERBEZ As String
        Get
          ' Each read repeats the cast and the column lookup. Code that reads many properties of
          ' one row in a tight loop pays that small cost once per property access.
          Return Me.Get(Of String)(DirectCast(_container, ADRSView).ADRS_PERBEZColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, ADRSView).ADRS_PERBEZColumn, value)
        End Set
      End Property

      <DisplayName("PKEY")> Public Property ADRS_PKEY As String
        Get
          ' This accessor enforces no uniqueness or read-only rule. Set receives a new value
          ' exactly as it would for any other column.
          Return Me.Get(Of String)(DirectCast(_container, ADRSView).ADRS_PKEYColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, ADRSView).ADRS_PKEYColumn, value)
        End Set
      End Property

      <DisplayName("PLZ")> Public Property ADRS_PLZ As String
        Get
          ' This property and ADRS_PLZPOSTFACH below are separate String columns. Writing one does
          ' not change the other.
          Return Me.Get(Of String)(DirectCast(_container, ADRSView).ADRS_PLZColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, ADRSView).ADRS_PLZColumn, value)
        End Set
      End Property

      <DisplayName("PLZPOSTFACH")> Public Property ADRS_PLZPOSTFACH As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, ADRSView).ADRS_PLZPOSTFACHColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, ADRSView).ADRS_PLZPOSTFACHColumn, value)
        End Set
      End Property

      <DisplayName("POSTADR")> Public Property ADRS_POSTADR As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, ADRSView).ADRS_POSTADRColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, ADRSView).ADRS_POSTADRColumn, value)
        End Set
      End Property

      <DisplayName("POSTFACH")> Public Property ADRS_POSTFACH As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, ADRSView).ADRS_POSTFACHColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, ADRSView).ADRS_POSTFACHColumn, value)
        End Set
      End Property

      <DisplayName("RGTXINBWSL")> Public Property ADRS_RGTXINBWSL As Integer
        Get
          ' As with the other Integer properties, implicit conversion from Boolean under Option
          ' Strict Off stores -1 for True and 0 for False.
          Return Me.Get(Of Integer)(DirectCast(_container, ADRSView).ADRS_RGTXINBWSLColumn)
        End Get
        Set(ByVal value As Integer)
          Me.Set(Of Integer)(DirectCast(_container, ADRSView).ADRS_RGTXINBWSLColumn, value)
        End Set
      End Property

      <DisplayName("SRECFBRIEF")> Public Property ADRS_SRECFBRIEF As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, ADRSView).ADRS_SRECFBRIEFColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, ADRSView).ADRS_SRECFBRIEFColumn, value)
        End Set
      End Property

      <DisplayName("STANDDATUM")> Public Property ADRS_STANDDATUM As Date
        Get
          ' This Date property behaves like the others. A getter result equal to DateTime.MinValue
          ' cannot be told apart from an assigned Nothing.
          Return Me.Get(Of Date)(DirectCast(_container, ADRSView).ADRS_STANDDATUMColumn)
        End Get
        Set(ByVal value As Date)
          Me.Set(Of Date)(DirectCast(_container, ADRSView).ADRS_STANDDATUMColumn, value)
        End Set
      End Property

      <DisplayName("STRASSE")> Public Property ADRS_STRASSE As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, ADRSView).ADRS_STRASSEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, ADRSView).ADRS_STRASSEColumn, value)
        End Set
      End Property

      <DisplayName("TAXZHLZIEL")> Public Property ADRS_TAXZHLZIEL As Double
        Get
          ' This property is Double, while the three TAXZHLZIEL properties below are Integer.
          ' Copying 14.5 into one of them under Option Strict Off stores 14, and 15.5 stores 16,
          ' because ties round to the nearest even number.
          Return Me.Get(Of Double)(DirectCast(_container, ADRSView).ADRS_TAXZHLZIELColumn)
        End Get
        Set(ByVal value As Double)
          Me.Set(Of Double)(DirectCast(_container, ADRSView).ADRS_TAXZHLZIELColumn, value)
        End Set
      End Property

      <DisplayName("TAXZHLZIELFLL0")> Public Property ADRS_TAXZHLZIELFLL0 As Integer
        Get
          ' This property and the next two are independent Integer columns. Nothing here checks
          ' that one stays below another.
          Return Me.Get(Of Integer)(DirectCast(_container, ADRSView).ADRS_TAXZHLZIELFLL0Column)
        End Get
        Set(ByVal value As Integer)
          Me.Set(Of Integer)(DirectCast(_container, ADRSView).ADRS_TAXZHLZIELFLL0Column, value)
        End Set
      End Property

      <DisplayName("TAXZHLZIELMAX")> Public Property ADRS_TAXZHLZIELMAX As Integer
        Get
          Return Me.Get(Of Integer)(DirectCast(_container, ADRSView).ADRS_TAXZHLZIELMAXColumn)
        End Get
        Set(ByVal value As Integer)
          Me.Set(Of Integer)(DirectCast(_container, ADRSView).ADRS_TAXZHLZIELMAXColumn, value)
        End Set
      End Property

      <DisplayName("TAXZHLZIELRGDT")> Public Property ADRS_TAXZHLZIELRGDT As Integer
        Get
          ' This property is read and written exactly like the other Integer accessors. Its value
          ' reaches Set with no range check.
          Return Me.Get(Of Integer)(DirectCast(_container, ADRSView).ADRS_TAXZHLZIELRGDTColumn)
        End Get
        Set(ByVal value As Integer)
          Me.Set(Of Integer)(DirectCast(_container, ADRSView).ADRS_TAXZHLZIELRGDTColumn, value)
        End Set
      End Property

      <DisplayName("UNIFLD")> Public Property ADRS_UNIFLD As String
        Get
          ' This property is a String pass-through like the others, with no validation of its
          ' content in this accessor.
          Return Me.Get(Of String)(DirectCast(_container, ADRSView).ADRS_UNIFLDColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(Of String)(DirectCast(_container, ADRSView).ADRS_UNIFLDColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' VB identifiers accept Unicode letters. The property, its DisplayName and the column member
      ''' all contain Ä, so ADRS_USERAN1 would be a different, undefined name.
      ''' </summary>
      <DisplayName("USERÄN1")> Public Property ADRS_USERÄN1 As String
        Get
          Return Me.Get(Of String)(DirectCast(_container, ADRSView).ADRS_USERÄN1Column)
        End Get
        Set(ByVal value As String)
          ' This is the last accessor. Its setter follows the same path as every other one: cast
          ' the container, fetch the column, then pass the value to Set(Of String) unchanged.
          Me.Set(Of String)(DirectCast(_container, ADRSView).ADRS_USERÄN1Column, value)
        End Set
      End Property


    End Class
#End Region
#End Region

  End Class

End Namespace
