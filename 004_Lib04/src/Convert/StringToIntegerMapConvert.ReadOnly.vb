Namespace Convert

  ''' <summary>
  ''' Konvertierung, die auf Basis einer konstanten Tabelle [<see cref="StringToIntegerMapConvert.KeyValuePair"/>] 
  ''' ein <see cref="String"/> in eine <see cref="Integer"/>-Wert umwandelt.
  ''' </summary>
  ''' <remarks></remarks>
  <ConvertClass("StringToIntegerMapReadOnly")>
  Public Class StringToIntegerMapReadOnlyConvert
    Inherits StringToIntegerMapConvert

    ' ------------------------------------------------------------------------
    Public Sub New()
      ' -----------------------------------------------------------------------
      MyBase.New(0, Nothing)
    End Sub

    ''' <summary>
    ''' Initialisierung der Konvertierklasse
    ''' </summary>
    ''' <param name="insteadOfDbNull">Wert, der verwendet wird, falls der Datenbankwert <see cref="System.DBNull">DbNull</see> ist</param>
    ''' <param name="entries">zu verwendende Tabelle</param>
    ''' <remarks></remarks>
    Public Sub New(insteadOfDbNull As Integer,
                   entries As StringToIntegerMapConvert.KeyValuePair())
      ' -----------------------------------------------------------------------
      MyBase.New(insteadOfDbNull, entries)
    End Sub


    ''' <summary>
    ''' gibt an, ob die Konvertierung unterstützt wird
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides ReadOnly Property SupportsConvertTo As Boolean
      Get
        ' This override is the only thing this class adds to StringToIntegerMapConvert. It marks
        ' the write direction as unsupported, and the base class decides what that means. The
        ' parameterless constructor uses 0 as the DBNull substitute and passes no table.
        Return False
      End Get
    End Property
  End Class

End Namespace
