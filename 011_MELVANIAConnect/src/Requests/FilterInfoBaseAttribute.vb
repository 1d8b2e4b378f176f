' Base for attributes that tag request members with a server filter name and a description. Both
' constructors reject a null, empty or whitespace filter name, and the one-argument form reuses
' the name as the description.
Namespace Requests

  Public MustInherit Class FilterInfoBaseAttribute
    Inherits Attribute

    Private _FilterName As String
    Private _FilterDescription As String

    Protected Sub New(ByVal filterName As String)
      ' A whitespace-only name also raises ArgumentNullException, not ArgumentException.
      If String.IsNullOrWhiteSpace(filterName) Then
        Throw New ArgumentNullException(NameOf(filterName))
      End If
      _FilterName = filterName
      _FilterDescription = filterName
    End Sub

    Protected Sub New(ByVal filterName As String, ByVal filterDescription As String)
      If String.IsNullOrWhiteSpace(filterName) Then
        Throw New ArgumentNullException(NameOf(filterName))
      End If
      _FilterName = filterName
      ' The description is not checked and may be null or empty.
      _FilterDescription = filterDescription
    End Sub

    Public ReadOnly Property FilterName As String
      Get
        Return _FilterName
      End Get
    End Property

    Public ReadOnly Property FilterDescription As String
      Get
        Return _FilterDescription
      End Get
    End Property

  End Class

End Namespace
