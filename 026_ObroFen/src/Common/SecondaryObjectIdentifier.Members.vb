Namespace Common
  Partial Public Class SecondaryObjectIdentifier

    ''' <summary>
    ''' The secondary identifier of the owner (as ObjectIdentifier).
    ''' </summary>
    Public Property SecondaryValue As String
      Get
        Return ObjectIdentifier
      End Get
      Set(value As String)
        ObjectIdentifier = value
      End Set
    End Property

  End Class
End Namespace
