' Turns date text in the database into a nullable date and back, using the composite format held
' in the "format" dynamic property. Reading matches the format against the shared pattern and
' takes the year, month and day digits from the same positions in the value. Writing passes the
' date to String.Format with that format. An empty value reads as Nothing, and both Nothing and
' DateTime.MinValue write Nothing.
Imports System.Text.RegularExpressions
Imports Lib04.Common
Imports Lib04.Common.TypeCast


Namespace Convert

  ''' <summary>
  ''' Konvertierung für DateTime-Parameter Nothing = DBNull
  ''' </summary>
  ''' <remarks></remarks>
  <ConvertClass("BerNullableDate")>
  Public Class BerNullableDateConvert
    Inherits ConvertBase(Of String, DateTime?)

    ' ########################################################################
    Private Const csFormat As String = "format"
    ''' <summary>
    ''' Like the pattern in BerDateConvert, but also allows separators between the date parts; see there for the offset arithmetic.
    ''' </summary>
    Private Shared _regEx As New Regex("(?<Header>\{0:)((?<Year>Y+)|(?<Month>M+)|(?<Day>D+)|[^YMD}])*\}",
                                       RegexOptions.IgnoreCase Or RegexOptions.ExplicitCapture)

    ' ########################################################################
    Public Sub New()
      ' Nothing is the DBNull substitute, and the format defaults to eight digits in year, month,
      ' day order.
      MyBase.New(Nothing, New DynamicProperty(csFormat, "{0:yyyyMMdd}", GetType(String), False))
    End Sub

    Public Sub New(insteadOfDbNull As DateTime?, format As String)
      MyBase.New(insteadOfDbNull, New DynamicProperty(csFormat, format, GetType(String), False))
    End Sub

    Public Overrides Function ConvertFrom(value As String) As DateTime?
      If value = "" Then
        Return Nothing
      End If


      Dim m As Match = _regEx.Match(_dynamicProperties(csFormat).PropertyValue)

      Dim g As Group
      ' These are the parts a format leaves out: the current year, and January 1st.
      Dim Year As Integer = Now.Year
      Dim Month As Integer = 1
      Dim Day As Integer = 1
      If m.Success Then
        Dim GrpHead As Group = m.Groups("Header")


        g = m.Groups("Year")
        If g.Success Then
          ' The substring is converted to Integer implicitly, so non-digit text throws here.
          Year = value.Substring(g.Index - GrpHead.Length, g.Length)
          If Year < 100 Then
            ' Integer division gives the start of the current century. With a current year of
            ' 2040, "95" becomes 2095, which exceeds 2090, so it turns into 1995, while "30"
            ' becomes 2030.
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

        ' An impossible month or day throws here. When called through IConvert.ConvertFrom, the
        ' base class catches this and returns the input unchanged.
        Return New DateTime(Year, Month, Day)
      Else
        Return Nothing
      End If
    End Function

    Public Overrides Function ConvertTo(value As DateTime?,
                                        currentValue As String) As String
      If value.HasValue = False OrElse value.Value.Equals(DateTime.MinValue) Then
        Return Nothing
      Else
        Return String.Format(_dynamicProperties(csFormat).PropertyValue, value.Value)
      End If
    End Function

    Public Overrides Function InsteadOfDbNullSupported() As Boolean
      Return True
    End Function
  End Class


End Namespace
