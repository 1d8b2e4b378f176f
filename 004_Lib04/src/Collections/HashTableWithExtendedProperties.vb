' A Hashtable that carries a second, separate Hashtable of extra properties alongside its own
' entries.
Namespace Collections

  Public Class HashTableWithExtendedProperties
    Inherits Hashtable

    Private _extendedProperties As New Hashtable

    ReadOnly Property ExtendedProperties() As Hashtable
      Get
        Return _extendedProperties
      End Get
    End Property

  End Class

End Namespace
