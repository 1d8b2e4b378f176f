Namespace Requests

  ''' <summary>
  ''' Suggestion request whose filter text is sent under the filter
  ''' "NONE.SEARCHAUTOSUGGESTATTACHMENT".
  ''' </summary>
  Public Class AutoSuggestRequest
    Inherits SearchRequestBase

    Public Sub New()
    End Sub

    Public Sub New(ByVal context As String, ByVal text As String)
      MyBase.New(context, text)
    End Sub

    Public Sub New(request As SearchRequest)
      MyBase.New(request)
    End Sub

    ''' <remarks>
    ''' Neue Attribut-Klasse eingefï¿½hrt geschuldet dem Data-Mapping.
    ''' Der FilterName enthï¿½lt einen Punkt, welcher jedoch nicht ï¿½ber ein XMLPath innerhalb einer
    ''' Data-PropertyMap dargestellt kann.
    ''' </remarks>
    <FilterInfo("NONE.SEARCHAUTOSUGGESTATTACHMENT", "FilterText")>
    Public Overrides Property FilterText As String
      Get
        Return MyBase.FilterText
      End Get
      Set(value As String)
        ' PropertyChanged is raised only when the value changes, using an ordinal comparison.
        If Not String.Equals(MyBase.FilterText, value) Then
          MyBase.FilterText = value
          OnPropertyChanged("FilterText")
        End If
      End Set
    End Property

  End Class
End Namespace
