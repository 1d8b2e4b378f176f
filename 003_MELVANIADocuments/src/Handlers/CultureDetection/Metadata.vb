' Plain data types for culture detection: an options holder that carries a default date format,
' and a result that pairs a culture name with its date pattern.
Namespace Handlers.CultureDetection

  Public Class CultureDetectionOptions
    Implements ICultureDetectionOptions

    Public Property DefaultDateFormat As String Implements ICultureDetectionOptions.DefaultDateFormat

  End Class

  Public NotInheritable Class CultureDetectionInfo
    Implements ICultureDetectionInfo

    Private _name As String
    Private _dateFormat As String

    ''' <summary>
    ''' Takes both values from cultureInfo; for example, de-DE gives the name "de-DE" and the date
    ''' format "dd.MM.yyyy".
    ''' </summary>
    Public Sub New(ByVal cultureInfo As Globalization.CultureInfo)
      Me.New(cultureInfo.Name, cultureInfo.DateTimeFormat.ShortDatePattern)
    End Sub

    Public Sub New(ByVal name As String, ByVal dateFormat As String)
      _name = name
      _dateFormat = dateFormat
    End Sub

    Public Property Name As String Implements ICultureDetectionInfo.Name
      Get
        Return _name
      End Get
      Friend Set(ByVal value As String)
        _name = value
      End Set
    End Property

    Public Property DateFormat As String Implements ICultureDetectionInfo.DateFormat
      Get
        Return _dateFormat
      End Get
      Friend Set(ByVal value As String)
        _dateFormat = value
      End Set
    End Property

  End Class

End Namespace
