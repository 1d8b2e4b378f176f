' Search request whose filter text is sent as the NONE.SEARCH filter and formatted by the
' DataFormat pattern on the property.
Imports MELVANIA.Data

Namespace Requests

  Public Class OracleTextSearchRequest
    Inherits SearchRequestBase

    Public Sub New()
    End Sub

    Public Sub New(ByVal context As String, ByVal text As String)
      MyBase.New(context, text)
    End Sub

    Public Sub New(request As SearchRequest)
      MyBase.New(request)
    End Sub

    ''' <summary>
    ''' Read as a composite format string, the pattern wraps the value in braces, for example abc
    ''' becomes {abc}.
    ''' </summary>
    <DataFormat("{{{0}}}")>
    <FilterInfo("NONE.SEARCH", "FilterText")>
    Public Overrides Property FilterText As String
      Get
        Return MyBase.FilterText
      End Get
      Set(value As String)
        ' Change notification fires only on an actual, case-sensitive change of the text.
        If Not String.Equals(MyBase.FilterText, value) Then
          MyBase.FilterText = value
          OnPropertyChanged("FilterText")
        End If
      End Set
    End Property

  End Class
End Namespace
