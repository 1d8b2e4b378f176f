' Copies items from a sequence into a collection, skipping any item the target already reports as
' contained.
Imports MELVANIA.Collections
Imports System.Runtime.CompilerServices

Namespace Collections.ICopyableCollectionExtensions
''' <summary>
''' ICopyableCollection
''' </summary>
Public Module ICopyableCollection

    <Extension()>
    Public Sub CopyItems(Of T As ICopyable(Of T))(sourceCollection As IEnumerable(Of T),
                                                  targetCollection As ICollection(Of T))

        For Each item In sourceCollection

            ' Contains tests the source item, but what gets added is its Copy, not the item
            ' itself.
            If Not targetCollection.Contains(item) Then _
                targetCollection.Add(item.Copy)

        Next

    End Sub

End Module

End Namespace
