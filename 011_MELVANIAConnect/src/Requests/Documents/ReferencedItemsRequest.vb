Namespace Requests.Documents

  ''' <summary>
  ''' Connect-Anfrage um alle verknï¿½pften Dokumente einer Akte/Person zu erhalten.
  ''' </summary>
  Public MustInherit Class ReferencedItemsRequest
    Inherits Request

    Public Sub New()
      ' The context is fixed to "P6.DOVE", the same context that imports use.
      Context = "P6.DOVE"
    End Sub

    ''' <summary>
    ''' Each subclass puts its own exact match filter attribute on Id.
    ''' </summary>
    Public MustOverride ReadOnly Property Id As String

  End Class
  ''' <summary>
  ''' Connect-Anfrage um alle verknï¿½pften Dokumente einer Akte zu erhalten.
  ''' </summary>
  Public Class ReferencedCaseItemsRequest
    Inherits ReferencedItemsRequest

    Private _Id As String

    Public Sub New(id As String)
      _Id = id
    End Sub

    ''' <summary>
    ''' Filters exact matches by case id. The id is not checked and may be Nothing.
    ''' </summary>
    <FilterInfo("P6_DOVEUZ_EXACT", NameOf(Id))>
    Public Overrides ReadOnly Property Id As String
      Get
        Return _Id
      End Get
    End Property

  End Class
  ''' <summary>
  ''' Connect-Anfrage um alle verknï¿½pften Dokumente einer Person zu erhalten.
  ''' </summary>
  Public Class ReferencedPersonItemsRequest
    Inherits ReferencedItemsRequest

    Private _Id As String

    Public Sub New(id As String)
      _Id = id
    End Sub

    ''' <summary>
    ''' Filters exact matches by person id. The id is not checked and may be Nothing.
    ''' </summary>
    <FilterInfo("P6_DOVEADRS_EXACT", NameOf(Id))>
    Public Overrides ReadOnly Property Id As String
      Get
        Return _Id
      End Get
    End Property

  End Class

End Namespace
