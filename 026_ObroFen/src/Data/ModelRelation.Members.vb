Imports ObroFen.Collections.Generic

Namespace Data
Partial Public Class ModelRelation

    Private ReadOnly _parentContainer As ModelRowContainer
    Private ReadOnly _parentColumn As ModelColumn
    Private ReadOnly _childContainer As ModelRowContainer
    Private ReadOnly _childColumn As ModelColumn
    ''' <summary>
    ''' The collection this relation is in (Nothing while in none).
    ''' </summary>
    Friend _relations As Collections.ModelRelationCollection

    ''' <summary>
    ''' The relations of a data environment, kept by name.
    ''' </summary>
    Public MustInherit Class ModelRelationCollection
        Inherits KeyedCollection(Of String, ModelRelation)
    End Class

End Class
End Namespace
