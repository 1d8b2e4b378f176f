' Defines the columns of a table model named "LAND" as one typed, read-only column field per
' database column. The protected constructor first hands the table name to the ModelTable base,
' then creates every column from a name string and a per-type second argument, and marks PKEY as
' the key. It then calls AddColumns and InitClass. The order matters: the base is built first, the
' fields are filled in next, and the two inherited calls come last.
Option Strict Off
Option Explicit On

Imports System.Data.Common
Imports ObroFen

Namespace BaseTypes.P6.LAND

Partial Public Class LANDView
  Inherits Data.Specialized.ModelView

  Partial Public Class LANDTable
    Inherits Data.Specialized.ModelTable


#Region " Columns "

    ''' <summary>
    ''' ReadOnly means these fields can be set only here or in a constructor, so each keeps the
    ''' column object that New assigned for the life of the table. The field types are String,
    ''' DateTime, Int32, Double and Byte(), and each column's values have to fit its field's type.
    ''' </summary>
    Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String)
    Public ReadOnly DATUMÄN1Column As Data.Generic.ModelColumn(Of DateTime)
    Public ReadOnly USERÄN1Column As Data.Generic.ModelColumn(Of String)
    Public ReadOnly DATUMÄN2Column As Data.Generic.ModelColumn(Of DateTime)
    Public ReadOnly USERÄN2Column As Data.Generic.ModelColumn(Of String)
    Public ReadOnly DATUMÄN3Column As Data.Generic.ModelColumn(Of DateTime)
    Public ReadOnly USERÄN3Column As Data.Generic.ModelColumn(Of String)
    Public ReadOnly DATUMZUColumn As Data.Generic.ModelColumn(Of DateTime)
    Public ReadOnly USERZUColumn As Data.Generic.ModelColumn(Of String)
    Public ReadOnly KRZNAMColumn As Data.Generic.ModelColumn(Of String)
    Public ReadOnly SPRNAMEL01Column As Data.Generic.ModelColumn(Of String)
    Public ReadOnly SPRADJEL01Column As Data.Generic.ModelColumn(Of String)
    Public ReadOnly SPRINTXEL01Column As Data.Generic.ModelColumn(Of String)
    Public ReadOnly SPRNAMEL02Column As Data.Generic.ModelColumn(Of String)
    Public ReadOnly SPRADJEL02Column As Data.Generic.ModelColumn(Of String)
    Public ReadOnly SPRINTXEL02Column As Data.Generic.ModelColumn(Of String)
    Public ReadOnly SPRNAMEL03Column As Data.Generic.ModelColumn(Of String)
    Public ReadOnly SPRADJEL03Column As Data.Generic.ModelColumn(Of String)
    Public ReadOnly SPRINTXEL03Column As Data.Generic.ModelColumn(Of String)
    Public ReadOnly SPRNAMEL04Column As Data.Generic.ModelColumn(Of String)
    Public ReadOnly SPRADJEL04Column As Data.Generic.ModelColumn(Of String)
    Public ReadOnly SPRINTXEL04Column As Data.Generic.ModelColumn(Of String)
    Public ReadOnly SPRNAMEL05Column As Data.Generic.ModelColumn(Of String)
    Public ReadOnly SPRADJEL05Column As Data.Generic.ModelColumn(Of String)
    Public ReadOnly SPRINTXEL05Column As Data.Generic.ModelColumn(Of String)
    Public ReadOnly DTASLColumn As Data.Generic.ModelColumn(Of String)
    Public ReadOnly DTATXTColumn As Data.Generic.ModelColumn(Of String)
    Public ReadOnly LANDSRTColumn As Data.Generic.ModelColumn(Of String)
    Public ReadOnly LNDANSColumn As Data.Generic.ModelColumn(Of String)
    Public ReadOnly UZPRÄFIXColumn As Data.Generic.ModelColumn(Of String)
    Public ReadOnly EGLANDColumn As Data.Generic.ModelColumn(Of Int32)
    Public ReadOnly PLZLNGColumn As Data.Generic.ModelColumn(Of Double)
    Public ReadOnly BRENGLColumn As Data.Generic.ModelColumn(Of Int32)
    Public ReadOnly USENGLColumn As Data.Generic.ModelColumn(Of Int32)
    Public ReadOnly AMTSPRColumn As Data.Generic.ModelColumn(Of String)
    Public ReadOnly PATENTAMTColumn As Data.Generic.ModelColumn(Of String)
    Public ReadOnly ALPHA3CDColumn As Data.Generic.ModelColumn(Of String)
    Public ReadOnly FLAGColumn As Data.Generic.ModelColumn(Of Byte())
    Public ReadOnly RT_K070Column As Data.Generic.ModelColumn(Of String)

#End Region

#Region " Constructor / Finish "

    ''' <summary>
    ''' Constructs a new instance of this class.
    ''' </summary>
    Protected Sub New()
      ' VB requires MyBase.New to be the first statement, so the "LAND" table name reaches
      ' ModelTable before any column exists.
      MyBase.New("LAND")

      ' PKEY is the only column marked with IsPKey. The object initializer sets the flag on the
      ' new column before it is stored in the field, so the field never holds an unflagged key
      ' column.
      PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY", CType(Nothing, String)) With {.IsPKey = True}
      ' DateTime is a value type, so the date columns use DateTime.MinValue where the string
      ' columns pass Nothing. In VB, CType(Nothing, DateTime) is also DateTime.MinValue, so the
      ' two forms give the same value.
      DATUMÄN1Column = New Data.Generic.ModelColumn(Of DateTime)("DATUMÄN1", DateTime.MinValue)
      USERÄN1Column = New Data.Generic.ModelColumn(Of String)("USERÄN1", CType(Nothing, String))
      DATUMÄN2Column = New Data.Generic.ModelColumn(Of DateTime)("DATUMÄN2", DateTime.MinValue)
      USERÄN2Column = New Data.Generic.ModelColumn(Of String)("USERÄN2", CType(Nothing, String))
      DATUMÄN3Column = New Data.Generic.ModelColumn(Of DateTime)("DATUMÄN3", DateTime.MinValue)
      USERÄN3Column = New Data.Generic.ModelColumn(Of String)("USERÄN3", CType(Nothing, String))
      DATUMZUColumn = New Data.Generic.ModelColumn(Of DateTime)("DATUMZU", DateTime.MinValue)
      USERZUColumn = New Data.Generic.ModelColumn(Of String)("USERZU", CType(Nothing, String))
      KRZNAMColumn = New Data.Generic.ModelColumn(Of String)("KRZNAM", CType(Nothing, String))
      SPRNAMEL01Column = New Data.Generic.ModelColumn(Of String)("SPRNAMEL01", CType(Nothing, String))
      SPRADJEL01Column = New Data.Generic.ModelColumn(Of String)("SPRADJEL01", CType(Nothing, String))
      SPRINTXEL01Column = New Data.Generic.ModelColumn(Of String)("SPRINTXEL01", CType(Nothing, String))
      SPRNAMEL02Column = New Data.Generic.ModelColumn(Of String)("SPRNAMEL02", CType(Nothing, String))
      SPRADJEL02Column = New Data.Generic.ModelColumn(Of String)("SPRADJEL02", CType(Nothing, String))
      SPRINTXEL02Column = New Data.Generic.ModelColumn(Of String)("SPRINTXEL02", CType(Nothing, String))
      SPRNAMEL03Column = New Data.Generic.ModelColumn(Of String)("SPRNAMEL03", CType(Nothing, String))
      SPRADJEL03Column = New Data.Generic.ModelColumn(Of String)("SPRADJEL03", CType(Nothing, String))
      SPRINTXEL03Column = New Data.Generic.ModelColumn(Of String)("SPRINTXEL03", CType(Nothing, String))
      SPRNAMEL04Column = New Data.Generic.ModelColumn(Of String)("SPRNAMEL04", CType(Nothing, String))
      SPRADJEL04Column = New Data.Generic.ModelColumn(Of String)("SPRADJEL04", CType(Nothing, String))
      SPRINTXEL04Column = New Data.Generic.ModelColumn(Of String)("SPRINTXEL04", CType(Nothing, String))
      SPRNAMEL05Column = New Data.Generic.ModelColumn(Of String)("SPRNAMEL05", CType(Nothing, String))
      SPRADJEL05Column = New Data.Generic.ModelColumn(Of String)("SPRADJEL05", CType(Nothing, String))
      SPRINTXEL05Column = New Data.Generic.ModelColumn(Of String)("SPRINTXEL05", CType(Nothing, String))
      DTASLColumn = New Data.Generic.ModelColumn(Of String)("DTASL", CType(Nothing, String))
      DTATXTColumn = New Data.Generic.ModelColumn(Of String)("DTATXT", CType(Nothing, String))
      LANDSRTColumn = New Data.Generic.ModelColumn(Of String)("LANDSRT", CType(Nothing, String))
      LNDANSColumn = New Data.Generic.ModelColumn(Of String)("LNDANS", CType(Nothing, String))
      ' The identifier and the name string both contain "Ä" exactly as written. The source file's
      ' encoding must keep that character, or the name string passed to the column changes.
      UZPRÄFIXColumn = New Data.Generic.ModelColumn(Of String)("UZPRÄFIX", CType(Nothing, String))
      ' Int32 columns (EGLAND, BRENGL, USENGL) get 0 as their second argument, because a value
      ' type cannot hold a null reference.
      EGLANDColumn = New Data.Generic.ModelColumn(Of Int32)("EGLAND", 0)
      ' The literal 0 is an Integer and widens to 0.0 for the Double column. This is a widening
      ' conversion, so it compiles no matter how Option Strict is set.
      PLZLNGColumn = New Data.Generic.ModelColumn(Of Double)("PLZLNG", 0)
      BRENGLColumn = New Data.Generic.ModelColumn(Of Int32)("BRENGL", 0)
      USENGLColumn = New Data.Generic.ModelColumn(Of Int32)("USENGL", 0)
      AMTSPRColumn = New Data.Generic.ModelColumn(Of String)("AMTSPR", CType(Nothing, String))
      PATENTAMTColumn = New Data.Generic.ModelColumn(Of String)("PATENTAMT", CType(Nothing, String))
      ALPHA3CDColumn = New Data.Generic.ModelColumn(Of String)("ALPHA3CD", CType(Nothing, String))
      ' FLAG is the only array-typed column. Byte() is a reference type, so like the strings it
      ' passes a typed Nothing rather than an empty array.
      FLAGColumn = New Data.Generic.ModelColumn(Of Byte())("FLAG", CType(Nothing, Byte()))
      RT_K070Column = New Data.Generic.ModelColumn(Of String)("RT_K070", CType(Nothing, String))

      ' This call comes after all 39 assignments, so any column field that AddColumns reads is
      ' already set rather than Nothing. Moving it above the assignments would run it against
      ' unset fields.
      AddColumns()

      ' InitClass is called last, after the columns have been created and passed through
      ' AddColumns. Any setup it does therefore sees the complete column set.
      InitClass()
    End Sub

#End Region

  End Class

End Class

End Namespace
