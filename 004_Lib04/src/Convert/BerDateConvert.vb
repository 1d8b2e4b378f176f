Imports System.Text.RegularExpressions
Imports Lib04.Common
Imports Lib04.Common.TypeCast


Namespace Convert

  ''' <summary>
  ''' Convertierung für DateTime-Parameter DateTime.Min = DBNull
  ''' </summary>
  ''' <remarks></remarks>
  <ConvertClass("BerDate")>
  Public Class BerDateConvert
    Inherits ConvertBase(Of String, DateTime)

    ' ########################################################################
    Private Const csFormat As String = "format"
    ''' <summary>
    ''' Matches a "{0:" header followed by runs of Y, M or D letters, with any other characters
    ''' between them as separators, ignoring case. Each group's
    ''' index minus the header length is its offset in the value. For "{0:yyyyMMdd}" the header is 3
    ''' characters long, so year is at offset 0 with length 4, month at offset 4 with length 2, and
    ''' day at offset 6 with length 2.
    ''' </summary>
    Private Shared _regEx As New Regex("(?<Header>\{0:)((?<Year>Y+)|(?<Month>M+)|(?<Day>D+)|[^YMDymd}])*\}",
                                       RegexOptions.IgnoreCase Or RegexOptions.ExplicitCapture)

    ' ########################################################################
    Public Sub New()
      MyBase.New(DateTime.MinValue, New DynamicProperty(csFormat, "{0:yyyyMMdd}", GetType(String), False))
    End Sub

    Public Sub New(insteadOfDbNull As DateTime, format As String)
      MyBase.New(insteadOfDbNull, New DynamicProperty(csFormat, format, GetType(String), False))
    End Sub

    Public Overrides Function ConvertFrom(value As String) As DateTime
      ' "" also equals Nothing here, so an empty or missing field reads as MinValue, which
      ' ConvertTo writes back as Nothing.
      If value = "" Then
        Return DateTime.MinValue
      End If

      Dim m As Match = _regEx.Match(_dynamicProperties(csFormat).PropertyValue)

      Dim g As Group
      ' Parts the format lacks default to the current year, January and day 1.
      Dim Year As Integer = Now.Year
      Dim Month As Integer = 1
      Dim Day As Integer = 1
      If m.Success Then
        Dim GrpHead As Group = m.Groups("Header")


        g = m.Groups("Year")
        If g.Success Then
          ' The value must have the same layout as the format. The substring is converted
          ' implicitly to Integer.
          Year = value.Substring(g.Index - GrpHead.Length, g.Length)
          ' Two-digit years are moved into the current century and moved back 100 years if that
          ' puts them more than 50 years ahead. With 2030 as the current year, "85" gives 2085,
          ' which is past 2080, so it becomes 1985; "40" stays 2040.
          If Year < 100 Then
            Year += Now.Year \ 100 * 100
            If Year > Now.Year + 50 Then
              Year -= 100
            End If
          End If
        End If

        g = m.Groups("Month")
        If g.Success Then
          Month = value.Substring(g.Index - GrpHead.Length, g.Length)
        End If

        g = m.Groups("Day")
        If g.Success Then
          Day = value.Substring(g.Index - GrpHead.Length, g.Length)
        End If

        Return New Date(Year, Month, Day)
      Else
        ' A format without a "{0:" header cannot be parsed.
        Return DateTime.MinValue
      End If
    End Function

    Public Overrides Function ConvertTo(value As DateTime,
                                        currentValue As String) As String
      If value.Equals(DateTime.MinValue) Then
        Return Nothing
      Else
        Return String.Format(_dynamicProperties(csFormat).PropertyValue, value)
      End If
    End Function

    Public Overrides Function InsteadOfDbNullSupported() As Boolean
      Return True
    End Function
  End Class
End Namespace
