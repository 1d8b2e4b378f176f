' Turns a CultureInfo into a fixed, ordered list of named values (names, identifiers, ISO codes
' and date/time patterns), then renders that list as a dictionary or as multi-line text. Entries
' with an empty key mark the gaps between groups. The dictionary drops them, while the text turns
' each one into a blank line.
Imports System.Globalization
Imports System.Text

Public Class CultureInfoConverter
  Public Function ConvertToDictionary(cultureInfo As CultureInfo) As IReadOnlyDictionary(Of String, String)
    ' Separators must be filtered out before ToDictionary, because all of them share the empty key
    ' and would collide. Every other key in the list is distinct, so no other duplicates can
    ' occur.
    Return GetCultureInfoConvertItems(cultureInfo).Where(Function(x) Not String.IsNullOrEmpty(x.Key)).ToDictionary(Function(x) x.Key, Function(x) x.Value)
  End Function

  ''' <summary>
  ''' Writes one line per entry through AppendKeyValue, and a bare line break for each separator, so
  ''' groups come out divided by blank lines.
  ''' </summary>
  Public Function ConvertToString(cultureInfo As CultureInfo) As String
    Dim result = New StringBuilder()
    For Each item In GetCultureInfoConvertItems(cultureInfo)
      If String.IsNullOrEmpty(item.Key) Then
        result.AppendLine()
      Else
        result.AppendKeyValue(item.Key, item.Value).AppendLine()
      End If
    Next item

    Return result.ToString()
  End Function

#Region "Helper"

  ''' <summary>
  ''' The order of the Add calls below fixes the order of both outputs. The last group has no
  ''' trailing separator, so the text never ends with an extra blank line.
  ''' </summary>
  Private Function GetCultureInfoConvertItems(cultureInfo As CultureInfo) As IReadOnlyList(Of KeyValuePair(Of String, String))
    Dim result = New List(Of KeyValuePair(Of String, String))

    Add(result, "DisplayName", cultureInfo.DisplayName)
    Add(result, "EnglishName", cultureInfo.EnglishName)
    Add(result, "NativeName", cultureInfo.NativeName)
    AddSeparator(result)

    ' LCID is the only numeric value here; it is converted to text so every entry has a string
    ' value.
    Add(result, "LCID", Convert.ToString(cultureInfo.LCID))
    Add(result, "Name", cultureInfo.Name)
    Add(result, "IetfLanguageTag", cultureInfo.IetfLanguageTag)
    AddSeparator(result)

    Add(result, "TwoLetterISOLanguageName", cultureInfo.TwoLetterISOLanguageName)
    Add(result, "ThreeLetterISOLanguageName", cultureInfo.ThreeLetterISOLanguageName)
    Add(result, "ThreeLetterWindowsLanguageName", cultureInfo.ThreeLetterWindowsLanguageName)
    AddSeparator(result)

    Dim dateTimeFormat = cultureInfo.DateTimeFormat
    AddDateTimeFormat(result, "LongDatePattern", dateTimeFormat.LongDatePattern)
    AddDateTimeFormat(result, "ShortDatePattern", dateTimeFormat.ShortDatePattern)
    AddDateTimeFormat(result, "DateSeparator", dateTimeFormat.DateSeparator)
    AddSeparator(result)

    AddDateTimeFormat(result, "LongTimePattern", dateTimeFormat.LongTimePattern)
    AddDateTimeFormat(result, "ShortTimePattern", dateTimeFormat.ShortTimePattern)
    AddDateTimeFormat(result, "TimeSeparator", dateTimeFormat.TimeSeparator)
    AddSeparator(result)

    AddDateTimeFormat(result, "UniversalSortableDateTimePattern", dateTimeFormat.UniversalSortableDateTimePattern)
    AddDateTimeFormat(result, "SortableDateTimePattern", dateTimeFormat.SortableDateTimePattern)

    Return result
  End Function

  ''' <summary>
  ''' An empty key and empty value form the group marker that the public methods recognise through
  ''' String.IsNullOrEmpty.
  ''' </summary>
  Private Sub AddSeparator(list As IList(Of KeyValuePair(Of String, String)))
    Add(list, String.Empty, String.Empty)
  End Sub

  Private Sub Add(list As IList(Of KeyValuePair(Of String, String)), key As String, value As String)
    list.Add(New KeyValuePair(Of String, String)(key, value))
  End Sub

  ''' <summary>
  ''' Prefixes the key so date entries stay grouped by name, e.g. "ShortDatePattern" becomes
  ''' "DateTimeFormat.ShortDatePattern".
  ''' </summary>
  Private Sub AddDateTimeFormat(list As IList(Of KeyValuePair(Of String, String)), key As String, value As String)
    Add(list, "DateTimeFormat" & "." & key, value)
  End Sub

#End Region

End Class
