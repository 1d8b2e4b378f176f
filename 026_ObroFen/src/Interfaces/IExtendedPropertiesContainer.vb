' Exposes a Trie(Of Object, Object) as property storage, two Trie indexes that ensureIndex may
' create, and an inherited container.
Imports ObroFen.Collections.Generic

Namespace Interfaces
  Public Interface IExtendedPropertiesContainer

    Function GetInheritedPropertiesContainer() As IExtendedPropertiesContainer

    Function GetLogicalRemovedTrieIndex(ensureIndex As Boolean) As Integer

    Function GetPropertiesTrieIndex(ensureIndex As Boolean) As Integer

    Function GetPropertiesStorage() As Trie(Of Object, Object)

  End Interface
End Namespace
