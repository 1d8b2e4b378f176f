Option Strict Off
Option Explicit On

Imports ObroFen

Namespace BaseTypes.P6.LAND

Partial Public Class LANDView
  Inherits Data.Specialized.ModelView

#Region " Columns "

  ''' <summary>
  ''' The properties are get-only and the fields are Protected. Only this class or a subclass can
  ''' replace a column object. Each property returns Nothing while its field is unassigned.
  ''' </summary>
  Public ReadOnly Property LAND_ALPHA3CDColumn() As Data.Generic.ModelColumn(Of String, String)
    Get
      ' The getter neither creates the column on first use nor checks it, so code that reads this
      ' property before the field is set must guard against Nothing.
      Return _LAND_ALPHA3CDColumn
    End Get
  End Property
  ''' <summary>
  ''' Both generic arguments of ModelColumn are the same type in every property here: String/String,
  ''' Int32/Int32, DateTime/DateTime, Double/Double and Byte()/Byte().
  ''' </summary>
  Public ReadOnly Property LAND_AMTSPRColumn() As Data.Generic.ModelColumn(Of String, String)
    Get
      Return _LAND_AMTSPRColumn
    End Get
  End Property
  ''' <summary>
  ''' LAND_BRENGLColumn is one of three Int32 columns, together with LAND_EGLANDColumn and
  ''' LAND_USENGLColumn. Int32 is a value type, so these columns cannot hold Nothing the way the
  ''' String and Byte() columns can.
  ''' </summary>
  Public ReadOnly Property LAND_BRENGLColumn() As Data.Generic.ModelColumn(Of Int32, Int32)
    Get
      Return _LAND_BRENGLColumn
    End Get
  End Property
  ''' <summary>
  ''' There are four DateTime columns: LAND_DATUMÄN1, LAND_DATUMÄN2, LAND_DATUMÄN3 and LAND_DATUMZU.
  ''' Each has a String column with the same suffix further down: LAND_USERÄN1, LAND_USERÄN2,
  ''' LAND_USERÄN3 and LAND_USERZU.
  ''' </summary>
  Public ReadOnly Property LAND_DATUMÄN1Column() As Data.Generic.ModelColumn(Of DateTime, DateTime)
    Get
      Return _LAND_DATUMÄN1Column
    End Get
  End Property
  ''' <summary>
  ''' The Ä is a Unicode letter, which VB accepts in identifiers. It is part of the public member
  ''' name that callers bind to, so spelling it in ASCII would break every reference to this
  ''' property.
  ''' </summary>
  Public ReadOnly Property LAND_DATUMÄN2Column() As Data.Generic.ModelColumn(Of DateTime, DateTime)
    Get
      Return _LAND_DATUMÄN2Column
    End Get
  End Property
  Public ReadOnly Property LAND_DATUMÄN3Column() As Data.Generic.ModelColumn(Of DateTime, DateTime)
    Get
      Return _LAND_DATUMÄN3Column
    End Get
  End Property
  ''' <summary>
  ''' LAND_DATUMZUColumn ends the DateTime group. DateTime is a value type, so like the Int32 and
  ''' Double columns it cannot hold Nothing.
  ''' </summary>
  Public ReadOnly Property LAND_DATUMZUColumn() As Data.Generic.ModelColumn(Of DateTime, DateTime)
    Get
      Return _LAND_DATUMZUColumn
    End Get
  End Property
  Public ReadOnly Property LAND_DTASLColumn() As Data.Generic.ModelColumn(Of String, String)
    Get
      Return _LAND_DTASLColumn
    End Get
  End Property
  Public ReadOnly Property LAND_DTATXTColumn() As Data.Generic.ModelColumn(Of String, String)
    Get
      Return _LAND_DTATXTColumn
    End Get
  End Property
  Public ReadOnly Property LAND_EGLANDColumn() As Data.Generic.ModelColumn(Of Int32, Int32)
    Get
      Return _LAND_EGLANDColumn
    End Get
  End Property
  ''' <summary>
  ''' Byte() is the only array type among these columns. Because it is a reference type, its values
  ''' can be Nothing as well as a zero-length array, and code that reads them has to handle both
  ''' cases.
  ''' </summary>
  Public ReadOnly Property LAND_FLAGColumn() As Data.Generic.ModelColumn(Of Byte(), Byte())
    Get
      Return _LAND_FLAGColumn
    End Get
  End Property
  Public ReadOnly Property LAND_KRZNAMColumn() As Data.Generic.ModelColumn(Of String, String)
    Get
      Return _LAND_KRZNAMColumn
    End Get
  End Property
  Public ReadOnly Property LAND_LANDSRTColumn() As Data.Generic.ModelColumn(Of String, String)
    Get
      Return _LAND_LANDSRTColumn
    End Get
  End Property
  Public ReadOnly Property LAND_LNDANSColumn() As Data.Generic.ModelColumn(Of String, String)
    Get
      Return _LAND_LNDANSColumn
    End Get
  End Property
  Public ReadOnly Property LAND_PATENTAMTColumn() As Data.Generic.ModelColumn(Of String, String)
    Get
      Return _LAND_PATENTAMTColumn
    End Get
  End Property
  ''' <summary>
  ''' LAND_PKEYColumn has the same String/String typing as the other string columns. Nothing in this
  ''' class treats it differently from them.
  ''' </summary>
  Public ReadOnly Property LAND_PKEYColumn() As Data.Generic.ModelColumn(Of String, String)
    Get
      Return _LAND_PKEYColumn
    End Get
  End Property
  ''' <summary>
  ''' LAND_PLZLNGColumn is the only Double column in the view. Its values follow floating-point
  ''' rules, so an exact equality test on them can fail because of rounding.
  ''' </summary>
  Public ReadOnly Property LAND_PLZLNGColumn() As Data.Generic.ModelColumn(Of Double, Double)
    Get
      Return _LAND_PLZLNGColumn
    End Get
  End Property
  Public ReadOnly Property LAND_RT_K070Column() As Data.Generic.ModelColumn(Of String, String)
    Get
      Return _LAND_RT_K070Column
    End Get
  End Property
  ''' <summary>
  ''' SPRADJEL, SPRINTXEL and SPRNAMEL each have five numbered String columns, 01 through 05, which
  ''' makes fifteen properties in all. The groups are listed one after another in number order.
  ''' </summary>
  Public ReadOnly Property LAND_SPRADJEL01Column() As Data.Generic.ModelColumn(Of String, String)
    Get
      Return _LAND_SPRADJEL01Column
    End Get
  End Property
  Public ReadOnly Property LAND_SPRADJEL02Column() As Data.Generic.ModelColumn(Of String, String)
    Get
      Return _LAND_SPRADJEL02Column
    End Get
  End Property
  Public ReadOnly Property LAND_SPRADJEL03Column() As Data.Generic.ModelColumn(Of String, String)
    Get
      Return _LAND_SPRADJEL03Column
    End Get
  End Property
  Public ReadOnly Property LAND_SPRADJEL04Column() As Data.Generic.ModelColumn(Of String, String)
    Get
      Return _LAND_SPRADJEL04Column
    End Get
  End Property
  Public ReadOnly Property LAND_SPRADJEL05Column() As Data.Generic.ModelColumn(Of String, String)
    Get
      Return _LAND_SPRADJEL05Column
    End Get
  End Property
  ''' <summary>
  ''' The SPRINTXEL group has the same 01 to 05 numbering and the same String typing as SPRADJEL
  ''' above it.
  ''' </summary>
  Public ReadOnly Property LAND_SPRINTXEL01Column() As Data.Generic.ModelColumn(Of String, String)
    Get
      Return _LAND_SPRINTXEL01Column
    End Get
  End Property
  Public ReadOnly Property LAND_SPRINTXEL02Column() As Data.Generic.ModelColumn(Of String, String)
    Get
      Return _LAND_SPRINTXEL02Column
    End Get
  End Property
  Public ReadOnly Property LAND_SPRINTXEL03Column() As Data.Generic.ModelColumn(Of String, String)
    Get
      Return _LAND_SPRINTXEL03Column
    End Get
  End Property
  Public ReadOnly Property LAND_SPRINTXEL04Column() As Data.Generic.ModelColumn(Of String, String)
    Get
      Return _LAND_SPRINTXEL04Column
    End Get
  End Property
  Public ReadOnly Property LAND_SPRINTXEL05Column() As Data.Generic.ModelColumn(Of String, String)
    Get
      Return _LAND_SPRINTXEL05Column
    End Get
  End Property
  ''' <summary>
  ''' The SPRNAMEL group completes the three numbered groups. Its five columns follow the same
  ''' pattern as the two groups above.
  ''' </summary>
  Public ReadOnly Property LAND_SPRNAMEL01Column() As Data.Generic.ModelColumn(Of String, String)
    Get
      Return _LAND_SPRNAMEL01Column
    End Get
  End Property
  Public ReadOnly Property LAND_SPRNAMEL02Column() As Data.Generic.ModelColumn(Of String, String)
    Get
      Return _LAND_SPRNAMEL02Column
    End Get
  End Property
  Public ReadOnly Property LAND_SPRNAMEL03Column() As Data.Generic.ModelColumn(Of String, String)
    Get
      Return _LAND_SPRNAMEL03Column
    End Get
  End Property
  Public ReadOnly Property LAND_SPRNAMEL04Column() As Data.Generic.ModelColumn(Of String, String)
    Get
      Return _LAND_SPRNAMEL04Column
    End Get
  End Property
  Public ReadOnly Property LAND_SPRNAMEL05Column() As Data.Generic.ModelColumn(Of String, String)
    Get
      Return _LAND_SPRNAMEL05Column
    End Get
  End Property
  ''' <summary>
  ''' LAND_USENGLColumn is the last of the three Int32 columns.
  ''' </summary>
  Public ReadOnly Property LAND_USENGLColumn() As Data.Generic.ModelColumn(Of Int32, Int32)
    Get
      Return _LAND_USENGLColumn
    End Get
  End Property
  ''' <summary>
  ''' LAND_USERÄN1Column and the next three properties are String columns. Their suffixes match the
  ''' DateTime group one for one: ÄN1, ÄN2, ÄN3 and ZU.
  ''' </summary>
  Public ReadOnly Property LAND_USERÄN1Column() As Data.Generic.ModelColumn(Of String, String)
    Get
      Return _LAND_USERÄN1Column
    End Get
  End Property
  Public ReadOnly Property LAND_USERÄN2Column() As Data.Generic.ModelColumn(Of String, String)
    Get
      Return _LAND_USERÄN2Column
    End Get
  End Property
  Public ReadOnly Property LAND_USERÄN3Column() As Data.Generic.ModelColumn(Of String, String)
    Get
      Return _LAND_USERÄN3Column
    End Get
  End Property
  Public ReadOnly Property LAND_USERZUColumn() As Data.Generic.ModelColumn(Of String, String)
    Get
      Return _LAND_USERZUColumn
    End Get
  End Property
  ''' <summary>
  ''' LAND_UZPRÄFIXColumn is the last column with the LAND_ prefix. Like the ÄN members, its name
  ''' contains Ä, so callers must use that spelling exactly.
  ''' </summary>
  Public ReadOnly Property LAND_UZPRÄFIXColumn() As Data.Generic.ModelColumn(Of String, String)
    Get
      Return _LAND_UZPRÄFIXColumn
    End Get
  End Property
  ''' <summary>
  ''' From here on, the columns use the prefixes ADRSALGO, AUSLFAKT, ERDTEIL and PORTO instead of
  ''' LAND_. Every one of them is typed String/String.
  ''' </summary>
  Public ReadOnly Property ADRSALGO_VALUEColumn() As Data.Generic.ModelColumn(Of String, String)
    Get
      Return _ADRSALGO_VALUEColumn
    End Get
  End Property
  ''' <summary>
  ''' ADRSALGO is the only prefix that has VALUE1 and VALUE2, so it has seven columns. Each of the
  ''' other three prefixes has five.
  ''' </summary>
  Public ReadOnly Property ADRSALGO_VALUE1Column() As Data.Generic.ModelColumn(Of String, String)
    Get
      Return _ADRSALGO_VALUE1Column
    End Get
  End Property
  Public ReadOnly Property ADRSALGO_VALUE2Column() As Data.Generic.ModelColumn(Of String, String)
    Get
      Return _ADRSALGO_VALUE2Column
    End Get
  End Property
  ''' <summary>
  ''' The ADRSALGO group continues with the suffixes VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and
  ''' VALUEQMODE, which AUSLFAKT, ERDTEIL and PORTO repeat in the same order.
  ''' </summary>
  Public ReadOnly Property ADRSALGO_VALUEDBColumn() As Data.Generic.ModelColumn(Of String, String)
    Get
      Return _ADRSALGO_VALUEDBColumn
    End Get
  End Property
  Public ReadOnly Property ADRSALGO_VALUEFICColumn() As Data.Generic.ModelColumn(Of String, String)
    Get
      Return _ADRSALGO_VALUEFICColumn
    End Get
  End Property
  Public ReadOnly Property ADRSALGO_VALUEINFOCONDPARAMColumn() As Data.Generic.ModelColumn(Of String, String)
    Get
      Return _ADRSALGO_VALUEINFOCONDPARAMColumn
    End Get
  End Property
  Public ReadOnly Property ADRSALGO_VALUEQMODEColumn() As Data.Generic.ModelColumn(Of String, String)
    Get
      Return _ADRSALGO_VALUEQMODEColumn
    End Get
  End Property
  ''' <summary>
  ''' The AUSLFAKT group has five columns: VALUE, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and
  ''' VALUEQMODE.
  ''' </summary>
  Public ReadOnly Property AUSLFAKT_VALUEColumn() As Data.Generic.ModelColumn(Of String, String)
    Get
      Return _AUSLFAKT_VALUEColumn
    End Get
  End Property
  Public ReadOnly Property AUSLFAKT_VALUEDBColumn() As Data.Generic.ModelColumn(Of String, String)
    Get
      Return _AUSLFAKT_VALUEDBColumn
    End Get
  End Property
  Public ReadOnly Property AUSLFAKT_VALUEFICColumn() As Data.Generic.ModelColumn(Of String, String)
    Get
      Return _AUSLFAKT_VALUEFICColumn
    End Get
  End Property
  Public ReadOnly Property AUSLFAKT_VALUEINFOCONDPARAMColumn() As Data.Generic.ModelColumn(Of String, String)
    Get
      Return _AUSLFAKT_VALUEINFOCONDPARAMColumn
    End Get
  End Property
  Public ReadOnly Property AUSLFAKT_VALUEQMODEColumn() As Data.Generic.ModelColumn(Of String, String)
    Get
      Return _AUSLFAKT_VALUEQMODEColumn
    End Get
  End Property
  ''' <summary>
  ''' The ERDTEIL group uses the same five suffixes in the same order as AUSLFAKT.
  ''' </summary>
  Public ReadOnly Property ERDTEIL_VALUEColumn() As Data.Generic.ModelColumn(Of String, String)
    Get
      Return _ERDTEIL_VALUEColumn
    End Get
  End Property
  Public ReadOnly Property ERDTEIL_VALUEDBColumn() As Data.Generic.ModelColumn(Of String, String)
    Get
      Return _ERDTEIL_VALUEDBColumn
    End Get
  End Property
  Public ReadOnly Property ERDTEIL_VALUEFICColumn() As Data.Generic.ModelColumn(Of String, String)
    Get
      Return _ERDTEIL_VALUEFICColumn
    End Get
  End Property
  Public ReadOnly Property ERDTEIL_VALUEINFOCONDPARAMColumn() As Data.Generic.ModelColumn(Of String, String)
    Get
      Return _ERDTEIL_VALUEINFOCONDPARAMColumn
    End Get
  End Property
  Public ReadOnly Property ERDTEIL_VALUEQMODEColumn() As Data.Generic.ModelColumn(Of String, String)
    Get
      Return _ERDTEIL_VALUEQMODEColumn
    End Get
  End Property
  ''' <summary>
  ''' The PORTO group is the last of the four suffix groups and has the same five suffixes as the
  ''' two groups before it.
  ''' </summary>
  Public ReadOnly Property PORTO_VALUEColumn() As Data.Generic.ModelColumn(Of String, String)
    Get
      Return _PORTO_VALUEColumn
    End Get
  End Property
  Public ReadOnly Property PORTO_VALUEDBColumn() As Data.Generic.ModelColumn(Of String, String)
    Get
      Return _PORTO_VALUEDBColumn
    End Get
  End Property
  Public ReadOnly Property PORTO_VALUEFICColumn() As Data.Generic.ModelColumn(Of String, String)
    Get
      Return _PORTO_VALUEFICColumn
    End Get
  End Property
  Public ReadOnly Property PORTO_VALUEINFOCONDPARAMColumn() As Data.Generic.ModelColumn(Of String, String)
    Get
      Return _PORTO_VALUEINFOCONDPARAMColumn
    End Get
  End Property
  ''' <summary>
  ''' Like every getter above, this one only reads its field and has no setter. The column object
  ''' has to be assigned by code that can reach the Protected field, meaning this class or a
  ''' subclass.
  ''' </summary>
  Public ReadOnly Property PORTO_VALUEQMODEColumn() As Data.Generic.ModelColumn(Of String, String)
    Get
      Return _PORTO_VALUEQMODEColumn
    End Get
  End Property

#End Region

#Region " CreateNewRow "

  ''' <summary>
  ''' Builds the view row that wraps a LAND table row. DirectCast accepts only a LANDTable.LANDRow
  ''' or a subclass of it, and any other row type throws InvalidCastException. A Nothing innerRow is
  ''' not rejected here and is passed on as Nothing.
  ''' </summary>
  Protected Overrides Function NewRow(innerRow As Data.ModelRowBase) As Data.ModelRowBase
    ' The view passes Me as the first argument, which ties each new LANDRowView to this view
    ' instance. New runs on every call and nothing is cached, so two calls with the same innerRow
    ' return two separate wrapper objects.
    Return New LANDView.LANDRowView(Me, DirectCast(innerRow, LANDTable.LANDRow))
  End Function

  ''' <summary>
  ''' This must name the same type that NewRow creates. If a different row class is returned from
  ''' NewRow, change this property in the same edit so that the reported type and the created rows
  ''' agree.
  ''' </summary>
  Public Overrides ReadOnly Property RowType() As Type
    Get
      ' GetType names a fixed type; it does not look at the runtime type. A subclass of LANDView
      ' that overrides NewRow to build a class derived from LANDRowView would still report
      ' LANDRowView here unless it also overrides RowType.
      Return GetType(LANDView.LANDRowView)
    End Get
  End Property

#End Region

End Class

End Namespace
